' Builds sales-summary and VAT report data by running SQL through getTableSQL, which DALSQL
' supplies. The two summary functions first call rptDetailProductOrder with the caller's CPUID and
' return Nothing if it returns False. Only after that do they read the rptTotalOrderProduct rows
' whose ID equals the same CPUID, so the call order and the CPUID key tie the steps together. Each
' summary row then gets Doanhthu, Laigop and Tile worked out in memory from the SQL sums. The two
' VAT functions are each a single query over orders or imports joined to ls_Objects, narrowed by
' date, branch, customer and group.
Imports System.Data.SqlClient
Partial Public Class DAL_ReportOfTotal
    Inherits TorbeVia.DAL.DALSQL
    ''' <summary>
    ''' Returns a DataSet with two tables: ls_Object, with one row per customer, and Product, with
    ''' rows per customer and product, linked by the relation "Ref". It returns Nothing if the
    ''' preparation call or either query yields nothing.
    ''' </summary>
    Public Function rptTongketBanHang_KhachHang_Mathang(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String _
                                                        , ByVal fromDate As Date, ByVal toDate As Date _
                                                        , ByVal Group_ID As String, ByVal Product_ID As String _
                                                        , ByVal isUnitDefault As Boolean, ByVal Unit As Integer, sUnit As String, ByVal Exchange As Double _
                                                        , ByVal isOther As Boolean, ByVal isReturn As Boolean, ByVal IsFiFo As Boolean _
                                                        , ByVal uid As String, ByVal maChiNhanh As Integer, Branch_ID As String) As DataSet
        If (rptDetailProductOrder(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, isOther, isReturn, IsFiFo, maChiNhanh, "", False, "", Branch_ID) = False) Then
            Return Nothing
        End If
        Dim str As String = ""
        str = "Select ls.s_ID,ls.s_Object_ID,ls.s_Name"
        str += " ,Sum(rpt.Qty) as Qty,Sum(rpt.TotalOrder) as TotalOrder"
        ' Discounts are summed net of m_DisReturn, so Doanhthu below subtracts only the net
        ' discount.
        str += " ,sum(rpt.m_Discount-rpt.m_DisReturn) as m_Discount"
        str += " ,Sum(rpt.QtyReturn) as QtyReturn"
        str += " ,Sum(rpt.m_Return) as m_Return"
        str += " ,sum(rpt.Total) as Total"
        str += " ,sum(rpt.TotalImport) as TotalImport"
        ' The computed columns start as float zeros so the table has writable Double columns that
        ' the loop fills in afterwards.
        str += " ,Doanhthu=CAST(0 as float)"
        ' Tienvon counts only the quantity that was kept, priced at m_Balance: for example, Qty
        ' 10, QtyReturn 2 and m_Balance 5 give 40.
        str += " ,Tienvon=SUM((rpt.Qty-rpt.QtyReturn)*rpt.m_Balance)"
        str += " ,Laigop=CAST(0 as float)"
        str += " ,Tile=CAST(0 as float)"
        str += " from rptTotalOrderProduct rpt"
        ' This is an inner join, so rpt rows whose Object_ID has no ls_Objects row are left out of
        ' the totals.
        str += " JOIN ls_Objects ls ON ls.s_ID=rpt.[Object_ID]"
        str += " where rpt.[ID]=@ID"
        str += " Group by ls.s_ID,ls.s_Object_ID,ls.s_Name"
        str += " Order by ls.s_Name"
        Dim tbMaster As DataTable = getTableSQL(str, New SqlParameter() {New SqlParameter("@ID", CPUID)})

        If tbMaster Is Nothing Then Return Nothing
        tbMaster.TableName = "ls_Object"
        Dim dRow As DataRow
        Dim Total As Double
        For Each dRow In tbMaster.Rows
            ' The lowercase "tienvon" still matches, because DataRow column lookup ignores case.
            ' Total keeps Tienvon as the divisor for Tile.
            Total = IsNull(dRow("tienvon"), 0)
            ' For example, TotalOrder 1000, m_Discount 50 and m_Return 100 give Doanhthu 850. With
            ' Tienvon 600, Laigop becomes 250.
            dRow("Doanhthu") = IsNull(dRow("TotalOrder"), 0) - IsNull(dRow("m_Discount"), 0) - IsNull(dRow("m_Return"), 0)
            dRow("Laigop") = IsNull(dRow("Doanhthu"), 0) - IsNull(dRow("Tienvon"), 0)
            ' A zero Tienvon would make Tile a division by zero, so Tile is left as DBNull in that
            ' case.
            If Total = 0 Then
                dRow("Tile") = DBNull.Value
            Else
                ' The percentage is rounded by formatting it to at most two decimals and
                ' converting the text back: 100*250/600 = 41.666… becomes "41.67", which becomes
                ' 41.67.
                dRow("Tile") = CDbl(Format((100 * dRow("Laigop")) / Total, "#,##0.##"))
            End If
        Next
        Dim DSreport As New DataSet
        ' A copy is added because tbMaster is reassigned to the product query below.
        DSreport.Tables.Add(tbMaster.Copy)
        str = "Select rpt.Object_ID,ls.Product_ID,ls.Product_Name,ls.Unit"
        ' Giavon is m_Balance scaled by the unit's Exchange factor from V_DefaultUnitOrder.
        str += " ,Giavon=(rpt.m_Balance*ls.Exchange)"
        str += " ,Sum(rpt.Qty) as Qty,Sum(rpt.TotalOrder) as TotalOrder"
        str += " ,sum(rpt.m_Discount-rpt.m_DisReturn) as m_Discount"
        str += " ,Sum(rpt.QtyReturn) as QtyReturn"
        str += " ,Sum(rpt.m_Return) as m_Return"
        str += " ,sum(rpt.Total) as Total"
        str += " ,sum(rpt.TotalImport) as TotalImport"
        str += " ,Doanhthu=CAST(0 as float)"
        str += " ,Tienvon=SUM((rpt.Qty-rpt.QtyReturn)*rpt.m_Balance)"
        str += " ,Laigop=CAST(0 as float)"
        str += " ,Tile=CAST(0 as float)"
        str += " from rptTotalOrderProduct rpt"
        str += " JOIN V_DefaultUnitOrder ls ON ls.Product_Key=rpt.Product_ID"
        str += " where rpt.[ID]=@ID"
        ' Grouping also includes m_Balance and Exchange. A product sold to one customer at two
        ' m_Balance values therefore appears as two rows.
        str += " Group by rpt.Object_ID,ls.Product_ID,ls.Product_Name,ls.Unit,rpt.m_Balance,ls.Exchange"
        str += " Order by ls.Product_Name"
        tbMaster = getTableSQL(str, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        If tbMaster Is Nothing Then Return Nothing
        tbMaster.TableName = "Product"
        ' The same Doanhthu, Laigop and Tile calculation is applied to each product row.
        For Each dRow In tbMaster.Rows
            Total = IsNull(dRow("tienvon"), 0)
            dRow("Doanhthu") = IsNull(dRow("TotalOrder"), 0) - IsNull(dRow("m_Discount"), 0) - IsNull(dRow("m_Return"), 0)
            dRow("Laigop") = IsNull(dRow("Doanhthu"), 0) - IsNull(dRow("Tienvon"), 0)
            If Total = 0 Then
                dRow("Tile") = DBNull.Value
            Else
                dRow("Tile") = CDbl(Format((100 * dRow("Laigop")) / Total, "#,##0.##"))
            End If
        Next
        DSreport.Tables.Add(tbMaster.Copy)
        ' Links each customer row to its product rows by s_ID = Object_ID. With the default
        ' constraints, every Object_ID in Product must exist as an s_ID in ls_Object, or Add
        ' throws.
        DSreport.Relations.Add("Ref", DSreport.Tables(0).Columns("s_ID"), DSreport.Tables(1).Columns("Object_ID"))
        Return DSreport
    End Function

    ''' <summary>
    ''' This is the customer-only version. It returns just the per-customer table, without the
    ''' product detail or a DataSet.
    ''' </summary>
    Public Function rptTongketBanHang_KhachHang(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String _
                                                        , ByVal fromDate As Date, ByVal toDate As Date _
                                                        , ByVal isOther As Boolean, ByVal isReturn As Boolean, ByVal IsFiFo As Boolean _
                                                        , ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        ' No product group, product or branch filter is passed. The unit arguments are fixed at
        ' True, 3, empty text and 1.
        If (rptDetailProductOrder(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, "", "", True, 3, "", 1, isOther, isReturn, IsFiFo, maChiNhanh, "", False, "", "") = False) Then
            Return Nothing
        End If
        Dim str As String = ""
        str = "Select ls.s_ID,ls.s_Object_ID,ls.s_Name"
        str += " ,Sum(rpt.Qty) as Qty,Sum(rpt.TotalOrder) as TotalOrder"
        str += " ,sum(rpt.m_Discount-rpt.m_DisReturn) as m_Discount"
        str += " ,Sum(rpt.QtyReturn) as QtyReturn"
        str += " ,Sum(rpt.m_Return) as m_Return"
        str += " ,sum(rpt.Total) as Total"
        str += " ,sum(rpt.TotalImport) as TotalImport"
        str += " ,Doanhthu=CAST(0 as float)"
        str += " ,Tienvon=SUM((rpt.Qty-rpt.QtyReturn)*rpt.m_Balance)"
        str += " ,Laigop=CAST(0 as float)"
        str += " ,Tile=CAST(0 as float)"
        str += " from rptTotalOrderProduct rpt"
        str += " JOIN ls_Objects ls ON ls.s_ID=rpt.[Object_ID]"
        str += " where rpt.[ID]=@ID"
        str += " Group by ls.s_ID,ls.s_Object_ID,ls.s_Name"
        str += " Order by ls.s_Name"
        Dim tbMaster As DataTable = getTableSQL(str, New SqlParameter() {New SqlParameter("@ID", CPUID)})

        ' If the query returns Nothing, the calculation is skipped and Nothing is returned to the
        ' caller.
        If Not tbMaster Is Nothing Then
            Dim dRow As DataRow
            Dim Total As Double
            For Each dRow In tbMaster.Rows
                Total = IsNull(dRow("tienvon"), 0)
                dRow("Doanhthu") = IsNull(dRow("TotalOrder"), 0) - IsNull(dRow("m_Discount"), 0) - IsNull(dRow("m_Return"), 0)
                dRow("Laigop") = IsNull(dRow("Doanhthu"), 0) - IsNull(dRow("Tienvon"), 0)
                If Total = 0 Then
                    dRow("Tile") = DBNull.Value
                Else
                    dRow("Tile") = CDbl(Format((100 * dRow("Laigop")) / Total, "#,##0.##"))
                End If
            Next
        End If
        Return tbMaster
    End Function
    ''' <summary>
    ''' Lists orders in the date range with their stored VAT rate and amount, one row per order,
    ''' sorted by customer name.
    ''' </summary>
    Public Function rptOrderVAT(ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, _
                               ByVal maChiNhanh As Integer) As DataTable
        Dim str As String = ""
        ' All five parameters are always sent. The SQL text only refers to those whose filters get
        ' appended.
        Dim ParaMaster As SqlParameter() = New SqlParameter(4) {}
        ParaMaster(0) = New SqlParameter("@fromDate", fromDate)
        ParaMaster(1) = New SqlParameter("@toDate", toDate)
        ParaMaster(2) = New SqlParameter("@Object_ID", Object_ID)
        ParaMaster(3) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        ParaMaster(4) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        str += " Select ls.s_Object_ID as ObjectID,ls.s_Name as ObjectName,o.s_Order_ID,o.dt_OrderDate,o.m_OrderTotal,o.f_VAT,o.m_VAT"
        str += " from v_fullorder o, ls_Objects ls "
        str += " where o.s_ObjectID=ls.s_ID "
        ' The date test compares whole days, so the range is inclusive and time of day is ignored.
        ' With toDate on the 10th at midnight, an order at 18:00 on the 10th gives DATEDIFF 0 and
        ' is included.
        str += " and Datediff(day,o.dt_OrderDate,@fromDate)<=0 and Datediff(day,o.dt_OrderDate,@toDate)>=0 "
        str += " and o.f_VAT >= 0"
        ' A nonzero branch code filters on that branch only. With zero, text from
        ' PhanQuyenChinhanh is appended on alias o, but only when IsMultichinhanh is set.
        If (maChiNhanh <> 0) Then
            str += " And o.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                str += PhanQuyenChinhanh("", "o")
            End If
        End If
        If Object_ID <> "" Then str += " and ls.s_ID=@Object_ID"
        If ObjectGroup_ID <> "" Then str += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
        str += " Order by ls.s_Name asc"
        Return Me.getTableSQL(str, ParaMaster)
    End Function

    ''' <summary>
    ''' This mirrors rptOrderVAT for imports. The difference is that the VAT amount is derived from
    ''' the total instead of being read from a column.
    ''' </summary>
    Public Function rptImportVAT(ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, _
                               ByVal maChiNhanh As Integer) As DataTable
        Dim str As String = ""
        Dim ParaMaster As SqlParameter() = New SqlParameter(4) {}
        ParaMaster(0) = New SqlParameter("@fromDate", fromDate)
        ParaMaster(1) = New SqlParameter("@toDate", toDate)
        ParaMaster(2) = New SqlParameter("@Object_ID", Object_ID)
        ParaMaster(3) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        ParaMaster(4) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ' m_VAT treats m_ImportTotal as including VAT and takes off the pre-VAT base: total 110 at
        ' f_VAT 10 gives 110 - 110/1.1 = 10.
        str = " Select ls.s_Object_ID as ObjectID,ls.s_Name as ObjectName,o.s_Import_ID,o.dt_ImportDate,o.m_ImportTotal,o.f_VAT,o.m_ImportTotal-o.m_ImportTotal/(1 + o.f_VAT/100) as m_VAT"
        str += " from ls_Imports o, ls_Objects ls "
        str += " where o.s_Object_ID=ls.s_ID "
        str += " and Datediff(day,o.dt_ImportDate,@fromDate)<=0 and Datediff(day,o.dt_ImportDate,@toDate)>=0 "
        ' Keeping f_VAT at zero or above keeps the divisor 1 + f_VAT/100 at least 1, so the m_VAT
        ' formula never divides by zero.
        str += " and o.f_VAT >=0"
        If (maChiNhanh <> 0) Then
            str += " And o.MaChiNhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                str += PhanQuyenChinhanh("", "o")
            End If
        End If
        If Object_ID <> "" Then str += " and ls.s_ID=@Object_ID"
        If ObjectGroup_ID <> "" Then str += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
        str += " Order by ls.s_Name asc"
        Return Me.getTableSQL(str, ParaMaster)
    End Function

End Class
