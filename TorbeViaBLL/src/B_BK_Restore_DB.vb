Imports System.Data.SqlClient
Imports TorbeVia.DAL

''' <summary>
''' Database backup on the SQL server.
''' </summary>
Public Class B_BK_Restore_DB
    Private WithEvents cls As New DALSQL
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    ''' <summary>
    ''' Writes a full backup of database DBName to the file sFullName (a path on the server's
    ''' machine). False when the server refuses.
    ''' </summary>
    Public Function BackupDB(ByVal DBName As String, ByVal sFullName As String) As Boolean
        Return cls.execSQL("BACKUP DATABASE [" & DBName.Replace("]", "]]") & "] TO DISK=@File WITH INIT", New SqlParameter("@File", sFullName))
    End Function
End Class
