Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboObjectID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LabelMoneyBack As System.Windows.Forms.Label
    Friend WithEvents LabelCurMoneyBack As System.Windows.Forms.Label
    Friend WithEvents txtMoneyBack As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents T_AddNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LinkGroupObject As System.Windows.Forms.LinkLabel
    Friend WithEvents bntClose As System.Windows.Forms.Button
    Friend WithEvents lblPriceNearest As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkNoFilterProduct As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cboStore1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblStore1 As System.Windows.Forms.Label
    Friend WithEvents GridStore As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents PanelPayMent As System.Windows.Forms.Panel
    Friend WithEvents cboCurrTM As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtTienmat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtThanhtoan As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cbotaikhoan As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chCathe As System.Windows.Forms.CheckBox
    Friend WithEvents chChuyenkhoan As System.Windows.Forms.CheckBox
    Friend WithEvents txtchuyenkhoan As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chTienmat As System.Windows.Forms.CheckBox
    Friend WithEvents cboloaithe As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtMathe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPhicathe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtCongno As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtExchangeVND As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txttienTTCK As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboCurrCK As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents pnImage As System.Windows.Forms.Panel
    Friend WithEvents pic1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents ckViewImage As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cboListCurr As System.Windows.Forms.ComboBox
    Friend WithEvents lbListCurr As System.Windows.Forms.Label
    Friend WithEvents lbExt2VND As System.Windows.Forms.Label
End Class
