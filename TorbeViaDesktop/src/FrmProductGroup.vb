Imports TorbeVia.BLL
''' <summary>The list of nhóm hàng: add, edit and delete through FrmNewProductGroup.</summary>
Public Class FrmProductGroup
    Inherits FrmListBase
    Private WithEvents b As New BProductGroup

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmProductGroup"
        Me.Text = "DANH SÁCH NHÓM HÀNG"
        FuncID = 9
        KeyColumn = "s_ID"
    End Sub
    ''' <summary>
    ''' Each message raised by b's _errorRaise event is shown in a message box with the shared
    ''' caption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    ''' <summary>
    ''' False opens the dialog in add mode, and the string it returns is passed back unchanged as
    ''' this override's result.
    ''' </summary>
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewProductGroup
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewProductGroup
        ' LoadInfo must run before ShowDialog(True), so the dialog opens in edit mode with the
        ' chosen record already filled in.
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' The answer from b.checkDelete is negated before it is returned to the base list form.
        Return Not b.checkDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DeleteDB(ID)
    End Function
End Class
