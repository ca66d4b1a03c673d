' Provides a dialog for adding or editing a province record through the BProvinces object, which
' loads nations, checks duplicate codes, saves and reports errors back as events. A caller either
' calls LoadInfo first to edit an existing record, or leaves txtSID empty so Load sets the form up
' for a new entry. Save fills an MLS_Provinces from the controls, validates it in CheckOK, writes
' it, logs the event and optionally uploads it. Closing compares the form against the stored or
' blank record and asks before discarding changes.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Public Class FrmNewProvince
    ''' <summary>
    ''' Errors raised by this object arrive through b__errorRaise and are shown as critical message
    ''' boxes.
    ''' </summary>
    Private WithEvents b As New BProvinces
    Dim showDAL As Boolean = False
    ''' <summary>
    ''' The saved record's s_ID, returned by the ShowDialog overload; it stays empty when nothing
    ''' was saved.
    ''' </summary>
    Private keySelect As String = ""
    ''' <summary>
    ''' Nation to preselect for a new entry, supplied by the caller.
    ''' </summary>
    Dim s_Nation_ID As String = ""

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' fEdit goes into showDAL, which hides Save &amp; Close and makes Save close the form after an
    ''' add. The caller gets keySelect back once the modal dialog ends.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean, ByVal fNation_ID As String) As String
        showDAL = fEdit
        s_Nation_ID = fNation_ID
        Me.ShowDialog()
        Return keySelect
    End Function
#Region "Permit"
    Dim f_SecA, f_SecE As Boolean
    Private Sub FrmNewProvince_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.txtProvince_ID.Select()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub FrmNewProvince_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Compares the form with the stored record in edit mode, or with a blank record in add
        ' mode. Yes saves and keeps the form open if the save fails, Cancel keeps it open, and No
        ' closes without saving.
        If Not f_AskSave Then e.Cancel = False : Exit Sub
        Dim info As MLS_Provinces = setInfo()
        Dim Change As Boolean = False
        If Me.txtSID.Text <> "" Then
            Dim _ServerObj As MLS_Provinces = b.getInfo(txtSID.Text)
            If compareObjectEdit(info, _ServerObj) = True Then Change = True
        Else
            If compareObjectEdit(info, Nothing) = True Then Change = True
        End If
        If Change Then
            Select Case ShowMsgYesNoCancel(m_MsgAskSaveBeforeExit, m_MsgCaption)
                Case DialogResult.Yes
                    If SAVE() = False Then e.Cancel = True
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub
    Private Sub FrmNewProvince_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 opens help topic 14, F2 and F4 click the save buttons, Escape closes and Ctrl+L
        ' opens the language editor.
        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then OpenHelp(14) : Exit Sub
        If e.KeyCode = Keys.F2 Then btnSave.PerformClick() : Exit Sub
        If e.KeyCode = Keys.F4 Then btnSaveClose.PerformClick() : Exit Sub
        If e.KeyCode = Keys.Escape Then Me.Close() : Exit Sub
        If e.Control Then
            If e.KeyCode = Keys.L Then FormatLang() : Exit Sub
        End If
    End Sub
#End Region
#Region "LoadForm"
    Private Sub FrmNewProvince_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then LoadLang(m_Lang)
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.Resources.TorbeVia_logo
        ' txtSID is filled only when LoadInfo ran before the form loaded, so an empty value means
        ' add mode. Here the nation list and next ordinal are prepared.
        If txtSID.Text = "" Then
            '<--Add New-->
            cboNation.DisplayMember = "s_Name"
            cboNation.ValueMember = "s_ID"
            ' Value is cleared before the list is rebound so no earlier selection carries over.
            cboNation.Value = "" : cboNation.DataSource = b.getListNation()
            If s_Nation_ID <> "" Then
                cboNation.Value = s_Nation_ID
            Else
                ' With no preset nation, the second row is selected and row 0 is skipped; row 0 is
                ' also the row InitializeLayout tints.
                If cboNation.Rows.Count >= 2 Then
                    cboNation.Rows(1).Selected = True
                End If
            End If
            If showDAL Then btnSaveClose.Visible = False
            GetMaxOrderNo()
        End If
        Security()
    End Sub
    Private Sub Security()
        ' Rights for function 14: A allows adding and U allows updating. Both save buttons are
        ' disabled only when both rights are missing.
        Dim per As MFuncRight = getPermitFunc(m_UIDLogin, 14)
        f_SecA = per.A
        f_SecE = per.U
        If f_SecA = False And f_SecE = False Then
            btnSave.Enabled = False
            btnSaveClose.Enabled = False
        End If
    End Sub
#End Region
#Region "FORMATLANG"
    ''' <summary>
    ''' Resets the form for the next new entry and recomputes the next ordinal; txtSID is cleared so
    ''' the form stays in add mode.
    ''' </summary>
    Private Sub ClearInfo()
        Me.txtIDSort.Text = "0"
        GetMaxOrderNo()
        Me.txtSID.Text = ""
        Me.txtProvince_ID.Text = ""
        Me.txtName.Text = ""
        Me.txtNote.Text = ""
        cboNation.Value = Nothing
        Me.txtProvince_ID.Focus()
    End Sub
    ''' <summary>
    ''' Fills the controls from the stored record and puts the form into edit mode by setting
    ''' txtSID. Save &amp; Close is hidden, so only Save, which closes after an edit, remains.
    ''' </summary>
    Sub LoadInfo(ByVal SID As String)
        Dim pg As MLS_Provinces = b.getInfo(SID)
        cboNation.DisplayMember = "s_Name"
        cboNation.ValueMember = "s_ID"
        cboNation.Value = "" : cboNation.DataSource = b.getListNation()
        Me.txtOrdinal.Text = pg.i_Ordinal
        Me.txtIDSort.Text = pg.i_Ordinal
        Me.txtSID.Text = pg.s_ID
        Me.txtProvince_ID.Text = pg.s_Province_ID
        Me.txtName.Text = pg.s_Name
        ' An empty nation ID leaves the combo on the blank value set above.
        If pg.s_Nation_ID <> "" Then cboNation.Value = pg.s_Nation_ID
        Me.txtNote.Text = pg.s_Note
        btnSaveClose.Visible = False
    End Sub
    Private Sub FormatLang()
        Dim FrmFormatLangForm As New FrmFormatLangForm(, , , , , , Me)
        FrmFormatLangForm.Show()
    End Sub
    Private Sub LoadLang(ByVal iLang As Integer)
        clsLang.FormatLang(iLang, , , , , , , Me)
        If Not cboNation.DataSource Is Nothing Then
            Dim dtb As DataTable = CType(cboNation.DataSource, DataTable)
            ' The row whose s_ID is '-1' gets its s_Nation_ID cell replaced with language string 1
            ' for the current language.
            Dim R() As DataRow = dtb.Select("s_ID='-1'")
            If R.Length > 0 Then
                R(0).Item("s_Nation_ID") = clsLang.getLang(iLang, 1)
            End If
        End If
    End Sub
#End Region
#Region "Sub-Function"
    Private Sub GetMaxOrderNo()
        ' The next ordinal is one past the current maximum; for a stored maximum of 7 the box
        ' shows 8.
        Me.txtOrdinal.Text = b.GetMaxOrderNo + 1
    End Sub
    ''' <summary>
    ''' Returns True when m1 differs from m2. When m2 is Nothing, it checks only the fields a user
    ''' types into. The nation and ordinal are skipped because Load fills them in by itself, and
    ''' counting them would make every new, untouched form look changed.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_Provinces, ByVal m2 As MLS_Provinces) As Boolean
        If Not m2 Is Nothing Then
            If m1.s_Province_ID <> m2.s_Province_ID Then Return True
            If m1.s_Name <> m2.s_Name Then Return True
            If m1.s_Nation_ID <> m2.s_Nation_ID Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.i_Ordinal <> m2.i_Ordinal Then Return True
        Else
            If m1.s_ID <> "" Then Return True
            If m1.s_Province_ID <> "" Then Return True
            If m1.s_Name <> "" Then Return True
            If m1.s_Note <> "" Then Return True
        End If
        Return False
    End Function
    Private Function setInfo() As MLS_Provinces
        Dim _Value As MLS_Provinces = New MLS_Provinces
        _Value.s_ID = txtSID.Text
        _Value.s_Province_ID = txtProvince_ID.Text.Trim
        _Value.s_Name = txtName.Text
        _Value.s_Nation_ID = cboNation.Value
        ' Non-numeric ordinal text is reset to "0" in the box as well, so the box matches the
        ' saved value; for example, "12a" becomes 0.
        If Not IsNumeric(txtOrdinal.Text) Then txtOrdinal.Text = "0"
        _Value.i_Ordinal = CDec(txtOrdinal.Text)
        _Value.s_Note = txtNote.Text
        Return _Value
    End Function
#End Region
#Region "Validate"
    ''' <summary>
    ''' Checks run in this order: code present, code not a duplicate, name present, then a real
    ''' nation chosen. The first failure shows a message, focuses the offending control and returns
    ''' False.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtProvince_ID.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã Tỉnh thành !", 33)
            txtProvince_ID.Focus()
            Return False
        End If
        ' The current SID is passed along with the code, which lets an edit keep its own code.
        If b.CheckDulicate(txtProvince_ID.Text, txtSID.Text) Then
            ShowMsgMultiLang("Mã tỉnh thành đã tồn tại !", 34)
            txtProvince_ID.Focus()
            Return False
        End If
        If txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên tỉnh thành !", 35)
            txtName.Focus()
            Return False
        End If
        ' "-1" is the add-new-nation row handled in AfterCloseUp, so it is rejected like an empty
        ' choice.
        If cboNation.Value Is Nothing Or cboNation.Value = "" Or cboNation.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn tên Quốc gia !", 865)
            cboNation.Focus()
            Return False
        End If

        If txtIDSort.Text = "" Or Not IsNumeric(txtIDSort.Text) Then txtIDSort.Text = "0"
        Return True
    End Function
#End Region
    Private Function UpLoadHQ(ByVal ID As String) As Boolean
        ' The uploader is created on first use and then reused for later saves; when sending is
        ' off, the upload counts as successful.
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TorbeVia.TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            Return clsUploadHQ.UploadProvinces(ID)
        Else
            Return True
        End If
    End Function
    Private Function SAVE() As Boolean
        ' When validation or UPDATEDB fails, nothing is assigned to the return value, so the
        ' function returns False.
        If CheckOK() = False Then Exit Function
        Dim pg As MLS_Provinces = setInfo()
        Dim strEventLog As String = ""
        ' An empty s_ID means a new record. The log text is the fixed Vietnamese phrase when
        ' m_Lang is 1, or language event 12 for add and 13 for edit, followed by the quoted
        ' province code.
        If pg.s_ID = "" Then
            If m_Lang = 1 Then
                strEventLog = "Thêm mới tỉnh thành có mã '" & pg.s_Province_ID & "'"
            Else
                strEventLog = clsLang.getLangEvent(m_Lang, 12) & " '" & pg.s_Province_ID & "'"
            End If
        Else
            If m_Lang = 1 Then
                strEventLog = "Hiệu chỉnh tỉnh thành có mã '" & pg.s_Province_ID & "'"
            Else
                strEventLog = clsLang.getLangEvent(m_Lang, 13) & " '" & pg.s_Province_ID & "'"
            End If
        End If
        If b.UPDATEDB(pg) Then
            UpdateEvent(m_UIDLogin, strEventLog, TypeEvents.Insert, "", "")
            ' keySelect is recorded only after the database update succeeds, so the ShowDialog
            ' overload returns a key only for saved data.
            keySelect = pg.s_ID
            UpLoadHQ(pg.s_ID)
            Return True
        End If
    End Function
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SAVE() Then
            ' txtSID stays empty in add mode, so an add clears the form for the next entry, while
            ' an edit closes. ClearInfo runs before Close so FormClosing finds a blank form and
            ' does not prompt again.
            If Me.txtSID.Text = "" Then
                ClearInfo()
                If showDAL Then Me.Close()
                ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
            Else
                ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                Me.Close()
            End If
        End If
    End Sub
    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If SAVE() Then
            ' The form is cleared before Close so that FormClosing compares blank fields and
            ' raises no save prompt.
            ClearInfo() : Me.Close()
            ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub cboNation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboNation.InitializeLayout
        ' All columns are hidden except the name and s_Nation_ID, and the first row is tinted
        ' light cyan.
        If cboNation.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Nation_ID").Hidden = False
        If cboNation.Rows.Count > 0 Then cboNation.Rows(0).Appearance.BackColor = Color.LightCyan
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Nation_ID").PerformAutoResize(4)
    End Sub
    Private Sub cboNation_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNation.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboNation, "")
        If cboNation.Value Is Nothing Then Exit Sub
        If cboNation.Value = "" Then Exit Sub
        ' Picking the "-1" row opens the new-nation dialog, but only for users with add rights on
        ' function 13.
        If cboNation.Value = "-1" Then
            Dim f_SecA As Boolean = False
            Dim per As MFuncRight = getPermitFunc(m_UIDLogin, 13)
            f_SecA = per.A
            If f_SecA = False Then
                ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption)
                Exit Sub
            End If
            Dim frm As New frmNewNationalities
            Dim Nation_id As String = frm.ShowDialog(True)
            ' A new nation reloads the list and selects it. A cancelled dialog clears the
            ' selection so "-1" does not stay chosen.
            If Nation_id <> "" Then
                cboNation.DataSource = b.getListNation()
                cboNation.Value = Nation_id
            Else
                cboNation.Value = Nothing
            End If
        End If
    End Sub
    Private Sub txtProvince_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProvince_ID.KeyDown
        ' Enter moves focus from the code to the ordinal, then the name, the nation and the note.
        If e.KeyCode = Keys.Enter Then
            txtOrdinal.Focus()
        End If
    End Sub
    Private Sub txtOrdinal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrdinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtName.Focus()
        End If
    End Sub
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboNation.Focus()
        End If
    End Sub

    Private Sub LinkNation_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNation.LinkClicked
        If cboNation.Rows.Count = 0 Then Exit Sub
        ' Opens the nation list as a picker, with its toolbar and delete menu item hidden. The
        ' chosen ID reloads the combo and is selected.
        Dim frm As New frmNationalities
        frm.tbManager.Visible = False
        frm.ctMenu.Items("T_DEL").Visible = False
        Dim sNation As String = frm.ShowDialog(True)
        If sNation <> "" Then
            cboNation.DataSource = b.getListNation()
            cboNation.Value = sNation
        End If
    End Sub

    Private Sub txtOrdinal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOrdinal.KeyPress
        Dim intKey As Short = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(intKey, txtOrdinal)
        ' A key code of 0 after the helper call means the character is rejected, so the keystroke
        ' is swallowed.
        If intKey = 0 Then e.Handled = True
    End Sub

    Private Sub cboNation_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNation.Validated
        ' Text that matches no row in the list triggers a warning, and focus returns to the combo.
        If (cboNation.SelectedRow Is Nothing) AndAlso (cboNation.Text.Trim <> "") Then
            If m_Lang = 1 Then
                ShowMsg("Quốc gia " & My.Resources.ResBMS.Info, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 269) & " " & clsLang.getLang(m_Lang, 479), m_MsgCaption)
            End If
            cboNation.Focus()
        End If
    End Sub

    Private Sub txtOrdinal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOrdinal.ValueChanged
        ' Keeps the ordinal displayed with thousands separators while typing and after leaving the
        ' box.
        clsu.UltraTextBox_Change("#,##0", txtOrdinal)
    End Sub

    Private Sub txtOrdinal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrdinal.Leave
        clsu.UltraTextBox_LostFocus("#,##0", txtOrdinal)
    End Sub
    Private Sub cboNation_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboNation.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtNote.Focus()
            Exit Sub
        End If
        ' Any key other than Enter opens the dropdown. Arrow keys only move within it, while every
        ' other key refilters the list; Escape clears the typed text first.
        If cboNation.IsDroppedDown = False Then cboNation.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cboNation, "")
            Case Keys.Escape
                cboNation.Text = ""
                FilterOwnerCombo(cboNation, "")
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                FilterOwnerCombo(cboNation, "")
        End Select
    End Sub

End Class
