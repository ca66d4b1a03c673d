' Declares the controls and private state of a Windows Forms report window built with Infragistics
' and standard WinForms controls: date pickers, combo boxes, check boxes, link labels, buttons,
' panels and a list box. It also creates four business and helper objects and initialises several
' Boolean flags. The constructor builds the controls, and Dispose releases the component container
' before the base form cleans up.
#Region "Namespaces"
Imports TorbeVia.BLL
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmReportOfEmployeeSale
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents so that event handlers in this class can attach to
    ''' it through Handles clauses. Friend access lets other code in the same assembly reach the
    ''' controls.
    ''' </summary>
    Friend WithEvents CmbEmployee As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chAll As System.Windows.Forms.CheckBox
    Friend WithEvents CmbObject As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbDenNgay As System.Windows.Forms.Label
    Friend WithEvents lbTuNgay As System.Windows.Forms.Label
    Friend WithEvents cmbGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ChAllG As System.Windows.Forms.CheckBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Groupboxdk As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents bntPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pic1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPicvidu As System.Windows.Forms.LinkLabel
    Friend WithEvents lstFunc As System.Windows.Forms.ListBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblOpenfile As System.Windows.Forms.LinkLabel
    Friend WithEvents cboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblCycleID As System.Windows.Forms.Label
    Friend WithEvents cboCycle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LinkCustomer As System.Windows.Forms.LinkLabel
    Friend WithEvents btnFinCustomer As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkNhomKH As System.Windows.Forms.LinkLabel
    Friend WithEvents btnFinNhomKH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnFinNhomHang As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkNhanVien As System.Windows.Forms.LinkLabel
    Friend WithEvents btnFinNhanVien As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbCN As System.Windows.Forms.Label
    Friend WithEvents cboCN As System.Windows.Forms.ComboBox
    Friend WithEvents cbobranch As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents bntMultiEmp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbProduct As Infragistics.Win.UltraWinGrid.UltraCombo

#Region "Khai bao bien"
    ''' <summary>
    ''' WithEvents lets this class handle events raised by the business object. In Visual Basic,
    ''' field initializers run before the constructor body, so this object already exists when
    ''' InitializeComponent runs.
    ''' </summary>
    Private WithEvents cls As New B_ReportOfEmployeeSale
    Private clse As New B_ReportOfEmployee
#End Region

    ''' <summary>
    ''' Every flag starts False, and none of them is changed anywhere in this part of the class.
    ''' </summary>
    Private m_isLoad As Boolean = False
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    Private f_SecR As Boolean = False
    Private f_XemTrongNgay As Boolean = False
    ''' <summary>
    ''' A new FrmProcess instance is created with every form instance, whether or not it is ever
    ''' shown. The thread field stays Nothing until it is assigned.
    ''' </summary>
    Private frm As New FrmProcess
    Private thread As System.Threading.Thread
    Private fPageLoad As Boolean = False
    Private clsIncome As New BIncome
    Private fCmbObject As Boolean = False
    Private IsOptionEmp As Boolean = False

    ''' <summary>
    ''' InitializeComponent creates the controls and lays them out, so the control fields are
    ''' Nothing until this call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the components
        ' throws.
        Try
            ' The component container is released only on an explicit Dispose call (disposing is
            ' True), not during finalization, and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
