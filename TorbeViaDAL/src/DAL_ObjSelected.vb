''' <summary>
''' Loads and saves per-CPUID selections of object groups and objects (customers or suppliers), kept
''' in selection tables keyed by [ID]. IsCustomer picks the customer tables or the supplier tables.
''' The list methods mark each row with an IsSelect bit taken from a left join. The update methods
''' take those tables back, delete the CPUID's old rows and insert the rows that are still marked.
''' Users other than admin see only what the fragment from DanhsachPhanquyenNhomKH allows.
''' </summary>
Public Class DAL_ObjSelected
    Inherits DALSQL

    ''' <summary>
    ''' Returns every permitted group that has at least one valid customer or supplier, each with an
    ''' IsSelect bit showing whether this CPUID has selected it.
    ''' </summary>
    Public Function getListObjectGroup(ByVal CPUID As String, ByVal IsCustomer As Boolean, ByVal uid As String) As DataTable
        Dim tbName As String = ""
        If IsCustomer Then
            tbName = "tmpObjGroupSelected"
        Else
            tbName = "tmpObjSupGroupSelected"
        End If
        Dim sql As String = ""
        sql = "Select IsSelect=case when tmp.ObjectGroup_ID is null then cast(0 as bit) else cast(1 as bit) end,"
        sql &= " ls.* from Ls_ObjectGroups ls "
        ' The tmp.[ID]=@ID test sits in the join rather than in the WHERE clause, so unselected
        ' groups still appear with IsSelect 0 and selections made by other CPUIDs are ignored.
        sql &= " LEFT JOIN [" & tbName & "] tmp ON ls.s_ID=tmp.ObjectGroup_ID AND tmp.[ID]=@ID"
        ' Only groups with at least one valid customer (or supplier) are listed. A null b_Valid
        ' counts as valid here, as it does in getListObject.
        sql &= " where ls.s_ID in (Select Distinct s_ObjectGroup_ID from Ls_Objects where isnull(b_Valid,1)=1"
        If IsCustomer Then
            sql &= " AND b_Customer=1)"
        Else
            sql &= " AND b_Supplier=1)"
        End If

        ' uid must not be Nothing; the admin test ignores case. The returned text is appended
        ' after IN as it stands.
        If Not uid.ToLower = "admin" Then
            sql &= " and ls.s_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
        End If

        sql &= " Order by ls.s_Name asc"
        Dim par(1) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@ID", CPUID)
        par(1) = New SqlClient.SqlParameter("@uid", uid)
        Return getTableSQL(sql, par)
    End Function

    ''' <summary>
    ''' Replaces the CPUID's group selection with the rows of tb whose IsSelect is True. A Nothing
    ''' tb returns False before anything is deleted. A failed insert returns False at once, without
    ''' restoring the deleted rows.
    ''' </summary>
    Public Function UpdateObjGroupSelected(ByVal CPUID As String, ByVal tb As DataTable, ByVal IsCustomer As Boolean) As Boolean
        If tb Is Nothing Then Return False

        Dim tbName As String = ""
        If IsCustomer Then
            tbName = "tmpObjGroupSelected"
        Else
            tbName = "tmpObjSupGroupSelected"
        End If

        If Not Me.execSQL("Delete from [" & tbName & "] where [ID]=@ID", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", CPUID)}) Then Return False
        Dim sql As String = "Insert into [" & tbName & "]([ID],[ObjectGroup_ID])values(@ID,@sVal)"
        Dim rows() As DataRow = tb.Select("IsSelect=True")
        For Each r As DataRow In rows
            Dim sVal As String = r("s_ID").ToString
            If Not Me.execSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", CPUID), New SqlClient.SqlParameter("@sVal", sVal)}) Then
                Return False
            End If
        Next

        Return True
    End Function

    Public Function getListObject(ByVal CPUID As String, ByVal IsCustomer As Boolean, ByVal uid As String) As DataTable
        Dim tbName As String = ""
        If IsCustomer Then
            tbName = "tmpObjSelected"
        Else
            tbName = "tmpObjSupSelected"
        End If
        Dim sql As String = ""
        sql = "Select IsSelect=case when tmp.Object_ID is null then cast(0 as bit) else cast(1 as bit) end,"
        sql &= " ls.* from Ls_Objects ls "
        sql &= " LEFT JOIN [" & tbName & "] tmp ON ls.s_ID=tmp.Object_ID AND tmp.[ID]=@ID"
        ' A null b_Valid counts as valid, but a null b_Customer or b_Supplier counts as not set.
        sql &= " where isnull(ls.b_Valid,1)=1"
        If IsCustomer Then
            sql &= " AND isnull(ls.b_Customer,0)=1"
        Else
            sql &= " AND isnull(ls.b_Supplier,0)=1"
        End If
        If Not uid.ToLower = "admin" Then
            sql &= " and ls.s_ObjectGroup_ID in " & Me.DanhsachPhanquyenNhomKH(uid)
        End If
        sql &= " Order by ls.s_Name asc"
        Dim par(1) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@ID", CPUID)
        par(1) = New SqlClient.SqlParameter("@uid", uid)
        Return getTableSQL(sql, par)
    End Function
    ''' <summary>
    ''' Saves only the objects whose group is also selected in tbGroup; an object marked in tbObj
    ''' under an unselected group is dropped.
    ''' </summary>
    Public Function UpdateObjSelected(ByVal CPUID As String, ByVal tbGroup As DataTable, ByVal tbObj As DataTable, ByVal IsCustomer As Boolean) As Boolean
        If tbGroup Is Nothing OrElse tbObj Is Nothing Then Return False

        Dim tbName As String = ""
        If IsCustomer Then
            tbName = "tmpObjSelected"
        Else
            tbName = "tmpObjSupSelected"
        End If

        If Not Me.execSQL("Delete from [" & tbName & "] where [ID]=@ID", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", CPUID)}) Then Return False

        Dim sql As String = "Insert into [" & tbName & "]([ID],[Object_ID])values(@ID,@sVal)"
        Dim rows() As DataRow = tbGroup.Select("IsSelect=True")
        For Each drGr As DataRow In rows
            ' Doubling single quotes keeps the id a literal in the Select filter: an id a'b
            ' becomes 'a''b'.
            Dim rowsObj() As DataRow = tbObj.Select("IsSelect=True AND s_ObjectGroup_ID='" & drGr("s_ID").ToString.Replace("'", "''") & "'")
            For Each dr As DataRow In rowsObj
                Dim sVal As String = dr("s_ID").ToString
                If Not Me.execSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", CPUID), New SqlClient.SqlParameter("@sVal", sVal)}) Then
                    Return False
                End If
            Next
        Next

        Return True
    End Function

End Class
