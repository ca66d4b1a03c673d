' A dialog form for creating or editing one group record with a code, name, note and optional
' price level. Callers either call ShowDialog(fEdit) for a new record, or call LoadInfo(SID) first
' and then show the form to edit. Save checks the user's rights, runs CheckOK, builds the model
' with setInfo, writes it through b.UPDATEDB, logs an event and may upload the record to HQ. On
' closing, the form compares its fields with the stored record or with an empty one, and asks
' whether to save.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti.CULti
Imports TorbeVia.Desktop.ModMain
Public Class FrmNewObjectGroup
    Dim WithEvents b As New BLL.BObjectGroups
    Dim WithEvents bo As New BObject
    ''' <summary>
    ''' Set by ShowDialog(fEdit). When true, Load hides Save &amp; Close, and btnSave closes the
    ''' form after saving a new record.
    ''' </summary>
    Dim showDAL As Boolean = False
    ''' <summary>
    ''' Gets obj.s_ID after each successful Save and is returned by ShowDialog. It stays "" if
    ''' nothing was saved.
    ''' </summary>
    Dim keySelect As String = ""
    ''' <summary>
    ''' Add right (A) and update right (U) for permission function 26, filled by Security during
    ''' Load.
    ''' </summary>
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
#Region "Event"

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub


#End Region

#Region "Method"
    ''' <summary>
    ''' Sets the mode before the modal loop starts, so Load can read showDAL. It returns keySelect
    ''' only after the form has closed.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        Me.ShowDialog()
        Return keySelect
    End Function

    Private Sub FrmNewObjectGroup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.txtGroup_ID.Focus()
    End Sub

    Private Sub FrmNewObjectGroup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the group code, name and note are compared. A change to the price level alone never
        ' triggers the save prompt.
        Dim obj = setInfo()
        Dim tmpEdit As Boolean
        tmpEdit = False
        ' An empty txtSID means a new record, so the fields are compared with blanks rather than
        ' with a stored copy. btnSaveClose and new-record btnSave call ClearInfo before Close, so
        ' this check then finds nothing to save.
        If Me.txtSID.Text <> "" Then
            Dim objOld = b.getInfo(Me.txtSID.Text)
            If compareObjectEdit(obj, objOld) Then
                tmpEdit = True
            End If
        Else
            If compareObjectEdit(obj, Nothing) Then
                tmpEdit = True
            End If
        End If
        If tmpEdit Then
            Dim r As DialogResult = MessageBox.Show(ModMain.m_MsgAskSaveBeforeExit, "Thông báo", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case r
                ' Cancel keeps the form open. Yes keeps it open only if Save fails. No closes the
                ' form and discards the edits.
                Case Windows.Forms.DialogResult.Cancel : e.Cancel = True
                Case Windows.Forms.DialogResult.Yes
                    If Save() = False Then
                        e.Cancel = True
                    End If
                Case Windows.Forms.DialogResult.No
            End Select
        End If
    End Sub

    Private Sub FrmNewObjectGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 opens help topic 26. F2 and F4 go through the buttons' click handlers, so the
        ' same rights and validation apply.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(26)
        Else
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
                If e.KeyCode = Keys.L Then FormatLang()
            End If
        End If
    End Sub

    Private Sub FrmNewObjectGroup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ModMain.m_Lang <> 1 Then LoadLang(ModMain.m_Lang)
        Me.BackColor = ModMain.m_sysColor
        Me.Text = ModMain.Formtitle
        Me.Icon = My.Resources.TorbeVia_logo

        ' The combo is loaded here only in new-record state. LoadInfo loads it itself and sets
        ' txtIDSort to the record's ordinal.
        If Me.txtIDSort.Text = "0" Then
            LoadCombo()
            If showDAL Then
                Me.btnSaveClose.Visible = False
            End If
        End If
        Security()
    End Sub

    Private Sub Security()
        Dim tmpSec As MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 26)
        f_SecA = tmpSec.A
        f_SecE = tmpSec.U
        ' With neither the add right nor the update right, both save buttons are disabled. Save
        ' also checks the matching right again on each call.
        If f_SecA = False And f_SecE = False Then
            Me.btnSave.Enabled = False
            Me.btnSaveClose.Enabled = False
        End If
        ' The price-level link and combo are hidden when m_sVesion is "s", compared
        ' case-insensitively.
        If ModMain.m_sVesion.ToLower = "s" Then
            Me.LinkPriceLevel.Visible = False
            Me.cboPriceLevel.Visible = False
        Else
            Me.LinkPriceLevel.Visible = True
            Me.cboPriceLevel.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Sets txtIDSort back to "0" so the next btnSave click is handled as a new record. The
    ''' price-level combo is left unchanged.
    ''' </summary>
    Private Sub ClearInfo()
        Me.txtIDSort.Text = "0"
        Me.txtSID.Text = ""
        Me.txtGroup_ID.Text = ""
        Me.txtName.Text = ""
        Me.txtNote.Text = ""
        Me.txtGroup_ID.Focus()
    End Sub

    Public Sub LoadInfo(ByVal SID As String)
        LoadCombo()
        Dim obj = b.getInfo(SID)
        ' If no record matches SID, the form stays blank and behaves as a new-record form.
        If obj.s_ID = "" Then
            Exit Sub
        End If
        Me.txtIDSort.Text = obj.i_Ordinal
        Me.txtSID.Text = obj.s_ID
        Me.txtGroup_ID.Text = obj.s_ObjectGroup_ID
        Me.txtName.Text = obj.s_Name
        Me.txtNote.Text = obj.s_Note
        If obj.s_PriceLevel <> "" Then
            Me.cboPriceLevel.Value = obj.s_PriceLevel
        End If
        Me.btnSaveClose.Visible = False
    End Sub

    Private Sub LoadLang(ByVal lang As Integer)
        ModMain.clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Binds the price-level list, showing s_Name and storing s_ID.
    ''' </summary>
    Private Sub LoadCombo()

        Me.cboPriceLevel.DisplayMember = "s_Name"
        Me.cboPriceLevel.ValueMember = "s_ID"
        Dim _dtGroup As DataTable = bo.getListPriceLevel()
        If ModMain.m_Lang <> 1 Then
            ' When the language is not 1, the first row's name is replaced with m_AddNew. This is
            ' the row that InitializeLayout highlights.
            If _dtGroup.Rows.Count > 0 Then
                _dtGroup.Rows(0)("s_Name") = m_AddNew
            End If
        End If

        Me.cboPriceLevel.DataSource = _dtGroup
        ' A null combo value is set to "", so later string comparisons do not see Nothing.
        If Me.cboPriceLevel.Value Is Nothing Then
            Me.cboPriceLevel.Value = ""
        End If
    End Sub
    Private Sub SetVersion()
        If ModMain.m_sVesion.ToLower = "s" Then
            Me.LinkPriceLevel.Visible = True
            Me.cboPriceLevel.Value = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True if any of the three fields differs. When m2 is Nothing, it returns True if any
    ''' field is non-empty; for example, a blank form with only the note "x" returns True.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_ObjectGroups, ByVal m2 As MLS_ObjectGroups) As Boolean
        If m2 IsNot Nothing Then
            If m1.s_ObjectGroup_ID <> m2.s_ObjectGroup_ID Then Return True
            If m1.s_Name <> m2.s_Name Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
        Else
            If m1.s_ObjectGroup_ID <> "" Then Return True
            If m1.s_Name <> "" Then Return True
            If m1.s_Note <> "" Then Return True
        End If
        Return False
    End Function

    Private Function setInfo() As MLS_ObjectGroups
        Dim obj As New MLS_ObjectGroups
        obj.UID = ModMain.m_UIDLogin
        obj.s_ID = Me.txtSID.Text
        obj.s_ObjectGroup_ID = Me.txtGroup_ID.Text.Trim
        obj.s_Name = Me.txtName.Text
        obj.s_Note = Me.txtNote.Text
        ' Both a null value and the "-1" entry are stored as "" (no price level).
        obj.s_PriceLevel = IIf((Me.cboPriceLevel.Value Is Nothing Or Me.cboPriceLevel.Value = "-1"), "", Me.cboPriceLevel.Value)
        Return obj
    End Function

    ''' <summary>
    ''' Checks run in this order and stop at the first failure, focusing the field at fault. The
    ''' duplicate check passes txtSID so that the record being edited is not counted against itself.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If Me.txtGroup_ID.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã đối tượng!", 181)
            Me.txtGroup_ID.Focus()
            Return False
        End If
        'nếu trùng mã
        If b.CheckDulicate(Me.txtGroup_ID.Text.Trim, Me.txtSID.Text) = True Then
            ShowMsgMultiLang("Mã nhóm đối tượng bị trùng!", 183)
            Me.txtGroup_ID.Focus()
            Return False
        End If
        If Me.txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên nhóm đối tượng!", 184)
            Me.txtName.Focus()
            Return False
        End If
        ' A blank or non-numeric sort value is reset to "0" instead of being rejected.
        If Me.txtIDSort.Text = "" Or Not IsNumeric(Me.txtIDSort.Text) Then
            Me.txtIDSort.Text = "0"
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True when HQ sending is off. The shared upload client is created on first use and
    ''' then reused through ModMain. insertTblDownload runs only after a successful upload.
    ''' </summary>
    Private Function UpLoadHQ(ByVal ID As String) As Boolean
        Dim upload As Boolean = True
        If ModMain.m_isSendHQ Then
            If ModMain.clsUploadHQ Is Nothing Then
                ModMain.clsUploadHQ = New TorbeVia.TransHQ.ClsUpload(ModMain.m_Srv, ModMain.m_UID, ModMain.m_PWD, ModMain.m_DB)
            End If
            upload = ModMain.clsUploadHQ.UploadGroupObject(ID)
            If upload Then
                ModMain.insertTblDownload()
            End If
        End If

        Return upload
    End Function

    Function Save() As Boolean
        ' New records need the add right and show a message. Edits without the update right return
        ' False with no message.
        If Me.txtSID.Text = "" And f_SecA = False Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền thêm mới!", 8)
            Return False
        End If
        If Me.txtSID.Text <> "" And f_SecE = False Then Return False
        ' Exit Function returns the default False, so the callers treat a failed validation like a
        ' failed save.
        If CheckOK() = False Then Exit Function
        Dim obj = setInfo()
        Dim strNote As String = ""
        ' The log text is in Vietnamese for language 1. Other languages use language events 36
        ' (add) or 37 (edit), with the code in parentheses.
        If obj.s_ID = "" Then
            If ModMain.m_Lang = 1 Then
                strNote = "Thêm mới nhóm đối tượng có mã '" & obj.s_ObjectGroup_ID & "'"
            Else
                strNote = ModMain.clsLang.getLangEvent(ModMain.m_Lang, 36) & "(" & obj.s_ObjectGroup_ID & ")"
            End If
        Else
            If ModMain.m_Lang = 1 Then
                strNote = "Hiệu chỉnh nhóm đối tượng có mã '" & obj.s_ObjectGroup_ID & "'"
            Else
                strNote = ModMain.clsLang.getLangEvent(ModMain.m_Lang, 37) & "(" & obj.s_ObjectGroup_ID & ")"
            End If
        End If

        If b.UPDATEDB(obj, False) Then
            UpdateEvent(ModMain.m_UIDLogin, strNote, ModMain.TypeEvents.Update, "", "")
            keySelect = obj.s_ID
            ' The upload result is ignored here, so Save still returns True when the HQ upload
            ' fails.
            UpLoadHQ(obj.s_ID)
            Return True
        Else

        End If
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Save() Then
            ' "0" marks new-record state: the form is cleared for the next entry and stays open
            ' unless showDAL is set. An edited record closes after saving.
            If Me.txtIDSort.Text = "0" Then
                ClearInfo()
                If showDAL Then
                    Me.Close()
                End If
                ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
            Else
                ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' ClearInfo runs before Close so the FormClosing check finds no pending changes and does not
    ''' prompt.
    ''' </summary>
    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If Save() Then
            ClearInfo()
            Me.Close()
            ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
        End If
    End Sub

    Private Sub txtGroup_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGroup_ID.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtName.Focus()
        End If
    End Sub

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtNote.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter is handled by both the KeyDown and the KeyPress handlers of this box, and both move
    ''' focus to the name field.
    ''' </summary>
    Private Sub txtGroup_ID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGroup_ID.KeyPress
        If e.KeyChar = Chr(13) Then
            Me.txtName.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Opens the price-level list with its Select menu item shown. The combo is then rebound so
    ''' that levels added there appear, and the returned ID is selected, or the value is cleared if
    ''' none was returned.
    ''' </summary>
    Private Sub LinkPriceLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkPriceLevel.Click
        Dim frm As New frmPricelevel
        frm.ctMenu.Items("T_Select").Visible = True
        Dim strRe As String = frm.ShowDialog(True)
        Me.cboPriceLevel.DataSource = bo.getListPriceLevel
        If strRe <> "" Then
            Me.cboPriceLevel.Value = strRe
        Else
            Me.cboPriceLevel.Value = Nothing
        End If
    End Sub

    Private Sub cboPriceLevel_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPriceLevel.AfterCloseUp
        If Me.cboPriceLevel.Value Is Nothing Then Exit Sub
        ' Choosing the "-1" entry opens the new price level form. This needs the add right on
        ' permission function 25; without it the "-1" value stays, and setInfo saves it as "".
        If Me.cboPriceLevel.Value = "-1" Then
            Dim tmpSec As MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 25)
            If tmpSec.A = False Then
                ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền thêm mới!", 8)
                Exit Sub
            End If
            Dim f As New FrmNewPriceLevel
            Dim strRe As String = f.ShowDialog(True)
            If strRe <> "" Then
                Dim tb As DataTable = bo.getListPriceLevel
                Me.cboPriceLevel.DataSource = tb
                Me.cboPriceLevel.Value = strRe
            Else
                Me.cboPriceLevel.Value = Nothing
            End If

        End If
    End Sub

    ''' <summary>
    ''' Hides every column except f_Percent and s_Name, then sizes those two columns. Any exception
    ''' is ignored, so a missing column leaves the layout partly applied.
    ''' </summary>
    Private Sub cboPriceLevel_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPriceLevel.InitializeLayout
        Try
            If Me.cboPriceLevel.DataSource Is Nothing Then
                Exit Sub
            End If
            Dim i As Integer
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            e.Layout.Bands(0).Columns("f_Percent").Hidden = False
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
            If Me.cboPriceLevel.Rows.Count > 0 Then
                Me.cboPriceLevel.Rows(0).Appearance.BackColor = Color.LightCyan
            End If

            Me.cboPriceLevel.DisplayLayout.Bands(0).Columns("f_Percent").PerformAutoResize(4)
            Me.cboPriceLevel.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboPriceLevel_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPriceLevel.Validated
        ' Warns when text has been typed but matches no list row, and returns focus to the combo.
        ' Empty text is accepted as no price level.
        If IIf(Me.cboPriceLevel.SelectedRow Is Nothing, 0, 1) = 0 Then
            If Me.cboPriceLevel.Text.Trim = "" Then
                Exit Sub
            End If
            MessageBox.Show("Mức giá " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.cboPriceLevel.Focus()
        Else
        End If
    End Sub


#End Region

    
End Class
