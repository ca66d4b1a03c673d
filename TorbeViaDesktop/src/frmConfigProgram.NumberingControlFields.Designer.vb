Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbPos As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLen As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents ChAutoProduct As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnTest As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboPayTermTU As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboPayTermCL As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboPayTermHH As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtExNum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtExCur As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFormatNum As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtFormatCur As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cboOtherOrder As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboOtherImport As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox9 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_SelectImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DelImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox8 As Infragistics.Win.Misc.UltraGroupBox
End Class
