' Reads and writes the LS_Nationalities table through DALSQL's getTableSQL and execSQL, using
' SqlParameter arrays. Records are matched by the internal key s_ID or by the code s_Nation_ID.
' CheckExist and CheckDulicate decide whether a save inserts, updates or is skipped, and
' CheckDelete decides whether DELETEDB runs. Reads return either raw DataTables or an
' MLS_Nationalities filled from the first row. DeleteAllNation clears this table along with
' districts and provinces in one batch.
Imports TorbeVia.Model
Imports System.Data.SqlClient

Public Class DALLS_Nationalities
    Inherits DALSQL
    ''' <summary>
    ''' Counts matches of s_ID against s_Nation_ID when isCode is True, or against s_ID otherwise.
    ''' When getTableSQL returns Nothing the result is True, so a failed query counts as an existing
    ''' record and the caller updates rather than inserts.
    ''' </summary>
    Public Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean
        Dim arPara() = New SqlParameter(0) {}
        arPara(0) = New SqlParameter("@s_ID", s_ID)
        Dim strSQL = "Select count(*) as c from LS_Nationalities where s_Nation_ID=@s_ID"
        If isCode = False Then
            strSQL = "Select count(*) as c from LS_Nationalities where s_ID=@s_ID"
        End If
        Dim tblData = getTableSQL(strSQL, arPara)
        If tblData IsNot Nothing Then
            ' Reads the first row of the count query, for example c = 0 gives False and c = 2
            ' gives True.
            If tblData.Rows(0)("c") = 0 Then Return False Else Return True
        End If
        Return True
    End Function
    ''' <summary>
    ''' Saves one record, matched by code when isCheckCode is True and by s_ID otherwise. On insert,
    ''' an empty s_ID is filled from getNewID on the model itself, so the caller sees the new key
    ''' afterwards.
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As MLS_Nationalities, ByVal isCheckCode As Boolean) As Boolean
        Dim IsExist As Boolean
        If isCheckCode = True Then
            IsExist = CheckExist(m.s_Nation_ID, isCheckCode)
        Else
            IsExist = CheckExist(m.s_ID, isCheckCode)
        End If
        Dim strSQL As String
        If IsExist = False Then
            If m.s_ID = "" Then m.s_ID = getNewID()
            strSQL = "Insert into [LS_Nationalities]( [s_ID], [s_Nation_ID], [s_Name], [s_SName], [s_Note], [i_Ordinal]) values(@s_ID, @s_Nation_ID, @s_Name, @s_SName, @s_Note,@i_Ordinal)"
        Else
            strSQL = "Update [LS_Nationalities] set  [s_Nation_ID]=@s_Nation_ID, [s_Name]=@s_Name, [s_SName]=@s_SName, [s_Note]=@s_Note, [i_Ordinal]=@i_Ordinal"
            ' When matched by code, the matched row's s_ID is also overwritten with the model's
            ' s_ID.
            If isCheckCode = True Then
                strSQL &= ",s_ID=@s_ID"
                strSQL &= " where [s_Nation_ID]=@s_Nation_ID "
            Else
                strSQL &= "  where [s_ID]=@s_ID"
            End If

        End If
        ' The same six parameters serve both statements, and the insert and both update forms
        ' reference all six names.
        Dim arPara() = New SqlParameter(5) {}
        arPara(0) = New SqlParameter("@s_ID", m.s_ID)
        arPara(1) = New SqlParameter("@s_Nation_ID", m.s_Nation_ID)
        arPara(2) = New SqlParameter("@s_Name", m.s_Name)
        arPara(3) = New SqlParameter("@s_SName", m.s_SName)
        arPara(4) = New SqlParameter("@s_Note", m.s_Note)
        arPara(5) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(strSQL, arPara)

    End Function

    ''' <summary>
    ''' Saves one record matched by s_ID alone: an empty s_ID means an insert under a new key from
    ''' getNewID, and otherwise that row is updated. When CheckDulicate reports a clash, nothing is
    ''' written and True is still returned.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_Nationalities) As Boolean
        If CheckDulicate(m.s_Nation_ID, m.s_ID) = True Then Return True
        Dim strSQL As String
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            strSQL = "Insert into [LS_Nationalities]( [s_ID], [s_Nation_ID], [s_Name], [s_SName], [s_Note], [i_Ordinal]) values(@s_ID, @s_Nation_ID, @s_Name, @s_SName, @s_Note,@i_Ordinal)"
        Else
            strSQL = "Update [LS_Nationalities] set  [s_Nation_ID]=@s_Nation_ID, [s_Name]=@s_Name, [s_SName]=@s_SName, [s_Note]=@s_Note, [i_Ordinal]=@i_Ordinal where [s_ID]=@s_ID"
        End If

        Dim arPara() = New SqlParameter(5) {}
        arPara(0) = New SqlParameter("@s_ID", m.s_ID)
        arPara(1) = New SqlParameter("@s_Nation_ID", m.s_Nation_ID)
        arPara(2) = New SqlParameter("@s_Name", m.s_Name)
        arPara(3) = New SqlParameter("@s_SName", m.s_SName)
        arPara(4) = New SqlParameter("@s_Note", m.s_Note)
        arPara(5) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(strSQL, arPara)

    End Function
    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Dim strSQL = "Exec sp_CheckDulicate_Nationalities @s_ID,@ID"
        Dim arPara() = New SqlParameter(1) {}
        arPara(0) = New SqlParameter("@ID", ID)
        arPara(1) = New SqlParameter("@s_ID", s_ID)
        Dim tblData = getTableSQL(strSQL, arPara)
        If tblData Is Nothing OrElse tblData.Rows.Count = 0 Then Return False
        If tblData.Rows(0)("c") > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' True means deletion may go ahead. It is returned when the query yields no table, or when the
    ''' first row's c, passed through IsNull with 0, is not above zero.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim strSQL = "Exec sp_CheckDelete_Nationalities @s_ID"
        Dim arPara() = New SqlParameter(0) {}
        arPara(0) = New SqlParameter("@s_ID", ID)
        Dim tblData = getTableSQL(strSQL, arPara)
        If tblData Is Nothing Then Return True
        If IsNull(tblData.Rows(0)("c"), 0) > 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Refuses with False when CheckDelete returns False; otherwise the result is execSQL's
    ''' Boolean.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        If CheckDelete(ID) = False Then Return False

        Dim strSQL = "Exec sp_Delete_Nationalities @s_ID"
        Dim arPara() = New SqlParameter(0) {}
        arPara(0) = New SqlParameter("@s_ID", ID)
        Return execSQL(strSQL, arPara)

    End Function
    Public Function getList() As DataTable
        Dim strSQL = "Exec sp_getList_Nationalities"

        Return getTableSQL(strSQL)
    End Function
    ''' <summary>
    ''' Filters on the exact s_ID, so at most the rows with that key come back, ordered by name.
    ''' </summary>
    Public Function getList(ByVal ID As String) As DataTable
        Dim strSQL = " Select * from [LS_Nationalities] where s_ID=@ID Order by s_Name asc"
        Dim arPara() = New SqlParameter(0) {}
        arPara(0) = New SqlParameter("@ID", ID)
        Return getTableSQL(strSQL, arPara)
    End Function
    ''' <summary>
    ''' Always returns an object. When the query fails or finds no row, every field keeps the value
    ''' of a freshly constructed MLS_Nationalities, so callers test its fields rather than Nothing.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_Nationalities
        Dim ret = New MLS_Nationalities
        Dim strSQL = "Exec sp_getInfo_Nationalities @s_ID"
        Dim arPara() = New SqlParameter(0) {}
        arPara(0) = New SqlParameter("@s_ID", ID)
        Dim tblData = getTableSQL(strSQL, arPara)
        If tblData IsNot Nothing Then
            If tblData.Rows.Count > 0 Then
                ret.s_ID = IsNull(tblData.Rows(0)("s_ID"), "")
                ret.s_Nation_ID = IsNull(tblData.Rows(0)("s_Nation_ID"), "")
                ret.s_Name = IsNull(tblData.Rows(0)("s_Name"), "")
                ret.s_SName = IsNull(tblData.Rows(0)("s_SName"), "")
                ret.s_Note = IsNull(tblData.Rows(0)("s_Note"), "")
                ret.i_Ordinal = IsNull(tblData.Rows(0)("i_Ordinal"), 0)
            End If
        End If
        Return ret
    End Function
    ''' <summary>
    ''' MAX over an empty table yields one NULL row, which IsNull turns into the default 0. For
    ''' example, ordinals 1, 4 and 7 give 7.
    ''' </summary>
    Public Function GetMaxOrderNo() As Integer
        Dim tblData As New DataTable
        Dim strSQL As String
        Dim Result As Integer = 0
        strSQL = "select max(i_Ordinal) as i_Ordinal from LS_Nationalities"
        tblData = getTableSQL(strSQL)
        If tblData IsNot Nothing Then
            If tblData.Rows.Count > 0 Then
                Result = IsNull(tblData.Rows(0)("i_Ordinal"), 0)
            End If
        End If
        Return Result
    End Function
    Public Function GetID() As String
        ' Picks the s_ID of the row with the lowest i_Ordinal. If several rows share that minimum,
        ' the first row returned is used, and an empty table or failed query yields an empty
        ' string.
        Dim strSQL = "Select s_ID from LS_Nationalities where i_Ordinal=(Select min(i_Ordinal) from LS_Nationalities)"
        Dim tblData = getTableSQL(strSQL)
        If tblData Is Nothing Then Return ""
        If tblData.Rows.Count > 0 Then
            Return tblData.Rows(0)("s_ID")
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Lay tham so ID theo Code
    ''' </summary>
    ''' <param name="CodeID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getCode(ByVal CodeID As String) As String
        ' Maps a code to its s_ID, and returns an empty string when nothing matches or the query
        ' fails.
        Dim sql As String = "Select s_ID from LS_Nationalities where s_Nation_ID=@CodeID"
        Dim tbl = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@CodeID", CodeID)})
        If tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
            Return tbl.Rows(0)("s_ID").ToString
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Builds one batch of four statements. It clears s_District_ID in Ls_Objects before districts
    ''' are removed, then deletes provinces and finally nationalities, so no Ls_Objects row still
    ''' names a removed district.
    ''' </summary>
    Public Function DeleteAllNation() As Boolean
        Dim s As String = ""

        '- Cap nhat object bang null.
        s = " Update Ls_Objects set s_District_ID=null"
        '- Xoa cac Quan huyen.
        s &= " Delete from ls_Districts"
        '- Xoa Tinh thanh.
        s &= " Delete from ls_Provinces"

        '- Xoa Quoc gia.
        s &= " Delete from LS_Nationalities"

        ' The whole batch reports a single Boolean from execSQL, with no result for each
        ' statement.
        Return Me.execSQL(s)
    End Function
End Class
