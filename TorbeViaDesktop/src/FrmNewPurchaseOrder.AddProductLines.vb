' Methods for the purchase order form that fill it from an existing record and add product lines
' to its detail grid. CopyInfo, LoadQuoteInfo and LoadOrderInfo each call LoadInfo with a
' different mode, then reset the number, dates, audit fields and navigation buttons so the result
' saves as a new order. AddMultiProduct turns a barcode or the product-grid selection into product
' IDs, looks up each one's price level and hands it to AddProduct. AddProduct builds an
' MPR_PurchaseOrderDetail with unit, price, discounts and a per-store stock summary, then merges
' it into a matching line or appends it to the list bound to grid. The form field
' bExistsPriceLevel must be set before each AddProduct call, because AddProduct reads it when
' choosing the price.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.TransHQ
Imports Microsoft.Office.Interop
Imports TorbeVia.Barcode

Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the record in mode 0 and marks the form as a copy, then clears everything that
    ''' identifies the saved record. The end date is set to the local clock here, while the order
    ''' date comes from ModMain.ngayserver.
    ''' </summary>
    Public Sub CopyInfo(ByVal SID As String)
        isCopy = True
        ' The identity fields are reset only after LoadInfo, because LoadInfo fills them from the
        ' source record.
        LoadInfo(SID, 0, True, False, False)
        txtIDSort.Text = "0"
        m_OldNumID = 0
        ' m_OldNumID and txtIDSort are zeroed first so that getNumberID treats the form as a new
        ' document.
        getNumberID()
        txtSID.Text = ""
        dtOrderDate.Value = ModMain.ngayserver()
        dtEndDate.Value = Now
        chFinish.Checked = False
        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
        ' Record navigation is hidden because the form no longer shows a stored record.
        ' Save-and-close is shown so the copy can be saved in one step.
        tbManager.Tools("btnFirst").SharedProps.Visible = False
        tbManager.Tools("btnPre").SharedProps.Visible = False
        tbManager.Tools("btnNext").SharedProps.Visible = False
        tbManager.Tools("btnLast").SharedProps.Visible = False
        tbManager.Tools("btnSaveClose").SharedProps.Visible = True
        txtNumID.Focus()
        txtNumID.SelectAll()
    End Sub

    ''' <summary>
    ''' Loads a quote in mode 1. Inside this method isCopy is the parameter, which hides the form
    ''' field that CopyInfo sets. The copy reset at the end runs even when s_Quote_ID is empty, so a
    ''' caller can reset the form without loading anything.
    ''' </summary>
    Public Sub LoadQuoteInfo(ByVal s_Quote_ID As String, ByVal isAdd As Boolean, ByVal isFromQuote As Boolean, ByVal isCopy As Boolean)
        If s_Quote_ID <> "" Then
            LoadInfo(s_Quote_ID, 1, isAdd, isFromQuote, False)
            If isAdd Then
                txtIDSort.Text = "0"
                m_OldNumID = 0
                getNumberID()
                txtSID.Text = ""
                dtOrderDate.Value = ModMain.ngayserver()
                ' Unlike the copy path, a new order built from a quote gets an end date equal to
                ' its order date.
                dtEndDate.Value = dtOrderDate.Value
                chFinish.Checked = False
                txtCreator.Text = ""
                txtEditor.Text = ""
                txtDateCreate.Text = ""
                txtDateEdit.Text = ""
                tbManager.Tools("btnFirst").SharedProps.Visible = False
                tbManager.Tools("btnPre").SharedProps.Visible = False
                tbManager.Tools("btnNext").SharedProps.Visible = False
                tbManager.Tools("btnLast").SharedProps.Visible = False
                If Not tbManager.Tools("btnSaveClose").SharedProps.Visible Then
                    tbManager.Tools("btnSaveClose").SharedProps.Visible = True
                End If
            End If
            txtNumID.Focus()
            txtNumID.SelectAll()

        End If
        ' If isAdd and isCopy are both true, the reset runs twice. The second pass takes a fresh
        ' number again and sets the end date to Now.
        If isCopy Then
            txtIDSort.Text = "0"
            m_OldNumID = 0
            getNumberID()
            txtSID.Text = ""
            dtOrderDate.Value = ModMain.ngayserver()
            dtEndDate.Value = Now
            chFinish.Checked = False
            txtCreator.Text = ""
            txtEditor.Text = ""
            txtDateCreate.Text = ""
            txtDateEdit.Text = ""
            tbManager.Tools("btnFirst").SharedProps.Visible = False
            tbManager.Tools("btnPre").SharedProps.Visible = False
            tbManager.Tools("btnNext").SharedProps.Visible = False
            tbManager.Tools("btnLast").SharedProps.Visible = False
            If Not tbManager.Tools("btnSaveClose").SharedProps.Visible Then
                tbManager.Tools("btnSaveClose").SharedProps.Visible = True
            End If
            txtNumID.Focus()
            txtNumID.SelectAll()

        End If
    End Sub
    ''' <summary>
    ''' Loads an order in mode 2 and always treats the result as a new document. isFromOrder is
    ''' passed to LoadInfo as its last argument.
    ''' </summary>
    Public Sub LoadOrderInfo(ByVal s_Order_ID As String, ByVal isFromOrder As Boolean)
        If s_Order_ID <> "" Then
            LoadInfo(s_Order_ID, 2, True, False, isFromOrder)
            txtIDSort.Text = "0"
            m_OldNumID = 0
            getNumberID()
            txtSID.Text = ""
            dtOrderDate.Value = ModMain.ngayserver()
            dtEndDate.Value = dtOrderDate.Value
            chFinish.Checked = False
            txtCreator.Text = ""
            txtEditor.Text = ""
            txtDateCreate.Text = ""
            txtDateEdit.Text = ""
            tbManager.Tools("btnFirst").SharedProps.Visible = False
            tbManager.Tools("btnPre").SharedProps.Visible = False
            tbManager.Tools("btnNext").SharedProps.Visible = False
            tbManager.Tools("btnLast").SharedProps.Visible = False
            If Not tbManager.Tools("btnSaveClose").SharedProps.Visible Then
                tbManager.Tools("btnSaveClose").SharedProps.Visible = True
            End If

            txtNumID.Focus()
            txtNumID.SelectAll()

        End If
    End Sub

    ''' <summary>
    ''' Fills both object combos from the same table, so picking by name or by code selects the same
    ''' s_ID. An "add new" row with s_ID "-1" is put at index 0, which means the first real object
    ''' is at row 1.
    ''' </summary>
    Private Function LoadObject() As DataTable
        ' "-1" is sent to getListByUser as the group when no object group is chosen.
        Dim objType As String = "-1"
        If Not CboObjectGroup.Value Is Nothing Then objType = CType(CboObjectGroup.Value, String)

        Dim Records As DataTable = bObject.getListByUser(True, ModMain.m_UIDLogin, objType, "", False)
        ' The placeholder row is added only when a table came back. A Nothing table leaves the
        ' combos with no rows, which falls through to clearing their values.
        If Not IsNothing(Records) Then
            Dim NewRow As DataRow = Records.NewRow
            NewRow.Item("s_ID") = "-1"
            NewRow.Item("s_Object_ID") = ModMain.m_AddNew
            NewRow.Item("s_Name") = ModMain.m_AddNew
            NewRow.Item("b_valid") = True
            Records.Rows.InsertAt(NewRow, 0)
        End If

        cboObject.DisplayMember = "s_Name"
        cboObject.ValueMember = "s_ID"
        cboObject.DataSource = Records

        cboObjectID.DisplayMember = "s_Object_ID"
        cboObjectID.ValueMember = "s_ID"
        cboObjectID.DataSource = Records

        ' More than one row means at least one real object besides the placeholder. That object is
        ' auto-selected on page load or when the SelectDefaultObject setting is on, and
        ' ChangeObject and ShowPriceLevel run as if the user had picked it.
        If cboObject.Rows.Count > 1 Then
            If fPageLoad OrElse My.Settings.SelectDefaultObject Then
                cboObject.Rows(1).Activated = True
                Call ChangeObject()
                ShowPriceLevel("")
            End If

        Else
            cboObject.Value = Nothing
            cboObjectID.Value = Nothing
        End If
        Return Records
    End Function

    ''' <summary>
    ''' Passes the barcode, both search boxes and the text-change flag to the shared product-grid
    ''' filter.
    ''' </summary>
    Private Sub FilterProduct()
        ModMain.FilterProductNew(GridProduct, txtBarcode, txtFind1, txtFind2, fTextChange, Ch2.Checked)
    End Sub
    ''' <summary>
    ''' Appends a line for Product_ID, or adds Qty to a matching existing line when summing is
    ''' enabled. A Price of 0 or -1 means the caller gave no price. fPer2 = -1 keeps the detail's
    ''' own second discount, while its default of 0 sets that discount to zero.
    ''' </summary>
    Public Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double, ByVal Price As Double, ByVal isSubTotal As Boolean, ByVal IsFocusQty As Boolean, _
                          Optional ByVal fPer As Double = 0, Optional ByVal mPer As Double = 0, Optional ByVal sUnit As String = "", Optional ByVal Note As String = "", _
                          Optional ByVal IsImport As Boolean = False, Optional ByVal fPer2 As Double = 0)
        Dim Product As MProduct = bPro.getInfo(Product_ID, False)
        ' An empty s_ID from getInfo is taken to mean that no product was found, and the call does
        ' nothing.
        If Product.s_ID = "" Then Exit Sub
        If Not Product.b_Visible Then
            ShowMsg("Mặt hàng [" & Product.s_Product_ID & "] không có hiệu lực", m_MsgCaption)
            Exit Sub
        End If
        Dim currRow As UltraGridRow = GridProduct.ActiveRow
        Dim currRowExist As Boolean = False
        ' GiaGanNhat is skipped when the active row of GridProduct already holds this product. The
        ' _dtNear, _DisNear, _PriceNear and _QtyNear values copied onto the new line are read from
        ' the form either way.
        If Not currRow Is Nothing AndAlso currRow.Index <> -1 Then
            If currRow.Cells("s_ID").Value.ToString = Product.s_ID Then
                currRowExist = True
            End If
        End If
        If Not currRowExist Then
            GiaGanNhat(Product.s_ID)
        End If

        Dim Records As DataTable = bPro.getListUnitSale("", "", Product.s_ID)

        '-------------- Ton kho ------------
        Dim StoreList As String = ""
        Dim StoreDefault As String = ""
        ' The first store row becomes the line's default store. Every store is checked for stock
        ' as of this order's number and date, and stores with zero stock are left out of Note2.
        If grdStore.Rows.Count > 0 Then
            StoreDefault = CType(grdStore.Rows(0).Cells("s_ID").Value, String)
            Dim OrderNo As String = txtSID.Text
            Dim OrderDate As Date = dtOrderDate.Value
            For Each oneRow As UltraGridRow In grdStore.Rows
                Dim Store_ID As String = CType(oneRow.Cells("s_ID").Value, String)
                Dim StoreID As String = CType(oneRow.Cells("s_Store_ID").Value, String)
                Dim SlgHang As Double = ModMain.SlgHangTonKho(Store_ID, Product.s_ID, OrderNo, OrderDate)
                Dim conversion As Double = 1
                Dim UnitDefault As String = Product.s_Unit
                ' Stock is shown in the unit flagged b_DefaultInstock. A missing or zero
                ' conversion falls back to the base unit alone.
                Dim drSetDefaultUnit As DataRow() = Records.Select("s_Product_ID='" & Product.s_ID.Replace("'", "''") & "'", "b_DefaultInstock desc")
                If drSetDefaultUnit.Length > 0 Then
                    conversion = drSetDefaultUnit(0)("f_ConvertedQuantity")
                    UnitDefault = drSetDefaultUnit(0)("s_Unit").ToString()
                End If
                If conversion = 0 Then conversion = 1
                If SlgHang <> 0 Then
                    Dim slg As String = Format(SlgHang, m_strFormatNum) & Product.s_Unit
                    ' Splits stock into whole stock units plus a base-unit remainder. For example,
                    ' 25 on hand with a conversion of 12 gives d = 2 and m = 1, shown as "2 <stock
                    ' unit>+1 <base unit>". Because Math.Truncate rounds toward zero, -25 gives -2
                    ' and -1.
                    If conversion > 1 Then
                        Dim d As Double = 0
                        Dim m As Double = 0
                        d = Math.Truncate(SlgHang / conversion)
                        m = SlgHang - d * conversion
                        If d <> 0 Then
                            If m <> 0 Then
                                slg = Format(d, "#,##0.##") & " " & UnitDefault & "+" & Format(m, "#,##0.##") & " " & Product.s_Unit & " "
                            Else
                                slg = Format(d, "#,##0.##") & " " & UnitDefault & " "
                            End If
                        Else
                            If m <> 0 Then
                                slg = Format(m, "#,##0.##") & " " & Product.s_Unit & " "
                            End If
                        End If
                    End If
                    ' Entries are joined as "StoreCode: quantity; StoreCode: quantity".
                    If StoreList = "" Then
                        StoreList = StoreID & ": " & slg
                    Else
                        StoreList = StoreList & "; " & StoreID & ": " & slg
                    End If

                End If
            Next
        End If
        Dim newPurchase As New MPR_PurchaseOrderDetail
        Dim Records1 As IList(Of MPR_PurchaseOrderDetail) = CType(grid.DataSource, IList(Of MPR_PurchaseOrderDetail))

        ' The ordinal continues from the current line count, so it is 1 on an empty order.
        newPurchase.i_Ordinal = Records1.Count + 1
        newPurchase.s_Product_ID = Product.s_ID
        newPurchase.Product_IDchar = Product.s_Product_ID
        newPurchase.Product_Name = Product.s_Name
        newPurchase.f_Quantity = Qty
        newPurchase.s_Store_ID = StoreDefault

        ' Only one discount kind is set. A percentage from the caller comes first, then a money
        ' amount, and otherwise the product's own default percentage.
        If fPer <> 0 Then
            newPurchase.f_Discount = fPer
        ElseIf mPer <> 0 Then
            newPurchase.m_Discount = mPer
        Else
            newPurchase.f_Discount = Product.f_Discount
        End If
        If fPer2 <> -1 Then
            newPurchase.f_Discount2 = fPer2
        End If
        newPurchase.s_Specification = Product.s_Specification
        newPurchase.s_Quantification = Product.s_Quantification
        newPurchase.s_Color = Product.s_Color
        newPurchase.i_Grossweight = Product.i_Grossweight
        newPurchase.i_Netweight = Product.i_Netweight
        newPurchase.f_VAT = Product.f_taxVAT

        Dim dr As DataRow()
        ' With no unit given, the b_DefaultOrders unit sorts first. With a unit given, only that
        ' unit's row can match.
        If sUnit = "" Then
            dr = Records.Select("s_Product_ID='" & Product.s_ID.Replace("'", "''") & "'", "b_DefaultOrders desc")
        Else
            dr = Records.Select("s_Product_ID='" & Product.s_ID.Replace("'", "''") & "' AND s_Unit='" & sUnit.Replace("'", "''") & "'", "b_DefaultOrders desc")
        End If

        ' This is the default, -1 (no price) being 0. It stays when the price is 0 or -1 and the
        ' unit row has no positive Giaban.
        newPurchase.m_Price = If(Price = -1, 0, Price)
        If dr.Length > 0 Then
            newPurchase.s_Unit = ModMain.IsNull(dr(0)("s_Unit"), "")
            newPurchase.f_Convert = ModMain.IsNull(dr(0)("f_ConvertedQuantity"), 0)
            ' For imports with an explicit price and unit, the price is taken as already per that
            ' unit and is not scaled.
            If IsImport AndAlso Not Price = 0 AndAlso Not Price = -1 AndAlso sUnit <> "" Then
                newPurchase.m_Price = Price
            Else
                If Price = 0 OrElse Price = -1 Then
                    Dim sellPrice As Double = ModMain.IsNull(dr(0)("Giaban"), 0)
                    If sellPrice > 0 Then
                        newPurchase.m_Price = sellPrice
                    End If
                Else
                    ' A given price is treated as per base unit and scaled by the conversion. For
                    ' example, 5,000 with f_Convert 12 gives 60,000.
                    newPurchase.m_Price = Price * newPurchase.f_Convert
                End If
                ' When no price level applied, a positive Giaban for the unit replaces the price,
                ' including a price the caller passed in.
                If Not bExistsPriceLevel Then
                    Dim sellPrice As Double = ModMain.IsNull(dr(0)("Giaban"), 0)
                    If sellPrice > 0 Then
                        newPurchase.m_Price = sellPrice
                    End If
                End If
            End If

        Else
            ' With no sale-unit row, the line uses the product's base unit with conversion 1, and
            ' the product's unit price when no price was given.
            If Price = 0 OrElse Price = -1 Then
                newPurchase.m_Price = Product.m_UnitPrice
            Else
                newPurchase.m_Price = Price
            End If

            newPurchase.s_Unit = Product.s_Unit
            newPurchase.f_Convert = 1
        End If

        ' With summing on, a line is merged only if product, unit, both discount percentages, the
        ' money discount and the price all match. The merge adds only Qty, and the new detail
        ' object is dropped.
        If mbc.isSumQty Then
            Dim isExist As Boolean = False
            For Each idetail As MPR_PurchaseOrderDetail In Records1
                If idetail.s_Product_ID = newPurchase.s_Product_ID AndAlso idetail.s_Unit = newPurchase.s_Unit AndAlso idetail.f_Discount = newPurchase.f_Discount _
                    AndAlso idetail.f_Discount2 = newPurchase.f_Discount2 AndAlso idetail.m_Discount = newPurchase.m_Discount AndAlso idetail.m_Price = newPurchase.m_Price Then
                    idetail.f_Quantity = idetail.f_Quantity + Qty
                    isExist = True
                    Exit For
                End If
            Next
            If isExist Then
                grid.Rows.Refresh(RefreshRow.ReloadData)
                If isSubTotal Then SubTotal()
                Exit Sub
            End If
        End If
        newPurchase.dtNear = _dtNear
        newPurchase.DisNear = _DisNear
        newPurchase.PriceNear = _PriceNear
        newPurchase.QtyNear = _QtyNear
        ' m_OriPrice keeps the price as it was first set. m_Total is quantity times price, with no
        ' discount applied.
        newPurchase.m_OriPrice = newPurchase.m_Price
        newPurchase.m_Total = newPurchase.f_Quantity * Convert.ToDouble(newPurchase.m_Price)
        newPurchase.s_Note = Note
        newPurchase.Note2 = StoreList
        Records1.Add(newPurchase)
        ' The same list is bound again and the rows are reloaded so that the grid shows the added
        ' item.
        grid.DataSource = Records1
        grid.Rows.Refresh(RefreshRow.ReloadData)
        If isSubTotal Then SubTotal()
        ' Focus moves to the new line's quantity only during page load and when the caller asks
        ' for it. It goes to the last row because new lines are always appended.
        If IsFocusQty And fPageLoad Then
            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Activated = True
            If grid.ActiveCell.CanEnterEditMode Then
                grid.PerformAction(UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").SelectAll()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns False when there is no barcode or product row to add, or when the barcode cannot be
    ''' resolved, and True once something was added. d_VAT holds the quantity to add: it is the
    ''' value in txtQuantity if that is numeric and above zero, otherwise 1.
    ''' </summary>
    Private Function AddMultiProduct(Optional ByVal Barcode As Boolean = False) As Boolean
        Dim d_VAT As Double = 1
        If IsNumeric(txtQuantity.Text) AndAlso txtQuantity.Text > 0 Then
            d_VAT = txtQuantity.Text
        End If
        Dim s_ObjectGroup_ID As String = ""
        Dim s_Object_ID As String = ""
        Dim CurrRow As UltraGridRow = cboObject.ActiveRow
        ' Object and group IDs come from the active object row and stay empty when none is
        ' selected. GetPriceLevel uses them.
        If Not CurrRow Is Nothing AndAlso CurrRow.Index <> -1 Then
            s_ObjectGroup_ID = CurrRow.Cells("s_ObjectGroup_ID").Value.ToString
            s_Object_ID = CurrRow.Cells("s_ID").Value.ToString
        End If

        Dim s_PriceLevel_ID As String = ""
        ' The price-level ID is taken only when the mbc.b_ApplyPrice setting allows it.
        If mbc.b_ApplyPrice AndAlso (Not cboPrice.ActiveRow Is Nothing) Then
            s_PriceLevel_ID = CType(cboPrice.ActiveRow.Cells("Level_ID").Value, String)
        End If

        Dim myp As MProduct
        Dim s_product_ID As String
        Dim myPriceLevel As MProduct


        Dim UnitPrice As Double = 0
        ' Barcode path. PhantichCan is tried first on the barcode text, and if it returns "" the
        ' raw text is used. getCode then turns the code into a product ID, and a blank result is
        ' reported as an undefined code.
        If chkNoFilterProduct.Checked OrElse Barcode Then
            If txtBarcode.Text = "" Then
                Exit Function
            End If
            s_product_ID = txtBarcode.Text
            s_product_ID = PhantichCan(txtBarcode.Text, d_VAT)
            If s_product_ID = "" Then
                s_product_ID = txtBarcode.Text
            End If
            Dim m_Unit As String = ""
            s_product_ID = bPro.getCode(s_product_ID, m_Unit)
            If s_product_ID = "" Then
                ShowMsgMultiLang("Mã hàng chưa được định nghĩa!", 1002)
                txtBarcode.Focus()
                Return False
            End If
            myPriceLevel = ModMain.GetPriceLevel(s_product_ID, s_PriceLevel_ID, s_ObjectGroup_ID, s_Object_ID)
            UnitPrice = myPriceLevel.m_UnitPrice
            ' bExistsPriceLevel is set just before AddProduct because AddProduct reads it to
            ' decide whether Giaban can replace the price.
            bExistsPriceLevel = myPriceLevel.b_Visible
            AddProduct(s_product_ID, d_VAT, UnitPrice, True, True, myPriceLevel.f_Discount, 0, "", "", False, myPriceLevel.f_Discount2)
            Return True
        End If
        ' With zero or one selected rows the active row is used, and currRow here is the same
        ' local as CurrRow above, since VB names are not case-sensitive. The chosen price level is
        ' kept only if the price combo's row belongs to that product.
        If GridProduct.Selected.Rows Is Nothing OrElse GridProduct.Selected.Rows.Count = 0 OrElse GridProduct.Selected.Rows.Count = 1 Then
            currRow = GridProduct.ActiveRow
            If currRow Is Nothing OrElse currRow.Index = -1 Then
                Exit Function
            End If
            If cboPrice.ActiveRow Is Nothing OrElse Not cboPrice.ActiveRow.Cells("s_Product_ID").Value.ToString = currRow.Cells("s_ID").Value.ToString Then
                s_PriceLevel_ID = ""
            End If
            myp = ModMain.GetPriceLevel(currRow.Cells("s_ID").Value.ToString, s_PriceLevel_ID, s_ObjectGroup_ID, s_Object_ID)
            UnitPrice = myp.m_UnitPrice
            bExistsPriceLevel = myp.b_Visible
            AddProduct(currRow.Cells("s_ID").Value, d_VAT, UnitPrice, True, True, myp.f_Discount, 0, "", "", False, myp.f_Discount2)
        Else
            For Each row As UltraGridRow In GridProduct.Selected.Rows
                ' The price level is dropped for each selected row whose product differs from the
                ' active price row.
                Dim rowPriceLevel_ID As String = s_PriceLevel_ID
                If cboPrice.ActiveRow Is Nothing OrElse Not cboPrice.ActiveRow.Cells("s_Product_ID").Value.ToString = row.Cells("s_ID").Value.ToString Then
                    rowPriceLevel_ID = ""
                End If
                myPriceLevel = ModMain.GetPriceLevel(row.Cells("s_ID").Value.ToString, rowPriceLevel_ID, s_ObjectGroup_ID, s_Object_ID)
                UnitPrice = myPriceLevel.m_UnitPrice
                bExistsPriceLevel = myPriceLevel.b_Visible
                AddProduct(row.Cells("s_ID").Value, d_VAT, UnitPrice, True, True, myPriceLevel.f_Discount, 0, "", "", False, myPriceLevel.f_Discount2)
            Next
            ' Each AddProduct call in the loop already subtotals. This final subtotal and the
            ' focus move run once after the whole batch.
            SubTotal()
            Call FocusQuantityGrid()
        End If

        Return True
    End Function

End Class
