' Wires the keyboard, focus and value events of the form's text boxes, grids, link labels and
' tabs. The numeric boxes share one pattern. KeyPress passes each character through
' clsu.UltraTextBox_KeyPress and drops it when that leaves the code at 0. ValueChanged or Leave
' reformats the text with FormatTotal, and Enter moves focus along a fixed chain. Changes to
' txtMoney or txtDiscount recompute the remaining-balance label from _Phaithu and, once IsAuto has
' been set by focusing either box, call HoachToanTudong. The link labels open lookup dialogs and
' put the returned ID into the matching combo, reloading its list where the code does so.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti

Partial Public Class FrmNewIncome
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' fGridPayment makes this layout run only the first time the event fires, so a later rebind
    ''' does not redo it. Every band 0 column is hidden, then five are revealed in a fixed order
    ''' with their captions, alignment and widths.
    ''' </summary>
    Private Sub GridPayment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridPayment.InitializeLayout
        If fGridPayment Then Exit Sub
        fGridPayment = True
        Dim i As Integer = 0
        ' j is the last column index; with no columns it is -1 and the loop body never runs.
        Dim j As Integer = e.Layout.Bands(0).Columns.Count - 1
        For i = 0 To j
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        GridPayment.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        GridPayment.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        GridPayment.DisplayLayout.EmptyRowSettings.ShowEmptyRows = False

        '//THANH TOAN
        Dim CountT As Integer = 0
        ' CountT rises by one before each following column, giving m_Total 0, s_CurName 1,
        ' m_Exchange 2, m_EndTotal 3 and s_Note 4; inserting a column means adjusting the
        ' positions after it.
        e.Layout.Bands(0).Columns("m_Total").Header.VisiblePosition = CountT
        e.Layout.Bands(0).Columns("m_Total").Hidden = False
        e.Layout.Bands(0).Columns("m_Total").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_Total").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("m_Total").Header.Caption = TextMultiLang(m_Lang, "Tiền thu", 1655)
        e.Layout.Bands(0).Columns("m_Total").Width = 80

        CountT += 1
        e.Layout.Bands(0).Columns("s_CurName").Header.VisiblePosition = CountT
        e.Layout.Bands(0).Columns("s_CurName").Hidden = False
        e.Layout.Bands(0).Columns("s_CurName").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_CurName").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_CurName").Header.Caption = TextMultiLang(m_Lang, "Đơn vị tiền tệ", 161)
        e.Layout.Bands(0).Columns("s_CurName").Width = 80

        CountT += 1
        e.Layout.Bands(0).Columns("m_Exchange").Header.VisiblePosition = CountT
        e.Layout.Bands(0).Columns("m_Exchange").Hidden = False
        e.Layout.Bands(0).Columns("m_Exchange").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_Exchange").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("m_Exchange").Header.Caption = TextMultiLang(m_Lang, "Tỷ giá", 1656)
        ' Only m_Exchange and m_EndTotal get the shared currency format; m_Total is right-aligned
        ' but keeps its default format.
        e.Layout.Bands(0).Columns("m_Exchange").Format = ModMain.m_strFormatCur
        e.Layout.Bands(0).Columns("m_Exchange").Width = 80

        CountT += 1
        e.Layout.Bands(0).Columns("m_EndTotal").Header.VisiblePosition = CountT
        e.Layout.Bands(0).Columns("m_EndTotal").Hidden = False
        e.Layout.Bands(0).Columns("m_EndTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_EndTotal").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("m_EndTotal").Header.Caption = TextMultiLang(m_Lang, "Tổng cộng", 1657)
        e.Layout.Bands(0).Columns("m_EndTotal").Format = ModMain.m_strFormatCur
        e.Layout.Bands(0).Columns("m_EndTotal").Width = 100

        CountT += 1
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = CountT
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' s_Note is given no width, unlike the other visible columns.
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = TextMultiLang(m_Lang, "Ghi chú", 417)

        ' Existing summaries are cleared before the footer total is added, so the band carries
        ' only ZTotal.
        e.Layout.Bands(0).Summaries.Clear()
        With e.Layout.Bands(0)
            .SummaryFooterCaption = ""
            .Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.None
            .Override.SummaryFooterAppearance.BorderColor = Color.Navy
            'Add summaries - Totals
            Dim ZTotalSummary As Infragistics.Win.UltraWinGrid.SummarySettings = .Summaries.Add("ZTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Columns("m_EndTotal"))
            ' The footer shows the sum of m_EndTotal over the rows, e.g. rows of 100 and 250 give
            ' 350, drawn in red bold 11 pt.
            ZTotalSummary.Formula = "Sum([m_EndTotal])"
            ZTotalSummary.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.Right
            ' The currency format is wrapped as a composite pattern so the footer total is
            ' formatted like the m_EndTotal cells.
            ZTotalSummary.DisplayFormat = "{0:" & ModMain.m_strFormatCur & "}"
            ZTotalSummary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            ZTotalSummary.Appearance.ForeColor = Color.Red
            ZTotalSummary.Appearance.BackColor = Color.White
            ZTotalSummary.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ZTotalSummary.Appearance.FontData.SizeInPoints = 11
        End With
        GridPayment.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' Rows default to a Contains filter. clsuf.FormatGridFromDB is called after all of this,
        ' so whatever it applies to GridPayment takes effect over the defaults set above.
        GridPayment.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        '//Lay ra vi tri menu tu DB
        clsuf.FormatGridFromDB(Me.Name, GridPayment, m_Lang)
    End Sub

    Private Sub GridPayment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridPayment.KeyDown
        ' In VB, = binds tighter than And, so this tests Control held together with the Z key; it
        ' opens FrmFormatUltraGrid modally for this grid, keyed by the form name and language.
        If (e.Control And e.KeyCode = Keys.Z) Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridPayment, ModMain.m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub GridPayment_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridPayment.KeyUp
        ' Delete is handled on key up, so RemovePay runs once per release rather than repeating
        ' while the key is held.
        If e.KeyCode = Keys.Delete Then
            RemovePay()
        End If
    End Sub

    Private Sub GridDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridDiscount.KeyDown
        ' Same Ctrl+Z grid-format dialog as GridPayment, but for GridDiscount.
        If (e.Control And e.KeyCode = Keys.Z) Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridDiscount, ModMain.m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    '//THEM DOI TUONG
    Private Sub LinkObject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkObject.Click
        ' Does nothing while the combo is empty. m_Target is 1 by default and 2 when
        ' cboPaymentDebt's entry at index 3 is selected. The same value goes to both the dialog
        ' and any reload.
        If cboObject.Rows.Count = 0 Then Exit Sub
        Dim Frm As New FrmObject()
        Frm.tbManager.Visible = False
        Dim m_Target As Integer = 1
        If Me.cboPaymentDebt.SelectedIndex = 3 Then m_Target = 2
        Dim Out As String = Frm.ShowDialog(True, m_Target)
        ' Text typed into the combo that matches no item is cleared before the dialog result is
        ' applied.
        If Not cboObject.IsItemInList Then cboObject.Value = ""

        If Not Out = "" Then
            Dim dt As DataTable = cboObject.DataSource
            ' Single quotes are doubled for the DataTable.Select literal, e.g. an ID A'B becomes
            ' the filter s_ID='A''B'.
            Dim dr() As DataRow = dt.Select("s_ID='" & Out.Replace("'", "''") & "'")
            ' An ID missing from the current table, such as one just created in the dialog,
            ' triggers a reload from b.getListObject("", m_Target) so the assigned value can match
            ' a row.
            If dr.Length = 0 Then
                cboObject.DataSource = b.getListObject("", m_Target)
            End If
            cboObject.Value = Out
        End If
    End Sub

    '//THEM PHUONG THUC
    Private Sub LinkMethod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkMethod.Click
        ' Both guards stop the dialog opening when the combo has no source or no rows.
        If cboMethodParent.DataSource Is Nothing Then Exit Sub
        If cboMethodParent.Rows.Count = 0 Then Exit Sub
        Dim txt As String
        Dim Frm As New FrmOtherIncome()
        Frm.tbManager.Visible = False
        txt = Frm.ShowDialog(False)
        ' The list is reloaded after every dialog close, even when nothing is returned. Stale text
        ' is then cleared, and the returned value is selected if there is one.
        cboMethodParent.DataSource = b.getListOtherIncome("", ModMain.m_s_TransCurrInc, 1, True)
        If Not cboMethodParent.IsItemInList Then cboMethodParent.Value = ""
        If Not txt = "" Then cboMethodParent.Value = txt
    End Sub

    '//THEM NGAN HANG
    Private Sub LinkBank_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkBank.Click
        If cboBank.Rows.Count = 0 Then Exit Sub
        Dim Frm As New FrmBank()
        Frm.tbManager.Visible = False
        ' The dialog's T_DEL context menu item is hidden, so only selection or creation is offered
        ' from here.
        Frm.ctMenu.Items("T_DEL").Visible = False
        Dim s As String = Frm.ShowDialog(True)
        If Not cboBank.IsItemInList Then cboBank.Value = ""
        ' Unlike LinkMethod, the bank list is reloaded only when the dialog returns a value.
        If Not s = "" Then
            cboBank.DataSource = b.getListBank()
            cboBank.Value = s
        End If
    End Sub

    Private Sub lnkEmp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkEmp.LinkClicked
        If cboEmp.DataSource Is Nothing Then Exit Sub
        If cboEmp.Rows.Count = 0 Then Exit Sub
        Dim Frm As New FrmEmployee()
        Frm.tbManager.Visible = False
        ' The returned ID is assigned without reloading cboEmp's list first.
        Dim s As String = Frm.ShowDialog(True, False)
        If Not s = "" Then cboEmp.Value = s
    End Sub
    Private Sub LinkEmpCreater_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmpCreater.LinkClicked
        If cboEmpCreater.DataSource Is Nothing Then Exit Sub
        If cboEmpCreater.Rows.Count = 0 Then Exit Sub
        Dim Frm As New FrmEmployee()
        Frm.tbManager.Visible = False
        ' Same flow as lnkEmp, targeting cboEmpCreater.
        Dim s As String = Frm.ShowDialog(True, False)
        If Not s = "" Then cboEmpCreater.Value = s
    End Sub

    '//KEY SO PHIEU
    Private Sub txtNumID_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyDown
        ' Enter moves on to the date picker.
        If e.KeyCode = Keys.Enter Then dtPaymentDate.Focus()
    End Sub
    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAcsii As Int16 = Asc(e.KeyChar)
        Dim IsSeparator As Boolean
        Select Case KeyAcsii
            ' 46 and 44 are the ASCII codes for '.' and ','. These are swallowed outright, Enter
            ' (13) is passed through unfiltered, and every other key goes through
            ' clsu.UltraTextBox_KeyPress.
            Case 46, 44 : IsSeparator = True
            Case Else : IsSeparator = False
        End Select
        If IsSeparator Then
            e.Handled = True
        ElseIf KeyAcsii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAcsii, txtNumID)
            ' If the filter call leaves KeyAcsii at 0, the key is marked handled so the character
            ' is not inserted.
            If KeyAcsii = 0 Then e.Handled = True
        End If
    End Sub

    '//KEY SO DIEN THOAI
    Private Sub txtPhone_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter jumps to txtMoney only when cboPaymentReason is at index 0; otherwise focus
            ' stays put.
            If cboPaymentReason.SelectedIndex = 0 Then
                txtMoney.Focus()
            End If
        End If
    End Sub

    '//KEY PAYER
    Private Sub txtPayer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPayer.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMoney.Focus()
        End If
    End Sub

    '//KEY MONEY
    Private Sub txtMoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoney.KeyPress
        Dim KeyAcsii As Int16 = Asc(e.KeyChar)
        ' Enter moves to txtDiscount instead of going through the character filter.
        If KeyAcsii = 13 Then
            txtDiscount.Focus()
        Else
            clsu.UltraTextBox_KeyPress(KeyAcsii, txtMoney)
            If KeyAcsii = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtMoney_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMoney.Leave
        ' Leaving the box reformats its text with FormatTotal.
        clsu.UltraTextBox_LostFocus(FormatTotal, txtMoney)
    End Sub

    '//KEY MONEY TEXTCHANGE
    Private Sub txtMoney_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMoney.ValueChanged
        ' Reformats first, then recomputes the remaining balance, then posts automatically only
        ' when IsAuto is set.
        clsu.UltraTextBox_Change(FormatTotal, txtMoney)
        TinhNoConLai()
        If IsAuto Then HoachToanTudong()
    End Sub
    ''' <summary>
    ''' Remaining = _Phaithu minus received minus discount, with non-numeric text counted as 0; e.g.
    ''' 1,000,000 due, 600,000 received and 100,000 discount shows 300,000 in currency format.
    ''' </summary>
    Private Sub TinhNoConLai()
        Dim m_thu, m_tralai As Double
        m_thu = 0
        If IsNumeric(txtMoney.Text) Then m_thu = CDbl(txtMoney.Text)
        m_tralai = 0
        If IsNumeric(txtDiscount.Text) Then m_tralai = CDbl(txtDiscount.Text)
        Dim m_Con As Double = Me._Phaithu - m_thu - m_tralai
        ' Zero or an overpayment, e.g. 1,200,000 received on 1,000,000 due, shows a plain 0 rather
        ' than a negative amount.
        If m_Con > 0 Then
            lbNoConLai.Text = "Nợ còn lại: " & Format(m_Con, ModMain.m_strFormatCur)
        Else
            lbNoConLai.Text = "Nợ còn lại: 0"
        End If

    End Sub
    Private Sub txtDiscountMoney_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.Enter, txtMoney.Enter
        ' IsAuto is set when either amount box gains focus; it gates the HoachToanTudong calls in
        ' both ValueChanged handlers.
        IsAuto = True
    End Sub

    '//KEY DISCOUNT
    Private Sub txtDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount.KeyPress
        Dim KeyAcsii As Int16 = Asc(e.KeyChar)
        If KeyAcsii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAcsii, txtDiscount)
            If KeyAcsii = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtDiscount_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount.Leave
        clsu.UltraTextBox_LostFocus(FormatTotal, txtDiscount)
    End Sub


    Private Sub txtDiscount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtDiscount)
        ' With ChAuto unchecked, a discount change only reformats and skips both the balance
        ' recalculation and automatic posting, whereas txtMoney recalculates regardless of ChAuto.
        If Not ChAuto.Checked Then Exit Sub
        TinhNoConLai()
        If Not IsAuto Then Exit Sub
        HoachToanTudong()
    End Sub

    '//KEY PAYMONEY
    Private Sub txtPayMoney_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPayMoney.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves on to the currency combo.
            cboCurrency.Focus()
        End If
    End Sub

    Private Sub txtPayMoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPayMoney.KeyPress
        Dim KeyAcsii As Int16 = Asc(e.KeyChar)
        If KeyAcsii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAcsii, txtPayMoney)
            If KeyAcsii = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtPayMoney_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayMoney.ValueChanged
        ' Changes here only reformat; no balance or posting is recalculated.
        clsu.UltraTextBox_Change(FormatTotal, txtPayMoney)
    End Sub
    '//TONG
    Private Sub txtEndTotal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEndTotal.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtEndTotal)
    End Sub

    Private Sub txtExchange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExchange.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to btnSelectPay.
            Me.btnSelectPay.Focus()
        End If
    End Sub
    Private Sub txtExchange_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExchange.KeyPress
        Dim KeyAcsii As Int16 = Asc(e.KeyChar)
        If KeyAcsii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAcsii, txtExchange)
            If KeyAcsii = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtExchange_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExchange.Leave
        ' An emptied rate is set to 0 (converted to "0") before reformatting, so the box is not
        ' left blank.
        If txtExchange.Text = "" Then txtExchange.Text = 0
        clsu.UltraTextBox_Change(FormatTotal, txtExchange)
    End Sub
    Private Sub txtExchange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExchange.LostFocus
        ' fChange is set on loss of focus, and TextChanged reformats only once it is set. Typing
        ' during the first visit is therefore not reformatted on each keystroke. Leave fires
        ' before LostFocus, so the first Leave relies on its own explicit reformat.
        fChange = True
    End Sub
    Private Sub txtExchange_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExchange.TextChanged
        If Not fChange Then Exit Sub
        clsu.UltraTextBox_Change(FormatTotal, txtExchange)
    End Sub


    Private Sub txtPrePayNext_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrePayNext.KeyPress
        Dim KeyAcsii As Int16 = Asc(e.KeyChar)
        If KeyAcsii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAcsii, txtPrePayNext)
            If KeyAcsii = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtPrePayNext_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrePayNext.Leave
        clsu.UltraTextBox_LostFocus(FormatTotal, txtPrePayNext)
    End Sub
    Private Sub txtPrePayNext_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrePayNext.ValueChanged
        ' While the value changes it is formatted with m_strFormatNum; on Leave it goes through
        ' FormatTotal like the other amount boxes.
        clsu.UltraTextBox_Change(ModMain.m_strFormatNum, txtPrePayNext)
    End Sub
    Private Sub txtNote_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNote.Leave
        If txtNote.Text = "0ED54061-7727-4D6B-9803-CFC578C42317" Then MsgBox("0ED54061-7727-4D6B-9803-CFC578C42317")
    End Sub

    Private Sub TabOrder_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabOrder.SelectedTabChanged
        Dim s As String = e.Tab.Key
        '//INFO KHACH HANG
        If s = "004" And fff Then
            ' Selecting tab 001 raises this event again before fff is cleared; that nested call
            ' passes through because its key is not 004.
            TabOrder.Tabs("001").Selected = True
            fff = False
        End If
    End Sub
    Private Sub TabOrderDetail_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabOrderDetail.SelectedTabChanged
        Dim s As String = e.Tab.Key
        '//THANH TOAN
        If s = "002" And ff Then
            TabOrderDetail.Tabs("001").Selected = True
            ff = False
        End If
        '//DS CHUA THANH TOAN
        If s = "001" Then
            ' On tab 001 the bottom label and grid tooltip are shown only when grid has rows. Any
            ' other tab hides the label and clears the tooltip.
            If grid.Rows.Count > 0 Then
                LabelBottom.Visible = True
                ToolTip1.SetToolTip(grid, "Danh sách chứng từ xuất chưa thu")
            End If
        Else
            LabelBottom.Visible = False
            ToolTip1.SetToolTip(grid, "")
        End If
    End Sub
End Class
