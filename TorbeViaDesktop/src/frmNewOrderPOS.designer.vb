Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewOrderPOS
    Inherits System.Windows.Forms.Form
#Region "New"
    Private WithEvents b As New TorbeVia.BLL.BOrder
    Private WithEvents bCard As New TorbeVia.BLL.B_Thethanhvien
    Private WithEvents bob As New TorbeVia.BLL.BObject
    Private WithEvents clsp As New TorbeVia.BLL.BPublic
    Private WithEvents bPro As New TorbeVia.BLL.BProduct
    Private WithEvents clspl As New TorbeVia.BLL.BPriceLevel
    Private clsuf As New TorbeVia.Ulti.ClsFormatUltraGrid
    Private clsu As New TorbeVia.Ulti.ClsUti
    Private dW As Long
    Private dH As Long
    Private PreW As Integer = 0
#End Region
#Region "Declare"
    Private f_CellUpdate As Boolean = True
    Private iLockHH As Integer = 0
    Private iLockDis As Integer = 0
    Private mTemp As New TorbeVia.Model.MLS_Order
    Private mOLD As TorbeVia.Model.MLS_Order
    Private fSaveAndClose As Boolean = False
    Private isConfirm As Boolean = False
    Dim strSelect As String = ""
    Private preOrderId As String = ""
    Dim fEdit As Boolean = False
    Dim sttPhieuXBH As Integer = 0
    Dim sttPhieuTam As Integer = 0
    Dim idPhieuTam As String = ""
    Private fPageLoad As Boolean = False
    Private _RowHeight As Integer = -1
    Private _fontName As String = ""
    Private _FontSize As Double = -1
    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False
    Private f_EditPrice As Boolean = False
    Private f_EditDiscount As Boolean = False
    Private f_AddCustomer As Boolean = False
    Private f_xuatam As Boolean = False
    Private mObj As TorbeVia.Model.MLS_Objects = Nothing
    Private f_KeyDiscount As Boolean = False
    Private fGrid As Boolean = False
    Private fGridUnit As Boolean = False
    Private fgridUnitKM As Boolean = False
    Private ff As Boolean = True
    Private fTextChange As Boolean = False
    Private fGridService As Boolean = False
    'Cac bien dung cho may quet the
#Region "Setting Port"
    Dim sComPort As String = "1"
    Dim iBaudRate As Integer = 9600
    Dim iDataBits As Integer = 8
    Dim iStopBits As Integer = 1
#End Region
    Dim fGridProduct As Boolean = True
    Private fChangeObject As Boolean = False
    Dim sLevelPriceSelect As String = ""

#End Region
#Region "Form Controls Define"
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PanelSearch As System.Windows.Forms.Panel
    Friend WithEvents P_Store_Instock As System.Windows.Forms.Panel
    Friend WithEvents txtQuantity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblton As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTotalDiscount As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtEndTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PTotal As System.Windows.Forms.Panel
    Friend WithEvents txtMPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboTax As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBottom1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PanelTitle As System.Windows.Forms.Panel
    Friend WithEvents P_DT As System.Windows.Forms.Panel
    Friend WithEvents P_Store As System.Windows.Forms.Panel
    Friend WithEvents P_Main As System.Windows.Forms.Panel
    Friend WithEvents GroupBottom2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chisTemp As System.Windows.Forms.CheckBox
    Friend WithEvents txtTotalTax As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblDiem As System.Windows.Forms.Label
    Friend WithEvents btnPayment As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSaveTemp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtObject As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents dtOrderDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LinkObject As System.Windows.Forms.LinkLabel
    Friend WithEvents txtAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtNote As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtDateCreate As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtDateEdit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCreator As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnOrderTempList As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCard As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPhone As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnFindCard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblThongtinThe As System.Windows.Forms.Label
    Friend WithEvents btnClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblFindProduct As System.Windows.Forms.LinkLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GridService As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtCard2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chQuetThe As System.Windows.Forms.CheckBox
    Friend WithEvents chNgayLap As System.Windows.Forms.CheckBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpListPro As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents pFilter As System.Windows.Forms.Panel
    Friend WithEvents txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtBarcode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents gridUnitKM As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboStore As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnPre As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblChuThich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtNum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chDebt As System.Windows.Forms.CheckBox
    Friend WithEvents ctMenuProduct As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSavePrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnFirst As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnLast As Infragistics.Win.Misc.UltraButton
    Friend WithEvents pOption As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCardNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
