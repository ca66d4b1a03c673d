Partial Class FrmNewImports
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboPaymentTerm As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtQuantity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GridDetailPayment As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents uToolNote As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblton As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ctMenuOutcome As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_DelOutcome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ViewOutcome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabProduct As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GridService As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnCalDiscount As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkGroupObject As System.Windows.Forms.LinkLabel
    Friend WithEvents CboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkNoFilterProduct As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cboStore1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbProduct As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GridStore As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lnkDownloadFromHQ As System.Windows.Forms.LinkLabel
    Friend WithEvents txtS_IDFromHQ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbHis As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RFromDeposit As System.Windows.Forms.RadioButton
    Friend WithEvents lbDeposit As System.Windows.Forms.Label
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bntIncome As Infragistics.Win.Misc.UltraButton
End Class
