Partial Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grbProduct1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pic1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chIsEndProduct As System.Windows.Forms.CheckBox
    Friend WithEvents chIsMaterial As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtProduct_ID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtColor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtQuantification As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSpecification As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtMaxInstock As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtUnitPurchase As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtMinInstock As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtUnitPrice As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtSID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtIDSort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtNOverDate As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtNoteOrder As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label27 As System.Windows.Forms.Label

End Class
