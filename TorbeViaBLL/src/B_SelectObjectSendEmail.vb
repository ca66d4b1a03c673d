' Passes object-group lists, object lists and email updates straight through to a
' DAL_SelectObjectSendEmail instance, re-raising its errors as _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model

Public Class B_SelectObjectSendEmail
    Dim WithEvents cls As New DAL_SelectObjectSendEmail()
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub


    Public Function getListGroupObject() As DataTable
        Return cls.getListGroupObject()
    End Function

    Public Function getListObject() As DataTable
        Return cls.getListObject()
    End Function


    ''' <summary>
    ''' nType is forwarded as given, without any range check here.
    ''' </summary>
    Public Function UpdateEmail(ByVal s_ID As String, ByVal Email As String, ByVal nType As Integer) As Boolean
        Return cls.UpdateEmail(s_ID, Email, nType)
    End Function


End Class
