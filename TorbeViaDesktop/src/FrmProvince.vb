Imports TorbeVia.BLL
''' <summary>The list of tỉnh thành: add, edit and delete through FrmNewProvince.</summary>
Public Class FrmProvince
    Inherits FrmListBase
    Private WithEvents b As New BProvinces

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmProvince"
        Me.Text = "DANH SÁCH TỈNH THÀNH"
        FuncID = 14
        KeyColumn = "s_ID"
    End Sub
    ''' <summary>
    ''' Any error message that b raises through _errorRaise is shown to the user with the shared
    ''' caption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        Return b.getList()
    End Function
    Protected Overrides Function AddItem() As String
        Dim f As New FrmNewProvince
        ' False opens the dialog in add mode, with an empty string as the second argument, and the
        ' dialog's string result is returned as is.
        Return f.ShowDialog(False, "")
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewProvince
        ' The record is loaded before ShowDialog(True, ""), so edit mode starts with its current
        ' values.
        f.LoadInfo(ID)
        Return f.ShowDialog(True, "")
    End Function
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' The answer from b.CheckDelete is passed on unchanged.
        Return b.CheckDelete(ID)
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Return b.DELETEDB(ID)
    End Function
End Class
