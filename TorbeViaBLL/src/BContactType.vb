' Wraps a DALLS_ContactType object for contact-type records, passing each call and its result
' through unchanged and re-raising that object's _error event as _errorRaise.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class BContactType
    Private WithEvents cls As New TorbeVia.DAL.DALLS_ContactType
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

#Region " Function "
    Public Function UPDATEDB(ByVal m As Model.MOtherItem) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function CheckDulicate(ByVal ID As String, ByVal i_ID As Double) As Boolean
        Return cls.CheckDulicate(ID, i_ID)
    End Function
    ''' <summary>
    ''' IDs here are Double, unlike the String keys used by most sibling wrappers, so callers must
    ''' convert before calling.
    ''' </summary>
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

#End Region
End Class
