Imports TorbeVia.BLL
''' <summary>The list of quận huyện: add, edit and delete through frmNewDistrict.</summary>
Public Class frmDistrict
    Inherits FrmListBase
    ''' <summary>
    ''' WithEvents connects _errorRaise to b__errorRaise, which shows the message to the user.
    ''' </summary>
    Private WithEvents b As New BDistrict

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDistrict"
        Me.Text = "DANH SÁCH QUẬN HUYỆN"
        FuncID = 15
        ' Districts are keyed by s_ID instead of a numeric i_ID, so CheckDelete and DeleteItem
        ' pass the ID string on without conversion.
        KeyColumn = "s_ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New frmNewDistrict
        ' False is passed for a new district. EditItem passes True after LoadInfo has loaded the
        ' chosen district.
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New frmNewDistrict
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        Return b.CheckDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
