Imports System.Data.SqlClient
Imports TorbeVia.Model

''' <summary>
''' Reads and writes counter records in the Ls_Counter table through the execSQL and getTableSQL
''' helpers of the inherited DALSQL class, passing values as SqlParameters. UPDATEDB chooses between
''' insert and update by whether the model's s_ID is empty, and getInfo maps one row back into an
''' MLS_Counter, using defaults for nulls. CheckDulicate and checkDelete are count queries a caller
''' can run before saving or deleting. GetMaxOrderNo gives the highest Ordinal, and getList adds
''' store and employee names for display.
''' </summary>
Public Class DALLS_Counter
    Inherits DALSQL

    Public Function UPDATEDB(ByVal m As MLS_Counter) As Boolean
        Dim strSQL As String
        ' An empty s_ID marks a new record; the key from getNewID is written back into the model,
        ' so the caller holds the new key after saving.
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            strSQL = " Insert into [Ls_Counter]"
            Dim vl As String = " [s_ID], [ID], [name], [PWD], [Createddate], [Validity], [Ordinal], [Descr], [IsDelOrder], "
            vl &= "        [Store_ID], [IsUpdateOrder], [EmployeeID] "
            Dim vl1 As String = " @s_ID, @ID, @name, @PWD, getdate(), @Validity, @Ordinal, @Descr, @IsDelOrder, @Store_ID, "
            vl1 &= "        @IsUpdateOrder, @EmployeeID"
            ' When Validity is False, the insert stamps Validdate with the server time, while the
            ' update branch below writes the model's own Validdate value.
            If m.Validity = False Then
                vl &= "   , [Validdate]"
                vl1 &= "   , getdate()"
            End If

            strSQL &= "(" & vl & ")values(" & vl1 & ")" & vbCrLf
        Else
            strSQL = " Update [Ls_Counter] set [ID]=@ID, [name]=@name, [PWD]=@PWD, "
            strSQL &= "        [Validity]=@Validity, [Ordinal]=@Ordinal, [Descr]=@Descr, "
            strSQL &= "        [IsDelOrder]=@IsDelOrder, [Store_ID]=@Store_ID, "
            strSQL &= "        [IsUpdateOrder]=@IsUpdateOrder, [EmployeeID]=@EmployeeID "
            If m.Validity = False Then
                strSQL &= "   , [Validdate]=@Validdate"
            End If
            strSQL &= " where [s_ID]=@s_ID"
        End If
        ' One array of thirteen parameters is built for both the insert and the update text.
        Dim p(12) As SqlParameter
        p(0) = New SqlParameter("@s_ID", (m.s_ID))
        p(1) = New SqlParameter("@ID", (m.ID))
        p(2) = New SqlParameter("@name", (m.name))
        p(3) = New SqlParameter("@PWD", (m.PWD))
        p(4) = New SqlParameter("@Createddate", (m.Createddate))
        p(5) = New SqlParameter("@Validdate", (m.Validdate))
        p(6) = New SqlParameter("@Validity", (m.Validity))
        p(7) = New SqlParameter("@Ordinal", (m.Ordinal))
        p(8) = New SqlParameter("@Descr", (m.Descr))
        p(9) = New SqlParameter("@IsDelOrder", (m.IsDelOrder))
        p(10) = New SqlParameter("@Store_ID", (m.Store_ID))
        p(11) = New SqlParameter("@IsUpdateOrder", (m.IsUpdateOrder))
        p(12) = New SqlParameter("@EmployeeID", (m.EmployeeID))
        Return execSQL(strSQL, p)
    End Function

    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim strSQL As String = "Delete Ls_Counter Where s_ID=@s_ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@s_ID", (ID))
        Return execSQL(strSQL, p)
    End Function

    ''' <summary>
    ''' Counts rows with the same ID. A non-empty s_ID excludes that record, so an edited counter
    ''' does not clash with itself. It returns True only for a positive count; a zero count or a
    ''' failed query falls through to the function's default of False.
    ''' </summary>
    Public Function CheckDulicate(ByVal ID As String, s_ID As String) As Boolean
        Dim strSQL As String = ""
        Dim p(1) As SqlParameter
        If s_ID <> "" Then
            strSQL = " Select count(*) as C from [Ls_Counter] where ID =@ID and s_ID<>@s_ID  "
        Else
            strSQL = " Select count(*) as C from [Ls_Counter] where ID =@ID"
        End If
        p(0) = New SqlParameter("@ID", (ID))
        p(1) = New SqlParameter("@s_ID", (s_ID))

        Dim dtb As DataTable = getTableSQL(strSQL, p)

        If dtb Is Nothing Then
            Return False
        End If
        ' The alias C is read as "c", which DataTable column lookup matches because it falls back
        ' to a case-insensitive name search.
        If dtb.Rows(0)("c") > 0 Then
            Return True
        End If
    End Function


    Public Function getList() As DataTable
        Dim strSQL As String
        strSQL = "Select lst.s_Name as StoreName, lse.s_name as EmployeeName, ls.* "
        strSQL &= " From LS_Counter ls left outer join ls_stores lst on ls.Store_ID=lst.s_ID"
        strSQL &= "        left outer join ls_Employees lse on ls.EmployeeID=lse.s_ID"
        ' p(-1) makes an empty array, so the query runs with no parameters.
        Dim p(-1) As SqlParameter
        Dim dtb As DataTable = getTableSQL(strSQL, p)

        Return dtb
    End Function

    Public Function getInfo(ByVal ID As String) As MLS_Counter
        Dim m As New MLS_Counter
        Dim strSQL As String
        strSQL = "Select * from LS_Counter Where s_ID=@s_ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@s_ID", (ID))
        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If Not dtb Is Nothing Then
            If dtb.Rows.Count > 0 Then
                ' The IsNull helper supplies a fallback for each null column: an empty string,
                ' Now, True, 0 or False. If no row matches, the new model is returned with its
                ' default values.
                m.s_ID = IsNull(dtb.Rows(0)("s_ID"), "")
                m.ID = IsNull(dtb.Rows(0)("ID"), "")
                m.name = IsNull(dtb.Rows(0)("name"), "")
                m.PWD = IsNull(dtb.Rows(0)("PWD"), "")
                m.Createddate = IsNull(dtb.Rows(0)("Createddate"), Now)
                m.Validdate = IsNull(dtb.Rows(0)("Validdate"), Now)
                m.Validity = IsNull(dtb.Rows(0)("Validity"), True)
                m.Ordinal = IsNull(dtb.Rows(0)("Ordinal"), 0)
                m.Descr = IsNull(dtb.Rows(0)("Descr"), "")
                m.IsDelOrder = IsNull(dtb.Rows(0)("IsDelOrder"), False)
                m.Store_ID = IsNull(dtb.Rows(0)("Store_ID"), "")
                m.IsUpdateOrder = IsNull(dtb.Rows(0)("IsUpdateOrder"), False)
                m.EmployeeID = IsNull(dtb.Rows(0)("EmployeeID"), "")
            End If
        End If
        Return m
    End Function

    Public Function checkDelete(ByVal ID As String) As Boolean
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", (ID))
        Dim strSQL As String
        ' Union All returns two rows: one count from v_fullorder matched on s_Col1 and one from
        ' LS_CheckOrders. Counts 0 and 2 give False, and only 0 and 0 give True. A failed query
        ' also gives False.
        strSQL = "Select count(*) as c From v_fullorder where s_Col1=@ID"
        strSQL &= " Union All"
        strSQL &= " Select count(*) as c From LS_CheckOrders Where Counter_ID=@ID"

        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If dtb Is Nothing Then
            Return False
        End If
        For Each R As DataRow In dtb.Rows
            If R("c") > 0 Then
                Return False

            End If
        Next
        Return True
    End Function

    Public Function GetMaxOrderNo() As Integer
        ' isnull turns the null maximum of an empty table into 0. With Ordinals 1, 3 and 7 the
        ' result is 7.
        Dim strSQL As String = "select isnull(max(Ordinal),0) as Ordinal from LS_Counter"
        Dim p(-1) As SqlParameter
        Dim dtb As DataTable = getTableSQL(strSQL, p)
        If dtb IsNot Nothing Then
            Return dtb.Rows(0)("Ordinal")
        Else
            Return 0
        End If
    End Function
End Class
