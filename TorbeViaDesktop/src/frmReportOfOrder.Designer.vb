<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportOfOrder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CmbObject As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbProduct As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUnitExt As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtnDay As System.Windows.Forms.TextBox
    Friend WithEvents cmbComp As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lstFunc As System.Windows.Forms.ListBox
    Friend WithEvents bntPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Groupboxdk As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pic1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents lblPicvidu As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOpenfile As System.Windows.Forms.LinkLabel
    Friend WithEvents cboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chFinish As System.Windows.Forms.CheckBox
    Friend WithEvents chLack As System.Windows.Forms.CheckBox
    Friend WithEvents LinkCustomer As System.Windows.Forms.LinkLabel
    Friend WithEvents btnFinCustomer As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnFinGroupCus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkNhomKH As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkProduct As System.Windows.Forms.LinkLabel
    Friend WithEvents btnFinProduct As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkNhomHang As System.Windows.Forms.LinkLabel
    Friend WithEvents btnFinNhomHang As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnMultiObject As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lnkEmp As System.Windows.Forms.LinkLabel
    Friend WithEvents cboEmp As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkEmpLogin As System.Windows.Forms.CheckBox
    Friend WithEvents bntSelectOptPro As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbStat As System.Windows.Forms.Label
    Friend WithEvents cboStat As System.Windows.Forms.ComboBox
    Friend WithEvents lbCN As System.Windows.Forms.Label
    Friend WithEvents cboCN As System.Windows.Forms.ComboBox
    Friend WithEvents cbobranch As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chDeposit As System.Windows.Forms.CheckBox
    Friend WithEvents chDefault As System.Windows.Forms.CheckBox
End Class
