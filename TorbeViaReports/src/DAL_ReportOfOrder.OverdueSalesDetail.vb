Imports TorbeVia.DAL

Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL

#Region " Báo cáo công nợ quá hạn thanh toán "
    ''' <summary>
    ''' Builds data for sales and overdue-receivable reports by composing T-SQL and running it
    ''' through the inherited execSQL, getTableSQL and getDatasetSQL helpers. The staging reports
    ''' first delete the rows for the CPUID key from a scratch table (rptNumber or rptProductOrder),
    ''' insert fresh rows from the order views, and then select those rows back joined to lookup
    ''' tables, so callers using different keys do not see each other's rows. Filters are appended
    ''' in order of precedence: a single customer or product beats its group. When IsObjSelectOption
    ''' or IsProSelectOption is on, an IN list of selected items is used in place of both. Non-admin
    ''' uids are limited by permission lists appended after IN. In this method, rows are staged in
    ''' rptNumber in one batch and the result is read back sorted by customer name.
    ''' </summary>
    Public Function rptDebtIncomeOver(ByVal CPUID As String, ByVal s_ObjectGroup As String, ByVal Object_ID As String, ByVal toDate As Date, ByVal nDay As Integer, ByVal iComp As Integer, ByVal uid As String) As DataTable
        Dim strSQL As String = ""
        Dim prams(6) As SqlClient.SqlParameter
        prams(0) = New SqlClient.SqlParameter("@ID", CPUID)
        prams(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        prams(2) = New SqlClient.SqlParameter("@toDate", toDate)
        prams(3) = New SqlClient.SqlParameter("@nDay", nDay)
        prams(4) = New SqlClient.SqlParameter("@s_ObjectGroup", s_ObjectGroup)
        prams(5) = New SqlClient.SqlParameter("@MaChiNhanh", 0)
        prams(6) = New SqlClient.SqlParameter("@uid", uid)
        ' The delete and the insert run as one batch, so running the report again for the same
        ' CPUID replaces the earlier rows instead of adding to them.
        strSQL = " Delete from rptNumber where [ID]=@ID"
        strSQL &= vbCrLf
        strSQL &= " Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[Note],[Pay],[PayReturn],[nDayOver],[nDay]) "
        strSQL &= vbCrLf
        ' nDayOver is the number of days from the order date to toDate, minus the payment-term
        ' days, and a NULL term day count counts as 0. Example: an order 30 days before toDate
        ' with a 20-day term gives nDayOver 10.
        strSQL &= " Select @ID,ls.s_ID,v.dt_OrderDate,v.s_Order_ID,left(v.s_Note,255),v.m_OrderTotal,ct.[TotalNew],Datediff(day,v.dt_OrderDate,@toDate)-isnull(t.i_DayNum,0),isnull(t.i_DayNum,0)"
        strSQL &= vbCrLf
        strSQL &= " FROM ls_Objects ls,LS_PaymentTerm t,v_fullorder v ,V_NumberIncomeNew ct "
        strSQL &= vbCrLf
        strSQL &= " WHERE v.i_TermID=t.s_ID and ls.s_ID=v.s_ObjectID and v.s_ID=ct.NumberID"
        ' Only orders with a non-zero TotalNew that have already reached their term are kept, so
        ' every staged nDayOver is zero or more.
        strSQL &= " AND ct.[TotalNew]<>0 and Datediff(day,v.dt_OrderDate,@toDate)>=isnull(t.i_DayNum,0)"

        ' iComp compares the elapsed days with term plus nDay: 0 means greater, 1 means equal and
        ' 2 means less. Value 3, or any other value, adds no condition. Example: with a 20-day
        ' term, nDay 5 and 30 elapsed days, 30 > 25 passes case 0. Case 2, combined with the term
        ' check above, keeps elapsed days in the range from term up to but not including
        ' term+nDay.
        Select Case iComp
            Case 0 ''trên
                strSQL &= " AND Datediff(day,v.dt_OrderDate,@toDate)>isnull(t.i_DayNum,0) + @nDay"
            Case 1 ''bằng
                strSQL &= " AND Datediff(day,v.dt_OrderDate,@toDate)=isnull(t.i_DayNum,0) + @nDay"
            Case 2 ''dưới 
                strSQL &= " AND Datediff(day,v.dt_OrderDate,@toDate)<isnull(t.i_DayNum,0)+ @nDay"
            Case 3
        End Select
        ' A specific customer takes precedence over a customer group. With neither one, only
        ' non-admin users are restricted, to the groups in their permission list.
        If IsObjSelectOption = False Then
            If Object_ID <> "" Then
                strSQL &= " and ls.s_ID=@Object_ID"
            ElseIf s_ObjectGroup <> "" Then
                strSQL &= " and ls.s_ObjectGroup_ID=@s_ObjectGroup"
            Else
                If Not uid.ToLower = "admin" Then
                    ' The returned string is concatenated straight into the SQL after IN, so it
                    ' must already be a parenthesised list.
                    strSQL &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                End If
            End If
        Else
            strSQL &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If
        ' If staging fails, the method returns Nothing rather than an empty table, so callers must
        ' check for Nothing.
        If Not execSQL(strSQL, prams) Then
            Return Nothing
        End If
        ' Only this CPUID's staged rows are read back. The inner join to ls_Objects drops any
        ' staged row whose customer has no match there.
        strSQL = " Select ls.s_Object_ID,ls.s_Name,r.[nDay], r.[DayMonth],r.[NumberID],r.[Note],r.[Pay],r.[PayReturn],r.[nDayOver] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Return getTableSQL(strSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", CPUID)})
    End Function
#End Region
#Region " Báo cáo chi tiết bán hàng_Elmedor "
    ''' <summary>
    ''' Stages order lines for the CPUID in rptProductOrder with the quantities and prices as
    ''' stored, then returns them with customer, product-group and employee names in one batch. Only
    ''' the final SELECT produces a result set.
    ''' </summary>
    Public Function rptDetailProductOrder123(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal maChiNhanh As Integer) As DataTable
        Dim strSQL As String = ""
        Dim prams(9) As SqlClient.SqlParameter
        prams(0) = New SqlClient.SqlParameter("@ID", CPUID)
        prams(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        prams(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        prams(3) = New SqlClient.SqlParameter("@toDate", toDate)
        prams(4) = New SqlClient.SqlParameter("@Group_ID", Group_ID)
        prams(5) = New SqlClient.SqlParameter("@Product_ID", Product_ID)
        prams(6) = New SqlClient.SqlParameter("@Exchange", Exchange)
        prams(7) = New SqlClient.SqlParameter("@sUnit", sUnit)
        prams(8) = New SqlClient.SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        prams(9) = New SqlClient.SqlParameter("@MaChiNhanh", maChiNhanh)


        ' Deleting this key's rows first means the readback below never mixes results from an
        ' earlier run with the same CPUID.
        strSQL = " Delete from rptProductOrder where [ID]=@ID"
        strSQL &= vbCrLf
        strSQL &= " Insert into rptProductOrder(Productkey,[Object_ID],[ID], Group_ID, Product_ID, Product_Name, "
        strSQL &= " Unit, Exchange, Price, Qty, s_Order_ID, dt_OrderDate, f_Discount, m_Discount, Total,f_VAT, s_EmployeeID,s_Note)"
        strSQL &= vbCrLf
        ' f_VAT is always staged as 0, and s_Note is copied from the order header, not from the
        ' line.
        strSQL &= " Select dt.s_Product_ID,o.s_ObjectID,@ID, dt.GroupKey, dt.Product_IDchar, dt.Product_Name, "
        strSQL &= " dt.s_Unit, dt.f_Convert, dt.m_Price, "
        strSQL &= " dt.f_Quantity, o.s_Order_ID, o.dt_OrderDate, dt.f_Discount,"
        strSQL &= " dt.m_Discount,dt.m_Total,0, o.s_EmployeeID,o.s_Note "
        strSQL &= " FROM v_orderDetail dt, v_fullorder o,Ls_Objects ls "
        strSQL &= " WHERE dt.s_OrderID=o.s_ID and o.s_ObjectID=ls.s_ID "


        ' Comparing DATEDIFF by day includes every order whose calendar date lies between fromDate
        ' and toDate inclusive, whatever its time of day. Example: an order at 23:59 on toDate has
        ' a difference of 0 and is kept.
        strSQL &= " and Datediff(day,o.dt_OrderDate,@fromDate)<=0 and Datediff(day,o.dt_OrderDate,@toDate)>=0"
        ' A non-zero maChiNhanh limits rows to that one branch. Zero means no fixed branch, and
        ' multi-branch setups then append the clause from PhanQuyenChinhanh, which is built for
        ' the alias o.
        If maChiNhanh <> 0 Then
            strSQL &= " AND o.MaChiNhanh=@MaChiNhanh "
        Else
            If IsMultichinhanh Then
                strSQL &= PhanQuyenChinhanh("", "o")
            End If
        End If

        If IsObjSelectOption = False Then
            If Object_ID <> "" Then
                strSQL &= " and o.s_ObjectID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" Then
                strSQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            End If
        Else
            strSQL &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If

        If IsProSelectOption = False Then
            If Product_ID <> "" Then
                strSQL &= " and dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" Then
                strSQL &= " and dt.GroupKey=@Group_ID"
            End If
        Else
            ' The product selection is read from tmpProductSelected under the same ID used as the
            ' staging key.
            strSQL &= " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If

        ' This ORDER BY only affects the order of insertion. The order of the rows returned comes
        ' from the final SELECT.
        strSQL &= " order by o.i_IDSort asc,dt.i_Ordinal asc"
        strSQL &= vbCrLf
        strSQL &= " SELECT ls.s_Object_ID,ls.s_Name as s_Object_Name,r.[ID],g.s_ProductGroup_ID as Group_ID,g.s_Name as Group_Name, r.Product_ID, r.Product_Name,r.Unit, "
        strSQL &= " r.Exchange, r.Price, r.Qty, r.s_Order_ID, r.dt_OrderDate, "
        strSQL &= " r.f_Discount, r.m_Discount, r.Total,e.s_Employee_ID,e.s_Name,r.s_Note "
        strSQL &= vbCrLf
        ' LEFT JOINs keep staged rows even when the customer, group or employee lookup finds no
        ' match, and leave the name columns NULL.
        strSQL &= " FROM rptProductOrder r LEFT JOIN ls_Objects ls ON r.[Object_ID]=ls.s_ID"
        strSQL &= " LEFT JOIN ls_ProductGroups g ON r.Group_ID=g.s_ID "
        strSQL &= " LEFT JOIN LS_Employees e ON r.s_EmployeeID=e.s_ID"
        strSQL &= " WHERE r.[ID]=@ID "
        strSQL &= vbCrLf
        strSQL &= " ORDER BY ls.s_Name ASC,r.Product_Name ASC"

        Return getTableSQL(strSQL, prams)
    End Function
#End Region

#Region "Chi tiet ban hang Elmedor"
    ''' <summary>
    ''' Turns the products selected for CPUID into a SQL list literal, doubling any single quotes.
    ''' Example: IDs A1 and O'K give (N'A1',N'O''K'). When nothing is selected or the query returns
    ''' Nothing, it returns ('-1'), which keeps the IN clause valid and matches only a product whose
    ''' ID is '-1'.
    ''' </summary>
    Private Function DanhSachChonHang(ByVal CPUID As String) As String
        Dim s As String = ""
        Dim tblProducts As DataTable
        tblProducts = getTableSQL("Select Product_ID from tmpProductSelected where [ID]=@CPUID", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@CPUID", CPUID)})
        If Not tblProducts Is Nothing Then
            For Each row As DataRow In tblProducts.Rows
                If s = "" Then
                    s = "N'" & row("Product_ID").ToString.Replace("'", "''") & "'"
                Else
                    s &= ",N'" & row("Product_ID").ToString.Replace("'", "''") & "'"
                End If
            Next
        End If
        If s = "" Then s = "('-1')" Else s = "(" & s & ")"
        Return s
    End Function
    ''' <summary>
    ''' Returns a DataSet holding one customer's orders and order lines in the date range, with a
    ''' running debt added to each order. noconlai is set to the customer's balance up to the end of
    ''' toDate.
    ''' </summary>
    Public Function rptChitietbanhang_Elmedor(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByRef noconlai As Double) As DataSet
        Try
            Dim strSQL As String = ""
            Dim dsOrders As DataSet
            Dim tblObj As DataTable
            strSQL = ""
            ' Two SELECTs run in one batch and fill Tables(0) with orders and Tables(1) with order
            ' lines. The code below depends on this order.
            strSQL = "Select * from V_Orders where s_ObjectID=@Object_ID AND " & getQueryDate(fromDate, toDate, "dt_OrderDate")
            strSQL &= " Order by dt_OrderDate"
            strSQL &= " Select dt.* from V_FullOrder ls"
            strSQL &= " JOIN V_OrderDetail dt ON dt.s_OrderID=ls.s_ID"
            strSQL &= " where ls.s_ObjectID=@Object_ID AND " & getQueryDate(fromDate, toDate, "dt_OrderDate")
            strSQL &= " Order by ls.dt_OrderDate,dt.i_Ordinal"
            dsOrders = getDatasetSQL(strSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Object_ID", Object_ID)})
            If Not dsOrders Is Nothing Then
                dsOrders.Tables(0).TableName = "V_Orders"
                dsOrders.Tables(1).TableName = "V_OrderDetail"
                ' Adding the relation also adds constraints: it throws if an order s_ID is
                ' duplicated or if a line's s_OrderID has no parent order. The Catch below then
                ' turns that into a Nothing result.
                dsOrders.Relations.Add("Ref", dsOrders.Tables(0).Columns("s_ID"), dsOrders.Tables(1).Columns("s_OrderID"))
                Dim d As Date
                For Each row As DataRow In dsOrders.Tables(0).Rows
                    d = row("dt_OrderDate")
                    ' Each order's earlier debt is the sum of [331]-Pay331 for debt rows dated
                    ' strictly before the order date. This runs one query per order row.
                    strSQL = "Select t=sum([331]-Pay331) from V_DebtSale2 where Object_ID=@Object_ID AND DayMonth<@d"
                    tblObj = getTableSQL(strSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Object_ID", row("s_ObjectID").ToString), New SqlClient.SqlParameter("@d", d)})
                    If Not tblObj Is Nothing Then
                        ' SUM yields NULL when there are no earlier rows, and IsNull is given 0 as
                        ' the fallback value. If the query returns Nothing, Nocu keeps the value
                        ' it came with from V_Orders.
                        row("Nocu") = IsNull(tblObj.Rows(0)("t"), 0)
                    End If
                    ' Example: Nocu 1,000, m_OrderTotal 500 and TotalPay 200 give Noconlai 1,300.
                    row("Noconlai") = row("Nocu") + row("m_OrderTotal") - row("TotalPay")
                Next
            End If
            ' Passing toDate plus one day with a strict < counts every debt row on toDate, at any
            ' time of day.
            strSQL = "Select t=sum([331]-Pay331) from V_DebtSale2 where Object_ID=@Object_ID AND DayMonth<@d"
            tblObj = getTableSQL(strSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Object_ID", Object_ID), New SqlClient.SqlParameter("@d", toDate.AddDays(1))})
            If Not tblObj Is Nothing Then
                noconlai = IsNull(tblObj.Rows(0)("t"), 0)
            End If
            rptChitietbanhang_Elmedor = dsOrders
        Catch ex As Exception
            WriteLog(ex.Message)
            Return Nothing
        End Try
    End Function
#End Region

#Region "Báo cáo chi tiết bán hàng"
    'Function : Lấy về báo cáo chi tiết bán hàng
    'Purpose  : Lấy dữ liệu cho việc báo cáo chi tiết bán hàng
    '---------------------------------------------------------------------------------------------------------------
    'Inputs   : 1. ObjectID: Mã kh
    '           2. GroupID:  Mã nhóm hàng
    '           3. FromDate: Ngày bắt đầu thống kê
    '           4. ToDate:  Ngày kết thúc thống kê
    '---------------------------------------------------------------------------------------------------------------
    Public Function rptDetailProductOrder22(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, Optional ByVal Nhanvien As String = "", Optional ByVal Branch_ID As String = "") As DataTable
        ' Format gives a yyyy-MM-dd string that is converted back to a Date, which drops the time
        ' part. toDate is first moved forward a day, so a toDate of the 15th at 17:00 becomes
        ' midnight at the start of the 16th and the range covers all of the 15th.
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate.AddDays(1), "yyyy-MM-dd")
        ' Thêm 1 ngày vào ngày đến để tránh sai sót
        Dim strSQL As String = ""
        ' If(x, "") replaces Nothing with an empty string so each parameter carries a value. All
        ' five parameters are sent even when the filter text does not use them.
        Dim prams() As SqlClient.SqlParameter = {New SqlClient.SqlParameter("@Nhanvien", If(Nhanvien, "")), New SqlClient.SqlParameter("@Object_ID", If(Object_ID, "")), New SqlClient.SqlParameter("@ObjectGroup_ID", If(ObjectGroup_ID, "")), New SqlClient.SqlParameter("@Product_ID", If(Product_ID, "")), New SqlClient.SqlParameter("@Group_ID", If(Group_ID, ""))}
        strSQL = "Select * from V_rptDetailOrder"
        strSQL &= " WHERE " & getQueryDate(fromDate, toDate, "dtDate")

        ' An empty string, "0" and "-1" all mean that no employee was chosen.
        Dim ChuaChonNhanVien As Boolean = Nhanvien = "" OrElse Nhanvien = "0" OrElse Nhanvien = "-1"
        If Not ChuaChonNhanVien Then
            strSQL &= " AND Emp_ID=@Nhanvien"
        Else
            If Not uid.Trim.ToLower = "admin" Then
                ' When no employee was chosen, a non-admin user sees only the employees in their
                ' permission list.
                strSQL &= " AND Emp_ID IN " & DanhsachPhanquyenNhanvien(uid)
            End If
        End If

        If IsObjSelectOption = False Then
            If Object_ID <> "" Then
                strSQL &= " and Object_ID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" Then
                strSQL &= " and ObjGroup_ID=@ObjectGroup_ID"
            Else
                If Not uid.ToLower = "admin" Then
                    strSQL &= " and ObjGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                End If
            End If
        Else
            strSQL &= " AND Object_ID in " & DanhSachChonKhachHang(CPUID)
        End If

        If IsProSelectOption = False Then
            If Product_ID <> "" Then
                strSQL &= " and Product_ID=@Product_ID"
            ElseIf Group_ID <> "" Then
                strSQL &= " and GroupPro_ID=@Group_ID"
            Else
                If Branch_ID <> "" Then
                    ' Branch_ID narrows the result to that list's product groups only when neither
                    ' a product nor a group was given.
                    strSQL &= " and GroupPro_ID IN " & DanhsachNhomhang(Branch_ID)
                End If
            End If
        Else
            ' Selection mode uses the literal list from DanhSachChonHang in place of the product
            ' and group filters.
            strSQL &= " AND Product_ID in " & DanhSachChonHang(CPUID)
        End If


        ' The relative path resolves against the process's working directory. Whatever text the
        ' file holds is appended verbatim as the ORDER BY clause. A missing or empty file leaves
        ' the rows unordered.
        If System.IO.File.Exists("txt2031.txt") Then
            Dim s As String = System.IO.File.ReadAllText("txt2031.txt")
            If s <> "" Then
                strSQL &= " order by " & s
            End If
        End If

        Return getTableSQL(strSQL, prams)
    End Function
    ''' <summary>
    ''' Stages order lines in rptProductOrder like rptDetailProductOrder123, but converts each price
    ''' and quantity to a display unit and adds employee, branch and permission filters. The staged
    ''' rows are then read back with their lookup names.
    ''' </summary>
    Public Function rptDetailProductOrder2(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal s_Employee_ID As String, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate.AddDays(1), "yyyy-MM-dd")
        ' Thêm 1 ngày vào ngày đến để tránh sai sót

        '---------------------------------------------------------------
        '- Ngày thay đổi: 06/10/2009
        '- Lý do thay đối: Cập nhật chức năng chọn khách hàng thuộc phạm vi cá nhân
        '**************************************

        Dim strSQL As String = ""
        Dim prams(12) As SqlClient.SqlParameter
        prams(0) = New SqlClient.SqlParameter("@ID", CPUID)
        prams(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        prams(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        prams(3) = New SqlClient.SqlParameter("@toDate", toDate)
        prams(4) = New SqlClient.SqlParameter("@Group_ID", Group_ID)
        prams(5) = New SqlClient.SqlParameter("@Product_ID", Product_ID)
        prams(6) = New SqlClient.SqlParameter("@Exchange", Exchange)
        prams(7) = New SqlClient.SqlParameter("@sUnit", sUnit)
        prams(8) = New SqlClient.SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        prams(9) = New SqlClient.SqlParameter("@MaChiNhanh", maChiNhanh)
        prams(10) = New SqlClient.SqlParameter("@s_Employee_ID", s_Employee_ID)
        prams(11) = New SqlClient.SqlParameter("@uid", uid)
        ' getTableNameUnit picks the table, chosen by Unit, that is joined as v. Its name is
        ' wrapped in brackets inside the SQL.
        Dim tbUnit As String = getTableNameUnit(Unit)

        strSQL = " Delete from rptProductOrder where [ID]=@ID"
        strSQL &= vbCrLf
        strSQL &= " Insert into rptProductOrder(Productkey,[Object_ID],[ID], Group_ID, Product_ID, Product_Name, "
        strSQL &= " Unit, Exchange, Price, Qty, s_Order_ID, dt_OrderDate, f_Discount, m_Discount, Total,f_VAT, s_EmployeeID,s_Note)"
        strSQL &= vbCrLf
        ' With isUnitDefault, each product's own Unit and Exchange from v are used. Otherwise
        ' every line uses the caller's sUnit and Exchange. The price is scaled by
        ' Exchange/f_Convert and the quantity by f_Convert/Exchange, so Price*Qty stays the same.
        ' Example: 10 at 120 with f_Convert 12 and Exchange 1 becomes 120 at 10.
        If isUnitDefault = True Then
            strSQL &= " Select v.Product_key,o.s_ObjectID,@ID, v.Group_ID, v.Product_ID, v.Product_Name, "
            strSQL &= " v.Unit, v.Exchange, v.Exchange*dt.m_Price/dt.f_Convert as Price, "
            strSQL &= " dt.f_Quantity*dt.f_Convert/v.Exchange as Qty, o.s_Order_ID, o.dt_OrderDate, dt.f_Discount,"
            strSQL &= " dt.m_Discount, "
            ' Total is (price minus unit discount) × quantity × (1 − line %/100) × (1 − order
            ' %/100). Example: price 100, m_Discount 10, quantity 2, f_Discount 10 and f_Per 5
            ' give 90 × 2 × 0.9 × 0.95 = 153.9.
            strSQL &= " ((dt.m_Price-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-o.f_Per/100)) as Total,"
        Else
            strSQL &= " Select v.Product_key,o.s_ObjectID,@ID, v.Group_ID, v.Product_ID, v.Product_Name, "
            strSQL &= " @sUnit, @Exchange, @Exchange*dt.m_Price/dt.f_Convert as Price, "
            strSQL &= " dt.f_Quantity*dt.f_Convert/@Exchange as Qty, o.s_Order_ID, o.dt_OrderDate, dt.f_Discount,"
            strSQL &= " dt.m_Discount, "
            strSQL &= " ((dt.m_Price-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-o.f_Per/100) ) as Total,"
        End If
        strSQL &= " 0, o.s_EmployeeID,o.s_Note"
        ' The comma joins are inner joins, so order lines whose product has no row in the unit
        ' table are left out.
        strSQL &= " FROM v_fullorderDetails dt, v_fullorder o, [" & tbUnit & "] v,Ls_Objects ls "
        strSQL &= " WHERE dt.s_OrderID=o.s_ID and v.Product_key=dt.s_Product_ID and o.s_ObjectID=ls.s_ID "


        ' This half-open range with the shifted toDate keeps every order from the start of
        ' fromDate to the end of the original toDate.
        strSQL &= " and o.dt_OrderDate>=@fromDate and o.dt_OrderDate<@toDate"

        Dim ChuaChonNhanVien As Boolean = s_Employee_ID = "" OrElse s_Employee_ID = "0" OrElse s_Employee_ID = "-1"
        If Not ChuaChonNhanVien Then
            strSQL &= " AND o.s_EmployeeID=@s_Employee_ID"
        Else
            If Not uid.Trim.ToLower = "admin" Then
                strSQL &= " AND o.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(uid)
            End If
        End If

        If maChiNhanh <> 0 Then
            strSQL &= " AND o.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                strSQL &= PhanQuyenChinhanh("", "o")
            End If
        End If



        If IsObjSelectOption = False Then
            If Object_ID <> "" Then
                strSQL &= " and o.s_ObjectID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" Then
                strSQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            Else
                If Not uid.ToLower = "admin" Then
                    strSQL &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                End If
            End If
        Else
            strSQL &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If

        If IsProSelectOption = False Then
            If Product_ID <> "" Then
                strSQL &= " and dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" Then
                strSQL &= " and v.Group_ID=@Group_ID"
            Else
                If Branch_ID <> "" Then
                    strSQL &= " and v.Group_ID IN " & DanhsachNhomhang(Branch_ID)
                End If
            End If
        Else
            strSQL &= " AND dt.s_Product_ID in " & DanhSachChonHang(CPUID)
        End If

        strSQL &= " order by o.i_IDSort asc,dt.i_Ordinal asc"
        strSQL &= vbCrLf
        strSQL &= " SELECT ls.s_Object_ID,ls.s_Name as s_Object_Name,r.[ID],g.s_ProductGroup_ID as Group_ID,g.s_Name as Group_Name, r.Product_ID, r.Product_Name,r.Unit, "
        strSQL &= " r.Exchange, r.Price, r.Qty, r.s_Order_ID, r.dt_OrderDate, "
        strSQL &= " r.f_Discount, r.m_Discount, r.Total,e.s_Employee_ID,e.s_Name,r.s_Note "
        strSQL &= vbCrLf
        strSQL &= " FROM rptProductOrder r LEFT JOIN ls_Objects ls ON r.[Object_ID]=ls.s_ID"
        strSQL &= " LEFT JOIN ls_ProductGroups g ON r.Group_ID=g.s_ID "
        strSQL &= " LEFT JOIN LS_Employees e ON r.s_EmployeeID=e.s_ID"
        strSQL &= " WHERE r.[ID]=@ID "
        ' The rows returned are sorted by customer name and then product name, whatever order they
        ' were inserted in.
        strSQL &= " ORDER BY ls.s_Name ASC,r.Product_Name ASC"

        Return getTableSQL(strSQL, prams)
    End Function
#End Region

End Class
