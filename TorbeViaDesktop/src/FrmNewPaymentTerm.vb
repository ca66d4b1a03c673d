''' <summary>
''' Edits one payment-term record. Field values are typed into text boxes, packed into a model by
''' setInfo, checked by CheckOK and written by b.UPDATEDB inside SAVE. A caller may call LoadInfo
''' first and then ShowDialog(fEdit), which returns keySelect; keySelect holds the saved code only
''' after a successful save, otherwise an empty string. Load applies language, colors and rights,
''' and treats an empty txtSID as a new record. On close, current inputs are compared with the
''' stored record, or with blanks for a new one, and the user may save, discard or cancel.
''' </summary>
Public Class FrmNewPaymentTerm
    Private WithEvents b As New BLL.BPaymentTerm
    ''' <summary>
    ''' Set only by ShowDialog. When True, an existing record hides Save &amp; Close, and btnSave
    ''' closes the form after a new record is saved.
    ''' </summary>
    Private showDAL As Boolean = False
    ''' <summary>
    ''' Returned by ShowDialog. It stays an empty string unless SAVE succeeds, so the caller can
    ''' tell a cancelled dialog from a saved one. After several saves it holds the last saved code.
    ''' </summary>
    Private keySelect As String = ""
    ''' <summary>
    ''' Add and update rights, filled by Security during Load. SAVE checks the add right for a new
    ''' record and the update right for an existing one.
    ''' </summary>
    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' The flag is stored before the modal loop starts, so Load can read it. The call blocks until
    ''' the form closes, then returns keySelect.
    ''' </summary>
    Public Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        MyBase.ShowDialog()
        Return keySelect
    End Function
    Private Sub FrmNewPaymentTerm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtmakyhan.Focus()
    End Sub
    Private Sub FrmNewPaymentTerm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not m_Lang = 1 Then
            LoadLang(m_Lang)
        End If
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.Resources.TorbeVia_logo
        ' Edit mode is detected only from txtSID. LoadInfo must therefore run before the form is
        ' shown, otherwise the form is treated as new and GetMaxOrderNo fills in an order number.
        Dim ID As String = txtSID.Text
        If Not ID = "" Then
            If showDAL Then
                Me.btnSaveClose.Visible = False
            End If
        Else
            Call GetMaxOrderNo()
        End If
        ' Runs last, so disabling the buttons is not undone by the steps above.
        Call Security()
    End Sub
    Private Sub FrmNewPaymentTerm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' setInfo also rewrites a non-numeric txtOrderNo to "0" as a side effect. After a save,
        ' the button handlers call ClearInfo before Close, so txtSID is empty, every compared
        ' field is blank or 0, and no prompt appears.
        Dim m As Model.MLS_PaymentTerm = setInfo()
        Dim fChange As Boolean = False
        If Not txtSID.Text = "" Then
            Dim m2 As Model.MLS_PaymentTerm = b.getInfo(txtSID.Text)
            If Me.compareObjectEdit(m, m2) Then
                fChange = True
            End If
        Else
            If Me.compareObjectEdit(m, Nothing) Then
                fChange = True
            End If
        End If
        If fChange Then
            ' Yes saves, and a failed SAVE cancels the close. No closes without saving. Cancel
            ' keeps the form open.
            Dim mBoxRes As DialogResult = MessageBox.Show(m_MsgAskSaveBeforeExit, "Thông báo", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case mBoxRes
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
                Case Windows.Forms.DialogResult.Yes
                    If Not SAVE() Then
                        e.Cancel = True
                    End If
            End Select
        End If
    End Sub
    Private Sub Security()
        ' A maps to the add right and U to the update right. Buttons are disabled only when both
        ' rights are missing. With just one right the buttons stay enabled, and SAVE quietly
        ' refuses the other kind of save.
        Dim mFuncRight As Model.MFuncRight = getPermitFunc(m_UIDLogin, 24)
        f_SecA = mFuncRight.A
        f_SecE = mFuncRight.U

        If (Not f_SecA) And (Not f_SecE) Then
            btnSave.Enabled = False
            btnSaveClose.Enabled = False
        End If
    End Sub
#Region "LoadFormEdit"
    ''' <summary>
    ''' Clearing txtSID turns the next save into an add. The order number resets to 0, not to the
    ''' next value from GetMaxOrderNo.
    ''' </summary>
    Private Sub ClearInfo()
        txtSID.Text = ""
        txtmakyhan.Text = ""
        txtName.Text = ""
        txtDayNum.Text = 0
        txtNote.Text = ""
        txtDiscount.Text = 0
        txtPrepaidDay.Text = 0
        txtOrderNo.Text = 0
        txtmakyhan.Focus()
    End Sub

    ''' <summary>
    ''' Numeric fields are assigned to Text through implicit conversion. Save &amp; Close is hidden,
    ''' so only btnSave remains for edits.
    ''' </summary>
    Public Sub LoadInfo(ByVal ID As String)
        Dim m As Model.MLS_PaymentTerm = b.getInfo(ID)
        txtSID.Text = m.s_ID.ToString
        txtmakyhan.Text = m.IDKH_s.ToString
        txtName.Text = m.s_Name
        txtDayNum.Text = m.i_DayNum
        txtNote.Text = m.s_Note
        txtDiscount.Text = m.f_Discount
        txtPrepaidDay.Text = m.i_PrepaidDay
        txtOrderNo.Text = m.OrderNO_i
        Me.btnSaveClose.Visible = False
    End Sub
#End Region

    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ''' <summary>
    ''' Returns True at the first differing field. With m2 Nothing, it compares against blank
    ''' defaults and skips s_ID and OrderNO_i. A new form holding only its generated order number
    ''' therefore returns False and raises no prompt.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As Model.MLS_PaymentTerm, ByVal m2 As Model.MLS_PaymentTerm) As Boolean
        If m2 IsNot Nothing Then
            If Not m1.s_ID = m2.s_ID Then
                Return True
            End If
            If Not m1.IDKH_s = m2.IDKH_s Then
                Return True
            End If
            If Not m1.s_Name = m2.s_Name Then
                Return True
            End If
            If Not m1.i_DayNum = m2.i_DayNum Then
                Return True
            End If
            If Not m1.s_Note = m2.s_Note Then
                Return True
            End If
            If Not m1.f_Discount = m2.f_Discount Then
                Return True
            End If
            If Not m1.i_PrepaidDay = m2.i_PrepaidDay Then
                Return True
            End If
            If Not m1.OrderNO_i = m2.OrderNO_i Then
                Return True
            End If
        Else
            If Not m1.s_Name = "" Then
                Return True
            End If
            If Not m1.IDKH_s = "" Then
                Return True
            End If
            If Not m1.i_DayNum = 0 Then
                Return True
            End If
            If Not m1.s_Note = "" Then
                Return True
            End If
            If Not m1.f_Discount = 0 Then
                Return True
            End If
            If Not m1.i_PrepaidDay = 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' A non-numeric day, discount or prepaid entry becomes 0. Numeric text goes through CDbl and
    ''' then CInt, so "30.6" is stored as 31.
    ''' </summary>
    Private Function setInfo() As Model.MLS_PaymentTerm
        Dim m As New Model.MLS_PaymentTerm
        m.s_ID = txtSID.Text
        m.IDKH_s = txtmakyhan.Text
        m.s_Name = txtName.Text
        m.i_DayNum = If(IsNumeric(txtDayNum.Text), CInt(CDbl(txtDayNum.Text)), 0)
        m.s_Note = txtNote.Text
        m.f_Discount = If(IsNumeric(txtDiscount.Text), CDbl(txtDiscount.Text), 0)
        m.i_PrepaidDay = If(IsNumeric(txtPrepaidDay.Text), CInt(CDbl(txtPrepaidDay.Text)), 0)
        ' Rewrites the text box itself, so the CInt below cannot fail on non-numeric text.
        If Not IsNumeric(txtOrderNo.Text) Then
            txtOrderNo.Text = "0"
        End If
        m.OrderNO_i = CInt(txtOrderNo.Text)
        Return m
    End Function
    ''' <summary>
    ''' Order of checks: code present, name present, then the duplicate test. Blank days and prepaid
    ''' default to "1" here, unlike the 0 used by setInfo. The last rule requires 0 &lt; prepaid
    ''' &lt; days when discount is above 0, and prepaid 0 when discount is 0.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtmakyhan.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã kỳ hạn !", 133)
            txtmakyhan.Focus()
            Return False
        End If
        If txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên kỳ hạn !", 134)
            txtName.Focus()
            Return False
        End If
        ' Passes both the code and the current txtSID to the duplicate check. A True result stops
        ' the save.
        If b.CheckDulicate(txtmakyhan.Text, txtSID.Text) Then
            ShowMsgMultiLang("Mã kỳ hạn đã tồn tại !", 135)
            txtmakyhan.Focus()
            Return False
        End If
        If Not IsNumeric(txtDayNum.Text) Then
            txtDayNum.Text = "1"
        End If
        If Not IsNumeric(txtDiscount.Text) Then
            txtDiscount.Text = "0"
        End If
        If Not IsNumeric(txtPrepaidDay.Text) Then
            txtPrepaidDay.Text = "1"
        End If

        ' Worked case: discount 2, prepaid 10, days 30 passes, while prepaid 30 fails. With
        ' discount 0 and blank prepaid, the text becomes "1" above and the save stops with the
        ' request to enter a discount.
        If CDbl(txtDiscount.Text) > 0 Then
            If CDbl(txtPrepaidDay.Text) = 0 Then
                ShowMsgMultiLang("Nhập thời gian thanh toán tương ứng với mức chiết khấu " & CDbl(txtDiscount.Text) & "% !", 136)
                txtPrepaidDay.Focus()
                Return False
            End If
            If CDbl(txtPrepaidDay.Text) >= CDbl(txtDayNum.Text) Then
                ShowMsgMultiLang("Thời gian thanh toán có chiết khấu phải nhỏ hơn thời gian thanh toán theo quy định!", 137)
                txtPrepaidDay.Focus()
                Return False
            End If
        Else
            If CDbl(txtPrepaidDay.Text) > 0 Then
                ShowMsgMultiLang("Nhập mức chiết khấu !", 138)
                txtDiscount.Focus()
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Does nothing and returns True unless m_isSendHQ is set. The shared clsUploadHQ is created
    ''' once and reused. insertTblDownload runs only after a successful upload. SAVE ignores this
    ''' return value.
    ''' </summary>
    Private Function UpLoadHQ(ByVal ID As String) As Boolean
        Dim bOK As Boolean = True
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            bOK = clsUploadHQ.UploadPaymentTerm(ID)
            If bOK Then
                'insert vao tbldownload chinh nhanh - chua gui du lieu chinh nhanh
                insertTblDownload()
            End If
        End If
        Return bOK
    End Function

    ''' <summary>
    ''' Returns False when the add or update right is missing, when CheckOK fails (Exit Function
    ''' leaves the default) and when UPDATEDB fails. BLL errors reach the user through _errorRaise.
    ''' </summary>
    Private Function SAVE() As Boolean
        ' Returns with no message to the user.
        If (txtSID.Text = "" AndAlso Not f_SecA) OrElse (Not txtSID.Text = "" AndAlso Not f_SecE) Then
            Exit Function
        End If
        If Not CheckOK() Then
            Exit Function
        End If

        Dim m As Model.MLS_PaymentTerm = setInfo()
        Dim sNewEvent As String = ""
        ' The event text depends on whether the record is new (empty s_ID) or an edit.
        If m.s_ID = "" Then
            sNewEvent = "Thêm mới kỳ hạn thanh toán có mã '" & m.IDKH_s & "'"
        Else
            sNewEvent = "Hiệu chỉnh kỳ hạn thanh toán có mã '" & m.IDKH_s & "'"
        End If
        ' On success the event is logged, keySelect gets the user-facing code rather than s_ID,
        ' and the upload is attempted.
        If b.UPDATEDB(m, False) Then
            UpdateEvent(m_UIDLogin, sNewEvent, TypeEvents.Update, "", "")
            keySelect = m.IDKH_s
            UpLoadHQ(m.s_ID)
            Return True
        End If
    End Function
    ''' <summary>
    ''' New record: the form is cleared for the next entry and, with showDAL, closed. Existing
    ''' record: the form is cleared and then closed. In both cases ClearInfo runs before Close, so
    ''' FormClosing finds nothing to ask about.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SAVE() Then
            If txtSID.Text = "" Then
                ClearInfo()
                If showDAL Then
                    Me.Close()
                End If
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)

            Else
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                Call ClearInfo()
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clearing before Close keeps FormClosing from prompting again.
    ''' </summary>
    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If SAVE() Then
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Call ClearInfo()
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus in this order: code, order number, name, days, note. Separately, discount
    ''' leads to prepaid and prepaid to Save.
    ''' </summary>
    Private Sub txtmakyhan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtmakyhan.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtOrderNo.Focus()
        End If
    End Sub
    Private Sub txtOrderNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrderNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtName.Focus()
        End If
    End Sub
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDayNum.Focus()
        End If
    End Sub
    Private Sub txtDayNum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDayNum.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNote.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter in the note box does nothing, so the Enter chain stops here.
    ''' </summary>
    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown

    End Sub
    Private Sub txtDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscount.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPrepaidDay.Focus()
        End If
    End Sub
    Private Sub txtPrepaidDay_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrepaidDay.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        End If
    End Sub
    ''' <summary>
    ''' When the helper leaves KeyAscii at 0, the key is marked handled and never reaches the box.
    ''' </summary>
    Private Sub txtDayNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDayNum.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtDayNum)
        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Days, prepaid and order number are formatted as "#,##0" whole numbers. The discount box uses
    ''' m_strFormatCur and has no Leave handler.
    ''' </summary>
    Private Sub txtDayNum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDayNum.Leave
        clsu.UltraTextBox_LostFocus("#,##0", txtDayNum)
    End Sub
    Private Sub txtDayNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDayNum.ValueChanged
        clsu.UltraTextBox_Change("#,##0", txtDayNum)
    End Sub
    Private Sub txtDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtDiscount)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtDiscount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtDiscount)
    End Sub
    Private Sub txtPrepaidDay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrepaidDay.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtPrepaidDay)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtPrepaidDay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrepaidDay.Leave
        clsu.UltraTextBox_LostFocus("#,##0", txtPrepaidDay)
    End Sub
    Private Sub txtPrepaidDay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrepaidDay.ValueChanged
        clsu.UltraTextBox_Change("#,##0", txtPrepaidDay)
    End Sub
    Private Sub txtOrderNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOrderNo.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' Enter (13) bypasses the filter so that it reaches txtOrderNo_KeyDown, which moves focus
        ' to the name box.
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtOrderNo)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Called from Load only for a new record.
    ''' </summary>
    Private Sub GetMaxOrderNo()
        txtOrderNo.Text = b.GetMaxOrderNo()
    End Sub
    Private Sub txtOrderNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrderNo.ValueChanged
        clsu.UltraTextBox_Change("#,##0", txtOrderNo)
    End Sub
    Private Sub txtOrderNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrderNo.Leave
        clsu.UltraTextBox_LostFocus("#,##0", txtOrderNo)
    End Sub
    ''' <summary>
    ''' Ctrl+F1 opens help and returns early. F2 and F4 click the two save buttons. Escape closes
    ''' the form through the FormClosing prompt. Ctrl+L opens the language form.
    ''' </summary>
    Private Sub FrmNewPaymentTerm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(24)
            Return
        End If

        If e.KeyCode = Keys.F2 Then
            btnSave.PerformClick()
        End If

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

        If e.KeyCode = Keys.F4 Then
            btnSaveClose.PerformClick()
        End If

        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub
End Class
