' Event handlers for the new-order form that keep the payment area, the lookup combos and the
' promotion grid consistent with user input. Cash and bank-transfer amounts are split against
' txtEndTotal and converted into the chosen currency using getExchangeCurr rates, with SubDebt run
' after every split. Several InitializeLayout handlers hide every column and then reveal a chosen
' few, and the flags fcboEmployee and fGridService make some layouts apply only on their first
' call. The flags iKeyTax and nKeyPress are form-level state set here for use by other members.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region "-- Method --"

    ''' <summary>
    ''' Text that is not blank and not numeric is replaced by the first list entry; blank text is
    ''' left alone.
    ''' </summary>
    Private Sub cboTax_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTax.Leave
        If cboTax.Text <> "" Then
            If Not IsNumeric(cboTax.Text) Then
                cboTax.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Non-numeric text forces iKeyTax to 1 and the tax total to 0. Nothing here sets iKeyTax back,
    ''' so once it is 1 every later value change reruns SubTotalVAT_Dis.
    ''' </summary>
    Private Sub cboTax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.ValueChanged
        If Not IsNumeric(cboTax.Text) Then
            iKeyTax = 1
            txtTotalTax.Text = 0
        End If
        If iKeyTax = 1 Then SubTotalVAT_Dis(True, True)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so the money-back controls are hidden only
    ''' for the radio that became checked, after ChooseRadio has run.
    ''' </summary>
    Private Sub RCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RCash.CheckedChanged
        ChooseRadio()
        If RCash.Checked Then
            If txtMoneyBack.Visible Then
                LabelMoneyBack.Visible = False
                txtMoneyBack.Visible = False
                LabelCurMoneyBack.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as RCash: choosing the debt option hides the change-due label, box and currency label
    ''' if they are showing.
    ''' </summary>
    Private Sub RDept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDept.CheckedChanged
        ChooseRadio()
        If RDept.Checked Then
            If txtMoneyBack.Visible Then
                LabelMoneyBack.Visible = False
                txtMoneyBack.Visible = False
                LabelCurMoneyBack.Visible = False
            End If
        End If
    End Sub

    Private Sub RProductName_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RProductName.CheckedChanged
        ShowColumnChoose()
    End Sub

    ''' <summary>
    ''' Hides every column, then shows only IDKH_s and s_Name; both keys must exist in the bound
    ''' data.
    ''' </summary>
    Private Sub cboCurr_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)

        Dim j As Integer
        For j = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

    End Sub

    ''' <summary>
    ''' Leaves only NumberID, dayMonth, SerialNO and Note visible in the serial drop-down.
    ''' </summary>
    Private Sub cmbSerial_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSerial.InitializeLayout
        Dim j As Integer
        For j = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("NumberID").Hidden = False
        e.Layout.Bands(0).Columns("dayMonth").Hidden = False
        e.Layout.Bands(0).Columns("SerialNO").Hidden = False
        e.Layout.Bands(0).Columns("Note").Hidden = False
    End Sub

    ''' <summary>
    ''' The value "-1" works as an add-new entry: it opens the new-employee dialog instead of
    ''' selecting a person.
    ''' </summary>
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboEmployee, "dt_Holidays is null")
        If cboEmployee.Value Is Nothing Then
            Exit Sub
        ElseIf cboEmployee.Value = "" Then
            Exit Sub
        ElseIf cboEmployee.Value = "-1" Then

            ' The user's rights for function 27 are checked before the dialog opens; without them
            ' a message is shown and the selection is left as it is.
            Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 27)
            If Not f.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            Dim f_NewPermit As New FrmNewEmployee
            ' ShowDialog(True) returns the new employee's key, or an empty string when nothing was
            ' created.
            Dim key_Perm As String = f_NewPermit.ShowDialog(True)
            If key_Perm <> "" Then
                ' The list is reloaded before the key is assigned so the new employee exists among
                ' the rows; if no key came back the "-1" choice is cleared.
                cboEmployee.DataSource = b.getListEmploye2e
                cboEmployee.Value = key_Perm
            Else
                cboEmployee.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' fcboEmployee makes the column setup run only once, so later rebinds, such as the reload in
    ''' AfterCloseUp, keep the same layout.
    ''' </summary>
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        If fcboEmployee Then
            Exit Sub
        Else
            fcboEmployee = True
            Dim intI As Integer
            For intI = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(intI).Hidden = True
            Next
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
            e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
            e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
            e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        End If
    End Sub

    Private Sub cboCurrentLayout_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboCurrentLayout.ToolValueChanged
        ' The chosen layout index is saved to user settings before SetLayOut is called.
        My.Settings.CurrentLayout = cboCurrentLayout.SelectedIndex
        Call SetLayOut()
    End Sub

    ''' <summary>
    ''' Zero is 1 when no currency is selected or the system currency is selected. In that case the
    ''' paid amount simply mirrors the cash amount and is read-only.
    ''' </summary>
    Private Sub cboCurrTM_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrTM.SelectedValueChanged
        Dim Zero As Integer
        If cboCurrTM.SelectedValue IsNot Nothing Then
            If cboCurrTM.SelectedValue <> m_KeySysCur Then
                Zero = 0
            Else
                Zero = 1
            End If
        Else : Zero = 1
        End If

        If Zero Then
            txtThanhtoan.ReadOnly = True
            txtThanhtoan.Text = txtTienmat.Text
        Else
            txtThanhtoan.ReadOnly = False
            Dim valTienmat As Double
            valTienmat = 0
            If IsNumeric(txtTienmat.Text) Then
                valTienmat = CDbl(txtTienmat.Text)
            End If
            ' Cash is entered in the system currency and converted as cash × system rate ÷
            ' selected rate. For example, 100,000 at a system rate of 1 and a selected rate of
            ' 25,000 gives 4. A zero rate yields "0" rather than a division.
            Dim CurrCurr As Double = getExchangeCurr(CStr(cboCurrTM.SelectedValue))
            Dim SysCur As Double = getExchangeCurr(m_KeySysCur)
            If CurrCurr <> 0 Then
                Dim NewVal As Double = valTienmat * SysCur / CurrCurr
                txtThanhtoan.Text = Format(NewVal, "#,##0.##")
            Else
                txtThanhtoan.Text = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler mirrors the cash currency handler for the transfer amount. It also filters the
    ''' bank-account list so that only accounts in the chosen currency remain.
    ''' </summary>
    Private Sub cboCurrCK_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrCK.SelectedValueChanged
        Dim cur As String = m_KeySysCur

        ' When the account combo has no DataTable source, dt is Nothing and filtering is skipped,
        ' but the amount is still converted.
        Dim dt As DataTable = cbotaikhoan.DataSource
        Dim Zero As Integer
        If cboCurrCK.SelectedValue IsNot Nothing Then
            If cboCurrCK.SelectedValue <> m_KeySysCur Then
                Zero = 0
            Else
                Zero = 1
            End If
        Else : Zero = 1
        End If
        If Zero Then
            txttienTTCK.ReadOnly = True
            txttienTTCK.Text = txtchuyenkhoan.Text
            If Not dt Is Nothing Then
                ' Single quotes are doubled because the DataView RowFilter expression quotes
                ' string literals with them.
                dt.DefaultView.RowFilter = "i_Currency='" & m_KeySysCur.Replace("'", "''") & "'"
            End If

        Else
            cur = CStr(cboCurrCK.SelectedValue)
            If Not dt Is Nothing Then
                dt.DefaultView.RowFilter = "i_Currency='" & cur.Replace("'", "''") & "'"
            End If

            txttienTTCK.ReadOnly = False
            Dim valCK As Double
            valCK = 0
            If IsNumeric(txtchuyenkhoan.Text) Then
                valCK = CDbl(txtchuyenkhoan.Text)
            End If
            Dim CurrCurr As Double = getExchangeCurr(CStr(cboCurrCK.SelectedValue))
            Dim SysCur As Double = getExchangeCurr(m_KeySysCur)
            If CurrCurr <> 0 Then
                ' Same conversion as for cash: transfer × system rate ÷ selected rate, formatted
                ' with at most two decimals.
                Dim NewVal As Double = valCK * SysCur / CurrCurr
                txttienTTCK.Text = Format(NewVal, "#,##0.##")
            Else
                txttienTTCK.Text = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected currency's rate with thousands separators; with no selection the rate
    ''' defaults to 1.
    ''' </summary>
    Private Sub cboListCurr_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboListCurr.SelectedIndexChanged
        If cboListCurr.SelectedValue Is Nothing Then
            txtExchangeVND.Text = "1"
        Else
            txtExchangeVND.Text = Format(getExchangeCurr(CStr(cboListCurr.SelectedValue)), "#,##0.##")
        End If
    End Sub

    ''' <summary>
    ''' Although named KeyUp, this is wired to KeyDown. Enter jumps to the barcode box only when
    ''' i_keyEnter is 1.
    ''' </summary>
    Private Sub cboStore_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboStore.KeyDown
        If e.KeyCode = Keys.Enter And i_keyEnter = 1 Then txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' The contact drop-down shows only the s_Name column.
    ''' </summary>
    Private Sub cboContact_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboContact.InitializeLayout
        Dim intI As Integer
        For intI = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(intI).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

    End Sub

    ''' <summary>
    ''' Binding an empty list and then rebinding the original list forces the grid to rebuild its
    ''' rows from the same data.
    ''' </summary>
    Private Sub chkQD_CheckedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim list As IList(Of MPR_OrderDetail) = grid.DataSource
        grid.DataSource = New List(Of MPR_OrderDetail)
        grid.DataSource = list
    End Sub

    ''' <summary>
    ''' Besides showing the name and ID columns, this handler tints the first row light cyan when at
    ''' least one row is present.
    ''' </summary>
    Private Sub CboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CboObjectGroup.InitializeLayout
        Dim intI As Integer
        For intI = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(intI).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        ' The fixed width of 60 is set before PerformAutoResize, which resizes both visible
        ' columns again.
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Width = 60
        If CboObjectGroup.Rows.Count > 0 Then
            CboObjectGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(4)

    End Sub

    ''' <summary>
    ''' The sender is cast back to UltraCombo and passed on with an empty filter string.
    ''' </summary>
    Private Sub CboObjectGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.AfterCloseUp
        Dim cbogroup As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        FilterOwnerCombo_CloseUp(cbogroup, "")
    End Sub

    Private Sub CboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.ValueChanged
        ' Any group change reloads the object list with an empty argument.
        LoadObject("")
    End Sub

    ''' <summary>
    ''' When checked, the store picker is shown only while images are off; with images on, the
    ''' product group box takes its place.
    ''' </summary>
    Private Sub chkNoFilterProduct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoFilterProduct.CheckedChanged
        If chkNoFilterProduct.Checked Then
            If Not ckViewImage.Checked Then
                GroupListProduct.Visible = False
                lblStore1.Visible = True
                cboStore1.Visible = True
            Else
                GroupListProduct.Visible = True
                lblStore1.Visible = False
                cboStore1.Visible = False
            End If
        Else
            ' When unchecked, a collapsed splitter is expanded again and re-enabled, and the store
            ' picker is hidden.
            If CollapsibleSplitter1.IsCollapsed = True Then CollapsibleSplitter1.ToggleState()
            CollapsibleSplitter1.Enabled = True
            lblStore1.Visible = False
            cboStore1.Visible = False
        End If
        ' The bottom label is visible exactly when the no-filter box is unchecked.
        LableBottom.Visible = Not chkNoFilterProduct.Checked
    End Sub

    ''' <summary>
    ''' nKeyPress is set to 1 here and to 3 by the transfer handler, recording which payment box was
    ''' toggled last.
    ''' </summary>
    Private Sub chTienmat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTienmat.CheckedChanged
        txtTienmat.Enabled = chTienmat.Checked
        cboCurrTM.Enabled = chTienmat.Checked
        txtThanhtoan.Enabled = chTienmat.Checked
        nKeyPress = 1
        If chTienmat.Checked Then
            Dim valThanhtoan As Double = 0
            Dim valEndtotal As Double = 0
            If IsNumeric(txtEndTotal.Text) Then
                valEndtotal = CDbl(txtEndTotal.Text)
            End If
            If IsNumeric(txtchuyenkhoan.Text) And chChuyenkhoan.Checked Then
                valThanhtoan = CDbl(txtchuyenkhoan.Text)
            End If
            ' Cash gets what remains after the transfer. For example, a total of 500,000 with a
            ' 200,000 transfer gives 300,000 cash. If the transfer already covers the total, cash
            ' becomes 0 and the transfer is reset to the full total.
            Dim tm As Double = valEndtotal - valThanhtoan
            If tm > 0 Then
                txtTienmat.Text = Format(tm, "#,##0.##")
            Else
                txtTienmat.Text = "0"
                txtchuyenkhoan.Text = Format(valEndtotal, "#,##0.##")
            End If
        Else
            ' Turning cash off gives the whole total to the transfer box, but only if transfer is
            ' on.
            txtTienmat.Text = "0"
            If chChuyenkhoan.Checked Then txtchuyenkhoan.Text = txtEndTotal.Text
        End If
        ' SubDebt runs last so it sees both amounts as just written.
        SubDebt()
    End Sub

    Private Sub chChuyenkhoan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chChuyenkhoan.CheckedChanged
        txtchuyenkhoan.Enabled = chChuyenkhoan.Checked
        cbotaikhoan.Enabled = chChuyenkhoan.Checked
        chCathe.Enabled = chChuyenkhoan.Checked
        cboCurrCK.Enabled = chChuyenkhoan.Checked
        txttienTTCK.Enabled = chChuyenkhoan.Checked
        ' Unchecking transfer also unchecks the card option, so the card fields below are disabled
        ' from chCathe's updated state.
        If Not chChuyenkhoan.Checked Then
            chCathe.Checked = False
        End If
        cboloaithe.Enabled = chCathe.Checked
        txtMathe.Enabled = chCathe.Checked
        txtPhicathe.Enabled = chCathe.Checked
        nKeyPress = 3
        If chChuyenkhoan.Checked Then
            Dim valTienmat As Double = 0
            Dim valEndtotal As Double = 0
            If IsNumeric(txtEndTotal.Text) Then
                valEndtotal = CDbl(txtEndTotal.Text)
            End If
            If IsNumeric(txtTienmat.Text) And chTienmat.Checked Then
                valTienmat = CDbl(txtTienmat.Text)
            End If
            ' This is the reverse of the cash split: transfer gets the total minus cash. When cash
            ' alone covers the total, cash is set to the total and transfer to 0.
            Dim ck As Double = valEndtotal - valTienmat
            If ck > 0 Then
                txtchuyenkhoan.Text = Format(ck, "#,##0.##")
            Else
                txtTienmat.Text = Format(valEndtotal, "#,##0.##")
                txtchuyenkhoan.Text = "0"
            End If
        Else
            ' Turning transfer off moves the whole total to cash when cash is on.
            txtchuyenkhoan.Text = "0"
            If chTienmat.Checked Then txtTienmat.Text = txtEndTotal.Text
        End If
        SubDebt()
    End Sub

    ''' <summary>
    ''' Card type, card code and card fee are editable only while the card option is checked.
    ''' </summary>
    Private Sub chCathe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCathe.CheckedChanged
        cboloaithe.Enabled = chCathe.Checked
        txtMathe.Enabled = chCathe.Checked
        txtPhicathe.Enabled = chCathe.Checked

    End Sub

    ''' <summary>
    ''' Turning images on loads the picture for the active product row, if any, by its s_ID.
    ''' </summary>
    Private Sub ckViewImage_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckViewImage.CheckedChanged
        If ckViewImage.Checked Then
            pnImage.Visible = True
            If GridProduct.ActiveRow IsNot Nothing Then
                LoadImage(CStr(GridProduct.ActiveRow.Cells("s_ID").Value))
            End If
        Else
            pnImage.Visible = False
            ' Turning images off reruns the no-filter handler so the product group and store
            ' picker visibility match the new image state.
            chkNoFilterProduct_CheckedChanged(chkNoFilterProduct, e)
        End If
    End Sub

    ''' <summary>
    ''' The footer shows the remaining promotional item count, or is blank when none are left.
    ''' </summary>
    Private Sub GridService_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridService.AfterRowsDeleted
        If GridService.Rows.Count = 0 Then
            GroupBottom2.Text = ""
        Else
            GroupBottom2.Text = "Có : " & GridService.Rows.Count & " mặt hàng khuyến mãi."
        End If
    End Sub

    Private Sub GridService_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridService.BeforeRowsDeleted
        ' Suppresses the grid's own delete confirmation, so rows go without asking.
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Double-clicking removes the active row without a prompt. A row with Index -1 is skipped, and
    ''' the footer count is refreshed the same way as after deletion.
    ''' </summary>
    Private Sub GridService_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridService.DoubleClick
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        row = GridService.ActiveRow
        If row Is Nothing Then
            Exit Sub
        Else
            If row.Index = -1 Then Exit Sub
            row.Delete(False)
            If GridService.Rows.Count = 0 Then
                GroupBottom2.Text = ""
            Else
                GroupBottom2.Text = "Có : " & GridService.Rows.Count & " mặt hàng khuyến mãi."
            End If
        End If
    End Sub

    Private Sub GridService_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridService.InitializeLayout
        ' fGridService limits this setup to the first layout initialisation.
        If fGridService Then
            Exit Sub
        End If
        fGridService = True
        e.Layout.Bands(0).Columns("QOld").Hidden = True
        e.Layout.Bands(0).Columns("OUnit").Hidden = True
        ' The column settings that follow come after FormatGridFromDB, so they are the last values
        ' applied to those columns.
        clsuf.FormatGridFromDB(Me.Name, GridService, m_Lang)
        GridService.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        Dim j As Integer = 0
        e.Layout.Bands(0).Columns("Product_IDchar").TabStop = False
        ' Code, name and unit columns are excluded from tabbing, and a click on them selects the
        ' row instead of editing.
        e.Layout.Bands(0).Columns("Product_IDchar").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        j = j + 1
        e.Layout.Bands(0).Columns("Product_Name").TabStop = False
        e.Layout.Bands(0).Columns("Product_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        j = j + 1
        e.Layout.Bands(0).Columns("s_Unit").TabStop = False
        e.Layout.Bands(0).Columns("s_Unit").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        j = j + 1
        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("f_Quantity").TabStop = False
        ' Quantity is the editable cell, highlighted in misty rose and using m_strFormatNum for
        ' display.
        e.Layout.Bands(0).Columns("f_Quantity").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.BackColor = Color.MistyRose
        ' The store cell is a validated drop-down fed by GridStoreKM, so only listed stores are
        ' accepted, and it stays in the tab order.
        e.Layout.Bands(0).Columns("s_Store_ID").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
        e.Layout.Bands(0).Columns("s_Store_ID").ValueList = GridStoreKM
        e.Layout.Bands(0).Columns("s_Store_ID").TabStop = True
        e.Layout.Bands(0).Columns("s_Store_ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        GridService.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub


    Private Sub GridService_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridService.KeyDown
        ' Ctrl+Z opens the grid-format dialog for this form's promotion grid; Using disposes it
        ' once it closes.
        If e.Control And e.KeyCode = Keys.Z Then
            Using GridFormat As New FrmFormatUltraGrid(Me.Name, GridService, m_Lang)
                GridFormat.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Price and discount cells become editable only when f_EditPrice or f_EditDiscount allow it;
    ''' otherwise they leave the tab order and a click selects the row.
    ''' </summary>
    Private Sub FuncChangePrice()
        If Not f_EditPrice Then
            grid.DisplayLayout.Bands(0).Columns("m_Price").TabStop = False
            grid.DisplayLayout.Bands(0).Columns("m_Price").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Else
            grid.DisplayLayout.Bands(0).Columns("m_Price").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        End If
        If Not f_EditDiscount Then
            grid.DisplayLayout.Bands(0).Columns("f_Discount").TabStop = False
            grid.DisplayLayout.Bands(0).Columns("f_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            grid.DisplayLayout.Bands(0).Columns("m_Discount").TabStop = False
            grid.DisplayLayout.Bands(0).Columns("m_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        Else
            grid.DisplayLayout.Bands(0).Columns("f_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            grid.DisplayLayout.Bands(0).Columns("m_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        End If
        ' The store name column appears only when mbc.b_isMultiStore is set.
        If Not mbc.b_isMultiStore Then
            grid.DisplayLayout.Bands(0).Columns("StoreName").Hidden = True
        Else
            grid.DisplayLayout.Bands(0).Columns("StoreName").Hidden = False
        End If
    End Sub

#End Region

End Class
