Imports TorbeVia.BLL
''' <summary>
''' The mails the user sent (Ls_SendMail) in a period: a new mail through frmNewMail, delete.
''' </summary>
Public Class frmListEmail
    Inherits FrmListBase
    Private WithEvents b As New B_Email
    Private chAll As New CheckBox With {.Text = "Tất cả", .AutoSize = True}
    Private dtFrom As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Value = Today.AddDays(-30)}
    Private dtTo As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Value = Today}
    Private WithEvents btnView As New Button With {.Text = "Xem"}

    Public Sub New()
        MyBase.New()
        Me.Name = "frmListEmail"
        Me.Text = "DANH SÁCH EMAIL ĐÃ GỬI"
        FuncID = 111
        btnEdit.Visible = False
        T_Edit.Visible = False
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        pnl.Controls.AddRange(New Control() {chAll, New Label With {.Text = "Từ ngày", .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)}, dtFrom, _
                                             New Label With {.Text = "Đến ngày", .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)}, dtTo, btnView})
        Me.Controls.Add(pnl)
        pnl.BringToFront()
        Grid.BringToFront()
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList(m_UIDLogin, chAll.Checked, dtFrom.Value.Date, dtTo.Value.Date)
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New frmNewMail
        f.ShowDialog()
        Return "1"
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DeleteDB(ID)
    End Function

    Private Sub btnView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnView.Click
        LoadList()
    End Sub
End Class
