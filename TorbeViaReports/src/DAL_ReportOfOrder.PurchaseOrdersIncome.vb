' Builds purchase-order and debt report data for display. Most methods first clear and refill a
' scratch table (rptProductOrder or rptNumber) under the caller's CPUID, then read those rows
' back, so callers with different CPUIDs keep separate rows. Object and product filters follow one
' order of precedence. When IsObjSelectOption or IsProSelectOption is set, the choice comes from
' tmpObjSelected or tmpProductSelected rows stored under the same ID. Otherwise a specific ID wins
' over a group ID, and for objects a non-admin uid is limited by DanhsachPhanquyenNhomKH.
' Master-detail results come back as a two-table DataSet linked on s_ID by a relation named "Ref",
' and Nothing is returned when a query step fails.
Imports TorbeVia.DAL
Imports System.Data.SqlClient
Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL
    ''' <summary>
    ''' Gathers matching order IDs into rptProductOrder under CPUID, then returns the order headers
    ''' and their lines from v_rptPurOrder as a related pair.
    ''' </summary>
    Public Function rptThongkeDathang(ByVal CPUID As String, ByVal s_ObjectGroup_ID As String, ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal iStat As Integer) As DataSet
        Dim _SQL As String = ""
        ' The delete runs in the same batch as the insert, so IDs left over from an earlier run
        ' with the same CPUID and other filters are not carried into this report.
        _SQL = "Delete From rptProductOrder where ID=@ID" & vbCrLf
        _SQL &= "Insert into rptProductOrder([ID],[s_ID])" & vbCrLf
        _SQL &= " Select @ID,rpt.s_ID"
        _SQL &= " From Ls_PurchaseOrders rpt"
        ' Because this is a left join, an order with no ls_Objects row has a NULL
        ' o.s_ObjectGroup_ID, so the group filters below exclude it.
        _SQL &= " left join ls_Objects o on rpt.s_Object_ID=o.s_ID"
        ' The date predicate text comes from getQueryDate and is placed directly in the statement.
        _SQL &= " Where " & getQueryDate(fromDate, toDate, "rpt.dt_OrderDate")
        ' iStat 1 means inspected with state 0, 2 means not inspected with state 0, 3 means
        ' finished in any state, 4 means state 1 and 5 means state 2. Any other value, such as 0,
        ' adds no status filter.
        Select Case iStat
            Case 1
                _SQL &= " AND rpt.b_inspect=1 AND rpt.s_StateID=0"
            Case 2
                _SQL &= " AND rpt.b_inspect=0 AND rpt.s_StateID=0"
            Case 3
                _SQL &= " AND rpt.b_isFinish=1"
            Case 4
                _SQL &= " AND rpt.s_StateID=1"
            Case 5
                _SQL &= " AND rpt.s_StateID=2"
        End Select
        ' An empty s_Object_ID falls through to the group, and an empty group falls through to the
        ' permission list.
        If IsObjSelectOption = False Then
            If s_Object_ID <> "" Then
                _SQL &= " and rpt.s_Object_ID=@s_Object_ID"
            ElseIf s_ObjectGroup_ID <> "" Then
                _SQL &= " and o.s_ObjectGroup_ID=@s_ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                ' uid is lowercased before the comparison, so "Admin" and "ADMIN" also skip the
                ' permission restriction.
                _SQL &= " and o.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            ' The caller must already have written tmpObjSelected rows under this same CPUID, or
            ' nothing matches.
            _SQL &= " AND rpt.s_Object_ID in (Select Object_ID from tmpObjSelected where [ID]=@ID)"
        End If
        ' The same six parameters are passed whichever filter branches were added to the text.
        Dim objParam(5) As SqlParameter
        objParam(0) = New SqlParameter("@s_ObjectGroup_ID", s_ObjectGroup_ID)
        objParam(1) = New SqlParameter("@s_Object_ID", s_Object_ID)
        objParam(2) = New SqlParameter("@fromDate", fromDate)
        objParam(3) = New SqlParameter("@toDate", toDate)
        objParam(4) = New SqlParameter("@ID", CPUID)
        objParam(5) = New SqlParameter("@uid", uid)

        If execSQL(_SQL, objParam) Then
            ' This batch holds two SELECTs, and the relation below relies on the header query
            ' coming first and the line query second.
            _SQL = "select o.s_Name as ObjectName,ls.* "
            _SQL &= " from Ls_PurchaseOrders ls"
            _SQL &= " left join ls_Objects o on ls.s_Object_ID=o.s_ID"
            _SQL &= " where ls.s_ID in (Select s_ID From rptProductOrder where ID=@ID)"
            _SQL &= " Order by ls.dt_OrderDate asc" & vbCrLf

            _SQL &= " select v.*"
            _SQL &= " from v_rptPurOrder v"
            _SQL &= " where Exists(Select 1 from rptProductOrder r where r.s_ID=v.s_ID AND r.ID=@ID)"
            _SQL &= " Order by v.ProName"
            Dim dstContail As DataSet = getDatasetSQL(_SQL, New SqlParameter() {New SqlParameter("@ID", CPUID)})
            If dstContail IsNot Nothing Then
                ' Adding the relation puts a unique constraint on the header s_ID and requires
                ' every line s_ID to have a header. Both queries take their IDs from the same
                ' rptProductOrder set.
                dstContail.Relations.Add("Ref", dstContail.Tables(0).Columns("s_ID"), dstContail.Tables(1).Columns("s_ID"))
            End If
            Return dstContail
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads v_rptPurOrder directly, with no scratch table. isCancel selects state 2 orders,
    ''' otherwise state 0 orders.
    ''' </summary>
    Public Function rptPurchaseOrder_Cancel(ByVal CPUID As String, ByVal isCancel As Boolean, ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Dim _sql As String
        ' Each optional filter ends with "and", so the date test always closes the WHERE clause.
        ' With no object filter, the clause starts with the date test.
        _sql = "SELECT distinct s_ID,s_Order_ID,dt_OrderDate,s_Employee_ID,s_Name from v_rptPurOrder where "
        If Me.IsObjSelectOption = False Then
            If s_Object_ID <> "" Then _sql &= " s_Object_ID=@s_Object_ID and "
        Else
            ' The text returned by DanhSachChonKhachHang(CPUID) is put straight after "in", so it
            ' must be a parenthesised list.
            _sql &= " s_Object_ID in " & Me.DanhSachChonKhachHang(CPUID) & " and "
        End If
        ' Datediff counts day boundaries, so the time of day is ignored. An order at 08:00 on the
        ' same day as a fromDate of 23:00 gives 0 and is included.
        _sql &= " Datediff(day,dt_OrderDate,@fromDate)<=0 and Datediff(day,dt_OrderDate,@toDate)>=0 "
        If isCancel Then
            _sql &= " and s_StateID=2"
        Else
            _sql &= " and s_StateID=0"
        End If

        ' This second SELECT runs in the same batch and gives the line table. Total is worked out
        ' per line as Qty*m_Price.
        _sql &= " select ProKey,s_Product_ID,ProName,s_Unit,Qty,m_Price,(Qty*m_Price)as Total,s_Note,s_ID "
        _sql &= " from v_rptPurOrder where "
        If Me.IsObjSelectOption = False Then
            If s_Object_ID <> "" Then _sql &= " s_Object_ID=@s_Object_ID and "
        Else
            _sql &= " s_Object_ID in " & Me.DanhSachChonKhachHang(CPUID) & " and "
        End If


        _sql &= " Datediff(day,dt_OrderDate,@fromDate)<=0 and Datediff(day,dt_OrderDate,@toDate)>=0 "
        If isCancel Then
            _sql &= " and s_StateID=2"
        Else
            _sql &= " and s_StateID=0"
        End If

        ' Only three parameters are needed because the CPUID-based selection is placed in the
        ' text.
        Dim objParam(2) As SqlParameter
        objParam(0) = New SqlParameter("@s_Object_ID", s_Object_ID)

        objParam(1) = New SqlParameter("@fromDate", fromDate)
        objParam(2) = New SqlParameter("@toDate", toDate)

        Dim dstContail As DataSet = getDatasetSQL(_sql, objParam)
        If dstContail Is Nothing Then Return Nothing
        ' The relation needs each s_ID exactly once in the header table. The distinct gives this
        ' only when the header columns are the same on every view row of one order.
        dstContail.Relations.Add("Ref", dstContail.Tables(0).Columns("s_ID"), dstContail.Tables(1).Columns("s_ID"))
        Return dstContail
    End Function

    ''' <summary>
    ''' Copies state 2 or state 0 order lines into rptProductOrder, converting quantity and price
    ''' into a chosen unit. It then fills TotalImport with stock up to toDate and returns header and
    ''' line tables.
    ''' </summary>
    Public Function rptPurchaseOrder_Cancel123(ByVal CPUID As String, ByVal isCancel As Boolean, ByVal s_ObjectGroup_ID As String, ByVal s_Object_ID As String, ByVal s_ProductGroup_ID As String, ByVal s_Product_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String) As DataSet
        Dim _sql As String = ""
        ' The unit table name from getTableNameUnit is placed directly into both FROM clauses
        ' below.
        Dim tbUnit As String = getTableNameUnit(Unit)
        _sql = "Delete From rptProductOrder where ID=@ID" & vbCrLf
        _sql &= "Insert into rptProductOrder([ID],[s_ID],[s_Order_ID],[dt_OrderDate],[s_EmployeeID],[s_Store_ID],[Store_Name],[Object_ID],[s_ItemName],[Group_ID],[Store_Des],[Product_ID],[ProductKey],[Product_Name],[Unit],[Qty],[Price],[s_Note])" & vbCrLf
        ' Object-group columns go into the Store columns and the product-group name goes into
        ' Store_Des. The final queries read them back under those names.
        _sql &= " Select @ID,rpt.s_ID,rpt.s_Order_ID,rpt.dt_OrderDate,rpt.s_EmployeeID,rpt.s_ObjectGroup_ID,rpt.s_ObjectGroup_Name,rpt.s_Object_ID,rpt.ObjectName,rpt.s_ProductGroup_ID,rpt.s_ProductGroup_Name,rpt.s_Product_ID,rpt.ProKey,rpt.ProName,"
        ' Qty*f_Convert is the quantity in the base unit, divided by the target Exchange, and
        ' Price is scaled the other way so Qty*Price stays the same. With 2 units, f_Convert 12,
        ' Exchange 6 and price 120, the result is Qty 4 and Price 60, and the total stays 240.
        If isUnitDefault = True Then
            'Lay don vi mac dinh
            _sql &= "v.Unit, rpt.Qty * rpt.f_Convert/v.Exchange as Qty, v.Exchange*rpt.m_Price/rpt.f_Convert as Price"
        Else
            'Lay don vi chon
            _sql &= "@sUnit, rpt.Qty * rpt.f_Convert/@Exchange as Qty, @Exchange*rpt.m_Price/rpt.f_Convert as Price"
        End If
        _sql &= ",rpt.s_note"
        ' The comma join keeps only products that have a row in the unit table.
        _sql &= " From v_rptPurOrder rpt," & tbUnit & " v"
        _sql &= " Where v.Product_key=rpt.ProKey "
        If IsObjSelectOption = False Then
            If s_Object_ID <> "" Then
                _sql &= " and rpt.s_Object_ID=@s_Object_ID"
            ElseIf s_ObjectGroup_ID <> "" Then
                _sql &= " and rpt.s_ObjectGroup_ID=@s_ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                _sql &= " and rpt.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            _sql &= " AND rpt.s_Object_ID in (Select Object_ID from tmpObjSelected where [ID]=@ID)"
        End If
        ' Product filters have no permission step, unlike object filters.
        If IsProSelectOption = False Then
            If s_Product_ID <> "" Then
                _sql &= " and rpt.ProKey=@s_Product_ID"
            ElseIf s_ProductGroup_ID <> "" Then
                _sql &= " and rpt.s_ProductGroup_ID=@s_ProductGroup_ID"
            End If
        Else
            _sql &= " AND rpt.ProKey in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        _sql &= " and Datediff(day,rpt.dt_OrderDate,@fromDate)<=0 and Datediff(day,rpt.dt_OrderDate,@toDate)>=0 "
        If isCancel Then
            _sql &= " and rpt.s_StateID=2"
        Else
            _sql &= " and rpt.s_StateID=0"
        End If
        ' The same array is reused for the stock update below.
        Dim objParam(9) As SqlParameter
        objParam(0) = New SqlParameter("@s_ObjectGroup_ID", s_ObjectGroup_ID)
        objParam(1) = New SqlParameter("@s_Object_ID", s_Object_ID)
        objParam(2) = New SqlParameter("@s_ProductGroup_ID", s_ProductGroup_ID)
        objParam(3) = New SqlParameter("@s_Product_ID", s_Product_ID)
        objParam(4) = New SqlParameter("@fromDate", fromDate)
        objParam(5) = New SqlParameter("@toDate", toDate)
        objParam(6) = New SqlParameter("@ID", CPUID)
        objParam(7) = New SqlParameter("@sUnit", sUnit)
        objParam(8) = New SqlParameter("@Exchange", Exchange)
        objParam(9) = New SqlParameter("@uid", uid)

        If execSQL(_sql, objParam) Then
            '----------------------------------- Tinh Ton Kho -----------------------------------
            _sql = "Update rptProductOrder Set TotalImport=temp.Q"
            _sql &= " From ("
            _sql &= "Select v.Product_ID, "
            If isUnitDefault Then
                ' u.Exchange sits outside the aggregate, so it is also in the Group by.
                _sql &= "isnull(sum((v.QImport-v.QOrder)*v.Exchange),0)/u.Exchange as Q"
            Else
                _sql &= "isnull(sum((v.QImport-v.QOrder)*v.Exchange),0)/@Exchange as Q"
            End If
            _sql &= " From V_Thekho v, Ls_Products hh," & tbUnit & " u"
            _sql &= " Where v.Product_ID=hh.s_ID and v.Product_ID=u.Product_key and datediff(day,v.DayMonth,@toDate)>=0"
            If IsProSelectOption = False Then
                If s_Product_ID <> "" Then
                    _sql &= " and hh.s_ID=@s_Product_ID"
                ElseIf s_ProductGroup_ID <> "" Then
                    _sql &= " and hh.s_ProductGroupID=@s_ProductGroup_ID"
                End If
            Else
                _sql &= " AND hh.s_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
            End If
            _sql &= " Group by v.Product_ID,u.Exchange"
            _sql &= ") as temp"
            _sql &= " Where rptProductOrder.ID=@ID"
            _sql &= " and rptProductOrder.ProductKey=temp.Product_ID"

            ' The stock query needs only these five parameters, so the remaining slots are
            ' cleared.
            objParam(0) = New SqlParameter("@s_ProductGroup_ID", s_ProductGroup_ID)
            objParam(1) = New SqlParameter("@s_Product_ID", s_Product_ID)
            objParam(2) = New SqlParameter("@toDate", toDate)
            objParam(3) = New SqlParameter("@ID", CPUID)
            objParam(4) = New SqlParameter("@Exchange", Exchange)

            objParam(5) = Nothing
            objParam(6) = Nothing
            objParam(7) = Nothing
            objParam(8) = Nothing
            objParam(9) = Nothing
            ' On failure, the rows inserted by the first step stay until the next run with the
            ' same CPUID deletes them.
            If execSQL(_sql, objParam) = False Then Return Nothing
        Else
            Return Nothing
        End If

        ' The first table has one row per order with its store fields. The second has that order's
        ' lines with Total and TotalImport.
        _sql = "SELECT distinct s_ID,s_Store_ID,Store_Name"
        _sql &= " From rptProductOrder"
        _sql &= " Where ID=@ID" & vbCrLf

        _sql &= "SELECT s_ID,Store_Des,s_ItemName,s_Order_ID,dt_OrderDate,Product_ID,Product_Name,Unit,Qty,Price,(Qty*Price)as Total,s_note,TotalImport"
        _sql &= " From rptProductOrder"
        _sql &= " Where ID=@ID" & vbCrLf
        Dim dstContail As DataSet = getDatasetSQL(_sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        If dstContail Is Nothing Then Return Nothing
        dstContail.Relations.Add("Ref", dstContail.Tables(0).Columns("s_ID"), dstContail.Tables(1).Columns("s_ID"))

        Return dstContail
    End Function

    ''' <summary>
    ''' Works out, per object, the opening balance and the period movements from V_Debt into
    ''' rptNumber. It drops all-zero rows and returns each object with its closing balance.
    ''' </summary>
    Public Function rptTotalIncomeOutcome(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim _sql As String = ""
        Dim objParam(4) As SqlParameter
        objParam(0) = New SqlParameter("@ID", CPUID)
        objParam(1) = New SqlParameter("@Object_ID", Object_ID)
        objParam(2) = New SqlParameter("@fromDate", fromDate)
        objParam(3) = New SqlParameter("@toDate", toDate)
        objParam(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)

        _sql = "Delete from rptNumber where [ID]=@ID" & vbCrLf
        _sql &= " Insert into rptNumber([ID],[Object_ID],[InstockBegin],[Debt],[Pay],[PayReturn],[PayCommission]) " & vbCrLf
        ' Column mapping: InstockBegin is the opening balance, Debt is the sum of [131], Pay is
        ' the sum of [331], PayReturn is the sum of Pay131 and PayCommission is the sum of Pay331.
        _sql &= " Select @ID,ls.s_ID,isnull(b.T,0) as dk,isnull(PSChi.T,0) as PSChi,isnull(PSThu.T,0) as PSThu,isnull(PSChi.T2,0) as TienChi,isnull(PSThu.T2,0) as TienThu"
        _sql &= " from ls_Objects ls " & vbCrLf
        _sql &= " left join" & vbCrLf
        ' The opening balance nets (331 minus pay331) against (131 minus pay131) over all earlier
        ' entries.
        _sql &= " (Select Object_ID, isnull(Sum(([331]-[pay331])-([131]-[pay131])),0) as T from V_Debt "
        ' The string comparison against the start date at midnight leaves entries on fromDate
        ' itself out of the opening balance.
        _sql &= "  where dayMonth<'" & Format(fromDate, "yyyy-MM-dd") & "' group by Object_ID) as b "
        _sql &= " On ls.s_ID=b.Object_ID" & vbCrLf
        _sql &= " left join" & vbCrLf
        _sql &= " (Select Object_ID, isnull(Sum([131]),0) as T, isnull(Sum([Pay131]),0) as T2 from V_Debt"
        ' Only entries with a nonzero [131] or Pay131 count toward the period sums.
        _sql &= " Where ([131]<>0 OR [Pay131]<>0) AND " & getQueryDate(fromDate, toDate, "dayMonth") & " group by Object_ID) as PSChi "
        _sql &= " On ls.s_ID=PSChi.Object_ID" & vbCrLf
        _sql &= " left join" & vbCrLf
        _sql &= " (Select Object_ID, isnull(Sum([331]),0) as T, isnull(Sum([Pay331]),0) as T2 from V_Debt"
        _sql &= " where ([331]<>0 OR [Pay331]<>0) AND " & getQueryDate(fromDate, toDate, "dayMonth") & " group by Object_ID) as PSThu "
        _sql &= " On ls.s_ID=PSThu.Object_ID"
        ' "1=1" lets every optional filter start with "and".
        _sql &= " where 1=1"
        If IsObjSelectOption = False Then
            ' Both "" and "-1" mean no filter on that level.
            If Not (Object_ID = "" OrElse Object_ID = "-1") Then
                _sql &= " and ls.s_ID=@Object_ID"
            ElseIf Not (ObjectGroup_ID = "" OrElse ObjectGroup_ID = "-1") Then
                _sql &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            End If
        Else
            _sql &= " AND ls.s_ID in " & Me.DanhSachChonKhachHang(CPUID)
        End If

        If execSQL(_sql, objParam) = False Then Return Nothing

        ' The closing balance uses the same netting as the opening balance. With opening 100, Pay
        ' 50, PayCommission 20, Debt 30 and PayReturn 10, it gives 100+30-20=110.
        _sql = "Delete from rptNumber where [InstockBegin]=0 and [Debt]=0 and [Pay]=0 and [PayReturn]=0 AND PayCommission=0 and [ID]=@ID" & vbCrLf
        _sql &= " Select ls.s_Object_ID,ls.s_Name, r.InstockBegin,r.Debt,r.Pay,r.PayReturn,r.PayCommission ,"
        _sql &= " isnull(r.InstockBegin,0)+ (isnull(r.Pay,0)-isnull(r.PayCommission,0))-(isnull(r.Debt,0)-isnull(r.PayReturn,0)) as Instock " & vbCrLf
        ' The inner join drops rptNumber rows whose object is no longer in ls_Objects.
        _sql &= " from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Return getTableSQL(_sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})

    End Function

    ''' <summary>
    ''' Returns the opening sum of [331]-[pay331] before dayMonth, read from V_DebtSale, or
    ''' V_DebtSale2 when iType is 1.
    ''' </summary>
    Private Function getBeginInstockIncome(ByVal Object_ID As String, ByVal dayMonth As Date, ByVal iType As Integer) As Double
        ' Turning the date into text and back drops the time of day, so the "<" comparison leaves
        ' out every entry on the start day.
        dayMonth = Format(dayMonth, "yyyy-MM-dd")
        Dim objParam() As SqlParameter
        Dim _sql As String

        Dim table As String = "V_DebtSale"
        If iType = 1 Then
            table = "V_DebtSale2"
        End If
        _sql = "Select isnull(sum([331]-[pay331]),0) as Q from " & table
        _sql &= " WHERE [Object_ID]=@Object_ID and dayMonth<@dayMonth"
        ReDim objParam(2)
        objParam(0) = New SqlParameter("@dayMonth", dayMonth)
        objParam(1) = New SqlParameter("@Object_ID", Object_ID)
        Dim tbl As DataTable = getTableSQL(_sql, objParam)
        If tbl Is Nothing Then Return 0
        ' An aggregate with no GROUP BY always returns one row, and isnull keeps Q from being
        ' NULL.
        Return CDbl(tbl.Rows(0)("Q"))
    End Function
    ''' <summary>
    ''' Works out the same opening netting as rptTotalIncomeOutcome for one object, counting only
    ''' entries on days strictly before dayMonth.
    ''' </summary>
    Private Function getBeginInstockIncomeOutcome(ByVal Object_ID As String, ByVal dayMonth As Date) As Double
        Dim _sql As String
        _sql = " Select isnull(sum(([331]-[pay331])-([131]-[Pay131])),0) as Q "
        _sql &= " from V_Debt where [Object_ID]=@Object_ID and Datediff(day,dayMonth,@dayMonth)>0"
        Dim objParam(1) As SqlParameter
        objParam(0) = New SqlParameter("@dayMonth", dayMonth)
        objParam(1) = New SqlParameter("@Object_ID", Object_ID)
        Dim tbl As DataTable = getTableSQL(_sql, objParam)
        If tbl Is Nothing Then Return 0
        Return CDbl(tbl.Rows(0)("Q"))
    End Function


    ''' <summary>
    ''' Builds a running ledger for one object: an opening row with IDSort 1, then one row per entry
    ''' with its running balance, read back in IDSort order.
    ''' </summary>
    Public Function rptDetailIncome(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal iType As Integer) As DataTable
        Dim _sql As String = ""
        Dim table As String = "V_DebtSale"
        If iType = 1 Then
            table = "V_DebtSale2"
        End If

        'Tinh no dau ky
        Dim InstockBegin As Double = getBeginInstockIncome(Object_ID, fromDate, iType)
        Dim objParam() As SqlParameter

        ' One batch clears the rows, inserts the opening row and selects the period entries. The
        ' returned table is the result of that SELECT.
        _sql = "Delete from rptNumber where [ID]=@ID" & vbCrLf
        ' Single quotes in the message are doubled so the message fits inside the N'' literal.
        _sql &= " Insert into rptNumber([Object_ID],[ID],[Instock],[IDSort],Note,PayReturn) values(@Object_ID,@ID,@Instock,1,N'" & ModLang.getMsgRpt("Đầu kỳ").Replace("'", "''") & "',0)" & vbCrLf
        _sql &= " Select v.*,cast(convert(varchar,v.DayMonth,111)as smalldatetime) as Ngay"
        ' The range covers whole days from fromDate through toDate. A toDate on the 31st keeps
        ' entries before midnight on the 1st of the next month.
        _sql &= " from " & table & " v WHERE v.Object_ID=@Object_ID " & _
               " and v.DayMonth>='" & Format(fromDate, "yyyy-MM-dd") & "' and v.DayMonth<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"
        _sql &= " Order by v.DayMonth, v.Ordinal asc,v.Number_ID asc"
        ' The fragment from GetSophieu is added as the last sort key.
        _sql &= " , " & GetSophieu("Number_ID")
        ReDim objParam(4)
        objParam(0) = New SqlParameter("@ID", CPUID)
        objParam(1) = New SqlParameter("@Object_ID", Object_ID)
        objParam(2) = New SqlParameter("@fromDate", fromDate)
        objParam(3) = New SqlParameter("@toDate", toDate)
        objParam(4) = New SqlParameter("@Instock", InstockBegin)
        Dim tbl As DataTable = getTableSQL(_sql, objParam)
        If tbl Is Nothing Then Return Nothing
        ' Numbering starts at 2 because the opening row uses 1, so the read-back order follows
        ' this loop.
        Dim IDSort As Integer = 2
        _sql = "Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[Note],[Debt],[Pay],[Instock],[KeyNumber],[IDSort],PayReturn)"
        _sql &= " values(@ID,@Object_ID,@DayMonth,@NumberID,@Note,@Debt,@Pay,@Instock,@KeyNumber,@IDSort,@m_Per)"
        Dim _m_per As Double
        For Each r As DataRow In tbl.Rows
            _m_per = 0
            ' For TypeDebt 2, m_Discount is looked up in Ls_Income and stored in PayReturn. It
            ' stays 0 when no row is found.
            If r("TypeDebt") = 2 Then
                Dim tblDiscount As DataTable = getTableSQL("Select m_Discount from Ls_Income where s_ID=@s_ID", New SqlParameter() {New SqlParameter("@s_ID", r("ID").ToString)})
                If tblDiscount IsNot Nothing AndAlso tblDiscount.Rows.Count > 0 Then
                    _m_per = IsNull(tblDiscount.Rows(0)("m_Discount"), 0)
                End If
            End If
            ' The balance builds up in the query's sort order. Opening 100, then 331=50 gives 150,
            ' then Pay331=30 gives 120.
            InstockBegin += r("331") - r("Pay331")
            Dim _Note As String = ModLang.getMsgRpt(r("Description"))
            ' Ghichu, when not empty, is added after the translated description with a "-".
            If r("Ghichu") <> "" Then
                _Note += "-" & r("Ghichu")
            End If
            ReDim objParam(10)
            objParam(0) = New SqlParameter("@ID", CPUID)
            objParam(1) = New SqlParameter("@Object_ID", r("Object_ID"))
            objParam(2) = New SqlParameter("@DayMonth", r("DayMonth"))
            objParam(3) = New SqlParameter("@NumberID", r("Number_ID"))
            objParam(4) = New SqlParameter("@Debt", r("331"))
            objParam(5) = New SqlParameter("@Pay", r("Pay331"))
            objParam(6) = New SqlParameter("@Instock", InstockBegin)
            objParam(7) = New SqlParameter("@KeyNumber", r("ID"))
            objParam(8) = New SqlParameter("@IDSort", IDSort)
            objParam(9) = New SqlParameter("@Note", _Note)
            objParam(10) = New SqlParameter("@m_Per", _m_per)
            ' Rows are inserted one at a time, so a failure part way leaves the earlier rows in
            ' place.
            If execSQL(_sql, objParam) = False Then Return Nothing
            IDSort += 1
        Next

        ' The left join keeps ledger rows, including the opening row, even when no ls_Objects row
        ' matches.
        _sql = "Select [IDSort],ls.s_Object_ID,ls.s_Name,r.[DayMonth],r.[NumberID]"
        _sql &= " ,cast(r.[Debt] as float)as [Debt],cast(r.[Pay]  as float)as [Pay],cast(r.[Instock]  as float )as [Instock]"
        _sql &= " ,r.[Note] from rptNumber r"
        _sql &= " Left JOIN ls_Objects ls ON r.[Object_ID]=ls.s_ID"
        _sql &= " where r.[ID]=@ID"
        _sql &= " Order by r.IDSort asc"
        Return getTableSQL(_sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function

End Class
