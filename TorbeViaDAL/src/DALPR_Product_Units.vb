' Writes and reads the units a product can be counted in. Each unit has a conversion quantity, buy
' and sale prices, and flags for default use in orders, import and stock. UPDATEDB passes each
' non-null model to UPDATE, which assigns an ID when empty and inserts the row. DELETEDB and
' getInfo call stored procedures by product ID, and getInfo numbers units by position. Three
' parameterless methods return unit lists for sale, purchase and import.
Imports System.Data.SqlClient

Public Class DALPR_Product_Units
	Inherits DALSQL
    ''' <summary>
    ''' Public here, unlike the other product tables, so callers can insert one unit directly. A new
    ''' ID is written back into the model when s_ID is empty.
    ''' </summary>
    Public Function UPDATE(ByVal m As Model.MPR_Product_Units, ByVal cn As M_Connection) As Boolean
        If m.s_ID = "" Then m.s_ID = getNewID()
        Dim s As String
        s = "Insert into [PR_Product_Units](Giaban,Giamua,[s_ID], [s_Product_ID], [s_Unit], [f_ConvertedQuantity], [s_Note], [b_DefaultOrders], [b_DefaultImport], [b_DefaultInstock]) values(@Giaban,@Giamua,@s_ID, @s_Product_ID, @s_Unit, @f_ConvertedQuantity, @s_Note, @b_DefaultOrders, @b_DefaultImport, @b_DefaultInstock)"
        ' Eleven parameters are bound by name. @i_Ordinal is not in the statement text, so the
        ' model's ordinal is not stored.
        Dim p(10) As SqlParameter
        p(0) = New SqlParameter("@s_ID", m.s_ID)
        p(1) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        p(2) = New SqlParameter("@s_Unit", m.s_Unit)
        p(3) = New SqlParameter("@f_ConvertedQuantity", m.f_ConvertedQuantity)
        p(4) = New SqlParameter("@s_Note", m.s_Note)
        p(5) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        p(6) = New SqlParameter("@b_DefaultOrders", m.b_DefaultOrders)
        p(7) = New SqlParameter("@b_DefaultImport", m.b_DefaultImport)
        p(8) = New SqlParameter("@b_DefaultInstock", m.b_DefaultInstock)
        p(9) = New SqlParameter("@Giamua", m.Giamua)
        p(10) = New SqlParameter("@Giaban", m.Giaban)
        Return execSQL(cn, s, p)
    End Function
    ''' <summary>
    ''' Null entries are skipped and an empty list returns True. On the first failed insert it
    ''' returns False, and earlier inserts stay in place.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of Model.MPR_Product_Units), ByVal cn As M_Connection) As Boolean
        Dim m As Model.MPR_Product_Units
        For Each m In Arrm
            If Not m Is Nothing Then
                If Not Me.UPDATE(m, cn) Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Removal goes through a stored procedure keyed on the product ID.
    ''' </summary>
    Public Function DELETEDB(ByVal Product_ID As String, ByVal cn As M_Connection) As Boolean
        Dim s As String
        s = "Exec sp_Delete_Product_Units @Product_ID"
        Return Me.execSQL(cn, s, New SqlParameter("@Product_ID", Product_ID))
    End Function
    ''' <summary>
    ''' Returns an empty list when the procedure gives no table or no rows.
    ''' </summary>
    Public Function getInfo(ByVal Product_ID As String) As IList(Of Model.MPR_Product_Units)
        Dim sql As String
        sql = "Exec sp_getInfo_Product_Units @Product_ID"
        Dim table As DataTable = Me.getTableSQL(sql, New SqlParameter("@Product_ID", Product_ID))
        Dim Arr As New List(Of Model.MPR_Product_Units)
        Dim m As Model.MPR_Product_Units
        If Not IsNothing(table) Then
            Dim t As Integer
            For t = 0 To table.Rows.Count - 1
                m = New Model.MPR_Product_Units
                m.s_ID = IsNull(table.Rows(t)("s_ID"), "")
                m.s_Product_ID = IsNull(table.Rows(t)("s_Product_ID"), "")
                m.f_ConvertedQuantity = IsNull(table.Rows(t)("f_ConvertedQuantity"), 0)
                m.s_Note = IsNull(table.Rows(t)("s_Note"), "")
                ' i_Ordinal is the zero-based row position rather than a stored value, so the
                ' order the procedure returns sets it.
                m.i_Ordinal = Arr.Count
                m.s_Unit = IsNull(table.Rows(t)("s_Unit"), "")
                ' The three default flags fall back to False when NULL.
                m.b_DefaultOrders = IsNull(table.Rows(t)("b_DefaultOrders"), False)
                m.b_DefaultImport = IsNull(table.Rows(t)("b_DefaultImport"), False)
                m.b_DefaultInstock = IsNull(table.Rows(t)("b_DefaultInstock"), False)
                ' The Giaban and Giamua prices fall back to 0 when NULL.
                m.Giaban = IsNull(table.Rows(t)("Giaban"), 0)
                m.Giamua = IsNull(table.Rows(t)("Giamua"), 0)

                Arr.Add(m)
            Next
        End If
        Return Arr
    End Function
    ''' <summary>
    ''' Each of these three list methods runs its own parameterless procedure and returns the table
    ''' unchanged.
    ''' </summary>
    Public Function getListUnitSale() As DataTable
        Dim sql As String
        sql = "Exec sp_getListUnitSale_Product_Units"
        Return Me.getTableSQL(sql)
    End Function
    Public Function getListUnitPurchase() As DataTable
        Dim sql As String
        sql = "Exec sp_getListUnitPurchase_Product_Units"
        Return Me.getTableSQL(sql)
    End Function
    Public Function getListUnitImport() As DataTable
        Dim sql As String
        sql = "Exec sp_getListUnitImport_Product_Units"
        Return Me.getTableSQL(sql)
    End Function
End Class
