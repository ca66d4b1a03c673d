Imports System.Data.SqlClient
Imports TorbeVia.Model

Public Class DALLS_Department
    Inherits DALSQL
    ''' <summary>
    ''' Returns False when CheckDulicate finds the name already in use, so a save never creates a
    ''' duplicate name. A record with i_ID 0 is inserted and its new identity is written back into
    ''' m.i_ID, while any other record is updated by i_ID.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MOtherItem) As Boolean
        If CheckDulicate(m.s_Name, m.i_ID) = True Then
            Return False
        End If

        Dim strSQL As String
        If m.i_ID = 0 Then
            strSQL = "Insert into [LS_Department]( [s_Name], [s_Note])" & _
            " values( @s_Name, @s_Note)"
        Else
            strSQL = "Update [LS_Department] set [s_Name]=@s_Name, [s_Note]=@s_Note where [i_ID]=@i_ID"
        End If
        Dim p(2) As SqlParameter
        p(0) = New SqlParameter("@i_ID", (m.i_ID))
        p(1) = New SqlParameter("@s_Name", (m.s_Name))
        p(2) = New SqlParameter("@s_Note", (m.s_Note))
        ' For i_ID 0, OrElse skips execSQL, so the insert runs only once, in the batch below that
        ' also reads SCOPE_IDENTITY. A failed update falls through, and the function returns its
        ' default, False.
        If m.i_ID = 0 OrElse execSQL(strSQL, p) = True Then
            If m.i_ID = 0 Then
                strSQL &= "; Select SCOPE_IDENTITY() as i_ID"
                Dim p1() As SqlParameter = p
                Dim dtb As DataTable = getTableSQL(strSQL, p1)
                If dtb Is Nothing = False Then
                    If dtb.Rows.Count > 0 Then
                        ' If the batch returns no row, m.i_ID stays 0 but True is still returned.
                        m.i_ID = IsNull(dtb.Rows(0)("i_ID"), 0)
                    End If
                Else
                    Return False
                End If

            End If
            Return True
        End If

    End Function

    ''' <summary>
    ''' True when the procedure's count c is above 0. A Nothing result counts as no duplicate, and a
    ''' zero count falls through to the default False.
    ''' </summary>
    Public Function CheckDulicate(ByVal ID As String, ByVal i_ID As Double) As Boolean
        Dim strSQL As String = "Exec sp_CheckDulicate_Department @i_ID,@ID"
        Dim p(1) As SqlParameter
        p(0) = New SqlParameter("@ID", (ID))
        p(1) = New SqlParameter("@i_ID", (i_ID))

        Dim dtb As DataTable = getTableSQL(strSQL, p)

        If dtb Is Nothing Then
            Return False
        End If
        If dtb.Rows(0)("c") > 0 Then
            Return True
        End If
    End Function

    Public Function CheckDelete(ByVal ID As Double) As Boolean
        Dim strSQL As String = "Exec sp_CheckDelete_Department @ID" & vbCr
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", (ID))

        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If dtb Is Nothing Then
            Return False
        End If
        ' Deletion is allowed only when every row reports a c of 0. An empty result allows it, and
        ' a failed query forbids it.
        For Each R As DataRow In dtb.Rows
            If R("c") > 0 Then
                Return False
            End If
        Next
        Return True
    End Function

    Public Function DELETEDB(ByVal ID As Double) As Boolean
        If CheckDelete(ID) = False Then
            Return False
        End If
        Dim strSQL As String = "Exec sp_Delete_Department @ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", (ID))
        Return execSQL(strSQL, p)
    End Function


    Public Function getList() As DataTable
        Dim strSQL As String = "Exec sp_getList_Department"
        ' p(-1) declares an empty array, so the procedure gets no parameters.
        Dim p(-1) As SqlParameter
        Return getTableSQL(strSQL, p)
    End Function

    ''' <summary>
    ''' When no row matches, the new object is returned without any fields filled from the database.
    ''' </summary>
    Public Function getInfo(ByVal ID As Double) As MOtherItem
        Dim m As New MOtherItem
        Dim strSQL As String
        strSQL = "Exec sp_getInfo_Department @ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", (ID))

        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If Not dtb Is Nothing Then
            If dtb.Rows.Count > 0 Then
                m.s_Name = IsNull(dtb.Rows(0)("s_Name"), "")
                m.i_ID = IsNull(dtb.Rows(0)("i_ID"), 0)
                m.s_Note = IsNull(dtb.Rows(0)("s_Note"), "")
            End If
        End If
        Return m
    End Function
End Class
