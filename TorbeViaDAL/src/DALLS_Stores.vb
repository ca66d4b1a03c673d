' Reads and writes store rows in LS_Stores through the base class's getTableSQL and execSQL
' helpers, always with bound SqlParameters. UPDATEDB decides between insert and update from the
' model's s_ID and, for new rows, builds an "ST_" key from the table's identity via getNextID.
' DELETEDB removes a store together with rows that reference its ID, then calls
' DAL_Public.ResetIndentity on the table. CheckDulicate and checkDelete read a count column C from
' stored procedures, and getInfo fills an MLS_Stores from one row.
Imports System.Data
Imports System.Data.SqlClient
Imports TorbeVia.Model

Public Class DALLS_Stores
    Inherits DALSQL

    Private Function getNextID() As String
        ' IDENT_CURRENT returns the last identity value issued for LS_Stores, and ISNULL gives 0
        ' when it is NULL, so one is added to get the next value; for example, a current identity
        ' of 41 yields "ST_42".
        Dim strSQL As String = "Select isnull(IDENT_CURRENT('LS_Stores'),0)+1 as M"
        Dim mdt As DataTable = Me.getTableSQL(strSQL)
        Dim ID As String
        If Not mdt Is Nothing Then
            ID = "ST_" & mdt.Rows(0)("M").ToString()
            Return ID
        Else
            Return "-1"
        End If
    End Function

    ''' <summary>
    ''' UPDATE ho?c insert LS_Stores theo s_ID c?a LS_Stores
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_Stores) As Boolean
        Dim sqlpara As SqlParameter()
        Dim strSQL As String
        ' An empty s_ID marks a new store; the generated key is written back into m, so the
        ' caller's model holds the new ID after the insert.
        If m.s_ID = "" Then
            m.s_ID = getNextID()
            strSQL = "Insert into [LS_Stores](Machinhanh,[s_ID], [s_Store_ID], [s_Name], [s_Address], [s_Phone], [s_Note])" & _
                    " values(@Machinhanh,@s_ID,@s_Store_ID, @s_Name, @s_Address, @s_Phone, @s_Note)"
        Else
            strSQL = "Update [LS_Stores] set Machinhanh=@Machinhanh,[s_Store_ID]=@s_Store_ID, [s_Name]=@s_Name, [s_Address]=@s_Address, [s_Phone]=@s_Phone, [s_Note]=@s_Note" & _
                    " where [s_ID]=@s_ID"
        End If

        ' Both the INSERT and the UPDATE use this one eight-parameter array.
        ReDim sqlpara(7)
        sqlpara(0) = New SqlParameter("@s_ID", m.s_ID)
        sqlpara(1) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        sqlpara(2) = New SqlParameter("@s_Name", m.s_Name)
        sqlpara(3) = New SqlParameter("@s_Address", m.s_Address)
        sqlpara(4) = New SqlParameter("@s_Phone", m.s_Phone)
        sqlpara(5) = New SqlParameter("@s_Note", m.s_Note)
        sqlpara(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        sqlpara(7) = New SqlParameter("@Machinhanh", m.Machinhanh)

        Return Me.execSQL(strSQL, sqlpara)
    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean

        Dim sqlpara As SqlParameter()
        Dim strSQL As String = "Exec sp_Delete_Store @s_ID"
        ' The three deletes run as one batch in this order, so product and function-right rows
        ' keyed to the store ID are removed before the store row itself.
        strSQL = " Delete from PR_Product_Store where s_Store_ID=@s_ID"
        strSQL += " Delete from [PR_FunRight_EXT] where [FuncID]=@s_ID"
        strSQL += " Delete from [LS_Stores] where [s_ID]=@s_ID"

        ReDim sqlpara(0)
        sqlpara(0) = New SqlParameter("@s_ID", ID)

        If Me.execSQL(strSQL, sqlpara) Then
            Dim DAL As New DAL_Public
            ' ResetIndentity is called only after execSQL reports success.
            DAL.ResetIndentity("ls_Stores")
            Return True
        Else

        End If
    End Function

    Public Function getList() As DataTable
        Dim strSQL As String = "Exec sp_getList_Store"
        ' LEFT JOIN keeps stores that have no matching Ls_Chinhanh row, and for those stores
        ' Chinhanh comes back NULL; the rows are sorted by store name.
        strSQL = "Select ls.*,cn.Name as Chinhanh from [LS_Stores] ls LEFT JOIN Ls_Chinhanh cn ON ls.Machinhanh=cn.ID Order by ls.s_Name asc"
        Return Me.getTableSQL(strSQL)
    End Function


    Public Function CheckDulicate(ByVal IDNew As String, ByVal s_ID As String) As Boolean
        Dim sqlpara As SqlParameter()
        ' The Exec passes its arguments by position, so @s_ID goes to the procedure's first
        ' parameter and @ID to its second.
        Dim strSQL As String = "Exec sp_CheckDulicate_Store @s_ID,@ID"

        ReDim sqlpara(1)
        sqlpara(0) = New SqlParameter("@ID", IDNew)
        sqlpara(1) = New SqlParameter("@s_ID", s_ID)

        Dim mdt As DataTable
        mdt = Me.getTableSQL(strSQL, sqlpara)
        If Not mdt Is Nothing Then
            ' Returns True when the first row's count C is above zero.
            If mdt.Rows(0)("C") > 0 Then
                Return True
            Else
                Return False
            End If
        Else

        End If
    End Function

    Public Function checkDelete(ByVal ID As String) As Boolean
        Dim sqlpara As SqlParameter()
        Dim strSQL As String = "Exec sp_CheckDelete_Store @s_ID"

        ReDim sqlpara(0)
        sqlpara(0) = New SqlParameter("@s_ID", ID)

        Dim dt As DataTable = Me.getTableSQL(strSQL, sqlpara)
        ' A null table gives False, and so does a table in which every C is zero or less; the loop
        ' returns True at the first row with C above zero.
        If dt Is Nothing Then Return False
        For Each r As DataRow In dt.Rows
            If r("C") > 0 Then
                Return True
            End If
        Next
    End Function

    Public Function getInfo(ByVal ID As String) As MLS_Stores
        Dim m As New MLS_Stores
        Dim sqlpara As SqlParameter()
        Dim strSQL As String = "Exec sp_getInfo_Store @s_ID"

        ReDim sqlpara(0)
        sqlpara(0) = New SqlParameter("@s_ID", ID)

        Dim dt As DataTable = Me.getTableSQL(strSQL, sqlpara)
        ' When the table is null or has no rows, the returned model keeps its freshly constructed
        ' values.
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                m.s_ID = IsNull(dt.Rows(0)("s_ID"), "")
                m.s_Store_ID = IsNull(dt.Rows(0)("s_Store_ID"), "")
                m.s_Name = IsNull(dt.Rows(0)("s_Name"), "")
                m.s_Address = IsNull(dt.Rows(0)("s_Address"), "")
                m.s_Phone = IsNull(dt.Rows(0)("s_Phone"), "")
                m.s_Note = IsNull(dt.Rows(0)("s_Note"), "")
                m.i_Ordinal = IsNull(dt.Rows(0)("i_Ordinal"), 0)
                ' Machinhanh is read only when the procedure's result includes that column.
                If dt.Columns.Contains("Machinhanh") Then
                    m.Machinhanh = IsNull(dt.Rows(0)("Machinhanh"), 0)
                End If
            End If
        End If
        Return m
    End Function

    ''' <summary>
    ''' L?y s_ID t? s_Store_ID
    ''' </summary>
    ''' <param name="CodeID">CodeID = s_Store_ID</param>
    ''' <returns>return s_ID</returns>
    Public Function getCode(ByVal CodeID As String) As String
        ' TOP 1 returns a single s_ID even when several stores share a code; an empty string comes
        ' back when nothing matches.
        Dim strSQL As String = "Select TOP 1 s_ID from ls_Stores where s_Store_ID=@CodeID"
        Dim mdt As DataTable = Me.getTableSQL(strSQL, New SqlParameter("@CodeID", CodeID))
        If Not mdt Is Nothing AndAlso mdt.Rows.Count > 0 Then
            Return mdt.Rows(0)("s_ID").ToString
        End If
        Return ""
    End Function


End Class
