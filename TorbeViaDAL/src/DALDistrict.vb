' Reads and writes district rows in LS_Districts through the helpers inherited from DALSQL:
' getTableSQL runs queries, execSQL runs commands, and every value goes in as a SqlParameter.
' There are two ways to save. UPDATEDB_HQ chooses insert or update from an existence check keyed
' either by district code or by s_ID. UPDATEDB first rejects a duplicate code through a stored
' procedure, then chooses by whether s_ID is empty. DELETEDB deletes only after CheckDelete finds
' no blocking rows. Lookups return DataTables or fill an MDistrict, and the province and nation
' lists come from other DAL classes.
Imports TorbeVia.Model
Imports System.Data.SqlClient
Public Class DALDistrict
    Inherits DALSQL

#Region "Check Exist "
    ''' <summary>
    ''' Counts rows whose district code (isCode True) or s_ID (isCode False) equals s_ID, and
    ''' returns True for a nonzero count. It also returns True when the query yields no table, so a
    ''' failed lookup counts as existing and UPDATEDB_HQ takes its update path instead of inserting.
    ''' </summary>
    Public Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean

        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ID", s_ID)
        Dim sql As String = "Select count(*) as c from LS_Districts where s_District_ID=@s_ID"

        If Not isCode Then
            sql = "Select count(*) as c from LS_Districts where s_ID=@s_ID"
        End If
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt IsNot Nothing Then
            ' A count query yields exactly one row, so reading row 0 without a row check relies on
            ' that shape.
            If dt.Rows(0)("c") = 0 Then
                Return False
            Else
                Return True
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' The Integer results 0 and 1 convert to False and True, so a missing table or a zero count
    ''' gives False.
    ''' </summary>
    Private Function CheckExistProvince(ByVal ID As String) As Boolean
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@ID", ID)
        Dim sql As String = "Select count(*) as c from Ls_Provinces where s_ID=@ID"
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt Is Nothing OrElse dt.Rows(0)("c") <= 0 Then Return 0
        Return 1
    End Function
#End Region

#Region "Update Database"
    ''' <summary>
    ''' isCheckCode picks the identity used for the existence test: the district code when True,
    ''' s_ID when False. When no row is found it inserts, generating s_ID if empty and writing it
    ''' back into m. The update text sets code, name, note and ordinal but not s_Province_ID.
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As MDistrict, ByVal isCheckCode As Boolean) As Boolean
        Dim exist As Boolean
        Dim sql As String = ""
        If isCheckCode Then
            exist = CheckExist(m.s_District_ID, isCheckCode)
        Else
            exist = CheckExist(m.s_ID, isCheckCode)
        End If
        If Not exist Then
            If m.s_ID = "" Then
                m.s_ID = getNewID()
            End If

            sql = "Insert into [LS_Districts]([s_ID],[s_District_ID], [s_Name], [s_Note], [s_Province_ID], [i_Ordinal]) values(@s_ID, @s_District_ID, @s_Name, @s_Note, @s_Province_ID, @i_Ordinal)"
        Else
            sql = "Update [LS_Districts] set  [s_District_ID]=@s_District_ID, [s_Name]=@s_Name, [s_Note]=@s_Note,  [i_Ordinal]=@i_Ordinal"
            ' When matching by code, the row's s_ID is overwritten with the incoming key; when
            ' matching by s_ID, the code column is the one rewritten.
            If isCheckCode Then
                sql += ",s_ID=@s_ID"
                sql += " where [s_District_ID]=@s_District_ID "
            Else
                sql += "  where s_ID=@s_ID "
            End If

        End If

        ' All six parameters are always sent whichever statement was built; the update text never
        ' references @s_Province_ID.
        Dim p(5) As SqlParameter
        p(0) = New SqlParameter("@s_ID", m.s_ID)
        p(1) = New SqlParameter("@s_District_ID", m.s_District_ID)
        p(2) = New SqlParameter("@s_Name", m.s_Name)
        p(3) = New SqlParameter("@s_Note", m.s_Note)
        p(4) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        p(5) = New SqlParameter("@s_Province_ID", m.s_Province_ID)
        Return execSQL(sql, p)
    End Function
    ''' <summary>
    ''' Returns False without writing when CheckDulicate finds another row with the same code. An
    ''' empty s_ID means a new row, and the generated key is stored back into m so the caller sees
    ''' it. An empty province drops the column from the insert or update, so the update keeps the
    ''' stored province.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MDistrict) As Boolean
        Dim sql As String
        If CheckDulicate(m.s_District_ID, m.s_ID) Then
            Return False
        End If
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            If m.s_Province_ID <> "" Then
                sql = "Insert into [LS_Districts]([s_ID],[s_District_ID], [s_Name], [s_Note], [s_Province_ID], [i_Ordinal]) values(@s_ID, @s_District_ID, @s_Name, @s_Note, @s_Province_ID, @i_Ordinal)"
            Else
                sql = "Insert into [LS_Districts]([s_ID],[s_District_ID], [s_Name], [s_Note], [i_Ordinal]) values(@s_ID, @s_District_ID, @s_Name, @s_Note, @i_Ordinal)"
            End If

        Else
            If m.s_Province_ID <> "" Then
                sql = "Update [LS_Districts] set  [s_District_ID]=@s_District_ID, [s_Name]=@s_Name, [s_Note]=@s_Note,  [s_Province_ID]=@s_Province_ID, [i_Ordinal]=@i_Ordinal where [s_ID]=@s_ID"
            Else
                sql = "Update [LS_Districts] set  [s_District_ID]=@s_District_ID, [s_Name]=@s_Name, [s_Note]=@s_Note,  [i_Ordinal]=@i_Ordinal where [s_ID]=@s_ID"

            End If
        End If
        Dim p(5) As SqlParameter
        p(0) = New SqlParameter("@s_ID", m.s_ID)
        p(1) = New SqlParameter("@s_District_ID", m.s_District_ID)
        p(2) = New SqlParameter("@s_Name", m.s_Name)
        p(3) = New SqlParameter("@s_Note", m.s_Note)
        p(4) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        p(5) = New SqlParameter("@s_Province_ID", m.s_Province_ID)
        Return execSQL(sql, p)
    End Function
    ''' <summary>
    ''' Passes both the code and the row's own key to sp_CheckDulicateDistrict. The result is True
    ''' only when the first row's c is above zero. No table, no rows or a zero count give False; the
    ''' last case falls through to the Boolean default.
    ''' </summary>
    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Dim sql As String = "Exec sp_CheckDulicateDistrict @s_ID,@ID"
        Dim param(1) As SqlParameter
        param(0) = New SqlParameter("@ID", ID)
        param(1) = New SqlParameter("@s_ID", s_ID)
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return 0
        If dt.Rows(0)("c") > 0 Then
            Return 1
        End If
    End Function
    ''' <summary>
    ''' Every row returned by sp_CheckDeleteDistrict is checked, and any c above zero blocks
    ''' deletion: rows with c = 0 and c = 3 give False. No table or no rows gives True.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim sql As String = "Exec sp_CheckDeleteDistrict @s_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt IsNot Nothing Then
            For Each dr As DataRow In dt.Rows
                If CDbl(dr("c")) > 0 Then
                    Return False
                End If
            Next
        End If
        Return True
    End Function
    ''' <summary>
    ''' Nothing is deleted and False is returned when CheckDelete reports dependent rows.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        If CheckDelete(ID) = False Then
            Return False
        End If
        Dim sql As String = "Exec sp_DeleteDistrict @s_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ID", ID)
        Return execSQL(sql, param)
    End Function
#End Region

#Region "Get Data"

    Public Function getList() As DataTable
        Dim sql As String = "Exec sp_getListDistrict"
        Return getTableSQL(sql)
    End Function

    ''' <summary>
    ''' Filters the view by s_ID rather than by province, sorted by name.
    ''' </summary>
    Public Function getList(ByVal ID As String) As DataTable
        Dim sql As String = "Select * from [V_Districts] where s_ID=@ID Order by s_Name asc"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@ID", ID)
        Return getTableSQL(sql, param)
    End Function
    ''' <summary>
    ''' Returns a fresh MDistrict, not Nothing, when the procedure gives no row. Null columns become
    ''' "" or 0 through IsNull.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MDistrict
        Dim m As New MDistrict
        Dim sql As String = "Exec sp_getInfoDistrict @s_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt IsNot Nothing Then
            If dt.Rows.Count > 0 Then
                m.s_ID = IsNull(dt.Rows(0)("s_ID"), "")
                m.s_District_ID = IsNull(dt.Rows(0)("s_District_ID"), "")
                m.s_Name = IsNull(dt.Rows(0)("s_Name"), "")
                m.s_Note = IsNull(dt.Rows(0)("s_Note"), "")
                m.i_Ordinal = IsNull(dt.Rows(0)("i_Ordinal"), 0)
                m.s_Province_ID = IsNull(dt.Rows(0)("s_Province_ID"), "")
            End If
        End If
        Return m
    End Function
    Public Function getListNation() As DataTable
        Dim da As New DALLS_Objects
        Dim dt As DataTable = da.getListNation()
        Return dt
    End Function
    ''' <summary>
    ''' Puts a placeholder row at index 0 with s_ID "-1", code m_AddNew and a blank name, so a list
    ''' bound to this table starts with it.
    ''' </summary>
    Public Function getListProvince() As DataTable
        Dim dalProvinces As New DALLS_Provinces
        Dim dt As DataTable = dalProvinces.getList()
        Dim row As DataRow = dt.NewRow
        row("s_ID") = "-1"
        row("s_Province_ID") = m_AddNew
        row("s_Name") = " "
        dt.Rows.InsertAt(row, 0)
        Return dt
    End Function
    ''' <summary>
    ''' MAX over an empty table yields NULL, which IsNull turns into 0. A failed query also gives 0.
    ''' </summary>
    Public Function GetMaxOrderNo() As Integer
        Dim dt As New DataTable
        Dim I_Ordinal As Integer = 0
        Dim Sql As String = "select max(i_Ordinal) as i_Ordinal from LS_Districts"
        dt = Me.getTableSQL(Sql, {})
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                I_Ordinal = IsNull(dt.Rows(0)("i_Ordinal"), 0)
            End If
        End If
        Return I_Ordinal
    End Function
    ''' <summary>
    ''' Picks the district with the lowest i_Ordinal in the province. If several share that minimum,
    ''' the first returned row wins. Returns "" when the province has none or the query fails.
    ''' </summary>
    Function GetID(ByVal s_Province_ID As String) As String
        Dim sql As String = "Select s_ID from LS_Districts where s_Province_ID=@s_Province_ID and "
        sql += " i_Ordinal=(Select min(i_Ordinal) from LS_Districts where s_Province_ID=@s_Province_ID)"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_Province_ID", s_Province_ID)
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt Is Nothing Then Return ""
        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)("s_ID")
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Maps a district code to its s_ID, returning "" when nothing matches.
    ''' </summary>
    Function getCode(ByVal CodeID As String) As String
        Dim sql As String = "Select s_ID from LS_Districts where s_District_ID=@CodeID"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter() {New SqlParameter("@CodeID", CodeID)})
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)("s_ID").ToString
        End If
        Return ""
    End Function
#End Region
End Class
