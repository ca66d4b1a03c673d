''' <summary>
''' A dialog for adding or editing one product level record through the B_LevelProduct business
''' object. Callers open it with the ShowDialog overloads, which set the edit flag, parent level and
''' depth before showing and afterwards return the IDs saved while it was open. Fields are filled by
''' LoadInfo or given defaults on Load. setInfo builds a model from the controls, which CheckOK
''' validates and Save persists and logs. On closing, the current model is compared with the stored
''' record, or with an empty one for new entries, and the user is asked whether to save pending
''' changes.
''' </summary>
Public Class frmNewLevelProduct
    Public isAdd As Boolean = True
    ''' <summary>
    ''' When True, the Save-and-close button is hidden for new records, and btnSave closes the form
    ''' after adding instead of clearing it for another entry.
    ''' </summary>
    Private showDAL As Boolean = False
    ''' <summary>
    ''' Each successful Save appends the model's s_ID and a semicolon here. It starts empty, so a
    ''' dialog that saved nothing returns "".
    ''' </summary>
    Private keySelect As String = ""
    Dim i_Level As String = ""
    ''' <summary>
    ''' Depth switch read by Load, LoadInfo, setInfo and compareObjectEdit. 0 and -1 use the group
    ''' combo, and only -1 compares and loads the group when editing.
    ''' </summary>
    Dim lv As Integer = 0
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
    Private WithEvents cls As New BLL.B_LevelProduct

    ''' <summary>
    ''' ShowDialog blocks until the form closes, so keySelect already holds every save made in the
    ''' session when it is returned.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        ShowDialog()
        Return keySelect
    End Function

    ''' <summary>
    ''' lv must be set before ShowDialog, because the Load handler reads it to decide whether the
    ''' group combo gets filled.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean, ByVal Level As String, ByVal l As Integer) As String
        lv = l
        i_Level = Level
        showDAL = fEdit
        ShowDialog()
        Return keySelect
    End Function

    Private Sub frmNewLevelProduct_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtLevel.Focus()
    End Sub

    ''' <summary>
    ''' A Yes answer whose Save fails cancels the close. Cancel also keeps the form open. No closes
    ''' it and discards the edits.
    ''' </summary>
    Private Sub frmNewLevelProduct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim mResult As Model.M_LevelProduct = setInfo()
        Dim fError As Boolean = False
        Dim oldM As Model.M_LevelProduct
        If txtSID.Text <> "" Then
            oldM = cls.getInfo(txtSID.Text)
            ' For existing records only code, name, note and, when lv = -1, group count as
            ' changes, so an edited ordinal alone closes without a prompt.
            If compareObjectEdit(mResult, oldM) Then
                fError = True
            End If
        Else
            If compareObjectEdit(mResult, Nothing) Then
                fError = True
            End If
        End If

        If fError Then
            Dim dr = MessageBox.Show(m_MsgAskSaveBeforeExit, "Thông báo", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case dr
                Case Windows.Forms.DialogResult.Yes
                    If Save() = False Then e.Cancel = True
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
                Case Windows.Forms.DialogResult.No
            End Select
        End If
    End Sub

    Private Sub frmNewLevelProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then LoadLang(m_Lang)
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' An empty txtSID marks a new record. When LoadInfo has already filled the SID, these
        ' defaults are skipped.
        If txtSID.Text = "" Then
            If showDAL = True Then btnSaveClose.Visible = False
            ' Only depths 0 and -1 (any lv <= 0) get the group list.
            If lv <= 0 Then LoadCombo()
            ' New records start with the next ordinal from the business layer.
            txtOrdinal.Text = cls.getNextOrdinal(0)
        End If
    End Sub

    Private Sub Security()
        Dim r = getPermitFunc(m_UIDLogin, NumFunctions.LevelProductDef)
        f_SecA = r.A
        f_SecE = r.U
        ' Saving is disabled only when the user has neither add nor update permission. Either
        ' right alone keeps both buttons enabled.
        If f_SecA = False And f_SecE = False Then
            btnSave.Enabled = False
            btnSaveClose.Enabled = False
        End If
    End Sub

    Private Sub ClearInfo()
        txtSID.Text = ""
        txtLevel.Text = ""
        txtName.Text = ""

        txtNote.Text = ""
        ' The ordinal is refilled rather than blanked, so the next new entry gets a fresh default.
        txtOrdinal.Text = cls.getNextOrdinal(0)
        txtLevel.Focus()
    End Sub

    Public Sub LoadInfo(ByVal SID As String)
        Dim mLevel As Model.M_LevelProduct = cls.getInfo(SID)
        txtSID.Text = mLevel.s_ID
        txtLevel.Text = mLevel.ID
        txtName.Text = mLevel.s_Name
        If lv = -1 Then cboGroupPro.Value = mLevel.s_Group_ID
        cboGroupLevel.Value = mLevel.i_Level
        txtOrdinal.Text = mLevel.i_Ordinal
        txtNote.Text = mLevel.s_Note
    End Sub

    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub LoadCombo()
        cboGroupPro.DisplayMember = "s_Name"
        cboGroupPro.ValueMember = "s_ID"
        ' The value is cleared before binding, then the first row is selected if the list has any.
        cboGroupPro.Value = ""
        cboGroupPro.DataSource = cls.getListGroup
        If Not cboGroupPro.DataSource Is Nothing Then
            If cboGroupPro.Rows.Count > 0 Then
                cboGroupPro.Rows(0).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when m1 differs from m2. For m2 = Nothing, any non-empty code, name or note
    ''' counts; e.g. a new form with only the name "A" typed returns True and triggers the save
    ''' prompt.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As Model.M_LevelProduct, ByVal m2 As Model.M_LevelProduct) As Boolean
        If Not m2 Is Nothing Then
            If m1.ID <> m2.ID Then Return True
            If m1.s_Name <> m2.s_Name Then Return True
            ' Group is compared only at depth -1, matching where LoadInfo loads it.
            If lv = -1 Then If m1.s_Group_ID <> m2.s_Group_ID Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
        Else
            If m1.ID <> "" Then Return True
            If m1.s_Name <> "" Then Return True
            If m1.s_Note <> "" Then Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' lv = 0 and lv = -1 copy the selected group, and lv = 0 also sets i_Level to 0. For lv 1 or 2
    ''' only i_Level is set, and any other lv leaves both at their model defaults.
    ''' </summary>
    Private Function setInfo() As Model.M_LevelProduct
        Dim resultM As New Model.M_LevelProduct
        resultM.s_ID = txtSID.Text
        resultM.ID = txtLevel.Text
        resultM.s_Name = txtName.Text
        resultM.s_Level_ID = i_Level
        If lv = 0 Then
            resultM.s_Group_ID = cboGroupPro.Value
            resultM.i_Level = 0
        ElseIf lv = -1 Then
            resultM.s_Group_ID = cboGroupPro.Value
        ElseIf lv = 1 Then
            resultM.i_Level = 1
        ElseIf lv = 2 Then
            resultM.i_Level = 2
        End If
        resultM.i_Ordinal = txtOrdinal.Text
        resultM.s_Note = txtNote.Text
        Return resultM
    End Function

    ''' <summary>
    ''' The level code is checked before the name. The first empty field shows a localized message
    ''' by key and gets the focus.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtLevel.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã phân cấp!", 978)
            txtLevel.Focus()
            txtLevel.Select()
            Return False
        End If
        If txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên phân cấp!", 979)
            txtName.Focus()
            txtName.Select()
            Return False
        End If
        Return True
    End Function

    Public Function Save() As Boolean
        Dim fSave = False
        Dim message = ""
        ' Exit Function leaves fSave unassigned, so a failed check returns False.
        If CheckOK() = False Then Exit Function
        Dim mProduct As Model.M_LevelProduct = setInfo()
        Dim logMess = ""
        ' An empty s_ID means an insert, which selects the "add" log text instead of the "edit"
        ' one.
        If mProduct.s_ID = "" Then
            logMess = "Thêm mới phân cấp hàng hóa '" & mProduct.s_Name & "'"
        Else
            logMess = "Hiệu chỉnh phân cấp hàng hóa '" + mProduct.s_Name & "'"
        End If
        ' The event is logged and the ID recorded only when UPDATEDB reports success. Otherwise
        ' False is returned with no message from this method.
        If cls.UPDATEDB(mProduct) Then
            UpdateEvent(m_UIDLogin, logMess, TypeEvents.SystemEvent, "", "")
            message = mProduct.s_ID & ";"
            keySelect += message
            fSave = True
        Else

        End If

        Return fSave
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Save() Then
            ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
            ' After adding, the form is cleared for another entry unless showDAL asks to close.
            ' After editing it always closes.
            If txtSID.Text = "" Then
                ClearInfo()
                If showDAL = True Then Me.Close()
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If Save() Then
            ' Clearing before Close leaves empty fields and an empty SID, so FormClosing finds
            ' nothing unsaved and does not prompt again.
            ClearInfo()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F2 saves, F4 saves and closes, Esc closes, and Ctrl+L opens the language editor for this
    ''' form.
    ''' </summary>
    Private Sub frmNewNationalities_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F2 Then btnSave.PerformClick()
        If e.KeyCode = Keys.F4 Then btnSaveClose.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub

    Private Sub cboGroupPro_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroupPro.AfterCloseUp
        If cboGroupPro.Value Is Nothing Then Exit Sub
        If cboGroupPro.Value = "" Then Exit Sub
        Dim fex As String
        ' The "-1" entry opens the new-group dialog. A returned key reloads the list and selects
        ' the new group. A cancelled dialog clears the selection.
        If cboGroupPro.Value = "-1" Then
            Dim frm As New FrmNewProductGroup
            fex = frm.ShowDialog(True)
            If fex <> "" Then
                cboGroupPro.DataSource = cls.getListGroup
                cboGroupPro.Value = fex
            Else
                cboGroupPro.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboGroupPro_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroupPro.InitializeLayout
        ' Skipped until data is bound. Then every column is hidden except the name and group code,
        ' which are auto-sized.
        If cboGroupPro.DataSource Is Nothing Then Exit Sub
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
    End Sub

    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown
        ' Enter ends the field chain level → ordinal → name → group → note by moving focus to the
        ' Save button.
        If e.KeyCode = Keys.Enter Then btnSave.Focus()
    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        If e.KeyCode = Keys.Enter Then txtOrdinal.Focus()
    End Sub

    Private Sub txtOrdinal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrdinal.KeyDown
        If e.KeyCode = Keys.Enter Then txtName.Focus()
    End Sub

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A disabled group combo is skipped, jumping straight to the note.
            If cboGroupPro.Enabled Then
                cboGroupPro.Focus()
            Else
                txtNote.Focus()
            End If
        End If
    End Sub

    Private Sub cboGroupPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroupPro.KeyDown
        If e.KeyCode = Keys.Enter Then txtNote.Focus()
    End Sub
End Class
