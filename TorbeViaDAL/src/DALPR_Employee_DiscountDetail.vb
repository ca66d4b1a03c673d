' Reads and saves the detail rows of an employee discount, each row holding a product, a quantity,
' a percentage and a note under one discount ID. Saving starts at UPDATEDB, which hands each
' non-null item to the private UPDATE. UPDATE chooses an insert or an update-or-insert statement
' and runs it through the inherited execSQL. The read methods all filter on s_Discount_ID and
' order by i_Ordinal. getList copies rows into model objects, getTable and getTable_2 return the
' raw table, and getInfo takes only the first row. DELETEDB removes every detail of a discount
' through a stored procedure.
Imports TorbeVia.Model
Imports System.Data.SqlClient

Public Class DALPR_Employee_DiscountDetail
    Inherits DALSQL

    Private Function UPDATE(ByVal m As MPR_Employee_DiscountDetail _
                     , Optional ByVal flagEdit As Boolean = True) As Boolean

        Dim sSQL As String = ""
        ' An empty ID marks a new row: getNewID supplies a key and writes it back into m, so the
        ' caller's object holds the saved key afterwards.
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            sSQL = "Insert into [PR_Employee_DiscountDetail]([s_ID], [s_Discount_ID], [s_Product_ID], [f_Quantity], [f_Percentage], [s_Note]) values(@s_ID, @s_Discount_ID, @s_Product_ID, @f_Quantity, @f_Percentage, @s_Note)"
        Else
            ' With an existing ID and flagEdit False, a plain insert is used. Only UPDATEDB calls
            ' this private method, and it always passes the default True.
            If flagEdit = False Then
                sSQL = "Insert into [PR_Employee_DiscountDetail]([s_ID], [s_Discount_ID], [s_Product_ID], [f_Quantity], [f_Percentage], [s_Note]) values(@s_ID, @s_Discount_ID, @s_Product_ID, @f_Quantity, @f_Percentage, @s_Note)"
            Else
                ' One statement either updates the row with this ID or inserts it, so an item
                ' whose ID was set on the client but never saved is still written.
                sSQL = "If Exists(Select 1 From [PR_Employee_DiscountDetail] Where [s_ID]=@s_ID) Update [PR_Employee_DiscountDetail] Set [s_Discount_ID]=@s_Discount_ID, [s_Product_ID]=@s_Product_ID, [f_Quantity]=@f_Quantity, [f_Percentage]=@f_Percentage, [s_Note]=@s_Note Where [s_ID]=@s_ID " & _
                       "Else Insert into [PR_Employee_DiscountDetail]([s_ID], [s_Discount_ID], [s_Product_ID], [f_Quantity], [f_Percentage], [s_Note]) values(@s_ID, @s_Discount_ID, @s_Product_ID, @f_Quantity, @f_Percentage, @s_Note)"
            End If
        End If
        Dim Params() As SqlParameter
        ' ReDim Params(6) creates seven slots, indices 0 to 6, one per SqlParameter below.
        ReDim Params(6)
        Params(0) = New SqlParameter("@s_ID", m.s_ID)
        Params(1) = New SqlParameter("@s_Discount_ID", m.s_Discount_ID)
        Params(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        Params(3) = New SqlParameter("@f_Quantity", m.f_Quantity)
        Params(4) = New SqlParameter("@f_Percentage", m.f_Percentage)
        Params(5) = New SqlParameter("@s_Note", m.s_Note)
        Params(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(sSQL, Params)
    End Function

    Public Function UPDATEDB(ByVal Arrm As IList(Of MPR_Employee_DiscountDetail)) As Boolean
        ' Nothing entries are skipped. The first UPDATE that returns False ends the loop with
        ' False, and rows saved earlier in the loop are not undone. An empty list returns True.
        For Each m As MPR_Employee_DiscountDetail In Arrm
            If m IsNot Nothing Then
                If UPDATE(m) = False Then
                    Return False
                End If
            End If
        Next

        Return True
    End Function

    Public Function DELETEDB(ByVal Discount_ID As String) As Boolean
        ' Deletes by discount ID, not by row ID, so every detail row of that discount goes in one
        ' call.
        Dim sSQL As String = "Exec sp_Delete_Employee_DiscountDetail @Discount_ID"
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@Discount_ID", Discount_ID)
        Return execSQL(sSQL, Params)
    End Function

    Public Function getList(ByVal Discount_ID As String) As IList(Of MPR_Employee_DiscountDetail)
        Dim sSQL As String = "SELECT * FROM PR_Employee_DiscountDetail WHERE s_Discount_ID=@Discount_ID Order by i_Ordinal "
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@Discount_ID", Discount_ID)
        Dim tbl As DataTable
        tbl = getTableSQL(sSQL, Params)

        Dim lst As IList(Of MPR_Employee_DiscountDetail)
        lst = New List(Of MPR_Employee_DiscountDetail)
        ' A null or empty result still returns an empty list, never Nothing, so callers can loop
        ' over it without a check.
        If tbl IsNot Nothing Then
            If tbl.Rows IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
                Dim lm As MPR_Employee_DiscountDetail
                For Each myRow As DataRow In tbl.Rows
                    lm = New MPR_Employee_DiscountDetail
                    lm.s_ID = myRow("s_ID").ToString
                    lm.s_Discount_ID = myRow("s_Discount_ID").ToString
                    lm.s_Product_ID = myRow("s_Product_ID").ToString
                    ' IsNull is given 0 as the fallback for the numeric columns, while the text
                    ' columns are read with ToString.
                    lm.f_Quantity = IsNull(myRow("f_Quantity"), 0)
                    lm.f_Percentage = IsNull(myRow("f_Percentage"), 0)
                    lm.s_Note = myRow("s_Note").ToString
                    lm.i_Ordinal = IsNull(myRow("i_Ordinal"), 0)
                    lst.Add(lm)
                Next
            End If
        End If
        Return lst
    End Function

    Public Function getTable(ByVal Discount_ID As String) As DataTable
        Dim sSQL As String = "SELECT * FROM PR_Employee_DiscountDetail WHERE s_Discount_ID=@Discount_ID Order by i_Ordinal "
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@Discount_ID", Discount_ID)
        Dim tbl As DataTable

        tbl = getTableSQL(sSQL, Params)
        Return tbl

    End Function

    ''' <summary>
    ''' Looks up by discount ID, not by a detail's own s_ID, so with several details it returns the
    ''' one with the lowest i_Ordinal.
    ''' </summary>
    Public Function getInfo(ByVal Discount_ID As String) As MPR_Employee_DiscountDetail
        Dim sSQL As String = "SELECT * FROM PR_Employee_DiscountDetail WHERE s_Discount_ID=@Discount_ID ORDER BY i_Ordinal "
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@Discount_ID", Discount_ID)
        Dim tbl As DataTable

        tbl = getTableSQL(sSQL, Params)
        ' Assigning to the function name sets the return value. When no row matches, the caller
        ' gets a blank object, not Nothing.
        getInfo = New MPR_Employee_DiscountDetail
        If tbl IsNot Nothing Then
            If tbl.Rows IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
                getInfo.s_ID = tbl.Rows(0)("s_ID").ToString
                getInfo.s_Discount_ID = tbl.Rows(0)("s_Discount_ID").ToString
                getInfo.s_Product_ID = tbl.Rows(0)("s_Product_ID").ToString
                getInfo.f_Quantity = IsNull(tbl.Rows(0)("f_Quantity"), 0)
                getInfo.f_Percentage = IsNull(tbl.Rows(0)("f_Percentage"), 0)
                getInfo.s_Note = tbl.Rows(0)("s_Note").ToString
                getInfo.i_Ordinal = IsNull(tbl.Rows(0)("i_Ordinal"), 0)
            End If
        End If

    End Function

    Public Function getTable_2(ByVal Discount_ID As String) As DataTable
        ' The inner JOIN leaves out detail rows whose s_Product_ID has no match in Ls_Products,
        ' and adds the product's s_Name as ProductName.
        Dim sSQL As String = "SELECT d.*, ProductName=p.s_Name "
        sSQL += " FROM PR_Employee_DiscountDetail d JOIN Ls_Products p ON d.s_Product_ID=P.s_ID "
        sSQL += " WHERE s_Discount_ID=@Discount_ID Order by i_Ordinal "
        Dim Params() As SqlParameter
        ReDim Params(0)
        Params(0) = New SqlParameter("@Discount_ID", Discount_ID)
        Dim tbl As DataTable

        tbl = getTableSQL(sSQL, Params)
        Return tbl

    End Function

End Class
