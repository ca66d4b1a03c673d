Imports TorbeVia.BLL
''' <summary>The list of loại người liên hệ: add, edit and delete through FrmNewContactType.</summary>
Public Class frmContactType
    Inherits FrmListBase
    ''' <summary>
    ''' Declared WithEvents so that errors the business object raises through _errorRaise reach
    ''' b__errorRaise and are shown to the user.
    ''' </summary>
    Private WithEvents b As New BContactType

    Public Sub New()
        MyBase.New()
        Me.Name = "frmContactType"
        Me.Text = "DANH SÁCH LOẠI NGƯỜI LIÊN HỆ"
        FuncID = 145
        KeyColumn = "i_ID"
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewContactType
        ' ShowDialog is called with False here and with True in EditItem, after LoadInfo has
        ' filled the form with the existing row.
        Return f.ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewContactType
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' The ID string is converted with CDbl, so it must be numeric. DeleteItem converts it the
        ' same way.
        Return b.CheckDelete(CDbl(ID))
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(CDbl(ID))
    End Function
End Class
