' Writes and reads up to three photos and a note for one object in PR_PhotoObject. UPDATEDB builds
' the INSERT column list and its values list side by side. It adds a photo column only when that
' byte array is present, and tries ResizeImage first, keeping the original bytes when it returns
' Nothing. The parameter array uses fixed slots: 0 s_ID, 1 s_Object_ID, 2 to 4 the photos, 5
' i_IDsort, 6 s_Note. getInfo fills a model from the first row of sp_getInfo_PhotoObject only.
Imports TorbeVia.Model

Public Class DALPR_PhotoObject
    Inherits DALSQL
    Public Function UPDATEDB(cn As M_Connection, m As MPR_PhotoObject) As Boolean
        ' A null model counts as success and writes nothing.
        If m Is Nothing Then Return True
        Dim sql, sql2 As String
        sql = ""
        sql2 = ""
        Dim _para(6) As SqlClient.SqlParameter

        ' The column list and the values list are kept as two strings and joined at the end, so
        ' each optional column lines up with its placeholder.
        sql = "Insert into [PR_PhotoObject]([s_Object_ID], [s_Note]"
        sql2 = " values(@s_Object_ID, @s_Note"
        If Not m.im_Photo Is Nothing Then
            ' The resized bytes are preferred. If ResizeImage returns Nothing, the unchanged photo
            ' is stored.
            Dim b As Byte() = Me.ResizeImage(m.im_Photo)
            sql = sql & ", [im_Photo]"
            sql2 = sql2 & ", @im_Photo"
            If Not b Is Nothing Then
                _para(2) = New SqlClient.SqlParameter("@im_Photo", b)
            Else
                _para(2) = New SqlClient.SqlParameter("@im_Photo", m.im_Photo)
            End If
        End If
        If Not m.im_Photo2 Is Nothing Then
            Dim b As Byte() = Me.ResizeImage(m.im_Photo2)
            sql = sql & ", [im_Photo2]"
            sql2 = sql2 & ", @im_Photo2"
            If Not b Is Nothing Then
                _para(3) = New SqlClient.SqlParameter("@im_Photo2", b)
            Else
                _para(3) = New SqlClient.SqlParameter("@im_Photo2", m.im_Photo2)
            End If
        End If

        If Not m.im_Photo3 Is Nothing Then
            Dim b As Byte() = Me.ResizeImage(m.im_Photo3)
            sql = sql & ", [im_Photo3]"
            sql2 = sql2 & ", @im_Photo3"
            If Not b Is Nothing Then
                _para(4) = New SqlClient.SqlParameter("@im_Photo3", b)
            Else
                _para(4) = New SqlClient.SqlParameter("@im_Photo3", m.im_Photo3)
            End If
        End If
        ' Closes both lists. For example, with only im_Photo2 present the statement becomes Insert
        ' into [PR_PhotoObject]([s_Object_ID], [s_Note], [im_Photo2]) values(@s_Object_ID,
        ' @s_Note, @im_Photo2).
        sql = sql & ")" & sql2 & ")"
        _para(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        _para(1) = New SqlClient.SqlParameter("@s_Object_ID", m.s_Object_ID)

        _para(5) = New SqlClient.SqlParameter("@i_IDsort", m.i_IDsort)
        _para(6) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        Return Me.execSQL(cn, sql, _para)
    End Function
    ''' <summary>
    ''' The connection comes first here, the reverse of DELETEDB's argument order in the other
    ''' classes in this document.
    ''' </summary>
    Public Function DELETEDB(cn As M_Connection, s_Object_ID As String) As Boolean
        Dim sql As String = "Exec sp_Delete_PhotoObject @s_Object_ID"
        Dim _para(0) As SqlClient.SqlParameter
        _para(0) = New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)
        Return Me.execSQL(cn, sql, _para)
    End Function
    Public Function getInfo(s_Object_ID As String) As MPR_PhotoObject
        Dim sql As String = "Exec sp_getInfo_PhotoObject @s_Object_ID"
        Dim _para(0) As SqlClient.SqlParameter
        _para(0) = New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)
        Dim _table As DataTable = getTableSQL(sql, _para)
        ' When no row comes back, a new empty model is returned, so absence cannot be detected by
        ' checking for Nothing.
        Dim obj As New MPR_PhotoObject
        If Not _table Is Nothing Then
            If _table.Rows.Count > 0 Then
                obj.s_ID = _table.Rows(0)("s_ID")
                obj.s_Object_ID = _table.Rows(0)("s_Object_ID")
                ' A null photo column comes back as Nothing, matching the null checks UPDATEDB
                ' uses to leave a column out.
                obj.im_Photo = IsNull(_table.Rows(0)("im_Photo"), Nothing)
                obj.im_Photo2 = IsNull(_table.Rows(0)("im_Photo2"), Nothing)
                obj.im_Photo3 = IsNull(_table.Rows(0)("im_Photo3"), Nothing)
                obj.i_IDsort = IsNull(_table.Rows(0)("i_IDsort"), 0)
                obj.s_Note = IsNull(_table.Rows(0)("s_Note"), "")
            End If
        End If
        Return obj
    End Function
End Class
