' Forwards order-total operations to a DALLS_OrderTotal instance and returns its results
' unchanged. That instance's _error messages are re-raised through _errorRaise, so callers
' subscribe in one place. No other state is held, so calls can come in any order.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Imports System.Data
Public Class BOrderTotal
    Private WithEvents cls As New TorbeVia.DAL.DALLS_OrderTotal
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    ''' <summary>
    ''' Returns the DAL's String result as is, unlike CheckDulicate below, which answers with a
    ''' Boolean.
    ''' </summary>
    Public Function CheckExists(ByVal Order_ID As String, ByVal s_ID As String) As String
        Return cls.CheckExists(Order_ID, s_ID)
    End Function
    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(ID, s_ID)
    End Function
    Public Function UPDATEDB(ByVal m As MLS_OrderTotal) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function getInfo(ByVal ID As String) As MLS_OrderTotal
        Return cls.getInfo(ID)
    End Function
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid)
    End Function
    Public Function getDetail(ByVal s_OrderTotal_ID As String) As DataTable
        Return cls.getDetail(s_OrderTotal_ID)
    End Function
    Public Function getListOrder(ByVal dtFrom As DateTime, ByVal dtTo As DateTime, ByVal Employee As String) As DataTable
        Return cls.getListOrder(dtFrom, dtTo, Employee)
    End Function
End Class
