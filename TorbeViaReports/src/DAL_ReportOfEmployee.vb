' Builds the SQL for employee reports: monthly check-in counts, payroll, monthly receipt and
' payment listings, an employee pick list, and summary and detail balances for the ThuTU/ChiTU
' items. Each method sends parameterized text through the inherited getTableSQL or execSQL. The
' check-in and ThuTU/ChiTU reports use the scratch tables rpt_EmployeeCheckInOut and rptNumber.
' Rows there are keyed by the caller's CPUID, and each call first deletes that key's rows and then
' rebuilds them. The detail balance report depends on the private DKChiTietThuChiTamUng for its
' opening figure, and then carries a running balance row by row in VB.
Imports TorbeVia.DAL
Public Class DAL_ReportOfEmployee
    Inherits TorbeVia.DAL.DALSQL

    Public Function getListReport() As DataTable

        ' Hands the call to the store report class, so both classes return the same report list.
        Dim sql As New DAL_ReportOfStore
        Return sql.getListReport()
    End Function


    ''' <summary>
    ''' Fills rpt_EmployeeCheckInOut for one month under key CPUID and returns the stored rows
    ''' joined to employee names. An empty EmployeeID covers all employees, and any other value
    ''' limits every step of the batch to that one employee.
    ''' </summary>
    Public Function rptEmployeeCheckInOut(ByVal CPUID As String, ByVal i_year As Integer, ByVal i_Month As Integer, ByVal EmployeeID As String) As DataTable
        ' Builds the first day of the month from its parts; for example, 2010 and 3 give the
        ' string "2010-3-1", which CDate turns into 1 March 2010.
        Dim fd As Date = CDate(i_year & "-" & i_Month & "-" & 1)

        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(4) {}
        param(0) = New SqlClient.SqlParameter("@i_Year", i_year)
        param(1) = New SqlClient.SqlParameter("@i_Month", i_Month)
        param(2) = New SqlClient.SqlParameter("@ID", CPUID)
        param(3) = New SqlClient.SqlParameter("@fd", fd)
        param(4) = New SqlClient.SqlParameter("@EmployeeID", EmployeeID)
        Dim sql As String = ""
        ' The delete and insert for this key go in one batch, so a rerun with the same CPUID
        ' replaces the earlier rows and does not add to them.
        sql = " Delete from rpt_EmployeeCheckInOut Where ID=@ID " & vbCrLf
        sql &= " Insert into rpt_EmployeeCheckInOut (ID, i_Year, i_Month, fromDate, toDate, EmployeeID, checkin, "
        sql &= "    absent)"
        ' toDate is the last day of the month: add a month to @fd, then subtract that date's day
        ' number (always 1). For @fd = 2010-02-01 this gives 2010-03-01 minus 1 day = 2010-02-28,
        ' stored as varchar in style 101 (mm/dd/yyyy).
        sql &= " select @ID, @i_Year, @i_Month, @fd, convert(varchar(25),dateadd(dd,-(day(dateadd(mm,1,@fd))),dateadd(mm,1,@fd)),101), "
        sql &= "    ls.s_Employee_ID, count(ls.i_day) as NoCheckIn, isnull(V.NoAbsent,0) as NoAbsent"
        ' The left join keeps employees that have no V = N'V' rows, and isnull turns their missing
        ' count into 0 absent. Only employees with at least one V = N'C' row in the month get a
        ' row.
        sql &= " from v_work4day ls left outer join "
        sql &= "        (select s_employee_id, count(i_day) as NoAbsent from v_work4day "
        sql &= "            where i_year = @i_Year And i_Month = @i_Month And V = N'V' "
        If EmployeeID <> "" Then sql &= "            and s_employee_id=@EmployeeID"
        sql &= "            group by s_employee_id) as V on ls.s_Employee_ID=V.s_employee_id"
        sql &= " where ls.i_year = @i_Year And ls.i_Month = @i_Month And ls.V = N'C' "
        If EmployeeID <> "" Then sql &= "  and ls.s_Employee_ID=@EmployeeID" & vbCrLf
        ' V.NoAbsent has to be grouped because it is selected without an aggregate; each employee
        ' has exactly one value from the derived table.
        sql &= " group by ls.s_employee_id, V.NoAbsent"
        sql &= " Select ls.s_Employee_ID, ls.s_Name, rpt.* From rpt_EmployeeCheckInOut rpt, LS_Employees ls "
        sql &= " Where rpt.EmployeeID=ls.s_ID and rpt.ID=@ID"
        If EmployeeID <> "" Then sql &= "  and rpt.EmployeeID=@EmployeeID"
        Return getTableSQL(sql, param)
    End Function

    ''' <summary>
    ''' Reads one month from V_Salary, sorted by employee name. isTonghop decides whether
    ''' m_LastMonth is added into m_Instock.
    ''' </summary>
    Public Function rptPayroll(ByVal i_Year As Integer, ByVal i_Month As Integer, ByVal EmployeeID As String, ByVal isTonghop As Boolean) As DataTable
        Dim d As Date = CDate(i_Year & "-" & i_Month & "-" & 1)
        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(1) {}
        param(0) = New SqlClient.SqlParameter("@d", d)
        param(1) = New SqlClient.SqlParameter("@EmployeeID", EmployeeID)
        Dim sql As String = ""

        sql = " select Employee_ID, Employee_Name, isBasis, m_FixSalary, n_Shift, isSales, m_Sales, f_Discount, "
        sql &= " f_PerReward, m_reward, m_Salary, m_borrow, m_PaySalary, "
        ' Example: with m_LastMonth 100, m_Salary 500, m_borrow 50 and m_PaySalary 300, m_Instock
        ' is 250 when isTonghop is True and 150 when it is False.
        If isTonghop Then
            sql &= " m_LastMonth + m_Salary - m_borrow - m_PaySalary as m_Instock"
        Else
            sql &= " m_Salary - m_borrow - m_PaySalary as m_Instock "
        End If

        ' Datediff in months being 0 keeps only rows whose dayMonth falls in the same calendar
        ' month as @d.
        sql &= " from V_Salary where Datediff(Month,dayMonth,@d)=0   "
        ' A row passes only when dt_Holidays falls in @d's month or later. If dt_Holidays is null,
        ' the comparison is unknown and SQL drops the row.
        sql &= "    and Datediff(Month,dt_Holidays,@d)<=0   "
        If EmployeeID <> "" Then sql &= " and s_Employee_ID=@EmployeeID"
        sql &= " order by Employee_Name  "
        Return getTableSQL(sql, param)
    End Function


    ''' <summary>
    ''' Lists V_Outcome rows for one month that match config, in i_IDSort order; an empty EmployeeID
    ''' returns every object.
    ''' </summary>
    Public Function rptTamung(ByVal i_Year As Integer, ByVal i_Month As Integer, ByVal EmployeeID As String, ByVal config As String) As DataTable


        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(3) {}
        param(0) = New SqlClient.SqlParameter("@EmployeeID", EmployeeID)
        param(1) = New SqlClient.SqlParameter("@i_Year", i_Year)
        param(2) = New SqlClient.SqlParameter("@i_Month", i_Month)
        param(3) = New SqlClient.SqlParameter("@config", config)
        Dim sql As String = ""
        sql = "Select s_ID, s_NumberID, dt_DayMonth, s_Note, m_Total,Object From V_Outcome "
        ' isnull compares i_Item_ID to @config when it is present and falls back to i_GroupItem_ID
        ' only when i_Item_ID is null.
        sql &= " Where YEAR(dt_DayMonth)=@i_Year and MONTH(dt_DayMonth)=@i_Month and isnull(i_Item_ID,i_GroupItem_ID)=@config "
        If EmployeeID <> "" Then sql &= " and s_Object_ID=@EmployeeID"
        sql &= " Order by i_IDSort"
        Return getTableSQL(sql, param)
    End Function
    ''' <summary>
    ''' Works like rptTamung but reads V_Income and returns Objectname in place of Object; the month
    ''' filter and config matching are the same.
    ''' </summary>
    Public Function rptThuTamUng(ByVal i_Year As Integer, ByVal i_Month As Integer, ByVal EmployeeID As String, ByVal config As String) As DataTable
        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(3) {}
        param(0) = New SqlClient.SqlParameter("@EmployeeID", EmployeeID)
        param(1) = New SqlClient.SqlParameter("@i_Year", i_Year)
        param(2) = New SqlClient.SqlParameter("@i_Month", i_Month)
        param(3) = New SqlClient.SqlParameter("@config", config)
        Dim sql As String = ""
        sql = "Select s_ID, s_NumberID, dt_DayMonth, s_Note, m_Total,Objectname From V_Income "
        sql &= " Where YEAR(dt_DayMonth)=@i_Year and MONTH(dt_DayMonth)=@i_Month and isnull(i_Item_ID,i_GroupItem_ID)=@config "
        If EmployeeID <> "" Then sql &= " and s_Object_ID=@EmployeeID"
        sql &= " Order by i_IDSort"
        Return getTableSQL(sql, param)
    End Function

#Region "__Report __ 20101015 __"

    ''' <summary>
    ''' Returns employees whose dt_Holidays is null, with their position name. The left join keeps
    ''' employees that have no position. Any uid other than "admin" (compared without case) sees
    ''' only employees whose s_ID is listed as a FuncID for that UID. A uid of Nothing throws on
    ''' ToLower.
    ''' </summary>
    Public Function getListEmp(ByVal uid As String) As DataTable
        Dim sql As String = ""
        sql = "Select e.*,p.s_Name as Position  "
        sql &= " from LS_Employees e left outer join Ls_Position p on e.i_Position=p.i_ID "
        sql &= " Where e.dt_Holidays is null"
        If uid.ToLower <> "admin" Then sql &= " and s_ID in(select FuncID from PR_FunRight_EXT where [UID]=@uid)"
        sql &= " Order by e.s_Name asc "
        Return Me.getTableSQL(sql, New SqlClient.SqlParameter("@uid", uid))
    End Function

    ''' <summary>
    ''' Writes one rptNumber row per employee under key CPUID: opening balance, ChiTU total and
    ''' ThuTU total for the period. It then drops rows that are all zero, computes the closing
    ''' balance and returns the rows sorted by name. It returns Nothing if the first batch fails.
    ''' </summary>
    Public Function rptTongHopThuChiTamUng(ByVal CPUID As String, ByVal Object_ID As String, ByVal ThuTU As String, ByVal ChiTU As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sql As String = ""
        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(5) {}
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        param(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        param(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(3) = New SqlClient.SqlParameter("@toDate", toDate)
        param(4) = New SqlClient.SqlParameter("@ThuTU", ThuTU)
        param(5) = New SqlClient.SqlParameter("@ChiTU", ChiTU)


        sql = " Delete from rptNumber where [ID]=@ID"
        sql &= " Insert into rptNumber([ID],[Object_ID],[InstockBegin],[Debt],[Pay]) "
        ' Opening balance = m_BeginDebt + ChiTU paid out before fromDate − ThuTU received before
        ' fromDate. In-period ChiTU goes to Debt and in-period ThuTU goes to Pay.
        sql &= " Select @ID,ls.s_ID,isnull(m_BeginDebt,0) + (isnull(b2.T,0)-isnull(b1.T,0)) as dk,isnull(tr.T,0) as ChiTU,isnull(p.T,0) as ThuTU"
        sql &= " from ls_Employees ls "
        sql &= " left join"
        ' Datediff(day, dt, @fromDate) > 0 means strictly before fromDate, counted in whole days,
        ' so a time of day is ignored.
        sql &= " (Select s_Object_ID, isnull(Sum(m_Total),0) as T from V_Income where Datediff(day,dt_dayMonth,@fromDate)>0 and (i_Item_ID=@ThuTU OR i_GroupItem_ID=@ThuTU)  group by s_Object_ID) as b1 "
        sql &= " On ls.s_ID=b1.s_Object_ID"
        sql &= " left join"
        sql &= " (Select s_Object_ID, isnull(Sum(m_Total),0) as T from V_Outcome where Datediff(day,dt_dayMonth,@fromDate)>0 and (i_Item_ID=@ChiTU OR i_GroupItem_ID=@ChiTU) group by s_Object_ID) as b2 "
        sql &= " On ls.s_ID=b2.s_Object_ID"
        sql &= " left join"
        ' The period runs from fromDate through toDate inclusive, by calendar day.
        sql &= " (Select s_Object_ID, isnull(Sum(m_Total),0) as T from V_Income where Datediff(day,dt_dayMonth,@fromDate)<=0 and Datediff(day,dt_dayMonth,@toDate)>=0  and (i_Item_ID=@ThuTU OR i_GroupItem_ID=@ThuTU) group by s_Object_ID) as p "
        sql &= " On ls.s_ID=p.s_Object_ID"
        sql &= " left join"
        sql &= " (Select s_Object_ID, isnull(Sum(m_Total),0) as T from V_Outcome where Datediff(day,dt_dayMonth,@fromDate)<=0 and Datediff(day,dt_dayMonth,@toDate)>=0 and (i_Item_ID=@ChiTU OR i_GroupItem_ID=@ChiTU) group by s_Object_ID) as tr "
        sql &= " On ls.s_ID=tr.s_Object_ID"
        ' Starting from ls_Employees with left joins gives every employee a row, or just Object_ID
        ' when it is given; employees with no movements come out as zeros.
        If Object_ID <> "" Then sql &= " where ls.s_ID=@Object_ID"
        If execSQL(sql, param) = False Then Return Nothing

        ' The all-zero rows are deleted before the closing balance is set. Example: opening 1300,
        ' Debt 400 and Pay 300 give Instock = 1300 + 400 − 300 = 1400.
        sql = " Delete from rptNumber where [InstockBegin]=0 and [Debt]=0 and [Pay]=0 and [ID]=@ID"
        sql &= " Update rptNumber set Instock=[InstockBegin]+[Debt]-[Pay] where [ID]=@ID"
        sql &= " Select ls.s_Employee_ID,ls.s_Name, r.[InstockBegin],r.[Debt],r.[Pay],r.Instock from rptNumber r, ls_Employees ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"

        Return Me.getTableSQL(sql, New SqlClient.SqlParameter("@ID", CPUID))
    End Function

    ''' <summary>
    ''' Computes one object's opening balance before fromDate, using the same formula as the summary
    ''' report. It returns 0 when getTableSQL gives Nothing.
    ''' </summary>
    Private Function DKChiTietThuChiTamUng(ByVal Object_ID As String, ByVal ThuTU As String, ByVal ChiTU As String, ByVal fromDate As DateTime) As Double
        Dim sql As String = ""
        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(3) {}
        param(0) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        param(1) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(2) = New SqlClient.SqlParameter("@ThuTU", ThuTU)
        param(3) = New SqlClient.SqlParameter("@ChiTU", ChiTU)

        ' The union gives at most three rows, each filling just one of the DK, outcome and Income
        ' columns. The two sum rows are always present because aggregates return a row even over
        ' no data. The DK row is missing when no employee has this s_ID.
        sql = "select isnull(m_BeginDebt,0) as DK,cast(0 as float)as outcome,cast(0 as float)as Income from LS_Employees"
        sql &= " where s_ID=@Object_ID"

        sql &= " UNION ALL"
        sql &= " select cast(0 as float)as DK,cast(0 as float)as outcome,isnull(sum(v.m_Total),0) as Income from V_Income v"
        sql &= " where v.s_Object_ID=@Object_ID and Datediff(day,v.dt_dayMonth,@fromDate)>0"
        sql &= " and (v.i_Item_ID=@ThuTU OR v.i_GroupItem_ID=@ThuTU)"

        sql &= " UNION ALL"
        sql &= " select cast(0 as float)as DK,isnull(sum(v.m_Total),0) as Outcome,cast(0 as float)as Income from V_Outcome v "
        sql &= " where v.s_Object_ID=@Object_ID and Datediff(day,v.dt_dayMonth,@fromDate)>0"
        sql &= " and (v.i_Item_ID=@ChiTU OR v.i_GroupItem_ID=@ChiTU)"

        Dim tb As DataTable = getTableSQL(sql, param)
        If tb Is Nothing Then
            Return 0
        End If

        Dim DK As Double = 0
        Dim totalIncome As Double = 0
        Dim totalOutcome As Double = 0

        Dim dr As DataRow
        For Each dr In tb.Rows
            DK += IsNull(dr.Item("DK"), 0)
            totalIncome += IsNull(dr.Item("Income"), 0)
            totalOutcome += IsNull(dr.Item("outcome"), 0)
        Next
        ' Example: DK 1000, outcome 500 and income 200 give 1000 + (500 − 200) = 1300.
        Return DK + (totalOutcome - totalIncome)
    End Function


    ''' <summary>
    ''' Builds one object's ledger in rptNumber under key CPUID. Row 1 holds the opening balance,
    ''' and rows 2, 3 and so on hold each in-period ChiTU or ThuTU entry with a running balance. The
    ''' rows are returned in IDSort order.
    ''' </summary>
    Public Function rptChiTietThuChiTamUng(ByVal CPUID As String, ByVal Object_ID As String, ByVal ThuTU As String, ByVal ChiTU As String, ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
        Dim sql As String = ""
        ' The opening balance is computed before anything is written and becomes the starting
        ' value of the running total.
        Dim Instock As Decimal = DKChiTietThuChiTamUng(Object_ID, ThuTU, ChiTU, fromDate)

        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(7) {}
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        param(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        param(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(3) = New SqlClient.SqlParameter("@toDate", toDate)
        param(4) = New SqlClient.SqlParameter("@ThuTU", ThuTU)
        param(5) = New SqlClient.SqlParameter("@ChiTU", ChiTU)
        param(6) = New SqlClient.SqlParameter("@Instock", Instock)
        ' The note text on the opening row comes from ModLang.getMsgRpt.
        param(7) = New SqlClient.SqlParameter("@Note", ModLang.getMsgRpt("Đầu kỳ"))

        ' This one batch clears the key, writes the IDSort 1 opening row and returns the period
        ' entries, so the opening row exists before any detail row is added.
        sql = " Delete from rptNumber where [ID]=@ID"
        sql &= " Insert into rptNumber([Object_ID],[ID],[Instock],[IDSort],Note) values(@Object_ID,@ID,@Instock,1,@Note )"
        sql &= " Select v.s_Object_ID,v.dt_dayMonth,v.s_Note,v.s_NumberID,cast(0 as float) as income,v.m_Total as outcome "
        sql &= " from V_Outcome v where v.s_Object_ID=@Object_ID and Datediff(day,v.dt_dayMonth,@fromDate)<=0 and "
        sql &= " Datediff(day,v.dt_dayMonth,@toDate)>=0  and (v.i_Item_ID=@ChiTU OR v.i_GroupItem_ID=@ChiTU) "
        sql &= " UNION ALL "
        sql &= " select v.s_Object_ID,v.dt_dayMonth,v.s_Note,v.s_NumberID,v.m_Total as income,cast(0 as float)as outcome from V_Income v "
        sql &= " where v.s_Object_ID=@Object_ID and Datediff(day,v.dt_dayMonth,@fromDate)<=0 and Datediff(day,v.dt_dayMonth,@toDate)>=0  "
        sql &= " and (v.i_Item_ID=@ThuTU OR v.i_GroupItem_ID=@ThuTU)"
        ' Sorting by date and then s_NumberID fixes the order in which the running balance builds
        ' up.
        sql &= " order by dt_dayMonth asc,s_NumberID asc"

        Dim tb As DataTable = getTableSQL(sql, param)
        Dim IDSort As Integer = 2
        For Each dr As DataRow In tb.Rows

            sql = "Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[Note],[Debt],[Pay],[Instock],[IDSort])"
            sql &= " values(@ID,@Object_ID,@DayMonth,@NumberID,@Note,@Debt,@Pay,@Instock,@IDSort)"
            ' Each entry raises the running balance by its outcome and lowers it by its income.
            ' Example: opening 1300, then an outcome of 400 gives 1700, then an income of 300
            ' gives 1400.
            Instock += CDbl(IsNull(dr.Item("outcome"), 0)) - CDbl(IsNull(dr.Item("income"), 0))

            Dim param2() As SqlClient.SqlParameter = New SqlClient.SqlParameter(8) {}

            param2(0) = New SqlClient.SqlParameter("@ID", CPUID)
            param2(1) = New SqlClient.SqlParameter("@Object_ID", IsNull(dr.Item("s_Object_ID"), ""))
            param2(2) = New SqlClient.SqlParameter("@DayMonth", IsNull(dr.Item("dt_dayMonth"), CDate("1900-1-1")))
            param2(3) = New SqlClient.SqlParameter("@NumberID", IsNull(dr.Item("s_NumberID"), ""))
            param2(4) = New SqlClient.SqlParameter("@Debt", IsNull(dr.Item("outcome"), 0))
            param2(5) = New SqlClient.SqlParameter("@Pay", IsNull(dr.Item("income"), 0))
            param2(6) = New SqlClient.SqlParameter("@Instock", IsNull(Instock, 0))
            param2(7) = New SqlClient.SqlParameter("@IDSort", IDSort)
            param2(8) = New SqlClient.SqlParameter("@Note", IsNull(dr.Item("s_Note"), ""))

            ' Stops at the first failed insert and returns Nothing; rows already written under
            ' this ID stay until the next call deletes them.
            If execSQL(sql, param2) = False Then Return Nothing
            IDSort = IDSort + 1
        Next

        ' The join to ls_Employees on s_ID keeps only rows whose Object_ID matches an employee;
        ' IDSort puts the opening row first.
        sql = "Select r.[IDSort],r.[DayMonth],r.[NumberID],[Debt],[Pay],[Instock],ls.s_Name,r.[Note] from rptNumber r, ls_Employees ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by r.IDSort asc"

        Return Me.getTableSQL(sql, New SqlClient.SqlParameter("@ID", CPUID))
    End Function

#End Region

End Class
