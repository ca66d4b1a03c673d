Imports TorbeVia.BLL
''' <summary>
''' Khách hàng không mua hàng: the customers with no sale in the given number of days up to a date,
''' with their last order date and the days since (B_ReportOfOrder.rptThongkeKhongmuahang).
''' </summary>
Public Class FrmReportOfTKKhachKoMuaHang
    Inherits FrmListBase
    Private WithEvents cls As New B_ReportOfOrder
    Private txtNum As New ToolStripTextBox With {.Text = "30"}
    Private WithEvents bntExport As New ToolStripButton("Xuất Excel") With {.Visible = QuyenExportExcel}

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmReportOfTKKhachKoMuaHang"
        Me.Text = "KHÁCH HÀNG KHÔNG MUA HÀNG"
        KeyColumn = "s_Object_ID"
        btnAdd.Visible = False : btnEdit.Visible = False : btnDel.Visible = False
        T_Add.Visible = False : T_Edit.Visible = False : T_DEL.Visible = False
        dtTo.Width = 100
        tbManager.Items.AddRange(New ToolStripItem() {New ToolStripLabel("Đến ngày"), New ToolStripControlHost(dtTo), New ToolStripLabel("Số ngày"), txtNum, bntExport})
    End Sub
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    ''' <summary>The period ends on dtTo and starts the number of days before it.</summary>
    Protected Overrides Function GetList() As DataTable
        Return cls.rptThongkeKhongmuahang(dtTo.Value.AddDays(-Val(txtNum.Text)), dtTo.Value)
    End Function

    Private Sub bntExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bntExport.Click
        ExportExcel(Grid, "")
    End Sub
End Class
