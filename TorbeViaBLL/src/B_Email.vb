' Passes sent-mail record calls straight to one DAL_Email instance and returns its results
' unchanged, adding no checks of its own. Errors that the DAL reports through its _error event are
' re-raised to callers as _errorRaise. Callers must subscribe to that event to learn why a call
' failed.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class B_Email
  ''' <summary>
  ''' Declared WithEvents so the Handles clause below can attach to it; each B_Email creates and
  ''' owns its own DAL instance.
  ''' </summary>
  Private WithEvents cls As New DAL_Email
  Public Function CheckIsSend(ByVal xtype As String, ByVal dtDate As Date, ByVal Email As String) As Integer
    Return cls.CheckIsSend(xtype, dtDate, Email)
  End Function
  Public Function UpdateSend(ByVal xtype As String, ByVal dtDate As Date, ByVal Email As String) As Boolean
    Return cls.UpdateSend(xtype, dtDate, Email)
  End Function

#Region "UpdateDB"
  Public Function UpdateDB(ByVal m As M_SendMail) As Boolean
    Return cls.UpdateDB(m)
  End Function
#End Region
#Region "getInfo"
  Public Function getInfo(ByVal ID As String) As M_SendMail
    Return cls.getInfo(ID)
  End Function
#End Region
#Region "getList"
  Public Function getList(ByVal UID As String, ByVal All As Boolean, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
    Return cls.getList(UID, All, fromDate, toDate)
  End Function
#End Region
#Region "DeleteDB"
  Public Function DeleteDB(ByVal ID As String) As Boolean
    Return cls.DeleteDB(ID)
  End Function
#End Region
#Region "getInfoObject"
  Public Function getInfoObject(ByVal Object_ID As String) As DataTable
    Return cls.getInfoObject(Object_ID)
  End Function
#End Region
#Region "ErrorProcess"
  Public Event _errorRaise(ByVal messege As String)
  ''' <summary>
  ''' Relays the message text unchanged.
  ''' </summary>
  Private Sub cls__error(ByVal message As String) Handles cls._error
    RaiseEvent _errorRaise(message)
  End Sub
#End Region
End Class
