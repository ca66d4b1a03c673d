' Forwards calls on M_HoachtoanTamUng records to one DAL_HoachtoanTamUng instance and returns the
' results unchanged. This includes an employee debt lookup and a duplicate-number check. Errors
' from the DAL's _error event are re-raised as _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class B_HoachtoanTamUng
  Private WithEvents cls As New DAL_HoachtoanTamUng
  Public Function getDebt(ByVal Emp_ID As String) As Double
    Return cls.getDebt(Emp_ID)
  End Function
  ''' <summary>
  ''' Returns the DAL's answer directly; no check is made here before or after the call.
  ''' </summary>
  Public Function CheckDulicate(ByVal s_ID As String, ByVal s_NumberID As String) As Boolean
    Return cls.CheckDulicate(s_ID, s_NumberID)
  End Function
#Region "UpdateDB"
  Public Function UpdateDB(ByVal m As M_HoachtoanTamUng) As Boolean
    Return cls.UpdateDB(m)
  End Function
#End Region
#Region "getList"
  ''' <summary>
  ''' cseTime is passed through without being read here, so what it selects and how the date range
  ''' applies are decided in DAL_HoachtoanTamUng.
  ''' </summary>
  Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
    Return cls.getList(cseTime, fromDate, toDate)
  End Function
#End Region
#Region "getInfo"
  Public Function getInfo(ByVal s_ID As String) As M_HoachtoanTamUng
    Return cls.getInfo(s_ID)
  End Function
#End Region

#Region "DeleteDB"
  Public Function DeleteDB(ByVal s_ID As String) As Boolean
    Return cls.DeleteDB(s_ID)
  End Function
#End Region


#Region "ErrorProcess"
  Public Event _errorRaise(ByVal messege As String)
  Private Sub cls__error(ByVal message As String) Handles cls._error
    RaiseEvent _errorRaise(message)
  End Sub
#End Region
End Class
