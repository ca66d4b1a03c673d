' Reads and writes rows of the LS_Banks table through the query helpers inherited from DALSQL:
' getTableSQL returns result sets and execSQL runs commands, with values bound as named
' SqlParameters. CheckExist feeds UPDATEDB_HQ, which uses its answer to choose between insert and
' update. UPDATEDB makes the same choice only by whether s_ID is empty. The list queries join
' LS_Currency, and two of them prepend a placeholder row for selection lists. checkSave and
' checkDelete run stored procedures and return a Boolean for callers to consult, and DELETEDB does
' not call checkDelete itself.
Imports TorbeVia.Model

Public Class DALBank
    Inherits DALSQL
    ''' <summary>
    ''' isCode picks the column to match: True compares against s_Bank_ID and False against s_ID. A
    ''' Nothing table returns False. A zero count reaches End Function, which yields VB's default
    ''' False, so True comes only from a count above zero.
    ''' </summary>
    Public Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean
        Dim SQL As String = "Select count(*) as c from LS_Banks where s_Bank_ID=@s_ID"
        If Not isCode Then SQL = "Select count(*) as c from LS_Banks where s_ID=@s_ID"
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@s_ID", s_ID)


        Dim Tb As DataTable = getTableSQL(SQL, arrSql)
        If Tb Is Nothing Then
            Return False
        Else
            ' count(*) returns exactly one row, so Rows(0) exists whenever the query ran.
            If Tb.Rows(0)("c") > 0 Then
                Return True
            Else
            End If
        End If

    End Function
    Public Function UPDATEDB_HQ(ByVal m As MBank, ByVal isCheckCode As Boolean) As Boolean
        Dim Exist As Boolean
        If isCheckCode Then
            Exist = CheckExist(m.s_Bank_ID, isCheckCode)
        Else
            Exist = CheckExist(m.s_ID, isCheckCode)
        End If
        Dim Sql As String
        If Not Exist Then
            ' This must run before the parameters are built below so that the new id reaches
            ' @s_ID; the assignment is made on the m passed in.
            If m.s_ID = "" Then m.s_ID = getNewID()
            Sql = "Insert into [LS_Banks]([s_ID],[s_Bank_ID], [s_Name], [s_Address], [m_Begin],  [i_Currency], [s_Note])  "
            Sql += " values(@s_ID,@s_Bank_ID, @s_Name, @s_Address, @m_Begin, @i_Currency, @s_Note)"
        Else
            Sql = "Update [LS_Banks] set [s_Bank_ID]=@s_Bank_ID, [s_Name]=@s_Name, [s_Address]=@s_Address, "
            Sql += "[m_Begin]=@m_Begin, [i_Currency]=@i_Currency, [s_Note]=@s_Note "
            If isCheckCode Then
                Sql += ",s_ID=@s_ID"
                Sql += " where [s_Bank_ID]=@s_Bank_ID "
            Else
                Sql += "  where s_ID=@s_ID "
            End If
        End If
        ' Each of the statements built above uses all seven parameter names, so the same array
        ' serves insert and both update forms.
        Dim arrSql(6) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        arrSql(1) = New SqlClient.SqlParameter("@s_Bank_ID", m.s_Bank_ID)
        arrSql(2) = New SqlClient.SqlParameter("@s_Name", m.s_Name)
        arrSql(3) = New SqlClient.SqlParameter("@s_Address", m.s_Address)
        arrSql(4) = New SqlClient.SqlParameter("@m_Begin", m.m_Begin)
        arrSql(5) = New SqlClient.SqlParameter("@i_Currency", m.i_Currency)
        arrSql(6) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        Return execSQL(Sql, arrSql)
    End Function


    ''' <summary>
    ''' The choice rests on s_ID alone. An empty s_ID means an insert under a new id from getNewID.
    ''' Any other value means an update WHERE s_ID matches, with no existence check first, so an
    ''' unknown s_ID updates no row.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MBank) As Boolean

        Dim Sql As String
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            Sql = "Insert into [LS_Banks]([s_ID],[s_Bank_ID], [s_Name], [s_Address], [m_Begin], "
            Sql += "    [i_Currency], [s_Note]) "
            Sql += " values(@s_ID,@s_Bank_ID, @s_Name, @s_Address, @m_Begin, @i_Currency, @s_Note)"
        Else
            Sql = "Update [LS_Banks] set [s_Bank_ID]=@s_Bank_ID, [s_Name]=@s_Name, [s_Address]=@s_Address, "
            Sql += "    [m_Begin]=@m_Begin, [i_Currency]=@i_Currency, [s_Note]=@s_Note "
            Sql += " where [s_ID]=@s_ID"
        End If
        Dim arrSql(6) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        arrSql(1) = New SqlClient.SqlParameter("@s_Bank_ID", m.s_Bank_ID)
        arrSql(2) = New SqlClient.SqlParameter("@s_Name", m.s_Name)
        arrSql(3) = New SqlClient.SqlParameter("@s_Address", m.s_Address)
        arrSql(4) = New SqlClient.SqlParameter("@m_Begin", m.m_Begin)
        arrSql(5) = New SqlClient.SqlParameter("@i_Currency", m.i_Currency)
        arrSql(6) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        Return execSQL(Sql, arrSql)
    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean
        ' Deletion is left entirely to sp_DeleteBank; the dependent-data test lives in
        ' checkDelete, which callers run separately.
        Dim Sql As String = "Exec sp_DeleteBank @s_ID"
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Return execSQL(Sql, arrSql)
    End Function

    ''' <summary>
    ''' The left join keeps banks whose i_Currency has no LS_Currency row, giving them null curName
    ''' and m_Exchange. Instock is a constant 0 money column, and Curr_ID copies the currency's
    ''' IDKH_s.
    ''' </summary>
    Public Function getList() As DataTable
        Dim Sql As String = ""
        Sql = "Select lsc.s_Name as curName, lsc.m_Exchange, ls.*,cast(0 as money) as Instock,Curr_ID=lsc.IDKH_s "
        Sql += " from [LS_Banks] ls  "
        Sql += " left join  LS_Currency lsc  on ls.i_Currency=lsc.i_ID"
        Sql += " Order by s_Name asc"
        Return getTableSQL(Sql)
    End Function
    ''' <summary>
    ''' Same result as getList() but without the Curr_ID column.
    ''' </summary>
    Public Function getList4Task() As DataTable
        Dim Sql As String = ""
        Sql += " Select lsc.s_Name as curName, lsc.m_Exchange, ls.*,cast(0 as money) as Instock "
        Sql += " from [LS_Banks] ls  "
        Sql += " left join  LS_Currency lsc  on ls.i_Currency=lsc.i_ID"
        Sql += " Order by s_Name asc"
        Return getTableSQL(Sql)
    End Function
    Public Function getList(ByVal ID As String) As DataTable
        Dim Sql As String = "Select * from [LS_Banks] where s_ID=@ID"
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@ID", ID)
        Return getTableSQL(Sql, arrSql)
    End Function

    ''' <summary>
    ''' Sorted by i_Ordinal rather than by name. A placeholder row goes in at index 0: with IsAddNew
    ''' it has s_ID 0 and m_AddNew as s_Bank_ID, otherwise s_ID "-1" with m_SelectAll as both code
    ''' and name. Returns Nothing when the query fails.
    ''' </summary>
    Public Function getList(ByVal IsAddNew As Boolean) As DataTable
        Dim Sql As String = ""
        Sql += " Select lsc.s_Name as curName, lsc.m_Exchange, ls.* from [LS_Banks] ls  "
        Sql += " left join  LS_Currency lsc  on ls.i_Currency=lsc.i_ID  "
        Sql += " Order by i_Ordinal asc"
        Dim Tb As DataTable = getTableSQL(Sql)
        If Tb Is Nothing Then Return Nothing
        Dim dr As DataRow = Tb.NewRow
        If IsAddNew Then
            dr("s_ID") = 0
            dr("s_Bank_ID") = m_AddNew
        Else
            dr("s_ID") = "-1"
            dr("s_Bank_ID") = m_SelectAll
            dr("s_Name") = m_SelectAll
        End If
        Tb.Rows.InsertAt(dr, 0)
        Return Tb
    End Function
    ''' <summary>
    ''' Applies the same placeholder pattern to the currency list from DALLS_Currency. isReport
    ''' False gives i_ID 0 with m_AddNew in IDKH_s. True gives i_ID "-1" with m_SelectAll in s_Name
    ''' and IDKH_s.
    ''' </summary>
    Public Function getListCurrency(Optional ByVal isReport As Boolean = False) As DataTable
        Dim Curr As New DALLS_Currency
        Dim Tb As DataTable = Curr.getList()
        If Tb Is Nothing Then Return Nothing
        Dim dr As DataRow = Tb.NewRow
        If Not isReport Then
            dr("i_ID") = 0
            dr("IDKH_s") = m_AddNew
        Else
            dr("i_ID") = "-1"
            dr("s_Name") = m_SelectAll
            dr("IDKH_s") = m_SelectAll
        End If
        Tb.Rows.InsertAt(dr, 0)
        Return Tb
    End Function

    ''' <summary>
    ''' Always returns an MBank, and when the procedure returns no row every field keeps its
    ''' default. Each column passes through IsNull with "" for text fields or 0 for numeric ones as
    ''' the second argument. m_Balance comes only from the procedure result; neither update method
    ''' writes it.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MBank
        Dim k As New MBank
        Dim Sql As String = "Exec sp_GetInfoBanks @s_ID"
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Dim Tb As DataTable = getTableSQL(Sql, arrSql)
        If Not Tb Is Nothing Then
            If Tb.Rows.Count > 0 Then
                k.s_ID = IsNull(Tb.Rows(0)("s_ID"), "")
                k.s_Bank_ID = IsNull(Tb.Rows(0)("s_Bank_ID"), "")
                k.s_Name = IsNull(Tb.Rows(0)("s_Name"), "")
                k.s_Address = IsNull(Tb.Rows(0)("s_Address"), "")
                k.m_Balance = IsNull(Tb.Rows(0)("m_Balance"), 0)
                k.m_Begin = IsNull(Tb.Rows(0)("m_Begin"), 0)
                k.i_Currency = IsNull(Tb.Rows(0)("i_Currency"), 0)
                k.s_Note = IsNull(Tb.Rows(0)("s_Note"), "")
                k.i_Ordinal = IsNull(Tb.Rows(0)("i_Ordinal"), 0)
            End If
        End If
        Return k
    End Function

    ''' <summary>
    ''' Returns False when sp_GetExistBanks returns any row and True otherwise, including when the
    ''' query yields Nothing. The procedure receives the arguments positionally, s_ID first and then
    ''' the code.
    ''' </summary>
    Function checkSave(ByVal Bank_ID As String, ByVal s_ID As String) As Boolean
        Dim arrSql(1) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@Bank_ID", Bank_ID)
        arrSql(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim Sql As String = "Exec sp_GetExistBanks @s_ID,@Bank_ID"
        Dim Tb As DataTable = getTableSQL(Sql, arrSql)
        If Not Tb Is Nothing Then
            If Tb.Rows.Count > 0 Then Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' True means deletable, which requires every result row to have c equal to 0. A Nothing table
    ''' returns False.
    ''' </summary>
    Public Function checkDelete(ByVal ID As String) As Boolean
        Dim arrSql(0) As SqlClient.SqlParameter
        arrSql(0) = New SqlClient.SqlParameter("@ID", ID)
        Dim Sql As String = "Exec sp_CheckDelBank @ID"
        Dim Tb As DataTable = getTableSQL(Sql, arrSql)
        If Tb Is Nothing Then Return False
        For Each dr As DataRow In Tb.Rows
            If dr("c") > 0 Then Return False
        Next
        Return True
    End Function
    Public Function getListBank() As DataTable
        Dim Tb As DataTable = getList()
        Return Tb

    End Function

    ''' <summary>
    ''' TOP 1 yields a single s_ID even if several rows share the code; "" is returned when none
    ''' match.
    ''' </summary>
    Public Function getCode(ByVal CodeID As String) As String
        Dim Sql As String = "Select TOP 1 s_ID from ls_Banks where s_Bank_ID=@CodeID"
        Dim Tb As DataTable = getTableSQL(Sql, New SqlClient.SqlParameter("@CodeID", CodeID))
        If Not Tb Is Nothing AndAlso Tb.Rows.Count > 0 Then
            Return Tb.Rows(0)("s_ID").ToString()
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Returns 0 when the query fails or has no rows; otherwise the count in the first column is
    ''' converted to Integer on return.
    ''' </summary>
    Public Function countItem() As Integer
        Dim Sql As String = "SELECT count(*) as c FROM ls_Banks  "
        Dim Tb As DataTable = getTableSQL(Sql)
        If IsNothing(Tb) OrElse Tb.Rows.Count <= 0 Then Return 0
        Return (Tb.Rows(0)(0))
    End Function

End Class
