' A WinForms dialog for creating or editing one product group: a code, a name, a branch chosen
' from a drop-down grid, and a note. Data enters through LoadInfo for an existing record, or
' through blank fields for a new one. Before saving, CheckOK validates the fields and setInfo
' packs them into an MLS_ProductGroups. SAVE then writes the record, logs an event and may upload
' it. The overload of ShowDialog hands the saved key back to the caller. FormClosing reuses
' setInfo and compareObjectEdit to offer a save when the fields differ from what was loaded.
Option Explicit On
Imports TorbeVia.Model
Imports TorbeVia.BLL
Public Class FrmNewProductGroup
 Private WithEvents b As New BProductGroup
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Set by the ShowDialog overload. When True, the Save &amp; Close button is hidden for new
    ''' records, and a successful Save on a new record closes the dialog.
    ''' </summary>
    Private showDAL As Boolean = False
    ''' <summary>
    ''' Key returned by ShowDialog(fEdit). It stays empty unless SAVE succeeds, so callers can read
    ''' "" as "nothing saved".
    ''' </summary>
    Private keySelect As String = ""
    Private sBrandID As String = ""
    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Stores the flag before the modal ShowDialog runs, so that Load sees it. Returns whatever
    ''' SAVE last put in keySelect.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        ShowDialog()
        Return keySelect
    End Function

    Private Sub FrmNewProductGroup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        txtPG_ID.Focus()
    End Sub

    ''' <summary>
    ''' When the fields differ from the stored record (or from blank, for a new record): Yes saves
    ''' and keeps the form open if the save fails, No closes without saving, and Cancel keeps the
    ''' form open.
    ''' </summary>
    Private Sub FrmNewProductGroup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If f_AskSave = False Then
            e.Cancel = False
            Exit Sub
        End If
        Dim m1 As MLS_ProductGroups = setInfo()
        Dim isChanged As Boolean = False
        If txtSID.Text <> "" Then
            Dim m2 As MLS_ProductGroups = b.getInfo(txtSID.Text)
            If compareObjectEdit(m1, m2) Then isChanged = True
        Else
            If compareObjectEdit(m1, Nothing) Then isChanged = True
        End If
        If isChanged Then
            Select Case ShowMsgYesNoCancel(m_MsgAskSaveBeforeExit, m_MsgCaption)
                Case Windows.Forms.DialogResult.Yes
                    If Not SAVE() Then
                        e.Cancel = True
                    End If
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' F2, Esc and F4 are tested without checking modifiers, so Ctrl+F2, for example, also saves.
    ''' Ctrl+L opens the language editor.
    ''' </summary>
    Private Sub FrmNewProductGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(eHelpTopic.Product)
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
            If e.KeyCode = Keys.L Then FormatLang()
        End If
    End Sub
    Public Property BrandID() As String
        Get
            Return sBrandID
        End Get
        Set(ByVal Value As String)
            sBrandID = Value
        End Set
    End Property

    ''' <summary>
    ''' txtIDSort reads "0" for a new record: ClearInfo sets it, while LoadInfo replaces it with the
    ''' stored ordinal and binds the branch list itself. The list is therefore bound here only for
    ''' new records.
    ''' </summary>
    Private Sub FrmNewProductGroup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then LoadLang(m_Lang)
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        If txtIDSort.Text = "0" Then
            cboBranch.DisplayMember = "s_Name"
            cboBranch.ValueMember = "s_ID"
            cboBranch.Value = ""
            ' DisplayMember and ValueMember are set and Value is cleared before DataSource is
            ' assigned, so the binding picks up the right columns.
            cboBranch.DataSource = b.getListBranch
            If showDAL Then btnSaveClose.Visible = False
            If sBrandID <> "" Then
                cboBranch.Value = sBrandID
            Else
                ' With no BrandID given, row 1 is preselected. Row 0 is skipped; it is the row
                ' InitializeLayout paints LightCyan.
                If cboBranch.Rows.Count >= 2 Then
                    cboBranch.Rows(1).Selected = True
                End If
            End If
        End If
        Security()
    End Sub
    ''' <summary>
    ''' Reads the Products permission into the add and update flags. The save buttons are disabled
    ''' only when both are False.
    ''' </summary>
    Private Sub Security()
        With getPermitFunc(m_UIDLogin, eFunction.Products)
            f_SecA = .A
            f_SecE = .U
        End With
        If Not f_SecA And Not f_SecE Then
            btnSave.Enabled = False
            btnSaveClose.Enabled = False
        End If
    End Sub

    Private Sub ClearInfo()
        txtIDSort.Text = "0"
        txtPG_ID.Text = ""
        txtSID.Text = ""
        txtName.Text = ""
        txtNote.Text = ""
        txtPG_ID.Focus()
    End Sub

    ''' <summary>
    ''' Does nothing if getInfo returns an empty s_ID. Otherwise it binds the branch list before
    ''' setting cboBranch.Value, because the value can only match a row once rows exist.
    ''' </summary>
    Public Sub LoadInfo(ByVal SID As String)
        Dim m As MLS_ProductGroups = b.getInfo(SID)
        If m.s_ID = "" Then Exit Sub
        cboBranch.DisplayMember = "s_Name"
        cboBranch.ValueMember = "s_ID"
        cboBranch.Value = ""
        cboBranch.DataSource = b.getListBranch
        txtIDSort.Text = CStr(m.i_Ordinal)
        txtSID.Text = m.s_ID
        txtPG_ID.Text = m.s_ProductGroup_ID
        txtName.Text = m.s_Name
        If m.s_BranchID <> "" Then cboBranch.Value = m.s_BranchID
        txtNote.Text = m.s_Note
        btnSaveClose.Visible = False
    End Sub

    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Returns True when any compared field differs. With no stored record, the branch is ignored,
    ''' because Load preselects a branch for every new record; the default selection alone would
    ''' otherwise count as an edit.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_ProductGroups, ByVal m2 As MLS_ProductGroups) As Boolean
        If Not m2 Is Nothing Then
            If m1.s_ProductGroup_ID <> m2.s_ProductGroup_ID Then Return True
            If m1.s_Name <> m2.s_Name Then Return True
            If m1.s_BranchID <> m2.s_BranchID Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
        Else
            If m1.s_ProductGroup_ID <> "" Then Return True
            If m1.s_Name <> "" Then Return True
            If m1.s_Note <> "" Then Return True
        End If
        Return False
    End Function

    Private Function setInfo() As MLS_ProductGroups
        Dim m As New MLS_ProductGroups()
        m.s_ID = txtSID.Text
        m.s_ProductGroup_ID = txtPG_ID.Text
        m.s_Name = txtName.Text
        ' A Nothing value or the "-1" value leaves s_BranchID untouched on the new object.
        If Not cboBranch.Value Is Nothing Then
            If cboBranch.Value <> "-1" Then
                m.s_BranchID = CType(cboBranch.Value, String)
            End If
        End If
        m.s_Note = txtNote.Text
        Return m
    End Function

    ''' <summary>
    ''' The checks run in order and stop at the first failure, focusing the offending control. When
    ''' b.checkSave returns False for the entered code and txtSID, message 840 is shown.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtPG_ID.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập mã nhóm !", 86)
            txtPG_ID.Focus()
            Return False
        Else
            If Not b.checkSave(txtPG_ID.Text, txtSID.Text) Then
                ShowMsgMultiLang("Mã nhóm đã tồn tại !", 840)
                txtPG_ID.Focus()
                Return False
            End If
        End If
        If txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên nhóm !", 85)
            txtName.Focus()
            Return False
        End If
        If cboBranch.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn ngành hàng !", 841)
            cboBranch.Focus()
            Return False
        ElseIf cboBranch.Value = "" OrElse cboBranch.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn ngành hàng !", 841)
            cboBranch.Focus()
            Return False
        ElseIf txtIDSort.Text = "" Or Not IsNumeric(txtIDSort.Text) Then
            txtIDSort.Text = "0"
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True without uploading when m_isSendHQ is off. The shared clsUploadHQ is created on
    ''' first use, and insertTblDownload runs only after a successful upload.
    ''' </summary>
    Private Function UpLoadHQ(ByVal ID As String) As Boolean
        UpLoadHQ = True
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            UpLoadHQ = clsUploadHQ.UpLoadGroupProduct(ID)
            If UpLoadHQ Then
                insertTblDownload()
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the Boolean default False when CheckOK fails or UPDATEDB returns False. The event
    ''' type is chosen by whether txtSID was empty, meaning Add for a new record and Edit otherwise.
    ''' The result of UpLoadHQ does not affect the return value.
    ''' </summary>
    Private Function SAVE() As Boolean
        If Not CheckOK() Then Exit Function
        Dim m As MLS_ProductGroups = setInfo()
        Dim strKey As String = ""
        If b.UPDATEDB(m, False) Then
            If txtSID.Text = "" Then
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 6) & " '" & m.s_ProductGroup_ID & "'", TypeEvents.Add, "", "")
            Else
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 7) & " '" & m.s_ProductGroup_ID & "'", TypeEvents.Edit, "", "")
            End If
            keySelect = m.s_ID
            UpLoadHQ(m.s_ID)
            Return True
        End If
    End Function
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SAVE() Then
            ' A new record is cleared so that another can be entered, unless showDAL asks for the
            ' dialog to close. An edited record shows the message and closes.
            If txtIDSort.Text = "0" Then
                ClearInfo()
                If showDAL Then Close()
                ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
            Else
                ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
                Close()
            End If
        End If
    End Sub
    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        ' In a single-line If, every colon-separated statement belongs to Then, so the form
        ' clears, reports and closes only after a successful save.
        If SAVE() Then ClearInfo() : ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10) : Close()
    End Sub
    Private Sub cboBranch_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBranch.InitializeLayout
        ' The layout event can fire before a list is bound. The loop hides every column, and only
        ' the name and s_BranchProduct_ID columns are shown again.
        If cboBranch.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_BranchProduct_ID").Hidden = False
        If cboBranch.Rows.Count > 0 Then cboBranch.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan
    End Sub
    Private Sub cboBranch_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBranch.AfterCloseUp
        If cboBranch.Value Is Nothing Then Exit Sub
        If cboBranch.Value = "" Then Exit Sub
        ' Choosing "-1" opens the new-branch dialog, which requires add permission on
        ' BrandProducts. The list is then rebound.
        If cboBranch.Value = "-1" Then

            Dim isShowAdd As Boolean = False
            Dim mfr As MFuncRight = getPermitFunc(m_UIDLogin, eFunction.BrandProducts)
            If Not mfr.A Then
                ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
                Exit Sub
            End If
            Dim frm As New FrmNewBranchProduct
            Dim s As String = frm.ShowDialog(True)
            frm.Dispose()
            If s <> "" Then
                Dim dt As DataTable = b.getListBranch
                cboBranch.DataSource = dt
                ' Single quotes are doubled for the DataTable filter, so an ID of O'K becomes
                ' s_ID='O''K'. The value is set only if the returned key matches a row.
                Dim row() As DataRow = dt.Select("s_ID='" & s.Trim.Replace("'", "''") & "'")
                If row.Length > 0 Then cboBranch.Value = s
            Else
                ' Cancelling the new-branch dialog clears the selection, so a "-1" value is not
                ' left in place.
                cboBranch.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus from the code field to the name, then the branch, then the note.
    ''' </summary>
    Private Sub txtPG_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPG_ID.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtName.Focus()
        End If
    End Sub
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboBranch.Focus()
        End If
    End Sub
    Private Sub cboBranch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBranch.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNote.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the branch list with its toolbar, bottom label and delete menu item hidden. After the
    ''' list is rebound, any returned key becomes the selection.
    ''' </summary>
    Private Sub LinkBranch_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBranch.LinkClicked
        If cboBranch.Rows.Count = 0 Then Exit Sub
        Dim frm As New FrmBranchProduct
        frm.tbManager.Visible = False
        frm.LabelBottom.Text = ""
        frm.ctMenu.Items("T_DEL").Visible = False
        Dim s As String = frm.ShowDialog(True)
        frm.Dispose()
        If s <> "" Then
            cboBranch.DataSource = b.getListBranch
            cboBranch.Value = s
        End If
    End Sub

    ''' <summary>
    ''' Text typed into the combo that matches no row triggers a message and returns focus to the
    ''' combo. When m_Lang is 1 the built-in text is used, otherwise language entry 206.
    ''' </summary>
    Private Sub cboBranch_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBranch.Validated
        If cboBranch.SelectedRow Is Nothing AndAlso cboBranch.Text.Trim <> "" Then
            If m_Lang = 1 Then
                ShowMsg("Ngành hàng " & My.Resources.ResBMS.Info, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 206) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            End If
            cboBranch.Focus()
        End If
    End Sub

End Class
