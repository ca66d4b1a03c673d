' Forwards saves, deletes and lookups of M_InfoSearch records to one DAL_InfoSearch instance and
' returns its results unchanged. It re-raises the DAL's _error message as _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class B_InfoSearch
  Private WithEvents cls As New DAL_InfoSearch
#Region "UpdateDB"
  Public Function UpdateDB(ByVal m As M_InfoSearch) As Boolean
    Return cls.UpdateDB(m)
  End Function
#End Region

#Region "DeleteDB"
  Public Function DeleteDB(ByVal s_ID As String) As Boolean
    Return cls.DeleteDB(s_ID)
  End Function
#End Region

#Region "getInfo"
  Public Function getInfo(ByVal s_ID As String) As M_InfoSearch
    Return cls.getInfo(s_ID)
  End Function
#End Region

#Region "getList"
  ''' <summary>
  ''' Without arguments, the DAL's unfiltered list is returned; the overload below passes a from
  ''' date and a to date instead.
  ''' </summary>
  Public Function getList() As DataTable
    Return cls.getList()
  End Function
#End Region
#Region "getList"
  Public Function getList(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
    Return cls.getList(fromDate, toDate)
  End Function
#End Region
#Region "ErrorProcess"
  Public Event _errorRaise(ByVal messege As String)
  Private Sub cls__error(ByVal message As String) Handles cls._error
    RaiseEvent _errorRaise(message)
  End Sub
#End Region
End Class
