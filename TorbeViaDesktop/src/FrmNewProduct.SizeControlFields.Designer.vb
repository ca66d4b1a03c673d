Partial Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtNoteImport As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtNetW As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtGrossW As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtHeight As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWidth As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtLong As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtVAt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtTaxOrder As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtTaxImport As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox11 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents radIsService As System.Windows.Forms.RadioButton
    Friend WithEvents radIsProduct As System.Windows.Forms.RadioButton
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GridUnitPrice As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ctMenuUnit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctMenuUnitPrice As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_AddP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_EditP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DeleteP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboInstock As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboImport As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboOrder As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
