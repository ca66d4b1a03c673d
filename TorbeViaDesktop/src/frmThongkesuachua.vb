Imports TorbeVia.BLL
''' <summary>
''' Thống kê sửa chữa: the lines of the repair return vouchers of a period with their cost and
''' revenue (B_OutMaintenance.rptThongkesuachua), one technician's when one is chosen.
''' </summary>
Public Class frmThongkesuachua
    Inherits FrmListBase
    Private WithEvents b As New B_OutMaintenance
    Private cboEmp As New ToolStripComboBox
    Private WithEvents bntExport As New ToolStripButton("Xuất Excel") With {.Visible = QuyenExportExcel}

    Public Sub New()
        MyBase.New()
        Me.Name = "frmThongkesuachua"
        Me.Text = "THỐNG KÊ SỬA CHỮA"
        KeyColumn = "NumberId"
        btnAdd.Visible = False : btnEdit.Visible = False : btnDel.Visible = False
        T_Add.Visible = False : T_Edit.Visible = False : T_DEL.Visible = False
        dtFrom.Value = Today.AddDays(1 - Today.Day) : dtFrom.Width = 100 : dtTo.Width = 100
        ' No technician chosen lists every technician's lines.
        cboEmp.Items.AddRange(New BEmployees().getList(False).Rows.Cast(Of DataRow).Select(Function(r) r("s_Name")).ToArray())
        tbManager.Items.AddRange(New ToolStripItem() {New ToolStripLabel("Từ ngày"), New ToolStripControlHost(dtFrom), New ToolStripLabel("Đến ngày"), New ToolStripControlHost(dtTo), _
                                                      New ToolStripLabel("Nhân viên sửa"), cboEmp, bntExport})
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.rptThongkesuachua(dtFrom.Value, dtTo.Value, cboEmp.Text.Trim, m_Machinhanh)
    End Function

    Private Sub bntExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bntExport.Click
        ExportExcel(Grid, "")
    End Sub
End Class
