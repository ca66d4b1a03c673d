' Stores, per ID, which product groups and which products are selected, in the tables
' tmpProductGroupSelected and tmpProductSelected. Each get function returns the whole catalogue
' with an IsSelect bit column. Each Update function takes such a table back, edited, and rewrites
' the stored selection from its ticked rows. Any false result from execSQL stops the work and is
' returned as False.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DAL_ProductSelected
    Inherits DALSQL


    Public Function getListProductGroup(ByVal CPUID As String) As DataTable
        Dim strTable As String = "tmpProductGroupSelected"
        Dim sql As String = ""
        ' IsSelect is 1 only when the LEFT JOIN finds a stored row for this ID. The ID test sits
        ' in the ON clause, so groups that are not selected are still listed, with 0.
        sql = "Select IsSelect=case when tmp.ProductGroup_ID is null then cast(0 as bit) else cast(1 as bit) end,"
        sql += " ls.*,br.s_Name as Nganhhang"
        sql += " from Ls_ProductGroups ls "
        sql += " LEFT JOIN LS_BranchProduct br On ls.s_BranchID=br.s_ID"
        sql += " LEFT JOIN [" + strTable + "] tmp ON ls.s_ID=tmp.ProductGroup_ID AND tmp.[ID]=@ID"
        sql += " Order by ls.s_Name asc"
        Return Me.getTableSQL(sql, New SqlParameter("@ID", CPUID))
    End Function

    Public Function UpdateProductGroupSelected(ByVal CPUID As String, ByVal tb As DataTable) As Boolean
        If tb Is Nothing Then Return False

        Dim strTable As String = "tmpProductGroupSelected"
        'Clear
        If Not Me.execSQL("Delete from [" + strTable + "] where [ID]=@ID", New SqlParameter("@ID", CPUID)) Then Return False
        Dim sqlIn As String = "Insert into [" + strTable + "]([ID],[ProductGroup_ID])values(@ID,@sVal)"
        'insert
        Dim aSelect() As DataRow = tb.Select("IsSelect=True")
        For Each r As DataRow In aSelect
            Dim sVal As String = r("s_ID").ToString()
            If Not Me.execSQL(sqlIn, New SqlParameter("@ID", CPUID), New SqlParameter("@sVal", sVal)) Then Return False
        Next
        Return True
    End Function

    Public Function getListProduct(ByVal CPUID As String) As DataTable
        Dim strTable As String = "tmpProductSelected"
        Dim sql As String = ""
        sql = "Select IsSelect=case when tmp.Product_ID is null then cast(0 as bit) else cast(1 as bit) end,"
        sql += " ls.* from Ls_Products ls "
        sql += " LEFT JOIN [" + strTable + "] tmp ON ls.s_ID=tmp.Product_ID AND tmp.[ID]=@ID"
        ' A null b_Visible counts as visible, so only products with b_Visible = 0 are hidden.
        sql += " where isnull(ls.b_Visible,1)=1"
        sql += " Order by ls.s_Name asc"
        Return Me.getTableSQL(sql, New SqlParameter("@ID", CPUID))
    End Function

    Public Function UpdateProductSelected(ByVal CPUID As String, ByVal tbGroup As DataTable, ByVal tbPro As DataTable) As Boolean
        If tbGroup Is Nothing Or tbPro Is Nothing Then Return False

        Dim strTable As String = "tmpProductSelected"
        'Clear
        If Not Me.execSQL("Delete from [" + strTable + "] where [ID]=@ID", New SqlParameter("@ID", CPUID)) Then Return False
        Dim sqlIn As String = "Insert into [" + strTable + "]([ID],[Product_ID])values(@ID,@sVal)"
        'insert
        Dim aSelect() As DataRow = tbGroup.Select("IsSelect=True")
        For Each r As DataRow In aSelect
            ' A product is saved only if both it and its group are ticked. A ticked product under
            ' an unticked group is dropped. Doubling the quotes keeps a group ID that contains '
            ' valid inside the filter string.
            Dim aSelectSub() As DataRow = tbPro.Select("IsSelect=True AND s_ProductGroupID='" + r("s_ID").ToString().Replace("'", "''") + "'")
            For Each r1 As DataRow In aSelectSub
                Dim sVal As String = r1("s_ID").ToString()
                If Not Me.execSQL(sqlIn, New SqlParameter("@ID", CPUID), New SqlParameter("@sVal", sVal)) Then Return False
            Next

        Next

        Return True
    End Function
End Class
