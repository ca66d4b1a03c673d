' Builds and maintains the line items of a quote form's grid and assembles the quote for saving.
' AddProduct looks up a product and resolves its sale unit, price and discounts. It then either
' adds the quantity to a matching grid row, when mbc.isSumQty is set, or appends a new row to the
' grid's bound DataTable, optionally recomputing totals and focusing the quantity cell. setInfo
' reads the header controls and every grid row into an MLS_Quote with one MPR_Quote per row,
' mapping each unit name back to a unit ID from bPro.getListUnitSale. Security and LoadLang set
' control availability and captions from the logged-in user's permissions and m_Lang.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmNewQuote
    Inherits System.Windows.Forms.Form

    'Cấu hình quyền

    Public Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double, ByVal Price As Double, ByVal IsSubTotal As Boolean, ByVal IsFocusQty As Boolean, Optional ByRef IsOK As Boolean = True, Optional ByVal fPer As Double = 0, Optional ByVal mPer As Double = 0, Optional ByVal sUnit As String = "", Optional ByVal Note As String = "", Optional ByVal IsImport As Boolean = False, Optional ByVal fPer2 As Double = 0)
        Dim s_Msg As String
        ' The grid must be bound to a DataTable; if not, the method returns and leaves IsOK at the
        ' caller's value, which defaults to True.
        If grid.DataSource Is Nothing Then Exit Sub
        With CType(grid.DataSource, DataTable)
            Dim info As MProduct = bPro.getInfo(Product_ID, False)
            ' An empty s_ID from getInfo means the product was not found, and IsOK = False tells
            ' the caller that nothing was added.
            If info.s_ID = "" Then
                s_Msg = "Không tìm thấy hàng hóa có mã hàng: [" & Product_ID & "]"
                If m_Lang <> 1 Then s_Msg = clsLang.getLang(m_Lang, 1325) & ": [" & Product_ID & "]"
                ShowMsg(s_Msg, m_MsgCaption)
                IsOK = False
                Exit Sub
            End If

            ' Kiểm tra xem mặt hàng có hiển thị không
            If Not info.b_Visible Then
                ShowMsg("Mặt hàng [" & info.s_Product_ID & "] không có hiệu lực", m_MsgCaption)
                IsOK = False
                Exit Sub
            End If

            Dim row As DataRow
            ' Each new row gets a fresh GUID key and is linked to OrderID. It keeps both the
            ' internal product ID (s_ID) and the display code (s_Product_ID), and the f_QD1 to
            ' f_QD5 fields start at 0.
            row = .NewRow
            row("s_ID") = System.Guid.NewGuid.ToString
            row("s_Order_ID") = OrderID
            row("s_Product_ID") = info.s_ID
            row("ProductID") = info.s_Product_ID
            row("ProductName") = info.s_Name
            row("f_QD1") = 0
            row("f_QD2") = 0
            row("f_QD3") = 0
            row("f_QD4") = 0
            row("f_QD5") = 0
            row("f_taxVAT") = info.f_taxVAT
            row("f_Quantity") = Qty
            row("s_Specification") = info.s_Specification
            row("s_Quantification") = info.s_Quantification
            row("s_Color") = info.s_Color
            row("i_Grossweight") = info.i_Grossweight
            row("i_Netweight") = info.i_Netweight

            Dim dt As DataTable = bPro.getListUnitSale("", "", info.s_ID)
            Dim dr() As DataRow = Nothing
            If sUnit = "" Then
                ' With no sUnit, the first unit row returned for the product is used; otherwise
                ' only the named unit matches. Single quotes are doubled so the filter expression
                ' stays valid.
                dr = dt.Select("s_Product_ID='" & info.s_ID.Replace("'", "''") & "'")
            Else
                dr = dt.Select("s_Product_ID='" & info.s_ID.Replace("'", "''") & "' AND s_Unit='" & sUnit.Replace("'", "''") & "'")
            End If
            If dr.Length > 0 Then
                row("s_Unit") = IsNull(dr(0)("s_Unit"), "")
                row("f_Exchange") = CDbl(IsNull(dr(0)("f_ConvertedQuantity"), 0))
                ' Price values of 0 and -1 both mean no price was supplied. An import with an
                ' explicit unit and a real price keeps that price as given. Otherwise the price is
                ' scaled by f_Exchange: Price 10 with exchange 12 gives 120, while 0 or -1 gives 0
                ' and is then replaced by a positive Giaban from the unit row.
                If IsImport AndAlso Not (Price = 0 OrElse Price = -1) AndAlso sUnit <> "" Then
                    row("m_Price") = Price
                Else
                    row("m_Price") = If(Price = -1, 0, Price) * row("f_Exchange")
                    If Price = 0 OrElse Price = -1 Then
                        Dim dblPrice As Double = CDbl(IsNull(dr(0)("Giaban"), 0))
                        If dblPrice > 0 Then row("m_Price") = dblPrice
                    End If
                    ' Nếu không có bảng giá trong bảng giá
                    If Not bExistsPriceLevel Then
                        ' Without a price level, a positive Giaban overrides even a supplied
                        ' price: Price 10 and exchange 12 give 120, but a Giaban of 150 sets 150.
                        Dim DoubLePrice As Double = CDbl(IsNull(dr(0)("Giaban"), 0))
                        If DoubLePrice > 0 Then row("m_Price") = DoubLePrice
                    End If
                End If
            Else
                ' When no unit row matches, the product's own unit is used with exchange 1, and a
                ' price of 0 or -1 falls back to info.m_UnitPrice.
                row("s_Unit") = info.s_Unit
                row("f_Exchange") = 1
                If Not (Price = -1 OrElse Price = 0) Then
                Else
                    Price = info.m_UnitPrice
                End If
                row("m_Price") = Price
            End If

            row("f_VAT") = info.f_taxVAT
            row("f_Discount2") = 0
            'Chiết khấu
            row("f_Discount") = 0
            row("m_Discount") = 0
            ' The percentage fPer takes precedence over the amount mPer. When both are 0, the
            ' product's default percentage applies, so at most one of f_Discount and m_Discount is
            ' nonzero here.
            If fPer <> 0 Then
                row("f_Discount") = fPer
            ElseIf mPer <> 0 Then
                row("m_Discount") = mPer
            Else
                row("f_Discount") = info.f_Discount
            End If

            ' With fPer2 at -1, the second discount stays at 0.
            If fPer2 <> -1 Then row("f_Discount2") = fPer2

            ' A grid row matches only when product, unit, price and all three discounts are equal.
            ' The match gets Qty added, for example 2 + 3 = 5, and the new row is discarded, so
            ' IsFocusQty is not applied in that case.
            If mbc.isSumQty = True Then
                Dim existRow As Boolean = False
                Dim iRow As Integer
                For iRow = 0 To grid.Rows.Count - 1
                    If grid.Rows(iRow).Cells("s_Product_ID").Value = info.s_ID AndAlso _
                       grid.Rows(iRow).Cells("s_Unit").Value = row("s_Unit") AndAlso _
                       grid.Rows(iRow).Cells("m_Price").Value = row("m_Price") AndAlso _
                       grid.Rows(iRow).Cells("f_Discount").Value = row("f_Discount") AndAlso _
                       grid.Rows(iRow).Cells("f_Discount2").Value = row("f_Discount2") AndAlso _
                       grid.Rows(iRow).Cells("m_Discount").Value = row("m_Discount") Then
                        grid.Rows(iRow).Cells("f_Quantity").Value += Qty
                        existRow = True
                        Exit For
                    End If
                Next

                If existRow Then
                    ' The cell was changed directly, so the grid display is refreshed before the
                    ' totals are recomputed.
                    grid.Rows.Refresh(RefreshRow.None)
                    If IsSubTotal Then SubTotal()
                    Exit Sub
                End If
            End If


            row("s_Note") = ""
            row("i_IDSort") = 0
            ' OriginalPrice keeps the resolved price as it was when the line was added.
            row("OriginalPrice") = row("m_Price")
            .Rows.Add(row)
            ' Reassigning the DataSource rebinds the grid so the new row is visible before
            ' SubTotal runs. FocusQuantityGrid then targets the last grid row.
            grid.DataSource = CType(grid.DataSource, DataTable)
            If IsSubTotal Then SubTotal()
            If IsFocusQty Then FocusQuantityGrid()
        End With
    End Sub

    ''' <summary>
    ''' Filters the default view of cboPrice's table by product code, selects the first remaining
    ''' combo row and returns the combo value. It returns 0 when there is no source or no row, and
    ''' the RowFilter stays set afterwards.
    ''' </summary>
    Private Function GetPriceOld(ByVal ProductID As String) As Double
        Dim dtPrice As DataTable
        dtPrice = cboPrice.DataSource
        GetPriceOld = 0
        If dtPrice IsNot Nothing Then
            dtPrice.DefaultView.RowFilter = "Product_ID='" & ProductID.ToString.Replace("'", "''") & "'"
            If cboPrice.Rows.Count > 0 Then
                cboPrice.Rows(0).Selected = True
                GetPriceOld = CDbl(cboPrice.Value)
            End If
        End If
    End Function

    Private Sub FocusQuantityGrid()
        Try
            ' Works only after the page has loaded. It activates the last row's quantity cell and
            ' enters edit mode with the text selected, so typing replaces the quantity. Any
            ' exception while focusing is swallowed, so a failed focus does not interrupt adding a
            ' product.
            If fPageLoad = True Then
                grid.Focus()
                grid.Rows(grid.Rows.Count - 1).Activated = True
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Activated = True
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Selected = True
                If grid.ActiveCell.CanEnterEditMode Then
                    grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").IsInEditMode = True
                    grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").SelectAll()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnRemove_Pro_Click()
        If grid.ActiveRow Is Nothing OrElse grid.ActiveRow.Index = -1 Then Exit Sub
        ' Selected rows are copied into a list first, because deleting rows while enumerating
        ' grid.Selected.Rows would alter the collection being enumerated. Nothing is deleted when
        ' there is no active row.
        Dim selectedRows As New List(Of UltraGridRow)
        For Each row As UltraGridRow In grid.Selected.Rows
            selectedRows.Add(row)
        Next
        For Each row As UltraGridRow In selectedRows
            row.Delete()
        Next
    End Sub

    Private Sub btnFormatGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Frm As TorbeVia.Ulti.FrmFormatUltraGrid
        ' Opens two modal format dialogs in turn, keyed by the form's Name, first for grid and
        ' then for gridProduct, and disposes each one after it closes.
        Frm = New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Me.grid, m_Lang)
        Frm.ShowDialog()
        Frm.Dispose()
        Frm = New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Me.gridProduct, m_Lang)
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' A quote that carries an HQ source ID is locked against adding products.
        If txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Báo giá được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1323)
            Return
        End If
        AddMultiProduct(False)
    End Sub


    Private Sub Security()
        Dim FuncLink As MFuncRight
        Dim FuncEditInvoice As MFuncRight
        ' Permission 28 supplies the add flag (f_SecA) and the update flag (f_SecE); without
        ' update rights the edit toolbar button is disabled.
        FuncEditInvoice = getPermitFunc(m_UIDLogin, 28)
        'Quyền chỉnh sửa số hoặc ngày hóa đơn
        FuncLink = getPermitFunc(m_UIDLogin, 91)
        If FuncLink.R = False Then
            txtNumID.Enabled = False
            txtDateID.Enabled = False
        End If
        f_SecA = FuncEditInvoice.A
        f_SecE = FuncEditInvoice.U
        If f_SecE = False Then
            tbManager.Tools("btnEdit").SharedProps.Enabled = False
        End If

        ' The employee link is enabled exactly when the employee combo is.
        dtpCreateDate.Enabled = ChangeInvDate()
        cboEmployee.Enabled = ChangeEmpCreateInv()
        lnkEmployee.Enabled = cboEmployee.Enabled

        'Thêm quyền sửa giá bán của sản phẩm
        T_AddProduct.Visible = getPermitFunc(m_UIDLogin, 10).A
    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New Windows.Forms.ContextMenuStrip() {ctMenuDiscount}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)

        ' Three status captions indexed 0 to 2, which are the index values setInfo saves as
        ' i_Status. They are replaced by translated text when m_Lang is not 1.
        cboStatus.Items.Item(0) = "Đang báo giá"
        cboStatus.Items.Item(1) = "Thành công"
        cboStatus.Items.Item(2) = "Thất bại"
        If m_Lang <> 1 Then
            cboStatus.Items.Item(0) = clsLang.getLang(m_Lang, 569)
            cboStatus.Items.Item(1) = clsLang.getLang(m_Lang, 570)
            cboStatus.Items.Item(2) = clsLang.getLang(m_Lang, 571)
        End If
    End Sub


    Private Sub FormatLang()
        Dim Frm As FrmFormatLangForm
        ' Opens a non-modal form over ctMenuProduct and tbManager.
        Frm = New FrmFormatLangForm(New Windows.Forms.ContextMenuStrip() {ctMenuProduct}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Frm.Show()
    End Sub

    Private Function setInfo() As MLS_Quote
        Dim _Quote As New MLS_Quote
        _Quote.s_IDFromHQ = txtSIDFromHQ.Text
        _Quote.s_ID = txtSID.Text
        ' The order ID joins the number and date text with a hyphen: "12" and "05" give "12-05".
        _Quote.s_Order_ID = txtNumID.Text & "-" & txtDateID.Text
        _Quote.dt_CreateDate = dtpCreateDate.Value
        _Quote.dt_ValidDate = dtpValidDate.Value
        _Quote.b_Valid = chkValid.Checked
        _Quote.s_Object_ID = cboObject.Value
        _Quote.s_Employee_ID = cboEmployee.Value
        _Quote.s_Currency = txtCurrency.Text
        _Quote.s_Word = clsu.convertMoney(CDec(txtEndTotal.Text), m_SysCurChar)
        ' A tax entry of "-" or blank is stored as -1; any other value is converted from the combo
        ' text.
        _Quote.f_VAT = IIf(cboTax.Text = "-" Or cboTax.Text.Trim = "", -1, cboTax.Text)
        _Quote.m_VAT = CDec(txtTotalTax.Text)
        _Quote.m_Total1 = CDec(txtTotalDiscount.Text)
        _Quote.m_Discount = CDec(txtDiscount.Text)
        ' A blank percent is written back as 0 so that CDbl succeeds. The other CDec calls expect
        ' numeric text in their boxes.
        If txtPercent.Text = "" Then txtPercent.Text = 0
        _Quote.f_Deduction = CDbl(txtPercent.Text)
        _Quote.m_Deduction = CDec(txtMPercent.Text)
        _Quote.m_Total2 = CDec(txtEndTotal.Text)
        _Quote.s_Note = txtNote.Text
        _Quote.s_Status = cboStatus.Text
        _Quote.i_Status = cboStatus.SelectedIndex
        _Quote.i_TermID = cboPaymentTerm.Value
        _Quote.s_Creator = m_UIDLogin
        ' The logged-in user is recorded as both creator and editor, and both timestamps are Now.
        _Quote.s_Editor = m_UIDLogin
        _Quote.dt_Create = Now
        _Quote.dt_Edit = Now
        _Quote.ArrPRQuote = New List(Of MPR_Quote)
        ' Each grid row becomes an MPR_Quote linked by the quote's s_ID, not by the row's GUID.
        For Each row As UltraGridRow In grid.Rows
            Dim Add As New MPR_Quote
            Add.s_Order_ID = _Quote.s_ID
            Add.s_Product_ID = IsNull(row.Cells("s_Product_ID").Value, "")
            Dim dtUnit As DataTable
            dtUnit = bPro.getListUnitSale("", "", Add.s_Product_ID)
            Dim dr() As DataRow
            ' The unit name is mapped to its unit row ID for this product; when no row matches,
            ' the grid's unit text is stored as it is.
            dr = dtUnit.Select("s_Product_ID='" & Add.s_Product_ID.Replace("'", "''") & "' and s_Unit='" & row.Cells("s_Unit").Value.ToString.Replace("'", "''") & "'")
            If dr.Length > 0 Then
                Add.s_Unit = dr(0)("s_ID").ToString
            Else
                Add.s_Unit = IsNull(row.Cells("s_Unit").Value, "")
            End If
            Add.s1 = row.Cells("s1").Value.ToString
            Add.s2 = row.Cells("s2").Value.ToString
            Add.s3 = row.Cells("s3").Value.ToString
            Add.s4 = row.Cells("s4").Value.ToString
            Add.s5 = row.Cells("s5").Value.ToString
            Add.f_QD1 = IsNull(row.Cells("f_QD1").Value, 0)
            Add.f_QD2 = IsNull(row.Cells("f_QD2").Value, 0)
            Add.f_QD3 = IsNull(row.Cells("f_QD3").Value, 0)
            Add.f_QD4 = IsNull(row.Cells("f_QD4").Value, 0)
            Add.f_QD5 = IsNull(row.Cells("f_QD5").Value, 0)
            Add.f_Quantity = IsNull(row.Cells("f_Quantity").Value, 0)
            Add.f_Exchange = IsNull(row.Cells("f_Exchange").Value, 0)
            Add.m_Price = IsNull(row.Cells("m_Price").Value, 0)
            Add.f_Discount2 = IsNull(row.Cells("f_Discount2").Value, 0)
            Add.f_Discount = IsNull(row.Cells("f_Discount").Value, 0)
            Add.m_Discount = IsNull(row.Cells("m_Discount").Value, 0)
            Add.s_Note = IsNull(row.Cells("s_Note").Value, "")
            Add.f_VAT = IsNull(row.Cells("f_VAT").Value, 0)
            Add.QuidoiDVT = QuidoiDVT(Add.s_Product_ID, Add.f_Quantity, Add.f_Exchange, row.Cells("s_Unit").Value.ToString, Nothing)
            _Quote.ArrPRQuote.Add(Add)
        Next
        ' The contact ID is set only when the contact combo has a value.
        If cboContact.Value IsNot Nothing Then
            _Quote.s_ContactID = cboContact.Value()
        End If
        Return _Quote
    End Function
End Class
