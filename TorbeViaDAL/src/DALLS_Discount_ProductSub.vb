' Stores and queries product discount programmes: header rows in LS_Discount_ProductSub, each
' owning detail rows that DALPR_Discount_ProductDetail saves and loads under the header's s_ID.
' UPDATEDB runs the duplicate check, writes the header, then replaces the details, undoing a fresh
' insert if a later step fails. The read methods build models through setInfo, which pulls each
' header's details with a second query. The pricing lookups filter headers by a calendar-day
' window, b_Valid=1 and s_ObjectID, and pick tier or enclose rows for one product.
Imports TorbeVia.Model
Imports System.Data.SqlClient
Imports TorbeVia.Ulti

Public Class DALLS_Discount_ProductSub
    Inherits DALSQL
    ''' <summary>
    ''' Passed unchanged to every DALPR_Discount_ProductDetail call here; nothing in this class
    ''' assigns it, so it stays False.
    ''' </summary>
    Dim isCus As Boolean = False
    Public Function UPDATEDB(ByVal m As MLS_Discount_ProductSub) As Boolean
        ' Runs before anything is written, so a conflicting programme leaves the database
        ' untouched and only sets b_Dul on the offending detail items.
        If checkDulicate(m) = True Then
            Return False
        End If
        Dim sql As String
        ' An empty s_ID marks a new header; this flag is captured before getNewID fills the ID,
        ' because the rollback steps below need it.
        Dim isNew As Boolean = (m.s_ID = "")
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            sql = "Insert into [LS_Discount_ProductSub]([s_ID], [s_Name], [s_ObjectID], [d_FromDate], [d_ToDate], [s_Note], [b_Valid]) "
            sql += " values(@s_ID, @s_Name, @s_ObjectID, @d_FromDate, @d_ToDate, @s_Note,  @b_Valid)"
        Else
            sql = "Update [LS_Discount_ProductSub] set [s_Name]=@s_Name, [s_ObjectID]=@s_ObjectID, [d_FromDate]=@d_FromDate, [d_ToDate]=@d_ToDate, [s_Note]=@s_Note, [b_Valid]=@b_Valid where [s_ID]=@s_ID"
        End If

        Dim p(7) As SqlParameter
        p(0) = New SqlParameter("@s_ID", m.s_ID)
        p(1) = New SqlParameter("@s_Name", m.s_Name)
        p(2) = New SqlParameter("@d_FromDate", m.d_FromDate)
        p(3) = New SqlParameter("@d_ToDate", m.d_ToDate)
        p(4) = New SqlParameter("@s_Note", m.s_Note)
        p(5) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        p(6) = New SqlParameter("@b_Valid", m.b_Valid)
        p(7) = New SqlParameter("@s_ObjectID", m.s_ObjectID)
        ' Details are replaced wholesale: all rows for this header are deleted, then the current
        ' arrProduct list is written back.
        If execSQL(sql, p) = True Then
            Dim dalProduct As New DALPR_Discount_ProductDetail
            If dalProduct.DELETEDB(m.s_ID, isCus) = False Then
                ' Only a newly inserted header is removed on failure; an existing header keeps the
                ' values the update just wrote.
                If isNew Then DELETEDB(m.s_ID)
                Return False
            End If
            
            If m.arrProduct IsNot Nothing Then
                ' Stamps the header ID onto each detail, which new items cannot have had before
                ' getNewID ran.
                For Each bm As MPR_Discount_ProductDetail In m.arrProduct
                    bm.s_Discount_ID = m.s_ID
                Next
                ' A Nothing arrProduct skips this block, so the header is then saved with all its
                ' previous details deleted.
                If dalProduct.UPDATEDB(m.arrProduct, isCus) = False Then
                    If isNew Then DELETEDB(m.s_ID)
                    Return False
                End If
            End If
            Return True
        End If
        If isNew Then DELETEDB(m.s_ID)
        Return False
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean

        Dim sql As String
        sql = "  Delete from [LS_Discount_ProductSub] where [s_ID]=@ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", ID)

        Return execSQL(sql, p)
    End Function
    ''' <summary>
    ''' Checks every detail item rather than stopping at the first hit, so the caller gets each
    ''' duplicate flagged. Returns False for a null model or a null product list.
    ''' </summary>
    Public Function checkDulicate(ByVal m As MLS_Discount_ProductSub) As Boolean
        If m Is Nothing Then
            Return False
        End If
        If m.arrProduct Is Nothing Then
            Return False
        End If
        Dim bRe As Boolean = False
        For Each bm As MPR_Discount_ProductDetail In m.arrProduct
            ' The header's own s_ID is passed so the procedure can tell this programme apart from
            ' others that overlap.
            If checkDul(m.s_ID, bm.s_Product_ID, m.d_FromDate, m.d_ToDate, m.s_ObjectID) = True Then
                bm.b_Dul = True
                bRe = True
            End If
        Next
        Return bRe
    End Function
    Private Function checkDul(ByVal s_Discount_ID As String, ByVal s_Product_ID As String, ByVal fromDate As DateTime, _
           ByVal toDate As DateTime, ByVal s_ObjectID As String) As Boolean
        Dim p(4) As SqlParameter
        p(0) = New SqlParameter("@s_Discount_ID", s_Discount_ID)
        p(1) = New SqlParameter("@s_Product_ID", s_Product_ID)
        p(2) = New SqlParameter("@fromDate", fromDate)
        p(3) = New SqlParameter("@toDate", toDate)
        p(4) = New SqlParameter("@s_ObjectID", s_ObjectID)
        Dim sql As String = "exec sp_checkDuplicate_Discount_forProductSub @s_Discount_ID, @s_Product_ID, @fromDate, @toDate, @s_ObjectID"
        Dim table As DataTable = getTableSQL(sql, p)
        ' A failed query counts as "no duplicate", so it does not block the save.
        If table Is Nothing Then Return False
        ' The procedure's result column c is read as a count; any value above zero means a
        ' conflict.
        If table.Rows(0)("c") > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function getList() As DataTable
        Dim sql As String = "Exec sp_getList_Discount_forProductSub"
        Return getTableSQL(sql)
    End Function
    Public Function getList(ByVal fromDate As DateTime, _
          ByVal toDate As DateTime) As DataTable
        Dim sql As String = "Exec sp_getList_fromToDate_Discount_forProductSub @fromDate,@toDate"
        Dim p(1) As SqlParameter
        p(0) = New SqlParameter("@fromDate", fromDate)
        p(1) = New SqlParameter("@toDate", toDate)
        Return getTableSQL(sql, p)

    End Function
    ''' <summary>
    ''' Each row goes through setInfo, which runs its own detail query. Ten headers therefore cost
    ''' eleven queries in all.
    ''' </summary>
    Public Function getListArr() As IList(Of MLS_Discount_ProductSub)
        Dim table As DataTable = getList()
        If table Is Nothing Then Return Nothing
        Dim arr As New List(Of MLS_Discount_ProductSub)
        For Each dr As DataRow In table.Rows
            arr.Add(setInfo(dr))
        Next

        Return arr
    End Function
    Public Function getListArr(ByVal fromDate As DateTime, _
           ByVal toDate As DateTime) As IList(Of MLS_Discount_ProductSub)
        Dim table As DataTable = getList(fromDate, toDate)
        If table Is Nothing Then Return Nothing
        Dim arr As New List(Of MLS_Discount_ProductSub)
        For Each dr As DataRow In table.Rows
            arr.Add(setInfo(dr))
        Next
        Return arr
    End Function
    Public Function getInfo(ByVal ID As String) As MLS_Discount_ProductSub
        Dim sql As String = " Select * from [LS_Discount_ProductSub] where [s_ID]=@ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", ID)
        Dim table As DataTable = getTableSQL(sql, p)
        ' A failed query gives Nothing, but a missing row gives a blank model whose empty s_ID
        ' would make UPDATEDB insert it as new.
        If table Is Nothing Then Return Nothing
        Dim m As New MLS_Discount_ProductSub
        If table.Rows.Count > 0 Then
            m = setInfo(table.Rows(0))
        End If
        Return m
    End Function
    Private Function setInfo(ByVal dr As DataRow) As MLS_Discount_ProductSub
        Dim m As New MLS_Discount_ProductSub
        If dr IsNot Nothing Then
            m.s_ID = IsNull(dr("s_ID"), "")
            m.s_Name = IsNull(dr("s_Name"), "")
            m.s_ObjectID = IsNull(dr("s_ObjectID"), "")
            ' Missing dates fall back to the current time, and a missing b_Valid becomes True.
            m.d_FromDate = IsNull(dr("d_FromDate"), Now)
            m.d_ToDate = IsNull(dr("d_ToDate"), Now)
            m.s_Note = IsNull(dr("s_Note"), "")
            m.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
            m.b_Valid = IsNull(dr("b_Valid"), True)
            Dim dalPr As New DALPR_Discount_ProductDetail
            m.arrProduct = dalPr.getInfo(m.s_ID, isCus)
        End If
        Return m
    End Function

    Public Function LoadInfoProduct(ByVal ID As String) As DataTable
        Dim sql As String = "Exec sp_getInfoProduct_Discount_forProductSub @ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", ID)
        Dim table As DataTable = getTableSQL(sql, p)
        If table Is Nothing Then Return Nothing
        Return table
    End Function
    Public Function getListGroup() As DataTable
        Dim dal As New DALLS_ProductGroups
        Dim table As DataTable = dal.getList()
        ' A "select all" row with s_ID "0" is inserted at index 0 of the product group list, so it
        ' shows first.
        Dim row As DataRow = table.NewRow
        row.Item("s_ID") = "0"
        row.Item("s_ProductGroup_ID") = m_SelectAll
        row.Item("s_Name") = m_SelectAll
        table.Rows.InsertAt(row, 0)
        Return table
    End Function
    Public Function GetProductLevel(ByVal s_ID As String) As DataTable
        Dim lSQL As String
        ' Tiers come back in ascending m_MinRevenue order, lowest threshold first.
        lSQL = " Select * from PR_Discount_ProductDetail_LevelSub where s_DiscountDetail_ID=@s_ID order by m_MinRevenue "

        Dim SArr(0) As SqlParameter
        SArr(0) = New SqlParameter("@s_ID", s_ID)
        Dim table As DataTable = getTableSQL(lSQL, SArr)
        If table Is Nothing Then Return Nothing
        Return table
    End Function
    Public Function GetProductEnclose(ByVal s_ID As String, ByVal s_Product_ID As String) As DataTable
        Dim lSQL As String
        lSQL = "Select * from V_Discount_ProductDetail_EncloseSub where s_DiscountDetail_ID=@s_ID and s_Product_ID=@s_Product_ID"

        Dim SArr(1) As SqlParameter
        SArr(0) = New SqlParameter("@s_ID", s_ID)
        SArr(1) = New SqlParameter("@s_Product_ID", s_Product_ID)
        Dim table As DataTable = getTableSQL(lSQL, SArr)
        If table Is Nothing Then Return Nothing
        Return table
    End Function
    ''' <summary>
    ''' True as soon as the procedure returns any row; the row contents are not read.
    ''' </summary>
    Public Function checkProductDiscount(ByVal s_Product_ID As String, _
        ByVal m_MinRevenue As Double, ByVal dt_Date As Date) As Boolean
        Dim SArr(2) As SqlParameter
        SArr(0) = New SqlParameter("@s_Product_ID", s_Product_ID)
        SArr(1) = New SqlParameter("@m_MinRevenue", m_MinRevenue)
        SArr(2) = New SqlParameter("@dt_Date", dt_Date)

        Dim lSQL As String = ""
        lSQL = "Exec sp_checkProduct_Discount_forProduct @m_MinRevenue,@s_Product_ID,@dt_Date"
        Dim table As DataTable = getTableSQL(lSQL, SArr)
        If table IsNot Nothing Then
            If table.Rows.Count > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    Public Function getProductDiscount(ByVal s_Product_ID As String, _
        ByVal m_MinRevenue As Double, ByVal dt_Date As Date, _
        ByVal s_ObjectID As String) As DataTable
        Dim SArr(3) As SqlParameter
        SArr(0) = New SqlParameter("@s_Product_ID", s_Product_ID)
        SArr(1) = New SqlParameter("@m_MinRevenue", m_MinRevenue)
        SArr(2) = New SqlParameter("@dt_Date", dt_Date)
        SArr(3) = New SqlParameter("@s_ObjectID", s_ObjectID)

        Dim lSQL As String = ""
        lSQL += "SELECT prl.* FROM LS_Discount_ProductSub ls, PR_Discount_ProductDetailSub pr,   "
        lSQL += " PR_Discount_ProductDetail_LevelSub prl"
        lSQL += " WHERE ls.s_id=pr.s_discount_id and pr.s_ID=prl.s_DiscountDetail_ID and ls.b_Valid=1 and   "
        ' The datediff tests compare calendar days only, giving d_FromDate <= dt_Date <= d_ToDate
        ' with both ends included and times ignored.
        lSQL += " datediff(day,ls.d_fromdate,@dt_Date)>=0 and datediff(day,ls.d_todate,@dt_Date)<=0 and  "
        ' The order is descending and only the first row is used, so the highest tier reached
        ' wins. With tiers 0, 1,000,000 and 5,000,000 and revenue 3,000,000, the matches are
        ' 1,000,000 and 0, so the 1,000,000 tier applies.
        lSQL += " pr.s_product_ID=@s_Product_ID and prl.m_MinRevenue<=@m_MinRevenue and ls.s_ObjectID =@s_ObjectID order by prl.m_MinRevenue desc  "


        ' The result always has exactly one row with Per and Money columns, which stay 0 when no
        ' tier matches or the query fails.
        Dim table As New DataTable
        Dim row As DataRow
        table.Columns.Add("Per", GetType(Double))
        table.Columns.Add("Money", GetType(Double))

        row = table.NewRow
        row.Item(0) = 0
        row.Item(1) = 0
        Dim atable As DataTable = getTableSQL(lSQL, SArr)
        If atable IsNot Nothing Then
            If atable.Rows.Count > 0 Then
                ' Reads f_Percentage and m_Discount from the winning tier; both may be set, and
                ' choosing between them is left to the caller.
                row.Item(0) = atable.Rows(0)("f_Percentage")
                row.Item(1) = atable.Rows(0)("m_Discount")
            End If
        End If
        table.Rows.Add(row)


        Return table
    End Function
    Public Function getProductDiscount_Enclose(ByVal s_Product_ID As String, _
       ByVal f_Quantity As Double, ByVal dt_Date As Date, _
       ByVal s_ObjectID As String, _
       Optional ByVal f_Norm As Boolean = False) As DataTable
        Dim SArr(3) As SqlParameter
        SArr(0) = New SqlParameter("@s_Product_ID", s_Product_ID)
        SArr(1) = New SqlParameter("@f_Quantity", f_Quantity)
        SArr(2) = New SqlParameter("@dt_Date", dt_Date)
        SArr(3) = New SqlParameter("@s_ObjectID", s_ObjectID)

        Dim lSQL As String = ""
        ' With f_Norm set, only i_Case 1 or 3 rows qualify, sorted by case and then by largest
        ' quantity threshold, so the first row is the best fit. Without it, all matching rows come
        ' back in no defined order.
        If f_Norm = True Then
            lSQL += " SELECT * from V_EncloseSub WHERE b_Valid=1 and s_ObjectID=@s_ObjectID and "
            lSQL += " datediff(day,d_fromdate,@dt_Date)>=0 and datediff(day,d_todate,@dt_Date)<=0 and "
            ' Rows with a zero threshold are excluded, and a threshold counts when the ordered
            ' quantity reaches it. Buying 12 matches thresholds of 5 and 10 but not 20.
            lSQL += " s_product_ID=@s_Product_ID and f_Quantity<>0 and f_Quantity<=@f_Quantity and i_Case in (1,3)"
            lSQL += " order by i_Case asc,f_Quantity desc"
        Else
            lSQL += "SELECT * from V_Enclosesub "
            lSQL += " WHERE b_Valid=1 and s_ObjectID=@s_ObjectID and "
            lSQL += " datediff(day,d_fromdate,@dt_Date)>=0 and datediff(day,d_todate,@dt_Date)<=0 and  "
            lSQL += " s_product_ID=@s_Product_ID and f_Quantity<>0 and f_Quantity<=@f_Quantity "
        End If
        ' Returned as is, so a failed query reaches the caller as Nothing.
        Dim table As DataTable = getTableSQL(lSQL, SArr)
        Return table
    End Function
    Public Function checkDiscountProduct(ByVal dt_Date As Date, ByVal s_ObjectID As String) As Boolean
        Dim SArr(1) As SqlParameter
        SArr(0) = New SqlParameter("@dt_Date", dt_Date)
        SArr(1) = New SqlParameter("@s_ObjectID", s_ObjectID)
        Dim lSQL As String = ""
        ' Counts valid programmes for this object whose day window covers dt_Date, using the same
        ' inclusive day test as the pricing queries.
        lSQL += "SELECT count(*) as num FROM LS_Discount_ProductSub"
        lSQL += " WHERE datediff(day,d_fromdate,@dt_Date)>=0 and"
        lSQL += " datediff(day,d_todate,@dt_Date)<=0 and b_Valid=1 and s_ObjectID=@s_ObjectID"
        Dim atable As DataTable = getTableSQL(lSQL, SArr)
        If atable IsNot Nothing Then
            ' Any positive count means at least one programme applies on that date; a failed query
            ' gives False.
            If atable.Rows(0).Item("num") > 0 Then
                Return True
            End If
        End If

        Return False
    End Function
End Class
