' Builds two debt reports for a business partner by staging rows in the rptNumber and
' rptProductOrder work tables under a caller-supplied ID, then reading them back. Both report
' methods follow the same path. They compute an opening balance from the rows dated before the
' start date and write an opening row. They then query the period's vouchers in day order and walk
' them with a running balance stored in each staged row. Finally they read the staged rows back
' joined to ls_Objects, except in the reconciliation report's multi mode. The ID keeps separate
' runs apart in the shared tables, and any failed insert makes a method return Nothing.
Imports System.Data.SqlClient
Imports TorbeVia.DAL
#Region "DAL_ReportOfOrder"
Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL
#Region "Chi tiết nhập xuất tồn"
    ''' <summary>
    ''' Returns a two-table DataSet: the voucher rows with their running balance, and the product
    ''' lines of each goods voucher, linked by a relation for master-detail display.
    ''' </summary>
    Public Function rptDetailIncomeOutcome(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        ' The opening balance seeds the running total; each voucher row adds its signed movement
        ' to it.
        Dim Instock As Double = Me.getBeginInstockIncomeOutcome(Object_ID, fromDate)
        Dim IDSort As Integer
        Dim prm() As SqlParameter
        Dim sqljoin As String = ""
        ' ReDim(4) gives five slots, one per parameter below; the same array serves the batch that
        ' clears, seeds and selects.
        ReDim prm(4)
        prm(0) = New SqlParameter("@ID", CPUID)
        prm(1) = New SqlParameter("@Object_ID", Object_ID)
        prm(2) = New SqlParameter("@fromDate", fromDate)
        prm(3) = New SqlParameter("@toDate", toDate)
        prm(4) = New SqlParameter("@Instock", Instock)

        Dim FromDay As String = Format(fromDate, "yyyy-MM-dd")
        ' The upper bound is the day after toDate and is compared with "<", so every time on
        ' toDate itself is included; e.g. toDate 2024-03-31 14:00 gives '2024-04-01'.
        Dim ToDay As String = Format(toDate.AddDays(1), "yyyy-MM-dd")

        ' Clearing both tables for this ID first means rows left from an earlier run under the
        ' same ID cannot mix into the result.
        sqljoin = "Delete from rptNumber where [ID]=@ID" & vbCrLf
        sqljoin &= " Delete from rptProductOrder where [ID]=@ID" & vbCrLf
        ' The opening row takes IDSort 1, so the vouchers numbered from 2 below follow it in the
        ' final ordering.
        sqljoin &= " Insert into rptNumber([Object_ID], [ID], [Instock], [IDSort], Note) " & _
                   " values(@Object_ID, @ID,@Instock, 1, N'Đầu kỳ')" & vbCrLf
        sqljoin &= " Select v.* from V_Debt v WHERE 1=1"
        ' An empty Object_ID drops the partner filter, so vouchers of all partners are read.
        If Object_ID <> "" Then sqljoin &= " and v.Object_ID=@Object_ID"
        sqljoin &= " and v.DayMonth>='" & FromDay & "' and v.DayMonth<'" & ToDay & "'"
        ' The day is cast through style 111 to a date-only value, so vouchers on the same day are
        ' ordered by Ordinal and then by the voucher-number expression, not by time of day.
        sqljoin &= " Order by cast(convert(varchar,v.DayMonth,111)as smalldatetime) asc, v.Ordinal asc"
        sqljoin &= " , " & GetSophieu("Number_ID")

        Dim dtbOder As DataTable = getTableSQL(sqljoin, prm)
        ' Voucher rows are numbered 2, 3, 4… in query order; the read-back below sorts by this
        ' number.
        IDSort = 2
        Dim s As String = ""
        For Each R As DataRow In dtbOder.Rows
            Dim Pay331 As Double = 0
            Dim PayReturn As Double = 0
            Dim Pay131 As Double = 0
            Dim PayReturnOutcome As Double = 0
            sqljoin = "Insert into rptNumber([ID], [Object_ID], [DayMonth], [NumberID], [Note], " & _
               "   [Debt], [Pay], [Instock], [KeyNumber], [IDSort], " & _
               "   [PayReturn], [DebtOutcome], [PayOutcome], [PayReturnOutcome])"
            sqljoin &= " values(@ID, @Object_ID, @DayMonth, @NumberID, @Note, " & _
                   "   @Debt, @Pay, @Instock, @KeyNumber, @IDSort, " & _
                   "   @PayReturn, @DebtOutcome, @PayOutcome, @PayReturnOutcome)"
            ' TypeDebt decides which payment columns are taken from the row and, for goods
            ' vouchers, which detail view is copied into rptProductOrder. Any other value leaves
            ' all four payment variables at zero.
            Select Case R("TypeDebt")
                ' Types 1, 4, 3 and 6 copy the voucher's lines keyed by this run's ID and the
                ' voucher ID, which later matches the voucher row's KeyNumber.
                Case 1 'Bán hàng
                    Dim prms() As SqlParameter
                    ReDim prms(1)
                    prms(0) = New SqlParameter("@CPUID", CPUID)
                    prms(1) = New SqlParameter("@KeyNumber", R("ID"))
                    s = " Insert into rptProductOrder(ID, s_ID, Product_ID, ProductKey, Product_Name," & _
                                    "Unit, Qty, Price, Total)"
                    s &= " Select  @CPUID, @KeyNumber,s_product_ID, Product_IDChar ,Product_Name,s_Unit, f_Quantity, m_Price,m_Total "
                    s &= " From v_OrderDetail Where s_OrderID=@KeyNumber"
                    If Not execSQL(s, prms) Then Return Nothing
                Case 4 'Nhập hàng
                    Dim prms() As SqlParameter
                    ReDim prms(1)
                    prms(0) = New SqlParameter("@CPUID", CPUID)
                    prms(1) = New SqlParameter("@KeyNumber", R("ID"))
                    s = " Insert into rptProductOrder(ID, s_ID, Product_ID, ProductKey, Product_Name," & _
                                    "Unit, Qty, Price, Total)"
                    s &= " Select  @CPUID, @KeyNumber,s_product_ID, Product_IDChar ,Product_Name,s_Unit, f_Quantity, m_Price,m_Total "
                    s &= " From v_ImportDetails Where s_Import_ID=@KeyNumber"
                    If Not execSQL(s, prms) Then Return Nothing
                ' Type 2 is a payment recorded against the 331 side only.
                Case 2
                    Pay331 = R("Pay331")
                    PayReturn = 0
                ' Return lines come from their own view, whose name and price columns differ; the
                ' 331 amount counts as a return rather than a payment.
                Case 3 'Nhập hàng trả
                    Dim prms() As SqlParameter
                    ReDim prms(1)
                    prms(0) = New SqlParameter("@CPUID", CPUID)
                    prms(1) = New SqlParameter("@KeyNumber", R("ID"))
                    s = " Insert into rptProductOrder(ID, s_ID, Product_ID, ProductKey, Product_Name," & _
                                    "Unit, Qty, Price, Total)"
                    s &= " Select  @CPUID, @KeyNumber,s_product_ID, Product_IDChar ,s_Name,s_Unit, f_Quantity, m_PriceImport,m_Total "
                    s &= " From V_ImportDetailReturn Where s_Import_ID=@KeyNumber"
                    If Not execSQL(s, prms) Then Return Nothing
                    Pay331 = 0
                    PayReturn = R("Pay331")
                ' Receipts take their amount from the 131 side.
                Case 5 'Thu tiền công nợ
                    Pay131 = R("Pay131")
                    PayReturnOutcome = 0
                Case 6 'Trả hàng
                    Dim prms() As SqlParameter
                    ReDim prms(1)
                    prms(0) = New SqlParameter("@CPUID", CPUID)
                    prms(1) = New SqlParameter("@KeyNumber", R("ID"))
                    s = " Insert into rptProductOrder(ID, s_ID, Product_ID, ProductKey, Product_Name," & _
                                    "Unit, Qty, Price, Total)"
                    s &= " Select  @CPUID, @KeyNumber,s_product_ID, Product_IDChar ,Product_Name,s_Unit, f_Quantity, m_Price,m_Total "
                    s &= " From V_OrderDetailReturn Where s_Order_ID=@KeyNumber"
                    If Not execSQL(s, prms) Then Return Nothing
                    Pay131 = 0
                    PayReturnOutcome = R("Pay131")
                ' Type 7 takes amounts from both sides, but PayReturnOutcome stays zero.
                Case 7 'Chi tiền công nợ
                    Pay331 = R("Pay331")
                    PayReturn = 0
                    Pay131 = R("Pay131")
            End Select
            ' Movement rule: 331 debt raises the balance, 131 debt lowers it, and payments and
            ' returns act in the opposite direction. E.g. balance 100, type 2 row with 331=0,
            ' Pay331=30, 131=0 gives 70; then a type 5 row with 131=50, Pay131=20 gives
            ' 70-50+20=40.
            Instock += R("331") - Pay331 - PayReturn - R("131") + Pay131 + PayReturnOutcome
            Dim Note As String = R("Description")
            ' A non-empty Ghichu is appended after a dash, e.g. "Sale" and "rush" become
            ' "Sale-rush".
            If R("Ghichu") <> "" Then Note += "-" & R("Ghichu")
            Dim prmRow() As SqlParameter
            ReDim prmRow(13)
            prmRow(0) = New SqlParameter("@ID", CPUID)
            prmRow(1) = New SqlParameter("@Object_ID", R("Object_ID"))
            prmRow(2) = New SqlParameter("@DayMonth", R("DayMonth"))
            prmRow(3) = New SqlParameter("@NumberID", R("Number_ID"))
            prmRow(4) = New SqlParameter("@Debt", R("331"))
            prmRow(5) = New SqlParameter("@Pay", Pay331)
            prmRow(6) = New SqlParameter("@Instock", Instock)
            prmRow(7) = New SqlParameter("@KeyNumber", R("ID"))
            prmRow(8) = New SqlParameter("@IDSort", IDSort)
            prmRow(9) = New SqlParameter("@Note", Note)
            prmRow(10) = New SqlParameter("@PayReturn", PayReturn)
            prmRow(11) = New SqlParameter("@DebtOutcome", R("131"))
            prmRow(12) = New SqlParameter("@PayOutcome", Pay131)
            prmRow(13) = New SqlParameter("@PayReturnOutcome", PayReturnOutcome)
            ' The insert text was rebuilt at the top of this iteration because the shared variable
            ' held the select batch before the loop.
            If Not execSQL(sqljoin, prmRow) Then Return Nothing
            IDSort += 1
        Next

        ' Two result sets in one batch: the staged voucher rows, then the staged product lines.
        ' The inner join to ls_Objects keeps only rows whose Object_ID exists there.
        sqljoin = "Select r.[KeyNumber], r.[IDSort], ls.s_Object_ID, ls.s_Name, r.[DayMonth], r.[NumberID], " & vbCrLf
        sqljoin &= " cast(r.[Debt] as float) as [Debt], cast([Pay] as float)as [Pay], "
        sqljoin &= " cast(r.[Instock] as float) as [Instock], r.[Note], "
        sqljoin &= " cast(r.[PayReturn] as float) as PayReturn, cast(r.[DebtOutcome] as float) as DebtOutcome, "
        sqljoin &= " cast(r.[PayOutcome] as float) as PayOutcome, cast(r.[PayReturnOutcome] as float) as PayReturnOutcome " & vbCrLf
        sqljoin &= " from rptNumber r, ls_Objects ls "
        sqljoin &= " where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by r.IDSort asc"
        ' The second select returns the product lines of every goods voucher staged under this ID.
        sqljoin &= " Select ID, s_ID, Product_ID, ProductKey, Product_Name, Unit, Qty, Price, Total"
        sqljoin &= " From rptProductOrder"
        sqljoin &= " Where ID=@ID"
        Dim dts As DataSet = getDatasetSQL(sqljoin, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        Dim dtm As DataTable = dts.Tables(0)
        Dim dts1 As DataTable = dts.Tables(1)
        ' A DataTable can belong to only one DataSet, so copies of the two fetched tables are
        ' added to the new set.
        Dim ds As New DataSet : ds.Tables.Add(dtm.Copy) : ds.Tables.Add(dts1.Copy)
        ' The relation pairs each voucher row's KeyNumber with the product lines whose s_ID holds
        ' the same voucher ID.
        ds.Relations.Add(ds.Tables(0).Columns("KeyNumber"), ds.Tables(1).Columns("s_ID"))
        Return ds
    End Function
#End Region
#Region "Đối chiếu công nợ"
    ''' <summary>
    ''' Returns the sum of 331 minus pay331 over the partner's V_DebtSale2 rows dated before the
    ''' given day, or 0 when there are none or the query returns no table.
    ''' </summary>
    Private Function getBeginInstockIncome2(ByVal Object_ID As String, ByVal dayMonth As Date) As Double
        ' Formatting to a date string and assigning it back to the Date parameter drops the time
        ' of day, so "<" excludes the whole start day.
        dayMonth = Format(dayMonth, "yyyy-MM-dd")
        Dim strSQL As String
        Dim prms() As SqlParameter


        strSQL = "Select isnull(sum([331]-[pay331]),0) as Q from V_DebtSale2"
        strSQL &= " WHERE [Object_ID]=@Object_ID and dayMonth<@dayMonth"
        ReDim prms(2)
        prms(0) = New SqlParameter("@dayMonth", dayMonth)
        prms(1) = New SqlParameter("@Object_ID", Object_ID)
        Dim dt As DataTable = Me.getTableSQL(strSQL, prms)
        If dt Is Nothing Then Return 0
        Return dt.Rows(0)("Q")
    End Function
    ''' <summary>
    ''' Reconciliation report: stages an opening row and the period's sales, import returns,
    ''' receipts and deposit refunds with a running balance. The closing balance is returned in
    ''' Total. In multi mode the work table is not cleared, so rows for several partners can
    ''' accumulate under one ID, with k carrying the last IDSort between calls.
    ''' </summary>
    Public Function rptDoiChieuCongNo_Form2(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, _
            ByRef Total As Decimal, Optional ByVal IsMulti As Boolean = False, Optional ByRef k As Integer = 2) As DataTable
        ' dauky keeps the opening balance unchanged for the opening row while Instock becomes the
        ' running total.
        Dim Instock As Double = Me.getBeginInstockIncome2(Object_ID, fromDate)
        Dim dauky As Double = Instock
        Dim prms() As SqlParameter
        Dim sqlquery As String = ""
        ReDim prms(5)
        prms(0) = New SqlParameter("@ID", CPUID)
        prms(1) = New SqlParameter("@Object_ID", Object_ID)
        prms(2) = New SqlParameter("@fromDate", fromDate)
        prms(3) = New SqlParameter("@toDate", toDate)
        prms(4) = New SqlParameter("@MaChiNhanh", 0)
        prms(5) = New SqlParameter("@dauky", dauky)
        ' Only single mode deletes this ID's earlier rows; multi mode keeps them and moves k past
        ' the previous call's last number.
        If Not IsMulti Then
            sqlquery = " Delete from rptNumber where [ID]=@ID"
        Else
            k += 1
        End If
        sqlquery &= " Insert into rptNumber(nDay,[NumberID],[s_EmployeeID],[ID],[Instock],[IDSort],[InstockBegin],[PayOutcome],[PayReturnOutcome],[m_Per])"
        ' The opening row takes IDSort k (advanced by one in multi mode), and the vouchers below continue after it. k is an
        ' Integer, so only digits go into the SQL text.
        sqlquery &= " values(-1,N'Đầu kỳ',@Object_ID,@ID,@dauky," & k.ToString & ",@dauky,0,-3,0)"

        ' Four sources are combined. Each is tagged in the IDSort column with its group (0 sales,
        ' 3 import returns, 1 receipts, 2 refunds) and fills either Debt or Tra, with zero in the
        ' other. Column names come from this first select.
        sqlquery &= " SELECT s_ID, v.s_Order_ID as s_NumberID, v.m_Ordertotal as Debt ,cast(0 as float)as Tra"
        sqlquery &= " , v.dt_OrderDate as dt_DayMonth"
        sqlquery &= " ,N'Xuất Bán Hàng' as Str "
        sqlquery &= " ,v.s_Note"
        sqlquery &= " ,cast(0 as int) as IDSort"
        sqlquery &= " ,v.i_IDSort"
        sqlquery &= " ,cast(v.dt_OrderDate as DATE) as d"
        sqlquery &= " ,cast(-1 as int) as i_PaymentDebt"
        sqlquery &= " ,v.m_Per,v.m_VAT"
        sqlquery &= " FROM dbo.V_FullOrder AS v"
        sqlquery &= " WHERE v.s_ObjectID=@Object_ID and " & getQueryDate(fromDate, toDate, "v.dt_OrderDate")
        sqlquery &= " UNION ALL "
        ' Import returns flagged b_IsDebt are excluded; the discount is carried in the m_Per
        ' column.
        sqlquery &= " SELECT s_ID, v.s_Import_ID as s_NumberID, cast(0 as float)as Debt,v.m_ImportTotal as Tra"
        sqlquery &= " , v.dt_ImportDate as dt_DayMonth"
        sqlquery &= " ,N'Nhập Hàng Trả' as Str "
        sqlquery &= " , v.s_Note"
        sqlquery &= " ,cast(3 as int) as IDSort"
        sqlquery &= " ,i_IDSort"
        sqlquery &= " ,cast(v.dt_ImportDate as DATE) as d"
        sqlquery &= " ,cast(-2 as int) as i_PaymentDebt"
        sqlquery &= " ,v.m_Discount as m_Per,0"
        sqlquery &= " FROM LS_ImportReturns AS v"
        sqlquery &= " WHERE isnull(v.b_IsDebt,0)=0 and v.s_Object_ID=@Object_ID and " & getQueryDate(fromDate, toDate, "v.dt_ImportDate")
        sqlquery &= " UNION ALL"
        ' Only receipts with i_PaymentDebt 0 or 2 count, and the discount is added back into the
        ' amount; any other i_PaymentDebt would leave Str null.
        sqlquery &= " SELECT s_ID, s_NumberID,cast(0 as float) as Debt, m_Total+m_Discount as Tra"
        sqlquery &= " , dt_DayMonth"
        sqlquery &= " ,Str=case when i_PaymentDebt=0 then N'Thu công nợ' when i_PaymentDebt=2 then N'Thu tiền đặt cọc'  end "
        sqlquery &= " ,s_Note"
        sqlquery &= " ,cast(1 as int) as IDSort"
        sqlquery &= " ,i_IDSort"
        sqlquery &= " ,cast(dt_DayMonth as DATE) as d"
        sqlquery &= " ,i_PaymentDebt"
        sqlquery &= " ,cast(0 as money) as m_Per,0"
        sqlquery &= " FROM dbo.LS_Income"
        sqlquery &= " WHERE i_PaymentReason=0 AND s_Object_ID=@Object_ID AND " & getQueryDate(fromDate, toDate, "dt_DayMonth")
        sqlquery &= " AND i_PaymentDebt IN (0,2)"
        sqlquery &= " UNION ALL"
        ' Payments with no item and i_PaymentDebt 3 are treated as refunds and reduce the balance
        ' like a receipt.
        sqlquery &= " SELECT s_ID, s_NumberID,cast(0 as float)as Debt, m_Total+m_Discount as Tra"
        sqlquery &= " , dt_DayMonth"
        sqlquery &= " ,Str=N'Chi lại tiền gối đầu'"
        sqlquery &= " ,s_Note"
        sqlquery &= " ,cast(2 as int) as IDSort"
        sqlquery &= " ,i_IDSort"
        sqlquery &= " ,cast(dt_DayMonth as DATE) as d"
        sqlquery &= " ,i_PaymentDebt"
        sqlquery &= " ,cast(0 as money) as m_Per,0"
        sqlquery &= " FROM dbo.Ls_Outcome"
        sqlquery &= " WHERE i_Item_ID is null AND s_Object_ID=@Object_ID AND " & getQueryDate(fromDate, toDate, "dt_DayMonth")
        sqlquery &= " AND i_PaymentDebt=3"
        ' Vouchers are ordered by calendar day, then by source group, then by their own i_IDSort,
        ' so on one day sales come before receipts, refunds and returns.
        sqlquery &= " ORDER BY d ASC,IDSort ASC,i_IDSort asc"
        Dim dtb As DataTable = getTableSQL(sqlquery, prms)
        ' The row's source label goes into KeyNumber, its i_PaymentDebt into PayReturnOutcome,
        ' m_VAT into Commission, and the source group into nDay.
        sqlquery = "Insert into rptNumber(nDay,InstockBegin,[ID],[Object_ID],[DayMonth],[NumberID],[s_EmployeeID]"
        sqlquery &= " ,[Debt],[Pay],[Instock],[IDSort],[KeyNumber],[Note],[PayReturnOutcome],[m_Per],Commission)"
        sqlquery &= " values(@nDay,0,@ID,@Object_ID,@DayMonth,@NumberID,@s_EmployeeID"
        sqlquery &= " ,@Debt,@Pay,@Instock,@IDSort,@Str,@Note,@i_PaymentDebt,@m_Per,@m_VAT)"
        ' Per-group totals of the period, kept separate from the running balance.
        Dim PayReturn, PayCommission, ReturnCommission, F_Per As Double
        PayReturn = 0 : PayCommission = 0 : ReturnCommission = 0 : F_Per = 0
        For Each R As DataRow In dtb.Rows
            ' k is advanced before each insert, so voucher rows follow the opening row in the
            ' read-back order.
            k += 1 : Select Case R("IDSort")
                Case 0 : PayReturn += R("Debt") + R("Tra")
                Case 1 : PayCommission += R("Debt") + R("Tra")
                Case 2 : ReturnCommission += R("Debt") + R("Tra")
                Case 3 : F_Per += R("Debt") + R("Tra")
            End Select
            ' Running balance: e.g. opening 500, a sale of 200 gives 700, a receipt of 150 then
            ' gives 550.
            Instock += R("Debt") - R("Tra")
            Dim s As String = R("s_Note").ToString
            ' An empty note falls back to the source label.
            If s = "" Then s = R("Str").ToString
            Dim prms1(14) As SqlParameter
            prms1(0) = New SqlParameter("@ID", CPUID)
            prms1(1) = New SqlParameter("@Object_ID", R("s_ID"))
            prms1(2) = New SqlParameter("@DayMonth", R("dt_DayMonth"))
            prms1(3) = New SqlParameter("@NumberID", R("s_NumberID"))
            prms1(4) = New SqlParameter("@Debt", R("Debt"))
            prms1(5) = New SqlParameter("@Pay", R("Tra"))
            prms1(6) = New SqlParameter("@Instock", Instock)
            prms1(7) = New SqlParameter("@IDSort", k)
            ' s_EmployeeID holds the requested partner ID, while Object_ID receives the voucher's
            ' own s_ID; the read-back joins ls_Objects on s_EmployeeID.
            prms1(8) = New SqlParameter("@s_EmployeeID", Object_ID)
            prms1(9) = New SqlParameter("@Str", R("Str"))
            prms1(10) = New SqlParameter("@Note", s)
            prms1(11) = New SqlParameter("@i_PaymentDebt", R("i_PaymentDebt"))
            prms1(12) = New SqlParameter("@m_Per", R("m_Per"))
            prms1(13) = New SqlParameter("@m_VAT", R("m_VAT"))
            prms1(14) = New SqlParameter("@nDay", R("IDSort"))
            If Not execSQL(sqlquery, prms1) Then Return Nothing
        Next
        ' The closing balance goes back to the caller through the ByRef Total.
        Total = Instock
        ' Writes the group totals and the closing balance onto every row under this ID, including
        ' rows staged by earlier multi-mode calls.
        sqlquery = "Update rptNumber set PayReturn=@T1,PayCommission=@T2,ReturnCommission=@T3,f_Per=@T4,DebtOutcome=@Instock where ID=@ID"
        Me.execSQL(sqlquery, New SqlParameter() {New SqlParameter("@T1", PayReturn), New SqlParameter("@T2", PayCommission), New SqlParameter("@T3", ReturnCommission), New SqlParameter("@T4", F_Per), New SqlParameter("@Instock", Instock), New SqlParameter("@ID", CPUID)})
        ' Single mode re-reads the staged rows in IDSort order with the partner's code and name.
        If Not IsMulti Then
            sqlquery = "Select [IDSort],ls.s_Object_ID,ls.s_Name,r.[DayMonth],r.[NumberID],[Debt],[Pay],[Instock],r.[Note] from rptNumber r, ls_Objects ls where r.[s_EmployeeID]=ls.s_ID and r.[ID]=@ID Order by r.IDSort asc"
            dtb = getTableSQL(sqlquery, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        End If
        ' In multi mode the returned table is the source query result for this partner, not the
        ' staged rows.
        Return dtb

    End Function
#End Region
End Class
#End Region
