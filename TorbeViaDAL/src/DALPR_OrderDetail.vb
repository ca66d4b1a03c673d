' Reads and writes order-detail lines in an order table whose name the caller passes in. UPDATEDB
' inserts each line through the private UPDATE. In the same SQL batch, UPDATE subtracts stock in
' PR_PRODUCT_STORE and, when the line is linked to a purchase order, raises that purchase line's
' sent quantity. DELETEDB reverses both effects before deleting an order's lines. The get methods
' build MPR_OrderDetail lists from an order, a service order, a quote or a purchase order, and
' getInfoPurchaseDetail can set s_PurchaseID so that a later UPDATE links the sale back to the
' purchase line.
Imports TorbeVia.Model
Public Class DALPR_OrderDetail
    Inherits DALSQL

    ''' <summary>
    ''' Inserts one line and adjusts stock in a single batch run by execSQL. Returns False if
    ''' ADDProductStore fails and otherwise returns execSQL's result. The table name is
    ''' bracket-quoted with any ] doubled so it is used as an identifier, while every value is
    ''' passed as a parameter.
    ''' </summary>
    Private Function UPDATE(ByVal s_table As String, ByVal m As MPR_OrderDetail, ByVal cn As M_Connection) As Boolean
        If ADDProductStore(cn, m.s_Product_ID, m.s_Store_ID, "") = False Then Return False
        ' Each call gives the line a fresh ID from getNewID and writes it back onto m, so the
        ' caller's object carries the stored ID afterwards.
        m.s_ID = getNewID()
        ' 1900-01-01 marks "no date". The Year = 1900 tests below leave the dtNear column out of
        ' the INSERT when the marker is still in place.
        Dim dtNear As Date = CDate("1900-1-1")
        If Not m.dtNear = "" Then
            ' Accepts day, month and year separated by dot, dash or slash, such as the dd/MM/yyyy
            ' text getInfo produces, and reorders the parts into year-month-day before IsDate. A
            ' different part count or an invalid date keeps the marker.
            Dim Dn = m.dtNear.Replace(".", "/").Replace("-", "/")
            Dim arrDn() = (Dn).Split("/"c)
            If arrDn.Length = 3 Then
                Dim newdate = arrDn(2) & "-" & arrDn(1) & "-" & arrDn(0)
                If IsDate(newdate) Then
                    dtNear = CDate(newdate)
                End If
            End If
        End If
        ' The column and value lists are positional: s_Col1 takes @s_Specification, s_Col5 takes
        ' @QuidoiDVT and s_Col2 takes @SerialNO, matching how getInfo reads those columns back. A
        ' new column must go at the same position in both lists.
        Dim sSQL = "INSERT INTO [" & Replace(s_table, "]", "]]") & "](s_Col1,f_Discount2,s_Col3,s_Col4,s_Col5,s_Col2,[s_Purchase_ID],[s_ID], [s_OrderID], [s_Product_ID], [f_Quantity]"
        sSQL &= " ,[m_Price], [f_Discount],[m_Discount],  [f_VAT], [s_Store_ID], [s_Unit], [f_Convert], [s_Note]"
        sSQL &= " ,[b_isPromotion], [b_isFix],[f_Col1],[f_Col2],[f_Col3],[f_Col4],[f_Col5]"
        ' The dtNear column and its value are added under the same test so the two lists stay
        ' aligned. The @dtNear parameter is supplied even when the batch does not use it.
        If Not dtNear.Year = 1900 Then sSQL &= " ,[dtNear]"
        sSQL &= " ,[PriceNear],[DisNear],QtyNear"
        sSQL &= ")"
        sSQL &= " VALUES (@s_Specification,@f_Discount2,@s_Col3,@s_Col4,@QuidoiDVT,@SerialNO,@s_Purchase_ID,@s_ID, @s_OrderID, @s_Product_ID, @f_Quantity"
        sSQL &= " , @m_Price, @f_Discount,@m_Discount, @f_VAT,@s_Store_ID, @s_Unit, @f_Convert, @s_Note"
        sSQL &= " , @b_isPromotion, @b_isFix,@f_Col1,@f_Col2,@f_Col3,@f_Col4,@f_Col5"
        If Not dtNear.Year = 1900 Then sSQL &= " ,@dtNear"
        sSQL &= " ,@PriceNear,@DisNear,@QtyNear"
        sSQL &= ")"
        'Cập nhật hàng trong kho
        sSQL &= " UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock-@f_Convert*@f_Quantity "
        sSQL &= " WHERE s_Product_ID=@s_Product_ID and s_Store_ID=@s_Store_ID"
        ' nếu bán hàng theo phiếu nhập hàng thì cập nhật lại hàng đã bán
        If Not m.s_PurchaseID = "" Then
            ' The unqualified f_Convert here is the purchase line's own factor, so base units are
            ' converted back to its unit. For example, 24 base units against a purchase factor of
            ' 6 add 4 to f_QuantitySend.
            sSQL &= " UPDATE PR_PurchaseOrderDetails SET f_QuantitySend=isnull(f_QuantitySend,0) + @f_Quantity*@f_Convert/f_Convert "
            sSQL &= " WHERE s_ID=@s_Purchase_ID"
        End If

        Dim s_unit_id = m.s_Unit_ID
        ' An empty s_Unit_ID falls back to the unit name, and the chosen value is stored in the
        ' s_Unit column.
        If s_unit_id = "" Then s_unit_id = m.s_Unit
        ' Thirty parameters, indices 0 to 29. Their names must match the placeholders in the SQL
        ' above; their order in the array does not matter.
        Dim arrPara(29) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        arrPara(1) = New SqlClient.SqlParameter("@s_OrderID", m.s_OrderID)
        arrPara(2) = New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)
        arrPara(3) = New SqlClient.SqlParameter("@f_Quantity", m.f_Quantity)
        arrPara(4) = New SqlClient.SqlParameter("@m_Price", m.m_Price)
        arrPara(5) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
        arrPara(6) = New SqlClient.SqlParameter("@f_VAT", m.f_VAT)
        arrPara(7) = New SqlClient.SqlParameter("@s_Store_ID", m.s_Store_ID)
        arrPara(8) = New SqlClient.SqlParameter("@s_Unit", s_unit_id)
        arrPara(9) = New SqlClient.SqlParameter("@f_Convert", m.f_Convert)
        arrPara(10) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        arrPara(11) = New SqlClient.SqlParameter("@b_isPromotion", m.b_isPromotion)
        arrPara(12) = New SqlClient.SqlParameter("@b_isFix", m.b_isFix)
        arrPara(13) = New SqlClient.SqlParameter("@m_Discount", m.m_Discount)
        arrPara(14) = New SqlClient.SqlParameter("@s_Purchase_ID", m.s_PurchaseID)
        arrPara(15) = New SqlClient.SqlParameter("@f_Col1", m.f_QD1)
        arrPara(16) = New SqlClient.SqlParameter("@f_Col2", m.f_QD2)
        arrPara(17) = New SqlClient.SqlParameter("@f_Col3", m.f_QD3)
        arrPara(18) = New SqlClient.SqlParameter("@f_Col4", m.f_QD4)
        arrPara(19) = New SqlClient.SqlParameter("@f_Col5", m.f_QD5)
        arrPara(20) = New SqlClient.SqlParameter("@SerialNO", m.SerialNO)
        arrPara(21) = New SqlClient.SqlParameter("@QuidoiDVT", m.QuidoiDVT)
        arrPara(22) = New SqlClient.SqlParameter("@dtNear", dtNear)
        arrPara(23) = New SqlClient.SqlParameter("@PriceNear", m.PriceNear)
        arrPara(24) = New SqlClient.SqlParameter("@DisNear", m.DisNear)
        arrPara(25) = New SqlClient.SqlParameter("@s_Col3", m.s_Col3)
        arrPara(26) = New SqlClient.SqlParameter("@s_Col4", m.s_Col4)
        arrPara(27) = New SqlClient.SqlParameter("@QtyNear", m.QtyNear)
        arrPara(28) = New SqlClient.SqlParameter("@f_Discount2", m.f_Discount2)
        arrPara(29) = New SqlClient.SqlParameter("@s_Specification", m.s_Specification)
        Return execSQL(cn, sSQL, arrPara)
    End Function

    ''' <summary>
    ''' Inserts every non-null line in list order and returns False at the first failure; an empty
    ''' list returns True. This method does not undo lines inserted before a failure.
    ''' </summary>
    Public Function UPDATEDB(s_table As String, ByVal Arrm As IList(Of MPR_OrderDetail), ByVal choxuatam As Boolean, cn As M_Connection) As Boolean
        ' KiemtraXuatAm is evaluated once per call for m_UIDLogin. Kiemtratonkho is checked only
        ' when it is True and choxuatam is False, and it runs right after each insert, so it sees
        ' that line's stock deduction.
        Dim xuatam As Boolean = KiemtraXuatAm(m_UIDLogin)
        For Each m In Arrm
            If m IsNot Nothing Then
                If UPDATE(s_table, m, cn) = False Then Return False
                If xuatam Then
                    If Not choxuatam Then
                        If Kiemtratonkho(cn, m.s_Product_ID, m.s_Store_ID) = False Then Return False
                    End If
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Removes every line of one order from sTable, first restoring stock and purchase sent
    ''' quantities from those same lines. Both updates must run before the Delete because they read
    ''' the rows it removes.
    ''' </summary>
    Public Function DELETEDB(ByVal s_Order_ID As String, sTable As String, cn As M_Connection) As Boolean
        'Cập nhật tồn kho
        Dim sSQL = "Update PR_Product_Store  set f_CurInstock=f_CurInstock+ pro.f_Quantity "
        ' Lines are summed per product and store in base units. For example, two lines of 2×12 and
        ' 1×1 for the same pair add 25 back in a single update.
        sSQL &= " from ( Select s_Product_ID,s_Store_ID,sum(f_Quantity*f_Convert) as f_Quantity from [" & Replace(sTable, "]", "]]") & "] "
        sSQL &= " where [s_OrderID]=@s_ID group by s_Product_ID,s_Store_ID ) as pro   "
        sSQL &= " Where PR_Product_Store.s_Product_ID=pro.s_Product_ID  and PR_Product_Store.s_Store_ID=pro.s_Store_ID"
        sSQL &= " UPDATE PR_PurchaseOrderDetails "
        ' Mirrors UPDATE: each line's base quantity is divided by the purchase line's f_Convert
        ' before it is subtracted. Lines whose s_Purchase_ID matches no purchase line change
        ' nothing here.
        sSQL &= " SET f_QuantitySend=isnull(f_QuantitySend,0) - dt.f_Quantity*dt.f_Convert/PR_PurchaseOrderDetails.f_Convert "
        sSQL &= " from [" & Replace(sTable, "]", "]]") & "] dt "
        sSQL &= " WHERE PR_PurchaseOrderDetails.s_ID=dt.s_Purchase_ID and dt.[s_OrderID]=@s_ID"
        sSQL &= "  Delete from [" & Replace(sTable, "]", "]]") & "] where [s_OrderID]=@s_ID  "
        Return execSQL(cn, sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", s_Order_ID)})
    End Function

    ''' <summary>
    ''' Loads an order's lines through sp_getInfo_OrderDetails and numbers them 1, 2, … in the order
    ''' returned. Columns tested with Columns.Contains are optional; the others must be present or
    ''' the row lookup throws.
    ''' </summary>
    Public Function getInfo(ByVal s_Order_ID As String) As IList(Of TorbeVia.Model.MPR_OrderDetail)
        Dim s_SQL As String = "Exec [sp_getInfo_OrderDetails] @s_Order_ID"
        Dim dt As DataTable = getTableSQL(s_SQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_Order_ID", s_Order_ID)})
        Dim lst As IList(Of TorbeVia.Model.MPR_OrderDetail) = New List(Of TorbeVia.Model.MPR_OrderDetail)
        If Not dt Is Nothing Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim mpr As New TorbeVia.Model.MPR_OrderDetail
                mpr.s_ID = dt.Rows(i)("s_ID")
                mpr.s_OrderID = dt.Rows(i)("s_OrderID")
                mpr.s_Product_ID = dt.Rows(i)("s_Product_ID")
                mpr.Product_IDchar = dt.Rows(i)("Product_IDchar")
                mpr.Product_Name = dt.Rows(i)("Product_Name")
                mpr.f_Quantity = dt.Rows(i)("f_Quantity")
                mpr.m_Price = CDbl(dt.Rows(i)("m_Price"))
                ' f_Convert defaults to 1 when null, so m_OriPrice equals m_Price for lines
                ' without a factor. With price 120 and factor 12, m_OriPrice is 10 per base unit.
                mpr.f_Convert = IsNull(dt.Rows(i)("f_Convert"), 1)
                mpr.m_OriPrice = mpr.m_Price / mpr.f_Convert
                mpr.f_Discount = IsNull(dt.Rows(i)("f_Discount"), 0)
                mpr.m_Discount = CDbl(IsNull(dt.Rows(i)("m_Discount"), 0))
                mpr.f_VAT = IsNull(dt.Rows(i)("f_VAT"), 0)
                mpr.m_Total = CDbl(IsNull(dt.Rows(i)("m_Total"), 0))
                mpr.s_Store_ID = IsNull(dt.Rows(i)("s_Store_ID"), "")
                mpr.s_Unit = IsNull(dt.Rows(i)("s_Unit"), "")
                mpr.s_Unit_ID = mpr.s_Unit
                mpr.s_Note = IsNull(dt.Rows(i)("s_Note"), "")
                mpr.i_Ordinal = i + 1
                mpr.b_isPromotion = IsNull(dt.Rows(i)("b_isPromotion"), False)
                mpr.b_isFix = IsNull(dt.Rows(i)("b_isFix"), False)
                mpr.s_PurchaseID = IsNull(dt.Rows(i)("s_Purchase_ID"), "")
                mpr.f_QD1 = IsNull(dt.Rows(i)("f_QD1"), 0)
                mpr.f_QD2 = IsNull(dt.Rows(i)("f_QD2"), 0)
                mpr.f_QD3 = IsNull(dt.Rows(i)("f_QD3"), 0)
                mpr.f_QD4 = IsNull(dt.Rows(i)("f_QD4"), 0)
                mpr.f_QD5 = IsNull(dt.Rows(i)("f_QD5"), 0)
                If dt.Columns.Contains("s_NoteImport") Then mpr.NoteImport = IsNull(dt.Rows(i)("s_NoteImport"), "")
                If dt.Columns.Contains("s_NoteOrder") Then mpr.NoteOrder = IsNull(dt.Rows(i)("s_NoteOrder"), "")
                If dt.Columns.Contains("s_Col2") Then mpr.SerialNO = IsNull(dt.Rows(i)("s_Col2"), "")
                ' Written as dd/MM/yyyy text, the form UPDATE parses back when the line is saved.
                If dt.Columns.Contains("dtNear") AndAlso Not IsDBNull(dt.Rows(i)("dtNear")) Then mpr.dtNear = Format(dt.Rows(i)("dtNear"), "dd/MM/yyyy")
                If dt.Columns.Contains("DisNear") AndAlso Not IsDBNull(dt.Rows(i)("DisNear")) Then mpr.DisNear = CDbl(dt.Rows(i)("DisNear"))
                If dt.Columns.Contains("PriceNear") AndAlso Not IsDBNull(dt.Rows(i)("PriceNear")) Then mpr.PriceNear = CDbl(dt.Rows(i)("PriceNear"))
                If dt.Columns.Contains("QtyNear") AndAlso Not IsDBNull(dt.Rows(i)("QtyNear")) Then mpr.QtyNear = CDbl(dt.Rows(i)("QtyNear"))
                If dt.Columns.Contains("f_Discount2") AndAlso Not IsDBNull(dt.Rows(i)("f_Discount2")) Then mpr.f_Discount2 = CDbl(dt.Rows(i)("f_Discount2"))
                If dt.Columns.Contains("s_Col3") Then mpr.s_Col3 = IsNull(dt.Rows(i)("s_Col3"), "")
                If dt.Columns.Contains("s_Col4") Then mpr.s_Col4 = IsNull(dt.Rows(i)("s_Col4"), "")
                If dt.Columns.Contains("s_Col5") Then mpr.QuidoiDVT = IsNull(dt.Rows(i)("s_Col5"), "")
                ' If both s_Col5 and QuidoiDVT are returned, the QuidoiDVT column wins because it
                ' is assigned last.
                If dt.Columns.Contains("QuidoiDVT") Then mpr.QuidoiDVT = IsNull(dt.Rows(i)("QuidoiDVT"), "")
                mpr.StoreName = IsNull(dt.Rows(i)("StoreName"), "")
                ' OUnit and QOld start as copies of the loaded unit and quantity.
                mpr.OUnit = mpr.s_Unit
                mpr.QOld = mpr.f_Quantity
                ' s_Col1 is where UPDATE stores the specification; s_Specification is read only
                ' when the result has no s_Col1 column.
                If dt.Columns.Contains("s_Col1") Then
                    mpr.s_Specification = IsNull(dt.Rows(i)("s_Col1"), "")
                Else
                    mpr.s_Specification = IsNull(dt.Rows(i)("s_Specification"), "")
                End If
                mpr.s_Quantification = IsNull(dt.Rows(i)("s_Quantification"), "")
                mpr.s_Color = IsNull(dt.Rows(i)("s_Color"), "")
                mpr.i_Grossweight = IsNull(dt.Rows(i)("i_Grossweight"), 0)
                mpr.i_Netweight = IsNull(dt.Rows(i)("i_Netweight"), 0)
                If dt.Columns.Contains("GiasauCK") AndAlso Not IsDBNull(dt.Rows(i)("GiasauCK")) Then
                    mpr.GiasauCK = CDbl(dt.Rows(i)("GiasauCK"))
                Else
                    ' Without a GiasauCK value, the unit price after discounts is derived. For
                    ' example, price 100, m_Discount 10, f_Discount 10 and f_Discount2 0 give 90 ×
                    ' 0.9 = 81, formatted with up to two decimals before assignment.
                    mpr.GiasauCK = Format((mpr.m_Price - mpr.m_Discount) * (1 - mpr.f_Discount / 100) * (1 - mpr.f_Discount2 / 100), "#,##0.##")
                End If
                lst.Add(mpr)
            Next
        End If
        Return lst
    End Function
    ''' <summary>
    ''' Loads a service order's lines through sp_getInfoService_OrderDetails with a smaller field
    ''' set: no QD values, purchase link, dtNear or specification are read. Nulls default to empty
    ''' text, 0, False, or 1 for f_Convert.
    ''' </summary>
    Public Function getInfoService(ByVal s_Order_ID As String) As IList(Of TorbeVia.Model.MPR_OrderDetail)
        Dim dt As DataTable = getTableSQL("Exec [sp_getInfoService_OrderDetails] @s_Order_ID", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_Order_ID", s_Order_ID)})
        Dim lst As IList(Of TorbeVia.Model.MPR_OrderDetail) = New List(Of TorbeVia.Model.MPR_OrderDetail)
        If Not dt Is Nothing Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim mpr As New TorbeVia.Model.MPR_OrderDetail
                mpr.s_ID = dt.Rows(i)("s_ID").ToString
                mpr.s_OrderID = dt.Rows(i)("s_OrderID").ToString
                mpr.s_Product_ID = IsNull(dt.Rows(i)("s_Product_ID"), "")
                mpr.Product_IDchar = IsNull(dt.Rows(i)("Product_IDchar"), "")
                mpr.Product_Name = IsNull(dt.Rows(i)("Product_Name"), "")
                mpr.f_Quantity = IsNull(dt.Rows(i)("f_Quantity"), 0)
                mpr.m_Price = IsNull(dt.Rows(i)("m_Price"), 0)
                mpr.f_Discount = IsNull(dt.Rows(i)("f_Discount"), 0)
                mpr.m_Discount = IsNull(dt.Rows(i)("m_Discount"), 0)
                mpr.f_VAT = IsNull(dt.Rows(i)("f_VAT"), 0)
                mpr.m_Total = CDbl(IsNull(dt.Rows(i)("m_Total"), 0))
                mpr.s_Store_ID = IsNull(dt.Rows(i)("s_Store_ID"), "")
                mpr.s_Unit = IsNull(dt.Rows(i)("s_Unit"), "")
                mpr.s_Unit_ID = mpr.s_Unit
                mpr.f_Convert = IsNull(dt.Rows(i)("f_Convert"), 1)
                mpr.s_Note = IsNull(dt.Rows(i)("s_Note"), "")
                mpr.i_Ordinal = i + 1
                mpr.b_isPromotion = IsNull(dt.Rows(i)("b_isPromotion"), False)
                mpr.StoreName = IsNull(dt.Rows(i)("StoreName"), "")
                lst.Add(mpr)
            Next
        End If
        Return lst
    End Function
    ''' <summary>
    ''' Builds order lines from the quote detail rows returned by DALLS_Quote.getDetail. s_OrderID
    ''' holds the quote ID, the store is blank, and f_Exchange serves as the conversion factor.
    ''' </summary>
    Public Function getInfoQuoteDetail(ByVal s_Quote_ID As String) As IList(Of TorbeVia.Model.MPR_OrderDetail)
        Dim dt = New DALLS_Quote().getDetail(s_Quote_ID)
        Dim lst As IList(Of TorbeVia.Model.MPR_OrderDetail) = New List(Of TorbeVia.Model.MPR_OrderDetail)
        If Not dt Is Nothing Then
            For Each dr As DataRow In dt.Rows
                Dim mpr As New TorbeVia.Model.MPR_OrderDetail
                mpr.s_ID = dr("s_ID")
                mpr.s_OrderID = s_Quote_ID
                mpr.s_Product_ID = IsNull(dr("s_Product_ID"), "")
                mpr.Product_IDchar = IsNull(dr("ProductID"), "")
                mpr.Product_Name = IsNull(dr("ProductName"), "")
                mpr.f_QD1 = IsNull(dr("f_QD1"), 0)
                mpr.f_QD2 = IsNull(dr("f_QD2"), 0)
                mpr.f_QD3 = IsNull(dr("f_QD3"), 0)
                mpr.f_QD4 = IsNull(dr("f_QD4"), 0)
                mpr.f_QD5 = IsNull(dr("f_QD5"), 0)
                mpr.f_Quantity = IsNull(dr("f_Quantity"), 0)
                mpr.m_Price = IsNull(dr("m_Price"), 0)
                mpr.m_OriPrice = mpr.m_Price / CDbl(IsNull(dr("f_Exchange"), 1))
                mpr.f_Discount = IsNull(dr("f_Discount"), 0)
                mpr.f_Discount2 = IsNull(dr("f_Discount2"), 0)
                mpr.m_Discount = IsNull(dr("m_Discount"), 0)
                mpr.f_VAT = IsNull(dr("f_VAT"), 0)
                mpr.s_Store_ID = ""
                mpr.s_Unit = IsNull(dr("s_Unit"), "")
                mpr.f_Convert = IsNull(dr("f_Exchange"), 1)
                mpr.s_Note = IsNull(dr("s_Note"), "")
                mpr.i_Ordinal = lst.Count + 1
                mpr.b_isPromotion = False
                ' The total is computed here rather than read, and excludes VAT. For example,
                ' quantity 3, price 50, m_Discount 0 and a 10% first discount give 3 × 50 × 0.9 ×
                ' 1 = 135.
                mpr.m_Total = mpr.f_Quantity * (mpr.m_Price - mpr.m_Discount) * (1 - mpr.f_Discount / 100) * (1 - mpr.f_Discount2 / 100)
                lst.Add(mpr)
            Next
        End If
        Return lst
    End Function

    ''' <summary>
    ''' Turns a purchase order's lines into order lines, ordered by i_Ordinal and renumbered from 1.
    ''' With IsCopy, every line is taken at its full quantity. Otherwise only lines with quantity
    ''' left to send are taken, at the remainder, so 10 ordered and 4 sent gives 6.
    ''' </summary>
    Public Function getInfoPurchaseDetail(s_Purchase_ID As String, IsCopy As Boolean) As IList(Of TorbeVia.Model.MPR_OrderDetail)
        Dim sSQL = "select"
        sSQL &= " * "
        If IsCopy Then sSQL &= ", f_QuantityOrder=(f_Quantity)" Else sSQL &= ", f_QuantityOrder=(f_Quantity-f_QuantitySend)"
        sSQL &= " from [V_PurchaseOrderDetail] "
        sSQL &= " where s_OrderID=@s_Purchase_ID"
        If Not IsCopy Then sSQL &= " AND (f_Quantity-f_QuantitySend)>0"
        sSQL &= " order by i_Ordinal asc"
        Dim dt = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_Purchase_ID", s_Purchase_ID)})
        Dim lst As IList(Of TorbeVia.Model.MPR_OrderDetail) = New List(Of TorbeVia.Model.MPR_OrderDetail)
        If Not dt Is Nothing Then
            For Each dr As DataRow In dt.Rows
                Dim mpr As New TorbeVia.Model.MPR_OrderDetail
                mpr.s_ID = IsNull(dr("s_ID"), "")
                mpr.s_OrderID = IsNull(dr("s_OrderID"), "")
                mpr.s_Product_ID = IsNull(dr("s_Product_ID"), "")
                mpr.Product_IDchar = IsNull(dr("Product_IDchar"), "")
                mpr.Product_Name = IsNull(dr("Product_Name"), "")
                mpr.f_QD1 = IsNull(dr("f_QD1"), 0)
                mpr.f_QD2 = IsNull(dr("f_QD2"), 0)
                mpr.f_QD3 = IsNull(dr("f_QD3"), 0)
                mpr.f_QD4 = IsNull(dr("f_QD4"), 0)
                mpr.f_QD5 = IsNull(dr("f_QD5"), 0)
                mpr.f_Quantity = IsNull(dr("f_QuantityOrder"), 0)
                mpr.m_Price = IsNull(dr("m_Price"), 0)
                ' m_OriPrice divides the purchase price by the line's conversion factor, using 1
                ' when the factor is null.
                mpr.m_OriPrice = mpr.m_Price / CDbl(IsNull(dr("f_Convert"), 1))
                mpr.f_Discount = IsNull(dr("f_Discount"), 0)
                mpr.f_Discount2 = IsNull(dr("f_Discount2"), 0)
                mpr.m_Discount = IsNull(dr("m_Discount"), 0)
                mpr.f_VAT = IsNull(dr("f_VAT"), 0)
                mpr.m_Total = CDbl(IsNull(dr("m_Total"), 0))
                mpr.s_Store_ID = IsNull(dr("s_Store_ID"), "")
                mpr.s_Unit = IsNull(dr("s_Unit"), "")
                mpr.s_Unit_ID = mpr.s_Unit
                mpr.f_Convert = IsNull(dr("f_Convert"), 1)
                mpr.s_Note = IsNull(dr("s_Note"), "")
                mpr.i_Ordinal = lst.Count + 1
                mpr.b_isPromotion = False
                ' Only non-copy loads set s_PurchaseID to the purchase line's s_ID. That link
                ' makes UPDATE add the sold quantity to that line's f_QuantitySend and lets
                ' DELETEDB subtract it again; a copy creates no link.
                If Not IsCopy Then mpr.s_PurchaseID = IsNull(dr("s_ID"), "")
                lst.Add(mpr)
            Next
        End If
        Return lst
    End Function

End Class
