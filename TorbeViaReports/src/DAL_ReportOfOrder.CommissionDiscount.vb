' Builds six report tables from order and payment data, each in a parameterized SQL batch that
' uses the rptNumber table as a scratch area keyed by CPUID. Each method first deletes rows whose
' [ID] equals CPUID, inserts freshly filtered rows under that key, optionally updates them, and
' then reads them back joined to Ls_Objects (and Ls_Employees) for names. Two calls with the same
' CPUID therefore overwrite each other's rows, while different CPUID values keep separate rows.
' The WHERE clause is grown step by step from the same filter pattern: a single MaChiNhanh value
' or the PhanQuyenChinhanh fragment, then the employee, object or object-group restriction, or the
' DanhSachChonKhachHang(CPUID) list when IsObjSelectOption is set.
Imports TorbeVia.DAL
Imports System.Data.SqlClient

Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL
    'lay phieu xuat hoa hong
    Public Function rptPhieuXuatHoaHong(ByVal CPUID As String, ByVal Emp_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim sql As String = ""
        ' VB array bounds are upper indexes, so arr(7) holds eight parameters; the batch may
        ' reference any of them by name, so all are supplied even if a branch below does not
        ' append the matching condition.
        Dim arr(7) As SqlParameter
        arr(0) = New SqlParameter("@ID", CPUID)
        arr(1) = New SqlParameter("@Object_ID", Object_ID)
        arr(2) = New SqlParameter("@fromDate", fromDate)
        arr(3) = New SqlParameter("@toDate", toDate)
        arr(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arr(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arr(6) = New SqlParameter("@uid", uid)
        arr(7) = New SqlParameter("@Emp_ID", Emp_ID)

        ' The delete runs in the same batch as the insert, so the rows read back afterwards are
        ' only those produced by this call for this CPUID.
        sql = "Delete from rptNumber where [ID]=@ID"
        sql &= " Insert into rptNumber([ID],[KeyNumber],[Object_ID],s_EmployeeID,[DayMonth],[NumberID],[Debt],[Pay],[PayReturn],[Note],[Commission],[IDSort])"
        ' PayReturn is m_Commission minus the summed PR_NumberOutcome_Commission totals for the
        ' order; with commission 500 and payments of 200 and 100 it is 200, and with no payment
        ' rows the left join yields NULL, isnull gives 0, and it is 500. The note is cut to 255
        ' characters.
        sql &= " Select @ID,v.s_ID, v.s_ObjectID,ls.s_Employee_ID,v.dt_OrderDate,v.s_Order_ID,v.m_OrderTotal,isnull(t.TotalPay,0),v.m_Commission-isnull(t.TotalPay,0),left(v.s_Note,255),v.m_Commission,v.i_IDSort "
        sql &= " from V_FullOrder v "
        sql &= " Join Ls_Objects ls On v.s_ObjectID=ls.s_ID "
        ' The payments are pre-aggregated per order in the derived table so each order contributes
        ' one row, however many payment rows it has.
        sql &= " left join (Select pr.s_NumberID as OrderID,sum(pr.m_Total) as TotalPay from PR_NumberOutcome_Commission pr Group by pr.s_NumberID) as t On v.s_ID=t.OrderID"
        ' Only orders with a non-zero m_Commission are kept, limited to the date range in the
        ' fragment getQueryDate builds for v.dt_OrderDate.
        sql &= " Where m_Commission<>0 and " & getQueryDate(fromDate, toDate, "v.dt_OrderDate")
        ' A maChiNhanh of 0 means no single value was chosen; then the PhanQuyenChinhanh fragment
        ' is appended only when IsMultichinhanh is set, otherwise no such condition at all.
        If maChiNhanh.ToString() <> "0" Then
            sql &= " AND v.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                sql &= PhanQuyenChinhanh("", "v")
            End If
        End If

        Dim empFilter As Integer
        ' An empty string, "0" or "-1" are all treated as no employee selected.
        If Emp_ID = "" OrElse Emp_ID = "0" OrElse Emp_ID = "-1" Then
            empFilter = 0
        Else
            empFilter = 1
        End If
        If empFilter <> 0 Then
            sql &= " and ls.s_Employee_ID=@Emp_ID"
        Else
            ' Without an explicit employee, any uid other than "admin" (compared
            ' case-insensitively) limits rows to the employee list DanhsachPhanquyenNhanvien
            ' returns; "admin" gets no restriction.
            If uid.ToLower <> "admin" Then
                sql &= " and ls.s_Employee_ID in " & DanhsachPhanquyenNhanvien(uid)
            End If
        End If

        ' When IsObjSelectOption is set, the Object_ID and ObjectGroup_ID arguments are ignored
        ' and the object list comes from DanhSachChonKhachHang(CPUID) instead.
        If Not Me.IsObjSelectOption Then
            Dim objFilter As Integer
            If Object_ID = "" OrElse Object_ID = "0" OrElse Object_ID = "-1" Then
                objFilter = 0
            Else
                objFilter = 1
            End If
            ' A specific object takes precedence over the group filter; the group branch is
            ' reached only when no object is given.
            If objFilter <> 0 Then
                sql &= " and v.s_ObjectID=@Object_ID"
            Else
                Dim groupFilter As Integer
                If ObjectGroup_ID = "" OrElse ObjectGroup_ID = "0" OrElse ObjectGroup_ID = "-1" Then
                    groupFilter = 0
                Else
                    groupFilter = 1
                End If
                If groupFilter <> 0 Then
                    sql &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
                Else
                    If uid.ToLower <> "admin" Then
                        sql &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                    End If
                End If
            End If
        Else
            sql &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If
        ' On a failed delete/insert the method returns Nothing instead of a table, so callers must
        ' handle Nothing.
        If Not execSQL(sql, arr) Then Return Nothing

        ' The read-back uses left joins, so a row whose object or employee no longer resolves
        ' still appears, with null names.
        sql = "Select MaNV=e.s_Employee_ID,TenNV=e.s_Name, MaKH=ls.s_Object_ID,TenKH=ls.s_Name"
        sql &= " ,r.[DayMonth],r.[NumberID],r.[Debt],r.[Commission],r.[Pay],r.[PayReturn],r.[Note]"
        sql &= " from rptNumber r"
        sql &= " Left JOIN ls_Objects ls ON r.[Object_ID]=ls.s_ID"
        sql &= " Left JOIN Ls_Employees e ON e.s_ID=r.s_EmployeeID"
        sql &= " where r.[ID]=@ID"
        ' Rows come out sorted by employee name, then object name.
        sql &= " Order by TenNV,TenKH asc"
        Dim arr1(0) As SqlParameter
        arr1(0) = New SqlParameter("@ID", CPUID)
        Return getTableSQL(sql, arr1)
    End Function

    Public Function rptTonghopHoaHong(ByVal CPUID As String, ByVal Emp_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim sql As String = ""
        Dim arr(7) As SqlParameter
        arr(0) = New SqlParameter("@ID", CPUID)
        arr(1) = New SqlParameter("@Object_ID", Object_ID)
        arr(2) = New SqlParameter("@fromDate", fromDate)
        arr(3) = New SqlParameter("@toDate", toDate)
        arr(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arr(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arr(6) = New SqlParameter("@uid", uid)
        arr(7) = New SqlParameter("@Emp_ID", Emp_ID)

        ' The branch condition is built once and reused in both order-based subqueries (ps and
        ' t1), so they filter orders identically.
        Dim chiNhanhFilter As String = ""
        If maChiNhanh.ToString() <> "0" Then
            chiNhanhFilter = " AND v.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                chiNhanhFilter = PhanQuyenChinhanh("", "v")
            End If
        End If

        sql = "Delete from rptNumber where [ID]=@ID"
        sql &= vbCrLf
        sql &= " Insert into rptNumber([ID],InstockBegin,[Object_ID],s_EmployeeID"
        sql &= ",[Debt]"
        sql &= ",[Pay]"
        sql &= ",[Commission]"
        sql &= ",[PayCommission]"
        sql &= ")"
        ' InstockBegin holds the opening balance dk.Total; every figure is wrapped in isnull so
        ' objects missing from a subquery count as 0.
        sql &= " Select @ID,isnull(dk.Total,0),ls.s_ID,ls.s_Employee_ID"
        sql &= ",Debt=isnull(ps.Debt,0)"
        sql &= ",Pay=isnull(t1.TotalPay,0)"
        sql &= ",Commission=isnull(ps.m_Commission,0)"
        sql &= ",PayCommission=isnull(t.TotalPay,0) "
        sql &= " From Ls_Objects ls"

        sql &= " left join"
        ' The opening balance sums Debt-Pay from V_DebtCommission strictly before fromDate; a NULL
        ' daymonth becomes 1900-1-1 and so always counts as opening balance.
        sql &= " (Select Object_ID,sum(Debt-Pay) as Total from V_DebtCommission"
        sql &= " where isnull(daymonth,'1900-1-1')<'" & Format(fromDate, "yyyy-MM-dd") & "'"
        sql &= " Group by Object_ID) as dk On ls.s_ID=dk.Object_ID"
        sql &= " Left JOIN "
        ' ps totals m_OrderTotal and m_Commission per object for orders dated in the range.
        sql &= "(Select s_ObjectID,Debt=SUM(m_OrderTotal),m_Commission=SUM(m_Commission) from V_FullOrder v"
        sql &= " Where " & getQueryDate(fromDate, toDate, "dt_OrderDate") & chiNhanhFilter
        sql &= " group by s_ObjectID) as ps ON ps.s_ObjectID=ls.s_ID"

        sql &= " left join "
        ' t sums PR_NumberOutcome_Commission amounts whose LS_Outcome has i_PaymentReason=1,
        ' bounded by the outcome date ic.dt_DayMonth rather than an order date.
        sql &= "(Select s_Object_ID,TotalPay=SUM(pr.m_Total) from LS_Outcome ic,PR_NumberOutcome_Commission pr"
        sql &= " where pr.s_OutcomeID=ic.s_ID AND ic.i_PaymentReason=1 AND " & getQueryDate(fromDate, toDate, "ic.dt_DayMonth")
        sql &= " Group by s_Object_ID) as t On ls.s_ID=t.s_Object_ID"
        sql &= " left join "
        ' t1 sums PR_NumberIncome amounts linked to orders in the range, bounded by the order date
        ' and the same branch condition.
        sql &= "(Select v.s_ObjectID,TotalPay=sum(pr.m_Total)"
        sql &= " from PR_NumberIncome pr"
        sql &= " JOIN V_FullOrder v ON pr.s_NumberID=v.s_ID"
        sql &= " Where " & getQueryDate(fromDate, toDate, "v.dt_OrderDate") & chiNhanhFilter
        sql &= " Group by v.s_ObjectID) as t1 On ls.s_ID=t1.s_ObjectID"


        ' Objects are kept only if at least one of the five figures is non-zero, so inactive
        ' objects drop out.
        sql &= " Where (isnull(dk.Total,0)<>0"
        sql &= " OR isnull(ps.Debt,0)<>0"
        sql &= " OR isnull(t1.TotalPay,0)<>0"
        sql &= " OR isnull(ps.m_Commission,0)<>0"
        sql &= " OR isnull(t.TotalPay,0)<>0"
        sql &= " )"

        Dim empFilter As Integer
        If Emp_ID = "" OrElse Emp_ID = "0" OrElse Emp_ID = "-1" Then
            empFilter = 0
        Else
            empFilter = 1
        End If
        If empFilter <> 0 Then
            sql &= " and ls.s_Employee_ID=@Emp_ID"
        Else
            If uid.ToLower <> "admin" Then
                sql &= " and ls.s_Employee_ID in " & DanhsachPhanquyenNhanvien(uid)
            End If
        End If

        If Not Me.IsObjSelectOption Then
            Dim objFilter As Integer
            If Object_ID = "" OrElse Object_ID = "0" OrElse Object_ID = "-1" Then
                objFilter = 0
            Else
                objFilter = 1
            End If
            If objFilter <> 0 Then
                sql &= " and ls.s_ID=@Object_ID"
            Else
                Dim groupFilter As Integer
                If ObjectGroup_ID = "" OrElse ObjectGroup_ID = "0" OrElse ObjectGroup_ID = "-1" Then
                    groupFilter = 0
                Else
                    groupFilter = 1
                End If
                If groupFilter <> 0 Then
                    sql &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
                Else
                    If uid.ToLower <> "admin" Then
                        sql &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                    End If
                End If
            End If
        Else
            sql &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If
        If Not execSQL(sql, arr) Then Return Nothing

        ' The derived columns are filled after the insert: ReturnCommission = InstockBegin +
        ' Commission - PayCommission, for example 100 + 400 - 250 = 250, and PayReturn = Debt -
        ' Pay.
        sql = "Update rptNumber set [PayReturn]=[Debt]-[Pay], ReturnCommission=InstockBegin+Commission-PayCommission where [ID]=@ID"
        Dim arr1(0) As SqlParameter
        arr1(0) = New SqlParameter("@ID", CPUID)
        If Not execSQL(sql, arr1) Then Return Nothing

        sql = "Select MaNV=e.s_Employee_ID,TenNV=e.s_Name, MaKH=ls.s_Object_ID,TenKH=ls.s_Name"
        sql &= " ,r.[Debt],r.Pay,r.PayReturn,r.[Commission],r.PayCommission,r.ReturnCommission,r.[Note]"
        sql &= " from rptNumber r"
        sql &= " Left JOIN ls_Objects ls ON r.[Object_ID]=ls.s_ID"
        sql &= " Left JOIN Ls_Employees e ON e.s_ID=r.s_EmployeeID"
        sql &= " where r.[ID]=@ID"
        sql &= " Order by TenNV,TenKH asc"

        ' ReDim re-creates the one-element array so the read-back gets a fresh @ID parameter.
        ReDim arr1(0)
        arr1(0) = New SqlParameter("@ID", CPUID)
        Return getTableSQL(sql, arr1)
    End Function

    ' lay chi tiet chi hoa hong
    Public Function rptChitietChiHoaHong(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim sql As String = ""
        Dim arr(6) As SqlParameter
        arr(0) = New SqlParameter("@ID", CPUID)
        arr(1) = New SqlParameter("@Object_ID", Object_ID)
        arr(2) = New SqlParameter("@fromDate", fromDate)
        arr(3) = New SqlParameter("@toDate", toDate)
        arr(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arr(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arr(6) = New SqlParameter("@uid", uid)
        ' Outcome rows are copied with an empty OrderID, which the loop below fills in.
        sql = " Delete from rptNumber where [ID]=@ID"
        sql &= vbCrLf
        sql &= " Insert into rptNumber([ID],[KeyNumber],[Object_ID],NumberID,DayMonth,[OrderID],[Pay],Note,IDSort )"
        sql &= vbCrLf
        sql &= " Select @ID,v.s_ID,v.s_Object_ID,v.s_NumberID ,v.dt_DayMonth,'',v.m_Total,left(v.s_Note,255),v.i_IDSort "
        sql &= " from LS_Outcome v Join tblconfig c On c.s_MethodHH="
        ' The join to tblconfig uses i_Item_ID when it is neither NULL nor empty and falls back to
        ' i_GroupItem_ID, so only outcomes whose item or group matches some s_MethodHH are kept.
        sql &= " case when isnull(v.i_Item_ID,'')<>'' then v.i_Item_ID else v.i_GroupItem_ID end"
        sql &= " Join Ls_Objects ls On v.s_Object_ID=ls.s_ID "
        sql &= vbCrLf
        ' datediff at day granularity makes both ends inclusive regardless of time of day:
        ' fromDate <= day of dt_DayMonth <= toDate.
        sql &= " Where datediff(day,@fromDate,v.dt_DayMonth)>=0 and datediff(day,v.dt_DayMonth,@toDate)>=0 "
        If maChiNhanh.ToString() <> "0" Then
            sql &= " AND v.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                sql &= PhanQuyenChinhanh("", "v")
            End If
        End If
        If Not Me.IsObjSelectOption Then
            ' Here only an empty string means no selection; "0" or "-1" are compared literally as
            ' identifiers.
            If Object_ID <> "" Then
                sql &= " and v.s_Object_ID=@Object_ID"
            Else
                If ObjectGroup_ID <> "" Then
                    sql &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
                Else
                    If uid.ToLower <> "admin" Then
                        sql &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                    End If
                End If
            End If
        Else
            sql &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If
        ' This SELECT ends the batch and is its only row-returning statement; it lists one row per
        ' order linked to each inserted outcome through PR_NumberOutcome_Commission.
        sql &= " Select r.[KeyNumber],o.[s_Order_ID] from rptNumber r, PR_NumberOutcome_Commission pr,V_FullOrder o where "
        sql &= " r.[KeyNumber]=pr.[s_OutcomeID] and pr.[s_NumberID]=o.[s_ID] and r.[ID]=@ID "

        Dim dt As DataTable = getTableSQL(sql, arr)
        If dt Is Nothing Then Return Nothing
        ' Each linked order is prepended to OrderID; with orders A then B for one outcome the
        ' value becomes "B; A; ", starting from the empty string set at insert.
        For Each r As DataRow In dt.Rows
            Dim arr1(2) As SqlParameter
            arr1(0) = New SqlParameter("@KeyNumber", r("KeyNumber"))
            arr1(1) = New SqlParameter("@s_Order_ID", r("s_Order_ID"))
            arr1(2) = New SqlParameter("@ID", CPUID)
            sql = "Update rptNumber set [OrderID]=@s_Order_ID+'; ' + [OrderID] where [ID]=@ID and [KeyNumber]=@KeyNumber"
            ' If any update fails the whole result is Nothing, even though earlier updates already
            ' changed rptNumber.
            If Not execSQL(sql, arr1) Then Return Nothing
        Next

        ' The inner join to ls_Objects drops rows whose object does not resolve; results are
        ' sorted by object name.
        sql = "Select ls.s_Object_ID,ls.s_Name,r.NumberID,r.DayMonth,r.[Pay],r.[OrderID],r.[Note] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Dim arr2(0) As SqlParameter
        arr2(0) = New SqlParameter("@ID", CPUID)
        Return getTableSQL(sql, arr2)
    End Function

    Public Function rptPhieuXuatPhaitraHoaHong(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim sql As String = ""
        Dim arr(6) As SqlParameter
        arr(0) = New SqlParameter("@ID", CPUID)
        arr(1) = New SqlParameter("@Object_ID", Object_ID)
        arr(2) = New SqlParameter("@fromDate", fromDate)
        arr(3) = New SqlParameter("@toDate", toDate)
        arr(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arr(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arr(6) = New SqlParameter("@uid", uid)

        sql = " Delete from rptNumber where [ID]=@ID"
        sql &= " Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[Debt],[Commission],[ReturnCommission],[Note])"
        ' ReturnCommission is the order's m_Commission minus what PR_NumberOutcome_Commission
        ' already records for it, isnull giving 0 when nothing is recorded.
        sql &= " Select @ID, v.s_ObjectID,v.dt_OrderDate,v.s_Order_ID,v.m_OrderTotal,v.m_Commission,v.m_Commission-isnull(t.TotalPay,0),left(v.s_Note,255) "
        sql &= " from V_FullOrder v "
        sql &= " Join Ls_Objects ls On v.s_ObjectID=ls.s_ID "
        sql &= " left join (Select pr.s_NumberID as OrderID,sum(pr.m_Total) as TotalPay from PR_NumberOutcome_Commission pr Group by pr.s_NumberID) as t On v.s_ID=t.OrderID"
        ' Orders need a positive commission and a day from fromDate through toDate inclusive.
        sql &= " Where isnull(m_Commission,0)>0 and Datediff(day,v.dt_OrderDate,@fromDate)<=0 and Datediff(day,v.dt_OrderDate,@toDate)>=0 "
        If maChiNhanh.ToString() <> "0" Then
            sql &= " AND v.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                sql &= PhanQuyenChinhanh("", "v")
            End If
        End If
        If Not Me.IsObjSelectOption Then
            If Object_ID <> "" Then
                sql &= " and v.s_ObjectID=@Object_ID"
            Else
                If ObjectGroup_ID <> "" Then
                    sql &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
                Else
                    If uid.ToLower <> "admin" Then
                        sql &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                    End If
                End If
            End If
        Else
            sql &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If

        ' This condition is appended after the object filters, so only orders with a positive
        ' remaining amount are inserted, e.g. commission 500 with 500 recorded is excluded.
        sql &= " and v.m_Commission-isnull(t.TotalPay,0)>0"
        ' The read-back runs in the same batch and uses the same parameter array.
        sql &= " Select ls.s_Object_ID,ls.s_Name,r.[DayMonth],r.[NumberID],r.[Debt],r.[Commission],r.[ReturnCommission],r.[Note] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Return getTableSQL(sql, arr)
    End Function
    Public Function rptPhieuxuatGiamgia(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim sql As String = ""
        Dim arr(6) As SqlParameter
        arr(0) = New SqlParameter("@ID", CPUID)
        arr(1) = New SqlParameter("@Object_ID", Object_ID)
        arr(2) = New SqlParameter("@fromDate", fromDate)
        arr(3) = New SqlParameter("@toDate", toDate)
        arr(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arr(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arr(6) = New SqlParameter("@uid", uid)

        sql = " Delete from rptNumber where [ID]=@ID"
        sql &= vbCrLf
        sql &= " Insert into rptNumber([ID], [Object_ID], [DayMonth], [NumberID], [Debt], [Pay], [PayReturn], "
        sql &= " [f_Per],  [m_Per], [Note], [Commission], [PayCommission])"
        sql &= vbCrLf
        ' Columns are reused for other values here: Debt holds m_OrderTotalDiscount, Commission
        ' holds f_VAT1 and PayCommission holds m_VAT, all defaulting to 0.
        sql &= " Select @ID, v.s_ObjectID, v.dt_OrderDate, v.s_Order_ID, isnull(v.m_OrderTotalDiscount,0), "
        ' PayReturn is m_OrderTotal minus the PR_NumberIncome total per order; an order of 1000
        ' with 600 recorded gives 400.
        sql &= " isnull(t.TotalPay,0), isnull(v.m_OrderTotal,0)-isnull(t.TotalPay,0), isnull(v.f_Per,0), isnull(v.m_Per,0), "
        sql &= " left(v.s_Note,255), isnull(v.f_VAT1,0) , isnull(v.m_VAT,0)"
        sql &= " from V_Orders v "
        sql &= " Join Ls_Objects ls On v.s_ObjectID=ls.s_ID "
        sql &= " left join (Select pr.s_NumberID as OrderID, sum(pr.m_Total) as TotalPay "
        sql &= " from PR_NumberIncome pr Group by pr.s_NumberID) as t On v.s_ID=t.OrderID"
        ' Only orders with a positive m_Per, dated within the inclusive day range, are kept.
        sql &= " Where isnull(m_Per,0)>0 and Datediff(day,v.dt_OrderDate,@fromDate)<=0 and "
        sql &= " Datediff(day,v.dt_OrderDate,@toDate)>=0 "
        If maChiNhanh.ToString() <> "0" Then
            sql &= " AND v.MaChiNhanh=@MaChiNhanh "
        Else
            If IsMultichinhanh Then
                sql &= PhanQuyenChinhanh("", "v")
            End If
        End If
        If Not Me.IsObjSelectOption Then
            If Object_ID <> "" Then
                sql &= " and v.s_ObjectID=@Object_ID"
            Else
                If ObjectGroup_ID <> "" Then
                    sql &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
                Else
                    If uid.ToLower <> "admin" Then
                        sql &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                    End If
                End If
            End If
        Else
            sql &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If

        sql &= " Select ls.s_Object_ID, ls.s_Name, r.[DayMonth], r.[NumberID], r.[Debt], r.[Pay], r.[PayReturn],  "
        sql &= " r.[f_Per], r.[m_Per], r.[Note], r.Commission, r.PayCommission "
        sql &= " from rptNumber r, ls_Objects ls "
        sql &= " where r.[Object_ID]=ls.s_ID and r.[ID]=@ID "
        ' Rows are ordered by object name, then by order date within each object.
        sql &= " Order by ls.s_Name asc,r.DayMonth asc"
        Return getTableSQL(sql, arr)
    End Function
    Public Function rptTonghopGiamgia(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
        Dim sql As String = ""
        Dim arr(5) As SqlParameter
        arr(0) = New SqlParameter("@ID", CPUID)
        arr(1) = New SqlParameter("@Object_ID", Object_ID)
        arr(2) = New SqlParameter("@fromDate", fromDate)
        arr(3) = New SqlParameter("@toDate", toDate)
        arr(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arr(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        sql = " Delete from rptNumber where [ID]=@ID"
        sql &= " Insert into rptNumber([ID],[Object_ID],[Debt],[Pay],[PayReturn],[m_Per])"
        ' One row per object: order totals, recorded PR_NumberIncome amounts, their difference and
        ' m_Per are all summed across the object's orders.
        sql &= " Select @ID, v.s_ObjectID,sum(v.m_OrderTotal),sum(isnull(t.TotalPay,0)),sum(v.m_OrderTotal-isnull(t.TotalPay,0)),sum(v.m_Per) "
        sql &= " from V_FullOrder v "
        sql &= " Join Ls_Objects ls On v.s_ObjectID=ls.s_ID "
        sql &= " left join (Select pr.s_NumberID as OrderID,sum(pr.m_Total) as TotalPay from PR_NumberIncome pr Group by pr.s_NumberID) as t On v.s_ID=t.OrderID"
        sql &= " Where  Datediff(day,v.dt_OrderDate,@fromDate)<=0 and Datediff(day,v.dt_OrderDate,@toDate)>=0 "
        ' Orders with m_Per equal to 0 are excluded; NULL m_Per also fails the <> test.
        sql &= " and v.m_Per<>0"
        If maChiNhanh.ToString() <> "0" Then
            sql &= " AND v.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                sql &= PhanQuyenChinhanh("", "v")
            End If
        End If
        If Not Me.IsObjSelectOption Then
            If Object_ID <> "" Then
                sql &= " and v.s_ObjectID=@Object_ID"
            Else
                If ObjectGroup_ID <> "" Then
                    ' This method has no uid parameter, so with neither Object_ID nor
                    ' ObjectGroup_ID no object condition is added.
                    sql &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
                End If
            End If
        Else
            sql &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If

        ' The Group by must come after every appended WHERE condition, so new filters have to be
        ' added before this line.
        sql &= " Group by v.s_ObjectID"
        ' Note is selected but never filled by this insert, so it comes back as whatever default
        ' rptNumber gives that column.
        sql &= " Select ls.s_Object_ID,ls.s_Name,r.[Debt],r.[Pay],r.[PayReturn],r.[m_Per],r.[Note] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID  Order by ls.s_Name asc"
        Return getTableSQL(sql, arr)
    End Function

End Class
