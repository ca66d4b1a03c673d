Partial Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LinkGroupObject As System.Windows.Forms.LinkLabel
    Friend WithEvents CboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkNoFilterProduct As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbProduct As System.Windows.Forms.Label
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtSIDFromHQ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lnkDownloadFromHQ As System.Windows.Forms.LinkLabel
    Friend WithEvents chkIsDebt As System.Windows.Forms.CheckBox
    Friend WithEvents PanelPayMent As System.Windows.Forms.Panel
    Friend WithEvents lblExchangeVND As System.Windows.Forms.Label
    Friend WithEvents txtExchangeVND As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txttienTTCK As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboCurrCK As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtCongno As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtMathe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPhicathe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboloaithe As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cbotaikhoan As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chCathe As System.Windows.Forms.CheckBox
    Friend WithEvents chChuyenkhoan As System.Windows.Forms.CheckBox
    Friend WithEvents txtchuyenkhoan As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chTienmat As System.Windows.Forms.CheckBox
    Friend WithEvents txtThanhtoan As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboCurrTM As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtTienmat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents gridStore As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
End Class
