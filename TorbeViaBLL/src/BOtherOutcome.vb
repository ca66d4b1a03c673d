' Forwards other-outcome item operations to one DALLS_OtherOutcome instance and re-raises its
' _error event as _errorRaise with the same message. Saving, delete checks, level lists and counts
' all pass straight through with no added logic. The two CheckDulicate overloads differ only in
' taking one or two IDs, and each goes to the DAL overload with the same number of arguments.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class BOtherOutcome
#Region "Formlocal Variables"
    Private WithEvents cls As New DALLS_OtherOutcome
#End Region
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region "Public Member functions"
    Function UPDATEDB_HQ(ByVal m As MOtherItem, ByVal isUpdateCodeSystem As Boolean) As Boolean
        Return cls.UPDATEDB_HQ(m, isUpdateCodeSystem)
    End Function
    ''' <summary>
    ''' m is ByRef, so if the DAL's parameter is also ByRef and the DAL assigns a new object, the
    ''' caller's variable refers to that new object afterwards.
    ''' </summary>
    Function UPDATEDB(ByRef m As MOtherItem) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Function CheckDulicate(ByVal ID As String, ByVal i_ID As String) As Boolean
        Return cls.CheckDulicate(ID, i_ID)
    End Function
    Function CheckDelete(ByVal ID As String) As Boolean
        Return cls.CheckDelete(ID)
    End Function
    Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Function getList() As DataTable
        Return cls.getList()
    End Function
    Function getListDS() As DataSet
        Return cls.getListDS()
    End Function


    Function Check_Cha(ByVal ID As String) As Boolean
        Return cls.Check_Cha(ID)
    End Function
    Function getList(ByVal ID As String) As DataTable
        Return cls.getList(ID)
    End Function
    Function getInfo(ByVal ID As String) As MOtherItem
        Return cls.getInfo(ID)
    End Function
    ''' <summary>
    ''' One-argument overload; it resolves to the DAL's one-argument CheckDulicate, separate from
    ''' the two-ID check above.
    ''' </summary>
    Function CheckDulicate(ByVal ID As String) As Boolean
        Return cls.CheckDulicate(ID)
    End Function
    Public Function GetMaxOrderNo() As Integer
        Return cls.GetMaxOrderNo
    End Function
    Function getCode(ByVal CodeID As String) As String
        Return cls.getCode(CodeID)
    End Function

    'cấu hình Bảng khoản chi phí
    Function CheckDeleteConfig(ByVal ID As String) As Boolean
        Return cls.CheckDeleteConfig(ID)
    End Function
    Function getListLevel(ByVal s_ID As String) As DataTable
        Return cls.getListLevel(s_ID)
    End Function
    Function countItem() As Integer
        Return cls.countItem()
    End Function
#End Region

End Class
