' Holds the designer-managed half of a Windows Forms form: its disposal logic, its menu, combo,
' label and text controls, three business-layer objects whose events the form can handle, and
' form-level state flags. Field initializers create the business objects before the constructor
' body runs, and the constructor then calls InitializeComponent first.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Xml.XPath
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmOrder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when called from the finalizer, and components stays Nothing if the
        ' designer added no components, so both checks guard this release.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both paths so the form's own resources are released either way.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_EditBanLe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Inbanle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboObject As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtBC As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents T_VatInfo As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' WithEvents lets Handles clauses on this form receive these objects' events, and each
    ''' instance exists before InitializeComponent runs.
    ''' </summary>
    Private WithEvents b As New BLL.BOrder
    Private WithEvents bObj As New BObject
    Private WithEvents bVAt As New B_VAT
    ''' <summary>
    ''' Starts as an empty string rather than Nothing.
    ''' </summary>
    Private pnhaptra As String = ""
    Private fFinish As Boolean = False
    Private fDel As Boolean = False
    Private b_isSetValue As Boolean = False
    ''' <summary>
    ''' Has no initializer and no WithEvents, so it stays Nothing until assigned.
    ''' </summary>
    Private cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Private fPageLoad As Boolean = False
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    Private f_SecDIncome As Boolean = False
    Private f_CreateVAT As Boolean = False
    Private f_Return As Boolean = False
    Private f_Duyetphieu As Boolean = False
    Private fGrid As Boolean = False
    Private fGridProduct As Boolean = False
    ''' <summary>
    ''' CheckVAT is the only flag here that starts True; every other Boolean field starts False.
    ''' </summary>
    Private CheckVAT As Boolean = True

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
End Class
