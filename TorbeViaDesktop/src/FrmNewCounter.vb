''' <summary>
''' Edits a single counter record: its ID, order number, name, password, store, responsible
''' employee, note and the validity, delete and update flags. LoadInfo fills the form from the
''' business object `b` for an existing key and switches it into edit mode. Otherwise the form
''' starts blank with the next order number. Saving runs CheckOK, then setInfo, then `b.UPDATEDB`,
''' and the saved `s_ID` becomes the value ShowDialog returns. On closing, the form compares its
''' current values with the stored record, or with an empty one, and offers to save if they differ.
''' The employee combo can open the employee form to add an entry on the spot.
''' </summary>
Public Class FrmNewCounter
    ''' <summary>
    ''' Declared WithEvents so `_errorRaise` messages from the counter business object reach
    ''' `b__errorRaise`.
    ''' </summary>
    Private WithEvents b As New TorbeVia.BLL.BCounter
    Private bS As New TorbeVia.BLL.BLs_Store
    Private bo As New TorbeVia.BLL.BObject
    Private m_isSys As Boolean = False
    ''' <summary>
    ''' Set from ShowDialog's argument. When true, a new record closes the form right after its
    ''' first save, and Save &amp; Close is hidden.
    ''' </summary>
    Private showDAL As Boolean = False
    ''' <summary>
    ''' Becomes true only in LoadInfo. It stops Load from reloading the combos LoadInfo already
    ''' filled, and stops GetMaxOrderNo from overwriting the loaded order number.
    ''' </summary>
    Private blnEdit As Boolean = False
    ''' <summary>
    ''' Holds the `s_ID` of the last successful save. It stays "" if nothing was saved.
    ''' </summary>
    Private keySelect As String = ""
    ''' <summary>
    ''' The `s_ID` of the record being edited, or "" for a new one. It keeps its value across saves
    ''' in edit mode and is cleared by ClearInfo.
    ''' </summary>
    Private key As String = ""
    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False

    ''' <summary>
    ''' Shows any error message raised by the counter business object as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Shadows the base dialog call so the caller can pass `fEdit`, which goes into `showDAL`. It
    ''' then blocks until the form closes and returns the key of the last saved record, or "" if
    ''' nothing was saved.
    ''' </summary>
    Public Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        MyBase.ShowDialog()
        Return keySelect
    End Function

    Private Sub FrmNewCounter_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txtID.Focus()
    End Sub

    Private Sub FrmNewCounter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Builds a model from the current fields, so a non-numeric order number is reset to "0"
        ' here as well.
        Dim editInfo As TorbeVia.Model.MLS_Counter = setInfo()
        Dim fEdit As Boolean = False

        ' With an ID typed in, the comparison is against the stored record for `key`. With an
        ' empty ID, it is against Nothing, which only checks ID, name and note.
        If Me.txtID.Text <> "" Then
            Dim info As TorbeVia.Model.MLS_Counter = b.getInfo(key)
            If compareObjectEdit(editInfo, info) Then
                fEdit = True
            End If
        Else
            If compareObjectEdit(editInfo, Nothing) Then
                fEdit = True
            End If
        End If

        If fEdit Then
            ' Yes saves first and keeps the form open if the save fails. Cancel aborts the close.
            ' No falls through and the form closes.
            Dim f As DialogResult = ModMain.ShowMsgMultiLangYesNoCancel(m_MsgAskSaveBeforeExit, 2)
            Select Case f
                Case DialogResult.Yes
                    If Not SAVE() Then
                        e.Cancel = True
                        Exit Sub
                    End If
                Case DialogResult.Cancel
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
    End Sub

    Private Sub FrmNewCounter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F2 saves, Escape closes, F4 saves and closes, and Ctrl+L opens the language formatting
        ' form.
        If e.KeyCode = Keys.F2 Then
            Me.btnSave.PerformClick()
        End If

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

        If e.KeyCode = Keys.F4 Then
            Me.btnSaveClose.PerformClick()
        End If

        If e.Control Then
            Select Case e.KeyCode
                Case Keys.L
                    FormatLang()
            End Select
        End If
    End Sub

    Private Sub FrmNewCounter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language 1 needs no translation, so LoadLang runs only for other languages.
        If m_Lang <> 1 Then LoadLang(m_Lang)
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.Resources.TorbeVia_logo

        ' Skipped in edit mode because LoadInfo has already bound the combos and set their values.
        ' Rebinding here would lose those values.
        If Not blnEdit Then LoadCombo()
        If keySelect = "" Then
            If showDAL Then
                Me.btnSaveClose.Visible = False
            End If
        End If
        GetMaxOrderNo()
        Security()
    End Sub


    Private Sub Security()

    End Sub

    ''' <summary>
    ''' Binds both combos with `s_Name` shown and `s_ID` as the value. The store combo activates its
    ''' first row, while the employee combo activates its second row only when at least two exist,
    ''' leaving row 0 (the one InitializeLayout highlights) unselected.
    ''' </summary>
    Private Sub LoadCombo()
        Me.cboStore.DisplayMember = "s_Name"
        Me.cboStore.ValueMember = "s_ID"
        Me.cboStore.DataSource = bS.getList
        If Me.cboStore.Rows.Count > 0 Then Me.cboStore.Rows(0).Activate()

        Me.cboEmployee.DisplayMember = "s_Name"
        Me.cboEmployee.ValueMember = "s_ID"
        Me.cboEmployee.Value = ""
        Me.cboEmployee.DataSource = bo.getListEmployee
        If Me.cboEmployee.Rows.Count > 1 Then Me.cboEmployee.Rows(1).Activate()
    End Sub


    ''' <summary>
    ''' Resets the form for the next new record after a save. Validity goes back to checked, both
    ''' permissions are cleared and a fresh order number is fetched. Store and employee selections
    ''' are left as they were.
    ''' </summary>
    Private Sub ClearInfo()
        key = ""
        Me.txtID.Text = ""
        Me.txtName.Text = ""
        Me.txtPass.Text = ""
        Me.txtNote.Text = ""
        Me.chValid.Checked = True
        Me.chDelete.Checked = False
        Me.chUpdate.Checked = False
        Me.txtID.Focus()
        GetMaxOrderNo()
    End Sub

    ''' <summary>
    ''' Must run before the form is shown. It binds the combos first so the stored store and
    ''' employee IDs can be selected. The stored password is shown as held and its box is disabled,
    ''' so it can only be replaced through the change-password box.
    ''' </summary>
    Public Sub LoadInfo(ByVal ID As String)
        LoadCombo()
        Dim mo As TorbeVia.Model.MLS_Counter = b.getInfo(ID)
        key = ID
        Me.txtID.Text = mo.ID
        Me.txtOrderNo.Text = mo.Ordinal
        Me.txtName.Text = mo.name
        Me.txtPass.Text = mo.PWD
        Me.txtPass.Enabled = False
        Me.cboStore.Value = mo.Store_ID
        Me.cboEmployee.Value = mo.EmployeeID
        Me.txtNote.Text = mo.Descr
        'Thêm checkbox Có hiệu lực và Quyền update, delete.
        Me.chValid.Checked = mo.Validity
        Me.chDelete.Checked = mo.IsDelOrder
        Me.chUpdate.Checked = mo.IsUpdateOrder
        Me.chChangePWD.Visible = True
        Me.btnSaveClose.Visible = False
        blnEdit = True
        Me.txtID.Focus()

    End Sub
    ''' <summary>
    ''' Only new records take the next order number from the business object. An edited record keeps
    ''' its loaded number.
    ''' </summary>
    Private Sub GetMaxOrderNo()
        If blnEdit Then
        Else
            Me.txtOrderNo.Text = b.GetMaxOrderNo()
        End If
    End Sub

    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub

    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    ''' <summary>
    ''' Returns True when the form differs from `m2`. Only ID, order number, name, validity, the two
    ''' permissions and the note are compared, so a change to store, employee or password alone does
    ''' not count. When `m2` is Nothing, any non-empty ID, name or note counts as a change.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As TorbeVia.Model.MLS_Counter, ByVal m2 As TorbeVia.Model.MLS_Counter) As Boolean
        If Not (m2 Is Nothing) Then
            If m1.ID <> m2.ID Then Return True
            If m1.Ordinal <> m2.Ordinal Then Return True
            If m1.name <> m2.name Then Return True
            If m1.Validity <> m2.Validity Then Return True
            If m1.IsDelOrder <> m2.IsDelOrder Then Return True
            If m1.IsUpdateOrder <> m2.IsUpdateOrder Then Return True
            If m1.Descr <> m2.Descr Then Return True
        Else
            If m1.ID <> "" Then Return True
            If m1.name <> "" Then Return True
            If m1.Descr <> "" Then Return True
        End If
        Return False
    End Function

    Private Function setInfo() As TorbeVia.Model.MLS_Counter
        Dim mo As New TorbeVia.Model.MLS_Counter
        ' Non-numeric input is written back to the textbox as "0" before being copied, for example
        ' "abc" becomes "0".
        If Not IsNumeric(Me.txtOrderNo.Text) Then
            Me.txtOrderNo.Text = ("0")
        End If
        mo.s_ID = key
        mo.ID = Me.txtID.Text.Trim
        mo.name = Me.txtName.Text
        ' A ticked change-password box encrypts the new password. A new record (`s_ID` = "")
        ' encrypts the typed one. An existing record passes `txtPass` through as loaded by
        ' LoadInfo, so the already-stored value is not encrypted a second time.
        If chChangePWD.Checked = True Then
            mo.PWD = ModMain.clsu.Encrypt(Me.txtChangePWD.Text)
        Else
            If mo.s_ID = "" Then
                mo.PWD = ModMain.clsu.Encrypt(Me.txtPass.Text)
            Else
                mo.PWD = Me.txtPass.Text
            End If
        End If
        mo.Store_ID = Me.cboStore.Value
        mo.EmployeeID = Me.cboEmployee.Value
        mo.Validity = Me.chValid.Checked
        mo.IsDelOrder = Me.chDelete.Checked
        mo.IsUpdateOrder = Me.chUpdate.Checked
        mo.Descr = Me.txtNote.Text
        mo.Ordinal = Me.txtOrderNo.Text
        Return mo
    End Function

    ''' <summary>
    ''' Validates in field order and stops at the first failure, showing its message and focusing
    ''' the field.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If Me.txtID.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã quầy !", 852)
            Me.txtID.Focus()
            Return False
        End If

        ' Passes the current key so the record being edited is not reported as a duplicate of
        ' itself.
        If b.CheckDulicate(Me.txtID.Text, key) = True Then
            ShowMsgMultiLang("Mã quầy đã tồn tại !", 853)
            Me.txtID.Focus()
            Return False
        End If
        If Me.txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên quầy !", 854)
            Me.txtName.Focus()
            Return False
        End If

        If Me.txtPass.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mật khẩu !", 855)
            Me.txtPass.Focus()
            Return False
        End If


        ' The Nothing test comes first so the string comparisons below never run on a null value.
        ' "" and "-1" are also treated as no store selected.
        If Me.cboStore.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            Me.cboStore.Focus()
            Return False
        End If
        If Me.cboStore.Value = "" Or Me.cboStore.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            Me.cboStore.Focus()
            Return False
        End If

        If Me.cboEmployee.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách !", 308)
            Me.cboEmployee.Focus()
            Return False
        End If
        If Me.cboEmployee.Value = "" Or Me.cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách !", 308)
            Me.cboEmployee.Focus()
            Return False
        End If

        ' A new password is required only when the change-password box is ticked.
        If chChangePWD.Checked = True Then
            If Me.txtChangePWD.Text = "" Then
                ShowMsgMultiLang("Nhập mật khẩu mới!", 119)
                Me.txtChangePWD.Focus()
                Return False
            End If
        End If
        Return True

    End Function
    ''' <summary>
    ''' Returns True only when validation passes and `UPDATEDB` succeeds. In every other case the
    ''' function ends without a value and so returns False.
    ''' </summary>
    Private Function SAVE() As Boolean
        If Not CheckOK() Then Exit Function
        Dim mo As TorbeVia.Model.MLS_Counter = setInfo()
        If b.UPDATEDB(mo) Then
            ' Records the saved key for ShowDialog to return.
            keySelect = mo.s_ID
            Return True
        End If
    End Function

#Region "FUNCTION CAN KHIEN"
    Private Sub cboEmployee_AfterCloseUp(sender As Object, e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        If Me.cboEmployee.Value Is Nothing Then Exit Sub
        If Me.cboEmployee.Value = "" Then Exit Sub
        ' Choosing the "-1" entry means adding an employee. It needs add permission on function
        ' 27. If the new-employee dialog returns a key, the list is reloaded and that employee is
        ' selected; otherwise the selection is cleared.
        If Me.cboEmployee.Value = "-1" Then
            Dim fp As TorbeVia.Model.MFuncRight = ModMain.getPermitFunc(m_UIDLogin, 27)
            If Not fp.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            Dim fne As New FrmNewEmployee
            Dim str As String = fne.ShowDialog(True)
            If str <> "" Then
                Me.cboEmployee.DataSource = bo.getListEmployee
                Me.cboEmployee.Value = str
            Else
                Me.cboEmployee.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        If Me.cboEmployee.DataSource Is Nothing Then Exit Sub
        ' Hides every column and then shows only name and employee ID. Row 0 gets a light cyan
        ' background.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Width = 70
        If Me.cboEmployee.Rows.Count > 0 Then
            Me.cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout
        If Me.cboStore.DataSource Is Nothing Then Exit Sub
        ' Hides every column and then shows only the store name.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not SAVE() Then Exit Sub
        ' A new record is cleared for the next entry. It also closes when opened through
        ' ShowDialog with `fEdit` true. An edited record confirms the save and then closes.
        If Not blnEdit Then
            ClearInfo()
            If showDAL Then Me.Close()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
        Else
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Me.Close()
        End If
    End Sub

    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        ' After saving, the fields are cleared first so that the FormClosing comparison finds no
        ' changes and does not prompt again.
        If SAVE() Then
            ClearInfo()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pressing Enter moves through ID, order number, name, password, store and then employee.
    ''' </summary>
    Private Sub txtID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtOrderNo.Focus()
        End If
    End Sub
    Private Sub txtOrderNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrderNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtName.Focus()
        End If
    End Sub
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtPass.Focus()
        End If
    End Sub

    Private Sub txtPass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPass.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboStore.Focus()
        End If
    End Sub

    Private Sub cboStore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStore.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboEmployee.Focus()
        End If
    End Sub

    Private Sub txtOrderNo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtOrderNo.KeyPress
        Dim AscKeyChar As Short = Asc(e.KeyChar)
        ' Enter (13) is left alone so the KeyDown handler can move focus. For other keys, if the
        ' helper leaves the code at 0, the keypress is swallowed.
        If AscKeyChar <> 13 Then
            clsu.UltraTextBox_KeyPress(AscKeyChar, txtOrderNo)
            If AscKeyChar = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtOrderNo_ValueChanged(sender As Object, e As System.EventArgs) Handles txtOrderNo.ValueChanged
        ' Reformats the order number with thousands separators, using the "#,##0" pattern, while
        ' typing and again on leaving the box.
        clsu.UltraTextBox_Change("#,##0", txtOrderNo)
    End Sub

    Private Sub txtOrderNo_Leave(sender As Object, e As System.EventArgs) Handles txtOrderNo.Leave
        clsu.UltraTextBox_LostFocus("#,##0", txtOrderNo)
    End Sub

    Private Sub LinkChangePWD_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub chChangePWD_CheckedChanged(sender As Object, e As System.EventArgs) Handles chChangePWD.CheckedChanged
        ' The new-password text is cleared on every toggle, so unticking the box throws away
        ' anything typed into it.
        Me.txtChangePWD.Text = ""
        If chChangePWD.Checked = True Then
            Me.txtChangePWD.Visible = True
            Me.txtChangePWD.Focus()
        Else
            Me.txtChangePWD.Visible = False
        End If
    End Sub

#End Region
End Class
