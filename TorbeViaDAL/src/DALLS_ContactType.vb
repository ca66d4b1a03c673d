' Stores contact types in LS_ContactType under a numeric i_ID, where 0 marks a record that has not
' been saved yet. UPDATEDB calls CheckDulicate first, then either inserts the row and reads the
' generated identity back into the model, or updates it by i_ID. DELETEDB writes only after
' CheckDelete reports no referencing rows. The list and single-record reads go through stored
' procedures, and values are passed as SqlParameter objects to the getTableSQL and execSQL methods
' of DALSQL.
Imports System.Data.SqlClient

Public Class DALLS_ContactType
    Inherits DALSQL
#Region "Update"
    ''' <summary>
    ''' Returns False without writing when CheckDulicate reports the name as taken, or when the
    ''' database call fails. An i_ID of 0 selects the insert path, and the model then receives the
    ''' new ID.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As Model.MOtherItem) As Boolean
        Dim strsql As String
        If CheckDulicate(m.s_Name, m.i_ID) = True Then Return False

        If m.i_ID = 0 Then
            strsql = "Insert into [LS_ContactType]( [s_Name], [s_Note]) values( @s_Name, @s_Note); Select SCOPE_IDENTITY() as i_ID"
        Else
            strsql = "Update [LS_ContactType] set [s_Name]=@s_Name, [s_Note]=@s_Note where [i_ID]=@i_ID"
        End If

        ' @i_ID is added for both statements, although the insert text never references it.
        Dim args(2) As SqlParameter
        args(0) = New SqlParameter("@i_ID", m.i_ID)
        args(1) = New SqlParameter("@s_Name", m.s_Name)
        args(2) = New SqlParameter("@s_Note", m.s_Note)

        If m.i_ID = 0 Then
            ' After an insert, the new ID is read back in the same batch and
            ' stored in m.i_ID.
            Dim dt As DataTable = getTableSQL(strsql, args)
            ' A Nothing table counts as a failed insert. A table with no rows still returns True
            ' and leaves i_ID at 0.
            If dt Is Nothing Then Return False
            If dt.Rows.Count > 0 Then
                m.i_ID = IsNull(dt.Rows(0).Item("i_ID"), 0)
            End If
            Return True
        End If
        If execSQL(strsql, args) Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region
#Region "Check Dulicate"
    ''' <summary>
    ''' Returns True only when the first row's "c" count from sp_CheckDulicate_ContactType is above
    ''' 0. A Nothing result returns False, so UPDATEDB goes on to save.
    ''' </summary>
    Public Function CheckDulicate(ID As String, i_ID As Double) As Boolean

        Dim strSQL As String = "Exec sp_CheckDulicate_ContactType @i_ID,@ID"
        Dim args(1) As SqlParameter
        args(0) = New SqlParameter("@ID", ID)
        args(1) = New SqlParameter("@i_ID", i_ID)
        Dim dt As DataTable = getTableSQL(strSQL, args)
        If dt Is Nothing Then
            Return False
        Else
            If dt.Rows(0).Item("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
#End Region
#Region "Delete"
    ''' <summary>
    ''' Returns True only when every "c" count is 0, and an empty table also returns True. A Nothing
    ''' result returns False, so a failed check blocks DELETEDB.
    ''' </summary>
    Public Function CheckDelete(ID As Double) As Boolean
        Dim strsql As String = "exec sp_CheckDelete_ContactType @ID" & vbCr
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@ID", ID)

        Dim dt As DataTable = getTableSQL(strsql, args)
        If dt Is Nothing Then
            Return False
        Else
            For Each row As DataRow In dt.Rows
                If row("c") > 0 Then Return False
            Next
            Return True
        End If
    End Function

    Public Function DELETEDB(ByVal ID As Double) As Boolean
        If Not CheckDelete(ID) Then
            Return False
        End If
        Dim strsql As String = "Exec sp_Delete_ContactType @ID"
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@ID", ID)
        Return execSQL(strsql, args)
    End Function
#End Region
#Region "Get List"
    Public Function getList() As DataTable
        Dim strsql As String = "Exec sp_getList_ContactType"
        ' args(-1) declares a zero-length array, so the procedure runs with no parameters.
        Dim args(-1) As SqlParameter
        Return getTableSQL(strsql, args)
    End Function
#End Region
#Region "Get Info"
    ''' <summary>
    ''' When no row matches, the model comes back with its defaults untouched.
    ''' </summary>
    Public Function getInfo(ByVal ID As Double) As Model.MOtherItem
        Dim m As New Model.MOtherItem
        Dim strsql As String = "Exec sp_getInfo_ContactType @ID"
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@ID", ID)
        Dim dt As DataTable = getTableSQL(strsql, args)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                m.s_Name = IsNull(dt.Rows(0).Item("s_Name"), "")
                m.i_ID = IsNull(dt.Rows(0).Item("i_ID"), 0)
                m.s_Note = IsNull(dt.Rows(0).Item("s_Note"), "")
            End If
        End If
        Return m
    End Function
#End Region
End Class
