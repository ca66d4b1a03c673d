' Monthly payroll data access over PR_Workers (per-shift daily attendance) and pr_salary, always
' keyed by the year and month of a dayMonth value. KhoiTao creates the month's attendance rows,
' getInfoWorkers reads them and UPDATEWORKER writes edits back. The salary side is driven by
' stored procedures: sp_Salary, sp_getSalary, and sp_UpdateSalary after row edits. Each Del method
' clears one employee's month, or every employee's month when the ID is empty.
Imports System.Data.SqlClient
Public Class DAL_Salary
    Inherits DALSQL
    Public Function getInfoWorkers(ByVal dayMonth As DateTime) As DataTable
        Dim s As String = ""
        s = "Select ls.s_Employee_ID as Employee_ID,ls.s_Name as Employee_Name,ls.s_Shift_Name,"
        s &= " ls.dt_fromTime,ls.dt_toTime,pr.*"
        s &= " from V_EmployeeShift ls"
        s &= " join PR_Workers pr On ls.s_ID=pr.s_Employee_ID and pr.s_Shift_ID=ls.s_Shift_ID"
        ' Keeps employees whose dt_Holidays falls in dayMonth's month or later. A null dt_Holidays
        ' becomes dayMonth plus one day, giving a month difference of 0 or −1, so it always
        ' passes. Example: dt_Holidays in March with dayMonth in April gives 1, and the employee
        ' is excluded.
        s &= " where ls.b_isActive=1 and Datediff(Month,isnull(ls.dt_Holidays,Dateadd(d,1,@dayMonth)),@dayMonth)<=0"
        s &= " and Year(@dayMonth)=pr.i_Year and Month(@dayMonth)=pr.i_Month"
        s &= " Order by ls.s_Name asc"
        Return Me.getTableSQL(s, New SqlClient.SqlParameter("@dayMonth", dayMonth))
    End Function

    Public Function KhoiTao(ByVal dayMonth As DateTime) As Boolean
        Dim s As String = ""
        s &= "Insert into PR_Workers(s_Employee_ID,s_Shift_ID,i_Year,i_Month)"
        s &= " Select s_ID,s_Shift_ID,Year(@dayMonth),Month(@dayMonth)"
        s &= " from V_EmployeeShift v where v.b_isActive=1 and"
        ' The count subquery skips employee-shift pairs that already have a row for that month, so
        ' running KhoiTao again adds no duplicates. The employee filter matches getInfoWorkers.
        s &= " (Select count(*) from PR_Workers where s_Shift_ID=v.s_Shift_ID and s_Employee_ID=v.s_ID and"
        s &= " i_Year=Year(@dayMonth) and Month(@dayMonth)=i_Month)=0"
        s &= " and Datediff(Month,isnull(v.dt_Holidays,Dateadd(d,1,@dayMonth)),@dayMonth)<=0"
        Return Me.execSQL(s, New SqlClient.SqlParameter("@dayMonth", dayMonth))
    End Function
    Public Function DelWorkers(ByVal EmpID As String, ByVal dayMonth As DateTime) As Boolean
        Dim s As String
        ' An empty EmpID deletes the whole month. @EmpID is still sent even when the chosen SQL
        ' does not use it.
        If EmpID <> "" Then
            s = "Delete from pr_workers where s_Employee_ID=@EmpID and i_Year=Year(@dayMonth) and i_Month=Month(@dayMonth)"
        Else
            s = "Delete from pr_workers where i_Year=Year(@dayMonth)  and i_Month=Month(@dayMonth)"
        End If
        Return Me.execSQL(s, New SqlClient.SqlParameter("@dayMonth", dayMonth), New SqlClient.SqlParameter("@EmpID", EmpID))
    End Function
    Public Function UPDATEWORKER(ByVal tb As DataTable) As Boolean
        For Each r As DataRow In tb.Rows
            Dim s As String = "Update pr_workers set s_Note=@s_Note"
            Dim p(66) As SqlParameter
            p(0) = New SqlParameter("@s_ID", r("s_ID"))
            p(1) = New SqlParameter("@s_Note", IsNull(r("s_Note"), ""))
            For I As Integer = 1 To 31
                Dim d As String = "D" & I.ToString
                p(I + 1) = New SqlParameter("@" & d, IsNull(r(d), ""))
                s &= ",[" & d & "]=@" & d
                Dim d2 As String = "s_Note_" & I.ToString
                p(I + 32) = New SqlParameter("@" & d2, IsNull(r(d2), ""))
                s &= ",[" & d2 & "]=@" & d2
            Next
            s &= " where s_ID=@s_ID"
            ' Stops at the first failing row. Rows already updated are not undone here.
            If Me.execSQL(s, p) = False Then Return False
        Next
        Return True
    End Function

    Public Function UPDATESALARY(ByVal dayMonth As DateTime) As Boolean
        Dim p(0) As SqlParameter
        Dim s As String = "Exec sp_Salary @dayMonth"
        p(0) = New SqlParameter("@dayMonth", dayMonth)
        Return Me.execSQL(s, p)
    End Function


    ''' <summary>
    ''' Tạm ứng, tính thưởng, ....
    ''' </summary>
    Public Function UPDATESALARY(ByVal tb As DataTable) As Boolean
        ' The year 1900 serves as the "no rows seen" marker. With an empty table no row is
        ' processed, dayMonth keeps that year, and sp_UpdateSalary is skipped.
        Dim dayMonth As DateTime = CDate("1900-1-1")
        For Each r As DataRow In tb.Rows
            Dim p(6) As SqlParameter
            p(0) = New SqlParameter("@s_ID", r("s_ID"))
            p(1) = New SqlParameter("@m_Borrow", IsNull(r("m_Borrow"), 0))
            p(2) = New SqlParameter("@m_PaySalary", IsNull(r("m_PaySalary"), 0))
            p(3) = New SqlParameter("@m_reward", IsNull(r("m_reward"), 0))
            p(4) = New SqlParameter("@f_Perreward", IsNull(r("f_Perreward"), 0))
            p(5) = New SqlParameter("@m_Sales", IsNull(r("m_Sales"), 0))
            p(6) = New SqlParameter("@f_Discount", IsNull(r("f_Discount"), 0))
            Dim s As String = "Update pr_salary set m_Sales=@m_Sales,f_Discount=@f_Discount, m_Borrow=@m_Borrow,m_PaySalary=@m_PaySalary,m_reward=@m_reward,f_Perreward=@f_Perreward where s_ID=@s_ID"
            If Me.execSQL(s, p) = False Then Return False
            ' Takes the month from each processed row, so the last row's value is the one sent to
            ' sp_UpdateSalary.
            dayMonth = r("dayMonth")
        Next
        If dayMonth.Year <> 1900 Then
            If Me.execSQL("Exec sp_UpdateSalary @dayMonth", New SqlParameter("@dayMonth", dayMonth)) = False Then Return False
        End If
        Return True
    End Function

    Public Function DELETESALARY(ByVal EmpID As String, ByVal dayMonth As DateTime) As Boolean
        Dim p(1) As SqlParameter
        p(0) = New SqlParameter("@dayMonth", dayMonth)
        p(1) = New SqlParameter("@EmpID", EmpID)
        Dim s As String
        If EmpID <> "" Then
            s = "Delete from pr_salary where s_Employee_ID=@EmpID and i_Year=Year(@dayMonth) and i_Month=Month(@dayMonth)"
        Else
            s = "Delete from pr_salary where i_Year=Year(@dayMonth)  and i_Month=Month(@dayMonth)"
        End If
        Return Me.execSQL(s, p)
    End Function

    Public Function getInfoSalary(ByVal dayMonth As DateTime) As DataTable
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@dayMonth", dayMonth)
        Dim s As String = "exec sp_getSalary @dayMonth"
        Return getTableSQL(s, p)
    End Function
End Class
