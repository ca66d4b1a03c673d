' Reads and writes the LS_Provinces table through the inherited getTableSQL and execSQL helpers,
' using parameterized SQL text and stored procedures. There are two save paths. UPDATEDB_HQ
' decides between insert and update by first probing for an existing row, keyed either by province
' code or by s_ID. UPDATEDB first rejects duplicates through a stored procedure, then inserts when
' s_ID is empty and updates otherwise. DELETEDB runs only after CheckDelete allows it, and the
' read methods return DataTables or a filled MLS_Provinces model.
Imports TorbeVia.Model

Public Class DALLS_Provinces
    Inherits DALSQL
    ''' <summary>
    ''' With isCode True the lookup matches s_Province_ID, otherwise s_ID. Only a zero count returns
    ''' False, so when no table comes back the method answers True.
    ''' </summary>
    Public Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean
        Dim sqlParam(0) As SqlClient.SqlParameter
        sqlParam(0) = New SqlClient.SqlParameter("@s_ID", s_ID)

        Dim sqlStr As String
        sqlStr = "Select count(*) as c from LS_Provinces where s_Province_ID=@s_ID"
        If Not isCode Then sqlStr = "Select count(*) as c from LS_Provinces where s_ID=@s_ID"

        Dim tbl As DataTable
        tbl = getTableSQL(sqlStr, sqlParam)
        If Not tbl Is Nothing Then
            If tbl.Rows(0).Item("c") = 0 Then
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns True when the count is above zero. Otherwise control reaches End Function and the
    ''' function's default False is returned.
    ''' </summary>
    Private Function CheckExistNation(ByVal ID As String) As Boolean
        Dim sqlParam(0) As SqlClient.SqlParameter
        sqlParam(0) = New SqlClient.SqlParameter("@ID", ID)

        Dim sqlStr As String
        sqlStr = "Select count(*) as c from LS_Nationalities where s_ID=@ID"

        Dim tbl As DataTable
        tbl = getTableSQL(sqlStr, sqlParam)
        If Not tbl Is Nothing AndAlso tbl.Rows(0).Item("c") > 0 Then
            Return True
        Else

        End If
    End Function
    ''' <summary>
    ''' Upsert keyed by code when isCheckCode is True, else by s_ID. For example, with isCheckCode
    ''' True and a row already coded "HN", that row is updated in place rather than a second row
    ''' being inserted.
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As MLS_Provinces, ByVal isCheckCode As Boolean) As Boolean
        Dim sqlStr As String = ""
        Dim isExist As Boolean
        If isCheckCode Then
            isExist = CheckExist(m.s_Province_ID, isCheckCode)
        Else
            isExist = CheckExist(m.s_ID, isCheckCode)
        End If
        ' A new row gets a generated s_ID only when the model has none, so a caller-supplied s_ID
        ' is kept.
        If Not isExist Then
            If m.s_ID = "" Then
                m.s_ID = getNewID()
            End If

            sqlStr = "Insert into [LS_Provinces]([s_ID],[s_Province_ID], [s_Name], [s_Note],  [s_Nation_ID], [i_Ordinal]) " & _
                "values(@s_ID,@s_Province_ID, @s_Name, @s_Note, @s_Nation_ID,@i_Ordinal)"

        Else
            ' The update branch never sets s_Nation_ID; only the insert branch writes it.
            sqlStr = "Update [LS_Provinces] set  [s_Province_ID]=@s_Province_ID, [s_Name]=@s_Name, [s_Note]=@s_Note,  [i_Ordinal]=@i_Ordinal"
            If isCheckCode Then
                ' When matching by code, the row's s_ID is overwritten with the model's s_ID,
                ' which may be a different value from the one stored.
                sqlStr = sqlStr & ",s_ID=@s_ID"
                sqlStr = sqlStr & " where [s_Province_ID]=@s_Province_ID "
            Else
                sqlStr = sqlStr & "  where [s_ID]=@s_ID"
            End If
        End If
        ' All six parameters are built in every case, whether or not the chosen statement
        ' references each one.
        Dim sqlParam(5) As SqlClient.SqlParameter
        sqlParam(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        sqlParam(1) = New SqlClient.SqlParameter("@s_Province_ID", m.s_Province_ID)
        sqlParam(2) = New SqlClient.SqlParameter("@s_Name", m.s_Name)
        sqlParam(3) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        sqlParam(4) = New SqlClient.SqlParameter("@i_Ordinal", m.i_Ordinal)
        sqlParam(5) = New SqlClient.SqlParameter("@s_Nation_ID", m.s_Nation_ID)


        Return execSQL(sqlStr, sqlParam)
    End Function

    Public Function UPDATEDB(ByVal m As MLS_Provinces) As Boolean
        ' A duplicate reported by the stored procedure aborts the save with False and nothing is
        ' written.
        If (CheckDulicate(m.s_Province_ID, m.s_ID)) Then
            Return False
        End If
        Dim sqlStr As String
        ' An empty s_ID marks a new record. The generated ID is stored back into m before the
        ' parameters are built, so @s_ID carries it.
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            ' An empty nation ID leaves the s_Nation_ID column out of the insert entirely.
            If (m.s_Nation_ID <> "") Then
                sqlStr = "Insert into [LS_Provinces]([s_ID],[s_Province_ID], [s_Name], [s_Note],  [s_Nation_ID], [i_Ordinal]) " & _
                                   "values(@s_ID,@s_Province_ID, @s_Name, @s_Note, @s_Nation_ID,@i_Ordinal)"
            Else
                sqlStr = "Insert into [LS_Provinces]([s_ID],[s_Province_ID], [s_Name], [s_Note],  [i_Ordinal]) " & _
                                                  "values(@s_ID,@s_Province_ID, @s_Name, @s_Note, @i_Ordinal)"
            End If

        Else
            ' Likewise, an empty nation ID leaves the stored s_Nation_ID unchanged on update.
            If (m.s_Nation_ID <> "") Then
                sqlStr = "Update [LS_Provinces] set  [s_Province_ID]=@s_Province_ID, [s_Name]=@s_Name, [s_Note]=@s_Note,  [s_Nation_ID]=@s_Nation_ID, [i_Ordinal]=@i_Ordinal" & _
                                   " where [s_ID]=@s_ID"
            Else
                sqlStr = "Update [LS_Provinces] set  [s_Province_ID]=@s_Province_ID, [s_Name]=@s_Name, [s_Note]=@s_Note,  [i_Ordinal]=@i_Ordinal" & _
                                                   " where [s_ID]=@s_ID"
            End If

        End If
        Dim sqlParam(5) As SqlClient.SqlParameter
        sqlParam(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        sqlParam(1) = New SqlClient.SqlParameter("@s_Province_ID", m.s_Province_ID)
        sqlParam(2) = New SqlClient.SqlParameter("@s_Name", m.s_Name)
        sqlParam(3) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        sqlParam(4) = New SqlClient.SqlParameter("@i_Ordinal", m.i_Ordinal)
        sqlParam(5) = New SqlClient.SqlParameter("@s_Nation_ID", m.s_Nation_ID)
        Return execSQL(sqlStr, sqlParam)
    End Function

    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Dim sqlStr As String
        sqlStr = "Exec sp_CheckDulicate_Provinces @s_ID,@ID"
        Dim sqlParam(1) As SqlClient.SqlParameter
        sqlParam(0) = New SqlClient.SqlParameter("@ID", ID)
        sqlParam(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim tbl As DataTable
        tbl = getTableSQL(sqlStr, sqlParam)

        If tbl Is Nothing OrElse tbl.Rows.Count = 0 Then
            Return False
        End If

        If tbl.Rows(0).Item("c") > 0 Then
            Return True
        Else

        End If
    End Function
    ''' <summary>
    ''' Returns False only when the procedure reports a count above zero. An empty or missing result
    ''' permits the delete.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim sqlStr As String = "Exec sp_CheckDelete_Provinces @s_ID"

        Dim sqlParam(0) As SqlClient.SqlParameter
        sqlParam(0) = New SqlClient.SqlParameter("@s_ID", ID)

        Dim tbl As DataTable
        tbl = getTableSQL(sqlStr, sqlParam)
        If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
            If tbl.Rows(0).Item("c") > 0 Then
                Return False
            End If
        End If
        Return True
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        If Not CheckDelete(ID) Then Return False
        Dim sqlStr As String = "Exec sp_Delete_Provinces @s_ID"
        Dim sqlParam(0) As SqlClient.SqlParameter
        sqlParam(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Return execSQL(sqlStr, sqlParam)
    End Function
    Public Function getList() As DataTable
        Dim sqlStr As String = "Exec sp_getList_Provinces"
        Return getTableSQL(sqlStr)
    End Function
    ''' <summary>
    ''' Filters the v_Provinces view by s_ID rather than returning the whole list.
    ''' </summary>
    Public Function getList(ByVal ID As String) As DataTable
        Dim sqlStr As String = "Select * from [v_Provinces] where s_ID=@ID Order by s_Name asc"
        Dim sqlParam(0) As SqlClient.SqlParameter
        sqlParam(0) = New SqlClient.SqlParameter("@ID", ID)
        Return getTableSQL(sqlStr, sqlParam)
    End Function
    ''' <summary>
    ''' When no row is found, the freshly constructed model is returned as-is. Found columns go
    ''' through IsNull with a fallback of "" or 0.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_Provinces
        Dim rtn As New MLS_Provinces
        Dim sqlStr As String = "Exec sp_getInfo_Provinces @s_ID"
        Dim sqlParam(0) As SqlClient.SqlParameter
        sqlParam(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Dim tbl As DataTable
        tbl = getTableSQL(sqlStr, sqlParam)
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                rtn.s_ID = IsNull(tbl.Rows(0).Item("s_ID"), "")
                rtn.s_Province_ID = IsNull(tbl.Rows(0).Item("s_Province_ID"), "")
                rtn.s_Name = IsNull(tbl.Rows(0).Item("s_Name"), "")
                rtn.s_Note = IsNull(tbl.Rows(0).Item("s_Note"), "")
                rtn.i_Ordinal = IsNull(tbl.Rows(0).Item("i_Ordinal"), 0)
                rtn.s_Nation_ID = IsNull(tbl.Rows(0).Item("s_Nation_ID"), "")
            End If
        End If
        Return rtn
    End Function
    ''' <summary>
    ''' Inserts a placeholder row at index 0 so it appears first, with s_ID "-1", s_Nation_ID
    ''' m_AddNew and a blank name.
    ''' </summary>
    Public Function getListNation() As DataTable
        Dim dBr As New DALLS_Nationalities
        Dim tbl As DataTable = dBr.getList
        Dim r As DataRow = tbl.NewRow
        r("s_ID") = "-1"
        r("s_Nation_ID") = m_AddNew
        r("s_Name") = " "
        tbl.Rows.InsertAt(r, 0)

        Return tbl
    End Function
    ''' <summary>
    ''' The maximum is taken over the whole table, not per nation. An empty table yields a null MAX,
    ''' which the fallback turns into 0.
    ''' </summary>
    Public Function GetMaxOrderNo() As Integer
        Dim tbl As New DataTable()
        Dim rtn As Integer = 0
        Dim sqlStr As String = "select max(i_Ordinal) as i_Ordinal from LS_Provinces"
        tbl = getTableSQL(sqlStr)
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                rtn = IsNull(tbl.Rows(0).Item("i_Ordinal"), 0)
            End If
        End If
        Return rtn
    End Function
    ''' <summary>
    ''' Finds the province with the smallest i_Ordinal within the given nation. If several share
    ''' that ordinal, the first returned row wins. Returns "" when the nation has no provinces.
    ''' </summary>
    Public Function GetID(ByVal s_Nation_ID As String) As String
        Dim sqlStr As String = "Select s_ID from LS_Provinces where s_Nation_ID=@s_Nation_ID and "
        sqlStr &= " i_Ordinal=(Select min(i_Ordinal) from LS_Provinces where s_Nation_ID=@s_Nation_ID)"
        Dim sqlParam(0) As SqlClient.SqlParameter
        sqlParam(0) = New SqlClient.SqlParameter("@s_Nation_ID", s_Nation_ID)
        Dim tbl As DataTable
        tbl = getTableSQL(sqlStr, sqlParam)
        If tbl Is Nothing Then Return ""
        If tbl.Rows.Count > 0 Then Return tbl.Rows(0).Item("s_ID")
        Return ""
    End Function
    ''' <summary>
    ''' Maps a province code to its s_ID, returning "" when the code is unknown.
    ''' </summary>
    Public Function getCode(ByVal CodeID As String) As String
        Dim sqlStr As String = "Select s_ID from LS_Provinces where s_Province_ID=@CodeID"
        Dim tbl As DataTable
        tbl = getTableSQL(sqlStr, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@CodeID", CodeID)})
        If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then Return tbl.Rows(0).Item("s_ID").ToString
        Return ""
    End Function
End Class
