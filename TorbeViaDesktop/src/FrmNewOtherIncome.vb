' Provides a dialog for entering or editing an "other income" item: a code, an order number, a
' name, a note, an optional parent level and a hide-in-report flag. Load applies language, the
' rights for function 22 and edition-dependent layout, then pre-fills the order number; LoadInfo
' fills the fields from a stored record and switches the form into edit mode. SAVE runs CheckOK,
' builds an MOtherItem with setInfo, writes it through the BOtherIncome object, optionally uploads
' to HQ and logs an event. FormClosing compares the fields with the stored record to offer a save,
' and the ShowDialog overload returns the key of the last saved item.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.TransHQ
Imports Infragistics.Win.UltraWinGrid

Public Class FrmNewOtherIncome
    Dim ds As System.Data.DataSet
    ''' <summary>
    ''' Declared WithEvents so that b__errorRaise receives its _errorRaise event.
    ''' </summary>
    Private WithEvents b As New BOtherIncome
    ''' <summary>
    ''' Set by the ShowDialog overload; when True, a new-record form hides Save &amp; Close and
    ''' closes after the first Save.
    ''' </summary>
    Dim showDAL As Boolean = False
    ''' <summary>
    ''' Value returned by ShowDialog(fEdit); SAVE sets it after a successful write, so it stays
    ''' empty if nothing was saved.
    ''' </summary>
    Dim keySelect As String = ""
    ''' <summary>
    ''' Record being edited; empty for a new item, and reset to empty by ClearInfo so the next save
    ''' starts a new item.
    ''' </summary>
    Dim key As String = ""
    ''' <summary>
    ''' Set only by LoadInfo; it stops the order number being auto-filled and makes Save close the
    ''' form.
    ''' </summary>
    Dim blnEdit As Boolean = False
    Dim m As MOtherItem

    ''' <summary>
    ''' Add (A) and update (U) rights for function 22; the save buttons are disabled only when both
    ''' are False.
    ''' </summary>
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False

#Region "FROM EVENT"

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()

    End Sub

    ''' <summary>
    ''' Opens modally and returns keySelect once the form has closed.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        Me.ShowDialog()
        Return keySelect
    End Function

    Private Sub FrmNewOtherIncome_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtIDKH.Focus()
    End Sub

    ''' <summary>
    ''' Builds a snapshot from the fields and compares it with a baseline. Only code, order number,
    ''' name and note are compared, so a change of level or hide flag alone does not prompt. Yes
    ''' saves and keeps the form open if the save fails. Cancel keeps it open, and No closes without
    ''' saving.
    ''' </summary>
    Private Sub FrmNewOtherIncome_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim m_old As MOtherItem = setInfo()
        Dim m_new As MOtherItem
        Dim bln As Boolean = False

        ' With a code entered, the stored record for key is the baseline; with no code, any
        ' non-empty name or note counts as a change.
        If txtIDKH.Text <> "" Then
            m_new = b.getInfo(key)
            If compareObjectEdit(m_old, m_new) Then bln = True
        Else
            If compareObjectEdit(m_old, Nothing) Then bln = True
        End If
        If bln Then
            Select Case ShowMsgMultiLangYesNoCancel(m_MsgAskSaveBeforeExit, 2)
                Case System.Windows.Forms.DialogResult.Yes
                    If Not SAVE() Then
                        e.Cancel = True
                    End If
                Case System.Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select


        End If
    End Sub

    ''' <summary>
    ''' Ctrl+F1 opens help topic 22 and stops. F2 and F4 are tested without modifiers, so Ctrl+F2
    ''' also saves.
    ''' </summary>
    Private Sub FrmNewOtherIncome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(22)
            Exit Sub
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
                Exit Sub
            End If

        End If
    End Sub

    ''' <summary>
    ''' When LoadInfo was called before the form is shown, blnEdit is already True and GetMaxOrderNo
    ''' keeps the loaded order number.
    ''' </summary>
    Private Sub FrmNewOtherIncome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If m_Lang <> 1 Then LoadLang(m_Lang)
        Security()
        SetVersion()
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo

        If keySelect = "" Then
            If showDAL Then btnSaveClose.Visible = False
        End If
        GetMaxOrderNo()
    End Sub
    ''' <summary>
    ''' Edition "s" hides the level controls and makes the note box taller (112 instead of 59) to
    ''' fill their space.
    ''' </summary>
    Private Sub SetVersion()
        If m_sVesion.ToLower = "s" Then
            lblLevel.Visible = False
            chIsChild.Visible = False
            cboLevel.Visible = False
            txtNote.Height = 112
        Else
            txtNote.Height = 59
        End If
    End Sub
    Private Sub Security()
        Dim m_fRightF As MFuncRight = getPermitFunc(m_UIDLogin, 22)
        Me.f_SecA = m_fRightF.A
        Me.f_SecE = m_fRightF.U

        If Not Me.f_SecA And Not Me.f_SecE Then
            btnSave.Enabled = False
            btnSaveClose.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Leaves blnEdit, chIsChild and cboLevel as they are, and refills the next order number.
    ''' </summary>
    Private Sub ClearInfo()
        key = ""
        txtIDKH.Text = ""
        txtOrderNo.Text = ""
        txtName.Text = ""
        txtNote.Text = ""
        txtIDKH.Focus()
        chkHideInReport.Checked = False
        GetMaxOrderNo()
    End Sub

    ''' <summary>
    ''' chIsChild is checked before cboLevel.Value is set, so its CheckedChanged handler binds the
    ''' level list before the value is applied. When Check_Cha returns True for this record, the
    ''' child option is locked.
    ''' </summary>
    Public Sub LoadInfo(ByVal ID As String)
        Dim m As MOtherItem

        m = b.getInfo(ID)
        key = ID

        txtIDKH.Text = m.s_IDKH
        txtName.Text = m.s_Name
        txtNote.Text = m.s_Note
        txtOrderNo.Text = m.OrderNo_i

        If m.s_Uplevel <> "" Then
            chIsChild.Checked = True
            cboLevel.Value = m.s_Uplevel
        Else
            chIsChild.Checked = False
            cboLevel.Value = Nothing
        End If
        chkHideInReport.Checked = m.b_HideInReport

        If b.Check_Cha(m.i_ID) Then chIsChild.Enabled = False

        btnSaveClose.Visible = False
        blnEdit = True
    End Sub

    Private Sub GetMaxOrderNo()
        If blnEdit Then
        Else
            txtOrderNo.Text = b.GetMaxOrderNo
        End If
    End Sub

#End Region

#Region "LANGUAGE"

    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub

#End Region

#Region "UPDATE FUNCTION"
    ''' <summary>
    ''' Returns True at the first differing field. In the new-item case the order number is not
    ''' compared, so an untouched form with an auto-filled number is not reported as changed.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MOtherItem, ByVal m2 As MOtherItem) As Boolean
        If Not m2 Is Nothing Then
            If m1.s_IDKH <> m2.s_IDKH Then Return True
            If m1.OrderNo_i <> m2.OrderNo_i Then Return True
            If m1.s_Name <> m2.s_Name Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
        Else
            'add new
            If m1.s_IDKH <> "" Then Return True
            If m1.s_Name <> "" Then Return True

            If m1.s_Note <> "" Then Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Only the code is trimmed; name and note keep their spacing.
    ''' </summary>
    Private Function setInfo() As MOtherItem
        Dim m As New MOtherItem

        m.i_ID = key
        m.s_ID = m.i_ID
        m.s_IDKH = txtIDKH.Text.Trim
        m.s_Name = txtName.Text
        m.s_Note = txtNote.Text

        ' An empty box gives 0; text such as "5" is converted when assigned to OrderNo_i.
        m.OrderNo_i = IIf(txtOrderNo.Text.Trim = "", 0, txtOrderNo.Text.Trim)

        ' s_Uplevel is assigned only when the child option is checked and a level is chosen;
        ' otherwise it keeps the MOtherItem default.
        If chIsChild.Checked Then
            If Not cboLevel.Value Is Nothing Then
                m.s_Uplevel = (cboLevel.Value)
            End If
        End If
        m.b_HideInReport = chkHideInReport.Checked
        Return m

    End Function

    ''' <summary>
    ''' Checks run in order, and the first failure shows its message, focuses the offending control
    ''' and returns False. The code and the name are both passed to the same CheckDulicate call
    ''' together with key.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtIDKH.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã phương thức !", 63)
            txtIDKH.Focus()
            Return False
        End If
        If b.CheckDulicate(txtIDKH.Text, key) Then
            ShowMsgMultiLang("Nhập mã phương thức !", 64)
            txtIDKH.Focus()
            Return False
        End If
        If txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên phương thức !", 65)
            txtName.Focus()
            Return False
        End If
        If b.CheckDulicate(txtName.Text, key) Then
            ShowMsgMultiLang("Tên phương thức đã tồn tại !", 66)
            txtName.Focus()
            Return False
        End If
        ' Level rules apply only when the level controls are visible, which is not the case in
        ' edition "s".
        If chIsChild.Visible Then
            If chIsChild.Checked AndAlso cboLevel.Value Is Nothing Then
                ShowMsgMultiLang("Chưa chọn phân cấp!", 1088)
                cboLevel.Focus()
                Return False
            End If

            ' An existing item for which Check_Cha returns True cannot be made a child.
            If key <> "" And chIsChild.Checked Then
                If b.Check_Cha(key) Then
                    ShowMsg("Phương thức " & txtName.Text & " đã có cấp con, vì vậy nó không được làm cấp con của phương thức khác", "Thông báo")
                    cboLevel.Focus()
                    Return False
                End If
            End If

        End If
        Return True
    End Function

    ''' <summary>
    ''' The local b shadows the form's BOtherIncome field inside this function. The upload client is
    ''' created once and reused, and the result is True when HQ sending is off.
    ''' </summary>
    Private Function UpLoadHQ(ByVal ID As String) As Boolean
        Dim b As Boolean = True
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            b = clsUploadHQ.UploadOtherInCome(ID)
            If b Then insertTblDownload()
        End If
        Return b
    End Function
    ''' <summary>
    ''' The log text chooses the add or edit wording from whether s_ID is empty, which follows key.
    ''' </summary>
    Private Function SAVE() As Boolean
        If Not CheckOK() Then Return False
        m = setInfo()
        Dim strTemp As String = ""
        If m.s_ID = "" Then 'add new 
            strTemp = "Thêm mới phương thức thu khác có mã '" & m.s_IDKH & "'"
        Else
            strTemp = "Hiệu chỉnh phương thức thu khác có mã '" & m.s_IDKH & "'"
        End If
        If b.UPDATEDB(m) Then
            UpLoadHQ(m.s_ID)
            keySelect = m.s_ID
            key = m.s_ID
            UpdateEvent(m_UIDLogin, strTemp, TypeEvents.Update, "", "")
            Return True
        Else

        End If

    End Function

#End Region

#Region "KEY PRESS"

    ''' <summary>
    ''' For a new item the form is cleared for the next entry, unless showDAL closes it. In edit
    ''' mode the form closes after the message.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not SAVE() Then
            Exit Sub
        Else
            If Not blnEdit Then
                ClearInfo()
                If showDAL Then Me.Close()
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Else
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                Me.Close()
            End If
        End If

    End Sub


    ''' <summary>
    ''' ClearInfo runs before Close, so FormClosing sees an empty code and blank fields and does not
    ''' ask to save again.
    ''' </summary>
    Private Sub btnSaveClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If Not SAVE() Then
            Exit Sub
        Else
            ClearInfo()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reformats the text with the "#,##0" pattern as it changes.
    ''' </summary>
    Private Sub txtOrderNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrderNo.ValueChanged
        clsu.UltraTextBox_Change("#,##0", txtOrderNo)
    End Sub

    Private Sub txtOrderNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrderNo.Leave
        clsu.UltraTextBox_LostFocus("#,##0", txtOrderNo)
    End Sub
    Private Sub txtIDKH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIDKH.KeyDown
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
        If e.KeyCode = Keys.Enter Then txtNote.Focus()
    End Sub

    ''' <summary>
    ''' Enter is passed through so KeyDown can move focus; the keystroke is suppressed when ascChar
    ''' is 0 after the helper call.
    ''' </summary>
    Private Sub txtOrderNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOrderNo.KeyPress
        Dim ascChar As Short = Asc(e.KeyChar)
        If ascChar <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(ascChar, txtOrderNo)
            If ascChar = 0 Then e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' The level list is fetched once, on the first check, with the key current at that time; later
    ''' checks reuse it. The first row is then activated. Unchecking clears the value and disables
    ''' the combo.
    ''' </summary>
    Private Sub chIsChild_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIsChild.CheckedChanged
        If chIsChild.Checked Then
            cboLevel.Enabled = True
            If cboLevel.DataSource Is Nothing Then
                Dim dt As DataTable = b.getListLevel(key)
                cboLevel.DisplayMember = "s_Name"
                cboLevel.ValueMember = "i_ID"
                cboLevel.DataSource = dt
            End If

            If Not cboLevel.DataSource Is Nothing AndAlso cboLevel.Rows.Count > 0 Then CType(cboLevel.Rows(0), UltraGridRow).Activate()
        Else
            cboLevel.Value = Nothing
            cboLevel.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Only the s_Name column is left visible; nothing is changed while the combo is unbound.
    ''' </summary>
    Private Sub cboLevel_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboLevel.InitializeLayout
        If cboLevel.DataSource Is Nothing Then Exit Sub
        With e.Layout.Bands(0)
            Dim i As Integer
            For i = 0 To .Columns.Count - 1
                .Columns(i).Hidden = True
            Next
            .Columns("s_Name").Hidden = False
        End With

    End Sub

#End Region

End Class
