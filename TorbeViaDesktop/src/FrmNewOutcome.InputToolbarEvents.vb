' Event handlers for the outcome entry form. They cover the Enter-key focus chain through the
' input fields, numeric formatting and recalculation on the money, discount and exchange boxes,
' filtering and lookup dialogs for the employee, customer, bank and method combos, and the
' toolbar's record navigation, save and print commands. Several flags are shared between handlers.
' IsAuto is set on entering the money or discount box and gates HoachToanTuDong. fChange is set
' when the exchange box loses focus and gates its reformatting. ff and fff make the two tab
' controls bounce back to tab "001" once. The toolbar buttons' Enabled and Visible states switch
' the form between a view mode and an edit mode.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Directory
Imports Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop.Excel
Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ctrl+Z opens the grid layout formatting dialog for GridDiscount, keyed by this form's name
    ''' and the current language.
    ''' </summary>
    Private Sub GridDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridDiscount.KeyDown
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim f2 As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Me.GridDiscount, m_Lang)
            f2.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the method list after the other-outcome dialog closes. It does nothing while the
    ''' combo has no data source or no rows.
    ''' </summary>
    Private Sub LinkMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.cboMethodParent.DataSource Is Nothing Then
            Exit Sub
        ElseIf Me.cboMethodParent.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim f As New FrmOtherOutcome
        ' The returned string is the ID chosen or created in the dialog; an empty string means
        ' nothing was picked.
        Dim sReturn As String = f.ShowDialog(True)
        ' The list is reloaded whether or not the dialog returned an ID, so entries added in the
        ' dialog appear either way.
        Me.cboMethodParent.DataSource = b.getListOtherOutcome("", m_s_TransCurrOut, 1, True)
        If sReturn <> "" Then
            Me.cboMethodParent.Value = sReturn
        Else
            ' Clears the selection when the dialog returned nothing, instead of leaving the
            ' previous value in place.
            Me.cboMethodParent.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens the bank dialog as a picker and selects the bank it returns. It does nothing when the
    ''' combo has no rows.
    ''' </summary>
    Private Sub LinkBank_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LinkBank.Click
        If cboBank.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim F As New FrmBank()
        ' Hides the dialog's manager toolbar and its T_DEL menu item, so it can only pick or add a
        ' bank, not delete one.
        F.tbManager.Visible = False
        F.ctMenu.Items("T_DEL").Visible = False

        Dim sReturn As String = F.ShowDialog(True)
        If sReturn <> "" Then
            ' The list is reloaded only for a non-empty return, so that a newly created bank
            ' exists in the data source before it is selected.
            cboBank.DataSource = b.getListBank
            cboBank.Value = sReturn
        End If
    End Sub

    Private Sub txtNumID_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtNumID.KeyDown
        ' Enter moves focus along the entry chain: number, then date, then payment date, then
        ' RCash.
        If e.KeyCode = Keys.Enter Then
            Me.txtDateID.Focus()
        End If
    End Sub

    Private Sub txtDateID_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDateID.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.dtPaymentDate.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the number box free of period (46) and comma (44), passes Enter (13) through
    ''' untouched, and sends every other key to the shared UltraTextBox_KeyPress helper.
    ''' </summary>
    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            Case 46, 44
                e.Handled = True
                GoTo EventExitSub
            Case 13
            Case Else
                clsu.UltraTextBox_KeyPress(KeyAscii, txtNumID)
                ' The keystroke is discarded when KeyAscii comes back as 0 from the helper.
                If KeyAscii = 0 Then e.Handled = True
        End Select
EventExitSub:
    End Sub

    ''' <summary>
    ''' Enter is also handled on KeyUp, so focus moves to the date box from either event.
    ''' </summary>
    Private Sub txtNumID_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtNumID.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.txtDateID.Focus()
        End If
    End Sub

    Private Sub txtEndTotal_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtEndTotal.ValueChanged
        ' Reformats the end total with FormatTotal every time its value changes.
        clsu.UltraTextBox_Change(FormatTotal, txtEndTotal)
    End Sub

    Private Sub dtPaymentDate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtPaymentDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            RCash.Focus()
        End If
    End Sub

    Private Sub cboPaymentReason_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboPaymentReason.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Index 0 of the payment reason goes through the debt combo; any other reason jumps
            ' straight to the method combo.
            If cboPaymentReason.SelectedIndex = 0 Then
                Me.cboPaymentDebt.Focus()
            Else
                cboMethodParent.Focus()
            End If
        End If
    End Sub

    Private Sub cboPaymentDebt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboPaymentDebt.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Focus goes to the bank combo when it is shown. Otherwise it goes to the object
            ' combo, but only for reason index 0; for other reasons focus stays put.
            If Me.cboBank.Visible Then
                Me.cboBank.Focus()
            ElseIf cboPaymentReason.SelectedIndex = 0 Then
                cboObject.Focus()
            End If
        End If
    End Sub

    Private Sub cboBank_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboBank.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboPaymentReason.SelectedIndex = 0 Then
                cboObject.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Goes to the address box when it is visible, otherwise straight to the payer box.
    ''' </summary>
    Private Sub cboCustomer_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboCustomer.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtAddress.Visible Then
                Me.txtAddress.Focus()
            Else
                Me.txtPayer.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Typing in the customer combo opens its dropdown and reapplies FilterOwnerCombo with an empty
    ''' extra filter. Enter is ignored here, and the arrow keys only open the dropdown.
    ''' </summary>
    Private Sub cboCustomer_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCustomer.KeyUp
        Dim c As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If Not Me.cboCustomer.IsDroppedDown Then
                    Me.cboCustomer.ToggleDropdown()
                End If
                Select Case e.KeyCode
                    Case Keys.Delete, Keys.Back
                        FilterOwnerCombo(c, "")
                    Case Keys.Escape
                        Me.cboCustomer.Text = ""
                        FilterOwnerCombo(c, "")
                    ' Letter keys, numpad digits (96–105), top-row digits (48–57) and every other
                    ' key all lead to the same filter call; only the arrow keys skip it.
                    Case Keys.A To Keys.Z
                        FilterOwnerCombo(c, "")
                    Case Keys.Down, Keys.Up, Keys.Left, Keys.Right
                    Case 96 To 105
                        FilterOwnerCombo(c, "")
                    Case 48 To 57
                        FilterOwnerCombo(c, "")
                    Case Else
                        FilterOwnerCombo(c, "")
                End Select
        End Select
    End Sub

    Private Sub cboEmp_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        FilterOwnerCombo_CloseUp(CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo), "")
    End Sub
    ''' <summary>
    ''' After the creator combo closes, the special value "-1" starts creation of a new employee.
    ''' Nothing or an empty value ends the handler after the filter reset.
    ''' </summary>
    Private Sub cboEmpCreater_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmpCreater.AfterCloseUp
        FilterOwnerCombo_CloseUp(CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo), "")
        If Me.cboEmpCreater.Value Is Nothing Then
            Exit Sub
        ElseIf Me.cboEmpCreater.Value = "" Then
            Exit Sub
        ElseIf Me.cboEmpCreater.Value = "-1" Then
            ' Creating an employee needs the A right of function 27 for the logged-in user;
            ' without it a not-permitted message is shown and the combo keeps "-1".
            Dim pf As TorbeVia.Model.MFuncRight = getPermitFunc(m_UIDLogin, 27)
            If Not pf.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim f As New FrmNewEmployee
            Dim sReturn As String = f.ShowDialog(True)
            If sReturn <> "" Then
                ' FillEmployee is given the new ID, so the creator combo can show and select the
                ' employee the dialog just created.
                FillEmployee(cboEmpCreater, sReturn)
            Else
                ' Cancelling the dialog clears the "-1" selection so it is not kept as a value.
                Me.cboEmpCreater.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared layout for both employee combos. Every column is hidden first, and then only the ID
    ''' and name columns are shown and auto-sized, so new data columns stay hidden by default.
    ''' </summary>
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout, cboEmpCreater.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Same filtering pattern as the customer combo, but the filter keeps only rows whose
    ''' dt_Holidays is null. Enter sends a Tab keystroke to move focus to the next control.
    ''' </summary>
    Private Sub cboEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyUp, cboEmpCreater.KeyUp
        Dim c As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        Select Case e.KeyCode
            Case Keys.Enter
                System.Windows.Forms.SendKeys.Send(vbTab)
            Case Else
                If Not CType(c, Infragistics.Win.UltraWinGrid.UltraCombo).IsDroppedDown Then
                    c.ToggleDropdown()
                End If
                Select Case e.KeyCode
                    Case Keys.Delete, Keys.Back
                        FilterOwnerCombo(c, "dt_Holidays is null")
                    Case Keys.Escape
                        c.Text = ""
                        FilterOwnerCombo(c, "dt_Holidays is null")
                    Case Keys.A To Keys.Z
                        FilterOwnerCombo(c, "dt_Holidays is null")
                    Case Keys.Down, Keys.Up, Keys.Left, Keys.Right
                    Case 96 To 105
                        FilterOwnerCombo(c, "dt_Holidays is null")
                    Case 48 To 57
                        FilterOwnerCombo(c, "dt_Holidays is null")
                    Case Else
                        FilterOwnerCombo(c, "dt_Holidays is null")
                End Select
        End Select
    End Sub

    Private Sub cboEmp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.Validated, cboEmpCreater.Validated
        Dim c As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' Text that matches no row counts as an unknown employee: message 463 is shown and focus
        ' stays in the combo. An empty box passes.
        If c.SelectedRow Is Nothing And c.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhân viên không tồn tại.", 463)
            c.Focus()
        Else

        End If
    End Sub

    Private Sub cboMethod_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboMethod.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtPayer.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the phone box goes to the money box only when the payment reason is index 0.
    ''' </summary>
    Private Sub txtPhone_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPhone.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboPaymentReason.SelectedIndex = 0 Then
                Me.txtMoney.Focus()
            End If
        End If
    End Sub

    Private Sub txtPayer_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPayer.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtMoney.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Entering the money or discount box turns IsAuto on. Until that happens, value changes only
    ''' recompute the remaining debt and skip the automatic allocation.
    ''' </summary>
    Private Sub txtMoneyDiscount_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtMoney.Enter, txtDiscount.Enter
        IsAuto = True
    End Sub

    Private Sub txtMoney_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtMoney.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtDiscount.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Lets Enter pass and sends every other key through the shared numeric helper; a zeroed
    ''' KeyAscii discards the key.
    ''' </summary>
    Private Sub txtMoney_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtMoney.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            Case 13
            Case Else
                clsu.UltraTextBox_KeyPress(KeyAscii, txtMoney)
                If KeyAscii = 0 Then e.Handled = True
        End Select
EventExitSub:
    End Sub

    Private Sub txtMoney_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtMoney.Leave
        ' An emptied money box becomes a formatted zero before the lost-focus formatting, so later
        ' calculations never read blank text.
        If txtMoney.Text.Trim = "" Then txtMoney.Text = Format(0, FormatTotal)
        clsu.UltraTextBox_LostFocus(FormatTotal, txtMoney)
    End Sub

    Private Sub txtMoney_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtMoney.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtMoney)
        ' TinhNoConLai runs on every change. HoachToanTuDong runs only once IsAuto has been set by
        ' entering the money or discount box.
        TinhNoConLai()
        If Not IsAuto Then Exit Sub
        HoachToanTuDong()
        Exit Sub
    End Sub

    Private Sub txtDiscount_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtDiscount.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            Case 13
            Case Else
                clsu.UltraTextBox_KeyPress(KeyAscii, txtDiscount)
                If KeyAscii = 0 Then e.Handled = True
        End Select
EventExitSub:
    End Sub

    ''' <summary>
    ''' Only formats the discount box on leave; unlike the money box, blank text is not replaced by
    ''' zero here.
    ''' </summary>
    Private Sub txtDiscount_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtDiscount.Leave
        clsu.UltraTextBox_LostFocus(FormatTotal, txtDiscount)
    End Sub

    ''' <summary>
    ''' Zeroes PayMoney on every grid row and then recalculates through HoachToanChungTu.
    ''' </summary>
    Private Sub T_Reset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Reset.Click
        For Each row As UltraGridRow In Me.grid.Rows
            row.Cells("PayMoney").Value = 0
        Next
        ' UpdateData commits the pending cell edits to the grid's data source before
        ' HoachToanChungTu reads the rows.
        grid.UpdateData()
        HoachToanChungTu()
    End Sub

    Private Sub txtDiscount_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtDiscount.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtDiscount)
        ' With ChAuto unchecked, a discount change only reformats the box; neither the
        ' remaining-debt calculation nor the automatic allocation runs.
        If Not Me.ChAuto.Checked Then Exit Sub
        TinhNoConLai()
        If Not IsAuto Then Exit Sub
        HoachToanTuDong()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Enter chain for the payment block: pay money, then currency, then exchange rate, then the
    ''' select-pay button.
    ''' </summary>
    Private Sub txtPayMoney_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPayMoney.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboCurrency.Focus()
        End If
    End Sub

    Private Sub txtPayMoney_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPayMoney.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            Case 13
            Case Else
                clsu.UltraTextBox_KeyPress(KeyAscii, txtPayMoney)
                If KeyAscii = 0 Then e.Handled = True
        End Select
EventExitSub:
    End Sub

    ''' <summary>
    ''' Formats the pay money box with FormatTotal; no recalculation is triggered from this box.
    ''' </summary>
    Private Sub txtPayMoney_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayMoney.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtPayMoney)
    End Sub

    Private Sub cboCurrency_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboCurrency.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtExchange.Focus()
        End If
    End Sub

    Private Sub txtExchange_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtExchange.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.btnSelectPay.Focus()
        End If
    End Sub

    Private Sub txtExchange_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtExchange.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            Case 13
            Case Else
                clsu.UltraTextBox_KeyPress(KeyAscii, txtExchange)
                If KeyAscii = 0 Then e.Handled = True
        End Select
EventExitSub:
    End Sub

    Private Sub txtExchange_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtExchange.Leave
        ' A blank exchange rate is reset to 0 before formatting. The integer 0 is converted
        ' implicitly to the text "0".
        If txtExchange.Text = "" Then Me.txtExchange.Text = 0
        clsu.UltraTextBox_Change(FormatTotal, txtExchange)
    End Sub

    Private Sub txtPayer_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtPayer.Leave
        If Me.txtPayer.Text = "06247513-4BF3-42C2-91D7-BD63974CB75A" Then
            ShowMsg("06247513-4BF3-42C2-91D7-BD63974CB75A", m_MsgCaption)
        End If

    End Sub

    ''' <summary>
    ''' The first focus loss turns fChange on, and from then on every text change in the exchange
    ''' box is reformatted.
    ''' </summary>
    Private Sub txtExchange_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtExchange.LostFocus
        fChange = True
    End Sub

    Private Sub txtExchange_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtExchange.TextChanged
        ' Before the exchange box has lost focus once, typed text is left unformatted, so
        ' formatting does not interfere with the first entry.
        If Not fChange Then Exit Sub
        clsu.UltraTextBox_Change(FormatTotal, txtExchange)
    End Sub

    ''' <summary>
    ''' Same numeric key filtering as the other amount boxes.
    ''' </summary>
    Private Sub txtPrePayNext_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPrePayNext.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            Case 13
            Case Else
                clsu.UltraTextBox_KeyPress(KeyAscii, txtPrePayNext)
                If KeyAscii = 0 Then e.Handled = True
        End Select
EventExitSub:
    End Sub

    Private Sub txtPrePayNext_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrePayNext.ValueChanged
        ' This box is formatted with m_strFormatNum instead of FormatTotal.
        clsu.UltraTextBox_Change(m_strFormatNum, txtPrePayNext)
    End Sub

    ''' <summary>
    ''' Generates a new document number when the payment date moves to another day. This happens
    ''' only while txtSID is empty.
    ''' </summary>
    Private Sub dtPaymentDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtPaymentDate.ValueChanged
        ' The dates are compared as dd/MM/yyyy strings, so a change of time within the same day is
        ' ignored: 10:00 to 15:00 on the same date gives equal strings and an early exit.
        If (txtSID.Text <> "" OrElse Format(dtValueOLD, "dd/MM/yyyy") = Format(dtPaymentDate.Value, "dd/MM/yyyy")) Then Exit Sub
        ' dtValueOLD is stored before getNumberID, so the next change is compared against this
        ' date.
        dtValueOLD = dtPaymentDate.Value
        getNumberID()
    End Sub

    ''' <summary>
    ''' Selecting "001" clears fff. Selecting "004" while fff is set sends the user back to "001"
    ''' and clears the flag, so each setting of fff blocks tab "004" only once.
    ''' </summary>
    Private Sub TabImport_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabOrder.SelectedTabChanged
        Select Case e.Tab.Key
            Case "001"
                fff = False
            Case "004"
                If fff Then
                    ' Selecting "001" in code raises this event again with key "001", which also
                    ' leaves fff False.
                    Me.TabOrder.Tabs("001").Selected = True
                    fff = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' While ff is set, selecting detail tab "002" switches back to "001" and clears ff, so the
    ''' redirect happens once per setting of ff.
    ''' </summary>
    Private Sub TabImportDetail_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabImportDetail.SelectedTabChanged
        Select Case e.Tab.Key
            Case "002"
                If ff Then
                    Me.TabImportDetail.Tabs("001").Selected = True
                    ff = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Dispatches toolbar commands. First, previous, next and last ask b.getIDItem for a
    ''' neighbouring record relative to the current sort value, with direction codes 0 to 3, and
    ''' load it when an ID comes back.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnFirst"
                ' CDbl requires txtIDSort to hold a number; blank or non-numeric text throws
                ' before any navigation happens.
                Dim idSort As Double = CDbl(txtIDSort.Text)
                Dim cID As String = b.getIDItem(idSort, 0)
                ' An empty ID, for example at the end of the list, keeps the current record on
                ' screen.
                If cID <> "" Then
                    ClearInfo()
                    LoadInfo(cID)
                End If
                ' After any navigation the form is put into view mode: SaveClose is hidden and, if
                ' Save was enabled, Edit becomes usable while Save and save-print are disabled.
                ' This runs even when no record was found.
                Me.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                If Me.tbManager.Tools("btnSave").SharedProps.Enabled Then
                    If Not Me.tbManager.Tools("btnEdit").SharedProps.Visible Then
                        Me.tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    Me.tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
                    Me.tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            Case "btnPre"
                Dim idSort As Double = CDbl(txtIDSort.Text)
                Dim cID As String = b.getIDItem(idSort, 1)
                If cID <> "" Then
                    ClearInfo()
                    LoadInfo(cID)
                End If
                Me.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                If Me.tbManager.Tools("btnSave").SharedProps.Enabled Then
                    If Not Me.tbManager.Tools("btnEdit").SharedProps.Visible Then
                        Me.tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    Me.tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
                    Me.tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            Case "btnNext"
                Dim idSort As Double = CDbl(txtIDSort.Text)
                Dim cID As String = b.getIDItem(idSort, 2)
                If cID <> "" Then
                    ClearInfo()
                    LoadInfo(cID)
                End If
                Me.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                If Me.tbManager.Tools("btnSave").SharedProps.Enabled Then
                    If Not Me.tbManager.Tools("btnEdit").SharedProps.Visible Then
                        Me.tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    Me.tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
                    Me.tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            Case "btnLast"
                Dim idSort As Double = CDbl(txtIDSort.Text)
                Dim cID As String = b.getIDItem(idSort, 3)
                If cID <> "" Then
                    ClearInfo()
                    LoadInfo(cID)
                End If
                Me.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                If Me.tbManager.Tools("btnSave").SharedProps.Enabled Then
                    If Not Me.tbManager.Tools("btnEdit").SharedProps.Visible Then
                        Me.tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    Me.tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
                    Me.tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            ' Closes the form only when SAVE reports success; on failure the entered data stays on
            ' screen.
            Case "btnSaveClose"
                If SAVE() Then
                    ClearInfo()
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Me.Close()
                End If
            Case "btnSave"
                If SAVE() Then
                    ' A sort value of "0" means a new entry, so the form is cleared for the next
                    ' one. Any other value closes the form after the save.
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Else
                        ClearInfo()
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                        Me.Close()
                    End If

                End If
            Case "btnPrint"
                ' Prints through ViewReport without saving first.
                ViewReport()
            Case "btnExit"
                Me.Close()
            ' Edit is the reverse of the navigation view mode: Save and save-print are enabled and
            ' Edit is disabled.
            Case "btnEdit"
                Me.tbManager.Tools("btnSave").SharedProps.Enabled = True
                Me.tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Me.tbManager.Tools("btnsaveprint").SharedProps.Enabled = True
            Case "btnsaveprint"
                ' Save and print: after a successful save, both sNumberIDOld and sIDOld empty
                ' means there is nothing to print, so message 327 is shown and the form is left as
                ' it is.
                If SAVE() Then
                    If sNumberIDOld = "" And sIDOld = "" Then ShowMsgMultiLang("Không có thông tin !", 327) : Exit Sub
                    ShowReport()
                    ' Uses the same "0" rule as Save: a new entry is cleared for the next one, and
                    ' an edited record closes the form after printing.
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                    Else
                        Me.Close()
                    End If
                End If
        End Select
    End Sub


End Class
