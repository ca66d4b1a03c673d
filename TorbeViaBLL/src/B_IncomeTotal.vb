' A business wrapper over one DAL_IncomeTotal instance for MLS_OrderTotal records and their
' detail, order and employee lists. It forwards each call and returns its result unchanged. Errors
' raised by the DAL's _error event are passed on to callers as _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class B_IncomeTotal
  Private WithEvents cls As New DAL_IncomeTotal


  Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
    Return cls.CheckDulicate(ID, s_ID)
  End Function

  Public Function UPDATEDB(ByVal m As MLS_OrderTotal) As Boolean
    Return cls.UPDATEDB(m)
  End Function

  Public Function getListNumberIncome(ByVal ID As String) As DataTable
    ' Always supplies Nothing as the DAL's second argument, so callers of this wrapper cannot set
    ' it.
    Return cls.getListNumberIncome(ID, Nothing)
  End Function
  Public Function DELETEDB(ByVal ID As String) As Boolean
    Return cls.DELETEDB(ID)
  End Function
  Public Function getInfo(ByVal ID As String) As MLS_OrderTotal
    Return cls.getInfo(ID)
  End Function
  ''' <summary>
  ''' Returns a String rather than a Boolean, passing the DAL's answer straight through.
  ''' </summary>
  Public Function CheckPhieuTong(ByVal ID As String) As String
    Return cls.CheckPhieuTong(ID)
  End Function

  Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
    Return cls.getList(cseTime, fromDate, toDate)
  End Function
  Public Function getListOrderTotalDetail(ByVal s_OrderTotal_ID As String) As DataTable
    Return cls.getListOrderTotalDetail(s_OrderTotal_ID)
  End Function
  Public Function getListOrderTotal() As DataTable
    Return cls.getListOrderTotal()
  End Function
  Public Function getListOrder(ByVal AllDate As Boolean, ByVal dtFrom As Date, ByVal dtTo As Date, ByVal Employee As String, ByVal Total_ID As String) As DataTable
    Return cls.getListOrder(AllDate, dtFrom, dtTo, Employee, Total_ID)
  End Function
  ''' <summary>
  ''' Exposed under a shorter name than the DAL method getListEmployee that it calls.
  ''' </summary>
  Public Function getListEmp() As DataTable
    Return cls.getListEmployee
  End Function
#Region "ErrorProcess"
  Public Event _errorRaise(ByVal messege As String)
  Private Sub cls__error(ByVal message As String) Handles cls._error
    RaiseEvent _errorRaise(message)
  End Sub
#End Region
End Class
