' Reads and writes LS_BranchProduct rows through DALSQL's getTableSQL and execSQL, following the
' same pattern as DALBank. CheckExist feeds UPDATEDB, which inserts or updates and draws new ids
' from getNextID, based on the table's identity counter. DELETEDB calls checkDelete first and
' raises the err event instead of deleting when related data is reported. getInfo builds an
' MBranchProduct from a stored procedure result, and SetInfo builds one from a row the caller
' supplies.
Imports TorbeVia.Model

Public Class DALBranchProduct
    Inherits DALSQL
    ''' <summary>
    ''' Carries a message to listeners; DELETEDB raises it when it refuses a delete.
    ''' </summary>
    Public Event err(ByVal smg As String)
    ''' <summary>
    ''' isCode True matches s_BranchProduct_ID and False matches s_ID. Returns False when the count
    ''' is zero.
    ''' </summary>
    Public Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean
        Dim Sql As String = "Select count(*) as c from LS_BranchProduct where s_BranchProduct_ID=@s_ID"
        If Not isCode Then Sql = "Select count(*) as c from LS_BranchProduct where s_ID=@s_ID"
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim Tb As DataTable = getTableSQL(Sql, arrSql)
        If Not Tb Is Nothing Then
            If Tb.Rows(0)("c") = 0 Then Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Adds one to IDENT_CURRENT, the last identity value issued for the table, and prefixes the
    ''' result; a last identity of 41 gives "BPR_42". If IDENT_CURRENT returns NULL, isnull turns it
    ''' into 0, giving "BPR_1". Returns "-1" when the query fails.
    ''' </summary>
    Private Function getNextID() As String
        Dim sql As String = "Select isnull(IDENT_CURRENT('LS_BranchProduct'),0)+1 as M"
        Dim Tb As DataTable = getTableSQL(sql)
        If Not Tb Is Nothing Then
            Return "BPR_" & Tb.Rows(0)("M").ToString
        End If
        Return "-1"
    End Function
    ''' <summary>
    ''' Insert or update as in DALBank.UPDATEDB_HQ. IsCheckCode makes s_BranchProduct_ID the match
    ''' key, and a non-empty m.s_ID then replaces the matched row's s_ID.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MBranchProduct, ByVal IsCheckCode As Boolean, Optional ByRef sMsg As String = "") As Boolean
        Dim Exist As Boolean
        If IsCheckCode Then
            Exist = CheckExist(m.s_BranchProduct_ID, IsCheckCode)
        Else
            Exist = CheckExist(m.s_ID, IsCheckCode)
        End If
        Dim Sql As String
        If Not Exist Then
            ' Only an insert with an empty s_ID gets a generated id; a caller-supplied s_ID is
            ' kept as is.
            If m.s_ID = "" Then m.s_ID = getNextID()
            Sql = "Insert into [LS_BranchProduct]([s_ID], [s_BranchProduct_ID], [s_Name], [s_Note]) values(@s_ID, @s_BranchProduct_ID, @s_Name, @s_Note)"
        Else
            Sql = "Update [LS_BranchProduct] set [s_BranchProduct_ID]=@s_BranchProduct_ID, [s_Name]=@s_Name, [s_Note]=@s_Note "
            If IsCheckCode Then
                If m.s_ID <> "" Then Sql += ",s_ID=@s_ID"
                Sql += " where [s_BranchProduct_ID]=@s_BranchProduct_ID "
            Else
                Sql += " where [s_ID]=@s_ID"
            End If

        End If
        Dim arrSql(4) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        arrSql(1) = New SqlClient.SqlParameter("@s_BranchProduct_ID", m.s_BranchProduct_ID)
        arrSql(2) = New SqlClient.SqlParameter("@s_Name", m.s_Name)
        arrSql(3) = New SqlClient.SqlParameter("@s_Note", m.s_Note)

        arrSql(4) = New SqlClient.SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(Sql, arrSql)
    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean
        ' Here checkDelete returns True when related data exists, so True blocks the delete. This
        ' is the opposite sense to DALBank.checkDelete.
        If (checkDelete(ID)) Then
            RaiseEvent err("Có dữ liệu liên quan !")
            Return False
        End If
        Dim Sql As String = "Exec sp_DeleteBranchProduct @s_ID"
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Return execSQL(Sql, arrSql)
    End Function
    Public Function getList2() As DataTable
        ' IsSelect is a bit column set to 0 on every row, placed ahead of id, code and name; rows
        ' are sorted by name.
        Dim Sql As String = "Select IsSelect=cast(0 as bit), s_ID,s_BranchProduct_ID,s_Name from [LS_BranchProduct] Order by s_Name asc"
        Return getTableSQL(Sql)
    End Function
    Public Function getList() As DataTable
        Dim Sql As String = "Exec sp_GetListBranchProduct"
        Return getTableSQL(Sql)
    End Function
    Public Function getList(ByVal ID As String) As DataTable
        Dim Sql As String = "Select * from Ls_BranchProduct where s_ID=@s_ID"
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Return getTableSQL(Sql, arrSql)
    End Function
    Public Function getCode(ByVal CodeID As String) As String
        ' Without TOP, the first returned row supplies the s_ID when several rows share the code;
        ' "" is returned when none match.
        Dim Sql As String = "Select s_ID from Ls_BranchProduct where s_BranchProduct_ID=@CodeID"
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@CodeID", CodeID)
        Dim Tb As DataTable = getTableSQL(Sql, arrSql)
        If Not Tb Is Nothing AndAlso Tb.Rows.Count > 0 Then
            Return Tb.Rows(0)("s_ID").ToString()
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Returns an empty MBranchProduct when no row is found. A null note or ordinal column leaves
    ''' the model's default.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MBranchProduct
        Dim k As New MBranchProduct
        Dim Sql As String = "Exec sp_GetInfoBranchProduct @s_ID"
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Dim Tb As DataTable = getTableSQL(Sql, arrSql)
        If Not Tb Is Nothing Then
            If Tb.Rows.Count > 0 Then
                k.s_ID = Tb.Rows(0)("s_ID")
                k.s_BranchProduct_ID = Tb.Rows(0)("s_BranchProduct_ID")
                k.s_Name = Tb.Rows(0)("s_Name")
                If Not IsDBNull(Tb.Rows(0)("s_Note")) Then k.s_Note = Tb.Rows(0)("s_Note")
                If Not IsDBNull(Tb.Rows(0)("i_Ordinal")) Then k.i_Ordinal = Tb.Rows(0)("i_Ordinal")
            End If
        End If
        Return k
    End Function

    ''' <summary>
    ''' Returns False when sp_CheckSaveBranchProduct returns any row and True otherwise, a Nothing
    ''' table included. The procedure receives the arguments positionally, s_ID then code.
    ''' </summary>
    Function checkSave(ByVal BranchProduct_ID As String, ByVal s_ID As String) As Boolean
        Dim arrSql(1) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@BP_ID", BranchProduct_ID)
        arrSql(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim Sql As String = "Exec sp_CheckSaveBranchProduct @s_ID,@BP_ID"
        Dim Tb As DataTable = getTableSQL(Sql, arrSql)
        If Not Tb Is Nothing Then
            If Tb.Rows.Count > 0 Then Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' True means related data exists, with c above zero. A zero count reaches End Function and
    ''' returns VB's default False, and a failed query also returns False.
    ''' </summary>
    Public Function checkDelete(ByVal ID As String) As Boolean
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@ID", ID)
        Dim Sql As String = "Exec sp_CheckDeleteBranchProduct @ID"
        Dim Tb As DataTable = getTableSQL(Sql, arrSql)
        If Not Tb Is Nothing Then
            If Tb.Rows(0)("c") > 0 Then
                Return True
            Else
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Maps a caller's row through IsNull fallbacks. Unlike getInfo, the fallback for a null
    ''' ordinal here is 1.
    ''' </summary>
    Public Function SetInfo(ByVal dr As DataRow, ByVal tb As DataTable) As MBranchProduct
        Dim k As New MBranchProduct
        k.s_ID = IsNull(dr("s_ID"), "")
        k.s_BranchProduct_ID = IsNull(dr("s_BranchProduct_ID"), "")
        k.s_Name = IsNull(dr("s_Name"), "")
        k.s_Note = IsNull(dr("s_Note"), "")
        k.i_Ordinal = IsNull(dr("i_Ordinal"), 1)
        Return k
    End Function

    ''' <summary>
    ''' Same as DALBank.countItem: 0 when the query fails or has no rows, otherwise the first column
    ''' as an Integer.
    ''' </summary>
    Public Function countItem() As Integer
        Dim Sql As String = "SELECT count(*) as c FROM Ls_BranchProduct  "
        Dim Tb As DataTable = getTableSQL(Sql)
        If IsNothing(Tb) OrElse Tb.Rows.Count <= 0 Then Return 0
        Return (Tb.Rows(0)(0))
    End Function
End Class
