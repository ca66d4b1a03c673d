Imports TorbeVia.BLL
''' <summary>The list of chức vụ: add, edit and delete through FrmNewPosition.</summary>
Public Class frmPosition
    Inherits FrmListBase
    ''' <summary>
    ''' Unlike the sibling lists, this binds a data-access object directly, and its error event is
    ''' named _error rather than _errorRaise.
    ''' </summary>
    Private WithEvents b As New TorbeVia.DAL.DALLS_Position

    Public Sub New()
        MyBase.New()
        Me.Name = "frmPosition"
        Me.Text = "DANH SÁCH CHỨC VỤ"
        FuncID = 143
        ' The key is numeric: IDs arrive as strings and go through CDbl, so a row whose key is not
        ' a number makes CheckDelete and DeleteItem throw.
        KeyColumn = "i_ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._error
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewPosition
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewPosition
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        Return b.CheckDelete(CDbl(ID))
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(CDbl(ID))
    End Function
End Class
