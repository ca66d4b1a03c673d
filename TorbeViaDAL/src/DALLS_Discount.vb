' Reads and writes discount schemes, each a header row in LS_Discount plus a set of detail levels
' handled by DALPR_DiscountDetail. Saving goes through UPDATEDB: it checks the dates for a
' duplicate, writes the header, then replaces all detail rows. On a failed save it removes a newly
' inserted header. Reads call stored procedures that return DataTables, and setInfo turns each row
' into an MLS_Discount and loads its levels too. The remaining methods look up which discount
' applies to a revenue amount on a given date.
Imports TorbeVia.Model
Imports TorbeVia.Ulti

Public Class DALLS_Discount
    Inherits DALSQL

    ''' <summary>
    ''' Returns False on a duplicate or on any failed step. A blank s_ID marks a new scheme. The
    ''' generated ID is written back into m, so the caller sees it after the save.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_Discount) As Boolean
        Dim sql As String = ""
        Dim pas() As System.Data.SqlClient.SqlParameter
        Dim Result As Boolean = True
        Dim dalDetail As DALPR_DiscountDetail
        Dim mDetail As MPR_DiscountDetail
        ' isNew must be taken before s_ID is filled in below. Without it the failure branches
        ' could not tell an insert from an update.
        Dim isNew As Boolean = (m.s_ID = "")

        ' The check runs before anything is written, so a rejected save leaves the database
        ' untouched. For a new scheme it receives the blank ID.
        If checkDuplicate(m.s_ID, m.d_FromDate, m.d_ToDate) = True Then
            Return False
        End If
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            sql = "Insert into [LS_Discount]([s_ID], [s_Name], [d_FromDate], [d_ToDate], [s_Note],[b_Valid]) "
            sql &= " values(@s_ID, @s_Name, @d_FromDate, @d_ToDate, @s_Note, @b_Valid)"
        Else
            sql = "Update [LS_Discount] set [s_Name]=@s_Name, [d_FromDate]=@d_FromDate, [d_ToDate]=@d_ToDate, "
            sql &= "    [s_Note]=@s_Note, [b_Valid]=@b_Valid Where [s_ID]=@s_ID"
        End If

        ' ReDim pas(6) makes seven slots, indices 0 to 6, one for each parameter set below.
        ReDim pas(6)
        pas(0) = New System.Data.SqlClient.SqlParameter("@s_ID", m.s_ID)
        pas(1) = New System.Data.SqlClient.SqlParameter("@s_Name", m.s_Name)
        pas(2) = New System.Data.SqlClient.SqlParameter("@d_FromDate", m.d_FromDate)
        pas(3) = New System.Data.SqlClient.SqlParameter("@d_ToDate", m.d_ToDate)
        pas(4) = New System.Data.SqlClient.SqlParameter("@s_Note", m.s_Note)
        pas(5) = New System.Data.SqlClient.SqlParameter("@i_Ordinal", m.i_Ordinal)
        pas(6) = New System.Data.SqlClient.SqlParameter("@b_Valid", m.b_Valid)
        If execSQL(sql, pas) = True Then
            dalDetail = New DALPR_DiscountDetail()
            ' All existing levels are deleted and then re-inserted, so the stored levels end up
            ' matching m.arrDiscount exactly. Only a new scheme is removed on failure, so an
            ' updated header stays in place even when its levels fail to save.
            If dalDetail.DELETEDB(m.s_ID, Result) = False Then
                If isNew Then DELETEDB(m.s_ID)
                Return False
            End If
            ' When arrDiscount is Nothing, the scheme is left with no levels at all, because the
            ' delete above has already cleared them.
            If Not m.arrDiscount Is Nothing Then
                For Each mDetail In m.arrDiscount
                    ' Each level is tied to the header's ID. For a new scheme this ID exists only
                    ' since getNewID above.
                    mDetail.s_Discount_ID = m.s_ID
                Next
                If dalDetail.UPDATEDB(m.arrDiscount, Result) = False Then
                    ' On any failure after the header write, a new scheme is deleted by ID so no
                    ' new header stays without its detail levels.
                    If isNew Then DELETEDB(m.s_ID)
                    Return False
                End If
            End If
            Return True
        Else
            ' The header write itself failed. For a new scheme a delete by the generated ID is
            ' still issued.
            If isNew Then DELETEDB(m.s_ID)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes through sp_Delete_Discount and returns execSQL's result. UPDATEDB also calls it to
    ''' undo a new header.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim sql As String = "Exec sp_Delete_Discount @ID"
        Dim para(0) As System.Data.SqlClient.SqlParameter
        para(0) = New System.Data.SqlClient.SqlParameter("@ID", ID)
        Return execSQL(sql, para)
    End Function

    ''' <summary>
    ''' True only when the procedure's first row has a column C greater than zero. A Nothing table
    ''' counts as no duplicate.
    ''' </summary>
    Public Function checkDuplicate(ByVal s_ID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime) As Boolean
        Dim para(2) As System.Data.SqlClient.SqlParameter
        Dim dt As DataTable
        Dim sql As String = ""
        para(0) = New System.Data.SqlClient.SqlParameter("@s_ID", s_ID)
        para(1) = New System.Data.SqlClient.SqlParameter("@fromDate", fromDate)
        para(2) = New System.Data.SqlClient.SqlParameter("@toDate", toDate)
        sql = "Exec sp_checkDuplicate_Discount @s_ID,@fromDate,@toDate"
        dt = getTableSQL(sql, para)
        If dt Is Nothing = False Then
            If dt.Rows(0).Item("C") > 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    Public Function getList() As DataTable
        Dim sql As String = "exec sp_getList_Discount"
        Return getTableSQL(sql)
    End Function

    ''' <summary>
    ''' Same list as getList() but narrowed to the given dates by sp_getList_Discount_fromToDate.
    ''' </summary>
    Public Function getList(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sql As String = "sp_getList_Discount_fromToDate @fromDate,@toDate"
        Dim pas() As SqlClient.SqlParameter
        ReDim pas(1)
        pas(0) = New SqlClient.SqlParameter("@fromDate", fromDate)
        pas(1) = New SqlClient.SqlParameter("@toDate", toDate)
        Return getTableSQL(sql, pas)
    End Function

    ''' <summary>
    ''' Returns Nothing when the query fails and an empty list when there are no rows. Each row goes
    ''' through setInfo, so every scheme also triggers its own detail query.
    ''' </summary>
    Public Function getListArr() As IList(Of MLS_Discount)
        Dim dt As DataTable = getList()
        If dt Is Nothing = True Then
            Return Nothing
        End If
        Dim lst As IList(Of MLS_Discount) = New List(Of MLS_Discount)
        For Each dr As DataRow In dt.Rows
            lst.Add(setInfo(dr))
        Next
        Return lst
    End Function

    Public Function getListArr(ByVal fromDate As Date, ByVal toDate As Date) As IList(Of MLS_Discount)
        Dim dt As DataTable = getList(fromDate, toDate)
        If dt Is Nothing = True Then
            Return Nothing
        End If
        Dim lst As IList(Of MLS_Discount) = New List(Of MLS_Discount)
        For Each dr As DataRow In dt.Rows
            lst.Add(setInfo(dr))
        Next
        Return lst
    End Function


    ''' <summary>
    ''' Returns Nothing only when the query fails. An unknown ID gives a blank MLS_Discount, so
    ''' callers must check s_ID to detect that case.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_Discount
        Dim para(0) As System.Data.SqlClient.SqlParameter
        Dim sql As String = "Exec sp_getInfo_Discount @ID"
        Dim dt As DataTable
        para(0) = New System.Data.SqlClient.SqlParameter("@ID", ID)

        dt = getTableSQL(sql, para)
        If dt Is Nothing = True Then
            Return Nothing
        End If

        Dim m As New MLS_Discount
        If dt.Rows.Count > 0 Then
            m = setInfo(dt.Rows(0))
        End If

        Return m
    End Function

    ''' <summary>
    ''' Each column is read through IsNull with "" as the fallback. The detail levels are then
    ''' fetched by the scheme's s_ID, which makes this one extra database call per row.
    ''' </summary>
    Private Function setInfo(ByVal dr As DataRow) As MLS_Discount
        Dim m As New MLS_Discount
        Dim Result As Boolean = True

        If dr Is Nothing = False Then
            m.s_ID = IsNull(dr("s_ID"), "")
            m.s_Name = IsNull(dr("s_Name"), "")
            m.d_FromDate = IsNull(dr("d_FromDate"), "")
            m.d_ToDate = IsNull(dr("d_ToDate"), "")
            m.s_Note = IsNull(dr("s_Note"), "")
            m.i_Ordinal = IsNull(dr("i_Ordinal"), "")
            m.b_Valid = IsNull(dr("b_Valid"), "")
            Dim dalDiscount As New DALPR_DiscountDetail
            m.arrDiscount = dalDiscount.getInfo(m.s_ID, Result)
        End If
        Return m
    End Function

    ''' <summary>
    ''' Takes the product-group list and puts a "select all" row with s_ID "0" at index 0, so that
    ''' choice comes first in any list bound to it.
    ''' </summary>
    Public Function getListGroup() As DataTable
        Dim dal As New DALLS_ProductGroups()
        Dim dt As DataTable = dal.getList()
        Dim dr As DataRow = dt.NewRow()
        dr("s_ID") = "0"
        dr("s_ProductGroup_ID") = m_SelectAll
        dr("s_Name") = m_SelectAll
        dt.Rows.InsertAt(dr, 0)
        Return dt
    End Function

    ''' <summary>
    ''' Returns the procedure's table as it is. Nothing means the query failed.
    ''' </summary>
    Public Function GetLevel(ByVal s_ID As String) As DataTable
        Dim sql As String = "exec sp_getLevel_Discount @s_ID"
        Dim para(0) As System.Data.SqlClient.SqlParameter
        para(0) = New System.Data.SqlClient.SqlParameter("@s_ID", s_ID)

        Dim dt As DataTable = getTableSQL(sql, para)
        If dt Is Nothing = True Then
            Return Nothing
        End If

        Return dt
    End Function

    Public Function GetProductEnclose(ByVal s_DiscountDetail_ID As String) As DataTable
        Dim sql As String = "Exec sp_GetProductEnclose_Discount @s_ID"
        Dim para(0) As System.Data.SqlClient.SqlParameter
        para(0) = New System.Data.SqlClient.SqlParameter("@s_ID", s_DiscountDetail_ID)

        Dim dt As DataTable = getTableSQL(sql, para)

        If dt Is Nothing = True Then
            Return Nothing
        End If

        Return dt
    End Function

    ''' <summary>
    ''' Always returns a table with the columns Per and Money. It holds at most one row, copied from
    ''' the first result row. For example, if the procedure returns the percentages 5 and 10 in that
    ''' order, only the 5 is kept. It has zero rows when the query fails or finds nothing.
    ''' </summary>
    Public Function getDiscount_PX(ByVal m_Revenue As Double, ByVal dt_Date As DateTime) As DataTable
        Dim para(1) As System.Data.SqlClient.SqlParameter
        para(0) = New System.Data.SqlClient.SqlParameter("@m_Revenue", m_Revenue)
        para(1) = New System.Data.SqlClient.SqlParameter("@dt_Date", dt_Date)
        Dim sql As String = "Exec sp_getDiscount_forNumber @m_Revenue,@dt_Date"

        Dim dtResult As New DataTable()
        dtResult.Columns.Add("Per", GetType(Double))
        dtResult.Columns.Add("Money", GetType(Double))

        Dim dt As DataTable = getTableSQL(sql, para)

        If dt Is Nothing = False Then
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dtResult.NewRow()
                dr(0) = 0
                dr(1) = 0
                dr(0) = dt.Rows(0).Item("f_Percentage")
                dr(1) = dt.Rows(0).Item("m_Discount")
                dtResult.Rows.Add(dr)
            End If
        End If

        Return dtResult
    End Function

    ''' <summary>
    ''' Unlike getDiscount_PX, this returns the procedure's table unchanged. It may be Nothing.
    ''' </summary>
    Public Function getDiscountProduct(ByVal m_Revenue As Double, ByVal dt_Date As DateTime) As DataTable
        Dim para(1) As System.Data.SqlClient.SqlParameter
        para(0) = New System.Data.SqlClient.SqlParameter("@m_Revenue", m_Revenue)
        para(1) = New System.Data.SqlClient.SqlParameter("@dt_Date", dt_Date)
        Dim sql As String = "Exec sp_getDiscountProduct_forNumber @m_Revenue,@dt_Date"

        Dim dt As DataTable = getTableSQL(sql, para)

        Return dt
    End Function

    ''' <summary>
    ''' True when the first row's num column is above zero, meaning the procedure counted at least
    ''' one discount for that date.
    ''' </summary>
    Public Function checkDiscount(ByVal dt_Date As Date) As Boolean
        Dim para(0) As System.Data.SqlClient.SqlParameter
        para(0) = New SqlClient.SqlParameter("@dt_Date", dt_Date)
        Dim sql As String = "exec sp_CheckDiscount_forNumber @dt_Date"

        Dim dt As DataTable = getTableSQL(sql, para)
        If dt Is Nothing = False Then
            If dt.Rows(0).Item("num") > 0 Then
                Return True
            End If
        End If

        Return False
    End Function

End Class
