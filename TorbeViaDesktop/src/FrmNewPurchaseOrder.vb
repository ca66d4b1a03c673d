' Declares the designer-maintained half of a Windows Forms window for entering a purchase order: a
' Dispose override, the controls it holds as fields, and a native keyboard routine. The fields
' fall into a toolbar manager with dock areas around Panel1, a header group of date pickers,
' combos and text editors, tab pages for addresses, notes and audit fields, and a product area
' with lookup combos, quantity and price entry, an add button, grids and total labels. Every
' control is declared WithEvents, so handlers written with Handles clauses on these fields attach
' automatically, and assigning a new instance to a field moves those handlers to the new object.
Imports TorbeVia.BLL
Imports TorbeVia.TransHQ
Imports TorbeVia.Ulti
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports TorbeVia.Barcode

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, and only
        ' then may other managed objects such as the components container be touched; the Nothing
        ' check covers forms with no container-registered components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called outside the If so the base form releases its window handle and child controls on
        ' both the explicit and the finalizer path; skipping it would leave them undisposed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The four _Panel1_Toolbars_Dock_Area fields are the dock areas on the left, right, top and
    ''' bottom edges of Panel1 where the toolbars of tbManager can be placed.
    ''' </summary>
    Private WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' Fields declared Public, unlike the Friend ones, are reachable by any code holding a
    ''' reference to this form, even from another assembly, so renaming or narrowing them can break
    ''' callers outside this class.
    ''' </summary>
    Public WithEvents GroupDetail As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LinkEmployee As System.Windows.Forms.LinkLabel
    Public WithEvents LinkObject As System.Windows.Forms.LinkLabel
    Public WithEvents txtNumID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Public WithEvents txtSID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public WithEvents txtIDSort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public WithEvents cboEmployee As Infragistics.Win.UltraWinGrid.UltraCombo
    Public WithEvents txtDateID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents chFinish As System.Windows.Forms.CheckBox
    Public WithEvents txtChar As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents dtOrderDate As System.Windows.Forms.DateTimePicker
    Public WithEvents cboContact As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents cboObject As Infragistics.Win.UltraWinGrid.UltraCombo
    Public WithEvents txtAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public WithEvents txtPhone As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Page of UltraTabControl2 whose controls appear on every tab rather than on one tab page.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents btnCopy2 As Infragistics.Win.Misc.UltraButton
    Public WithEvents txtDeliverableAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents txtPayableAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents btnCopy1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents txtNote As System.Windows.Forms.RichTextBox
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents txtDateEdit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents txtDateCreate As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents txtEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents txtCreator As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents GroupListProduct As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Public WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Public WithEvents grbProductDetail As Infragistics.Win.Misc.UltraGroupBox
    Public WithEvents Panel12 As System.Windows.Forms.Panel
    Public WithEvents txtEndTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public WithEvents GroupBottom As Infragistics.Win.Misc.UltraGroupBox
    Public WithEvents ctMenuProduct As System.Windows.Forms.ContextMenuStrip
    Public WithEvents PanelTitle As System.Windows.Forms.Panel
    Public WithEvents lblTitle As Infragistics.Win.Misc.UltraLabel
    Public WithEvents PanelSearch As System.Windows.Forms.Panel
    Public WithEvents Panel10 As System.Windows.Forms.Panel
    Public WithEvents txtQuantity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public WithEvents cboPrice As Infragistics.Win.UltraWinGrid.UltraCombo
    Public WithEvents Panel8 As System.Windows.Forms.Panel
    Public WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Public WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents LabelCurTotalDiscount As System.Windows.Forms.Label
    Public WithEvents LabelCurEndTotal As System.Windows.Forms.Label
    Public WithEvents LabelCurPercent As System.Windows.Forms.Label
    Public WithEvents LabelCurTax As System.Windows.Forms.Label
    Public WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Public WithEvents txtQuoteIDchar As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public WithEvents txtQuoteID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents Panel7 As System.Windows.Forms.Panel
    Public WithEvents LabelCount As Infragistics.Win.Misc.UltraLabel
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Public WithEvents lblton As Infragistics.Win.Misc.UltraLabel
    Public WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkinspect As System.Windows.Forms.CheckBox
    Friend WithEvents cboObjectID As Infragistics.Win.UltraWinGrid.UltraCombo
    Public WithEvents LinkGroupObject As System.Windows.Forms.LinkLabel
    Friend WithEvents CboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkNoFilterProduct As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Public WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbProduct As System.Windows.Forms.Label
    Friend WithEvents txtSIDFromHQ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lnkGetHQ As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' An UltraDropDown is meant to be attached to a grid column as its drop-down value list,
    ''' whereas the UltraCombo fields stand alone as editors.
    ''' </summary>
    Friend WithEvents grdStore As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents txtdatcoc As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblPriceNearest As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Menu items whose Click handlers bind through WithEvents in the same way as the other
    ''' controls.
    ''' </summary>
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Win32 routine that synthesizes a key event; bVk is the virtual-key code, bScan the hardware
    ''' scan code, and a dwFlags value of 2 (KEYEVENTF_KEYUP) sends a release, so a full keystroke
    ''' needs one call with 0 and one with 2. A Declare inside a class is implicitly Shared, so it
    ''' can be called as FrmNewPurchaseOrder.keybd_event without a form instance.
    ''' </summary>
    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
End Class
