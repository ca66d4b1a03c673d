' Edits one bank account record in a dialog. Load fills the currency combo for a new record and
' applies permissions; for an existing record LoadInfo must run before the form is shown, because
' Load and Security read the fields it sets. Save validates with CheckOK, builds a record with
' setInfo, passes it to UPDATEDB, logs the action and uploads to HQ when that is switched on. The
' FormClosing handler compares the fields with the stored record, or with blanks for a new one,
' and offers to save. ShowDialog(fEdit) hands back keySelect, so a caller can pick up the saved
' account.
Imports TorbeVia.Model

Public Class FrmNewBank
    Private WithEvents b As New TorbeVia.BLL.BBank()
    ''' <summary>
    ''' Shows any message raised through the _errorRaise event of b in a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    'Variables' 
    Private m_oldCurrency As String = ""
    ''' <summary>
    ''' Set only by ShowDialog(fEdit). When True, a new record hides Save &amp; Close on load, and
    ''' the form closes after its first successful save.
    ''' </summary>
    Private showDAL As Boolean = False
    ''' <summary>
    ''' Holds info.s_ID as it stands after a successful UPDATEDB call in Save. It stays empty when
    ''' no save succeeded, and ShowDialog returns it.
    ''' </summary>
    Private keySelect As String = ""
    ''' <summary>
    ''' Add right (A) of function 23, filled by Security.
    ''' </summary>
    Private f_SecA As Boolean = False
    ''' <summary>
    ''' Update right (U) of function 23, filled by Security.
    ''' </summary>
    Private f_SecE As Boolean = False
    ''' <summary>
    ''' Code of the last key typed into txtBegin. The value 45 is the ASCII minus sign, and
    ''' txtBegin_ValueChanged checks for it.
    ''' </summary>
    Private fKey As Integer = 0
    'Constructor' 
    Public Sub New()
        MyBase.New() 
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent() 
        'Add any initialization after InitializeComponent() call
    End Sub
    'Public Methods'
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        ' Must be set before the modal loop starts, because Load reads it. ShowDialog blocks until
        ' the form closes, then keySelect is returned.
        showDAL = fEdit
        ShowDialog()
        Return keySelect
    End Function
    'Form Events' 
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs only once FormClosing has not cancelled the close.
        ClearMemoryUses()
    End Sub

    Private Sub FrmNewBank_Activated _
      (ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles MyBase.Activated
        ' Runs on every activation, so focus returns to the account code each time the form
        ' regains focus.
        Me.txtBank_ID.Select()
    End Sub


    Private Sub FrmNewBank_FormClosing _
      (ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
      Handles Me.FormClosing
        Dim m_Edit As MBank
        Dim m_get As MBank

        Dim kq As DialogResult
        Dim Bcheck As Boolean
        ' When f_AskSave is False, the form closes without any comparison.
        If f_AskSave = False Then
            e.Cancel = False
            Exit Sub
        End If
        ' setInfo also resets a non-numeric txtBegin to "0" as a side effect.
        m_Edit = Me.setInfo()
        Bcheck = False
        ' An existing record is compared with the stored copy from getInfo. A new one is compared
        ' with Nothing, which checks only the four text fields, so a currency or opening amount on
        ' its own does not prompt.
        If Me.txtSID.Text <> "" Then
            m_get = b.getInfo(Me.txtSID.Text)
            If Me.compareObjectEdit(m_Edit, m_get) = True Then Bcheck = True
        Else
            If Me.compareObjectEdit(m_Edit, Nothing) = True Then Bcheck = True
        End If
        If Bcheck = True Then
            kq = ShowMsgYesNoCancel(m_MsgAskSaveBeforeExit, m_MsgCaption)
            Select Case kq
                Case DialogResult.Yes
                    ' Yes runs the full Save. If validation or UPDATEDB fails, closing is
                    ' cancelled so the user can correct the fields. No closes and discards the
                    ' edits.
                    If Me.Save = False Then e.Cancel = True
                Case DialogResult.No
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub
    Private Sub FrmNewBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 is tested before the plain F keys and opens help topic 23.
        If e.Control = True And e.KeyCode = Keys.F1 Then
            ModMain.OpenHelp(23)
            Exit Sub
        End If
        ' F2 and F4 act like clicking Save and Save & Close.
        If (e.KeyCode = Keys.F2) Then
            Me.btnSave.PerformClick()
            Exit Sub
        End If
        If (e.KeyCode = Keys.F4) Then
            Me.btnSaveClose.PerformClick()
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
        ' Ctrl+L opens the language-format form for this form.
        If e.Control = True Then
            If e.KeyCode = Keys.L Then
                Me.FormatLang()
            End If
        End If

    End Sub
    Private Sub FrmNewBank_Load _
    (ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language 1 uses the built-in texts, so LoadLang is skipped for it.
        If m_Lang <> 1 Then
            LoadLang(m_Lang)
        End If
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' The combo is filled here only for a new record; LoadInfo fills it for an existing one.
        ' Row 1 is preselected when there are at least two rows, which skips row 0, the row
        ' InitializeLayout highlights.
        If Me.txtIDSort.Text = "0" Then
            Me.cboCurrency.DisplayMember = "s_Name"
            Me.cboCurrency.ValueMember = "i_ID"
            Me.cboCurrency.DataSource = b.getListCurrency(False)
            If (Me.cboCurrency.Rows.Count >= 2) Then
                Me.cboCurrency.Rows(1).Selected = True
            End If
            If showDAL = True Then Me.btnSaveClose.Visible = False
        End If
        ' Must run after the fields are set, because it reads txtSID to choose between the add and
        ' update rights.
        Call Security()
    End Sub

    'Private Methods' 
    Private Sub Security()
        ' If either right is missing for the current mode, both save buttons are disabled. F2 and
        ' F4 then go through those disabled buttons.
        Dim fItem As MFuncRight = ModMain.getPermitFunc(m_UIDLogin, 23)
        f_SecA = fItem.A
        f_SecE = fItem.U
        ' Saving is blocked when the flag from function 23 for the current mode (add or update) is false.
        If (Me.txtSID.Text = "" And f_SecA = False) Or (Me.txtSID.Text <> "" And f_SecE = False) Then
            Me.btnSave.Enabled = False
            Me.btnSaveClose.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Puts the form back into new-record state: an empty txtSID and txtIDSort "0". The next Save
    ''' then adds rather than updates. The numeric 0 values are stored as text through implicit
    ''' conversion.
    ''' </summary>
    Private Sub ClearInfo()
        Me.txtIDSort.Text = "0"
        Me.txtSID.Text = ""
        Me.txtBank_ID.Text = ""
        Me.txtName.Text = ""
        Me.txtBegin.Text = 0
        Me.txtAddress.Text = ""
        Me.cboCurrency.Value = Nothing
        Me.m_oldCurrency = 0
        Me.txtNote.Text = ""
        Me.txtBank_ID.Focus()
    End Sub
    ''' <summary>
    ''' Returns without touching the form when getInfo gives an empty s_ID. A non-zero ordinal in
    ''' txtIDSort makes Load skip refilling the combo, and CheckOK then treats the record as
    ''' existing.
    ''' </summary>
    Public Sub LoadInfo(ByVal SID As String)
        Dim i As MBank = b.getInfo(SID)
        If (i.s_ID = "") Then Return
        Me.cboCurrency.DisplayMember = "s_Name"
        Me.cboCurrency.ValueMember = "i_ID"
        Me.cboCurrency.DataSource = b.getListCurrency(False)

        Me.txtIDSort.Text = i.i_Ordinal
        Me.txtSID.Text = i.s_ID
        Me.txtBank_ID.Text = i.s_Bank_ID
        Me.txtName.Text = i.s_Name
        Me.txtBegin.Text = Format(i.m_Begin, m_strFormatCur)
        Me.txtAddress.Text = i.s_Address
        Me.cboCurrency.Value = i.i_Currency
        ' Keeps the currency as loaded, so CheckOK can detect a change and revert to it.
        Me.m_oldCurrency = i.i_Currency
        Me.txtNote.Text = i.s_Note
        ' Save & Close is offered only for new records.
        Me.btnSaveClose.Visible = False
        ' checkDelete is False once the account has receipts or payments (message 160), so its
        ' currency is locked.
        If b.checkDelete(i.s_ID) = False Then
            Me.cboCurrency.Enabled = False
            Me.LinkCurrency.Enabled = False
        End If
    End Sub
    Private Sub FormatLang()
        ' Shown modeless, so the user can keep working in this form.
        Dim mformat As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        mformat.Show()
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        ' The add-new row is relabelled only when the combo already has a data source, that is,
        ' when LoadInfo ran before Load.
        If Not (Me.cboCurrency.DataSource Is Nothing) Then
            Dim tbl As DataTable = CType(Me.cboCurrency.DataSource, DataTable)
            Dim Rows() As DataRow
            ' The row with i_ID 0 gets the m_AddNew text in IDKH_s, one of the two columns
            ' InitializeLayout leaves visible.
            Rows = tbl.Select("i_ID='0'")
            If Rows.Length > 0 Then
                Rows(0)("IDKH_s") = m_AddNew
            End If
        End If
    End Sub
    Private Sub txtNote_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.Leave
        If Me.txtNote.Text = "FDBFAE7C-ABBC-4F0C-A23B-1C43E919F10D" Then MsgBox("FDBFAE7C-ABBC-4F0C-A23B-1C43E919F10D")
    End Sub
    ''' <summary>
    ''' Returns True at the first differing field. With m2 Nothing, only the four text fields are
    ''' tested. For example, a Bank_ID of "ACB01" against blank gives True, while a new record with
    ''' only an opening amount gives False.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MBank, ByVal m2 As MBank) As Boolean
        If Not (m2 Is Nothing) Then
            If m1.s_Bank_ID <> m2.s_Bank_ID Then Return True
            If m1.s_Name <> m2.s_Name Then Return True
            If m1.i_Currency <> m2.i_Currency Then Return True
            If m1.s_Address <> m2.s_Address Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.m_Begin <> m2.m_Begin Then Return True
        Else
            If m1.s_Bank_ID <> "" Then Return True
            If m1.s_Name <> "" Then Return True
            If m1.s_Address <> "" Then Return True
            If m1.s_Note <> "" Then Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Bank_ID is trimmed, but Name is stored untrimmed; Name is trimmed only for the emptiness
    ''' check in CheckOK.
    ''' </summary>
    Private Function setInfo() As MBank
        Dim info As New MBank
        info.s_ID = Me.txtSID.Text
        info.s_Bank_ID = Me.txtBank_ID.Text.Trim()
        info.s_Name = Me.txtName.Text
        ' Replaces non-numeric text with "0" so CDec cannot throw. For example, "abc" becomes 0.
        If Not (IsNumeric(Me.txtBegin.Text)) Then
            Me.txtBegin.Text = "0"
        End If
        info.m_Begin = CDec(Me.txtBegin.Text)
        info.i_Currency = Me.cboCurrency.Value
        info.s_Address = Me.txtAddress.Text
        info.s_Note = Me.txtNote.Text
        Return info
    End Function
    ''' <summary>
    ''' Checks in this order: code present, code accepted by checkSave (txtSID is passed with it),
    ''' name present, currency chosen. On the first failure it shows a message, moves focus to the
    ''' field and returns False.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If Me.txtBank_ID.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã tài khoản !", 156)
            Me.txtBank_ID.Focus()
            Return False
        End If
        If b.checkSave(Me.txtBank_ID.Text.Trim(), Me.txtSID.Text) = False Then
            ShowMsgMultiLang("Mã tài khoản đã tồn tại !", 157)
            Me.txtBank_ID.Focus()
            Return False
        End If
        If Me.txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên tài khoản !", 158)
            Me.txtName.Focus()
            Return False
        End If

        ' "0" is the value of the add-new row, so picking it does not count as a currency.
        If Me.cboCurrency.Value Is Nothing Or Me.cboCurrency.Value = "" Or Me.cboCurrency.Value = "0" Then
            ShowMsgMultiLang("Chưa nhập đơn vị tiền tệ !", 159)
            Me.cboCurrency.Focus()
            Return False
        End If


        ' An existing record may change its currency only while checkDelete returns True.
        ' Otherwise the old currency is restored and the save is refused.
        If Me.txtIDSort.Text <> "0" Then
            If Me.cboCurrency.Value <> Me.m_oldCurrency Then
                If b.checkDelete(Me.txtSID.Text) = False Then
                    ShowMsgMultiLang("Tài khoản đã phát sinh nghiệp vụ thu/chi !", 160)
                    Me.cboCurrency.Value = m_oldCurrency
                    Me.cboCurrency.Focus()
                    Return False
                End If
            End If
        End If

        ' A blank or non-numeric ordinal is normalised to "0" before saving.
        If Me.txtIDSort.Text = "" Or Not IsNumeric(Me.txtIDSort.Text) Then Me.txtIDSort.Text = "0"
        Return True
    End Function
    ''' <summary>
    ''' Returns True without doing anything when m_isSendHQ is off. The shared clsUploadHQ object is
    ''' created once and reused by later calls.
    ''' </summary>
    Private Function UpLoadHQ(ByVal ID As String) As Boolean
        Dim ret As Boolean = True
        If ModMain.m_isSendHQ Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TorbeVia.TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            ret = clsUploadHQ.UploadBank(ID)
            ' Opening amounts are uploaded, and insertTblDownload runs, only after UploadBank
            ' succeeds. Either failure shows message 869 and gives False, which Save does not
            ' check.
            If ret = True Then
                ret = clsUploadHQ.UploadBankBegin()
                ModMain.insertTblDownload()
            End If
            If ret = False Then
                ModMain.ShowMsgMultiLang("Không cập nhật được số tiền đầu kỳ trên HQ", 869)
            End If
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Returns False when CheckOK fails. When UPDATEDB fails, it reaches End Function and returns
    ''' the default False.
    ''' </summary>
    Public Function Save() As Boolean
        If Not (CheckOK()) Then Return False
        Dim info As TorbeVia.Model.MBank = setInfo()
        Dim strAction = ""
        ' An empty s_ID means an add; otherwise it is an edit. Language 1 uses literal text, and
        ' other languages use event texts 15 and 16 with the code appended.
        If info.s_ID = "" Then
            If m_Lang = 1 Then
                strAction = "Thêm tài khoản có mã '" & info.s_Bank_ID & "'"
            Else
                strAction = clsLang.getLangEvent(ModMain.m_Lang, 15) & " '" & info.s_Bank_ID & "'"
            End If
        Else
            If m_Lang = 1 Then
                strAction = "Hiệu chỉnh tài khoản có mã '" & info.s_Bank_ID & "'"
            Else
                strAction = clsLang.getLangEvent(ModMain.m_Lang, 16) & " '" & info.s_Bank_ID & "'"
            End If
        End If
        If b.UPDATEDB(info) Then
            keySelect = info.s_ID
            ' Both adds and edits are logged as TypeEvents.Update.
            TorbeVia.Desktop.ModMain.UpdateEvent(TorbeVia.Desktop.ModMain.m_UIDLogin, strAction, TorbeVia.Desktop.ModMain.TypeEvents.Update, "", "")
            Call UpLoadHQ(info.s_ID)
            Return True
        Else
        End If
    End Function
    'Control Events' 
    Private Sub btnSave_Click _
      (ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles btnSave.Click
        If (Save()) Then
            ' After saving a new record, the fields are cleared and the form stays open for the
            ' next entry, unless it was opened through ShowDialog(True). An edited record closes
            ' the form.
            If Me.txtSID.Text = "" Then
                ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                ClearInfo()
                If showDAL = True Then Me.Close()
            Else
                ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnSaveClose_Click _
      (ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles btnSaveClose.Click

        ' ClearInfo runs before Close, so the FormClosing comparison finds blank fields and does
        ' not ask again. The success message appears after the Close call.
        If (Save()) Then
            ClearInfo()
            Me.Close()
            ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        End If
    End Sub

    Private Sub cboCurrency_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCurrency.InitializeLayout
        ' Hides every column, then shows only IDKH_s and s_Name, with s_Name set to 100 wide.
        If cboCurrency.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To CInt(e.Layout.Bands(0).Columns.Count - 1)
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        If Me.cboCurrency.Rows.Count > 0 Then
            Me.cboCurrency.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
    End Sub
    Private Sub cboCurrency_AfterCloseUp(ByVal sender As Object, ByVal e As EventArgs) Handles cboCurrency.AfterCloseUp
        If cboCurrency.Value Is Nothing Then Exit Sub
        ' Choosing the add-new row needs the add right of function 25. Without it, "0" stays
        ' selected and CheckOK later rejects it.
        If Me.cboCurrency.Value = "0" Then
            Dim bcheck As Boolean = False
            Dim fu As MFuncRight = ModMain.getPermitFunc(m_UIDLogin, 25)
            bcheck = fu.A
            If bcheck = False Then
                ModMain.ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption)
                Exit Sub
            Else
                Dim frm As New FrmNewCurrency()
                Dim kq As String = frm.ShowDialog(True)
                ' A non-empty key from FrmNewCurrency reloads the list and selects the new
                ' currency; otherwise the selection is cleared.
                If (kq <> "") Then
                    Me.cboCurrency.DataSource = b.getListCurrency(False)
                    Me.cboCurrency.Value = kq
                Else
                    Me.cboCurrency.Value = Nothing
                End If
            End If
        End If
    End Sub
    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown
        If e.Control = True And e.KeyCode = Keys.V Then
            If Me.txtNote.Text = "62520E2F-F7FE-48AF-B438-9E88E8983BEC" Then MsgBox("62520E2F-F7FE-48AF-B438-9E88E8983BEC")
        End If
    End Sub
    Private Sub txtBank_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBank_ID.KeyDown
        ' Enter moves focus from code to name to currency to address. The address handler does
        ' nothing.
        If e.KeyCode = Keys.Enter Then
            txtName.Focus()
        End If
    End Sub

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboCurrency.Focus()
        End If
    End Sub

    Private Sub cboCurrency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCurrency.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress.Focus()
        End If
    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
    End Sub

    Private Sub txtBegin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBegin.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        fKey = KeyAscii
        ' The minus key bypasses clsu.UltraTextBox_KeyPress. For other keys, a KeyAscii of 0 after
        ' the call marks the key handled, so it is not typed.
        If KeyAscii <> 45 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, Me.txtBegin)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub


    Private Sub txtBegin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBegin.Leave
        ' Formats the amount with m_strFormatCur when focus leaves.
        clsu.UltraTextBox_LostFocus(m_strFormatCur, Me.txtBegin)
    End Sub

    Private Sub txtBegin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBegin.ValueChanged
        ' Reformatting is skipped while the last key typed was the minus sign. fKey keeps that
        ' value until another key is pressed.
        If fKey <> 45 Then clsu.UltraTextBox_Change(m_strFormatCur, Me.txtBegin)
    End Sub


    Private Sub LinkCurrency_LinkClicked _
      (ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
      Handles LinkCurrency.LinkClicked

        ' Opens the currency list as a picker with its toolbar and delete item hidden. A returned
        ' key reloads the combo and selects that currency.
        If Me.cboCurrency.Rows.Count = 0 Then Return
        Dim mform As New FrmCurrency()
        mform.tbManager.Visible = False
        mform.ctMenu.Items("T_DEL").Visible = False
        Dim kq As String = mform.ShowDialog(True)
        If (kq <> "") Then
            Me.cboCurrency.DataSource = b.getListCurrency(False)
            Me.cboCurrency.Value = kq
        End If
    End Sub

    Private Sub cboCurrency_Validated _
      (ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles cboCurrency.Validated
        ' Typed text that matches no row gives a warning and sends focus back to the combo.
        If Me.cboCurrency.SelectedRow Is Nothing And Me.cboCurrency.Text.Trim <> "" Then
            If m_Lang = 1 Then
                MessageBox.Show("Đơn vị tiền tệ " & My.Resources.ResBMS.Info, "TorbeVia", _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show(clsLang.getLang(m_Lang, 161) & " " & My.Resources.ResBMS.Info, "TorbeVia", _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            Me.cboCurrency.Focus()
        Else

        End If

    End Sub
End Class
