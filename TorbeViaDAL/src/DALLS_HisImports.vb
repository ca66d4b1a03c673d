' Reads import history through the inherited getTableSQL: without arguments it returns all
' His_Imports rows, and with an ID it returns that import's His_ImportDetail rows.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DALLS_HisImports
    Inherits DALSQL

    Public Function GetList() As DataTable
        Dim SQL As String = "select * from His_Imports"
        Return getTableSQL(SQL, New SqlParameter() {})
    End Function
    Public Function GetList(ByVal s_ImportsID As String) As DataTable
        Dim SQL As String = "select * from His_ImportDetail where s_Import_ID=@s_Import_ID"
        ' A Nothing ID is sent as an empty string, not a null parameter.
        Return getTableSQL(SQL, New SqlParameter() {New SqlParameter("@s_Import_ID", If(s_ImportsID, String.Empty))})

    End Function
End Class
