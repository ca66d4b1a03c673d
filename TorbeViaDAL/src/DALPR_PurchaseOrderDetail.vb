' Reads and writes the line items of a purchase order. Saving goes through UPDATEDB, which hands
' each non-null item to UPDATE on the caller's connection object and stops at the first failed
' insert. DELETEDB removes an order's items through a stored procedure. The getInfo family turns
' table rows into MPR_PurchaseOrderDetail objects: getInfo and getInfoService read lines already
' stored for an order, while getInfoQuoteDetail and getInfoOrderDetail build unsaved lines from
' the detail rows of DALLS_Quote and DALLS_Order. The dtNear date moves as dd/MM/yyyy text between
' getInfo and UPDATE.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Data.SqlClient

Partial Public Class DALPR_PurchaseOrderDetail
    Inherits DAL.DALSQL
    ''' <summary>
    ''' Inserts one detail row as a new record. A fresh s_ID from getNewID replaces whatever ID the
    ''' item carried, so passing the same object twice adds two rows. The result is whatever execSQL
    ''' reports for the insert.
    ''' </summary>
    Private Function UPDATE(ByVal m As TorbeVia.Model.MPR_PurchaseOrderDetail, ByVal cn As Model.M_Connection) As Boolean
        m.s_ID = getNewID()
        ' 1900-1-1 is the "no date" marker. The column and value lists below test its year to
        ' decide whether dtNear is written at all.
        Dim dtNear As Date = "1900-1-1"
        If m.dtNear <> "" Then
            ' Accepts day, month and year separated by dots, dashes or slashes, and turns every
            ' separator into a slash. It then rebuilds the three parts as year-month-day, so
            ' dd.MM.yyyy becomes yyyy-MM-dd before IsDate checks it. Text that does not split into
            ' exactly three parts, or whose parts are not a valid date, silently leaves the marker
            ' in place.
            Dim dtDate As String = m.dtNear.Replace(".", "/").Replace("-", "/")
            Dim arrDate As String() = dtDate.Split("/")
            If arrDate.Length = 3 Then
                Dim dtConv As String = arrDate(2) + "-" + arrDate(1) + "-" + arrDate(0)
                If IsDate(dtConv) Then
                    dtNear = CDate(dtConv)
                End If
            End If
        End If
        ' The column list covers only part of the model; ordinal, discount-program and enclose
        ' fields are not part of the INSERT.
        Dim strSQL As String = "INSERT INTO [PR_PurchaseOrderDetails](QuidoiDVT,f_Discount2,[s_ID], [s_OrderID], [s_Product_ID], [f_Quantity],"
        strSQL += "[f_QuantitySend], [m_Price], [f_Discount], [m_Discount], [f_VAT], [s_Store_ID], [s_Unit],"
        strSQL += "[f_Convert], [s_Note], [i_nDaySend],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],[Note2]"
        ' When the marker is still set, both the column and its placeholder are left out, so the
        ' table supplies dtNear itself. This If block and the one for the placeholder must change
        ' together, or the column and value counts would differ.
        If dtNear.Year <> 1900 Then
            strSQL += " ,[dtNear]"
        End If
        strSQL += " ,[PriceNear],[DisNear],QtyNear"
        strSQL += ")"
        strSQL += " VALUES (@QuidoiDVT,@f_Discount2,@s_ID, @s_OrderID, @s_Product_ID, @f_Quantity,"
        strSQL += "@f_QuantitySend, @m_Price, @f_Discount, @m_Discount, @f_VAT, @s_Store_ID, @s_Unit,"
        strSQL += "@f_Convert, @s_Note, @i_nDaySend,@f_QD1,@f_QD2,@f_QD3,@f_QD4,@f_QD5,@Note2"
        If dtNear.Year <> 1900 Then
            strSQL += " ,@dtNear"
        End If
        strSQL += " ,@PriceNear,@DisNear,@QtyNear"
        strSQL += ")"
        ' Note2 longer than 255 characters is cut to its first 255 rather than rejected.
        If m.Note2.Length > 255 Then
            m.Note2 = m.Note2.Substring(0, 255)
        End If
        ' Bounds 0 to 31 give 32 parameters. They are bound to the SQL by name, so their order
        ' here need not follow the column list.
        Dim sqlArr(31) As SqlParameter
        sqlArr(0) = New SqlParameter("@s_ID", m.s_ID)
        sqlArr(1) = New SqlParameter("@s_OrderID", m.s_OrderID)
        sqlArr(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        sqlArr(3) = New SqlParameter("@f_Quantity", m.f_Quantity)
        sqlArr(4) = New SqlParameter("@f_QuantitySend", m.f_QuantitySend)
        sqlArr(5) = New SqlParameter("@m_Price", m.m_Price)
        sqlArr(6) = New SqlParameter("@f_Discount", m.f_Discount)
        sqlArr(7) = New SqlParameter("@m_Discount", m.m_Discount)
        sqlArr(8) = New SqlParameter("@f_VAT", m.f_VAT)
        sqlArr(9) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        ' @s_Unit takes its value from s_Unit_ID. getInfo copies s_Unit into s_Unit_ID, so an item
        ' that was read and then saved keeps its unit.
        sqlArr(10) = New SqlParameter("@s_Unit", m.s_Unit_ID)
        sqlArr(11) = New SqlParameter("@f_Convert", m.f_Convert)
        sqlArr(12) = New SqlParameter("@s_Note", m.s_Note)
        sqlArr(13) = New SqlParameter("@i_nDaySend", m.i_nDaySend)
        sqlArr(14) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        sqlArr(15) = New SqlParameter("@b_isDiscountProduct", m.b_isDiscountProduct)
        sqlArr(16) = New SqlParameter("@s_DiscountDetail_ID", m.s_DiscountDetail_ID)
        sqlArr(17) = New SqlParameter("@s_DiscountProductDetail_ID", m.s_DiscountProductDetail_ID)
        sqlArr(18) = New SqlParameter("@s_DiscountProductDetail_Level_ID", m.s_DiscountProductDetail_Level_ID)
        sqlArr(19) = New SqlParameter("@b_isEnclose", m.b_isEnclose)
        sqlArr(20) = New SqlParameter("@f_QD1", m.f_QD1)
        sqlArr(21) = New SqlParameter("@f_QD2", m.f_QD2)
        sqlArr(22) = New SqlParameter("@f_QD3", m.f_QD3)
        sqlArr(23) = New SqlParameter("@f_QD4", m.f_QD4)
        sqlArr(24) = New SqlParameter("@f_QD5", m.f_QD5)
        sqlArr(25) = New SqlParameter("@Note2", m.Note2)
        sqlArr(26) = New SqlParameter("@f_Discount2", m.f_Discount2)
        ' @dtNear is always created and holds the marker when no valid date was parsed. Only the
        ' column list decides whether it is used.
        sqlArr(27) = New SqlParameter("@dtNear", dtNear)
        sqlArr(28) = New SqlParameter("@PriceNear", m.PriceNear)
        sqlArr(29) = New SqlParameter("@DisNear", m.DisNear)
        sqlArr(30) = New SqlParameter("@QtyNear", m.QtyNear)
        sqlArr(31) = New SqlParameter("@QuidoiDVT", m.QuidoiDVT)
        Return execSQL(cn, strSQL, sqlArr)
    End Function
    ''' <summary>
    ''' Inserts the items in list order on the same connection object, and Nothing entries are
    ''' skipped. The first failed insert ends the loop with False, so later items are never sent;
    ''' this method does not undo the rows already inserted. An empty list returns True.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of TorbeVia.Model.MPR_PurchaseOrderDetail), ByVal cn As Model.M_Connection) As Boolean
        For Each m As TorbeVia.Model.MPR_PurchaseOrderDetail In Arrm
            If Not IsNothing(m) Then
                If Not UPDATE(m, cn) Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Passes the order ID as a parameter to sp_Delete_PurchaseOrderDetails and returns execSQL's
    ''' result.
    ''' </summary>
    Public Function DELETEDB(ByVal s_Order_ID As String, ByVal cn As Model.M_Connection) As Boolean
        Dim strSQL As String = "Exec sp_Delete_PurchaseOrderDetails @s_Order_ID"
        Dim sqlArr(0) As SqlParameter
        sqlArr(0) = New SqlParameter("@s_Order_ID", s_Order_ID)
        Return execSQL(cn, strSQL, sqlArr)
    End Function

    ''' <summary>
    ''' Loads the stored lines of one order through sp_getInfo_PurchaseOrderDetails. A null table
    ''' yields an empty list.
    ''' </summary>
    Public Function getInfo(ByVal s_Order_ID As String) As IList(Of TorbeVia.Model.MPR_PurchaseOrderDetail)
        Dim strSQL As String = "Exec sp_getInfo_PurchaseOrderDetails @s_Order_ID"
        Dim sqlArr(0) As SqlParameter
        sqlArr(0) = New SqlParameter("@s_Order_ID", s_Order_ID)

        Dim dt As DataTable = getTableSQL(strSQL, sqlArr)
        Dim lst As IList(Of TorbeVia.Model.MPR_PurchaseOrderDetail) = New List(Of TorbeVia.Model.MPR_PurchaseOrderDetail)
        If dt Is Nothing Then Return lst
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim m As New TorbeVia.Model.MPR_PurchaseOrderDetail
            ' s_ID, s_OrderID, s_Product_ID and f_Convert are cast without IsNull, so a DBNull in
            ' any of them throws. Every other column falls back to empty text, zero or False.
            m.s_ID = CType(dt.Rows(i)("s_ID"), String)
            m.s_OrderID = CType(dt.Rows(i)("s_OrderID"), String)
            m.s_Product_ID = CType(dt.Rows(i)("s_Product_ID"), String)
            m.Product_IDchar = CType(IsNull(dt.Rows(i)("Product_IDchar"), ""), String)
            m.Product_Name = CType(IsNull(dt.Rows(i)("Product_Name"), ""), String)
            m.f_QD1 = CType(IsNull(dt.Rows(i)("f_QD1"), 0), Double)
            m.f_QD2 = CType(IsNull(dt.Rows(i)("f_QD2"), 0), Double)
            m.f_QD3 = CType(IsNull(dt.Rows(i)("f_QD3"), 0), Double)
            m.f_QD4 = CType(IsNull(dt.Rows(i)("f_QD4"), 0), Double)
            m.f_QD5 = CType(IsNull(dt.Rows(i)("f_QD5"), 0), Double)
            m.s_Unit = CType(IsNull(dt.Rows(i)("s_Unit"), ""), String)
            m.s_Unit_ID = m.s_Unit
            m.f_Convert = CType(dt.Rows(i)("f_Convert"), Double)
            m.f_Quantity = CType(IsNull(dt.Rows(i)("f_Quantity"), 0), Double)
            m.f_QuantitySend = CType(IsNull(dt.Rows(i)("f_QuantitySend"), 0), Double)
            m.m_Price = CType(IsNull(dt.Rows(i)("m_Price"), 0), Double)
            ' Price per base unit is m_Price divided by the conversion factor: price 120 with
            ' f_Convert 12 gives 10. A factor of 0 yields infinity or NaN instead of an error,
            ' because the division is done in Double.
            m.m_OriPrice = Convert.ToDouble(m.m_Price) / m.f_Convert
            m.f_Discount = CType(IsNull(dt.Rows(i)("f_Discount"), 0), Double)
            m.f_Discount2 = CType(IsNull(dt.Rows(i)("f_Discount2"), 0), Double)
            m.m_Discount = CType(IsNull(dt.Rows(i)("m_Discount"), 0), Double)
            m.f_VAT = CType(IsNull(dt.Rows(i)("f_VAT"), 0), Double)
            ' Here m_Total is loaded as stored, whereas getInfoService recomputes it from
            ' quantity, price and discount.
            m.m_Total = CType(IsNull(dt.Rows(i)("m_Total"), 0), Double)
            m.s_Store_ID = CType(IsNull(dt.Rows(i)("s_Store_ID"), ""), String)
            m.s_Note = CType(IsNull(dt.Rows(i)("s_Note"), ""), String)
            m.Note2 = CType(IsNull(dt.Rows(i)("Note2"), ""), String)
            m.i_nDaySend = CType(IsNull(dt.Rows(i)("i_nDaySend"), 0), Integer)
            ' The ordinal is the 1-based position in the procedure's result order, not a stored
            ' value.
            m.i_Ordinal = i + 1
            m.b_isDiscountProduct = CType(IsNull(dt.Rows(i)("b_isDiscountProduct"), False), Boolean)
            m.s_DiscountDetail_ID = CType(IsNull(dt.Rows(i)("s_DiscountDetail_ID"), ""), String)
            m.s_DiscountProductDetail_ID = CType(IsNull(dt.Rows(i)("s_DiscountProductDetail_ID"), ""), String)
            m.s_DiscountProductDetail_Level_ID = CType(IsNull(dt.Rows(i)("s_DiscountProductDetail_Level_ID"), ""), String)
            m.b_isEnclose = CType(IsNull(dt.Rows(i)("b_isEnclose"), False), Boolean)
            m.s_Specification = CType(IsNull(dt.Rows(i)("s_Specification"), ""), String)
            m.s_Quantification = CType(IsNull(dt.Rows(i)("s_Quantification"), ""), String)
            m.s_Color = CType(IsNull(dt.Rows(i)("s_Color"), ""), String)
            m.i_Grossweight = CType(IsNull(dt.Rows(i)("i_Grossweight"), 0), Double)
            m.i_Netweight = CType(IsNull(dt.Rows(i)("i_Netweight"), 0), Double)
            ' The four "near" fields are optional. Each is set only when the result has that
            ' column and the value is not null; otherwise the model keeps its own default. dtNear
            ' is formatted as dd/MM/yyyy, the form UPDATE's parser reverses into year-month-day.
            If dt.Columns.Contains("dtNear") AndAlso Not IsDBNull(dt.Rows(i)("dtNear")) Then
                m.dtNear = Format(dt.Rows(i)("dtNear"), "dd/MM/yyyy")
            End If
            If dt.Columns.Contains("DisNear") AndAlso Not IsDBNull(dt.Rows(i)("DisNear")) Then
                m.DisNear = dt.Rows(i)("DisNear")
            End If
            If dt.Columns.Contains("PriceNear") AndAlso Not IsDBNull(dt.Rows(i)("PriceNear")) Then
                m.PriceNear = dt.Rows(i)("PriceNear")
            End If
            If dt.Columns.Contains("QtyNear") AndAlso Not IsDBNull(dt.Rows(i)("QtyNear")) Then
                m.QtyNear = dt.Rows(i)("QtyNear")
            End If
            lst.Add(m)
        Next
        Return lst
    End Function

    ''' <summary>
    ''' A lighter read from a different procedure in which every column is null-guarded. The QD,
    ''' second-discount and near fields are not read, and m_Total is computed rather than loaded.
    ''' </summary>
    Public Function getInfoService(ByVal s_Order_ID As String) As IList(Of TorbeVia.Model.MPR_PurchaseOrderDetail)
        Dim strSQL As String = "Exec sp_getInfoService_PurchaseOrderDetails @s_Order_ID"
        Dim sqlArr(0) As SqlParameter
        sqlArr(0) = New SqlParameter("@s_Order_ID", s_Order_ID)

        Dim dt As DataTable = getTableSQL(strSQL, sqlArr)
        Dim lst As IList(Of TorbeVia.Model.MPR_PurchaseOrderDetail) = New List(Of TorbeVia.Model.MPR_PurchaseOrderDetail)
        If dt IsNot Nothing Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim m As New TorbeVia.Model.MPR_PurchaseOrderDetail
                m.s_ID = CType(IsNull(dt.Rows(i)("s_ID"), ""), String)
                m.s_OrderID = CType(IsNull(dt.Rows(i)("s_OrderID"), ""), String)
                m.s_Product_ID = CType(IsNull(dt.Rows(i)("s_Product_ID"), ""), String)
                m.Product_IDchar = CType(IsNull(dt.Rows(i)("Product_IDchar"), ""), String)
                m.Product_Name = CType(IsNull(dt.Rows(i)("Product_Name"), ""), String)
                m.f_Quantity = CType(IsNull(dt.Rows(i)("f_Quantity"), 0), Double)
                m.f_QuantitySend = CType(IsNull(dt.Rows(i)("f_QuantitySend"), 0), Double)
                m.m_Price = CType(IsNull(dt.Rows(i)("m_Price"), 0), Decimal)
                m.f_Discount = CType(IsNull(dt.Rows(i)("f_Discount"), 0), Double)
                m.m_Discount = CType(IsNull(dt.Rows(i)("m_Discount"), 0), Decimal)
                m.f_VAT = CType(IsNull(dt.Rows(i)("f_VAT"), 0), Double)
                ' A percentage discount takes precedence over an amount discount, and only one of
                ' them is applied. The amount comes off the whole line once. For example, 3 units
                ' at 100 with f_Discount 10 gives 300 × 0.9 = 270; with f_Discount 0 and
                ' m_Discount 20 it gives 280.
                Dim dTotal As Double = m.f_Quantity * Convert.ToDouble(m.m_Price)
                If m.f_Discount <> 0 Then
                    m.m_Total = dTotal * (1 - m.f_Discount / 100)
                ElseIf m.m_Discount <> 0 Then
                    m.m_Total = dTotal - Convert.ToDouble(m.m_Discount)
                Else
                    m.m_Total = dTotal
                End If
                m.s_Store_ID = CType(IsNull(dt.Rows(i)("s_Store_ID"), ""), String)
                m.s_Unit = CType(IsNull(dt.Rows(i)("s_Unit"), ""), String)
                ' f_Convert falls back to 0 here, whereas the quote and order mappings fall back
                ' to 1.
                m.f_Convert = CType(IsNull(dt.Rows(i)("f_Convert"), 0), Double)
                m.s_Note = CType(IsNull(dt.Rows(i)("s_Note"), ""), String)
                m.i_nDaySend = CType(IsNull(dt.Rows(i)("i_nDaySend"), 0), Integer)
                m.i_Ordinal = i + 1
                m.b_isDiscountProduct = CType(IsNull(dt.Rows(i)("b_isDiscountProduct"), False), Boolean)
                m.s_DiscountDetail_ID = CType(IsNull(dt.Rows(i)("s_DiscountDetail_ID"), ""), String)
                m.s_DiscountProductDetail_ID = CType(IsNull(dt.Rows(i)("s_DiscountProductDetail_ID"), ""), String)
                m.s_DiscountProductDetail_Level_ID = CType(IsNull(dt.Rows(i)("s_DiscountProductDetail_Level_ID"), ""), String)
                m.b_isEnclose = CType(IsNull(dt.Rows(i)("b_isEnclose"), False), Boolean)
                lst.Add(m)
            Next
        End If
        Return lst
    End Function
    ''' <summary>
    ''' Builds unsaved purchase lines from a quote's detail table. The quote ID goes into s_OrderID,
    ''' and the quote row's s_ID is kept, though UPDATE replaces it on save. Store, sent quantity,
    ''' days and discount-program fields are reset to empty, zero or False.
    ''' </summary>
    Public Function getInfoQuoteDetail(ByVal s_Quote_ID As String) As IList(Of TorbeVia.Model.MPR_PurchaseOrderDetail)
        Dim dt As DataTable = (New DALLS_Quote).getDetail(s_Quote_ID)
        Dim lst As IList(Of TorbeVia.Model.MPR_PurchaseOrderDetail) = New List(Of TorbeVia.Model.MPR_PurchaseOrderDetail)
        If dt IsNot Nothing Then
            For Each r As DataRow In dt.Rows
                Dim m As New TorbeVia.Model.MPR_PurchaseOrderDetail
                m.s_ID = CType(r("s_ID"), String)
                m.s_OrderID = s_Quote_ID
                m.s_Product_ID = CType(IsNull(r("s_Product_ID"), ""), String)
                m.Product_IDchar = CType(IsNull(r("ProductID"), ""), String)
                m.Product_Name = CType(IsNull(r("ProductName"), ""), String)
                m.f_QD1 = CType(IsNull(r("f_QD1"), 0), Double)
                m.f_QD2 = CType(IsNull(r("f_QD2"), 0), Double)
                m.f_QD3 = CType(IsNull(r("f_QD3"), 0), Double)
                m.f_QD4 = CType(IsNull(r("f_QD4"), 0), Double)
                m.f_QD5 = CType(IsNull(r("f_QD5"), 0), Double)
                m.f_Quantity = CType(IsNull(r("f_Quantity"), 0), Double)
                m.f_QuantitySend = 0
                m.m_Price = CType(IsNull(r("m_Price"), 0), Double)
                ' f_Exchange serves as the conversion factor and defaults to 1 when null, in which
                ' case OriPrice equals m_Price.
                m.m_OriPrice = Convert.ToDouble(m.m_Price) / CType(IsNull(r("f_Exchange"), 1), Double)
                m.f_Discount = CType(IsNull(r("f_Discount"), 0), Double)
                m.f_Discount2 = CType(IsNull(r("f_Discount2"), 0), Double)
                m.m_Discount = CType(IsNull(r("m_Discount"), 0), Double)
                m.f_VAT = CType(IsNull(r("f_VAT"), 0), Double)
                ' The amount discount comes off each unit, then both percentages are applied in
                ' turn. For example, 2 units at 100 with m_Discount 10, f_Discount 10 and
                ' f_Discount2 5 gives 2 × 90 = 180, then × 0.9 = 162, then × 0.95 = 153.9.
                m.m_Total = m.f_Quantity * CType(m.m_Price - m.m_Discount, Double) * (1 - m.f_Discount / 100) * (1 - m.f_Discount2 / 100)
                m.s_Store_ID = ""
                m.s_Unit = CType(IsNull(r("s_Unit"), ""), String)
                m.f_Convert = CType(IsNull(r("f_Exchange"), 1), Double)
                m.s_Note = CType(IsNull(r("s_Note"), ""), String)
                m.i_nDaySend = 0
                ' The ordinal counts the items already added, so the lines are numbered 1, 2, 3 in
                ' table order.
                m.i_Ordinal = lst.Count + 1
                m.b_isDiscountProduct = False
                m.s_DiscountDetail_ID = ""
                m.s_DiscountProductDetail_ID = ""
                m.s_DiscountProductDetail_Level_ID = ""
                m.b_isEnclose = False
                lst.Add(m)
            Next
        End If
        Return lst
    End Function

    ''' <summary>
    ''' Mirrors getInfoQuoteDetail but reads from DALLS_Order. It takes the factor from f_Convert
    ''' and the code and name from the Product_IDchar and Product_Name columns.
    ''' </summary>
    Public Function getInfoOrderDetail(ByVal s_Order_ID As String) As IList(Of TorbeVia.Model.MPR_PurchaseOrderDetail)
        Dim dal As New DALLS_Order
        Dim dt As DataTable = dal.getListOrderDetail(s_Order_ID)
        Dim lst As IList(Of TorbeVia.Model.MPR_PurchaseOrderDetail) = New List(Of TorbeVia.Model.MPR_PurchaseOrderDetail)
        If Not dt Is Nothing Then
            ' The filter text becomes b_isPromotion=False, so rows flagged as promotions are
            ' dropped before mapping. Rows whose flag is null do not match either.
            Dim arr As DataRow() = dt.Select("b_isPromotion=" & False)
            If arr.Length > 0 Then
                For Each r As DataRow In arr
                    Dim m As New TorbeVia.Model.MPR_PurchaseOrderDetail
                    m.s_ID = CType(r("s_ID"), String)
                    m.s_OrderID = s_Order_ID
                    m.s_Product_ID = CType(IsNull(r("s_Product_ID"), ""), String)
                    m.Product_IDchar = CType(IsNull(r("Product_IDchar"), ""), String)
                    m.Product_Name = CType(IsNull(r("Product_Name"), ""), String)
                    m.f_QD1 = CType(IsNull(r("f_QD1"), 0), Double)
                    m.f_QD2 = CType(IsNull(r("f_QD2"), 0), Double)
                    m.f_QD3 = CType(IsNull(r("f_QD3"), 0), Double)
                    m.f_QD4 = CType(IsNull(r("f_QD4"), 0), Double)
                    m.f_QD5 = CType(IsNull(r("f_QD5"), 0), Double)
                    m.f_Quantity = CType(IsNull(r("f_Quantity"), 0), Double)
                    m.f_QuantitySend = 0
                    m.m_Price = CType(IsNull(r("m_Price"), 0), Double)
                    m.m_OriPrice = Convert.ToDouble(m.m_Price) / CType(IsNull(r("f_Convert"), 1), Double)
                    m.f_Discount = CType(IsNull(r("f_Discount"), 0), Double)
                    m.f_Discount2 = CType(IsNull(r("f_Discount2"), 0), Double)
                    m.m_Discount = CType(IsNull(r("m_Discount"), 0), Double)
                    m.f_VAT = CType(IsNull(r("f_VAT"), 0), Double)
                    ' Uses the same total formula as the quote mapping: the amount discount comes
                    ' off each unit, then both percentages are applied.
                    m.m_Total = m.f_Quantity * CType(m.m_Price - m.m_Discount, Double) * (1 - m.f_Discount / 100) * (1 - m.f_Discount2 / 100)
                    m.s_Store_ID = ""
                    m.s_Unit = CType(IsNull(r("s_Unit"), ""), String)
                    m.f_Convert = CType(IsNull(r("f_Convert"), 1), Double)
                    m.s_Note = CType(IsNull(r("s_Note"), ""), String)
                    m.i_nDaySend = 0
                    m.i_Ordinal = lst.Count + 1
                    m.b_isDiscountProduct = False
                    m.s_DiscountDetail_ID = ""
                    m.s_DiscountProductDetail_ID = ""
                    m.s_DiscountProductDetail_Level_ID = ""
                    m.b_isEnclose = False
                    lst.Add(m)
                Next
            End If
        End If
        Return lst
    End Function
End Class
