' Builds the data behind order and sales reports: chart series, customers and products with no
' activity in a period, top customers and products, daily ledgers and per-customer revenue. Nearly
' every method assembles a SQL string around a date condition from getQueryDate, runs it through
' the inherited getTableSQL or getDatasetSQL, and some then reshape or enrich the rows in memory.
' rptThongkeMathangkhongban runs one lookup per product on a single connection from
' CreateTransaction and commits only after every lookup has returned a table.
' rptTheodoibanhangTheongay calls DAL_ReportOfStore.TinhNXT for the same CPUID and dates before it
' reads rptInstock, and getListReport hands off entirely to DAL_ReportOfStore.
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports TorbeVia.DAL


Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL


#Region "Khai bao bien"
    ''' <summary>
    ''' Per-instance flags, each False until set, read and written only through the matching
    ''' properties below.
    ''' </summary>
    Private b_IsObjSelectOption As Boolean = False
    Private b_IsProSelectOption As Boolean = False
    Private b_IsEmpSelectOption As Boolean = False

#End Region

#Region "Khai bao thuoc tinh"


    Public Property IsProSelectOption() As Boolean
        Get
            Return Me.b_IsProSelectOption
        End Get
        Set(ByVal Value As Boolean)
            Me.b_IsProSelectOption = Value
        End Set
    End Property

    Public Property IsObjSelectOption() As Boolean
        Get
            Return Me.b_IsObjSelectOption
        End Get
        Set(ByVal Value As Boolean)
            Me.b_IsObjSelectOption = Value
        End Set
    End Property

    Public Property IsEmpSelectOption() As Boolean
        Get
            Return Me.b_IsEmpSelectOption
        End Get
        Set(ByVal Value As Boolean)
            Me.b_IsEmpSelectOption = Value
        End Set
    End Property


#End Region

    Public Function rptChartNhomhang(ByVal fromDate As String, ByVal toDate As String, ByVal n As Integer) As DataTable
        Dim sSql As String = "Exec sp_ChartGroupProduct @fromDate,@toDate,@n"
        Dim Result As DataTable = getTableSQL(sSql, New SqlParameter("@fromDate", fromDate), _
                                                    New SqlParameter("@toDate", toDate), _
                                                    New SqlParameter("@n", n))
        ' When the procedure returns a table with no rows, one row of all nulls is added, so a
        ' chart bound to it still gets a row; a Nothing result is returned unchanged.
        If Not (Result Is Nothing OrElse Result.Rows.Count <> 0) Then
            Dim Row As DataRow = Result.NewRow
            Result.Rows.Add(Row)
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Pivots order totals into a single row. With iType 0 there is one column per day number
    ''' (D1..D31), otherwise one per month (T1..T12), and each value is the sum of m_Ordertotal
    ''' divided by 1,000,000. Object_ID filters to one customer and wins over ObjectGroup_ID; the
    ''' values "", "0" and "-1" mean no filter for either.
    ''' </summary>
    Public Function rptChartKhachhang(ByVal fromDate As Date, ByVal toDate As Date, ByVal ObjectGroup_ID As String _
                                      , ByVal Object_ID As String, ByVal iType As Integer) As DataTable
        Dim sSql As String = ""
        Dim result As New DataTable
        result.Columns.Add("Name")
        Dim nRow As DataRow
        If iType = 0 Then
            sSql = "Select D=Day(v.dt_OrderDate),T=SUM(v.m_Ordertotal/1000000) "
            sSql += " from V_FullOrder v "
            ' Ls_Objects is joined only when filtering by group, because only the group condition
            ' below uses the obj alias.
            If Not (Object_ID = "" OrElse Object_ID = "0" OrElse Object_ID = "-1") Then
            Else
                If Not (ObjectGroup_ID = "" OrElse ObjectGroup_ID = "0" OrElse ObjectGroup_ID = "-1") Then
                    sSql &= " Left JOIN Ls_Objects obj ON v.s_ObjectID=obj.s_ID"
                End If
            End If
            sSql &= " Where " & getQueryDate(fromDate, toDate, "v.dt_OrderDate")
            If Not (Object_ID = "" OrElse Object_ID = "0" OrElse Object_ID = "-1") Then
                ' Single quotes are doubled so the id stays inside the N'...' literal.
                sSql &= " AND v.s_ObjectID=N'" + Object_ID.Replace("'", "''") + "'"
            Else
                If Not (ObjectGroup_ID = "" OrElse ObjectGroup_ID = "0" OrElse ObjectGroup_ID = "-1") Then
                    sSql &= " AND obj.s_ObjectGroup_ID=N'" + ObjectGroup_ID.Replace("'", "''") + "'"
                End If
            End If
            ' Grouping is by day number alone, so in a range spanning months, orders on the same
            ' day number of different months land in one column.
            sSql &= " Group by Day(v.dt_OrderDate)"
            sSql &= " Order by D"
            Dim dt As DataTable = getTableSQL(sSql, New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate))
            ' Example: rows (D=3,T=1.5) and (D=17,T=2) give columns Name, D3 and D17, and a row
            ' holding 1.5 and 2. With no rows a lone D column is added, so the table still has a
            ' numeric column, left null.
            If dt.Rows.Count > 0 Then
                For Each nrow2 As DataRow In dt.Rows
                    Dim fld As String = "D" & nrow2("D").ToString
                    If Not result.Columns.Contains(fld) Then
                        result.Columns.Add(fld, GetType(Double))
                    End If
                Next
            Else
                result.Columns.Add("D", GetType(Double))
            End If
            nRow = result.NewRow
            ' The label is fromDate's month and year, whatever toDate is.
            nRow("Name") = Format(fromDate, "MM/yyyy")
            For Each nrow2 As DataRow In dt.Rows
                Dim fld As String = "D" & nrow2("D").ToString
                If result.Columns.Contains(fld) Then
                    ' IsNull turns a still-empty cell into 0 before adding, so the cell ends up
                    ' holding that day's total.
                    nRow(fld) = IsNull(nRow(fld), 0) + IsNull(nrow2("T"), 0)
                End If
            Next
            result.Rows.Add(nRow)
        Else
            ' Same shape as the daily branch, keyed by Month and labelled with fromDate's year; as
            ' with days, the same month of different years merges.
            sSql = "Select M=Month(v.dt_OrderDate),T=SUM(v.m_Ordertotal/1000000) "
            sSql += " from V_FullOrder v "
            If Not (Object_ID = "" OrElse Object_ID = "0" OrElse Object_ID = "-1") Then
            Else
                If Not (ObjectGroup_ID = "" OrElse ObjectGroup_ID = "0" OrElse ObjectGroup_ID = "-1") Then
                    sSql &= " Left JOIN Ls_Objects obj ON v.s_ObjectID=obj.s_ID"
                End If
            End If
            sSql &= " Where " & getQueryDate(fromDate, toDate, "v.dt_OrderDate")
            If Not (Object_ID = "" OrElse Object_ID = "0" OrElse Object_ID = "-1") Then
                sSql &= " AND v.s_ObjectID=N'" + Object_ID.Replace("'", "''") + "'"
            Else
                If Not (ObjectGroup_ID = "" OrElse ObjectGroup_ID = "0" OrElse ObjectGroup_ID = "-1") Then
                    sSql &= " AND obj.s_ObjectGroup_ID=N'" + ObjectGroup_ID.Replace("'", "''") + "'"
                End If
            End If
            sSql &= " Group by Month(v.dt_OrderDate)"
            sSql &= " Order by M"
            Dim dt As DataTable = getTableSQL(sSql, New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate))
            If dt.Rows.Count > 0 Then
                For Each nrow2 As DataRow In dt.Rows
                    Dim fld As String = "T" & nrow2("M").ToString
                    If Not result.Columns.Contains(fld) Then
                        result.Columns.Add(fld, GetType(Double))
                    End If
                Next
            Else
                ' The fallback column is named "T", not "T" plus a month number.
                result.Columns.Add("T", GetType(Double))
            End If
            nRow = result.NewRow
            nRow("Name") = fromDate.Year.ToString
            For Each nrow2 As DataRow In dt.Rows
                Dim fld As String = "T" & nrow2("M").ToString
                If result.Columns.Contains(fld) Then
                    nRow(fld) = IsNull(nRow(fld), 0) + IsNull(nrow2("T"), 0)
                End If
            Next
            result.Rows.Add(nRow)
        End If
        Return result
    End Function


    Public Function rptChartYear(ByVal iYear As Integer) As DataTable
        Dim sSql As String = "Exec sp_ChartMonthOfYear @iYear"
        Dim Result As DataTable = getTableSQL(sSql, New SqlParameter("@iYear", iYear))
        ' As in rptChartNhomhang, an empty result gets one all-null row.
        If Not (Result Is Nothing OrElse Result.Rows.Count <> 0) Then
            Dim Row As DataRow = Result.NewRow
            Result.Rows.Add(Row)
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Lists valid customers with no order in the range. Each row carries the last order before
    ''' fromDate (dtNear) and the days from it to toDate (nDay), and rows run from the longest gap
    ''' down.
    ''' </summary>
    Public Function rptThongkeKhongmuahang(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sSql As String = ""
        ' Round-tripping through a yyyy-MM-dd string drops the time of day from both bounds.
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate, "yyyy-MM-dd")
        sSql = "Select obj.s_Object_ID,obj.s_name,obj.s_Phone1,obj.s_Address,b.dtNear"
        sSql &= " ,nDay=Datediff(day,b.dtNear,@toDate)"
        sSql &= " from Ls_Objects obj"
        sSql &= " Left JOIN "
        sSql &= " ("
        sSql &= " Select s_ObjectID,dtNear=Max(dt_OrderDate) from v_FullOrder"
        sSql &= " where dt_OrderDate<@fromDate"
        sSql &= " Group by s_ObjectID"
        ' The left join keeps customers who never ordered before fromDate; their dtNear and nDay
        ' are NULL and, in SQL Server's descending order, they sort last.
        sSql &= " ) as b On obj.s_ID=b.s_ObjectID"
        sSql &= " where obj.b_Customer=1 AND obj.b_valid=1"
        sSql &= " AND not exists"
        sSql &= " ("
        sSql &= " Select 1 from v_FullOrder v where v.s_ObjectID=obj.s_ID AND " & getQueryDate(fromDate, toDate, "v.dt_OrderDate")
        sSql &= " )"
        sSql &= " Order by nDay desc"
        Return getTableSQL(sSql, New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate))
    End Function
    ''' <summary>
    ''' Lists visible products with no order line in the range. It then fills dtNear, Price and nDay
    ''' from each product's most recent order line of any date and sorts the rows in memory.
    ''' </summary>
    Public Function rptThongkeMathangkhongban(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sSql As String = ""
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate, "yyyy-MM-dd")
        sSql = "Select ls.s_ID,ls.s_Product_ID,ls.s_Name,ls.s_Unit"
        sSql &= " from LS_Products ls"
        sSql &= " where ls.b_Visible=1"
        sSql &= " AND not exists"
        sSql &= " ("
        sSql &= " Select 1 from v_FullOrder v"
        sSql &= " JOIN V_FullOrderDetails dt ON dt.s_OrderID=v.s_ID"
        sSql &= " where dt.s_Product_ID=ls.s_ID AND " & getQueryDate(fromDate, toDate, "v.dt_OrderDate")
        sSql &= " )"
        Dim dt As DataTable = getTableSQL(sSql, New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate))
        If dt Is Nothing Then Return Nothing
        dt.Columns.Add("dtNear", GetType(Date))
        dt.Columns.Add("Price", GetType(Double))
        dt.Columns.Add("nDay", GetType(Integer))

        'Phần lịch sử
        sSql = "Select TOP 1 v.dt_OrderDate,dt.m_Price from V_FullOrder v"
        sSql &= " JOIN V_FullOrderDetails dt ON dt.s_OrderID=v.s_ID"
        sSql &= " where dt.s_Product_ID=@ID"
        ' Ties on order date fall to the highest i_Ordinal, so the last line of the latest order
        ' supplies the price.
        sSql &= " Order by v.dt_OrderDate desc,dt.i_Ordinal desc"
        Dim cnn As M_Connection = CreateTransaction()
        ' One query per product runs on the shared connection. If any returns Nothing, the
        ' transaction is rolled back and the whole report returns Nothing. Products never sold
        ' keep empty dtNear, Price and nDay.
        For Each nRow As DataRow In dt.Rows
            Dim dt2 As DataTable = getTableSQL(cnn, sSql, New SqlParameter("@ID", nRow("s_ID").ToString))
            If dt2 Is Nothing Then
                cnn.Rollback()
                Return Nothing
            End If
            If dt2.Rows.Count > 0 Then
                ' The order date also loses its time of day, so nDay counts calendar days: a last
                ' sale ten days before toDate gives 10.
                Dim dtOrd As Date = Format(dt2.Rows(0)("dt_OrderDate"), "yyyy-MM-dd")
                nRow("dtNear") = dtOrd
                nRow("Price") = dt2.Rows(0)("m_Price")
                nRow("nDay") = DateDiff(DateInterval.Day, dtOrd, toDate)
            End If

        Next
        cnn.Commit()
        ' Select sorts the rows. Copy then Clear keeps the schema with no rows, and ImportRow adds
        ' the rows back in sorted order.
        Dim nRows() As DataRow = dt.Select("1=1", "nDay desc,s_Name asc")
        Dim dt3 As DataTable = dt.Copy
        dt3.Clear()
        For Each nRow As DataRow In nRows
            dt3.ImportRow(nRow)
        Next
        Return dt3
    End Function

    ''' <summary>
    ''' Ranks customers by order total in the range. An nItem above 0 limits the list to that many
    ''' rows; 0 or less returns all.
    ''' </summary>
    Public Function rptThongkeTopMuahang(ByVal fromDate As Date, ByVal toDate As Date, ByVal nItem As Integer) As DataTable
        Dim sSql As String = ""
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate, "yyyy-MM-dd")
        Dim sTopn As String = ""
        If nItem > 0 Then sTopn = " TOP " & nItem.ToString()
        sSql = "Select " & sTopn & " STT=ROW_NUMBER() OVER(ORDER BY b.Total desc), GroupID=gr.s_ObjectGroup_ID,Groupname=gr.s_Name,obj.s_Object_ID,obj.s_name,obj.s_Phone1,obj.s_Address"
        sSql &= " ,b.Total"
        sSql &= " from Ls_Objects obj"
        sSql &= " Left JOIN LS_ObjectGroups gr ON obj.s_ObjectGroup_ID=gr.s_ID"
        sSql &= " Left JOIN "
        sSql &= " ("
        ' vbTab acts only as whitespace between the view name and where.
        sSql &= " Select s_ObjectID,Total=SUM(m_OrderTotal) from v_FullOrder" & vbTab & "where " & getQueryDate(fromDate, toDate, "dt_OrderDate")
        sSql &= " Group by s_ObjectID"
        sSql &= " ) as b On obj.s_ID=b.s_ObjectID"
        sSql &= " where obj.b_Customer=1"
        ' This drops customers with no orders in the range as well as those whose total is zero or
        ' negative, so the left join behaves as an inner join.
        sSql &= " AND isnull(b.Total,0)>0"
        sSql &= " Order by b.Total desc"

        Return getTableSQL(sSql, New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate))
    End Function
    ''' <summary>
    ''' Returns five result sets from one batch: order, income, import and outcome lists for the
    ''' range, then per-bank balances.
    ''' </summary>
    Public Function rptChitietNgay(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Dim sSql As String = ""
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate, "yyyy-MM-dd")
        sSql = "Select *"
        sSql &= " from V_rptListOrder"
        sSql &= " where " & getQueryDate(fromDate, toDate, "dtDate")
        sSql &= " Order by dtDate,NumberID"

        ' Statements are separated only by whitespace, and the batch runs through getDatasetSQL
        ' with no parameters. Tables are named by position below, so the order of these SELECTs
        ' must match.
        sSql &= " Select *"
        sSql &= " from V_rptListIncome"
        sSql &= " where " & getQueryDate(fromDate, toDate, "dtDate")
        sSql &= " Order by dtDate,NumberID"

        sSql &= " Select *"
        sSql &= " from V_rptListImport"
        sSql &= " where " & getQueryDate(fromDate, toDate, "dtDate")
        sSql &= " Order by dtDate,NumberID"

        sSql &= " Select *"
        sSql &= " from V_rptListOutcome"
        sSql &= " where " & getQueryDate(fromDate, toDate, "dtDate")
        sSql &= " Order by dtDate,NumberID"

        ' For each bank, dauky is the net of Thu-Chi before fromDate and ton = dauky + thu - chi.
        ' Example: dauky 500, thu 200 and chi 150 give ton 550. Only banks with rows before
        ' fromDate appear, since dk drives the join.
        sSql &= " Select Account=dk.BankName"
        sSql &= " ,dauky=isnull(dk.T,0)"
        sSql &= " ,thu=isnull(ps.Thu,0)"
        sSql &= " ,chi=isnull(ps.Chi,0)"
        sSql &= " ,ton=isnull(dk.T,0)+isnull(ps.Thu,0)-isnull(ps.Chi,0)"
        sSql &= " ,STT=Cast(0 as int)"
        ' fromDate is written into the text as a quoted yyyy-MM-dd literal.
        sSql &= " from (Select s_Bank_ID,BankName,T=SUM(Thu-Chi) from V_InOutcome where Daymonth<'" & Format(fromDate, "yyyy-MM-dd") & "' Group by s_Bank_ID,BankName) as dk"
        sSql &= " Left JOIN (Select s_Bank_ID,Thu=SUM(Thu),Chi=SUM(Chi) from V_InOutcome where " & getQueryDate(fromDate, toDate, "Daymonth") & " Group by s_Bank_ID) as ps ON dk.s_Bank_ID=ps.s_Bank_ID"
        ' The bank named N'Tiền mặt' sorts first (bit 0 before 1), and the rest follow by Account.
        sSql &= " Order by case when dk.BankName=N'Tiền mặt' then cast(0 as bit) Else cast(1 as bit) END,Account"
        Dim Ds As DataSet = getDatasetSQL(sSql)
        If Not Ds Is Nothing Then
            Ds.Tables(0).TableName = "V_rptListOrder"
            Ds.Tables(1).TableName = "V_rptListIncome"
            Ds.Tables(2).TableName = "V_rptListImport"
            Ds.Tables(3).TableName = "V_rptListOutcome"
            Ds.Tables(4).TableName = "V_rptInOutcome"
            ' Each table is numbered 1..n in STT, so every result set must have an STT column; the
            ' fifth query creates it as an int 0 for this loop to overwrite.
            For Each dt As DataTable In Ds.Tables
                Dim n As Integer = 1
                For Each nRow As DataRow In dt.Rows
                    nRow("STT") = n
                    n += 1
                Next
            Next
        End If
        Return Ds
    End Function
    ''' <summary>
    ''' Returns the sale lines in the range with cost, profit and margin filled in from average cost
    ''' figures.
    ''' </summary>
    Public Function rptTheodoibanhangTheongay(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sSql As String = ""
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate, "yyyy-MM-dd")
        sSql = "Select *"
        sSql &= " from V_DailySaleDetail"
        sSql &= " where " & getQueryDate(fromDate, toDate, "dt_OrderDate")
        sSql &= " Order by dt_OrderDate,s_Order_ID,IDSort"

        Dim dt As DataTable = getTableSQL(sSql, New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate))
        If Not dt Is Nothing Then
            Dim vs As New DAL_ReportOfStore
            ' TinhNXT is called for this CPUID and range right before rptInstock is read with
            ' ID=CPUID.
            vs.TinhNXT(CPUID, "", "", fromDate, toDate, False, 0)
            ' Price is the average cost COrder/QOrder. Rows whose QOrder rounds to zero at 4
            ' decimals are filtered out, so zero quantities are kept out of the division.
            Dim dtQF As DataTable = getTableSQL("Select Product_ID,Price=COrder/QOrder From rptInstock where ID=@ID AND Round(QOrder,4)<>0", New SqlParameter("@ID", CPUID))
            Try
                ' If setting the key throws, for instance on duplicate Product_ID values or a
                ' Nothing table, the exception is swallowed. The lookups below use Select and run
                ' with or without the key.
                dtQF.PrimaryKey = New DataColumn() {dtQF.Columns("Product_ID")}
            Catch ex As Exception

            End Try

            dt.TableName = "V_DailySaleDetail"
            Dim nRows() As DataRow
            Dim n As Integer = 1
            For Each nRow As DataRow In dt.Rows
                nRow("STT") = n
                If Not dtQF Is Nothing Then
                    nRows = dtQF.Select("Product_ID='" & nRow("s_Product_ID").ToString.Replace("'", "''") & "'")
                    If nRows.Length > 0 Then
                        ' Cost per sold unit is the conversion factor times the base-unit average
                        ' cost; with no match, Giavon keeps the value from the view.
                        nRow("Giavon") = nRow("f_Convert") * nRows(0)("Price")
                    End If
                End If
                nRow("Tongvon") = nRow("f_Quantity") * nRow("Giavon")
                ' Example: SubTotal 200 and Tongvon 150 give Loinhuan 50 and tile 25, the margin
                ' in percent rounded to two decimals. tile stays as it is when SubTotal is 0.
                nRow("Loinhuan") = nRow("SubTotal") - nRow("Tongvon")
                If nRow("SubTotal") <> 0 Then
                    nRow("tile") = CDbl(Format(nRow("Loinhuan") * 100 / nRow("SubTotal"), "#,##0.##"))
                End If
                n += 1
            Next
        End If
        Return dt
    End Function

    ''' <summary>
    ''' Ranks products by base-unit quantity sold (IsQty) or by net sales value, adds the photo
    ''' count and total stock, and drops products with no total in the range.
    ''' </summary>
    Public Function rptThongkeTopHanghoa(ByVal fromDate As Date, ByVal toDate As Date, ByVal nItem As Integer, ByVal IsQty As Boolean) As DataTable
        Dim sSql As String = ""
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate, "yyyy-MM-dd")
        Dim sTopn As String = ""
        If nItem > 0 Then sTopn = " TOP " & nItem.ToString()
        Dim s As String = "dt.f_Convert*dt.f_Quantity"
        ' Net value applies the per-unit discount, the line percent and the order percent:
        ' quantity 2, price 100, m_Discount 10, f_Discount 10 and f_Per 5 give 2*90*0.9*0.95 =
        ' 153.9.
        If Not IsQty Then s = "dt.f_Quantity*(dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-v.f_Per/100)"
        sSql = "Select " & sTopn & " STT=ROW_NUMBER() OVER(ORDER BY b.Total desc),GroupID=gr.s_ProductGroup_ID,Groupname=gr.s_Name,p.s_Product_ID,p.s_name,p.s_Unit"
        sSql &= " ,b.Total,ViewIMG=pt.Note,p.s_ID as Pro_sID"
        sSql &= " ,Ghichumua=p.s_NoteOrder,Ghichuban=p.s_NoteImport,Ghichuhanghoa=p.s_Note,Instock=ton.Qty"
        sSql &= " from Ls_Products p"
        sSql &= " Left JOIN LS_ProductGroups gr ON p.s_ProductGroupID=gr.s_ID"
        sSql &= " Left JOIN "
        sSql &= " ("
        sSql &= " Select dt.s_Product_ID,Total=SUM(" & s & ") from v_FullOrder v"
        sSql &= " JOIN v_FullOrderDetails dt ON dt.s_OrderID=v.s_ID"
        sSql &= " where " & getQueryDate(fromDate, toDate, "v.dt_OrderDate")
        sSql &= " Group by dt.s_Product_ID"
        sSql &= " ) as b On p.s_ID=b.s_Product_ID"
        sSql &= " Left join (Select s_Product_ID,Note=Count(s_Product_ID) from [PR_PhotoProducts] Group by s_Product_ID) as pt ON p.s_ID=pt.s_Product_ID"
        ' Instock sums f_CurInstock over all stores for the product.
        sSql &= " Left join (Select s_Product_ID,Qty=Sum(f_CurInstock) from [Pr_Product_Store] Group by s_Product_ID) as ton ON p.s_ID=ton.s_Product_ID"
        sSql &= " where isnull(b.Total,0)>0"
        sSql &= " Order by b.Total desc"

        Return getTableSQL(sSql, New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate))
    End Function

    ''' <summary>
    ''' Delegates to a new DAL_ReportOfStore, so both classes return the same list.
    ''' </summary>
    Public Function getListReport() As DataTable
        Dim d As New DAL_ReportOfStore
        Return d.getListReport()
    End Function

    ''' <summary>
    ''' Revenue per customer in fromDate..toDate: sales total, goods returned and what is left.
    ''' maChiNhanh above 0 keeps one branch. Largest revenue first.
    ''' </summary>
    Public Function rptTotalRevenue(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
        ' count(*) counts the joined v_FullOrder rows per customer.
        Dim sql As String = "Select ob.s_Object_ID as Object_Code,ob.s_Name as Object_Name,count(*) as NumOrder,sum(v.m_OrderTotal) as Total"
        ' r has one row per customer but repeats on each of that customer's orders, so max returns
        ' its single total; sum would multiply it, and 3 orders with returns of 50 would give 150.
        sql &= " ,isnull(max(r.Total),0) as TotalReturn,sum(v.m_OrderTotal)-isnull(max(r.Total),0) as Revenue"
        sql &= " from v_FullOrder v JOIN Ls_Objects ob ON v.s_ObjectID=ob.s_ID"
        ' Returns are filtered by the same range and branch. Customers with returns but no orders
        ' in the range do not appear.
        sql &= " LEFT JOIN (Select s_Object_ID,sum(m_ImportTotal) as Total from ls_ImportReturns"
        sql &= "   where dt_ImportDate>=@fromDate AND dt_ImportDate<@toDate"
        If maChiNhanh > 0 Then sql &= " AND Machinhanh=@MaChiNhanh"
        sql &= "   Group by s_Object_ID) r ON r.s_Object_ID=v.s_ObjectID"
        sql &= " where v.dt_OrderDate>=@fromDate AND v.dt_OrderDate<@toDate"
        If maChiNhanh > 0 Then sql &= " AND v.Machinhanh=@MaChiNhanh"
        sql &= " Group by ob.s_Object_ID,ob.s_Name Order by Revenue desc"
        ' toDate.Date.AddDays(1) with the < comparisons makes toDate inclusive through its last
        ' moment, so a fromDate equal to toDate covers that whole day. @MaChiNhanh is always
        ' passed but is only referenced when maChiNhanh is above 0.
        Return getTableSQL(sql, New SqlParameter("@fromDate", fromDate.Date), New SqlParameter("@toDate", toDate.Date.AddDays(1)),
                           New SqlParameter("@MaChiNhanh", maChiNhanh))
    End Function
End Class
