' Drives the quote-entry form: preparing the controls on load, taking a quote received as a
' dataset from head office, filtering the product grid from the barcode and find boxes, and
' keeping the discount, tax and end-total boxes in step. The totals boxes share two flags: typing
' in the percent box sets iLock to 1, typing in the discount-amount box sets it to 2, and typing
' in the tax box sets iKeyTax to 2. Each box's ValueChanged handler recalculates through
' ModMain.SubTotalVAT_Dis only while its own flag is set, so a box filled in by code does not
' start a further recalculation. Pressing Enter in the header moves focus along a fixed chain:
' number, date suffix, create date, valid date, valid check box, object group.
Imports TorbeVia.BLL
Imports TorbeVia.Desktop.ModMain
Imports TorbeVia.Model
Partial Public Class FrmNewQuote
    Inherits System.Windows.Forms.Form

#Region "Bien Barcode"
   

#End Region


    Public Sub PageLoad()
        ' The language strings are reloaded only when m_Lang is not 1.
        If m_Lang <> 1 Then LoadLang()
        lnkGetHQ.Visible = m_isSendHQ
        Me.BackColor = m_sysColor
        Panel4.BackColor = m_sysColor
        pnlSearch.BackColor = m_sysColor
        Label6.BackColor = m_sysColor
        LabelBottom.Text = m_strLabelStatusSingle
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Security()
        LabelCurTotalDiscount.Text = m_SysCur
        LabelCurTax.Text = m_SysCur
        LabelCurPercent.Text = m_SysCur
        LabelCurEndTotal.Text = m_SysCur
        ' When the total box is empty or zero, the discount amount and end total are also seeded
        ' with a formatted zero so later arithmetic on them has a number to read.
        If IsNull(txtTotalDiscount.Text, 0) = 0 Then
            txtTotalDiscount.Text = Format(0, FormatTotal)
            txtMPercent.Text = Format(0, FormatTotal)
            txtEndTotal.Text = Format(0, FormatTotal)
        End If
        If cboStatus.SelectedIndex = -1 Then cboStatus.SelectedIndex = 0
        ' An empty OrderID means a new quote, so a fresh number is fetched; an existing quote
        ' keeps its own.
        If OrderID = "" Then '<=> Them
            getNumberID()
            UltraLabel1.Text = ""
        Else
            '            ' <=> Xem
        End If

        ' s_NumberDownload is filled only by LoadInfoFromHQ, so a quote already taken from head
        ' office is not overwritten by reloading OrderID.
        If s_NumberDownload = "" Then LoadInfo_V2(OrderID, loadMode)
        cboObject.Select()
        SetLabelStatus()
        chkNoFilterProduct.Checked = My.Settings.NoUseListProductQuote
        ' The price combo is disabled only when the grid is bound and has zero rows; with rows it
        ' is enabled.
        If Not gridProduct.DataSource Is Nothing And gridProduct.Rows.Count = 0 Then
            cboPrice.Enabled = False
        Else
            cboPrice.Enabled = True
        End If
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Every search handler calls this, so the barcode box, both find boxes, fTextChange and Ch2
    ''' together decide the grid filter that FilterProductNew applies.
    ''' </summary>
    Private Sub FilterProduct()
        FilterProductNew(gridProduct, txtBarcode, txtFind1, txtFind2, fTextChange, Ch2.Checked)
    End Sub

#Region "TRANS HQ"

    ''' <summary>
    ''' With f set, the form's own quote is reloaded first. Header values then come from the first
    ''' row of table 0 and every row of table 1 becomes a product line. A Nothing dataset or an
    ''' empty table 0 stops after that optional reload.
    ''' </summary>
    Public Sub LoadInfoFromHQ(ByVal ds As DataSet, Optional ByVal f As Boolean = False)
        If f Then LoadInfo_V2(OrderID, loadMode)
        If ds Is Nothing OrElse ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        ' Keeping the head-office ID here also stops PageLoad from reloading by OrderID.
        s_NumberDownload = ds.Tables(0).Rows(0)("ID").ToString
        txtSIDFromHQ.Text = s_NumberDownload
        ' The object group is reset to "-1" before the object itself is chosen.
        CboObjectGroup.Value = "-1"
        cboObject.Value = ds.Tables(0).Rows(0)("s_Object_ID").ToString
        cboEmployee.Value = ds.Tables(0).Rows(0)("EmpID")
        cboPaymentTerm.Value = ds.Tables(0).Rows(0)("KiHanTT")
        cboTax.Text = CDbl(ds.Tables(0).Rows(0)("fVAT"))
        txtPercent.Text = Format(CDbl(ds.Tables(0).Rows(0)("fDiscount")), m_strFormatNum)
        Dim r As DataRow
        For Each r In ds.Tables(1).Rows
            AddProduct(r("Product_ID"), r("Qty"), r("Price"), False, False, True, r("f_Discount"), r("m_Discount"), "", "", False, 0)
        Next
        ' Totals are recomputed once, after all lines have been added.
        SubTotal()
    End Sub 

#End Region

    ''' <summary>
    ''' KeyAscii is ByRef, and setting it to 0 cancels the key. Digits, backspace (8) and '.' (46)
    ''' pass. Enter (13) is turned into a Tab press through keybd_event so focus moves on, and any
    ''' other key is cancelled with a beep. A second '.' is refused: with text "12.5", InStr returns
    ''' 3, which is nonzero.
    ''' </summary>
    Public Sub UltraCombo_KeyPress(ByRef KeyAscii As Short, ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        If (KeyAscii < Asc("0") Or KeyAscii > Asc("9")) And KeyAscii <> 8 And KeyAscii <> 46 Then
            If KeyAscii = 13 Then
                keybd_event(9, 0, 0, 0)
            ElseIf KeyAscii <> 46 Then
                KeyAscii = 0
                Beep()
            End If
        ElseIf KeyAscii = 46 Then
            If InStr(cbo.Text, ".") Then
                KeyAscii = 0
            End If
        End If
    End Sub


    ''' <summary>
    ''' This is the recalculation every totals ValueChanged handler uses. It hands the form's flags
    ''' and boxes to the shared module routine.
    ''' </summary>
    Private Sub SubTotalVAT_Dis()
        ModMain.SubTotalVAT_Dis(iLock, iKeyTax, txtTotalDiscount, txtPercent, txtMPercent, cboTax, txtTotalTax, txtEndTotal, FormatTotal)
    End Sub
    ''' <summary>
    ''' The subtotal comes from txtTotalDiscount and is 0 when not numeric; the tax rate is cboTax
    ''' divided by 100. With iLock 1 the percent drives the amount; otherwise the amount drives the
    ''' percent. Example with subtotal 1000, tax 10 and 5 percent: before tax, amount 50 and tax 95
    ''' on 950 give an end total of 1045; after tax, tax 100 and amount 55 on 1100 also give 1045.
    ''' </summary>
    Private Sub SubTotalVAT_Dis1()
        Dim SubT As Decimal = 0
        Dim iSubtotal As Double = 0
        If IsNumeric(txtTotalDiscount.Text) Then iSubtotal = CDbl(txtTotalDiscount.Text)
        SubT = iSubtotal
        Dim N_Dis As Double = 0
        Dim VAT As Double = 0
        If IsNumeric(cboTax.Text) Then VAT = CDbl(cboTax.Text) / 100
        If iLock = 1 Then '<=> Khi nhap N_Discount
            N_Dis = CDbl(txtPercent.Text) / 100
            If m_SysDiscountBeforeTax = True Then
                txtMPercent.Text = Format(CDbl(SubT) * N_Dis, FormatTotal)
                ' The amount is read back from its formatted text, so FormatTotal's precision
                ' carries into the tax base.
                SubT -= txtMPercent.Text
                txtTotalTax.Text = Format(CDbl(SubT) * VAT, FormatTotal)
            Else
                txtTotalTax.Text = Format(CDbl(SubT) * VAT, FormatTotal)
                SubT += txtTotalTax.Text
                txtMPercent.Text = Format(CDbl(SubT) * N_Dis, FormatTotal)
            End If
        Else
            If m_SysDiscountBeforeTax = True Then
                SubT -= txtMPercent.Text
                txtTotalTax.Text = Format(CDbl(SubT) * VAT, FormatTotal)
                ' With discount before tax the percent base goes back to the plain subtotal; in
                ' the other branch it is subtotal plus tax.
                SubT = iSubtotal
            Else
                txtTotalTax.Text = Format(iSubtotal * VAT, FormatTotal)
                SubT = iSubtotal + txtTotalTax.Text
            End If
            ' A zero base clears the percent and the amount and resets the tax choice to its first
            ' entry, so no division by zero takes place.
            If SubT <> 0 Then
                txtPercent.Text = Format(CDbl(txtMPercent.Text) * 100 / SubT, "#,##0.###")
            Else
                txtPercent.Text = 0
                txtMPercent.Text = 0
                cboTax.SelectedIndex = 0
            End If
        End If

        txtEndTotal.Text = Format(iSubtotal + CDbl(txtTotalTax.Text) - CDbl(txtMPercent.Text), FormatTotal)
    End Sub
    Private Sub txtTotal2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndTotal.Enter
    End Sub

    Private Sub txtBarcode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyUp
        ' Tab is ignored so moving out of the box neither adds nor filters.
        If e.KeyCode = Keys.Tab Then Return
        If e.KeyCode = Keys.Enter Then
            ' After a successful add, the row filter is cleared so the whole list shows again. In
            ' barcode mode the box is also emptied and refocused for the next scan.
            If AddMultiProduct(True) Then
                fTextChange = False
                If m_bIsBarcode = True Then
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                End If
                Dim d As DataTable = gridProduct.DataSource
                If d Is Nothing Then Exit Sub
                d.DefaultView.RowFilter = Nothing
            End If
        ElseIf m_bIsBarcode = False AndAlso gridProduct.DataSource IsNot Nothing AndAlso chkNoFilterProduct.Checked = False Then
            Select Case e.KeyCode
                ' Left and Right only move the caret, so they must not refilter.
                Case Keys.Left, Keys.Right
                    Exit Sub
            End Select
            Select Case e.KeyCode
                Case Keys.Back
                    ' Back and Delete refilter on the text left; an emptied box brings the full
                    ' list back.
                    If txtBarcode.Text = "" Then
                        FilterProduct()
                        txtBarcode.Text = ""
                    Else
                        fTextChange = True
                        FilterProduct()
                    End If
                Case Keys.Delete
                    If txtBarcode.Text = "" Then
                        FilterProduct()
                        txtBarcode.Text = ""
                    Else
                        fTextChange = True
                        FilterProduct()
                    End If
                Case Keys.Down
                    Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
                    r = gridProduct.ActiveRow
                    ' The row moves down only while one exists below; the caret is put back at the
                    ' end of the text so typing continues the search.
                    If Not r Is Nothing AndAlso r.Index <> -1 AndAlso gridProduct.Rows.Count - 1 > r.Index Then
                        Dim irow As Integer = r.Index + 1
                        gridProduct.Selected.Rows.Clear()
                        gridProduct.Rows(irow).Selected = True
                        gridProduct.Rows(irow).Activated = True
                        If txtBarcode.Text <> "" Then
                            txtBarcode.SelectionStart = txtBarcode.Text.Length
                        End If
                    End If
                Case Keys.Up
                    Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
                    r = gridProduct.ActiveRow
                    ' The row moves up only while it is above row 0.
                    If Not r Is Nothing AndAlso r.Index <> -1 AndAlso gridProduct.Rows.Count > 0 AndAlso r.Index <> 0 Then
                        gridProduct.Selected.Rows.Clear()
                        Dim irow As Integer = r.Index - 1
                        gridProduct.Rows(irow).Selected = True
                        gridProduct.Rows(irow).Activated = True
                        If txtBarcode.Text <> "" Then
                            txtBarcode.SelectionStart = txtBarcode.Text.Length
                        End If
                    End If
                Case Else
                    ' Any other key counts as a text change and refilters.
                    fTextChange = True
                    FilterProduct()
            End Select
        End If

    End Sub


    Private Sub txtBarcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.Leave
        ' The flag is cleared so a stale text change does not carry into the next filter run from
        ' the find boxes.
        fTextChange = False
    End Sub

#Region "Quantity"


    Private Sub txtQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuantity.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' Enter passes untouched. Other keys go to clsu.UltraTextBox_KeyPress, and a KeyAscii of 0
        ' coming back means the key is dropped. The amount, percent, tax and number boxes follow
        ' the same pattern.
        If KeyAscii <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtQuantity)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtQuantity_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter moves on to the price combo only for a nonzero quantity.
        If e.KeyCode = Keys.Enter AndAlso txtQuantity.Text <> 0 Then
            cboPrice.Focus()
        End If
    End Sub
#End Region


    Private Sub txtQuantity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtQuantity)
    End Sub

    Private Sub txtMPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMPercent.KeyDown
        ' Typing here marks the amount as the value the user drives.
        iLock = 2
    End Sub
    Private Sub txtMPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMPercent.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtMPercent)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtMPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.Leave
        ' An emptied amount becomes 0 before it is formatted on leaving.
        If txtMPercent.Text = "" Then txtMPercent.Text = 0
        clsu.UltraTextBox_LostFocus(FormatTotal, txtMPercent)
    End Sub

    Private Sub txtMPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtMPercent)
        If txtMPercent.Text = "" Then Exit Sub
        ' Only a user-typed amount starts recalculation; amounts written by the totals routine do
        ' not.
        If iLock <> 2 Then Exit Sub
        SubTotalVAT_Dis()
    End Sub

    Private Sub txtPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercent.KeyDown
        ' Typing here marks the percent as the value the user drives.
        iLock = 1
    End Sub
    Private Sub txtPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.Leave
        If txtPercent.Text = "" Then txtPercent.Text = Format(0, m_strFormatNum)
    End Sub

    Private Sub txtPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtPercent)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtPercent)
        If txtPercent.Text = "" Then Exit Sub
        ' Percent changes recalculate only while the percent is the value the user drives.
        If iLock <> 1 Then Exit Sub
        SubTotalVAT_Dis()
    End Sub

    Private Sub txtTotalTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotalTax.KeyDown
        ' Any key, Enter included, marks the tax as user-entered; Enter then jumps to the percent
        ' box.
        iKeyTax = 2
        If e.KeyCode = Keys.Enter Then
            txtPercent.Focus()
        End If
    End Sub
    Private Sub txtTotalTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalTax.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtTotalTax)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtTotalTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalTax.Leave
        If txtTotalTax.Text = "" Then txtTotalTax.Text = 0
        clsu.UltraTextBox_LostFocus(FormatTotal, txtTotalTax)
        ' The flag goes back to 1 on leaving, so tax values written later by code do not
        ' recalculate.
        iKeyTax = 1
    End Sub

    Private Sub txtTotalTax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalTax.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtTotalTax)
        If txtTotalTax.Text = "" Then Exit Sub
        If iKeyTax <> 2 Then Exit Sub
        SubTotalVAT_Dis()
    End Sub

    Private Sub txtDiscount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.ValueChanged
        If txtDiscount.Text = "" Then Exit Sub
        ' CDec needs text that converts to Decimal; an empty box is skipped before reaching it.
        txtDiscount.Text = Format(CDec(txtDiscount.Text), FormatTotal)
    End Sub
    Private Sub txtPreOrderID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDateID.Focus()
        End If
    End Sub
    Private Sub txtSufOrderID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpCreateDate.Focus()
        End If
    End Sub
    Private Sub txtEndTotal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndTotal.ValueChanged
        ' Each value written here, including by the totals routine, is reformatted with
        ' FormatTotal.
        txtEndTotal.Text = Format(CDec(txtEndTotal.Text), FormatTotal)
    End Sub


    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        Select Case KeyAscii
            ' '.' (46) and ',' (44) are refused before the general filter, so the number holds
            ' digits only.
            Case 46, 44
                e.Handled = True
                Exit Sub
        End Select
        If KeyAscii <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtNumID)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.Leave
        ' An emptied quantity falls back to 1, where the amount boxes fall back to 0.
        If txtQuantity.Text = "" Then txtQuantity.Text = 1
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtQuantity)
    End Sub

    Private Sub dtpCreateDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpCreateDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpValidDate.Focus()
        End If
    End Sub

    Private Sub dtpValidDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpValidDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkValid.Focus()
        End If
    End Sub

    Private Sub chkValid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkValid.KeyDown
        If e.KeyCode = Keys.Enter Then
            CboObjectGroup.Focus()
        End If
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Dim rs As String = e.Tab.Key
        ' Arriving on tab "003" while ff is set sends the user back to "001" once; clearing ff
        ' lets the next visit stay.
        If rs = "003" And ff = True Then
            UltraTabControl1.Tabs("001").Selected = True
            ff = False
        End If
    End Sub

    Private Sub txtFind_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.Enter, txtFind2.Enter
        Dim txt As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
        ' Existing search text is selected on entry so typing replaces it.
        If txt.Text <> "" Then txt.SelectAll()
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind1.KeyDown, txtFind2.KeyDown
        Dim txt As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
        Select Case e.KeyCode
            ' Up and Down hand focus to the grid so its rows can be browsed.
            Case Keys.Down
                gridProduct.Focus()
            Case Keys.Up
                gridProduct.Focus()
            Case Keys.Enter
                If txt.Text <> "" Then
                    ' Enter adds products only when there is search text and at least one row;
                    ' this box passes False where the barcode box passes True.
                    If gridProduct.Rows.Count > 0 Then AddMultiProduct(False)
                End If
        End Select
    End Sub

    Private Sub txtFind_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.ValueChanged, txtFind2.ValueChanged
        ' Either find box refilters on every change, with none of the key or mode checks the
        ' barcode box applies.
        FilterProduct()
    End Sub

    Private Sub chkNoFilterProduct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoFilterProduct.CheckedChanged
        ' PageLoad restores this check from My.Settings.NoUseListProductQuote. While it is checked
        ' the list is hidden and the barcode box stops filtering.
        grpListProduct.Visible = Not chkNoFilterProduct.Checked
    End Sub

End Class
