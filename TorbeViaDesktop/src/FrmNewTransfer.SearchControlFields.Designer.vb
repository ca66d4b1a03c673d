Partial Class FrmNewTransfer
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBottom2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ChecChange As System.Windows.Forms.CheckBox
    Friend WithEvents cboEmpDes As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboEmpSource As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtBarcode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LabelCount As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbProduct As System.Windows.Forms.Label
    Friend WithEvents chkNoFilterProduct As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem

End Class
