' Holds the state and lifetime plumbing of a Windows Forms order-entry form, in the
' designer-managed part of the class. Business-layer objects are created with the form and
' declared WithEvents, so their events can be handled by Handles clauses in the form. Plain flags
' and remembered old values sit beside them. The constructor builds the controls through
' InitializeComponent, and Dispose releases the component container before the base form cleans
' up.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewOtherOrder
    Inherits System.Windows.Forms.Form

#Region "Bien toan cuc"
    ''' <summary>
    ''' Each business object is created by its field initializer, which runs before the constructor
    ''' body, so all six exist before InitializeComponent is called; every form instance gets its
    ''' own set.
    ''' </summary>
    Private WithEvents b As New TorbeVia.BLL.BOrder
    Private WithEvents cls As New TorbeVia.BLL.BOtherOrder
    Private WithEvents bObject As New TorbeVia.BLL.BObject
    Private WithEvents bPro As New TorbeVia.BLL.BProduct
    Private WithEvents po As New TorbeVia.BLL.BPaymentOrder
    Private WithEvents clsp As New TorbeVia.BLL.BPublic
    ''' <summary>
    ''' These flags all start False except fShowMess and f_CellUpdate, which start True, so a new
    ''' form begins with messages and cell updates enabled.
    ''' </summary>
    Dim fPageLoad As Boolean = False
    Dim s_NumberDownload As String = ""
    Dim sSelect As String = ""
    Dim fEdit As Boolean = False
    ''' <summary>
    ''' Public and Nothing by default, so code outside the form may assign it; anything reading it
    ''' must allow for Nothing.
    ''' </summary>
    Public mPurchase As TorbeVia.Model.MLS_PurchaseOrder = Nothing
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
    Dim f_xuatam As Boolean = False
    ''' <summary>
    ''' Starts at 1 January 1900, parsed from a year-month-day string, rather than at Date's default
    ''' of 1 January of year 1.
    ''' </summary>
    Dim dtOLDDate As Date = CDate("1900-1-1")
    Dim TraBH_ID As String = ""
    Dim sCheckID As String = ""
    Dim fShowMess As Boolean = True
    ''' <summary>
    ''' Remains Nothing until a DataSet is assigned, so reads need a Nothing check.
    ''' </summary>
    Dim dsHQ As DataSet
    Dim f_CellUpdate As Boolean = True
    Dim fGridProduct As Boolean = False
    Dim f_ShowIDPro2 As Boolean = False
    Dim fGrid As Boolean = False
    Dim fTextChange As Boolean = False
    Dim sIDOld As String = ""
    Dim sNumberIDOld As String = ""
    Dim dtValueOLD As Date = CDate("1900-1-1")
    Dim fgridStore As Boolean = False

#End Region

#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run here, because the WithEvents control fields below stay Nothing
    ''' until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The Finally block makes MyBase.Dispose run even if disposing the container throws. The
    ''' container is released only when disposing is True and the container exists.
    ''' </summary>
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

    ''' <summary>
    ''' Component container released in Dispose above; it may be Nothing, which is why Dispose
    ''' checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so Handles clauses can bind to these controls. They mix Infragistics
    ''' editors, grids and combos with standard Windows Forms labels, panels and menus.
    ''' </summary>
    Friend WithEvents grbProductDetail As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents LabelCurEndTotal As System.Windows.Forms.Label
    Friend WithEvents LabelCount As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtEndTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboStore As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbStore As System.Windows.Forms.Label
    Friend WithEvents txtQuantity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboPrice As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtSID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblDC_SDT As System.Windows.Forms.Label
    Friend WithEvents txtIDSort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ctMenuProduct As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblton As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents lnkGetHQ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkGroupObject As System.Windows.Forms.LinkLabel
    Friend WithEvents CboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkNoFilterProduct As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblStore1 As System.Windows.Forms.Label
    Friend WithEvents cboStore1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbProduct As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents gridStore As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem
#End Region

End Class
