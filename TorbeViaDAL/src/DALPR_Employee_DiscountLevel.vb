' Reads and saves the levels of an employee discount: rows with a minimum revenue, a percentage, a
' sort value and a note under one discount ID. UPDATEDB saves a list by calling UPDATE for each
' non-null item. UPDATE builds an insert or update-or-insert statement and runs it through the
' inherited execSQL. Reading and deleting go through stored procedures keyed by discount ID.
' getInfo is the exception: it fetches a single level by its own s_ID.
Imports TorbeVia.Model
Imports System.Data.SqlClient

Public Class DALPR_Employee_DiscountLevel
    Inherits DALSQL

    ''' <summary>
    ''' Public, unlike the detail class, so outside callers can pass flagEdit False to force a plain
    ''' insert for an item that already has an ID.
    ''' </summary>
    Public Function UPDATE(ByVal m As MPR_Employee_DiscountLevel _
                     , Optional ByVal flagEdit As Boolean = True) As Boolean

        Dim sSQL As String = ""
        ' An empty ID gets a fresh key from getNewID, stored back into m before the parameters
        ' read it.
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            sSQL = "Insert into [PR_Employee_DiscountLevel]([s_ID], [s_Discount_ID], [m_MinRevenue], [f_Percentage], [s_Note]) values(@s_ID, @s_Discount_ID, @m_MinRevenue, @f_Percentage, @s_Note)"
        Else
            If flagEdit = False Then
                sSQL = "Insert into [PR_Employee_DiscountLevel]([s_ID], [s_Discount_ID], [m_MinRevenue], [f_Percentage], [s_Note]) values(@s_ID, @s_Discount_ID, @m_MinRevenue, @f_Percentage, @s_Note)"
            Else
                ' If a row with @s_ID exists, its fields are overwritten; otherwise the same
                ' values are inserted under that ID.
                sSQL = "If Exists(Select 1 From [PR_Employee_DiscountLevel] Where [s_ID]=@s_ID) Update [PR_Employee_DiscountLevel] set [s_Discount_ID] = @s_Discount_ID, [m_MinRevenue] = @m_MinRevenue, [f_Percentage] = @f_Percentage, [s_Note] = @s_Note where [s_ID] = @s_ID " & _
                       "Else Insert into [PR_Employee_DiscountLevel]([s_ID], [s_Discount_ID], [m_MinRevenue], [f_Percentage], [s_Note]) values(@s_ID, @s_Discount_ID, @m_MinRevenue, @f_Percentage, @s_Note)"
            End If
        End If
        Dim Params() As SqlParameter
        ' Six slots, indices 0 to 5.
        ReDim Params(5)
        Params(0) = New SqlParameter("@s_ID", m.s_ID)
        Params(1) = New SqlParameter("@s_Discount_ID", m.s_Discount_ID)
        Params(2) = New SqlParameter("@m_MinRevenue", m.m_MinRevenue)
        Params(3) = New SqlParameter("@f_Percentage", m.f_Percentage)
        Params(4) = New SqlParameter("@i_IDSort", m.i_IDSort)
        Params(5) = New SqlParameter("@s_Note", m.s_Note)
        Return execSQL(sSQL, Params)
    End Function

    Public Function UPDATEDB(ByVal Arrm As IList(Of MPR_Employee_DiscountLevel)) As Boolean
        For Each m As MPR_Employee_DiscountLevel In Arrm
            If m IsNot Nothing Then
                ' Stops at the first failed save and returns False. Levels saved before it stay
                ' written, and Nothing items are passed over.
                If UPDATE(m) = False Then
                    Return False
                End If
            End If
        Next

        Return True
    End Function

    Public Function DELETEDB(ByVal Discount_ID As String) As Boolean
        ' Removes all levels of the given discount in one procedure call.
        Dim sSQL As String = "Exec sp_Delete_Employee_DiscountLevel @Discount_ID"
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@Discount_ID", Discount_ID)
        Return execSQL(sSQL, Params)
    End Function

    Public Function getList(ByVal Discount_ID As String) As IList(Of MPR_Employee_DiscountLevel)
        ' The stored procedure decides which columns come back and in what order. The mapping
        ' below expects s_ID, s_Discount_ID, m_MinRevenue, f_Percentage, i_IDSort and s_Note.
        Dim sSQL As String = "Exec sp_getList_Employee_DiscountLevel @Discount_ID"
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@Discount_ID", Discount_ID)
        Dim tbl As DataTable
        tbl = getTableSQL(sSQL, Params)

        Dim lst As IList(Of MPR_Employee_DiscountLevel)
        lst = New List(Of MPR_Employee_DiscountLevel)
        ' If nothing is returned, the result is an empty list rather than Nothing.
        If tbl IsNot Nothing Then
            If tbl.Rows IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
                Dim lm As MPR_Employee_DiscountLevel
                For Each myRow As DataRow In tbl.Rows
                    lm = New MPR_Employee_DiscountLevel
                    lm.s_ID = myRow("s_ID").ToString
                    lm.s_Discount_ID = myRow("s_Discount_ID").ToString
                    lm.m_MinRevenue = IsNull(myRow("m_MinRevenue"), 0)
                    lm.f_Percentage = IsNull(myRow("f_Percentage"), 0)
                    lm.i_IDSort = IsNull(myRow("i_IDSort"), 0)
                    lm.s_Note = myRow("s_Note").ToString
                    lst.Add(lm)
                Next
            End If
        End If

        Return lst
    End Function

    Public Function getTable(ByVal Discount_ID As String) As DataTable
        Dim sSQL As String = "Exec sp_getList_Employee_DiscountLevel @Discount_ID"
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@Discount_ID", Discount_ID)
        Dim tbl As DataTable
        tbl = getTableSQL(sSQL, Params)
        Return tbl
    End Function

    ''' <summary>
    ''' Takes the level's own ID, not a discount ID, and reads only the first row the procedure
    ''' returns.
    ''' </summary>
    Public Function getInfo(ByVal sID As String) As MPR_Employee_DiscountLevel
        Dim sSQL As String = "Exec sp_getInfo_Employee_DiscountLevel @s_ID"
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@s_ID", sID)
        Dim tbl As DataTable
        tbl = getTableSQL(sSQL, Params)

        ' The function name holds the result, so a missing row yields a new object with default
        ' field values.
        getInfo = New MPR_Employee_DiscountLevel
        If tbl IsNot Nothing Then
            If tbl.Rows IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
                getInfo.s_ID = tbl.Rows(0)("s_ID").ToString
                getInfo.s_Discount_ID = tbl.Rows(0)("s_Discount_ID").ToString
                getInfo.m_MinRevenue = IsNull(tbl.Rows(0)("m_MinRevenue"), 0)
                getInfo.f_Percentage = IsNull(tbl.Rows(0)("f_Percentage"), 0)
                getInfo.i_IDSort = IsNull(tbl.Rows(0)("i_IDSort"), 0)
                getInfo.s_Note = tbl.Rows(0)("s_Note").ToString
            End If
        End If

    End Function

End Class
