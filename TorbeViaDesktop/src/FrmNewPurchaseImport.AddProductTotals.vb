' Builds and totals the line items of a purchase import form. Products picked in the product grid,
' or scanned by barcode, become new rows of the DataTable behind the detail grid, or are merged
' into a matching row. Then the line and document totals are recomputed. AddMultiProduct picks the
' products and quantity and calls AddProduct, which fills a row from the product record and its
' import unit. SubTotal rounds each row, sums ProTotal into txtTotalDiscount and passes discount
' and tax to the shared module routine; f_CellUpdate stays False while it rewrites rows. Other
' members show supplier debt, set tooltips, compare an edited document with its saved copy and
' check closed book periods.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.Model
Imports TorbeVia.BLL

Partial Public Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form

    Private Function AddMultiProduct(Optional ByVal Barcode As Boolean = False) As Boolean
        'Thêm nhiều bản ghi hàng hoá
        Dim Dr As UltraGridRow
        Dim dr1 As UltraGridRow
        Dim s_Product_ID As String
        Dim f_Quantity As Double = 1
        Dim f_IsSubTotal As Double
        Dim isQuantity As Integer
        ' Quantity defaults to 1, so a non-numeric, zero or negative entry such as "-2" or "abc"
        ' adds one unit.
        If IsNumeric(txtQuantity.Text) AndAlso CDbl(txtQuantity.Text) > 0 Then
            isQuantity = 1
        Else
            isQuantity = 0
        End If
        If isQuantity <> 0 Then
            f_Quantity = CDbl(txtQuantity.Text)
        End If
        ' -1 is non-zero, so the AddProduct call on the single-row path runs SubTotal by itself.
        f_IsSubTotal = -1
        ' The grid selection is used only when product filtering is on and the call is not for a
        ' barcode; otherwise the barcode text decides the product.
        If Not chkNoFilterProduct.Checked And Barcode = False Then
            ' With no selected rows or one, the active row is added and focus moves to its
            ' quantity. Several selected rows are each added with IsSubTotal 0, so totals are
            ' computed once after the loop.
            If GridProduct.Selected.Rows Is Nothing OrElse GridProduct.Selected.Rows.Count = 0 OrElse GridProduct.Selected.Rows.Count = 1 Then
                Dr = GridProduct.ActiveRow
                If Dr Is Nothing OrElse Dr.Index = -1 Then
                    Return False
                End If
                AddProduct(CStr(Dr.Cells("s_ID").Value), f_Quantity, f_IsSubTotal, -1, True)
            Else
                For Each dr1 In GridProduct.Selected.Rows
                    ' Price -1 keeps the product's own purchase price, and IsSubTotal 0 skips the
                    ' per-row recalculation.
                    AddProduct(CStr(dr1.Cells("s_ID").Value), f_Quantity, -1, 0, False)
                Next
                SubTotal()
                'Active và focus grid hàng hoá
                FocusQuantityGrid()
            End If
        Else
            If txtBarcode.Text = "" Then
                Return False
            End If
            Dim s_BarCode As String = txtBarcode.Text
            ' PhantichCan receives the raw barcode and the quantity; an empty result falls back to
            ' looking up the raw text as typed.
            s_BarCode = PhantichCan(txtBarcode.Text, f_Quantity)
            If s_BarCode = "" Then s_BarCode = txtBarcode.Text
            s_Product_ID = bPro.getCode(s_BarCode, "")

            ' fShowMess alternates on failed lookups: a miss while it is True shows the message
            ' and clears it, and the next miss only sets it back, so the message appears on every
            ' other failed scan.
            If s_Product_ID = "" Then
                If fShowMess Then
                    ShowMsgMultiLang("Mã hàng chưa được định nghĩa!", 1002)
                    txtBarcode.Focus()
                    fShowMess = False
                    Return False
                Else
                    fShowMess = True
                    Return False
                End If
            End If
            AddProduct(s_Product_ID, f_Quantity, -1, -1, True)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Appends one detail row for a product and returns early if the grid has no table, the product
    ''' is not found, or the product is inactive. Price -1 or 0 keeps the product's price, a
    ''' non-zero IsSubTotal recomputes totals, and isFocusQty moves focus to the new quantity cell.
    ''' </summary>
    Public Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double, ByVal Price As Double, ByVal IsSubTotal As Double, ByVal isFocusQty As Boolean, Optional ByVal unit As String = "", Optional ByVal f_Dis As Double = 0, Optional ByVal m_Dis As Double = 0, Optional ByVal Note As String = "", Optional ByVal IsImport As Boolean = False)
        Dim Dt As System.Data.DataTable
        Dim dr As System.Data.DataRow
        Dim Dr1 As System.Data.DataRow()
        Dim m As TorbeVia.Model.MProduct
        Dt = grid.DataSource
        If Dt Is Nothing Then Exit Sub
        m = bPro.getInfo(Product_ID, False)
        If m.s_ID = "" Then Exit Sub
        If m.b_Visible = False Then
            ShowMsg("Mặt hàng [" & m.s_Product_ID & "] không có hiệu lực", m_MsgCaption)
            Exit Sub
        End If

        Dr1 = Nothing
        With Dt
            dr = Dt.NewRow()
            ' Each row gets a fresh GUID key, so repeated lines of the same product stay distinct.
            dr("s_ID") = System.Guid.NewGuid.ToString()
            dr("s_OrderID") = OrderID
            dr("s_Product_ID") = m.s_ID
            dr("ProductID") = m.s_Product_ID
            dr("ProductName") = m.s_Name
            dr("s_Specification") = m.s_Specification
            dr("s_Quantification") = m.s_Quantification
            dr("s_Color") = m.s_Color
            dr("i_Grossweight") = m.i_Grossweight
            dr("i_Netweight") = m.i_Netweight
            dr("f_QD1") = 0
            dr("f_QD2") = 0
            dr("f_QD3") = 0
            dr("f_QD4") = 0
            dr("f_QD5") = 0
            dr("f_Quantity") = Qty
            ' Starts from the product's purchase price per base unit; it is scaled by the unit
            ' conversion below.
            dr("m_Price") = m.m_UnitPurchase
            Dim Dt1 As System.Data.DataTable
            Dt1 = bPro.getListUnitImport("", "", m.s_ID)
            If unit = "" Then
                ' Without a requested unit, sorting b_DefaultImport descending puts the default
                ' import unit first. Quotes are doubled so the filter expression stays valid.
                Dr1 = Dt1.Select("s_Product_ID='" & m.s_ID.Replace("'", "''") & "'", "b_DefaultImport desc")
            Else
                Dr1 = Dt1.Select("s_Product_ID='" & m.s_ID.Replace("'", "''") & "' AND s_Unit='" & unit.Replace("'", "''") & "'", "b_DefaultImport desc")
            End If
            If Dr1.Length > 0 Then
                dr!s_Unit = Dr1(0)!s_Unit
                dr!f_Convert = Dr1(0)!f_ConvertedQuantity

                ' A positive Price replaces the price only for import calls. Otherwise the base
                ' price is multiplied by the conversion, e.g. 10000 per piece × 12 pieces per box
                ' = 120000 per box.
                If IsImport AndAlso Price > 0 Then
                    dr!m_Price = Price
                Else
                    dr!m_Price = dr("m_Price") * dr("f_Convert") 'nhân giá lên công thức
                End If
            Else
                ' If no unit row matches, s_Unit and f_Convert stay unset, and any explicit Price
                ' other than 0 or -1 replaces the purchase price.
                If Price <> 0 AndAlso Price <> -1 Then
                    dr!m_Price = Price
                End If
            End If

            dr("f_Tax") = m.f_taxVAT
            dr("f_Discount") = 0
            dr("m_Discount") = 0
            ' A percent discount wins over an amount discount; when neither is given, the
            ' product's purchase discount percent is used.
            If f_Dis <> 0 Then
                dr!f_Discount = f_Dis
            ElseIf m_Dis <> 0 Then
                dr!m_Discount = m_Dis
            Else
                dr("f_Discount") = m.f_DiscountBuy
            End If

            If Note <> "" Then
                dr!s_Note = Note
            Else
                dr!s_Note = m.s_NoteImport
            End If

            ' With isSumQty on, a grid row with the same product, unit, price and both discounts
            ' gets Qty added, e.g. 3 + 2 = 5, and the new row is discarded.
            If mbc.isSumQty = True Then
                Dim isExist As Boolean = False
                For i As Integer = 0 To grid.Rows.Count - 1
                    If grid.Rows(i).Cells("s_Product_ID").Value = m.s_ID AndAlso grid.Rows(i).Cells("s_Unit").Value = dr("s_Unit") AndAlso grid.Rows(i).Cells("m_Price").Value = dr("m_Price") AndAlso grid.Rows(i).Cells("f_Discount").Value = dr("f_Discount") AndAlso grid.Rows(i).Cells("m_Discount").Value = dr("m_Discount") Then
                        grid.Rows(i).Cells("f_Quantity").Value += Qty
                        isExist = True
                        Exit For
                    End If
                Next
                If isExist = True Then
                    grid.Rows.Refresh(0)
                    If IsSubTotal <> 0 Then SubTotal()
                    Exit Sub
                End If
            End If
            ' Line total = quantity × (price − amount discount) × (1 − percent/100), e.g. 2 ×
            ' (50000 − 5000) × 0.9 = 81000.
            dr("ProTotal") = (dr("f_Quantity") * (dr("m_Price") - dr("m_Discount")) * (1 - dr("f_Discount") / 100))
            dr("f_QuantityReceive") = 0
            dr("i_IDSort") = 0
            ' OriginalPrice keeps the price as it stood when the row was created, before any later
            ' edits.
            dr("OriginalPrice") = dr("m_Price")
            Dt.Rows.Add(dr)
            If IsSubTotal <> 0 Then SubTotal()
            If isFocusQty Then FocusQuantityGrid()
        End With
    End Sub

    'Focus quantity  grid hang hoa
    Private Sub FocusQuantityGrid()
        ' Activates the quantity cell of the last grid row and enters edit mode with its text
        ' selected, but only once fPageload is set. Any exception is swallowed, so a focus failure
        ' never interrupts adding a product.
        Try
            If fPageload Then
                grid.Focus()
                grid.Rows(grid.Rows.Count - 1).Activated = True
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Activated = True
                If grid.ActiveCell.CanEnterEditMode Then
                    grid.PerformAction(UltraGridAction.EnterEditMode)
                    grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").IsInEditMode = True
                    grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").SelectAll()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes every row's total and the grand totals from the DataTable, then refreshes the
    ''' total quantity label.
    ''' </summary>
    Public Sub SubTotal()
        f_CellUpdate = False
        ' Commits pending cell edits to the DataTable before it is read.
        grid.UpdateData()
        Dim nTotal As Double = 0
        Dim intTotal As Double = 0
        Dim Dt As System.Data.DataTable = grid.DataSource
        If Not Dt Is Nothing Then
            For Each dr As System.Data.DataRow In Dt.Rows
                ' Deleted rows are skipped, because reading their fields would throw.
                If dr.RowState = DataRowState.Deleted Then Continue For
                Dim m_Price As Double
                Dim f_Quantity As Double
                Dim m_Dis As Double
                Dim f_Dis As Double
                ' Formatting and then converting back rounds the price, quantity and amount
                ' discount to their display formats. The rounded values are written back, so the
                ' stored values match what is shown; f_Discount only has nulls replaced by 0.
                m_Price = Format(IsNull(dr("m_Price"), 0), FormatPrice)
                f_Quantity = Format(IsNull(dr("f_Quantity"), 0), m_strFormatNum)
                m_Dis = Format(IsNull(dr("m_Discount"), 0), FormatPrice)
                f_Dis = IsNull(dr("f_Discount"), 0)
                dr("m_Price") = m_Price
                dr("f_Quantity") = f_Quantity
                dr("m_Discount") = m_Dis
                dr("f_Discount") = f_Dis

                dr("ProTotal") = CDbl(Format(f_Quantity * (m_Price - m_Dis) * (1 - f_Dis / 100), FormatTotalRow))
                nTotal = nTotal + dr!ProTotal
                intTotal = intTotal + f_Quantity
            Next
            grid.Rows.Refresh(0)
        End If
        ' txtTotalDiscount holds the sum of line totals before document discount and tax, and
        ' SubTotalVAT_Dis reads it.
        txtTotalDiscount.Text = Format(nTotal, FormatTotal)
        SubTotalVAT_Dis()
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng", 1497) + ": " + CStr(intTotal)
        f_CellUpdate = True
    End Sub

#Region "Get debt NCC"
    ''' <summary>
    ''' Shows the selected supplier's receivable, payable and any deposit in UltraLabel2; row 0 of
    ''' the debt table is read as payable and row 1 as receivable.
    ''' </summary>
    Private Sub GetDebt()
        If cboObject.Value Is Nothing Then Exit Sub
        Dim bOut As New BOutcome
        Dim Dt As DataTable
        Dim Receivable, Liabilities As Decimal
        Receivable = 0
        Liabilities = 0
        Dim DoubleDeposit As Double = bOut.getTienGoiDau("", CStr(cboObject.Value))
        'Call the get debt procedure from stored in database
        Dt = ModMain.GetDebt(CStr(cboObject.Value))
        If Dt Is Nothing Then Exit Sub
        If Not Dt Is Nothing And Dt.Rows.Count > 0 Then
            Liabilities = IsNull(Dt.Rows(0).Item(0), 0)
            Receivable = IsNull(Dt.Rows(1).Item(0), 0)

        End If
        UltraLabel2.Text = TextMultiLang(m_Lang, "Phải thu", 349) & ": " & Format(Receivable, m_strFormatCur) & m_SysCur & vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) & ": " & Format(Liabilities, m_strFormatCur) & m_SysCur
        ' The deposit line is added only when the deposit is non-zero.
        If DoubleDeposit <> 0 Then
            UltraLabel2.Text += vbCrLf & TextMultiLang(m_Lang, "Đặt cọc", 1492) & ": " & Format(DoubleDeposit, m_strFormatCur) & " " & m_SysCur
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The hint below the product grid and its tooltip appear only while the product grid has rows.
    ''' </summary>
    Private Sub SetLabelStatus()
        If GridProduct.Rows.Count > 0 Then
            ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 312))
            LabelBottom.Visible = True
        Else
            ToolTip1.SetToolTip(GridProduct, "")
            LabelBottom.Visible = False
        End If
        ToolTip1.SetToolTip(grid, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 536))
    End Sub

    Private Sub SubTotalVAT_Dis()
        ' Passes the form's lock mode, tax key and total fields to the shared routine, which fills
        ' in tax, discount and the final total.
        ModMain.SubTotalVAT_Dis(iLock, iKeyTax, txtTotalDiscount, txtPercent, txtMPercent, cboTax, txtTotalTax, txtEndTotal, FormatTotal)
    End Sub
    ''' <summary>
    ''' With iLock 1 the percent drives the discount amount; otherwise the amount drives the
    ''' percent. m_SysDiscountBeforeTax decides whether the discount is taken before or after tax.
    ''' Example, before tax: 1000000 with 10% discount and 10% VAT gives discount 100000, tax 90000
    ''' and end total 990000.
    ''' </summary>
    Private Sub SubTotalVAT_Dis1()
        Dim mPercent As Double
        Dim Total As Decimal = 0
        Dim mTotalDiscount As Double = 0
        If IsNumeric(txtTotalDiscount.Text) Then
            mTotalDiscount = CDbl(txtTotalDiscount.Text)
        End If
        Total = mTotalDiscount
        mPercent = 0
        Dim mVAT As Double = 0
        If IsNumeric(cboTax.Text) Then mVAT = (CDbl(cboTax.Text)) / 100
        If iLock = 1 Then
            If txtPercent.Text = "" Then txtPercent.Text = 0
            mPercent = CDbl(txtPercent.Text) / 100
            If m_SysDiscountBeforeTax Then
                txtMPercent.Text = Format(Total * mPercent, FormatTotal)
                Total = Total - CDbl(txtMPercent.Text)
                txtTotalTax.Text = Format(Total * mVAT, FormatTotal)
            Else
                txtTotalTax.Text = Format(Total * mVAT, FormatTotal)
                Total = Total + CDbl(txtTotalTax.Text)
                txtMPercent.Text = Format(Total * mPercent, FormatTotal)
            End If
        Else
            If m_SysDiscountBeforeTax Then
                Total = Total - CDbl(txtMPercent.Text)
                txtTotalTax.Text = Format(Total * mVAT, FormatTotal)
                Total = mTotalDiscount
            Else
                txtTotalTax.Text = Format(mTotalDiscount * mVAT, FormatTotal)
                Total = mTotalDiscount + CDbl(txtTotalTax.Text)
            End If

            ' The percent is derived back from the amount, e.g. amount 110000 on a 1100000 base
            ' gives 10.
            If Total <> 0 Then txtPercent.Text = Format(CDbl(txtMPercent.Text) * 100 / Total, m_strFormatNum)
        End If
        txtEndTotal.Text = Format(mTotalDiscount + CDbl(txtTotalTax.Text) - CDbl(txtMPercent.Text), FormatTotal)
    End Sub

    ''' <summary>
    ''' Returns True when arr holds a line equal to m in product, quantity, both discounts, price
    ''' and note.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As MPR_PurchaseImport, ByVal arr As IList(Of MPR_PurchaseImport)) As Boolean
        For Each n As MPR_PurchaseImport In arr
            If n.s_Product_ID = m.s_Product_ID And n.f_Quantity = m.f_Quantity And n.f_Discount = m.f_Discount And n.m_Discount = m.m_Discount And n.m_Price = m.m_Price And n.s_Note = m.s_Note Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns True when m1 differs from the saved m2. When m2 is Nothing, m1 is compared with
    ''' blank defaults instead, where f_VAT -1 counts as unset and a finished document returns False
    ''' unless s_Char is set.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_PurchaseImport, ByVal m2 As MLS_PurchaseImport) As Boolean
        If Not m2 Is Nothing Then
            If m1.s_Char <> m2.s_Char Then Return True
            If m1.dt_OrderDate <> m2.dt_OrderDate Then Return True
            If m1.s_Order_ID <> m2.s_Order_ID Then Return True
            If m1.s_Object_ID <> m2.s_Object_ID Then Return True
            If m1.s_EmployeeID <> m2.s_EmployeeID Then Return True
            If m1.b_isFinish <> m2.b_isFinish Then Return True
            If m1.s_EmployeeID <> m2.s_EmployeeID Then Return True
            If m1.s_ContactID <> m2.s_ContactID Then Return True
            If m1.f_VAT <> m2.f_VAT Then Return True
            If m1.m_VAT <> m2.m_VAT Then Return True
            If m1.m_Total1 <> m2.m_Total1 Then Return True
            If m1.f_Expense <> m2.f_Expense Then Return True
            If m1.m_Expense <> m2.m_Expense Then Return True
            If m1.m_Ordertotal <> m2.m_Ordertotal Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.s_Status <> m2.s_Status Then Return True

            If m1.PaymentTermID <> m2.PaymentTermID Then Return True

            ' Every edited line needs an identical saved line, and the count check then catches
            ' saved lines that are no longer present.
            For Each n As MPR_PurchaseImport In m1.ArrPRPurchaseImport
                If Not CheckChangeDetail(n, m2.ArrPRPurchaseImport) Then Return True
            Next
            If m1.ArrPRPurchaseImport.Count <> m2.ArrPRPurchaseImport.Count Then Return True
        Else
            If m1.s_Char <> "" Then Return True
            If m1.b_isFinish = True Then Return False
            If m1.f_VAT <> -1 Then Return True
            If m1.m_VAT <> 0 Then Return True
            If m1.m_Total1 <> 0 Then Return True
            If m1.f_Expense <> 0 Then Return True
            If m1.m_Expense <> 0 Then Return True
            If m1.m_Ordertotal <> 0 Then Return True
            If m1.s_Note <> "" Then Return True
            If m1.ArrPRPurchaseImport.Count > 0 Then Return True
        End If
        Return False
    End Function

#Region "CloseBook"
    ''' <summary>
    ''' Returns True when clsp.CheckCloseBook reports a closed period for either the document's
    ''' saved date, when it has an ID, or the date now in dtpCreateDate.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        If txtSID.Text <> "" Then
            If clsp.CheckCloseBook(BPublic.TypeNumber.PurchaseImport, bLS.getDate_PurchaseImport(txtSID.Text), m_UIDLogin) Then Return True
        End If
        If clsp.CheckCloseBook(BPublic.TypeNumber.PurchaseImport, dtpCreateDate.Value, m_UIDLogin) Then Return True
        Return False
    End Function
#End Region

End Class
