' Keeps the payment fields of this returns order consistent: cash (txtTienmat/txtThanhtoan) and
' transfer (txtchuyenkhoan/txttienTTCK) amounts are each shown as a pair of editors linked by the
' rates of the currency chosen in cboCurrTM or cboCurrCK and of m_KeySysCur. Each KeyPress handler
' records in nKeyPress which editor the user is typing in. Only that editor's ValueChanged handler
' converts into its partner and then calls SubDebt to recompute txtCongno, so a programmatic write
' to the partner never converts back. The remaining handlers cover the order date, bulk store
' assignment, grid and filter layout, phone lookup and product photos.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

Partial Public Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

    '==================================== Tien mat ============================================
    Private Sub txtTienmat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTienmat.ValueChanged
        ' Runs on every change, including programmatic writes from the other handlers; the
        ' conversion below runs only when nKeyPress is 1, meaning the user typed here.
        clsu.UltraTextBox_Change(m_strFormatCur, sender)
        If nKeyPress = 1 Then
            ' Nguyen te
            Dim nNumber As Double = 0
            If IsNumeric(Me.txtTienmat.Text) Then nNumber = CDbl(Me.txtTienmat.Text)

            ' A foreign currency is converted with both rates; the system currency is copied one
            ' to one.
            If cboCurrTM.SelectedValue <> m_KeySysCur Then
                Dim ExchangeOld As Double = getExchangeCurr(cboCurrTM.SelectedValue)
                Dim ExchangeNew As Double = getExchangeCurr(m_KeySysCur)
                ' With rates 2 for the selected currency and 1 for the system one, typing 100
                ' gives 100 * 1 / 2 = 50 in txtThanhtoan; a zero selected rate yields "0" instead
                ' of dividing by zero.
                If ExchangeOld <> 0 Then
                    Dim nResult As Double = (nNumber * ExchangeNew) / ExchangeOld
                    With Me.txtThanhtoan
                        .Text = Format(nResult, "#,##0.##")
                    End With
                Else
                    Me.txtThanhtoan.Text = "0"
                End If
            Else
                Me.txtThanhtoan.Text = Format(nNumber, "#,##0.##")
            End If
            ' Tinh cong no
            SubDebt()
        End If
    End Sub
    Private Sub txtThanhtoan_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtThanhtoan.ValueChanged
        ' Reformats on every change, but converts only when nKeyPress is 2, so the write to
        ' txtThanhtoan from txtTienmat_ValueChanged does not loop back.
        clsu.UltraTextBox_Change(m_strFormatCur, sender)
        If nKeyPress = 2 Then
            ' Nguyen te
            Dim nNumber As Double = 0
            If IsNumeric(Me.txtThanhtoan.Text) Then nNumber = CDbl(Me.txtThanhtoan.Text)

            If cboCurrTM.SelectedValue <> m_KeySysCur Then
                Dim ExchangeOld As Double = getExchangeCurr(cboCurrTM.SelectedValue)
                Dim ExchangeNew As Double = getExchangeCurr(m_KeySysCur)
                ' The inverse of the cash conversion: with rates 2 and 1, typing 50 gives 50 * 2 /
                ' 1 = 100 in txtTienmat; a zero system rate yields "0".
                If ExchangeNew <> 0 Then
                    Dim nResult As Double = (nNumber * ExchangeOld) / ExchangeNew
                    With Me.txtTienmat
                        .Text = Format(nResult, "#,##0.##")
                    End With
                Else
                    Me.txtTienmat.Text = "0"
                End If
            Else
                Me.txtTienmat.Text = Format(nNumber, "#,##0.##")
            End If
            ' Tinh cong no
            SubDebt()
        End If
    End Sub
    ''' <summary>
    ''' Debt is txtEndTotal minus the cash and transfer amounts, each counted only if its checkbox
    ''' is ticked and its text is numeric; anything else counts as 0.
    ''' </summary>
    Private Sub SubDebt()
        Dim ndebt As Double
        Dim nEndTotal As Double = 0
        If IsNumeric(Me.txtEndTotal.Text) Then nEndTotal = CDbl(Me.txtEndTotal.Text) ' tong so can thanh toan
        ' -------- tra tien mat ----------
        Dim tienmat As Double = 0
        If IsNumeric(Me.txtTienmat.Text) And Me.chTienmat.Checked = True Then tienmat = CDbl(Me.txtTienmat.Text)
        ' While the user types cash and both payment methods are ticked, the transfer box is
        ' filled with the remainder, so the debt comes out as 0. For example, a total of 1,000
        ' with 300 cash puts 700 in txtchuyenkhoan. Its ValueChanged handler then does not
        ' convert, because nKeyPress is 1.
        If nKeyPress = 1 And Me.chTienmat.Checked = True And Me.chChuyenkhoan.Checked = True Then
            Dim nChuyenkhoan As Double = nEndTotal - tienmat
            With Me.txtchuyenkhoan
                .Text = Format(nChuyenkhoan, "#,##0.##")
            End With
        End If
        ' -------- chuyen khoan ---------
        Dim chuyenkhoan As Double = 0
        ' Reads txtchuyenkhoan after the possible write above, so the remainder just set is the
        ' value counted.
        If IsNumeric(Me.txtchuyenkhoan.Text) And Me.chChuyenkhoan.Checked = True Then chuyenkhoan = CDbl(Me.txtchuyenkhoan.Text)
        ' --------- Cong no -------------
        ndebt = nEndTotal - (tienmat + chuyenkhoan)

        With Me.txtCongno
            .Text = Format(ndebt, "#,##0.##")
        End With
    End Sub

    ''' <summary>
    ''' nKeyPress is set before the key reaches the editor, so the ValueChanged raised by this
    ''' keystroke sees the right owner.
    ''' </summary>
    Private Sub txtTienmat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTienmat.KeyPress
        nKeyPress = 1
        Dim nKey As Integer = Asc(e.KeyChar)
        Call clsu.UltraTextBox_KeyPress(nKey, CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor))
        ' If nKey is 0 after the clsu call, the key is marked handled and never reaches the
        ' editor.
        If nKey = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtThanhtoan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtThanhtoan.KeyPress
        nKeyPress = 2
        Dim nKey As Integer = Asc(e.KeyChar)
        Call clsu.UltraTextBox_KeyPress(nKey, CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor))
        If nKey = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Marks the transfer amount editor as the one being typed in, enabling the conversion in
    ''' txtchuyenkhoan_ValueChanged.
    ''' </summary>
    Private Sub txtchuyenkhoan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtchuyenkhoan.KeyPress
        nKeyPress = 3
        Dim nKey As Integer = Asc(e.KeyChar)
        Call clsu.UltraTextBox_KeyPress(nKey, CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor))
        If nKey = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Marks the converted transfer editor as the one being typed in, enabling the reverse
    ''' conversion in txttienTTCK_ValueChanged.
    ''' </summary>
    Private Sub txttienTTCK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttienTTCK.KeyPress
        nKeyPress = 4
        Dim nKey As Integer = Asc(e.KeyChar)
        Call clsu.UltraTextBox_KeyPress(nKey, CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor))
        If nKey = 0 Then
            e.Handled = True
        End If
    End Sub
    ' Chuyen khoan
    Private Sub txtchuyenkhoan_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtchuyenkhoan.ValueChanged
        ' Converts the transfer amount into txttienTTCK only when nKeyPress is 3, using the same
        ' formula and zero guard as the cash editor.
        clsu.UltraTextBox_Change(m_strFormatCur, CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor))
        If nKeyPress = 3 Then
            ' Nguyen te
            Dim nNumber As Double = 0
            If IsNumeric(Me.txtchuyenkhoan.Text) Then nNumber = CDbl(Me.txtchuyenkhoan.Text)

            If cboCurrCK.SelectedValue <> m_KeySysCur Then
                Dim ExchangeOld As Double = getExchangeCurr(cboCurrCK.SelectedValue)
                Dim ExchangeNew As Double = getExchangeCurr(m_KeySysCur)
                If ExchangeOld <> 0 Then
                    Dim nResult As Double = (nNumber * ExchangeNew) / ExchangeOld
                    With Me.txttienTTCK
                        .Text = Format(nResult, "#,##0.##")
                    End With
                Else
                    Me.txttienTTCK.Text = "0"
                End If
            Else
                Me.txttienTTCK.Text = Format(nNumber, "#,##0.##")
            End If
            ' Tinh cong no
            SubDebt()
        End If
    End Sub

    ''' <summary>
    ''' nID stays 0 unless no currency is chosen or the system currency is chosen. In that case
    ''' txtThanhtoan is locked to a copy of the cash amount and the rate shows 1.
    ''' </summary>
    Private Sub cboCurrTM_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrTM.SelectedValueChanged
        Dim nID As Integer
        If cboCurrTM.SelectedValue Is Nothing OrElse cboCurrTM.SelectedValue = m_KeySysCur Then
            nID = 1
        End If
        If nID = 1 Then
            Me.txtThanhtoan.ReadOnly = True
            With txtThanhtoan
                .Text = Me.txtTienmat.Text
            End With
            With txtExchangeVND
                .Text = "1"
                .Enabled = False
            End With
        Else
            ' For a foreign currency the converted box becomes editable, m_RateCur is set, and
            ' txtExchangeVND shows that currency's rate.
            Me.txtThanhtoan.ReadOnly = False
            m_RateCur = CStr(cboCurrTM.SelectedValue)
            ' So tien 
            Dim nMoney As Double = 0
            If IsNumeric(Me.txtTienmat.Text) Then nMoney = CDbl(Me.txtTienmat.Text)
            Dim nCur_1 As Double = getExchangeCurr(cboCurrTM.SelectedValue)
            With txtExchangeVND
                .Text = Format(nCur_1, FormatTotal)
                .Enabled = True
            End With
            Dim nCur_2 As Double = getExchangeCurr(m_KeySysCur)

            If nCur_1 <> 0 Then
                ' The same formula as txtTienmat_ValueChanged, applied to the current cash text so
                ' the pair is consistent right after the currency change.
                Dim nResult As Double = (nMoney * nCur_2) / nCur_1
                With Me.txtThanhtoan
                    .Text = Format(nResult, "#,##0.##")
                End With
            Else
                Me.txtThanhtoan.Text = "0"
            End If
        End If
    End Sub

    Private Sub txttienTTCK_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttienTTCK.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor))
        ' Converts back into txtchuyenkhoan only when the user typed here (nKeyPress 4), dividing
        ' by the system rate and guarding against it being zero.
        If nKeyPress = 4 Then
            ' Nguyen te
            Dim nNumber As Double = 0
            If IsNumeric(Me.txttienTTCK.Text) Then nNumber = CDbl(Me.txttienTTCK.Text)

            If cboCurrCK.SelectedValue <> m_KeySysCur Then
                Dim ExchangeOld As Double = getExchangeCurr(cboCurrCK.SelectedValue)
                Dim ExchangeNew As Double = getExchangeCurr(m_KeySysCur)
                If ExchangeNew <> 0 Then
                    Dim nResult As Double = (nNumber * ExchangeOld) / ExchangeNew
                    With Me.txtchuyenkhoan
                        .Text = Format(nResult, "#,##0.##")
                    End With
                Else
                    Me.txtchuyenkhoan.Text = "0"
                End If
            Else
                Me.txtchuyenkhoan.Text = Format(nNumber, "#,##0.##")
            End If
            ' Tinh cong no
            SubDebt()
        End If
    End Sub
    Private Sub cboCurrCK_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrCK.SelectedValueChanged
        Dim ss As String = m_KeySysCur
        ' The account combo's table is filtered by currency below; when its DataSource is not a
        ' DataTable, myData is Nothing and no filter is applied.
        Dim myData As DataTable = CType(cbotaikhoan.DataSource, DataTable)
        'NULL :Bang
        Dim vID As Integer
        If cboCurrCK.SelectedValue Is Nothing OrElse cboCurrCK.SelectedValue = m_KeySysCur Then
            vID = 1
        End If
        If vID = 1 Then
            Me.txttienTTCK.ReadOnly = True
            With txttienTTCK
                .Text = Me.txtchuyenkhoan.Text
            End With
            ' Tai khoan 
            If Not myData Is Nothing Then myData.DefaultView.RowFilter = "i_Currency='" & m_KeySysCur.Replace("'", "''") & "'"

            With txtExchangeVND
                .Text = "1"
                .Enabled = False
            End With
        Else
            Dim strCur As String = CStr(cboCurrCK.SelectedValue)
            m_RateCur = strCur
            ' Tai khoan 
            If Not myData Is Nothing Then myData.DefaultView.RowFilter = "i_Currency='" & strCur.Replace("'", "''") & "'"

            Me.txttienTTCK.ReadOnly = False
            ' So tien chuyen khoan
            Dim nMoney As Double = 0
            If IsNumeric(Me.txtchuyenkhoan.Text) Then nMoney = CDbl(Me.txtchuyenkhoan.Text)
            Dim nCur_1 As Double = getExchangeCurr(cboCurrCK.SelectedValue)
            With txtExchangeVND
                .Text = Format(nCur_1, FormatTotal)
                .Enabled = True
            End With
            Dim nCur_2 As Double = getExchangeCurr(m_KeySysCur)

            If nCur_1 <> 0 Then
                Dim nResult As Double = (nMoney * nCur_2) / nCur_1
                With Me.txttienTTCK
                    .Text = Format(nResult, "#,##0.##")
                End With
            Else
                Me.txttienTTCK.Text = "0"
            End If
        End If

    End Sub

    Private Sub dtOrderDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtOrderDate.ValueChanged
        ' An order with a txtSID value keeps its number. Dates are compared as dd/MM/yyyy, so a
        ' change of time alone does not request a new number.
        If Me.txtSID.Text <> "" OrElse Format(dtValueOLD, "dd/MM/yyyy") = Format(dtOrderDate.Value, "dd/MM/yyyy") Then Exit Sub
        ' dtValueOLD is updated before getNumberID, so the next change is compared against this
        ' date.
        dtValueOLD = dtOrderDate.Value
        getNumberID()
    End Sub

    ' Bat ket kho
    Private Sub lbStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbStore.Click
        ' Nothing to do without grid rows, a selected store or an IList(Of MPR_OrderDetailReturns)
        ' data source.
        If Me.grid.Rows.Count = 0 Then Exit Sub
        If cboStore.Value Is Nothing Then Exit Sub
        Dim myData As IList(Of MPR_OrderDetailReturns) = CType(Me.grid.DataSource, IList(Of MPR_OrderDetailReturns))
        If myData Is Nothing Then Exit Sub

        If ShowMsgYesNo("Có thật sự thay đổi theo kho hàng: " & Me.cboStore.Text & "?", "Thông báo") <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' After the user confirms, every detail line is given the chosen store, overwriting any
        ' per-line store.
        For Each r As MPR_OrderDetailReturns In myData
            r.s_Store_ID = CStr(cboStore.Value)
        Next
        ' Redraws the rows so the grid shows the store values set on the bound objects.
        grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.RefreshDisplay)
    End Sub

    Private Sub gridStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridStore.InitializeLayout
        ' All columns are hidden first, so s_Name is the only visible one, with m_LangUnit as its
        ' caption.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand

        Dim nColumn As Integer
        nColumn = 0
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = nColumn
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = m_LangUnit

        gridStore.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

    End Sub

    Private Sub Ch2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Ch2.CheckedChanged
        ChangeLayOutFilter()
    End Sub
    ''' <summary>
    ''' The first find box fills the row when it is alone and docks left when the second box is
    ''' shown next to it.
    ''' </summary>
    Private Sub ChangeLayOutFilter()
        txtFind2.Visible = Ch2.Checked
        If Not Ch2.Checked Then
            txtFind1.Dock = DockStyle.Fill
        Else
            txtFind1.Dock = DockStyle.Left
        End If
    End Sub
    Private Sub txtPhone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        ' The lookup runs only on Enter with a non-empty phone, and an object is selected only
        ' when one with a non-empty s_ID comes back.
        If e.KeyCode <> Keys.Enter OrElse Me.txtPhone.Text = "" Then Exit Sub
        Dim MLS_Objects As MLS_Objects = bObject.getInfoByPhone(txtPhone.Text)
        If Not MLS_Objects Is Nothing AndAlso MLS_Objects.s_ID <> "" Then
            SelectObject(MLS_Objects.s_ID)
        End If
    End Sub

#Region " Photo Hang hoa "
    Private Sub T_ViewImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ViewImage.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.GridProduct.ActiveRow
        ' Index -1 is checked as well as Nothing, so a non-data active row opens no photo form.
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim nPID As String = row.Cells("s_ID").Value.ToString
        Dim frm As New frmProductPhoto
        frm.ShowForm(nPID)
    End Sub
    Private Sub T_AddImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_AddImage.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.GridProduct.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim nPID As String = row.Cells("s_ID").Value.ToString
        ' The "Done" message is shown only when AddImageProduct returns True.
        Dim nSelect As Boolean = AddImageProduct(nPID)
        If nSelect Then
            ShowMsgInfo("Done", "Thông báo")
        End If
    End Sub
#End Region


End Class
