' Sends M_ConfigEmail saves and per-UID lookups straight to a DAL_ConfigEmail instance and relays
' its _error event as _errorRaise.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class B_ConfigEmail
    Private WithEvents cls As New DAL_ConfigEmail
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function UpdateDB(ByVal m As M_ConfigEmail) As Boolean
        Return cls.UpdateDB(m)
    End Function
    ''' <summary>
    ''' The returned object, including Nothing, comes directly from the DAL.
    ''' </summary>
    Public Function GetInfo(ByVal UID As String) As M_ConfigEmail
        Return cls.GetInfo(UID)
    End Function
End Class
