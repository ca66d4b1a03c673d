' Stores and reads a product's color rows in PR_Product_Color. UPDATEDB passes each non-null model
' to UPDATE on the caller's connection. UPDATE gives the row an ID if it has none and an Ordinal
' one past the product's current maximum, then inserts it. DELETEDB removes every color row of a
' product, and getInfo reads them back with Ordinal set by list position. UPDATE only inserts, so
' replacing a product's colors means calling DELETEDB and then UPDATEDB.
Imports System.Data.SqlClient

Public Class DALPR_Product_Color
	Inherits DALSQL

	''' <summary>
	''' Returns one more than the largest stored Ordinal for the product. For example, stored
	''' ordinals 1, 2 and 5 give 6.
	''' </summary>
	Private Function getMaxOrdinal(ByVal Product_ID As String) As Double
           Dim sql As String = "select max(Ordinal)as c from PR_Product_Color where  Product_ID=@Product_ID"
           Dim p(0) As SqlParameter
           p(0) = New SqlParameter("@Product_ID", Product_ID)

           ' goi ham thuc thi cau lenh qery
           Dim table As DataTable = getTableSQL(sql, p)
           If Not IsNothing(table) AndAlso table.Rows.Count > 0 Then
               ' MAX returns NULL when the product has no rows, and the 0 fallback turns that into
               ' a result of 1.
               Return CDbl(IsNull(table.Rows(0)("c"), 0)) + 1
           Else
               ' Reached when the query gives no table or no rows, so the first color starts at 1.
               Return 1
           End If
       End Function
       ''' <summary>
       ''' Despite its name, this method always inserts. It also writes the new s_ID and Ordinal
       ''' back into the caller's model.
       ''' </summary>
       Private Function UPDATE(ByVal m As Model.MPR_Product_Color, ByVal cn As M_Connection) As Boolean
           If m.s_ID = "" Then
               m.s_ID = getNewID()
           End If
           ' Any Ordinal already on the model, such as the position set by getInfo, is replaced
           ' here.
           m.Ordinal = getMaxOrdinal(m.Product_ID)
           Dim s As String = "INSERT INTO PR_Product_Color([s_ID],[Product_ID],[Color_ID],[PriceBuy],[PriceSale],[Ordinal],[Note])"
           s &= " Values(@s_ID,@Product_ID,@Color_ID,@PriceBuy,@PriceSales,@Ordinal,@Note)"

           ' Parameters are bound by name, so their order need not match the VALUES list.
           Dim p(6) As SqlParameter
           p(0) = New SqlParameter("@s_ID", m.s_ID)
           p(1) = New SqlParameter("@Product_ID", m.Product_ID)
           p(2) = New SqlParameter("@Color_ID", m.Color_ID)
           p(3) = New SqlParameter("@PriceBuy", m.PriceBuy)
           p(4) = New SqlParameter("@PriceSales", m.PriceSales)
           p(5) = New SqlParameter("@Note", m.Note)
           p(6) = New SqlParameter("@Ordinal", m.Ordinal)
           ' goi ham thuc thi cau lenh qery
           Return execSQL(cn, s, p)

       End Function

	''' <summary>
	''' Null entries are skipped and an empty list returns True. The loop stops at the first failed
	''' insert, and rows inserted before it are not undone here.
	''' </summary>
	Public Function UPDATEDB(ByVal Arrm As IList(Of Model.MPR_Product_Color), ByVal cn As M_Connection) As Boolean
		Dim m As Model.MPR_Product_Color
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
	''' Deletes every color row of the product and returns execSQL's success flag.
	''' </summary>
	Public Function DELETEDB(ByVal Product_ID As String, ByVal cn As M_Connection) As Boolean
           Dim s As String
           s = "Delete from PR_Product_Color where  Product_ID=@Product_ID"

           Dim p(0) As SqlParameter
           p(0) = New SqlParameter("@Product_ID", Product_ID)

           Return execSQL(cn, s, p)

       End Function

       ''' <summary>
       ''' Returns an empty list when the query gives no table or no rows.
       ''' </summary>
       Public Function getInfo(ByVal Product_ID As String) As IList(Of Model.MPR_Product_Color)
           Dim sql As String = "select * from PR_Product_Color where Product_ID=@Product_ID"
           Dim p(0) As SqlParameter
           p(0) = New SqlParameter("@Product_ID", Product_ID)
           Dim table As DataTable = Me.getTableSQL(sql, p)
           Dim Arr As New List(Of Model.MPR_Product_Color)
           Dim m As Model.MPR_Product_Color
           If Not IsNothing(table) Then
               Dim t As Integer
               For t = 0 To table.Rows.Count - 1
                   m = New Model.MPR_Product_Color
                   m.s_ID = (IsNull(table.Rows(t)("s_ID"), ""))
                   m.Product_ID = IsNull(table.Rows(t)("Product_ID"), "")
                   m.Color_ID = IsNull(table.Rows(t)("Color_ID"), "")
                   m.PriceBuy = IsNull(table.Rows(t)("PriceBuy"), 0)
                   ' The PriceSale column fills the PriceSales property.
                   m.PriceSales = IsNull(table.Rows(t)("PriceSale"), 0)
                   ' Ordinal is the zero-based row position, not the stored column, so the third
                   ' row read gets 2.
                   m.Ordinal = Arr.Count
                   m.Note = IsNull(table.Rows(t)("Note"), "")
                   Arr.Add(m)
               Next
           End If
           Return Arr
       End Function
End Class
