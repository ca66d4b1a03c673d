Partial Class frmNewIncomeTotal
    Inherits System.Windows.Forms.Form

    Private WithEvents cboEmployee As Infragistics.Win.UltraWinGrid.UltraCombo
    Private WithEvents cboPhieutong As Infragistics.Win.UltraWinGrid.UltraCombo
    Private WithEvents cboEmp As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
