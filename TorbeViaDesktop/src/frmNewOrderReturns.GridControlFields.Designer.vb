Partial Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtBarcode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents txtPrice As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chSelectImport As System.Windows.Forms.CheckBox
    Friend WithEvents grbProductDetail As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents LabelCurEndTotal As System.Windows.Forms.Label
    Friend WithEvents LabelCurPercent As System.Windows.Forms.Label
    Friend WithEvents LabelCurTax As System.Windows.Forms.Label
    Friend WithEvents LabelCurTotalDiscount As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cboTax As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTotalTax As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtEndTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTotalDiscount As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LabelCount As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboImport As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboContact As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtQuantity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtInvoice As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSymbolInvoice As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
