Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form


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
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip8 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip7 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chBarcode As System.Windows.Forms.CheckBox
    Friend WithEvents ctMenuGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_AddIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DelIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox10 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chkShowlogo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkShowEmailWeb As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkShowPhoneFax As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkShowAddress As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ChkShowName As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents btnTestEm As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
End Class
