' Serves sales-order data access: it looks up the latest historic price of a product for a
' customer, computes customer debt and payment figures as of an order's date, totals sold
' quantities over a date range, and saves, loads, lists and deletes draft orders held in Ls_Orders
' with their lines in PR_OrderDetails. Each method builds parameterized SQL and runs it through
' the inherited getTableSQL, getDatasetSQL or execSQL, and most treat a Nothing result as a failed
' query. Saving a draft must insert the header before its lines, because each line takes the
' header's freshly generated s_ID. Loading finds a draft either by its s_ID or by stepping to a
' neighbour through i_IDSort.
Imports System.Data.SqlClient
Imports TorbeVia.Model

Partial Public Class DALLS_Order
    Inherits DALSQL

#Region "Price Near"
    ''' <summary>
    ''' Clears every ByRef output first, so callers see zeros and an empty date on every early
    ''' return. Returns an empty string when either ID is empty or when the ViewPriceNear flag in
    ''' tblConfig is false. Returns an error text when the history query fails. Otherwise returns a
    ''' one-line summary of the newest matching history row.
    ''' </summary>
    Public Function Load_PriceNearHis(ByVal IDProduct As String, ByVal IDObject As String, ByVal fomatCus As String, ByVal sysCus As String, Optional ByRef dtNear As String = "", Optional ByRef PriceNear As Double = 0, Optional ByRef DisNear As Double = 0, Optional ByRef QtyNear As Double = 0, Optional ByRef DisNear2 As Double = 0) As String
        dtNear = ""
        PriceNear = 0
        DisNear = 0
        DisNear2 = 0
        QtyNear = 0
        If IDProduct = "" OrElse IDObject = "" Then
            Return ""
        End If
        Dim dtCong As DataTable = getTableSQL("Select ViewPriceNear from tblConfig")
        ' If tblConfig has no row, the check is skipped and the lookup goes ahead.
        If dtCong IsNot Nothing AndAlso dtCong.Rows.Count > 0 Then
            If Not dtCong.Rows(0)("ViewPriceNear") Then Return ""
        End If
        Dim info As String = ""
        Dim dtNearPrice As DataTable = Nothing
        Dim Sql = ""
        Sql = "Select TOP 1 *"
        Sql += " from PR_HisPriceNear dt"
        Sql += " where dt.s_Product_ID=@s_Product_ID"
        ' An empty IDObject was already rejected above, so this customer filter is always
        ' appended.
        If IDObject <> "" Then
            Sql += " AND dt.s_ObjectID=@IDObject"
        End If
        Sql += " Order by dt_OrderDate desc"
        dtNearPrice = getTableSQL(Sql, New SqlParameter("@s_Product_ID", IDProduct), New SqlParameter("@IDObject", IDObject))
        If dtNearPrice Is Nothing Then
            Return "Lỗi truy xuất dữ liệu"
        End If
        ' With no history row the result is an empty string and the outputs stay at zero.
        If dtNearPrice.Rows.Count = 0 Then
            Return info
        End If
        QtyNear = CDbl(dtNearPrice.Rows(0)("f_Quantity"))
        PriceNear = CDbl(IsNull(dtNearPrice.Rows(0)("m_price"), 0))
        DisNear = CDbl(IsNull(dtNearPrice.Rows(0)("f_Discount"), 0))
        ' The percentage discount falls back to f_Per only when f_Discount is zero. For example,
        ' f_Discount 0 and f_Per 5 give DisNear 5. The fixed amount m_Discount is never copied
        ' into DisNear.
        If DisNear = 0 Then DisNear = CDbl(IsNull(dtNearPrice.Rows(0)("f_Per"), 0))
        dtNear = Format(dtNearPrice.Rows(0)("dt_OrderDate"), "dd/MM/yyyy")
        ' The quantity pattern groups thousands, so 1200 is shown as "1,200" under a culture that
        ' uses commas. The price uses the caller's fomatCus pattern, followed by the sysCus suffix
        ' and the unit.
        info = Format(dtNearPrice.Rows(0)("dt_OrderDate"), "dd/MM/yyyy") & " - SL:" & Format(IsNull(dtNearPrice.Rows(0)("f_Quantity"), 0), "#,###0") _
               & " Giá: " & Format(IsNull(dtNearPrice.Rows(0)("m_price"), 0), fomatCus) & sysCus & "/" & dtNearPrice.Rows(0)("s_Unit").ToString
        ' At most one discount segment is added, in this priority: percentage f_Discount, then
        ' fixed amount m_Discount with the currency suffix, then percentage f_Per.
        If dtNearPrice.Rows(0)("f_Discount") <> 0 Then
            info &= " - CK " & dtNearPrice.Rows(0)("f_Discount").ToString & "%"
        ElseIf dtNearPrice.Rows(0)("m_Discount") <> 0 Then
            info &= " - CK " & Format(dtNearPrice.Rows(0)("m_Discount"), "#,##0.##") & sysCus
        Else
            If dtNearPrice.Rows(0)("f_Per") <> 0 Then
                info &= " - CK " & dtNearPrice.Rows(0)("f_Per").ToString & "%"
            End If
        End If
        Return info
    End Function
#End Region

    ''' <summary>
    ''' Sends four SELECTs in one batch. Table 0 gives the order's date and customer. Tables 1 to 3
    ''' give amounts tied to this order: income entries with i_PaymentDebt=0, return payments, and
    ''' offset vouchers. Their sum goes to tongtien. The return value is the customer's unpaid 331
    ''' balance in V_DebtSale before the order date. If the order is not found, both results stay
    ''' untouched apart from returning 0.
    ''' </summary>
    Public Function nophieucu(ByVal Order_ID As String, ByRef tongtien As Double) As Double
        Dim ngay As Date
        Dim ds As DataSet
        Dim IDObj As String
        Dim sql = ""
        sql = "Select TOP 1 v.dt_OrderDate,v.s_ObjectID"
        sql += " from v_fullorder v"
        sql += " where v.s_ID=@ID"
        sql += " Select t=sum(pr.m_Total) from LS_Income ls"
        sql += " JOIN Pr_NumberIncome pr ON pr.s_IncomeID=ls.s_ID"
        sql += " where ls.i_PaymentDebt=0 AND pr.s_NumberID=@ID"
        sql += " select t= sum(m_pay) from Pr_OrderImportReturnPay where OrderID=@ID"
        sql += " select t= sum(m_pay) from PR_ChungtuCantru where OrderID=@ID"
        ds = Me.getDatasetSQL(sql, New SqlClient.SqlParameter("@ID", Order_ID))
        If ds Is Nothing OrElse ds.Tables(0).Rows.Count = 0 Then
            Return 0
        End If
        Dim dt As DataTable = ds.Tables(0)
        ngay = dt.Rows(0)("dt_OrderDate")
        IDObj = dt.Rows(0)("s_ObjectID").ToString
        ' A NULL sum counts as 0. For example, 500000 + NULL + 200000 gives tongtien = 700000.
        tongtien = IsNull(ds.Tables(1).Rows(0)("t"), 0) + IsNull(ds.Tables(2).Rows(0)("t"), 0) + IsNull(ds.Tables(3).Rows(0)("t"), 0)
        ' DayMonth must be strictly earlier than the order date, so entries on the order's own day
        ' are excluded.
        sql = "Select isnull(sum([331]-[Pay331]),0) as T from V_DebtSale where Object_ID=@ObjID AND DayMonth<@d"
        dt = Me.getTableSQL(sql, New SqlClient.SqlParameter("@d", ngay), New SqlClient.SqlParameter("@ObjID", IDObj))
        If dt Is Nothing Then
            Return 0
        End If
        ' The query's isnull makes T zero when the customer has no earlier rows.
        Dim kq As Double = dt.Rows(0)("T")
        Return kq
    End Function

    ''' <summary>
    ''' Gives the same prior-balance figure as nophieucu, but reads V_DebtSale2 and does not compute
    ''' the paid total. It returns 0 when the order is missing or the balance query fails.
    ''' </summary>
    Public Function nophieucu2(ByVal Order_ID As String) As Double
        Dim ngay As Date
        Dim IDObj As String
        Dim sql = ""
        sql = "Select TOP 1 dt_OrderDate,s_ObjectID from v_fullorder where s_ID=@Order_ID"
        Dim dt As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter("@Order_ID", Order_ID))
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            Return 0
        End If
        ngay = dt.Rows(0)("dt_OrderDate")
        IDObj = dt.Rows(0)("s_ObjectID")
        sql = "Select isnull(sum([331]-[Pay331]),0) as T from V_DebtSale2 where Object_ID=@ObjID AND DayMonth<@d"
        dt = Me.getTableSQL(sql, New SqlClient.SqlParameter("@d", ngay), New SqlClient.SqlParameter("@ObjID", IDObj))
        If dt Is Nothing Then
            Return 0
        End If
        Dim kq As Double = dt.Rows(0)("T")
        Return kq
    End Function

    ''' <summary>
    ''' Returns the order's m_Cash only when the order is flagged as paid in cash, or as fully paid
    ''' with no prepayment. Otherwise it returns 0, and it also returns 0 when the order is missing
    ''' or the query fails.
    ''' </summary>
    Public Function DaThanhToan(ByVal Order_ID As String) As Double
        Dim sql = ""
        sql = "Select TOP 1 m_Cash from v_fullorder where s_ID=@ID and (b_isCash=1 or (b_isCashAll=1 and b_isCashPrepay =0)) "
        Dim dt As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter("@ID", Order_ID))
        If dt Is Nothing Then Return 0
        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)("m_Cash")
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Computes a running amount for the order's customer up to and including the order date. Note
    ''' the &lt;= here, unlike the strict &lt; used in nophieucu. If the order is missing or the
    ''' batch fails, it returns 0.
    ''' </summary>
    Public Function GoidauConlai(ByVal Order_ID As String) As Double
        Dim ngay As Date
        Dim kq As Double = 0
        Dim sql As String = ""
        sql = "Select * from v_fullorder where s_ID=@Order_ID"
        Dim dt As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter("@Order_ID", Order_ID))
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            Return 0
        End If
        ngay = dt.Rows(0)("dt_OrderDate")
        Dim IDObj As String = dt.Rows(0)("s_ObjectID")
        sql = "Select isnull(sum(m_total),0)as m_total from ls_income where i_paymentdebt=2 and s_Object_ID=@s_Object_ID and dt_dayMonth<=@d"
        sql &= " Select isnull(Sum(m_CurIncome),0) as m_total from ls_objects where s_ID=@s_Object_ID"
        sql &= " Select isnull(sum(m_total),0)as m_total from ls_income where i_paymentdebt=1 and s_Object_ID=@s_Object_ID and dt_dayMonth<=@d"
        sql &= " Select isnull(sum(m_total),0)as m_total from ls_Outcome where i_paymentdebt=3 and s_Object_ID=@s_Object_ID and dt_dayMonth<=@d"
        sql &= " Select isnull(sum(tiencoc),0)as m_total from Ls_ImportReturns where s_Object_ID=@s_Object_ID and dt_ImportDate<=@d"
        Dim dtsc As DataSet = Me.getDatasetSQL(sql, New SqlClient.SqlParameter("@s_Object_ID", IDObj), New SqlClient.SqlParameter("@d", ngay))
        If dtsc IsNot Nothing Then
            ' The result is income type 2, plus the customer's m_CurIncome, minus income type 1,
            ' minus outcome type 3, plus import-return deposits. For example, 1,000,000 + 200,000
            ' − 300,000 − 100,000 + 50,000 = 850,000. Each part is already wrapped in isnull, so
            ' an empty part counts as 0.
            kq = dtsc.Tables(0).Rows(0)("m_Total") + dtsc.Tables(1).Rows(0)("m_Total") - dtsc.Tables(2).Rows(0)("m_Total") - dtsc.Tables(3).Rows(0)("m_Total") + dtsc.Tables(4).Rows(0)("m_Total")
        End If
        Return kq
    End Function

    ''' <summary>
    ''' Totals the sold quantity per product code, name and unit over orders dated within the range.
    ''' </summary>
    Public Function getListItemSale(ByVal dtFrom As Date, ByVal dtTo As Date) As DataTable
        Dim sql = ""
        sql += "select dt.Product_IdChar,dt.Product_Name,dt.s_Unit,sum(dt.f_Quantity)as Qty from V_Orders v,v_OrderDetail dt"
        ' DATEDIFF by day ignores the time of day, so both ends are inclusive. Orders at any time
        ' on dtTo's day are counted.
        sql += " where v.s_ID=dt.s_OrderID and datediff(day,@dtFrom,v.dt_orderdate)>=0 and datediff(day,@dtTo,v.dt_orderdate)<=0"
        sql += " Group by dt.Product_IdChar,dt.Product_Name,dt.s_Unit"
        Return Me.getTableSQL(sql, New SqlClient.SqlParameter("@dtFrom", dtFrom), New SqlClient.SqlParameter("@dtTo", dtTo))
    End Function

#Region "SalesPrepare"
    ''' <summary>
    ''' Gives the line a new ID, writing it back onto m, and inserts the line for m.s_OrderID.
    ''' Returns whether execSQL succeeded.
    ''' </summary>
    Private Function UPDATEDETAIL_Temp(ByVal m As MPR_OrderDetail) As Boolean
        m.s_ID = getNewID()
        Dim sql = "Insert into [PR_OrderDetails]([s_ID], [s_OrderID], [s_Product_ID], [f_Quantity], [m_Price], [f_Discount], [m_Discount], [f_VAT],"
        sql += " [s_Store_ID], [s_Unit], [f_Convert], [s_Note], [b_isPromotion], [b_isFix])"
        sql += " values(@s_ID, @s_OrderID, @s_Product_ID, @f_Quantity, @m_Price, @f_Discount, @m_Discount, @f_VAT,"
        sql += " @s_Store_ID, @s_Unit, @f_Convert, @s_Note, @b_isPromotion, @b_isFix)"
        Dim param(17) As SqlClient.SqlParameter
        param(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        param(1) = New SqlClient.SqlParameter("@s_OrderID", m.s_OrderID)
        param(2) = New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)
        param(3) = New SqlClient.SqlParameter("@f_Quantity", m.f_Quantity)
        param(4) = New SqlClient.SqlParameter("@m_Price", m.m_Price)
        param(5) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
        param(6) = New SqlClient.SqlParameter("@m_Discount", m.m_Discount)
        param(7) = New SqlClient.SqlParameter("@f_VAT", m.f_VAT)
        param(8) = New SqlClient.SqlParameter("@s_Store_ID", m.s_Store_ID)
        param(9) = New SqlClient.SqlParameter("@s_Unit", m.s_Unit)
        param(10) = New SqlClient.SqlParameter("@f_Convert", m.f_Convert)
        param(11) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        param(12) = New SqlClient.SqlParameter("@b_isPromotion", m.b_isPromotion)
        param(13) = New SqlClient.SqlParameter("@b_isFix", m.b_isFix)
        param(14) = New SqlClient.SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(sql, param)
    End Function
    ''' <summary>
    ''' The next sort number is the current maximum i_IDSort plus 1. For example, a maximum of 41
    ''' gives 42. An empty table yields NULL, which becomes 0 + 1 = 1. A failed query yields 0.
    ''' </summary>
    Public Function getOrdinalTemp() As Integer
        Dim id As Integer = 0
        Dim sql = "select max(i_IDSort)as c from Ls_Orders"
        Dim dt As DataTable = Me.getTableSQL(sql)
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            id = IsNull(dt.Rows(0)(0), 0) + 1
        End If
        Return id
    End Function
    ''' <summary>
    ''' Assigns the sort number and a new ID onto m, then inserts the header. Only after that does
    ''' it insert the item lines and then the service lines. It returns False at the first line that
    ''' fails. Rows written before the failure are not removed here.
    ''' </summary>
    Public Function UPDATEDBtmp(ByVal m As MLS_Order) As Boolean
        m.i_IDSort = getOrdinalTemp()
        Dim tbName = "Ls_Orders"
        Dim detailName = "PR_OrderDetails"

        m.s_ID = getNewID()
        Dim sql = getSQLInsertTemp(m, tbName)

        Dim param(16) As SqlClient.SqlParameter
        param(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        param(1) = New SqlClient.SqlParameter("@s_Order_ID", m.s_Order_ID)
        param(2) = New SqlClient.SqlParameter("@dt_OrderDate", m.dt_OrderDate)
        param(3) = New SqlClient.SqlParameter("@s_EmployeeID", m.s_EmployeeID)
        param(4) = New SqlClient.SqlParameter("@s_ObjectID", m.s_ObjectID)
        param(5) = New SqlClient.SqlParameter("@m_Ordertotal", m.m_Ordertotal)
        param(6) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        param(7) = New SqlClient.SqlParameter("@f_VAT", m.f_VAT)
        param(8) = New SqlClient.SqlParameter("@m_VAT", m.m_VAT)
        param(9) = New SqlClient.SqlParameter("@m_OrderTotalDiscount", m.m_OrderTotalDiscount)
        param(10) = New SqlClient.SqlParameter("@f_Per", m.f_Per)
        param(11) = New SqlClient.SqlParameter("@m_Per", m.m_Per)
        param(12) = New SqlClient.SqlParameter("@s_Word", m.s_Word)
        param(13) = New SqlClient.SqlParameter("@s_GroupProduct", m.s_GroupProduct)
        param(14) = New SqlClient.SqlParameter("@s_FullOrderDate", m.s_FullOrderDate)
        param(15) = New SqlClient.SqlParameter("@s_Creator", m.s_Creator)
        param(16) = New SqlClient.SqlParameter("@s_Editor", m.s_Editor)
        If execSQL(sql, param) Then
            If m.arrDetail IsNot Nothing AndAlso m.arrDetail.Count > 0 Then
                For Each md As MPR_OrderDetail In m.arrDetail
                    ' Each line points to the header's newly generated ID, which is why the header
                    ' insert has to succeed first.
                    md.s_OrderID = m.s_ID
                    If Not UPDATEDETAIL_Temp(md) Then
                        Return False
                    End If
                Next
            End If
            If m.arrService IsNot Nothing AndAlso m.arrService.Count > 0 Then
                For Each md As MPR_OrderDetail In m.arrService
                    md.s_OrderID = m.s_ID
                    ' Service entries go into the same detail table and are marked with
                    ' b_isPromotion = True. This changes the caller's objects too.
                    md.b_isPromotion = True
                    If Not UPDATEDETAIL_Temp(md) Then
                        Return False
                    End If
                Next
            End If
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' A non-numeric ID is looked up as an exact s_ID. A numeric ID is treated as an i_IDSort
    ''' position, and the adjacent draft is returned instead. For example, "42" with isNext True
    ''' returns the draft with the smallest i_IDSort above 42, and with isNext False the largest
    ''' below 42. The method returns Nothing when the query fails or nothing matches.
    ''' </summary>
    Public Function getInfotmp(ByVal ID As String, ByVal isNext As Boolean) As MLS_Order
        Dim sql = ""
        If Not IsNumeric(ID) Then
            sql += " SELECT v.*,e.s_Name AS EmployeeName, o.s_Name AS ObjectName, o.s_Object_ID as ObjectID,o.s_Address,o.s_Phone1"
            sql += " FROM Ls_Orders v"
            sql += " LEFT JOIN LS_Objects o ON v.s_ObjectID = o.s_ID"
            sql += " LEFT JOIN LS_Employees e ON v.s_EmployeeID = e.s_ID"
            sql += " where v.s_ID=@s_ID"
        Else
            sql += " SELECT Top 1 v.*,e.s_Name AS EmployeeName, o.s_Name AS ObjectName, o.s_Object_ID as ObjectID,o.s_Address,o.s_Phone1"
            sql += " FROM Ls_Orders v"
            sql += " LEFT JOIN LS_Objects o ON v.s_ObjectID = o.s_ID"
            sql += " LEFT JOIN LS_Employees e ON v.s_EmployeeID = e.s_ID"
            If isNext Then
                sql += " where v.i_IDSort>@s_ID"
                sql += " Order by v.i_IDSort asc"
            Else
                sql += " where v.i_IDSort<@s_ID"
                sql += " Order by v.i_IDSort desc"
            End If
        End If
        Dim dt As DataTable = getTableSQL(sql, New SqlClient.SqlParameter("@s_ID", ID))
        If dt Is Nothing Then Return Nothing
        If dt.Rows.Count > 0 Then
            Dim row As DataRow
            row = dt.Rows(0)
            Dim m As New MLS_Order
            If Not IsNothing(row) Then
                ' Marks the order as a draft, so callers can tell it came from Ls_Orders.
                m.isTemp = True
                m.s_ID = row("s_ID")
                m.s_Order_ID = row("s_Order_ID")
                ' Missing dates default to the current time, missing numbers to 0, and missing
                ' texts to an empty string.
                m.dt_OrderDate = IsNull(row("dt_OrderDate"), Now)
                m.s_EmployeeID = IsNull(row("s_EmployeeID"), "")
                m.s_ObjectID = IsNull(row("s_ObjectID"), "")
                m.m_Ordertotal = IsNull(row("m_Ordertotal"), 0)
                m.s_Note = IsNull(row("s_Note"), "")
                m.f_VAT = IsNull(row("f_VAT"), 0)
                m.m_VAT = IsNull(row("m_VAT"), 0)
                m.m_OrderTotalDiscount = IsNull(row("m_OrderTotalDiscount"), 0)
                m.f_Per = IsNull(row("f_Per"), 0)
                m.m_Per = IsNull(row("m_Per"), 0)
                m.i_IDSort = IsNull(row("i_IDSort"), 0)
                m.s_Creator = IsNull(row("s_Creator"), "")
                m.s_Editor = IsNull(row("s_Editor"), "")
                m.dt_Create = IsNull(row("dt_Create"), Now)
                m.dt_Edit = IsNull(row("dt_Edit"), Now)
                m.ObjectName = IsNull(row("ObjectName"), "")
                m.Address = IsNull(row("s_Address"), "")
                m.Phone = IsNull(row("s_Phone1"), "")
                GetInfoDetailTmp(m.s_ID, m.arrDetail, m.arrService)
            End If
            Return m
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Deletes only the header row. This statement does not touch the rows in PR_OrderDetails that
    ''' carry this s_OrderID.
    ''' </summary>
    Public Function removeOrderTempById(ByVal orderId As String) As Boolean
        Dim sql As String = "DELETE FROM Ls_Orders WHERE s_ID=@s_ID"
        Return Me.execSQL(sql, New SqlClient.SqlParameter("@s_ID", orderId))
    End Function
    ''' <summary>
    ''' Lists drafts dated within the range, both ends inclusive by day, newest first. Every row
    ''' gets the constant text columns sDel and sSelect. The left join keeps drafts that have no
    ''' matching customer, and TenKH is NULL for them.
    ''' </summary>
    Public Function getListTmp(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sql As String = "SELECT N'Xóa'as sDel,N'Chọn'as sSelect,v.*,o.s_Name as TenKH"
        sql += " FROM Ls_Orders v "
        sql += " left join ls_Objects o ON v.s_ObjectID=o.s_ID"
        sql += " WHERE Datediff(day,@fromDate,dt_OrderDate)>=0 AND Datediff(day,@toDate,dt_OrderDate)<=0"
        sql += " ORDER BY dt_orderdate DESC"
        Dim param(1) As SqlClient.SqlParameter
        param(0) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(1) = New SqlClient.SqlParameter("@toDate", toDate)
        Dim dt As DataTable = getTableSQL(sql, param)
        Return dt
    End Function
#End Region
End Class
