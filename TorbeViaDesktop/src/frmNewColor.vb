' A dialog for adding or editing a single color record through the nc business object, with its
' fields mapped to and from an nt model object. Callers either call LoadInfo before showing the
' form to edit an existing record, or leave the ID box empty to add one. The ID text box decides
' the mode: empty means add, filled means edit, and it switches both the permission check and the
' behavior after saving. Save returns the ID of the last successful save through keySelect, which
' the ShowDialog overload hands back. On close, unsaved name or note changes trigger a save
' prompt.
Imports TorbeVia.Model
Imports nc = TorbeVia.BLL.BLS_color
Imports nt = TorbeVia.Model.MLS_color

Public Class frmNewColor
#Region "Khai bao bien private"
    ''' <summary>
    ''' Errors that the business object raises through its _errorRaise event are shown as critical
    ''' message boxes by b__errorRaise.
    ''' </summary>
    Private WithEvents b As New nc
    Public isAdd As Boolean = True
#End Region

#Region "Method Process"

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

#End Region

    Private showDAL As Boolean = False
    Private keySelect As String = ""
    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False

    ''' <summary>
    ''' Sets showDAL before the modal dialog opens so that Load and btnSave can use it. The return
    ''' value stays "" unless a Save succeeds.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        Me.ShowDialog()
        Return keySelect
    End Function

    Private Sub frmNewColor_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtName.Focus()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Compares the current fields with the stored record in edit mode, or with blanks in add mode.
    ''' For example, a new form where only the name "Red" was typed produces a prompt. Yes closes
    ''' only if Save succeeds, No discards the changes, and Cancel keeps the form open.
    ''' </summary>
    Private Sub frmNewColor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim m_AskSave As Boolean
        Dim objOld As nt
        objOld = setInfo()
        m_AskSave = False

        If txtSID.Text <> "" Then
            Dim objBank As nt = b.getInfo(txtSID.Text)
            If compareObjectEdit(objOld, objBank) Then m_AskSave = True
        Else
            If compareObjectEdit(objOld, Nothing) Then m_AskSave = True
        End If

        If m_AskSave Then
            Dim rs As DialogResult = System.Windows.Forms.MessageBox.Show(m_MsgAskSaveBeforeExit, "Thông báo", System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question)
            Select Case rs
                Case DialogResult.Yes
                    If Not Save() Then
                        e.Cancel = True
                    End If
                Case DialogResult.No
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub frmNewColor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not m_Lang = 1 Then LoadLang(m_Lang)
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Security()

        ' In add mode opened through ShowDialog(True), Save & Close is hidden because btnSave
        ' already closes the form after a save.
        If txtSID.Text = "" Then
            If showDAL Then btnSaveClose.Visible = False
        End If

    End Sub

    Private Sub Security()
        Dim rt As MFuncRight
        ' The A right controls adding and the U right controls editing. Save checks the same flags
        ' again, so a disabled button is not the only gate.
        rt = getPermitFunc(m_UIDLogin, 13)
        f_SecA = rt.A
        f_SecE = rt.U
        If Not f_SecA And Not f_SecE Then
            btnSave.Enabled = False
            btnSaveClose.Enabled = False
        End If
    End Sub

    Private Sub ClearInfo()
        txtSID.Text = ""
        txtName.Text = ""
        chkVaild.Checked = True
        txtNote.Text = ""
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Must run before the form is shown, because filling txtSID puts the form into edit mode for
    ''' Load, Save and FormClosing.
    ''' </summary>
    Public Sub LoadInfo(ByVal SID As String)
        Dim c As nt
        c = b.getInfo(SID)
        txtSID.Text = c.s_ID
        txtName.Text = c.s_Name
        chkVaild.Checked = c.Valid
        txtNote.Text = c.s_Note
    End Sub

    Private Sub FormatLang()
        Dim uf As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        uf.Show()
    End Sub

    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    ''' <summary>
    ''' Only the name and note are compared, so changing just the Valid checkbox never triggers the
    ''' save prompt on close.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As nt, ByVal m2 As nt) As Boolean
        If Not m2 Is Nothing Then
            If Not m1.s_Name = m2.s_Name Then Return True
            If Not m1.s_Note = m2.s_Note Then Return True
        Else
            If Not m1.s_Name = "" Then Return True
            If Not m1.s_Note = "" Then Return True
        End If
        Return False
    End Function

    Private Function setInfo() As nt
        Dim c As New nt
        c.s_ID = txtSID.Text
        c.s_Name = txtName.Text
        c.s_Note = txtNote.Text
        c.Valid = chkVaild.Checked
        Return c
    End Function

    Private Function CheckOK() As Boolean
        If txtName.Text.Trim = "" Then
            ShowMsgMultiLang("Nhập tên màu sắc !", 939)
            txtName.Focus()
            txtName.Select()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' rv starts as False. If the permission check, CheckOK or UPDATEDB fails, the function returns
    ''' False and keySelect keeps its old value.
    ''' </summary>
    Public Function Save() As Boolean
        Dim c As nt
        Dim rv As Boolean = Nothing
        If txtSID.Text = "" Then
            If Not f_SecA Then Return False
        Else
            If Not f_SecE Then Return False
        End If
        If Not CheckOK() Then Exit Function
        c = setInfo()
        Dim lg As String = ""
        If Not b.UPDATEDB(c) Then
        Else
            UpdateEvent(m_UIDLogin, lg, TypeEvents.TACVU_THEMMOI, "", "")
            keySelect = c.s_ID
            rv = True
        End If
        Return rv
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Save() Then
            ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
            ' After adding, the fields are cleared so another color can be entered. Clearing also
            ' keeps FormClosing from seeing unsaved text.
            If txtSID.Text = "" Then
                ClearInfo()
                If showDAL Then Me.Close()
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If Save() Then
            ' Clearing before Close leaves the ID, name and note empty, so FormClosing finds
            ' nothing to ask about.
            ClearInfo()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pressing Enter moves focus through name, then Valid, then note, then the Save button.
    ''' </summary>
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkVaild.Focus()
        End If
    End Sub

    Private Sub chkVaild_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkVaild.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNote.Focus()
        End If
    End Sub

    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        End If
    End Sub

    ''' <summary>
    ''' F2 acts as Save, F4 as Save &amp; Close, Escape closes the form, and Ctrl+L opens the
    ''' language formatting form for this form.
    ''' </summary>
    Private Sub frmNewNationalities_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F2 Then btnSave.PerformClick()
        If e.KeyCode = Keys.F4 Then btnSaveClose.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.Control Then
            If e.KeyCode = Keys.L Then FormatLang()
        End If
    End Sub
End Class
