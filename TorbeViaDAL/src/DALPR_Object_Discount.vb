' Saves discount headers together with their detail rows, and reads discounts and lookup tables.
' UPDATEARR calls UPDATEDB for each discount. UPDATEDB inserts the header under a new ID or
' updates an existing one, then replaces all of its detail rows through
' DALPR_Object_DiscountDetail. When a step fails, that step's detail rows are cleared and a newly
' created header is deleted, but nothing is rolled back as a whole. Reads go through stored
' procedures, and the lookup methods add a placeholder row at the top of the list.
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports System.Data.SqlClient
Public Class DALPR_Object_Discount
    Inherits DALSQL

    Public Function UPDATEDB(ByVal m As MPR_Object_Discount) As Boolean
        Dim sSQL As String
        ' This is captured before s_ID is assigned below, because after that point the model no
        ' longer shows that it was new.
        Dim isNew As Boolean = (m.s_ID = "")
        If m.s_ID = "" Then
            ' getNewID comes from the base class and is written back into the model, so callers
            ' see the generated ID afterwards.
            m.s_ID = getNewID()
            sSQL = "Insert into [PR_Object_Discount]([s_ID], [s_Object_ID], [s_Name], [dt_FromDate], [dt_ToDate], [s_Note], [b_Valid]) values(@s_ID, @s_Object_ID, @s_Name, @dt_FromDate, @dt_ToDate, @s_Note, @b_Valid)"
        Else
            sSQL = "Update [PR_Object_Discount] set [s_Object_ID]=@s_Object_ID, [s_Name]=@s_Name, [dt_FromDate]=@dt_FromDate, [dt_ToDate]=@dt_ToDate, [s_Note]=@s_Note, [b_Valid]=@b_Valid where [s_ID]=@s_ID"
        End If
        Dim arrSQLParam(7) As SqlParameter
        arrSQLParam(0) = New SqlParameter("@s_ID", m.s_ID)
        arrSQLParam(1) = New SqlParameter("@s_Object_ID", m.s_Object_ID)
        arrSQLParam(2) = New SqlParameter("@s_Name", m.s_Name)
        arrSQLParam(3) = New SqlParameter("@dt_FromDate", m.dt_FromDate)
        arrSQLParam(4) = New SqlParameter("@dt_ToDate", m.dt_ToDate)
        arrSQLParam(5) = New SqlParameter("@s_Note", m.s_Note)
        arrSQLParam(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        arrSQLParam(7) = New SqlParameter("@b_Valid", m.b_Valid)
        ' After the header is saved, the details are replaced in two steps: all existing detail
        ' rows for this discount are deleted, then the current list is inserted.
        If execSQL(sSQL, arrSQLParam) Then
            Dim odDb As New DALPR_Object_DiscountDetail
            ' If clearing the old details fails, the delete is tried once more, the result of that
            ' retry is ignored, and the save returns False while the header stays written.
            If Not odDb.DELETEDB(m.s_ID) Then
                odDb.DELETEDB(m.s_ID)
                Return False
            Else
                ' Every detail is stamped with the header ID; a new discount only has this ID once
                ' it has been generated above.
                For Each md As MPR_Object_DiscountDetail In m.ArrDiscountProduct
                    md.s_Discount_ID = m.s_ID
                Next
                ' If inserting the details fails, the detail rows for this discount are cleared
                ' again, leaving the saved header with no details, and False is returned.
                If Not odDb.UPDATEDB(m.ArrDiscountProduct) Then
                    odDb.DELETEDB(m.s_ID)
                    Return False
                Else
                    Return True
                End If
            End If
        Else
            ' A failed header write deletes by ID only for a new discount, so an existing one is
            ' kept.
            If isNew Then DELETEDB(m.s_ID)
            Return False
        End If

    End Function

    ''' <summary>
    ''' A Nothing list counts as success and Nothing items are skipped. The first failing discount
    ''' is deleted if it was new, the loop stops, and earlier discounts stay saved.
    ''' </summary>
    Public Function UPDATEARR(ByVal arr As IList(Of MPR_Object_Discount)) As Boolean
        If arr Is Nothing Then Return True
        For Each m As MPR_Object_Discount In arr
            If Not m Is Nothing Then
                ' isNew is read before UPDATEDB because UPDATEDB fills s_ID; for example, an empty
                ' ID becomes a generated one, and that generated ID is what DELETEDB then
                ' receives.
                Dim isNew As Boolean = (m.s_ID = "")
                If Not UPDATEDB(m) Then
                    If isNew Then DELETEDB(m.s_ID)
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    Public Function DELETEDB(ByVal s_ID As String) As Boolean
        ' Deleting goes through a stored procedure and also serves as cleanup for discounts that
        ' were new when their save failed.
        Dim sSQL As String = "Exec sp_Delete_Object_Discount @ID"
        Dim arrSQLParam(0) As SqlParameter
        arrSQLParam(0) = New SqlParameter("@ID", s_ID)
        Return execSQL(sSQL, arrSQLParam)
    End Function

    Public Function getList(ByVal Object_ID As String) As IList(Of MPR_Object_Discount)
        Dim sSQL As String = "Exec sp_getList1_Object_Discount @Object_ID"
        Dim arrSQLParam(0) As SqlParameter
        ' A Nothing object ID is sent as "" so that the parameter always carries a value.
        If Object_ID Is Nothing Then Object_ID = ""
        arrSQLParam(0) = New SqlParameter("@Object_ID", Object_ID)
        Dim dt As DataTable = getTableSQL(sSQL, arrSQLParam)
        Dim iList As New List(Of MPR_Object_Discount)
        If Not dt Is Nothing Then
            For Each dr As DataRow In dt.Rows
                Dim it As New MPR_Object_Discount
                ' Columns are assigned directly, without IsNull defaults.
                it.s_ID = dr("s_ID")
                it.s_Object_ID = dr("s_Object_ID")
                it.s_Name = dr("s_Name")
                it.dt_FromDate = dr("dt_FromDate")
                it.dt_ToDate = dr("dt_ToDate")
                it.s_Note = dr("s_Note")
                it.i_Ordinal = dr("i_Ordinal")
                it.b_Valid = dr("b_Valid")
                ' Each row runs its own detail query, so 5 discounts cost 6 database calls.
                Dim od As New DALPR_Object_DiscountDetail
                it.ArrDiscountProduct = od.getList(it.s_ID)
                iList.Add(it)
            Next
        End If
        Return iList
    End Function
    Public Function getList() As DataTable
        Dim sSQL As String = "Exec sp_getList_Object_Discount"
        ' A bound of -1 creates an empty array, so the procedure is called with no parameters.
        Dim arrSQLParam(-1) As SqlParameter
        Dim dt As DataTable = getTableSQL(sSQL, arrSQLParam)
        Return dt
    End Function
    Public Function getList(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sSQL As String = "Exec sp_getList_FromToDate_Object_Discount @fromDate,@toDate"
        Dim arrSQLParam(1) As SqlParameter
        arrSQLParam(0) = New SqlParameter("@fromDate", fromDate)
        arrSQLParam(1) = New SqlParameter("@toDate", toDate)
        Return getTableSQL(sSQL, arrSQLParam)
    End Function
    Public Function LoadInfoProduct(ByVal ID As String) As DataTable
        Dim sSQL As String = "Exec sp_LoadInfoProduct_Object_Discount @ID"
        Dim arrSQLParam(0) As SqlParameter
        arrSQLParam(0) = New SqlParameter("@ID", ID)
        Dim dt As DataTable = getTableSQL(sSQL, arrSQLParam)
        ' A Nothing table is passed back as Nothing; otherwise the table is returned unchanged.
        If dt Is Nothing Then Return Nothing
        Return dt
    End Function
    Public Function LoadNewProduct(ByVal ID As String) As DataTable
        Dim sSQL As String = "Exec sp_LoadNewProduct_Object_Discount @ID"
        Dim arrSQLParam(0) As SqlParameter
        arrSQLParam(0) = New SqlParameter("@ID", ID)
        Dim dt As DataTable = getTableSQL(sSQL, arrSQLParam)
        If dt Is Nothing Then Return Nothing
        Return dt
    End Function
    Public Function getListGroup() As DataTable
        Dim dtPCGDB As New DALLS_ProductGroups
        Dim dt As DataTable = dtPCGDB.getList()
        ' The product group table is used as returned; a "select all" row with s_ID "0" is added
        ' at index 0 so it appears first.
        Dim drNew As DataRow = dt.NewRow
        drNew("s_ID") = "0"
        drNew("s_ProductGroup_ID") = m_SelectAll
        drNew("s_Name") = m_SelectAll
        dt.Rows.InsertAt(drNew, 0)
        Return dt
    End Function
    Public Function getInfo(ByVal ID As String) As MPR_Object_Discount
        Dim arrArrSQLParam(0) As SqlParameter
        arrArrSQLParam(0) = New SqlParameter("@ID", ID)
        ' With no matching row, a new, unfilled model is returned rather than Nothing.
        Dim m As New MPR_Object_Discount
        Dim dt As DataTable = getTableSQL("Exec sp_getInfo_Object_Discount @ID", arrArrSQLParam)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                m.s_ID = IsNull(dt.Rows(0)("s_ID"), "")
                m.s_Name = IsNull(dt.Rows(0)("s_Name"), "")
                ' Missing dates default to the current time; only the first row is read, and
                ' s_Object_ID and b_Valid are not filled here.
                m.dt_FromDate = IsNull(dt.Rows(0)("dt_FromDate"), Now)
                m.dt_ToDate = IsNull(dt.Rows(0)("dt_ToDate"), Now)
                m.s_Note = IsNull(dt.Rows(0)("s_Note"), "")
                m.i_Ordinal = IsNull(dt.Rows(0)("i_Ordinal"), 0)
            End If
        End If
        Return m
    End Function
    Public Function getListObject() As DataTable
        Dim dtPobj As New DALLS_Objects
        Dim dt As DataTable = dtPobj.getListAll(False)
        ' A placeholder row with s_ID "-1" and a single-space name is put at index 0, above all
        ' real objects.
        Dim drNew As DataRow = dt.NewRow
        drNew("s_ID") = "-1"
        drNew("s_Object_ID") = m_AddNew
        drNew("s_Name") = " "
        dt.Rows.InsertAt(drNew, 0)
        Return dt
    End Function
End Class
