' Customer debt reports built on SQL Server scratch tables (rptNumber, rptDetailNumber,
' rptDebtOver), whose rows are keyed by the caller's CPUID. Each report first deletes that key's
' earlier rows, then inserts fresh rows and reads them back, so a caller only sees its own latest
' run. All three reports narrow customers the same way: a selected-customer list when
' IsObjSelectOption is set, otherwise a specific customer, a group, or the groups permitted to a
' non-admin uid. The first report returns a two-table DataSet linked by a relation; the other two
' return one table.
Imports System.Data.SqlClient

Partial Public Class DAL_ReportOfOrder
    Inherits TorbeVia.DAL.DALSQL
    Public Function rptDetailDebt_Order(ByVal CPUID As String, ByVal s_ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer, Optional ByVal Nhanvien As String = "") As DataSet
        ' Format turns the date into a date-only string and the assignment converts it back to
        ' Date, which drops the time of day so the range starts at midnight.
        fromDate = Format(fromDate, "yyyy-MM-dd")
        ' Adding one day and comparing with < makes the end of the range exclusive yet still
        ' covers the whole last day: a toDate of day 10 at 15:00 becomes day 11 at 00:00.
        toDate = Format(toDate.AddDays(1), "yyyy-MM-dd")
        Dim ds As DataSet
        ' One parameter array is shared by all statements in the single batch run by execSQL
        ' below.
        Dim p(7) As SqlParameter
        Dim sqlComm As String = ""
        Dim AllNhom, ListEmp As String
        p(0) = New SqlParameter("@ID", CPUID)
        p(1) = New SqlParameter("@Object_ID", Object_ID)
        p(2) = New SqlParameter("@fromDate", fromDate)
        p(3) = New SqlParameter("@toDate", toDate)
        p(4) = New SqlParameter("@s_ObjectGroup", s_ObjectGroup)
        p(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        p(6) = New SqlParameter("@uid", uid)
        p(7) = New SqlParameter("@Nhanvien", Nhanvien)


        ' Both permission lists are fetched once and spliced into the SQL text of each of the
        ' three statements.
        ListEmp = DanhsachPhanquyenNhanvien(uid)
        AllNhom = DanhsachPhanquyenNhomKH(uid)

        ' Clearing this CPUID's rows from both tables first stops a rerun from adding to an
        ' earlier run's rows.
        sqlComm = " Delete from rptNumber where [ID]=@ID"
        sqlComm &= vbCrLf & " Delete from rptDetailNumber where [ID]=@ID"
        ' First insert: one detail row per income receipt paid against an order dated in the
        ' range.
        sqlComm &= vbCrLf & " Insert into [rptDetailNumber](ID,OrderID,DayMonth,NumberID,Total,Note)"
        sqlComm &= vbCrLf & " Select @ID,t.OrderID,t.dt_DayMonth,t.s_NumberID,t.Total,N'Thu công nợ' as Note from V_FullOrder v"
        ' Summing m_Total grouped by receipt number, date and order merges several receipt lines
        ' for the same order into one detail row.
        sqlComm &= " join (Select ls.s_NumberID,ls.dt_DayMonth, pr.s_NumberID as OrderID,sum(pr.m_Total) as Total from PR_NumberIncome pr,ls_Income ls "
        sqlComm &= " where pr.s_IncomeID=ls.s_ID Group by ls.s_NumberID,ls.dt_DayMonth, pr.s_NumberID) as t"
        sqlComm &= " On v.s_ID=t.OrderID"
        sqlComm &= " Join Ls_Objects ls ON v.s_ObjectID=ls.s_ID"
        sqlComm &= " Where v.dt_OrderDate>=@fromDate and v.dt_OrderDate<@toDate"
        ' Empty, "0" and "-1" all mean no specific employee. The admin uid then sees every
        ' employee, and any other uid is limited to its permitted list.
        If Nhanvien = "" OrElse Nhanvien = "0" OrElse Nhanvien = "-1" Then
            If uid.Trim.ToLower = "admin" Then
                sqlComm &= ""
            Else
                sqlComm &= " AND v.s_EmployeeID IN" & ListEmp

            End If
        Else
            sqlComm &= " AND v.s_EmployeeID=@Nhanvien"
        End If

        ' A nonzero branch filters by parameter. Branch 0 on a multi-branch setup appends the
        ' branch permission clause for alias v.
        If maChiNhanh <> 0 Then
            sqlComm &= " And v.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                sqlComm &= PhanQuyenChinhanh("", "v")
            End If
        End If
        ' Customer filter precedence: the CPUID's selected-customer list, then a single customer,
        ' then a group, then the permitted groups for a non-admin uid. Admin with no customer or
        ' group gets no customer filter.
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sqlComm &= " and v.s_ObjectID=@Object_ID"
            Else
                If s_ObjectGroup <> "" Then
                    sqlComm &= " and ls.s_ObjectGroup_ID=@s_ObjectGroup"
                Else
                    If uid.ToLower <> "admin" Then
                        sqlComm &= " and ls.s_ObjectGroup_ID in " & AllNhom
                    End If
                End If
            End If
        Else
            sqlComm &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)

        End If

        ' Second insert adds return-import payments against orders to the same detail table. It
        ' repeats the same filters so both kinds of detail cover the same set of orders.
        sqlComm &= " Insert into [rptDetailNumber](ID,OrderID,DayMonth,NumberID,Total,Note)"
        sqlComm &= " select @ID,t.OrderID,t.dt_ImportDate,t.s_Import_ID,t.Total,N'Nhập trả hàng' as Note "
        sqlComm &= " from V_FullOrder v join(select vi.s_Import_ID,vi.dt_ImportDate,pr.OrderID as OrderID,pr.m_Pay as Total"
        sqlComm &= " from V_ImportReturns vi,PR_OrderImportReturnPay pr where vi.s_ID=pr.OrderImportID) as t on t.OrderID=v.s_ID"
        sqlComm &= " Join Ls_Objects ls ON v.s_ObjectID=ls.s_ID"
        sqlComm &= " Where v.dt_OrderDate>=@fromDate and v.dt_OrderDate<@toDate"
        If Nhanvien = "" OrElse Nhanvien = "0" OrElse Nhanvien = "-1" Then
            If uid.Trim.ToLower = "admin" Then
                sqlComm &= ""
            Else
                sqlComm &= " AND v.s_EmployeeID IN" & ListEmp
            End If
        Else
            sqlComm &= " AND v.s_EmployeeID=@Nhanvien"
        End If

        If maChiNhanh <> 0 Then
            sqlComm &= " And v.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                sqlComm &= PhanQuyenChinhanh("", "v")
            End If
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sqlComm &= " and v.s_ObjectID=@Object_ID"
            Else
                If s_ObjectGroup <> "" Then
                    sqlComm &= " and ls.s_ObjectGroup_ID=@s_ObjectGroup"
                Else
                    If uid.ToLower <> "admin" Then
                        sqlComm &= " and ls.s_ObjectGroup_ID in " & AllNhom
                    End If
                End If
            End If
        Else
            sqlComm &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)

        End If

        ' Third insert writes one header row per order. Pay is the order's detail total from both
        ' inserts above, taken through a left join with isnull, so orders with no payments get 0.
        ' PayReturn holds the order total minus Pay. Example: total 1000, receipt 300, return
        ' payment 200 gives Pay 500 and PayReturn 500.
        sqlComm &= " Insert into rptNumber([ID],[KeyNumber],[Object_ID],[DayMonth],[NumberID],[Debt],[Pay],[PayReturn],[Note], [s_EmployeeID])"
        sqlComm &= " Select @ID,v.s_ID, v.s_ObjectID,v.dt_OrderDate,v.s_Order_ID,v.m_OrderTotal,isnull(t.TotalPay,0),v.m_OrderTotal-isnull(t.TotalPay,0),"
        sqlComm &= " case when v.s_Note <>'' then N'Xuất bán hàng'+ ' - ' + v.s_Note else N'Xuất bán hàng' end as s_Note, v.s_EmployeeID "
        sqlComm &= " from V_FullOrder v "
        sqlComm &= " Join Ls_Objects ls ON v.s_ObjectID=ls.s_ID"
        ' This subquery reads the detail rows inserted earlier in the same batch, so these
        ' statements must stay after both detail inserts.
        sqlComm &= " left join (Select OrderID,sum(Total) as TotalPay from [rptDetailNumber] where [ID]=@ID Group by OrderID) as t On v.s_ID=t.OrderID"
        sqlComm &= " Where "
        sqlComm &= " v.dt_OrderDate>=@fromDate and v.dt_OrderDate<@toDate"
        If Nhanvien = "" OrElse Nhanvien = "0" OrElse Nhanvien = "-1" Then
            If uid.Trim.ToLower = "admin" Then
                sqlComm &= ""
            Else
                sqlComm &= " AND v.s_EmployeeID IN" & ListEmp

            End If
        Else
            sqlComm &= " AND v.s_EmployeeID=@Nhanvien"
        End If

        If maChiNhanh <> 0 Then
            sqlComm &= " And v.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                sqlComm &= PhanQuyenChinhanh("", "v")
            End If
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sqlComm &= " and v.s_ObjectID=@Object_ID"
            Else
                If s_ObjectGroup <> "" Then
                    sqlComm &= " and ls.s_ObjectGroup_ID=@s_ObjectGroup"

                Else

                    If uid.ToLower <> "admin" Then
                        sqlComm &= " and ls.s_ObjectGroup_ID in " & AllNhom

                    End If
                End If
            End If
        Else
            sqlComm &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)

        End If

        ' Removing detail rows whose order has no header row keeps every child row matched to a
        ' parent. The relation built below depends on this.
        sqlComm &= " Delete from rptDetailNumber where [ID]=@ID and OrderID not in (Select KeyNumber from rptNumber where [ID]=@ID)"

        ' The whole batch runs in one call. If it fails, the function returns Nothing and builds
        ' no DataSet.
        If Not execSQL(sqlComm, p) Then Return Nothing
        ds = New DataSet
        sqlComm = "Select ls.s_Object_ID,ls.s_Name,r.[KeyNumber],r.[DayMonth],r.[NumberID],r.[Debt],r.[Pay],r.[PayReturn],r.[Note] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by r.DayMonth,r.NumberID"
        ' Adding a copy of each table keeps the table placed in this DataSet free of any other
        ' DataSet's ownership.
        Dim t As DataTable = getTableSQL(sqlComm, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        t.TableName = "Number"
        ds.Tables.Add(t.Copy)
        sqlComm = "Select OrderID,DayMonth,NumberID,Total,Note from rptDetailNumber r where r.[ID]=@ID Order by dayMonth asc"
        t = getTableSQL(sqlComm, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        t.TableName = "NumberDetail"
        ds.Tables.Add(t.Copy)

        Try
            ' The relation links each order header (KeyNumber) to its detail rows (OrderID). If
            ' adding it throws, the DataSet is still returned, just without the relation.
            ds.Relations.Add("Ref", ds.Tables(0).Columns("KeyNumber"), ds.Tables(1).Columns("OrderID"))
        Catch ex As Exception
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Builds a per-customer overdue-debt and trade summary as of toDate into rptDebtOver, then
    ''' returns it joined to customer contact details.
    ''' </summary>
    Public Function rptThongkeNoquaHan(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal toDate As Date, ByVal Emp_ID As String, ByVal UID As String) As DataTable
        Dim sqlComm As String = "Delete from rptDebtOver where [ID]=@ID"
        ' The delete runs as its own statement, and a failure there stops the report before any
        ' insert.
        If Not execSQL(sqlComm, New SqlParameter() {New SqlParameter("@ID", CPUID)}) Then Return Nothing
        Dim d As Date
        ' d is the first day of toDate's month: day 17 minus 16 days gives day 1. It only bounds
        ' this month's income range through getQueryDate. The SQL parameter @d is bound to toDate,
        ' not to this variable.
        d = toDate.AddDays(1 - toDate.Day)
        sqlComm = "Insert into rptDebtOver(ID,Object_ID,TotalIncome,TotalOutcome"
        sqlComm &= " ,Over1_30,Over31_60,Over61_90,Over90"
        sqlComm &= " ,Over31_40,Over41_60"
        sqlComm &= " ,[NoOver]"
        sqlComm &= " ,TradeMonth,TradeYear,TradeLastYear,TradeAll"
        sqlComm &= " ,TotalIncomeM"
        sqlComm &= " )"
        sqlComm &= " Select @ID,ls.s_ID,d.TotalIncome,d2.TotalOutcome"
        sqlComm &= " ,d.Over1_30,d.Over31_60,d.Over61_90,d.Over90"
        sqlComm &= " ,d.Over31_40,d.Over41_60"
        ' NoOver is total income minus the four buckets that do not overlap. Over31_40 and
        ' Over41_60 are left out because they split Over31_60 and would count its amounts twice.
        sqlComm &= " ,[NoOver]=d.TotalIncome-d.Over1_30-d.Over31_60-d.Over61_90-d.Over90"
        sqlComm &= " ,s.TradeMonth,s.TradeYear,s.TradeLastYear,s.TradeAll"
        sqlComm &= " ,ic.m_Total"
        sqlComm &= " from Ls_Objects ls"
        sqlComm &= " Left JOIN"
        sqlComm &= " ("
        sqlComm &= " Select s_Object_ID"
        sqlComm &= " ,m_Total=SUM(m_Total)"
        sqlComm &= " from Ls_Income where " & getQueryDate(d, toDate, "dt_DayMonth")
        sqlComm &= " Group by s_Object_ID"
        sqlComm &= " ) as ic On ls.s_ID=ic.s_Object_ID"
        sqlComm &= " Left JOIN"
        sqlComm &= " ("
        sqlComm &= " Select Object_ID"
        sqlComm &= " ,TotalIncome=SUM(TotalNew)"
        ' Buckets count days past the term i_DayNum. With a 30-day term and a document 45 days
        ' before @d, 45 lies in 31..60, so the amount is 15 days overdue and lands in Over1_30.
        ' Amounts still within the term fall only into NoOver.
        sqlComm &= " ,Over1_30=SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+1 AND Datediff(day, dayMonth,@d)<=i_DayNum+30 then TotalNew else 0 END)"
        sqlComm &= " ,Over31_60=SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+31 AND Datediff(day, dayMonth,@d)<=i_DayNum+60 then TotalNew else 0 END)"
        sqlComm &= " ,Over61_90=SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+61 AND Datediff(day, dayMonth,@d)<=i_DayNum+90 then TotalNew else 0 END)"
        sqlComm &= " ,Over31_40=SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+31 AND Datediff(day, dayMonth,@d)<=i_DayNum+40 then TotalNew else 0 END)"
        sqlComm &= " ,Over41_60=SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+41 AND Datediff(day, dayMonth,@d)<=i_DayNum+60 then TotalNew else 0 END)"
        ' A missing dayMonth is treated as a very old date, so undated amounts age into Over90.
        sqlComm &= " ,Over90=SUM(Case when Datediff(day, isnull(dayMonth,'1900-1-1'),@d)>i_DayNum+90 then TotalNew else 0 END)"
        sqlComm &= " from V_NumberIncomeNew"
        sqlComm &= " Group by Object_ID"
        sqlComm &= " ) as d On ls.s_ID=d.Object_ID"
        sqlComm &= " Left JOIN"
        sqlComm &= " ("
        sqlComm &= " Select Object_ID"
        sqlComm &= " ,TotalOutcome=SUM(TotalNew)"
        sqlComm &= " from V_NumberOutcomeNew"
        sqlComm &= " Group by Object_ID"
        sqlComm &= " ) as d2 On ls.s_ID=d2.Object_ID"
        sqlComm &= " Left JOIN"
        sqlComm &= " ("
        sqlComm &= " Select Object_ID=s_ObjectID"
        sqlComm &= " ,TradeAll=SUM(m_Ordertotal)"
        ' Trade sums use calendar boundaries relative to @d. The month and year sums include
        ' orders dated in the same month or year as @d. TradeAll has no date limit.
        sqlComm &= " ,TradeMonth=SUM(Case when Datediff(M, dt_OrderDate,@d)=0 then m_Ordertotal else 0 END)"
        sqlComm &= " ,TradeYear=SUM(Case when Datediff(YY, dt_OrderDate,@d)=0 then m_Ordertotal else 0 END)"
        sqlComm &= " ,TradeLastYear=SUM(Case when Datediff(YY, dt_OrderDate,@d)=1 then m_Ordertotal else 0 END)"
        sqlComm &= " from V_FullOrder"
        sqlComm &= " Group by s_ObjectID"
        sqlComm &= " ) as s On ls.s_ID=s.Object_ID"
        ' Only customers are reported. The employee filter below uses the customer's assigned
        ' employee, not the order's.
        sqlComm &= " where ls.b_Customer=1"

        If Emp_ID = "" OrElse Emp_ID = "0" OrElse Emp_ID = "-1" Then
            sqlComm &= ""
        Else
            sqlComm &= " AND ls.s_Employee_ID=@Emp_ID"
        End If

        ' Unlike the first report, "0" and "-1" count as no selection for both the customer and
        ' the group here.
        If Not IsObjSelectOption Then
            If Object_ID = "" OrElse Object_ID = "0" OrElse Object_ID = "-1" Then
                If ObjectGroup_ID = "" OrElse ObjectGroup_ID = "0" OrElse ObjectGroup_ID = "-1" Then
                    If UID.ToLower <> "admin" Then
                        sqlComm &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(UID)
                    End If
                Else
                    sqlComm &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
                End If
            Else
                sqlComm &= " and ls.s_ID=@Object_ID"
            End If

        Else
            sqlComm &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If

        ' The left joins leave NULL for customers with no activity. isnull turns those into 0 so
        ' that only customers with at least one nonzero figure are inserted.
        sqlComm &= " AND"
        sqlComm &= " ("
        sqlComm &= " isnull(d.TotalIncome,0)<>0 OR isnull(d2.TotalOutcome,0)<>0"
        sqlComm &= " OR isnull(d.Over1_30,0)<>0 OR isnull(d.Over31_60,0)<>0"
        sqlComm &= " OR isnull(d.Over31_40,0)<>0 OR isnull(d.Over41_60,0)<>0"
        sqlComm &= " OR isnull(d.Over61_90,0)<>0 OR isnull(d.Over90,0)<>0"
        sqlComm &= " OR isnull(s.TradeMonth,0)<>0 OR isnull(s.TradeYear,0)<>0"
        sqlComm &= " OR isnull(s.TradeLastYear,0)<>0 OR isnull(s.TradeAll,0)<>0"
        sqlComm &= " OR isnull(ic.m_Total,0)<>0"
        sqlComm &= " )"

        Dim p(4) As SqlParameter
        p(0) = New SqlParameter("@Object_ID", Object_ID)
        p(1) = New SqlParameter("@ID", CPUID)
        p(2) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        p(3) = New SqlParameter("@d", toDate)
        p(4) = New SqlParameter("@Emp_ID", Emp_ID)
        If Not execSQL(sqlComm, p) Then Return Nothing

        ' Reads the rows back through V_FullObjects for the name, address and phone, sorted by
        ' customer name. The month's income TotalIncomeM is returned as Thutrongthang.
        sqlComm = "Select ObjID=ls.s_Object_ID,ObjName=ls.s_Name,ObjAddress=ls.s_Address,ObjPhone=ls.s_Phone1"

        sqlComm &= " ,r.TotalIncome,Thutrongthang=r.TotalIncomeM,r.TotalOutcome,r.NoOver"
        sqlComm &= " ,r.Over1_30,r.Over31_40,r.Over41_60,r.Over31_60,r.Over61_90,r.Over90"
        sqlComm &= " ,r.TradeMonth,r.TradeYear,r.TradeLastYear,r.TradeAll"
        sqlComm &= " from rptDebtOver r"
        sqlComm &= " JOIN V_FullObjects ls ON r.[Object_ID]=ls.s_ID"
        sqlComm &= " where r.[ID]=@ID"
        sqlComm &= " Order by ls.s_Name asc"
        Dim tblRes As DataTable = getTableSQL(sqlComm, New SqlParameter() {New SqlParameter("@ID", CPUID)})

        Return tblRes
    End Function

    ''' <summary>
    ''' Row-by-row variant of the overdue report. It selects the filtered customers, asks
    ''' DAL_Public.getInfoDebtObject for each one's debt figures as of toDate, adds that customer's
    ''' income between fromDate and toDate, and inserts one rptDebtOver row per customer.
    ''' </summary>
    Public Function rptDebtIncomeOver_Old(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal Emp_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
        ' The batch deletes this CPUID's old rows and then selects the customers. getTableSQL
        ' returns the result of the select.
        Dim sqlComm As String = "Delete from rptDebtOver where [ID]=@ID "
        sqlComm &= " Select s_ID,s_Name,s_Object_ID from ls_Objects where b_Customer=1"
        If Emp_ID = "" OrElse Emp_ID = "0" OrElse Emp_ID = "-1" Then
            sqlComm &= ""
        Else
            sqlComm &= " AND s_Employee_ID=@Emp_ID"
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sqlComm &= " and s_ID=@Object_ID"
            Else
                If ObjectGroup_ID <> "" Then
                    sqlComm &= " and s_ObjectGroup_ID=@ObjectGroup_ID"
                Else
                    If uid.ToLower <> "admin" Then
                        sqlComm &= " and s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                    End If
                End If
            End If
        Else
            sqlComm &= " AND s_ID in " & DanhSachChonKhachHang(CPUID)
        End If


        Dim d As New DAL.DAL_Public
        Dim dt As DataTable = getTableSQL(sqlComm, New SqlParameter() {New SqlParameter("@Object_ID", Object_ID), New SqlParameter("@ID", CPUID), New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID), New SqlParameter("@MaChiNhanh", 0), New SqlParameter("@uid", uid), New SqlParameter("@Emp_ID", Emp_ID)})
        Dim dr, dr_1 As DataRow
        Dim db, db_1 As DataTable
        Dim sngThutrongthang As Double
        For Each dr In dt.Rows
            db = d.getInfoDebtObject(dr("s_ID"), True, toDate)
            ' Customers for which getInfoDebtObject returns Nothing get no row.
            If db Is Nothing Then Continue For
            sngThutrongthang = 0
            sqlComm = "Select m_Total=SUM(v.m_Total) from Ls_Income v"
            ' Only receipts whose i_PaymentDebt is 0 or 1 count toward the income in the period.
            sqlComm &= " Where v.s_Object_ID=@s_ID and v.i_PaymentDebt in (0,1) "
            sqlComm &= " and v.dt_DayMonth>=@fromDate and v.dt_DayMonth<@toDate"
            ' The end of the range is the day after toDate and is compared with <, so all of
            ' toDate is included.
            db_1 = getTableSQL(sqlComm, New SqlParameter() {New SqlParameter("@s_ID", dr("s_ID").ToString), New SqlParameter("@fromDate", fromDate.Date), New SqlParameter("@toDate", toDate.Date.AddDays(1))})
            If Not db_1 Is Nothing AndAlso db_1.Rows.Count > 0 Then
                ' When the customer has no matching receipts, SUM yields NULL and the total stays
                ' 0.
                sngThutrongthang = IsNull(db_1.Rows(0)("m_Total"), 0)
            End If
            ' Only the first row of the debt table is used. Its columns are read by names that
            ' contain spaces, such as "Over 1-30".
            dr_1 = db.Rows(0)
            sqlComm = "Insert into rptDebtOver(ID,Object_ID,TotalIncome,TotalOutcome,Over1_30,Over31_40,Over31_60,Over61_90,Over90,TradeMonth,TradeYear,TradeLastYear,TradeAll,TotalPay)"
            sqlComm &= " values(@ID,@Object_ID,@TotalIncome,@TotalOutcome,@Over1_30,@Over31_40,@Over31_60,@Over61_90,@Over90,@TradeMonth,@TradeYear,@TradeLastYear,@TradeAll,@TotalPay)"

            ' Each customer's insert runs on its own. A failure returns Nothing at once and leaves
            ' the rows already inserted in rptDebtOver.
            If Not execSQL(sqlComm, New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Object_ID", dr("s_ID")), New SqlParameter("@TotalIncome", dr_1("TotalIncome")), _
                       New SqlParameter("@TotalOutcome", dr_1("TotalOutcome")), New SqlParameter("@Over1_30", dr_1("Over 1-30")), _
                       New SqlParameter("@Over31_60", dr_1("Over 31-60")), New SqlParameter("@Over61_90", dr_1("Over 61-90")), New SqlParameter("@Over90", dr_1("Over 90")), _
                       New SqlParameter("@TradeMonth", CDbl(dr_1("Trade Month"))), _
                       New SqlParameter("@TradeYear", CDbl(dr_1("Trade Year"))), New SqlParameter("@TradeLastYear", CDbl(dr_1("Trade Last Year"))), _
                       New SqlParameter("@TradeAll", CDbl(dr_1("Trade All"))), New SqlParameter("@Over31_40", dr_1("Over 31-40")), New SqlParameter("@TotalPay", sngThutrongthang)}) Then Return Nothing
        Next
        ' r.* returns every scratch column, alongside the customer code and name, sorted by name.
        sqlComm = "Select ls.s_Object_ID,ls.s_Name,r.* from rptDebtOver r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Dim tblRes As DataTable = getTableSQL(sqlComm, New SqlParameter() {New SqlParameter("@Object_ID", Object_ID), New SqlParameter("@ID", CPUID)})

        Return tblRes
    End Function
End Class
