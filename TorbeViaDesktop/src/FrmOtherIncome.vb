Imports TorbeVia.BLL
''' <summary>The list of phương thức thu khác: add, edit and delete through FrmNewOtherIncome.</summary>
Public Class FrmOtherIncome
    Inherits FrmListBase
    ''' <summary>
    ''' Declared WithEvents so the Handles clause on b__errorRaise receives its _errorRaise event.
    ''' </summary>
    Private WithEvents b As New BOtherIncome

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmOtherIncome"
        Me.Text = "DANH SÁCH PHƯƠNG THỨC THU KHÁC"
        FuncID = 22
        ' This list keys rows on i_ID, whereas the outcome and payment-term lists use s_ID.
        KeyColumn = "i_ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewOtherIncome
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewOtherIncome
        ' LoadInfo runs before ShowDialog so the dialog opens on the record with this ID.
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' The BLL answer is inverted, so a True from b.CheckDelete makes this return False.
        Return Not b.CheckDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
