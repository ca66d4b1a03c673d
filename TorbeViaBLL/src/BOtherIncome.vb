' Forwards business-layer requests for other-income items to a single DALLS_OtherIncome created
' with the object and returns the DAL's results unchanged. Errors that the DAL raises through
' _error are passed on as _errorRaise with the same message. A form must handle that event to
' learn why a call failed.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class BOtherIncome
#Region "Formlocal Variables"
    Private WithEvents cls As New DALLS_OtherIncome
#End Region
    Public Event _errorRaise(ByVal messege As String)

    ''' <summary>
    ''' Runs whenever the DAL raises _error, through the Handles clause on the WithEvents field. It
    ''' passes the message on without adding anything.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region "Public Member functions"
    ''' <summary>
    ''' isUpdateCodeSystem is passed straight through; this class applies no rule of its own to it.
    ''' </summary>
    Function UPDATEDB_HQ(ByVal m As MOtherItem, ByVal isUpdateCodeSystem As Boolean) As Boolean
        Return cls.UPDATEDB_HQ(m, isUpdateCodeSystem)
    End Function
    Function UPDATEDB(ByVal m As MOtherItem) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Function Check_Cha(ByVal ID As String) As Boolean
        Return cls.Check_Cha(ID)
    End Function

    Function CheckDulicate(ByVal idkh As String, ID As String) As Boolean
        Return cls.CheckDulicate(idkh, ID)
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
    ''' <summary>
    ''' The integer is converted with CStr, so isType 3 reaches the DAL as the string "3". It goes
    ''' through the same String overload that getList(ID) uses.
    ''' </summary>
    Function getList(ByVal isType As Integer) As DataTable
        Return cls.getList(CStr(isType))
    End Function
    Function getListDS() As DataSet
        Return cls.getListDS()
    End Function
    Function getList(ByVal ID As String) As DataTable
        Return cls.getList(ID)
    End Function
    Function getInfo(ByVal ID As String) As MOtherItem
        Return cls.getInfo(ID)
    End Function
    Public Function GetMaxOrderNo() As Integer
        Return cls.GetMaxOrderNo
    End Function
    Function getCode(ByVal CodeID As String) As String
        Return cls.getCode(CodeID)
    End Function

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
