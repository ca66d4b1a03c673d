' Event handlers for an order-entry form covering discounts, search, payments, validation, saving,
' printing and a serial-port customer display. The payment boxes come in pairs: cash with its
' converted amount, and transfer with its converted amount. They share the field nKeyPress, which
' records the box the user last typed in, so only that box's ValueChanged converts into its
' partner. Every conversion then calls SubDebt, which recomputes the remaining debt from the end
' total. OpenCustomerDisplay must open SerialPort1 before the two display writers do anything,
' because both return at once while the port is closed.
Option Strict Off
Option Explicit On
Imports System.Math
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Model
Imports System.IO.Ports
Imports TorbeVia.BLL
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form
#Region "Khai bao bien"
#End Region

#Region "Xu ly giao dien"

    ''' <summary>
    ''' Although the method is named KeyUp, it is wired to KeyDown. Enter moves focus to the money
    ''' discount box only while m_bIsBarcode is set.
    ''' </summary>
    Private Sub txtPercent_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            If m_bIsBarcode Then
                txtMPercent.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A blank percent box is reset to "0" on leaving, so later numeric reads still find a value.
    ''' </summary>
    Private Sub txtPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.Leave
        If txtPercent.Text = "" Then
            txtPercent.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' The text is reformatted first. The discount is recomputed only when iLockDis is 1, while the
    ''' money box recalculates only at 2, so just one discount box drives SubTotalVAT_Dis at a time.
    ''' </summary>
    Private Sub txtPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtPercent)
        If txtPercent.Text = "" Then
            Exit Sub
        End If
        If iLockDis = 1 Then
            SubTotalVAT_Dis(True, True)
        End If
    End Sub

    ''' <summary>
    ''' Enter (13) is let through unfiltered. Other keys go to clsu.UltraTextBox_KeyPress, and when
    ''' KeyAscii comes back as 0 the key is swallowed.
    ''' </summary>
    Private Sub txtMPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMPercent.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtMPercent)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtMPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatCur, txtMPercent)
    End Sub

    ''' <summary>
    ''' Uses FormatTotal rather than the percent format and recalculates only while iLockDis is 2.
    ''' </summary>
    Private Sub txtMPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtMPercent)
        If txtMPercent.Text = "" Then
            Exit Sub
        End If
        If iLockDis = 2 Then
            SubTotalVAT_Dis(True, True)
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as the money discount box: Enter is left alone and rejected keys are marked
    ''' handled.
    ''' </summary>
    Private Sub txtEndTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEndTotal.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtEndTotal)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every change to the end total reformats it and refreshes the commission.
    ''' </summary>
    Private Sub txtEndTotal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndTotal.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtEndTotal)
        SubTotalComission()
    End Sub

    ''' <summary>
    ''' Shared by both search boxes, so that typing after entering replaces the previous search
    ''' text.
    ''' </summary>
    Private Sub txtFind_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.Enter, txtFind2.Enter
        Dim txt As UltraTextEditor = sender
        If txt.Text <> "" Then
            txt.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Up and Down both hand focus to the product grid. Enter adds products only when there is
    ''' search text and the filter left at least one row.
    ''' </summary>
    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind1.KeyDown, txtFind2.KeyDown
        Dim txtFind As UltraTextEditor = sender
        Select Case e.KeyCode
            Case Keys.Down
                GridProduct.Focus()
            Case Keys.Up
                GridProduct.Focus()
            Case Keys.Enter
                If txtFind.Text <> "" Then
                    If GridProduct.Rows.Count > 0 Then
                        AddMultiProduct(False)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each edit of either search box refilters the product grid immediately.
    ''' </summary>
    Private Sub txtFind_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.ValueChanged, txtFind2.ValueChanged
        FilterProduct()
    End Sub

    ''' <summary>
    ''' On Enter, a non-numeric or non-positive rate is replaced with the system currency's rate. A
    ''' valid rate is stored for the selected currency.
    ''' </summary>
    Private Sub txtExchangeVND_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExchangeVND.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtExchangeVND)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        Else
            If Not IsNumeric(txtExchangeVND.Text) OrElse CDbl(txtExchangeVND.Text) <= 0 Then
                txtExchangeVND.Text = Format(getExchangeCurr(m_KeySysCur), "#,##0.##")
            Else
                If Not cboListCurr.SelectedValue Is Nothing Then
                    UpdateExchangeCurr(cboListCurr.SelectedValue, CDbl(txtExchangeVND.Text))
                End If
            End If
            ' These lines run on Enter even after a reset, unlike the Leave path. Re-running a
            ' payment currency handler refreshes its converted amount when the edited currency is
            ' the one in use.
            If cboListCurr.SelectedValue = cboCurrTM.SelectedValue Then
                cboCurrTM_SelectedValueChanged(cboCurrTM, e)
            End If
            If cboListCurr.SelectedValue = cboCurrCK.SelectedValue Then
                cboCurrCK_SelectedValueChanged(cboCurrCK, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same validation as the Enter path. Here the payment currency handlers are re-run only when
    ''' the rate was valid and a currency is selected.
    ''' </summary>
    Private Sub txtExchangeVND_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExchangeVND.Leave
        If Not IsNumeric(txtExchangeVND.Text) OrElse CDbl(txtExchangeVND.Text) <= 0 Then
            txtExchangeVND.Text = Format(getExchangeCurr(m_KeySysCur), "#,##0.##")
        Else
            If Not cboListCurr.SelectedValue Is Nothing Then
                UpdateExchangeCurr(cboListCurr.SelectedValue, CDbl(txtExchangeVND.Text))
                If cboListCurr.SelectedValue = cboCurrTM.SelectedValue Then
                    cboCurrTM_SelectedValueChanged(cboCurrTM, e)
                End If
                If cboListCurr.SelectedValue = cboCurrCK.SelectedValue Then
                    cboCurrCK_SelectedValueChanged(cboCurrCK, e)
                End If
            End If
        End If
    End Sub

    Private Sub txtExchangeVND_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExchangeVND.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, sender)
    End Sub

    ''' <summary>
    ''' Converts the cash amount into the system currency: amount × system rate ÷ cash currency
    ''' rate. For example, 10 with a cash rate of 2 and a system rate of 4 gives 10 × 4 / 2 = 20.
    ''' </summary>
    Private Sub txtTienmat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTienmat.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, sender)

        ' Only user typing in this box (nKeyPress 1) converts. When txtThanhtoan writes here,
        ' nKeyPress is 2, so the conversion does not bounce back.
        If nKeyPress <> 1 Then
            Exit Sub
        End If

        Dim dbl As Double = 0
        Dim dbl2 As Double = 0
        Dim dblTyLe As Double = 0
        Dim dblTyLe2 As Double = 0
        If IsNumeric(txtTienmat.Text) Then
            dbl = CDbl(txtTienmat.Text)
        End If
        If cboCurrTM.SelectedValue <> m_KeySysCur Then
            dblTyLe = getExchangeCurr(cboCurrTM.SelectedValue)
            dblTyLe2 = getExchangeCurr(m_KeySysCur)
            ' A zero rate for the cash currency gives "0" instead of dividing by zero. Non-numeric
            ' input counts as 0.
            If dblTyLe <> 0 Then
                dbl2 = (dbl * dblTyLe2) / dblTyLe
                txtThanhtoan.Text = Format(dbl2, "#,##0.##")
            Else
                txtThanhtoan.Text = "0"
            End If
        Else
            txtThanhtoan.Text = Format(dbl, "#,##0.##")
        End If
        SubDebt()

    End Sub

    ''' <summary>
    ''' Reverse of the cash conversion: amount × cash currency rate ÷ system rate. For example, 20
    ''' with a cash rate of 2 and a system rate of 4 gives 20 × 2 / 4 = 10.
    ''' </summary>
    Private Sub txtThanhtoan_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtThanhtoan.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, sender)

        If nKeyPress <> 2 Then
            Exit Sub
        End If

        Dim dbl As Double = 0
        Dim dbl2 As Double = 0
        Dim dblTyLe As Double = 0
        Dim dblTyLe2 As Double = 0
        If IsNumeric(txtThanhtoan.Text) Then
            dbl = CDbl(txtThanhtoan.Text)
        End If
        If cboCurrTM.SelectedValue <> m_KeySysCur Then
            dblTyLe = getExchangeCurr(cboCurrTM.SelectedValue)
            dblTyLe2 = getExchangeCurr(m_KeySysCur)
            ' Here the divisor is the system rate, so that is the one guarded against zero.
            If dblTyLe2 <> 0 Then
                dbl2 = (dbl * dblTyLe) / dblTyLe2
                txtTienmat.Text = Format(dbl2, "#,##0.##")
            Else
                txtTienmat.Text = "0"
            End If
        Else
            txtTienmat.Text = Format(dbl, "#,##0.##")
        End If
        SubDebt()
    End Sub
    ''' <summary>
    ''' Debt = end total − (cash if its box is checked + transfer if its box is checked).
    ''' Non-numeric text counts as 0. For example, a total of 1,000 with 300 transfer and 500 cash,
    ''' both checked, leaves 200.
    ''' </summary>
    Private Sub SubDebt()
        Dim dblCongno As Double
        Dim dblTM As Double
        Dim dblCK As Double
        Dim dblTongtien As Double = 0

        If IsNumeric(txtEndTotal.Text) Then
            dblTongtien = CDbl(txtEndTotal.Text)
        End If

        dblCK = 0
        If IsNumeric(txtchuyenkhoan.Text) And chChuyenkhoan.Checked = True Then
            dblCK = CDbl(txtchuyenkhoan.Text)
        End If

        ' When the user is typing a transfer amount and both methods are checked, cash is set to
        ' total − transfer, which drives the debt to zero. For example, a total of 1,000 and a
        ' transfer of 300 set cash to 700. Writing txtTienmat does not convert it back, because
        ' nKeyPress is still 3.
        If nKeyPress = 3 And chTienmat.Checked = True And chChuyenkhoan.Checked = True Then
            Dim dbTemp As Double = dblTongtien - dblCK
            txtTienmat.Text = Format(dbTemp, "#,##0.##")
        End If

        dblTM = 0
        If IsNumeric(txtTienmat.Text) And chTienmat.Checked = True Then
            dblTM = CDbl(txtTienmat.Text)
        End If

        dblCongno = dblTongtien - (dblTM + dblCK)

        txtCongno.Text = Format(dblCongno, "#,##0.##")
    End Sub

    ''' <summary>
    ''' Marks cash as the box being typed in before filtering the key, so the ValueChanged raised by
    ''' this keystroke performs the conversion.
    ''' </summary>
    Private Sub txtTienmat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTienmat.KeyPress
        nKeyPress = 1
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Marks the converted cash amount (2) as the active box.
    ''' </summary>
    Private Sub txtThanhtoan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtThanhtoan.KeyPress
        nKeyPress = 2
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Marks the transfer amount (3) as the active box, which also enables the cash auto-fill in
    ''' SubDebt.
    ''' </summary>
    Private Sub txtchuyenkhoan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtchuyenkhoan.KeyPress
        nKeyPress = 3
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Marks the converted transfer amount (4) as the active box.
    ''' </summary>
    Private Sub txttienTTCK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttienTTCK.KeyPress
        nKeyPress = 4
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same conversion as the cash box, but it uses the transfer currency from cboCurrCK and writes
    ''' into txttienTTCK.
    ''' </summary>
    Private Sub txtchuyenkhoan_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtchuyenkhoan.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, sender)

        If nKeyPress <> 3 Then
            Exit Sub
        End If

        Dim dbl As Double = 0
        Dim dbl2 As Double = 0
        Dim dblTyLe As Double = 0
        Dim dblTyLe2 As Double = 0
        If IsNumeric(txtchuyenkhoan.Text) Then
            dbl = CDbl(txtchuyenkhoan.Text)
        End If
        If cboCurrCK.SelectedValue <> m_KeySysCur Then
            dblTyLe = getExchangeCurr(cboCurrCK.SelectedValue)
            dblTyLe2 = getExchangeCurr(m_KeySysCur)
            If dblTyLe <> 0 Then
                dbl2 = (dbl * dblTyLe2) / dblTyLe
                txttienTTCK.Text = Format(dbl2, "#,##0.##")
            Else
                txttienTTCK.Text = "0"
            End If
        Else
            txttienTTCK.Text = Format(dbl, "#,##0.##")
        End If
        SubDebt()
    End Sub

    ''' <summary>
    ''' Reverse transfer conversion into txtchuyenkhoan, guarded against a zero system rate.
    ''' </summary>
    Private Sub txttienTTCK_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttienTTCK.ValueChanged
        Call clsu.UltraTextBox_Change(m_strFormatCur, sender)
        If nKeyPress <> 4 Then
            Exit Sub
        End If

        Dim dbl As Double = 0
        Dim dbl2 As Double = 0
        Dim dblTyLe As Double = 0
        Dim dblTyLe2 As Double = 0
        If IsNumeric(txttienTTCK.Text) Then
            dbl = CDbl(txttienTTCK.Text)
        End If
        If cboCurrCK.SelectedValue <> m_KeySysCur Then
            dblTyLe = getExchangeCurr(cboCurrCK.SelectedValue)
            dblTyLe2 = getExchangeCurr(m_KeySysCur)
            If dblTyLe2 <> 0 Then
                dbl2 = (dbl * dblTyLe) / dblTyLe2
                txtchuyenkhoan.Text = Format(dbl2, "#,##0.##")
            Else
                txtchuyenkhoan.Text = "0"
            End If
        Else
            txtchuyenkhoan.Text = Format(dbl, "#,##0.##")
        End If
        SubDebt()
    End Sub

    ''' <summary>
    ''' Shared by several combos. Text that matches no row shows an error and keeps focus on the
    ''' combo. Empty text is accepted.
    ''' </summary>
    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated, cboContact.Validated, cboEmployee.Validated, cboStore.Validated, cboStore1.Validated, cboPaymentTerm.Validated, CboObjectGroup.Validated, cboObjectID.Validated
        Dim cbo As UltraCombo = sender
        If cbo.SelectedRow Is Nothing AndAlso cbo.Text.Trim <> "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cbo.Focus()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Key filter for the change-due box, letting Enter through.
    ''' </summary>
    Private Sub txtMoneyBack_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoneyBack.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtMoneyBack)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Formats the change-due box with FormatTotal when focus leaves it.
    ''' </summary>
    Private Sub txtMoneyBack_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoneyBack.Leave
        clsu.UltraTextBox_LostFocus(FormatTotal, txtMoneyBack)
    End Sub
    Private Sub txtMoneyBack_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoneyBack.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtMoneyBack)
    End Sub

    ''' <summary>
    ''' Requires the A flag of function right 10 for the logged-in user. The product dialog starts
    ''' in the current group unless none or "-1" is selected. A returned ID reloads the products and
    ''' selects and activates the first row with that s_ID.
    ''' </summary>
    Private Sub T_AddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddNew.Click
        'Kiểm tra quyền thêm mới của user
        Dim Fun As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If Not Fun.A Then
            ShowMsgMultiLang("Người dùng không được cấp quyền thêm hàng hóa!", 1097)
            Exit Sub
        End If
        Dim _oldSelectID As String = ""
        Dim _oldSelectName As String = ""
        Dim frm As New FrmNewProduct(True)
        Dim IndexImage As Integer = 1
        Dim sGroup As String = ""
        If Not cboGroup.Value Is Nothing AndAlso cboGroup.Value <> "-1" Then
            sGroup = cboGroup.Value
        End If
        Dim _ID As String = frm.ShowDialog(False, IndexImage, Me, sGroup, "")
        If _ID <> "" Then
            LoadProduct()
            For i As Integer = 0 To GridProduct.Rows.Count - 1
                If GridProduct.Rows(i).Cells("s_ID").Value = _ID Then
                    GridProduct.Rows(i).Selected = True
                    GridProduct.Rows(i).Activated = True
                    Exit For
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' The label is shown only while the option is checked and starts at 0. The customer's deposit
    ''' balance is fetched only when a customer is selected.
    ''' </summary>
    Private Sub RFromDeposit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RFromDeposit.CheckedChanged
        lbDeposit.Visible = RFromDeposit.Checked
        lbDeposit.Text = "0 " & m_SysCur
        If RFromDeposit.Checked Then
            If cboObject.Value Is Nothing OrElse cboObject.Value = "" Then
                Exit Sub
            End If
            Dim Ptien As Double = clsIncome.getTienGoiDau("", cboObject.Value)
            lbDeposit.Text = Format(Ptien, "#,##0.##").ToString & " " & m_SysCur
        End If
    End Sub

    ''' <summary>
    ''' The number is regenerated only for a new order (_ID empty) and only when the calendar day
    ''' changes. Comparing the formatted dates ignores time-of-day changes. dtValueOLD is updated
    ''' before getNumberID.
    ''' </summary>
    Private Sub dtOrderDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtOrderDate.ValueChanged
        If _ID <> "" OrElse Format(dtValueOLD, "dd/MM/yyyy") = Format(dtOrderDate.Value, "dd/MM/yyyy") Then
            Exit Sub
        End If
        dtValueOLD = dtOrderDate.Value
        getNumberID()
    End Sub
    ''' <summary>
    ''' Copies the selected store's s_Name into StoreName on the active row of GridService, not of
    ''' GridStoreKM. Nothing happens without an active row or a selected row.
    ''' </summary>
    Private Sub GridStoreKM_RowSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridStoreKM.RowSelected
        Dim row As UltraGridRow = GridService.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If
        If e.Row Is Nothing Then
            Exit Sub
        End If
        row.Cells("StoreName").Value = e.Row.Cells("s_Name").Value
    End Sub
    ''' <summary>
    ''' Normalises a numeric entry, for example turning "007" into "7". Text that CInt cannot
    ''' convert is left as typed, because the exception is swallowed.
    ''' </summary>
    Private Sub txtNumID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumID.Leave
        Try
            txtNumID.Text = CInt(txtNumID.Text)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Su kien Save, luu, Redim"

    ''' <summary>
    ''' After a successful save, a new order clears the form and stays open for the next entry,
    ''' while an edited order is cleared and closed. The success message shows in both cases.
    ''' </summary>
    Private Sub bntSAVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntSAVE.Click
        If SAVE() Then
            If _ID = "" Then
                ClearInfo(0)
                Thutra()
                GiaGanNhat("", True)
            Else
                ClearInfo(1)
                Me.Close()
            End If
            ShowMsgInfoMultiLang(m_MsgSaveSuccess, 10)
        End If
    End Sub
    ''' <summary>
    ''' Printing needs the number or ID of a previously saved order. With neither, only a message is
    ''' shown.
    ''' </summary>
    Private Sub bntPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        If sNumberIDOld = "" And sIDOld = "" Then
            ShowMsgMultiLang("Không có thông tin!", 327)
            Exit Sub
        End If
        ShowDialogPrint()
    End Sub

#End Region

#Region "Hien thi Bang Phu"
    ''' <summary>
    ''' ConfigDisplay.txt lines, in order, are the port number, baud rate, data bits and stop bits.
    ''' Missing lines leave the current values. An already open port is not reconfigured. After
    ''' opening, a form feed (character 12) is sent, the same code the writers send before each
    ''' message.
    ''' </summary>
    Private Sub OpenCustomerDisplay()
        Try
            If System.IO.File.Exists("ConfigDisplay.txt") Then
                Dim arrConfig() As String = System.IO.File.ReadAllLines("ConfigDisplay.txt")
                If arrConfig.Length > 0 Then
                    sComPort = arrConfig(0)
                End If
                If arrConfig.Length > 1 Then
                    iBaudRate = arrConfig(1)
                End If
                If arrConfig.Length > 2 Then
                    iDataBits = arrConfig(2)
                End If
                If arrConfig.Length > 3 Then
                    iStopBits = arrConfig(3)
                End If
            End If
            If SerialPort1.IsOpen Then
                Exit Sub
            End If
            SerialPort1.PortName = "COM" & sComPort
            SerialPort1.BaudRate = iBaudRate
            SerialPort1.DataBits = iDataBits
            SerialPort1.StopBits = iStopBits
            SerialPort1.Open()
            SerialPort1.Write(ChrW(12))
        Catch ex As Exception
            ' Any failure overwrites PortError.txt with the message and the port settings that
            ' were in effect.
            System.IO.File.WriteAllText("PortError.txt", ex.Message & "(" & SerialPort1.PortName & ";" & SerialPort1.BaudRate.ToString() & ";" & SerialPort1.DataBits & ";" & SerialPort1.StopBits & ")")
        End Try
    End Sub
    ''' <summary>
    ''' Builds two 20-character fields: "Gia: " followed by the price right-aligned to 15, then "TC:
    ''' " followed by the end total text right-aligned to 16. For example, 12500 becomes "12,500"
    ''' with 9 leading spaces. Longer values are not cut. Write errors are ignored.
    ''' </summary>
    Private Sub OutCustomerDisplayPrice(ByVal gia As Double)
        Try
            If Not SerialPort1.IsOpen Then
                Exit Sub
            End If
            SerialPort1.Write(ChrW(12))
            Dim sContent As String = ""
            Dim iNum As Integer = 20
            sContent = "Gia: "
            Dim strGia As String = Format(gia, "#,##0.##")
            While strGia.Length < iNum - "Gia: ".Length
                strGia = " " & strGia
            End While
            sContent = "Gia: " & strGia
            strGia = txtEndTotal.Text
            While strGia.Length < iNum - "TC: ".Length
                strGia = " " & strGia
            End While
            sContent = sContent & "TC: " & strGia
            SerialPort1.Write(sContent)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' An empty string just sends the form feed. Errors are ignored so the display never interrupts
    ''' order entry.
    ''' </summary>
    Private Sub OutCustomerDisplay(contents As String)
        Try
            If Not SerialPort1.IsOpen Then
                Exit Sub
            End If
            SerialPort1.Write(ChrW(12))
            If contents <> "" Then
                SerialPort1.Write(contents)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Enter loads card details only when a card number has been typed.
    ''' </summary>
    Private Sub txtCardNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCardNo.KeyDown
        If e.KeyCode = Keys.Enter AndAlso txtCardNo.Text <> "" Then
            LoadInfoCard(txtCardNo.Text)
        End If
    End Sub
End Class
