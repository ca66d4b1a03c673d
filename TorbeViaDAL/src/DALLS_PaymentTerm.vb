' Reads and writes payment-term rows in LS_PaymentTerm through the inherited DALSQL helpers, with
' getTableSQL for reads and execSQL for writes. UPDATEDB is the save path: it asks CheckExist
' whether the record is already there and chooses insert or update. The record is keyed either by
' the IDKH_s code or by s_ID, and a missing s_ID is filled from getNextID or, failing that, a new
' GUID. The duplicate and in-use checks (CheckDulicate, CheckDelete) are separate calls that
' callers make themselves, since DELETEDB only runs the delete procedure. Readers return raw
' DataTables or a filled MLS_PaymentTerm.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Data.SqlClient
Public Class DALLS_PaymentTerm
    Inherits DALSQL

    ''' <summary>
    ''' isCode picks the key column: True counts rows by IDKH_s and False counts by s_ID. count(*)
    ''' yields exactly one row, so Rows(0) exists whenever the query succeeded, and a failed query
    ''' (Nothing) reads as not existing.
    ''' </summary>
    Private Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean
        Dim _s As String = "Select count(*) as c from LS_PaymentTerm where IDKH_s=@s_ID"
        If (isCode = False) Then
            _s = "Select count(*) as c from LS_PaymentTerm where s_ID=@s_ID"
        End If

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@s_ID", s_ID)

        Dim dt As DataTable = getTableSQL(_s, params)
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
    ''' Only numeric s_ID values take part, so with s_IDs "1", "7" and "abc" the result is "8", and
    ''' an empty table gives "1". An empty string signals a failed query, which UPDATEDB then
    ''' replaces with a GUID.
    ''' </summary>
    Private Function getNextID() As String

        Dim dt As DataTable = getTableSQL("Select isnull(Max(cast(s_ID as float)),0)+1 as M from LS_PaymentTerm where isnumeric(s_ID)=1")
        If (dt IsNot Nothing) Then
            Return dt.Rows(0)("M").ToString
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' isCheckCode decides which column identifies the record. The same flag drives both the
    ''' existence check and the update's where clause. The result is execSQL's result.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_PaymentTerm, ByVal isCheckCode As Boolean) As Boolean
        Dim Check As Boolean
        If (isCheckCode = True) Then
            Check = CheckExist(m.IDKH_s, isCheckCode)
        Else
            Check = CheckExist(m.s_ID, isCheckCode)
        End If
        Dim s As String
        If (Check = False) Then
            ' The empty s_ID is filled before the parameters are built, so the generated value is
            ' what the insert stores.
            If (m.s_ID = "") Then
                m.s_ID = getNextID()
            End If
            ' This second test catches getNextID returning empty after a failed query.
            If (m.s_ID = "") Then
                m.s_ID = Guid.NewGuid.ToString
            End If
            s = " Insert into [LS_PaymentTerm]([s_ID],[IDKH_s],[s_Name], [s_Note], [i_DayNum], [i_PrepaidDay],[f_Discount],[OrderNo_i]) "

            s += " values(@s_ID,@IDKH_s,@s_Name, @s_Note, @i_DayNum, @i_PrepaidDay, @f_Discount,@OrderNo_i)"

        Else
            s = " Update [LS_PaymentTerm] set [s_Name]=@s_Name, [IDKH_s]=@IDKH_s, [s_Note]=@s_Note, [i_DayNum]=@i_DayNum, "
            s += "[i_PrepaidDay]=@i_PrepaidDay,[OrderNo_i]=@OrderNo_i, [f_Discount]=@f_Discount "
            ' When keyed by code, the matched row's s_ID is also overwritten with m.s_ID. When
            ' keyed by s_ID, that column stays the match condition.
            If (isCheckCode = True) Then
                s += ",s_ID=@s_ID"
                s += " where [IDKH_s]=@IDKH_s "
            Else
                s += " Where [s_ID]=@s_ID"
            End If

        End If

        ' All eight parameters are bound in every branch, and the insert and both update forms
        ' reference each of them. Binding is by name, so the array order is free.
        Dim params(7) As SqlParameter
        params(0) = New SqlParameter("@s_ID", m.s_ID)
        params(1) = New SqlParameter("@s_Name", m.s_Name)
        params(2) = New SqlParameter("@s_Note", m.s_Note)
        params(3) = New SqlParameter("@i_DayNum", m.i_DayNum)
        params(4) = New SqlParameter("@i_PrepaidDay", m.i_PrepaidDay)
        params(5) = New SqlParameter("@f_Discount", m.f_Discount)
        params(6) = New SqlParameter("@IDKH_s", m.IDKH_s)
        params(7) = New SqlParameter("@OrderNo_i", m.OrderNO_i)
        Return execSQL(s, params)


    End Function
    Private Sub test()
        Dim s As String = "sp_test"
        s = "Exec sp_test @i output,@a,@b"
        Dim a As String = "ccc"
        Dim b As Boolean
        Dim i As Integer = 0
        Dim prs(2) As SqlParameter
        prs(0) = New SqlParameter("@i", i)
        prs(0).Direction = ParameterDirection.Output
        prs(1) = New SqlParameter("@a", a)
        prs(2) = New SqlParameter("@b", b)
        If (execSQL(s, prs) = True) Then
            i = prs(0).Value
        End If

    End Sub
    ''' <summary>
    ''' VB picks between this overload and the next one by the type of the second argument. Here it
    ''' is a Double, and there it is a String.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_Name As String, ByVal i_ID As Double) As Boolean


        ' The procedure binds arguments by their position in this text, not by the order of
        ' params. Here the name comes first, then i_ID.
        Dim s As String = "Exec [sp_CheckDulicate_PaymentTerm] @ID,@i_ID"
        ' SqlParameters match placeholders by name, so their order in this array does not affect
        ' binding.
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@i_ID", i_ID)

        params(1) = New SqlParameter("@ID", s_Name)

        Dim dt As DataTable = getTableSQL(s, params)

        ' A failed query returns False, which callers read as no duplicate.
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
    ''' In this Exec text the code goes first and s_ID second.
    ''' </summary>
    Public Function CheckDulicate(ByVal IDKH_s As String, ByVal s_ID As String) As Boolean
        Dim s As String = "Exec [sp_CheckDulicate_PaymentTerm] @IDKH_s,@s_ID"
        Dim params(1) As SqlParameter
        params(0) = New SqlParameter("@IDKH_s", IDKH_s)
        params(1) = New SqlParameter("@s_ID", s_ID)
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
    ''' Returns True when the term is still referenced anywhere. Each of the six selects counts the
    ''' rows of one table or view whose term column equals the id, and the column name differs per
    ''' table.
    ''' </summary>
    Public Function CheckDelete(ByVal i_TermID As String) As Boolean
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@i_TermID", i_TermID)
        Dim s As String = ""
        s += "Select count(*) as C from Ls_Quote where i_TermID=@i_TermID"
        ' Union drops identical rows, so equal counts collapse into one. That is harmless, because
        ' only whether any count is above zero matters.
        s += " Union Select count(*) as C from Ls_PurchaseOrders where i_TermID=@i_TermID"
        s += " Union Select count(*) as C from V_FullOrder where i_TermID=@i_TermID"
        s += " Union Select count(*) as C from ls_Imports where PaymentTermID_s=@i_TermID"
        s += " Union Select count(*) as C from LS_PurchaseImports where PaymentTermID=@i_TermID"
        s += " Union Select count(*) as C from LS_Objects where s_PaymentTerm=@i_TermID"
        Dim dt As DataTable = getTableSQL(s, params)
        ' A failed query returns False, the same answer as "not referenced".
        If (dt Is Nothing) Then
            Return False
        Else
            ' The lookup of "c" finds the alias "C" because DataTable falls back to a
            ' case-insensitive column match.
            For Each r As DataRow In dt.Rows
                If (r("c") > 0) Then
                    Return True
                End If
            Next
            Return False
        End If
      
    End Function
    ''' <summary>
    ''' This does not call CheckDelete, so callers that want the in-use guard must call it first.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim s As String = "Exec [sp_DeletePaymentTerm] @s_ID"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@s_ID", ID)



        Return execSQL(s, params)

    End Function

    Public Function getList() As DataTable
        Dim s As String = "exec [sp_getList_PaymentTerm]"


        Return getTableSQL(s)

    End Function
    ''' <summary>
    ''' Filters on a single s_ID, so the sort by name only matters if several rows share that id.
    ''' </summary>
    Public Function getList(ByVal ID As String) As DataTable
        Dim s As String = "Select * from LS_PaymentTerm where s_ID=@ID Order by s_Name asc  "
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@ID", ID)
        Return getTableSQL(s, params)

    End Function

    ''' <summary>
    ''' A failed query and a missing row both return the model as freshly constructed, so the result
    ''' alone can't tell them from a real record.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_PaymentTerm
        Dim it As New MLS_PaymentTerm
        Dim s As String = "Exec [sp_getInfo_PaymentTerm] @s_ID"
        Dim params(0) As SqlClient.SqlParameter
        params(0) = New SqlClient.SqlParameter("@s_ID", ID)

        Dim dt As DataTable = getTableSQL(s, params)
        If (dt IsNot Nothing) Then
            If (dt.Rows.Count > 0) Then

                it.s_ID = IsNull(dt.Rows(0)("s_ID"), "")
                it.IDKH_s = IsNull(dt.Rows(0)("IDKH_s"), "")
                it.s_Name = IsNull(dt.Rows(0)("s_Name"), "")
                it.s_Note = IsNull(dt.Rows(0)("s_Note"), "")
                it.i_DayNum = IsNull(dt.Rows(0)("i_DayNum"), 0)
                it.i_PrepaidDay = IsNull(dt.Rows(0)("i_PrepaidDay"), 0)
                it.f_Discount = IsNull(dt.Rows(0)("f_Discount"), 0)
                it.OrderNO_i = IsNull(dt.Rows(0)("OrderNo_i"), 0)

            End If
        End If

        Return it

    End Function
    ''' <summary>
    ''' Returns the next order number, not the current maximum. A maximum of 5 gives 6, an empty
    ''' table gives 1, and 0 means the query failed.
    ''' </summary>
    Public Function GetMaxOrderNo() As Integer

        Dim s As String = "select isnull(max(OrderNo_i),0)+1 as Ordinal from LS_PaymentTerm"
        Dim dt As DataTable = getTableSQL(s)
        If (dt IsNot Nothing) Then
            Return dt.Rows(0)("Ordinal")
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Declared without an access modifier, so it is Public as a class member. Unlike the other
    ''' readers it checks Rows.Count before reading the first cell.
    ''' </summary>
    Function countItem() As Integer
        Dim s As String = "SELECT count(*) as c FROM LS_PaymentTerm  "
        Dim dt As DataTable = getTableSQL(s)
        If (IsNothing(dt) = False AndAlso dt.Rows.Count > 0) Then
            Return dt.Rows(0)(0)
        Else
            Return 0
        End If
    End Function

End Class
