''' <summary>
''' Provides a dialog for adding or editing one "other outcome" item: a code, an order number, a
''' name, a note, a report-hide flag and, outside the "s" edition, an optional parent item. The
''' business object b loads and writes items. setInfo turns the controls into a Model.MOtherItem,
''' and CheckOK, SAVE and the close prompt all work from it. Callers that edit must call LoadInfo
''' before showing the form, because the Load handlers, Security and the save buttons tell new and
''' existing mode apart by whether txtSID is empty. ShowDialog(Boolean) returns the key kept by the
''' last successful save, and after a save the item may also be sent on through the shared upload
''' client in ModMain.
''' </summary>
Public Class FrmNewOtherOutcome
    Private WithEvents b As New TorbeVia.BLL.BOtherOutcome()
    ''' <summary>
    ''' Errors raised by the business object appear here as critical message boxes.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Private Sub Frm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Set by ShowDialog(Boolean). When True, saving a new item closes the form, and an existing
    ''' item hides the save-and-close button.
    ''' </summary>
    Private showDAL As Boolean = False
    ''' <summary>
    ''' Key returned by ShowDialog(Boolean). It stays empty unless SAVE succeeds.
    ''' </summary>
    Private keySelect As String = ""
    ''' <summary>
    ''' Add and update rights read in Security. SAVE checks them again because the close prompt
    ''' calls SAVE directly, without going through the buttons.
    ''' </summary>
    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False
    ''' <summary>
    ''' Records fEdit, shows the form modally, then returns the saved key, or an empty string when
    ''' nothing was saved.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        ShowDialog()
        Return keySelect
    End Function
    Private Sub FrmNewOtherOutcome_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        txtMaPT.Focus()
    End Sub
    Private Sub FrmNewOtherOutcome_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Builds the current values and compares them with the stored item (existing record) or
        ' with an empty form (new record) to decide whether to ask about unsaved changes.
        Dim m1 As Model.MOtherItem = setInfo()
        Dim edits As Boolean = False

        If txtSID.Text <> "" Then

            Dim m2 As Model.MOtherItem = b.getInfo(txtSID.Text)
            If compareObjectEdit(m1, m2) = True Then
                edits = True
            End If
        Else
            If compareObjectEdit(m1, Nothing) = True Then
                edits = True
            End If
        End If
        If edits = True Then
            ' Yes saves and keeps the form open if saving fails, Cancel keeps it open, and No
            ' closes without saving.
            Dim strask As DialogResult = ModMain.ShowMsgMultiLangYesNoCancel(ModMain.m_MsgAskSaveBeforeExit, 2)
            Select Case strask
                Case DialogResult.Yes
                    If SAVE() = False Then : e.Cancel = True
                    End If
                Case DialogResult.Cancel
                    e.Cancel = True
                Case Else
            End Select
        Else
        End If
    End Sub
    Private Sub FrmNewOtherOutcome_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        ' Ctrl+F1 opens help topic 21, F2 saves, Esc closes and F4 saves and closes. Ctrl+L
        ' separately opens the language formatting window.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            Call OpenHelp(21)
        ElseIf e.KeyCode = Keys.F2 Then : btnSave.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then : Me.Close()
        ElseIf e.KeyCode = Keys.F4 Then : btnSaveClose.PerformClick()
        End If
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub
    ''' <summary>
    ''' FrmNewOtherOutcome_Load also handles Load. For a new item the order box is prefilled with
    ''' the next order number from b.
    ''' </summary>
    Private Sub FrmNewProvince_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetVersion()
        Security()
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        If txtSID.Text <> "" Then
            If showDAL = True Then
                btnSaveClose.Visible = False
            End If

        Else
            GetMaxOrderNo()
        End If
    End Sub
    Private Sub SetVersion()
        ' The "s" edition has no parent hierarchy, so its controls are hidden and the note box
        ' grows from 59 to 112 into the freed space.
        If m_sVesion.ToLower = "s" Then
            lblLevel.Visible = False
            chIsChild.Visible = False
            cboLevel.Visible = False
            txtNote.Height = 112
        Else
            txtNote.Height = 59
        End If
    End Sub
    ''' <summary>
    ''' Permission 21: A allows adding and U allows updating. Saving is disabled when the right for
    ''' a new or an existing record is missing.
    ''' </summary>
    Private Sub Security()
        Dim moFuncRight As Model.MFuncRight = getPermitFunc(m_UIDLogin, 21)
        f_SecA = moFuncRight.A
        f_SecE = moFuncRight.U

        If (txtSID.Text = "" And f_SecA = False) Or (txtSID.Text <> "" And f_SecE = False) Then
            btnSave.Enabled = False
            btnSaveClose.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Resets the form for entering another new item. Emptying txtSID puts SAVE back into add mode,
    ''' and the order box gets a fresh next number.
    ''' </summary>
    Private Sub ClearInfo()
        txtSID.Text = ""
        txtMaPT.Text = ""
        txtName.Text = ""
        GetMaxOrderNo()
        txtNote.Text = ""
        chkHideInReport.Checked = False
        txtMaPT.Focus()
    End Sub
    ''' <summary>
    ''' Must run before the form loads so that Load and Security see a non-empty txtSID.
    ''' </summary>
    Public Sub LoadInfo(ByVal ID As String)
        Dim mItem As Model.MOtherItem = b.getInfo(ID)
        txtSID.Text = mItem.s_ID
        txtMaPT.Text = mItem.s_IDKH
        txtName.Text = mItem.s_Name
        txtthutu.Text = mItem.OrderNo_i
        txtNote.Text = mItem.s_Note
        chkHideInReport.Checked = mItem.b_HideInReport
        ' Checking the box first lets chIsChild_CheckedChanged bind the level list, so the parent
        ' ID set next can match a row. An empty s_Uplevel means a top-level item.
        If mItem.s_Uplevel <> "" Then
            chIsChild.Checked = True
            cboLevel.Value = mItem.s_Uplevel
        Else
            chIsChild.Checked = False
            cboLevel.Value = Nothing
        End If
        ' An item for which Check_Cha returns True cannot be made a child, so the checkbox is
        ' locked.
        If b.Check_Cha(mItem.s_ID) Then
            chIsChild.Enabled = False
        End If
        btnSaveClose.Visible = False
    End Sub
    Private Sub FormatLang()
        Dim subfrm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        subfrm.Show()
    End Sub

    Private Sub LoadLang(ByVal lang As Integer)

        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)

    End Sub
    ''' <summary>
    ''' Returns True when m1 differs from m2. With m2 Nothing it looks only at code, name and note,
    ''' and leaves out the order number, which GetMaxOrderNo prefills on every new form. The parent
    ''' and the report-hide flag are not compared in either case.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As Model.MOtherItem, ByVal m2 As Model.MOtherItem) As Boolean
        If m2 IsNot Nothing Then
            If m1.s_ID <> m2.s_ID Then Return True
            If m1.s_IDKH <> m2.s_IDKH Then Return True
            If m1.s_Name <> m2.s_Name Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.OrderNo_i <> m2.OrderNo_i Then Return True
        Else
            If m1.s_IDKH <> "" Then Return True
            If m1.s_Name <> "" Then Return True
            If m1.s_Note <> "" Then Return True
        End If

        Return False
    End Function
    'lấy giá trị từ giao diện
    Private Function setInfo() As Model.MOtherItem
        Dim m As New Model.MOtherItem()
        m.s_ID = txtSID.Text
        m.s_IDKH = txtMaPT.Text
        m.s_Name = txtName.Text

        ' A blank order becomes 1, numeric text such as "7" becomes 7, and any other text leaves
        ' OrderNo_i as the new model holds it.
        If txtthutu.Text.Trim = "" Then
            m.OrderNo_i = 1
        ElseIf IsNumeric(txtthutu.Text) Then
            m.OrderNo_i = txtthutu.Text
        End If
        m.s_Note = txtNote.Text
        'THEM DE PHAN CAP MUC CHI
        If chIsChild.Checked AndAlso cboLevel.Value IsNot Nothing Then
            m.s_Uplevel = cboLevel.Value
        End If
        m.b_HideInReport = chkHideInReport.Checked
        Return m
    End Function
    ''' <summary>
    ''' Validation stops at the first failure, shows a localized message and focuses the offending
    ''' control. The hierarchy checks run only when chIsChild is visible, so they are skipped in the
    ''' "s" edition.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtMaPT.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã phương thức !", 63)
            txtMaPT.Focus()
            Return False
        End If
        If txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên phương thức !", 65)
            txtName.Focus()
            Return False
        End If
        If b.CheckDulicate(txtMaPT.Text, txtSID.Text) Then
            ShowMsgMultiLang("Nhập mã phương thức !", 64)
            txtMaPT.Focus()
            Return False
        End If
        If chIsChild.Visible Then
            If chIsChild.Checked AndAlso cboLevel.Value Is Nothing Then
                ShowMsgMultiLang("Chưa chọn phân cấp.", 1088)
                cboLevel.Focus()
                Return False
            End If

            ' The Check_Cha lookup needs an ID, so it runs only for an existing item that is being
            ' made a child.
            If txtSID.Text <> "" And chIsChild.Checked = True Then
                If b.Check_Cha(txtSID.Text) = True Then
                    ShowMsg("Phương thức " & txtName.Text & " đã có cấp con, vì vậy nó không được làm cấp con của phương thức khác", "Thông báo")
                    cboLevel.Focus()
                    Return False
                End If
            End If
        End If
        Return True
    End Function
    Private Function UpLoadHQ(ByVal ID As String) As Boolean
        Dim res As Boolean = True
        ' With sending disabled, nothing is uploaded and True is returned. The upload client is
        ' created once in ModMain and reused by later saves, and insertTblDownload runs only after
        ' a successful upload.
        If ModMain.m_isSendHQ Then
            If ModMain.clsUploadHQ Is Nothing Then
                ModMain.clsUploadHQ = New TransHQ.ClsUpload(ModMain.m_Srv, ModMain.m_UID, ModMain.m_PWD, ModMain.m_DB)
            End If
            res = ModMain.clsUploadHQ.UploadOtherOutCome(ID)
            If res Then
                insertTblDownload()
            End If
        End If
        Return res
    End Function
    Private Function SAVE() As Boolean
        ' Order of steps: validate, build the model, recheck rights, write through b, log the
        ' event, remember the key, then upload. The upload result is not consulted, so SAVE
        ' returns True once UPDATEDB succeeds.
        If CheckOK() = False Then Return False
        Dim m As Model.MOtherItem = setInfo()
        If (m.s_ID = "" And f_SecA = False) Or (m.s_ID <> "" And f_SecE = False) Then Return False
        Dim descreTrans As String = ""
        If m.s_ID = "" Then
            descreTrans = "Thêm mới phương thức chi khác có mã '" & m.s_IDKH & "'"
        Else
            descreTrans = "Hiệu chỉnh phương thức chi khác có mã '" & m.s_IDKH & "'"
        End If
        If b.UPDATEDB(m) Then
            UpdateEvent(m_UIDLogin, descreTrans, TypeEvents.EDIT, "", "")
            keySelect = m.s_ID
            UpLoadHQ(m.s_ID)
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SAVE() Then
            ' A new item clears the form for the next entry and closes only when the form was
            ' opened with ShowDialog(True). An existing item closes after saving.
            If txtSID.Text = "" Then
                ClearInfo()
                If showDAL Then Close()
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Else
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                Close()
            End If

        End If
    End Sub
    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If SAVE() Then
            ' Clearing before Close leaves the form matching an empty new record, so FormClosing
            ' finds no edits and does not ask again.
            ClearInfo()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Close()
        End If
    End Sub
    Private Sub txtMaPT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaPT.KeyDown
        ' Enter moves focus from code to order to name to note.
        If e.KeyCode = Keys.Enter Then txtthutu.Focus()
    End Sub
    Private Sub txtthutu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtthutu.KeyDown
        If e.KeyCode = Keys.Enter Then txtName.Focus()
    End Sub
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then txtNote.Focus()
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmNewOtherOutcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = ModMain.Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' Vietnamese texts are left as they are; any other language is applied through clsLang.
        If m_Lang <> enumLANG.VN Then LoadLang(m_Lang)
    End Sub

    Private Sub txtthutu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtthutu.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' Enter (13) is left alone so that txtthutu_KeyDown can move focus. Other keys go through
        ' the shared filter, which rejects a key by setting KeyAscii to 0.
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtthutu)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub GetMaxOrderNo()
        txtthutu.Text = b.GetMaxOrderNo()
    End Sub

    Private Sub txtthutu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtthutu.ValueChanged
        ' Keeps the order number shown with thousands grouping ("#,##0"), so under comma grouping
        ' 1200 shows as 1,200.
        clsu.UltraTextBox_Change("#,##0", txtthutu)
    End Sub

    Private Sub txtthutu_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtthutu.Leave
        clsu.UltraTextBox_LostFocus("#,##0", txtthutu)
    End Sub

    Private Sub chIsChild_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIsChild.CheckedChanged
        If chIsChild.Checked Then
            cboLevel.Enabled = True

            ' The level list is fetched once, on the first check, using the current ID. Later
            ' checks reuse it.
            If cboLevel.DataSource Is Nothing Then
                Dim t As DataTable = b.getListLevel(txtSID.Text)
                cboLevel.DisplayMember = "s_Name"
                cboLevel.ValueMember = "s_ID"
                cboLevel.DataSource = t
            End If

            ' Activates the first row whenever the bound list has any rows.
            If cboLevel.DataSource IsNot Nothing AndAlso cboLevel.Rows.Count > 0 Then cboLevel.Rows(0).Activate()
        Else
            ' Unchecking drops any chosen parent and locks the combo.
            cboLevel.Value = Nothing
            cboLevel.Enabled = False

        End If
    End Sub

    Private Sub cboLevel_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboLevel.InitializeLayout
        ' Layout can fire before binding, and then there are no columns to hide.
        If cboLevel.DataSource Is Nothing Then
            Exit Sub
        End If

        ' Only the s_Name column stays visible in the drop-down, while s_ID remains the bound
        ' value.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

    End Sub
End Class
