' Data access for sales quotes: it lists, exports, loads, saves, deletes and flags quote headers
' in Ls_Quote along with their detail rows in PR_Quote, all through the inherited getTableSQL,
' getDatasetSQL and execSQL helpers. Saving runs in one transaction: UPDATEDB writes the header,
' and on an update it first deletes the old detail rows in the same batch. It then hands each
' detail to UPDATE_Item on the same connection, which always inserts. Other methods shape
' purchase-order or order lines and headers into quote form so a new quote can be prefilled. A
' further group selects unsent headers and details for upload and marks them as sent.
Imports TorbeVia.Model
Imports System.Data.SqlClient
Imports System.Data
Imports TorbeVia.Ulti
Public Class DALLS_Quote
    Inherits DALSQL

    ''' <summary>
    ''' Filter choices for getList; the numbers are not the stored i_Status codes, for example
    ''' DangBaoGia (1) selects i_Status 0 and ThatBai (3) selects i_Status 2, TatCa adds no status
    ''' filter, and HetHieuLuc tests b_Valid instead of i_Status.
    ''' </summary>
    Public Enum StatusValue
        TatCa = 0
        DangBaoGia = 1
        ThanhCong = 2
        ThatBai = 3
        HetHieuLuc = 4
    End Enum
    ''' <summary>
    ''' Returns export rows from V_FullInfoQuote ordered by order date, order ID and ordinal. When
    ''' lst is empty, rows are filtered by the date clause and, for users other than admin (compared
    ''' case-insensitively), by their permitted customer groups. When lst is given, only the listed
    ''' quote IDs are returned and neither the date nor the group filter applies.
    ''' </summary>
    Public Function getListExport(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String, ByVal lst As String) As DataTable
        Dim sql As String
        ' Holds the four fixed parameters @fromDate, @toDate, @caseTime and @uid; they are always
        ' sent, whether or not the built query refers to them.
        Dim arrParam(3) As SqlClient.SqlParameter

        sql = "" : Dim query_Date As String
        Dim ids As New List(Of String)
        ' The date clause is appended only when getQueryDate returns a non-empty string, and only
        ' in the branch where lst is empty.
        query_Date = getQueryDate(cseTime, fromDate, toDate, "v.dt_OrderDate")
        sql = "Select *"
        sql += " from V_FullInfoQuote as v"
        If lst = "" Then
            sql += " where 1=1"
            If query_Date <> "" Then
                sql += query_Date
            End If
            If uid.ToLower <> "admin" Then
                sql += " AND v.s_ObjectGroup_ID IN " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            ' Each ID becomes its own numbered parameter instead of being pasted into the SQL; for
            ' example, lst "'A','B'" produces ids A and B and the clause "v.s_ID IN
            ' (@lst0,@lst1)".
            ids = SplitIDList(lst)
            Dim names As New List(Of String)
            For i As Integer = 0 To ids.Count - 1
                names.Add("@lst" & i)
            Next
            sql += " where v.s_ID IN (" & String.Join(",", names) & ")"
        End If
        sql += " Order by v.dt_OrderDate asc,v.s_Order_ID asc,v.i_Ordinal asc"
        If ids.Count > 0 Then
            ' Grows the array from 4 slots to 4 + ids.Count slots, since the upper bound 3 +
            ' ids.Count is inclusive; with two IDs it becomes indexes 0 to 5, and @lst0 and @lst1
            ' fill slots 4 and 5.
            ReDim Preserve arrParam(3 + ids.Count)
        End If
        arrParam(0) = New SqlParameter("@fromDate", fromDate)
        arrParam(1) = New SqlParameter("@toDate", toDate)
        arrParam(2) = New SqlParameter("@caseTime", cseTime)
        arrParam(3) = New SqlParameter("@uid", uid)
        For i As Integer = 0 To ids.Count - 1
            arrParam(4 + i) = New SqlParameter("@lst" & i, ids(i))
        Next
        Dim dt As DataTable = getTableSQL(sql, arrParam)
        Return dt
    End Function

    ''' <summary>
    ''' Splits a comma-separated ID list and strips SQL literal quoting from each entry. For
    ''' example, " N'O''Brien' " is trimmed, loses the N prefix, then loses its outer quotes while
    ''' '' becomes ', giving O'Brien. Unquoted entries are kept as trimmed, and an empty segment,
    ''' such as one after a trailing comma, yields an empty ID.
    ''' </summary>
    Private Shared Function SplitIDList(ByVal lst As String) As List(Of String)
        Dim ids As New List(Of String)
        For Each part As String In lst.Split(","c)
            Dim s As String = part.Trim()
            ' The length of at least 3 ensures the text has an N, an opening quote and a closing
            ' quote before the N is dropped; the quote check below then removes both quotes.
            If s.Length >= 3 AndAlso (s.StartsWith("N'") OrElse s.StartsWith("n'")) AndAlso s.EndsWith("'") Then
                s = s.Substring(1)
            End If
            If s.Length >= 2 AndAlso s.StartsWith("'") AndAlso s.EndsWith("'") Then
                s = s.Substring(1, s.Length - 2).Replace("''", "'")
            End If
            ids.Add(s)
        Next
        Return ids
    End Function

    ''' <summary>
    ''' Returns whatever result sets sp_GetInfoQuoteExportExcel produces for one quote, as a
    ''' DataSet.
    ''' </summary>
    Public Function getInfoExportExcel(ByVal ID As String) As DataSet
        Dim sql As String = "Exec sp_GetInfoQuoteExportExcel @ID"
        Return getDatasetSQL(sql, New SqlParameter("@ID", ID))
    End Function

    ''' <summary>
    ''' Saves a quote header and all its details in a single transaction and returns True only after
    ''' commit. An empty s_ID means insert: a new ID is generated and written back to m before any
    ''' SQL runs, so m keeps that ID even when the save fails. A non-empty s_ID means update, and
    ''' that same batch also deletes every PR_Quote row of the quote. The details are then
    ''' reinserted, so the saved detail set always equals m.ArrPRQuote. Any failed statement or
    ''' exception rolls back the transaction, and an exception's message is logged.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_Quote) As Boolean
        Dim cn As M_Connection = CreateTransaction() '<-----------Khoi tao Transaction
        If cn Is Nothing Then Return False

        Try
            Dim bIsUpdate As Boolean = False
            Dim sql As String = "", Col_Update As String = "", Col_Insert1 As String = "", Col_Insert2 As String = ""
            ' s_ContactID is written only when non-empty, so an empty contact leaves the column
            ' out of both the insert and the update. Col_Update supplies the insert's column name,
            ' Col_Insert2 the insert's value and Col_Insert1 the update's assignment.
            If m.s_ContactID <> "" Then
                Col_Update = ",[s_ContactID]"
                Col_Insert2 = " ,@s_ContactID"
                Col_Insert1 = ",[s_ContactID]=@s_ContactID"
            End If
            If m.s_ID = "" Then '<----------Thêm 
                m.s_ID = getNewID()
                ' The insert stamps dt_Create with the server time and leaves s_Editor and dt_Edit
                ' NULL; the m.dt_Create and m.dt_Edit values are not used.
                sql = "Insert into [Ls_Quote](Machinhanh,i_Status,[s_ID], [s_Order_ID], [dt_CreateDate], [dt_ValidDate], [b_Valid], [s_Object_ID], [s_Employee_ID], [s_Currency], [s_Word], f_VAT, [m_VAT], [m_Total1], [m_Discount], f_Deduction, m_Deduction, [m_Total2], [s_Note], [s_Status],i_TermID,s_Creator,s_Editor,dt_Create,dt_Edit,[s_IDFromHQ] " & Col_Update & ") "
                sql += " values(@Machinhanh,@i_Status,@s_ID, @s_Order_ID, @dt_CreateDate, @dt_ValidDate, @b_Valid, @s_Object_ID, @s_Employee_ID, @s_Currency, @s_Word, @f_VAT, @m_VAT, @m_Total1, @m_Discount, @f_Deduction, @m_Deduction, @m_Total2, @s_Note, @s_Status,@i_TermID,@s_Creator,NULL,getdate(),NULL,@s_IDFromHQ" & Col_Insert2 & ")"
            Else
                bIsUpdate = True
                sql = "Update [Ls_Quote] set "
                sql += " [s_Order_ID]=@s_Order_ID"
                sql += ", [dt_CreateDate]=@dt_CreateDate"
                sql += ", [dt_ValidDate]=@dt_ValidDate"
                sql += ", [b_Valid]=@b_Valid"
                sql += ", [s_Object_ID]=@s_Object_ID"
                sql += ", [s_Employee_ID]=@s_Employee_ID"
                sql += ", [s_Currency]=@s_Currency"
                sql += ", [s_Word]=@s_Word"
                sql += ", [f_VAT]=@f_VAT"
                sql += ", [m_VAT]=@m_VAT"
                sql += ", [m_Total1]=@m_Total1"
                sql += ", [m_Discount]=@m_Discount"
                sql += ", [f_Deduction]=@f_Deduction"
                sql += ", [m_Deduction]=@m_Deduction"
                sql += ", [m_Total2]=@m_Total2"
                sql += ", [s_Note]=@s_Note"
                sql += ", [s_Status]=@s_Status"
                sql += ", [i_Status]=@i_Status"
                sql += ", i_TermID=@i_TermID"
                sql += ", s_Editor=@s_Editor"
                sql += ", dt_Edit=getdate()" & Col_Insert1
                sql += " WHERE [s_ID]=@s_ID"

                ' Clears the existing detail rows in the same batch as the header update, because
                ' UPDATE_Item only inserts; without this, every save would duplicate the lines.
                sql += " DELETE FROM PR_Quote WHERE s_Order_ID=@s_ID"
            End If

            ' One 28-entry array serves both the insert and the update statement; a statement
            ' simply ignores the parameters it does not reference.
            Dim arrParam(27) As SqlClient.SqlParameter

            arrParam(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
            arrParam(1) = New SqlClient.SqlParameter("@s_Order_ID", m.s_Order_ID)
            arrParam(2) = New SqlClient.SqlParameter("@dt_CreateDate", m.dt_CreateDate)
            arrParam(3) = New SqlClient.SqlParameter("@dt_ValidDate", m.dt_ValidDate)
            arrParam(4) = New SqlClient.SqlParameter("@b_Valid", m.b_Valid)
            arrParam(5) = New SqlClient.SqlParameter("@s_Object_ID", m.s_Object_ID)
            arrParam(6) = New SqlClient.SqlParameter("@s_Employee_ID", m.s_Employee_ID)
            arrParam(7) = New SqlClient.SqlParameter("@s_Currency", m.s_Currency)
            arrParam(8) = New SqlClient.SqlParameter("@s_Word", m.s_Word)
            arrParam(9) = New SqlClient.SqlParameter("@m_VAT", m.m_VAT)
            arrParam(10) = New SqlClient.SqlParameter("@m_Total1", m.m_Total1)
            arrParam(11) = New SqlClient.SqlParameter("@m_Discount", m.m_Discount)
            arrParam(12) = New SqlClient.SqlParameter("@m_Total2", m.m_Total2)
            arrParam(13) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
            arrParam(14) = New SqlClient.SqlParameter("@i_IDSort", m.i_IDSort)
            arrParam(15) = New SqlClient.SqlParameter("@s_Status", m.s_Status)
            arrParam(16) = New SqlParameter("@m_Deduction", m.m_Deduction)
            arrParam(17) = New SqlParameter("@f_VAT", m.f_VAT)
            arrParam(18) = New SqlClient.SqlParameter("@f_Deduction", m.f_Deduction)
            arrParam(19) = New SqlClient.SqlParameter("@i_TermID", m.i_TermID)
            arrParam(20) = New SqlClient.SqlParameter("@s_Creator", m.s_Creator)
            arrParam(21) = New SqlClient.SqlParameter("@s_Editor", m.s_Editor)
            arrParam(22) = New SqlClient.SqlParameter("@dt_Create", m.dt_Create)
            arrParam(23) = New SqlClient.SqlParameter("@dt_Edit", m.dt_Edit)
            arrParam(24) = New SqlClient.SqlParameter("@s_ContactID", m.s_ContactID)
            arrParam(25) = New SqlClient.SqlParameter("@s_IDFromHQ", m.s_IDFromHQ)
            arrParam(26) = New SqlClient.SqlParameter("@i_Status", m.i_Status)
            ' The branch code comes from m_Machinhanh rather than from m.Machinhanh; in the update
            ' it is sent but not written.
            arrParam(27) = New SqlClient.SqlParameter("@Machinhanh", m_Machinhanh)

            If execSQL(cn, sql, arrParam) Then
                If Not m.ArrPRQuote Is Nothing Then
                    For Each n As MPR_Quote In m.ArrPRQuote
                        If Not n Is Nothing Then
                            ' Details are linked to the header's s_ID, not to its s_Order_ID
                            ' document number.
                            n.s_Order_ID = m.s_ID
                            ' Runs on the same transaction connection, so a failure in any line
                            ' undoes the header change and the delete of the old lines.
                            If Not UPDATE_Item(n, cn) Then
                                cn.Rollback()
                                Return False
                            End If
                        End If
                    Next
                End If
                cn.Commit()
                Return True
            End If
            cn.Rollback()
        Catch ex As Exception
            If Not cn Is Nothing Then
                cn.Rollback()
            End If
            WriteLog(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Inserts one detail row on the caller's transaction connection and returns execSQL's result.
    ''' It never updates, so UPDATEDB must have removed the old rows first. A line with an empty
    ''' s_ID gets a new ID; a line that already has one is reinserted under the same ID.
    ''' </summary>
    Private Function UPDATE_Item(ByVal m As MPR_Quote, ByVal cn As M_Connection) As Boolean
        Dim sql As String = ""
        If m.s_ID = "" Then
            m.s_ID = getNewID()
        End If
        sql = "Insert into [PR_Quote](QuidoiDVT,f_Discount2,s1,s2,s3,s4,s5,[s_ID], [s_Order_ID], [s_Product_ID], [s_Unit], [f_Exchange], [f_Quantity], "
        sql += " [m_Price], [f_Discount], m_Discount, s_Note, f_VAT,f_QD1,f_QD2,f_QD3,f_QD4,f_QD5) "
        sql += " values(@QuidoiDVT,@f_Discount2,@s1,@s2,@s3,@s4,@s5,@s_ID, @s_Order_ID, @s_Product_ID, @s_Unit, @f_Exchange, @f_Quantity, "
        sql += " @m_Price, @f_Discount, @m_Discount, @s_Note, @f_VAT,@f_QD1,@f_QD2,@f_QD3,@f_QD4,@f_QD5)"

        Dim arrParam(23) As SqlClient.SqlParameter
        arrParam(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        arrParam(1) = New SqlClient.SqlParameter("@s_Order_ID", m.s_Order_ID)
        arrParam(2) = New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)
        arrParam(3) = New SqlClient.SqlParameter("@s_Unit", m.s_Unit)
        arrParam(4) = New SqlClient.SqlParameter("@f_Exchange", m.f_Exchange)
        arrParam(5) = New SqlClient.SqlParameter("@f_Quantity", m.f_Quantity)
        arrParam(6) = New SqlClient.SqlParameter("@m_Price", m.m_Price)
        arrParam(7) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
        arrParam(8) = New SqlClient.SqlParameter("@i_IDSort", m.i_IDSort)
        arrParam(9) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        arrParam(10) = New SqlParameter("@f_VAT", m.f_VAT)
        arrParam(11) = New SqlClient.SqlParameter("@m_Discount", m.m_Discount)
        arrParam(12) = New SqlClient.SqlParameter("@f_QD1", m.f_QD1)
        arrParam(13) = New SqlClient.SqlParameter("@f_QD2", m.f_QD2)
        arrParam(14) = New SqlClient.SqlParameter("@f_QD3", m.f_QD3)
        arrParam(15) = New SqlClient.SqlParameter("@f_QD4", m.f_QD4)
        arrParam(16) = New SqlClient.SqlParameter("@f_QD5", m.f_QD5)
        arrParam(17) = New SqlClient.SqlParameter("@s1", m.s1)
        arrParam(18) = New SqlClient.SqlParameter("@s2", m.s2)
        arrParam(19) = New SqlClient.SqlParameter("@s3", m.s3)
        arrParam(20) = New SqlClient.SqlParameter("@s4", m.s4)
        arrParam(21) = New SqlClient.SqlParameter("@s5", m.s5)
        arrParam(22) = New SqlClient.SqlParameter("@f_Discount2", m.f_Discount2)
        arrParam(23) = New SqlClient.SqlParameter("@QuidoiDVT", m.QuidoiDVT)
        Return execSQL(cn, sql, arrParam)
    End Function

    ''' <summary>
    ''' Returns True when some other quote, one whose s_ID differs from the given one, already uses
    ''' this s_Order_ID number. Pass the edited quote's s_ID when updating so it does not match
    ''' itself; for a new quote, the header's s_ID is still empty, so every quote with that number
    ''' counts.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Dim sql As String = "Select TOP 1 1 as c from Ls_Quote where s_Order_ID=@s_Order_ID and s_ID<>@s_ID"
        Dim arrParam(1) As SqlClient.SqlParameter
        arrParam(0) = New SqlClient.SqlParameter("@s_Order_ID", s_Order_ID)
        arrParam(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim dt As DataTable = getTableSQL(sql, arrParam)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Return True
        Else

        End If
        Return False
    End Function

    ''' <summary>
    ''' Turns the getDetail rows into MPR_Quote objects in i_IDSort order and returns an empty list
    ''' when the table is Nothing. s_ID and s_Order_ID are assigned directly from the row; text
    ''' columns use ToString, and the numeric and product-attribute columns go through IsNull with a
    ''' fallback of 0 or an empty string.
    ''' </summary>
    Public Function getInfoDetail(ByVal Order_ID As String) As IList(Of MPR_Quote)
        Dim dt As DataTable = getDetail(Order_ID)
        Dim arr As New List(Of MPR_Quote)
        If Not dt Is Nothing Then
            For Each dr As DataRow In dt.Rows
                Dim item As New MPR_Quote
                With item
                    .s_ID = dr("s_ID")
                    .s_Order_ID = dr("s_Order_ID")
                    .s_Product_ID = dr("s_Product_ID").ToString
                    .s_Unit = dr("s_Unit").ToString
                    .f_Exchange = IsNull(dr("f_Exchange"), 0)
                    .f_QD1 = IsNull(dr("f_QD1"), 0)
                    .f_QD2 = IsNull(dr("f_QD2"), 0)
                    .f_QD3 = IsNull(dr("f_QD3"), 0)
                    .f_QD4 = IsNull(dr("f_QD4"), 0)
                    .f_QD5 = IsNull(dr("f_QD5"), 0)
                    .f_Quantity = IsNull(dr("f_Quantity"), 0)
                    .m_Price = IsNull(dr("m_Price"), 0)
                    .f_Discount = IsNull(dr("f_Discount"), 0)
                    .f_Discount2 = IsNull(dr("f_Discount2"), 0)
                    .m_Discount = IsNull(dr("m_Discount"), 0)
                    .i_IDSort = IsNull(dr("i_IDSort"), 0)
                    .s_Note = dr("s_Note").ToString
                    .s1 = dr("s1").ToString
                    .s2 = dr("s2").ToString
                    .s3 = dr("s3").ToString
                    .s4 = dr("s4").ToString
                    .s5 = dr("s5").ToString
                    .f_VAT = IsNull(dr("f_VAT"), 0)

                    ' These product attributes come from the V_QuoteDetail view, not from
                    ' PR_Quote; UPDATE_Item does not save them back.
                    .s_Specification = IsNull(dr("s_Specification"), "")
                    .s_Quantification = IsNull(dr("s_Quantification"), "")
                    .s_Color = IsNull(dr("s_Color"), "")
                    .i_Grossweight = IsNull(dr("i_Grossweight"), 0)
                    .i_Netweight = IsNull(dr("i_Netweight"), 0)
                End With
                arr.Add(item)
            Next
        End If

        Return arr
    End Function

    ''' <summary>
    ''' Reads a quote's detail rows from V_QuoteDetail in i_IDSort order; getInfoDetail depends on
    ''' this order to rebuild the lines.
    ''' </summary>
    Public Function getDetail(ByVal Order_ID As String) As DataTable
        Dim sql As String = ""
        sql = "SELECT *"
        sql += " From V_QuoteDetail"
        sql += " WHERE s_Order_ID=@Order_ID "
        sql += " Order by i_IDSort"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@Order_ID", Order_ID))
        Return dt
    End Function

    ''' <summary>
    ''' Reads purchase-order lines as quote-detail-shaped rows, with columns renamed to match
    ''' MPR_Quote fields, so they can prefill a new quote. s_ID and s_Order_ID come back empty, so
    ''' UPDATE_Item gives each line a new ID when it is saved.
    ''' </summary>
    Public Function getListProduct_PR_PurchaseOrderDetails(ByVal OrderID As String) As DataTable
        Dim sql As String = "Exec [sp_getListProduct_PR_PurchaseOrderDetails] @OrderID"
        sql = "SELECT s_ID='', s_Order_ID='', dt.s_Product_ID"
        ' The unit name falls back to the product's own s_Unit when the line's unit has no
        ' matching Pr_Product_Units row.
        sql += ",s_Unit=ISNULL(pro.s_Unit,lspro.s_Unit), f_Exchange=dt.f_Convert"
        sql += ",dt.f_Quantity, dt.m_Price, dt.f_Discount, dt.f_Discount2, dt.m_Discount, i_IDSort=dt.i_Ordinal, dt.s_Note, dt.f_VAT "
        ' Line total after the amount discount and then two stacked percentage discounts; for
        ' example, quantity 2, price 100, m_Discount 10, f_Discount 10 and f_Discount2 5 give 2 ×
        ' 90 × 0.9 × 0.95 = 153.9.
        sql += ",ProTotal=dt.f_Quantity * (dt.m_Price - dt.m_Discount)*(1-dt.f_Discount /100)*(1-dt.f_Discount2 /100) "
        ' OriginalPrice divides the line price by its conversion factor; for example, price 120
        ' with f_Convert 12 gives 10.
        sql += ",ProductName=p.s_Name,ProductID=p.s_Product_ID ,OriginalPrice=dt.m_Price/dt.f_Convert"
        sql += ",f_QD1=dt.f_QD1,f_QD2=dt.f_QD2,f_QD3=dt.f_QD3,f_QD4=dt.f_QD4,f_QD5=dt.f_QD5"
        sql += ",lspro.s_Specification ,lspro.s_Quantification ,lspro.s_Color,lspro.i_nOrverDate,lspro.f_taxVAT"
        sql += ",pa.i_Grossweight,pa.i_Netweight"
        sql += " FROM PR_PurchaseOrderDetails dt"
        sql += " JOIN Ls_Products p ON dt.s_Product_ID=p.s_ID "
        sql += " LEFT JOIN Pr_Product_Units pro ON dt.s_Unit=pro.s_ID "
        sql += " LEFT JOIN Ls_Products lspro ON dt.s_Product_ID=lspro.s_ID"
        ' A product with several PR_Package rows produces one output row per package.
        sql += " Left join PR_Package pa ON lspro.s_ID=pa.s_Product_ID"
        sql += " where dt.s_OrderID=@OrderID"
        sql += " Order by dt.i_Ordinal"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@OrderID", OrderID))
        Return dt
    End Function

    ''' <summary>
    ''' Same shape as the purchase-order version, but it reads from V_FullOrderDetails and maps that
    ''' view's f_Col1 to f_Col5 onto f_QD1 to f_QD5.
    ''' </summary>
    Public Function getListProduct_PR_OrderDetails(ByVal OrderID As String) As DataTable
        Dim sql As String = "Exec sp_getListProduct_PR_OrderDetails @OrderID"
        sql = "SELECT s_ID='', s_Order_ID='', dt.s_Product_ID"
        sql += ", s_Unit=ISNULL(pro.s_Unit,lspro.s_Unit), f_Exchange=dt.f_Convert"
        sql += ",dt.f_Quantity, dt.m_Price, dt.f_Discount, dt.f_Discount2, dt.m_Discount, i_IDSort=dt.i_Ordinal, dt.s_Note, dt.f_VAT "
        sql += ",ProTotal=dt.f_Quantity * (dt.m_Price - dt.m_Discount)*(1-dt.f_Discount /100)*(1-dt.f_Discount2 /100)"
        sql += ",ProductName=p.s_Name,ProductID=p.s_Product_ID ,OriginalPrice=dt.m_Price/dt.f_Convert"
        sql += ",f_QD1=dt.f_Col1,f_QD2=dt.f_Col2,f_QD3=dt.f_Col3,f_QD4=dt.f_Col4,f_QD5=dt.f_Col5"
        sql += ",lspro.s_Specification ,lspro.s_Quantification ,lspro.s_Color,lspro.i_nOrverDate,lspro.f_taxVAT"
        sql += ",pa.i_Grossweight,pa.i_Netweight"
        sql += " FROM V_FullOrderDetails dt"
        sql += " JOIN Ls_Products p ON dt.s_Product_ID=p.s_ID"
        sql += " LEFT JOIN Pr_Product_Units pro ON dt.s_Unit=pro.s_ID"
        sql += " LEFT JOIN Ls_Products lspro ON dt.s_Product_ID=lspro.s_ID"
        sql += " Left join PR_Package pa ON lspro.s_ID=pa.s_Product_ID"
        sql += " where dt.s_OrderID=@OrderID"
        sql += " Order by dt.i_Ordinal"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@OrderID", OrderID))
        Return dt
    End Function
    Public Function CheckDel(ByVal ID As String) As Boolean

        Return True
    End Function
    ''' <summary>
    ''' Runs sp_CheckDelete_quote and returns True when the c column of either of its first two rows
    ''' is above zero. The result therefore needs at least two rows; with fewer, indexing row 1
    ''' throws.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim sql As String = "Exec sp_CheckDelete_quote @s_ID"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@s_ID", ID))
        If Not dt Is Nothing Then
            If dt.Rows(0)("c") > 0 Or dt.Rows(1)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        Else

        End If

    End Function
    ''' <summary>
    ''' Deletes through sp_DELETE_Quote and passes on execSQL's success flag.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim sql As String = "exec sp_DELETE_Quote @ID"
        If execSQL(sql, New SqlParameter("@ID", ID)) Then
            Return True
        Else

        End If
        Return False
    End Function

    ''' <summary>
    ''' Lists quotes for the grid, with a display status in s_trangthai plus the customer-group name
    ''' and code. Because b_Valid = 0 is tested first, an invalid quote shows Hết hiệu lực whatever
    ''' its i_Status. Extra customer columns from getlistColumnShow are added, and Ls_Objects is
    ''' joined, only when that list is non-empty.
    ''' </summary>
    Public Function getList(ByVal thoiGian As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, TinhTrang As StatusValue, ByVal uid As String) As DataTable
        Dim collist As String = getlistColumnShow("Quote", "Ls_Objects", "o")
        Dim sql As String = "Select"
        sql += " s_trangthai=case "
        sql += " when v.b_Valid=0 then N'Hết hiệu lực' "
        sql += " when v.i_Status=0 then N'Đang báo giá'"
        sql += " when v.i_Status=1 then N'Thành công'"
        sql += " when v.i_Status=2 then N'Thất bại'"
        sql += " End"
        sql += " , v.*"
        sql += " ,og.s_Name as TenNhomKH,og.s_ObjectGroup_ID as MaNhomKH"
        If collist <> "" Then
            sql += "," & collist
        End If
        sql += " from V_Quote v"
        If collist <> "" Then
            sql += " LEFT JOIN LS_Objects o ON v.s_Object_ID = o.s_ID"
        End If
        sql += " LEFT JOIN Ls_ObjectGroups og ON v.s_ObjectGroup_ID=og.s_ID"
        sql += "  Where 1=1"
        Dim CreateDate As String = "v.dt_CreateDate"
        Dim query_Date As String = getQueryDate(thoiGian, fromDate, toDate, CreateDate)
        If query_Date <> "" Then
            sql += query_Date
        End If
        Select Case TinhTrang
            Case StatusValue.DangBaoGia
                sql += " and v.i_Status=0"
            Case StatusValue.ThanhCong
                sql += " and v.i_Status=1"
            Case StatusValue.ThatBai
                sql += " and v.i_Status=2"
            Case StatusValue.HetHieuLuc
                ' A NULL b_Valid counts as invalid here through isnull(…,0); the s_trangthai CASE
                ' above leaves such a row NULL unless i_Status matches.
                sql += " and isnull(v.b_Valid,0)=0"
        End Select
        ' Users other than admin see only quotes that are both in their permitted customer groups
        ' and owned by their permitted employees.
        If uid.ToLower <> "admin" Then
            sql += " and v.s_ObjectGroup_ID in" & DanhsachPhanquyenNhomKH(uid)
            sql += " AND v.s_Employee_ID IN " & DanhsachPhanquyenNhanvien(uid)
        End If
        ' The branch restriction is added only in multi-branch mode and is built for the v alias.
        If m_Multichinhanh Then
            sql += PhanQuyenChinhanh(uid, "v")
        End If
        sql += " ORDER BY v.dt_CreateDate DESC, v.i_IDSort DESC"
        Dim arrParam(2) As SqlClient.SqlParameter
        arrParam(0) = New SqlClient.SqlParameter("@fromDate", fromDate)
        arrParam(1) = New SqlClient.SqlParameter("@toDate", toDate)
        arrParam(2) = New SqlClient.SqlParameter("@uid", uid)
        Return getTableSQL(sql, arrParam)
    End Function

    ''' <summary>
    ''' Returns the quote's creation date, or the current time when the query fails or no quote has
    ''' that ID.
    ''' </summary>
    Public Function getDate_Quote(ByVal ID As String) As Date
        Dim dt As DataTable = getTableSQL("select dt_CreateDate from LS_Quote where s_ID=@s_ID", New SqlParameter("@s_ID", ID))
        If dt Is Nothing Then
            Return Now
        Else
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("dt_CreateDate")
            Else
                Return Now
            End If
        End If
    End Function
    ''' <summary>
    ''' Loads one quote through sp_getInfo_Quote together with its details. When nothing is found it
    ''' returns a new, empty MLS_Quote rather than Nothing. Missing dates fall back to Now, flags to
    ''' False and numbers to 0.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_Quote
        Dim sql As String = "Exec sp_getInfo_Quote @s_ID"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@s_ID", ID))
        Dim m As New MLS_Quote
        If Not dt Is Nothing Then
            If Not dt.Rows Is Nothing AndAlso dt.Rows.Count > 0 Then
                m.s_ID = dt.Rows(0)("s_ID").ToString
                m.s_Order_ID = dt.Rows(0)("s_Order_ID").ToString
                m.dt_CreateDate = IsNull(dt.Rows(0)("dt_CreateDate"), Now)
                m.dt_ValidDate = IsNull(dt.Rows(0)("dt_ValidDate"), Now)
                m.b_Valid = IsNull(dt.Rows(0)("b_Valid"), False)
                m.s_Object_ID = dt.Rows(0)("s_Object_ID").ToString
                m.s_Employee_ID = dt.Rows(0)("s_Employee_ID").ToString
                m.s_Currency = dt.Rows(0)("s_Currency").ToString
                m.s_Word = dt.Rows(0)("s_Word").ToString
                m.f_VAT = IsNull(dt.Rows(0)("f_VAT"), 0)
                m.m_VAT = IsNull(dt.Rows(0)("m_VAT"), 0)
                m.m_Total1 = IsNull(dt.Rows(0)("m_Total1"), 0)
                m.m_Discount = IsNull(dt.Rows(0)("m_Discount"), 0)
                m.f_Deduction = IsNull(dt.Rows(0)("f_Deduction"), 0)
                m.m_Deduction = IsNull(dt.Rows(0)("m_Deduction"), 0)
                m.m_Total2 = IsNull(dt.Rows(0)("m_Total2"), 0)
                m.s_Note = dt.Rows(0)("s_Note").ToString
                ' i_IDSort is assigned without an IsNull fallback, unlike the numeric fields
                ' around it.
                m.i_IDSort = dt.Rows(0)("i_IDSort")
                m.s_Status = dt.Rows(0)("s_Status").ToString
                m.i_TermID = dt.Rows(0)("i_TermID").ToString
                m.s_Creator = dt.Rows(0)("s_Creator").ToString
                m.s_Editor = dt.Rows(0)("s_Editor").ToString
                m.dt_Create = IsNull(dt.Rows(0)("dt_Create"), Now)
                m.dt_Edit = IsNull(dt.Rows(0)("dt_Edit"), Now)
                m.s_ContactID = IsNull(dt.Rows(0)("s_ContactID"), "")
                m.s_IDFromHQ = IsNull(dt.Rows(0)("s_IDFromHQ"), "")
                m.i_Status = IsNull(dt.Rows(0)("i_Status"), 0)
                m.Machinhanh = IsNull(dt.Rows(0)("Machinhanh"), 0)
                m.ArrPRQuote = getInfoDetail(m.s_ID)
            End If
        End If
        Return m
    End Function

    ''' <summary>
    ''' Returns the s_ID from the first row of sp_getItemID_Quote for the given sort value and case,
    ''' or an empty string when no row comes back.
    ''' </summary>
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim ID As String = ""
        Dim arrParam(1) As SqlClient.SqlParameter
        arrParam(0) = New SqlClient.SqlParameter("@IDSort", IDSort)
        arrParam(1) = New SqlClient.SqlParameter("@nCase", nCase)
        Dim sql As String = "Exec sp_getItemID_Quote @nCase,@IDSort"
        Dim dt As DataTable = getTableSQL(sql, arrParam)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                ID = dt.Rows(0)("s_ID")
            End If
        End If
        Return ID
    End Function

    ''' <summary>
    ''' Builds a quote header prefilled from a purchase order's totals, customer and employee, with
    ''' both dates set to now, b_Valid False and the in-progress status text. s_ID is copied from
    ''' the purchase order, so saving the result unchanged through UPDATEDB takes the update branch
    ''' with that ID. No detail lines are attached.
    ''' </summary>
    Public Function getPurchaseOrderInfo(ByVal s_PurchaseID As String) As MLS_Quote
        Dim PurchaseOrder As New DALLS_PurchaseOrder
        Dim p As MLS_PurchaseOrder = PurchaseOrder.getInfo(s_PurchaseID)
        Dim m As New MLS_Quote
        m.s_ID = p.s_ID
        m.s_Order_ID = p.s_Order_ID
        m.dt_CreateDate = Now
        m.dt_ValidDate = Now
        m.b_Valid = False
        m.s_Object_ID = p.s_Object_ID
        m.s_Employee_ID = p.s_EmployeeID
        m.s_Word = p.s_Word
        m.f_VAT = p.f_VAT
        m.m_VAT = p.m_VAT
        m.m_Total1 = p.m_OrderTotal_Discount
        m.f_Deduction = p.f_Per
        m.m_Deduction = p.m_Per
        m.m_Total2 = p.m_Ordertotal
        m.s_Status = "Đang báo giá"
        Return m
    End Function

    ''' <summary>
    ''' Same mapping as getPurchaseOrderInfo, but taken from a sales order loaded by
    ''' DALLS_Order.getInfo with both flags False.
    ''' </summary>
    Public Function getOrderInfo(ByVal s_PurchaseID As String) As MLS_Quote
        Dim d As New DALLS_Order
        Dim p As MLS_Order = d.getInfo(s_PurchaseID, False, False)
        Dim m As New MLS_Quote
        m.s_ID = p.s_ID
        m.s_Order_ID = p.s_Order_ID
        m.dt_CreateDate = Now
        m.dt_ValidDate = Now
        m.b_Valid = False
        m.s_Object_ID = p.s_ObjectID
        m.s_Employee_ID = p.s_EmployeeID
        m.s_Word = p.s_Word
        m.f_VAT = p.f_VAT
        m.m_VAT = p.m_VAT
        m.m_Total1 = p.m_OrderTotalDiscount
        m.f_Deduction = p.f_Per
        m.m_Deduction = p.m_Per
        m.m_Total2 = p.m_Ordertotal
        m.s_Status = "Đang báo giá"
        Return m
    End Function

    ''' <summary>
    ''' Returns the rows of sp_getList_ByCreateDate_Quote for the given creation date.
    ''' </summary>
    Public Function getList_ByCreateDate(ByVal CreateDate As Date) As DataTable
        Dim sql As String = "Exec sp_getList_ByCreateDate_Quote @CreateDate"
        Dim arrParam(0) As SqlClient.SqlParameter
        arrParam(0) = New SqlClient.SqlParameter("@CreateDate", CreateDate)
        Return getTableSQL(sql, arrParam)
    End Function

    ''' <summary>
    ''' Next order number for a creation date: the returned PreOrderID plus one, or 1 when the
    ''' procedure returns no row; for example, PreOrderID 7 gives 8.
    ''' </summary>
    Public Function getNewOrderID(ByVal CreateDate As Date) As Double
        Dim sql As String = "Exec sp_getNewOrderID_ByCreateDate_Quote @CreateDate"
        Dim arrParam(0) As SqlClient.SqlParameter
        arrParam(0) = New SqlClient.SqlParameter("@CreateDate", CreateDate)
        Dim dt As DataTable = getTableSQL(sql, arrParam)
        If dt Is Nothing OrElse dt.Rows Is Nothing OrElse dt.Rows.Count = 0 Then
            Return 1
        Else
            Return dt.Rows(0)("PreOrderID") + 1
        End If
    End Function

    ''' <summary>
    ''' Sets i_Status and, for codes 0, 1 and 2, the matching s_Status text; any other code changes
    ''' i_Status only and leaves the old text. For example, Status 1 writes 1 and Thành công.
    ''' b_Valid is not touched.
    ''' </summary>
    Public Function UpdateStatus(ByVal s_ID As String, ByVal Status As Integer) As Boolean
        Dim sql As String = " UPDATE LS_Quote SET i_Status=@Status"
        Select Case Status
            Case 0
                sql += ",s_Status=N'Đang báo giá'"
            Case 1
                sql += ",s_Status=N'Thành công'"
            Case 2
                sql += ",s_Status=N'Thất bại'"
        End Select
        sql += " WHERE s_ID=@s_ID"
        Dim arrParam(1) As SqlClient.SqlParameter
        arrParam(0) = New SqlClient.SqlParameter("@Status", Status)
        arrParam(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Return execSQL(sql, arrParam)
    End Function

    ''' <summary>
    ''' Sets b_Valid and rewrites s_Status to the in-progress or expired text, leaving i_Status as
    ''' it was. Re-validating a quote therefore shows Đang báo giá even if i_Status records success
    ''' or failure.
    ''' </summary>
    Public Function UpdateValid(ByVal s_ID As String, ByVal valid As Boolean) As Boolean
        Dim sql As String = " UPDATE LS_Quote SET b_Valid=@valid"
        If valid Then
            sql += ",s_Status=N'Đang báo giá'"
        Else
            sql += ",s_Status=N'Hết hiệu lực'"
        End If
        sql += " WHERE s_ID=@s_ID"
        Dim arrParam(1) As SqlClient.SqlParameter
        arrParam(0) = New SqlClient.SqlParameter("@valid", valid)
        arrParam(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Return execSQL(sql, arrParam)
    End Function

    ''' <summary>
    ''' Returns the rows of sp_getDebt for one customer.
    ''' </summary>
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Dim sql As String = ""
        sql = "exec sp_getDebt @s_Object_ID"
        Dim arrPamam(0) As SqlClient.SqlParameter
        arrPamam(0) = New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)
        Return getTableSQL(sql, arrPamam)
    End Function


    'Update nhieu chi nhanh
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim sql As String = ""
        Select Case nCase
            Case 0
                sql = "Select * from Ls_Quote"
                sql += " Select dt.* from PR_Quote dt"
            Case 1
                sql = "Select * from Ls_Quote WHERE isnull(b_isSend,0)=0"
                sql += " Select dt.* from PR_Quote dt,Ls_Quote ls WHERE dt.s_Order_ID=ls.s_ID AND isnull(ls.b_isSend,0)=0"
            Case 2
                sql = "Select * from Ls_Quote WHERE s_ID=@ID"
                sql += " Select dt.* from PR_Quote dt WHERE dt.s_Order_ID=@ID"
        End Select

        ' @ID is always sent, even when nCase 0 or 1 does not use it, and it defaults to an empty
        ' string.
        Dim arrPamam(0) As SqlClient.SqlParameter
        arrPamam(0) = New SqlClient.SqlParameter("@ID", ID)
        Return getDatasetSQL(sql, arrPamam)
    End Function

    ''' <summary>
    ''' Marks a quote as sent and stamps dt_DateSend with the server time, which removes it from
    ''' GetlistUpload's nCase 1 selection.
    ''' </summary>
    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        Dim sql As String = "UPDATE [Ls_Quote] SET b_isSend=1,dt_DateSend=getdate() WHERE s_ID=@ID"
        Dim arParam(0) As SqlParameter
        arParam(0) = New SqlParameter("@ID", ID)
        Return execSQL(sql, arParam)
    End Function

End Class
