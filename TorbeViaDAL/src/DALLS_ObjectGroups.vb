' Reads and writes LS_ObjectGroups on top of DALSQL, matching groups by internal s_ID or by the
' code s_ObjectGroup_ID. UPDATEDB chooses insert or update from CheckExist. On insert it also adds
' PR_FunRight_EXT rows with r, u, a and d set to 1 for the saving user and for admin, in the same
' batch. DELETEDB removes a group together with its rights rows and then asks DAL_Public to reset
' the table identity. getListByUser narrows the list for users other than admin.
Imports TorbeVia.Model
Imports System.Data.SqlClient

Public Class DALLS_ObjectGroups
    Inherits DALSQL
    ''' <summary>
    ''' Row access uses "c" while the query names the column C; DataTable column lookup tolerates
    ''' the case difference. A failed query, no rows or a zero count all reach End Function and
    ''' return the default False, which sends the caller to insert.
    ''' </summary>
    Public Function CheckExist(ByVal ID As String, ByVal isCode As Boolean) As Boolean
        Dim strSQL = "Select count(*) as C from LS_ObjectGroups where [s_ObjectGroup_ID]=@s_ID"
        If isCode = False Then
            strSQL = "Select count(*) as C from LS_ObjectGroups where [s_ID]=@s_ID"
        End If
        Dim arPara() = New SqlParameter(0) {}
        arPara(0) = New SqlParameter("@s_ID", ID)
        Dim tblData = getTableSQL(strSQL, arPara)
        If tblData IsNot Nothing AndAlso tblData.Rows.Count > 0 Then
            If tblData.Rows(0)("c") > 0 Then
                Return True
            End If
        End If
    End Function
    ''' <summary>
    ''' Adds one to IDENT_CURRENT, with ISNULL supplying 0, and prefixes ObjGrp_. For example, a
    ''' current identity of 7 gives "ObjGrp_8". The value only predicts the next identity, so
    ''' UPDATEDB still checks it against existing keys. "-1" is returned when the query yields no
    ''' table.
    ''' </summary>
    Private Function getNextID() As String
        Dim tbl = getTableSQL("Select isnull(IDENT_CURRENT('LS_ObjectGroups'),0)+1 as M")
        If tbl IsNot Nothing Then
            Return "ObjGrp_" & CStr(tbl.Rows(0)("M").ToString)
        Else : Return "-1"
        End If
    End Function
    ''' <summary>
    ''' Matches by code when isCheckCode is True and by s_ID otherwise. When a key is generated or
    ''' replaced, it is written into the model's s_ID.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_ObjectGroups, ByVal isCheckCode As Boolean) As Boolean
        Dim IsExist As Boolean
        If isCheckCode = True Then
            IsExist = CheckExist(m.s_ObjectGroup_ID, isCheckCode)
        Else
            IsExist = CheckExist(m.s_ID, isCheckCode)
        End If
        Dim strSQL As String
        If IsExist = False Then
            If m.s_ID = "" Then
                m.s_ID = getNextID()
            End If

            ' Truong hop import noi bo thi ma nhom doi tuong dang "101","102"...
            ' cho nen phai sinh ra ID = guid
            Dim tblAcc = getTableSQL("Select 1 as c from LS_ObjectGroups where s_ID=@ID", New SqlParameter() {New SqlParameter("@ID", m.s_ID)})
            ' If the chosen s_ID already exists, a new GUID string replaces it so the insert does
            ' not reuse a key.
            If tblAcc IsNot Nothing AndAlso tblAcc.Rows.Count > 0 Then
                m.s_ID = System.Guid.NewGuid().ToString()
            End If

            strSQL = "Insert into [LS_ObjectGroups]([s_ID], [s_ObjectGroup_ID], [s_Name], [s_Note],[s_PriceLevel]) values(@s_ID, @s_ObjectGroup_ID, @s_Name, @s_Note,@s_PriceLevel)"
            ' With a non-empty UID, the batch adds a rights row for that user keyed by the new
            ' s_ID as funcid. Unless the trimmed, lowercased UID is "admin", it also adds a second
            ' row for 'admin'.
            If Not m.UID = "" Then

                strSQL &= " Insert into PR_FunRight_EXT(uid,funcid,r,u,a,d)"
                strSQL &= " values(@UID,@s_ID,1,1,1,1)"

                If Not m.UID.Trim.ToLower = "admin" Then
                    strSQL &= " Insert into PR_FunRight_EXT(uid,funcid,r,u,a,d)"
                    strSQL &= " values('admin',@s_ID,1,1,1,1)"
                End If
            End If
        Else
            strSQL = "Update [LS_ObjectGroups] set [s_ObjectGroup_ID]=@s_ObjectGroup_ID, [s_Name]=@s_Name, [s_Note]=@s_Note,[s_PriceLevel]=@s_PriceLevel "
            ' When keyed by code, the matched row's s_ID is overwritten with the model's s_ID when it is not empty.
            If isCheckCode = True Then
                If m.s_ID <> "" Then strSQL &= ",s_ID=@s_ID"
                strSQL &= " where [s_ObjectGroup_ID]=@s_ObjectGroup_ID "
            Else
                strSQL &= "  where [s_ID]=@s_ID "
            End If
        End If

        ' All seven parameters are sent on every path, whether or not the chosen statement names
        ' @i_Ordinal or @UID.
        Dim arPara() = New SqlParameter(6) {}
        arPara(0) = New SqlParameter("@s_ID", m.s_ID)
        arPara(1) = New SqlParameter("@s_ObjectGroup_ID", m.s_ObjectGroup_ID)
        arPara(2) = New SqlParameter("@s_Name", m.s_Name)
        arPara(3) = New SqlParameter("@s_Note", m.s_Note)
        arPara(4) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        arPara(5) = New SqlParameter("@s_PriceLevel", m.s_PriceLevel)
        arPara(6) = New SqlParameter("@UID", m.UID)

        Dim Result As Boolean = execSQL(strSQL, arPara)

        Return Result

    End Function
    ''' <summary>
    ''' Returns True only when the first row's c is above zero. A zero count reaches End Function
    ''' and gives the default False, and a failed query also gives False.
    ''' </summary>
    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Dim strSQL = "Exec sp_CheckDulicate_ObjectGroups @s_ID,@ID"
        Dim arPara() = New SqlParameter(1) {}
        arPara(0) = New SqlParameter("@ID", ID)
        arPara(1) = New SqlParameter("@s_ID", s_ID)
        Dim tblData = getTableSQL(strSQL, arPara)
        If tblData Is Nothing Then Return False
        If tblData.Rows(0)("c") > 0 Then
            Return True
        Else
        End If
    End Function
    ''' <summary>
    ''' This works the opposite way to the nationality class: True means the group may not be
    ''' deleted, and it is returned only when the first row's c is above zero. A failed query or a
    ''' zero count gives False, which lets DELETEDB go ahead.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim strSQL = "Exec sp_CheckDelete_ObjectGroups @s_ID"
        Dim arPara() = New SqlParameter(0) {}
        arPara(0) = New SqlParameter("@s_ID", ID)
        Dim tblData = getTableSQL(strSQL, arPara)
        If tblData Is Nothing Then Return False
        If tblData.Rows(0)("c") > 0 Then
            Return True
        Else
        End If
    End Function
    ''' <summary>
    ''' Runs the procedure and removes the matching PR_FunRight_EXT rows in one batch, then calls
    ''' ResetIndentity for Ls_ObjectGroups only after success. A failed batch reaches End Function
    ''' and returns the default False.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        If CheckDelete(ID) = True Then
            Return False
        Else
            Dim strSQL = "Exec sp_Delete_ObjectGroups @s_ID"

            strSQL &= " Delete from PR_FunRight_EXT where funcid=@s_ID"

            If execSQL(strSQL, New SqlParameter() {New SqlParameter("@s_ID", ID)}) Then
                Dim ut As New DAL_Public
                ut.ResetIndentity("Ls_ObjectGroups")
                Return True
            Else
            End If
        End If
    End Function

    Public Function getListByUser(ByVal UID As String) As DataTable
        Dim s As String = ""
        s &= " Select o.* ,p.s_ID as IDPrice , p.s_Name as NamePrice"
        s &= " from LS_ObjectGroups o left join Ls_PriceLevel p on o.s_PriceLevel=p.s_ID"

        If Not UID.ToLower = "admin" Then
            s &= " where o.s_ID in " & Me.DanhsachPhanquyenNhomKH(UID)
        End If

        s &= " Order by o.s_Name asc"

        Return Me.getTableSQL(s, New SqlParameter() {New SqlParameter("@uid", UID)})
    End Function

    Public Function getList() As DataTable
        Dim s As String = ""
        s &= " Select o.* ,p.s_ID as IDPrice , p.s_Name as NamePrice"
        s &= " from LS_ObjectGroups o left join Ls_PriceLevel p on o.s_PriceLevel=p.s_ID"
        s &= " Order by o.s_Name asc"

        Return getTableSQL(s)
    End Function
    Public Function getList(ByVal ID As String) As DataTable
        Dim s As String = ""
        s &= " Select o.* ,p.s_ID as IDPrice , p.s_Name as NamePrice"
        s &= " from LS_ObjectGroups o left join Ls_PriceLevel p on o.s_PriceLevel=p.s_ID where o.s_ID=@s_ID"
        s &= " Order by o.s_Name asc"
        Return getTableSQL(s, New SqlParameter() {New SqlParameter("@s_ID", ID)})
    End Function
    Public Function getInfo(ByVal ID As String) As MLS_ObjectGroups
        Dim ret = New MLS_ObjectGroups
        Dim strSQL = "Exec sp_getInfo_ObjectGroups @s_ID"
        Dim tblData = getTableSQL(strSQL, New SqlParameter() {New SqlParameter("@s_ID", ID)})
        If tblData IsNot Nothing Then
            If tblData.Rows.Count > 0 Then
                ret.s_ID = IsNull(tblData.Rows(0)("s_ID"), "")
                ret.s_Name = IsNull(tblData.Rows(0)("s_Name"), "")
                ret.s_Note = IsNull(tblData.Rows(0)("s_Note"), "")
                ret.i_Ordinal = IsNull(tblData.Rows(0)("i_Ordinal"), 0)
                ret.s_ObjectGroup_ID = IsNull(tblData.Rows(0)("s_ObjectGroup_ID"), "")
                ret.s_PriceLevel = IsNull(tblData.Rows(0)("s_PriceLevel"), "")
            End If
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Lay tham so ID theo Code
    ''' </summary>
    ''' <param name="CodeID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getCode(ByVal CodeID As String) As String
        ' TOP 1 returns a single s_ID even when several groups share a code; with no ORDER BY,
        ' which row that is isn't fixed.
        Dim sql As String = "Select TOP 1 s_ID from ls_objectgroups where s_ObjectGroup_ID=@CodeID"
        Dim tbl = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@CodeID", CodeID)})
        If tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
            Return tbl.Rows(0)("s_ID").ToString
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Returns the row count, or 0 when the query fails or returns no rows. The cell is converted
    ''' to Integer implicitly on return.
    ''' </summary>
    Public Function countItem() As Integer
        Dim sql = "SELECT count(*) as c FROM ls_objectgroups  "
        Dim dt = getTableSQL(sql)
        If IsNothing(dt) OrElse dt.Rows.Count <= 0 Then
            Return 0
        Else
            Return dt.Rows(0)(0)
        End If
    End Function
End Class
