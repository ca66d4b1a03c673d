' A thin layer over one DAL_FormatGrid instance for loading and saving grid format tables. It
' forwards every call and re-raises the DAL's _error message as _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class B_FormatGrid
  Private WithEvents cls As New DAL_FormatGrid
  Public Function getFunction() As DataTable
    Return cls.getFunction
  End Function
  Public Function LoadFormat(ByVal Functionkey As String, ByVal GridKey As String) As DataTable
    Return cls.LoadFormat(Functionkey, GridKey)
  End Function
  ''' <summary>
  ''' The SQL text is passed through as given, with no checking here.
  ''' </summary>
  Public Function getData(ByVal sql As String) As DataTable
    Return cls.getData(sql)
  End Function
  Public Function Save(ByVal tb As DataTable) As Boolean
    Return cls.Save(tb)
  End Function
#Region "ErrorProcess"
  Public Event _errorRaise(ByVal messege As String)
  Private Sub cls__error(ByVal message As String) Handles cls._error
    RaiseEvent _errorRaise(message)
  End Sub
#End Region

End Class
