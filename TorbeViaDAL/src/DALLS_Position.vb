' Reads and writes LS_Position rows as MOtherItem models, mostly by running stored procedures
' through the inherited getTableSQL and execSQL helpers. The guards sit inside the write paths
' here: UPDATEDB refuses a name that CheckDulicate reports as a duplicate, and DELETEDB refuses an
' id that CheckDelete does not clear.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Data.SqlClient
Public Class DALLS_Position
    Inherits DALSQL
    ''' <summary>
    ''' An i_ID of 0 takes the insert branch, and any other value updates that id. False means
    ''' either a duplicate name or a failed statement, and the caller cannot tell which.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MOtherItem) As Boolean
        If (CheckDulicate(m.s_Name, m.i_ID) = True) Then
            Return False
        End If
        Dim s As String
        If (m.i_ID = 0) Then
            s = "Insert into [LS_Position]( [s_Name], [s_Note]) values(  @s_Name, @s_Note)"
        Else
            s = "Update [LS_Position] set [s_Name]=@s_Name, [s_Note]=@s_Note where [i_ID]=@i_ID"
        End If

        Dim params(2) As SqlParameter
        ' @i_ID is bound even for the insert, whose text does not use it.
        params(0) = New SqlParameter("@i_ID", m.i_ID)
        params(1) = New SqlParameter("@s_Name", m.s_Name)
        params(2) = New SqlParameter("@s_Note", m.s_Note)

        If (execSQL(s, params) = True) Then
            Return True
        Else

            Return False
        End If


    End Function

    Public Function CheckDulicate(ByVal ID As String, ByVal i_ID As Double) As Boolean

        ' The procedure receives i_ID first and the name second, the reverse of the payment-term
        ' check, while the parameters still bind by name. A failed query reads as no duplicate.
        Dim s As String = "Exec sp_CheckDulicate_Position @i_ID,@ID"
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@ID", ID)
        params(1) = New SqlParameter("@i_ID", i_ID)

        Dim dt As DataTable = getTableSQL(s, params)

        If (dt Is Nothing) Then
            Return False
        Else
            If (dt.Rows(0)("c") > 0) Then
                Return True
            Else
                Return False
            End If
        End If


    End Function
    ''' <summary>
    ''' This is the inverse of the payment-term CheckDelete: True here means the position is free to
    ''' delete. Any row with c above zero, or a failed query, gives False, and DELETEDB refuses in
    ''' both cases.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As Double) As Boolean

        Dim s As String = "Exec sp_CheckDelete_Position @ID" & vbCr
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@ID", ID)


        Dim dt As DataTable = getTableSQL(s, params)

        If (dt Is Nothing) Then
            Return False
        Else
            For Each r As DataRow In dt.Rows
                If (r("c") > 0) Then
                    Return False
                End If
            Next
            Return True
        End If


    End Function
    Public Function DELETEDB(ByVal ID As Double) As Boolean

        If (CheckDelete(ID) = False) Then
            Return False
        End If
        Dim s As String = "Exec sp_Delete_Position @ID"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@ID", ID)

        Return execSQL(s, params)

    End Function

    Public Function getList() As DataTable
        Dim s As String = "Exec sp_getList_Position"

        Return getTableSQL(s)

    End Function
    ''' <summary>
    ''' A missing row and a failed query both return the MOtherItem as freshly constructed, with
    ''' none of its fields filled from the database.
    ''' </summary>
    Public Function getInfo(ByVal ID As Double) As MOtherItem
        Dim it As New MOtherItem
        Dim s As String = "Exec sp_getInfo_Position @ID"
        Dim params(0) As SqlClient.SqlParameter
        params(0) = New SqlClient.SqlParameter("@ID", ID)

        Dim dt As DataTable = getTableSQL(s, params)
        If (dt IsNot Nothing) Then
            If (dt.Rows.Count > 0) Then

                it.s_Name = IsNull(dt.Rows(0).Item("s_Name"), "")
                it.i_ID = IsNull(dt.Rows(0).Item("i_ID"), 0)
                it.s_Note = IsNull(dt.Rows(0).Item("s_Note"), "")

            End If
        End If

        Return it

    End Function

End Class
