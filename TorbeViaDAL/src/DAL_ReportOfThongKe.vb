' Report queries for a date range over customers and products, each built as SQL text and run
' through the inherited getTableSQL. The two customer reports read order headers from V_FullOrder,
' and the product report joins order details to their orders. Every query passes toDate plus one
' day as the upper bound, so orders at any time on the last day are counted.
Imports System.Data.SqlClient


Public Class DAL_ReportOfThongKe
    Inherits DALSQL


    ''' <summary>
    ''' Thống kê những khách hàng không mua hàng theo ngày
    ''' </summary>
    Function rptThongKeKhachKoMuaHang(ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
        Dim s As String = ""
        s = "Select obj.s_ID,obj.s_Object_ID,s_Name,s_Address,s_Phone1"
        s &= " From LS_Objects obj where obj.b_Customer=1"
        ' A customer is listed only when no order in the range carries its s_ID, so customers who
        ' have never ordered also appear.
        s &= " and obj.s_ID  not in ("
        s &= "    Select distinct  v.s_ObjectID from V_FullOrder v"
        s &= "    where " & getQueryDate(fromDate, toDate.AddDays(1), "v.dt_OrderDate")
        s &= " )"
        s &= " Order by obj.s_Name asc"
        Return getTableSQL(s)
    End Function

    ''' <summary>
    ''' Xem những khách hàng mua nhiều nhất
    ''' </summary>
    Function rptThongKeKhachMuaNhieuNhat(ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
        Dim s As String = ""
        s = "Select obj.s_Object_ID,obj.s_Name,obj.s_Address,obj.s_Phone1,T.doanhthu"
        s &= " From ("
        ' Sums m_OrderTotal per customer over the range. Customers without orders in that range
        ' have no T row, so the inner join drops them.
        s &= "    select s_ObjectID,doanhthu=SUM(m_OrderTotal)"
        s &= "    from V_fullOrder"
        s &= "    where " & getQueryDate(fromDate, toDate.AddDays(1), "dt_OrderDate")
        s &= "    group by s_ObjectID"
        s &= " ) as T"
        s &= " Join Ls_Objects obj ON T.s_ObjectID=obj.s_ID"
        s &= " Order by T.doanhthu desc"
        Return getTableSQL(s)
    End Function

    ''' <summary>
    ''' Top những mặt hàng có doanh thu, số lượng cao
    ''' </summary>
    Function TopMatHangGiaTri_SoLuong_Cao(ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal iCase As Integer) As DataTable
        Dim s As String = ""
        s = "Select pro.s_Product_ID,pro.s_Name as ProName,pro.s_Unit,T.TT"
        s &= " From ("
        s &= " Select dt.s_Product_ID"
        ' An iCase of 0 ranks products by total quantity sold. Any other value ranks them by net
        ' sales value.
        If iCase = 0 Then
            s &= ",TT=SUM(dt.f_Quantity)"
        Else
            ' Net line value is quantity times price less the flat discount, then reduced by the
            ' percent discount. For example, 2 × (100 − 10) × (1 − 5/100) = 171.
            s &= ",TT=SUM(dt.f_Quantity*(dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100))"
        End If
        s &= " From V_FullOrderDetails dt"
        s &= " Join V_FullOrder v ON dt.s_OrderID=v.s_ID"
        ' Both bounds are cut to yyyy-MM-dd, so the range runs from midnight of fromDate up to,
        ' but not including, midnight after toDate, whatever time of day the arguments carry.
        s &= " Where v.dt_OrderDate>='" & Format(fromDate, "yyyy-MM-dd") & "' AND v.dt_OrderDate<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"
        s &= " Group by dt.s_Product_ID"
        s &= " ) as T"
        s &= " Join Ls_Products pro ON T.s_Product_ID=pro.s_ID"
        s &= " Order by T.TT desc"
        Return getTableSQL(s, New SqlClient.SqlParameter("@icase", iCase))
    End Function
End Class
