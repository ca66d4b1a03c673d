''' <summary>
''' Supplies the lists used to pick email recipients and saves edited addresses. getListGroupObject
''' returns the groups with a "Tất cả" row (empty ID) inserted first and a "Nhân viên" row (ID
''' "-99") appended last, or Nothing when the query fails. getListObject merges valid objects (nType
''' 0) with employees that have no dt_Holidays (nType 1, GroupID "-99"), all starting unselected, so
''' the "-99" group row matches exactly the employee rows. UpdateEmail uses the same nType to pick
''' the table: 0 writes Ls_Objects, and any other value writes Ls_Employees.
''' </summary>
Public Class DAL_SelectObjectSendEmail
    Inherits DALSQL
    Public Function getListGroupObject() As DataTable
        Dim s As String = "Select s_ID as ID,s_Name as Name from Ls_ObjectGroups Order by s_Name"
        Dim tb As DataTable
        tb = getTableSQL(s)
        If tb Is Nothing Then Return Nothing
        Dim r As DataRow = tb.NewRow()
        r("ID") = "" : r("Name") = "Tất cả"
        tb.Rows.InsertAt(r, 0)
        r = tb.NewRow()
        r("ID") = "-99" : r("Name") = "Nhân viên"
        tb.Rows.Add(r)
        Return tb
    End Function
    Public Function getListObject() As DataTable
        Dim s As String = ""
        s &= " Select cast(0 as bit) as IsSelect, s_ID,s_Object_ID as ID,s_Name as Name,s_Email as Email,s_ObjectGroup_ID as GroupID,0 as nType from Ls_Objects where b_Valid=1"
        s &= " Union All"
        s &= " Select cast(0 as bit) as IsSelect,s_ID,s_Employee_ID,s_Name,s_Email,'-99',1 as nType from Ls_Employees where dt_Holidays is null"
        Dim tb As DataTable
        tb = getTableSQL(s)
        Return tb
    End Function

    Public Function UpdateEmail(ByVal s_ID As String, ByVal Email As String, ByVal nType As Integer) As Boolean
        Dim s As String = ""
        If nType = 0 Then
            s = "Update Ls_Objects set s_Email=@Email where s_ID=@s_ID"
        Else
            s = "Update Ls_Employees set s_Email=@Email where s_ID=@s_ID"
        End If
        Return execSQL(s, New SqlClient.SqlParameter("@Email", Email), New SqlClient.SqlParameter("@s_ID", s_ID))
    End Function
End Class
