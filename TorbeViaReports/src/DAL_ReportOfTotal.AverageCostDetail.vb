' Builds a per-user sales-by-product report in rptTotalOrderProduct, with every row keyed by the
' CPUID passed in as ID, and values costs with Ls_Products.GiavonBQGQ. The public function first
' requires TinhGiavonhangban to succeed. It then deletes the caller's old rows and inserts grouped
' sale lines from V_fullOrder, plus optional lines from Ls_Order_Other and from Ls_ImportReturns.
' One final update over that ID derives Total and TotalImport. The three private helpers read and
' write the same table, scoped by ID: one copies an order-level m_Per onto a single report row,
' and two either merge quantities into an existing object/product row or insert a new one.
Imports System.Data.SqlClient
Imports TorbeVia.DAL

Partial Public Class DAL_ReportOfTotal
    Inherits DALSQL

    'Báo cáo tổng hợp chi tiết hàng bán
    '+ CPUID: ID tự tăng, phân biệt biết báo cáo do người khác nhau thực hiện
    '+ ObjectGroup_ID: Nhóm khách hàng
    '+ Object_ID: Đối tượng khách hàng
    '+ fromDate, toDate: Ngày bắt đầu và kết thúc liệt kê báo cáo
    '+ Group_ID: Mã nhóm hàng
    '+ Product_ID: Mã hàng hóa
    '+ isUnitDefault:  Có hiển thị theo đơn vị tính mặc định
    '+ Unit: Đơn vị tính theo giá trị vào (0-cơ bản, 1-chuyển đổi 1, 2-chuyển đổi 2,...)
    '+ sUnit, Exchange: Theo unit giá trị bằng 1 đơn vị cơ bản, tỉ giá của đơn vị tính đang chọn
    '+ isOther: Có lấy giá trị đơn hàng khác
    '+ isReturn: Có lấy giá trị từ Ls_ImportReturns
    '+ maChiNhanh: Có lấy mặt hàng thuộc chi nhánh
    Public Function rptDetailProductOrder_TinhBinhQuanGiavon(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal isOther As Boolean, ByVal isReturn As Boolean, ByVal IsFiFo As Boolean, ByVal maChiNhanh As String, ByVal Emp_ID As String, Optional ByVal IsGroupEmp As Boolean = False) As Boolean
        ' TinhGiavonhangban runs with the group and date range before anything is touched; if it
        ' returns False the method stops before the delete, so an earlier report under this CPUID
        ' stays in place.
        Dim tinhGVBQ As Boolean = TinhGiavonhangban(CPUID, Group_ID, fromDate, toDate)
        If (tinhGVBQ = False) Then Return False

        Dim sSQL As String = ""
        ' Every insert below appends, so clearing this CPUID's rows first is what makes a rerun
        ' give the same result instead of doubling quantities and totals; rows under other IDs are
        ' untouched.
        sSQL = "Delete from rptTotalOrderProduct where ID=@ID"
        If (Not execSQL(sSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)})) Then Return False

        ' The unit table name is spliced in brackets into each FROM clause rather than passed as a
        ' parameter; its Exchange column converts base quantity into the selected unit and its
        ' Group_ID serves the group filter.
        Dim strTableUnit As String = getTableNameUnit(Unit)
        ' fieldObj is concatenated into both the SELECT list and the GROUP BY, so the Object_ID
        ' column holds the customer normally and the employee when IsGroupEmp is True, and the
        ' grouping always follows the same choice.
        Dim fieldObj As String = "v.s_ObjectID"
        If IsGroupEmp = True Then
            fieldObj = "v.s_EmployeeID"
        End If

        Dim arrSQL(10) As SqlParameter

        ' The same eleven parameters are bound for every insert, whichever optional filters end up
        ' in the text; only the @-names that the appended conditions mention are read by SQL
        ' Server.
        arrSQL(0) = New SqlParameter("@ID", CPUID)
        arrSQL(1) = New SqlParameter("@fromDate", fromDate)
        arrSQL(2) = New SqlParameter("@toDate", toDate)
        arrSQL(3) = New SqlParameter("@sUnit", sUnit)
        arrSQL(4) = New SqlParameter("@Exchange", Exchange)
        arrSQL(5) = New SqlParameter("@Object_ID", Object_ID)
        arrSQL(6) = New SqlParameter("@Group_ID", Group_ID)
        arrSQL(7) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arrSQL(8) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arrSQL(9) = New SqlParameter("@Product_ID", Product_ID)
        arrSQL(10) = New SqlParameter("@Emp_ID", Emp_ID)

        ' One row per order, customer (or employee), product and unit. Qty converts to the
        ' selected unit through base units: 3 boxes with f_Convert 12 and u.Exchange 6 give 3*12/6
        ' = 6.
        sSQL = "Insert into rptTotalOrderProduct(ID,s_ID, Object_ID, Product_ID, Unit"
        sSQL &= " , QtyReturn"
        sSQL &= " , Qty"
        sSQL &= " , TotalOrder"
        sSQL &= " , m_Discount"
        sSQL &= " , m_Return"
        sSQL &= " , Total"
        sSQL &= " , TotalImport"
        sSQL &= " , m_Balance"
        sSQL &= " , f_Per"
        sSQL &= " , m_Per"
        sSQL &= ")"
        sSQL &= " Select @ID,v.s_ID, " & fieldObj & ", dt.s_Product_ID, u.Unit"
        sSQL &= " , QtyReturn=0"
        sSQL &= " , Qty=sum(dt.f_Quantity*dt.f_Convert/u.Exchange)"
        sSQL &= " , TotalOrder = sum(dt.f_Quantity*dt.m_Price)"
        ' The discount is list value minus net value, where net price is (m_Price - m_Discount)
        ' reduced by line percent f_Discount and order percent v.f_Per. With price 100, m_Discount
        ' 10, 10%, 5% and quantity 2, net is 90*0.9*0.95 = 76.95 and the discount is 2*(100-76.95)
        ' = 46.1.
        sSQL &= " , m_Discount=sum(dt.f_Quantity*(dt.m_Price - (dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-v.f_Per/100)) )"
        sSQL &= " , m_Return=0"
        sSQL &= " , Total=0"
        ' TotalImport is base quantity times the average cost, with isnull giving 0 when the cost
        ' is missing; the final update overwrites it anyway. m_Balance scales that cost to the
        ' selected unit and can stay unaggregated because both factors are in the GROUP BY.
        sSQL &= " , TotalImport=isnull(sum(dt.f_Convert*dt.f_Quantity*p.GiavonBQGQ),0)"
        sSQL &= " , m_Balance=p.GiavonBQGQ*u.ExChange"
        sSQL &= " , f_Per=0"
        sSQL &= " , m_Per=0"
        sSQL &= " from V_fullOrder v "
        ' This inner join drops orders whose customer has no Ls_Objects row; the other-orders and
        ' returns queries use a left join instead.
        sSQL &= " Join Ls_Objects obj On v.s_ObjectID=obj.s_ID "
        sSQL &= " Join v_fullorderdetails dt On v.s_ID=dt.s_OrderID"
        sSQL &= " Join [" & strTableUnit & "] u On dt.s_Product_ID=u.Product_Key"
        sSQL &= " Join Ls_Products p On dt.s_Product_ID=p.s_ID"
        ' The dates are inlined as yyyy-MM-dd literals with a half-open range ending at the
        ' midnight after toDate, so orders at any time on toDate count and the next day's do not.
        sSQL &= " where v.dt_OrderDate>='" & Format(fromDate, "yyyy-MM-dd") & "' AND v.dt_OrderDate<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"
        ' Product takes precedence over group, and below Object_ID takes precedence over
        ' ObjectGroup_ID; an empty string means that filter is skipped.
        If Product_ID <> "" Then
            sSQL &= " AND dt.s_Product_ID=@Product_ID"
        ElseIf Group_ID <> "" Then
            sSQL &= " AND u.Group_ID=@Group_ID"
        End If

        If maChiNhanh <> "" Then
            ' The branch filter is applied only to this main order query; the other-orders and
            ' returns inserts have no branch condition.
            sSQL &= " And v.s_Col4=@MaChiNhanh"
        End If

        If Object_ID <> "" Then
            sSQL &= " and obj.s_ID=@Object_ID"
        ElseIf ObjectGroup_ID <> "" Then
            sSQL &= " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
        End If

        If Not Emp_ID = "" Then
            sSQL &= " AND v.s_EmployeeID=@Emp_ID"
        End If

        sSQL &= " Group by v.s_ID," & fieldObj & ", dt.s_Product_ID,u.Unit,p.GiavonBQGQ,u.ExChange"

        If (Not execSQL(sSQL, arrSQL)) Then Return False

        'Nếu báo cáo ở đây cho chức năng liệt kê báo cáo - Có lấy dữ liệu hàng mua hàng khác
        If isOther = True Then

            ' Fresh SqlParameter objects are created because ADO.NET rejects a parameter instance
            ' that is still contained in another command's parameter collection.
            arrSQL(0) = New SqlParameter("@ID", CPUID)
            arrSQL(1) = New SqlParameter("@fromDate", fromDate)
            arrSQL(2) = New SqlParameter("@toDate", toDate)
            arrSQL(3) = New SqlParameter("@sUnit", sUnit)
            arrSQL(4) = New SqlParameter("@Exchange", Exchange)
            arrSQL(5) = New SqlParameter("@Object_ID", Object_ID)
            arrSQL(6) = New SqlParameter("@Group_ID", Group_ID)
            arrSQL(7) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
            arrSQL(8) = New SqlParameter("@MaChiNhanh", maChiNhanh)
            arrSQL(9) = New SqlParameter("@Product_ID", Product_ID)
            arrSQL(10) = New SqlParameter("@Emp_ID", Emp_ID)

            sSQL = "Insert into rptTotalOrderProduct(ID,s_ID, Object_ID, Product_ID, Unit"
            sSQL &= " , QtyReturn"
            sSQL &= " , Qty"
            sSQL &= " , TotalOrder"
            sSQL &= " , m_Discount"
            sSQL &= " , m_Return"
            sSQL &= " , Total"
            sSQL &= " , TotalImport"
            sSQL &= " , m_Balance"
            sSQL &= " , f_Per"
            sSQL &= " , m_Per"
            sSQL &= ")"
            sSQL &= " Select @ID,v.s_ID, " + fieldObj + ", dt.s_Product_ID, u.Unit"
            sSQL &= " , QtyReturn=0"
            sSQL &= " , Qty=sum(dt.f_Quantity*dt.f_Convert/u.Exchange)"
            sSQL &= " , TotalOrder = sum(dt.f_Quantity*dt.m_Price)"
            sSQL &= " , m_Discount=sum(dt.f_Quantity*(dt.m_Price - (dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-v.f_Per/100)) )"
            sSQL &= " , m_Return=0"
            sSQL &= " , Total=0"
            sSQL &= " , TotalImport=isnull(sum(dt.f_Convert*dt.f_Quantity*p.GiavonBQGQ),0)"
            sSQL &= " , m_Balance=p.GiavonBQGQ*u.ExChange"
            sSQL &= " , f_Per=0"
            sSQL &= " , m_Per=0"
            sSQL &= " from Ls_Order_Other v "
            sSQL &= " Join PR_OrderDetail_Other dt On v.s_ID=dt.s_OrderID"
            sSQL &= " Join [" & strTableUnit & "] u On dt.s_Product_ID=u.Product_Key"
            ' The left join keeps other orders without a customer row, but once an Object_ID or
            ' ObjectGroup_ID filter on obj is appended, those unmatched orders are excluded again.
            sSQL &= " Left Join Ls_Objects obj On v.s_ObjectID=obj.s_ID "
            sSQL &= " Join Ls_Products p On dt.s_Product_ID=p.s_ID"
            sSQL &= " where v.dt_OrderDate>='" & Format(fromDate, "yyyy-MM-dd") & "' AND v.dt_OrderDate<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"
            If Product_ID <> "" Then
                sSQL &= " AND dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" Then
                sSQL &= " AND u.Group_ID=@Group_ID"
            End If

            If Object_ID <> "" Then
                sSQL &= " and obj.s_ID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" Then
                sSQL &= " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            End If

            If Not Emp_ID = "" Then
                sSQL &= " AND v.s_EmployeeID=@Emp_ID"
            End If

            sSQL &= " Group by v.s_ID," & fieldObj & ", dt.s_Product_ID,u.Unit,p.GiavonBQGQ,u.ExChange"
            If (Not execSQL(sSQL, arrSQL)) Then Return False
        End If


        'Nếu báo cáo ở đây cho chức năng liệt kê báo cáo - Có lấy dữ liệu hàng trả
        If isReturn = True Then
            ' The returns header names its customer column s_Object_ID, so fieldObj is reset here;
            ' IsGroupEmp still switches the grouping to the employee.
            fieldObj = "v.s_Object_ID"
            If IsGroupEmp = True Then
                fieldObj = "v.s_EmployeeID"
            End If

            arrSQL(0) = New SqlParameter("@ID", CPUID)
            arrSQL(1) = New SqlParameter("@fromDate", fromDate)
            arrSQL(2) = New SqlParameter("@toDate", toDate)
            arrSQL(3) = New SqlParameter("@sUnit", sUnit)
            arrSQL(4) = New SqlParameter("@Exchange", Exchange)
            arrSQL(5) = New SqlParameter("@Object_ID", Object_ID)
            arrSQL(6) = New SqlParameter("@Group_ID", Group_ID)
            arrSQL(7) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
            arrSQL(8) = New SqlParameter("@MaChiNhanh", maChiNhanh)
            arrSQL(9) = New SqlParameter("@Product_ID", Product_ID)
            arrSQL(10) = New SqlParameter("@Emp_ID", Emp_ID)

            sSQL = "Insert into rptTotalOrderProduct(ID,s_ID, Object_ID, Product_ID, Unit"
            sSQL &= " , QtyReturn"
            sSQL &= " , Qty"
            sSQL &= " , TotalOrder"
            sSQL &= " , m_Discount"
            sSQL &= " , m_Return"
            sSQL &= " , Total"
            sSQL &= " , TotalImport"
            sSQL &= " , m_Balance"
            sSQL &= " , f_Per"
            sSQL &= " , m_Per"
            sSQL &= ")"
            sSQL &= " Select @ID,v.s_ID, " + fieldObj + ", dt.s_Product_ID, u.Unit"
            ' Return rows put quantity in QtyReturn and value in m_Return and leave the sale
            ' columns at zero. The value is quantity*(m_PriceImport - m_Discount) reduced by the
            ' line and document percents: 2*(50-0)*0.9*1 = 90.
            sSQL &= " , QtyReturn=sum(dt.f_Quantity*dt.f_Convert/u.Exchange)"
            sSQL &= " , Qty=0"
            sSQL &= " , TotalOrder = 0"
            sSQL &= " , m_Discount=0"
            sSQL &= " , m_Return=sum(dt.f_Quantity*(dt.m_PriceImport-dt.m_Discount)*(1-dt.f_Discount/100)*(1-v.f_Discount/100))"
            sSQL &= " , Total=0"
            sSQL &= " , TotalImport=0"
            sSQL &= " , m_Balance=p.GiavonBQGQ*u.ExChange"
            sSQL &= " , f_Per=0"
            sSQL &= " , m_Per=0"
            sSQL &= " from Ls_ImportReturns v "
            sSQL &= " Join PR_ImportDetailReturn dt On v.s_ID=dt.s_Import_ID"
            sSQL &= " Join [" & strTableUnit & "] u On dt.s_Product_ID=u.Product_Key"
            sSQL &= " Join Ls_Products p On dt.s_Product_ID=p.s_ID"
            sSQL &= " Left Join Ls_Objects obj On v.s_Object_ID=obj.s_ID "
            ' Returns are dated by dt_ImportDate, using the same half-open day range as the sales
            ' queries.
            sSQL &= " where v.dt_ImportDate>='" & Format(fromDate, "yyyy-MM-dd") & "' AND v.dt_ImportDate<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"

            If Product_ID <> "" Then
                sSQL &= " AND dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" Then
                sSQL &= " AND u.Group_ID=@Group_ID"
            End If

            If Object_ID <> "" Then
                sSQL &= " and obj.s_ID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" Then
                sSQL &= " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            End If

            If Not Emp_ID = "" Then
                sSQL &= " AND v.s_EmployeeID=@Emp_ID"
            End If

            sSQL &= " Group by v.s_ID," & fieldObj & ", dt.s_Product_ID,u.Unit,p.GiavonBQGQ,u.ExChange"

            If (Not execSQL(sSQL, arrSQL)) Then Return False
        End If

        ' This pass runs over every row of this ID after all inserts. Total becomes TotalOrder -
        ' m_Discount - m_Return, and TotalImport becomes net quantity times m_Balance. Sale and
        ' return rows are separate, so a sale row with Qty 6 and m_Balance 20 gets 120, while a
        ' return row with QtyReturn 2 gets -40 and Total = -m_Return.
        sSQL = "Update rptTotalOrderProduct set Total=TotalOrder-m_Discount-m_Return,TotalImport=(isnull(Qty,0)-isnull(QtyReturn,0))*isnull(m_Balance,0) where [ID]=@ID"
        If Not execSQL(sSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)}) Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Returns False both on an empty result and when no report order has a nonzero m_Per, so False
    ''' here does not by itself mean a database failure.
    ''' </summary>
    Private Function CapNhatGiamGia(ByVal CPUID As String) As Boolean
        'Lấy thông tin các phiếu bán hàng có giảm giá
        Dim sSQL As String = ""
        Dim arrParamSQL(0) As SqlParameter
        arrParamSQL(0) = New SqlParameter("@ID", CPUID)
        sSQL = " select distinct v.s_ID,v.m_Per from v_Orders v,rptTotalOrderProduct r "
        sSQL &= " where v.s_ID=r.s_ID and r.ID=@ID and v.m_Per<>0"
        Dim tblOrder As DataTable = getTableSQL(sSQL, arrParamSQL)
        If (tblOrder Is Nothing OrElse tblOrder.Rows.Count = 0) Then Return False

        'Lấy thông tin các phiếu bán hàng có giảm giá và có số mặt hàng trong phiếu >0
        sSQL = " select distinct s_ID,Product_ID,Count(Product_ID) as c from rptTotalOrderProduct"
        sSQL &= " where s_ID in (select distinct v.s_ID from v_Orders v,rptTotalOrderProduct r "
        sSQL &= " where v.s_ID=r.s_ID and r.ID=@ID and v.m_Per<>0)"
        sSQL &= " and ID=@ID"
        sSQL &= " Group by s_ID,Product_ID"
        arrParamSQL(0) = New SqlParameter("@ID", CPUID)
        Dim tblDetailOrder As DataTable = getTableSQL(sSQL, arrParamSQL)
        If (tblDetailOrder Is Nothing OrElse tblDetailOrder.Rows.Count = 0) Then Return False

        Dim sFilter As String
        Dim r, tempRows() As DataRow
        For Each r In tblOrder.Rows
            'Lọc lấy các phiếu bán hàng có giảm giá và có số mặt hàng trong phiếu=1
            sFilter = "s_ID='" & r("s_ID") & "' and c=1"
            tempRows = tblDetailOrder.Select(sFilter)
            If (tempRows.Length > 0) Then
                sSQL = " update rptTotalOrderProduct set m_Per=@m_Per where s_ID=@s_ID and Product_ID=@Product_ID and ID=@ID"
                Dim arrParam(3) As SqlParameter
                arrParam(0) = New SqlParameter("@ID", CPUID)
                arrParam(1) = New SqlParameter("@m_Per", r("m_Per"))
                arrParam(2) = New SqlParameter("@s_ID", r("s_ID"))
                arrParam(3) = New SqlParameter("@Product_ID", tempRows(0)("Product_ID"))
                If (Not execSQL(sSQL, arrParam)) Then Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Upsert keyed by ID, Object_ID and Product_ID. A new row gets s_ID null and zero return,
    ''' total, balance and f_Per. An existing match only has Qty and TotalImport added, so
    ''' TotalOrder and m_Discount matter only on insert.
    ''' </summary>
    Private Function CapNhatHangXuatkhac(ByVal ID As String, ByVal Object_ID As String, ByVal Product_ID As String, ByVal Unit As String, ByVal Qty As Double, ByVal TotalOrder As Double, ByVal m_Discount As Double, ByVal TotalImport As Double) As Boolean
        Dim sSQL As String = ""
        Dim arrParamSQL(8) As SqlParameter
        arrParamSQL(0) = New SqlParameter("@Product_ID", Product_ID)
        arrParamSQL(1) = New SqlParameter("@ID", ID)
        arrParamSQL(2) = New SqlParameter("@Object_ID", Object_ID)
        sSQL = "Select * from rptTotalOrderProduct where Object_ID=@Object_ID and Product_ID=@Product_ID and ID=@ID"
        Dim tblCheck As DataTable = getTableSQL(sSQL, arrParamSQL)

        arrParamSQL(0) = New SqlParameter("@Product_ID", Product_ID)
        arrParamSQL(1) = New SqlParameter("@ID", ID)
        arrParamSQL(2) = New SqlParameter("@Object_ID", Object_ID)
        arrParamSQL(3) = New SqlParameter("@Unit", Unit)
        arrParamSQL(4) = New SqlParameter("@Qty", Qty)
        arrParamSQL(5) = New SqlParameter("@TotalOrder", TotalOrder)
        arrParamSQL(6) = New SqlParameter("@TotalImport", TotalImport)
        arrParamSQL(7) = New SqlParameter("@m_Discount", m_Discount)
        If tblCheck.Rows.Count = 0 Then
            sSQL = "Insert into rptTotalOrderProduct(QtyReturn,ID,Object_ID,Product_ID,Unit,Qty,TotalOrder,m_Discount,m_Return,Total,TotalImport,m_Balance,f_Per)"
            sSQL &= " values(0,@ID,@Object_ID,@Product_ID,@Unit,@Qty,@TotalOrder,@m_Discount,0,0,@TotalImport,0,0) "
        Else
            arrParamSQL(8) = New SqlParameter("@s_ID", tblCheck.Rows(0)("s_ID"))
            ' The null-safe s_ID test lets the update also hit rows created by the insert branch,
            ' which leave s_ID null. All rows sharing the first match's s_ID for this object and
            ' product are incremented.
            sSQL = "Update rptTotalOrderProduct set Qty=isnull(Qty,0)+@Qty,TotalImport=isnull(TotalImport,0) + @TotalImport where (s_ID=@s_ID or (s_ID is null and @s_ID is null)) and ID=@ID"
            sSQL &= " and Object_ID=@Object_ID and Product_ID=@Product_ID"
        End If
        Return execSQL(sSQL, arrParamSQL)
    End Function

    ''' <summary>
    ''' Looks up the object/product row the same way; with no match it inserts a return-only row
    ''' with an empty Unit and the return value in m_Return.
    ''' </summary>
    Private Function CapNhatHangTra(ByVal ID As String, ByVal Product_ID As String, ByVal Object_ID As String, ByVal Qty As Double, ByVal Total As Double) As Boolean
        Dim arrParamSQL(6) As SqlParameter
        arrParamSQL(0) = New SqlParameter("@Product_ID", Product_ID)
        arrParamSQL(1) = New SqlParameter("@ID", ID)
        arrParamSQL(2) = New SqlParameter("@Object_ID", Object_ID)
        Dim sSQL As String = "Select * from rptTotalOrderProduct where Object_ID=@Object_ID and Product_ID=@Product_ID and ID=@ID"
        Dim tblCheck As DataTable = getTableSQL(sSQL, arrParamSQL)

        arrParamSQL(0) = New SqlParameter("@Product_ID", Product_ID)
        arrParamSQL(1) = New SqlParameter("@ID", ID)
        arrParamSQL(2) = New SqlParameter("@Object_ID", Object_ID)
        arrParamSQL(3) = New SqlParameter("@Total", Total)
        arrParamSQL(4) = New SqlParameter("@Qty", Qty)
        If tblCheck.Rows.Count = 0 Then
            sSQL = "Insert into rptTotalOrderProduct(QtyReturn,ID,Object_ID,Product_ID,Unit,Qty,TotalOrder,m_Discount,m_Return,Total,TotalImport,m_Balance,f_Per)"
            sSQL &= " Values(@Qty,@ID,@Object_ID,@Product_ID,'',0,0,0,@Total,0,0,0,0)"
        Else
            Dim TotalImport As Double = tblCheck.Rows(0)("TotalImport")
            Dim TotalQty As Double = tblCheck.Rows(0)("Qty")
            Dim GVBQ As Double = 0
            ' The average cost is the row's TotalImport/Qty, and the returned quantity is taken
            ' off at that rate, floored at zero: 1000 over 10 units with 3 returned leaves 700.
            ' With Qty 0 the cost is 0 and TotalImport is unchanged.
            If TotalQty <> 0 Then GVBQ = (TotalImport / TotalQty)
            TotalImport -= Qty * GVBQ
            If TotalImport < 0 Then TotalImport = 0
            arrParamSQL(5) = New SqlParameter("@TotalImport", TotalImport)
            arrParamSQL(6) = New SqlParameter("@s_ID", tblCheck.Rows(0)("s_ID"))
            ' QtyReturn and m_Return are overwritten, not added to. Plain equality on s_ID means
            ' that a first match with a null s_ID updates no row.
            sSQL = "Update rptTotalOrderProduct set TotalImport=@TotalImport, QtyReturn=@Qty, m_Return=@Total where s_ID=@s_ID and ID=@ID"
            sSQL &= " and Object_ID=@Object_ID and Product_ID=@Product_ID"
        End If

        Return execSQL(sSQL, arrParamSQL)
    End Function

End Class
