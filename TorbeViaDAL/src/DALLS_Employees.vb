Imports System.Data.SqlClient
''' <summary>
''' Employees (Ls_Employees).
''' </summary>
Public Class DALLS_Employees
    Inherits DALSQL

    ''' <summary>
    ''' Name of the employee with this s_ID; "" when there is none or the query fails.
    ''' </summary>
    Public Function GetName(ByVal ID As Object) As String
        Dim dt As DataTable = getTableSQL("Select s_Name from Ls_Employees where s_ID=@ID", New SqlParameter("@ID", IsNull(ID, "").ToString))
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return ""
        Return IsNull(dt.Rows(0)("s_Name"), "").ToString
    End Function
End Class
