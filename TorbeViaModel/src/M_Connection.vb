Imports System.Data.SqlClient
''' <summary>
''' An open connection with its transaction, made by DALSQL.CreateTransaction and handed down to
''' the DAL calls that must run in one transaction. Commit and Rollback end the transaction, close
''' the connection and clear both fields, so a second Rollback (the Finally blocks call it when the
''' fields are still set) does nothing.
''' </summary>
Public Class M_Connection
    Public cnn As SqlConnection
    Public m_Transaction As SqlTransaction

    Public Sub Commit()
        If m_Transaction IsNot Nothing Then m_Transaction.Commit()
        CloseConnection()
    End Sub

    Public Sub Rollback()
        Try
            ' A transaction the server has already ended has no Connection any more.
            If m_Transaction IsNot Nothing AndAlso m_Transaction.Connection IsNot Nothing Then m_Transaction.Rollback()
        Finally
            CloseConnection()
        End Try
    End Sub

    Private Sub CloseConnection()
        m_Transaction = Nothing
        If cnn IsNot Nothing Then
            cnn.Close()
            cnn = Nothing
        End If
    End Sub
End Class
