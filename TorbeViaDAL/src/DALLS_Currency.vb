Imports System.Data.SqlClient
Imports TorbeVia.Ulti
Imports TorbeVia.Model

Public Class DALLS_Currency
    Inherits DALSQL

    ''' <summary>
    ''' Inserts or updates a currency row. isCheckCode picks the key: True matches IDKH_s (the
    ''' code), False matches i_ID. For example, with isCheckCode True, code "USD" absent and i_ID
    ''' "", a new id from getNewID is written into m and the row is inserted.
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As M_Currency, ByVal isCheckCode As Boolean) As Boolean
        Dim bExist As Boolean
        If isCheckCode Then
            bExist = CheckExist(m.IDKH_s, isCheckCode)
        Else
            bExist = CheckExist(m.i_ID, isCheckCode)
        End If
        Dim strSQL As String

        If bExist = False Then
            If m.i_ID = "" Then
                m.i_ID = getNewID()
            End If
            ' A new row always starts with m_Instock 0 and b_IsSys 0, written as literals in the
            ' SQL.
            strSQL = "Insert into [Ls_Currency]( [i_ID], [IDKH_s], [m_Exchange], [m_Instock],[OrderNo_i],[s_Name],[s_Note],b_IsSys)" & _
            " values(@i_ID, @IDKH_s, @m_Exchange,0,@OrderNo_i,@s_Name,@s_Note,0)"
        Else
            ' The update leaves m_Instock and b_IsSys as stored.
            strSQL = "Update [Ls_Currency] set [IDKH_s]=@IDKH_s, [m_Exchange]=@m_Exchange, [OrderNo_i]=@OrderNo_i,[s_Name]=@s_Name,[s_Note]=@s_Note "

            If isCheckCode = True Then
                ' When the row is matched by code, a non-empty i_ID also replaces the row's id; an
                ' empty one keeps the stored id.
                If m.i_ID <> "" Then strSQL &= ",i_ID=@i_ID"
                strSQL &= " where [IDKH_s]=@IDKH_s "
            Else
                strSQL &= "  where [i_ID]=@i_ID "
            End If

        End If
        Dim p(6) As SqlParameter
        p(0) = New SqlParameter("@i_ID", (m.i_ID))
        p(1) = New SqlParameter("@IDKH_s", (m.IDKH_s))
        p(2) = New SqlParameter("@m_Exchange", (m.m_Exchange))
        p(3) = New SqlParameter("@m_Instock", (0))
        p(4) = New SqlParameter("@OrderNo_i", (m.OrderNo_i))
        p(5) = New SqlParameter("@s_Name", (m.s_Name))
        p(6) = New SqlParameter("@s_Note", (m.s_Note))


        Return execSQL(strSQL, p)
    End Function

    ''' <summary>
    ''' True when a row matches, on IDKH_s when isCode is True and on i_ID when it is False. A
    ''' failed query (Nothing) also yields True, so UPDATEDB_HQ then takes the Update branch.
    ''' </summary>
    Public Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@s_ID", s_ID)
        Dim strSQL As String = "Select count(*) as c from Ls_Currency where IDKH_s=@s_ID"
        If isCode = False Then
            strSQL = "Select count(*) as c from Ls_Currency where i_ID=@s_ID"
        End If
        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If dtb Is Nothing = False Then
            ' Assumes count(*) returned its single row.
            If dtb.Rows(0)("c") = 0 Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Saves an MOtherItem through a stored procedure that handles both insert and update. An empty
    ''' s_ID gets a new id, copied into i_ID as well.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MOtherItem) As Boolean
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            m.i_ID = m.s_ID
        End If

        Dim strSQL As String = "exec Insert_Update_LS_Currency @id,@idkh,@name,@exchange,@note,@isSys,@orderno,@m_Begin"

        Dim p(7) As SqlParameter
        p(0) = New SqlParameter("@id", (m.s_ID))
        p(1) = New SqlParameter("@idkh", (m.s_IDKH))
        p(2) = New SqlParameter("@name", (m.s_Name))
        p(3) = New SqlParameter("@exchange", (m.m_Exchange))
        p(4) = New SqlParameter("@note", (m.s_Note))
        p(5) = New SqlParameter("@isSys", (m.b_isSys))
        p(6) = New SqlParameter("@orderno", (m.OrderNo_i))
        p(7) = New SqlParameter("@m_Begin", (m.m_Begin))

        Return execSQL(strSQL, p)
    End Function

    ''' <summary>
    ''' True when the procedure reports c &gt; 0. A failed query gives False, and a count of 0 falls
    ''' off the end, which in VB returns the default, False.
    ''' </summary>
    Public Function CheckDulicate(ByVal name As String, ByVal id As String) As Boolean
        Dim p(1) As SqlParameter
        p(0) = New SqlParameter("@name", (name))
        p(1) = New SqlParameter("@id", (id))


        Dim strSQL As String = "Exec sp_CheckDulicate_Currency @name,@id"
        Dim dtb As DataTable = getTableSQL(strSQL, p)

        If dtb Is Nothing Then
            Return False
        End If
        If dtb.Rows(0)("c") > 0 Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same as CheckDulicate, but asks the second procedure with idkh instead of a name.
    ''' </summary>
    Public Function CheckDulicate_2(ByVal idkh As String, ByVal id As String) As Boolean
        Dim p(1) As SqlParameter
        p(0) = New SqlParameter("@idkh", (idkh))
        p(1) = New SqlParameter("@id", (id))


        Dim strSQL As String = "Exec sp_CheckDulicate_Currency_2 @idkh,@id"
        Dim dtb As DataTable = getTableSQL(strSQL, p)

        If dtb Is Nothing Then
            Return False
        End If
        If dtb.Rows(0)("c") > 0 Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' isnull makes an empty table give 0, and a failed query gives 0 too.
    ''' </summary>
    Public Function GetMaxOrderNo() As Integer
        Dim strSQL As String = "select isnull(max(OrderNo_i),0) as Ordinal from LS_Currency"
        Dim p(-1) As SqlParameter
        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If dtb IsNot Nothing Then
            Return dtb.Rows(0)("Ordinal")
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' True when tblconfig's s_SysCur equals ID, that is, when the currency is the one set as the
    ''' system currency.
    ''' </summary>
    Public Function CheckCurrSystem(ByVal ID As String) As Boolean
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", (ID))
        Dim strSQL As String
        strSQL = "Select count(*) as C from tblconfig where s_SysCur=@ID"

        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If dtb Is Nothing Then
            Return False
        End If
        For Each R As DataRow In dtb.Rows
            If R("c") > 0 Then
                Return True
            End If
        Next
        Return False

    End Function
    ''' <summary>
    ''' True when the procedure's c is above 0 in any returned row; no rows, all zeros or a failed
    ''' query end as False.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", (ID))
        Dim strSQL As String
        strSQL = "Exec [sp_CheckDelete_Currency] @ID"

        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If dtb Is Nothing Then
            Return False
        End If
        For Each R As DataRow In dtb.Rows
            If R("c") > 0 Then
                Return True
            End If
        Next

    End Function

    ''' <summary>
    ''' Deletes only when CheckDelete is False. Because a failed check also gives False, the delete
    ''' is then attempted anyway.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        If CheckDelete(ID) = True Then
            Return False
        End If

        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", (ID))
        Dim strSQL As String = "Exec [sp_Delete_Currency] @ID"
        Return execSQL(strSQL, p)
    End Function


    ''' <summary>
    ''' This overload takes no parameters and gets the list from a stored procedure; the ID overload
    ''' below reads Ls_Currency directly.
    ''' </summary>
    Public Function getList() As DataTable
        Dim p(-1) As SqlParameter
        Dim strSQL As String = "Exec [sp_getList_Currency]"
        Return getTableSQL(strSQL, p)
    End Function

    Public Function getList(ByVal ID As String) As DataTable
        Dim strSQL As String
        strSQL = " Select * from [LS_Currency] where i_ID=@ID Order by s_Name asc  "

        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", (ID))
        Return getTableSQL(strSQL, p)
    End Function
    ''' <summary>
    ''' Returns a blank MOtherItem when no row comes back. A null m_Exchange becomes 1, while
    ''' m_Begin and m_Instock become 0; OrderNo_i is not read here.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MOtherItem
        Dim m As New MOtherItem
        Dim strSQL As String
        strSQL = "Exec [sp_getInfo_Currency] @i_ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@i_ID", (ID))
        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If Not dtb Is Nothing Then
            If dtb.Rows.Count > 0 Then
                m.s_ID = IsNull(dtb.Rows(0)("i_ID"), "")
                m.s_IDKH = IsNull(dtb.Rows(0)("IDKH_s"), "")
                m.s_Name = IsNull(dtb.Rows(0)("s_Name"), "")
                m.m_Exchange = IsNull(dtb.Rows(0)("m_Exchange"), 1)
                m.s_Note = IsNull(dtb.Rows(0)("s_Note"), "")
                m.b_isSys = IsNull(dtb.Rows(0)("b_isSys"), False)
                m.m_Begin = IsNull(dtb.Rows(0)("m_Begin"), 0)
                m.m_Instock = IsNull(dtb.Rows(0)("m_Instock"), 0)

            End If
        End If
        Return m
    End Function
    ''' <summary>
    ''' Returns the first column of the first row; a failed or empty result gives 0.
    ''' </summary>
    Public Function countItem() As Integer
        Dim strSQL As String = "SELECT count(*) as c FROM Ls_Currency  "
        Dim p(-1) As SqlParameter
        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If IsNothing(dtb) = False Then
            If dtb.Rows.Count > 0 Then
                Return dtb.Rows(0)(0)
            End If
        End If
        Return 0
    End Function
 
End Class
