' Reads and writes the LS_PaymentImport table through the inherited getTableSQL and execSQL
' helpers, passing values as SqlParameters. A record is saved by UPDATEDB or by UPDATEDB_HQ.
' UPDATEDB first rejects a duplicate through a stored procedure, then inserts or updates by i_ID.
' UPDATEDB_HQ skips the duplicate check and can match rows by the IDKH_s code instead. Both call
' CheckExist to choose between INSERT and UPDATE, and call getNewID only when inserting a record
' whose i_ID is empty. DELETEDB asks CheckDelete before running the delete procedure, and the
' remaining methods are lookups and counts that return a DataTable, a MOtherItem or a scalar.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DALLs_PaymentImport
    Inherits DALSQL
    ''' <summary>
    ''' Counts matching rows by the IDKH_s code when isCode is True and by i_ID otherwise, and
    ''' returns True for a count above zero. A zero count reaches the end without a Return, so the
    ''' function yields the Boolean default False, as it also does when getTableSQL returns Nothing.
    ''' </summary>
    Public Function CheckExist(ByVal i_ID As String, ByVal isCode As Boolean) As Boolean
        Dim mSQL As String = "Select count(*) as c from LS_PaymentImport where idkh_s=@i_ID"
        If isCode = False Then
            mSQL = "Select count(*) as c from LS_PaymentImport where i_ID=@i_ID"
        End If
        Dim sqlParams(0) As SqlParameter
        sqlParams(0) = New SqlParameter("@i_ID", i_ID)
        Dim dtb As DataTable = getTableSQL(mSQL, sqlParams)
        If dtb Is Nothing Then Return False
        If dtb.Rows(0).Item("c") > 0 Then
            Return True
        Else

        End If
    End Function
    ''' <summary>
    ''' Inserts or updates with no duplicate check. With IsCheckCode, both the existence test and
    ''' the UPDATE's WHERE go by IDKH_s, and the UPDATE also rewrites i_ID from m. Otherwise both go
    ''' by i_ID.
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As MOtherItem, ByVal IsCheckCode As Boolean) As Boolean
        Dim mSQL As String
        Dim blnExist As Boolean = False
        If IsCheckCode Then
            blnExist = CheckExist(m.s_IDKH, IsCheckCode)
        Else
            blnExist = CheckExist(m.i_ID, IsCheckCode)
        End If
        If blnExist = False Then
            ' Only the insert path generates an ID, and it is stored back into m.i_ID so the
            ' caller can read it. The update path writes m.i_ID exactly as given.
            If m.i_ID = "" Then
                m.i_ID = getNewID()
            End If
            mSQL = "Insert into [LS_PaymentImport]( [i_ID],[IDKH_s],[s_Name],[OrderNo_i], [s_Note],[b_Customer],[b_Supplier]) values(@i_ID, @IDKH_s,@s_Name,@OrderNo_i, @s_Note,@b_Customer,@b_Supplier)"
        Else
            mSQL = "Update [LS_PaymentImport] set [IDKH_s]=@IDKH_s,[s_Name]=@s_Name,[OrderNo_i]=@OrderNo_i, [s_Note]=@s_Note,b_Customer=@b_Customer,b_Supplier=@b_Supplier"
            If IsCheckCode Then
                ' Example: a row with IDKH_s 'A' exists and m carries IDKH_s 'A' with i_ID 'X';
                ' that row's i_ID becomes 'X' and its other columns take m's values.
                mSQL &= ",i_ID=@i_ID"
                mSQL &= " where [IDKH_s]=@IDKH_s "
            Else
                mSQL &= "   where [i_ID]=@i_ID "
            End If
        End If
        ' All seven parameters are sent for either statement, and the array has upper bound 6, so
        ' it holds exactly these seven.
        Dim sqlParams(6) As SqlParameter
        sqlParams(0) = New SqlParameter("@IDKH_s", m.s_IDKH)
        sqlParams(1) = New SqlParameter("@s_Name", m.s_Name)
        sqlParams(2) = New SqlParameter("@s_Note", m.s_Note)
        sqlParams(3) = New SqlParameter("@OrderNo_i", m.OrderNo_i)
        sqlParams(4) = New SqlParameter("@i_ID", m.i_ID)
        sqlParams(5) = New SqlParameter("@b_Customer", m.b_Customer)
        sqlParams(6) = New SqlParameter("@b_Supplier", m.b_Supplier)
        Return execSQL(mSQL, sqlParams)
    End Function
    ''' <summary>
    ''' Returns False without writing when sp_CheckDulicate_PaymentImport_2 reports a clash for the
    ''' IDKH_s and i_ID pair. Any exception raised inside is also turned into False.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MOtherItem) As Boolean
        Try
            Dim mSQL As String = ""
            Dim chk As Boolean = CheckDulicate(m.s_IDKH, m.i_ID)
            If chk = True Then
                Return False
            End If
            ' Existence is judged by i_ID alone here, so a record with an empty i_ID is inserted
            ' under a fresh ID.
            Dim blnExist As Boolean = CheckExist(m.i_ID, False)

            If blnExist = False Then
                If m.i_ID = "" Then
                    m.i_ID = getNewID()
                End If
                mSQL = "Insert into [LS_PaymentImport]( [i_ID],[IDKH_s],[s_Name],[OrderNo_i], [s_Note],[b_Customer],[b_Supplier]) values(@i_ID, @IDKH_s,@s_Name,@OrderNo_i, @s_Note,@b_Customer,@b_Supplier)"
            Else
                mSQL = "Update [LS_PaymentImport] set [IDKH_s]=@IDKH_s,[s_Name]=@s_Name,[OrderNo_i]=@OrderNo_i, [s_Note]=@s_Note,b_Customer=@b_Customer,b_Supplier=@b_Supplier where [i_ID]=@i_ID"
            End If
            Dim sqlParams(6) As SqlParameter
            sqlParams(0) = New SqlParameter("@IDKH_s", m.s_IDKH)
            sqlParams(1) = New SqlParameter("@s_Name", m.s_Name)
            sqlParams(2) = New SqlParameter("@s_Note", m.s_Note)
            sqlParams(3) = New SqlParameter("@OrderNo_i", m.OrderNo_i)
            sqlParams(4) = New SqlParameter("@i_ID", m.i_ID)
            sqlParams(5) = New SqlParameter("@b_Customer", m.b_Customer)
            sqlParams(6) = New SqlParameter("@b_Supplier", m.b_Supplier)
            ' Copies the final i_ID into s_ID before the write, so m carries the ID even if
            ' execSQL then reports failure.
            m.s_ID = m.i_ID
            Return execSQL(mSQL, sqlParams)
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns the highest OrderNo_i, or 0 on an empty table through isnull. When getTableSQL
    ''' returns Nothing, the function ends without a Return and yields the Integer default 0.
    ''' </summary>
    Public Function GetMaxOrderNo() As Integer
        Dim mSQL As String = "select isnull(max(OrderNo_i),0) as Ordinal from LS_PaymentImport"
        Dim dtb As DataTable = getTableSQL(mSQL, New SqlParameter() {})
        If dtb Is Nothing Then
        Else
            Return dtb.Rows(0).Item("Ordinal")
        End If
    End Function
    ''' <summary>
    ''' Returns the i_ID of a row holding the smallest OrderNo_i, taking the first row the query
    ''' yields if several tie. It returns an empty string when no row comes back.
    ''' </summary>
    Public Function GetIDmin() As String
        Dim msql As String
        msql = "select i_iD as ID from LS_PaymentImport where OrderNo_i =(select min(OrderNo_i) from LS_PaymentImport)"
        Dim dtb As DataTable = getTableSQL(msql, New SqlParameter() {})
        If dtb Is Nothing OrElse dtb.Rows.Count <= 0 Then
            Return ""
        Else
            Return dtb.Rows(0).Item(("ID"))
        End If
    End Function
    ''' <summary>
    ''' True when the stored procedure's first row has a column c above zero. Nothing from
    ''' getTableSQL gives False, and so does a zero count, which falls through to the default.
    ''' </summary>
    Public Function CheckDulicate(ByVal idkh As String, ByVal id As String) As Boolean
        Dim mSQL As String = "Exec sp_CheckDulicate_PaymentImport_2  @idkh,@id "
        Dim sqlParams(1) As SqlParameter
        sqlParams(0) = New SqlParameter("@idkh", idkh)
        sqlParams(1) = New SqlParameter("@id", id)
        Dim dtb As DataTable = getTableSQL(mSQL, sqlParams)
        If dtb Is Nothing Then Return False
        If dtb.Rows(0).Item("c") > 0 Then
            Return True
        Else

        End If
    End Function
    ''' <summary>
    ''' True means the ID is still in use and must not be deleted. Only the first row is read,
    ''' because the loop returns on its first pass; an empty result leaves the default False.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim mSQL As String = "Exec sp_CheckDelete_PaymentImport @ID"
        Dim sqlParams(0) As SqlParameter
        sqlParams(0) = New SqlParameter("@ID", ID)
        Dim dtb As DataTable = getTableSQL(mSQL, sqlParams)
        If dtb Is Nothing Then Return False
        For Each dr As DataRow In dtb.Rows
            If dr("c") > 0 Then Return True
            Return False
        Next
    End Function
    ''' <summary>
    ''' True when any tblConfig row names this ID in s_MethodImport. False when none does or when
    ''' the query yields no table.
    ''' </summary>
    Public Function CheckDeleteConfig(ByVal ID As String) As Boolean
        Dim mSQL As String = "select * from tblConfig where s_MethodImport=@ID"
        Dim sqlPara(0) As SqlParameter
        sqlPara(0) = New SqlParameter("ID", ID)
        Dim dtb As DataTable = getTableSQL(mSQL, sqlPara)
        If Not dtb Is Nothing Then
            If dtb.Rows.Count > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Refuses the delete and returns False when CheckDelete reports the ID in use. Otherwise it
    ''' runs sp_Delete_PaymentImport and returns execSQL's result.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        If CheckDelete(ID) = True Then
            Return False
        End If
        Dim sqlPara(0) As SqlParameter
        Dim mSQL As String = "Exec sp_Delete_PaymentImport @ID"
        sqlPara(0) = New SqlParameter("@ID", ID)
        Return execSQL(mSQL, sqlPara)
    End Function

    ''' <summary>
    ''' With isAdd, puts a placeholder row ahead of the stored procedure's rows: i_ID '-1', IDKH_s
    ''' set to m_AddNew and an empty name. Without isAdd, the table, or Nothing, is returned
    ''' untouched.
    ''' </summary>
    Public Function getList(Optional ByVal isAdd As Boolean = False) As DataTable
        Dim mSQL As String = "exec sp_getList_PaymentImport"
        Dim dtb As DataTable = getTableSQL(mSQL, New SqlParameter() {})
        If isAdd Then
            If dtb Is Nothing Then Return Nothing
            Dim dr As DataRow = dtb.NewRow
            dr("i_ID") = "-1"
            dr("IDKH_s") = m_AddNew
            dr("s_Name") = ""
            dtb.Rows.InsertAt(dr, 0)
        End If
        Return dtb
    End Function
    ''' <summary>
    ''' Returns every column of the rows whose i_ID equals ID, sorted by s_Name.
    ''' </summary>
    Public Function getItemUpload(ByVal ID As String) As DataTable
        Dim mSQL As String = "Select * from [Ls_PaymentImport] where i_ID=@ID Order by s_Name asc"
        Dim sqlPars(0) As SqlParameter
        sqlPars(0) = New SqlParameter("@ID", ID)
        Dim dtb As DataTable = getTableSQL(mSQL, sqlPars)
        Return dtb
    End Function
    ''' <summary>
    ''' Fills a MOtherItem from the first row of sp_getInfo_PaymentImport, passing each column
    ''' through IsNull with a default of matching type. With no table or no rows, the new unfilled
    ''' item is returned rather than Nothing.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MOtherItem
        Dim item As New MOtherItem
        Dim mSQL As String = "Exec sp_getInfo_PaymentImport @i_ID"
        Dim sqlPars(0) As SqlParameter
        sqlPars(0) = New SqlParameter("@i_ID", ID)
        Dim dtb As DataTable = getTableSQL(mSQL, sqlPars)
        If dtb Is Nothing Then Return item
        If dtb.Rows.Count <= 0 Then
            Return item
        End If
        item.s_ID = IsNull(dtb.Rows(0).Item("i_ID"), "")
        ' s_ID and i_ID get the same value, so callers reading either field see the loaded ID.
        item.i_ID = item.s_ID
        item.s_IDKH = IsNull(dtb.Rows(0).Item("IDKH_s"), "")
        item.s_Name = IsNull(dtb.Rows(0).Item("s_Name"), "")
        item.s_Note = IsNull(dtb.Rows(0).Item("s_Note"), "")
        item.OrderNo_i = IsNull(dtb.Rows(0).Item("OrderNo_i"), 0)
        item.b_Customer = IsNull(dtb.Rows(0).Item("b_Customer"), False)
        item.b_Supplier = IsNull(dtb.Rows(0).Item("b_Supplier"), False)
        Return item
    End Function
    Public Function countItem() As Integer
        Dim mSQL As String = "SELECT count(*) as c FROM LS_PaymentImport  "

        Dim dtb As DataTable = getTableSQL(mSQL, New SqlParameter() {})
        ' obj is 1 when a table with at least one row came back and Nothing otherwise. It only
        ' chooses between reading the count from the first cell and returning 0.
        Dim obj = IIf(IsNothing(dtb) OrElse dtb.Rows.Count <= 0, Nothing, 1)
        If Not obj Is Nothing Then
            Return dtb.Rows(0).Item(0)
        Else
            Return 0
        End If
    End Function
End Class
