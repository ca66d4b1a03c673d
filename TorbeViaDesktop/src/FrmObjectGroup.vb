Imports TorbeVia.BLL
''' <summary>The list of nhóm khách hàng - nhà cung cấp: add, edit and delete through FrmNewObjectGroup.</summary>
Public Class FrmObjectGroup
    Inherits FrmListBase
    ''' <summary>
    ''' WithEvents lets b__errorRaise receive the business layer's _errorRaise messages and show
    ''' them in a message box.
    ''' </summary>
    Private WithEvents b As New BObjectGroups

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmObjectGroup"
        Me.Text = "DANH SÁCH NHÓM KHÁCH HÀNG - NHÀ CUNG CẤP"
        FuncID = 26
        KeyColumn = "s_ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewObjectGroup
        ' The string that ShowDialog returns is handed back to the base list as the result of the
        ' add.
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewObjectGroup
        ' The record is loaded before the dialog opens. ShowDialog(True) then opens it for
        ' editing, while AddItem passes False for a new group.
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        Return Not b.CheckDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
