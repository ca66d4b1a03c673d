' Reads and writes per-store product stock rows in Pr_Product_Store and builds the stock lists and
' reports on top of them, all through the inherited getTableSQL, getDatasetSQL and execSQL
' helpers. In several methods a store argument of "", "0" or "-1" means all stores, and for a
' login other than admin those all-store queries are narrowed by the store list from
' DanhSachKhoPhanQuyen. Many list methods run several SELECTs in one batch and then reshape the
' returned DataTables in memory. AddInfoPurchase adds order and pack-breakdown columns,
' Thongkechitiethangton pivots stock per store under group headers, and
' DetailFIFO_ListProductInstock spreads current stock over the latest receipts. UPDATEDB is the
' only method here that issues a write.
Imports System
Imports System.Data
Imports System.IO

Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Public Class DALMPr_Product_Store
    Inherits DALSQL

    ''' <summary>
    ''' Returns True only when Ls_Stores holds more than one row. With one store, no stores or no
    ''' table, execution reaches End Function and the Boolean default False is returned.
    ''' </summary>
    Public Function IsMultiStore() As Boolean
        Dim dt As DataTable = Me.getTableSQL("Select count(*) as C from Ls_Stores")
        If Not dt Is Nothing Then
            If dt.Rows(0)("C") > 1 Then
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Totals opening quantity and opening value (price times quantity) per product across all
    ''' stores. The outer join keeps products that have no store rows, and isnull turns their sums
    ''' into 0. The table is renamed BeginProduct so callers can find it by that name.
    ''' </summary>
    Public Function GetListUpload() As DataSet
        Dim ds As DataSet
        Dim sSQL As String = ""
        sSQL = "Select  ls.s_ID,ls.s_Unit,isnull(sum(pr.f_QuantityBegin),0) as f_QuantityBegin,"
        sSQL += " isnull(sum(pr.m_PriceBegin*pr.f_QuantityBegin),0) as Total"
        sSQL += " from ls_Products ls left outer join Pr_Product_Store pr on ls.s_ID=pr.s_Product_ID "
        sSQL += " Group by  ls.s_ID,ls.s_Unit"
        ds = Me.getDatasetSQL(sSQL)
        If Not ds Is Nothing AndAlso ds.Tables.Count > 0 Then
            ds.Tables(0).TableName = "BeginProduct"
        End If
        Return ds
    End Function
    ''' <summary>
    ''' Returns every product/store link with its row ID.
    ''' </summary>
    Public Function getListImport() As DataTable
        Dim tbl As DataTable = Me.getTableSQL("Select s_ID,s_Product_ID,s_Store_ID from Pr_Product_Store")
        If Not tbl Is Nothing Then
            ' Keying on the product and store pair lets callers use Rows.Find(product, store) to
            ' reach an existing s_ID. Setting the key throws if the same pair occurs twice.
            tbl.PrimaryKey = New DataColumn() {tbl.Columns("s_Product_ID"), tbl.Columns("s_Store_ID")}
        End If
        Return tbl
    End Function
    ''' <summary>
    ''' Saves one product/store row inside a transaction from CreateTransaction and commits only
    ''' when every step succeeds. A False return leaves the transaction uncommitted.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MPr_Product_Store) As Boolean
        Dim Cnn As M_Connection = CreateTransaction()

        If Cnn Is Nothing Then
            Return False
        End If

        ' An empty s_ID means the row does not exist yet. It gets a fresh ID and is inserted
        ' through ADDProductStore on the same connection, so the UPDATE below always has a row to
        ' match. The new ID is written back into m, so the caller sees it.
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            If Not ADDProductStore(Cnn, m.s_Product_ID, m.s_Store_ID, m.s_ID) Then
                Return False
            End If
        End If
        Dim sSQL As String = ""
        ' Only the unit, original-unit quantity and price, current stock and opening quantity and
        ' price are written. Other values in m are passed as parameters but are not referenced by
        ' this statement.
        sSQL = "Update [Pr_Product_Store] set QtyOriginUnit=@QtyOriginUnit,PriceOriginUnit=@PriceOriginUnit"
        sSQL += ", f_CurInstock=@f_CurInstock, [f_QuantityBegin]=@f_QuantityBegin, [m_PriceBegin]=@m_PriceBegin"
        sSQL += ", [s_Unit]=@s_Unit"
        sSQL += " where [s_ID]=@s_ID"

        Dim arrSQLPara(12) As SqlParameter
        arrSQLPara(0) = New SqlParameter("@s_ID", m.s_ID)
        arrSQLPara(1) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        arrSQLPara(2) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        arrSQLPara(3) = New SqlParameter("@f_QuantityBegin", m.f_QuantityBegin)
        arrSQLPara(4) = New SqlParameter("@m_PriceBegin", m.m_PriceBegin)
        arrSQLPara(5) = New SqlParameter("@f_CurInstock", m.f_CurInstock)
        arrSQLPara(6) = New SqlParameter("@f_MinInstock", m.f_MinInstock)
        arrSQLPara(7) = New SqlParameter("@f_MaxInstock", m.f_MaxInstock)
        arrSQLPara(8) = New SqlParameter("@i_IDSort", m.i_IDSort)
        arrSQLPara(9) = New SqlParameter("@b_isView", m.b_isView)
        arrSQLPara(10) = New SqlParameter("@s_Unit", m.s_Unit)
        arrSQLPara(11) = New SqlParameter("@PriceOriginUnit", m.PriceOriginUnit)
        arrSQLPara(12) = New SqlParameter("@QtyOriginUnit", m.QtyOriginUnit)
        ' Commit happens only after the UPDATE succeeds, so a new row and its values become
        ' visible together.
        If Me.execSQL(Cnn, sSQL, arrSQLPara) Then
            Cnn.Commit()
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' True when no PR_TransImport row carries this NumberID, and False once any row does. If the
    ''' query yields no table, the method also answers True.
    ''' </summary>
    Function CheckUpdate(ByVal s_ID As String) As Boolean
        Dim sSQL As String = "Select count(*) as c from PR_TransImport where NumberID=@s_ID"
        Dim ArrSQLPara(0) As SqlParameter
        ArrSQLPara(0) = New SqlParameter("@s_ID", s_ID)
        Dim tbl As DataTable = Me.getTableSQL(sSQL, ArrSQLPara)
        If Not tbl Is Nothing AndAlso tbl.Rows(0)("c") > 0 Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Sums f_Qty over PR_TransImport rows for the given NumberID. isnull makes a NumberID with no
    ''' rows return 0 rather than a null.
    ''' </summary>
    Function GetTrans(ByVal s_ID As String) As Double
        Dim sSQL As String = "Select isnull(sum(f_Qty),0) as c from PR_TransImport where NumberID=@s_ID"
        Dim ArrSQLPara(0) As SqlParameter
        ArrSQLPara(0) = New SqlParameter("@s_ID", s_ID)
        Dim tbl As DataTable = Me.getTableSQL(sSQL, ArrSQLPara)
        If Not tbl Is Nothing Then
            Return tbl.Rows(0)("c")
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Lists every non-service product with its opening data for one store. Where a store row
    ''' exists its values are used. Otherwise the defaults from ls_Products apply (purchase price,
    ''' min and max stock, base unit).
    ''' </summary>
    Private Function GetBeginProduct(ByVal Store_ID As String, ByVal Group As String) As DataSet
        Dim sSQL As String = ""
        Dim ArrSQLPara(1) As SqlParameter
        ArrSQLPara(0) = New SqlParameter("@Store_ID", Store_ID)
        ArrSQLPara(1) = New SqlParameter("@Group", Group)
        sSQL = "Select cast(0 as bit) as IsEdit, ls.s_ProductGroupID, ls.s_Product_ID as proID,ls.s_ID as Product_ID, ls.s_Name as Product_Name"
        ' f_ConvertedQuantity falls back to 1 when no unit row is joined. s_ID comes back as ''
        ' for products that have no row in this store yet, and UPDATEDB treats that as "insert
        ' first".
        sSQL += " ,f_ConvertedQuantity=isnull(u.f_ConvertedQuantity,1), isnull(pr.s_ID,'') as s_ID,pr.s_Store_ID,isnull(pr.QtyOriginUnit,0) as f_QuantityBegin"
        sSQL += " ,isnull(pr.QtyOriginUnit,0) as f_QOrigin, cast(isnull(pr.PriceOriginUnit,ls.m_UnitPurchase) as float) as m_PriceBegin"
        sSQL += " ,isnull(pr.f_CurInstock,0) as f_CurInstock,isnull(pr.f_MinInstock,ls.f_MinInstock) as f_MinInstock"
        sSQL += " ,isnull(pr.f_MaxInstock,ls.f_MaxInstock) as f_MaxInstock, isnull(pr.i_IDSort,0) as i_IDSort"
        sSQL += " ,isnull(u.s_Unit,ls.s_Unit) as s_Unit,isnull(pr.s_Unit,'-1') as u"
        sSQL += " ,isnull(pr.PriceOriginUnit,ls.m_UnitPurchase) as m_PriceOrigin"
        sSQL += " from ls_Products ls "
        ' The store condition sits in the ON clause rather than in WHERE, so products without a
        ' row for this store still appear with null store columns.
        sSQL += " left join Pr_Product_Store pr ON pr.s_Product_ID=ls.s_ID AND pr.s_Store_ID=@Store_ID"
        sSQL += " left join PR_Product_Units u ON pr.s_Unit=u.s_ID"
        sSQL += " where isnull(ls.b_IsService,0)=0 "
        ' A group of "0" means all groups, matching the "0" row that getListGroup inserts at the
        ' top of its list.
        If Group <> "0" Then
            sSQL += " and ls.s_productGroupID=@Group"
        End If
        sSQL += " Order by ls.s_Name asc"
        Return Me.getDatasetSQL(sSQL, ArrSQLPara)

    End Function
    ''' <summary>
    ''' Returns the opening-data table for editing, or Nothing if the query fails.
    ''' </summary>
    Function LoadInfo(ByVal Store_ID As String, ByVal Group As String) As DataTable
        Dim sSQL As String = ""
        Dim ds As DataSet = GetBeginProduct(Store_ID, Group)
        If ds Is Nothing Then
            Return Nothing
        End If

        Dim tbl As DataTable = ds.Tables(0)
        ' Keyed by proID (ls.s_Product_ID), so callers can find a row by product code.
        tbl.PrimaryKey = New DataColumn() {tbl.Columns("proID")}
        Return tbl
    End Function
    Function getListUnit() As DataTable
        Dim sSQL As String = "Exec sp_getListUnit_Product_Store"
        Return Me.getTableSQL(sSQL)
    End Function


    Function getListStore() As DataTable
        Dim objD As New DALLS_Stores
        Dim tbl As DataTable = objD.getList()
        Return tbl
    End Function


    ''' <summary>
    ''' True when the stock quantity Q returned by sp_CheckUpdate_Product_Store is 0. Any other
    ''' value falls through to the Boolean default False.
    ''' </summary>
    Function CheckUpdate(ByVal Product_ID As String, ByVal Store_ID As String) As Boolean

        ' SqlClient binds parameters by name, so the order of the array does not have to match the
        ' order in the Exec text.
        Dim sSQL As String = "Exec sp_CheckUpdate_Product_Store @Store_ID,@Product_ID"
        Dim ArrSQLPara(1) As SqlParameter
        ArrSQLPara(0) = New SqlParameter("@Product_ID", Product_ID)
        ArrSQLPara(1) = New SqlParameter("@Store_ID", Store_ID)
        Dim tbl As DataTable = Me.getTableSQL(sSQL, ArrSQLPara)
        Dim Quantity As Double = 0
        If Not tbl Is Nothing Then
            Quantity = tbl.Rows(0)("Q")
        End If
        If Quantity = 0 Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' Prepends a pseudo group with s_ID "0", labelled with m_SelectAll, for "all groups"
    ''' selection. GetBeginProduct and the other list methods read "0" as no group filter.
    ''' </summary>
    Function getListGroup() As DataTable
        Dim objD As New DALLS_ProductGroups
        Dim tbl As DataTable = objD.getList
        Dim rInsert As DataRow = tbl.NewRow
        rInsert("s_ID") = "0"
        rInsert("s_ProductGroup_ID") = m_SelectAll
        rInsert("s_Name") = m_SelectAll
        tbl.Rows.InsertAt(rInsert, 0)
        Return tbl
    End Function

    ''' <summary>
    ''' Returns the Pr_Product_Store row ID for a product in a store, or "" when no such row exists.
    ''' </summary>
    Public Function getCode(ByVal Product_ID As String, ByVal Store_ID As String) As String
        Dim sSQL As String = "Select s_ID from PR_Product_Store where s_Store_ID=@Store_ID and s_Product_ID=@Product_ID"
        Dim ArrSQLPara(1) As SqlParameter
        ArrSQLPara(0) = New SqlParameter("@Product_ID", Product_ID)
        ArrSQLPara(1) = New SqlParameter("@Store_ID", Store_ID)
        Dim tbl As DataTable = Me.getTableSQL(sSQL, ArrSQLPara)
        If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
            Return tbl.Rows(0)("s_ID").ToString
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Reads the b_Purchase flag from the first tblConfig row. A missing table, an empty table, a
    ''' missing column or a null value all give False.
    ''' </summary>
    Public Function CheckPurchaseOrder() As Boolean
        Dim sSQL As String = "Select isnull(b_Purchase,0) as b_Purchase from tblConfig"
        Dim b_Purchase As DataTable = Me.getTableSQL(sSQL)
        If b_Purchase Is Nothing OrElse b_Purchase.Rows.Count <= 0 Then
            Return False
        End If
        If Not b_Purchase.Columns.Contains("b_Purchase") Then
            Return False
        End If
        Return CBool(IsNull(b_Purchase.Rows(0)("b_Purchase"), False))
    End Function

    ''' <summary>
    ''' True only when LS_Stores holds exactly one row. Otherwise the Boolean default False is
    ''' returned.
    ''' </summary>
    Public Function CheckSingleStore() As Boolean
        Dim tblCount As DataTable = Me.getTableSQL("Select count(*) as C from LS_Stores")
        If Not tblCount Is Nothing AndAlso tblCount.Rows(0)("c") = 1 Then
            Return True 'hệ thống chỉ có 1 kho
        End If
    End Function

    ''' <summary>
    ''' Returns the current stock of one product, either in a given store or summed over the stores
    ''' the login may see.
    ''' </summary>
    Function getProInstock(ByVal Store_ID As String, ByVal Product_ID As String, ByVal NumberID As String, ByVal dayMonth As Date) As Double
        Dim sSQL As String = ""
        Dim loginDay As Date = CDate(Format(getDateSrv(), "yyyy-MM-dd"))
        dayMonth = CDate(Format(dayMonth, "yyyy-MM-dd"))
        Dim ListStore As String = ""

        ' For admin, ListStore stays "", so the all-store query below is not narrowed.
        If m_UIDLogin.Trim.ToLower <> "admin" Then
            ListStore = Me.DanhSachKhoPhanQuyen(m_UIDLogin)
        End If


        sSQL = "Select isnull(Sum(f_CurInstock),0) as Q "
        sSQL += " from PR_Product_Store where s_Product_ID=@Product_ID"
        ' The ListStore text is appended directly after IN, so it must already be a parenthesized
        ' SQL list.
        If Not (Store_ID = "" Or Store_ID = "0" Or Store_ID = "-1") Then
            sSQL += " and s_Store_ID=@Store_ID"
        Else
            If ListStore <> "" Then
                sSQL += " and s_Store_ID IN " & ListStore
            End If
        End If

        Dim ArrSQLPara(3) As SqlParameter
        ArrSQLPara(0) = New SqlParameter("@Product_ID", Product_ID)
        ArrSQLPara(1) = New SqlParameter("@Store_ID", Store_ID)
        ArrSQLPara(2) = New SqlParameter("@NumberID", NumberID)
        ArrSQLPara(3) = New SqlParameter("@dayMonth", dayMonth.AddDays(1))
        Dim tbl As DataTable = Me.getTableSQL(sSQL, ArrSQLPara)
        Dim Quantity As Double = 0
        If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
            ' Formatting with "#,##0.####" and converting the text back to Double rounds the sum
            ' to at most four decimals. Example: 12.345678 becomes 12.3457.
            Quantity = Format(tbl.Rows(0)("Q"), "#,##0.####")
        End If
        Return Quantity

    End Function
    ''' <summary>
    ''' Builds a per-store stock report for the stores recorded in tmpStoreSelected for this CPUID.
    ''' Product rows sit under their group's header row, and a grand total row ends the report.
    ''' Returns Nothing when no store is selected or the query fails.
    ''' </summary>
    Function Thongkechitiethangton(ByVal CPUID As String, ByVal fSelectGroup As Boolean) As DataTable
        Dim sSQL As String = ""
        ' The ordered store list drives every later loop. Store i is joined as alias t{i}, and its
        ' columns are named from its ID.
        Dim tblStore As DataTable = Me.getTableSQL("Select Distinct st.s_Name,tmp.Store_ID from tmpStoreSelected tmp JOIN Ls_Stores st ON tmp.Store_ID=st.s_ID where tmp.[ID]=@CPUID Order by st.s_Name", New SqlParameter() {New SqlParameter("@CPUID", CPUID)})
        If tblStore Is Nothing OrElse tblStore.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Two SELECTs run in one batch: Tables(0) holds the groups ordered by name and Tables(1)
        ' holds the products.
        sSQL = "Select b.s_ID,b.s_ProductGroup_ID,b.s_Name from LS_ProductGroups b Order by b.s_Name"
        sSQL += " Select ls.s_ProductGroupID as GroupID,STT=CAST(0 as int), ls.s_Product_ID as ProID,ls.s_ID,ls.s_Name as ProName,ls.s_Unit,ls.GiavonBQGQ"

        ' Each store adds a quantity column and a value column. Example: store IDs K1 and K2 give
        ' [K1_Q], [K1_T], [K2_Q] and [K2_T], where _T is stock times GiavonBQGQ.
        For i As Integer = 0 To tblStore.Rows.Count - 1
            sSQL += ",[" & tblStore.Rows(i)("Store_ID").ToString & "_Q]=t" & i.ToString & ".f_CurInstock"
            sSQL += ",[" & tblStore.Rows(i)("Store_ID").ToString & "_T]=t" & i.ToString & ".f_CurInstock*ls.GiavonBQGQ"
        Next

        sSQL += " ,Qty=Cast(0 as float)"
        sSQL += " ,Total=Cast(0 as float)"

        sSQL += " from ls_Products ls"

        ' When groups are selected, only products in the groups listed in tmpProductGroupSelected
        ' for this CPUID are kept.
        If fSelectGroup Then
            sSQL += " JOIN tmpProductGroupSelected tmp ON ls.s_ProductGroupID=tmp.ProductGroup_ID AND tmp.ID=@CPUID"
        End If

        ' One left join per store, with the store ID written into the SQL as a literal. Products
        ' missing from a store therefore get a null in that store's columns.
        For i As Integer = 0 To tblStore.Rows.Count - 1
            sSQL += " Left JOIN PR_Product_Store as t" & i.ToString & " ON t" & i.ToString & ".s_Product_ID=ls.s_ID AND t" & i.ToString & ".s_Store_ID=N'" & tblStore.Rows(i)("Store_ID").ToString & "'"
        Next

        sSQL += " Where ls.b_Visible=1"

        Dim strWhere As String = ""
        ' The OR chain keeps a product if its stock is non-zero, including negative, in at least
        ' one selected store.
        For i As Integer = 0 To tblStore.Rows.Count - 1
            If strWhere = "" Then
                strWhere = " isnull(t" & i.ToString & ".f_CurInstock,0)<>0"
            Else
                strWhere += " OR isnull(t" & i.ToString & ".f_CurInstock,0)<>0"
            End If
        Next

        If strWhere <> "" Then
            sSQL += " AND (" & strWhere & ")"
        End If

        ' Any exception in the processing below is caught silently, and tblResult is returned in
        ' whatever state it has reached.
        Dim ds As DataSet = Me.getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@CPUID", CPUID)})
        If ds Is Nothing Then
            Return Nothing
        End If
        Dim tblResult As DataTable = ds.Tables(1)
        Try
            tblResult.Columns.Add("sSort", GetType(String))
            tblResult.Columns.Add("iSort", GetType(Integer))
            For Each rr As DataRow In tblResult.Rows
                ' Product codes of the form prefix-number sort by prefix and then numerically.
                ' Example: "SP-2" gives sSort "SP" and iSort 2, so it sorts before "SP-10". Codes
                ' with no dash, more than one dash, or a non-numeric tail sort by the whole code
                ' with iSort 0.
                Dim PRoductID() As String = rr("ProID").ToString.Split("-")
                If PRoductID.Length = 2 AndAlso IsNumeric(PRoductID(1)) Then
                    rr("iSort") = CInt(PRoductID(1))
                    rr("sSort") = PRoductID(0)
                Else
                    rr("sSort") = rr("ProID").ToString
                    rr("iSort") = 0
                End If
                Dim Qty As Double = 0
                Dim Tong As Double = 0
                For i As Integer = 0 To tblStore.Rows.Count - 1
                    Qty += IsNull(rr(tblStore.Rows(i)("Store_ID").ToString & "_Q"), 0)
                    Tong += IsNull(rr(tblStore.Rows(i)("Store_ID").ToString & "_T"), 0)
                Next
                rr("Qty") = Qty
                rr("Total") = Tong
            Next

            Dim tblGroup As DataTable = ds.Tables(0)
            Dim tblResultNew As DataTable = tblResult.Copy
            tblResultNew.Rows.Clear()

            Dim index As Integer = 1
            For Each rGroup As DataRow In tblGroup.Rows
                ' Within each group, products are added under a header row that has only ProName
                ' set. Groups with no products get no header.
                Dim rowsProduct() As DataRow = tblResult.Select("GroupID='" & rGroup("s_ID").ToString.Replace("'", "''") & "'", "sSort asc,iSort asc")
                If rowsProduct.Length > 0 Then
                    Dim r As DataRow = tblResultNew.NewRow
                    r("ProName") = rGroup("s_Name")
                    tblResultNew.Rows.Add(r)
                    For Each row As DataRow In rowsProduct
                        Dim AddIntoStt As Boolean = False
                        ' Only products with positive stock in some store are numbered and copied
                        ' into the result. Products whose stock is only negative, though kept by
                        ' the SQL, are dropped here.
                        For i As Integer = 0 To tblStore.Rows.Count - 1
                            If IsNull(row(tblStore.Rows(i)("Store_ID").ToString & "_Q"), 0) > 0 Then AddIntoStt = True
                        Next
                        For i As Integer = 0 To tblStore.Rows.Count - 1
                            If Not AddIntoStt Then Exit For
                            Dim col1 As String = tblStore.Rows(i)("Store_ID").ToString & "_Q"
                            Dim col2 As String = tblStore.Rows(i)("Store_ID").ToString & "_T"
                            ' The header row accumulates per-store quantity and value sums over
                            ' its group's listed products.
                            r(col1) = IsNull(r(col1), 0) + IsNull(row(col1), 0)
                            r(col2) = IsNull(r(col2), 0) + IsNull(row(col2), 0)
                        Next
                        ' STT numbers run across the whole report, not per group. Rows without a
                        ' number (headers and the total) are later found through "STT is null".
                        If AddIntoStt Then
                            row("STT") = index
                            index += 1
                            tblResultNew.ImportRow(row)
                        End If
                    Next
                End If
            Next
            ' From here on tblResult and tblResultNew refer to the same table. The total row added
            ' below therefore shows up in the second "STT is null" selection.
            tblResult = tblResultNew



            ' The grand total sums the group header rows. It is added only when there are at least
            ' two headers; with a single group, that header already holds the totals.
            Dim rowsStt As DataRow() = tblResult.Select("STT is null")
            If rowsStt.Length > 1 Then
                Dim r As DataRow = tblResultNew.NewRow
                r("ProName") = "TỔNG CỘNG"
                For Each rr As DataRow In rowsStt
                    For i As Integer = 0 To tblStore.Rows.Count - 1
                        Dim col1 As String = tblStore.Rows(i)("Store_ID").ToString & "_Q"
                        Dim col2 As String = tblStore.Rows(i)("Store_ID").ToString & "_T"
                        r(col1) = IsNull(r(col1), 0) + IsNull(rr(col1), 0)
                        r(col2) = IsNull(r(col2), 0) + IsNull(rr(col2), 0)
                    Next
                Next
                tblResultNew.Rows.Add(r)
            End If

            ' Header and total rows get Qty and Total as the sum of their per-store columns.
            ' Product rows already received theirs in the first pass.
            rowsStt = tblResult.Select("STT is null")
            For Each rr As DataRow In rowsStt
                Dim Qty As Double = 0
                Dim Total As Double = 0
                For i As Integer = 0 To tblStore.Rows.Count - 1
                    Qty += IsNull(rr(tblStore.Rows(i)("Store_ID").ToString & "_Q"), 0)
                    Total += IsNull(rr(tblStore.Rows(i)("Store_ID").ToString & "_T"), 0)
                Next
                rr("Qty") = Qty
                rr("Total") = Total
            Next

            ' The sort helper columns are removed so callers see only the report columns.
            If tblResult.Columns.Contains("iSort") Then tblResult.Columns.Remove("iSort")
            If tblResult.Columns.Contains("sSort") Then tblResult.Columns.Remove("sSort")

        Catch ex As Exception
        End Try

        Return tblResult
    End Function

    ''' <summary>
    ''' Lists in-stock products with their current stock spread over their most recent receipts. The
    ''' result has one row per receipt, with receipt date, supplier, price, days held and days past
    ''' the shelf-life limit in i_nOrverDate.
    ''' </summary>
    Function DetailFIFO_ListProductInstock(ByVal m_CPUID As String, ByVal Store_ID As String, ByVal GroupID As String) As DataTable
        Dim sSQL As String = ""
        ' "0" and "-1" are turned into "" here. The later Store_ID filter on tblImport relies on
        ' this, because the all-store query returns '' as Store_ID.
        If Store_ID = "0" OrElse Store_ID = "-1" Then
            Store_ID = ""
        End If
        sSQL = "Select ls.s_Product_ID, ls.s_ID,ls.s_Name,ls.m_UnitPurchase,ls.s_Unit "
        sSQL += " ,pr.f_CurInstock"
        sSQL += " ,dtDate=Cast(NULL as datetime)"
        sSQL += " ,HSD=ls.i_nOrverDate"
        sSQL += " ,dtHSD=Cast(NULL as datetime)"
        sSQL += " ,nOver=cast(NULL as int)"
        sSQL += " ,NumberID=N''"
        sSQL += " ,ObjID=N''"
        sSQL += " ,ObjName=N''"
        sSQL += " ,cast(0 as int) as nDay"
        sSQL += " ,cast(0 as float) as Price"
        sSQL += " ,cast(0 as float) as m_Total"
        sSQL += " From ls_Products ls"
        ' The subquery sums stock per product over one store, over the login's permitted stores,
        ' or over all stores for admin or a blank login. Only products with a positive total and
        ' that are not services are kept.
        sSQL += " Left join("
        sSQL += "    Select s_Product_ID,SUM(f_CurInstock) as f_CurInstock"
        sSQL += "    From PR_Product_Store tt"
        If Not (Store_ID = "" Or Store_ID = "0" Or Store_ID = "-1") Then
            sSQL += " where s_Store_ID=@Store_ID"
        Else
            If m_UIDLogin.Trim.ToLower = "admin" OrElse m_UIDLogin.Trim = "" Then

            Else
                sSQL += " Where tt.s_Store_ID IN " & Me.DanhSachKhoPhanQuyen(m_UIDLogin)

            End If
        End If
        sSQL += " Group by s_Product_ID"
        sSQL += " ) as pr ON pr.s_Product_ID=ls.s_ID"
        sSQL += " where isnull(b_IsService,0)=0"
        sSQL += " AND isnull(pr.f_CurInstock,0)>0"
        If Not (GroupID = "" Or GroupID = "0" Or GroupID = "-1") Then
            sSQL += " and ls.s_ProductGroupID=@GroupID"
        End If

        sSQL += " Order by ls.s_Name asc"
        Dim tblProduct As DataTable = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@Store_ID", Store_ID), New SqlParameter("@GroupID", GroupID)})
        If tblProduct Is Nothing Then Return Nothing

        ' fromDate is tomorrow, so receipts dated today are included by "dayMonth<@fromDate". nDay
        ' counts from the receipt date to tomorrow, so a receipt dated today gives 1.
        Dim toDate As Date = CDate(Format(Me.getDateSrv, "yyyy-MM-dd"))
        Dim fromDate As Date = toDate.AddDays(1)
        ' QImport is converted with Exchange and Price is divided by it, giving quantity and unit
        ' price in the same unit as f_CurInstock.
        sSQL = "Select v.Product_ID,v.DayMonth,v.NumberID,v.Ordinal,v.i_IDSort,v.QImport*v.Exchange as QImport,v.OriPrice/v.Exchange as Price"
        sSQL += ",nDay=Datediff(day,v.DayMonth,@fromDate)"
        sSQL += ",ObjID=obj.s_Object_ID,ObjName=obj.s_Name"

        If Not (Store_ID = "" Or Store_ID = "0" Or Store_ID = "-1") Then
            sSQL += ",v.Store_ID"
            sSQL += " from V_FullImport v"
            sSQL += " Left JOIN Ls_Objects obj ON v.Object_ID=obj.s_ID"
            If Not (GroupID = "" Or GroupID = "0" Or GroupID = "-1") Then
                sSQL += " JOIN Ls_Products p ON v.Product_ID=p.s_ID AND p.s_ProductGroupID=@Group_ID"
            End If
            sSQL += " where v.QImport>0 AND v.dayMonth<@fromDate and v.Store_ID=@Store_ID"
        Else
            sSQL += " ,'' as Store_ID"
            sSQL += " from V_FullImport v"
            sSQL += " Left JOIN Ls_Objects obj ON v.Object_ID=obj.s_ID"
            If Not (GroupID = "" Or GroupID = "0" Or GroupID = "-1") Then
                sSQL += " JOIN Ls_Products p ON v.Product_ID=p.s_ID AND p.s_ProductGroupID=@Group_ID"
            End If
            sSQL += " where v.QImport>0 AND v.dayMonth<@fromDate"

            ' For admin or a blank login, all stores are read except rows whose Manghiepvu is NHCK
            ' or XHCK. Other logins are limited to their permitted stores instead, and that
            ' exclusion does not apply.
            If m_UIDLogin.Trim.ToLower = "admin" OrElse m_UIDLogin.Trim = "" Then
                sSQL += " And v.Manghiepvu Not in ('NHCK','XHCK')"
            Else
                sSQL += " AND v.Store_ID in " & Me.DanhSachKhoPhanQuyen(m_UIDLogin)
            End If
        End If

        Dim tblImport As DataTable = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@Store_ID", Store_ID), New SqlParameter("@fromDate", fromDate), New SqlParameter("@Group_ID", GroupID)})
        If tblImport Is Nothing Then
            Return tblProduct
        End If
        ' The sort on the default view does not affect Select below, which passes its own sort
        ' order.
        tblImport.DefaultView.Sort = "Product_ID,Store_ID"

        Dim NullDate As Date = CDate("1900-1-1")
        Dim tblInstockLast As DataTable = tblProduct.Copy
        tblInstockLast.Clear()
        For Each rProduct As DataRow In tblProduct.Rows
            Dim PL_ID As String = rProduct("s_ID").ToString
            Dim QTyInstock As Double = IsNull(rProduct("f_CurInstock"), 0)
            Dim nOverDate As Integer = IsNull(rProduct("HSD"), 0)
            Dim j As Integer = 0
            Dim Qtyrun As Double = QTyInstock
            ' Receipts are taken newest first, so the current stock is credited to the latest
            ' receipts. The Store_ID test matches the store, or '' in the all-store case.
            Dim ImportDetails() As DataRow = tblImport.Select("Product_ID='" & PL_ID.Replace("'", "''") & "' AND Store_ID='" & Store_ID.Replace("'", "''") & "'", "DayMonth desc,i_IDSort desc")
            Dim FirstQty As Double = 0
            'Tính giá vốn xuất
            Do While Qtyrun > 0 And j < ImportDetails.Length
                If Qtyrun > ImportDetails(j)("QImport") Then
                    FirstQty = IsNull(ImportDetails(j)("QImport"), 0)
                    Qtyrun = Qtyrun - ImportDetails(j)("QImport")
                    ImportDetails(j)("QImport") = 0
                Else
                    FirstQty = Qtyrun
                    ImportDetails(j)("QImport") -= Qtyrun
                    Qtyrun = 0
                End If
                Dim toDayDim As Date = IsNull(ImportDetails(j)("DayMonth"), NullDate)
                rProduct("f_CurInstock") = FirstQty
                rProduct("NumberID") = ImportDetails(j)("NumberID")
                rProduct("ObjID") = ImportDetails(j)("ObjID")
                rProduct("ObjName") = ImportDetails(j)("ObjName")
                rProduct("Price") = ImportDetails(j)("Price")
                rProduct("m_Total") = FirstQty * IsNull(ImportDetails(j)("Price"), 0)
                ' The 1900 date stands for a missing receipt date. Such rows carry null dtDate and
                ' nDay and no expiry data.
                If toDayDim.Year <> 1900 Then
                    rProduct("dtDate") = toDayDim
                    rProduct("nDay") = ImportDetails(j)("nDay")
                    ' With a shelf life set, dtHSD is the receipt date plus that many days. nOver
                    ' is filled only once the receipt is older than the limit. Example: nDay 40
                    ' with a limit of 30 gives nOver 10.
                    If nOverDate <> 0 Then
                        rProduct("dtHSD") = toDayDim.AddDays(nOverDate)
                        If ImportDetails(j)("nDay") > nOverDate Then
                            rProduct("nOver") = ImportDetails(j)("nDay") - nOverDate
                        End If
                    End If
                Else
                    rProduct("dtDate") = DBNull.Value
                    rProduct("nDay") = DBNull.Value
                End If
                ' The product row is changed and then copied for each receipt, so every output row
                ' is a snapshot, and fields left unset carry over from the previous receipt.
                tblInstockLast.ImportRow(rProduct)
                j += 1
            Loop
        Next
        Return tblInstockLast
    End Function

    ''' <summary>
    ''' Returns visible non-service products with summed stock for one store or the permitted
    ''' stores, plus pending-order and pack-breakdown columns from AddInfoPurchase.
    ''' </summary>
    Function LoadListInstock(ByVal Store_ID As String, ByVal GroupID As String, ByVal isViewAll As Boolean) As DataTable
        Dim sSQL As String = ""
        sSQL = "Select cast(0 as bit) as isSelect,ls.s_ProductGroupID,ls.s_Product_ID,ls.ItemCode, ls.s_ID,ls.s_Name,ShortName=ls.s_sName,ls.s_Note,ls.s_NoteImport,ls.s_NoteOrder"
        sSQL += ",BranchName=br.s_Name, g.s_ProductGroup_ID as GroupID,g.s_Name as GroupName"
        sSQL += ",ls.m_UnitPurchase,ls.s_Specification,ls.s_Quantification,ls.s_Color,pk.i_Grossweight,ls.f_MinInstock,ls.f_MaxInstock,ls.s_Unit"
        sSQL += " ,ls.m_UnitPrice,ls.f_taxVAT,isnull(pr.f_CurInstock,0) as f_CurInstock,isnull(pr.f_CurInstock,0) as f_QOrigin"
        If Not (Store_ID = "" OrElse Store_ID = "0" OrElse Store_ID = "-1") Then
            sSQL += " ,@Store_ID as s_Store_ID"
        Else
            sSQL += " ,'' as s_Store_ID"
        End If

        sSQL += " ,'' as ChitietTon,cast(1 as float) as Quidoi,UnitEx=N''"
        sSQL += " ,ViewIMG=pt.Note"
        sSQL += " from ls_Products ls "
        sSQL += " Left join Ls_ProductGroups g ON ls.s_ProductGroupID=g.s_ID"
        sSQL += " LEFT JOIN LS_BranchProduct br On g.s_BranchID=br.s_ID"
        sSQL += " Left join [PR_Package] pk on pk.s_Product_ID=ls.s_ID"
        sSQL += " Left join (Select s_Product_ID,Note=Count(s_Product_ID) from [PR_PhotoProducts] Group by s_Product_ID) as pt ON ls.s_ID=pt.s_Product_ID"
        sSQL += " Left join("
        sSQL += " Select s_Product_ID,SUM(f_CurInstock) as f_CurInstock"
        sSQL += " From PR_Product_Store tt"
        If Not (Store_ID = "" OrElse Store_ID = "0" OrElse Store_ID = "-1") Then
            sSQL += " where s_Store_ID=@Store_ID"
        Else
            If m_UIDLogin.Trim.ToLower = "admin" OrElse m_UIDLogin.Trim = "" Then
            Else
                sSQL += " Where tt.s_Store_ID IN " & Me.DanhSachKhoPhanQuyen(m_UIDLogin)
            End If
        End If

        sSQL += " Group by s_Product_ID"
        sSQL += " ) as pr ON pr.s_Product_ID=ls.s_ID"
        sSQL += " where ls.b_Visible=1 and isnull(b_IsService,0)=0"
        ' When isViewAll is false, only products that have at least one stock row in scope are
        ' kept, even if that stock is zero.
        If Not isViewAll Then
            sSQL += " AND not pr.f_CurInstock is null"
        End If

        If Not (GroupID = "" Or GroupID = "0" Or GroupID = "-1") Then
            sSQL += " and ls.s_ProductGroupID=@GroupID"
        End If

        sSQL += " Order by ls.s_Name asc "
        ' The second SELECT supplies the unit conversions that AddInfoPurchase reads as Tables(1).
        ' They are ordered by factor, so for a product with several units the last one processed,
        ' the largest factor, decides the breakdown.
        sSQL += " Select pr.* from PR_Product_Units pr Order by pr.s_Product_ID,pr.f_ConvertedQuantity"

        Dim ArrSQLPara(2) As SqlParameter
        ArrSQLPara(0) = New SqlParameter("@Store_ID", Store_ID)
        ArrSQLPara(1) = New SqlParameter("@GroupID", GroupID)
        ArrSQLPara(2) = New SqlParameter("@UID", m_UIDLogin)

        Dim ds As DataSet = Me.getDatasetSQL(sSQL, ArrSQLPara)
        If ds Is Nothing Then
            Return Nothing
        End If

        ' AddInfoPurchase returns Tables(0) with its extra columns, even when it stopped early on
        ' an exception.
        Dim tblListInstock As DataTable = Me.AddInfoPurchase(ds)

        Return tblListInstock

    End Function

    ''' <summary>
    ''' Returns Product_ID and Qty from V_Dathangchuaxuat. AddInfoPurchase subtracts this quantity
    ''' from f_QOrigin.
    ''' </summary>
    Public Function getListProductPurchase(ByVal dayMonth As Date) As DataTable
        Dim sSQL As String = ""
        sSQL = "Select s_Product_ID as Product_ID,Qty from V_Dathangchuaxuat"
        Dim tblQTyPur As DataTable = Me.getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@dayMonth", dayMonth)})
        Return tblQTyPur
    End Function


    ''' <summary>
    ''' Like LoadListInstock, but stock is derived from V_thekho as the sum of QImport minus QOrder,
    ''' and products are filtered by branch, group or level. iLevel -2 filters by branch, -1 by
    ''' group, and 0, 1 or 2 by a level and its sub-levels. Any other value adds no filter.
    ''' </summary>
    Function LoadListInstock_Level(ByVal Store_ID As String, ByVal s_Level As String, ByVal iLevel As Integer) As DataTable
        Dim sSQL As String = ""
        ' A Nothing Store_ID compares equal to "" in VB, so it also takes the all-store branch.
        If Store_ID <> "" Then
            sSQL += "Select cast(0 as bit) as isSelect,ls.s_ProductGroupID,ls.s_Product_ID, ls.s_ID,        "
            sSQL += " ls.s_Name,ls.m_UnitPurchase,ls.m_UnitPrice,ls.f_taxVAT,pr.Store_ID,sum(pr.QImport-pr.QOrder) as f_CurInstock,sum(pr.QImport-pr.QOrder) as f_QOrigin, "
            sSQL += " ls.f_MinInstock,ls.f_MaxInstock,ls.s_Unit,LG.s_ID as s_IDGroup,LG.s_ProductGroup_ID,LB.s_ID as s_IDBranch,LB.s_BranchProduct_ID,ls.s_Level_ID"
            sSQL += " from ls_Products ls left join [V_thekho] pr on pr.Product_ID=ls.s_ID left join LS_ProductGroups lG"
            sSQL += " on ls.s_ProductGroupID=LG.s_ID left join LS_BranchProduct LB on LG.s_BranchID=LB.s_ID"
            sSQL += " where  pr.Store_ID=@Store_ID"
            ' For level 0, a product matches if its s_Level_ID is the L1 code or any L2 or L3 code
            ' under it in V_Level. Level 1 covers the L2 code and its L3 codes. Level 2 covers
            ' only the L3 code.
            Select Case iLevel
                Case -2
                    sSQL += " and LB.s_ID=@s_Level"
                Case -1
                    sSQL += " and LG.s_ID=@s_Level"
                Case 0
                    sSQL += " and ls.s_Level_ID  IN"
                    sSQL += " (Select L1 from V_Level where L1=@s_Level"
                    sSQL += " Union ALL Select L2 from V_Level where L1=@s_Level and L2<>''"
                    sSQL += " Union ALL Select L3 from V_Level where L1=@s_Level and L3<>'')"
                Case 1
                    sSQL += " and ls.s_Level_ID  IN"
                    sSQL += " (Select L2 from V_Level where L2=@s_Level"
                    sSQL += " Union ALL Select L3 from V_Level where L2=@s_Level and L3<>'')"
                Case 2
                    sSQL += " and ls.s_Level_ID  IN"
                    sSQL += " (Select L3 from V_Level where L3=@s_Level)"
            End Select
            sSQL += " Group by ls.s_ProductGroupID,ls.s_Product_ID , ls.s_ID,ls.f_MinInstock,ls.f_MaxInstock,ls.s_Unit, "
            sSQL += " ls.s_Name, ls.m_UnitPurchase, ls.m_UnitPrice, ls.f_taxVAT,pr.Store_ID, "
            sSQL += " LG.s_ID, LG.s_ProductGroup_ID, LB.s_ID, LB.s_BranchProduct_ID,ls.s_Level_ID "
            sSQL += " Order by ls.s_Name asc "

        Else
            sSQL += " Select cast(0 as bit) as isSelect,ls.s_ProductGroupID,ls.s_Product_ID, ls.s_ID,"
            sSQL += " ls.s_Name ,ls.m_UnitPurchase,ls.m_UnitPrice,ls.f_taxVAT,'' as s_Store_ID,sum(pr.QImport-pr.QOrder) as f_CurInstock,sum(pr.QImport-pr.QOrder) as f_QOrigin,"
            sSQL += " ls.f_MinInstock,ls.f_MaxInstock,ls.s_Unit,LG.s_ID as s_IDGroup,LG.s_ProductGroup_ID,LB.s_ID as s_IDBranch,LB.s_BranchProduct_ID,ls.s_Level_ID "
            sSQL += " from ls_Products ls left join [V_thekho] pr on pr.Product_ID=ls.s_ID left join LS_ProductGroups lG"
            sSQL += " on ls.s_ProductGroupID=LG.s_ID left join LS_BranchProduct LB on LG.s_BranchID=LB.s_ID "
            sSQL += " where ls.b_Visible=1 "
            Select Case iLevel
                Case -2
                    sSQL += " and LB.s_ID=@s_Level"
                Case -1
                    sSQL += " and LG.s_ID=@s_Level"
                Case 0
                    sSQL += " and ls.s_Level_ID  IN"
                    sSQL += " (Select L1 from V_Level where L1=@s_Level"
                    sSQL += " Union ALL Select L2 from V_Level where L1=@s_Level and L2<>''"
                    sSQL += " Union ALL Select L3 from V_Level where L1=@s_Level and L3<>'')"
                Case 1
                    sSQL += " and ls.s_Level_ID  IN"
                    sSQL += " (Select L2 from V_Level where L2=@s_Level"
                    sSQL += " Union ALL Select L3 from V_Level where L2=@s_Level and L3<>'')"
                Case 2
                    sSQL += " and ls.s_Level_ID  IN"
                    sSQL += " (Select L3 from V_Level where L3=@s_Level)"
            End Select
            sSQL += " Group by ls.s_ProductGroupID,ls.s_Product_ID , ls.s_ID,ls.f_MinInstock,ls.f_MaxInstock,ls.s_Unit, ls.s_Name,ls.m_UnitPurchase,ls.m_UnitPrice,ls.f_taxVAT,"
            sSQL += " LG.s_ID, LG.s_ProductGroup_ID, LB.s_ID, LB.s_BranchProduct_ID,ls.s_Level_ID "
            sSQL += " Order by ls.s_Name asc"

        End If

        ' Only default stock units are returned, so each product's breakdown uses its default
        ' unit. The two further result sets are returned as Tables(2) and Tables(3), but
        ' AddInfoPurchase reads only the first two tables.
        sSQL += " Select pr.* from PR_Product_Units pr where pr.b_DefaultInstock=1"

        sSQL += " select * from [Pr_Product_Store]"

        sSQL += " select * from ls_stores "
        ' Store_ID is replaced with "" so the parameter has a value when the caller passed
        ' Nothing.
        If Store_ID Is Nothing Then
            Store_ID = ""
        End If
        Dim ArrSQLPara(1) As SqlParameter
        ArrSQLPara(0) = New SqlParameter("@Store_ID", Store_ID)
        ArrSQLPara(1) = New SqlParameter("@s_Level", s_Level)

        Dim ds As DataSet = Me.getDatasetSQL(sSQL, ArrSQLPara)
        If ds Is Nothing Then
            Return Nothing
        End If

        Dim tblListInstock As DataTable = Me.AddInfoPurchase(ds)

        Return tblListInstock

    End Function
    ''' <summary>
    ''' Extends ds.Tables(0) in place, matching rows by s_ID, and uses Tables(1) as the list of unit
    ''' conversions. Errors are written through WriteLog, and the table is returned with whatever
    ''' was filled in.
    ''' </summary>
    Private Function AddInfoPurchase(ByVal ds As DataSet) As DataTable
        If ds Is Nothing Then Return Nothing
        Dim tblListInstock As DataTable = ds.Tables(0)
        Try
            If Not tblListInstock.Columns.Contains("Datnhap") Then tblListInstock.Columns.Add("Datnhap", GetType(Double))
            If Not tblListInstock.Columns.Contains("QtyPurchase") Then tblListInstock.Columns.Add("QtyPurchase", GetType(Double))
            If Not tblListInstock.Columns.Contains("f_QOrigin") Then tblListInstock.Columns.Add("f_QOrigin", GetType(Double))
            If Not tblListInstock.Columns.Contains("SlgThung") Then tblListInstock.Columns.Add("SlgThung", GetType(Double))
            If Not tblListInstock.Columns.Contains("SlgLe") Then tblListInstock.Columns.Add("SlgLe", GetType(Double))
            ' The key is set here, but rows are still located with Select by s_ID, with quotes
            ' doubled in the filter text.
            tblListInstock.PrimaryKey = New DataColumn() {tblListInstock.Columns("s_ID")}
            ' f_QOrigin becomes stock minus quantity ordered but not shipped, plus quantity
            ' ordered but not received. Example: 50 in stock, 8 not shipped and 20 not received
            ' gives 62.
            Dim tblPurchase As DataTable = getListProductPurchase(Me.getDateSrv)
            If Not tblPurchase Is Nothing Then
                For Each rProduct As DataRow In tblPurchase.Rows
                    Dim rrProduct() As DataRow = tblListInstock.Select("s_ID='" & rProduct("Product_ID").ToString.Replace("'", "''") & "'")
                    If rrProduct.Length > 0 Then
                        rrProduct(0)("QtyPurchase") = rProduct("Qty")
                        rrProduct(0)("f_QOrigin") = IsNull(rrProduct(0)("f_QOrigin"), 0) - IsNull(rProduct("Qty"), 0)
                    End If
                Next
            End If
            tblPurchase = Me.getTableSQL("Select * from V_Dathangchuanhap")
            If Not tblPurchase Is Nothing Then
                For Each rProduct As DataRow In tblPurchase.Rows
                    Dim rrProduct() As DataRow = tblListInstock.Select("s_ID='" & rProduct("s_Product_ID").ToString.Replace("'", "''") & "'")
                    If rrProduct.Length > 0 Then
                        rrProduct(0)("Datnhap") = rProduct("Qty")
                        rrProduct(0)("f_QOrigin") = IsNull(rrProduct(0)("f_QOrigin"), 0) + IsNull(rProduct("Qty"), 0)
                    End If
                Next
            End If

            ' When several unit rows match one product, each later row overwrites the columns
            ' written by the one before.
            Dim tblProUnit As DataTable = ds.Tables(1)

            For Each rProUnit As DataRow In tblProUnit.Rows
                Dim arrPro() As DataRow = tblListInstock.Select("s_ID='" & rProUnit("s_Product_ID").ToString.Replace("'", "''") & "'")
                If arrPro.Length > 0 Then
                    Dim ChitietTon As String = ""
                    Dim SlgThung As Double = 0
                    Dim SlgLe As Double = 0
                    Dim QuyDoi As Double = IsNull(rProUnit("f_ConvertedQuantity"), 1)
                    Dim f_CurInstock As Double = IsNull(arrPro(0)("f_CurInstock"), 0)
                    arrPro(0)("Quidoi") = QuyDoi
                    arrPro(0)("UnitEx") = rProUnit("s_Unit")
                    ' A factor of 1 or more treats the alternative unit as the larger pack. A
                    ' factor below 1 takes the branch below, which splits off the whole part of
                    ' the stock in the product's own unit.
                    If QuyDoi >= 1 Then
                        ' The quotient is truncated toward zero, so packs
                        ' are whole packs. Example: 27 on hand with a factor of 12 gives 2 packs
                        ' and 3 loose. Negative stock truncates toward zero: -27 gives -2 and -3.
                        SlgThung = Fix(f_CurInstock / QuyDoi)
                        SlgLe = f_CurInstock - SlgThung * QuyDoi
                        If SlgThung <> 0 Then
                            If SlgLe <> 0 Then
                                ChitietTon = Format(SlgThung, "#,##0") & "(" & rProUnit("s_Unit") & ") và " & Format(SlgLe, "#,##0") & "(" & arrPro(0)("s_Unit") & ")"
                            Else
                                ChitietTon = Format(SlgThung, "#,##0") & "(" & rProUnit("s_Unit") & ")"
                            End If
                        Else
                            If SlgLe <> 0 Then
                                ChitietTon = Format(SlgLe, "#,##0") & "(" & arrPro(0)("s_Unit") & ")"
                            End If
                        End If
                        arrPro(0)("chitietTon") = ChitietTon     'Bổ xung dạng 1 thùng/ 8 lon

                        SlgThung = Fix(f_CurInstock / QuyDoi)
                        SlgLe = f_CurInstock - SlgThung * QuyDoi

                        If SlgThung <> 0 Then
                            arrPro(0)("SlgThung") = SlgThung
                        End If

                        If SlgLe <> 0 Then
                            arrPro(0)("SlgLe") = SlgLe
                        End If
                    Else
                        ' When the factor is below 1, Int keeps only the whole part of the
                        ' number. The rest is then expressed in the
                        ' other unit. Example: 3.7 with a factor of 0.25 gives 3 and 0.7 / 0.25 =
                        ' 2.8.
                        SlgThung = Int(f_CurInstock)    'Bổ xung số thùng lớn hơn 0.5 lon
                        SlgLe = (f_CurInstock - SlgThung) / QuyDoi
                        If SlgThung <> 0 Then
                            If SlgLe <> 0 Then
                                ChitietTon = Format(SlgThung, "#,##0") & "(" & arrPro(0)("s_Unit") & ") và " & Format(SlgLe, "#,##0.00") & "(" & rProUnit("s_Unit") & ")"
                            Else
                                ChitietTon = Format(SlgThung, "#,##0") & "(" & arrPro(0)("s_Unit") & ")"
                            End If
                        Else
                            If SlgLe <> 0 Then
                                ChitietTon = Format(SlgLe, "#,##0") & "(" & rProUnit("s_Unit") & ")"
                            End If
                        End If
                        arrPro(0)("chitietTon") = ChitietTon 'Bổ xung số lon lẻ
                        SlgThung = Int(f_CurInstock)    'Bổ xung số thùng lớn hơn 0.5 lon
                        SlgLe = (f_CurInstock - SlgThung) / QuyDoi
                        If SlgThung <> 0 Then
                            arrPro(0)("SlgThung") = SlgThung
                        End If

                        If SlgLe <> 0 Then
                            arrPro(0)("SlgLe") = SlgLe  'Bổ xung số lon lẻ
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            Me.WriteLog(ex.Message)
        End Try
        Return tblListInstock
    End Function


    ''' <summary>
    ''' Returns a product list for selection screens: either one stock figure (with an all-store
    ''' total when a single store is chosen) or one column per permitted store. Order quantities and
    ''' price levels can be added through AddQtySale and AddMucGia.
    ''' </summary>
    Function LayDanhSachHangHoa(ByVal Store_ID As String, ByVal Nhom As String, ByVal IsInstock As Boolean, ByVal IsThanhPham As Boolean, ByVal Brach_ID As String, ByVal Allvalid As Boolean, ByVal showAllStore As Boolean, ByVal ShowOrder As Boolean, ByVal ShowPriceLevel As Boolean) As DataTable
        Dim countStore As Integer = DemTongkho()

        Dim sSQL As String = "Select ls.s_ID,ls.s_ProductGroupID,ls.s_Product_ID,ls.s_Name,ls.s_SName,ls.s_Unit,ls.m_UnitPurchase"
        sSQL += ",ls.m_UnitPrice,ls.b_IsService,ls.ItemCode,ls.f_TemplNum,ls.b_Visible,ls.b_isEndProduct,cast(0 as bit) as isSelect"
        sSQL += ",FullName=ls.s_Product_ID+' '+ls.NameEng"
        sSQL += ",Quicach=ls.s_Specification"
        sSQL += ",GhichuNhap=ls.s_NoteImport"
        sSQL += ",Ghichuban=ls.s_NoteOrder"
        sSQL += ",Ghichu=ls.s_Note"
        sSQL += ",ls.s_Specification,ls.s_Quantification ,ls.s_Color,ls.i_nOrverDate,ls.f_taxVAT"

        ' If QueryProduct.txt exists in the working directory, its text replaces the base column
        ' list. The stock columns, FROM and joins are still appended after it, so the file must
        ' end in a SELECT list over alias ls.
        If File.Exists("QueryProduct.txt") Then
            sSQL = File.ReadAllText("QueryProduct.txt")
        End If
        Dim tblStore As DataTable = Nothing
        Dim strWhere As String = ""

        ' With fewer than two stores, pr is the raw store row. With more, pr is either the chosen
        ' store's row (and pr2 the total across stores) or a per-product sum over all stores.
        If Not showAllStore Then
            If countStore < 2 Then
                sSQL += ",Tonkho=pr.f_CurInstock,TongTonkho=pr.f_CurInstock"
            Else
                If Store_ID <> "" AndAlso Store_ID <> "0" AndAlso Store_ID <> "-1" Then
                    sSQL += ",Tonkho=pr.f_CurInstock,TongTonkho=pr2.f_CurInstock"
                Else
                    sSQL += ",Tonkho=pr.f_CurInstock,TongTonkho=pr.f_CurInstock"
                End If
            End If
        Else
            ' Per-store mode adds one [<store ID>_Q] column per store, captioned with its code.
            ' TongTonkho starts at 0 and is filled in after the query.
            Dim DanhSachKho As String = Me.DanhSachKhoPhanQuyen(m_UIDLogin)
            Dim sStore As String = "Select s_ID as Store_ID,s_Store_ID as s_Name from Ls_Stores"
            If m_UIDLogin.Trim.ToLower <> "admin" Then
                sStore += " where s_ID IN " & DanhSachKho
            End If
            sStore += " Order by s_Store_ID"
            tblStore = Me.getTableSQL(sStore)
            If tblStore Is Nothing Then Return Nothing

            For i As Integer = 0 To tblStore.Rows.Count - 1
                sSQL += ",[" & tblStore.Rows(i)("Store_ID").ToString & "_Q]=t" & i.ToString & ".f_CurInstock"
                If strWhere = "" Then
                    strWhere = "isnull(t" & i.ToString & ".f_CurInstock,0)>0"
                Else
                    strWhere += " OR isnull(t" & i.ToString & ".f_CurInstock,0)>0"
                End If
            Next
            sSQL += ",TongTonkho=CAST(0 as float)"
        End If

        sSQL += " From Ls_Products ls"

        ' The branch filter applies only when no specific group is chosen, since a group already
        ' narrows the list further.
        If (Nhom = "" OrElse Nhom = "0" OrElse Nhom = "-1") AndAlso Brach_ID <> "" Then
            sSQL += " JOIN Ls_ProductGroups gr ON ls.s_ProductGroupID=gr.s_ID AND gr.s_BranchID=@Brach_ID"
        End If

        ' The join layout here must match the column choice above: pr or pr2 in single-figure
        ' mode, and t0, t1 and so on, in tblStore order, in per-store mode.
        If Not showAllStore Then
            If countStore < 2 Then
                sSQL += " LEFT JOIN PR_Product_Store pr ON pr.s_Product_ID=ls.s_ID"
            Else
                If Store_ID <> "" AndAlso Store_ID <> "0" AndAlso Store_ID <> "-1" Then
                    sSQL += " LEFT JOIN PR_Product_Store pr ON pr.s_Product_ID=ls.s_ID AND pr.s_Store_ID=@Store_ID"
                    sSQL += " LEFT JOIN (Select s_Product_ID,f_CurInstock=Sum(f_CurInstock)"
                    sSQL += " From PR_Product_Store"
                    sSQL += " Group by s_Product_ID) as pr2 On pr2.s_Product_ID=ls.s_ID"

                Else
                    sSQL += " LEFT JOIN (Select s_Product_ID,f_CurInstock=Sum(f_CurInstock)"
                    sSQL += " From PR_Product_Store"
                    sSQL += " Group by s_Product_ID) as pr On pr.s_Product_ID=ls.s_ID"
                End If
            End If
        Else
            For i As Integer = 0 To tblStore.Rows.Count - 1
                sSQL += " Left JOIN PR_Product_Store as t" & i.ToString & " ON t" & i.ToString & ".s_Product_ID=ls.s_ID AND t" & i.ToString & ".s_Store_ID=N'" & tblStore.Rows(i)("Store_ID").ToString & "'"
            Next
        End If

        If Not Allvalid Then
            sSQL += " where ls.b_Visible=1"
        Else
            sSQL += " where 1=1"
        End If

        If IsThanhPham Then
            sSQL += " AND ls.b_isEndProduct=1"
        Else

        End If

        If Not Nhom = "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then
            sSQL += " AND ls.s_ProductGroupID=@Nhom"
        End If

        ' Stock filtering keeps services and products with positive stock. It is skipped when
        ' ViewAllPro.txt exists, and also in single-figure mode when no specific store is chosen.
        If IsInstock Then
            If Not File.Exists("ViewAllPro.txt") Then
                If Not showAllStore Then
                    If Not (Store_ID = "" OrElse Store_ID = "0" OrElse Store_ID = "-1") Then
                        sSQL += " AND ( ls.b_IsService=1 OR isnull(pr.f_CurInstock,0)>0)"
                    End If
                Else
                    If strWhere <> "" Then
                        sSQL += " AND ( ls.b_IsService=1 OR " & strWhere & ")"
                    End If
                End If
            End If

        End If

        sSQL += " Order by ls.s_Name"

        Dim tblProduct As DataTable = Me.getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@Store_ID", Store_ID),
                                                                               New SqlParameter("@Nhom", Nhom),
                                                                               New SqlParameter("@Brach_ID", Brach_ID)
                                                                               })
        ' Exceptions while post-processing are swallowed, and the table is returned as it stands.
        Try
            If Not tblProduct Is Nothing Then
                tblProduct.PrimaryKey = New DataColumn() {tblProduct.Columns("s_ID")}
                Dim Tongkho As Double = 0
                If Not tblStore Is Nothing Then
                    For i As Integer = 0 To tblStore.Rows.Count - 1
                        Dim col As String = tblStore.Rows(i)("Store_ID").ToString & "_Q"
                        tblProduct.Columns(col).Caption = tblStore.Rows(i)("s_Name").ToString
                    Next
                    For Each rtblProduct As DataRow In tblProduct.Rows
                        Tongkho = 0
                        For i As Integer = 0 To tblStore.Rows.Count - 1
                            Tongkho += IsNull(rtblProduct(tblStore.Rows(i)("Store_ID").ToString & "_Q"), 0)
                        Next
                        rtblProduct("TongTonkho") = Tongkho
                    Next
                End If
                If ShowOrder Then
                    AddQtySale(tblProduct, Nhom)
                End If
                If ShowPriceLevel Then
                    AddMucGia(tblProduct, "")
                End If
                ' The key is switched to s_Product_ID only after AddQtySale and AddMucGia have
                ' run, so those two helpers see the table keyed by s_ID.
                tblProduct.PrimaryKey = New DataColumn() {tblProduct.Columns("s_Product_ID")}

            End If
        Catch ex As Exception

        End Try

        Return tblProduct

    End Function
    ''' <summary>
    ''' Lists visible products with stock across the login's permitted stores, quantity ordered but
    ''' not shipped (Dathang), and quantity still to be received on open purchase orders (Datnhap).
    ''' </summary>
    Function LayDanhSachHangHoa2(ByVal Nhom As String) As DataTable
        Dim sSQL As String = "Select ls.s_ID,ls.s_ProductGroupID,ls.s_Product_ID,ls.s_Name,ls.s_SName,ls.s_Unit,ls.m_UnitPurchase"
        sSQL += ",ls.m_UnitPrice,ls.b_IsService,ls.ItemCode,ls.f_TemplNum,ls.b_Visible,ls.b_isEndProduct,cast(0 as bit) as isSelect"
        sSQL += ",FullName=ls.s_Product_ID+' '+ls.NameEng"
        sSQL += ",FullNameEn=ls.NameEng"
        sSQL += ",Quicach=ls.s_Specification"
        sSQL += ",GhichuNhap=ls.s_NoteImport"
        sSQL += ",Ghichuban=ls.s_NoteOrder"
        sSQL += " ,pr.Qty as Tonkho"
        sSQL += " ,dh.Qty as Dathang"
        sSQL += " ,dn.Qty as Datnhap"
        ' Tonkho2 is projected stock, with nulls counted as 0. Example: 40 in stock, 15 to receive
        ' and 10 ordered gives 45.
        sSQL += " ,isnull(pr.Qty,0)+isnull(dn.Qty,0)-isnull(dh.Qty,0) as Tonkho2"

        sSQL += " From Ls_Products ls"
        sSQL += " LEFT JOIN (Select s_Product_ID,Sum(f_CurInstock) as Qty From PR_Product_Store"
        If m_UIDLogin.Trim.ToLower <> "admin" Then
            sSQL += " Where s_Store_ID IN " & Me.DanhSachKhoPhanQuyen(m_UIDLogin)
        End If
        sSQL += " Group by s_Product_ID) as pr On pr.s_Product_ID=ls.s_ID"

        sSQL += " LEFT JOIN V_Dathangchuaxuat dh On dh.s_Product_ID=ls.s_ID"

        ' Outstanding receipts come from purchase lines still short of their ordered quantity, on
        ' orders with b_inspect=1, b_IsFinish=0 and a state other than 2. Each line's shortfall is
        ' scaled by f_Convert and summed per product.
        sSQL += " LEFT JOIN ("
        sSQL += " Select dt.s_Product_ID,Qty=SUM(dt.f_Convert*(dt.f_Quantity-dt.f_QuantityReceive))"
        sSQL += " from PR_PurchaseImportDetails dt"
        sSQL += " JOIN LS_PurchaseImports ls ON dt.s_OrderID=ls.s_ID"
        sSQL += " where ls.b_inspect=1 AND ls.b_IsFinish=0"
        sSQL += " AND ls.s_StateID<>2"
        sSQL += " AND (dt.f_Quantity>dt.f_QuantityReceive)"
        sSQL += " Group by dt.s_Product_ID"
        sSQL += ") dn ON dn.s_Product_ID=ls.s_ID"

        sSQL += " where  ls.b_Visible=1"

        If Not Nhom = "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then
            sSQL += " AND ls.s_ProductGroupID=@Nhom"
        End If

        sSQL += " Order by ls.s_Name"

        Dim tblProduct As DataTable = Me.getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@Nhom", Nhom)})
        Try
            If Not tblProduct Is Nothing Then
                tblProduct.PrimaryKey = New DataColumn() {tblProduct.Columns("s_Product_ID")}

            End If
        Catch ex As Exception

        End Try

        Return tblProduct
    End Function


End Class
