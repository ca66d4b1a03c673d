' Builds temporary per-session report data in the tables rptInstock and rptTotalOrderProduct,
' keyed by the CPUID passed in as @ID, and can also rewrite the stored average cost of products.
' rptDetailProductOrder first fills rptInstock with a per-product unit cost, using either the
' stock report's cost of goods issued or TinhGiaMuaGN's latest purchase price. It then inserts one
' rptTotalOrderProduct row per sales, other-order and return line, joining rptInstock to price
' each line, and finally derives Total. TinhGiavonhangban uses rptInstock as scratch space to
' compute a weighted average cost and writes it back to ls_Products.GiavonBQGQ. Each step returns
' False as soon as any execSQL call fails, leaving the rows written so far in place.
Imports System.Data.SqlClient
Imports TorbeVia.DAL

Partial Public Class DAL_ReportOfTotal
    Inherits DALSQL

    ''' <summary>
    ''' Computes a weighted average cost per product over fromDate..toDate: opening stock valued at
    ''' the current GiavonBQGQ plus the period's imports, then divided by the total quantity. It
    ''' shares rptInstock rows under CPUID, so it must not run at the same time as another report
    ''' using the same CPUID.
    ''' </summary>
    Private Function TinhGiavonhangban(ByVal CPUID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As Boolean
        Dim sql As String = ""

        ' GiavonBQGQ is first brought up to the day before fromDate, so the opening value below
        ' (GiavonBQGQ * QBegin) uses the average as of the start of the period.
        If Not TinhGiavonTrungBinh(CPUID, fromDate.AddDays(-1), "", "") Then Return False
        ' Removes earlier rows for this CPUID so the insert below cannot leave two rows per
        ' product.
        If Not execSQL("Delete from rptInstock where ID=@ID", New SqlParameter("@ID", CPUID)) Then Return False

        Dim sBegin As String = Format(fromDate, "yyyy-MM-dd")

        ' The end bound is exclusive and one day past toDate, so every time on toDate itself is
        ' still counted.
        Dim sEnd As String = Format(toDate.AddDays(1), "yyyy-MM-dd")

        sql = "INSERT INTO [rptInstock]([ID],[Product_ID],[QBegin],CBegin)"
        ' QBegin is the net stock in base units (imports minus issues, scaled by ExChange) dated
        ' before fromDate. CBegin values that quantity at the product's current average cost.
        ' Service products are excluded.
        sql &= " Select @ID,ls.s_ID,sum(v.ExChange*(v.QImport-v.QOrder)) as QBegin,ls.GiavonBQGQ*sum(v.ExChange*(v.QImport-v.QOrder)) as CBegin "
        sql &= " from ls_Products ls "
        sql &= " join V_Thekho v"
        sql &= " On ls.s_ID=v.Product_ID"
        sql &= " where ls.b_IsService=0 and v.dayMonth<'" & Format(fromDate, "yyyy-MM-dd") & "'"
        ' An empty Group_ID means all groups. The @Group_ID parameter is still passed below,
        ' whether or not the clause refers to it.
        If Group_ID <> "" Then
            sql &= " and ls.s_ProductGroupID=@Group_ID"
        End If
        sql &= " Group by ls.s_ID,ls.GiavonBQGQ"
        If Not execSQL(sql, New SqlParameter("@ID", CPUID), New SqlParameter("@Group_ID", Group_ID)) Then Return False

        ' The returned text is spliced into the FROM clause as the source of import rows, aliased
        ' v.
        Dim ViewThekhoImport As String = Me.ViewThekhoImport("", "")

        ' Adds the period's imports: QImport in base units (Exchange * QImport) and CImport as
        ' QImport * Price. Only products that already have a row from the insert above are
        ' updated.
        sql = "Update rptInstock set QImport=t.QI,CImport=t.CI from "
        sql &= " (Select v.Product_ID,sum(v.Exchange*v.QImport) as QI,sum(v.QImport*v.Price) as CI "
        sql &= " from " & ViewThekhoImport & " as v"
        sql &= " WHERE v.QImport<>0 "
        sql &= " AND v.dayMonth>='" & sBegin & "' and v.dayMonth<'" & sEnd & "'"
        sql &= " Group by v.Product_ID) as t"
        sql &= " where rptInstock.Product_ID=t.Product_ID And rptInstock.ID = @ID"
        If Not execSQL(sql, New SqlParameter("@ID", CPUID)) Then Return False

        ' Example: QBegin 10 and CBegin 50 (average 5), with QImport 5 and CImport 40, gives
        ' (50+40)/(10+5) = 6 as the new GiavonBQGQ.
        Dim AvgPriceToday As String = "(rpt.CBegin+rpt.CImport)/(rpt.QBegin+rpt.QImport)"

        sql = "Update ls_Products  set GiavonBQGQ=" & AvgPriceToday
        sql &= " From rptInstock rpt"
        ' Products whose opening plus imported quantity is zero are skipped, which avoids a
        ' division by zero; they keep their previous GiavonBQGQ.
        sql &= " where rpt.Product_ID=ls_Products.s_ID AND (rpt.QBegin+rpt.QImport)<>0 AND rpt.ID=@ID"
        If Not execSQL(sql, New SqlParameter("@ID", CPUID)) Then Return False

        Return True
    End Function
    ''' <summary>
    ''' Fills rptInstock.CBegin under CPUID with each product's latest purchase cost per base unit
    ''' on or before dtDate. Any product with no purchase falls back to its opening-stock average,
    ''' and then to m_UnitPurchase.
    ''' </summary>
    Public Function TinhGiaMuaGN(ByVal CPUID As String, ByVal dtDate As Date) As Boolean
        Dim zero As String = ""
        Dim sql As String = ""

        sql = "Delete from rptInstock where [ID]=@ID"
        If Not execSQL(sql, New SqlParameter("@ID", CPUID)) Then Return False

        ' Subquery m finds each product's last non-promotion import date. Subquery kq lists every
        ' non-promotion import line. Joining them on date and product keeps only the lines from
        ' that last date.
        sql = "Insert Into rptInstock(ID,Product_ID,CBegin)"
        sql &= " Select @ID,kq.s_Product_ID,Price=sum(kq.Total)/sum(kq.Qty)"
        sql &= " From ("
        sql &= " Select dMax=max(ls.dt_ImportDate)"
        sql &= " , dt.s_Product_ID"
        sql &= " from Ls_Imports ls "
        sql &= " JOIN PR_ImportDetail dt ON ls.s_ID=dt.s_Import_ID"
        sql &= " where  dt.b_isPromotion=0"
        ' Importing before dtDate + 1 day includes imports made at any time on dtDate.
        sql &= " AND ls.dt_ImportDate<'" & Format(dtDate.AddDays(1), "yyyy-MM-dd") & "'"
        sql &= " Group by  dt.s_Product_ID"
        sql &= " ) as m"
        sql &= " JOIN "
        sql &= " ("
        sql &= " Select ls.dt_ImportDate,dt.i_IDsort"
        sql &= " ,dt.s_Product_ID"
        sql &= " ,Qty=dt.f_Quantity*dt.f_Convert"
        ' Net line value after the per-unit discount, two line percentage discounts and the header
        ' discount. For example, 10 at price 100, unit discount 0, f_Discount 10, others 0, gives
        ' 10*100*0.9 = 900. With f_Convert 1, Qty is 10, so the price is 90 per base unit.
        sql &= " ,Total=dt.f_Quantity*(dt.m_Price - dt.m_Discount)*( 1- dt.f_Discount / 100)*( 1- dt.f_Discount2 / 100)*(1-ls.f_Discount/100)"
        sql &= " from Ls_Imports ls "
        sql &= " JOIN PR_ImportDetail dt ON ls.s_ID=dt.s_Import_ID"
        sql &= " where  dt.b_isPromotion=0"
        sql &= " AND ls.dt_ImportDate<'" & Format(dtDate.AddDays(1), "yyyy-MM-dd") & "'"
        ' If several lines fall on the last date, their totals and quantities are summed, so the
        ' result is a quantity-weighted average rather than the price of one line.
        sql &= " ) as kq ON kq.dt_ImportDate=m.dMax AND m.s_Product_ID=kq.s_Product_ID"
        sql &= " Group by kq.s_Product_ID"

        If Not execSQL(sql, New System.Data.SqlClient.SqlParameter("@ID", CPUID)) Then Return False

        ' Second pass, covering products the first insert did not price. The NOT EXISTS below
        ' makes this pass fill only gaps, so it has to run after the first insert.
        sql = "Insert Into rptInstock(ID,Product_ID,CBegin)"
        sql &= " Select @ID,ls.s_ID"
        sql &= " ,Price=Case when not dk.Qty is null then dk.Total/dk.Qty Else ls.m_UnitPurchase END"
        sql &= " from LS_Products ls"
        sql &= " left JOIN("
        ' The opening-stock price is the quantity-weighted average of m_PriceBegin across stores,
        ' divided by the quantity summed and rounded to 3 decimals.
        sql &= " Select pr.s_Product_ID,Qty=Round(sum(pr.f_QuantityBegin),3),Total=sum(pr.f_QuantityBegin*pr.m_PriceBegin)"
        sql &= " from Pr_Product_Store pr"
        sql &= " where pr.f_QuantityBegin<>0"
        sql &= " Group by pr.s_Product_ID"
        ' Groups whose rounded quantity is 0 are dropped, so dk is NULL for them and the CASE uses
        ' m_UnitPurchase instead of dividing by zero. For example, a summed quantity of 0.0004
        ' rounds to 0.
        sql &= " Having Round(sum(pr.f_QuantityBegin),3)<>0"
        sql &= " ) as dk ON dk.s_Product_ID=ls.s_ID"
        sql &= " where not exists(Select * from rptInstock r where r.ID=@ID AND r.Product_ID=ls.s_ID)"
        If Not execSQL(sql, New System.Data.SqlClient.SqlParameter("@ID", CPUID)) Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the per-line sales detail for CPUID. It prices each line with the cost held in
    ''' rptInstock.CBegin, optionally adds other-order and return lines, then sets Total on every
    ''' row for CPUID. The rows stay in rptTotalOrderProduct for the caller to read.
    ''' </summary>
    Public Function rptDetailProductOrder(ByVal CPUID As String, ByVal ObjectGroup_ID As String,
                                          ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String _
                                          , ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double _
                                          , ByVal isOther As Boolean, ByVal isReturn As Boolean, ByVal IsFiFo As Boolean, ByVal maChiNhanh As Integer _
                                          , ByVal Emp_ID As String, Optional ByVal IsGroupEmp As Boolean = False, Optional ByVal kho As String = "", Optional ByVal Branch_ID As String = "") As Boolean
        Dim sSQL As String = ""
        Dim Objects As String
        Dim instock As DAL_ReportOfStore
        ' "0" and "-1" for any of these IDs both mean no filter and are turned into "". intZero is
        ' an Integer used as a Boolean, where 1 is True.
        Dim intZero As Integer = If(Product_ID = "0" OrElse Product_ID = "-1", 1, 0)
        Dim param As SqlParameter()
        If intZero Then Product_ID = ""
        intZero = If(Group_ID = "0" OrElse Group_ID = "-1", 1, 0)
        If intZero Then Group_ID = ""
        intZero = If(Branch_ID = "0" OrElse Branch_ID = "-1", 1, 0)
        If intZero Then Branch_ID = ""
        intZero = If(ObjectGroup_ID = "0" OrElse ObjectGroup_ID = "-1", 1, 0)
        If intZero Then ObjectGroup_ID = ""
        intZero = If(Object_ID = "0" OrElse Object_ID = "-1", 1, 0)
        If intZero Then Object_ID = ""
        intZero = If(Emp_ID = "0" OrElse Emp_ID = "-1", 1, 0)
        If intZero Then Emp_ID = ""

        Dim PriceNear As String = "p.CBegin"
        ' The cost source depends on whether a file named PriceNear.txt exists, resolved against
        ' the process's current directory. Without it, the period's cost of goods issued is used;
        ' with it, the latest purchase price up to toDate is used.
        If Not IO.File.Exists("PriceNear.txt") Then
            instock = New DAL_ReportOfStore()
            ' rptOfNXT's return value is not checked; the next statements rely on the rptInstock
            ' rows it leaves under CPUID, including QOrder and COrder.
            instock.rptOfNXT(CPUID, kho, Group_ID, fromDate, toDate, 3, True,
                             IsFiFo, True, False, "", Product_ID, Branch_ID)
            sSQL = "Update rptInstock set CBegin=0 where ID=@ID"
            If Not execSQL(sSQL, New SqlParameter("@ID", CPUID)) Then Return False
            ' The unit cost is issued value over issued quantity, for example COrder 300 / QOrder
            ' 20 = 15. Products with nothing issued keep the 0 set just above.
            sSQL = "Update rptInstock set CBegin=COrder/QOrder where QOrder<>0 AND ID=@ID"
            If Not execSQL(sSQL, New SqlParameter("@ID", CPUID)) Then Return False
        Else
            If Not TinhGiaMuaGN(CPUID, toDate) Then Return False
        End If

        Objects = ""
        ' The picked-customer list replaces the single-customer and customer-group filters below
        ' and is appended straight after IN in each query.
        If IsObjSelectOption Then
            Objects = DanhSachChonKhachHang(CPUID)
        End If

        sSQL = "Delete from rptTotalOrderProduct where ID=@ID"
        If Not execSQL(sSQL, New SqlParameter("@ID", CPUID)) Then Return False
        ' The unit table named here is spliced in brackets. Its Exchange and Unit columns convert
        ' quantities from base units into the report unit.
        Dim TableUnit As String = getTableNameUnit(Unit)
        Dim ObjectID As String = "v.s_ObjectID"
        ' Object_ID in the report holds either the customer or, when grouping by employee, the
        ' employee of each order.
        If IsGroupEmp Then ObjectID = "v.s_EmployeeID"
        ' Only some of these parameters appear in the SQL; dates are written into it as literals
        ' instead.
        param = New SqlParameter() {New SqlParameter("@ID", CPUID) _
                                    , New SqlParameter("@fromDate", fromDate) _
                                    , New SqlParameter("@toDate", toDate) _
                                    , New SqlParameter("@sUnit", sUnit) _
                                    , New SqlParameter("@Exchange", Exchange) _
                                    , New SqlParameter("@Object_ID", Object_ID) _
                                    , New SqlParameter("@Group_ID", Group_ID) _
                                    , New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID) _
                                    , New SqlParameter("@MaChiNhanh", maChiNhanh) _
                                    , New SqlParameter("@Product_ID", Product_ID) _
                                    , New SqlParameter("@Emp_ID", Emp_ID) _
                                    , New SqlParameter("@kho", kho)}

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
        sSQL &= " , m_DisReturn"
        sSQL &= ")"

        sSQL &= " Select @ID,v.s_ID, " & ObjectID & ", dt.s_Product_ID, u.Unit"
        sSQL &= " , QtyReturn=0"
        ' Quantity is moved into base units and then into the report unit. For example, 2 boxes
        ' with f_Convert 12 give 24 base units, and with u.Exchange 6 that is 4 report units.
        sSQL &= " , dt.f_Quantity*dt.f_Convert/u.Exchange"
        sSQL &= " , TotalOrder = dt.f_Quantity*dt.m_Price"
        ' m_Discount is gross minus net. For example, price 100, unit discount 10, f_Discount 10,
        ' f_Discount2 0 and order f_Per 0 give a net unit price of 90*0.9 = 81, so the discount is
        ' 19 per unit.
        sSQL &= " , m_Discount=dt.f_Quantity*(dt.m_Price - (dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-v.f_Per/100))"
        sSQL &= " , m_Return=0"
        sSQL &= " , Total=0"
        ' TotalImport is the cost of the line, in base quantity times the base-unit cost.
        ' m_Balance is the cost of one report unit. Because rptInstock is left-joined, products
        ' without a row there get NULL in both.
        sSQL &= " , TotalImport=dt.f_Convert*dt.f_Quantity*" & PriceNear
        sSQL &= " , m_Balance=u.ExChange*" & PriceNear
        sSQL &= " , f_Per=0"
        sSQL &= " , m_Per=0"
        sSQL &= " , m_DisReturn=0"
        sSQL &= " from V_fullOrder v "
        ' This inner join drops orders whose s_ObjectID matches no Ls_Objects row; the other-order
        ' and return queries use left joins instead.
        sSQL &= " Join Ls_Objects obj On v.s_ObjectID=obj.s_ID "
        sSQL &= " Join v_fullorderdetails dt On v.s_ID=dt.s_OrderID"
        sSQL &= " Join [" & TableUnit & "] u On dt.s_Product_ID=u.Product_Key"
        sSQL &= " Left Join rptInstock p On dt.s_Product_ID=p.Product_ID AND p.ID=@ID"

        ' From the start of fromDate up to, but not including, the day after toDate.
        sSQL &= " Where v.dt_OrderDate>='" & Format(fromDate, "yyyy-MM-dd") & "' AND v.dt_OrderDate<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"
        '==================lọc kho
        If kho <> "" Then
            sSQL &= " AND dt.s_Store_ID=@kho"
        End If
        '=======Lọc mặt hàng
        If Product_ID <> "" Then
            ' Only one product filter applies: a product beats a group, and a group beats a
            ' branch's list of groups.
            sSQL &= " AND dt.s_Product_ID=@Product_ID"
        ElseIf Group_ID <> "" Then
            sSQL &= " AND u.Group_ID=@Group_ID"
        ElseIf Branch_ID <> "" Then
            sSQL &= " and u.Group_ID IN " & DanhsachNhomhang(Branch_ID)
        End If
        '=======Lọc chi nhánh
        If maChiNhanh <> 0 Then
            ' A specific branch number wins. Otherwise, when IsMultichinhanh is set,
            ' PhanQuyenChinhanh supplies the branch condition for alias v.
            sSQL &= " and v.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sSQL &= PhanQuyenChinhanh("", "v")
        End If
        'Lọc Khách hàng
        If Not IsObjSelectOption Then
            ' A specific customer wins over a customer group; both are ignored when a picked list
            ' is in use.
            If Object_ID <> "" Then sSQL &= " and obj.s_ID=@Object_ID" _
            Else If ObjectGroup_ID <> "" Then sSQL &= " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
        Else
            sSQL &= " and obj.s_ID IN" & Objects
        End If
        If Emp_ID <> "" Then sSQL &= " AND v.s_EmployeeID=@Emp_ID"

        If Not execSQL(sSQL, param) Then Return False
        '=====================================================================
        If isOther Then

            param = New SqlParameter() {New SqlParameter("@ID", CPUID) _
                                   , New SqlParameter("@fromDate", fromDate) _
                                   , New SqlParameter("@toDate", toDate) _
                                   , New SqlParameter("@sUnit", sUnit) _
                                   , New SqlParameter("@Exchange", Exchange) _
                                   , New SqlParameter("@Object_ID", Object_ID) _
                                   , New SqlParameter("@Group_ID", Group_ID) _
                                   , New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID) _
                                   , New SqlParameter("@MaChiNhanh", maChiNhanh) _
                                   , New SqlParameter("@Product_ID", Product_ID) _
                                   , New SqlParameter("@Emp_ID", Emp_ID) _
                                   , New SqlParameter("@kho", kho)}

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
            sSQL &= " , m_DisReturn"
            sSQL &= ")"

            sSQL &= " Select @ID,v.s_ID, " & ObjectID & ", dt.s_Product_ID, u.Unit"
            sSQL &= " , QtyReturn=0"
            sSQL &= " , Qty=dt.f_Quantity*dt.f_Convert/u.Exchange"
            sSQL &= " , TotalOrder = dt.f_Quantity*dt.m_Price"
            ' Unlike the sales insert, this net price applies f_Discount and the order's f_Per but
            ' not f_Discount2.
            sSQL &= " , m_Discount=dt.f_Quantity*(dt.m_Price - (dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-v.f_Per/100))"
            sSQL &= " , m_Return=0"
            sSQL &= " , Total=0"
            sSQL &= " , TotalImport=dt.f_Convert*dt.f_Quantity*" & PriceNear
            sSQL &= " , m_Balance=u.ExChange*" & PriceNear
            sSQL &= " , f_Per=0"
            sSQL &= " , m_Per=0"
            sSQL &= " , m_DisReturn=0"
            sSQL &= " from Ls_Order_Other v "

            sSQL &= " Join PR_OrderDetail_Other dt On v.s_ID=dt.s_OrderID"
            sSQL &= " Join [" & TableUnit & "] u On dt.s_Product_ID=u.Product_Key"
            ' Orders with no matching object are kept here unless a customer filter is added,
            ' because obj.s_ID is then NULL and fails the comparison.
            sSQL &= " Left Join Ls_Objects obj On v.s_ObjectID=obj.s_ID "
            sSQL &= " Left Join rptInstock p On dt.s_Product_ID=p.Product_ID AND p.ID=@ID"

            sSQL &= " where v.dt_OrderDate>='" & Format(fromDate, "yyyy-MM-dd") & "' AND v.dt_OrderDate<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"
            '==================lọc kho
            If kho <> "" Then
                sSQL &= " AND dt.s_Store_ID=@kho"
            End If

            '=======Lọc mặt hàng
            If Product_ID <> "" Then
                sSQL &= " AND dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" Then
                sSQL &= " AND u.Group_ID=@Group_ID"
            ElseIf Branch_ID <> "" Then
                sSQL &= " and u.Group_ID IN " & DanhsachNhomhang(Branch_ID)
            End If
            '==============
            If Not IsObjSelectOption Then
                If Object_ID <> "" Then sSQL &= " and obj.s_ID=@Object_ID" _
                Else If ObjectGroup_ID <> "" Then sSQL &= " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            Else
                sSQL &= " and obj.s_ID IN" & Objects
            End If

            '========lọc nhân viên
            If Emp_ID <> "" Then sSQL &= " AND v.s_EmployeeID=@Emp_ID"

            '=========Lọc chi nhánh
            If maChiNhanh <> 0 Then
                sSQL &= " and v.MaChiNhanh=@MaChiNhanh"
            ElseIf IsMultichinhanh Then
                sSQL &= PhanQuyenChinhanh("", "v")
            End If

            If Not execSQL(sSQL, param) Then Return False
        End If
        '-- trả hàng
        If isReturn Then
            ' Return headers name the customer column s_Object_ID, not s_ObjectID as on orders.
            Dim ObjectIDR As String = "v.s_Object_ID"
            If IsGroupEmp Then ObjectIDR = "v.s_EmployeeID"
            param = New SqlParameter() {New SqlParameter("@ID", CPUID) _
                                , New SqlParameter("@fromDate", fromDate) _
                                , New SqlParameter("@toDate", toDate) _
                                , New SqlParameter("@sUnit", sUnit) _
                                , New SqlParameter("@Exchange", Exchange) _
                                , New SqlParameter("@Object_ID", Object_ID) _
                                , New SqlParameter("@Group_ID", Group_ID) _
                                , New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID) _
                                , New SqlParameter("@MaChiNhanh", maChiNhanh) _
                                , New SqlParameter("@Product_ID", Product_ID) _
                                , New SqlParameter("@Emp_ID", Emp_ID) _
                                , New SqlParameter("@kho", kho)}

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
            sSQL &= " , m_DisReturn"
            sSQL &= ")"

            sSQL &= " Select @ID,v.s_ID, " & ObjectIDR & ", dt.s_Product_ID, u.Unit"
            ' Returned quantity goes into QtyReturn in report units; Qty, TotalOrder and
            ' TotalImport stay 0 on return rows.
            sSQL &= " , QtyReturn=dt.f_Quantity*dt.f_Convert/u.Exchange"
            sSQL &= " , Qty=0"
            sSQL &= " , TotalOrder = 0"
            sSQL &= " , m_Discount=0"
            ' The returned value is based on m_PriceImport with the line and header discounts
            ' applied; it is subtracted in the Total step below.
            sSQL &= " , m_Return=dt.f_Quantity*(dt.m_PriceImport-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-v.f_Discount/100)"
            sSQL &= " , Total=0"
            sSQL &= " , TotalImport=0"
            sSQL &= " , m_Balance=u.Exchange*" & PriceNear
            sSQL &= " , f_Per=0"
            sSQL &= " , m_Per=0"
            sSQL &= " , m_DisReturn=0"
            sSQL &= " from Ls_ImportReturns v "

            sSQL &= " Join PR_ImportDetailReturn dt On v.s_ID=dt.s_Import_ID"
            sSQL &= " Join [" & TableUnit & "] u On dt.s_Product_ID=u.Product_Key"
            sSQL &= " Left Join rptInstock p On dt.s_Product_ID=p.Product_ID AND p.ID=@ID"
            sSQL &= " Left Join Ls_Objects obj On v.s_Object_ID=obj.s_ID "

            ' Returns are dated by dt_ImportDate over the same inclusive day range as the orders.
            sSQL &= " where v.dt_ImportDate>='" & Format(fromDate, "yyyy-MM-dd") & "' AND v.dt_ImportDate<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"

            '==================lọc kho
            If kho <> "" Then
                sSQL &= " AND dt.s_Store_ID=@kho"
            End If

            '=======Lọc mặt hàng
            If Product_ID <> "" Then
                sSQL &= " AND dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" Then
                sSQL &= " AND u.Group_ID=@Group_ID"
            ElseIf Branch_ID <> "" Then
                sSQL &= " and u.Group_ID IN " & DanhsachNhomhang(Branch_ID)
            End If

            '=======Lọc khách hàng
            If Not IsObjSelectOption Then
                If Object_ID <> "" Then sSQL &= " and obj.s_ID=@Object_ID" _
                Else If ObjectGroup_ID <> "" Then sSQL &= " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            Else
                sSQL &= " and obj.s_ID IN" & Objects
            End If

            '=======lọc nhân viên
            If Emp_ID <> "" Then sSQL &= " AND v.s_EmployeeID=@Emp_ID"

            '=========Lọc chi nhánh
            If maChiNhanh <> 0 Then
                sSQL &= " and v.MaChiNhanh=@MaChiNhanh"
            ElseIf IsMultichinhanh Then
                sSQL &= PhanQuyenChinhanh("", "v")
            End If

            If Not execSQL(sSQL, param) Then Return False

        End If

        '==========không nhóm
        sSQL = "Update rptTotalOrderProduct set Total=TotalOrder-m_Discount-m_Return where [ID]=@ID"
        ' Applies to every row for CPUID. A sale with TotalOrder 1000 and m_Discount 190 gets 810,
        ' and a return row with m_Return 300 gets -300.
        If Not execSQL(sSQL, New SqlParameter("@ID", CPUID)) Then Return False
        Return True

    End Function

End Class
