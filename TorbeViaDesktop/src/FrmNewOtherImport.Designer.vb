<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewOtherImport
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents lblTitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbmanager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents GroupBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboStore As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cboModeImport As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LinklbModeImport As System.Windows.Forms.LinkLabel
    Friend WithEvents cboObject As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtChar As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtInvoice As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LinkEmployee As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkObject As System.Windows.Forms.LinkLabel
    Friend WithEvents txtNumID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboEmployee As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtDateID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtImportDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPhone As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblDC_SDT As System.Windows.Forms.Label
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtNote As System.Windows.Forms.RichTextBox
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDateEdit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtCreator As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDateCreate As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanelSearch As System.Windows.Forms.Panel
    Friend WithEvents txtBarcode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtQuantity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents grbProductDetail As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents LabelCurEndTotal As System.Windows.Forms.Label
    Friend WithEvents LabelCount As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtEndTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txtPrice As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtIDSort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ctMenuProduct As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents lblton As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkGroupObject As System.Windows.Forms.LinkLabel
    Friend WithEvents CboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkNoFilterProduct As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblStore1 As System.Windows.Forms.Label
    Friend WithEvents cboStore1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents lbProduct As System.Windows.Forms.Label
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents gridStore As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents lbStore As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem

End Class
