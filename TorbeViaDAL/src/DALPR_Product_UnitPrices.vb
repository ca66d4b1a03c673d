' Writes and reads a product's unit prices. Inserts use a plain statement, while delete and the
' reads call stored procedures with the product ID. UPDATEDB passes each non-null model to UPDATE
' on the caller's connection and stops at the first failure. Two getListPrice overloads return raw
' tables, for one product or without a filter.
Imports System.Data.SqlClient

Public Class DALPR_Product_UnitPrices
	Inherits DALSQL
	Private Function UPDATE(ByVal m As Model.MPR_Product_UnitPrices, ByVal cn As M_Connection) As Boolean
        Dim s As String
        s = "Insert into [PR_Product_UnitPrices]( [s_Product_ID], [m_Price], [s_Note],[f_PriceImport]) values(@s_Product_ID, @m_Price, @s_Note,@f_PriceImport)"
        Dim p(5) As SqlParameter
        p(0) = New SqlParameter("@s_ID", m.s_ID)
        p(1) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        p(2) = New SqlParameter("@m_Price", m.m_Price)
        p(3) = New SqlParameter("@s_Note", m.s_Note)
        p(4) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        p(5) = New SqlParameter("@f_PriceImport", m.f_PriceImport)

		Return execSQL(cn, s, p)
	End Function
	''' <summary>
	''' Null entries are skipped and an empty list returns True. On the first failed insert it
	''' returns False without undoing earlier rows.
	''' </summary>
	Public Function UPDATEDB(ByVal Arrm As IList(Of Model.MPR_Product_UnitPrices), ByVal cn As M_Connection) As Boolean
		Dim m As Model.MPR_Product_UnitPrices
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
	''' Passes a single SqlParameter rather than an array to execSQL.
	''' </summary>
	Public Function DELETEDB(ByVal Product_ID As String, ByVal cn As M_Connection) As Boolean
		Dim s As String
		s = "Exec sp_Delete_Product_UnitPrices @Product_ID"
		Return Me.execSQL(cn, s, New SqlParameter("@Product_ID", Product_ID))
	End Function
	''' <summary>
	''' Unlike the other product tables, i_Ordinal comes from the result set here, with 0 used when
	''' it is NULL.
	''' </summary>
	Public Function getInfo(ByVal Product_ID As String) As IList(Of Model.MPR_Product_UnitPrices)
		Dim sql As String
		sql = "Exec sp_getInfo_Product_UnitPrices @Product_ID"
		Dim table As DataTable = Me.getTableSQL(sql, New SqlParameter("@Product_ID", Product_ID))
		Dim Arr As New List(Of Model.MPR_Product_UnitPrices)
		Dim m As Model.MPR_Product_UnitPrices
		If Not IsNothing(table) Then
			Dim t As Integer
			For t = 0 To table.Rows.Count - 1
                m = New Model.MPR_Product_UnitPrices

                m = New Model.MPR_Product_UnitPrices

                m.s_ID = IsNull(table.Rows(t)("s_ID"), "")
                m.s_Product_ID = IsNull(table.Rows(t)("s_Product_ID"), "")
                m.m_Price = IsNull(table.Rows(t)("m_Price"), 0)
                m.s_Note = IsNull(table.Rows(t)("s_Note"), "")
                m.i_Ordinal = IsNull(table.Rows(t)("i_Ordinal"), 0)
                ' Numeric columns fall back to 0 and text columns to an empty string when NULL.
                m.f_PriceImport = IsNull(table.Rows(t)("f_PriceImport"), 0)
                
                Arr.Add(m)
            Next
		End If
		Return Arr
    End Function
    ''' <summary>
    ''' Returns the stored procedure's table as is, filtered by the product ID.
    ''' </summary>
    Public Function getListPrice(s_Product_ID As String) As DataTable
        Dim p(0) As SqlParameter
        Dim sql As String
        p(0) = New SqlParameter("@s_Product_ID", s_Product_ID)
        sql = "Exec sp_getListPrice_Product_UnitPrices @s_Product_ID"
        Return getTableSQL(sql, p)
    End Function
    ''' <summary>
    ''' The parameterless overload runs a different procedure, with no product filter.
    ''' </summary>
    Public Function getListPrice() As DataTable
        Dim sql As String
        sql = "Exec sp_getListPrice"
        Return getTableSQL(sql)
    End Function
End Class
