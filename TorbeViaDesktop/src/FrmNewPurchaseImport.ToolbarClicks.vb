' Handles the toolbar commands and the keyboard and focus behaviour of the fields on the
' purchase-order import form. Toolbar clicks import an Excel sheet, step through saved records via
' b.getIDItem, save, print, close or unlock editing, and they switch Save, SaveClose and Edit
' between view and edit states. The barcode and find boxes either filter GridProduct as the user
' types or add the chosen products through AddMultiProduct. Pressing Enter moves focus along a
' fixed chain of header fields. The shared flags iLock and iKeyTax decide which discount or tax
' field may trigger SubTotalVAT_Dis when its value changes.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.TransHQ
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports TorbeVia.Desktop.DLL_Sercurity

Partial Public Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form

#Region "ToolBar"
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick

        ' Each handled key ends with Exit Sub, so cases never fall through to each other. A tool
        ' key not listed here does nothing.
        Select Case e.Tool.Key
            'Import excel
            Case "bntImportexcel"
                ' The column layout is shown before ImportExcel runs. Only the first three columns
                ' (code, name, quantity) are marked as required.
                Dim strMsg As String = "File import phải có cấu trúc sau:"
                strMsg &= vbCrLf & "Cột 1: Mã hàng"
                strMsg &= vbCrLf & "Cột 2: Tên hàng"
                strMsg &= vbCrLf & "Cột 3: Số lượng"
                strMsg &= vbCrLf & "Cột 4: Đơn giá(Không bắt buộc)"
                strMsg &= vbCrLf & "Cột 5: ĐVT(Không bắt buộc)"
                strMsg &= vbCrLf & "Cột 6: CK%(Không bắt buộc)"
                strMsg &= vbCrLf & "Cột 7: CK Tiền(Không bắt buộc)"
                strMsg &= vbCrLf & "Cột 8: Ghi chú(Không bắt buộc)"
                ShowMsgInfo(strMsg, m_MsgCaption)

                Dim dtb As DataTable = ImportExcel()
                ' When ImportExcel returns Nothing, the import stops without a message.
                If dtb Is Nothing Then Exit Sub
                ' Matches the three required columns in the message above. For example, a sheet
                ' with only code and name (2 columns) is rejected before ImportOrderExcel sees it.
                If dtb.Columns.Count < 3 Then
                    ShowMsg("File không đúng cấu trúc!", m_MsgCaption)
                    Exit Sub
                End If
                ImportOrderExcel(dtb)


                Exit Sub
                'Nhóm truy xuất thông tin dữ liệu
            Case "btnFirst"
                ' txtIDSort must hold a number because CDbl converts it. That value is the
                ' position that getIDItem moves from.
                Dim dValue As Double = CDbl(txtIDSort.Text)
                ' The four navigation buttons differ only in the code passed here: First 0, Pre 1,
                ' Next 2, Last 3.
                Dim sNewValue As String = b.getIDItem(dValue, 0)
                ' An empty result leaves the current record on screen. The toolbar below is still
                ' switched to view mode.
                If sNewValue <> "" Then
                    ClearInfo()
                    LoadEditInfo(sNewValue)
                End If
                ' After any navigation the form is read-only: Save is disabled and SaveClose is
                ' hidden. Edit is shown, and it is enabled only when f_SecE is True.
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If Not f_SecE Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
                Exit Sub
            Case "btnPre"
                Dim dValue As Double = CDbl(txtIDSort.Text)
                Dim sNewValue As String = b.getIDItem(dValue, 1)
                If sNewValue <> "" Then
                    ClearInfo()
                    LoadEditInfo(sNewValue)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If Not f_SecE Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
                Exit Sub
            Case "btnNext"
                Dim dValue As Double = CDbl(txtIDSort.Text)
                ' Code 2 is the Next step. The record found is loaded through LoadInfo in LoadEdit
                ' mode.
                Dim sNewValue As String = b.getIDItem(dValue, 2)
                If sNewValue <> "" Then
                    ClearInfo()
                    LoadInfo(sNewValue, LoadModes.LoadEdit)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If Not f_SecE Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
                Exit Sub
            Case "btnLast"
                Dim dValue As Double = CDbl(txtIDSort.Text)
                Dim sNewValue As String = b.getIDItem(dValue, 3)
                If sNewValue <> "" Then
                    ClearInfo()
                    LoadEditInfo(sNewValue)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If Not f_SecE Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
                Exit Sub
                'Xử lý đơn đặt hàng
            Case "btnSaveClose"
                Dim bSaved As Boolean
                ' When Save returns False, nothing else happens: the form stays open and the
                ' entered data is kept.
                bSaved = Save()
                If bSaved Then
                    ' fAddProduct is reset before ClearInfo so the cleared form does not start out
                    ' flagged as adding products.
                    fAddProduct = False
                    ClearInfo()
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
                    Me.Close()
                End If
                Exit Sub
            Case "btnSave"
                Dim bSaved As Boolean
                bSaved = Save()
                If bSaved Then
                    fAddProduct = False
                    ' txtIDSort is read before ClearInfo runs. A value of "0" keeps the form open
                    ' and empty for another entry; any other value closes it after saving.
                    If Not txtIDSort.Text = "0" Then
                        ClearInfo()
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
                        Me.Close()
                    Else
                        ClearInfo()
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
                    End If

                End If
                Exit Sub
            Case "btnPrint"
                ' Printing needs at least one of sNumberIDOld or sIDOld. When both are empty,
                ' message 327 is shown instead.
                If sNumberIDOld = "" And sIDOld = "" Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Exit Sub
                End If
                Dim frm As New frmPrint_New(sNumberIDOld, sIDOld)
                ' frmPrint_New receives both identifiers. ShowDialog is called with the string
                ' argument "DonHang_Mua".
                frm.ShowDialog("DonHang_Mua")

                Exit Sub
            Case "btnExit"
                Me.Close()
                Exit Sub
            Case "btnEdit"
                ' When CheckDel returns True for txtSID, editing stays locked and the toolbar is
                ' left unchanged.
                If bLS.CheckDel(txtSID.Text) = True Then
                    ShowMsgMultiLang("Đơn đặt hàng này đã nhận hàng. Không được hiệu chỉnh.", 603)
                    Exit Sub
                End If
                ' Unlocking enables Save and disables Edit, so Edit cannot be clicked again until
                ' a navigation step enables it.
                tbManager.Tools("btnSave").SharedProps.Enabled = True
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Exit Sub
        End Select

    End Sub

#End Region

    'Kiem tra du lieu vao
#Region "Check Entry"

    ''' <summary>
    ''' Enter adds products. Other keys filter the product grid as the user types, but only outside
    ''' barcode mode, with a bound grid and with chkNoFilterProduct unchecked.
    ''' </summary>
    Private Sub txtBarcode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyUp
        Dim dtb As DataTable
        Dim ugr As UltraGridRow

        ' Tab is ignored so that leaving the box does not refilter or add anything.
        If e.KeyCode = Keys.Tab Then
            Exit Sub
        ElseIf e.KeyCode = Keys.Enter Then
            ' The True argument is passed only from this barcode path; the find boxes and btnAdd
            ' pass False. The follow-up steps run only when AddMultiProduct reports success.
            If AddMultiProduct(True) Then
                fTextChange = False
                ' In barcode mode the box is emptied and keeps focus, ready for the next scan.
                If m_bIsBarcode Then
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                End If
                dtb = CType(GridProduct.DataSource, DataTable)
                If dtb Is Nothing Then Exit Sub
                ' Clearing the RowFilter on the grid's table shows the full product list again
                ' after an add.
                dtb.DefaultView.RowFilter = Nothing
            End If
        Else
            If Not m_bIsBarcode AndAlso Not GridProduct.DataSource Is Nothing AndAlso Not chkNoFilterProduct.Checked Then

                Dim iIndex As Integer

                Select Case e.KeyCode
                    'Xóa ký tự, chuyển dòng giống như barcode mới
                    Case Keys.Left, Keys.Right
                        Exit Sub
                    Case Keys.Back
                        ' With text left in the box, Backspace refilters on it; emptying the box
                        ' brings back the full list.
                        If Me.txtBarcode.Text = "" Then
                            ' fTextChange is left unchanged on this path, unlike the non-empty
                            ' branch, which sets it before filtering.
                            FilterProduct()
                            txtBarcode.Text = ""
                        Else
                            fTextChange = True
                            FilterProduct()
                        End If
                        Exit Sub
                    Case Keys.Delete
                        If txtBarcode.Text = "" Then
                            FilterProduct()
                            txtBarcode.Text = ""
                        Else
                            fTextChange = True
                            FilterProduct()
                        End If
                        Exit Sub
                    ' Down moves the grid selection while focus stays in the text box. The guard
                    ' stops at the last row: with 5 rows and active index 4, Rows.Count - 1 = 4 is
                    ' not greater than 4, so nothing moves.
                    Case Keys.Down
                        ugr = GridProduct.ActiveRow
                        If Not ugr Is Nothing AndAlso ugr.Index <> -1 AndAlso GridProduct.Rows.Count - 1 > ugr.Index Then
                            iIndex = ugr.Index + 1
                            GridProduct.Selected.Rows.Clear()
                            GridProduct.Rows(iIndex).Selected = True
                            GridProduct.Rows(iIndex).Activated = True
                            ' The caret is put back at the end so further typing appends to the
                            ' filter text.
                            If txtBarcode.Text <> "" Then txtBarcode.SelectionStart = txtBarcode.Text.Length
                        End If
                        Exit Sub
                    ' Up stops at the first row. An active row at index 3 moves to index 2, and
                    ' index 0 stays where it is.
                    Case Keys.Up
                        ugr = GridProduct.ActiveRow
                        If Not ugr Is Nothing AndAlso ugr.Index <> -1 AndAlso GridProduct.Rows.Count > 0 AndAlso Not ugr.Index = 0 Then
                            GridProduct.Selected.Rows.Clear()
                            iIndex = ugr.Index - 1
                            GridProduct.Rows(iIndex).Selected = True
                            GridProduct.Rows(iIndex).Activated = True
                            If txtBarcode.Text <> "" Then txtBarcode.SelectionStart = txtBarcode.Text.Length
                        End If
                        Exit Sub
                    Case Else

                        ' Any other key counts as a text edit and refilters the grid.
                        fTextChange = True
                        FilterProduct()
                End Select
            End If


        End If
    End Sub

    ''' <summary>
    ''' dtpCreateDate, txtNumID, chFinish and txtChar each react to Enter in both KeyDown and KeyUp
    ''' with the same focus move. The chain runs txtNumID, txtDateID, dtpCreateDate, chFinish,
    ''' txtChar, dtpOrderDate, cboObject, cboContact, cboEmployee.
    ''' </summary>
    Private Sub dtpCreateDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpCreateDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.chFinish.Focus()
        End If
    End Sub

    Private Sub txtBarcode_Leave(sender As Object, e As EventArgs) Handles txtBarcode.Leave
        ' Resetting the flag on leave means a later filter starts without the text-changed state
        ' from this box.
        fTextChange = False
    End Sub

    Private Sub txtQuantity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantity.KeyPress
        ' The numeric boxes share one pattern. Enter (code 13, the same as Keys.Enter) passes
        ' through unfiltered; other characters go to UltraTextBox_KeyPress, and a code of 0
        ' afterwards cancels the keystroke through e.Handled.
        Dim shCharCode As Short = CShort(Asc(e.KeyChar))
        If shCharCode = Keys.Enter Then Return


        clsu.UltraTextBox_KeyPress(shCharCode, txtQuantity)
        If shCharCode = 0 Then e.Handled = True
    End Sub

    Private Sub txtPreOrderID_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumID.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDateID.Focus()
        End If
    End Sub

    Private Sub txtPreOrderID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim shCharCode As Short = CShort(Asc(e.KeyChar))
        If shCharCode = Keys.Enter Then Return


        clsu.UltraTextBox_KeyPress(shCharCode, txtNumID)
        If shCharCode = 0 Then e.Handled = True
    End Sub

    Private Sub txtQuantity_KeyUp(sender As Object, e As KeyEventArgs) Handles txtQuantity.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Focus moves to price only when the quantity is non-blank and non-zero. Entering 0
            ' keeps focus on quantity.
            If txtQuantity.Text.Trim <> "" AndAlso CDbl(txtQuantity.Text) <> 0 Then txtPrice.Focus()
        End If
    End Sub

    Private Sub txtQuantity_Leave(sender As Object, e As EventArgs) Handles txtQuantity.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtQuantity)
    End Sub

    Private Sub txtQuantity_ValueChanged(sender As Object, e As EventArgs) Handles txtQuantity.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtQuantity)
    End Sub

    Private Sub txtPercent_Leave(sender As Object, e As EventArgs) Handles txtPercent.Leave
        If txtPercent.Text = "" Then
            ' A blank percentage is replaced with zero in the m_strFormatNum format.
            txtPercent.Text = Format(0, m_strFormatNum)
        End If
    End Sub

    Private Sub txtPercent_ValueChanged(sender As Object, e As EventArgs) Handles txtPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtPercent)
        If txtPercent.Text.Trim = "" Then Exit Sub
        ' iLock records which discount field was last keyed: 1 for txtPercent, 2 for txtMPercent.
        ' Only the field holding the lock recalculates here, so a change while the other field
        ' holds the lock does not call SubTotalVAT_Dis from this handler.
        If iLock = 1 Then
            SubTotalVAT_Dis()
        End If

    End Sub

    Private Sub txtPercent_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMPercent.Focus()
        Else
            ' Any key except Enter claims the lock for the percentage field.
            iLock = 1
        End If
    End Sub

    Private Sub txtPercent_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercent.KeyPress
        Dim shCharCode As Short = CShort(Asc(e.KeyChar))
        If shCharCode = 13 Then Return

        clsu.UltraTextBox_KeyPress(shCharCode, txtPercent)

        If shCharCode = 0 Then e.Handled = True

    End Sub

    Private Sub txtDiscount_ValueChanged(sender As Object, e As EventArgs) Handles txtDiscount.ValueChanged
        ' The text is reformatted with FormatTotal on every change. CDec needs the current text to
        ' parse as a number.
        txtDiscount.Text = Format(CDec(txtDiscount.Text), FormatTotal)
    End Sub

    Private Sub txtOrderTotal_ValueChanged(sender As Object, e As EventArgs) Handles txtEndTotal.ValueChanged
        txtEndTotal.Text = Format(CDec(txtEndTotal.Text), FormatTotal)
    End Sub

    Private Sub txtPreOrderID_KeyUp(sender As Object, e As KeyEventArgs) Handles txtNumID.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtDateID.Focus()
        End If
    End Sub

    Private Sub txtSufOrderID_KeyUp(sender As Object, e As KeyEventArgs) Handles txtDateID.KeyUp
        If e.KeyCode = Keys.Enter Then
            dtpCreateDate.Focus()
        End If
    End Sub

    Private Sub dtpCreateDate_KeyUp(sender As Object, e As KeyEventArgs) Handles dtpCreateDate.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.chFinish.Focus()
        End If
    End Sub

    Private Sub chkFinish_KeyDown(sender As Object, e As KeyEventArgs) Handles chFinish.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtChar.Focus()
        End If
    End Sub

    Private Sub chkFinish_KeyUp(sender As Object, e As KeyEventArgs) Handles chFinish.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtChar.Focus()
        End If
    End Sub

    Private Sub txtChar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChar.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpOrderDate.Focus()
        End If
    End Sub

    Private Sub txtChar_KeyUp(sender As Object, e As KeyEventArgs) Handles txtChar.KeyUp
        If e.KeyCode = Keys.Enter Then
            dtpOrderDate.Focus()
        End If
    End Sub

    Private Sub dtpOrderDate_KeyUp(sender As Object, e As KeyEventArgs) Handles dtpOrderDate.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboObject.Focus()
        End If
    End Sub

    Private Sub cboObject_KeyUp(sender As Object, e As KeyEventArgs) Handles cboObject.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboContact.Focus()
            Exit Sub
        End If

        ' Any key other than Enter opens the dropdown if it is closed, so the filtered list is
        ' visible while typing.
        If Not cboObject.IsDroppedDown Then cboObject.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                ' Every filtering path applies the same b_valid='true' condition through
                ' FilterOwnerCombo.
                FilterOwnerCombo(cboObject, "b_valid='true'")
            Case Keys.Escape
                ' Escape clears the typed text first, then refilters the list with the condition
                ' alone.
                cboObject.Text = ""
                FilterOwnerCombo(cboObject, "b_valid='true'")
            ' Arrow keys only move within the list and leave the filter as it is.
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                FilterOwnerCombo(cboObject, "b_valid='true'")
        End Select

    End Sub

    Private Sub cboContact_KeyUp(sender As Object, e As KeyEventArgs) Handles cboContact.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboEmployee.Focus()
        End If
    End Sub

    Private Sub cboPaymentTerm_KeyUp(sender As Object, e As KeyEventArgs) Handles cboPaymentTerm.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboGroup.Focus()
        End If
    End Sub

    Private Sub btnAdd_KeyUp(sender As Object, e As KeyEventArgs) Handles btnAdd.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter on the focused button adds the selected products with the same False argument
            ' that the find boxes use.
            AddMultiProduct(False)
        End If
    End Sub

    Private Sub txtMPercent_Leave(sender As Object, e As EventArgs) Handles txtMPercent.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtMPercent)
    End Sub

    Private Sub txtMPercent_ValueChanged(sender As Object, e As EventArgs) Handles txtMPercent.ValueChanged
        ' The value is formatted with FormatTotal here, while Leave formats it with
        ' m_strFormatNum.
        clsu.UltraTextBox_Change(FormatTotal, txtMPercent)
        If txtMPercent.Text = "" Then Exit Sub
        If iLock = 2 Then
            SubTotalVAT_Dis()
        End If
    End Sub

    Private Sub txtMPercent_KeyUp(sender As Object, e As KeyEventArgs) Handles txtMPercent.KeyUp
        If e.KeyCode = Keys.Enter Then
            tbManager.ResetState()
        End If
    End Sub

    Private Sub txtMPercent_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMPercent.KeyDown
        ' Every KeyDown in this box, Enter included, gives it the recalculation lock.
        iLock = 2
    End Sub

    Private Sub txtMPercent_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMPercent.KeyPress
        Dim shCharCode As Short = CShort(Asc(e.KeyChar))
        If shCharCode = 13 Then Return

        clsu.UltraTextBox_KeyPress(shCharCode, txtMPercent)

        If shCharCode = 0 Then e.Handled = True
    End Sub

    Private Sub txtPrice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrice.KeyPress
        Dim shCharCode As Short = CShort(Asc(e.KeyChar))
        If shCharCode = 13 Then Return

        clsu.UltraTextBox_KeyPress(shCharCode, txtPrice)

        If shCharCode = 0 Then e.Handled = True
    End Sub

    Private Sub txtPrice_KeyUp(sender As Object, e As KeyEventArgs) Handles txtPrice.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter in the price box raises btnAdd's Click through PerformClick, not the KeyUp
            ' handler above.
            btnAdd.PerformClick()
        End If
    End Sub

    Private Sub txtPrice_Leave(sender As Object, e As EventArgs) Handles txtPrice.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtPrice)
    End Sub

    Private Sub txtPrice_ValueChanged(sender As Object, e As EventArgs) Handles txtPrice.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtPrice)
    End Sub

    Private Sub txtFind_Enter(sender As Object, e As EventArgs) Handles txtFind1.Enter, txtFind2.Enter
        Dim txtFind As UltraTextEditor = CType(sender, UltraTextEditor)
        If txtFind.Text <> "" Then
            ' Existing search text is selected on entry so that new typing replaces it.
            txtFind.SelectAll()
        End If
    End Sub

    Private Sub txtFind_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFind1.KeyDown, txtFind2.KeyDown
        Dim txtFind As UltraTextEditor = CType(sender, UltraTextEditor)
        ' Up and Down hand focus to the grid. Enter adds products only when there is search text
        ' and the grid has at least one row.
        Select Case e.KeyCode
            Case Keys.Down
                Me.GridProduct.Focus()
                Exit Sub
            Case Keys.Up
                Me.GridProduct.Focus()
                Exit Sub
            Case Keys.Enter
                If txtFind.Text <> "" Then
                    If GridProduct.Rows.Count > 0 Then
                        AddMultiProduct(False)
                    End If
                End If
                Exit Sub
        End Select
    End Sub

    Private Sub txtFind_ValueChanged(sender As Object, e As EventArgs) Handles txtFind1.ValueChanged, txtFind2.ValueChanged
        ' Every change in either find box refilters the product grid.
        FilterProduct()
    End Sub

    Private Sub txtTotalTax_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTotalTax.KeyDown
        ' iKeyTax is 2 while the tax box is being keyed and goes back to 1 on Leave. ValueChanged
        ' recalculates only at 2, so changes made after focus has left do not call
        ' SubTotalVAT_Dis.
        iKeyTax = 2
        If e.KeyCode = Keys.Enter Then
            ' Sending TAB moves focus to the next control in tab order.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtTotalTax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotalTax.KeyPress
        Dim shCharCode As Short = CShort(Asc(e.KeyChar))
        If shCharCode = 13 Then Return

        clsu.UltraTextBox_KeyPress(shCharCode, txtTotalTax)


        If shCharCode = 0 Then e.Handled = True
    End Sub

    Private Sub txtTotalTax_Leave(sender As Object, e As EventArgs) Handles txtTotalTax.Leave
        If txtTotalTax.Text = "" Then
            ' A blank tax box becomes "0" before formatting, so FormatTotal always receives a
            ' number.
            txtTotalTax.Text = 0
        End If

        clsu.UltraTextBox_LostFocus(FormatTotal, txtTotalTax)
        iKeyTax = 1
    End Sub

    Private Sub txtTotalTax_ValueChanged(sender As Object, e As EventArgs) Handles txtTotalTax.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtTotalTax)
        If txtTotalTax.Text = "" Then Exit Sub
        If iKeyTax = 2 Then
            SubTotalVAT_Dis()
        End If
    End Sub

    Private Sub LinkGroupObject_Click(sender As Object, e As EventArgs) Handles LinkGroupObject.Click
        ' The group form opens without its toolbar. ShowDialog(True) returns the chosen group ID,
        ' or an empty string.
        Dim frm As New FrmObjectGroup
        frm.tbManager.Visible = False
        Dim strID As String = frm.ShowDialog(True)
        If strID <> "" Then
            Dim dtb As DataTable
            Dim rows() As DataRow

            dtb = CType(CboObjectGroup.DataSource, DataTable)
            ' Single quotes are doubled for the DataTable.Select filter. For example, an ID A'1
            ' becomes s_ID='A''1'.
            rows = dtb.Select("s_ID='" & strID.Replace("'", "''") & "'")
            ' The group list is reloaded only when the returned ID is not already in the combo's
            ' table, and then the ID is selected.
            If rows.Length = 0 Then LoadObjectGroup()
            CboObjectGroup.Value = strID
        Else
            ' With no ID returned, the list is still reloaded so that it reflects changes made in
            ' the dialog.
            LoadObjectGroup()
        End If

    End Sub


    Private Sub LinkObject_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkObject.LinkClicked
        Dim frm As New FrmObject
        ' The object dialog is opened with arguments True and 2 and returns the chosen ID, or an
        ' empty string.
        Dim strID As String = frm.ShowDialog(True, 2)

        If strID <> "" Then
            Dim dtb As DataTable
            Dim rows() As DataRow

            dtb = CType(cboObject.DataSource, DataTable)
            rows = dtb.Select("s_ID='" & strID.Replace("'", "''") & "'")
            ' The combo is rebound to getListObject only when the ID is missing from its current
            ' table, before the ID is selected.
            If rows.Length = 0 Then cboObject.DataSource = bLS.getListObject
            cboObject.Value = strID
        Else
            ' With no ID returned, the combo is still rebound so that it reflects changes made in
            ' the dialog.
            cboObject.DataSource = bLS.getListObject
        End If

    End Sub

#End Region
End Class
