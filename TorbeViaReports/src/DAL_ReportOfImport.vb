' Builds purchase-side reports over SQL Server through the inherited DALSQL helpers execSQL,
' getTableSQL and getDatasetSQL. The reports cover import lines, supplier balances, returns,
' deposits and purchase orders. Many reports follow one pattern. They delete the caller's rows
' from a shared scratch table keyed by [ID]=CPUID, insert freshly computed rows under that key,
' then select them back joined to ls_Objects for names. The two properties switch object and
' product filtering from single IDs to selection lists that must already be stored under the same
' CPUID. Where execSQL reports failure, the report returns Nothing instead of a partial table.
Imports System.Data.SqlClient
Imports TorbeVia.DAL
Public Class DAL_ReportOfImport
    Inherits DALSQL
#Region "Contructor"
    ''' <summary>
    ''' Both list-selection switches start off, so a fresh instance filters by the single object and
    ''' product IDs passed to each report until a caller sets the properties.
    ''' </summary>
    Public Sub New()
        b_IsObjSelectOption = False
        b_IsProSelectOption = False
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Backing field for IsObjSelectOption, read by most reports when they build their object
    ''' filter.
    ''' </summary>
    Private b_IsObjSelectOption As Boolean
    ''' <summary>
    ''' When True, reports that check it drop the Product_ID, Group_ID and Branch_ID filters and
    ''' keep only products listed in tmpProductSelected under [ID]=CPUID, so the caller must insert
    ''' those rows before calling a report.
    ''' </summary>
    Public Property IsProSelectOption() As Boolean
        Get
            Return b_IsProSelectOption
        End Get
        Set(ByVal value As Boolean)
            b_IsProSelectOption = value
        End Set
    End Property
    Private b_IsProSelectOption As Boolean
    ''' <summary>
    ''' When True, reports that check it filter objects by a selection stored under the report's
    ''' CPUID instead of by Object_ID, ObjectGroup_ID and the per-user group list. Most use
    ''' tmpObjSupSelected, rptThongkechigoidau and rptThongkeDathang use tmpObjSelected, and
    ''' rptThongkeNoquaHan and rptDetailProductImport use DanhSachChonKhachHang.
    ''' </summary>
    Public Property IsObjSelectOption() As Boolean
        Get
            Return b_IsObjSelectOption
        End Get
        Set(ByVal value As Boolean)
            b_IsObjSelectOption = value
        End Set
    End Property

#End Region

#Region "Functions"

    ''' <summary>
    ''' Returns whatever DAL_ReportOfStore.getListReport returns, through a new instance of that
    ''' class; nothing is filtered or added here.
    ''' </summary>
    Public Function getListReport() As DataTable
        Dim dal As New DAL_ReportOfStore
        Return dal.getListReport()
    End Function

    ''' <summary>
    ''' Fills rptProductOrder with one row per return-order detail line in the date range for CPUID,
    ''' then reads the rows back through V_rptDetailProductOrder ordered by s_Name and Product_Name.
    ''' IsDefault keeps each line's own unit. Otherwise isUnitDefault picks the product's unit from
    ''' the view chosen by getTableNameUnit(Unit), and False uses the caller's sUnit and Exchange.
    ''' </summary>
    Public Function rptDetailProductOrderReturn(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
        Dim myparam() As SqlParameter
        Dim sql As String = ""
        ' Eleven parameters, indexes 0 to 10; every placeholder the query may add is bound up
        ' front, even ones a given filter combination never references.
        ReDim myparam(10)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@Group_ID", Group_ID)
        myparam(5) = New SqlParameter("@Product_ID", Product_ID)
        myparam(6) = New SqlParameter("@Exchange", Exchange)
        myparam(7) = New SqlParameter("@sUnit", sUnit)
        myparam(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(9) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        myparam(10) = New SqlParameter("@uid", uid)
        Dim tableName As String = Me.getTableNameUnit(Unit)
        ' Delete and insert run as one batch in a single execSQL call; the delete first clears
        ' rows left by an earlier run with the same CPUID so results never accumulate across runs.
        sql = "Delete from rptProductOrder where [ID]=@ID"
        sql += " Insert into rptProductOrder([Object_ID],[ID], Group_ID, Product_ID, Product_Name"
        sql += " ,Unit, Exchange, Price, Qty"
        sql += " ,s_Order_ID, dt_OrderDate, f_Discount, f_Discount2, m_Discount, Total,f_VAT,Productkey,[f_Per])"
        sql += " Select o.s_Object_ID,@ID, v.Group_ID, v.Product_ID, v.Product_Name"
        ' Conversion preserves line value: 2 units with f_Convert 12 and price 120, shown in a
        ' unit with Exchange 6, become Qty 2*12/6 = 4 and Price 6*120/12 = 60, and 4*60 equals
        ' 2*120. A zero f_Convert or Exchange would by default raise a divide-by-zero error in SQL
        ' Server and make execSQL fail.
        If Not IsDefault Then
            If isUnitDefault Then
                sql += ",v.Unit, v.Exchange, v.Exchange*dt.m_Price/dt.f_Convert as Price,dt.f_Quantity*dt.f_Convert/v.Exchange as Qty"
            Else
                sql += ",@sUnit, @Exchange, @Exchange*dt.m_Price/dt.f_Convert as Price,dt.f_Quantity*dt.f_Convert/@Exchange as Qty"
            End If
        Else
            ' IsDefault keeps the stored quantity and price; the unit name comes from
            ' PR_Product_Units when dt.s_Unit matches an s_ID there, otherwise dt.s_Unit itself is
            ' shown.
            sql += ",isnull(u.s_Unit,dt.s_Unit), dt.f_Convert,dt.m_Price,dt.f_Quantity"
        End If
        sql += ", o.s_Order_ID,o.dt_OrderDate, dt.f_Discount, dt.f_Discount2,dt.m_Discount"
        ' The amount discount is taken per unit, then both percentage discounts compound: price
        ' 100, m_Discount 10, qty 3, f_Discount 10, f_Discount2 5 give 90*3*0.9*0.95 = 230.85. The
        ' order-level o.f_Discount goes to f_Per and is not part of Total.
        sql += ",Total=(dt.m_Price-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100),o.i_VAT"
        sql += ",dt.s_Product_ID,o.f_Discount"

        sql += " from PR_OrderdetailReturns dt"
        sql += " JOIN ls_OrderReturns o ON dt.s_Order_ID=o.s_ID "
        ' The view name is bracketed and comes from getTableNameUnit's fixed list. The LEFT JOIN
        ' keeps lines whose product has no row in that view, with NULL group and product columns,
        ' but any v.Group_ID filter below then removes them.
        sql += " LEFT JOIN [" & tableName & "] v ON v.Product_key=dt.s_Product_ID"

        sql += " LEFT JOIN LS_Objects obj ON o.s_Object_ID=obj.s_ID"
        sql += " Left JOIN PR_Product_Units u ON dt.s_Unit=u.s_ID"
        ' getQueryDate supplies the date condition on o.dt_OrderDate, so the WHERE clause always
        ' has a first term and every later filter can start with And.
        sql += " where " & Me.getQueryDate(fromDate, toDate, "o.dt_OrderDate")
        ' A nonzero maChiNhanh restricts rows to that branch. With zero, and only when
        ' IsMultichinhanh is set, PhanQuyenChinhanh appends its restriction for alias o; otherwise
        ' no branch filter applies.
        If maChiNhanh <> 0 Then
            sql += " And o.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sql &= PhanQuyenChinhanh("", "o")
        End If
        If Not IsObjSelectOption Then
            ' Empty, "0" and "-1" all mean no filter for these IDs. The object and group
            ' conditions are independent, so both can apply together. The DanhsachPhanquyenNhomKH
            ' group list applies to every uid other than admin (in any letter case) whenever no
            ' group is given, even if an object is.
            If Object_ID <> "" AndAlso Object_ID <> "0" AndAlso Object_ID <> "-1" Then
                sql += " and o.s_Object_ID=@Object_ID"
            End If
            If ObjectGroup_ID <> "" AndAlso ObjectGroup_ID <> "0" AndAlso ObjectGroup_ID <> "-1" Then
                sql += " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                ' The returned text is appended directly after IN, so it has to form a complete
                ' parenthesised list or subquery.
                sql += " and obj.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            ' List mode reads the chosen object IDs from tmpObjSupSelected under [ID]=CPUID; an
            ' empty selection yields an empty report.
            sql += " AND o.s_Object_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID)"
        End If
        If Not IsProSelectOption Then
            ' Product filters are exclusive and checked in priority order: a single product beats
            ' a product group, which beats the group list DanhsachNhomhang builds from Branch_ID.
            If Product_ID <> "" AndAlso Product_ID <> "0" AndAlso Product_ID <> "-1" Then
                sql += " and dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" AndAlso Group_ID <> "0" AndAlso Group_ID <> "-1" Then
                sql += " and v.Group_ID=@Group_ID"
            ElseIf Branch_ID <> "" AndAlso Branch_ID <> "0" AndAlso Branch_ID <> "-1" Then
                sql += " and v.Group_ID IN " + DanhsachNhomhang(Branch_ID)
            End If
        Else
            sql += " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        ' A failed batch returns Nothing, not an empty table; the scratch rows are read only after
        ' the insert succeeds.
        If Not Me.execSQL(sql, myparam) Then
            Return Nothing
        End If

        ' V_rptDetailProductOrder supplies the display columns such as s_Name; only rows stored
        ' under this CPUID are returned.
        sql = "SELECT * from V_rptDetailProductOrder r"
        sql += " WHERE r.[ID]=@ID "
        sql += " ORDER BY r.s_Name ASC,r.Product_Name ASC"
        Return Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function

    ''' <summary>
    ''' Builds a running-balance ledger for one object in rptNumber. IDSort 1 is an opening row
    ''' holding the balance before fromDate. Each movement from the debt view follows with IDSort 2,
    ''' 3 and so on, carrying the balance after that movement. The final select orders by IDSort, so
    ''' output order equals the DayMonth and Ordinal order read from the view.
    ''' </summary>
    Public Function rptDetailOutcome(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal iType As Integer) As DataTable

        ' iType 1 selects V_DebtBuy2 and any other value V_DebtBuy; getBeginInstockOutcome makes
        ' the same choice, so the opening and the movements come from one view.
        Dim tableName As String = "V_DebtBuy"
        If iType = 1 Then tableName = "V_DebtBuy2"
        ' Computed before the batch runs; it is both the opening row's Instock and the seed of the
        ' running balance in the loop.
        Dim BeginQ As Double = Me.getBeginInstockOutcome(Object_ID, fromDate, iType)
        Dim myparam() As SqlParameter
        Dim sql As String = ""
        ReDim myparam(4)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@Instock", BeginQ)
        sql = "Delete from rptNumber where [ID]=@ID"
        ' The label is passed through ModLang.getMsgRpt and embedded as an N literal rather than
        ' bound as a parameter.
        sql += " Insert into rptNumber([Object_ID],[ID],[Instock],[IDSort],Note) values(@Object_ID,@ID,@Instock,1,N'" & ModLang.getMsgRpt("Đầu kỳ") & "' )"
        ' The batch ends with a select, so getTableSQL returns the movements after the delete and
        ' insert. The range runs from fromDate inclusive to the day after toDate exclusive, which
        ' covers all of toDate whatever its time of day.
        sql = sql & " Select v.* from " & tableName & " v WHERE v.Object_ID=@Object_ID and v.DayMonth>='" & Format(fromDate, "yyyy-MM-dd") & "' and v.DayMonth<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"
        sql += " Order by v.DayMonth asc, v.Ordinal asc"
        Dim tbl As DataTable
        tbl = Me.getTableSQL(sql, myparam)
        Dim k As Integer = 2
        ' Each movement is inserted by its own statement. A failure mid-loop returns Nothing and
        ' leaves the rows inserted so far under CPUID until the next run deletes them.
        For Each rOutGoing As DataRow In tbl.Rows
            sql = "Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[Note],[Debt],[Pay],[Instock],[KeyNumber],[IDSort])"
            sql += " values(@ID,@Object_ID,@DayMonth,@NumberID,@Note,@Debt,@Pay,@Instock,@KeyNumber,@IDSort)"
            ' Running balance: starting at 500, a row with 131 = 200 and Pay131 = 0 gives 700, and
            ' a following row with Pay131 = 300 gives 400.
            BeginQ += (IsNull(rOutGoing("131"), 0) - IsNull(rOutGoing("Pay131"), 0))
            Dim myparam2(9) As SqlParameter
            ' The note is the localised Description, followed by " -- " and Ghichu when Ghichu is
            ' not empty.
            Dim strGhichu As String = ModLang.getMsgRpt(rOutGoing("Description"))
            If rOutGoing("Ghichu").ToString() <> "" Then
                strGhichu += " -- " & rOutGoing("Ghichu").ToString()

            End If
            myparam2(0) = New SqlParameter("@ID", CPUID)
            myparam2(1) = New SqlParameter("@Object_ID", rOutGoing("Object_ID"))
            myparam2(2) = New SqlParameter("@DayMonth", rOutGoing("DayMonth"))
            myparam2(3) = New SqlParameter("@NumberID", rOutGoing("Number_ID"))
            myparam2(4) = New SqlParameter("@Debt", rOutGoing("131"))
            myparam2(5) = New SqlParameter("@Pay", rOutGoing("Pay131"))
            myparam2(6) = New SqlParameter("@Instock", BeginQ)
            myparam2(7) = New SqlParameter("@KeyNumber", rOutGoing("ID"))
            ' k numbers movements from 2 because IDSort 1 belongs to the opening row.
            myparam2(8) = New SqlParameter("@IDSort", k)
            myparam2(9) = New SqlParameter("@Note", strGhichu)
            If Not Me.execSQL(sql, myparam2) Then
                Return Nothing
            End If
            k += 1
        Next

        ' The left join keeps ledger rows even when the object has no ls_Objects entry; the name
        ' columns are then NULL.
        sql = "Select r.[IDSort],ls.s_Object_ID,ls.s_Name,r.[DayMonth],r.[NumberID],r.[Debt],r.[Pay],r.[Instock],r.[Note] "
        sql += " from rptNumber r "
        sql += " Left JOIN ls_Objects ls ON r.[Object_ID]=ls.s_ID"
        sql += " where r.[ID]=@ID Order by r.IDSort asc"
        Return Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function
    ''' <summary>
    ''' Returns the balance before dayMonth's date: the sum of [131] minus [pay131] for the object,
    ''' from V_DebtBuy2 when iForm is 1 and otherwise V_DebtBuy. isnull turns an empty sum into 0,
    ''' so Rows(0)("Q") holds a number whenever the query succeeds, and a Nothing table also yields
    ''' 0. Example: earlier rows 131 = 300 with pay 0 and 131 = 0 with pay 100 give 200.
    ''' </summary>
    Private Function getBeginInstockOutcome(ByVal Object_ID As String, ByVal dayMonth As DateTime, ByVal iForm As Integer) As Double

        Dim tableName As String = "V_DebtBuy"
        If iForm = 1 Then tableName = "V_DebtBuy2"
        Dim sql As String = "Select isnull(sum([131]-[pay131]),0) as Q from " & tableName
        sql &= " WHERE  [Object_ID]=@Object_ID and dayMonth<'" & Format(dayMonth, "yyyy-MM-dd") & "'"

        Dim tbl As DataTable = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@Object_ID", Object_ID)})
        If tbl Is Nothing Then
            Return 0
        Else
            Return tbl.Rows(0)("Q")
        End If
    End Function
    ''' <summary>
    ''' Summarises each object's balance for the period, each amount from its own grouped subquery
    ''' left-joined to ls_Objects so missing sums become 0. InstockBegin is the net of [131] minus
    ''' pay131 before fromDate and Debt is the period's [131]. Pay is the period's pay131 with
    ''' TypeDebt 5 and PayReturn the same with TypeDebt 6.
    ''' </summary>
    Public Function rptTotalOutcome(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal iType As Integer) As DataTable
        Dim myparam() As SqlParameter

        Dim strDateBegin As String = Format(fromDate, "yyyy-MM-dd")
        Dim strDateEnd As String = Format(toDate.AddDays(1), "yyyy-MM-dd")
        Dim sql As String = ""

        Dim tableName As String = "V_DebtBuy"
        If iType = 1 Then tableName = "V_DebtBuy2"

        ReDim myparam(6)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(5) = New SqlParameter("@MaChiNhanh", 0)
        myparam(6) = New SqlParameter("@uid", uid)

        sql = "Delete from rptNumber where [ID]=@ID"
        sql += " Insert into rptNumber(m_per,[ID],[Object_ID],[InstockBegin],[Debt],[Pay],[PayReturn]) "
        sql += " Select 0, @ID,ls.s_ID,isnull(b.T,0) as dk,isnull(p.T,0) as phatsinh,isnull(tr.T,0) as trano,isnull(th.T,0) as trahang"
        sql += " from ls_Objects ls "
        sql += " left join"
        sql += " (Select Object_ID, isnull(Sum([131]-pay131),0) as T FROM " & tableName
        sql += " WHERE dayMonth<'" & strDateBegin & "'"
        sql += " GROUP BY Object_ID) as b On ls.s_ID=b.Object_ID"
        sql += " LEFT JOIN"
        sql += " (Select Object_ID, isnull(Sum([131]),0) as T FROM " & tableName
        sql += " WHERE dayMonth>='" & strDateBegin & "' and dayMonth<'" & strDateEnd & "'"
        sql += " GROUP BY Object_ID) as p On ls.s_ID=p.Object_ID"
        sql += " LEFT JOIN"
        sql += " (Select Object_ID, isnull(Sum([pay131]),0) as T FROM " & tableName
        sql += " WHERE TypeDebt=5 and dayMonth>='" & strDateBegin & "' and dayMonth<'" & strDateEnd & "'"
        sql += " GROUP BY Object_ID) as tr On ls.s_ID=tr.Object_ID"
        sql += " LEFT JOIN"
        sql += " (Select Object_ID, isnull(Sum([pay131]),0) as T FROM " & tableName
        sql += " WHERE TypeDebt=6 and dayMonth>='" & strDateBegin & "' and dayMonth<'" & strDateEnd & "'"
        sql += " GROUP BY Object_ID) as th On ls.s_ID=th.Object_ID"
        ' where 1=1 gives the optional filters below a fixed first term, so each of them can begin
        ' with and.
        sql += " where 1=1"
        If Not IsObjSelectOption Then
            ' Only an empty string means no filter here, so "0" or "-1" are matched as real IDs.
            ' Object, group and per-user restriction are alternatives, and the first that applies
            ' wins.
            If Object_ID <> "" Then
                sql += " and ls.s_ID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" Then
                sql += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and ls.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sql += " AND ls.s_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID)"
        End If
        If Not Me.execSQL(sql, myparam) Then
            Return Nothing
        End If

        ' Objects with all four amounts zero are removed before the closing balance is computed,
        ' so only objects with a balance or activity are listed. Closing example: 1000 + 400 - 300
        ' - 100 = 1000.
        sql = "Delete from rptNumber where [InstockBegin]=0 and [Debt]=0 and [Pay]=0 and [PayReturn]=0 and [ID]=@ID"
        sql += " Update rptNumber set Instock=[InstockBegin]+[Debt]-[Pay]-[PayReturn] where [ID]=@ID"
        sql += " Select ls.s_Object_ID,ls.s_Name, r.[InstockBegin],r.[Debt],r.[Pay],r.[PayReturn],r.Instock from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Return Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function

    ''' <summary>
    ''' Maps Unit 0, 1, 2 and 3 to the view holding each product's unit and Exchange, and any other
    ''' value falls back to V_DefaultUnitOrder. Every result is a fixed literal, which is what the
    ''' callers rely on when they splice it into SQL.
    ''' </summary>
    Private Function getTableNameUnit(ByVal Unit As String) As String
        Dim tableName As String = "V_DefaultUnitOrder"
        Select Case Unit
            Case 0
                tableName = "V_DefaultUnitOrder"
            Case 1
                tableName = "V_DefaultUnitImport"
            Case 2
                tableName = "V_DefaultUnitInstock"
            Case 3
                tableName = "V_UnitMain"
        End Select
        Return tableName
    End Function
    ''' <summary>
    ''' Fills rptDebtOver with one row per supplier (b_Supplier=1) that has some nonzero figure. The
    ''' figures are open amounts from V_NumberOutcomeNew split into ageing buckets relative to
    ''' toDate, totals from V_NumberIncomeNew, and Ls_Imports turnover for toDate's month, year,
    ''' previous year and all time.
    ''' </summary>
    Public Function rptThongkeNoquaHan(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal toDate As datetime, _
                                          ByVal Emp_ID As String, ByVal UID As String) As DataTable

        Dim myparam() As SqlParameter
        Dim sql As String = ""
        ' The delete runs as its own command first, so a failed clear stops the report before any
        ' insert.
        sql = "Delete from rptDebtOver where [ID]=@ID"
        If Not Me.execSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)}) Then
            Return Nothing
        End If

        sql = "Insert into rptDebtOver(ID,Object_ID,TotalIncome,TotalOutcome"
        sql += " ,Over1_30,Over31_60,Over61_90,Over90"
        sql += " ,[NoOver]"
        sql += " ,TradeMonth,TradeYear,TradeLastYear,TradeAll"
        sql += " )"
        sql += " Select @ID,ls.s_ID,d2.TotalOutcome,d.TotalIncome"
        sql += " ,d.Over1_30,d.Over31_60,d.Over61_90,d.Over90"
        ' NoOver is the part of the open total that lies in no overdue bucket, including amounts
        ' still within their payment term.
        sql += " ,[NoOver]=d.TotalIncome-d.Over1_30-d.Over31_60-d.Over61_90-d.Over90"
        sql += " ,s.TradeMonth,s.TradeYear,s.TradeLastYear,s.TradeAll"
        sql += " from Ls_Objects ls"
        sql += " Left JOIN"
        sql += " ("
        sql += " Select Object_ID"
        sql += " ,TotalIncome=SUM(TotalNew)"
        ' Ageing counts days past the payment term, that is the days since dayMonth minus
        ' i_DayNum. With i_DayNum 30 and 45 days elapsed, 45 lies in 31 to 60, so the amount lands
        ' in Over1_30, 15 days late.
        sql += " ,Over1_30=SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+1 AND Datediff(day, dayMonth,@d)<=i_DayNum+30 then TotalNew else 0 END)"
        sql += " ,Over31_60=SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+31 AND Datediff(day, dayMonth,@d)<=i_DayNum+60 then TotalNew else 0 END)"
        sql += " ,Over61_90=SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+61 AND Datediff(day, dayMonth,@d)<=i_DayNum+90 then TotalNew else 0 END)"
        ' Over90 treats a NULL dayMonth as a very old date, so undated amounts count in the oldest
        ' bucket.
        sql += " ,Over90=SUM(Case when Datediff(day, isnull(dayMonth,'1900-1-1'),@d)>i_DayNum+90 then TotalNew else 0 END)"
        sql += " from V_NumberOutcomeNew"
        sql += " Group by Object_ID"
        sql += " ) as d On ls.s_ID=d.Object_ID"
        sql += " Left JOIN"
        sql += " ("
        sql += " Select Object_ID"
        sql += " ,TotalOutcome=SUM(TotalNew)"
        sql += " from V_NumberIncomeNew"
        sql += " Group by Object_ID"
        sql += " ) as d2 On ls.s_ID=d2.Object_ID"
        sql += " Left JOIN"
        sql += " ("
        sql += " Select Object_ID=s_Object_ID"
        sql += " ,TradeAll=SUM(m_ImportTotal)"
        ' Datediff in months or years counts calendar boundaries crossed. TradeMonth therefore
        ' means the same calendar month as @d, TradeYear the same calendar year and TradeLastYear
        ' the previous calendar year, not rolling periods. Imports dated after @d give negative
        ' differences and count only in TradeAll.
        sql += " ,TradeMonth=SUM(Case when Datediff(M, dt_ImportDate,@d)=0 then m_ImportTotal else 0 END)"
        sql += " ,TradeYear=SUM(Case when Datediff(YY, dt_ImportDate,@d)=0 then m_ImportTotal else 0 END)"
        sql += " ,TradeLastYear=SUM(Case when Datediff(YY, dt_ImportDate,@d)=1 then m_ImportTotal else 0 END)"
        sql += " from Ls_Imports"
        sql += " Group by s_Object_ID"
        sql += " ) as s On ls.s_ID=s.Object_ID"
        sql += " where ls.b_Supplier=1"
        ' The employee filter uses the empty, "0" and "-1" no-filter convention and applies in
        ' both object modes.
        If Emp_ID <> "" AndAlso Emp_ID <> "0" AndAlso Emp_ID <> "-1" Then
            sql += " AND ls.s_Employee_ID=@Emp_ID"
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" AndAlso Object_ID <> "0" AndAlso Object_ID <> "-1" Then
                sql += " and ls.s_ID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" AndAlso ObjectGroup_ID <> "0" AndAlso ObjectGroup_ID <> "-1" Then
                sql += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf UID.ToLower() <> "admin" Then
                sql += " and ls.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(UID)
            End If
        Else
            ' In list mode the IN list text comes from DanhSachChonKhachHang for this CPUID rather
            ' than from a tmp table subquery.
            sql += " AND ls.s_ID in " & Me.DanhSachChonKhachHang(CPUID)
        End If
        ' Suppliers whose every figure is zero or missing are left out of the insert.
        sql += " AND"
        sql += " ("
        sql += " isnull(d.TotalIncome,0)<>0 OR isnull(d2.TotalOutcome,0)<>0"
        sql += " OR isnull(d.Over1_30,0)<>0 OR isnull(d.Over31_60,0)<>0"
        sql += " OR isnull(d.Over61_90,0)<>0 OR isnull(d.Over90,0)<>0"
        sql += " OR isnull(s.TradeMonth,0)<>0 OR isnull(s.TradeYear,0)<>0"
        sql += " OR isnull(s.TradeLastYear,0)<>0 OR isnull(s.TradeAll,0)<>0"
        sql += " )"

        ' Parameters are bound after the SQL is built; @d carries toDate for all ageing and trade
        ' calculations.
        ReDim myparam(4)
        myparam(0) = New SqlParameter("@Object_ID", Object_ID)
        myparam(1) = New SqlParameter("@ID", CPUID)
        myparam(2) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(3) = New SqlParameter("@d", toDate)
        myparam(4) = New SqlParameter("@Emp_ID", Emp_ID)
        If Not Me.execSQL(sql, myparam) Then
            Return Nothing
        End If

        sql = "Select ObjID=ls.s_Object_ID,ObjName=ls.s_Name,ObjAddress=ls.s_Address,ObjPhone=ls.s_Phone1"
        sql += " ,r.TotalIncome,r.TotalOutcome,r.NoOver"
        sql += " ,r.Over1_30,r.Over31_60,r.Over61_90,r.Over90"
        sql += " ,r.TradeMonth,r.TradeYear,r.TradeLastYear,r.TradeAll"
        sql += " from rptDebtOver r"
        sql += " JOIN ls_Objects ls ON r.[Object_ID]=ls.s_ID"
        sql += " where r.[ID]=@ID"
        sql += " Order by ls.s_Name asc"
        Dim dt As DataTable = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        Return dt
    End Function

    ''' <summary>
    ''' Per-supplier variant. It lists the suppliers matching the filters and asks
    ''' DAL_Public.getInfoDebtObject for each one's debt summary at toDate. It copies the first row
    ''' of that result into rptDebtOver with one insert per supplier, then keeps only suppliers with
    ''' some overdue bucket nonzero.
    ''' </summary>
    Public Function rptDebtOutcomeOver_Old(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal toDate As Date, ByVal uid As String) As DataTable
        ' The delete and the supplier select share one batch, so the table is cleared as part of
        ' fetching the suppliers.
        Dim sql As String = "Delete from rptDebtOver where [ID]=@ID "
        sql += " Select * from ls_Objects where b_Supplier=1 "

        If Not IsObjSelectOption Then
            ' Object and group filters combine here, and only an empty string means no filter.
            If Object_ID <> "" Then
                sql += " and s_ID=@Object_ID"
            End If
            If ObjectGroup_ID <> "" Then
                sql += " and s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sql += " AND s_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID)"
        End If
        Dim myparam(3) As SqlParameter
        myparam(0) = New SqlParameter("@Object_ID", Object_ID)
        myparam(1) = New SqlParameter("@ID", CPUID)
        myparam(2) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(3) = New SqlParameter("@uid", uid)
        Dim tbl As DataTable = Me.getTableSQL(sql, myparam)
        Dim objPublic As New DAL_Public()
        Dim tblDebt As DataTable
        For Each rObject As DataRow In tbl.Rows
            ' A Nothing result skips the supplier; otherwise the insert reads the space-separated
            ' column names of the first row getInfoDebtObject returns.
            tblDebt = objPublic.getInfoDebtObject(rObject("s_ID"), False, toDate)
            If tblDebt IsNot Nothing Then
                Dim row As DataRow = tblDebt.Rows(0)
                sql = "Insert into rptDebtOver(ID,Object_ID,TotalIncome,TotalOutcome,Over1_30,Over31_60,Over61_90,Over90,TradeMonth,TradeYear,TradeLastYear,TradeAll)"
                sql += " values(@ID,@Object_ID,@TotalIncome,@TotalOutcome,@Over1_30,@Over31_60,@Over61_90,@Over90,@TradeMonth,@TradeYear,@TradeLastYear,@TradeAll)"
                Dim myparam2(11) As SqlParameter
                myparam2(0) = New SqlParameter("@ID", CPUID)
                myparam2(1) = New SqlParameter("@Object_ID", rObject("s_ID"))
                myparam2(2) = New SqlParameter("@TotalIncome", row("TotalIncome"))
                myparam2(3) = New SqlParameter("@TotalOutcome", row("TotalOutcome"))
                myparam2(4) = New SqlParameter("@Over1_30", row("Over 1-30"))
                myparam2(5) = New SqlParameter("@Over31_60", row("Over 31-60"))
                myparam2(6) = New SqlParameter("@Over61_90", row("Over 61-90"))
                myparam2(7) = New SqlParameter("@Over90", row("Over 90"))
                myparam2(8) = New SqlParameter("@TradeMonth", row("Trade Month"))
                myparam2(9) = New SqlParameter("@TradeYear", row("Trade Year"))
                myparam2(10) = New SqlParameter("@TradeLastYear", row("Trade Last Year"))
                myparam2(11) = New SqlParameter("@TradeAll", row("Trade All"))
                If Not Me.execSQL(sql, myparam2) Then
                    Return Nothing
                End If
            End If
        Next

        ' Rows with every overdue bucket zero are dropped, so suppliers whose debt is all within
        ' term, or who have none, are not listed.
        sql = " Delete from rptDebtOver where Over1_30=0 and Over31_60=0 and Over61_90=0 and Over90=0 and [ID]=@ID"
        sql += " Select ls.s_Object_ID,ls.s_Name,r.* from rptDebtOver r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        myparam(0) = New SqlParameter("@Object_ID", Object_ID)
        myparam(1) = New SqlParameter("@ID", CPUID)
        myparam(2) = Nothing
        myparam(3) = Nothing
        Return Me.getTableSQL(sql, myparam)
    End Function

    ''' <summary>
    ''' Import-side counterpart of rptDetailProductOrderReturn: fills rptProductOrder from
    ''' Ls_Imports and v_ImportDetails for CPUID and reads the rows back through
    ''' V_rptDetailProductOrder. It also stores store name, supplier name, both notes and VAT, and
    ''' writes m_Discount as 0.
    ''' </summary>
    Public Function rptDetailProductImport(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
        Dim myparam() As SqlParameter
        Dim sql As String = ""
        ReDim myparam(10)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@Group_ID", Group_ID)
        myparam(5) = New SqlParameter("@Product_ID", Product_ID)
        myparam(6) = New SqlParameter("@Exchange", Exchange)
        myparam(7) = New SqlParameter("@sUnit", sUnit)
        myparam(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(9) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        myparam(10) = New SqlParameter("@uid", uid)
        Dim tableName As String = Me.getTableNameUnit(Unit)
        sql = "Delete from rptProductOrder where [ID]=@ID"
        sql += " Insert into rptProductOrder([Object_ID],[ID], Group_ID, Product_ID, Product_Name"
        sql += " ,Unit, Exchange, Price, Qty"
        sql += " ,s_Order_ID, dt_OrderDate, f_Discount, m_Discount, Total,f_VAT,s_Note,f_Discount2,s_Note2,Store_Name,s_ItemName,Productkey,f_Per)"
        sql += " Select o.s_Object_ID,@ID, v.Group_ID, v.Product_ID, v.Product_Name"
        If Not IsDefault Then
            If isUnitDefault Then
                sql += ",v.Unit, v.Exchange, v.Exchange*dt.m_Price/dt.f_Convert as Price,dt.f_Quantity*dt.f_Convert/v.Exchange as Qty "
            Else
                sql += ",@sUnit, @Exchange, @Exchange*dt.m_Price/dt.f_Convert as Price,dt.f_Quantity*dt.f_Convert/@Exchange as Qty"
            End If
        Else
            sql += ",dt.s_Unit, dt.f_Convert, dt.m_Price,dt.f_Quantity"
        End If
        sql += ", o.s_Import_ID, o.dt_ImportDate, dt.f_Discount"
        sql += " ,0"
        sql += " ,Total=((dt.m_Price-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100))"
        ' An f_VAT of -1 is stored as 0 and any other value is copied. The insert is positional:
        ' Store_Name receives the store name, s_ItemName the supplier name, s_Note2 the line note
        ' and f_Per the import-level discount.
        sql += " ,case when o.f_VAT=-1 then 0 else o.f_VAT end,o.s_Note,dt.f_Discount2,dt.s_Note,st.s_Name,obj.s_Name,dt.s_Product_ID,o.f_Discount"

        ' Imports drive the join and v_ImportDetails is left-joined, so an import with no detail
        ' rows still yields one row with NULL product fields unless a product filter removes it.
        sql += " from Ls_Imports o"
        sql += " Left JOIN v_ImportDetails dt ON o.s_ID=dt.s_Import_ID"
        sql += " Left JOIN ls_Objects obj ON o.s_Object_ID=obj.s_ID"
        sql += " Left JOIN Ls_Stores st ON st.s_ID=dt.s_Store_ID"
        sql += " Left JOIN [" & tableName & "] v ON v.Product_key=dt.s_Product_ID"
        sql += " where " & Me.getQueryDate(fromDate, toDate, "o.dt_ImportDate")
        If maChiNhanh <> 0 Then
            sql += " and o.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            sql &= PhanQuyenChinhanh("", "o")
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" AndAlso Object_ID <> "0" AndAlso Object_ID <> "-1" Then
                sql += " and o.s_Object_ID=@Object_ID"
            End If
            If ObjectGroup_ID <> "" AndAlso ObjectGroup_ID <> "0" AndAlso ObjectGroup_ID <> "-1" Then
                sql += " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and obj.s_ObjectGroup_ID in" & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            ' List mode uses the IN list text from DanhSachChonKhachHang, as rptThongkeNoquaHan
            ' does.
            sql += " AND o.s_Object_ID in " & Me.DanhSachChonKhachHang(CPUID)
        End If
        If Not IsProSelectOption Then
            If Product_ID <> "" AndAlso Product_ID <> "0" AndAlso Product_ID <> "-1" Then
                sql += " and dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" AndAlso Group_ID <> "0" AndAlso Group_ID <> "-1" Then
                sql += " and v.Group_ID=@Group_ID"
            ElseIf Branch_ID <> "" AndAlso Branch_ID <> "0" AndAlso Branch_ID <> "-1" Then
                sql += " and v.Group_ID IN " + DanhsachNhomhang(Branch_ID)
            End If
        Else
            sql += " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        If Not Me.execSQL(sql, myparam) Then
            Return Nothing
        End If

        sql = "SELECT * from V_rptDetailProductOrder r"
        sql += " WHERE r.[ID]=@ID "
        sql += " ORDER BY r.s_Name ASC,r.Product_Name ASC"
        Return Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function

    ''' <summary>
    ''' Aggregated import report: one rptProductOrder row per supplier, product and unit, with
    ''' summed quantity and a VAT-inclusive total. The rows are read back joined to Ls_Products for
    ''' its s_NoteImport and s_NoteOrder.
    ''' </summary>
    Public Function rptTotalProductImport(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
        Dim myparam(10) As SqlParameter
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@Group_ID", Group_ID)
        myparam(5) = New SqlParameter("@Product_ID", Product_ID)
        myparam(6) = New SqlParameter("@Exchange", Exchange)
        myparam(7) = New SqlParameter("@sUnit", sUnit)
        myparam(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup)
        myparam(9) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        myparam(10) = New SqlParameter("@uid", uid)
        Dim sql As String = ""
        Dim tableName As String = Me.getTableNameUnit(Unit)
        sql = " Delete from rptProductOrder where [ID]=@ID"
        sql += " Insert into rptProductOrder([ID], [Object_ID],Group_ID, Product_ID, Product_Name"
        sql += " ,Unit,Exchange, Qty, Total,Productkey)"
        sql += " Select @ID, o.s_Object_ID,v.Group_ID, v.Product_ID, v.Product_Name"
        If Not IsDefault Then
            If isUnitDefault Then
                sql += ",v.Unit, v.Exchange, Sum(dt.f_Quantity*dt.f_Convert/v.Exchange) as Qty"
            Else
                sql += ",@sUnit, @Exchange, Sum(dt.f_Quantity*dt.f_Convert/@Exchange) as Qty"
            End If
        Else
            sql += ",dt.s_Unit, dt.f_Convert, Sum(dt.f_Quantity) as Qty"
        End If
        ' VAT is applied per line from its import: f_VAT 10 multiplies the discounted line amount
        ' by 1.1 and -1 multiplies by 1, so 230.85 at 10% becomes 253.935.
        sql += " ,Total=SUM(((dt.m_Price-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100) )*(1 + case when o.f_VAT<>-1 then o.f_VAT/100 else 0 end ))"
        sql += ",dt.s_Product_ID"
        sql += " from Ls_Imports o"
        sql += " Left JOIN v_ImportDetails dt ON o.s_ID=dt.s_Import_ID"
        sql += " Left JOIN ls_Objects obj ON o.s_Object_ID=obj.s_ID"
        sql += " Left JOIN [" & tableName & "] v ON v.Product_key=dt.s_Product_ID"

        sql += " where " & Me.getQueryDate(fromDate, toDate, "o.dt_ImportDate")
        If maChiNhanh <> 0 Then
            sql += " and o.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            sql &= PhanQuyenChinhanh("", "o")
        End If
        ' Only an empty string means no filter in this report, so "0" or "-1" are matched as real
        ' IDs.
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sql += " and o.s_Object_ID=@Object_ID"
            End If
            If ObjectGroup <> "" Then
                sql += " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and obj.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sql += " AND o.s_Object_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID)"
        End If
        If Not IsProSelectOption Then
            If Product_ID <> "" Then
                sql += " and dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" Then
                sql += " and v.Group_ID=@Group_ID"
            ElseIf Branch_ID <> "" Then
                sql += " and v.Group_ID IN " + DanhsachNhomhang(Branch_ID)
            End If
        Else
            sql += " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        ' GROUP BY must cover the non-aggregated unit columns, which differ by mode. With
        ' IsDefault, lines of one product in different stored units stay separate rows. Otherwise
        ' all of a product's lines merge into one converted row.
        If Not IsDefault Then
            sql += " Group by o.s_Object_ID,v.Group_ID, v.Product_ID,v.Product_Name,v.Unit, v.Exchange"
        Else
            sql += " Group by o.s_Object_ID,v.Group_ID, v.Product_ID,v.Product_Name,dt.s_Unit, dt.f_Convert"
        End If
        sql += ",dt.s_Product_ID"
        sql += " Order by v.Product_Name"
        If Not Me.execSQL(sql, myparam) Then
            Return Nothing
        End If

        sql = "Select r.[Object_ID],r.Group_ID, r.Product_ID, r.Product_Name,r.Unit,r.Exchange, r.Qty, r.Total"
        sql += ",Ghichumua=p.s_NoteImport,Ghichuban=p.s_NoteOrder"
        sql += " from rptProductOrder r"
        ' Inner join: stored rows whose Productkey has no Ls_Products match are not returned.
        sql += " JOIN Ls_Products p ON r.Productkey=p.s_ID"
        sql += " where r.[ID]=@ID"
        Return Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function

    ''' <summary>
    ''' Lists V_Outcome payment documents for objects. It keeps rows with an object, i_PaymentDebt 0
    ''' or 1 and no i_Item_ID, dated from fromDate through toDate by calendar day. It stores them in
    ''' rptNumber with the amount in Pay and returns them by supplier name, with insert and select
    ''' in one getTableSQL batch.
    ''' </summary>
    Public Function rptChitietChitien(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim myparam() As SqlParameter
        Dim sql As String = ""
        ReDim myparam(6)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        myparam(6) = New SqlParameter("@uid", uid)
        sql = " Delete from rptNumber where [ID]=@ID"
        sql += " Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[Pay],[Note])"
        ' The note joins PhuongthucCN and s_Note with "; " and is cut to 255 characters; under SQL
        ' Server's default setting a NULL in either part makes the whole note NULL.
        sql += " Select @ID,v.s_Object_ID,v.dt_DayMonth,v.s_NumberID,v.m_Total,left(v.PhuongthucCN + '; ' + v.s_Note,255) "
        sql += " from V_Outcome v,ls_Objects ls"
        sql += " Where isnull(v.s_Object_ID,'')<>'' and v.i_PaymentDebt in (0,1) and isnull(v.i_Item_ID,'')='' and "
        ' Datediff(day, x, @fromDate)<=0 holds when x falls on or after fromDate's day, and
        ' Datediff(day, x, @toDate)>=0 when it falls on or before toDate's day, so times of day
        ' are ignored at both ends.
        sql += "    Datediff(day,v.dt_DayMonth,@fromDate)<=0 and Datediff(day,v.dt_DayMonth,@toDate)>=0 "
        sql += " and v.s_Object_ID=ls.s_ID "
        If maChiNhanh <> 0 Then
            sql += " And v.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            sql &= PhanQuyenChinhanh("", "v")
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sql += " and v.s_Object_ID=@Object_ID"
            End If
            If ObjectGroup_ID <> "" Then
                sql += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and ls.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sql += " AND v.s_Object_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID)"
        End If
        ' The trailing select makes the batch return the inserted rows ordered by object name.
        sql += " Select ls.s_Object_ID,ls.s_Name, r.[Object_ID],r.[DayMonth],r.[NumberID],r.[Pay],r.[Note] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Return getTableSQL(sql, myparam)

    End Function

    ''' <summary>
    ''' Lists imports that are already past their payment term at toDate and still carry a nonzero
    ''' TotalNew in V_NumberOutcomeNew. nDay stores the term days and nDayOver the days beyond them;
    ''' Comp then compares the elapsed days with term plus nDay.
    ''' </summary>
    Public Function rptDebtOutcomeOver(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal toDate As Date, ByVal nDay As Integer, ByVal Comp As Integer, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim myparam() As SqlParameter
        Dim sql As String = ""
        ReDim myparam(6)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@toDate", toDate)
        myparam(3) = New SqlParameter("@nDay", nDay)
        myparam(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        myparam(6) = New SqlParameter("@uid", uid)

        sql = " Delete from rptNumber where [ID]=@ID"
        sql += " Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[Note],[Pay],[PayReturn],[nDayOver],[nDay]) "
        ' Pay holds the import total and PayReturn the outstanding TotalNew. An import made 50
        ' days before toDate with i_DayNum 30 gets nDayOver 20; a NULL term counts as 0 days.
        sql += " Select @ID,ls.s_ID,v.dt_ImportDate,v.s_Import_ID,left(v.s_Note,255),v.m_ImportTotal,ct.[TotalNew],Datediff(day,v.dt_ImportDate,@toDate)-isnull(t.i_DayNum,0),isnull(t.i_DayNum,0)"
        ' These comma joins act as inner joins, so an import without a matching LS_PaymentTerm
        ' row, object or outstanding row is left out.
        sql += " from ls_Objects ls,LS_PaymentTerm t,ls_Imports v ,V_NumberOutcomeNew ct "
        sql += " where v.PaymentTermID_s=t.s_ID and ls.s_ID=v.s_Object_ID and v.s_ID=ct.NumberID"
        sql += " and ct.[TotalNew]<>0 and Datediff(day,v.dt_ImportDate,@toDate)>=isnull(t.i_DayNum,0)"
        If maChiNhanh <> 0 Then
            sql += " And v.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            sql &= PhanQuyenChinhanh("", "v")
        End If
        ' Comp 0 keeps imports more than nDay days past term, 1 exactly nDay, and any other value
        ' fewer. With term 30 and nDay 10, Comp 0 needs over 40 days elapsed, Comp 1 exactly 40,
        ' and Comp 2 from 30 to 39 because of the earlier at-least-term condition.
        If Comp = 0 Then
            sql += " and Datediff(day,v.dt_ImportDate,@toDate)>isnull(t.i_DayNum,0) + @nDay"
        ElseIf Comp = 1 Then
            sql += " and Datediff(day,v.dt_ImportDate,@toDate)=isnull(t.i_DayNum,0) + @nDay"
        Else
            sql += " and Datediff(day,v.dt_ImportDate,@toDate)<isnull(t.i_DayNum,0)+ @nDay"
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sql += " and ls.s_ID=@Object_ID"
            End If
            If ObjectGroup_ID <> "" Then
                sql += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and ls.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sql += " AND ls.s_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID)"
        End If
        If Not Me.execSQL(sql, myparam) Then
            Return Nothing
        End If

        sql = " Select ls.s_Object_ID,ls.s_Name,r.[nDay], r.[DayMonth],r.[NumberID],r.[Note],r.[Pay],r.[PayReturn],r.[nDayOver] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc, r.DayMonth"
        Return Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})

    End Function

    ''' <summary>
    ''' Returns a DataSet with two related tables. Number has one row per import in the range that
    ''' is not fully settled. NumberDetail has the payments and return credits applied to those
    ''' imports. All inserts and the final cleanup run as one execSQL batch, and the rptNumber
    ''' insert reads the detail rows inserted earlier in that batch.
    ''' </summary>
    Public Function rptDetailDebt_Import(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataSet
        Dim sql As String = ""
        Dim myparam(6) As SqlParameter
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        myparam(6) = New SqlParameter("@uid", uid)
        sql = " Delete from rptNumber where [ID]=@ID"
        sql += " Delete from rptDetailNumber where [ID]=@ID"

        ' First detail source: payment vouchers from PR_NumberOutcome joined to ls_Outcome, summed
        ' per voucher and import, so several lines of one voucher against one import become one
        ' row.
        sql += " Insert into [rptDetailNumber](ID, OrderID, DayMonth, NumberID, Total, Note)"
        sql += " Select @ID, t.OrderID, t.dt_DayMonth, t.s_NumberID, t.Total, N'Chi công nợ' as Note From V_Imports v"
        sql += " join LS_Objects obj on v.s_Object_ID=obj.s_ID "
        sql += " join (Select ls.s_NumberID, ls.dt_DayMonth, pr.s_NumberID as OrderID,sum(pr.m_Total) as Total  "
        sql += " from PR_NumberOutcome pr, ls_Outcome ls where pr.s_OutcomeID=ls.s_ID "
        sql += " Group by ls.s_NumberID,ls.dt_DayMonth, pr.s_NumberID) as t On v.s_ID=t.OrderID"
        sql += " Where Datediff(day,v.dt_ImportDate,@fromDate)<=0 and Datediff(day,v.dt_ImportDate,@toDate)>=0 "
        If maChiNhanh <> 0 Then
            sql += " And v.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            sql &= PhanQuyenChinhanh("", "v")
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sql += " and v.s_Object_ID=@Object_ID"
            End If
            If ObjectGroup_ID <> "" Then
                sql += " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and obj.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sql += " AND v.s_Object_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID)"
        End If
        ' Second detail source: return orders whose credit was applied to an import through
        ' PR_ImportOrderReturnPay, one row each with m_Pay as Total.
        sql += " Insert into [rptDetailNumber](ID,OrderID,DayMonth,NumberID,Total,Note)"
        sql += " select @ID,t.OrderID,t.dt_OrderDate,t.s_Order_ID,t.Total,N'Xuất trả hàng' as Note "
        sql += " from V_Imports v join(select vo.s_Order_ID,vo.dt_OrderDate,pr.ImportID as OrderID,pr.m_Pay as Total"
        sql += " from V_OrderReturns vo,PR_ImportOrderReturnPay pr where vo.s_ID=pr.ImportOrderID) as t on t.OrderID=v.s_ID"
        sql += " Join Ls_Objects ls ON v.s_Object_ID=ls.s_ID"
        sql += " Where Datediff(day,v.dt_ImportDate,@fromDate)<=0 and Datediff(day,v.dt_ImportDate,@toDate)>=0 "
        If maChiNhanh <> 0 Then
            sql += " And v.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            sql &= PhanQuyenChinhanh("", "v")
        End If
        If Object_ID <> "" Then
            sql += " and v.s_Object_ID=@Object_ID"
        End If
        If ObjectGroup_ID <> "" Then
            sql += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
        ElseIf uid.ToLower() <> "admin" Then
            sql += " and ls.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
        End If
        sql += " Insert into rptNumber([ID], [KeyNumber], [Object_ID], [DayMonth], [NumberID], [Debt], [Pay],[PayReturn],[Note]) "
        ' Debt is the import total, Pay the sum of its detail rows and PayReturn the remainder. A
        ' total of 1000 with a payment of 600 and a return credit of 150 gives Pay 750 and
        ' PayReturn 250. Imports whose remainder is zero are not inserted.
        sql += " Select @ID, v.s_ID, v.s_Object_ID, v.dt_ImportDate, v.s_Import_ID, v.m_ImportTotal, isnull(t.TotalPay,0), "
        sql += " v.m_ImportTotal-isnull(t.TotalPay, 0),case when v.s_Note='' then N'Nhap mua hàng' else N'Nhap mua hàng' + ' -- ' + v.s_Note  end "

        sql += " from V_Imports v "
        sql += " join LS_Objects obj on v.s_Object_ID=obj.s_ID "
        sql += " left join (Select OrderID,sum(Total) as TotalPay from [rptDetailNumber] where [ID]=@ID Group by OrderID) as t"
        sql += " On v.s_ID=t.OrderID"

        sql += " Where v.m_ImportTotal-isnull(t.TotalPay,0)<>0 and Datediff(day,v.dt_ImportDate,@fromDate)<=0 and Datediff(day,v.dt_ImportDate,@toDate)>=0 "
        If maChiNhanh <> 0 Then
            sql += " And v.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            sql &= PhanQuyenChinhanh("", "v")
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sql += " and v.s_Object_ID=@Object_ID"
            End If
            If ObjectGroup_ID <> "" Then
                sql += " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and obj.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sql += " AND v.s_Object_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID)"
        End If
        ' Detail rows of imports that were filtered out or fully settled are removed, so every
        ' NumberDetail.OrderID has a parent KeyNumber; the relation created below checks this and
        ' throws otherwise.
        sql += " Delete from rptDetailNumber where [ID]=@ID and OrderID not in (Select KeyNumber from rptNumber where [ID]=@ID)"
        If Not Me.execSQL(sql, myparam) Then
            Return Nothing
        End If

        Dim ds As New DataSet
        sql = "Select ls.s_Object_ID,ls.s_Name,r.[KeyNumber],r.[DayMonth],r.[NumberID],r.[Debt],r.[Pay],r.[PayReturn],r.[Note] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Dim tbl As DataTable = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        ' Copy gives the DataSet its own table instance, whatever DataSet the fetched table may
        ' already belong to.
        tbl.TableName = "Number"
        ds.Tables.Add(tbl.Copy())

        sql = "Select OrderID,DayMonth,NumberID,Total,Note from rptDetailNumber r where r.[ID]=@ID Order by dayMonth asc"
        tbl = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        tbl.TableName = "NumberDetail"
        ds.Tables.Add(tbl.Copy())

        ' With its defaults, Relations.Add also creates a unique constraint on KeyNumber and a
        ' foreign key constraint on OrderID, so duplicate import IDs in Number would raise an
        ' exception here.
        ds.Relations.Add("Ref", ds.Tables(0).Columns("KeyNumber"), ds.Tables(1).Columns("OrderID"))

        Return ds
    End Function

    ''' <summary>
    ''' Copies V_DepositOutcome rows with a nonzero Thu in the date range into rptNumber, with Thu
    ''' in Debt and sType in the OrderID column, then returns them by supplier name. List mode here
    ''' reads tmpObjSelected, not tmpObjSupSelected.
    ''' </summary>
    Public Function rptThongkechigoidau(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim myparam() As SqlParameter
        Dim sql As String = ""
        ReDim myparam(6)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        myparam(6) = New SqlParameter("@uid", uid)
        sql = "Delete from rptNumber where [ID]=@ID"
        sql += " Insert into rptNumber([ID],[Object_ID],[DayMonth],[Debt],[Note],OrderID) "
        sql += " Select @ID, ls.s_Object_ID, ls.dt_DayMonth, ls.Thu, ls.s_Note,ls.sType"
        sql += " From V_DepositOutcome ls"
        sql += " JOIN Ls_Objects obj  ON ls.s_Object_ID=obj.s_ID"
        sql += " where ls.Thu<>0 AND " & Me.getQueryDate(fromDate, toDate, "ls.dt_dayMonth")
        If maChiNhanh <> 0 Then
            sql += " AND ls.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sql &= PhanQuyenChinhanh("", "ls")
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sql += " and ls.s_Object_ID=@Object_ID"
            End If
            If ObjectGroup_ID <> "" Then
                sql += " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and obj.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sql += " AND obj.s_ID in (Select Object_ID from tmpObjSelected where [ID]=@ID)"
        End If
        If Not Me.execSQL(sql, myparam) Then
            Return Nothing
        End If
        sql = "Select ls.s_Object_ID, ls.s_Name, r.DayMonth, r.[Debt],r.[Note],r.OrderID "
        sql += " from rptNumber r, ls_Objects ls "
        sql += " where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Return Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function

    ''' <summary>
    ''' Builds a deposit ledger per supplier. An opening row holds the balance of thu minus tra
    ''' before fromDate. Each V_DepositOutcome row in the range follows with its running balance.
    ''' Any failed step or exception returns Nothing and leaves partial rows under CPUID until the
    ''' next run deletes them.
    ''' </summary>
    Public Function rptChitietHoachToanTienGoidau(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataSet

        Try
            Dim sql As String = ""

            sql = "Delete from rptNumber where [ID]=@ID"
            If Not execSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)}) Then
                Return Nothing
            End If

            ' Only an empty ID means no filter here; object, group and per-user restriction are
            ' alternatives checked in that order.
            sql = "Select s_ID from Ls_Objects where b_Supplier=1"
            If Not IsObjSelectOption Then
                If Object_ID <> "" Then
                    sql += " and s_ID=@Object_ID"
                ElseIf ObjectGroup_ID <> "" Then
                    sql += " and s_ObjectGroup_ID=@ObjectGroup_ID"
                ElseIf uid.ToLower() <> "admin" Then
                    sql += " and s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
                End If
            Else
                sql += " AND s_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID)"
            End If

            ' All three parameters are passed whichever of them the built SQL uses.
            Dim tblObject As DataTable = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@Object_ID", Object_ID), New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID), New SqlParameter("@ID", CPUID)})
            If tblObject Is Nothing Then
                Return Nothing
            End If

            Dim tableNameSR As String = "V_DepositOutcome"
            Dim tblDebt, tblDetail As DataTable

            For Each rObject As DataRow In tblObject.Rows

                Dim sObjectID As String = rObject("s_ID").ToString
                ' Opening balance: earlier rows with thu 500 and tra 200 give 300, and isnull
                ' keeps a supplier with no earlier rows at 0.
                sql = "Select Total=isnull(sum(thu-tra),0) from V_DepositOutcome where s_Object_ID=@objID AND dt_DayMonth<'" & Format(fromDate, "yyyy-MM-dd") & "'"
                tblDebt = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@objID", sObjectID)})
                If tblDebt Is Nothing Then
                    Return Nothing
                End If

                Dim fDebtBegin As Double = tblDebt.Rows(0)("Total")
                ' iSort restarts at 1 for each supplier. The opening row is written only when that
                ' balance is nonzero, in which case movements start at 2.
                Dim iSort As Integer = 1
                If fDebtBegin <> 0 Then
                    sql = "Insert into rptNumber(IDSort,[ID],[Object_ID],InstockBegin,[Instock],[NumberID])"
                    sql += " values(@STT,@ID,@objID,@dk,@dk,N'Đầu kỳ')"
                    If Not Me.execSQL(sql, New SqlParameter() {New SqlParameter("@STT", iSort), New SqlParameter("@ID", CPUID), _
                                            New SqlParameter("@dk", fDebtBegin), New SqlParameter("@objID", sObjectID)}) Then
                        Return Nothing
                    End If
                    iSort += 1
                End If

                ' tableNameSR is the fixed name V_DepositOutcome, so this concatenation reads the
                ' same view as the opening query.
                sql = "Select * from " & tableNameSR & " as v where s_Object_ID=@objID AND " & Me.getQueryDate(fromDate, toDate, "v.dt_DayMonth")
                sql += " Order by dt_DayMonth"


                tblDetail = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@objID", sObjectID)})
                If tblDetail Is Nothing Then
                    Return Nothing
                End If
                sql = "Insert into rptNumber(IDSort,[ID],[Object_ID],InstockBegin,[Debt],[Note],Pay,Instock,DayMonth,NumberID)"
                sql += " values(@STT,@ID,@objID,0,@thu,@Note,@tra,@dk,@DayMonth,@NumberID)"

                For Each rRow As DataRow In tblDetail.Rows
                    ' These implicit conversions expect non-NULL dt_DayMonth, thu and tra; a
                    ' DBNull would throw, and the Catch would then return Nothing.
                    Dim dDayMonth As Date = rRow("dt_DayMonth"), fThu As Double = rRow("thu"), fTra As Double = rRow("tra")
                    Dim sDes As String = rRow("s_Note").ToString, sType As String = rRow("sType").ToString
                    Dim sNumberID As String = rRow("s_NumberID").ToString

                    ' The note is sType alone, or sType then a line break then s_Note.
                    If sDes = "" Then
                        sDes = sType
                    Else
                        sDes = sType & vbCrLf & sDes
                    End If

                    ' The running balance continues from the opening: 300 plus thu 100 minus tra
                    ' 50 gives 350 on this row.
                    fDebtBegin += fThu - fTra
                    Dim myparam(8) As SqlParameter
                    myparam(0) = New SqlParameter("@ID", CPUID)
                    myparam(1) = New SqlParameter("@objID", sObjectID)
                    myparam(2) = New SqlParameter("@STT", iSort)
                    myparam(3) = New SqlParameter("@thu", fThu)
                    myparam(4) = New SqlParameter("@tra", fTra)
                    myparam(5) = New SqlParameter("@Note", sDes)
                    myparam(6) = New SqlParameter("@dk", fDebtBegin)
                    myparam(7) = New SqlParameter("@DayMonth", dDayMonth)
                    myparam(8) = New SqlParameter("@NumberID", sNumberID)
                    If Not Me.execSQL(sql, myparam) Then
                        Return Nothing
                    End If
                    iSort += 1
                Next
            Next

            sql = "Select obj.s_Name as ObjName,obj.s_Object_ID as ObjID, r.* from rptNumber r Left JOIN Ls_Objects obj ON r.Object_ID=obj.s_ID where r.[ID]=@ID Order by r.IDSort"
            Return Me.getDatasetSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Single-batch variant. It copies ls_Outcome rows with i_PaymentDebt 1 and no i_Item_ID into
    ''' rptNumber. It expands each into its PR_NumberOutcome allocations against imports in
    ''' rptDetailNumber, then returns both as the related tables Number and Detail.
    ''' </summary>
    Public Function rptChitietHoachToanTienGoidau_old(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataSet
        Dim myparam() As SqlParameter
        Dim sql As String = ""
        ReDim myparam(5)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        sql = " Delete from rptNumber where [ID]=@ID"
        sql += " Delete from rptDetailNumber where [ID]=@ID"
        sql += " Insert into rptNumber([ID],[Object_ID],NumberID,KeyNumber,[DayMonth],[Debt],[Note]) "
        sql += " Select @ID,ls.s_Object_ID,ls.s_NumberID,ls.s_ID,ls.dt_dayMonth,ls.m_Total,left(ls.s_Note,255)"
        sql += " from Ls_Outcome ls,ls_Objects obj "
        sql += " where isnull(i_Item_ID,'')='' and i_PaymentDebt =1 and "
        sql += " Datediff(day,ls.dt_dayMonth,@fromDate)<=0 and Datediff(day,ls.dt_dayMonth,@toDate)>=0 "
        sql += " and ls.s_Object_ID=obj.s_ID "
        If maChiNhanh <> 0 Then
            sql += " And ls.MaChiNhanh=@MaChiNhanh "
        End If
        If Object_ID <> "" Then
            sql += " and ls.s_Object_ID=@Object_ID"
        End If
        If ObjectGroup_ID <> "" Then
            sql += " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
        End If
        sql += " Insert into rptDetailNumber([ID],OrderID,DayMonth,NumberID,Total,Note,TotalOrder,Instock)"
        sql += " Select @ID, v.s_Import_ID, v.dt_ImportDate, pr.s_OutcomeID, pr.m_Total, left(v.s_Note,255), "
        ' TotalOrder is the import total and Instock what remains after this single allocation: an
        ' import of 1000 with an allocation of 400 gives 600.
        sql += "    v.m_ImportTotal, v.m_ImportTotal-pr.m_Total "
        sql += " from rptNumber t Join PR_NumberOutcome pr On pr.s_OutcomeID =t.KeyNumber Left join v_Imports v ON v.s_ID=pr.s_NumberID"
        sql += " where t.[ID]=@ID"
        sql += " Select ls.s_Object_ID,ls.s_Name,r.KeyNumber, r.[DayMonth],r.[Debt],r.[Note] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc,r.[DayMonth] asc"
        sql += " Select OrderID,DayMonth,NumberID,TotalOrder,Total,Instock,Note from rptDetailNumber where [ID]=@ID Order by [DayMonth] asc"

        Dim ds As DataSet = Me.getDatasetSQL(sql, myparam)
        If ds IsNot Nothing Then
            ds.Tables(0).TableName = "Number"
            ds.Tables(1).TableName = "Detail"
            ' Number.KeyNumber holds the outcome ID and Detail.NumberID holds pr.s_OutcomeID,
            ' which joined on that same KeyNumber, so each detail row has its parent.
            ds.Relations.Add("Ref", ds.Tables(0).Columns("KeyNumber"), ds.Tables(1).Columns("NumberID"))
        End If
        Return ds
    End Function

    ''' <summary>
    ''' Returns two related tables from v_rptPurImport in one batch: distinct purchase orders and
    ''' their lines with a status label. isFinish True keeps finished orders, and False keeps
    ''' unfinished ones with s_StateID 1. isLack keeps only lines with QtyInStock above 0.
    ''' </summary>
    Public Function rptPurchaseImport_isFinish(ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isFinish As Boolean, ByVal isLack As Boolean) As DataSet
        Dim sql As String = "select distinct s_ID,s_Order_ID,dt_OrderDate, ObjectName "
        sql &= " from  v_rptPurImport "
        sql &= " Where Datediff(day,dt_OrderDate,@fromDate)<=0 and Datediff(day,dt_OrderDate,@toDate)>=0 "
        If s_Object_ID <> "" Then
            sql &= "    and s_Object_ID=@s_Object_ID "
        End If
        If isFinish Then
            sql &= "    and b_isFinish=1"
        Else
            sql &= "    and b_isFinish=0 and s_StateID=1"
        End If

        If isLack Then
            sql &= "    and QtyInStock > 0"
        End If

        sql &= " Order by ObjectName"

        ' The label depends only on the sign of QtyInStock: zero, negative and positive each get
        ' their own text.
        sql &= " select ProKey,s_Product_ID,ProName,s_Unit,Qty,QtySend,QtyInStock,"
        sql &= " case when QtyInStock = 0 then N'Nhập đủ' when QtyInStock < 0 then  N'Nhập vượt' when QtyInStock > 0 then  N'Nhập thiếu' end as State,s_ID  "
        sql &= " from v_rptPurImport "
        sql &= " Where Datediff(day,dt_OrderDate,@fromDate)<=0 and Datediff(day,dt_OrderDate,@toDate)>=0 "
        If s_Object_ID <> "" Then
            sql &= "    and s_Object_ID=@s_Object_ID "
        End If

        ' These filters repeat the header query's, so every line's s_ID appears among the headers;
        ' a line without a parent would make Relations.Add throw.
        If isFinish Then
            sql &= " and b_isFinish=1"
        Else
            sql &= " and b_isFinish=0 and s_StateID=1"
        End If

        If isLack Then
            sql &= " and QtyInStock > 0"
        End If

        sql &= " Order by ProName"

        Dim myPara(2) As SqlParameter
        myPara(0) = New SqlParameter("@s_Object_ID", s_Object_ID)
        myPara(1) = New SqlParameter("@fromDate", fromDate)
        myPara(2) = New SqlParameter("@toDate", toDate)

        Dim ds As DataSet = Me.getDatasetSQL(sql, myPara)
        ' Relations.Add also puts a unique constraint on the parent s_ID, so an order appearing
        ' twice in the distinct header list, for example with two ObjectName values, would raise
        ' an exception here.
        ds.Relations.Add("Ref", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_ID"))
        Return ds
    End Function


    ''' <summary>
    ''' Same shape as rptPurchaseImport_isFinish, selecting on s_StateID 2 when isCancel is True and
    ''' 0 otherwise, with each line's Total as Qty times m_Price.
    ''' </summary>
    Public Function rptPurchaseImport_Cancel(ByVal isCancel As Boolean, ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet

        Dim sql As String = "SELECT distinct s_ID,s_Order_ID,dt_OrderDate, ObjectName from v_rptPurImport "
        sql &= " Where Datediff(day,dt_OrderDate,@fromDate)<=0 and Datediff(day,dt_OrderDate,@toDate)>=0 "
        If s_Object_ID <> "" Then
            sql &= "    and s_Object_ID=@s_Object_ID "
        End If
        If isCancel = True Then
            sql &= " and s_StateID=2"
        Else
            sql &= " and s_StateID=0"
        End If
        sql &= " Order by ObjectName"

        sql &= " select ProKey, s_Product_ID, ProName, s_Unit, Qty, m_Price, (Qty*m_Price)as Total, s_Note, s_ID "
        sql &= " from v_rptPurImport "
        sql &= " Where Datediff(day,dt_OrderDate,@fromDate)<=0 and Datediff(day,dt_OrderDate,@toDate)>=0 "
        If s_Object_ID <> "" Then
            sql &= "    and s_Object_ID=@s_Object_ID "
        End If
        If isCancel = True Then
            sql &= " and s_StateID=2"
        Else
            sql &= " and s_StateID=0"
        End If
        sql &= " Order by ProName"

        Dim myPara(2) As SqlParameter
        myPara(0) = New SqlParameter("@s_Object_ID", s_Object_ID)
        myPara(1) = New SqlParameter("@fromDate", fromDate)
        myPara(2) = New SqlParameter("@toDate", toDate)

        Dim ds As DataSet = Me.getDatasetSQL(sql, myPara)
        ds.Relations.Add("Ref", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_ID"))
        Return ds
    End Function

    ''' <summary>
    ''' Works in two steps. First the matching purchase order IDs are stored in rptProductOrder.s_ID
    ''' under CPUID. Then the order headers from Ls_PurchaseImports and their lines from
    ''' v_rptPurImport are read for those IDs and related on s_ID. Returns Nothing if the first step
    ''' fails.
    ''' </summary>
    Public Function rptThongkeDathang(ByVal CPUID As String, ByVal s_ObjectGroup_ID As String, ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal iStat As Integer, ByVal machinhanh As Integer) As DataSet
        Dim myparam() As SqlParameter
        Dim sql As String = ""
        ''Cap nhat vao table lam bao cao
        sql = "Delete From rptProductOrder where ID=@ID" & vbCrLf
        sql += " Insert into rptProductOrder([ID],[s_ID])" & vbCrLf
        sql += " Select @ID,rpt.s_ID"
        sql += " From Ls_PurchaseImports rpt"
        sql += " left join ls_Objects o on rpt.s_Object_ID=o.s_ID"
        sql += " Where Datediff(day,rpt.dt_OrderDate,@fromDate)<=0 and Datediff(day,rpt.dt_OrderDate,@toDate)>=0"
        ' iStat values other than 1, 2, 3, 4 and 6 add no status condition, so every order in the
        ' date range is listed.
        Select Case iStat
            Case 1 'Duyet
                sql += " AND rpt.b_inspect=1 AND rpt.s_StateID=0"
            Case 2 ' Chua duyet
                sql += " AND rpt.b_inspect=0 AND rpt.s_StateID=0"
            Case 3 ' hoan thanh
                sql += " AND rpt.b_isFinish=1"
            Case 4 'CHI DUYET(Con lai)
                sql += " AND rpt.s_StateID=1"
            Case 6
                sql += " AND rpt.s_StateID=2"
        End Select
        ' Group and object filters combine; the per-user group list applies when no group is
        ' given, even if an object is.
        If Not IsObjSelectOption Then
            If s_ObjectGroup_ID <> "" Then
                sql += " and o.s_ObjectGroup_ID=@s_ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and o.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
            If s_Object_ID <> "" Then
                sql += " and rpt.s_Object_ID=@s_Object_ID"
            End If
        Else
            sql += " AND rpt.s_Object_ID in (Select Object_ID from tmpObjSelected where [ID]=@ID)"
        End If
        If machinhanh <> 0 Then
            ' machinhanh is an Integer, so it is concatenated as a number instead of being bound
            ' as a parameter.
            sql += " and rpt.maChiNhanh=" & machinhanh
        ElseIf IsMultichinhanh Then
            sql += PhanQuyenChinhanh("", "rpt")
        End If
        ReDim myparam(5)
        myparam(0) = New SqlParameter("@s_ObjectGroup_ID", s_ObjectGroup_ID)
        myparam(1) = New SqlParameter("@s_Object_ID", s_Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@ID", CPUID)
        myparam(5) = New SqlParameter("@uid", uid)
        If Me.execSQL(sql, myparam) Then
            ''Lay du lieu ra report

            sql = "select o.s_Name as ObjectName,ls.* "
            ' ls.* brings every header column; ObjectName comes from the left-joined ls_Objects
            ' and is NULL when the object is missing.
            sql += " from Ls_PurchaseImports ls"
            sql += " left join ls_Objects o on ls.s_Object_ID=o.s_ID"
            sql += " where ls.s_ID in (Select s_ID From rptProductOrder where ID=@ID)"
            sql += " Order by ls.dt_OrderDate asc"

            sql += " select ProKey,s_Product_ID,ProName,s_Unit,Qty,QtySend,QtyInStock,m_Price"
            sql += " ,case when QtyInStock = 0 then N'Nhập đủ' when QtyInStock < 0 then  N'Nhập vượt' when QtyInStock > 0 then  N'Nhập thiếu' end as State,s_ID"
            sql += " ,f_Discount,m_Discount,Total,Total2,Total3,s_note"
            sql += " from v_rptPurImport where s_ID in (Select s_ID From rptProductOrder where ID=@ID)"
            sql += " Order by ProName"

            Dim ds As DataSet = Me.getDatasetSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
            ' With default settings the relation also enforces unique header s_ID values and
            ' requires every line's s_ID to exist among the headers.
            ds.Relations.Add("Ref", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_ID"))
            Return ds
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Stores purchase order lines in rptProductOrder, with s_StateID 2 when isCancel is True and 0
    ''' otherwise, converting quantities and prices to the chosen unit. It then sets TotalImport per
    ''' product from V_Thekho movements up to toDate. It returns distinct orders and their lines as
    ''' related tables.
    ''' </summary>
    Public Function rptPurchaseImport_Cancel123(ByVal CPUID As String, ByVal isCancel As Boolean, ByVal s_ObjectGroup_ID As String, ByVal s_Object_ID As String, _
                                            ByVal s_ProductGroup_ID As String, ByVal s_Product_ID As String, _
                                            ByVal fromDate As Date, ByVal toDate As Date, _
                                            ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String) As DataSet
        Dim sql As String = ""
        Dim myparam() As SqlParameter
        Dim tableName As String = Me.getTableNameUnit(Unit)
        sql = "Delete From rptProductOrder Where ID=@ID" & vbCrLf

        ' rptProductOrder columns are reused as slots: s_Store_ID and Store_Name hold the object
        ' group ID and name, s_ItemName the object name, and Group_ID and Store_Des the product
        ' group ID and name.
        sql += "Insert into rptProductOrder([ID],[s_ID],[s_Order_ID],[dt_OrderDate],[s_Store_ID],[Store_Name],[Object_ID],[s_ItemName],[Group_ID],[Store_Des],[Product_ID],[ProductKey],[Product_Name],[Unit],[Qty],[Price],[s_Note])" & vbCrLf

        sql += " Select @ID,rpt.s_ID,rpt.s_Order_ID,rpt.dt_OrderDate,rpt.s_ObjectGroup_ID,rpt.s_ObjectGroup_Name,rpt.s_Object_ID,rpt.ObjectName,rpt.s_ProductGroup_ID,rpt.s_ProductGroup_Name,rpt.s_Product_ID,rpt.ProKey,rpt.ProName,"
        ' There is no IsDefault option here: lines are always converted, either to the product's
        ' unit from tableName or to the caller's sUnit and Exchange, with the same
        ' value-preserving formulas as the detail reports.
        If isUnitDefault Then
            sql &= "v.Unit, rpt.Qty * rpt.f_Convert/v.Exchange as Qty, v.Exchange*rpt.m_Price/rpt.f_Convert as Price"
        Else
            sql &= "@sUnit, rpt.Qty * rpt.f_Convert/@Exchange as Qty, @Exchange*rpt.m_Price/rpt.f_Convert as Price"
        End If
        sql &= ",rpt.s_note"

        ' Comma join with the unit view: lines whose product has no row there are dropped.
        sql &= " From v_rptPurImport rpt," & tableName & " v"
        ' Each optional condition ends in and, so the date condition appended last completes the
        ' WHERE clause.
        sql &= " Where v.Product_key=rpt.ProKey and "
        If Not IsObjSelectOption Then
            If s_ObjectGroup_ID <> "" Then
                sql &= " rpt.s_ObjectGroup_ID=@s_ObjectGroup_ID and "
            ElseIf uid.ToLower() <> "admin" Then
                sql += " rpt.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid) & " and "
            End If
            If s_Object_ID <> "" Then
                sql += " rpt.s_Object_ID=@s_Object_ID and "
            End If
        Else
            sql += " rpt.s_Object_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID) and "
        End If
        If Not IsProSelectOption Then
            If s_ProductGroup_ID <> "" Then
                sql &= " rpt.s_ProductGroup_ID=@s_ProductGroup_ID and "
            End If
            If s_Product_ID <> "" Then
                sql &= " rpt.ProKey=@s_Product_ID and "
            End If
        Else
            sql += " rpt.ProKey in (Select Product_ID from tmpProductSelected where [ID]=@ID) and "
        End If
        sql &= " Datediff(day,rpt.dt_OrderDate,@fromDate)<=0 and Datediff(day,rpt.dt_OrderDate,@toDate)>=0 "

        If isCancel = True Then
            sql &= " and rpt.s_StateID=2"
        Else
            sql &= " and rpt.s_StateID=0"
        End If

        'Tong so luong nhap 
        ReDim myparam(9)
        myparam(0) = New SqlParameter("@s_ObjectGroup_ID", s_ObjectGroup_ID)
        myparam(1) = New SqlParameter("@s_Object_ID", s_Object_ID)
        myparam(2) = New SqlParameter("@s_ProductGroup_ID", s_ProductGroup_ID)
        myparam(3) = New SqlParameter("@s_Product_ID", s_Product_ID)
        myparam(4) = New SqlParameter("@fromDate", fromDate)
        myparam(5) = New SqlParameter("@toDate", toDate)
        myparam(6) = New SqlParameter("@ID", CPUID)
        myparam(7) = New SqlParameter("@sUnit", sUnit)
        myparam(8) = New SqlParameter("@Exchange", Exchange)
        myparam(9) = New SqlParameter("@uid", uid)

        If Me.execSQL(sql, myparam) Then
            sql = "Update rptProductOrder Set TotalImport=temp.Q"
            sql &= " From ("
            sql &= "Select v.Product_ID, "
            If isUnitDefault Then
                ' TotalImport is net movement, QImport minus QOrder, scaled to base units by each
                ' row's Exchange, then divided by the report unit's Exchange. Rows giving 120 and
                ' -24 base units sum to 96, which is 8 in a unit with Exchange 12.
                sql += "isnull(sum((v.QImport-v.QOrder)*v.Exchange),0)/u.Exchange as Q"
            Else
                sql += "isnull(sum((v.QImport-v.QOrder)*v.Exchange),0)/@Exchange as Q"
            End If
            sql += " From V_Thekho v, Ls_Products hh," & tableName & " u"
            sql &= " Where v.Product_ID=hh.s_ID and v.Product_ID=u.Product_key and datediff(day,v.DayMonth,@toDate)>=0"
            If Not IsProSelectOption Then
                If s_ProductGroup_ID <> "" Then
                    sql += " and hh.s_ProductGroupID=@s_ProductGroup_ID"
                End If
                If s_Product_ID <> "" Then
                    sql += " and hh.s_ID=@s_Product_ID"
                End If
            Else
                sql += " AND hh.s_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
            End If
            ' Grouping by u.Exchange as well lets the isUnitDefault branch divide by it outside
            ' the aggregate.
            sql &= " Group by v.Product_ID,u.Exchange"
            sql &= ") as temp"
            sql &= " Where rptProductOrder.ID=@ID"
            sql &= " and rptProductOrder.ProductKey=temp.Product_ID"

            ' The parameter array is reused, and entries the update does not reference are set to
            ' Nothing.
            myparam(0) = Nothing
            myparam(1) = Nothing
            myparam(2) = New SqlParameter("@s_ProductGroup_ID", s_ProductGroup_ID)
            myparam(3) = New SqlParameter("@s_Product_ID", s_Product_ID)
            myparam(4) = Nothing
            myparam(5) = New SqlParameter("@toDate", toDate)
            myparam(6) = New SqlParameter("@ID", CPUID)
            myparam(7) = Nothing
            myparam(8) = New SqlParameter("@Exchange", Exchange)
            myparam(9) = Nothing
            If Not Me.execSQL(sql, myparam) Then
                Return Nothing
            End If
        Else
            Return Nothing
        End If
        'Lay du lieu ra report theo s_ID
        sql = "SELECT distinct s_ID,s_Store_ID,Store_Name"
        sql &= " From rptProductOrder"
        sql &= " Where ID=@ID" & vbCrLf

        ''Lay du lieu ra report theo s_ID -> S_Store_ID 
        sql &= "SELECT s_ID,Store_Des,s_ItemName,s_Order_ID,dt_OrderDate,Product_ID,Product_Name,Unit,Qty,Price,(Qty*Price)as Total,s_note,TotalImport"
        sql &= " From rptProductOrder"
        sql &= " Where ID=@ID" & vbCrLf

        Dim ds As DataSet = Me.getDatasetSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        If ds Is Nothing Then Return Nothing
        ds.Relations.Add("Ref", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_ID"))
        Return ds
    End Function

    ''' <summary>
    ''' Lists imports in the range with their discounts. Debt is the import total and f_Per and
    ''' m_Per the percent and amount discounts. Pay is the total before the amount discount, so 900
    ''' plus m_Discount 100 gives 1000. Insert and select run as one batch returned by getTableSQL.
    ''' </summary>
    Public Function rptPhieuNhapGiamgia(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim myparam() As SqlParameter
        Dim sql As String = ""
        ReDim myparam(6)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        myparam(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        myparam(6) = New SqlParameter("@uid", uid)
        sql = " Delete from rptNumber where [ID]=@ID"
        sql += " Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[Debt],[f_Per],[m_Per],[Note],[Pay])"
        sql += " Select @ID, v.s_Object_ID,v.dt_ImportDate,v.s_Import_ID,v.m_ImportTotal,v.f_Discount,v.m_Discount,v.s_Note,(v.m_ImportTotal + v.m_Discount) as Pay"
        sql += " from v_Imports v left join LS_Objects ls on v.s_Object_ID=ls.s_ID"
        sql += " left join LS_ObjectGroups lg on ls.s_ObjectGroup_ID=lg.s_ID"
        sql += " Where Datediff(day,v.dt_ImportDate,@fromDate)<=0 and Datediff(day,v.dt_ImportDate,@toDate)>=0 "
        If maChiNhanh <> 0 Then
            sql += " And v.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sql &= PhanQuyenChinhanh("", "v")
        End If

        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sql += " and v.s_Object_ID=@Object_ID"
            End If
            If ObjectGroup_ID <> "" Then
                sql += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and ls.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sql += " AND v.s_Object_ID in (Select Object_ID from tmpObjSupSelected where [ID]=@ID)"
        End If

        sql += " Select ls.s_Object_ID,ls.s_Name,r.[DayMonth],r.[NumberID],r.[Debt],r.[Pay],r.[PayReturn],r.[f_Per],r.[m_Per],r.[Note] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc,r.DayMonth asc"
        Return Me.getTableSQL(sql, myparam)

    End Function


    ''' <summary>
    ''' Lists promotional import lines, those with b_isPromotion 1, where NULL counts as 0 and is
    ''' excluded, with quantity summed per import, product and unit. store_Name holds ObjName and
    ''' s_Store_ID holds MaNCC. Only date, branch and Object_ID filters are applied.
    ''' </summary>
    Public Function rptThongkeHangKM(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
        Dim myparam() As SqlParameter
        Dim sql As String = ""

        ReDim myparam(4)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        sql = " Delete from rptProductOrder where [ID]=@ID " & vbCr
        sql += " Insert into rptProductOrder(ID,[s_Order_ID],dt_OrderDate,store_Name,s_Store_ID,product_ID,ProductKey,Product_Name,Qty,Unit,[Object_ID])"
        sql += " select @ID,v.s_Import_ID ,v.dt_ImportDate,v.ObjName,v.MaNCC, vr.s_Product_ID,vr.Product_IDchar,vr.Product_Name,"
        sql += " sum(vr.f_Quantity) as Qty,vr.s_Unit ,v.s_Object_ID"
        sql += " FROM v_Imports v left join v_importdetails vr on v.s_ID=vr.s_Import_ID"
        sql += " WHERE isnull(vr.b_isPromotion,0)=1 "
        sql += " and Datediff(day,v.dt_ImportDate,@fromDate)<=0 and Datediff(day,v.dt_ImportDate,@toDate)>=0 "

        If maChiNhanh <> 0 Then
            sql += " And v.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sql += PhanQuyenChinhanh("", "v")
        End If
        If Object_ID <> "" Then
            sql += " and v.s_Object_ID=@Object_ID"
        End If
        ' The group by lists every non-aggregated select column, so each sum covers one import,
        ' product and unit combination.
        sql += " group by v.s_Import_ID ,v.dt_ImportDate,v.ObjName,v.MaNCC, vr.s_Product_ID,vr.Product_IDchar,vr.Product_Name,"
        sql += " vr.s_Unit,v.s_Object_ID"
        sql += " select [s_Order_ID],dt_OrderDate,store_Name,s_Store_ID,product_ID,ProductKey,Product_Name,Qty,Unit,[Object_ID] from rptProductOrder where [ID]=@ID  "

        Return Me.getTableSQL(sql, myparam)

    End Function
    ''' <summary>
    ''' Appends one supplier's reconciliation ledger to rptNumber without clearing it, so it relies
    ''' on rptDoiChieuCongNoNCC_Multi having deleted the CPUID rows first. Rows are tagged with the
    ''' supplier in s_EmployeeID, which the caller uses to find and update them, and the closing
    ''' balance comes back through Total.
    ''' </summary>
    Private Function rptDoiChieuCongNoNCC(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByRef Total As Decimal, ByVal iForm As Integer) As Boolean
        Dim dal_outcome As New DAL.DALLS_Outcome
        Dim Q_Instock As Double = Me.getBeginInstockOutcome(Object_ID, fromDate, iForm)
        Dim Dauky As Double = 0
        Dim GoidauCuoiky As Double = 0
        Dim myparam() As SqlParameter
        ReDim myparam(7)
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@Instock", Q_Instock)
        myparam(5) = New SqlParameter("@Dauky", Dauky)
        myparam(6) = New SqlParameter("@GoidauCuoiky", GoidauCuoiky)
        Dim sql As String = ""
        ' Dauky and GoidauCuoiky are 0 here, so the opening row with IDSort 1 is written only when
        ' the balance before fromDate is nonzero.
        If (Q_Instock <> 0 Or Dauky <> 0 Or GoidauCuoiky <> 0) Then
            sql = "Insert into rptNumber([NumberID],[s_EmployeeID],[ID],[Instock],[IDSort],[InstockBegin],[PayOutcome],[m_Per]) values(N'" & ModLang.getMsgRpt("Đầu kỳ") & "',@Object_ID,@ID,@Instock,1,@Dauky,@GoidauCuoiky,0)"
            If Not Me.execSQL(sql, myparam) Then
                Return False
            End If
        End If
        myparam(0) = New SqlParameter("@ID", CPUID)
        myparam(1) = New SqlParameter("@Object_ID", Object_ID)
        myparam(2) = New SqlParameter("@fromDate", fromDate)
        myparam(3) = New SqlParameter("@toDate", toDate)
        myparam(4) = New SqlParameter("@Instock", Q_Instock)
        myparam(5) = New SqlParameter("@Dauky", Dauky)
        myparam(6) = New SqlParameter("@GoidauCuoiky", GoidauCuoiky)

        Dim tableName As String = "V_DebtBuy"
        If iForm = 1 Then tableName = "V_DebtBuy2"

        ' Same source views and running-balance rule as rptDetailOutcome, but the date condition
        ' comes from getQueryDate.
        sql = "Select * from " & tableName
        sql += " where Object_ID=@Object_ID"
        sql += " AND " & Me.getQueryDate(fromDate, toDate, "DayMonth")
        sql += " Order by DayMonth asc,Ordinal asc"
        Dim tbl As DataTable = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@Object_ID", Object_ID)})
        ' A failed query makes this return False, and
        ' rptDoiChieuCongNoNCC_Multi then returns Nothing for the whole report.
        If tbl Is Nothing Then
            Return False
        End If

        ' Movement rows are numbered from 2 for each supplier, after the optional opening row at
        ' 1.
        Dim k As Integer = 2
        ' Column use differs from rptDetailOutcome: Object_ID receives the view row's ID,
        ' KeyNumber its Description and Note its Ghichu, while the supplier sits in s_EmployeeID.
        sql = "Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[s_EmployeeID],[Debt],[Pay],[Instock],[IDSort],[KeyNumber],[Note],[m_Per])"
        sql += " values(@ID,@Object_ID,@DayMonth,@NumberID,@s_EmployeeID,@Debt,@Pay,@Instock,@IDSort,@Str,@Note,@m_Per)"
        For Each rOutGoing As DataRow In tbl.Rows
            Dim Debt As Double = IsNull(rOutGoing("131"), 0)
            Dim Payoutcome As Double = IsNull(rOutGoing("Pay131"), 0)
            Q_Instock += Debt - Payoutcome

            Dim myparam2(11) As SqlParameter
            myparam2(0) = New SqlParameter("@ID", CPUID)
            myparam2(1) = New SqlParameter("@Object_ID", rOutGoing("ID").ToString)
            myparam2(2) = New SqlParameter("@DayMonth", rOutGoing("DayMonth"))
            myparam2(3) = New SqlParameter("@NumberID", rOutGoing("Number_ID").ToString)
            myparam2(4) = New SqlParameter("@Debt", Debt)
            myparam2(5) = New SqlParameter("@Pay", Payoutcome)
            myparam2(6) = New SqlParameter("@Instock", Q_Instock)
            myparam2(7) = New SqlParameter("@IDSort", k)
            myparam2(8) = New SqlParameter("@s_EmployeeID", Object_ID)
            myparam2(9) = New SqlParameter("@Str", rOutGoing("Description").ToString)
            myparam2(10) = New SqlParameter("@Note", rOutGoing("Ghichu").ToString)
            myparam2(11) = New SqlParameter("@m_Per", 0)
            If Not Me.execSQL(sql, myparam2) Then
                Return False
            End If
            k += 1
        Next

        ' Total receives the closing balance, so an opening of 500 with movements of +200 and -300
        ' returns 400.
        Total = Q_Instock

        Return True
    End Function
    ''' <summary>
    ''' Clears rptNumber for CPUID once, then selects suppliers by the usual filters, ordered by
    ''' name. For each supplier it calls rptDoiChieuCongNoNCC and writes the closing balance in
    ''' words into OrderID of all that supplier's rows, using u.ReadMoneyToChar with m_SysCurChar.
    ''' Any failing supplier aborts the whole report with Nothing.
    ''' </summary>
    Public Function rptDoiChieuCongNoNCC_Multi(ByVal CPUID As String, ByVal s_ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal m_SysCurChar As String, ByVal iForm As Integer) As DataTable
        Dim u As New TorbeVia.DAL.DAL_Public
        Dim myparam() As SqlParameter
        Dim sql As String = ""
        Dim myTable As New DataTable
        sql = "Delete from rptNumber where [ID]=@ID"
        If Not Me.execSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)}) Then
            Return Nothing
        End If
        sql = "select s_ID from ls_objects ls"
        sql += " where b_Supplier=1"
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sql += " AND ls.s_ID=@Object_ID"
            ElseIf s_ObjectGroup <> "" Then
                sql += " and ls.s_ObjectGroup_ID=@s_ObjectGroup"
            ElseIf uid.ToLower() <> "admin" Then
                sql += " and ls.s_ObjectGroup_ID IN " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            ' List mode uses EXISTS against tmpObjSupSelected, which selects the same suppliers as
            ' the IN subqueries used elsewhere.
            sql += " AND Exists(Select 1 from tmpObjSupSelected t where t.[ID]=@ID AND t.Object_ID=ls.s_ID)"

        End If
        sql += " Order by ls.s_Name asc"

        myparam = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Object_ID", Object_ID), _
         New SqlParameter("@uid", uid), New SqlParameter("@s_ObjectGroup", s_ObjectGroup)}
        Dim tableObj As DataTable = Me.getTableSQL(sql, myparam)
        If tableObj Is Nothing Then Return Nothing
        Dim i As Integer
        Dim fTotal As Double = 0
        i = 1
        For Each rObj As DataRow In tableObj.Rows
            ' Reset before each call; fTotal is passed ByRef and receives that supplier's closing
            ' balance.
            fTotal = 0
            If Not Me.rptDoiChieuCongNoNCC(CPUID, rObj("s_ID").ToString, fromDate, toDate, fTotal, iForm) Then
                Return Nothing
            End If
            i = i + 1
            Dim fTotalWords As String = ""
            ' A zero closing balance leaves the words empty instead of converting 0.
            If fTotal <> 0 Then
                fTotalWords = u.ReadMoneyToChar(fTotal, m_SysCurChar)
            End If
            ' Matching on s_EmployeeID reaches every row written for this supplier, opening row
            ' included.
            sql = "update rptNumber set OrderID=@Words where s_EmployeeID=@ObjectID and [ID]=@ID"
            myparam = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@ObjectID", rObj("s_ID").ToString), _
                                          New SqlParameter("@Words", fTotalWords), New SqlParameter("@DayMonth", ModDBDateTime.defaultValue)}
            If Not Me.execSQL(sql, myparam) Then
                Return Nothing
            End If


        Next

        sql = "Select [IDSort],ls.s_Object_ID,ls.s_Name,r.[DayMonth],r.[NumberID],r.[Debt],r.[Pay],r.[Instock],r.[Note]"
        ' The join uses s_EmployeeID because Object_ID on these rows holds the source row's ID,
        ' not the supplier.
        sql += " from rptNumber r, ls_Objects ls where r.[s_EmployeeID]=ls.s_ID and r.[ID]=@ID Order by r.IDSort asc"
        Return Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function
#End Region
End Class
