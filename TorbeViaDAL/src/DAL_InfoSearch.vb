' Stores search-info records in Ls_InfoSearch, each with a note, an extension and optional binary
' content in im_Content. Saving replaces the whole row through a delete-then-insert batch. Reads
' either return one record mapped into M_InfoSearch or list summary columns without the content,
' optionally filtered by day range.
Imports TorbeVia.Model
Imports System.Data.SqlClient
Public Class DAL_InfoSearch : Inherits DALSQL
    Public Function UpdateDB(ByVal m As M_InfoSearch) As Boolean
        ' A new record gets its ID here; an existing ID makes the delete below remove the old row
        ' first.
        If m.s_ID = "" Then m.s_ID = getNewID()
        Dim args(4) As SqlParameter
        args(0) = New SqlParameter("@s_ID", m.s_ID)
        args(1) = New SqlParameter("@s_Note", m.s_Note)
        args(2) = New SqlParameter("@dt_dayMonth", m.dt_dayMonth)
        ' args(3) is filled only when content exists. Otherwise that slot stays Nothing and the
        ' insert leaves im_Content out.
        args(4) = New SqlParameter("@ext", m.ext)

        Dim s_SQL As String = " Delete from Ls_InfoSearch where s_ID=@s_ID"
        If Not m.im_Content Is Nothing Then
            args(3) = New SqlParameter("@im_Content", m.im_Content)
            ' dt_dayMonth is stamped with the server's getdate(); the @dt_dayMonth parameter is
            ' not referenced by either insert.
            s_SQL = s_SQL & " Insert into Ls_InfoSearch(ext,s_ID,dt_dayMonth,s_Note,im_Content) values(@ext,@s_ID,getdate(),@s_Note,@im_Content)"
        Else
            s_SQL = s_SQL & " Insert into Ls_InfoSearch(ext,s_ID,dt_dayMonth,s_Note) values(@ext,@s_ID,getdate(),@s_Note)"
        End If


        Return execSQL(s_SQL, args)
    End Function
    Public Function DeleteDB(ByVal s_ID As String) As Boolean
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@s_ID", s_ID)
        Dim sSQL As String = " Delete from Ls_InfoSearch where s_ID=@s_ID"
        Return execSQL(sSQL, args)
    End Function
    Public Function getInfo(ByVal s_ID As String) As M_InfoSearch
        ' When no row matches, the caller gets a new, empty M_InfoSearch rather than Nothing.
        Dim m As New M_InfoSearch
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@s_ID", s_ID)
        Dim s_SQL As String = "Select * from Ls_InfoSearch where s_ID=@s_ID"
        Dim tbl As DataTable = getTableSQL(s_SQL, args)
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                m.s_Note = IsNull(tbl.Rows(0)("s_Note"), "")
                m.ext = IsNull(tbl.Rows(0)("ext"), "")
                m.dt_dayMonth = IsNull(tbl.Rows(0)("dt_dayMonth"), Now)
                m.s_ID = tbl.Rows(0)("s_ID")
                ' im_Content is copied only when the column holds data, so a record without
                ' content keeps the model's default.
                If Not IsDBNull(tbl.Rows(0)("im_Content")) Then m.im_Content = CType(tbl.Rows(0)("im_Content"), Byte())
            End If
        End If
        Return m
    End Function
    Public Function getList() As DataTable
        Dim s_SQL As String = "Select s_ID,s_Note,dt_dayMonth,ext from Ls_InfoSearch Order by dt_dayMonth desc"
        Dim tbl As DataTable = getTableSQL(s_SQL)
        Return tbl
    End Function
    Public Function getList(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim args(1) As SqlParameter
        args(0) = New SqlParameter("@fromDate", fromDate)
        args(1) = New SqlParameter("@toDate", toDate)
        ' DATEDIFF by day makes the range inclusive of whole days: a row stamped late on toDate's
        ' day still matches, because only day boundaries are counted.
        Dim s_SQL As String = "Select s_ID,s_Note,dt_dayMonth,ext from Ls_InfoSearch where Datediff(day,dt_dayMonth,@fromDate)<=0 and Datediff(day,dt_dayMonth,@toDate)>=0  Order by dt_dayMonth desc"
        Dim tbl As DataTable = getTableSQL(s_SQL, args)
        Return tbl
    End Function
End Class
