' Keyboard, focus and change handlers for the import form, covering product entry, the totals area
' and the payment options. Text typed in txtBarcode either filters GridProduct or, on Enter, is
' resolved to a product code, and AddMultiProduct adds it to the document, optionally prefilled
' with the latest import price for the selected object. In the totals area, iLock records whether
' the discount percent (1) or the discount amount (2) was edited last, and iKeyTax records whether
' the tax rate (1) or the tax amount (2) was. The ValueChanged handlers call SubTotalVAT_Dis only
' for the field the user is editing, so values written back by the calculation do not start it
' again. Numeric boxes filter keystrokes through clsu helpers and reformat their text on change
' and on leave.
Imports Microsoft.Office.Interop.Excel
Imports office = Microsoft.Office.Interop
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinTabControl
Imports System.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter adds the typed code through the barcode path. After a successful add, i_keyEnter picks
    ''' the next focus (0 clears txtBarcode in barcode mode, 1 jumps to the grid's s_Unit cell), and
    ''' the grid's row filter is cleared so the full list shows again. Other keys refilter the
    ''' product grid only in search mode, when the grid has data and filtering is on.
    ''' </summary>
    Private Sub txtBarcode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyUp
        ' Tab is ignored so that moving focus out of the box does not refilter the list.
        If e.KeyCode = Keys.Tab Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            If AddMultiProduct(True) Then
                fTextChange = False
                Select Case i_keyEnter
                    Case 0
                        If m_bIsBarcode Then
                            txtBarcode.Text = ""
                            txtBarcode.Focus()
                        End If
                    Case 1
                        Me.FocusGrid("s_Unit")
                End Select
                Dim tbCardTmp As DataTable = CType(GridProduct.DataSource, DataTable)
                If tbCardTmp Is Nothing Then Exit Sub
                tbCardTmp.DefaultView.RowFilter = Nothing
            End If
        Else
            If (Not m_bIsBarcode) AndAlso (Not GridProduct.DataSource Is Nothing) AndAlso chkNoFilterProduct.Checked = False Then
                Select Case e.KeyCode
                    ' Left and Right only move the caret, so the filter is left unchanged.
                    Case Keys.Left
                    Case Keys.Right
                    Case Else
                        If e.KeyCode = Keys.Back Then
                            ' Back and Delete refilter only once the box is empty, which restores
                            ' the unfiltered list; deletions that leave text behind do not trigger
                            ' a filter.
                            If txtBarcode.Text = "" Then
                                FilterProduct()
                                txtBarcode.Text = ""
                            End If
                        ElseIf e.KeyCode = Keys.Delete Then
                            If txtBarcode.Text = "" Then
                                FilterProduct()
                                txtBarcode.Text = ""
                            End If
                        ElseIf e.KeyCode = Keys.Down Then
                            ' Down moves the selection and the active row one row lower while
                            ' focus stays in the text box, and it stops at the last row. The caret
                            ' is put back at the end so that typing continues to append.
                            Dim ugr As UltraGridRow = GridProduct.ActiveRow
                            If Not ugr Is Nothing AndAlso ugr.Index <> -1 Then
                                If GridProduct.Rows.Count - 1 > ugr.Index Then
                                    Dim inext As Integer = ugr.Index + 1
                                    GridProduct.Selected.Rows.Clear()
                                    GridProduct.Rows(inext).Selected = True
                                    GridProduct.Rows(inext).Activated = True
                                    If txtBarcode.Text <> "" Then
                                        txtBarcode.SelectionStart = txtBarcode.Text.Length
                                    End If
                                End If
                            End If
                        ElseIf e.KeyCode = Keys.Up Then
                            Dim ugr As UltraGridRow = GridProduct.ActiveRow
                            ' Up moves one row higher and does nothing on the first row (index 0)
                            ' or when there is no real active row.
                            If Not ugr Is Nothing AndAlso ugr.Index <> -1 AndAlso GridProduct.Rows.Count > 0 AndAlso Not ugr.Index = 0 Then
                                GridProduct.Selected.Rows.Clear()
                                Dim iprev As Integer = ugr.Index - 1
                                GridProduct.Rows(iprev).Selected = True
                                GridProduct.Rows(iprev).Activated = True
                                If txtBarcode.Text <> "" Then
                                    txtBarcode.SelectionStart = txtBarcode.Text.Length
                                End If
                            End If
                        Else
                            ' Any other key is treated as an edit. fTextChange tells
                            ' FilterProductNew that the text changed.
                            fTextChange = True
                            FilterProduct()
                        End If
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter adds the active grid row through the grid path of AddMultiProduct. The add is skipped
    ''' when there is no active row or its index is -1.
    ''' </summary>
    Private Sub txtQuantity_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If GridProduct.ActiveRow Is Nothing Then Exit Sub
            If GridProduct.ActiveRow.Index = -1 Then Exit Sub
            AddMultiProduct()
        End If
    End Sub
    ''' <summary>
    ''' iKeyTax = 1 marks the tax rate as the field being edited, so cboTax_ValueChanged
    ''' recalculates and txtTotalTax_ValueChanged does not.
    ''' </summary>
    Private Sub cboTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTax.KeyDown
        iKeyTax = 1
    End Sub
    Private Sub cboTax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTax.KeyUp
        iKeyTax = 1
        If e.KeyCode = Keys.Enter Then txtTotalTax.Focus()
    End Sub
    ''' <summary>
    ''' Character 13 (Enter) bypasses the filter. Any other character goes to UltraCombo_KeyPress,
    ''' and when that helper leaves KeyAscii at 0, the key is marked handled and the character is
    ''' dropped.
    ''' </summary>
    Private Sub cboTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTax.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            UltraCombo_KeyPress(KeyAscii, cboTax)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Non-empty text that is not numeric is replaced by the first list item, so the tax rate field
    ''' never keeps text that cannot be used as a number.
    ''' </summary>
    Private Sub cboTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.Leave
        If cboTax.Text <> "" Then
            If Not IsNumeric(cboTax.Text) Then
                cboTax.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub cboTax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.ValueChanged
        ' Both statements after Then are conditional. Writing 0 into txtTotalTax fires its
        ' ValueChanged, but iKeyTax is already 1, so only the single recalculation below runs.
        If Not IsNumeric(cboTax.Text) Then iKeyTax = 1 : txtTotalTax.Text = 0
        If iKeyTax = 1 Then
            SubTotalVAT_Dis()
        End If
    End Sub
    ''' <summary>
    ''' Rejects '.' (46) and ',' (44) before the shared filter, so txtNumID cannot take a decimal or
    ''' group separator.
    ''' </summary>
    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 46, 44
                e.Handled = True
                Exit Sub
        End Select
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtNumID)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtQuantity)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtTotalDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalDiscount.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtTotalDiscount)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtMoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoney.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtMoney)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab so that focus moves to the next control in tab order.
    ''' </summary>
    Private Sub txtCommossion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub


    Private Sub txtTotalDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotalDiscount.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' iKeyTax = 2 marks the tax amount as typed by the user, so txtTotalTax_ValueChanged
    ''' recalculates from it.
    ''' </summary>
    Private Sub txtTotalTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotalTax.KeyDown
        iKeyTax = 2
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txtTotalTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalTax.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtTotalTax)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' An empty value becomes 0 before formatting with FormatTotal. iKeyTax then returns to 1, so
    ''' later writes to txtTotalTax by the calculation do not trigger it again.
    ''' </summary>
    Private Sub txtTotalTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalTax.Leave
        If txtTotalTax.Text = "" Then txtTotalTax.Text = 0
        clsu.UltraTextBox_LostFocus(FormatTotal, txtTotalTax)
        iKeyTax = 1
    End Sub
    ''' <summary>
    ''' The text is reformatted first, and a blank value stops here so the calculation never reads
    ''' an empty box. It recalculates only while the user is typing the amount (iKeyTax = 2).
    ''' </summary>
    Private Sub txtTotalTax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalTax.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtTotalTax)
        If txtTotalTax.Text = "" Then Exit Sub
        If iKeyTax = 2 Then
            SubTotalVAT_Dis()
        End If
    End Sub

    ''' <summary>
    ''' Resets the text-changed flag so the next filter does not treat the old text as a fresh edit.
    ''' </summary>
    Private Sub txtBarcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.Leave
        fTextChange = False
    End Sub
    Private Sub txtQuantity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        clsu.UltraTextBox_Change(m_strFormatNum, txtQuantity)
    End Sub

    ''' <summary>
    ''' A blank percent is shown as 0 formatted with m_strFormatNum, so SubTotalVAT_Dis never reads
    ''' an empty percent.
    ''' </summary>
    Private Sub txtPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.Leave
        clsu.UltraTextBox_LostFocus("", txtPercent)
        If txtPercent.Text = "" Then txtPercent.Text = Format(0, m_strFormatNum)
    End Sub
    Private Sub txtPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.ValueChanged
        clsu.UltraTextBox_Change("", txtPercent)
        If txtPercent.Text.Trim = "" Then Exit Sub
        ' Recalculates only when the percent is the driving field (iLock = 1). When txtPercent is
        ' written back in amount mode, nothing happens.
        If iLock = 1 Then
            SubTotalVAT_Dis()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to the discount amount box. Any other key makes the percent the driving field.
    ''' </summary>
    Private Sub txtPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMPercent.Focus()
        Else
            iLock = 1
        End If
    End Sub
    Private Sub txtPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtPercent)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the two mode flags and every totals box to the shared ModMain routine, which writes
    ''' the results back into those boxes.
    ''' </summary>
    Private Sub SubTotalVAT_Dis()
        ModMain.SubTotalVAT_Dis(iLock, iKeyTax, txtTotalDiscount, txtPercent, txtMPercent, cboTax, txtTotalTax, txtEndTotal, FormatTotal)
    End Sub

    ''' <summary>
    ''' Same calculation done locally. With iLock = 1, subtotal 1000, tax 10 and 5 percent,
    ''' discount-before-tax gives an amount of 50, a tax of (1000 - 50) * 0.10 = 95 and an end total
    ''' of 1000 + 95 - 50 = 1045. Tax-first gives a tax of 100, an amount of 1100 * 0.05 = 55 and
    ''' the same end total of 1045.
    ''' </summary>
    Private Sub SubTotalVAT_Dis1()
        Dim dPercent As Double
        Dim dPercentVAT As Double
        Dim decDis As Decimal = 0
        Dim dTotalDiscount As Double = 0
        ' Non-numeric subtotal or tax text counts as 0, so blank boxes still produce a result.
        If IsNumeric(txtTotalDiscount.Text) Then
            dTotalDiscount = CDbl(txtTotalDiscount.Text)
        End If
        decDis = dTotalDiscount
        dPercent = 0
        dPercentVAT = 0
        If IsNumeric(cboTax.Text) Then
            dPercentVAT = CDbl(cboTax.Text) / 100
        End If
        If iLock = 1 Then
            dPercent = (txtPercent.Text / 100)
            If m_SysDiscountBeforeTax = True Then
                ' Each intermediate value is formatted with FormatTotal and read back from the
                ' text box. Later steps therefore use the rounded, displayed figure.
                txtMPercent.Text = Format(decDis * dPercent, FormatTotal)
                decDis = decDis - txtMPercent.Text
                txtTotalTax.Text = Format(decDis * dPercentVAT, FormatTotal)
            Else
                txtTotalTax.Text = Format(decDis * dPercentVAT, FormatTotal)
                decDis = decDis + txtTotalTax.Text
                txtMPercent.Text = Format(decDis * dPercent, FormatTotal)
            End If
        Else
            ' In amount mode the percent is derived instead. With an amount of 50 on a base of
            ' 1000 (discount before tax), 50 * 100 / 1000 gives 5 percent. With tax first, the
            ' base becomes 1100, giving about 4.55 percent.
            If m_SysDiscountBeforeTax = True Then
                decDis = decDis - txtMPercent.Text
                txtTotalTax.Text = Format(decDis * dPercentVAT, FormatTotal)
                decDis = dTotalDiscount
            Else
                txtTotalTax.Text = Format(dTotalDiscount * dPercentVAT, FormatTotal)
                decDis = dTotalDiscount + txtTotalTax.Text
            End If
            ' A zero base leaves the percent unchanged and avoids a division by zero.
            If decDis <> 0 Then
                txtPercent.Text = Format((txtMPercent.Text * 100) / decDis, m_strFormatNum)
            End If
        End If
        ' End total = subtotal + tax - discount amount, using the formatted values in the boxes.
        txtEndTotal.Text = Format(dTotalDiscount + txtTotalTax.Text - txtMPercent.Text, FormatTotal)
    End Sub
    Private Sub txtMPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtMPercent)
    End Sub
    ''' <summary>
    ''' Recalculates only when the discount amount is the driving field (iLock = 2). When the
    ''' calculation writes the amount in percent mode, it does not recalculate again.
    ''' </summary>
    Private Sub txtMPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtMPercent)
        If txtMPercent.Text = "" Then Exit Sub
        If iLock = 2 Then
            SubTotalVAT_Dis()
        End If
    End Sub
    Private Sub txtMPercent_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMPercent.KeyUp
        If e.KeyCode = Keys.Enter Then
            tbManager.ResetState()
        End If
    End Sub
    ''' <summary>
    ''' Any key in the amount box makes it the driving field for the next recalculation.
    ''' </summary>
    Private Sub txtMPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMPercent.KeyDown
        iLock = 2
    End Sub
    Private Sub txtMPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMPercent.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtMPercent)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtEndTotal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndTotal.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtEndTotal)
    End Sub


    ''' <summary>
    ''' Formats the box with FormatTotal on leaving, while typing formats it with m_strFormatNum.
    ''' </summary>
    Private Sub txtMoney_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.Leave
        clsu.UltraTextBox_LostFocus(FormatTotal, txtMoney)
    End Sub

    Private Sub txtMoney_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtMoney)
    End Sub

    ''' <summary>
    ''' Enter moves from quantity to price, and Enter in price clicks Add, so a line can be entered
    ''' from the keyboard alone.
    ''' </summary>
    Private Sub txtQuantity_KeyUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantity.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtPrice.Focus()
        End If
    End Sub
    Private Sub txtPrice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrice.KeyUp
        If e.KeyCode = Keys.Enter Then
            btnAdd.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' An empty quantity becomes 1, the same default AddMultiProduct uses when the quantity is
    ''' missing or not positive.
    ''' </summary>
    Private Sub txtQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.Leave
        If txtQuantity.Text = "" Then txtQuantity.Text = 1
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtQuantity)
    End Sub
    Private Sub txtQuantity_ValueChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtQuantity)
    End Sub
    Private Sub txtPrice_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtPrice)
    End Sub
    Private Sub txtPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.Leave
        clsu.UltraTextBox_LostFocus(FormatTotal, txtPrice)
    End Sub
    Private Sub ShowColumnChoose()

    End Sub
    ''' <summary>
    ''' Forwards the grid, the search boxes, the text-changed flag and the Ch2 option to the shared
    ''' FilterProductNew routine.
    ''' </summary>
    Private Sub FilterProduct()
        FilterProductNew(GridProduct, txtBarcode, txtFind1, txtFind2, fTextChange, Ch2.Checked)
    End Sub
    ''' <summary>
    ''' When txtS_IDFromHQ holds a value, adding is refused: message 1092 is shown and nothing
    ''' changes.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtS_IDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu được download từ HQ về, không được thay đổi thông tin hàng hóa!", 1092)
            Exit Sub
        End If
        AddMultiProduct()
    End Sub
    ''' <summary>
    ''' Returns True only after an add path has run. Any early Exit Function returns the default
    ''' False, which txtBarcode_KeyUp relies on to leave focus and the filter unchanged.
    ''' </summary>
    Private Function AddMultiProduct(Optional ByVal Barcode As Boolean = False) As Boolean
        Dim dQuantity As Double
        dQuantity = 1
        ' The quantity defaults to 1 unless txtQuantity holds a number greater than 0.
        If IsNumeric(txtQuantity.Text) AndAlso CDbl(txtQuantity.Text) > 0 Then
            dQuantity = CDbl(txtQuantity.Text)
        End If
        ' dPrice stays -1 and is passed as is whenever no recent price record is found.
        Dim dPrice As Double = -1
        Dim s_CustomerID As String = ""
        If Not cboObject.Value Is Nothing Then
            s_CustomerID = cboObject.Value
        End If
        Dim clsPri As MPR_ImportDetail = Nothing
        ' The barcode path runs when filtering is off or the caller passes True. It resolves the
        ' typed text, first through PhantichCan and then through clsPro.getCode.
        If chkNoFilterProduct.Checked Or Barcode Then
            If txtBarcode.Text = "" Then Exit Function
            If txtBarcode.Text = "" Then Exit Function
            Dim strBarcode As String = txtBarcode.Text
            strBarcode = PhantichCan(txtBarcode.Text, dQuantity)
            ' An empty result from PhantichCan falls back to the raw typed text.
            If strBarcode = "" Then strBarcode = txtBarcode.Text

            Dim strCode = clsPro.getCode(strBarcode, "")
            If strCode = "" Then
                ' fShowMess alternates on each unresolved code. When it is True, the message is
                ' shown and the flag is cleared; when it is False, the function only sets the flag
                ' back. Either way the function returns False.
                If fShowMess = True Then
                    ShowMsgMultiLang("Mã hàng chưa được định nghĩa!", 1002)
                    txtBarcode.Focus()
                    fShowMess = False
                    Return False
                Else
                    fShowMess = True
                    Return False
                End If

            End If
            ' When mbc.PriceNearImport is on, b.getPriceNear supplies the price, discounts and
            ' second discount for this code and object. Without a record, zero discounts are
            ' passed.
            If mbc.PriceNearImport = True Then
                clsPri = b.getPriceNear(strCode, s_CustomerID)
            End If
            If Not clsPri Is Nothing Then
                AddProduct(strCode, dQuantity, clsPri.m_Price, True, True, "", clsPri.f_Discount, clsPri.m_Discount, "", True, clsPri.f_Discount2)
            Else
                AddProduct(strCode, dQuantity, dPrice, True, True, "", 0, 0, "", False, 0)
            End If
        Else
            ' Two or more selected rows are added in a loop, followed by one SubTotal. A single
            ' selection uses the active row instead.
            If Not GridProduct.Selected.Rows Is Nothing AndAlso GridProduct.Selected.Rows.Count <> 0 AndAlso GridProduct.Selected.Rows.Count <> 1 Then
                For Each ugr As UltraGridRow In GridProduct.Selected.Rows
                    ' clsPri is reset for each row so that one row's price record cannot carry
                    ' over to the next.
                    clsPri = Nothing
                    If mbc.PriceNearImport = True Then
                        clsPri = b.getPriceNear((ugr.Cells("s_ID").Value).ToString, s_CustomerID)
                    End If
                    If Not clsPri Is Nothing Then
                        AddProduct((ugr.Cells("s_ID").Value), dQuantity, clsPri.m_Price, False, False, clsPri.s_Unit, clsPri.f_Discount, clsPri.m_Discount, "", True, clsPri.f_Discount2)
                    Else
                        AddProduct(ugr.Cells("s_ID").Value, dQuantity, dPrice, False, False, "", 0, 0, "", False, 0)
                    End If
                Next
                SubTotal()
                ' After a multi-row add, focus goes to the grid's quantity column so the new lines
                ' can be adjusted.
                FocusGrid("f_Quantity")
            Else
                Dim ugr As UltraGridRow = GridProduct.ActiveRow
                If ugr Is Nothing Then Exit Function
                ' Rows with index -1 are skipped, as in txtQuantity_KeyUp.
                If ugr.Index = -1 Then Exit Function
                If mbc.PriceNearImport = True Then
                    clsPri = b.getPriceNear((ugr.Cells("s_ID").Value).ToString, s_CustomerID)
                End If
                If Not clsPri Is Nothing Then
                    AddProduct((ugr.Cells("s_ID").Value), dQuantity, clsPri.m_Price, True, True, clsPri.s_Unit, clsPri.f_Discount, clsPri.m_Discount, "", True, clsPri.f_Discount2)
                Else
                    AddProduct(ugr.Cells("s_ID").Value, dQuantity, dPrice, True, True, "", 0, 0, "", False, 0)
                End If

            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Does nothing on an empty grid. Otherwise it applies AddAllDiscount_Service and sets
    ''' f_Discount.
    ''' </summary>
    Private Sub btnCalDiscount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalDiscount.Click
        If grid.Rows.Count = 0 Then Exit Sub
        AddAllDiscount_Service()
        f_Discount = True
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmShowMsg()
        frm.ShowDialog()
    End Sub


    ''' <summary>
    ''' lbDeposit follows RFromDeposit's state whenever RToDeposit changes.
    ''' </summary>
    Private Sub RPrepay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RToDeposit.CheckedChanged
        lbDeposit.Visible = RFromDeposit.Checked
    End Sub
    Private Sub RPreCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RPreCash.CheckedChanged
        ChooseRadio()
    End Sub

    Private Sub RCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RCash.CheckedChanged
        ChooseRadio()
    End Sub

    Private Sub RDept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDept.CheckedChanged
        ChooseRadio()
    End Sub
    ''' <summary>
    ''' GroupCash is shown only for RPreCash. When shown, RPayCash is selected by default unless
    ''' RPayCash or RToDeposit is already checked, so one option is always picked.
    ''' </summary>
    Private Sub ChooseRadio()
        GroupCash.Visible = RPreCash.Checked
        If GroupCash.Visible Then
            If Not RPayCash.Checked And Not RToDeposit.Checked Then
                RPayCash.Checked = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Checking this hides the product list. AddMultiProduct then uses the barcode path, and
    ''' txtBarcode_KeyUp stops filtering.
    ''' </summary>
    Private Sub chkNoFilterProduct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoFilterProduct.CheckedChanged
        GroupListProduct.Visible = Not chkNoFilterProduct.Checked
    End Sub


    Private Sub RProductID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowColumnChoose()
    End Sub

    Private Sub RProductName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowColumnChoose()
    End Sub

End Class
