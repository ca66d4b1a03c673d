' Adds products to the order lines bound to `grid` and keeps line and order totals current.
' AddMultiProduct reads either the barcode box or the selected GridProduct rows and resolves each
' product's price and discounts through GetPriceLevel. It then calls AddProduct, which builds an
' MPR_OrderDetail, chooses its unit, price and discounts, and either merges it into a matching
' line or appends it. SubTotal rounds every line, recomputes discounted prices and totals, and
' passes on to SubTotalVAT_Dis. AddMultiProduct sets bExistsPriceLevel immediately before each
' AddProduct call, which reads it, so that order must be kept.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one product line. fPer is a percent discount, mPer an amount discount, and an fDis2 of
    ''' -1 leaves f_Discount2 untouched; IsSubTotal and IsFocusQty decide whether totals are
    ''' recomputed and the quantity cell focused afterwards.
    ''' </summary>
    Public Sub AddProduct(ByVal Product_ID As String, ByVal Unit As String, ByVal Qty As Double, ByVal Price As Double, ByVal IsSubTotal As Boolean, _
                          ByVal IsFocusQty As Boolean, ByVal fPer As Double, ByVal mPer As Double, Optional ByVal Note As String = "", Optional ByVal IsImport As Boolean = False, Optional ByVal fDis2 As Double = 0)
        Dim Product As MProduct = clsPro.getInfo(Product_ID, False)
        ' An empty s_ID from getInfo makes the whole call a silent no-op, and a product with
        ' b_Visible False is refused with a message.
        If Product.s_ID = "" Then Exit Sub
        If Not Product.b_Visible Then
            ShowMsg("Mặt hàng [" & Product.s_Product_ID & "] không có hiệu lực", m_MsgCaption)
            Exit Sub
        End If
        Dim row As UltraGridRow = GridProduct.ActiveRow
        Dim ChoseGridProduct As Boolean = False

        ' GiaGanNhat runs only when the active GridProduct row is not this same product; a row
        ' index of -1 is not treated as a selection.
        If Not row Is Nothing AndAlso row.Index <> -1 Then

            If row.Cells("s_ID").Value.ToString = Product.s_ID Then ChoseGridProduct = True
        End If
        If Not ChoseGridProduct Then
            Call GiaGanNhat(Product.s_ID, True)
        End If

        Dim detail As MPR_OrderDetail = Nothing

        Dim listDetail As IList(Of MPR_OrderDetail) = CType(grid.DataSource, IList(Of MPR_OrderDetail))
        ' While a purchase order is being tracked, only products already present in the line list
        ' can be added; the scan does not stop at the first match.
        If m_isTrackPurchaseOrder AndAlso _PurchaseID.Trim <> "" Then
            Dim bExistsProduct As Boolean = False
            Dim i As Integer = 0
            While i < listDetail.Count
                If Product.s_ID = listDetail(i).s_Product_ID Then
                    bExistsProduct = True
                End If
                i += 1
            End While
            If Not bExistsProduct Then
                ShowMsgMultiLang("Bạn chỉ có thể chọn những mặt hàng có trong danh sách đơn hàng.", 503)
                Exit Sub
            End If
        End If
        Dim sStore_ID As String = ""
        Dim StoreName As String = ""
        If Not cboStore.Value Is Nothing Then
            sStore_ID = CType(cboStore.Value, String)
            StoreName = cboStore.Text
        End If
        detail = New MPR_OrderDetail
        detail.s_ID = System.Guid.NewGuid.ToString
        ' The ordinal is 1-based and assigned before the merge check, so a merged detail is simply
        ' discarded along with its ordinal.
        detail.i_Ordinal = listDetail.Count + 1
        detail.s_Product_ID = Product.s_ID
        detail.Product_IDchar = Product.s_Product_ID
        detail.Product_Name = Product.s_Name
        detail.f_Quantity = Qty

        ' Discount precedence is fPer, then mPer, then the form-wide f_DiscountProduct, then the
        ' product's own f_Discount. For example, fPer 0 and mPer 5000 set only m_Discount = 5000.
        If fPer <> 0 Then
            detail.f_Discount = fPer
        Else
            If mPer <> 0 Then
                detail.m_Discount = mPer
            Else
                If f_DiscountProduct <> 0 Then
                    detail.f_Discount = f_DiscountProduct
                Else
                    detail.f_Discount = Product.f_Discount
                End If

            End If

        End If
        detail.NoteImport = Product.s_NoteImport
        detail.NoteOrder = Product.s_NoteOrder
        detail.s_Specification = Product.s_Specification
        detail.s_Quantification = Product.s_Quantification

        detail.s_Color = Product.s_Color
        detail.i_Grossweight = Product.i_Grossweight
        detail.i_Netweight = Product.i_Netweight

        detail.f_VAT = Product.f_taxVAT
        detail.s_Store_ID = sStore_ID
        detail.StoreName = StoreName

        ' Defaults to the product's base unit with f_Convert 1; these values stay unless a
        ' sale-unit row is found below.
        detail.f_QD1 = 0
        detail.f_QD2 = 0
        detail.f_QD3 = 0
        detail.f_QD4 = 0
        detail.f_QD5 = 0
        detail.s_Unit = Product.s_Unit
        detail.f_Convert = 1

        Dim dtListUnit As DataTable = clsPro.getListUnitSale("", "", Product.s_ID)
        ' With no unit table nothing is added, not even with default values.
        If dtListUnit Is Nothing Then Exit Sub

        Dim rows() As DataRow
        ' With no Unit given, every sale unit of the product is selected, and sorting on
        ' b_DefaultOrders descending puts the default unit first; single quotes are doubled to
        ' keep the filter expression valid.
        If Unit = "" Then
            rows = dtListUnit.Select("s_Product_ID='" & Product.s_ID.Replace("'", "''") & "'", "b_DefaultOrders desc")
        Else
            rows = dtListUnit.Select("s_Product_ID='" & Product.s_ID.Replace("'", "''") & "' AND s_Unit='" & Unit.Replace("'", "''") & "'", "b_DefaultOrders desc")
        End If

        ' If no sale-unit row matches, unit, f_Convert and m_Price keep their earlier values.
        Dim fPrice As Double = -1
        If rows.Length > 0 Then

            detail.s_Unit = CType(IsNull(rows(0)("s_Unit"), ""), String)
            detail.f_Convert = CType(IsNull(rows(0)("f_ConvertedQuantity"), 0), Double)

            fPrice = CType(IsNull(rows(0)("Giaban"), 0), Double)

            detail.m_Price = fPrice
        End If

        ' Imported lines accept any positive Price as is. Otherwise a positive Price applies only
        ' when a price level exists and is scaled by the unit, e.g. Price 10000 with f_Convert 12
        ' gives 120000. A positive _PriceNear then overrides the price and both percent discounts
        ' when a customer is chosen.
        If IsImport Then
            If Price > 0 Then detail.m_Price = Price
        Else
            If Price > 0 AndAlso bExistsPriceLevel Then detail.m_Price = Price * detail.f_Convert
            If fDis2 <> -1 Then detail.f_Discount2 = fDis2
            If mbc.PriceNear AndAlso cboObject.Value IsNot Nothing AndAlso cboObject.Value <> "" Then
                If _PriceNear > 0 Then
                    detail.m_Price = _PriceNear
                    detail.f_Discount = _DisNear
                    detail.f_Discount2 = _DisNear2
                End If
            End If
        End If
        ' A price still at zero falls back to the product unit price times f_Convert, e.g. 8000 ×
        ' 6 = 48000.
        If detail.m_Price = 0 Then
            detail.m_Price = Product.m_UnitPrice * detail.f_Convert
        End If
        ' m_OriPrice captures the price after every override above.
        detail.m_OriPrice = detail.m_Price
        detail.m_Total = detail.f_Quantity * detail.m_Price
        detail.s_Note = Note

        ' The product's own note is copied only when the caller passed no note and ChNote is
        ' checked.
        If detail.s_Note = "" AndAlso ChNote.Checked Then
            detail.s_Note = Product.s_Note
        End If
        detail.dtNear = _dtNear
        detail.DisNear = _DisNear
        detail.PriceNear = _PriceNear
        detail.QtyNear = _QtyNear

        ' With isSumQty on, a new line merges into the first existing line that has the same
        ' product, unit, price and all three discounts. Only its quantity grows, so its m_Total
        ' stays stale until SubTotal runs. ishow ends as that line's index, which is used for
        ' focusing.
        If mbc.isSumQty Then
            Dim bColspan As Boolean = False
            Dim ishow As Integer = 0
            For Each on2 As MPR_OrderDetail In listDetail
                If on2.s_Product_ID = Product.s_ID AndAlso on2.s_Unit = detail.s_Unit AndAlso on2.m_Price = detail.m_Price AndAlso on2.f_Discount = detail.f_Discount AndAlso on2.f_Discount2 = detail.f_Discount2 AndAlso on2.m_Discount = detail.m_Discount Then
                    on2.f_Quantity += Qty
                    bColspan = True
                    Exit For
                End If
                ishow += 1
            Next
            If bColspan Then
                grid.Rows.Refresh(RefreshRow.None)
                If IsSubTotal Then
                    SubTotal()
                    If Not detail Is Nothing Then Call OutCustomerDisplayPrice(detail.m_Price)
                End If
                ' Focus moves only while tab "001" is active.
                If TabProduct.Tabs("001").Active Then
                    If IsFocusQty Then FocusQuantityGrid(ishow)
                End If
                Return
            End If
        End If
        ' Reached only when no merge happened.
        listDetail.Add(detail)

        grid.Rows.Refresh(RefreshRow.None)
        If IsSubTotal Then
            SubTotal()
            If Not detail Is Nothing Then Call OutCustomerDisplayPrice(detail.m_Price)
        End If
        If TabProduct.Tabs("001").Active Then
            If IsFocusQty Then FocusQuantityGrid(grid.Rows.Count - 1)
        End If
    End Sub

    ''' <summary>
    ''' Returns False when there is nothing to add (empty barcode, unknown code, no active row),
    ''' True otherwise. The quantity defaults to 1 unless txtQuantity holds a positive number.
    ''' </summary>
    Private Function AddMultiProduct(Optional ByVal Barcode As Boolean = False) As Boolean
        Dim Price As Double = 0
        Dim Qty As Double = 1
        If IsNumeric(txtQuantity.Text) AndAlso txtQuantity.Text > 0 Then
            Qty = CType(txtQuantity.Text, Double)
        End If
        Dim Product As MProduct
        Dim sObjectGroup_ID As String = ""
        Dim sObject_ID As String = ""
        ' The customer group and customer ID come from cboObject's active row, and DBNull cells
        ' are skipped, leaving them empty.
        Dim row As UltraGridRow = cboObject.ActiveRow
        If Not row Is Nothing AndAlso row.Index <> -1 Then

            If Not IsDBNull(row.Cells("s_ObjectGroup_ID").Value) Then
                sObjectGroup_ID = row.Cells("s_ObjectGroup_ID").Value.ToString
            End If
            If Not IsDBNull(row.Cells("s_ID").Value) Then
                sObject_ID = row.Cells("s_ID").Value.ToString
            End If
        End If
        Dim sPriceLevel_ID As String = ""
        ' A price level is used only when mbc.b_ApplyPrice is set and a price row is active.
        If mbc.b_ApplyPrice AndAlso cboPrice.ActiveRow IsNot Nothing Then
            sPriceLevel_ID = CType(cboPrice.ActiveRow.Cells("Level_ID").Value, String)
        End If
        ' The barcode path is taken when product filtering is off or the caller asks for it;
        ' otherwise the GridProduct selection is used.
        If chkNoFilterProduct.Checked OrElse Barcode Then
            If txtBarcode.Text = "" Then Return False
            Dim Product_IDstr, sProduct_ID, sProduct_IDChar As String
            Product_IDstr = txtBarcode.Text
            sProduct_ID = ""
            sProduct_IDChar = ""
            ' PhantichCan receives the barcode text and Qty; an empty result falls back to the raw
            ' barcode text.
            Product_IDstr = PhantichCan(txtBarcode.Text, Qty)
            If Product_IDstr = "" Then Product_IDstr = txtBarcode.Text
            sProduct_IDChar = clsPro.getCode(Product_IDstr, sProduct_ID)
            ' An unknown code longer than one character is retried once with a leading "0"
            ' removed, e.g. "0123" becomes "123".
            If sProduct_IDChar = "" And Product_IDstr.Length > 1 Then
                Dim sFirstChar As String = Product_IDstr.Substring(0, 1)
                If sFirstChar = "0" Then
                    Product_IDstr = Product_IDstr.Substring(1, Product_IDstr.Length - 1)
                    sProduct_IDChar = clsPro.getCode(Product_IDstr, sProduct_ID)
                End If
            End If

            If sProduct_IDChar = "" Then
                ShowMsgMultiLang("Mã hàng chưa được định nghĩa!", 1002)
                txtBarcode.Focus()
                Return False
            End If
            ' bExistsPriceLevel must be set from b_Visible before AddProduct, because AddProduct
            ' reads it to decide whether Price applies.
            Product = GetPriceLevel(sProduct_IDChar, sPriceLevel_ID, sObjectGroup_ID, sObject_ID)

            Price = Product.m_UnitPrice
            bExistsPriceLevel = Product.b_Visible
            Call AddProduct(sProduct_IDChar, "", Qty, Price, True, True, Product.f_Discount, 0, , , Product.f_Discount2)
            LoadImage(sProduct_IDChar)

            ' The stock label is filled only for barcode calls; it is cleared when m_b_ShowInstock
            ' is off, and its tooltip is set from stip either way.
            If Barcode Then
                Dim stip As String = ""
                Dim sStore_ID As String = ""
                If Not cboStore.Value Is Nothing Then
                    sStore_ID = CType(cboStore.Value, String)
                End If
                If m_b_ShowInstock Then
                    lblton.Text = CheckStore(sStore_ID, sProduct_IDChar, _ID, sProduct_ID, stip)
                Else
                    lblton.Text = ""
                End If
                ToolTip1.SetToolTip(lblton, stip)
            End If
        Else
            Dim Dis As Double = 0
            Dim Dis2 As Double = 0
            ' A single-row path runs when at most one row is selected, using ActiveRow. The price
            ' level is kept only if cboPrice's active row belongs to this same product.
            If GridProduct.Selected.Rows Is Nothing OrElse GridProduct.Selected.Rows.Count <= 1 Then
                Dim row1 As UltraGridRow = GridProduct.ActiveRow
                If row1 Is Nothing OrElse row1.Index = -1 Then Return False
                If cboPrice.ActiveRow Is Nothing OrElse cboPrice.ActiveRow.Cells("s_Product_ID").Value.ToString <> row1.Cells("s_ID").Value.ToString Then
                    sPriceLevel_ID = ""
                End If
                Product = GetPriceLevel(row1.Cells("s_ID").Value.ToString, sPriceLevel_ID, sObjectGroup_ID, sObject_ID)
                Price = Product.m_UnitPrice
                Dis = Product.f_Discount
                Dis2 = Product.f_Discount2
                bExistsPriceLevel = Product.b_Visible
                AddProduct(row1.Cells("s_ID").Value, "", Qty, Price, True, True, Dis, 0, , , Dis2)
            Else

                ' `row` is reused as the loop variable. Each row gets its own copy of the level
                ' ID, so a reset for one product does not carry over to the next. AddProduct is
                ' called without subtotal or focus, and one SubTotal and one focus on the last row
                ' follow the loop.
                For Each row In GridProduct.Selected.Rows
                    Dim sRowLevel_ID As String = sPriceLevel_ID
                    If cboPrice.ActiveRow Is Nothing OrElse cboPrice.ActiveRow.Cells("s_Product_ID").Value.ToString <> row.Cells("s_ID").Value.ToString Then
                        sRowLevel_ID = ""
                    End If
                    Product = GetPriceLevel(row.Cells("s_ID").Value.ToString, sRowLevel_ID, sObjectGroup_ID, sObject_ID)
                    Price = Product.m_UnitPrice
                    Dis = Product.f_Discount
                    bExistsPriceLevel = Product.b_Visible
                    Dis2 = Product.f_Discount2
                    AddProduct(row.Cells("s_ID").Value, "", Qty, Price, False, False, Dis, 0, , , Dis2)
                Next
                SubTotal()
                If TabProduct.Tabs("001").Active Then
                    FocusQuantityGrid(grid.Rows.Count - 1)
                End If
            End If
        End If
        Return True
    End Function


    ''' <summary>
    ''' f_CellUpdate is False during the recalculation and set back to True at the end;
    ''' UpdateDataGrid runs before the list is read.
    ''' </summary>
    Public Sub SubTotal(Optional ByVal IsResetPay As Boolean = True)
        f_CellUpdate = False
        UpdateDataGrid(grid)
        Dim listDetail As IList(Of MPR_OrderDetail) = CType(grid.DataSource, IList(Of MPR_OrderDetail))
        Dim Amount As Decimal = 0
        Dim Qty As Double = 0
        If Not listDetail Is Nothing Then

            For Each obj As MPR_OrderDetail In listDetail
                obj.m_Price = CType(Format(obj.m_Price, FormatPrice), Double)
                obj.f_Quantity = CType(Format(obj.f_Quantity, m_strFormatNum), Double)

                ' QuidoiDVT is recomputed only when the quantity or the unit (compared trimmed and
                ' case-insensitively) differs from the QOld/OUnit snapshot, which is then
                ' refreshed.
                If obj.f_Quantity <> obj.QOld OrElse obj.s_Unit.Trim.ToLower <> obj.OUnit.Trim.ToLower Then
                    obj.QuidoiDVT = QuidoiDVT(obj.s_Product_ID, obj.f_Quantity, obj.f_Convert, obj.s_Unit, Nothing)
                End If
                obj.QOld = obj.f_Quantity
                obj.OUnit = obj.s_Unit
                ' Example: price 100000, m_Discount 0, f_Discount 10, f_Discount2 5 gives GiasauCK
                ' = 100000 × 0.9 × 0.95 = 85500 and TienCK 14500; at quantity 2, TongTienCK is
                ' 29000 and m_Total is 171000.
                obj.GiasauCK = CType(Format(CType(obj.m_Price - obj.m_Discount, Double) * (1 - obj.f_Discount / 100) * (1 - obj.f_Discount2 / 100), FormatPrice), Double)
                obj.TienCK = CType(obj.m_Price, Double) - obj.GiasauCK
                obj.TongTienCK = obj.TienCK * obj.f_Quantity

                ' Without Is_Lamtrongia the total is built from the unrounded discounted price and
                ' rounded once with FormatTotalRow; with it, the already-rounded GiasauCK is
                ' multiplied by the quantity, so the two can differ by rounding.
                If Not Is_Lamtrongia Then
                    obj.m_Total = CType(Format(obj.f_Quantity * CType(obj.m_Price - obj.m_Discount, Double) * (1 - obj.f_Discount / 100) * (1 - obj.f_Discount2 / 100), FormatTotalRow), Double)
                Else
                    obj.m_Total = obj.f_Quantity * obj.GiasauCK
                End If
                ' The Double line totals are summed into a Decimal Amount; a Nothing list leaves
                ' both sums at zero, and those zeros are still shown.
                Amount += obj.m_Total
                Qty += obj.f_Quantity
            Next
        End If
        grid.Rows.Refresh(RefreshRow.None)
        ' After the quantity label and the formatted total, SubTotalVAT_Dis continues with
        ' IsResetPay.
        GroupBottom1.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng: ", 1497) & Qty
        txtTotalDiscount.Text = Format(Amount, FormatTotal)
        SubTotalVAT_Dis(IsResetPay, True)
        f_CellUpdate = True
    End Sub
End Class
