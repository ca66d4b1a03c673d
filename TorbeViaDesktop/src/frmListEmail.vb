Imports TorbeVia.BLL
''' <summary>
''' The mails the user sent (Ls_SendMail) in a period: a new mail through frmNewMail, delete.
''' </summary>
Public Class frmListEmail
    Inherits FrmListBase
    Private WithEvents b As New B_Email
    ''' <summary>
    ''' chAll sits in the period bar, and its state goes to getList beside the two dates.
    ''' </summary>
    Private chAll As New CheckBox With {.Text = "Tất cả", .AutoSize = True}

    Public Sub New()
        MyBase.New()
        Me.Name = "frmListEmail"
        Me.Text = "DANH SÁCH EMAIL ĐÃ GỬI"
        FuncID = 111
        ' Sent mails can only be added or deleted, so both edit controls are hidden.
        btnEdit.Visible = False
        T_Edit.Visible = False
        dtFrom.Value = Today.AddDays(-30)
        AddPeriod(chAll)
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        ' .Date strips the time, so both bounds reach getList as midnight of their days.
        Return b.getList(m_UIDLogin, chAll.Checked, dtFrom.Value.Date, dtTo.Value.Date)
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New frmNewMail
        f.ShowDialog()
        ' Returns "1" however frmNewMail is closed.
        Return "1"
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DeleteDB(ID)
    End Function
End Class
