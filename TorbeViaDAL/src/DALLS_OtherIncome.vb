' Reads and writes the LS_OtherIncome table through the inherited getTableSQL, execSQL and
' getDatasetSQL helpers. Items form a two-level tree: s_Uplevel holds the parent's i_ID, and an
' empty or null s_Uplevel marks a top-level item. Both save methods call CheckExist first to
' choose between INSERT and UPDATE, then bind the same seven named parameters, which either SQL
' form can use. getListDS writes before it reads, detaching orphaned children on every call.
' getInfo fills both s_ID and i_ID, so its result can be passed to either save method.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DALLS_OtherIncome
    Inherits DALSQL

    ''' <summary>
    ''' isCode True matches on the IDKH code column, False on the i_ID key. Returns False when no
    ''' table comes back or the count is 0, because a VB function that reaches its end without a
    ''' Return yields False.
    ''' </summary>
    Public Function CheckExist(ByVal i_ID As String, ByVal isCode As Boolean) As Boolean
        Dim p(0) As SqlParameter
        Dim sql = "Select count(*) as c from LS_OtherIncome where IDKH=@i_ID"
        If isCode = False Then
            sql = "Select count(*) as c from LS_OtherIncome where i_ID=@i_ID"
        End If
        p(0) = New SqlClient.SqlParameter("@i_ID", i_ID)

        Dim dt As DataTable = getTableSQL(sql, p)
        If dt Is Nothing Then Return False
        ' A COUNT(*) query always returns exactly one row, so Rows(0) exists whenever the table is
        ' not Nothing.
        If dt.Rows(0)("c") > 0 Then
            Return True
        Else

        End If
    End Function

    ''' <summary>
    ''' Matches the record by code (IDKH) when IsCheckCode is True, otherwise by i_ID. A new key is
    ''' generated only for an insert with an empty i_ID.
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As TorbeVia.Model.MOtherItem, ByVal IsCheckCode As Boolean) As Boolean
        Dim sql As String = ""
        Dim Exist As Boolean
        If IsCheckCode = True Then
            Exist = Me.CheckExist(m.s_IDKH, IsCheckCode)
        Else
            Exist = Me.CheckExist(m.i_ID, IsCheckCode)
        End If

        If Exist = False Then
            If m.i_ID = "" Then
                m.i_ID = getNewID()
            End If
            sql = "insert into LS_OtherIncome(i_id,idkh,s_name,s_note,orderno_i,s_Uplevel,b_HideInReport) values (@id,@idkh,@name,@note,@orderno,@s_Uplevel,@b_HideInReport)"
        Else
            sql = "update LS_OtherIncome set idkh=@idkh, s_name=@name, s_note=@note,orderno_i=@orderno,s_Uplevel=@s_Uplevel,b_HideInReport=@b_HideInReport "
            ' When matching by code, the update also overwrites i_id with the model's value, so an
            ' existing row found by IDKH takes on the caller's key.
            If IsCheckCode = True Then
                sql += ",i_id=@id"
                sql += " where [IDKH]=@idkh "

            Else
                sql += "  where i_id=@id "
            End If
        End If
        Dim p(6) As SqlParameter
        p(0) = New SqlParameter("@id", m.i_ID)
        p(1) = New SqlParameter("@idkh", m.s_IDKH)
        p(2) = New SqlParameter("@name", m.s_Name)
        p(3) = New SqlParameter("@note", m.s_Note)
        p(4) = New SqlParameter("@orderno", m.OrderNo_i)
        p(5) = New SqlParameter("@s_Uplevel", m.s_Uplevel)
        p(6) = New SqlParameter("@b_HideInReport", m.b_HideInReport)
        Return execSQL(sql, p)

    End Function
    ''' <summary>
    ''' Keyed on s_ID, not i_ID. It returns False without writing when CheckDulicate reports a clash
    ''' for this code and id.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As TorbeVia.Model.MOtherItem) As Boolean
        If Me.CheckDulicate(m.s_IDKH, m.s_ID) Then Return False
        Dim sql As String = ""

        If Me.CheckExist(m.s_ID, False) Then
            sql = " update LS_OtherIncome set idkh=@idkh, s_name=@name, s_note=@note,orderno_i=@orderno,s_Uplevel=@s_Uplevel,b_HideInReport=@b_HideInReport " & _
                " where i_id=@id "
        Else
            If (m.s_ID = "") Then m.s_ID = getNewID()
            sql = "insert into LS_OtherIncome(i_id,idkh,s_name,s_note,orderno_i,s_Uplevel,b_HideInReport) values (@id,@idkh,@name,@note,@orderno,@s_Uplevel,@b_HideInReport)"
        End If
        Dim p(6) As SqlParameter
        p(0) = New SqlParameter("@id", m.s_ID)
        p(1) = New SqlParameter("@idkh", m.s_IDKH)
        p(2) = New SqlParameter("@name", m.s_Name)
        p(3) = New SqlParameter("@note", m.s_Note)
        p(4) = New SqlParameter("@orderno", m.OrderNo_i)
        p(5) = New SqlParameter("@s_Uplevel", m.s_Uplevel)
        p(6) = New SqlParameter("@b_HideInReport", m.b_HideInReport)
        Return execSQL(sql, p)

    End Function
    ''' <summary>
    ''' Returns True as soon as any row from the procedure has a c greater than 0, with a null c
    ''' counted as 0. It returns False when no rows qualify or no table comes back.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim sql = "Exec sp_CheckDelete_OtherIncome @ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", ID)
        Dim dt As DataTable = Me.getTableSQL(sql, p)
        If dt Is Nothing Then Return False
        Dim r As DataRow
        For Each r In dt.Rows
            If IsNull(r("c"), 0) > 0 Then
                Return True
            End If
        Next
    End Function
    ''' <summary>
    ''' True when ID appears in any of the three method columns of tblconfig.
    ''' </summary>
    Public Function CheckDeleteConfig(ByVal ID As String) As Boolean
        Dim sql = "select * from tblconfig where s_MethodTU=@ID or s_MethodCL=@ID or s_MethodHH=@ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", ID)
        Dim dt As DataTable = Me.getTableSQL(sql, p)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim sql = "Exec sp_Delete_OtherIncome @ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", ID)
        Return execSQL(sql, p)
    End Function
    ''' <summary>
    ''' True when at least one item names ID as its parent in s_Uplevel.
    ''' </summary>
    Public Function Check_Cha(ByVal ID As String) As Boolean
        Dim sCurrentValue As DataTable = Me.getTableSQL("Select Count(*)as C from LS_OtherIncome where s_Uplevel=@ID ", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", ID)})
        If sCurrentValue.Rows(0)("C") > 0 Then
            Return True
        End If
        Return False
    End Function
    Public Function getList() As DataTable
        Dim sql As String
        sql = "Exec sp_getList_OtherIncome"
        Return getTableSQL(sql)
    End Function
    ''' <summary>
    ''' isType 0 returns all rows, 1 returns top-level rows and 2 returns child rows. A non-empty
    ''' s_ID_Other also removes that item and its direct children.
    ''' </summary>
    Public Function getList(ByVal s_ID As String, ByVal s_ID_Other As String, ByVal isType As Integer) As DataTable

        Dim str As String = ""

        Select Case isType
            Case 0
                str = "Select * from [LS_OtherIncome] where 1=1  "
            Case 1
                str = " Select * from [LS_OtherIncome] where isnull(s_Uplevel,'')='' "
            Case 2
                str += " Select * from [LS_OtherIncome] where isnull(s_Uplevel,'')<>'' "

        End Select
        ' The Else branch also runs when s_ID is empty. Example: s_ID="" with isType=0 gives
        ' "where 1=1 and isnull(s_Uplevel,'')=''", which returns only top-level rows. s_ID="X"
        ' with isType=2 returns the children of X.
        If s_ID <> "" And isType <> 2 Then
            str += " and i_ID=@ID"
        Else
            str += " and isnull(s_Uplevel,'')=@ID"
        End If
        If s_ID_Other <> "" Then
            str += " and i_ID<>@s_ID_Other and isnull(s_Uplevel,'')<>@s_ID_Other"
        End If
        str += " Order by OrderNo_i asc"
        Dim p(1) As SqlParameter
        p(0) = New SqlParameter("@ID", s_ID)
        p(1) = New SqlParameter("@s_ID_Other", s_ID_Other)
        Return getTableSQL(str, p)
    End Function
    ''' <summary>
    ''' Returns the single item whose key is ID, or an empty table when none matches.
    ''' </summary>
    Public Function getList(ByVal ID As String) As DataTable

        Dim str = "Select * from [LS_OtherIncome] where i_ID=@ID Order by OrderNo_i asc"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", ID)

        Return getTableSQL(str, p)
    End Function
    ''' <summary>
    ''' The UPDATE makes any child top-level when its parent is not an existing top-level item,
    ''' which keeps the tree at two levels. The batch then returns two result sets: top-level items
    ''' first, then children, each ordered by OrderNo_i.
    ''' </summary>
    Public Function getListDS() As DataSet
        Dim sql As String = ""
        sql = "Update [LS_OtherIncome] set s_Uplevel=''"
        sql += " where isnull(s_Uplevel,'')<>'' "
        sql += " AND isnull(s_Uplevel,'') not in (Select i_ID from [LS_OtherIncome] where isnull(s_Uplevel,'')='')"

        execSQL(sql)

        sql = "Select * from [LS_OtherIncome] where isnull(s_Uplevel,'')='' Order by OrderNo_i asc "
        sql += " Select * from [LS_OtherIncome] where isnull(s_Uplevel,'')<>'' Order by OrderNo_i asc"
        Return getDatasetSQL(sql)
    End Function
    ''' <summary>
    ''' Returns a fresh, empty model when nothing is found. Null columns map to "", 0 or False.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As TorbeVia.Model.MOtherItem
        Dim m As New TorbeVia.Model.MOtherItem
        Dim sql = "Exec sp_getInfo_OtherIncome @i_ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@i_ID", ID)
        Dim dt As DataTable = getTableSQL(sql, p)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                m.s_ID = Me.IsNull(dt.Rows(0)("i_ID"), "")
                m.i_ID = m.s_ID
                m.s_IDKH = Me.IsNull(dt.Rows(0)("IDKH"), "")
                m.s_Name = Me.IsNull(dt.Rows(0)("s_Name"), "")
                m.s_Note = Me.IsNull(dt.Rows(0)("s_Note"), "")
                m.OrderNo_i = Me.IsNull(dt.Rows(0)("OrderNo_i"), 0)
                m.s_Uplevel = Me.IsNull(dt.Rows(0)("s_Uplevel"), "")
                m.b_HideInReport = Me.IsNull(dt.Rows(0)("b_HideInReport"), False)
            End If
        End If
        Return m
    End Function

    ''' <summary>
    ''' Passes the code and the id to the procedure and reads c from its first row. A zero count or
    ''' a missing table gives False.
    ''' </summary>
    Public Function CheckDulicate(ByVal idkh As String, ByVal id As String) As Boolean
        Dim sql = "Exec sp_CheckDulicate_OtherIncome_2 @idkh,@id"
        Dim p(1) As SqlParameter
        p(0) = New SqlParameter("@idkh", idkh)
        p(1) = New SqlParameter("@id", id)
        Dim dt As DataTable = Me.getTableSQL(sql, p)
        If dt Is Nothing Then Return False
        If dt.Rows(0)("c") > 0 Then
            Return True
        Else

        End If
    End Function
    ''' <summary>
    ''' MAX over an empty table returns NULL, which the IsNull fallback turns into 0.
    ''' </summary>
    Public Function GetMaxOrderNo() As Integer
        Dim sql = "select max(OrderNo_i) as Ordinal from LS_OtherIncome"
        Dim dt As DataTable = Me.getTableSQL(sql)
        If Not dt Is Nothing Then
            Return Me.IsNull(dt.Rows(0)("Ordinal"), 0)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Maps a code to its i_ID, or "" when no row has that code. TOP 1 has no ORDER BY, so if the
    ''' code is duplicated, which row is returned is not defined.
    ''' </summary>
    Public Function getCode(ByVal CodeID As String) As String
        Dim sql As String
        sql = "Select TOP 1 i_ID as s_ID from LS_OtherIncome where IDKH=@CodeID"

        Dim dt = Me.getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@CodeID", CodeID)})
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("s_ID").ToString
            End If
        End If
        Return ""
    End Function

    Public Function getListLevel(ByVal s_ID As String) As DataTable
        Dim sql As String = "select * from LS_OtherIncome where isnull(s_Uplevel,'')=''"

        If s_ID <> "" Then
            sql = sql & " and i_ID <> @s_ID "
        End If
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@s_ID", s_ID)
        Return Me.getTableSQL(sql, p)
    End Function

    ''' <summary>
    ''' Returns 0 when no table or no row comes back. Otherwise it returns the first column of the
    ''' first row.
    ''' </summary>
    Public Function countItem() As Integer
        Dim sSQL As String
        sSQL = "SELECT count(*) as c FROM LS_OtherIncome  "
        Dim dt As DataTable = Me.getTableSQL(sSQL)
        If IsNothing(dt) OrElse dt.Rows.Count <= 0 Then Return 0
        Return dt.Rows(0)(0)
    End Function
End Class
