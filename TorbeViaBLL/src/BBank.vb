' Business-layer facade over one DALBank instance. Each public method passes its arguments
' unchanged to the DAL method of the same name and returns that result, with no checks of its own.
' Error messages the DAL reports through its _error event are re-raised as _errorRaise, so callers
' must listen on the same BBank object they call.
Imports TorbeVia.DAL

Public Class BBank
    ''' <summary>
    ''' The field is created along with the object and declared WithEvents, so the Handles clause
    ''' below binds to this instance. Each BBank therefore owns a separate DALBank.
    ''' </summary>
    Private WithEvents cls As New DALBank
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Event ERR(ByVal msg As String)
    Public Function UPDATEDB(ByVal m As Model.MBank) As Boolean
        Return cls.UPDATEDB(m)
    End Function

    Public Function UPDATEDB_HQ(ByVal m As Model.MBank, ByVal isUpdateCodeSystem As Boolean) As Boolean
        Return cls.UPDATEDB_HQ(m, isUpdateCodeSystem)
    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function

    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    Public Function getList4Task() As DataTable
        Return cls.getList4Task()
    End Function

    ''' <summary>
    ''' The getList overloads are chosen at compile time by argument type: no argument, a String ID,
    ''' or a Boolean. Each one reaches the DAL with the argument exactly as given.
    ''' </summary>
    Public Function getList(ByVal ID As String) As DataTable
        Return cls.getList(ID)
    End Function

    Public Function getList(ByVal IsAddNew As Boolean) As DataTable
        Return cls.getList(IsAddNew)
    End Function
    Public Function getListCurrency(Optional ByVal isReport As Boolean = False) As DataTable
        Return cls.getListCurrency(isReport)
    End Function
    Public Function getInfo(ByVal ID As String) As Model.MBank
        Return cls.getInfo(ID)
    End Function

    Public Function checkSave(ByVal Bank_ID As String, ByVal s_ID As String) As Boolean
        Return cls.checkSave(Bank_ID, s_ID)
    End Function
    Public Function checkDelete(ByVal ID As String) As Boolean
        Return cls.checkDelete(ID)
    End Function

    Public Function getCode(ByVal CodeID As String) As String
        Return cls.getCode(CodeID)
    End Function


    Public Function countItem() As Integer
        Return cls.countItem
    End Function
End Class
