Partial Class frmMyDeskConfig
    Inherits System.Windows.Forms.Form

    Friend WithEvents radKHList As System.Windows.Forms.RadioButton
    Friend WithEvents radKHURL As System.Windows.Forms.RadioButton
    Friend WithEvents radKHBackground As System.Windows.Forms.RadioButton
    Friend WithEvents picKH As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents txtMHURL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboMHList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents radMHList As System.Windows.Forms.RadioButton
    Friend WithEvents radMHURL As System.Windows.Forms.RadioButton
    Friend WithEvents radMHBackground As System.Windows.Forms.RadioButton
    Friend WithEvents picMH As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents txtBHURL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboBHList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents radBHList As System.Windows.Forms.RadioButton
    Friend WithEvents radBHURL As System.Windows.Forms.RadioButton
    Friend WithEvents radBHBackground As System.Windows.Forms.RadioButton
    Friend WithEvents picBH As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents txtNVURL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboNVList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents radNVList As System.Windows.Forms.RadioButton
    Friend WithEvents radNVURL As System.Windows.Forms.RadioButton
    Friend WithEvents radNVBackground As System.Windows.Forms.RadioButton
    Friend WithEvents picNV As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents txtTTURL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboTTList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents radTTList As System.Windows.Forms.RadioButton
    Friend WithEvents radTTURL As System.Windows.Forms.RadioButton
    Friend WithEvents radTTBackground As System.Windows.Forms.RadioButton
    Friend WithEvents picTT As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents txtBCURL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboBCList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents radBCList As System.Windows.Forms.RadioButton
    Friend WithEvents radBCURL As System.Windows.Forms.RadioButton
    Friend WithEvents radBCBackground As System.Windows.Forms.RadioButton
    Friend WithEvents picBC As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents txtHTURL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboHTList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents radHTList As System.Windows.Forms.RadioButton
    Friend WithEvents radHTURL As System.Windows.Forms.RadioButton
    Friend WithEvents radHTBackground As System.Windows.Forms.RadioButton
    Friend WithEvents picHT As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip

End Class
