' Builds business-summary reports in report tables keyed by the CPUID string and reads them back.
' rptTongHopKinhDoanh turns the per-product rows in rptTotalOrderProduct into eight ordered header
' rows in rptTotal: sales, deductions, net revenue, cost, gross profit, other income, other
' expense and final profit. It adds breakdown rows in rptTotalDetail and returns both tables
' linked in one DataSet. TongVonKinhdoanh and TongVonKinhdoanh2 first call
' DAL_ReportOfStore.TinhNXT to fill rptInstock, then combine stock value, debt balances from
' V_DebtSale and V_DebtBuy, and cash and bank balances from the view named by ViewQuytien into one
' rptVonKinhDoanh row, either as of one day or across a period. Each method deletes earlier rows
' for its ID before inserting, so repeated calls with the same ID replace data rather than add to
' it.
Imports System.Data.SqlClient
Imports TorbeVia.DAL
Partial Public Class DAL_ReportOfTotal
    Inherits DALSQL
    'Kinh doanh
    Public Function rptTongHopKinhDoanh(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isOther As Boolean, ByVal isReturn As Boolean, ByVal IsHideInReport As Boolean, ByVal IsFiFo As Boolean, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Nganhhang As String, ByVal kho As String) As DataSet
        ' Result is Nothing whenever the first step or any execSQL write fails; writes already
        ' made stay in the report tables.
        Dim SQLQuery As String = ""
        Dim Parameters(5) As SqlParameter
        ' This call must come first, because every aggregate below reads rptTotalOrderProduct for
        ' the same ID; if it reports failure nothing is written and the caller gets Nothing.
        If Not Me.rptDetailProductOrder(CPUID, "", "", fromDate, toDate, "", "", True, 3, "", 1, isOther, isReturn, IsFiFo, maChiNhanh, "", False, kho, Nganhhang) Then
            Return Nothing
        End If
        'Update Tongdoanhthu.
        SQLQuery = "Delete from rptTotal where [ID]=@ID"
        SQLQuery += " Delete from rptTotalDetail where [ID]=@ID"
        SQLQuery += " Insert into rptTotal([ID],Ordinal,Note,Total)values(@ID,1,N'Tổng doanh thu',0)"
        SQLQuery += " Insert into rptTotal([ID],Ordinal,Note,Total)values(@ID,2,N'Các khoản giảm trừ',0)"
        SQLQuery += " Insert into rptTotal([ID],Ordinal,Note,Total)values(@ID,3,N'Doanh thu thuần',0)"
        SQLQuery += " Insert into rptTotal([ID],Ordinal,Note,Total)values(@ID,4,N'Giá vốn hàng bán',0)"
        SQLQuery += " Insert into rptTotal([ID],Ordinal,Note,Total)values(@ID,5,N'Lợi nhuận gộp',0)"
        SQLQuery += " Insert into rptTotal([ID],Ordinal,Note,Total)values(@ID,6,N'Tổng các khoản thu',0)"
        SQLQuery += " Insert into rptTotal([ID],Ordinal,Note,Total)values(@ID,7,N'Tổng các khoản chi',0)"
        SQLQuery += " Insert into rptTotal([ID],Ordinal,Note,Total)values(@ID,8,N'Lợi nhuận trước thuế',0)"

        ' An aggregate with no GROUP BY always yields exactly one row, so Rows(0) exists even with
        ' no data, and isnull turns empty sums into 0. TotalImport is the cost of the net quantity
        ' sold, (Qty-QtyReturn)*m_Balance per row.
        SQLQuery += " Select isnull(sum(TotalOrder),0) as TotalOrder"
        SQLQuery += " ,TotalImport=isnull(sum((Qty-QtyReturn)*m_Balance),0)"
        SQLQuery += " ,m_Return=isnull(sum(m_Return),0)"
        SQLQuery += " ,m_Discount=isnull(sum(m_Discount),0)"
        SQLQuery += " ,Qty=isnull(Sum(Qty),0),QtyReturn=isnull(Sum(QtyReturn),0)"
        SQLQuery += " from rptTotalOrderProduct rpt where [ID]=@ID"
        Dim dtTotalOrder As DataTable
        dtTotalOrder = getTableSQL(SQLQuery, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        If dtTotalOrder Is Nothing Then Return Nothing
        Dim TotalOrder As Double = CType(dtTotalOrder.Rows(0)("TotalOrder"), Double)
        Dim TotalImport As Double = CType(dtTotalOrder.Rows(0)("TotalImport"), Double)
        Dim m_Return As Double = CType(dtTotalOrder.Rows(0)("m_Return"), Double)
        Dim m_Discount As Double = CType(dtTotalOrder.Rows(0)("m_Discount"), Double)

        ' Example: TotalOrder 1000, m_Return 100, m_Discount 50 give TotalRevenue 850; with
        ' TotalImport 600, Profitgross is 250.
        Dim TotalRevenue As Double = dtTotalOrder.Rows(0)("TotalOrder") - m_Return - m_Discount
        Dim Profitgross As Double = TotalRevenue - dtTotalOrder.Rows(0)("TotalImport")
        Dim TongThukhac As Double = 0
        Dim TongChikhac As Double = 0
        Dim Loinhuan As Double = 0
        Dim Qty As Double = CType(dtTotalOrder.Rows(0)("Qty"), Double)
        Dim QtyReturn As Double = CType(dtTotalOrder.Rows(0)("QtyReturn"), Double)

        ' Header 2 gets returns plus discounts combined. It is set again or deleted near the end,
        ' depending on whether that sum is zero.
        SQLQuery = "Update rptTotal SET Total=@TotalOrder WHERE [ID]=@ID and Ordinal=1" + vbCrLf
        SQLQuery += " Update rptTotal SET Total=@TotalImport WHERE [ID]=@ID and Ordinal=4" + vbCrLf
        SQLQuery += " Update rptTotal SET Total=@ReturnDiscount WHERE [ID]=@ID and Ordinal=2" + vbCrLf
        SQLQuery += " Update rptTotal SET Total=@DTT WHERE [ID]=@ID and Ordinal=3" + vbCrLf
        SQLQuery += " Update rptTotal SET Total=@LaiGop WHERE [ID]=@ID and Ordinal=5"

        Parameters(0) = New SqlParameter("@ID", CPUID)
        Parameters(1) = New SqlParameter("@TotalOrder", TotalOrder)
        Parameters(2) = New SqlParameter("@TotalImport", TotalImport)
        Parameters(3) = New SqlParameter("@ReturnDiscount", m_Return + m_Discount)
        Parameters(4) = New SqlParameter("@DTT", TotalRevenue)
        Parameters(5) = New SqlParameter("@LaiGop", Profitgross)
        If Not Me.execSQL(SQLQuery, Parameters) Then
            Return Nothing
        End If
        'Update Chi tiet Doanh so.
        Dim i As Integer = 0
        ' Header 1 breakdown is sales per product-group name, numbered alphabetically by
        ' ROW_NUMBER. The inner join drops lines whose product is missing from ls_Products, and
        ' the LEFT JOIN merges products with no group into one row with a NULL name.
        SQLQuery = "Insert into rptTotalDetail(ID,IDTotal,Ordinal,Note,Total)"
        SQLQuery += " Select @ID,1,Ordinal=ROW_NUMBER() OVER(ORDER BY g.s_Name ASC),g.s_Name,sum(TotalOrder)"
        SQLQuery += " from rptTotalOrderProduct t"
        SQLQuery += " JOIN ls_Products ls ON t.Product_ID=ls.s_ID"
        SQLQuery += " LEFT JOIN ls_ProductGroups g ON ls.s_ProductGroupID=g.s_ID"
        SQLQuery += " where t.ID=@ID"
        SQLQuery += " Group by g.s_Name"
        If Not Me.execSQL(SQLQuery, New SqlParameter() {New SqlParameter("@ID", CPUID)}) Then
            Return Nothing
        End If

        Parameters(0) = New SqlParameter("@ID", CPUID)
        Parameters(1) = New SqlParameter("@fromDate", fromDate)
        Parameters(2) = New SqlParameter("@toDate", toDate)
        Parameters(3) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        For i = 4 To 5
            Parameters(i) = Nothing
        Next
        ' Income rows match an item on i_Item_ID, or on i_GroupItem_ID when that is null, and
        ' count only when s_TransCurr is empty. The branch filter uses the given branch when
        ' maChiNhanh is nonzero, otherwise the PhanQuyenChinhanh restriction when IsMultichinhanh
        ' is set, otherwise none.
        SQLQuery = "Select ls.i_ID as s_ID,ls.s_Name,sum(i.m_total) as t from ls_Income i,ls_OtherIncome ls "
        SQLQuery += " WHERE isnull(i.s_TransCurr,'')='' AND isnull(i.i_Item_ID,i.i_GroupItem_ID)=ls.i_ID"
        SQLQuery += " and " + getQueryDate(fromDate, toDate, "i.dt_DayMonth")
        If maChiNhanh <> 0 Then
            SQLQuery += " And i.Machinhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            SQLQuery += Me.PhanQuyenChinhanh("", "i")
        End If
        If IsHideInReport Then SQLQuery += " and isnull(ls.b_HideInReport,0)=0"
        SQLQuery += " group by ls.i_ID,ls.s_Name"
        SQLQuery += " Order by ls.s_Name"

        Dim dbTable As DataTable
        dbTable = Me.getTableSQL(SQLQuery, New SqlParameter() {New SqlParameter("@MaChiNhanh", maChiNhanh)})
        Dim row As DataRow
        i = 1
        ' Each income item becomes a detail under header 6, numbered from 1 in name order. The
        ' running TongThukhac later sets header 6 and feeds the profit. A failed insert abandons
        ' the report with earlier rows left in place.
        For Each row In dbTable.Rows
            Dim ParamCT(3) As SqlParameter
            SQLQuery = "Insert into rptTotalDetail(ID,IDTotal,Ordinal,Note,Total)"
            SQLQuery += " values(@ID,6,@Ordinal,@Note,@Total)"

            ParamCT(0) = New SqlParameter("@ID", CPUID)
            ParamCT(1) = New SqlParameter("@Note", row("s_Name"))
            ParamCT(2) = New SqlParameter("@Total", row("t"))
            ParamCT(3) = New SqlParameter("@Ordinal", i)
            i = i + 1
            If Not Me.execSQL(SQLQuery, ParamCT) Then
                Return Nothing
            Else
                TongThukhac = TongThukhac + row("t")
            End If
        Next

        Parameters(0) = New SqlParameter("@ID", CPUID)
        Parameters(1) = New SqlParameter("@fromDate", fromDate)
        Parameters(2) = New SqlParameter("@toDate", toDate)
        Parameters(3) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        For i = 4 To 5
            Parameters(i) = Nothing
        Next
        ' Same shape as the income block, but reads ls_Outcome against ls_OtherOutcome, matches on
        ' ls.s_ID and files details under header 7, summing into TongChikhac.
        SQLQuery = "Select ls.s_ID,ls.s_Name,sum(i.m_total) as t from ls_Outcome i,ls_OtherOutcome ls "
        SQLQuery += " WHERE isnull(i.s_TransCurr,'')='' AND isnull(i.i_Item_ID,i.i_GroupItem_ID)=ls.s_ID"
        SQLQuery += " and " + getQueryDate(fromDate, toDate, "i.dt_DayMonth")
        If maChiNhanh <> 0 Then
            SQLQuery += " And i.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            SQLQuery += Me.PhanQuyenChinhanh("", "i")
        End If
        If IsHideInReport Then SQLQuery += " and isnull(ls.b_HideInReport,0)=0"
        SQLQuery += " GROUP BY ls.s_ID,ls.s_Name Order by ls.s_Name"
        dbTable = Me.getTableSQL(SQLQuery, New SqlParameter() {New SqlParameter("@MaChiNhanh", maChiNhanh)})
        i = 1
        For Each row In dbTable.Rows
            Dim ParamCT(3) As SqlParameter
            SQLQuery = "Insert into rptTotalDetail(ID,IDTotal,Ordinal,Note,Total)"
            SQLQuery += " values(@ID,7,@Ordinal,@Note,@Total)"

            ParamCT(0) = New SqlParameter("@ID", CPUID)
            ParamCT(1) = New SqlParameter("@Note", row("s_Name"))
            ParamCT(2) = New SqlParameter("@Total", row("t"))
            ParamCT(3) = New SqlParameter("@Ordinal", i)
            If Not Me.execSQL(SQLQuery, ParamCT) Then
                Return Nothing
            Else
                TongChikhac = TongChikhac + row("t")
            End If
            i = i + 1
        Next
        ' Example: Profitgross 250 plus TongThukhac 30 minus TongChikhac 80 gives Loinhuan 200 for
        ' header 8.
        Loinhuan = Profitgross + TongThukhac - TongChikhac

        Parameters(0) = New SqlParameter("@ID", CPUID)
        Parameters(1) = New SqlParameter("@TongThukhac", TongThukhac)
        Parameters(2) = New SqlParameter("@TongChikhac", TongChikhac)
        Parameters(3) = New SqlParameter("@Loinhuan", Loinhuan)
        For i = 4 To 5
            Parameters(i) = Nothing
        Next
        SQLQuery = "Update rptTotal set Total=@TongThukhac where [ID]=@ID and Ordinal=6" + vbCrLf
        SQLQuery += " Update rptTotal set Total=@TongChikhac where [ID]=@ID and Ordinal=7" + vbCrLf
        SQLQuery += " Update rptTotal set Total=@Loinhuan where [ID]=@ID and Ordinal=8"

        If Not Me.execSQL(SQLQuery, Parameters) Then
            Return Nothing
        End If
        ' Header 2 breakdown: the discount line takes Ordinal 1 and the returns line Ordinal 2,
        ' each written only when its amount is positive. Returns get a line only when isReturn is
        ' set, although m_Return is subtracted from revenue either way.
        If isReturn Then
            Dim ParamCT(3) As SqlParameter
            If m_Discount > 0 Then
                SQLQuery = "Insert into rptTotalDetail(ID,IDTotal,Ordinal,Note,Total)"
                SQLQuery += " values(@ID,2,@Ordinal,@Note,@Total)"

                ParamCT(0) = New SqlParameter("@ID", CPUID)
                ParamCT(1) = New SqlParameter("@Note", "Giảm giá, chiết khấu")
                ParamCT(2) = New SqlParameter("@Total", m_Discount)
                ParamCT(3) = New SqlParameter("@Ordinal", 1)
                If Not Me.execSQL(SQLQuery, ParamCT) Then
                    Return Nothing
                End If
            End If
            If m_Return > 0 Then
                SQLQuery = "Insert into rptTotalDetail(ID,IDTotal,Ordinal,Note,Total)"
                SQLQuery += " values(@ID,2,@Ordinal,@Note,@Total)"

                ParamCT(0) = New SqlParameter("@ID", CPUID)
                ParamCT(1) = New SqlParameter("@Note", "Hàng trả")
                ParamCT(2) = New SqlParameter("@Total", m_Return)
                ParamCT(3) = New SqlParameter("@Ordinal", 2)
                If Not Me.execSQL(SQLQuery, ParamCT) Then
                    Return Nothing
                End If
            End If
        Else
            If m_Discount > 0 Then
                Dim ParamCT(3) As SqlParameter
                SQLQuery = "Insert into rptTotalDetail(ID,IDTotal,Ordinal,Note,Total)"
                SQLQuery += " values(@ID,2,@Ordinal,@Note,@Total)"

                ParamCT(0) = New SqlParameter("@ID", CPUID)
                ParamCT(1) = New SqlParameter("@Note", "Giảm giá, chiết khấu")
                ParamCT(2) = New SqlParameter("@Total", m_Discount)
                ParamCT(3) = New SqlParameter("@Ordinal", 1)
                If Not Me.execSQL(SQLQuery, ParamCT) Then
                    Return Nothing
                End If
            End If
        End If
        SQLQuery = ""
        ' Header 2 is removed when discounts plus returns total zero, otherwise it is set to that
        ' sum; detail rows under 2 were only added for positive amounts.
        If m_Discount + m_Return = 0 Then 'Không có giảm trừ
            SQLQuery += " Delete from rptTotal where Ordinal=2 and [ID]=@ID" + vbCrLf
        Else
            SQLQuery += " Update rptTotal set Total=@Total where Ordinal=2 and [ID]=@ID" + vbCrLf
        End If
        SQLQuery += " Select * from rptTotal where [ID]=@ID Order by Ordinal" + vbCrLf
        SQLQuery += " Select * from rptTotalDetail where [ID]=@ID Order by IDTotal asc,Ordinal asc"
        Dim Params(1) As SqlParameter
        Params(0) = New SqlParameter("@ID", CPUID)
        Params(1) = New SqlParameter("@Total", m_Discount + m_Return)
        ' The batch yields two result sets: headers by Ordinal, then details by IDTotal and
        ' Ordinal. They are renamed A and B for the relation below.
        Dim ds As DataSet = Me.getDatasetSQL(SQLQuery, Params)
        ds.Tables(0).TableName = "A"
        ds.Tables(1).TableName = "B"
        ' REF nests each detail under the header whose Ordinal equals its IDTotal. Relations.Add
        ' by default also adds a unique constraint on Ordinal and a foreign key on IDTotal, so
        ' every detail IDTotal must have a matching header row in table A.
        ds.Relations.Add("REF", ds.Tables(0).Columns("Ordinal"), ds.Tables(1).Columns("IDTotal"))
        Return ds
    End Function
    ''' <summary>
    ''' Computes business capital as of one day: stock value plus sale-side debt plus cash plus bank
    ''' balance, minus buy-side debt. It stores the figures in rptVonKinhDoanh, runs
    ''' sp_TinhLoiNhuanKinhDoanh on them and returns the stored row. A failed read counts as 0; a
    ''' failed write returns Nothing.
    ''' </summary>
    Public Function TongVonKinhdoanh(ByVal CPUID As String, ByVal dayMonth As Date, ByVal IsFifo As Boolean, ByVal maChiNhanh As Integer) As DataTable
        Dim rpt As New DAL_ReportOfStore
        Dim Giatrihangton, Nophaithu, Nophaitra, Quytienmat, TongSodutaikhoan As Double
        Dim Param(1) As SqlParameter
        Dim Instock As Double
        Dim SQLQuery As String
        Dim dt As DataTable = Nothing
        SQLQuery = ""
        ' Passing dayMonth as both start and end makes rptInstock for this ID describe stock at
        ' that single day.
        rpt.TinhNXT(CPUID, "", "", dayMonth, dayMonth, IsFifo, maChiNhanh)

        ' FIFO stock value is the sum of CMainImport; otherwise it is opening plus imports minus
        ' orders, CBegin+CImport-COrder.
        If IsFifo Then
            SQLQuery = "Select isnull(Sum(CMainImport),0) as CInstock from rptInstock t where t.[ID]=@ID"
        Else
            SQLQuery = "Select isnull(Sum(CBegin+CImport-COrder),0) as CInstock from rptInstock t where t.[ID]=@ID"
        End If
        dt = Me.getTableSQL(SQLQuery, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        Giatrihangton = 0
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then Giatrihangton = IsNull(dt.Rows(0)("CInstock"), 0)

        ' Ngay is the following day, so the dayMonth<Ngay tests below include every time on the
        ' report day. It is inlined as yyyy-MM-dd text.
        Dim Ngay As String = Format(dayMonth.AddDays(1), "yyyy-MM-dd")
        Param(0) = New SqlParameter("@dayMonth", dayMonth)
        Param(1) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ' Debt balances sum each row's column difference over rows with a non-empty Object_ID.
        ' Undated rows count as well as rows up to the report day.
        SQLQuery = "Select isnull(Sum([331]-[Pay331]),0) as Total From V_DebtSale "
        SQLQuery += " where isnull(Object_ID,'')<>'' AND (dayMonth is null OR dayMonth<'" + Ngay + "')"
        dt = Me.getTableSQL(SQLQuery, Param)
        Nophaithu = 0
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then Nophaithu = CType(dt.Rows(0)("Total"), Double)

        Param(0) = New SqlParameter("@dayMonth", dayMonth)
        Param(1) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        SQLQuery = "Select isnull(Sum([131]-[Pay131]),0) as Total From V_DebtBuy "
        SQLQuery += " where isnull(Object_ID,'')<>'' AND (dayMonth is null OR dayMonth<'" + Ngay + "')"
        dt = Me.getTableSQL(SQLQuery, Param)
        Nophaitra = 0
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then Nophaitra = CType(dt.Rows(0)("Total"), Double)

        Param(0) = New SqlParameter("@dayMonth", dayMonth)
        Param(1) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        ' Cash is fund movement without a bank id and with i_PaymentDebt not equal to 1; the bank
        ' figure below takes every row with a bank id. Both are converted with m_Exchange.
        Dim ViewQuyTien As String = Me.ViewQuytien()
        SQLQuery = "Select isnull(Sum(([331]-[131])*m_Exchange),0) as Total"
        SQLQuery += " from " & ViewQuyTien & " AS V_Fund"
        SQLQuery += " WHERE i_PaymentDebt<>1 and isnull(s_Bank_ID,'')='' and (dayMonth<'" + Ngay + "')"
        dt = Me.getTableSQL(SQLQuery, Param)
        Quytienmat = 0
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then Quytienmat = CType(dt.Rows(0)("Total"), Double)

        Param(0) = New SqlParameter("@dayMonth", dayMonth)
        Param(1) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        SQLQuery = "Select isnull(Sum(([331]-[131])*m_Exchange),0) as Total"
        SQLQuery += " from " & ViewQuyTien & " AS V_Fund"
        SQLQuery += " WHERE isnull(s_Bank_ID,'')<>'' and (dayMonth<'" + Ngay + "')"
        dt = Me.getTableSQL(SQLQuery, Param)
        TongSodutaikhoan = 0
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then TongSodutaikhoan = CType(dt.Rows(0)("Total"), Double)

        ' Example: stock 500, Nophaithu 200, cash 100, bank 300, Nophaitra 150 give Instock 950.
        Instock = Giatrihangton + Nophaithu + Quytienmat + TongSodutaikhoan - Nophaitra

        Dim Params(6) As SqlParameter
        Params(0) = New SqlParameter("@ID", CPUID)
        Params(1) = New SqlParameter("@Giatrihangton", Giatrihangton)
        Params(2) = New SqlParameter("@Nophaithu", Nophaithu)
        Params(3) = New SqlParameter("@Quytienmat", Quytienmat)
        Params(4) = New SqlParameter("@TongSodutaikhoan", TongSodutaikhoan)
        Params(5) = New SqlParameter("@Nophaitra", Nophaitra)
        Params(6) = New SqlParameter("@Instock", Instock)

        ' The old row is replaced before the stored procedure runs, so the procedure sees this
        ' call's figures, and the final select returns whatever it has changed.
        SQLQuery = "Delete from rptVonKinhDoanh where [ID]=@ID"
        SQLQuery += " Insert into rptVonKinhDoanh([ID],Giatrihangton,Nophaithu,Quytienmat,TongSodutaikhoan,Nophaitra,Instock)"
        SQLQuery += " values(@ID,@Giatrihangton,@Nophaithu,@Quytienmat,@TongSodutaikhoan,@Nophaitra,@Instock)"
        If Not Me.execSQL(SQLQuery, Params) Then
            Return Nothing
        End If
        'Tính lại lợi nhuận kinh doanh.
        If Not Me.execSQL("Exec sp_TinhLoiNhuanKinhDoanh @ID", New SqlParameter() {New SqlParameter("@ID", CPUID)}) Then
            Return Nothing
        End If

        SQLQuery = "Select * from rptVonKinhDoanh where [ID]=@ID"
        Return Me.getTableSQL(SQLQuery, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function
    ''' <summary>
    ''' Period version: splits each component into an opening part before fromDate and a part within
    ''' fromDate to toDate. It adds the opening capital Vondauky to the in-period figures to get
    ''' Instock, stores everything in rptVonKinhDoanh and returns that row.
    ''' </summary>
    Public Function TongVonKinhdoanh2(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal IsFifo As Boolean, ByVal maChiNhanh As Integer) As DataTable
        Dim rpt As New DAL_ReportOfStore
        Dim giatritoncuoikytruoc, Giatrihangton As Double
        Dim Instock As Double
        Dim SQLQuery As String
        Dim dt As DataTable = Nothing
        Dim ds As DataSet
        SQLQuery = ""
        rpt.TinhNXT(CPUID, "", "", fromDate, toDate, IsFifo, maChiNhanh)

        ' CBegin is the stock value at period start. The closing value is CInstock under FIFO, or
        ' CBegin+CImport-COrder otherwise.
        If IsFifo Then
            SQLQuery = "Select CBegin=isnull(Sum(CBegin),0),CInstock=isnull(Sum(CInstock),0) from rptInstock t where t.[ID]=@ID"
        Else
            SQLQuery = "Select CBegin=isnull(Sum(CBegin),0),CInstock=isnull(Sum(CBegin+CImport-COrder),0) from rptInstock t where t.[ID]=@ID"
        End If
        dt = Me.getTableSQL(SQLQuery, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        Giatrihangton = 0 : giatritoncuoikytruoc = 0
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            Giatrihangton = IsNull(dt.Rows(0)("CInstock"), 0)
            giatritoncuoikytruoc = IsNull(dt.Rows(0)("CBegin"), 0)
        End If

        Dim dateFrom As String = Format(fromDate, "yyyy-MM-dd")
        Dim dateTo As String = Format(toDate.AddDays(1), "yyyy-MM-dd")

        ' Four result sets are read in order: tables 0 and 1 hold sale and buy debt before
        ' fromDate, undated rows included; tables 2 and 3 hold the same within the period through
        ' getQueryDate. Sum without isnull returns NULL when no rows match, and IsNull maps that
        ' to 0.
        SQLQuery = "Select Total=Sum([331]-[Pay331]) From V_DebtSale "
        SQLQuery += " where (dayMonth is null OR dayMonth<'" + dateFrom + "')"

        SQLQuery += " Select Total=Sum([131]-[Pay131]) From V_DebtBuy "
        SQLQuery += " where (dayMonth is null OR dayMonth<'" + dateFrom + "')"

        SQLQuery += " Select Total=Sum([331]-[Pay331]) From V_DebtSale "
        SQLQuery += " where " + getQueryDate(fromDate, toDate, "dayMonth")

        SQLQuery += " Select Total=Sum([131]-[Pay131]) From V_DebtBuy "
        SQLQuery += " where " + getQueryDate(fromDate, toDate, "dayMonth")
        ds = getDatasetSQL(SQLQuery, New SqlParameter() {})

        Dim Nophaithutrongky As Double = 0
        Dim Nophaitratrongky As Double = 0
        Dim Nophaithu As Double = 0
        Dim Nophaitra As Double = 0
        If Not IsNothing(ds) Then
            Nophaithutrongky = IsNull(ds.Tables(0).Rows(0)("Total"), 0)
            Nophaitratrongky = IsNull(ds.Tables(1).Rows(0)("Total"), 0)
            Nophaithu = IsNull(ds.Tables(2).Rows(0)("Total"), 0)
            Nophaitra = IsNull(ds.Tables(3).Rows(0)("Total"), 0)
        End If

        Dim viewQuytien As String = Me.ViewQuytien()
        ' Splits fund movement into cash (TM, no bank id) and bank (TK) in one pass. Table 0
        ' covers the time before fromDate, undated rows included, and table 1 covers the period;
        ' i_PaymentDebt=1 rows are excluded from both.
        SQLQuery = "Select TM=Sum(Case when isnull(s_Bank_ID,'')='' Then ([331]-[131])*m_Exchange Else 0 END)"
        SQLQuery += " ,TK=Sum(Case when isnull(s_Bank_ID,'')<>'' Then ([331]-[131])*m_Exchange Else 0 END)"
        SQLQuery += " from " & viewQuytien & " AS V_Fund"
        SQLQuery += " WHERE i_PaymentDebt<>1"
        SQLQuery += " AND (dayMonth is null OR dayMonth<'" + dateFrom + "')"

        SQLQuery += " Select TM=Sum(Case when isnull(s_Bank_ID,'')='' Then ([331]-[131])*m_Exchange Else 0 END)"
        SQLQuery += " ,TK=Sum(Case when isnull(s_Bank_ID,'')<>'' Then ([331]-[131])*m_Exchange Else 0 END)"
        SQLQuery += " from " & viewQuytien & " AS V_Fund"
        SQLQuery += " WHERE i_PaymentDebt<>1"
        SQLQuery += " AND " + getQueryDate(fromDate, toDate, "dayMonth")

        ds = getDatasetSQL(SQLQuery, New SqlParameter() {})
        Dim Nophaitramattrongky As Double = 0
        Dim Nophaitaikhoantrongky As Double = 0
        Dim Quytienmat As Double = 0
        Dim Quytienkhoan As Double = 0
        If Not IsNothing(ds) Then
            Quytienmat = IsNull(ds.Tables(0).Rows(0)("TM"), 0)
            Quytienkhoan = IsNull(ds.Tables(0).Rows(0)("TK"), 0)

            Nophaitramattrongky = IsNull(ds.Tables(1).Rows(0)("TM"), 0)
            Nophaitaikhoantrongky = IsNull(ds.Tables(1).Rows(0)("TK"), 0)
        End If
        ' Example: opening stock 400, prior sale debt 100, prior cash 50, prior bank 150, prior
        ' buy debt 80 give Vondauky 620. Then closing stock 450, period sale debt 60, cash 30,
        ' bank 20 and buy debt 40 give Instock 450+60+30+20-40+620 = 1140.
        Dim Vondauky As Double = giatritoncuoikytruoc + Nophaithutrongky + Quytienmat + Quytienkhoan - Nophaitratrongky

        Instock = Giatrihangton + Nophaithu + Nophaitramattrongky + Nophaitaikhoantrongky - Nophaitra + Vondauky

        ' The stored Quytienmat and TongSodutaikhoan columns receive in-period cash and bank
        ' movement here, not running balances, and vondauky holds the opening capital.
        Dim Params(7) As SqlParameter
        Params(0) = New SqlParameter("@ID", CPUID)
        Params(1) = New SqlParameter("@Giatrihangton", Giatrihangton)
        Params(2) = New SqlParameter("@Nophaithu", Nophaithu)
        Params(3) = New SqlParameter("@Quytienmat", Nophaitramattrongky)
        Params(4) = New SqlParameter("@TongSodutaikhoan", Nophaitaikhoantrongky)
        Params(5) = New SqlParameter("@Nophaitra", Nophaitra)
        Params(6) = New SqlParameter("@Instock", Instock)
        Params(7) = New SqlParameter("@vondauky", Vondauky)
        SQLQuery = "Delete from rptVonKinhDoanh where [ID]=@ID"
        SQLQuery += " Insert into rptVonKinhDoanh([ID],vondauky,Giatrihangton,Nophaithu,Quytienmat,TongSodutaikhoan,Nophaitra,Instock)"
        SQLQuery += " values(@ID,@vondauky,@Giatrihangton,@Nophaithu,@Quytienmat,@TongSodutaikhoan,@Nophaitra,@Instock)"
        ' The select runs in the same batch, so getTableSQL returns the freshly written row. No
        ' stored procedure runs in this method, unlike TongVonKinhdoanh.
        SQLQuery += " Select * from rptVonKinhDoanh where [ID]=@ID"
        Return Me.getTableSQL(SQLQuery, Params)
    End Function
End Class
