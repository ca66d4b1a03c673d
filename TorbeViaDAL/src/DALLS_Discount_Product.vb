' Manages product discount campaigns in the database: it saves a campaign header to
' LS_Discount_Product and replaces its product lines through DALPR_Discount_ProductDetail,
' refusing the save when any product already belongs to an overlapping campaign of the same sale
' kind. Two import methods turn a table of shop product codes into this campaign's detail rows,
' then replace each detail's level or enclosed-item rows by deleting and rewriting them through
' their own data access classes. Read methods load campaigns through stored procedures and map
' each row to a model in setInfo. Lookup methods answer, for a product and a date, whether an
' active campaign applies and which percentage, amount or enclosed items it gives. Every query
' runs through getTableSQL or execSQL inherited from DALSQL.
Imports TorbeVia.Ulti
Imports TorbeVia.Model

Public Class DALLS_Discount_Product
    Inherits DALSQL
    ''' <summary>
    ''' Thứ tự data: ID, Qty, f_Discount, m_Discount, QtyKM
    ''' </summary>
    ''' <param name="ID"></param>
    ''' <param name="tbData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private isCus As Boolean = True
    ''' <summary>
    ''' Reads tbData by column position (product code, quantity threshold, percentage, money amount,
    ''' promotional quantity) and maps each code to this campaign's detail row. Each detail it finds
    ''' then has its level rows replaced by the collected ones. Returns True even when some details
    ''' fail to delete or save; only an exception returns False, after its message is logged.
    ''' </summary>
    Public Function ImportLevel(ByVal ID As String, ByVal tbData As DataTable) As Boolean
        Try
            Dim sql As String = ""
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Lấy DS sản phẩm KM theo code, lưu Detail_ID và Product vào table DS SP chính
            Dim tbData_SP As New DataTable
            ' One row per detail, enforced by the primary key; the second pass runs one
            ' delete-and-rewrite for each row here.
            tbData_SP.Columns.Add("Detail_ID") : tbData_SP.Columns.Add("Product_ID")
            tbData_SP.PrimaryKey = New DataColumn() {tbData_SP.Columns("Detail_ID")}
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Lưu DS hàng Level vào table tạm
            Dim tbLevel As New DataTable
            ' Holds every level row, so one detail can have several thresholds; this table has no
            ' key, so repeats are kept.
            tbLevel.Columns.Add("Detail_ID")
            tbLevel.Columns.Add("Qty", GetType(Double))
            tbLevel.Columns.Add("f_Dis", GetType(Double))
            tbLevel.Columns.Add("m_Dis", GetType(Double))
            tbLevel.Columns.Add("QtyKM", GetType(Double))
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim tbTemp As DataTable
            For Each row As DataRow In tbData.Rows
                ' Rows deleted in the caller's table are skipped, since reading the current values
                ' of a deleted DataRow throws.
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim s_Product_ID As String = row(0).ToString
                ' A blank threshold becomes 0, so the check below drops that row.
                Dim f_Qty As Double = IsNull(row(1), 0)
                Dim f_Dis As Double = IsNull(row(2), 0)
                Dim m_Dis As Double = IsNull(row(3), 0)
                Dim f_QtyKM As Double = IsNull(row(4), 0)
                ' Rows with no product code or a non-positive threshold are ignored; for example
                ' Qty 0 or -5 never creates a level.
                If s_Product_ID = "" OrElse f_Qty <= 0 Then Continue For
                Dim s_ID As String, s_ChildID As String
                ' Maps the shop product code in LS_Products.s_Product_ID to the internal product
                ' key stored on the detail, limited to this campaign; TOP 1 keeps a single detail
                ' if the product is listed more than once.
                sql = "Select TOP 1 dt.s_ID, dt.s_Product_ID"
                sql &= " from PR_Discount_ProductDetail dt  "
                sql &= " JOIN LS_Products p ON dt.s_Product_ID=p.s_ID"
                sql &= " where dt.s_Discount_ID=@ID"
                sql &= " AND p.s_Product_ID=@ProID"
                tbTemp = Me.getTableSQL(sql, _
                                              New SqlClient.SqlParameter("@ProID", s_Product_ID), _
                                              New SqlClient.SqlParameter("@ID", ID))
                ' Codes not listed in this campaign are skipped without any error.
                If tbTemp Is Nothing OrElse tbTemp.Rows.Count = 0 Then Continue For
                s_ID = tbTemp.Rows(0)("s_ID").ToString
                s_ChildID = tbTemp.Rows(0)("s_Product_ID").ToString
                ' The level is added before the duplicate check, so a code entered twice with
                ' different thresholds gives the same detail two levels.
                tbLevel.Rows.Add(s_ID, f_Qty, f_Dis, m_Dis, f_QtyKM)
                ' Single quotes are doubled so the ID can sit inside the DataTable filter
                ' expression.
                If tbData_SP.Select("Detail_ID='" & s_ID.Replace("'", "''") & "'").Length = 0 Then
                    tbData_SP.Rows.Add(s_ID, s_ChildID)
                End If
            Next
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Lưu data vào table thật
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim objDiscount_Level As New DALPR_Discount_ProductDetail_Level
            Dim arrTemp() As DataRow
            Dim s_DiscountDetail_ID As String
            Dim s_RootProduct_ID As String
            ' Second pass: each detail's old levels are deleted before the new set is written, so
            ' the import replaces them rather than adding to them.
            For Each drRoot As DataRow In tbData_SP.Rows
                If drRoot.RowState = DataRowState.Deleted Then Continue For
                s_DiscountDetail_ID = drRoot("Detail_ID").ToString
                s_RootProduct_ID = drRoot("Product_ID").ToString
                arrTemp = tbLevel.Select("Detail_ID='" & s_DiscountDetail_ID.Replace("'", "''") & "'")
                ' If the delete fails, this detail keeps its old levels and the loop moves on to
                ' the next detail.
                If Not objDiscount_Level.DELETEDB(s_DiscountDetail_ID, True) Then
                    GoTo NEXTROW
                End If
                Dim arr As IList(Of TorbeVia.Model.MPR_Discount_ProductDetail_Level) = New List(Of TorbeVia.Model.MPR_Discount_ProductDetail_Level)
                For Each rowLevel As DataRow In arrTemp
                    Dim obj As New TorbeVia.Model.MPR_Discount_ProductDetail_Level
                    obj.s_DiscountDetail_ID = s_DiscountDetail_ID
                    ' The Qty column is stored as m_MinRevenue, the field GetProductLevel orders
                    ' by.
                    obj.m_MinRevenue = IsNull(rowLevel("Qty"), 0)
                    obj.f_Percentage = IsNull(rowLevel("f_Dis"), 0)
                    obj.m_Discount = IsNull(rowLevel("m_Dis"), 0)
                    obj.f_PromotionalQuantity = IsNull(rowLevel("QtyKM"), 0)
                    arr.Add(obj)
                Next
                ' A failed write leaves this detail with no levels, because its old ones were
                ' already deleted above.
                If Not objDiscount_Level.UPDATEDB(arr, True) Then
                    GoTo NEXTROW
                End If
NEXTROW:
            Next
            Return True
        Catch ex As Exception
            WriteLog(ex.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' ID, MainID, Qty, EncloseID, EncloseQty
    ''' </summary>
    ''' <param name="ID"></param>
    ''' <param name="tbData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ImportHangKM_Kemtheo(ByVal ID As String, ByVal tbData As DataTable) As Boolean
        ' Follows the same two passes as ImportLevel, but for enclosed items. Each row gives the
        ' main product code, the enclosed product code and a quantity, read from columns 0, 1 and
        ' 2. Every detail found has its enclosed rows replaced. Only an exception returns False.
        Try
            Dim sql As String = ""
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Lấy DS sản phẩm KM theo code, lưu Detail_ID và Product vào table DS SP chính
            Dim tbData_SP As New DataTable
            tbData_SP.Columns.Add("Detail_ID") : tbData_SP.Columns.Add("Product_ID")
            tbData_SP.PrimaryKey = New DataColumn() {tbData_SP.Columns("Detail_ID")}
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Lưu DS hàng Level vào table tạm
            Dim tbLevel As New DataTable
            tbLevel.Columns.Add("Detail_ID") : tbLevel.Columns.Add("Product_ID")
            tbLevel.Columns.Add("Qty", GetType(Double))
            ' The composite key keeps one row per detail and enclosed product.
            tbLevel.PrimaryKey = New DataColumn() {tbLevel.Columns("Detail_ID"), tbLevel.Columns("Product_ID")}
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim tbTemp As DataTable
            For Each row As DataRow In tbData.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim s_Product_ID_Main As String = row(0).ToString
                Dim s_Product_ID_Enclose As String = row(1).ToString
                Dim f_Qty As Double = IsNull(row(2), 0)
                ' A row needs both codes and a positive quantity, otherwise it is skipped.
                If s_Product_ID_Main = "" OrElse s_Product_ID_Enclose = "" OrElse f_Qty <= 0 Then Continue For
                Dim s_ID As String, s_ChildID_Main As String, s_ChildID_Enclose As String
                sql = "Select TOP 1 dt.s_ID, dt.s_Product_ID"
                sql &= " from PR_Discount_ProductDetail dt  "
                sql &= " JOIN LS_Products p ON dt.s_Product_ID=p.s_ID"
                sql &= " where dt.s_Discount_ID=@ID"
                sql &= " AND p.s_Product_ID=@ProID"
                tbTemp = Me.getTableSQL(sql, _
                                              New SqlClient.SqlParameter("@ProID", s_Product_ID_Main), _
                                              New SqlClient.SqlParameter("@ID", ID))
                If tbTemp Is Nothing OrElse tbTemp.Rows.Count = 0 Then Continue For
                s_ID = tbTemp.Rows(0)("s_ID").ToString : s_ChildID_Main = tbTemp.Rows(0)("s_Product_ID").ToString
                ' The detail is registered before the enclosed code is resolved. A detail whose
                ' enclosed code is unknown therefore still has its old enclosed rows deleted in
                ' the second pass and is rewritten with whatever rows remain.
                If tbData_SP.Select("Detail_ID='" & s_ID.Replace("'", "''") & "'").Length = 0 Then
                    tbData_SP.Rows.Add(s_ID, s_ChildID_Main)
                End If
                ' Resolves the enclosed item's shop code to its internal key across all products,
                ' with no campaign filter.
                sql = "Select TOP 1 s_ID from LS_Products where s_Product_ID=@ProKM"
                tbTemp = Me.getTableSQL(sql, _
                                              New SqlClient.SqlParameter("@ProKM", s_Product_ID_Enclose))
                If tbTemp Is Nothing OrElse tbTemp.Rows.Count = 0 Then Continue For
                s_ChildID_Enclose = tbTemp.Rows(0)("s_ID").ToString
                ' Only the first quantity is kept per pair: rows (A, B, 2) then (A, B, 5) store
                ' quantity 2.
                If tbLevel.Select("Detail_ID='" & s_ID.Replace("'", "''") & "' AND Product_ID='" & s_ChildID_Enclose.Replace("'", "''") & "'").Length = 0 Then
                    tbLevel.Rows.Add(s_ID, s_ChildID_Enclose, f_Qty)
                End If
            Next
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Lưu data vào table thật
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim objDetail As New DALPR_Discount_ProductDetail_Enclose
            Dim arrTemp() As DataRow
            Dim s_DiscountDetail_ID As String
            Dim s_RootProduct_ID As String
            For Each drRoot As DataRow In tbData_SP.Rows
                If drRoot.RowState = DataRowState.Deleted Then Continue For
                s_DiscountDetail_ID = drRoot("Detail_ID").ToString
                s_RootProduct_ID = drRoot("Product_ID").ToString
                arrTemp = tbLevel.Select("Detail_ID='" & s_DiscountDetail_ID.Replace("'", "''") & "'")
                ' A failed delete skips this detail and leaves its existing enclosed rows in
                ' place.
                If Not objDetail.DELETEDB(s_DiscountDetail_ID, True) Then
                    GoTo NEXTROW
                End If
                Dim arr As IList(Of TorbeVia.Model.MPR_Discount_ProductDetail_Enclose) = New List(Of TorbeVia.Model.MPR_Discount_ProductDetail_Enclose)
                For Each rowLevel As DataRow In arrTemp
                    Dim obj As New TorbeVia.Model.MPR_Discount_ProductDetail_Enclose
                    obj.s_DiscountDetail_ID = s_DiscountDetail_ID
                    ' Every enclosed row carries the detail's root product key, linking the main
                    ' product to its enclosed item.
                    obj.s_Product_ID = s_RootProduct_ID
                    obj.s_EncloseProduct_ID = rowLevel("Product_ID").ToString
                    obj.f_EncloseQuantity = IsNull(rowLevel("Qty"), 0)
                    arr.Add(obj)
                Next
                If Not objDetail.UPDATEDB(arr, True) Then
                    GoTo NEXTROW
                End If
NEXTROW:
            Next
            Return True
        Catch ex As Exception
            WriteLog(ex.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Saves a campaign header, then replaces its product lines. The duplicate check runs first; if
    ''' any product overlaps another campaign, it returns False without writing anything and leaves
    ''' b_Dul set on the overlapping lines for the caller to read.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_Discount_Product) As Boolean
        Dim sql As String = "", paras() As SqlClient.SqlParameter
        ' Captured before s_ID is assigned, because the new ID would overwrite the empty value
        ' this test relies on.
        Dim isNew As Boolean = (m.s_ID = "")
        If checkDulicate(m) Then Return False
        If m.s_ID = "" Then
            ' The generated ID is written back into the model, so the caller holds it after the
            ' insert.
            m.s_ID = getNewID()
            sql = "Insert into [LS_Discount_Product]([s_ID], [s_Name], [d_FromDate], [d_ToDate], [s_Note], [b_Valid],isSale) "
            sql &= "values(@s_ID, @s_Name, @d_FromDate, @d_ToDate, @s_Note,  @b_Valid,@isSale)"
        Else
            sql = "Update [LS_Discount_Product] set [s_Name]=@s_Name, [d_FromDate]=@d_FromDate, "
            sql &= "[d_ToDate]=@d_ToDate, [s_Note]=@s_Note, "
            sql &= "[b_Valid]=@b_Valid,isSale=@isSale"
            sql &= " where [s_ID]=@s_ID"
        End If
        ' The same parameter set serves both the insert and the update.
        ReDim paras(7)
        paras(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        paras(1) = New SqlClient.SqlParameter("@s_Name", m.s_Name)
        paras(2) = New SqlClient.SqlParameter("@d_FromDate", m.d_FromDate)
        paras(3) = New SqlClient.SqlParameter("@d_ToDate", m.d_ToDate)
        paras(4) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        paras(5) = New SqlClient.SqlParameter("@i_Ordinal", m.i_Ordinal)
        paras(6) = New SqlClient.SqlParameter("@b_Valid", m.b_Valid)
        paras(7) = New SqlClient.SqlParameter("@isSale", m.isSale)
        If execSQL(sql, paras) Then
            Dim objDetail As New DALPR_Discount_ProductDetail
            ' All existing lines of the campaign are removed first, so the saved set ends up
            ' exactly equal to m.arrProduct.
            If Not objDetail.DELETEDB(m.s_ID, isCus) Then
                ' Any failure after the header write calls DELETEDB for this ID only when the
                ' campaign is new; an edited campaign keeps its saved data.
                If isNew Then DELETEDB(m.s_ID)
                Return False
            End If
            ' With a Nothing list the campaign is left with no product lines after the delete
            ' above.
            If m.arrProduct IsNot Nothing Then
                For Each odj As MPR_Discount_ProductDetail In m.arrProduct
                    ' Lines get the campaign ID here because a new campaign only has one after
                    ' getNewID.
                    odj.s_Discount_ID = m.s_ID
                Next
                If Not objDetail.UPDATEDB(m.arrProduct, isCus) Then
                    If isNew Then DELETEDB(m.s_ID)
                    Return False
                End If
            End If

            Return True
        Else
            If isNew Then DELETEDB(m.s_ID)
            Return False
        End If
    End Function
    ''' <summary>
    ''' Removes a campaign by ID through a stored procedure and returns execSQL's success flag;
    ''' UPDATEDB uses it to undo a new campaign whose save did not complete.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim sql As String, paras() As SqlClient.SqlParameter
        sql = "Exec sp_DeleteDiscount_forProduct @ID"
        ReDim paras(0)
        paras(0) = New SqlClient.SqlParameter("@ID", ID)
        Return execSQL(sql, paras)
    End Function
    ''' <summary>
    ''' Checks every line rather than stopping at the first hit, so each overlapping line gets b_Dul
    ''' set; returns True if any line did. A Nothing model or list counts as no duplicate. Flags
    ''' that are already True are not cleared here.
    ''' </summary>
    Public Function checkDulicate(ByVal m As MLS_Discount_Product) As Boolean
        If m Is Nothing Then Return False
        If m.arrProduct Is Nothing Then Return False
        Dim flag As Boolean = False
        For Each odj As MPR_Discount_ProductDetail In m.arrProduct
            Dim f As Boolean = checkDul(m.s_ID, odj.s_Product_ID, m.d_FromDate, m.d_ToDate, m.isSale)
            If f Then
                odj.b_Dul = True : flag = True
            End If
        Next
        Return flag
    End Function
    ''' <summary>
    ''' True when another campaign of the same sale kind lists this product and its day range
    ''' overlaps fromDate to toDate.
    ''' </summary>
    Private Function checkDul(ByVal s_Discount_ID As String, ByVal s_Product_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isSale As Boolean) As Boolean
        Dim tbCheck As DataTable
        Dim paras(4) As SqlClient.SqlParameter
        paras(0) = New SqlClient.SqlParameter("@s_Discount_ID", s_Discount_ID)
        paras(1) = New SqlClient.SqlParameter("@s_Product_ID", s_Product_ID)
        paras(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        paras(3) = New SqlClient.SqlParameter("@toDate", toDate)
        paras(4) = New SqlClient.SqlParameter("@isSale", isSale)
        Dim sql As String = "exec sp_checkDuplicate_Discount_forProduct @s_Discount_ID,@s_Product_ID,@fromDate,@toDate"
        sql = "Select TOP 1 s_Discount_ID from V_Discount_ProductDetail where isSale=@isSale"
        sql &= " AND (  "
        ' DATEDIFF(day, a, b) counts day boundaries from a to b, so times of day are ignored and
        ' both ends are inclusive. This test holds when the new start lies inside the existing
        ' range.
        sql &= " (Datediff(day,d_FromDate,@fromDate)>=0 and Datediff(day,d_ToDate,@fromDate)<=0)" 'Từ ngày bắt đầu đến bắt đầu
        sql &= " or (Datediff(day,d_FromDate,@toDate)>=0 and Datediff(day,d_ToDate,@toDate)<=0)" 'Từ ngày kết thúc đến kết thúc
        ' This test catches a new range that encloses an existing one. For example, existing days
        ' 5 to 10 against new days 1 to 20: neither new bound falls inside, but 1 is on or before
        ' 5 and 20 is on or after 10.
        sql &= " or (Datediff(day,d_FromDate,@fromDate)<=0 and Datediff(day,d_ToDate,@toDate)>=0)" 'Bao trùm luôn
        sql &= " )  "
        sql &= " and s_Product_ID=@s_Product_ID"
        ' A new campaign has an empty ID and is checked against all others. A saved campaign
        ' excludes itself, so saving it again does not flag its own lines.
        If s_Discount_ID <> "" Then
            sql &= " and s_Discount_ID<>@s_Discount_ID"
        End If
        tbCheck = getTableSQL(sql, paras)

        ' With no matching row the function ends without a Return and yields False, the default
        ' for Boolean.
        If tbCheck IsNot Nothing AndAlso tbCheck.Rows.Count > 0 Then Return True


    End Function
    ''' <summary>
    ''' Lấy danh sách đợt chiết khấu
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getList() As DataTable
        ' Loads all campaigns; ReDim to -1 gives an empty parameter array because the procedure
        ' takes no arguments.
        Dim sql As String = "Exec sp_getList_Discount_forProduct"
        Dim paras() As SqlClient.SqlParameter
        ReDim paras(-1)
        Return Me.getTableSQL(sql, paras)
    End Function
    ''' <summary>
    ''' Lấy DS đợt CK của sp
    ''' </summary>
    ''' <param name="fromDate"></param>
    ''' <param name="toDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getList(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        ' Campaigns for a date window, chosen by the stored procedure from the two dates.
        Dim sql As String = "Exec sp_getList_fromToDate_Discount_forProduct @fromDate,@toDate"
        Dim paras() As SqlClient.SqlParameter
        ReDim paras(1)
        paras(0) = New SqlClient.SqlParameter("@fromDate", fromDate)
        paras(1) = New SqlClient.SqlParameter("@toDate", toDate)
        Return Me.getTableSQL(sql, paras)
    End Function
    ''' <summary>
    ''' A Nothing table passes through as Nothing rather than an empty list. Each row is loaded with
    ''' fullInfo True, so every campaign costs one more query for its product lines.
    ''' </summary>
    Public Function getListArr() As IList(Of MLS_Discount_Product)
        Dim tb As DataTable = Me.getList
        If tb Is Nothing Then Return Nothing
        Dim arr As IList(Of MLS_Discount_Product) = New List(Of MLS_Discount_Product)
        For Each row As DataRow In tb.Rows
            arr.Add(setInfo(row, True))
        Next
        Return arr
    End Function
    ''' <summary>
    ''' Same mapping as the parameterless overload, applied to campaigns from the dated query.
    ''' </summary>
    Public Function getListArr(ByVal fromDate As Date, ByVal toDate As Date) As IList(Of MLS_Discount_Product)
        Dim tb As DataTable = Me.getList(fromDate, toDate)
        If tb Is Nothing Then Return Nothing
        Dim arr As IList(Of MLS_Discount_Product) = New List(Of MLS_Discount_Product)
        For Each row As DataRow In tb.Rows
            arr.Add(setInfo(row, True))
        Next
        Return arr
    End Function

    ''' <summary>
    ''' A Nothing table gives Nothing, while an unknown ID gives a fresh model with default fields,
    ''' so callers tell the two apart by the result's contents.
    ''' </summary>
    Public Function getInfo(ByVal ID As String, ByVal fullInfo As Boolean) As MLS_Discount_Product
        Dim sql As String = "Exec sp_getInfo_Discount_forProduct @ID"
        Dim tb As DataTable = Me.getTableSQL(sql, _
                                             New SqlClient.SqlParameter("@ID", ID))
        If tb Is Nothing Then Return Nothing
        Dim m As New MLS_Discount_Product
        If tb.Rows.Count > 0 Then
            m = setInfo(tb.Rows(0), fullInfo)
        End If
        Return m
    End Function
    Private Function setInfo(ByVal dr As DataRow, ByVal fullInfo As Boolean) As MLS_Discount_Product
        Dim obj As New TorbeVia.Model.MLS_Discount_Product
        If dr Is Nothing Then Return obj
        obj.s_ID = IsNull(dr("s_ID"), "")
        obj.s_Name = IsNull(dr("s_Name"), "")
        ' Null dates fall back to the current time.
        obj.d_FromDate = IsNull(dr("d_FromDate"), Now)
        obj.d_ToDate = IsNull(dr("d_ToDate"), Now)
        obj.s_Note = IsNull(dr("s_Note"), "")
        obj.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
        obj.b_Valid = IsNull(dr("b_Valid"), True)
        ' Null b_Valid and isSale both read as True.
        obj.isSale = IsNull(dr("isSale"), True)
        If fullInfo Then
            Dim objDetail As New DALPR_Discount_ProductDetail
            ' Passes the class field isCus, which nothing in this class changes from True, to the
            ' detail loader.
            obj.arrProduct = objDetail.getInfo(obj.s_ID, isCus)
        End If
        Return obj
    End Function
    Public Function LoadInfoProduct(ByVal ID As String) As DataTable
        Dim sql As String = "Exec sp_getInfoProduct_Discount_forProduct @ID"
        Dim tb As DataTable = Me.getTableSQL(sql, _
                                             New SqlClient.SqlParameter("@ID", ID))
        Return tb
    End Function
    ''' <summary>
    ''' lAY DS NHOM HANG
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getListGroup() As DataTable
        ' Puts a select-all row first in the product group list, with s_ID "0" and m_SelectAll as
        ' both code and name. getList must return a table, because NewRow is called on it
        ' directly.
        Dim obj As New DALLS_ProductGroups
        Dim tbData As DataTable = obj.getList
        Dim rowTemp As DataRow = tbData.NewRow
        rowTemp("s_ID") = "0"
        rowTemp("s_ProductGroup_ID") = m_SelectAll
        rowTemp("s_Name") = m_SelectAll

        tbData.Rows.InsertAt(rowTemp, 0)
        Return tbData
    End Function
    Public Function GetProductLevel(s_ID As String) As DataTable
        Dim sql As String = ""
        ' CK shows '-' when f_Percentage is -1 and the percentage as text otherwise. Rows come
        ' back in ascending threshold order, for example 10, 50, 100.
        sql = "Select CK=Case when f_Percentage=-1 then '-' Else cast(f_Percentage as nvarchar(10)) END,* from PR_Discount_ProductDetail_Level where s_DiscountDetail_ID=@s_ID " & _
               " order by m_MinRevenue asc"
        Dim tb As DataTable = Me.getTableSQL(sql, _
                                             New SqlClient.SqlParameter("@s_ID", s_ID))
        Return tb
    End Function
    ''' <summary>
    ''' Enclosed items for one detail and product, returned as the stored procedure gives them.
    ''' </summary>
    Public Function GetProductEnclose(s_ID As String, s_Product_ID As String) As DataTable
        Dim paras(1) As SqlClient.SqlParameter
        Dim sql As String = "Exec sp_GetProductEnclose_Discount_forProduct @s_ID,@s_Product_ID"
        paras(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        paras(1) = New SqlClient.SqlParameter("@s_Product_ID", s_Product_ID)
        Dim tb As DataTable = Me.getTableSQL(sql, _
                                               paras)
        If tb Is Nothing Then
            Return Nothing
        End If
        Return tb
    End Function

    ''' <summary>
    ''' True when the procedure returns any row for this product, revenue and date; a Nothing or
    ''' empty result means no discount.
    ''' </summary>
    Public Function checkProductDiscount(s_Product_ID As String, m_MinRevenue As Double, _
                                         dt_Date As DateTime) As Boolean
        Dim paras(2) As SqlClient.SqlParameter
        paras(0) = New SqlClient.SqlParameter("@s_Product_ID", s_Product_ID)
        paras(1) = New SqlClient.SqlParameter("@m_MinRevenue", m_MinRevenue)
        paras(2) = New SqlClient.SqlParameter("@dt_Date", dt_Date)
        Dim sql As String = ""
        sql = "Exec sp_checkProduct_Discount_forProduct @m_MinRevenue,@s_Product_ID,@dt_Date"
        Dim tb As DataTable = Me.getTableSQL(sql, paras)
        If tb IsNot Nothing Then
            If tb.Rows.Count > 0 Then
                Return True
            End If
        End If
        Return False 'Nếu không có chương trình chiết khấu
    End Function
    ''' <summary>
    ''' Returns at most one row of Per, Money and promotional quantity, taken from the first row the
    ''' procedure returns, and reports in fExists whether any discount applies. If nothing matched,
    ''' a second query looks for a valid campaign of this sale kind that covers the date and has a
    ''' level for the product. A hit there sets fExists True while the returned table stays empty,
    ''' so callers must check fExists and not only the row count.
    ''' </summary>
    Public Function getProductDiscount_DM(s_Product_ID As String, m_MinRevenue As Double, _
                                         dt_Date As DateTime, isSale As Boolean, ByRef fExists As Boolean) As DataTable
        Dim paras(3) As SqlClient.SqlParameter
        paras(0) = New SqlClient.SqlParameter("@s_Product_ID", s_Product_ID)
        paras(1) = New SqlClient.SqlParameter("@m_MinRevenue", m_MinRevenue)
        paras(2) = New SqlClient.SqlParameter("@dt_Date", dt_Date)
        paras(3) = New SqlClient.SqlParameter("@IsSale", isSale)
        Dim sql As String = ""
        sql = "exec sp_getInfoDiscount_forProduct @m_MinRevenue,@s_Product_ID,@dt_Date,@IsSale"
        Dim tb As DataTable, tbTemp As New DataTable
        tbTemp.Columns.Add("Per", GetType(Double))
        tbTemp.Columns.Add("Money", GetType(Double))
        tbTemp.Columns.Add("f_PromotionalQuantity", GetType(Double))
        fExists = False
        tb = Me.getTableSQL(sql, paras)
        If tb IsNot Nothing Then
            If tb.Rows.Count > 0 Then
                Dim rowTemp As DataRow = tbTemp.NewRow
                rowTemp(0) = IsNull(tb.Rows(0)("f_Percentage"), 0)
                rowTemp(1) = IsNull(tb.Rows(0)("m_Discount"), 0)
                rowTemp(2) = IsNull(tb.Rows(0)("f_PromotionalQuantity"), 0)
                tbTemp.Rows.Add(rowTemp)
                fExists = True
            End If
        End If
        '------------------------------------------------------------------------------------
        'Bổ sung tìm kiếm CK tức thời
        '-----------------------------------------------------------------------------------
        If tbTemp.Rows.Count = 0 Then
            ' Only f_Percentage is selected and its value is never read; the query serves as an
            ' existence test.
            sql = "SELECT TOP 1 prl.f_Percentage"
            sql &= " FROM LS_Discount_Product ls, PR_Discount_ProductDetail pr,"
            sql &= " PR_Discount_ProductDetail_Level prl  "
            sql &= " WHERE ls.s_id=pr.s_discount_id "
            sql &= " and pr.s_ID=prl.s_DiscountDetail_ID"
            sql &= " and ls.b_Valid=1 AND ls.isSale=@IsSale"
            sql &= " and datediff(day,ls.d_fromdate,@dt_Date)>=0 and datediff(day,ls.d_todate,@dt_Date)<=0"
            sql &= " and pr.s_product_ID=@s_Product_ID "
            ' The query names only @IsSale, @dt_Date and @s_Product_ID, so @m_MinRevenue is sent
            ' but no threshold is applied in this step.
            paras(0) = New SqlClient.SqlParameter("@s_Product_ID", s_Product_ID)
            paras(1) = New SqlClient.SqlParameter("@m_MinRevenue", m_MinRevenue)
            paras(2) = New SqlClient.SqlParameter("@dt_Date", dt_Date)
            paras(3) = New SqlClient.SqlParameter("@IsSale", isSale)
            tb = Me.getTableSQL(sql, paras)
            If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
                fExists = True
            End If
        End If
        Return tbTemp

    End Function
    ''' <summary>
    ''' Counts campaigns of the given sale kind that cover dt_Date and list the product with b_Norms
    ''' set, where a NULL b_Norms counts as 0. b_Valid is not part of this filter.
    ''' </summary>
    Public Function CheckIsNorms(ByVal s_Product_ID As String, ByVal dt_Date As DateTime, ByVal IsCus As Boolean) As Boolean
        Dim sql As String = ""

        sql = "Select count(*) as c FROM LS_Discount_Product ls, PR_Discount_ProductDetail pr"
        sql &= " where ls.isSale=@IsCus AND ls.s_id=pr.s_discount_id and pr.s_product_ID=@s_Product_ID"
        sql &= " and datediff(day,ls.d_fromdate,@dt_Date)>=0 and datediff(day,ls.d_todate,@dt_Date)<=0"
        sql &= " and isnull(pr.b_Norms,0)=1"

        Dim paras(2) As SqlClient.SqlParameter
        paras(0) = New SqlClient.SqlParameter("@s_Product_ID", s_Product_ID)
        paras(1) = New SqlClient.SqlParameter("@dt_Date", dt_Date)
        paras(2) = New SqlClient.SqlParameter("@IsCus", IsCus)

        Dim tb As DataTable

        tb = Me.getTableSQL(sql, paras)
        If tb IsNot Nothing Then
            ' COUNT(*) always returns exactly one row, so Rows(0) exists whenever a table comes
            ' back.
            If tb.Rows(0)("c") > 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Enclosed-item offers from V_Enclose whose required quantity is nonzero and no more than the
    ''' quantity bought. f_Norm selects i_Case 1 and 3, otherwise 1 and 2. Rows sort by i_Case, then
    ''' by largest requirement first, so within a case the first row is the highest tier reached.
    ''' For example, tiers 5 and 10 with f_Quantity 12 return 10 then 5; with 4, no rows.
    ''' </summary>
    Public Function getProductDiscount_Enclose(s_Product_ID As String, f_Quantity As Double, _
                                         dt_Date As DateTime, f_Norm As Boolean, isSale As Boolean) As DataTable

        Dim paras(3) As SqlClient.SqlParameter
        paras(0) = New SqlClient.SqlParameter("@s_Product_ID", s_Product_ID)
        paras(1) = New SqlClient.SqlParameter("@f_Quantity", f_Quantity)
        paras(2) = New SqlClient.SqlParameter("@dt_Date", dt_Date)
        paras(3) = New SqlClient.SqlParameter("@isSale", isSale)
        Dim sql As String = ""
        sql = "SELECT * from V_Enclose WHERE isSale=@isSale AND b_Valid=1"
        sql &= " and datediff(day,d_fromdate,@dt_Date)>=0 and datediff(day,d_todate,@dt_Date)<=0"
        sql &= " and s_product_ID=@s_Product_ID and f_Quantity<>0 and f_Quantity<=@f_Quantity"
        If f_Norm Then
            sql &= " and i_Case in (1,3)"
        Else
            sql &= " and i_Case in (1,2)"
        End If
        sql &= " order by i_Case asc,f_Quantity desc"
        Dim tb As DataTable = Me.getTableSQL(sql, paras)
        Return tb
    End Function

    ''' <summary>
    ''' True when at least one valid campaign of the given sale kind covers dt_Date by day. With no
    ''' match, or with no table, the function reaches its end and yields False.
    ''' </summary>
    Public Function checkDiscountProduct(ByVal dt_Date As DateTime, ByVal isSale As Boolean) As Boolean
        Dim paras(0) As SqlClient.SqlParameter
        paras(0) = New SqlClient.SqlParameter("@dt_Date", dt_Date)
        Dim sql As String = ""
        sql = "exec sp_checkDiscountProduct_forProduct @dt_Date"
        sql = "SELECT count(*) as num FROM LS_Discount_Product   "
        sql &= " WHERE datediff(day,d_fromdate,@dt_Date)>=0 and  "
        sql &= " datediff(day,d_todate,@dt_Date)<=0 and b_Valid=1 AND isSale=@isSale"

        ' These parameters are in a different order from the array built above; SqlClient binds
        ' parameters by name, so the order has no effect.
        Dim tb As DataTable = Me.getTableSQL(sql, New System.Data.SqlClient.SqlParameter("@isSale", isSale), _
                                             New System.Data.SqlClient.SqlParameter("@dt_Date", dt_Date))
        If tb IsNot Nothing Then
            If tb.Rows(0)("num") > 0 Then
                Return True
            End If
        End If
    End Function
End Class
