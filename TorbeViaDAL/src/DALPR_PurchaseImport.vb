' Reads and writes purchase-import detail rows for an order on top of the DALSQL base, using its
' execSQL and getTableSQL helpers. UPDATEDB passes each model in a list to UPDATE on one shared
' M_Connection and stops at the first failed insert. DELETEDB, getList and getTable take an order
' ID and call stored procedures to delete or load that order's details. The remaining queries
' check for duplicate order IDs, return debt and summed stock figures, and look up an item ID from
' a sort value and case number.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Public Class DALPR_PurchaseImport
    Inherits DALSQL
    ''' <summary>
    ''' Always runs an INSERT, never an update. A model with an empty s_ID is given a new ID from
    ''' getNewID first, and that ID is written back onto the caller's object.
    ''' </summary>
    Private Function UPDATE(ByVal M As MPR_PurchaseImport, ByVal cn As M_Connection) As Boolean
        Dim sSQL As String = ""
        If M.s_ID = "" Then
            M.s_ID = getNewID()
        End If
        sSQL = "Insert into [PR_PurchaseImportDetails](QuidoiDVT,[s_ID], [s_OrderID], [s_Product_ID], [s_Unit], [f_Convert], [f_Quantity],"
        sSQL &= " [f_QuantityReceive], [m_Price], [f_Discount], [m_Discount], [s_Store_ID], [s_Note], f_Tax,f_QD1,f_QD2,f_QD3,f_QD4,f_QD5) "
        sSQL &= " values(@QuidoiDVT,@s_ID, @s_OrderID, @s_Product_ID, @s_Unit, @f_Convert, @f_Quantity, "
        sSQL &= " @f_QuantityReceive, @m_Price, @f_Discount, @m_Discount, @s_Store_ID, @s_Note, @f_Tax,@f_QD1,@f_QD2,@f_QD3,@f_QD4,@f_QD5)"
        ' The array is declared with upper bound 19, so it holds the 20 parameters filled in
        ' below, indexes 0 through 19.
        Dim sPara(19) As SqlParameter
        sPara(0) = New SqlParameter("@s_ID", M.s_ID)
        sPara(1) = New SqlParameter("@s_OrderID", M.s_OrderID)
        sPara(2) = New SqlParameter("@s_Product_ID", M.s_Product_ID)
        sPara(3) = New SqlParameter("@s_Unit", M.s_Unit)
        sPara(4) = New SqlParameter("@f_Convert", M.f_Convert)
        sPara(5) = New SqlParameter("@f_Quantity", M.f_Quantity)
        sPara(6) = New SqlParameter("@f_QuantityReceive", M.f_QuantityReceive)
        sPara(7) = New SqlParameter("@m_Price", M.m_Price)
        sPara(8) = New SqlParameter("@f_Discount", M.f_Discount)
        sPara(9) = New SqlParameter("@m_Discount", M.m_Discount)
        sPara(10) = New SqlParameter("@s_Store_ID", M.s_Store_ID)
        sPara(11) = New SqlParameter("@s_Note", M.s_Note)
        sPara(12) = New SqlParameter("@i_IDSort", M.i_IDSort)
        sPara(13) = New SqlParameter("@f_Tax", M.f_Tax)
        sPara(14) = New SqlParameter("@f_QD1", M.f_QD1)
        sPara(15) = New SqlParameter("@f_QD2", M.f_QD2)
        sPara(16) = New SqlParameter("@f_QD3", M.f_QD3)
        sPara(17) = New SqlParameter("@f_QD4", M.f_QD4)
        sPara(18) = New SqlParameter("@f_QD5", M.f_QD5)
        sPara(19) = New SqlParameter("@QuidoiDVT", M.QuidoiDVT)
        Return Me.execSQL(cn, sSQL, sPara)
    End Function
    ''' <summary>
    ''' Nothing entries are skipped. A False from any insert returns False at once, so items after
    ''' it are not attempted. An empty list returns True.
    ''' </summary>
    Public Function UPDATEDB(ByVal arrM As IList(Of MPR_PurchaseImport), ByVal cn As M_Connection) As Boolean
        For Each M As MPR_PurchaseImport In arrM
            If M Is Nothing Then Continue For
            If Not UPDATE(M, cn) Then
                Return False
            End If
        Next

        Return True
    End Function
    Public Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Dim sSQL As String = ""
        ' With an empty s_ID the record is not excluded from the count. @s_ID is still sent as a
        ' parameter but is not used in that query.
        If s_ID <> "" Then
            sSQL = "Select count(*) as c from ls_PurchaseImports where s_Order_ID=@s_Order_ID and s_ID<>@s_ID"
        Else
            sSQL = "Select count(*) as c from ls_PurchaseImports where s_Order_ID=@s_Order_ID"
        End If
        Dim sPara(1) As SqlParameter
        sPara(0) = New SqlParameter("@s_Order_ID", s_Order_ID)
        sPara(1) = New SqlParameter("@s_ID", s_ID)
        Dim tb As DataTable = Me.getTableSQL(sSQL, sPara)
        If Not tb Is Nothing Then
            ' Returns True when at least one other row in ls_PurchaseImports has the same
            ' s_Order_ID, such as a count of 1 or more.
            If tb.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    Public Function DELETEDB(ByVal OrderID As String, ByVal cn As M_Connection) As Boolean
        Dim Sql As String = "Exec sp_Delete_PurchaseImportDetail @OrderID"
        Return execSQL(cn, Sql, New SqlParameter() _
        {New SqlParameter("@OrderID", OrderID)})
    End Function
    ''' <summary>
    ''' Always returns a list and never Nothing. A missing table or one with no rows gives an empty
    ''' list.
    ''' </summary>
    Public Function getList(ByVal OrderID As String) As IList(Of MPR_PurchaseImport)
        Dim sSQL As String = "Exec sp_getList_PR_PurchaseImport @OrderID "
        Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter() _
        {New SqlParameter("@OrderID", OrderID)})
        Dim Ar As IList(Of MPR_PurchaseImport) = New List(Of MPR_PurchaseImport)
        If Not tb Is Nothing Then
            If Not tb.Rows Is Nothing AndAlso tb.Rows.Count > 0 Then
                For Each R As DataRow In tb.Rows
                    Dim ls As New MPR_PurchaseImport
                    ls.s_ID = R("s_ID").ToString()
                    ls.s_OrderID = R("s_OrderID").ToString()
                    ls.s_Product_ID = R("s_Product_ID").ToString()
                    ls.s_Unit = R("s_Unit").ToString()
                    ' Numeric columns go through IsNull with 0 as the second argument, and the
                    ' text columns further down use "". Fields that are not read here, such as
                    ' f_QuantityReceive, s_Store_ID and QuidoiDVT, keep the model's defaults.
                    ls.f_Convert = IsNull(R("f_Convert"), 0)
                    ls.f_Quantity = IsNull(R("f_Quantity"), 0)
                    ls.m_Price = IsNull(R("m_Price"), 0)
                    ls.f_Tax = IsNull(R("f_Tax"), 0)
                    ls.f_Discount = IsNull(R("f_Discount"), 0)
                    ls.m_Discount = IsNull(R("m_Discount"), 0)
                    ls.s_Note = R("s_Note").ToString()
                    ls.i_IDSort = R("i_IDSort").ToString()
                    ls.f_QD1 = IsNull(R("f_QD1"), 0)
                    ls.f_QD2 = IsNull(R("f_QD2"), 0)
                    ls.f_QD3 = IsNull(R("f_QD3"), 0)
                    ls.f_QD4 = IsNull(R("f_QD4"), 0)
                    ls.f_QD5 = IsNull(R("f_QD5"), 0)
                    ls.s_Specification = IsNull(R("s_Specification"), "")
                    ls.s_Quantification = IsNull(R("s_Quantification"), "")
                    ls.s_Color = IsNull(R("s_Color"), "")
                    ls.i_Grossweight = IsNull(R("i_Grossweight"), 0)
                    ls.i_Netweight = IsNull(R("i_Netweight"), 0)
                    Ar.Add(ls)
                Next
            End If
        End If
        Return Ar
    End Function
    ''' <summary>
    ''' Runs the same procedure as getList but returns the raw DataTable exactly as getTableSQL
    ''' produced it.
    ''' </summary>
    Public Function getTable(ByVal OrderID As String) As DataTable
        Dim sSQL As String = "Exec sp_getList_PR_PurchaseImport @OrderID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter() _
        {New SqlParameter("@OrderID", OrderID)})
        Return tb
    End Function
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Dim sSQL As String = ""
        sSQL = "exec sp_getDebt @s_Object_ID"
        Return Me.getTableSQL(sSQL, New SqlParameter() _
        {New SqlParameter("@s_Object_ID", s_Object_ID)})
    End Function
    ''' <summary>
    ''' Adds f_curinstock across every returned row. For example, rows holding 5 and 3.5 give 8.5,
    ''' and no rows gives 0.
    ''' </summary>
    Public Function ProductInstock(ByVal ID As String) As Double
        Dim Sql As String = "Exec [sp_getList_ProductInstock_Quote] @s_ID"
        Dim para As SqlParameter() = New SqlParameter(0) {}
        Dim Result As Double = 0
        para(0) = New SqlParameter("@s_ID", ID)
        Dim dt As New DataTable
        ' Replaces the empty DataTable created on the line above with the query result.
        dt = getTableSQL(Sql, para)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Result = Result + dt.Rows(i)("f_curinstock")
            Next
        End If
        Return Result
    End Function
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim ID As String = ""
        Dim sPara(1) As SqlParameter
        sPara(0) = New SqlParameter("@IDSort", IDSort)
        sPara(1) = New SqlParameter("@nCase", nCase)

        ' The parameters are bound by name, so the order in the Exec text does not need to match
        ' the order of the array.
        Dim sSQL As String = "Exec sp_getItemID_PurchaseImport @nCase,@IDSort"
        Dim tb As DataTable = Me.getTableSQL(sSQL, sPara)

        If Not tb Is Nothing Then
            If tb.Rows.Count > 0 Then
                ' Only the first row's s_ID is used. When the query returns no rows, the empty
                ' string set at the start is returned.
                ID = tb.Rows(0)("s_ID")
            End If
        End If

        Return ID
    End Function
End Class
