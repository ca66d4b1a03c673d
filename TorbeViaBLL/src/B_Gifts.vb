' Forwards gift record saves, deletes and lookups to one DAL_Gifts instance and returns its
' results as they are, with no logic of its own. Failures that the DAL reports through its _error
' event reach callers as _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class B_Gifts
  Private WithEvents cls As New DAL_Gifts
#Region "UpdateDB"
  Public Function UpdateDB(ByVal m As MLS_Gifts) As Boolean
    Return cls.UpdateDB(m)
  End Function
#End Region
#Region "DeleteDB"
  Public Function DeleteDB(ByVal s_ID As String) As Boolean
    Return cls.DeleteDB(s_ID)
  End Function
#End Region
#Region "getList"
  Public Function getList() As DataTable
    Return cls.getList
  End Function
#End Region
#Region "getListDetail"
  ''' <summary>
  ''' Detail rows are selected by the ID of their parent gift.
  ''' </summary>
  Public Function getListDetail(ByVal s_GiftID As String) As DataTable
    Return cls.getListDetail(s_GiftID)
  End Function
#End Region
  Public Function getInfo(ByVal s_ID As String) As MLS_Gifts
    Return cls.getInfo(s_ID)
  End Function

#Region "ErrorProcess"
  Public Event _errorRaise(ByVal messege As String)
  Private Sub cls__error(ByVal message As String) Handles cls._error
    RaiseEvent _errorRaise(message)
  End Sub
#End Region
End Class
