' Builds sales and supplier-export report data by filling scratch tables keyed by the caller's
' CPUID (rptProductOrder, rptListProduct, rptProduct_Order_ImportDetail) and then selecting from
' them. Each report method first deletes its own rows for that ID, then inserts aggregated rows
' and reads them back, so reports run under different IDs do not mix rows. Several reports first
' run a costing step (TinhGiaGocHangBan or rptDetailProductOrder) and return Nothing when it
' reports failure. Branch, customer and product filters are appended to the SQL text depending on
' the class-level switches IsMultichinhanh, IsObjSelectOption and IsProSelectOption. getDataImport
' works on-hand stock back against import lots, newest first, to find how much of each lot has
' been used.
Imports TorbeVia.DAL
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Partial Public Class DAL_ReportOfTotal
    Inherits DALSQL
#Region "Báo cáo hàng xuất nhà cung cấp"

    ''' <summary>
    ''' Sums sales against import cost per supplier object, using the sale-to-import allocation rows
    ''' held in rptProduct_Order_ImportDetail for this ID.
    ''' </summary>
    Function rptTongHopHangxuat_NCC(ByVal CPUID As String, _
                                    ByVal ObjectGroup_ID As String, _
                                    ByVal ObjectID As String, _
                                    ByVal fromDate As Date, _
                                    ByVal toDate As Date, _
                                    ByVal isOther As Boolean, ByVal uid As String, Optional ByVal maChiNhanh As String = "") As DataTable
        Dim p() As SqlParameter
        Dim sSQL As String

        ' The costing step runs before the query, which reads rptProduct_Order_ImportDetail rows
        ' for this ID; a failed run returns Nothing instead of a report built on incomplete rows.
        Dim thanhcong As Boolean = TinhGiaGocHangBan(CPUID, ObjectGroup_ID, "", fromDate, toDate, "", "", isOther)
        If Not thanhcong Then Return Nothing
        ReDim p(2)
        p(0) = New SqlParameter("@ID", CPUID)
        p(1) = New SqlParameter("@ObjectID", ObjectID)
        p(2) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        ' The delete, both inserts and the final select go to the server as one command text, so
        ' stale rows for this ID are gone before the new totals are written.
        sSQL = "Delete from rptProductOrder where [ID]=@ID"
        sSQL += " Insert into rptProductOrder(ID,Object_ID,TotalOrder,TotalImport,m_Balance,f_Per)"
        sSQL += " Select @ID,i.s_Object_ID,"
        sSQL += " Sum(rpt.Qty*rpt.PriceOrder) as TotalOrder,sum(rpt.Qty*rpt.PriceImport) as TotalImport,"
        sSQL += " sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport)) as m_Balance,"
        ' f_Per is margin as a percent of import cost, for example sales 150 and import 100 give
        ' 100*50/100 = 50; when the import total is zero or negative the CASE returns 100, which
        ' avoids dividing by zero.
        sSQL += " f_Per=Case when sum(rpt.Qty*rpt.PriceImport)>0 then 100*sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport))/sum(rpt.Qty*rpt.PriceImport) "
        sSQL += " Else 100 end"

        sSQL += " from rptProduct_Order_ImportDetail rpt,Pr_ImportDetail dt,Ls_Imports i "
        sSQL &= " where  rpt.[ID]=@ID "
        sSQL &= " and rpt.ImportDetailID=dt.s_ID and dt.s_Import_ID=i.s_ID"
        ' An explicit branch code takes priority; only without one, and only in multi-branch mode,
        ' is the permission-based branch filter from PhanQuyenChinhanh appended.
        If maChiNhanh <> "" Then
            sSQL &= " And i.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            sSQL &= PhanQuyenChinhanh("", "i")
        End If
        ' In selection-list mode the chosen customer list replaces the single ObjectID filter, and
        ' an empty ObjectID means no object filter at all.
        If Not IsObjSelectOption Then
            If ObjectID <> "" Then sSQL &= " and i.s_Object_ID=@ObjectID"
        Else
            sSQL &= " AND i.s_Object_ID in " & DanhSachChonKhachHang(CPUID)
        End If
        ' isOther widens the business codes from 'XH' alone to 'XH' and 'XK'.
        If isOther Then
            sSQL &= " and rpt.MaNghiepvu in ('XH','XK')"
        Else
            sSQL &= " and rpt.MaNghiepvu in ('XH')"
        End If


        sSQL &= " Group by i.s_Object_ID"

        ' The same aggregation repeats over the "other" import tables; an object with lots in both
        ' import sources gets two rows in rptProductOrder.
        sSQL += " Insert into rptProductOrder(ID,Object_ID,TotalOrder,TotalImport,m_Balance,f_Per)"
        sSQL += " Select @ID,i.s_Object_ID,"
        sSQL += " Sum(rpt.Qty*rpt.PriceOrder) as TotalOrder,sum(rpt.Qty*rpt.PriceImport) as TotalImport,"
        sSQL += " sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport)) as m_Balance,"
        sSQL += " f_Per=Case when sum(rpt.Qty*rpt.PriceImport)>0 then 100*sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport))/sum(rpt.Qty*rpt.PriceImport) "
        sSQL += " Else 100 end"
        sSQL += " from rptProduct_Order_ImportDetail rpt,Pr_ImportDetail_Other dt,Ls_Import_Other i "
        sSQL &= " where  rpt.[ID]=@ID and rpt.ImportDetailID=dt.s_ID and dt.s_Import_ID=i.s_ID"
        If maChiNhanh <> "" Then
            sSQL &= " And i.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            sSQL &= PhanQuyenChinhanh("", "i")
        End If
        If Not IsObjSelectOption Then
            If ObjectID <> "" Then sSQL &= " and i.s_Object_ID=@ObjectID"
        Else
            sSQL &= " AND i.s_Object_ID in " & DanhSachChonKhachHang(CPUID)
        End If
        If isOther Then
            sSQL &= " and rpt.MaNghiepvu in ('XH','XK')"
        Else
            sSQL &= " and rpt.MaNghiepvu in ('XH')"
        End If

        sSQL &= " Group by i.s_Object_ID"

        ' The final select reads back only this ID's rows and joins Ls_Objects to supply the
        ' object code and name.
        sSQL += " Select ls.s_Object_ID,ls.s_Name as Object_Name,r.TotalOrder,r.TotalImport,r.m_Balance,r.f_Per"
        sSQL += " from Ls_Objects ls ,rptProductOrder r where ls.s_ID=r.Object_ID and r.[ID]=@ID "
        sSQL += " Order by ls.s_Name asc,r.Product_Name asc"

        Return Me.getTableSQL(sSQL, p)

    End Function
#End Region


#Region "Tổng hợp bán hàng"

    ''' <summary>
    ''' For every order in the date range that holds a matching product, works out its collection
    ''' status from PR_NumberIncome and copies its lines into rptProductOrder, then returns those
    ''' lines with group and product names.
    ''' </summary>
    Function rptProductSale(ByVal CPUID As String, _
                            ByVal fromDate As Date, ByVal toDate As Date, _
                            ByVal Group_ID As String, ByVal Product_ID As String, _
                            ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double) As DataTable
        Dim p() As SqlParameter
        Dim sSQL As String = ""

        sSQL = " Delete from rptProductOrder where ID=@ID"
        ' The delete clears this ID's earlier rows, and the select returns one row per matching
        ' order with its total, because DISTINCT collapses the per-line join.
        sSQL += " Select distinct v.s_ID,v.m_OrderTotal from v_fullorder v, v_fullorderDetails dt, ls_Products ls "
        sSQL += " where v.s_ID=dt.s_Orderid and dt.s_Product_ID=ls.s_ID"
        ' Both DATEDIFF tests compare whole days, so an order is kept when fromDate <= order day
        ' <= toDate, whatever its time of day.
        sSQL += " AND Datediff(day,v.dt_OrderDate,@fromDate)<=0 AND Datediff(day,v.dt_OrderDate,@toDate)>=0"

        Dim iProduct_ID As Integer
        ' "", "0" and "-1" all mean no product filter; a product filter, when present, overrides
        ' the group filter.
        If Product_ID = "" OrElse Product_ID = "0" OrElse Product_ID = "-1" Then
            iProduct_ID = 0
        Else
            iProduct_ID = 1
        End If
        If iProduct_ID <> 0 Then
            sSQL &= " and ls.s_ID=@Product_ID"
        Else
            Dim iGroup_ID As Integer
            If Group_ID = "" OrElse Group_ID = "0" OrElse Group_ID = "-1" Then
                iGroup_ID = 0
            Else
                iGroup_ID = 1
            End If
            If iGroup_ID <> 0 Then sSQL += " and ls.s_ProductGroupID=@Group_ID"
        End If
        ReDim p(4)
        p(0) = New SqlParameter("@ID", CPUID)
        p(1) = New SqlParameter("@fromDate", fromDate)
        p(2) = New SqlParameter("@toDate", toDate)
        p(3) = New SqlParameter("@Group_ID", Group_ID)
        p(4) = New SqlParameter("@Product_ID", Product_ID)

        Dim dt As DataTable = Me.getTableSQL(sSQL, p)
        If dt Is Nothing Then Return Nothing

        For Each r As DataRow In dt.Rows
            Dim Total As Double = CDbl(r.Item("m_OrderTotal"))
            Dim NumberID As String = CStr(r.Item("s_ID"))
            ' ISNULL returns -1 when the order has no payment rows, which keeps "no payments"
            ' apart from payments that add up to zero.
            sSQL = "Select isnull(sum(m_total),-1) as T from PR_NumberIncome where s_NumberID=@NumberID"
            Dim tbIn As DataTable = Me.getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@NumberID", NumberID)})
            If tbIn Is Nothing Then Return Nothing
            Dim m_Total As Double = CDbl(tbIn.Rows(0).Item("T"))
            Dim Manghiepvu As String = "Thu hết"
            ' For example, with an order total of 1000, no payments give "Chưa thu" and T = 0,
            ' payments of 400 give "Thu một phần", and payments of 1000 or more keep "Thu hết".
            If m_Total = -1 Then
                Manghiepvu = "Chưa thu"
                m_Total = 0
            ElseIf m_Total < Total Then
                Manghiepvu = "Thu một phần"
            End If
            sSQL = "Insert into rptProductOrder (TotalOrder,ID,Manghiepvu,s_Order_ID,dt_OrderDate,Group_ID,Product_ID,Unit,Qty,Price,s_Note)"

            ' With isUnitDefault each product uses its own unit row from the unit table; otherwise
            ' every line is converted with the caller's sUnit and Exchange.
            If isUnitDefault Then
                Dim TableName As String
                TableName = getTableNameUnit(Unit)
                sSQL &= " Select @T,@ID,N'" & Manghiepvu & "',v.s_Order_ID,v.dt_OrderDate,ls.s_ProductGroupID,ls.s_ID,"
                sSQL &= " u.Unit,dt.f_Quantity*dt.f_Convert/u.ExChange as Qty,"
                ' Price takes off the amount discount, then the percent discount, then rescales to
                ' the report unit, for example (100-10)*(1-10/100)*24/12 = 162, while Qty 2
                ' becomes 2*12/24 = 1.
                sSQL &= " (dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*u.ExChange/dt.f_Convert as Price,dt.s_Note"
                sSQL &= " from v_fullorder v JOIN v_fullorderDetails dt ON v.s_ID=dt.s_OrderID "
                sSQL &= " JOIN ls_Products ls ON dt.s_Product_ID=ls.s_ID"
                sSQL &= " join [" & TableName & "] u On ls.s_ID=u.Product_Key"
            Else
                sSQL &= " Select @T,@ID,N'" & Manghiepvu & "',v.s_Order_ID,v.dt_OrderDate,ls.s_ProductGroupID,ls.s_ID,"
                sSQL &= " @sUnit,dt.f_Quantity*dt.f_Convert/@ExChange as Qty,"
                sSQL &= " (dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*@ExChange/dt.f_Convert as Price,dt.s_Note"
                sSQL &= " from v_fullorder v JOIN v_fullorderDetails dt ON v.s_ID=dt.s_OrderID "
                sSQL &= " JOIN ls_Products ls ON dt.s_Product_ID=ls.s_ID"
            End If
            ' Each insert copies only the lines of the current order, with the same product or
            ' group filter as the order query so that non-matching lines are left out.
            sSQL &= " where v.s_ID=@NumberID"
            Dim iProduct_ID1 As Integer
            If Product_ID = "" OrElse Product_ID = "0" OrElse Product_ID = "-1" Then
                iProduct_ID1 = 0
            Else
                iProduct_ID1 = 1
            End If
            If iProduct_ID1 <> 0 Then
                sSQL += " and ls.s_ID=@Product_ID"
            Else
                Dim iGroup_ID1 As Integer
                If Group_ID = "" OrElse Group_ID = "0" OrElse Group_ID = "-1" Then
                    iGroup_ID1 = 0
                Else
                    iGroup_ID1 = 1
                End If
                If iGroup_ID1 <> 0 Then
                    sSQL += " and ls.s_ProductGroupID=@Group_ID"
                End If
            End If

            ReDim p(6)
            p(0) = New SqlParameter("@ID", CPUID)
            p(1) = New SqlParameter("@NumberID", NumberID)
            p(2) = New SqlParameter("@Exchange", Exchange)
            p(3) = New SqlParameter("@sUnit", sUnit)
            p(4) = New SqlParameter("@Group_ID", Group_ID)
            p(5) = New SqlParameter("@Product_ID", Product_ID)
            ' @T is the collected amount (0 when nothing was collected), and it is stored in the
            ' TotalOrder column.
            p(6) = New SqlParameter("@T", m_Total)
            If Not execSQL(sSQL, p) Then Return Nothing


        Next
        ' Lines are grouped for display by product group name, then by collection status.
        sSQL = "Select ls.s_Name as GroupName,r.Manghiepvu as TinhTrangThu,r.s_Order_ID,r.dt_OrderDate,p.s_Product_ID,p.s_Name as ProductName,r.Unit,r.Qty,r.Price,r.s_Note "
        sSQL &= " from rptProductOrder r, Ls_ProductGroups ls,ls_Products p where r.Product_ID=p.s_ID AND r.Group_ID=ls.s_ID AND ID=@ID"
        sSQL &= " Order by ls.s_Name asc,r.Manghiepvu asc"

        Return getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function

    ''' <summary>
    ''' Builds per-product sales totals from rptTotalOrderProduct rows for this ID, which are read
    ''' after rptDetailProductOrder runs, and derives revenue, gross profit and margin on the client
    ''' side.
    ''' </summary>
    Function rptTongketBanHang_Mathang(ByVal CPUID As String, _
                                       ByVal fromDate As Date, ByVal toDate As Date, _
                                       ByVal Group_ID As String, ByVal Product_ID As String, _
                                       ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, _
                                       ByVal isOther As Boolean, ByVal isReturn As Boolean, _
                                       ByVal IsFiFo As Boolean, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Dim thanhcong As Boolean = rptDetailProductOrder(CPUID, "", "", fromDate, toDate, Group_ID, Product_ID, _
                                                             isUnitDefault, Unit, sUnit, Exchange, isOther, isReturn, _
                                                             IsFiFo, maChiNhanh, "", False, "", Branch_ID)
        If Not thanhcong Then Return Nothing
        Dim sSQL As String
        Dim p() As SqlParameter
        ReDim p(2)

        p(0) = New SqlParameter("@ID", CPUID)
        p(1) = New SqlParameter("@sUnit", sUnit)
        p(2) = New SqlParameter("@Exchange", Exchange)
        sSQL = ""

        Dim TableName As String = getTableNameUnit(Unit)

        sSQL = "Select ls.Product_ID,ls.Product_Name,ls.Unit"
        ' Giavon scales the unit cost m_Balance by the unit table's Exchange; because m_Balance is
        ' in the GROUP BY, a product sold at several cost prices gives one row per cost.
        sSQL &= " ,Giavon=(rpt.m_Balance*ls.Exchange)"

        sSQL &= " ,Sum(rpt.Qty) as Qty,Sum(rpt.TotalOrder) as TotalOrder"
        sSQL &= " ,sum(rpt.m_Discount-rpt.m_DisReturn) as m_Discount"
        sSQL &= " ,Sum(rpt.QtyReturn) as QtyReturn"
        sSQL &= " ,Sum(rpt.m_Return) as m_Return"
        sSQL &= " ,sum(rpt.Total) as Total"
        sSQL &= " ,sum(rpt.TotalImport) as TotalImport"

        ' Doanhthu, Laigop and Tile are typed float placeholders, so the loop below can write
        ' computed values into the returned table.
        sSQL &= " ,Doanhthu=CAST(0 as float)"
        ' Cost is charged only on net quantity, meaning sold quantity less returned quantity, at
        ' the row's unit cost.
        sSQL &= " ,Tienvon=SUM((rpt.Qty-rpt.QtyReturn)*rpt.m_Balance)"
        sSQL &= " ,Laigop=CAST(0 as float)"
        sSQL &= " ,Tile=CAST(0 as float)"

        sSQL &= " from rptTotalOrderProduct rpt"
        sSQL &= " JOIN [" & TableName & "] ls ON ls.Product_Key=rpt.Product_ID"
        sSQL &= " where  rpt.[ID]=@ID "
        sSQL &= " Group by ls.Product_ID,ls.Product_Name,ls.Unit,rpt.m_Balance,ls.Exchange"
        sSQL &= " Order by ls.Product_Name"
        Dim d As Double
        Dim dt As DataTable = Me.getTableSQL(sSQL, p)
        If dt IsNot Nothing Then
            For Each r As DataRow In dt.Rows
                d = CDbl(IsNull(r.Item("tienvon"), 0))
                r.Item("Doanhthu") = IsNull(r.Item("TotalOrder"), 0) - IsNull(r.Item("m_Discount"), 0) - IsNull(r.Item("m_Return"), 0)
                'doanh thu = tong doanh so(ban) - tien chiet khau - tien hang tra lai
                r.Item("Laigop") = IsNull(r.Item("Doanhthu"), 0) - IsNull(r.Item("Tienvon"), 0)
                ' Tile is profit as a percent of cost, for example revenue 1200 against cost 1000
                ' gives Laigop 200 and Tile 20; zero cost gives DBNull instead of dividing by
                ' zero.
                If d = 0 Then
                    r.Item("Tile") = DBNull.Value
                Else
                    ' Format and then CDbl round the percentage to at most two decimal places.
                    r.Item("Tile") = CDbl(Format(100 * r.Item("Laigop") / d, "#,##0.##"))
                End If
            Next
        End If
        Return dt
    End Function

    Function rptTongketBanHang_Phieuxuat(ByVal CPUID As String, _
                                         ByVal fromDate As Date, ByVal toDate As Date, _
                                         ByVal ObjectID As String, ByVal ObjectGroup_ID As String, _
                                         ByVal IsFiFo As Boolean, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable

        ' Runs the detail costing step filtered by customer and customer group instead of by
        ' product group and product.
        Dim thanhcong As Boolean = rptDetailProductOrder(CPUID, ObjectGroup_ID, ObjectID, fromDate, toDate, "", "", _
                                                             True, 3, "", 1, False, False, IsFiFo, maChiNhanh, "", False, "", "")
        If Not thanhcong Then Return Nothing

        Return Nothing
    End Function


#End Region

#Region "Tính giá gốc FiFo"
    ''' <summary>
    ''' Returns every import lot (QImport &lt;&gt; 0) up to and including dayMonth for the products
    ''' listed under this ID, with QImport reduced so that it shows the quantity already used from
    ''' each lot rather than the quantity still in stock.
    ''' </summary>
    Private Function getDataImport(ByVal ID As String, ByVal dayMonth As Date) As DataTable
        Dim sSQL As String = ""
        Dim p() As SqlParameter
        ReDim p(1)

        p(0) = New SqlParameter("@dayMonth", dayMonth)
        p(1) = New SqlParameter("@ID", ID)


        ' On-hand stock per store and product, in base units through Exchange, over all stock-card
        ' rows before the day after dayMonth.
        sSQL = "Select v.Store_ID,v.Product_ID,isnull(sum(v.Exchange*(v.QImport-v.QOrder)),0) as Instock "
        sSQL &= " from v_thekho v,rptListProduct p "
        sSQL &= " where v.Product_ID=p.Product_ID and p.[ID]=@ID"
        ' Comparing against the next day with < includes every row on dayMonth, whatever its time.
        sSQL &= " and v.dayMonth<'" & Format(dayMonth.AddDays(1), "yyyy-MM-dd") & "'"
        sSQL &= " Group by v.Store_ID,v.Product_ID"

        Dim dtInstock As DataTable = Me.getTableSQL(sSQL, p)

        sSQL = "Select v.Store_ID, v.IDDetail, v.Product_ID, v.DayMonth, v.QImport*v.Exchange as QImport, "
        ' Lot quantity is converted to base units and OriPrice to a price per base unit; nDay
        ' counts days from a fixed reference date.
        sSQL &= " v.OriPrice/v.Exchange as Price, Datediff(day,'2009-1-1',v.DayMonth) as nDay, v.Ordinal, v.i_IDSort "
        sSQL &= " FROM v_thekho v,rptListProduct p"
        sSQL &= " WHERE v.Product_ID=p.Product_ID and p.[ID]=@ID"
        sSQL &= " and v.QImport<>0"
        sSQL &= " and v.dayMonth" & "<" & "'" & Format(dayMonth.AddDays(1), "yyyy-MM-dd") & "'"
        ' Lots come newest first, so remaining stock is matched against the most recent imports.
        sSQL &= " Order by v.Store_ID,v.Product_ID asc, v.DayMonth desc,v.Ordinal asc,v.i_IDSort desc"

        p(0) = New SqlParameter("@dayMonth", dayMonth)
        p(1) = New SqlParameter("@ID", ID)
        Dim dtImport As DataTable = Me.getTableSQL(sSQL, p)
        Dim sE As String
        ' Remaining stock uses up the newest lots first, for example lots of 10, 20 and 30 with 25
        ' in stock become 0, 5 and 30, so what is left in QImport (35) is the imported total less
        ' the stock on hand.
        For Each r As DataRow In dtInstock.Rows
            Dim i As Integer = 0
            Dim Qty As Double = CDbl(r.Item("Instock"))

            ' Store and product values are quote-escaped for the DataTable filter, and the sort
            ' repeats the SQL order for each store and product.
            Dim sel() As DataRow = dtImport.Select("Store_ID='" & r.Item("Store_ID").ToString.Replace("'", "''") & "' and Product_ID='" & r.Item("Product_ID").ToString.Replace("'", "''") & "'", "DayMonth desc,Ordinal asc,i_IDSort desc")
            Do While (Qty > 0 And i < sel.Length)
                If Qty > sel(i).Item("QImport") Then
                    Qty -= sel(i).Item("QImport")
                    sel(i).Item("QImport") = 0
                    i += 1
                Else
                    sel(i).Item("QImport") -= Qty
                    Qty = 0
                End If
            Loop
            If Qty > 0 Then
                sE = "Xem lai gia thuat ? khong phan bo het hang ton ?"
            End If
        Next
        Return dtImport
    End Function
    ''' <summary>
    ''' Rebuilds rptListProduct for this ID as the distinct products sold in the period under the
    ''' object and product filters, which is the product set that getDataImport joins on.
    ''' </summary>
    Private Sub FillProduct_Object(ByVal CPUID As String, _
                               ByVal fromDate As Date, ByVal toDate As Date, _
                               ByVal ObjectGroup_ID As String, ByVal Object_ID As String, _
                               ByVal Group_ID As String, ByVal Product_ID As String, ByVal isOther As Boolean)
        Dim sSQL As String = ""
        Dim p(6) As SqlParameter

        p(0) = New SqlParameter("@ID", CPUID)
        p(1) = New SqlParameter("@fromDate", fromDate)
        p(2) = New SqlParameter("@toDate", toDate)
        p(3) = New SqlParameter("@Object_ID", Object_ID)
        p(4) = New SqlParameter("@Group_ID", Group_ID)
        p(5) = New SqlParameter("@Product_ID", Product_ID)
        p(6) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)

        sSQL = "Delete from rptListProduct where [ID]=@ID"

        sSQL &= " Insert into rptListProduct([ID],Product_ID)"
        sSQL &= " Select Distinct @ID,dt.s_Product_ID from V_OrderDetail dt, v_fullorder o, Ls_Objects ls "

        sSQL &= " where o.s_ObjectID=ls.s_ID and dt.s_OrderID=o.s_ID  "

        ' getQueryDate supplies the order-date range condition on o.dt_OrderDate.
        sSQL &= " and " & getQueryDate(fromDate, toDate, "o.dt_OrderDate")
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then sSQL &= " and o.s_ObjectID=@Object_ID"
            If ObjectGroup_ID <> "" Then sSQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
        Else
            sSQL &= " AND o.s_ObjectID in " & DanhSachChonKhachHang(CPUID)
        End If
        ' In product-selection mode the tmpProductSelected list for this ID replaces the group and
        ' product filters; the ID is quote-escaped because it is placed inline in the SQL text.
        If Not IsProSelectOption Then
            If Group_ID <> "" Then sSQL &= " and dt.GroupKey=@Group_ID"
            If Product_ID <> "" Then sSQL &= " and dt.s_Product_ID=@Product_ID"
        Else
            sSQL &= " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=N'" & CPUID.Replace("'", "''") & "')"
        End If
        ' With isOther, products from the "other" order tables are added as well.
        If isOther Then
            sSQL &= " Insert into rptListProduct([ID],Product_ID)"
            sSQL &= " Select Distinct @ID,dt.s_Product_ID from pr_OrderDetail_Other dt,ls_products ls, Ls_Order_other o, "
            sSQL &= " Ls_Objects obj WHERE o.s_ObjectID=obj.s_ID and dt.s_Product_ID=ls.s_ID and dt.s_OrderID=o.s_ID  "
            sSQL &= " and " & getQueryDate(fromDate, toDate, "o.dt_OrderDate")

            If Not IsObjSelectOption Then
                If Object_ID <> "" Then sSQL &= " and o.s_ObjectID=@Object_ID"
                If ObjectGroup_ID <> "" Then sSQL &= " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            Else
                sSQL &= " AND o.s_ObjectID in " & DanhSachChonKhachHang(CPUID)
            End If

            If Not IsProSelectOption Then
                If Group_ID <> "" Then sSQL &= " and ls.s_ProductGroupID=@Group_ID"
                If Product_ID <> "" Then sSQL &= " and dt.s_Product_ID=@Product_ID"
            Else
                sSQL &= " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=N'" & CPUID.Replace("'", "''") & "')"
            End If
            ' Products already inserted from regular orders are skipped, so each product appears
            ' once per ID.
            sSQL &= " and dt.s_Product_ID not in (Select Product_ID from rptListProduct where [ID]=@ID)"
        End If


        Me.execSQL(sSQL, p)
    End Sub

    Function FillOrderTotal(ByVal CPUID As String, _
                           ByVal fromDate As Date, ByVal toDate As Date, _
                           ByVal IsFiFo As Boolean, ByVal maChiNhanh As String) As DataTable
        Dim sSQL As String = ""

        rptDetailProductOrder(CPUID, "", "", fromDate, toDate, "", "", _
                                                             True, 3, "", 1, False, False, IsFiFo, maChiNhanh, "", False, "", "")
        Return Nothing

    End Function
    ''' <summary>
    ''' Writes one allocation row, meaning a sold quantity matched to one import detail lot with its
    ''' sale and import prices; rptTongHopHangxuat_NCC later groups these rows by ID, ImportDetailID
    ''' and Manghiepvu. Parameters are bound by name, so their order in the array does not matter.
    ''' </summary>
    Private Function InsertRptProductOrder_DetailImport(ByVal CPUID As String, ByVal Product_ID As String, ByVal Qty As Double, ByVal PriceOrder As Double, ByVal PriceImport As Double, ByVal ImportDetailID As String, ByVal Manghiepvu As String, ByVal NumberID As String, ByVal NumberDetailID As String) As Boolean
        Dim sSQL As String = ""
        sSQL = "Insert into rptProduct_Order_ImportDetail(ID,Product_ID,Qty,PriceOrder,PriceImport,ImportDetailID,Manghiepvu,NumberID ,NumberDetailID)"
        sSQL &= " values(@ID,@Product_ID,@Qty,@PriceOrder,@PriceImport,@ImportDetailID,@Manghiepvu,@NumberID ,@NumberDetailID)"
        Dim p(8) As SqlParameter
        p(0) = New SqlParameter("@ID", CPUID)
        p(1) = New SqlParameter("@Product_ID", Product_ID)
        p(2) = New SqlParameter("@Qty", Qty)
        p(3) = New SqlParameter("@PriceOrder", PriceOrder)
        p(4) = New SqlParameter("@ImportDetailID", ImportDetailID)
        p(5) = New SqlParameter("@PriceImport", PriceImport)
        p(6) = New SqlParameter("@Manghiepvu", Manghiepvu)
        p(7) = New SqlParameter("@NumberID", NumberID)
        p(8) = New SqlParameter("@NumberDetailID", NumberDetailID)
        Return execSQL(sSQL, p)
    End Function
#End Region

End Class
