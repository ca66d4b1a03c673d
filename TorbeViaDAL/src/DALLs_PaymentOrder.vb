' Keeps the Ls_PaymentOrder table through getTableSQL and execSQL. CheckExist chooses between
' INSERT and UPDATE in the two save methods, CheckDulicate gates UPDATEDB, and CheckDelete gates
' DELETEDB. UPDATEDB keys the record on m.s_ID rather than m.i_ID, so callers must fill s_ID for
' an update to find its row. The class also manages Ls_TypeCard: rows are listed by i_Ordinal and
' saved one by one from a DataTable. A type card is deleted only after CheckDeleteTypeCard finds
' no reference to it in v_fullorder or LS_Income.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DALLs_PaymentOrder
    Inherits DALSQL
    ''' <summary>
    ''' Counts rows by IDKH_s when isCode is True and by i_ID otherwise; a count above zero gives
    ''' True. A zero count or a missing table ends without a Return, yielding the Boolean default
    ''' False.
    ''' </summary>
    Public Function CheckExist(ByVal i_ID As String, ByVal isCode As Boolean) As Boolean
        Dim mSQL As String = "Select count(*) as c from Ls_PaymentOrder where IDKH_s=@i_ID"
        If isCode = False Then
            mSQL = "Select count(*) as c from Ls_PaymentOrder where i_ID=@i_ID"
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
    ''' Inserts or updates with no duplicate check. With isCheckCode, the lookup and the UPDATE's
    ''' WHERE use IDKH_s, and the UPDATE also overwrites i_ID from m; otherwise both go by i_ID.
    ''' getNewID is called only on insert, and only when m.i_ID is empty.
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As MOtherItem, ByVal isCheckCode As Boolean) As Boolean
        Dim mSQL As String
        Dim blnExist As Boolean = False
        If isCheckCode Then
            blnExist = CheckExist(m.s_IDKH, isCheckCode)
        Else
            blnExist = CheckExist(m.i_ID, isCheckCode)
        End If
        If blnExist = False Then
            If m.i_ID = "" Then
                m.i_ID = getNewID()
            End If
            mSQL = "Insert into [Ls_PaymentOrder]( [i_ID],[IDKH_s],[s_Name],[OrderNo_i], [s_Note],[b_Customer],[b_Supplier]) values(@i_ID, @IDKH_s,@s_Name,@OrderNo_i, @s_Note,@b_Customer,@b_Supplier)"
        Else
            mSQL = "Update [Ls_PaymentOrder] set [IDKH_s]=@IDKH_s,[s_Name]=@s_Name,[OrderNo_i]=@OrderNo_i, [s_Note]=@s_Note,b_Customer=@b_Customer,b_Supplier=@b_Supplier"
            If isCheckCode Then
                mSQL &= ",i_ID=@i_ID"
                mSQL &= " where [IDKH_s]=@IDKH_s "
            Else
                mSQL &= "  where [i_ID]=@i_ID"
            End If
        End If
        ' The same seven parameters serve both the INSERT and the UPDATE, whichever text was
        ' chosen above.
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
    Public Function UPDATEDB(ByVal m As MOtherItem) As Boolean
        Try
            Dim mSQL As String = ""

            Dim chk As Boolean = CheckDulicate(m.s_IDKH, m.s_ID)
            If chk = True Then
                Return False
            End If
            ' An empty s_ID counts as not existing, so the record is inserted under a fresh ID
            ' that is written back to m.s_ID.
            Dim blnExist As Boolean = CheckExist(m.s_ID, False)

            If blnExist = False Then
                If m.s_ID = "" Then
                    m.s_ID = getNewID()
                End If
                mSQL = "Insert into [Ls_PaymentOrder]( [i_ID],[IDKH_s],[s_Name],[OrderNo_i], [s_Note],[b_Customer],[b_Supplier]) values(@i_ID, @IDKH_s,@s_Name,@OrderNo_i, @s_Note,@b_Customer,@b_Supplier)"
            Else
                mSQL = "Update [Ls_PaymentOrder] set [IDKH_s]=@IDKH_s,[s_Name]=@s_Name,[OrderNo_i]=@OrderNo_i, [s_Note]=@s_Note,b_Customer=@b_Customer,b_Supplier=@b_Supplier where [i_ID]=@i_ID"
            End If
            Dim sqlParams(6) As SqlParameter
            sqlParams(0) = New SqlParameter("@IDKH_s", m.s_IDKH)
            sqlParams(1) = New SqlParameter("@s_Name", m.s_Name)
            sqlParams(2) = New SqlParameter("@s_Note", m.s_Note)
            sqlParams(3) = New SqlParameter("@OrderNo_i", m.OrderNo_i)
            sqlParams(4) = New SqlParameter("@i_ID", m.s_ID)
            sqlParams(5) = New SqlParameter("@b_Customer", m.b_Customer)
            sqlParams(6) = New SqlParameter("@b_Supplier", m.b_Supplier)

            Return execSQL(mSQL, sqlParams)
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' True when the procedure's first row has c above zero. A missing table returns False, and a
    ''' zero count falls through to the default False.
    ''' </summary>
    Public Function CheckDulicate(ByVal idkh As String, ByVal id As String) As Boolean
        Dim mSQL As String = "Exec sp_CheckDulicate_PaymentOrder_2 @idkh,@id"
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
    ''' Returns the highest OrderNo_i, or 0 on an empty table. A missing table ends without a
    ''' Return, yielding the Integer default 0.
    ''' </summary>
    Public Function GetMaxOrderNo() As Integer
        Dim mSQL As String = "select isnull(max(OrderNo_i),0) as Ordinal from LS_PaymentOrder"
        Dim dtb As DataTable = getTableSQL(mSQL, New SqlParameter() {})
        If dtb Is Nothing Then
        Else
            Return dtb.Rows(0).Item("Ordinal")
        End If
    End Function
    ''' <summary>
    ''' True blocks deletion in DELETEDB. Only the first row's c is examined, and an empty result
    ''' falls through to False.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim mSQL As String = "Exec sp_CheckDelete_PaymentOrder @ID"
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
    ''' True when tblconfig has at least one row whose s_MethodOrder equals this ID.
    ''' </summary>
    Public Function CheckDeleteConfig(ByVal ID As String) As Boolean
        Dim mSQL As String = "select * from tblconfig where s_MethodOrder=@ID"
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
    ''' Returns False without deleting when CheckDelete reports the ID in use. Otherwise it returns
    ''' execSQL's result for sp_Delete_PaymentOrder.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        If CheckDelete(ID) = True Then
            Return False
        End If
        Dim sqlPara(0) As SqlParameter
        Dim mSQL As String = "Exec sp_Delete_PaymentOrder @ID"
        sqlPara(0) = New SqlParameter("@ID", ID)
        Return execSQL(mSQL, sqlPara)
    End Function
    ''' <summary>
    ''' With isAdd, inserts a placeholder row at index 0 with i_ID '-1', IDKH_s set to m_AddNew and
    ''' an empty name. Nothing from the query is returned as Nothing.
    ''' </summary>
    Public Function getList(Optional ByVal isAdd As Boolean = False) As DataTable
        Dim mSQL As String = "exec sp_getList_PaymentOrder"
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
    Public Function getItemUpload(ByVal ID As String) As DataTable
        Dim mSQL As String = "Select * from [Ls_PaymentOrder] where i_ID=@ID Order by s_Name asc"
        Dim sqlPars(0) As SqlParameter
        sqlPars(0) = New SqlParameter("@ID", ID)
        Dim dtb As DataTable = getTableSQL(mSQL, sqlPars)
        Return dtb
    End Function
    ''' <summary>
    ''' Loads the first row of sp_getInfo_PaymentOrder into a new MOtherItem, with each column
    ''' passed through IsNull and a default. With no table or no rows, the empty item is returned,
    ''' never Nothing.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MOtherItem
        Dim item As New MOtherItem
        Dim mSQL As String = "Exec sp_getInfo_PaymentOrder @i_ID"
        Dim sqlPars(0) As SqlParameter
        sqlPars(0) = New SqlParameter("@i_ID", ID)
        Dim dtb As DataTable = getTableSQL(mSQL, sqlPars)
        If dtb Is Nothing Then Return item
        If dtb.Rows.Count <= 0 Then
            Return item
        End If
        item.s_ID = IsNull(dtb.Rows(0).Item("i_ID"), "")
        ' Both ID fields are filled because UPDATEDB reads s_ID while UPDATEDB_HQ reads i_ID.
        item.i_ID = item.s_ID
        item.s_IDKH = IsNull(dtb.Rows(0).Item("IDKH_s"), "")
        item.s_Name = IsNull(dtb.Rows(0).Item("s_Name"), "")
        item.s_Note = IsNull(dtb.Rows(0).Item("s_Note"), "")
        item.OrderNo_i = IsNull(dtb.Rows(0).Item("OrderNo_i"), 0)
        item.b_Customer = IsNull(dtb.Rows(0).Item("b_Customer"), False)
        item.b_Supplier = IsNull(dtb.Rows(0).Item("b_Supplier"), False)
        Return item
    End Function
    ''' <summary>
    ''' Returns all type cards, ordered by i_Ordinal.
    ''' </summary>
    Public Function getListTypeCard() As DataTable
        Dim mSQL As String = "Select * from Ls_TypeCard Order by [i_Ordinal]"
        Dim dtb As DataTable = getTableSQL(mSQL, New SqlParameter() {})
        Return dtb
    End Function
    ''' <summary>
    ''' Gives the next free ordinal as max plus one, so ordinals 1, 2 and 5 give 6 and an empty
    ''' table gives 1. It also returns 1 when no table comes back.
    ''' </summary>
    Public Function getOrdinalTypeCard() As Integer
        Dim mSQL As String = "Select isnull(Max(i_Ordinal),0)+1 as M from Ls_TypeCard"
        Dim dtb As DataTable = getTableSQL(mSQL, New SqlParameter() {})
        If dtb IsNot Nothing Then
            Return dtb.Rows(0)("M")
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Saves each row of tb: a row whose s_ID is null or empty is inserted, and any other row
    ''' updates the record with that s_ID. The first failing statement makes the method return
    ''' False, and rows saved before it are not undone here.
    ''' </summary>
    Public Function UpdateTypeCard(tb As DataTable) As Boolean
        Dim mSQL As String = ""
        For Each dr As DataRow In tb.Rows
            ' VB evaluates getOrdinalTypeCard as an argument before IsNull runs, so it queries
            ' once per row; its value is used only when i_Ordinal is null. Each insert runs before
            ' the next row is read, so with a current max of 3, two new rows lacking an ordinal
            ' get 4 and then 5.
            Dim _Ordinal As Integer = IsNull(dr("i_Ordinal"), getOrdinalTypeCard)
            Dim _s_ID As String = ""
            Dim _s_Name As String = IsNull(dr("s_Name"), "")
            If IsNull(dr("s_ID"), "") = "" Then
                mSQL = "Insert into Ls_TypeCard(s_Name,i_Ordinal) values(@s_Name,@i_Ordinal)"
            Else
                _s_ID = dr("s_ID")
                mSQL = "Update Ls_TypeCard set s_Name=@s_Name,i_Ordinal=@i_Ordinal where s_ID=@s_ID"

            End If
            ' @s_ID is sent for inserts too, where the statement does not reference it.
            Dim sqlparam(2) As SqlParameter
            sqlparam(0) = New SqlParameter("@s_ID", _s_ID)
            sqlparam(1) = New SqlParameter("@s_Name", _s_Name)
            sqlparam(2) = New SqlParameter("@i_Ordinal", _Ordinal)
            If Not execSQL(mSQL, sqlparam) Then
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' CheckDeleteTypeCard returns True when deletion is allowed, the opposite sense to
    ''' CheckDelete. A referenced card is left in place and False is returned.
    ''' </summary>
    Public Function DeleteTypeCard(ID As String) As Boolean
        If CheckDeleteTypeCard(ID) = False Then
            Return False
        End If
        Dim mSQL As String = ""
        mSQL = "Delete from Ls_TypeCard where s_ID=@s_ID"
        Dim sqlParam(0) As SqlParameter
        sqlParam(0) = New SqlParameter("@s_ID", ID)
        Return execSQL(mSQL, sqlParam)
    End Function
    Public Function CheckDeleteTypeCard(ID As String) As Boolean
        Dim mSQL As String = ""
        ' The statements are joined with ';' and split apart again below, so each one runs on its
        ' own with the same @s_ID value.
        mSQL = "Select TOP 1 C=1 from v_fullorder where s_Col5=@s_ID;"
        mSQL &= "Select TOP 1 C=1 from LS_Income where s_CardType=@s_ID;"
        mSQL &= "Select TOP 1 C=1 from LS_Income where s_CardType=@s_ID"
        Dim lst() As String = mSQL.Split(";")
        For Each str As String In lst
            ' The empty-string test skips any blank piece the split might produce, so getTableSQL
            ' is never handed an empty statement.
            If str <> "" Then
                Dim dtb As DataTable = getTableSQL(str, New SqlParameter() {New SqlParameter("@s_ID", ID)})
                ' Any returned row means the card is referenced, so the method returns False at
                ' the first hit. It returns True only after every query came back empty or as
                ' Nothing.
                Dim obj = IIf(IsNothing(dtb) OrElse dtb.Rows.Count <= 0, Nothing, 1)
                If obj IsNot Nothing Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function
    Public Function countItem() As Integer
        Dim mSQL As String = "SELECT count(*) as c FROM Ls_PaymentOrder  "

        Dim dtb As DataTable = getTableSQL(mSQL, New SqlParameter() {})
        ' obj is Nothing when no table or no row came back, which makes the method return 0.
        ' Otherwise it returns the count from the first cell.
        Dim obj = IIf(IsNothing(dtb) OrElse dtb.Rows.Count <= 0, Nothing, 1)
        If Not obj Is Nothing Then
            Return dtb.Rows(0).Item(0)
        Else
            Return 0
        End If
    End Function
End Class
