' Manages LS_Color rows keyed by a string s_ID. UPDATEDB uses CheckExist to choose between insert
' and update: an ID not yet in the table is inserted under that ID, and an empty ID is first
' replaced by getNewID. CheckDelete counts the products that reference a color, and DELETEDB
' removes the row without calling it. The reads are inline SELECT statements with parameters.
Imports System.Data.SqlClient

Public Class DALLS_color
    Inherits DALSQL
#Region "Serach"
    ''' <summary>
    ''' Returns True only when the count is above 0. A Nothing result returns False, which leads
    ''' UPDATEDB to attempt an insert.
    ''' </summary>
    Public Function CheckExist(ByVal ID As String) As Boolean
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL("Select count(*) as C from LS_Color where [s_ID]=@s_ID", args)
        If Not dt Is Nothing Then
            If dt.Rows(0).Item("c") > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function
#End Region
#Region "Update"
    ''' <summary>
    ''' For example, an s_ID of "" fails CheckExist, gets a new ID and is inserted, while an s_ID
    ''' already in LS_Color updates its name, note and Valid flag. The result is whatever execSQL
    ''' returns.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As Model.MLS_color) As Boolean
        Dim strsql As String
        If CheckExist(m.s_ID) = False Then
            If m.s_ID = "" Then
                m.s_ID = getNewID()
            End If
            strsql = "Insert into [LS_Color]([s_ID], [s_Name], [s_Note], [Valid]) values(@s_ID, @s_Name, @s_Note, @Valid)"
        Else
            strsql = "Update [LS_Color] set [s_Name]=@s_Name, [s_Note]=@s_Note, [Valid]=@Valid "

            strsql += " Where [s_ID]=@s_ID"
        End If

        Dim args(3) As SqlParameter
        args(0) = New SqlParameter("@s_ID", m.s_ID)
        args(1) = New SqlParameter("@s_Name", m.s_Name)
        args(2) = New SqlParameter("@s_Note", m.s_Note)
        args(3) = New SqlParameter("@Valid", m.Valid)


        If execSQL(strsql, args) Then
            Return True


        Else
            Return False
        End If
    End Function
#End Region
#Region "Delete"
    ''' <summary>
    ''' Deletes by s_ID directly, without consulting CheckDelete.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim strsql As String

        strsql = " Delete from LS_Color where [s_ID]=@s_ID"
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@s_ID", ID)

        Return execSQL(strsql, args)
    End Function
#End Region
#Region "Get List"
    Public Function getList() As DataTable
        Dim strsql As String = "Select * from LS_Color "
        Dim args(-1) As SqlParameter
        Return getTableSQL(strsql, args)


    End Function
#End Region
#Region "Get Info"
    ''' <summary>
    ''' When no row matches, the model keeps its defaults. Otherwise Valid falls back to False
    ''' through IsNull.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As Model.MLS_color
        Dim m As New Model.MLS_color
        Dim strsql As String = "Select * from LS_Color where [s_ID]=@s_ID"
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL(strsql, args)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                m.s_ID = IsNull(dt.Rows(0).Item("s_ID"), "")
                m.s_Name = IsNull(dt.Rows(0).Item("s_Name"), "")
                m.s_Note = IsNull(dt.Rows(0).Item("s_Note"), "")
                m.Valid = IsNull(dt.Rows(0).Item("Valid"), False)
            End If
        End If
        Return m
    End Function
#End Region

    ''' <summary>
    ''' Returns False only when the product count is positive. A Nothing result or an empty table
    ''' returns True, so a failed count does not block deletion here, unlike the CheckDelete methods
    ''' in the other classes.
    ''' </summary>
    Public Function CheckDelete(ID As String) As Boolean
        Dim strsql As String = " select count(*)as c from ls_Products where s_Color_ID=@s_ID"
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@s_ID", ID)


        Dim dt As DataTable = getTableSQL(strsql, args)
        If dt IsNot Nothing Then
            If dt.Rows.Count > 0 Then
                If dt.Rows(0).Item("c") > 0 Then
                    Return False
                End If
            End If
        End If
        Return True
    End Function


End Class
