' Declares the state and controls of a Windows Forms window: business-layer objects, formatting
' helpers, a set of Boolean flags, and the Infragistics grids, tabs, editors and context menu it
' hosts. The constructor builds the control tree through InitializeComponent, and Dispose releases
' the component container before the base form. The business objects and controls are declared
' WithEvents so that Handles clauses can attach to their events.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports System.Data.SqlClient




<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNewInMaintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created with New during construction, so each form instance owns its own business objects,
    ''' and WithEvents lets their events be handled through Handles clauses.
    ''' </summary>
    Private WithEvents bo As New BLL.BObject
    Private WithEvents b As New BLL.B_InMaintenance
    Dim clsu As New TorbeVia.Ulti.ClsUti
    Dim clsuf As New TorbeVia.Ulti.ClsFormatUltraGrid
    Private WithEvents clsp As New BLL.BPublic
    Dim sSelect As String = ""
    Dim fEdit As Boolean = False
    Private WithEvents bPro As New BLL.BProduct
    Dim fPageLoad As Boolean = False
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    ''' <summary>
    ''' This flag is Public and starts True, so code outside the form can switch it, unlike the
    ''' private flags around it.
    ''' </summary>
    Public fAllowSAVE As Boolean = True
    Dim fGridProduct As Boolean = False
    Dim TonHienTai As Double = 0
    Dim fGrid As Boolean = True
    Dim fKeyUpDown As Boolean = False
    Dim fGridUnit As Boolean = False
    Dim fcboObjet As Boolean = True
    ''' <summary>
    ''' Visual Basic's implicit String-to-Date conversion sets this to 1 January 1900 as the
    ''' starting value.
    ''' </summary>
    Dim dtValueOLD As Date = "1900-1-1"
    Dim fTextChange As Boolean = False
    Dim iState As Integer = 0
    Dim fGridDV As Boolean = False
    Dim fGridEmp As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because every Friend control field below stays Nothing
    ''' until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is always disposed, even if disposing the
        ' container throws. When disposing is False, as during finalization, only the base call
        ' runs.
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

    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GridService As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnCalDiscount As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtOrdinal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GridEmp As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ctMenuProduct As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddNew As System.Windows.Forms.ToolStripMenuItem
End Class
