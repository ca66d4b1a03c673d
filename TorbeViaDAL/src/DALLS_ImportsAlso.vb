' Reads import records through the inherited getTableSQL helper: one overload returns every row of
' the import header table, the other returns the detail rows for one import ID.
Imports System.Text
Imports System.Data.SqlClient

Public Class DALLS_ImportsAlso
    Inherits DALSQL

    Public Function GetList() As DataTable
        Dim strSql As New StringBuilder()
        strSql.Append("select * from His_InstockImports")


        Return Me.getTableSQL(strSql.ToString(), New SqlParameter() {})
    End Function

    Public Function GetList(ByVal s_Import_ID As String) As DataTable
        Dim strSql As New StringBuilder()
        strSql.Append("select * from His_InstockImportDetail")
        strSql.Append(" where s_Import_ID=@s_Import_ID")
        ' A Nothing ID is sent as an empty string, so it matches only rows whose s_Import_ID is
        ' empty.
        Return Me.getTableSQL(strSql.ToString(), New SqlParameter() {New SqlParameter("@s_Import_ID", If(s_Import_ID, ""))})
    End Function
End Class
