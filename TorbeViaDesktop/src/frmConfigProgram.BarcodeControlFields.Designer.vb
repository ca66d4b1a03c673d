Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    Friend WithEvents chMultiStore As System.Windows.Forms.CheckBox
    Friend WithEvents chCheckBeforeTurnOut As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBarcode As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnNoChoose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnChoose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkPrepayment As System.Windows.Forms.CheckBox
    Friend WithEvents UltraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ChIsTax As System.Windows.Forms.CheckBox
    Friend WithEvents UltraGroupBox13 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
End Class
