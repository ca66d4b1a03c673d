' Keeps a per-CPUID set of chosen employees in tmpEmployeeSelected, one row for each ID and Emp_ID
' pair. getListEmp returns every visible Ls_Employees row with an IsSelect bit taken from the
' stored set. UpdateEmpSelected replaces that set with the rows of such a table whose IsSelect is
' True, and getListSelected returns only the stored rows. Logins other than admin or blank see in
' getListEmp only the employees named by DanhsachPhanquyenNhanvien.
Imports TorbeVia.Model

Imports System.Data
Imports System.Data.SqlClient

Public Class DAL_EmployeeSelected
    Inherits DALSQL

    Public Function getListEmp(ByVal CPUID As String) As DataTable
        Dim TableTmp As String = "tmpEmployeeSelected"
        Dim sql As String = ""
        sql = ""
        sql = "Select IsSelect=case when tmp.Emp_ID is null then cast(0 as bit) else cast(1 as bit) end,"
        sql = sql & " ls.* from Ls_Employees ls "

        ' The ID test sits in the ON clause of a LEFT JOIN, so every employee is kept. IsSelect is
        ' 1 only where this CPUID has a stored row.
        sql = sql & " LEFT JOIN [" & TableTmp & "] tmp ON ls.s_ID=tmp.Emp_ID AND tmp.[ID]=@ID"
        
        ' A login of "admin" in any case, or a blank login, sees all employees. Any other login
        ' gets the text from DanhsachPhanquyenNhanvien appended directly after IN.
        If m_UIDLogin.Trim.ToLower <> "admin" AndAlso m_UIDLogin.Trim <> "" Then
            sql = sql & " where ls.s_ID in " & DanhsachPhanquyenNhanvien(m_UIDLogin)
        End If
        sql = sql + " Order by ls.s_Name asc"

        Dim para(1) As SqlParameter
        para(0) = New SqlParameter("@ID", CPUID)
        para(1) = New SqlParameter("@UID", m_UIDLogin)
        Return getTableSQL(sql, para)

    End Function
    Public Function UpdateEmpSelected(ByVal CPUID As String, ByVal tb As DataTable) As Boolean
        ' A Nothing table returns False before the stored set is touched.
        If tb Is Nothing Then Return False
        'Xóa nhan vien cu
        Dim TableTmp As String = "tmpEmployeeSelected"
        ' The old set is deleted first and nothing here wraps the steps in a transaction. If a
        ' later insert fails, the stored set holds only the rows inserted up to that point.
        If Not execSQL("Delete from [" & TableTmp & "] where [ID]=@ID", New SqlParameter("@ID", CPUID)) Then
            Return False
        End If
        'Insert lai
        Dim sqlDetail As String = "Insert into [" & TableTmp & "]([ID],[Emp_ID])values(@ID,@sVal)"


        ' The table needs IsSelect and s_ID columns, as getListEmp produces.
        Dim arrRow() As DataRow = tb.Select("IsSelect=True")
        Dim rowDetail As DataRow
        Dim sval As String
        For Each rowDetail In arrRow

            sval = rowDetail.Item("s_ID").ToString
            If Not execSQL(sqlDetail, New SqlParameter("@ID", CPUID), New SqlParameter("@sVal", sval)) Then Return False
        Next
        Return True

    End Function

    Public Function getListSelected(ByVal CPUID As String) As DataTable
        Dim TableTmp As String = "tmpEmployeeSelected"
        Dim sql As String = ""
        sql = ""
        sql = "Select IsSelect=case when tmp.Emp_ID is null then cast(0 as bit) else cast(1 as bit) end,"
        sql = sql & " ls.* from Ls_Employees ls "

        ' An inner JOIN with a WHERE on the ID returns only stored employees, so IsSelect is
        ' always 1 here.
        sql = sql & " JOIN [" & TableTmp & "] tmp ON ls.s_ID=tmp.Emp_ID where tmp.[ID]=@ID"
        sql = sql + " Order by ls.s_Name asc"

        Dim para(1) As SqlParameter
        para(0) = New SqlParameter("@ID", CPUID)
        para(1) = New SqlParameter("@UID", m_UIDLogin)
        Return getTableSQL(sql, para)

    End Function

End Class
