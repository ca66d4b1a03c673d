' Declares the fields for a price-level entry form's controls, which are mostly Infragistics grid,
' combo, editor, toolbar and label controls plus a context menu. It also holds a form-level thread
' reference. Every control field is declared WithEvents, so any method of the class can handle its
' events through a Handles clause. Dispose releases the designer's component container before the
' base form tears down its handle and child controls.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewPriceLevel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, and managed objects must
            ' not be touched then. The container can be Nothing if no component was ever added to
            ' it.
            If disposing AndAlso components Is Nothing = False Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend fields are reachable only inside this assembly, while the Public ones further down
    ''' can be read by callers outside it.
    ''' </summary>
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents group2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents grProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents group1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Public WithEvents chAll As System.Windows.Forms.CheckBox
    Public WithEvents chActive As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdjust As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cboType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboPrice As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboLowHight As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtSID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public WithEvents lblGroup As System.Windows.Forms.Label
    Public WithEvents lblPercent As System.Windows.Forms.Label
    Public WithEvents txtPriceName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' There are four dock-area fields, one for each of the edges named Top, Bottom, Left and
    ''' Right.
    ''' </summary>
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Public WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkMethod As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The ToolStripMenuItem fields below are only declared here, so nothing in this part links
    ''' them to this strip.
    ''' </summary>
    Friend WithEvents ctMenuUnit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Exports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents T_UpdatePrice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_UpdatePrice2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_UpdateDis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboBranch As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LabelBranch As System.Windows.Forms.Label
    Friend WithEvents cboCt As System.Windows.Forms.ComboBox
    Friend WithEvents txtVal As System.Windows.Forms.TextBox

#Region "Khai bao"

    ''' <summary>
    ''' This is kept as a field so the reference outlives the method that assigns it. It stays
    ''' Nothing until assigned.
    ''' </summary>
    Private thread As System.Threading.Thread
#End Region
End Class
