Partial Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents LinkPaymentTerm As System.Windows.Forms.LinkLabel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cboTax As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RProduct As System.Windows.Forms.RadioButton
    Friend WithEvents RNumber As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTotalTax As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtEndTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTotalDiscount As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ctMenuProduct As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PanelSearch As System.Windows.Forms.Panel
    Friend WithEvents txtBarcode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtQuantity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LabelCurTotalDiscount As System.Windows.Forms.Label
    Friend WithEvents LabelCurEndTotal As System.Windows.Forms.Label
    Friend WithEvents LabelCurPercent As System.Windows.Forms.Label
    Friend WithEvents LabelCurTax As System.Windows.Forms.Label
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents txtDiscount As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboEmployee As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cboPaymentTerm As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
