Partial Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents LinkPaymentTerm As System.Windows.Forms.LinkLabel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cboPaymentTerm As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboTax As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RProduct As System.Windows.Forms.RadioButton
    Friend WithEvents RNumber As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTotalTax As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTotalDiscount As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBarcode As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
