Imports System.Data.SqlClient
Imports TorbeVia.DAL

''' <summary>
''' Store (warehouse) reports: the report list, stock card, stock on hand, import/issue/stock
''' (NXT) and the detail/total lists of each kind of stock movement. Movements are read from the
''' stock-card view V_Thekho (MaNghiepVu tells the kind: NH purchase receipt, NK other receipt,
''' NHT goods returned by customers, NHCK transfer in, XH sale issue, XK other issue, XHT goods
''' returned to suppliers, XHCK transfer out). Work rows go to rptInstock keyed by CPUID.
''' </summary>
Public Class DAL_ReportOfStore
    Inherits DALSQL

    ''' <summary>With it set, the groups picked in tmpProductGroupSelected replace Group_ID.</summary>
    Public Property IsGroupOption As Boolean = False
    ''' <summary>With it set, the stores picked in tmpStoreSelected replace Store_ID.</summary>
    Public Property IsStoreSelectOption As Boolean = False
    ''' <summary>User whose store rights limit the reports when no store is chosen.</summary>
    Public Property UID As String = ""

    Public Function getListReport() As DataTable
        Return getTableSQL("Select * from LS_Report Order by Ordinal,ID")
    End Function

    ''' <summary>
    ''' Returns the stored picture of one LS_Report row, or Nothing when no row has that ID or the
    ''' Image column is NULL.
    ''' </summary>
    Public Function LoadImageReport(ByVal ID As String) As Byte()
        Dim tb As DataTable = getTableSQL("Select [Image] from LS_Report where ID=@ID", New SqlParameter("@ID", ID))
        ' Checks for a failed query, a missing row and a DBNull cell before the cast, so the cast
        ' to Byte() only runs on real binary data.
        If tb Is Nothing OrElse tb.Rows.Count = 0 OrElse IsDBNull(tb.Rows(0)(0)) Then Return Nothing
        Return CType(tb.Rows(0)(0), Byte())
    End Function

    ''' <summary>
    ''' Passing Nothing clears the picture; any array, even an empty one, is written as given.
    ''' </summary>
    Public Function UpdateImageReport(ByVal ID As String, ByVal arrImage As Byte()) As Boolean
        If arrImage Is Nothing Then Return execSQL("Update LS_Report set [Image]=NULL where ID=@ID", New SqlParameter("@ID", ID))
        ' The parameter type is set to VarBinary explicitly, so the byte array is sent as binary
        ' data whatever its length.
        Return execSQL("Update LS_Report set [Image]=@Image where ID=@ID", New SqlParameter("@ID", ID), New SqlParameter("@Image", SqlDbType.VarBinary) With {.Value = arrImage})
    End Function

#Region "Filters"
    ''' <summary>
    ''' Picks the unit view whose Exchange converts base-unit quantities into the reporting unit; 0
    ''' and any value outside 1..3 fall through to V_DefaultUnitOrder.
    ''' </summary>
    Private Function getTableNameUnit(ByVal Unit As Integer) As String
        'Unit::: 0-Valuation of order; 1-Valuation of import; 2-Valuation of remain; 3-Transfer balance
        Select Case Unit
            Case 1 : Return "V_DefaultUnitImport"
            Case 2 : Return "V_DefaultUnitInstock"
            Case 3 : Return "V_UnitMain"
        End Select
        Return "V_DefaultUnitOrder"
    End Function

    ''' <summary>
    ''' One test for "no filter" used by every filter builder: Nothing, an empty string, "0" and
    ''' "-1" all mean the caller did not narrow by this value.
    ''' </summary>
    Private Shared Function IsAll(ByVal s As String) As Boolean
        Return s Is Nothing OrElse s = "" OrElse s = "0" OrElse s = "-1"
    End Function

    ''' <summary>
    ''' The WHERE conditions shared by the store reports, for V_Thekho alias v and ls_Products
    ''' alias ls. Values go in as parameters @Store_ID, @Group_ID, @Product_ID, @Partner, @ID.
    ''' </summary>
    Private Function StoreFilter(ByVal Store_ID As String, ByVal Group_ID As String, ByVal Branch_ID As String,
                                 ByVal Product_ID As String, ByVal Partner As String) As String
        ' Store conditions are tried in order of priority: the picked-store list, then one store,
        ' then the user's store rights; only the first that applies is added.
        Dim s As String = ""
        If IsStoreSelectOption Then
            s &= " AND v.Store_ID in (Select Store_ID from tmpStoreSelected where [ID]=@ID)"
        ElseIf Not IsAll(Store_ID) Then
            s &= " AND v.Store_ID=@Store_ID"
        ElseIf UID <> "" AndAlso Not PhanquyenFullKho(UID) Then
            s &= " AND v.Store_ID in " & DanhSachKhoPhanQuyen(UID)
        End If
        ' Product conditions are added after the store condition and are ANDed with it, so a
        ' caller only appends the returned text to a WHERE clause it has already opened.
        Return s & ProductFilter(Group_ID, Branch_ID, Product_ID, Partner)
    End Function

    ''' <summary>The product part of StoreFilter, for ls_Products alias ls.</summary>
    Private Function ProductFilter(ByVal Group_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String, ByVal Partner As String) As String
        ' Needs ls_Products under alias ls, but not V_Thekho, so KyGui can use it on its own union
        ' source.
        Dim s As String = ""
        ' The group list in tmpProductGroupSelected is read for the current CPUID through @ID, so
        ' Params must always supply @ID even when no store list is used.
        If IsGroupOption Then
            s &= " AND ls.s_ProductGroupID in (Select ProductGroup_ID from tmpProductGroupSelected where [ID]=@ID)"
        ElseIf Not IsAll(Group_ID) Then
            s &= " AND ls.s_ProductGroupID=@Group_ID"
        End If
        ' Branch_ID is not a parameter; it narrows the group to the list text built by
        ' DanhsachNhomhang, and it stacks with any group condition above.
        If Not IsAll(Branch_ID) Then s &= " AND ls.s_ProductGroupID in " & DanhsachNhomhang(Branch_ID)
        If Not IsAll(Product_ID) Then s &= " AND ls.s_ID=@Product_ID"
        ' Partner is matched to the product's s_Object_ID, not to the document's partner, so it
        ' narrows to products of that object.
        If Not IsAll(Partner) Then s &= " AND ls.s_Object_ID=@Partner"
        Return s
    End Function

    ''' <summary>
    ''' Builds every parameter the filters can name, whether or not the text uses it, so any filter
    ''' combination finds its values; a Nothing string is sent as "".
    ''' </summary>
    Private Shared Function Params(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal Product_ID As String,
                                   ByVal Partner As String, ByVal fromDate As Date, ByVal toDate As Date) As SqlParameter()
        ' @toDate is the midnight after toDate, and every query compares with "<@toDate", so the
        ' whole of toDate is included whatever its time of day and the next day is not.
        Return New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Store_ID", If(Store_ID, "")),
            New SqlParameter("@Group_ID", If(Group_ID, "")), New SqlParameter("@Product_ID", If(Product_ID, "")),
            New SqlParameter("@Partner", If(Partner, "")), New SqlParameter("@fromDate", fromDate.Date),
            New SqlParameter("@toDate", toDate.Date.AddDays(1))}
    End Function
#End Region

#Region "Nhap xuat ton"
    ''' <summary>
    ''' Fills rptInstock for CPUID with one row per product: opening stock before fromDate
    ''' (QBegin/CBegin, valued at the average import price before fromDate), imports and issues
    ''' in fromDate..toDate (QImport/CImport, QOrder/COrder) in base units. Issues are valued at
    ''' the period's moving average (CBegin+CImport)/(QBegin+QImport); CInstock is what is left.
    ''' CMainImport is the closing stock valued first-in-first-out when IsFifo is set (the newest
    ''' receipts make up what is left), else the same as CInstock.
    ''' </summary>
    Public Sub TinhNXT(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date,
                       ByVal toDate As Date, ByVal IsFifo As Boolean, ByVal maChiNhanh As Integer)
        TinhNXT(CPUID, Store_ID, Group_ID, fromDate, toDate, IsFifo, maChiNhanh, "", "", "")
    End Sub

    ''' <summary>
    ''' All NXT figures are kept in base units (Exchange times line quantity), so NXTTable and
    ''' rptInstock_NEW can convert to any reporting unit later.
    ''' </summary>
    Private Function TinhNXT(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date,
                       ByVal toDate As Date, ByVal IsFifo As Boolean, ByVal maChiNhanh As Integer,
                       ByVal Branch_ID As String, ByVal Product_ID As String, ByVal Partner As String) As Boolean
        ' The same parameter array serves the whole batch, including the delete and the two
        ' updates that only use @ID.
        Dim p() As SqlParameter = Params(CPUID, Store_ID, Group_ID, Product_ID, Partner, fromDate, toDate)
        ' Undated rows count as opening stock, so they add to QBegin in every period and never to
        ' the period columns.
        Dim sBefore As String = "(v.DayMonth is null or v.DayMonth<@fromDate)"
        ' This is a half-open range from the start of fromDate to the midnight after toDate,
        ' matching Params.
        Dim sIn As String = "(v.DayMonth>=@fromDate and v.DayMonth<@toDate)"
        ' Earlier rows of this CPUID are removed first, so running the report again replaces the
        ' figures instead of adding a second set.
        Dim sql As String = "Delete from rptInstock where [ID]=@ID" & vbCrLf
        sql &= " Insert into rptInstock([ID],Product_ID,QBegin,CBegin,QImport,CImport,QOrder,COrder,CInstock,CMainImport)"
        sql &= " Select @ID,v.Product_ID"
        ' QBegin: base-unit receipts minus base-unit issues before fromDate, e.g. 100 received and
        ' 40 issued give 60.
        sql &= " ,sum(case when " & sBefore & " then v.Exchange*(v.QImport-v.QOrder) else 0 end)"
        ' CBegin: the opening quantity valued at the average price of everything received before
        ' fromDate; with no receipts before fromDate it is 0, which also avoids a division by
        ' zero.
        sql &= " ,case when sum(case when " & sBefore & " then v.Exchange*v.QImport else 0 end)=0 then 0"
        sql &= "   else sum(case when " & sBefore & " then v.Exchange*(v.QImport-v.QOrder) else 0 end)"
        ' Example: 100 received before for 500 and 60 left gives CBegin = 60*500/100 = 300. Line
        ' values use QImport*OriPrice without Exchange, so OriPrice is the price of the line's own
        ' unit.
        sql &= "   *sum(case when " & sBefore & " then v.QImport*v.OriPrice else 0 end)/sum(case when " & sBefore & " then v.Exchange*v.QImport else 0 end) end"
        sql &= " ,sum(case when " & sIn & " then v.Exchange*v.QImport else 0 end)"
        sql &= " ,sum(case when " & sIn & " then v.QImport*v.OriPrice else 0 end)"
        ' COrder, CInstock and CMainImport start at 0 here and are filled by the updates that
        ' follow in the same batch.
        sql &= " ,sum(case when " & sIn & " then v.Exchange*v.QOrder else 0 end),0,0,0"
        sql &= " from V_Thekho v JOIN ls_Products ls ON ls.s_ID=v.Product_ID"
        ' Rows dated on or after @toDate are excluded, so later movements never reach any of the
        ' sums.
        sql &= " where (v.DayMonth is null or v.DayMonth<@toDate)" & StoreFilter(Store_ID, Group_ID, Branch_ID, Product_ID, Partner)
        ' maChiNhanh is an Integer, so it is added as digits; 0 or less means no branch condition.
        If maChiNhanh > 0 Then sql &= " AND v.Store_ID in (Select s_ID from ls_Stores where Machinhanh=" & maChiNhanh.ToString & ")"
        sql &= " Group by v.Product_ID" & vbCrLf
        ' Issues are valued at the moving average of opening plus period receipts. Continuing the
        ' example, 50 received for 350 and 30 issued give COrder = 30*(300+350)/(60+50) ≈ 177.27;
        ' with no stock at all the row keeps COrder 0.
        sql &= " Update rptInstock set COrder=QOrder*(CBegin+CImport)/(QBegin+QImport) where [ID]=@ID AND (QBegin+QImport)<>0" & vbCrLf
        ' CInstock is opening value plus receipts minus issues, e.g. 300+350-177.27 = 472.73;
        ' CMainImport gets the same figure so it is correct when FIFO is off.
        sql &= " Update rptInstock set CInstock=CBegin+CImport-COrder,CMainImport=CBegin+CImport-COrder where [ID]=@ID"
        If Not execSQL(sql, p) Then Return False
        ' FIFO runs only after the batch has filled QBegin, QImport and QOrder, because it reads
        ' the closing quantity from rptInstock.
        If IsFifo Then Return TinhFifo(CPUID, Store_ID, Group_ID, Branch_ID, Product_ID, Partner, toDate)
        Return True
    End Function

    ''' <summary>
    ''' Closing stock valued first-in-first-out: the quantity left is taken from the newest
    ''' receipts backwards, each at its own price. Example: 15 left, last receipts 10 at 7 and
    ''' 20 at 6 give 10*7 + 5*6 = 100.
    ''' </summary>
    Private Function TinhFifo(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal Branch_ID As String,
                              ByVal Product_ID As String, ByVal Partner As String, ByVal toDate As Date) As Boolean
        ' Passing toDate as both dates makes @toDate the midnight after toDate; the from date is
        ' not used by this query.
        Dim p() As SqlParameter = Params(CPUID, Store_ID, Group_ID, Product_ID, Partner, toDate, toDate)
        ' Qty is the receipt in base units and Price the price per base unit, so Qty*Price equals
        ' the line value used in TinhNXT.
        Dim sql As String = "Select v.Product_ID,Qty=v.Exchange*v.QImport,Price=v.OriPrice/v.Exchange,r.QBegin+r.QImport-r.QOrder as QLeft"
        sql &= " from V_Thekho v JOIN ls_Products ls ON ls.s_ID=v.Product_ID JOIN rptInstock r ON r.Product_ID=v.Product_ID AND r.[ID]=@ID"
        sql &= " where v.QImport>0 AND v.Exchange<>0 AND (v.DayMonth is null or v.DayMonth<@toDate)" & StoreFilter(Store_ID, Group_ID, Branch_ID, Product_ID, Partner)
        ' Newest receipts come first within each product, so the loop below uses up the closing
        ' quantity from the latest receipts backwards.
        sql &= " Order by v.Product_ID,v.DayMonth desc"
        Dim tb As DataTable = getTableSQL(sql, p)
        If tb Is Nothing Then Return False
        ' left holds the quantity still to be valued per product and values the FIFO value built
        ' so far.
        Dim values As New Dictionary(Of String, Double), left As New Dictionary(Of String, Double)
        For Each r As DataRow In tb.Rows
            Dim id As String = r("Product_ID").ToString
            ' The first row of a product seeds the quantity to value from QLeft, the closing
            ' quantity computed by TinhNXT.
            If Not left.ContainsKey(id) Then left(id) = IsNull(r("QLeft"), 0) : values(id) = 0
            ' Each receipt covers at most what is still unvalued; in the summary example the
            ' receipt of 20 only covers the remaining 5.
            Dim q As Double = Math.Min(left(id), CDbl(IsNull(r("Qty"), 0)))
            ' Once the closing quantity is used up, or when it was zero or negative, older
            ' receipts add nothing.
            If q <= 0 Then Continue For
            values(id) += q * CDbl(IsNull(r("Price"), 0))
            left(id) -= q
        Next
        ' Only products that had a receipt row get an update; others keep CMainImport equal to
        ' CInstock. A product with no stock left gets 0.
        For Each id As String In values.Keys
            If Not execSQL("Update rptInstock set CMainImport=@C where [ID]=@ID AND Product_ID=@P",
                           New SqlParameter("@C", values(id)), New SqlParameter("@ID", CPUID), New SqlParameter("@P", id)) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Fills rptInstock like TinhNXT for the chosen store, group, product, supplier and branch.
    ''' isAll keeps products without movement in the period; isValue False leaves the values at 0;
    ''' isShowZero also keeps products whose stock and movements are all zero.
    ''' </summary>
    Public Sub rptOfNXT(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date,
                        ByVal Unit As Integer, ByVal isAll As Boolean, ByVal IsFifo As Boolean, ByVal isValue As Boolean, ByVal isShowZero As Boolean,
                        ByVal Partner As String, ByVal Product_ID As String, ByVal Branch_ID As String)
        ' Unit is not used here; conversion to a unit happens when the table is read by NXTTable.
        If Not TinhNXT(CPUID, Store_ID, Group_ID, fromDate, toDate, IsFifo, 0, Branch_ID, Product_ID, Partner) Then Exit Sub
        Dim sql As String = ""
        ' Zeroing the values runs before the deletes; the deletes test only quantities, so the
        ' order does not change which rows stay.
        If Not isValue Then sql &= " Update rptInstock set CBegin=0,CImport=0,COrder=0,CInstock=0,CMainImport=0 where [ID]=@ID"
        ' Removes products with no receipt and no issue in the period, even when they hold opening
        ' stock.
        If Not isAll Then sql &= " Delete from rptInstock where [ID]=@ID AND QImport=0 AND QOrder=0"
        ' Removes only products with no opening stock and no movement; when isAll is False these
        ' rows are already gone.
        If Not isShowZero Then sql &= " Delete from rptInstock where [ID]=@ID AND QBegin=0 AND QImport=0 AND QOrder=0"
        ' All chosen steps run as one batch; when no option asks for a change, no call is made.
        If sql <> "" Then execSQL(sql, New SqlParameter("@ID", CPUID))
    End Sub

    ''' <summary>
    ''' Reads the rows of one CPUID, converts base-unit quantities into the chosen unit and adds the
    ''' group name.
    ''' </summary>
    Private Function NXTTable(ByVal CPUID As String, ByVal Unit As Integer, ByVal IsFifo As Boolean) As DataTable
        Dim sql As String = "Select u.Group_ID,g.s_Name as Group_Name,u.Product_ID,u.Product_Name,u.Unit"
        ' Quantities are divided by the unit view's Exchange, e.g. 24 base units with Exchange 12
        ' give 2; values are not converted.
        sql &= " ,r.QBegin/u.Exchange as QBegin,r.CBegin,r.QImport/u.Exchange as QImport,r.CImport"
        sql &= " ,r.QOrder/u.Exchange as QOrder,r.COrder,(r.QBegin+r.QImport-r.QOrder)/u.Exchange as QInstock"
        ' With FIFO the closing value column comes from CMainImport under the name CInstock, so
        ' callers see the same column either way.
        sql &= If(IsFifo, ",r.CMainImport as CInstock", ",r.CInstock")
        ' The inner join drops products missing from the unit view, and the Exchange<>0 test below
        ' drops those that cannot be converted.
        sql &= " from rptInstock r JOIN [" & getTableNameUnit(Unit) & "] u ON u.Product_key=r.Product_ID"
        sql &= " LEFT JOIN ls_ProductGroups g ON g.s_ID=u.Group_ID"
        ' Sorting by group name first lets rptNXT2 start a new subtotal whenever the group
        ' changes.
        sql &= " where r.[ID]=@ID AND u.Exchange<>0 Order by g.s_Name,u.Product_Name"
        Return getTableSQL(sql, New SqlParameter("@ID", CPUID))
    End Function

    Public Function rptOfNXT_New(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date,
                                 ByVal Unit As Integer, ByVal isAll As Boolean, ByVal IsFifo As Boolean, ByVal isValue As Boolean,
                                 ByVal Partner As String, ByVal Product_ID As String, ByVal Branch_ID As String) As DataTable
        ' Calls rptOfNXT with isShowZero False, so products with no stock and no movement are
        ' never listed.
        rptOfNXT(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, isAll, IsFifo, isValue, False, Partner, Product_ID, Branch_ID)
        Return NXTTable(CPUID, Unit, IsFifo)
    End Function

    ''' <summary>
    ''' Import/issue/stock in base units with a subtotal row per product group (xType G) and a
    ''' grand total (xType T) after the product rows (xType P). cusNew also lists products with
    ''' nothing in stock and no movement.
    ''' </summary>
    Public Function rptNXT2(ByVal Store_ID As String, ByVal Branch_ID As String, ByVal Group_ID As String, ByVal Product_ID As String,
                            ByVal fromDate As Date, ByVal toDate As Date, ByVal cusNew As Boolean) As DataTable
        ' A fresh GUID keeps these rows apart from any other report run using rptInstock.
        Dim CPUID As String = Guid.NewGuid.ToString
        ' Uses the main unit (3), keeps products without movement, values on, average cost, and
        ' lets cusNew decide whether products with nothing at all stay.
        rptOfNXT(CPUID, Store_ID, Group_ID, fromDate, toDate, 3, True, False, True, cusNew, "", Product_ID, Branch_ID)
        Dim tb As DataTable = NXTTable(CPUID, 3, False)
        ' The work rows are deleted as soon as they have been read, so this report leaves nothing
        ' in rptInstock.
        execSQL("Delete from rptInstock where [ID]=@ID", New SqlParameter("@ID", CPUID))
        If tb Is Nothing Then Return Nothing
        ' Clone copies the columns but no rows; xType is added to mark product, group and total
        ' rows.
        Dim res As DataTable = tb.Clone
        res.Columns.Add("xType", GetType(String))
        Dim cols() As String = {"QBegin", "CBegin", "QImport", "CImport", "QOrder", "COrder", "QInstock", "CInstock"}
        ' The total row is added only after the loop, so it comes last; sub_ is the current group
        ' row.
        Dim total As DataRow = res.NewRow, sub_ As DataRow = Nothing
        total("xType") = "T" : total("Product_Name") = "Tổng cộng"
        For Each r As DataRow In tb.Rows
            ' A group row is inserted before the first product of each new Group_ID; this relies
            ' on NXTTable's order keeping a group's products together.
            If sub_ Is Nothing OrElse Not Equals(sub_("Group_ID").ToString, r("Group_ID").ToString) Then
                sub_ = res.NewRow : sub_("xType") = "G" : sub_("Group_ID") = r("Group_ID") : sub_("Product_Name") = r("Group_Name")
                res.Rows.Add(sub_)
            End If
            ' ImportRow copies the row into res, so the new last row is the copy that gets xType
            ' P.
            res.ImportRow(r)
            res.Rows(res.Rows.Count - 1)("xType") = "P"
            For Each c As String In cols
                ' The group row is already in res and is updated in place as its products are
                ' added; empty cells count as 0 through IsNull.
                sub_(c) = IsNull(sub_(c), 0) + IsNull(r(c), 0)
                total(c) = IsNull(total(c), 0) + IsNull(r(c), 0)
            Next
        Next
        ' With no products the result holds only the total row, with its sums left empty.
        res.Rows.Add(total)
        Return res
    End Function

    ''' <summary>
    ''' Stock on hand at the end of toDate in the chosen unit, valued at the average cost. With
    ''' isGroup the stores are added together, else there is one row per store and product.
    ''' </summary>
    Public Function rptInstock_NEW(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal toDate As Date, ByVal Unit As Integer,
                                   ByVal isGroup As Boolean, ByVal isShowZero As Boolean, ByVal Partner As String, ByVal Branch_ID As String,
                                   ByVal Product_ID As String) As DataTable
        ' Passing toDate+1 as the start date puts every movement up to the end of toDate into
        ' QBegin/CBegin and leaves the period columns empty, so CBegin/QBegin is the average cost
        ' at that moment.
        If Not TinhNXT(CPUID, Store_ID, Group_ID, toDate.AddDays(1), toDate, False, 0, Branch_ID, Product_ID, Partner) Then Return Nothing
        ' Both dates are toDate, so @toDate is the midnight after it, the same cut-off TinhNXT
        ' used.
        Dim p() As SqlParameter = Params(CPUID, Store_ID, Group_ID, Product_ID, Partner, toDate, toDate)
        Dim sql As String = "Select " & If(isGroup, "", "st.s_Name as Store_Name,") & "u.Group_ID,u.Product_ID,u.Product_Name,u.Unit"
        sql &= " ,sum(v.Exchange*(v.QImport-v.QOrder))/u.Exchange as Qty"
        ' max() only lifts the one rptInstock value per product through the grouping; a product
        ' with no opening quantity is valued at 0.
        sql &= " ,sum(v.Exchange*(v.QImport-v.QOrder))*max(case when r.QBegin=0 then 0 else r.CBegin/r.QBegin end) as Total"
        sql &= " from V_Thekho v JOIN ls_Products ls ON ls.s_ID=v.Product_ID JOIN [" & getTableNameUnit(Unit) & "] u ON u.Product_key=v.Product_ID"
        ' The LEFT JOIN keeps stock rows even when rptInstock has no row for the product; their
        ' Total is then NULL.
        sql &= " JOIN ls_Stores st ON st.s_ID=v.Store_ID LEFT JOIN rptInstock r ON r.Product_ID=v.Product_ID AND r.[ID]=@ID"
        ' The average cost comes from all filtered stores together, so each store's row is valued
        ' at the same product-wide average.
        sql &= " where u.Exchange<>0 AND (v.DayMonth is null or v.DayMonth<@toDate)" & StoreFilter(Store_ID, Group_ID, Branch_ID, Product_ID, Partner)
        sql &= " Group by " & If(isGroup, "", "st.s_Name,") & "u.Group_ID,u.Product_ID,u.Product_Name,u.Unit,u.Exchange"
        ' Rounding to 4 places hides quantities left over from floating-point subtraction, e.g.
        ' 0.00001.
        If Not isShowZero Then sql &= " Having Round(sum(v.Exchange*(v.QImport-v.QOrder)),4)<>0"
        sql &= " Order by " & If(isGroup, "", "st.s_Name,") & "u.Product_Name"
        Return getTableSQL(sql, p)
    End Function

    ''' <summary>
    ''' Stock card of one product in one store: an opening row, then each movement of the period
    ''' with the running balance, quantities in the unit of the given Exchange.
    ''' </summary>
    Public Function rptStoreCard(ByVal CPUID As String, ByVal Store_ID As String, ByVal Product_ID As String, ByVal fromDate As Date,
                                 ByVal toDate As Date, ByVal Exchange As Double, ByVal sUnit As String) As DataTable
        ' A zero Exchange would divide by zero below, so it is treated as 1 and quantities stay in
        ' base units.
        If Exchange = 0 Then Exchange = 1
        Dim p() As SqlParameter = Params(CPUID, Store_ID, "", Product_ID, "", fromDate, toDate)
        ' Opening balance in base units: everything before fromDate, plus undated rows, for this
        ' one store and product.
        Dim sql As String = "Select isnull(sum(v.Exchange*(v.QImport-v.QOrder)),0) as Q from V_Thekho v"
        sql &= " where v.Store_ID=@Store_ID AND v.Product_ID=@Product_ID AND (v.DayMonth is null or v.DayMonth<@fromDate)"
        Dim tbBegin As DataTable = getTableSQL(sql, p)
        If tbBegin Is Nothing Then Return Nothing
        ' New parameter objects are built for the second query, so no SqlParameter is shared
        ' between two commands.
        p = Params(CPUID, Store_ID, "", Product_ID, "", fromDate, toDate)
        ' Each movement is converted into the chosen unit by its own Exchange and divided by the
        ' given one; QInstock starts at 0 and is filled below.
        sql = "Select v.DayMonth,v.NumberID,v.MaNghiepVu,@Unit as Unit,v.Exchange*v.QImport/@Exchange as QImport"
        sql &= " ,v.Exchange*v.QOrder/@Exchange as QOrder,cast(0 as float) as QInstock"
        ' Undated rows are left out here because they are already counted in the opening balance.
        sql &= " from V_Thekho v where v.Store_ID=@Store_ID AND v.Product_ID=@Product_ID AND v.DayMonth>=@fromDate AND v.DayMonth<@toDate"
        sql &= " Order by v.DayMonth,v.Ordinal,v.i_IDSort"
        Dim lst As New List(Of SqlParameter)(p)
        lst.Add(New SqlParameter("@Unit", If(sUnit, ""))) : lst.Add(New SqlParameter("@Exchange", Exchange))
        Dim tb As DataTable = getTableSQL(sql, lst.ToArray)
        If tb Is Nothing Then Return Nothing
        ' Opening balance in the chosen unit, e.g. 20 base units with Exchange 10 give 2.
        Dim q As Double = IsNull(tbBegin.Rows(0)("Q"), 0) / Exchange
        Dim first As DataRow = tb.NewRow
        first("DayMonth") = fromDate.Date : first("NumberID") = "" : first("Unit") = sUnit
        first("QImport") = 0 : first("QOrder") = 0 : first("QInstock") = q
        ' The opening row goes first so that the running balance starts from it.
        tb.Rows.InsertAt(first, 0)
        ' Starts at 1 to skip the opening row; e.g. from 2, a row with QImport 3 and QOrder 1
        ' shows a balance of 4.
        For i As Integer = 1 To tb.Rows.Count - 1
            q += IsNull(tb.Rows(i)("QImport"), 0) - IsNull(tb.Rows(i)("QOrder"), 0)
            tb.Rows(i)("QInstock") = q
        Next
        Return tb
    End Function

    ''' <summary>Stock at the end of DayMonth of the suppliers' products, by supplier then product.</summary>
    Public Function rptInstockOfSupplier(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal DayMonth As Date,
                                         ByVal Product_ID As String, ByVal Object_ID As String) As DataSet
        Return InstockBySupplier(CPUID, Store_ID, Group_ID, DayMonth, Product_ID, Object_ID, True)
    End Function

    ''' <summary>Stock at the end of DayMonth of the suppliers' products, by product then supplier.</summary>
    Public Function rptInstockOfProductSupplier(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal DayMonth As Date,
                                                ByVal Product_ID As String, ByVal Object_ID As String) As DataSet
        Return InstockBySupplier(CPUID, Store_ID, Group_ID, DayMonth, Product_ID, Object_ID, False)
    End Function

    Private Function InstockBySupplier(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal DayMonth As Date,
                                       ByVal Product_ID As String, ByVal Object_ID As String, ByVal bySupplier As Boolean) As DataSet
        Dim p() As SqlParameter = Params(CPUID, Store_ID, Group_ID, Product_ID, Object_ID, DayMonth, DayMonth)
        Dim sql As String = "Select o.s_Object_ID as Object_Code,o.s_Name as Object_Name,ls.s_Product_ID as Product_Code,ls.s_Name as Product_Name"
        sql &= " ,sum(v.Exchange*(v.QImport-v.QOrder)) as Qty"
        ' The inner join with Ls_Objects drops products that have no supplier.
        sql &= " from V_Thekho v JOIN ls_Products ls ON ls.s_ID=v.Product_ID JOIN Ls_Objects o ON o.s_ID=ls.s_Object_ID"
        sql &= " where (v.DayMonth is null or v.DayMonth<@toDate)" & StoreFilter(Store_ID, Group_ID, "", Product_ID, Object_ID)
        sql &= " Group by o.s_Object_ID,o.s_Name,ls.s_Product_ID,ls.s_Name"
        ' Only rows with stock are listed; rounding hides floating-point leftovers.
        sql &= " Having Round(sum(v.Exchange*(v.QImport-v.QOrder)),4)<>0"
        sql &= If(bySupplier, " Order by o.s_Name,ls.s_Name", " Order by ls.s_Name,o.s_Name")
        Return getDatasetSQL(sql, p)
    End Function
#End Region

#Region "Chi tiet / tong hop nhap xuat"
    ''' <summary>
    ''' Movements of the given kinds (MaNghiepVu) in the period, in the chosen unit. Detail lists
    ''' each document line; total adds them up per product. ItemJoin narrows other receipts or
    ''' issues to one reason (i_ItemID) through their document table.
    ''' </summary>
    Private Function MoveList(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date,
                              ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String,
                              ByVal Kinds As String, ByVal isTotal As Boolean, Optional ByVal ItemJoin As String = "", Optional ByVal Item_ID As String = "") As DataSet
        ' A List is used so that @Item_ID can be added only when the item join is used.
        Dim lst As New List(Of SqlParameter)(Params(CPUID, Store_ID, Group_ID, Product_ID, "", fromDate, toDate))
        ' Adding QImport and QOrder lets one expression serve both receipt and issue kinds. The
        ' quantity is converted from the line unit to the chosen unit, e.g. 2 lines of 12 into
        ' units of 6 give 4.
        Dim qty As String = "(v.QImport+v.QOrder)*v.Exchange/u.Exchange"
        Dim total As String = "(v.QImport+v.QOrder)*v.OriPrice"
        Dim sql As String
        If isTotal Then
            sql = "Select st.s_Name as Store_Name,u.Group_ID,u.Product_ID,u.Product_Name,u.Unit,sum(" & qty & ") as Qty,sum(" & total & ") as Total"
        Else
            sql = "Select st.s_Name as Store_Name,u.Group_ID,u.Product_ID,u.Product_Name,u.Unit,v.NumberID,v.DayMonth,v.MaNghiepVu"
            ' The price is converted the other way, so Qty*Price equals Total: 120 per unit of 12
            ' becomes 60 per unit of 6, and 4*60 = 240 = 2*120.
            sql &= "," & qty & " as Qty,v.OriPrice*u.Exchange/v.Exchange as Price," & total & " as Total"
        End If
        sql &= " from V_Thekho v JOIN ls_Products ls ON ls.s_ID=v.Product_ID JOIN [" & getTableNameUnit(Unit) & "] u ON u.Product_key=v.Product_ID"
        sql &= " JOIN ls_Stores st ON st.s_ID=v.Store_ID"
        ' The join is added only when a reason is chosen; as an inner join it keeps only movements
        ' of that reason.
        If ItemJoin <> "" AndAlso Not IsAll(Item_ID) Then
            sql &= " " & ItemJoin
            lst.Add(New SqlParameter("@Item_ID", Item_ID))
        End If
        ' Kinds is put into the IN list as it is, so callers pass quoted codes such as "'XH'".
        ' Undated rows never appear here.
        sql &= " where u.Exchange<>0 AND v.Exchange<>0 AND v.MaNghiepVu in (" & Kinds & ") AND v.DayMonth>=@fromDate AND v.DayMonth<@toDate"
        ' No partner filter is applied here; "" passes IsAll.
        sql &= StoreFilter(Store_ID, Group_ID, Branch_ID, Product_ID, "")
        If isTotal Then
            sql &= " Group by st.s_Name,u.Group_ID,u.Product_ID,u.Product_Name,u.Unit Order by st.s_Name,u.Product_Name"
        Else
            sql &= " Order by st.s_Name,v.DayMonth,v.NumberID"
        End If
        Return getDatasetSQL(sql, lst.ToArray)
    End Function

    Private Const OrderOtherJoin As String = "JOIN Ls_Order_Other oo ON oo.s_ID=v.[ID] AND oo.i_ItemID=@Item_ID"
    Private Const ImportOtherJoin As String = "JOIN Ls_Import_Other io ON io.s_ID=v.[ID] AND io.i_Item_ID=@Item_ID"

    ''' <summary>
    ''' Each pair below differs only in the kind code and in whether the detail or total form is
    ''' wanted.
    ''' </summary>
    Public Function rptDetailOrder(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'XH'", False)
    End Function
    Public Function rptTotalOrder(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'XH'", True)
    End Function
    Public Function rptDetailImport(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'NH'", False)
    End Function
    Public Function rptTotalImport(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'NH'", True)
    End Function
    Public Function rptDetailOrderChange(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'XHCK'", False)
    End Function
    Public Function rptTotalOrderChange(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'XHCK'", True)
    End Function
    Public Function rptDetailImportChange(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'NHCK'", False)
    End Function
    Public Function rptTotalImportChange(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'NHCK'", True)
    End Function
    Public Function rptDetailImportReturn(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'NHT'", False)
    End Function
    Public Function rptTotalImportReturn(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'NHT'", True)
    End Function
    Public Function rptDetailOrderReturn(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'XHT'", False)
    End Function
    Public Function rptTotalOrderReturn(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'XHT'", True)
    End Function
    ''' <summary>
    ''' Other issues and other receipts also take Item_ID and pass their join text, so they can be
    ''' narrowed to one reason.
    ''' </summary>
    Public Function rptDetailOrderOther(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Item_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'XK'", False, OrderOtherJoin, Item_ID)
    End Function
    Public Function rptTotalOrderOther(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Item_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'XK'", True, OrderOtherJoin, Item_ID)
    End Function
    Public Function rptDetailImportOther(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Item_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'NK'", False, ImportOtherJoin, Item_ID)
    End Function
    Public Function rptTotalImportOther(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Item_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return MoveList(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID, "'NK'", True, ImportOtherJoin, Item_ID)
    End Function

    ''' <summary>
    ''' Goods issued on consignment to one partner (other issues of the item tblConfig.XuatKyGui), line by line.
    ''' </summary>
    Public Function rptXuatKyGui(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Partner As String,
                                 ByVal Group_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataTable
        Return KyGui(CPUID, fromDate, toDate, Partner, Group_ID, Branch_ID, Product_ID, True, False)
    End Function
    ''' <summary>Consigned goods the partner brought back (other receipts of the item tblConfig.NhapTraKyGui), line by line.</summary>
    Public Function rptNhapTraKyGui(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Partner As String,
                                    ByVal Group_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataTable
        Return KyGui(CPUID, fromDate, toDate, Partner, Group_ID, Branch_ID, Product_ID, False, True)
    End Function
    ''' <summary>Per product: consigned out, brought back and still with the partner.</summary>
    Public Function rptXuatNhapKyGui(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Partner As String,
                                     ByVal Group_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataTable
        Return KyGui(CPUID, fromDate, toDate, Partner, Group_ID, Branch_ID, Product_ID, True, True)
    End Function

    ''' <summary>
    ''' The movement source is built from the consignment documents themselves, not from V_Thekho;
    ''' isOut picks issues, isBack picks returns, and both give the summary.
    ''' </summary>
    Private Function KyGui(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Partner As String, ByVal Group_ID As String,
                           ByVal Branch_ID As String, ByVal Product_ID As String, ByVal isOut As Boolean, ByVal isBack As Boolean) As DataTable
        ' Store_ID is "", since consignment does not filter by store; @Partner must match the
        ' document's partner exactly.
        Dim p() As SqlParameter = Params(CPUID, "", Group_ID, Product_ID, Partner, fromDate, toDate)
        ' The quantity is in base units (f_Quantity*f_Convert); the joins with tblConfig keep only
        ' documents whose reason is the configured consignment item.
        Dim sOut As String = "Select o.s_Order_ID as NumberID,o.dt_OrderDate as DayMonth,dt.s_Product_ID,dt.f_Quantity*dt.f_Convert as QOut,cast(0 as float) as QBack"
        sOut &= " from PR_OrderDetail_Other dt JOIN Ls_Order_Other o ON dt.s_OrderID=o.s_ID JOIN tblConfig c ON o.i_ItemID=c.XuatKyGui"
        sOut &= " where o.s_ObjectID=@Partner AND o.dt_OrderDate>=@fromDate AND o.dt_OrderDate<@toDate"
        Dim sBack As String = "Select r.s_Import_ID as NumberID,r.dt_ImportDate as DayMonth,dt.s_Product_ID,cast(0 as float) as QOut,dt.f_Quantity*dt.f_Convert as QBack"
        sBack &= " from PR_ImportDetail_Other dt JOIN Ls_Import_Other r ON dt.s_Import_ID=r.s_ID JOIN tblConfig c ON r.i_Item_ID=c.NhapTraKyGui"
        sBack &= " where r.s_Object_ID=@Partner AND r.dt_ImportDate>=@fromDate AND r.dt_ImportDate<@toDate"
        ' Both branches give the same columns, with the other quantity set to 0, so Union All can
        ' stack them and sums stay correct.
        Dim src As String = If(isOut AndAlso isBack, sOut & " Union All " & sBack, If(isOut, sOut, sBack))
        ' Only the product part of the filter is used, since the source has no V_Thekho alias v;
        ' Partner is left out because it is already matched on the documents.
        Dim filter As String = ProductFilter(Group_ID, Branch_ID, Product_ID, "")
        Dim sql As String
        If isOut AndAlso isBack Then
            ' QRemain = out minus back; e.g. 10 out and 4 back leave 6 still with the partner.
            sql = "Select ls.s_Product_ID as Product_Code,ls.s_Name as Product_Name,sum(k.QOut) as QOut,sum(k.QBack) as QBack,sum(k.QOut-k.QBack) as QRemain"
            sql &= " from (" & src & ") k JOIN ls_Products ls ON ls.s_ID=k.s_Product_ID where 1=1" & filter
            sql &= " Group by ls.s_Product_ID,ls.s_Name Order by ls.s_Name"
        Else
            sql = "Select k.NumberID,k.DayMonth,ls.s_Product_ID as Product_Code,ls.s_Name as Product_Name," & If(isOut, "k.QOut", "k.QBack") & " as Qty"
            ' "where 1=1" lets the filter text, which always starts with AND, be appended even
            ' when it is empty.
            sql &= " from (" & src & ") k JOIN ls_Products ls ON ls.s_ID=k.s_Product_ID where 1=1" & filter & " Order by k.DayMonth,k.NumberID"
        End If
        Return getTableSQL(sql, p)
    End Function

    ''' <summary>Finished products assembled in the period, per product.</summary>
    Public Function rptInstallTotal(ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Return EndProductTotal("Ls_Import_EndProduct", "PR_ImportDetail_EndProduct", fromDate, toDate)
    End Function
    ''' <summary>Finished products taken apart in the period, per product.</summary>
    Public Function rptUnInstallTotal(ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Return EndProductTotal("Ls_Export_EndProduct", "Pr_ExportDetail_EndProduct", fromDate, toDate)
    End Function

    ''' <summary>
    ''' Master and Detail are table names put into the text as given; both assembly and disassembly
    ''' use the same column layout.
    ''' </summary>
    Private Function EndProductTotal(ByVal Master As String, ByVal Detail As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        ' Qty is in base units (f_Quantity*f_Exchange); Total uses the line's own quantity and
        ' price.
        Dim sql As String = "Select ls.s_Product_ID as Product_Code,ls.s_Name as Product_Name,sum(dt.f_Quantity*dt.f_Exchange) as Qty,sum(dt.f_Quantity*dt.m_Price) as Total"
        sql &= " from " & Master & " m JOIN " & Detail & " dt ON dt.s_Number_ID=m.s_ID JOIN ls_Products ls ON ls.s_ID=dt.s_Product_ID"
        sql &= " where m.dt_DayMonth>=@fromDate AND m.dt_DayMonth<@toDate Group by ls.s_Product_ID,ls.s_Name Order by ls.s_Name"
        ' Same half-open range as Params: the start of fromDate up to the midnight after toDate.
        Return getDatasetSQL(sql, New SqlParameter("@fromDate", fromDate.Date), New SqlParameter("@toDate", toDate.Date.AddDays(1)))
    End Function

    ''' <summary>
    ''' Physical count of one store on DayMonth: book stock, counted quantity and difference per
    ''' product, in the chosen unit.
    ''' </summary>
    Public Function prtCheckStore(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal DayMonth As Date, ByVal Unit As Integer) As DataTable
        ' Both dates are DayMonth, so the range covers counts made at any time on that day.
        Dim p() As SqlParameter = Params(CPUID, Store_ID, Group_ID, "", "", DayMonth, DayMonth)
        Dim sql As String = "Select u.Group_ID,u.Product_ID,u.Product_Name,u.Unit,pr.s_Note"
        ' QDiff is counted minus book: positive means more was found than recorded, e.g. 12
        ' counted against 10 gives 2 before unit conversion.
        sql &= " ,pr.f_InstockCurrent/u.Exchange as QInstock,pr.f_Qty/u.Exchange as QCheck,(pr.f_Qty-pr.f_InstockCurrent)/u.Exchange as QDiff"
        sql &= " from LS_CheckStore c JOIN PR_CheckStore pr ON pr.s_IDCheck=c.s_ID JOIN ls_Products ls ON ls.s_ID=pr.s_Product_ID"
        sql &= " JOIN [" & getTableNameUnit(Unit) & "] u ON u.Product_key=pr.s_Product_ID"
        ' Only the store and date limit the count here; the group is the single product filter.
        sql &= " where u.Exchange<>0 AND c.s_Store_ID=@Store_ID AND c.dt_DayMonth>=@fromDate AND c.dt_DayMonth<@toDate"
        ' Unlike the other reports, IsGroupOption, branch and user store rights are not used here.
        If Not IsAll(Group_ID) Then sql &= " AND ls.s_ProductGroupID=@Group_ID"
        sql &= " Order by u.Product_Name"
        Return getTableSQL(sql, p)
    End Function
#End Region

#Region "Chot so ton"
    ''' <summary>Stock cut-offs, newest first (ID, dtDate, Note).</summary>
    Public Function DanhsachChotso() As DataTable
        Return getTableSQL("Select ID,dtDate,Note,s_UserCreate from Ls_Chotso Order by dtDate desc")
    End Function

    ''' <summary>
    ''' Lines of one cut-off with store and product names; the inner joins drop lines whose store or
    ''' product no longer exists.
    ''' </summary>
    Public Function ChitietChotso(ByVal ID As Integer) As DataTable
        Dim sql As String = "Select d.Master_ID,d.Store_ID,st.s_Name as Store_Name,d.Product_ID,ls.s_Product_ID as Product_Code,ls.s_Name as Product_Name,d.Qty"
        sql &= " from PR_ChotsoDetail d JOIN ls_Products ls ON ls.s_ID=d.Product_ID JOIN ls_Stores st ON st.s_ID=d.Store_ID"
        sql &= " where d.Master_ID=@ID Order by st.s_Name,ls.s_Name"
        Return getTableSQL(sql, New SqlParameter("@ID", ID))
    End Function

    Public Function KiemTraNgayChotso(ByVal dtDate As Date) As Boolean
        ' Datediff by day ignores the time, so any cut-off on the same calendar day counts.
        Dim tb As DataTable = getTableSQL("Select ID from Ls_Chotso where Datediff(day,dtDate,@d)=0", New SqlParameter("@d", dtDate.Date))
        Return tb IsNot Nothing AndAlso tb.Rows.Count > 0
    End Function

    ''' <summary>Freezes the stock of every store and product at the end of dtDate.</summary>
    Public Function ThuchienChotso(ByVal dtDate As Date, ByVal Note As String, ByVal UserID As String) As Boolean
        ' Header and detail are written in one transaction, so a failure leaves neither behind.
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Dim p() As SqlParameter = {New SqlParameter("@d", dtDate.Date), New SqlParameter("@toDate", dtDate.Date.AddDays(1)),
                                   New SqlParameter("@Note", If(Note, "")), New SqlParameter("@UID", If(UserID, ""))}
        Dim sql As String = "Insert into Ls_Chotso(dtDate,Note,s_UserCreate,dt_Create) values(@d,@Note,@UID,getdate())" & vbCrLf
        sql &= " Insert into PR_ChotsoDetail(Master_ID,Store_ID,Product_ID,Qty)"
        ' The new header is found again as the highest ID with this date, because dtDate is stored
        ' as @d, the date without time.
        sql &= " Select (Select max(ID) from Ls_Chotso where dtDate=@d),v.Store_ID,v.Product_ID,sum(v.Exchange*(v.QImport-v.QOrder))"
        ' No Having clause, so pairs whose stock adds up to zero are frozen too; undated rows are
        ' included.
        sql &= " from V_Thekho v where v.DayMonth is null or v.DayMonth<@toDate Group by v.Store_ID,v.Product_ID"
        ' On failure the transaction is rolled back and False returned; Commit runs only after a
        ' successful batch.
        If Not execSQL(cn, sql, p) Then cn.Rollback() : Return False
        cn.Commit()
        Return True
    End Function

    Public Function XoaChotso(ByVal ID As Integer) As Boolean
        ' Detail lines are deleted before the header in one batch, so no line is left pointing at
        ' a missing header.
        Return execSQL("Delete from PR_ChotsoDetail where Master_ID=@ID Delete from Ls_Chotso where ID=@ID", New SqlParameter("@ID", ID))
    End Function
#End Region
End Class
