' Stores, per machine ID (CPUID), which stores are selected, using rows of ID and Store_ID in
' tmpStoreSelected. getListStore shows every permitted store with an IsSelect flag.
' UpdateStoreSelected replaces that machine's rows with the flagged ones. getListSelected returns
' only the stored selection.
Imports System.Data.SqlClient
Imports System.Data
Imports TorbeVia.Model

Public Class DAL_StoreSelected
    Inherits DALSQL
    Public Function getListStore(ByVal CPUID As String) As DataTable
        Dim sSQL As String
        Dim StoreTable As String = "tmpStoreSelected"
        sSQL = ""
        sSQL = "Select IsSelect=case when tmp.Store_ID is null then cast(0 as bit) else cast(1 as bit) end,"
        sSQL = sSQL & " ls.* from Ls_Stores ls "
        ' The LEFT JOIN keeps unselected stores, and IsSelect is true only where a matching
        ' tmpStoreSelected row exists for this ID.
        sSQL = sSQL & " LEFT JOIN [" & StoreTable & "] tmp ON ls.s_ID=tmp.Store_ID AND tmp.[ID]=@ID"
        ' Logins other than admin (compared trimmed and case-insensitive) see only stores granted
        ' in PR_FunRight_EXT with R=1. A blank login is not filtered.
        If m_UIDLogin.Trim.ToLower <> "admin" AndAlso m_UIDLogin.Trim <> "" Then
            sSQL = sSQL & " where ls.s_ID in (Select FuncID from PR_FunRight_EXT where R=1 AND UID=@UID)"
        End If
        sSQL = sSQL & " Order by ls.s_Name asc"
        Return getTableSQL(sSQL, New SqlParameter("@ID", CPUID), New SqlParameter("@UID", m_UIDLogin))
    End Function
    Public Function UpdateStoreSelected(ByVal CPUID As String, ByVal tb As DataTable) As Boolean
        ' A null table returns False before anything is deleted, so the previous selection
        ' survives.
        If tb Is Nothing Then
            Return False
        End If
        Dim StoreTable As String = "tmpStoreSelected"
        ' All rows for this ID are cleared first, so the saved set is exactly the rows flagged
        ' IsSelect, with no leftovers from earlier saves.
        If Not execSQL("Delete from [" & StoreTable & "] where [ID]=@ID", New SqlParameter("@ID", CPUID)) Then
            Return False
        End If
        Dim sSQL As String = "Insert into [" & StoreTable & "]([ID],[Store_ID])values(@ID,@sVal)"
        Dim rs() As DataRow
        Dim s As String
        rs = tb.Select("IsSelect=True")
        For Each r As DataRow In rs
            s = r("s_ID").ToString
            If Not execSQL(sSQL, New SqlParameter("@ID", CPUID), New SqlParameter("@sVal", s)) Then
                Return False
            End If
        Next
        Return True

    End Function
    Public Function getListSelected(ByVal CPUID As String) As DataTable
        Dim sSQL As String
        Dim StoreTable As String = "tmpStoreSelected"
        sSQL = ""
        sSQL = "Select IsSelect=case when tmp.Store_ID is null then cast(0 as bit) else cast(1 as bit) end,"
        sSQL = sSQL & " ls.* from Ls_Stores ls "
        ' The inner join returns only selected stores, so IsSelect is always 1 here, and no
        ' login-rights filter is applied.
        sSQL = sSQL & " JOIN [" & StoreTable & "] tmp ON ls.s_ID=tmp.Store_ID where tmp.[ID]=@ID"
        sSQL = sSQL & " Order by ls.s_Name asc"
        Return getTableSQL(sSQL, New SqlParameter("@ID", CPUID), New SqlParameter("@UID", m_UIDLogin))
    End Function
End Class
