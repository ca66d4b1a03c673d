' Handles the new-order form's link, text-box and key events. Link handlers open lookup dialogs
' for object groups, objects, payment terms and employees, then reload and reselect the matching
' combo. Total handlers recompute discount, tax, commission, change due and the cash/transfer
' split. The product-code box filters GridProduct as the user types, autocompletes the first match
' and adds items on Enter. Shared flags (iKeyTax, iLockHH, nKeyPress and txtBarcode.Tag) decide
' which field drives a recalculation and whether a text change came from the user or from code.
Imports TorbeVia.Ulti
Imports TorbeVia.TransHQ
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb
Imports System.Text
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Math
Imports Infragistics.Win.UltraWinTree
Imports TorbeVia.Barcode
Imports System.Deployment.Application
Imports getDataSocket
Imports BarcodeLib
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region "FUNCTION NHA CUNG CAP"
    ''' <summary>
    ''' Opens the group dialog with its toolbar hidden; a non-empty returned ID is the chosen group.
    ''' If that ID is missing from the combo's current table (for example, it was just created in
    ''' the dialog), the list is reloaded before selecting it. An empty ID still reloads, so edits
    ''' made in the dialog show up.
    ''' </summary>
    Private Sub LinkGroupObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkGroupObject.Click
        Dim Frm As New FrmObjectGroup
        Frm.tbManager.Visible = False
        Dim ID As String = Frm.ShowDialog(True)
        If ID <> "" Then
            Dim dtbSource As DataTable = CType(CboObjectGroup.DataSource, DataTable)
            ' Single quotes are doubled for the DataTable.Select filter, so an ID of O'Ha becomes
            ' s_ID='O''Ha'.
            Dim drResult() As DataRow = dtbSource.Select("s_ID='" & ID.Replace("'", "''") & "'")
            If drResult.Length = 0 Then
                LoadObjectGroup("")
            End If
            CboObjectGroup.Value = ID
        Else
            LoadObjectGroup("")
        End If
    End Sub
    ''' <summary>
    ''' The old object table is kept before rebinding, and the returned ID is searched in that old
    ''' table. An ID already listed is simply selected. An ID that is new (created in the dialog)
    ''' goes through SelectObject, which also switches the group combo to the object's group.
    ''' </summary>
    Private Sub LinkObject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkObject.LinkClicked
        Dim Frm As New FrmObject
        Dim ID As String = Frm.ShowDialog(True, Vis.Yes)
        If ID <> "" Then
            Dim dtb As DataTable = CType(cboObject.DataSource, DataTable)
            cboObject.DataSource = LoadObject("")

            Dim drResult() As DataRow = dtb.Select("s_ID='" & ID.Trim.Replace("'", "''") & "'")
            If drResult.Length > 0 Then
                cboObject.Value = ID
            Else
                SelectObject(ID)
            End If
        Else
            cboObject.DataSource = LoadObject("")
        End If
    End Sub
    ''' <summary>
    ''' Takes the object's group from clsOb.get_Group_ID and selects group, object and object ID
    ''' together, but only when that group is present in the group combo. A missing group source or
    ''' an empty group ID clears both object combos. A group that is not listed leaves the combos
    ''' unchanged.
    ''' </summary>
    Private Sub SelectObject(ByVal sSelect As String)
        If CboObjectGroup.DataSource Is Nothing Then
            cboObject.Value = Nothing
            cboObjectID.Value = Nothing
            Exit Sub
        End If
        Dim ID As String = clsOb.get_Group_ID(sSelect)
        If ID <> "" Then
            Dim dtb As DataTable = CType(CboObjectGroup.DataSource, DataTable)
            Dim drResult() As DataRow = dtb.Select("s_ID='" & ID.Replace("'", "''") & "'")
            If drResult.Length > 0 Then
                CboObjectGroup.Value = ID
                cboObject.Value = sSelect
                cboObjectID.Value = sSelect
            End If
        Else
            cboObject.Value = Nothing
            cboObjectID.Value = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Does nothing while the payment-term combo has no rows. After the dialog closes, the list is
    ''' always rebound; a current value no longer in the list is cleared, and then any returned ID
    ''' is selected.
    ''' </summary>
    Private Sub LinkPaymentTerm_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPaymentTerm.LinkClicked
        If cboPaymentTerm.Rows.Count = 0 Then Exit Sub
        Dim Frm As New FrmPaymentTerm
        Frm.tbManager.Visible = False
        Dim ID As String = Frm.ShowDialog(True)
        cboPaymentTerm.DataSource = b.getListPaymentTerm()
        If Not cboPaymentTerm.IsItemInList Then
            cboPaymentTerm.Value = ""
        End If
        If ID <> "" Then
            cboPaymentTerm.Value = ID
        End If
    End Sub
    ''' <summary>
    ''' A cancelled dialog (empty ID) leaves the employee combo as it was.
    ''' </summary>
    Private Sub LinkEmployee_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmployee.LinkClicked
        Dim Frm As New FrmEmployee
        Frm.tbManager.Visible = False
        Dim ID As String = Frm.ShowDialog(True, False)

        If ID <> "" Then
            FillEmployee(cboEmployee, ID)
        End If
    End Sub
#End Region
#Region "FUNCTION SUB TOTAL"
    ''' <summary>
    ''' ModMain.SubTotalVAT_Dis recomputes discount, tax and end total, with iLockDis and iKeyTax
    ''' choosing which inputs drive the others. Afterwards, the active grid row's price (0 with no
    ''' active row) is sent to the customer display when Outdisplay is set. When IsResetPay is set,
    ''' the end total is redistributed between cash and transfer and SubDebt is recalculated.
    ''' </summary>
    Private Sub SubTotalVAT_Dis(Optional ByVal IsResetPay As Boolean = True, Optional ByVal Outdisplay As Boolean = True)
        ModMain.SubTotalVAT_Dis(iLockDis, iKeyTax, txtTotalDiscount, txtPercent, txtMPercent, cboTax, txtTotalTax, txtEndTotal, FormatTotal)
        If Outdisplay Then
            'Xuat hien thi khach hang
            Dim dPrice As Double = 0
            Dim rowActive As UltraGridRow = grid.ActiveRow
            If Not (rowActive Is Nothing) AndAlso rowActive.Index <> -1 Then
                dPrice = CDbl(IsNull(rowActive.Cells("m_Price").Value, 0))
            End If
            OutCustomerDisplayPrice(dPrice)
        End If
        If IsResetPay Then
            ' With both methods ticked, transfer is kept and cash takes the rest. For example, a
            ' total of 500,000 with 200,000 transferred gives 300,000 cash. If the transfer
            ' already covers the total (total 100, transfer 150), cash becomes 0 and transfer is
            ' reset to 100.
            If chTienmat.Checked And chChuyenkhoan.Checked Then
                'Tra truoc them thanh toan du thi tien mat
                Dim MoneyTttp As Double = 0
                If IsNumeric(txtEndTotal.Text) Then MoneyTttp = txtEndTotal.Text
                Dim MoneyChk As Double = 0
                If IsNumeric(txtchuyenkhoan.Text) Then MoneyChk = txtchuyenkhoan.Text
                Dim MoneyTm As Double = 0
                If IsNumeric(txtTienmat.Text) Then MoneyTm = txtTienmat.Text
                MoneyTm = MoneyTttp - MoneyChk
                nKeyPress = 1
                If MoneyTm > 0 Then
                    txtTienmat.Text = Format(MoneyTm, "#,##0.##")
                Else
                    txtTienmat.Text = "0"
                    txtchuyenkhoan.Text = Format(MoneyTttp, "#,##0.##")
                End If
            Else


                ' With a single method ticked, the whole end total goes to it and the other box is
                ' zeroed. nKeyPress is 1 when cash is written and 3 when transfer is. With neither
                ' ticked, both boxes keep their values.
                If chTienmat.Checked Then
                    nKeyPress = 1
                    txtchuyenkhoan.Text = "0"
                    txtTienmat.Text = txtEndTotal.Text
                ElseIf chChuyenkhoan.Checked Then
                    nKeyPress = 3
                    txtTienmat.Text = "0"
                    txtchuyenkhoan.Text = txtEndTotal.Text

                End If

            End If
            SubDebt()
        End If
    End Sub
    ' Tong tien hoa hong 
    Private Sub SubTotalComission()
        ' Commission base is the total discount box when mbc.b_SysCommission is set, otherwise
        ' that value minus txtMPercent. iLockHH = 0 makes the percent drive the amount: a base of
        ' 1,000,000 at 5 gives 50,000. Any other value makes the amount drive the percent: 50,000
        ' on 1,000,000 gives 5. A base of 0 or less yields 0 instead of dividing by it.
        Dim MoneyHH As Decimal = 0
        Dim dFocusOnControl As Double = 0
        If IsNumeric(txtTotalDiscount.Text) Then
            dFocusOnControl = CDbl(txtTotalDiscount.Text)
        End If
        Dim dMPercent As Double = 0
        If IsNumeric(txtMPercent.Text) Then
            dMPercent = CDbl(txtMPercent.Text)
        End If
        If mbc.b_SysCommission Then
            MoneyHH = dFocusOnControl
        Else
            MoneyHH = dFocusOnControl - dMPercent
        End If
        If iLockHH = 0 Then
            If Not IsNumeric(txtCommission.Text) Then txtCommission.Text = "0"
            If CDbl(txtCommission.Text) = 0 Then
                txt_m_Commission.Text = "0"
            Else
                txt_m_Commission.Text = Format((System.Convert.ToDouble(MoneyHH) * CDbl(txtCommission.Text)) / 100, FormatTotal)
            End If
        Else
            If Not IsNumeric(txt_m_Commission.Text) Then txt_m_Commission.Text = "0"
            If CDbl(txt_m_Commission.Text) = 0 Then
                txtCommission.Text = "0"
            Else
                If MoneyHH > 0 Then
                    txtCommission.Text = Format(CDbl(txt_m_Commission.Text) * 100 / System.Convert.ToDouble(MoneyHH), "#,##0.###")
                Else
                    txtCommission.Text = "0"
                End If

            End If
        End If
    End Sub
#End Region
#Region "FUNCTION PRODUCT"
    ''' <summary>
    ''' Decimal separators are swallowed, so this box accepts no fractional input. Every other key
    ''' except Enter goes through the shared numeric key filter, which cancels the key when it
    ''' leaves the code at 0.
    ''' </summary>
    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim iKeyAsci As Short = Asc(e.KeyChar)
        Dim bIsNumeric As Boolean
        Dim sKeyChar As String = e.KeyChar
        Select Case sKeyChar
            Case ".", ","
                bIsNumeric = True
            Case Else
                bIsNumeric = False
        End Select
        If bIsNumeric Then
            e.Handled = True
            Exit Sub
        End If
        If iKeyAsci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(iKeyAsci, txtNumID)
            If iKeyAsci = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuantity.KeyPress
        Dim iKeyAsci As Short = Asc(e.KeyChar)
        If iKeyAsci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(iKeyAsci, txtQuantity)
            If iKeyAsci = 0 Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Wired to KeyDown despite its name. In barcode mode, Enter sends focus back to the
    ''' product-code box with its text selected, ready for the next scan.
    ''' </summary>
    Private Sub txtQuantity_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then
            If m_bIsBarcode Then
                txtBarcode.Focus()
                txtBarcode.SelectAll()
            End If
        End If
    End Sub
    Private Sub txtQuantity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtQuantity)
    End Sub
    Private Sub txtQuantity_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQuantity.Leave
        ' An emptied quantity falls back to 1 before the number format is applied.
        If txtQuantity.Text = "" Then txtQuantity.Text = 1
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtQuantity)
    End Sub
    ''' <summary>
    ''' Price level comes from the active row of cboPrice, and customer group and ID from the active
    ''' row of cboObject; either may be empty. A product code that getInfo cannot resolve (empty
    ''' s_ID) adds nothing, and both branches return True.
    ''' </summary>
    Private Function AddProductFromFile(ByVal Product_ID As String, ByVal Qty As Double) As Boolean
        Dim sLevel_ID As String = ""
        Dim rowLevel As UltraGridRow = cboPrice.ActiveRow
        If Not (rowLevel Is Nothing) AndAlso Not (rowLevel.Cells("Level_ID").Value Is Nothing) Then sLevel_ID = rowLevel.Cells("Level_ID").Value

        Dim sObjectGroup_ID As String = ""
        Dim sObject_ID As String = ""
        Dim rObject As UltraGridRow = cboObject.ActiveRow
        If Not (rObject Is Nothing) AndAlso rObject.Index <> -1 Then
            sObjectGroup_ID = IsNull(rObject.Cells("s_ObjectGroup_ID").Value, "")
            sObject_ID = rObject.Cells("s_ID").Value.ToString
        End If
        ' Xử lý thêm sản phẩm vào giỏ hàng
        Dim _myProduct As MProduct = clsPro.getInfo(Product_ID, False)
        If _myProduct.s_ID = "" Then
            Return True
        Else
            Dim row As MProduct = GetPriceLevel(_myProduct.s_ID, sLevel_ID, sObjectGroup_ID, sObject_ID)
            ' Unit price and both discounts come from GetPriceLevel for the chosen level and
            ' customer, so the same product can be priced differently per customer.
            AddProduct(_myProduct.s_ID, "", Qty, CType(row.m_UnitPrice, Double), False, False, row.f_Discount, 0, "", False, row.f_Discount2)
            Return True
        End If
    End Function
    ''' <summary>
    ''' Reacts only while the box has focus, so text written by code elsewhere is ignored. Tag "2"
    ''' (set after Back/Delete) filters by the whole text without autocompleting, so a deletion is
    ''' not refilled. Tag "1" (barcode mode or arrow navigation) skips filtering. Exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub txtBarcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.TextChanged
        Try
            If Not txtBarcode.Focused Then Exit Sub
            Dim dtbSource As DataTable = CType(GridProduct.DataSource, DataTable)
            If dtbSource Is Nothing Then Exit Sub
            If txtBarcode.Tag IsNot Nothing AndAlso txtBarcode.Tag.ToString = "2" Then
                Dim sReplaceValue As String = txtBarcode.Text
                Dim sFilter As String = "s_Product_ID like '" & ReplaceSpecialCharacter(sReplaceValue.Replace("'", "''")) & "%'"
                dtbSource.DefaultView.RowFilter = sFilter
                Exit Sub
            End If
            If txtBarcode.Tag IsNot Nothing AndAlso txtBarcode.Tag.ToString = "1" Then Exit Sub
            If txtBarcode.Text = "" Then
                dtbSource.DefaultView.RowFilter = Nothing
                Exit Sub
            End If
            ' Filters by the prefix up to the caret and autocompletes the first match. Typing SP0
            ' when SP001 is first puts SP001 in the box with the caret after SP0 and the rest
            ' selected. Tag is set to 1 before writing, so the nested TextChanged this causes
            ' exits early.
            Dim iCurPos As Integer = txtBarcode.SelectionStart
            If iCurPos > 0 Then
                Dim sReplaceValue As String = txtBarcode.Text.Substring(0, iCurPos)
                Dim sFilter As String = "s_Product_ID like '" & ReplaceSpecialCharacter(sReplaceValue.Replace("'", "''")) & "%'"
                dtbSource.DefaultView.RowFilter = sFilter
                If GridProduct.Rows.Count > 0 Then
                    GridProduct.Rows(0).Activated = True
                    txtBarcode.Tag = 1
                    txtBarcode.Text = GridProduct.Rows(0).Cells("s_Product_ID").Value
                    txtBarcode.SelectionStart = sReplaceValue.Length
                    txtBarcode.SelectionLength = txtBarcode.Text.Length
                End If
            Else

                ' A caret at position 0 clears the filter so the full product list shows.
                dtbSource.DefaultView.RowFilter = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter on a non-empty box adds the product(s) via AddMultiProduct. On success, the box and
    ''' grid filter are reset and focus goes either back to the box or to the last grid row's
    ''' quantity, depending on i_keyEnter. Other keys set Tag to tell TextChanged how to treat the
    ''' next change: barcode mode always uses 1, Back/Delete use 2, and any other key clears Tag to
    ''' re-enable autocomplete.
    ''' </summary>
    Private Sub txtBarcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyDown
        If e.KeyCode = Keys.Tab Then Return
        If e.KeyCode = Keys.Enter AndAlso txtBarcode.Text <> "" Then
            If AddMultiProduct(True) Then
                txtBarcode.Tag = Nothing
                txtBarcode.Text = ""
                Dim dtbSource As DataTable = CType(GridProduct.DataSource, DataTable)
                If Not dtbSource Is Nothing Then
                    dtbSource.DefaultView.RowFilter = Nothing
                End If
                Select Case i_keyEnter
                    Case Enm_KeyEnter.Product
                        If m_bIsBarcode Then txtBarcode.Focus()
                    Case Enm_KeyEnter.Quantity
                        If grid.Rows.Count > 0 Then Call FocusQuantityGrid(grid.Rows.Count - 1)
                End Select
            End If
        Else
            If m_bIsBarcode Then
                txtBarcode.Tag = 1
            Else
                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        txtBarcode.Tag = 2
                    Case Keys.Down
                        txtBarcode.Tag = 1
                        Dim rowActive As UltraGridRow = GridProduct.ActiveRow
                        ' Down moves only when the active row is not the last, and Up only when it
                        ' is not the first. The code of the newly active row is copied into the
                        ' box under Tag 1, so the filter is not reapplied.
                        If Not (rowActive Is Nothing) AndAlso rowActive.Index <> -1 AndAlso GridProduct.Rows.Count - 1 > rowActive.Index Then
                            Dim i As Integer = rowActive.Index + 1
                            GridProduct.Selected.Rows.Clear()
                            GridProduct.Rows(i).Selected = True
                            GridProduct.Rows(i).Activated = True
                            txtBarcode.Text = GridProduct.Rows(i).Cells("s_Product_ID").Value.ToString
                            If txtBarcode.Text <> "" Then txtBarcode.SelectionStart = txtBarcode.Text.Length
                        End If
                        Exit Sub
                    Case Keys.Up
                        txtBarcode.Tag = 1
                        Dim rowActive As UltraGridRow = GridProduct.ActiveRow
                        If Not (rowActive Is Nothing) AndAlso rowActive.Index <> -1 AndAlso GridProduct.Rows.Count > 0 AndAlso rowActive.Index <> 0 Then
                            GridProduct.Selected.Rows.Clear()
                            Dim i As Integer = rowActive.Index - 1
                            GridProduct.Rows(i).Selected = True
                            GridProduct.Rows(i).Activated = True
                            txtBarcode.Text = GridProduct.Rows(i).Cells("s_Product_ID").Value.ToString
                            If txtBarcode.Text <> "" Then txtBarcode.SelectionStart = txtBarcode.Text.Length
                        End If
                        Exit Sub
                    Case Else
                        txtBarcode.Tag = Nothing
                End Select
            End If
        End If
    End Sub
#End Region

#Region "FUNCTION TOTAL"
    Private Sub txtMoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoney.KeyPress
        Dim iKeyAsci As Short = Asc(e.KeyChar)
        If iKeyAsci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(iKeyAsci, txtMoney)
            If iKeyAsci = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtMoney_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMoney.Leave
        clsu.UltraTextBox_LostFocus(FormatTotal, txtMoney)
    End Sub
    ''' <summary>
    ''' When paying cash, change due is money given minus end total, or 0 when the money is not more
    ''' than the total. For example, 200,000 given on 150,000 returns 50,000. Empty boxes are set to
    ''' 0 first, which itself raises this event again.
    ''' </summary>
    Private Sub txtMoney_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtMoney)
        If RPayCash.Checked Then
            If txtMoney.Text = "" Then txtMoney.Text = 0
            If txtEndTotal.Text = "" Then txtEndTotal.Text = 0
            If CDbl(txtMoney.Text) > CDbl(txtEndTotal.Text) Then
                txtMoneyBack.Text = Format((CDbl(txtMoney.Text) - CDbl(txtEndTotal.Text)), FormatTotal)
            Else
                txtMoneyBack.Text = 0
            End If
        End If

    End Sub
#End Region


    Private Sub txtCommission_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCommission.KeyPress
        Dim iKeyAsci As Short = Asc(e.KeyChar)
        If iKeyAsci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(iKeyAsci, txtCommission)
            If iKeyAsci = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtCommission_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCommission.Leave
        clsu.UltraTextBox_LostFocus("", txtCommission)
        ' An emptied percent is rewritten as zero in the quantity number format.
        If txtCommission.Text = "" Then txtCommission.Text = Format(0, m_strFormatNum)
    End Sub
    ''' <summary>
    ''' Recalculates only when iLockHH is 0 (percent drives amount), so writing the percent back
    ''' from SubTotalComission does not loop into another recalculation.
    ''' </summary>
    Private Sub txtCommission_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCommission.ValueChanged
        clsu.UltraTextBox_Change("", txtCommission)
        If txtCommission.Text = "" Then Exit Sub
        If iLockHH = 0 Then
            SubTotalComission()
        End If
    End Sub
    Private Sub txt_m_Commission_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_m_Commission.Leave
        If txt_m_Commission.Text = "" Then txt_m_Commission.Text = 0
        clsu.UltraTextBox_Change(FormatTotal, txt_m_Commission)
    End Sub
    ''' <summary>
    ''' Counterpart of the percent handler: only an amount-driven mode (iLockHH = 1) recalculates
    ''' from here.
    ''' </summary>
    Private Sub txt_m_Commission_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_m_Commission.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txt_m_Commission)
        If txt_m_Commission.Text = "" Then Exit Sub
        If iLockHH = 1 Then
            SubTotalComission()
        End If
    End Sub


    Private Sub txtTotalDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalDiscount.KeyPress
        Dim iKeyAsci As Short = Asc(e.KeyChar)
        If iKeyAsci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(iKeyAsci, txtTotalDiscount)
            If iKeyAsci = 0 Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Any key in the tax box sets iKeyTax to 2, marking the tax amount as user-edited so its
    ''' ValueChanged recomputes totals. Enter is turned into Tab to move to the next field.
    ''' </summary>
    Private Sub txtTotalTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotalTax.KeyDown
        iKeyTax = 2
        If e.KeyCode = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txtTotalTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalTax.KeyPress
        Dim iKeyAsci As Short = Asc(e.KeyChar)
        If iKeyAsci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(iKeyAsci, txtTotalTax)
            If iKeyAsci = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtTotalTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalTax.Leave
        If txtTotalTax.Text = "" Then txtTotalTax.Text = 0
        clsu.UltraTextBox_LostFocus(FormatTotal, txtTotalTax)

    End Sub
    ''' <summary>
    ''' Totals are recomputed only after the user has typed in the tax box (iKeyTax = 2), so tax
    ''' values written by the total calculation do not recompute again.
    ''' </summary>
    Private Sub txtTotalTax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalTax.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtTotalTax)
        If Me.txtTotalTax.Text = "" Then Exit Sub
        If iKeyTax = 2 Then
            SubTotalVAT_Dis()
        End If
    End Sub

#Region "FUNCTION KHUYEN MAI"

    Private Sub txtPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress

    End Sub
#End Region


End Class
