' Event handlers for a partial form class that check combo entries, split a total between two
' payment amounts with currency conversion, keep a remaining-debt box current, regenerate the
' document number on date change and lay out the store grid. The payment handlers share the form
' field nKeyPress, which records which amount box the user last typed in or which checkbox last
' ran. Each ValueChanged handler converts only when nKeyPress matches its own code (1 txtTienmat,
' 2 txtThanhtoan, 3 txtchuyenkhoan, 4 txttienTTCK), so a programmatic write into the paired box
' does not convert back again. Every recalculation ends in SubDebt, which writes txtCongno.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Data
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Currency code whose rate txtExchangeVND shows and edits; set by whichever of cboCurrTM or
    ''' cboCurrCK last picked a non-system currency, and read by txtExchangeVND_Leave.
    ''' </summary>
    Private m_RateCur As String = ""

#Region "Event"
    ''' <summary>
    ''' Empty text is accepted; text that matched no row shows a message and keeps focus in the
    ''' combo.
    ''' </summary>
    Private Sub cboOrder_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOrder.Validated

        If cboOrder.SelectedRow Is Nothing AndAlso cboOrder.Text.Trim() <> "" Then

            ShowMsgMultiLang("Chứng từ xuất không tồn tại.", 1261)
            cboOrder.Focus()

        End If

    End Sub

    Private Sub cboGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.Validated

        If cboGroup.SelectedRow Is Nothing AndAlso cboGroup.Text.Trim() <> "" Then

            ShowMsgMultiLang("Nhóm không tồn tại.", 1266)
            cboGroup.Focus()

        End If


    End Sub

    ''' <summary>
    ''' One handler serves both store combos, so the combo is taken from sender rather than named.
    ''' </summary>
    Private Sub cboStore_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStore.Validated, cboStore1.Validated
        Dim cbo As UltraCombo = sender
        If cbo.SelectedRow Is Nothing AndAlso cbo.Text.Trim() <> "" Then

            ShowMsgMultiLang("Kho hàng không tồn tại.", 1267)
            cbo.Focus()

        End If

    End Sub
#Region "Thanh Toan"
    ''' <summary>
    ''' Re-running the chTienmat handler after toggling the panel recomputes the split amounts and
    ''' the debt for the new state.
    ''' </summary>
    Private Sub chkIsDebt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIsDebt.CheckedChanged
        If chkIsDebt.Checked Then
            PanelPayMent.Visible = True
        Else
            PanelPayMent.Visible = False
        End If

        chTienmat_CheckedChanged(chTienmat, New System.EventArgs())

    End Sub
    ''' <summary>
    ''' Setting nKeyPress to 1 before writing txtTienmat lets txtTienmat_ValueChanged convert the
    ''' new amount into txtThanhtoan. Example with txtEndTotal 1,000 and chChuyenkhoan checked: a
    ''' transfer of 300 leaves 700 here; a transfer of 1,200 gives a remainder of -200, so this box
    ''' becomes 0 and txtchuyenkhoan is capped at 1,000.
    ''' </summary>
    Private Sub chTienmat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTienmat.CheckedChanged
        txtTienmat.Enabled = chTienmat.Checked
        cboCurrTM.Enabled = chTienmat.Checked
        txtThanhtoan.Enabled = chTienmat.Checked
        nKeyPress = 1
        If chTienmat.Checked Then

            Dim dblChuyenK As Double = 0
            Dim dblEndTotal As Double = 0
            If IsNumeric(txtEndTotal.Text) Then
                dblEndTotal = CDbl(txtEndTotal.Text)
            End If
            If IsNumeric(txtchuyenkhoan.Text) And chChuyenkhoan.Checked Then
                dblChuyenK = CDbl(txtchuyenkhoan.Text)
            End If

            Dim dbllConLai As Double = dblEndTotal - dblChuyenK

            If dbllConLai > 0 Then
                txtTienmat.Text = Format(dbllConLai, "#,##0.##")
            Else
                txtTienmat.Text = "0"
                txtchuyenkhoan.Text = Format(dblEndTotal, "#,##0.##")
            End If
        Else
            ' Unchecking puts the whole total into txtchuyenkhoan when that option is on.
            txtTienmat.Text = "0"

            If chChuyenkhoan.Checked Then
                txtchuyenkhoan.Text = txtEndTotal.Text
            End If
        End If
        SubDebt()
    End Sub
    ''' <summary>
    ''' Setting nKeyPress to 3 makes the write to txtchuyenkhoan flow through
    ''' txtchuyenkhoan_ValueChanged into txttienTTCK. Example with txtEndTotal 1,000 and chTienmat
    ''' checked: 400 in txtTienmat leaves 600 here; 1,000 leaves 0, so txtTienmat is set to the full
    ''' 1,000 and this box to 0.
    ''' </summary>
    Private Sub chChuyenkhoan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chChuyenkhoan.CheckedChanged
        txtchuyenkhoan.Enabled = chChuyenkhoan.Checked
        cbotaikhoan.Enabled = chChuyenkhoan.Checked
        chCathe.Enabled = chChuyenkhoan.Checked
        chCathe.Checked = chChuyenkhoan.Checked
        cboCurrCK.Enabled = chChuyenkhoan.Checked
        txttienTTCK.Enabled = chChuyenkhoan.Checked


        If chChuyenkhoan.Checked = False Then
            chCathe.Checked = False
        End If

        ' These are set directly because assigning chCathe.Checked the value it already has raises
        ' no CheckedChanged, so chCathe_CheckedChanged would not run.
        cboloaithe.Enabled = chCathe.Checked
        txtMathe.Enabled = chCathe.Checked
        txtPhicathe.Enabled = chCathe.Checked

        'số tiền thanh toán
        nKeyPress = 3
        If chChuyenkhoan.Checked Then

            Dim dbllConLai As Double = 0
            Dim dblEndTotal As Double = 0
            If IsNumeric(txtEndTotal.Text) Then
                dblEndTotal = CDbl(txtEndTotal.Text)
            End If
            Dim dblTienMat As Double = 0
            If IsNumeric(txtTienmat.Text) And chTienmat.Checked Then
                dblTienMat = CDbl(txtTienmat.Text)
            End If

            dbllConLai = dblEndTotal - dblTienMat

            If dbllConLai > 0 Then
                txtchuyenkhoan.Text = Format(dbllConLai, "#,##0.##")
            Else
                txtTienmat.Text = Format(dblEndTotal, "#,##0.##")
                txtchuyenkhoan.Text = "0"
            End If
        Else
            txtchuyenkhoan.Text = "0"

            If chTienmat.Checked Then
                txtTienmat.Text = txtEndTotal.Text
            End If
        End If
        SubDebt()

    End Sub
    Private Sub chCathe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCathe.CheckedChanged
        cboloaithe.Enabled = chCathe.Checked
        txtMathe.Enabled = chCathe.Checked
        txtPhicathe.Enabled = chCathe.Checked
    End Sub
    ''' <summary>
    ''' A zero keyAscii after the shared key filter marks the key handled so it is not inserted.
    ''' </summary>
    Private Sub txtExchangeVND_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExchangeVND.KeyPress
        Dim keyAscii As Integer = CInt(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(keyAscii, txtExchangeVND)
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtExchangeVND_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExchangeVND.Leave
        ' Rate must be numeric and above 0. Otherwise the box is reset from
        ' getExchangeCurr(m_RateCur) and no rate is updated.
        If IsNumeric(txtExchangeVND.Text) AndAlso CDbl(txtExchangeVND.Text) > 0 Then
        Else
            txtExchangeVND.Text = Format(getExchangeCurr(m_RateCur), "#,##0.##")
            Exit Sub
        End If
        ' Update chênh lệch tiền
        UpdateExchangeCurr(m_RateCur, txtExchangeVND.Text)
    End Sub
    ''' <summary>
    ''' Reformats the box text with FormatTotal on each change.
    ''' </summary>
    Private Sub txtExchangeVND_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExchangeVND.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, sender)
    End Sub


    ''' <summary>
    ''' Converts only when the user is driving txtTienmat (nKeyPress 1). With a non-system currency
    ''' in cboCurrTM the result is amount × system rate ÷ selected rate; e.g. rates 1 and 2 turn 100
    ''' into 50. A zero selected rate gives 0 instead of dividing.
    ''' </summary>
    Private Sub txtTienmat_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTienmat.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, sender)
        If nKeyPress = 1 Then


            Dim CusAmtAfter As Double = 0
            If IsNumeric(txtTienmat.Text) Then
                ' The formatted text is converted to Double implicitly.
                CusAmtAfter = txtTienmat.Text
            End If

            If cboCurrTM.SelectedValue <> m_KeySysCur Then

                ' tỷ giá tiền tệ
                Dim dblExchange As Double = getExchangeCurr(CStr(cboCurrTM.SelectedValue))
                Dim dblExchange_Sys As Double = getExchangeCurr(m_KeySysCur)

                If dblExchange <> 0 Then
                    Dim CusAmtAfttChange As Double = CusAmtAfter * dblExchange_Sys / dblExchange
                    txtThanhtoan.Text = Format(CusAmtAfttChange, "#,##0.##")
                Else
                    txtThanhtoan.Text = "0"
                End If
            Else
                txtThanhtoan.Text = Format(CusAmtAfter, "#,##0.##")
            End If
            SubDebt()
        End If
    End Sub

    ''' <summary>
    ''' Inverse of txtTienmat_ValueChanged, run only for nKeyPress 2: amount × selected rate ÷
    ''' system rate, so with rates 2 and 1, 50 becomes 100. A zero system rate gives 0.
    ''' </summary>
    Private Sub txtThanhtoan_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtThanhtoan.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, sender)
        If nKeyPress = 2 Then
            Dim CusPayment As Double = 0
            If IsNumeric(txtThanhtoan.Text) Then
                CusPayment = txtThanhtoan.Text
            End If

            If cboCurrTM.SelectedValue <> m_KeySysCur Then

                Dim dblExchange As Double = getExchangeCurr(CStr(cboCurrTM.SelectedValue))
                Dim dblExchange_Sys As Double = getExchangeCurr(m_KeySysCur)

                ' chuyển đổi giá trị
                If dblExchange_Sys <> 0 Then
                    Dim CusPaymentAfttChange As Double = CusPayment * dblExchange / dblExchange_Sys
                    txtTienmat.Text = Format(CusPaymentAfttChange, "#,##0.##")
                Else
                    txtTienmat.Text = "0"
                End If
            Else
                txtTienmat.Text = Format(CusPayment, "#,##0.##")
            End If
            SubDebt()
        End If
    End Sub
    ''' <summary>
    ''' Debt is txtEndTotal minus the txtTienmat and txtchuyenkhoan amounts, each counted only when
    ''' its checkbox is on. When nKeyPress is 1 and both are on, txtchuyenkhoan is first reset to
    ''' the remainder, so the debt comes out 0; e.g. total 1,000 and 700 gives transfer 300, debt 0.
    ''' With only chTienmat on, 700 leaves debt 300.
    ''' </summary>
    Private Sub SubDebt()

        Dim dblChuyenK As Double = 0
        Dim dblEndTotal As Double = 0
        If IsNumeric(txtEndTotal.Text) Then
            dblEndTotal = CDbl(txtEndTotal.Text)
        End If

        Dim dblTienMat As Double = 0
        If IsNumeric(txtTienmat.Text) And chTienmat.Checked Then
            dblTienMat = CDbl(txtTienmat.Text)
        End If

        If nKeyPress = 1 And chTienmat.Checked And chChuyenkhoan.Checked Then
            Dim dblAmountConLai As Double = dblEndTotal - dblTienMat
            ' This write fires txtchuyenkhoan_ValueChanged, but nKeyPress is 1, so no conversion
            ' into txttienTTCK happens.
            txtchuyenkhoan.Text = Format(dblAmountConLai, "#,##0.##")
        End If

        If IsNumeric(txtchuyenkhoan.Text) And chChuyenkhoan.Checked Then
            dblChuyenK = CDbl(txtchuyenkhoan.Text)
        End If

        Dim dbllConLai As Double = dblEndTotal - (dblTienMat + dblChuyenK)
        txtCongno.Text = Format(dbllConLai, "#,##0.##")
    End Sub
    ''' <summary>
    ''' nKeyPress is set before the key reaches the box, so the ValueChanged that follows knows the
    ''' user is editing txtTienmat.
    ''' </summary>
    Private Sub txtTienmat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTienmat.KeyPress
        nKeyPress = 1
        Dim keyAscii As Integer = CInt(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(keyAscii, sender)
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Marks txtThanhtoan as the box being edited so its ValueChanged converts back into
    ''' txtTienmat.
    ''' </summary>
    Private Sub txtThanhtoan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtThanhtoan.KeyPress
        nKeyPress = 2
        Dim keyAscii As Integer = CInt(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(keyAscii, sender)
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Marks txtchuyenkhoan as the box being edited so its ValueChanged converts into txttienTTCK.
    ''' </summary>
    Private Sub txtchuyenkhoan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtchuyenkhoan.KeyPress
        nKeyPress = 3
        Dim keyAscii As Integer = CInt(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(keyAscii, sender)
        If keyAscii = 0 Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Marks txttienTTCK as the box being edited so its ValueChanged converts back into
    ''' txtchuyenkhoan.
    ''' </summary>
    Private Sub txttienTTCK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttienTTCK.KeyPress
        nKeyPress = 4
        Dim keyAscii As Integer = CInt(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(keyAscii, sender)
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same conversion as txtTienmat_ValueChanged, but for nKeyPress 3, using cboCurrCK and writing
    ''' txttienTTCK.
    ''' </summary>
    Private Sub txtchuyenkhoan_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtchuyenkhoan.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, sender)
        If nKeyPress = 3 Then


            Dim CusAmtAfter As Double = 0
            If IsNumeric(txtchuyenkhoan.Text) Then
                CusAmtAfter = txtchuyenkhoan.Text
            End If

            If cboCurrCK.SelectedValue <> m_KeySysCur Then

                ' tỷ giá tiền tệ
                Dim dblExchange As Double = getExchangeCurr(CStr(cboCurrCK.SelectedValue))
                Dim dblExchange_Sys As Double = getExchangeCurr(m_KeySysCur)

                If dblExchange <> 0 Then
                    Dim CusAmtAfttChange As Double = CusAmtAfter * dblExchange_Sys / dblExchange
                    txttienTTCK.Text = Format(CusAmtAfttChange, "#,##0.##")
                Else
                    txttienTTCK.Text = "0"
                End If
            Else
                txttienTTCK.Text = Format(CusAmtAfter, "#,##0.##")
            End If
            SubDebt()
        End If
    End Sub
    ''' <summary>
    ''' With no currency or the system currency, txtThanhtoan becomes a read-only copy of txtTienmat
    ''' and the rate is fixed at 1. Otherwise the rate box is filled and enabled, m_RateCur points
    ''' at this currency, and txtTienmat is converted as amount × system rate ÷ selected rate.
    ''' </summary>
    Private Sub cboCurrTM_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCurrTM.SelectedValueChanged
        If cboCurrTM.SelectedValue Is Nothing OrElse cboCurrTM.SelectedValue = m_KeySysCur Then
            txtThanhtoan.ReadOnly = True
            txtThanhtoan.Text = txtTienmat.Text
            txtExchangeVND.Text = "1"
            txtExchangeVND.Enabled = False
        Else
            txtThanhtoan.ReadOnly = False
            m_RateCur = CStr(cboCurrTM.SelectedValue)
            Dim ConLaiTemp As Double = 0
            If IsNumeric(txtTienmat.Text) Then
                ConLaiTemp = txtTienmat.Text
            End If

            ' tỷ giá tiền tệ
            Dim dblExchange As Double = getExchangeCurr(CStr(cboCurrTM.SelectedValue))

            txtExchangeVND.Text = Format(dblExchange, FormatTotal)
            txtExchangeVND.Enabled = True
            Dim dblExchange_Sys As Double = getExchangeCurr(m_KeySysCur)

            If dblExchange <> 0 Then
                Dim ConLaiSpend As Double = ConLaiTemp * dblExchange_Sys / dblExchange
                txtThanhtoan.Text = Format(ConLaiSpend, "#,##0.##")
            Else
                txtThanhtoan.Text = "0"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Inverse of txtchuyenkhoan_ValueChanged for nKeyPress 4, writing txtchuyenkhoan from
    ''' txttienTTCK as amount × selected rate ÷ system rate.
    ''' </summary>
    Private Sub txttienTTCK_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttienTTCK.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, sender)
        If nKeyPress = 4 Then


            Dim CusPayment As Double = 0
            If IsNumeric(txttienTTCK.Text) Then
                CusPayment = txttienTTCK.Text
            End If

            If cboCurrCK.SelectedValue <> m_KeySysCur Then

                Dim dblExchange As Double = getExchangeCurr(CStr(cboCurrCK.SelectedValue))
                Dim dblExchange_Sys As Double = getExchangeCurr(m_KeySysCur)

                ' chuyển đổi giá trị
                If dblExchange_Sys <> 0 Then
                    Dim CusPaymentAfttChange As Double = CusPayment * dblExchange / dblExchange_Sys
                    txtchuyenkhoan.Text = Format(CusPaymentAfttChange, "#,##0.##")
                Else
                    txtchuyenkhoan.Text = "0"
                End If
            Else
                txtchuyenkhoan.Text = Format(CusPayment, "#,##0.##")
            End If
            SubDebt()
        End If

    End Sub

    ''' <summary>
    ''' Besides converting like cboCurrTM_SelectedValueChanged, this narrows cbotaikhoan's rows to
    ''' those whose i_Currency equals the chosen or system currency. Single quotes are doubled so
    ''' the code stays a valid RowFilter literal. Both currency combos write the same txtExchangeVND
    ''' and m_RateCur, so the last one changed decides which rate is edited.
    ''' </summary>
    Private Sub cboCurrCK_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCurrCK.SelectedValueChanged
        Dim KeySysCur1 As String = m_KeySysCur
        Dim tblModule1 As DataTable
        tblModule1 = CType(cbotaikhoan.DataSource, DataTable)
        If cboCurrCK.SelectedValue Is Nothing OrElse cboCurrCK.SelectedValue = m_KeySysCur Then
            txttienTTCK.ReadOnly = True
            txttienTTCK.Text = txtchuyenkhoan.Text
            If tblModule1 IsNot Nothing Then
                tblModule1.DefaultView.RowFilter = "i_Currency='" & m_KeySysCur.Replace("'", "''") & "'"
            End If

            txtExchangeVND.Text = "1"
            txtExchangeVND.Enabled = False
        Else
            Dim Currency As String = CStr(cboCurrCK.SelectedValue)
            m_RateCur = Currency
            If tblModule1 IsNot Nothing Then
                tblModule1.DefaultView.RowFilter = "i_Currency='" & Currency.Replace("'", "''") & "'"
            End If

            txttienTTCK.ReadOnly = False
            Dim ConLaiTemp As Double = 0
            If IsNumeric(txtchuyenkhoan.Text) Then
                ConLaiTemp = txtchuyenkhoan.Text
            End If

            ' tỷ giá tiền tệ
            Dim dblExchange As Double = getExchangeCurr(CStr(cboCurrCK.SelectedValue))

            txtExchangeVND.Text = Format(dblExchange, FormatTotal)
            txtExchangeVND.Enabled = True
            Dim dblExchange_Sys As Double = getExchangeCurr(m_KeySysCur)

            If dblExchange <> 0 Then
                Dim ConLaiSpend As Double = ConLaiTemp * dblExchange_Sys / dblExchange
                txttienTTCK.Text = Format(ConLaiSpend, "#,##0.##")
            Else
                txttienTTCK.Text = "0"
            End If
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Does nothing while txtSID has text or when only the time of day changed, since dates are
    ''' compared as dd/MM/yyyy strings.
    ''' </summary>
    Private Sub dtImportDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtImportDate.ValueChanged
        If txtSID.Text <> "" OrElse Format(dtValueOLD, "dd/MM/yyyy") = Format(dtImportDate.Value, "dd/MM/yyyy") Then

            Exit Sub
        End If

        ' The new date is stored before getNumberID so the next change compares against it.
        dtValueOLD = dtImportDate.Value

        ' Hiển thị mã chứng từ
        getNumberID()
    End Sub

    ''' <summary>
    ''' The fgridStore flag makes this layout run once per form; later InitializeLayout events leave
    ''' the grid unchanged. Every column is hidden first, then only s_Name is shown at position 0
    ''' with caption m_LangUnit.
    ''' </summary>
    Private Sub gridStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridStore.InitializeLayout
        If fgridStore Then Exit Sub
        fgridStore = True
        Dim Li As Integer
        For Li = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(Li).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Dim pos As Integer = 0
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = pos
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = m_LangUnit
        gridStore.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub


#End Region


End Class
