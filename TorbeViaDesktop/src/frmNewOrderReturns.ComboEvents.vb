' Handles the combo, date, text-box and payment controls of an order-return form. Picking an
' import fills the return grid and copies the import's discount, tax, import date and store into
' the form, then recomputes the totals. Store, product-group and object-group changes reload the
' dependent product or object lists. Pressing Enter moves focus along a fixed chain of fields, and
' the Validated handlers stop the user from leaving a combo whose typed text matches no row. The
' cash and bank-transfer check boxes split the end total between themselves and then call SubDebt,
' while m_RateCur selects which currency's rate the exchange box reads and stores.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.TransHQ
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinToolTip
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class frmNewOrderReturns
    Inherits Form

    ''' <summary>
    ''' Currency key given to getExchangeCurr and UpdateExchangeCurr when the exchange-rate box
    ''' loses focus.
    ''' </summary>
    Private m_RateCur As String = ""

    ''' <summary>
    ''' Hides every column and then shows only s_Name, sized to fit all rows. The early return
    ''' matters because the lookup by column name needs a bound data source.
    ''' </summary>
    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout
        If cboStore.DataSource Is Nothing Then Return
        Dim i, ColCount As Integer
        ' Last column index, so the loop covers every column: with 5 columns it runs from 0 to 4.
        ColCount = e.Layout.Bands(0).Columns.Count - 1
        For i = 0 To ColCount
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns.Item("s_Name").Hidden = False
        cboStore.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    ''' <summary>
    ''' Reloads the product list whenever the store changes, including when cboImport_ValueChanged
    ''' sets the store from the grid.
    ''' </summary>
    Private Sub cboStore_ValueChanged(sender As Object, e As EventArgs) Handles cboStore.ValueChanged

            LoadProduct()

    End Sub

    Private Sub cboImport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboImport.InitializeLayout
        If cboImport.DataSource Is Nothing Then Return
        Dim i, ColCount As Integer
        ColCount = e.Layout.Bands(0).Columns.Count - 1
        For i = 0 To ColCount
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns.Item("s_Import_ID").Hidden = False
        cboImport.DisplayLayout.Bands(0).Columns("s_Import_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    ''' <summary>
    ''' Fills the form from the chosen import. While fEdit is true nothing here runs, so the grid,
    ''' discount, tax and date are left as they are.
    ''' </summary>
    Private Sub cboImport_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboImport.ValueChanged
        If fEdit Then Exit Sub
        If Not cboImport.Value Is Nothing Then
            iLock = 1
            'Hiển thị giảm giá
            Dim md As MLs_Imports = bI.getInfo(cboImport.Value)
            txtPercent.Text = md.f_Discount
            ' A stored f_VAT of -1 leaves the tax combo untouched, and any other value is written
            ' into it as text.
            If Not md.f_VAT = -1 Then cboTax.Text = md.f_VAT
            dtImportDate.Value = md.dt_ImportDate

            ' The grid is rebound using the selected row's s_ID cell, which can differ from the
            ' combo Value used for getInfo above.
            Grid.DataSource = b.DanhSachMatHangConLaiPhaiTra(cboImport.SelectedRow.Cells("s_ID").Value)
            ' Set store ID
            If Grid.Rows.Count > 0 Then
                ' The store comes from the first grid row, and setting it raises
                ' cboStore_ValueChanged and so LoadProduct. An empty grid leaves the store
                ' unchanged.
                cboStore.Value = Grid.Rows(0).Cells("s_Store_ID").Value
            End If

            ' Totals and quantity count run only after the grid is rebound, so they reflect the
            ' new rows.
            SubTotal()
            CountQuatityProduct()
        End If
    End Sub

    ''' <summary>
    ''' Same hide-all pattern as the store combo, but both the group name and the group ID stay
    ''' visible.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Return
        Dim i, ColCount As Integer
        ColCount = e.Layout.Bands(0).Columns.Count - 1

        For i = 0 To ColCount
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns.Item("s_Name").Hidden = False
        e.Layout.Bands(0).Columns.Item("s_ProductGroup_ID").Hidden = False
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        cboGroup.DisplayLayout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    ''' <summary>
    ''' Enter jumps straight to the product grid so the user can pick items.
    ''' </summary>
    Private Sub cboGroup_KeyUp(sender As Object, e As KeyEventArgs) Handles cboGroup.KeyUp
        If e.KeyCode = Keys.Enter Then
            GridProduct.Focus()
        End If
    End Sub

    Private Sub cboGroup_ValueChanged(sender As Object, e As EventArgs) Handles cboGroup.ValueChanged

            LoadProduct()

    End Sub


    ''' <summary>
    ''' Typed text that matches no row produces a localized message, and focus is sent back so the
    ''' user cannot leave with invalid text. An empty or blank box passes. The import, object and
    ''' store handlers below follow the same rule with their own message entries.
    ''' </summary>
    Private Sub cboContact_Validated(sender As Object, e As EventArgs) Handles cboContact.Validated
        If cboContact.SelectedRow Is Nothing AndAlso Not cboContact.Text.Trim = "" Then
            ShowMsg(clsLang.getLang(m_Lang, 260) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            cboContact.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the contact combo, but the message comes from ShowMsgMultiLang with a fallback
    ''' text and a message ID.
    ''' </summary>
    Private Sub cboEmployee_Validated(sender As Object, e As EventArgs) Handles cboEmployee.Validated
        If cboEmployee.SelectedRow Is Nothing AndAlso Not cboEmployee.Text.Trim = "" Then
            ShowMsgMultiLang("Nhân viên không tồn tại.", 463)
            cboEmployee.Focus()
        Else
        End If
    End Sub


    Private Sub cboImport_Validated(sender As Object, e As EventArgs) Handles cboImport.Validated
        If cboImport.SelectedRow Is Nothing AndAlso Not cboImport.Text.Trim = "" Then
            ShowMsg(clsLang.getLang(m_Lang, 598) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            cboImport.Focus()
        Else

        End If
    End Sub

    Private Sub cboObject_Validated(sender As Object, e As EventArgs) Handles cboObject.Validated
        If cboObject.SelectedRow Is Nothing AndAlso Not cboObject.Text.Trim = "" Then
            ShowMsg(clsLang.getLang(m_Lang, 258) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            cboObject.Focus()
        Else

        End If
    End Sub

    Private Sub cboStore_Validated(sender As Object, e As EventArgs) Handles cboStore.Validated
        If cboStore.SelectedRow Is Nothing AndAlso Not cboStore.Text.Trim = "" Then
            ShowMsg(clsLang.getLang(m_Lang, 151) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            cboStore.Focus()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Shows the group name and ID and highlights the first row in light cyan, then auto-sizes both
    ''' visible columns to their content.
    ''' </summary>
    Private Sub CboObjectGroup_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles CboObjectGroup.InitializeLayout
        If CboObjectGroup.DataSource Is Nothing Then Return
        Dim i, ColCount As Integer
        ColCount = e.Layout.Bands(0).Columns.Count - 1
        For i = 0 To ColCount
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns.Item("s_Name").Hidden = False
        e.Layout.Bands(0).Columns.Item("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns.Item("s_ObjectGroup_ID").Width = 60
        If CboObjectGroup.Rows.Count > 0 Then
            CboObjectGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If

        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    ''' <summary>
    ''' After the drop-down closes, the owner-filter close-up routine runs with an empty filter
    ''' expression.
    ''' </summary>
    Private Sub CboObjectGroup_AfterCloseUp(sender As Object, e As EventArgs) Handles CboObjectGroup.AfterCloseUp
        Dim _cboBox As UltraCombo = CType(sender, UltraCombo)
        FilterOwnerCombo_CloseUp(_cboBox, "")
    End Sub

    ''' <summary>
    ''' Escape closes the list, clears the text and refilters. Tab is ignored, and Enter closes the
    ''' list and sends a Tab to move to the next control. Any other key opens the list and refilters
    ''' as the user types.
    ''' </summary>
    Private Sub CboObjectGroup_KeyUp(sender As Object, e As KeyEventArgs) Handles CboObjectGroup.KeyUp
        Dim _cboBox As UltraCombo = CType(sender, UltraCombo)
        Select Case e.KeyCode
            Case Keys.Escape
                If CboObjectGroup.IsDroppedDown Then CboObjectGroup.ToggleDropdown()
                CboObjectGroup.Text = ""

                FilterOwnerCombo(_cboBox, "")
            Case Keys.Tab
                Exit Sub
            Case Keys.Enter
                If CboObjectGroup.IsDroppedDown Then CboObjectGroup.ToggleDropdown()
                ' SendKeys queues a Tab, so focus moves in the form's tab order rather than to a
                ' fixed control.
                SendKeys.Send(vbTab)
            Case Else
                If Not CboObjectGroup.IsDroppedDown Then CboObjectGroup.ToggleDropdown()

                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        FilterOwnerCombo(_cboBox, "")

                    Case Keys.Escape

                        CboObjectGroup.Text = ""
                        FilterOwnerCombo(_cboBox, "")
                    ' Arrow keys do not refilter, so the user can move through the open list.
                    Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

                    Case Else
                        FilterOwnerCombo(_cboBox, "")
                        ' When the filtered text no longer resolves to a group, the object combo
                        ' is cleared so no object from the previous group stays selected.
                        If CboObjectGroup.Value Is Nothing Then
                            cboObject.Value = Nothing
                        End If

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Reads the combo from sender instead of the field and applies the same rule as the other
    ''' Validated handlers.
    ''' </summary>
    Private Sub CboObjectGroup_Validated(sender As Object, e As EventArgs) Handles CboObjectGroup.Validated
        Dim cbo As UltraCombo = CType(sender, UltraCombo)

        If cbo.SelectedRow Is Nothing AndAlso Not cbo.Text.Trim = "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cbo.Focus()
        Else

        End If

    End Sub

    ''' <summary>
    ''' Reloads the object list so it follows the chosen object group.
    ''' </summary>
    Private Sub CboObjectGroup_ValueChanged(sender As Object, e As EventArgs) Handles CboObjectGroup.ValueChanged

            LoadObject()

    End Sub
    ''' <summary>
    ''' The Enter chain runs from order date to invoice, symbol, object or contact, employee, import
    ''' check box or store, group, and then the product grid.
    ''' </summary>
    Private Sub dtOrderDate_KeyUp(sender As Object, e As KeyEventArgs) Handles dtOrderDate.KeyUp
        If e.KeyCode = Keys.Enter Then txtInvoice.Focus()
    End Sub

    Private Sub dtImportDate_KeyUp(sender As Object, e As KeyEventArgs) Handles dtImportDate.KeyUp
        If e.KeyCode = Keys.Enter Then cboStore.Focus()
    End Sub

    Private Sub cboStore_KeyUp(sender As Object, e As KeyEventArgs) Handles cboStore.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboGroup.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Any key press sets iKeyTax to 1, the flag cboTax_ValueChanged checks before recomputing.
    ''' Enter also moves to the total-tax box.
    ''' </summary>
    Private Sub cboTax_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTax.KeyDown
        iKeyTax = 1
        If e.KeyCode = Keys.Enter Then
            txtTotalTax.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter (13) skips the shared key filter. For other keys, if the filter sets the code to 0,
    ''' the key is marked handled and dropped.
    ''' </summary>
    Private Sub cboTax_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboTax.KeyPress
        Dim iAscii As Short = Asc(e.KeyChar)
        If iAscii <> 13 Then
            UltraCombo_KeyPress(iAscii, cboTax)
            If iAscii = 0 Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Non-empty text that is not numeric is replaced by the first list entry. Empty text is kept.
    ''' </summary>
    Private Sub cboTax_Leave(sender As Object, e As EventArgs) Handles cboTax.Leave
        If Not cboTax.Text = "" Then
            If Not IsNumeric(cboTax.Text) Then
                cboTax.SelectedIndex = 0
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Non-numeric text forces the total tax to 0 and sets iKeyTax, so SubTotalVAT_Dis always runs
    ''' in that case. For numeric text it runs only when iKeyTax is already 1.
    ''' </summary>
    Private Sub cboTax_ValueChanged(sender As Object, e As EventArgs) Handles cboTax.ValueChanged
        If Not IsNumeric(cboTax.Text) Then
            iKeyTax = 1
            txtTotalTax.Text = 0
        End If
        If iKeyTax = 1 Then
            SubTotalVAT_Dis()
        End If
    End Sub

    ''' <summary>
    ''' The import combo is usable only while this box is checked. The import number is reloaded on
    ''' every change.
    ''' </summary>
    Private Sub chSelectImport_CheckedChanged(sender As Object, e As EventArgs) Handles chSelectImport.CheckedChanged
        cboImport.Enabled = chSelectImport.Checked
        LoadNumberImport()
    End Sub

    ''' <summary>
    ''' Checking the box hides the product-group filter panel.
    ''' </summary>
    Private Sub chkNoFilterProduct_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoFilterProduct.CheckedChanged
        GroupListProduct.Visible = Not chkNoFilterProduct.Checked
    End Sub

    ''' <summary>
    ''' The shared filter receives the code by reference, and a returned 0 makes the key be dropped.
    ''' </summary>
    Private Sub txtNumID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim iAscii As Short = Asc(e.KeyChar)
        Select Case iAscii
            ' These character codes are always rejected. Every other key except Enter goes through the
            ' shared text-box filter.
            Case 46, 44
                Dim IsChar As Integer = 1
                If IsChar = 1 Then
                    e.Handled = True
                End If
            Case Else
                If iAscii <> 13 Then
                    clsu.UltraTextBox_KeyPress(iAscii, txtNumID)
                    If iAscii = 0 Then e.Handled = True
                End If
        End Select

    End Sub

    Private Sub txtNumID_KeyUp(sender As Object, e As KeyEventArgs) Handles txtNumID.KeyUp
        If e.KeyCode = Keys.Enter Then txtDateID.Focus()
    End Sub

    Private Sub txtDateID_KeyUp(sender As Object, e As KeyEventArgs) Handles txtDateID.KeyUp
        If e.KeyCode = Keys.Enter Then dtOrderDate.Focus()
    End Sub

    Private Sub txtInvoice_KeyUp(sender As Object, e As KeyEventArgs) Handles txtInvoice.KeyUp
        If e.KeyCode = Keys.Enter Then txtSymbolInvoice.Focus()
    End Sub

    ''' <summary>
    ''' If the object combo is disabled, focus skips straight to the contact combo.
    ''' </summary>
    Private Sub txtSymbolInvoice_KeyUp(sender As Object, e As KeyEventArgs) Handles txtSymbolInvoice.KeyUp
        If e.KeyCode = Keys.Enter Then
            If Not cboObject.Enabled Then
                cboContact.Focus()
            Else
                cboObject.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to the contact combo. Other keys open the list and refilter with no extra
    ''' condition, and arrow keys leave the filter alone for navigation.
    ''' </summary>
    Private Sub cboObject_KeyUp(sender As Object, e As KeyEventArgs) Handles cboObject.KeyUp
        Dim _cboBox As UltraCombo = CType(sender, UltraCombo)
        Select Case e.KeyCode
            Case Keys.Enter
                cboContact.Focus()
            Case Else
                If Not cboObject.IsDroppedDown Then cboObject.ToggleDropdown()

                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        FilterOwnerCombo(_cboBox, "")
                    Case Keys.Escape
                        cboObject.Text = ""
                        FilterOwnerCombo(_cboBox, "")

                    Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

                    Case Else
                        FilterOwnerCombo(_cboBox, "")
                End Select

        End Select
    End Sub


    Private Sub cboContact_KeyUp(sender As Object, e As KeyEventArgs) Handles cboContact.KeyUp
        If e.KeyCode = Keys.Enter Then cboEmployee.Focus()
    End Sub

    ''' <summary>
    ''' The phone box sends Enter to the employee combo, the same target as the contact combo.
    ''' </summary>
    Private Sub txtPhone_KeyUp(sender As Object, e As KeyEventArgs) Handles txtPhone.KeyUp
        If e.KeyCode = Keys.Enter Then cboEmployee.Focus()
    End Sub


    ''' <summary>
    ''' Enter goes to the import check box when it is enabled and to the store otherwise. Typing
    ''' refilters the list to rows whose dt_Holidays is null.
    ''' </summary>
    Private Sub cboEmployee_KeyUp(sender As Object, e As KeyEventArgs) Handles cboEmployee.KeyUp

        Select Case e.KeyCode
            Case Keys.Enter
                If Not chSelectImport.Enabled Then
                    cboStore.Select()
                Else
                    chSelectImport.Select()
                End If

            Case Else
                If Not cboEmployee.IsDroppedDown Then cboEmployee.ToggleDropdown()

                Select Case e.KeyCode

                    Case Keys.Back, Keys.Delete
                        FilterOwnerCombo(cboEmployee, "dt_Holidays is null")

                    Case Keys.Escape
                        cboEmployee.Text = ""
                        FilterOwnerCombo(cboEmployee, "dt_Holidays is null")

                    Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

                    Case Else
                        FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' After the import check box, Enter moves to the store combo.
    ''' </summary>
    Private Sub chSelectImport_KeyUp(sender As Object, e As KeyEventArgs) Handles chSelectImport.KeyUp
        If e.KeyCode = Keys.Enter Then cboStore.Focus()
    End Sub

    ''' <summary>
    ''' After the import combo, Enter moves to the import date, which in turn leads to the store.
    ''' </summary>
    Private Sub cboImport_KeyUp(sender As Object, e As KeyEventArgs) Handles cboImport.KeyUp
        If e.KeyCode = Keys.Enter Then dtImportDate.Focus()
    End Sub

    ''' <summary>
    ''' Both radio handlers rebuild the column choice by calling ShowColumnChoose.
    ''' </summary>
    Private Sub RProductID_CheckedChanged(sender As Object, e As EventArgs)
        ShowColumnChoose()
    End Sub

    Private Sub RProductName_CheckedChanged(sender As Object, e As EventArgs)
        ShowColumnChoose()

    End Sub
    ''' <summary>
    ''' Opens the active product in the product form. It exits when no product row is active, when
    ''' the row's index is -1, or when permission function 10 lacks its R flag. The form opens with
    ''' Save and Save-and-close turned off and Edit shown. A non-empty key from the dialog reloads
    ''' the product list so any edits appear.
    ''' </summary>
    Private Sub T_View_Click(sender As Object, e As EventArgs) Handles T_View.Click

        Dim row As UltraGridRow = GridProduct.ActiveRow

        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If
        Dim _fun As TorbeVia.Model.MFuncRight
        _fun = GetPermitFunc(m_UIDLogin, 10)
        If Not _fun.R Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Exit Sub
        End If

        Dim _ci As New FrmNewProduct
        _ci.LoadInfo(row.Cells("s_ID").Value)

        _ci.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        _ci.tbManager.Tools("btnSave").SharedProps.Enabled = False
        _ci.tbManager.Tools("btnEdit").SharedProps.Visible = True
        Dim sKey As String
        sKey = _ci.ShowDialog(True)
        If Not sKey = "" Then
            LoadProduct()
        End If
    End Sub

    ''' <summary>
    ''' Shows the payment panel only for debt orders, then reruns the cash handler so the cash and
    ''' transfer amounts are split again.
    ''' </summary>
    Private Sub chkIsDebt_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsDebt.CheckedChanged
        If chkIsDebt.Checked Then
            PanelPayMent.Visible = True
        Else
            PanelPayMent.Visible = False
        End If
        chTienmat_CheckedChanged(chTienmat, New EventArgs)

    End Sub

    ''' <summary>
    ''' Cash is the end total minus the transfer amount, and the transfer amount counts only when
    ''' transfer is checked. For example, a total of 1,000 with 300 by transfer gives cash of 700.
    ''' If transfer covers the whole total, for example a total of 500 with 800 by transfer, cash
    ''' becomes 0 and transfer is reset to 500.
    ''' </summary>
    Private Sub chTienmat_CheckedChanged(sender As Object, e As EventArgs) Handles chTienmat.CheckedChanged
        txtTienmat.Enabled = chTienmat.Checked
        cboCurrTM.Enabled = chTienmat.Checked
        txtThanhtoan.Enabled = chTienmat.Checked
        nKeyPress = 1
        If chTienmat.Checked Then
            Dim cknh As Double = 0
            Dim tong As Double = 0
            If IsNumeric(txtEndTotal.Text) Then tong = CDbl(txtEndTotal.Text)
            If IsNumeric(txtchuyenkhoan.Text) And chChuyenkhoan.Checked Then cknh = CDbl(txtchuyenkhoan.Text)
            Dim tm As Double = tong - cknh
            If tm > 0 Then
                ' The #,##0.## format adds group separators and at most two decimals, so 1234.5 is
                ' shown as 1,234.5.
                txtTienmat.Text = Format(tm, "#,##0.##")
            Else
                txtTienmat.Text = "0"
                txtchuyenkhoan.Text = Format(tong, "#,##0.##")
            End If
        Else
            ' With cash unchecked, cash is 0 and the transfer, if checked, takes the end total
            ' text unchanged.
            txtTienmat.Text = "0"
            If chChuyenkhoan.Checked Then
                txtchuyenkhoan.Text = txtEndTotal.Text
            End If
        End If
        ' Debt is recomputed after the amounts change, so it reflects the new split.
        SubDebt()
    End Sub

    ''' <summary>
    ''' The card box follows the transfer box and its fields follow the card box. The transfer
    ''' amount is the total minus cash: with a total of 1,000 and cash of 1,000, transfer becomes 0
    ''' and cash is reset to 1,000.
    ''' </summary>
    Private Sub chChuyenkhoan_CheckedChanged(sender As Object, e As EventArgs) Handles chChuyenkhoan.CheckedChanged
        txtchuyenkhoan.Enabled = chChuyenkhoan.Checked
        cbotaikhoan.Enabled = chChuyenkhoan.Checked
        chCathe.Enabled = chChuyenkhoan.Checked
        chCathe.Checked = chChuyenkhoan.Checked
        cboCurrCK.Enabled = chChuyenkhoan.Checked
        txttienTTCK.Enabled = chChuyenkhoan.Checked

        If Not chChuyenkhoan.Checked Then
            chCathe.Checked = False
        End If
        cboloaithe.Enabled = chCathe.Checked
        txtMathe.Enabled = chCathe.Checked
        txtPhicathe.Enabled = chCathe.Checked
        nKeyPress = 3
        If chChuyenkhoan.Checked Then
            Dim tm As Double = 0
            Dim tong As Double = 0
            If IsNumeric(txtEndTotal.Text) Then tong = CDbl(txtEndTotal.Text)
            If IsNumeric(txtTienmat.Text) And chTienmat.Checked Then tm = CDbl(txtTienmat.Text)
            Dim cknh As Double = tong - tm
            If cknh > 0 Then
                txtchuyenkhoan.Text = Format(cknh, "#,##0.##")
            Else
                txtTienmat.Text = Format(tong, "#,##0.##")
                txtchuyenkhoan.Text = "0"
            End If
        Else
            ' With transfer unchecked, transfer is 0 and cash, if checked, takes the whole end
            ' total text.
            txtchuyenkhoan.Text = "0"
            If chTienmat.Checked Then
                txtTienmat.Text = txtEndTotal.Text
            End If
        End If
        SubDebt()
    End Sub

    ''' <summary>
    ''' Card type, card code and card fee are editable only while the card box is checked.
    ''' </summary>
    Private Sub chCathe_CheckedChanged(sender As Object, e As EventArgs) Handles chCathe.CheckedChanged
        cboloaithe.Enabled = chCathe.Checked
        txtMathe.Enabled = chCathe.Checked
        txtPhicathe.Enabled = chCathe.Checked
    End Sub



    ''' <summary>
    ''' Unlike cboTax, every key here goes through the shared filter, Enter included. A returned 0
    ''' drops the key.
    ''' </summary>
    Private Sub txtExchangeVND_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtExchangeVND.KeyPress
        Dim iAscii As Integer = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(iAscii, txtExchangeVND)
        If iAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txtExchangeVND_Leave(sender As Object, e As EventArgs) Handles txtExchangeVND.Leave
        ' A rate that is missing, not a number, or zero or below is replaced by the stored rate
        ' of the currency chosen last. A valid rate is written back as soon as focus leaves the box.
        If Not IsNumeric(txtExchangeVND.Text) OrElse CDbl(txtExchangeVND.Text) <= 0 Then
            txtExchangeVND.Text = Format(getExchangeCurr(m_RateCur), "#,##0.##")
        Else
            ' The typed rate is stored for m_RateCur, so a later invalid entry falls back to this
            ' value.
            UpdateExchangeCurr(m_RateCur, CDbl(txtExchangeVND.Text))
        End If
    End Sub

    ''' <summary>
    ''' The text is reformatted with m_strFormatCur on each change, so the rate keeps the currency
    ''' number format while the user types.
    ''' </summary>
    Private Sub txtExchangeVND_ValueChanged(sender As Object, e As EventArgs) Handles txtExchangeVND.ValueChanged

        clsu.UltraTextBox_Change(m_strFormatCur, CType(sender, UltraTextEditor))

    End Sub


End Class
