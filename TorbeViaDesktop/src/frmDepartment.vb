Imports TorbeVia.BLL
''' <summary>The list of bộ phận: add, edit and delete through FrmNewDepartment.</summary>
Public Class frmDepartment
    Inherits FrmListBase
    ''' <summary>
    ''' WithEvents lets b__errorRaise show the messages that are raised through _errorRaise.
    ''' </summary>
    Private WithEvents b As New BDepartment

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDepartment"
        Me.Text = "DANH SÁCH BỘ PHẬN"
        FuncID = 147
        KeyColumn = "i_ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewDepartment
        ' False is passed for a new department. EditItem passes True after LoadInfo has loaded the
        ' chosen department.
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewDepartment
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' CDbl turns the key string into a number, so i_ID keys must be numeric. DeleteItem
        ' converts them the same way.
        Return b.CheckDelete(CDbl(ID))
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(CDbl(ID))
    End Function
End Class
