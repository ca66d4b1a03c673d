' Stores and reads rows of the LS_OtherOutcome table, where each row has an ID (s_ID), a code
' (s_IDKH), a name, a sort order and an optional parent ID in s_Uplevel. Queries, inserts and
' updates go through the inherited getTableSQL, getDatasetSQL and execSQL helpers; deletes and
' most duplicate and delete checks go through stored procedures. The existence checks decide
' whether a save becomes an INSERT or an UPDATE. Rows with an empty s_Uplevel are top-level;
' getListDS first repairs parent links so that every child points at an existing top-level row.
Imports System.Data.SqlClient

Public Class DALLS_OtherOutcome
    Inherits DALSQL

    ''' <summary>
    ''' Counts rows by code (s_IDKH) when isCode is True and by ID otherwise; returns False when the
    ''' query returns no table.
    ''' </summary>
    Public Function CheckExist(ByVal s_ID As String, ByVal isCode As Boolean) As Boolean
        Dim sql As String = "Select count(*) as c from LS_OtherOutcome where s_IDKH=@s_ID"
        If Not isCode Then
            sql = "Select count(*) as c from LS_OtherOutcome where s_ID=@s_ID"
        End If
        Dim parameters(0) As SqlParameter
        parameters(0) = New SqlParameter("@s_ID", s_ID)
        Dim data As DataTable = getTableSQL(sql, parameters)
        If data Is Nothing Then
            Return False
        Else
            If data.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If

    End Function
    ''' <summary>
    ''' Upsert keyed by code or by ID, depending on isCheckCode; s_Uplevel and b_HideInReport are
    ''' never written here, and the result is always True whatever execSQL reports.
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As Model.MOtherItem, ByVal isCheckCode As Boolean) As Boolean
        Dim isExist As Boolean
        If isCheckCode Then
            isExist = CheckExist(m.s_IDKH, isCheckCode)
        Else : isExist = CheckExist(m.s_ID, isCheckCode)
        End If
        Dim sql As String
        If Not isExist Then
            sql = "Insert into [LS_OtherOutcome](s_ID,[s_IDKH],[s_Name],[OrderNo_i], [s_Note]) values(@s_ID, @s_IDKH,@s_Name,@OrderNo_i, @s_Note)"
        Else
            sql = "Update [LS_OtherOutcome] set [s_IDKH]=@s_IDKH,[s_Name]=@s_Name,[OrderNo_i]=@OrderNo_i, [s_Note]=@s_Note "
            ' When matching by code, the update also overwrites s_ID with the model's ID, so an
            ' existing row with that code takes the incoming ID.
            If isCheckCode Then
                sql = sql + ",s_ID=@s_ID"
                sql = sql + " where [s_IDKH]=@s_IDKH "
            Else
                sql = sql + " where [s_ID]=@s_ID"
            End If
        End If
        ' All five parameters are sent to both statements; the INSERT and UPDATE texts use the
        ' same five names.
        Dim prams(4) As SqlParameter
        prams(0) = New SqlParameter("@s_IDKH", m.s_IDKH)
        prams(1) = New SqlParameter("@s_Name", m.s_Name)
        prams(2) = New SqlParameter("@s_Note", m.s_Note)
        prams(3) = New SqlParameter("@OrderNo_i", m.OrderNo_i)
        prams(4) = New SqlParameter("@s_ID", m.s_ID)
        execSQL(sql, prams)
        Return True
    End Function
    ''' <summary>
    ''' Saves the full record, including its parent link and report flag; returns False without
    ''' writing if another row already has the same code.
    ''' </summary>
    Public Function UPDATEDB(ByRef m As Model.MOtherItem) As Boolean
        If CheckDulicate(m.s_IDKH, m.s_ID) Then
            Return False
        End If
        Dim sql As String
        ' Existence is checked by ID only, so a model with an empty s_ID is inserted; m is ByRef,
        ' so the caller receives the ID assigned from getNewID.
        If CheckExist(m.s_ID, False) = False Then
            If m.s_ID = "" Then m.s_ID = getNewID()
            sql = "Insert into [LS_OtherOutcome]( s_ID,[s_IDKH],[s_Name],[OrderNo_i], [s_Note],[s_Uplevel],[b_HideInReport]) values(@s_ID, @s_IDKH,@s_Name,@OrderNo_i, @s_Note, @s_Uplevel,@b_HideInReport)"
        Else
            sql = "Update [LS_OtherOutcome] set [s_IDKH]=@s_IDKH,[s_Name]=@s_Name,[OrderNo_i]=@OrderNo_i, [s_Note]=@s_Note, [s_Uplevel]=@s_Uplevel,[b_HideInReport]=@b_HideInReport where [s_ID]=@s_ID"
        End If
        Dim prams(6) As SqlParameter
        prams(0) = New SqlParameter("@s_IDKH", m.s_IDKH)
        prams(1) = New SqlParameter("@s_Name", m.s_Name)
        prams(2) = New SqlParameter("@s_Note", m.s_Note)
        prams(3) = New SqlParameter("@OrderNo_i", m.OrderNo_i)
        prams(4) = New SqlParameter("@s_ID", m.s_ID)
        prams(5) = New SqlParameter("@s_Uplevel", m.s_Uplevel)
        prams(6) = New SqlParameter("@b_HideInReport", m.b_HideInReport)
        Return execSQL(sql, prams)
    End Function
    ''' <summary>
    ''' Asks the stored procedure whether code s_IDKH is already in use; its first row's "c" column
    ''' above zero means a duplicate.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_IDKH As String, ByVal s_ID As String) As Boolean
        Dim sql As String = "Exec sp_CheckDulicate_OtherOutcome @s_IDKH,@s_ID"
        Dim parameters(1) As SqlParameter
        parameters(0) = New SqlParameter("@s_IDKH", s_IDKH)
        parameters(1) = New SqlParameter("@s_ID", s_ID)
        Dim data As DataTable = getTableSQL(sql, parameters)
        If data Is Nothing Then
            Return False
        Else
            If data.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    Public Function CheckDulicate(ByVal ID As String) As Boolean
        Dim sql As String = "Exec sp_CheckDulicate_OtherOutcome_1 @ID"
        Dim parameters(0) As SqlParameter
        parameters(0) = New SqlParameter("@ID", ID)
        Dim data As DataTable = getTableSQL(sql, parameters)
        If data Is Nothing Then
            Return False
        Else
            If data.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' True as soon as any returned row has c &gt; 0; if no row does, the function ends without a
    ''' Return and yields the default False.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim sql As String = "Exec sp_CheckDelete_OtherOutcome @ID"
        Dim parameters(0) As SqlParameter
        parameters(0) = New SqlParameter("@ID", ID)
        Dim data As DataTable = getTableSQL(sql, parameters)
        If data Is Nothing Then
            Return False
        Else
            For Each r As DataRow In data.Rows
                If r("c") > 0 Then
                    Return True
                End If
            Next
        End If
    End Function
    ''' <summary>
    ''' True when any tblconfig row names this ID in s_MethodTU, s_MethodCL or s_MethodHH.
    ''' </summary>
    Public Function CheckDeleteConfig(ByVal ID As String) As Boolean
        Dim sql As String = "select * from tblconfig where s_MethodTU=@ID or s_MethodCL=@ID or s_MethodHH=@ID"
        Dim parameters(0) As SqlParameter
        parameters(0) = New SqlParameter("ID", ID)
        Dim data As DataTable = getTableSQL(sql, parameters)
        If Not data Is Nothing Then
            If data.Rows.Count > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim sql As String = "Exec sp_Delete_OtherOutcome @ID"
        Dim parameters(0) As SqlParameter
        parameters(0) = New SqlParameter("@ID", ID)
        Return execSQL(sql, parameters)
    End Function
    Public Function getList() As DataTable
        Dim sql As String = "Exec sp_getList_OtherOutcome"
        Dim parameters(-1) As SqlParameter
        Return getTableSQL(sql, parameters)
    End Function

    ''' <summary>
    ''' isType 0 selects all rows, 1 selects top-level rows and 2 selects child rows; s_ID_Other
    ''' then excludes that row and its children.
    ''' </summary>
    Public Function getList(ByVal s_ID As String, ByVal s_ID_Other As String, ByVal isType As Integer) As DataTable
        Dim sql As String = ""
        Select Case isType
            Case 0
                sql = "Select * from [LS_OtherOutcome] where 1=1  "
            Case 1
                sql = " Select * from [LS_OtherOutcome] where isnull(s_Uplevel,'')='' "
            Case 2
                sql = sql + " Select * from [LS_OtherOutcome] where isnull(s_Uplevel,'')<>'' "
        End Select
        ' With a non-empty s_ID and isType 0 or 1, the match is on s_ID; otherwise s_ID is treated
        ' as a parent ID. Example: isType 2 with s_ID "A" returns A's children, while isType 0
        ' with s_ID "" returns the top-level rows, because @ID is "".
        If Not s_ID = "" And Not isType = 2 Then
            sql = sql + " and s_ID=@ID"
        Else
            sql = sql + " and isnull(s_Uplevel,'')=@ID"
        End If

        If Not s_ID_Other = "" Then
            sql = sql + " and s_ID<>@s_ID_Other and isnull(s_Uplevel,'')<>@s_ID_Other"
        End If
        sql = sql + " Order by OrderNo_i asc"
        Dim parameters(1) As SqlParameter
        parameters(0) = New SqlParameter("@ID", s_ID)
        parameters(1) = New SqlParameter("@s_ID_Other", s_ID_Other)
        Return getTableSQL(sql, parameters)
    End Function
    ''' <summary>
    ''' Returns a DataSet with two tables: top-level rows first, then child rows, each in OrderNo_i
    ''' order.
    ''' </summary>
    Public Function getListDS() As DataSet
        Dim sql As String = ""


        ' The repair runs before the select: any child whose s_Uplevel is not the ID of a
        ' top-level row becomes top-level, which holds the hierarchy at two levels, so every row
        ' in the second table has its parent in the first.
        sql = "Update [LS_OtherOutcome] set s_Uplevel=''"
        sql = sql + " where isnull(s_Uplevel,'')<>'' "
        sql = sql + " AND isnull(s_Uplevel,'') not in (Select s_ID from [LS_OtherOutcome] where isnull(s_Uplevel,'')='')"
        execSQL(sql)

        sql = "Select * from [LS_OtherOutcome] where isnull(s_Uplevel,'')='' Order by OrderNo_i asc "
        sql = sql + " Select * from [LS_OtherOutcome] where isnull(s_Uplevel,'')<>'' Order by OrderNo_i asc"
        Dim ds As DataSet = getDatasetSQL(sql)
        Return ds
    End Function

    ''' <summary>
    ''' True when at least one row names ID as its parent, that is, when ID has children.
    ''' </summary>
    Public Function Check_Cha(ByVal ID As String) As Boolean
        Dim parameters(0) As SqlParameter
        parameters(0) = New SqlParameter("@ID", ID)
        Dim data As DataTable = getTableSQL("Select Count(*)as C from LS_OtherOutcome where s_Uplevel=@ID ", parameters)
        If data.Rows(0)("C") > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function getList(ByVal ID As String) As DataTable
        Dim sql As String = "Select * from [LS_OtherOutcome] where s_ID=@ID Order by OrderNo_i asc"
        Dim parameters(0) As SqlParameter
        parameters(0) = New SqlParameter("@ID", ID)
        Return getTableSQL(sql, parameters)
    End Function
    ''' <summary>
    ''' Returns an empty model when no row matches; each column goes through IsNull with a default
    ''' of "", 0 or False.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As Model.MOtherItem
        Dim m As New Model.MOtherItem
        Dim sql As String = "Exec sp_getInfo_OtherOutcome @s_ID"
        Dim parameters(0) As SqlParameter
        parameters(0) = New SqlParameter("@s_ID", ID)
        Dim data As DataTable = getTableSQL(sql, parameters)
        If Not data Is Nothing Then
            If data.Rows.Count > 0 Then
                m.s_ID = IsNull(data.Rows(0)("s_ID"), "")
                m.s_IDKH = IsNull(data.Rows(0)("s_IDKH"), "")
                m.s_Name = IsNull(data.Rows(0)("s_Name"), "")
                m.OrderNo_i = IsNull(data.Rows(0)("OrderNo_i"), 0)
                m.s_Note = IsNull(data.Rows(0)("s_Note"), "")
                m.s_Uplevel = IsNull(data.Rows(0)("s_Uplevel"), "")
                m.b_HideInReport = IsNull(data.Rows(0)("b_HideInReport"), False)
            End If
        End If
        Return m
    End Function
    ''' <summary>
    ''' The SQL turns an empty table into 0, so the next order number can be this plus one; if no
    ''' table returns, the function yields the default 0.
    ''' </summary>
    Public Function GetMaxOrderNo() As Integer
        Dim sql As String = "select isnull(max(OrderNo_i),0) as OrderNo_i from LS_Otheroutcome"
        Dim data As DataTable = getTableSQL(sql)
        If data IsNot Nothing Then
            Return data.Rows(0)("OrderNo_i")
        End If

    End Function

    ''' <summary>
    ''' Looks up a row's ID by its code; returns "" when the code is not found.
    ''' </summary>
    Public Function getCode(ByVal CodeID As String) As String
        Dim sql As String = "Select TOP 1 s_ID from LS_Otheroutcome where s_IDKH=@CodeID"

        Dim data As DataTable = getTableSQL(sql, New SqlParameter("@CodeID", CodeID))
        If Not data Is Nothing AndAlso data.Rows.Count > 0 Then
            Return data.Rows(0)("s_ID").ToString()
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Top-level rows only; a non-empty s_ID is excluded from the list.
    ''' </summary>
    Function getListLevel(ByVal s_ID As String) As DataTable
        Dim sql As String = "select * from LS_OtherOutcome where isnull(s_Uplevel,'')=''"
        If Not s_ID = "" Then
            sql = sql & " and s_ID <> @s_ID "
        End If
        Return getTableSQL(sql, New SqlParameter("@s_ID", s_ID))
    End Function
    ''' <summary>
    ''' Returns the total row count, or 0 when the query returns no rows.
    ''' </summary>
    Public Function countItem() As Integer
        Dim sql As String = "SELECT count(*) as c FROM LS_OtherOutcome  "
        Dim dt As DataTable = getTableSQL(sql)
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)(0)
        Else
            Return 0
        End If
    End Function
End Class
