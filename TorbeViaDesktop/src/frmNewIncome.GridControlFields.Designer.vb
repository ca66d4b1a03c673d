Partial Class FrmNewIncome
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtDiscount As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LabelDiscount As System.Windows.Forms.Label
    Friend WithEvents txtMoney As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GridPayment As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSelectPay As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtExchange As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboCurrency As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtPayMoney As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TabOrderDetail As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelEndTotal As System.Windows.Forms.Panel
    Friend WithEvents LabelCurEndTotal As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtEndTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridDiscount As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnCalDiscount As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkMethod As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelCurBank As System.Windows.Forms.Label
    Friend WithEvents txtPrePayNext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSIDDebt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LabelPrepayNext As System.Windows.Forms.Label
    Friend WithEvents LabelCurPrepayNext As System.Windows.Forms.Label
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents XemChiTietToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThanhtoanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
