' A dialog for adding or editing one district record: a code, an ordinal, a name, a province
' picked from a combo filtered by a nation combo, and a note. Field values go through setInfo into
' an MDistrict, are checked by CheckOK and written by SAVE through the BDistrict object b. SAVE
' then logs an event and may upload the record to HQ. txtSID holds the mode: it is empty for a new
' record and filled once LoadInfo has run, and Security, the close check and btnSave all branch on
' it. A combo row whose s_ID is '-1' acts as an "add new" entry that opens a creation dialog
' instead of being kept as a value.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Public Class frmNewDistrict

#Region "Variables"
    ''' <summary>
    ''' Every read and write goes through b; WithEvents lets b__errorRaise show the messages b
    ''' raises through _errorRaise.
    ''' </summary>
    Private WithEvents b As New BDistrict
    Private sProvince_ID As String = ""
    ''' <summary>
    ''' Set by ShowDialog(fEdit). When True, Load hides btnSaveClose and btnSave closes the form
    ''' after the first record is added.
    ''' </summary>
    Private showDAL As Boolean = False
    ''' <summary>
    ''' Filled from obj.s_ID after a successful SAVE and returned by ShowDialog; it stays empty when
    ''' nothing was saved.
    ''' </summary>
    Dim keySelect As String = ""
#End Region

#Region "Security"
    ''' <summary>
    ''' Add right (A) and update right (U) of function 15, filled by Security when the form loads.
    ''' </summary>
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
#End Region

#Region "Init"
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ' Show error.
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal Province_ID As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        sProvince_ID = Province_ID

    End Sub


    ''' <summary>
    ''' new dialog
    ''' </summary>
    ''' <param name="fEdit">True: show button luu</param>
    Public Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        MyBase.ShowDialog()
        Return keySelect
    End Function

    ''' <summary>
    ''' Runs on every activation, not just the first, so focus returns to the code box whenever the
    ''' dialog is brought forward.
    ''' </summary>
    Private Sub FrmNewDistrict_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtDistrict_ID.Select()
    End Sub
#End Region

#Region "Event Form"

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Compares the fields with the stored record, or with an empty record in add mode, and asks
    ''' before closing only if something differs. Cancel keeps the form open, Yes keeps it open if
    ''' SAVE fails, and No closes without saving. For example, editing only the note returns True
    ''' from compareObjectEdit and prompts, while a new form where only a province was chosen closes
    ''' silently.
    ''' </summary>
    Private Sub FrmNewDistrict_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If f_AskSave = False Then
            e.Cancel = False
            Return
        End If
        ' setInfo also rewrites a non-numeric ordinal box to "0", so this check can change the
        ' displayed ordinal.
        Dim obj As MDistrict = setInfo()
        Dim has As Boolean = False
        If txtSID.Text <> "" Then
            ' Reads the record again so the comparison is against its stored state, not against
            ' what was loaded when the form opened.
            Dim objCur As MDistrict = b.getInfo(txtSID.Text)
            If Me.compareObjectEdit(obj, objCur) Then
                has = True
            End If
        Else
            If Me.compareObjectEdit(obj, Nothing) Then
                has = True
            End If
        End If
        If (has) Then
            Dim iRes As DialogResult = ShowMsgYesNoCancel(m_MsgAskSaveBeforeExit, m_MsgCaption)
            If iRes = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            ElseIf iRes = Windows.Forms.DialogResult.Yes Then
                If Not SAVE() Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+F1 is tested before the plain F keys. F2 and F4 go through PerformClick, so they follow
    ''' the buttons' visible and enabled state set by Load, LoadInfo and Security. Escape closes
    ''' through the FormClosing check.
    ''' </summary>
    Private Sub frmNewDistrict_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(15)
        ElseIf (e.KeyCode = Keys.F2) Then
            btnSave.PerformClick()
        ElseIf (e.KeyCode = Keys.F4) Then
            btnSaveClose.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.Control = True Then
            If (e.KeyCode = Keys.L) Then
                FormatLang()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Combos are bound here only in add mode; in edit mode LoadInfo has already bound them and
    ''' filled txtSID before the form is shown.
    ''' </summary>
    Private Sub FrmNewDistrict_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        If txtSID.Text = "" Then
            Me.cboProvince.DisplayMember = "s_Name"
            Me.cboProvince.ValueMember = "s_ID"
            Me.cboProvince.DataSource = b.getListProvince()

            Me.cboNation.DisplayMember = "s_Name"
            Me.cboNation.ValueMember = "s_ID"
            Me.cboNation.DataSource = b.getListNation()
            ' Selects the second nation row, the first one after the row that InitializeLayout
            ' highlights, when there are at least two rows.
            If cboNation.Rows.Count >= 2 Then cboNation.Rows(1).Selected = True
            If showDAL Then
                Me.btnSaveClose.Visible = False
            End If
            GetMaxOrderNo()
        End If
        ' This runs after the combos are bound, so LoadLang can rename the '-1' rows.
        If m_Lang <> 1 Then
            Call LoadLang(m_Lang)
        End If
        Security()
    End Sub
#End Region

#Region "Security"
    ''' <summary>
    ''' Reads the rights of function 15 for the logged-in user. It must run after LoadInfo has set
    ''' txtSID, because the mode decides which right counts.
    ''' </summary>
    Private Sub Security()
        Dim func As MFuncRight = getPermitFunc(m_UIDLogin, 15)
        f_SecA = func.A
        f_SecE = func.U

        ' Buttons are disabled when the right for the current mode (add or update) is missing.
        If (Me.txtSID.Text = "" And f_SecA = False) Or (Me.txtSID.Text <> "" And f_SecE = False) Then
            Me.btnSave.Enabled = False
            Me.btnSaveClose.Enabled = False
        End If

    End Sub
#End Region

#Region "Function"
    ''' <summary>
    ''' Proposes the next ordinal: if b.GetMaxOrderNo returns 12, the box shows 13.
    ''' </summary>
    Private Sub GetMaxOrderNo()
        Me.txtOrdinal.Text = b.GetMaxOrderNo() + 1
    End Sub

    ''' <summary>
    ''' Returns the form to add mode for the next entry. Emptying txtSID switches the mode, and a
    ''' fresh ordinal is fetched.
    ''' </summary>
    Private Sub ClearInfo()
        Me.txtIDSort.Text = "0"
        Me.txtSID.Text = ""
        GetMaxOrderNo()
        Me.txtDistrict_ID.Text = ""
        Me.txtName.Text = ""
        cboNation.Value = Nothing
        Me.cboProvince.Value = Nothing
        Me.txtNote.Text = ""
        Me.txtDistrict_ID.Focus()
    End Sub

    ''' <summary>
    ''' Meant to be called by the owner before ShowDialog. It binds both combos itself, fills the
    ''' fields from the stored record, and switches to edit mode by filling txtSID.
    ''' </summary>
    Public Sub LoadInfo(ByVal SID As String)
        Dim obj As MDistrict = b.getInfo(SID)
        Me.cboProvince.DisplayMember = "s_Name"
        Me.cboProvince.ValueMember = "s_ID"
        Me.cboProvince.Value = ""
        Me.cboProvince.DataSource = b.getListProvince()
        Me.cboNation.DisplayMember = "s_Name"
        Me.cboNation.ValueMember = "s_ID"
        Me.cboNation.Value = ""
        Me.cboNation.DataSource = b.getListNation()

        ' The stored ordinal goes into both the ordinal box and txtIDSort.
        Me.txtOrdinal.Text = obj.i_Ordinal
        Me.txtIDSort.Text = obj.i_Ordinal
        Me.txtSID.Text = obj.s_ID
        Me.txtDistrict_ID.Text = obj.s_District_ID
        Me.txtName.Text = obj.s_Name
        If Not obj.s_Province_ID = "" Then
            Me.cboProvince.Value = obj.s_Province_ID
        End If
        ' The nation is taken from the province row that was just selected, so the nation combo
        ' matches the record's province.
        If Not Me.cboProvince.ActiveRow Is Nothing Then
            Me.cboNation.Value = Me.cboProvince.ActiveRow.Cells("s_Nation_ID").Value
        End If
        ' Setting the nation fires cboNation_ValueChanged, which refilters provinces and activates
        ' another row. The province is therefore set a second time to restore the record's own
        ' value.
        If Not obj.s_Province_ID = "" Then
            Me.cboProvince.Value = obj.s_Province_ID
        End If

        Me.txtNote.Text = obj.s_Note
        ' Save-and-close is hidden whenever a record is being edited.
        Me.btnSaveClose.Visible = False
    End Sub

    ''' <summary>
    ''' Returns True at the first differing field. With m2 Nothing, only a non-empty code, name or
    ''' note counts as a change; province and ordinal are ignored in that case.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MDistrict, ByVal m2 As MDistrict) As Boolean
        Dim has As Boolean = False
        If Not m2 Is Nothing Then
            If Not m1.s_District_ID = m2.s_District_ID Then
                Return True
            End If
            If Not m1.s_Name = m2.s_Name Then
                Return True
            End If
            If Not m1.s_Province_ID = m2.s_Province_ID Then
                Return True
            End If
            If Not m1.s_Note = m2.s_Note Then
                Return True
            End If
            If Not m1.i_Ordinal = m2.i_Ordinal Then
                Return True
            End If
        Else
            If Not m1.s_District_ID = "" Then
                Return True
            End If
            If Not m1.s_Name = "" Then
                Return True
            End If
            If Not m1.s_Note = "" Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Builds an MDistrict from the controls. A non-numeric ordinal such as "abc" is replaced by
    ''' "0" in the box itself before conversion. The code is trimmed but the name and note are kept
    ''' as typed.
    ''' </summary>
    Private Function setInfo() As MDistrict
        Dim obj As New MDistrict
        obj.s_ID = txtSID.Text
        If Not IsNumeric(txtOrdinal.Text) Then txtOrdinal.Text = "0"
        obj.i_Ordinal = CDec(txtOrdinal.Text)
        obj.s_District_ID = txtDistrict_ID.Text.Trim()
        obj.s_Name = txtName.Text
        obj.s_Province_ID = CStr(cboProvince.Value)
        obj.s_Note = txtNote.Text
        Return obj
    End Function
#End Region

#Region "Check Method"
    ''' <summary>
    ''' Checks run in order, and the first failure shows its message, moves focus to the offending
    ''' control and returns False. The duplicate check receives the current s_ID along with the
    ''' trimmed code. A province value of Nothing, "" or the "-1" add-entry is rejected.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtDistrict_ID.Text.Trim() = "" Then
            ShowMsgMultiLang("Nhập mã Quận - Huyện !", 37)
            txtDistrict_ID.Focus()
            Return False
        ElseIf b.CheckDulicate(txtDistrict_ID.Text.Trim(), txtSID.Text) Then
            ShowMsgMultiLang("Mã Quận - Huyện đã tồn tại !", 38)
            txtDistrict_ID.Focus()
            Return False
        ElseIf txtName.Text.Trim() = "" Then
            ShowMsgMultiLang("Nhập tên Quận - Huyện !", 39)
            txtName.Focus()
            Return False
        ElseIf (cboProvince.Value Is Nothing) Then
            ShowMsgMultiLang("Chưa chọn tên Tỉnh thành !", 864)
            cboProvince.Focus()
            Return False
        ElseIf (cboProvince.Value = "" Or cboProvince.Value = "-1") Then
            ShowMsgMultiLang("Chưa chọn tên Tỉnh thành !", 864)
            cboProvince.Focus()
            Return False
        ElseIf txtIDSort.Text = "" Or Not IsNumeric(txtIDSort.Text) Then
            txtIDSort.Text = "0"
        End If
        Return True
    End Function
#End Region

#Region "SAVE"
    ''' <summary>
    ''' Works only when m_isSendHQ is set. It creates the shared clsUploadHQ on first use and reuses
    ''' it afterward, and reports success when sending is off. SAVE does not look at the returned
    ''' value.
    ''' </summary>
    Private Function UpLoadHQ(ByVal ID As String) As Boolean
        If m_isSendHQ = True Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            Return clsUploadHQ.UploadDistrict(ID)
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Validates, builds the record and writes it through b.UPDATEDB. Only on success does it log
    ''' the event, record keySelect and attempt the HQ upload.
    ''' </summary>
    Private Function SAVE() As Boolean
        If CheckOK() = False Then Return False
        Dim obj As MDistrict = setInfo()
        Dim Action As String = ""
        If b.UPDATEDB(obj) Then

            If obj.s_ID = "" Then
                ' A blank s_ID selects the "add" wording, language event 8 outside m_Lang 1, and
                ' any other value selects the "edit" wording, event 9. Either text ends with the
                ' code in quotes, for example 'Q1'.
                If m_Lang = 1 Then
                    Action = CStr(IIf(obj.s_ID = "", "Thêm mới quận huyện có mã '" & obj.s_District_ID & "'", "Hiệu chỉnh quận huyện có mã '" & obj.s_District_ID & "'"))
                Else
                    Action = CStr(IIf(obj.s_ID = "", clsLang.getLangEvent(m_Lang, 8) & " '" & obj.s_District_ID & "'", clsLang.getLangEvent(m_Lang, 9) & " '" & obj.s_District_ID & "'"))
                End If
            Else
                If m_Lang = 1 Then
                    Action = CStr(IIf(obj.s_ID = "", "Thêm mới quận huyện có mã '" & obj.s_District_ID & "'", "Hiệu chỉnh quận huyện có mã '" & obj.s_District_ID & "'"))
                Else
                    Action = CStr(IIf(obj.s_ID = "", clsLang.getLangEvent(m_Lang, 8) & " '" & obj.s_District_ID & "'", clsLang.getLangEvent(m_Lang, 9) & " '" & obj.s_District_ID & "'"))
                End If
            End If
            UpdateEvent(m_UIDLogin, Action, CType(2, TypeEvents), "", "")
            keySelect = obj.s_ID
            UpLoadHQ(obj.s_ID)
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "Multi Language"
    ''' <summary>
    ''' Opens the language-format form with this form passed in the seventh argument position.
    ''' </summary>
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Translates the controls first, then writes text from clsLang.getLang(iLang, 1) into the code
    ''' column of each combo's '-1' row. That code column is one of the two columns InitializeLayout
    ''' leaves visible.
    ''' </summary>
    Private Sub LoadLang(ByVal iLang As Integer)
        clsLang.FormatLang(iLang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        If Not Me.cboNation.DataSource Is Nothing Then
            Dim tb As DataTable = CType(Me.cboNation.DataSource, DataTable)
            Dim rows() As DataRow = tb.Select("s_ID='-1'")
            If rows.Length > 0 Then
                rows(0).Item("s_Nation_ID") = clsLang.getLang(iLang, 1)
            End If
        End If
        If Not Me.cboProvince.DataSource Is Nothing Then
            Dim tb As DataTable = CType(Me.cboProvince.DataSource, DataTable)
            Dim rows() As DataRow = tb.Select("s_ID='-1'")
            If rows.Length > 0 Then
                rows(0).Item("s_Province_ID") = clsLang.getLang(iLang, 1)
            End If
        End If
    End Sub

#End Region

#Region "Action Event "
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SAVE() Then
            ' An empty txtSID marks add mode: ClearInfo clears it, and LoadInfo fills it. In add
            ' mode the form is cleared for the next entry; otherwise it closes after saving.
            If Me.txtSID.Text = "" Then
                Me.ClearInfo()
                ' Opened through ShowDialog(True), the form closes after the first added record so
                ' the caller receives keySelect.
                If showDAL Then
                    Me.Close()
                End If
                ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
            Else
                ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If SAVE() Then
            ' ClearInfo runs before Close and empties the code, name and note with txtSID blank,
            ' so the FormClosing comparison finds no change and does not prompt.
            Me.ClearInfo()
            Me.Close()
            ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' kiểm tra nếu cọn thêm mới thì ở trong
    ''' </summary>
    Private Sub cmbProvince_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProvince.AfterCloseUp
        ' The nation filter is reapplied after the list closes. Picking the "-1" row requires the
        ' add right of function 14 and opens FrmNewProvince with the current nation. A returned
        ' key rebinds the list and selects the new province; otherwise the selection is cleared so
        ' "-1" is never kept as the value.
        Dim filter As String = getFilter()
        FilterOwnerCombo_CloseUp(CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo), filter)
        If Me.cboProvince.Value Is Nothing Then Exit Sub
        If Me.cboProvince.Value = "-1" Then
            Dim func As MFuncRight = getPermitFunc(m_UIDLogin, 14)
            If func.A = False Then
                ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption)
                Exit Sub
            End If
            Dim sNation_ID As String = ""
            If Not Me.cboNation.Value Is Nothing Then
                sNation_ID = CStr(Me.cboNation.Value)
            End If
            Dim frm As New FrmNewProvince()
            Dim sKey As String = frm.ShowDialog(True, sNation_ID)
            If Not sKey = "" Then
                Me.cboProvince.DataSource = b.getListProvince()
                Me.cboProvince.Value = sKey
            Else
                Me.cboProvince.Value = Nothing
            End If
        End If

    End Sub


    ''' <summary>
    ''' Does nothing while unbound. Otherwise it hides every column except name and province code,
    ''' and highlights the first row.
    ''' </summary>
    Private Sub cmbProvince_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboProvince.InitializeLayout
        If Me.cboProvince.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Province_ID").Hidden = False
        If Me.cboProvince.Rows.Count > 0 Then
            Me.cboProvince.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
    End Sub
    ''' <summary>
    ''' Enter moves on to the province. Any other key opens the dropdown; arrow keys leave the
    ''' current filter, and every other key resets it to "", with Escape also clearing the typed
    ''' text.
    ''' </summary>
    Private Sub cboNation_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboNation.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.cboProvince.Focus()
            Case Else
                If Not Me.cboNation.IsDroppedDown Then
                    Me.cboNation.ToggleDropdown()
                End If
                Select Case e.KeyCode
                    Case Keys.Delete, Keys.Back
                        'reset filter
                        FilterOwnerCombo(Me.cboNation, "")

                    Case Keys.Up, Keys.Left, Keys.Down, Keys.Right
                        'keep filter
                    Case Keys.Escape
                        Me.cboNation.Text = ""
                        FilterOwnerCombo(Me.cboNation, "")

                    Case Else
                        FilterOwnerCombo(Me.cboNation, "")
                End Select
        End Select
    End Sub
    Private Sub cboProvince_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProvince.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.txtNote.Focus()
            Case Else
                If Not Me.cboProvince.IsDroppedDown Then
                    Me.cboProvince.ToggleDropdown()
                End If
                Select Case e.KeyCode
                    Case Keys.Delete, Keys.Back
                        'reset filter
                        FilterOwnerCombo(Me.cboProvince, "")

                    Case Keys.Up, Keys.Left, Keys.Down, Keys.Right
                        'keep filter
                    Case Keys.Escape
                        Me.cboProvince.Text = ""
                        FilterOwnerCombo(Me.cboProvince, "")

                    Case Else
                        FilterOwnerCombo(Me.cboProvince, "")
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Clearing the nation clears the province. Otherwise the province table is filtered to the
    ''' "-1" row plus that nation's provinces, and the second row is activated. If only one row
    ''' remains, for example just the "-1" row, the province is cleared.
    ''' </summary>
    Private Sub cboNation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNation.ValueChanged
        If Me.cboNation.Value Is Nothing Then
            Me.cboProvince.Value = Nothing
            Exit Sub
        Else
            If Me.cboNation.Value = "" Then
                Me.cboProvince.Value = Nothing
                Exit Sub
            End If
        End If
        Dim dt As DataTable = CType(Me.cboProvince.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim filter As String = getFilter()
        dt.DefaultView.RowFilter = filter
        If Me.cboProvince.Rows.Count > 1 Then
            Me.cboProvince.Rows(1).Activate()
        Else
            Me.cboProvince.Value = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Always keeps the "-1" row. For nation VN the result is s_ID='-1' or s_Nation_ID='VN', and a
    ''' quote in the value is doubled, so O'X becomes 'O''X'. A nation of "-1" or Nothing leaves
    ''' only the "-1" row.
    ''' </summary>
    Private Function getFilter() As String
        Dim filter As String = "s_ID='-1'"
        If Not Me.cboNation.Value Is Nothing AndAlso Me.cboNation.Value <> "-1" Then
            filter &= " or s_Nation_ID='" & Me.cboNation.Value.ToString.Replace("'", "''") & "'"
        End If
        Return filter
    End Function
    ''' <summary>
    ''' Same layout rule as the province combo; the two visible columns are also auto-sized.
    ''' </summary>
    Private Sub cboNation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboNation.InitializeLayout
        If Me.cboNation.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Nation_ID").Hidden = False
        If Me.cboNation.Rows.Count > 0 Then
            Me.cboNation.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Nation_ID").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' The filter is cleared when the list closes. Picking "-1" requires the add right of function
    ''' 13 and opens frmNewNationalities. A returned key rebinds and selects it; otherwise the value
    ''' is cleared.
    ''' </summary>
    Private Sub cboNation_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNation.AfterCloseUp
        FilterOwnerCombo_CloseUp(CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo), "")
        If Me.cboNation.Value Is Nothing Then Exit Sub
        If Me.cboNation.Value = "" Then Exit Sub
        'add new
        If Me.cboNation.Value = "-1" Then
            Dim func As MFuncRight = getPermitFunc(m_UIDLogin, 13)
            If func.A = False Then
                ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption)
                Exit Sub
            End If
            Dim frm As New frmNewNationalities()
            Dim sKey As String = frm.ShowDialog(True)
            If (sKey <> "") Then
                Me.cboNation.DataSource = b.getListNation()
                Me.cboNation.Value = sKey
            Else
                Me.cboNation.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus through the fields: code, ordinal, name, nation, then province and note
    ''' through the combo KeyUp handlers.
    ''' </summary>
    Private Sub txtDistrict_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDistrict_ID.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtOrdinal.Focus()
        End If
    End Sub
    Private Sub txtOrdinal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrdinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtName.Focus()
        End If
    End Sub
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboNation.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Every key except Enter goes through clsu.UltraTextBox_KeyPress. If the code comes back as 0,
    ''' the key is marked handled and never reaches the box.
    ''' </summary>
    Private Sub txtOrdinal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOrdinal.KeyPress
        Dim KeyChar As Short = Asc(e.KeyChar)
        If Not KeyChar = Keys.Enter Then
            clsu.UltraTextBox_KeyPress(KeyChar, txtOrdinal)
            If KeyChar = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the nation list as a picker, with its toolbar, bottom label text and delete menu item
    ''' hidden. A returned id rebinds the combo and selects that id.
    ''' </summary>
    Private Sub LinkNation_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNation.LinkClicked
        If Me.cboNation.Rows.Count = 0 Then Exit Sub
        Dim frm As New frmNationalities()
        frm.tbManager.Visible = False
        frm.UltraLabel2.Text = ""
        frm.ctMenu.Items("T_DEL").Visible = False
        Dim id As String = frm.ShowDialog(True)
        If Not id = "" Then
            Me.cboNation.DataSource = b.getListNation()
            Me.cboNation.Value = id
        End If
    End Sub
    ''' <summary>
    ''' Same picker flow for provinces. The row filter is removed so the chosen province can be
    ''' found whatever nation is selected, and the nation is then taken from its row.
    ''' </summary>
    Private Sub LinkProvince_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkProvince.LinkClicked
        If Me.cboProvince.Rows.Count = 0 Then Exit Sub
        Dim frm As New FrmProvince()
        frm.tbManager.Visible = False
        frm.LabelBottom.Text = ""
        frm.ctMenu.Items("T_DEL").Visible = False
        Dim id As String = frm.ShowDialog(True)
        If Not id = "" Then
            Me.cboProvince.DataSource = b.getListProvince()
            Dim dt As DataTable = CType(Me.cboProvince.DataSource, DataTable)
            dt.DefaultView.RowFilter = Nothing
            Me.cboProvince.Value = id
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.cboProvince.ActiveRow
            If row Is Nothing Then Exit Sub
            Me.cboNation.Value = row.Cells("s_Nation_ID").Value
            ' Set again because cboNation_ValueChanged refilters and may move or clear the value.
            Me.cboProvince.Value = id
        End If
    End Sub

    ''' <summary>
    ''' Text typed into the combo that matches no row shows a message and pulls focus back to the
    ''' combo.
    ''' </summary>
    Private Sub cboNation_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNation.Validated
        If Me.cboNation.SelectedRow Is Nothing AndAlso Not Me.cboNation.Text.Trim() = "" Then
            If m_Lang = 1 Then
                ShowMsg("Quốc gia " & My.Resources.ResBMS.Info, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 269) & " " & clsLang.getLang(m_Lang, 479), m_MsgCaption)
            End If
            Me.cboNation.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the province combo, with the province wording.
    ''' </summary>
    Private Sub cboProvince_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProvince.Validated
        If Me.cboProvince.SelectedRow Is Nothing AndAlso Not Me.cboProvince.Text.Trim() = "" Then
            If m_Lang = 1 Then
                ShowMsg("Tỉnh thành " & My.Resources.ResBMS.Info, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 40) & " " & clsLang.getLang(m_Lang, 479), m_MsgCaption)
            End If
            Me.cboProvince.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The "#,##0" pattern is applied while typing and again when focus leaves the box.
    ''' </summary>
    Private Sub txtOrdinal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrdinal.ValueChanged
        clsu.UltraTextBox_Change("#,##0", txtOrdinal)
    End Sub

    Private Sub txtOrdinal_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOrdinal.Leave
        clsu.UltraTextBox_LostFocus("#,##0", txtOrdinal)
    End Sub
#End Region

End Class
