' Forwards department operations to one DALLS_Department object made with each instance and
' re-raises its _error event as _errorRaise; Double IDs are passed on as given.
Imports TorbeVia.Model
Public Class BDepartment
    Private WithEvents cls As New TorbeVia.DAL.DALLS_Department
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function UPDATEDB(ByVal m As MOtherItem) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    ''' <summary>
    ''' Takes a String ID and a Double i_ID together, and passes both straight to the data layer.
    ''' </summary>
    Public Function CheckDulicate(ByVal ID As String, ByVal i_ID As Double) As Boolean
        Return cls.CheckDulicate(ID, i_ID)
    End Function
    Public Function CheckDelete(ByVal ID As Double) As Boolean
        Return cls.CheckDelete(ID)
    End Function
    Public Function DELETEDB(ByVal ID As Double) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function getList() As DataTable
        Return cls.getList()
    End Function
    Public Function getInfo(ByVal ID As Double) As MOtherItem
        Return cls.getInfo(ID)
    End Function

End Class
