Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabModule As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtDMURL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents radDMURL As System.Windows.Forms.RadioButton
    Friend WithEvents cboDMList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents radDMList As System.Windows.Forms.RadioButton
    Friend WithEvents radDMBackground As System.Windows.Forms.RadioButton
    Friend WithEvents picDM As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents txtKHURL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboKHList As Infragistics.Win.UltraWinGrid.UltraCombo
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
End Class
