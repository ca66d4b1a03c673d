Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cboCur As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtTaxNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCompany As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pic1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents txtAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAccount As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPhone2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPhone1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LinkEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents txtWebsite As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtEmail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFax As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LinkLogo As System.Windows.Forms.LinkLabel
    Friend WithEvents txtInitial As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chTrackPurchaseOrder As System.Windows.Forms.CheckBox
    Friend WithEvents chCheckInstock As System.Windows.Forms.CheckBox
    Friend WithEvents chSysCommission As System.Windows.Forms.CheckBox
    Friend WithEvents chSysDiscountBeforeTax As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ctMenuPic1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_AddPic1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DeletePic1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
End Class
