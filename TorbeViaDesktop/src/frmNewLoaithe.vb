' A modal dialog creates or edits one M_Loaithe record. ShowForm stores the ID and opens the form.
' Frm_Load fills the text boxes from b.getInfoLoaithe when the ID is nonzero. SAVE validates the
' entry, sends it to b.UpdateLoaiThe and logs an event. The toolbar buttons and F2 call SAVE and
' then close or clear the form. ShowForm returns iReturn, which SAVE sets only when the update
' succeeds.
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Public Class frmNewLoaithe
    Dim fRe As Boolean = False
    Dim dW As Long
    Dim dH As Long
    ''' <summary>
    ''' Declared WithEvents so that the _errorRaise events of b and bPro reach b__errorRaise.
    ''' </summary>
    Private WithEvents b As New B_Thethanhvien
    Private WithEvents bPro As New BProduct
    Private clsuf As New ClsFormatUltraGrid

    Private clsu As New ClsUti
    Private fPageLoad As Boolean = False
    Private _ChangeDetail As Boolean = True
    ''' <summary>
    ''' Stays 0 unless SAVE succeeds, so a caller reading 0 from ShowForm knows nothing was stored.
    ''' </summary>
    Dim iReturn As Integer = 0
    ''' <summary>
    ''' 0 means a new record; any other value means the dialog edits that record.
    ''' </summary>
    Private _ID As Integer = 0
    ''' <summary>
    ''' ShowDialog blocks until the form closes, so iReturn already holds the saved ID or 0 when it
    ''' is returned.
    ''' </summary>
    Public Function ShowForm(ByVal ID As Integer) As Integer
        _ID = ID
        Me.ShowDialog()
        Return iReturn
    End Function
    Private Sub b__errorRaise(ByVal messege As String) Handles bPro._errorRaise, b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' This local b hides the field b inside this handler.
        Dim b As Boolean
        b = e.Control = True And e.KeyCode = Keys.L
        If b = True Then
            FormatLang()
        End If
        b = e.KeyCode = Keys.Escape
        If b = True Then
            Me.Close()
        End If
        ' F2 closes the form only when SAVE returns True, so a failed validation leaves the user's
        ' input on screen.
        b = e.KeyCode = Keys.F2
        If b = True Then
            If SAVE() = True Then
                Me.Close()
            End If
        End If

    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim t As Date = ngayserver()

        SetInfoTitle(Me, "")
        ' A new record skips loading, so the controls keep their designer values.
        If _ID <> 0 Then
            LoadInfo(_ID)
        End If
        If m_Lang <> 1 Then
            LoadLang()
        End If
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' ID arrives as an Integer and is widened to String here. The format shows up to four decimals
    ''' with group separators, so 1234.5 appears as "1,234.5".
    ''' </summary>
    Private Sub LoadInfo(ByVal ID As String)
        Dim _objm As M_Loaithe
        _objm = b.getInfoLoaithe(ID)
        txtName.Text = _objm.Name
        txtEX.Text = Format(_objm.Ex, "#,##0.####")
        txtPer.Text = Format(_objm.fDis, "#,##0.####")
        txtNote.Text = _objm.Note
    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, , , _
        New UltraToolbarsManager() {tbManager}, , , , Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(, , _
        New UltraToolbarsManager() {tbManager}, , , , Me, Nothing)
        f.Show()
    End Sub
    Private Function checkOK() As Boolean
        Return True
    End Function
    Private Function SAVE() As Boolean
        ' Only a completely empty name is rejected; a name of spaces passes this check.
        If txtName.Text = "" Then
            ShowMsgMultiLang("Nhập loại thẻ!", 958)
            txtName.Focus()
            Return False
        End If
        ' The current _ID goes to the duplicate check together with the name.
        If b.KiemtraTrungloaithe(txtName.Text, _ID) = True Then
            ShowMsg("Loại thẻ đã tồn tại!", "Thông báo")
            Return False
        End If
        Dim mrc As New M_Loaithe
        mrc.ChangeDetail = _ChangeDetail
        mrc.ID = _ID
        mrc.Name = txtName.Text
        ' tichdiem is set to True on every save from this form.
        mrc.tichdiem = True
        ' Text that fails IsNumeric leaves fDis and Ex at whatever a new M_Loaithe holds.
        If IsNumeric(txtPer.Text) Then mrc.fDis = CDbl(txtPer.Text)
        If IsNumeric(txtEX.Text) Then mrc.Ex = CDbl(txtEX.Text)
        mrc.Note = txtNote.Text
        Dim strmsg As String = ""
        If mrc.ID = 0 Then
            strmsg = "Thêm mới loại thẻ '" & mrc.Name & "'"
        Else
            strmsg = "Hiệu chỉnh loại thẻ '" & mrc.Name & "'"
        End If
        ' The event log and iReturn are updated only after a successful update.
        If b.UpdateLoaiThe(mrc, Nothing) = True Then
            UpdateEvent(m_UIDLogin, strmsg, TypeEvents.LoaiTheEvent, "", "")
            iReturn = mrc.ID
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Prepares the form for another new entry after a save, resetting _ChangeDetail along with the
    ''' fields.
    ''' </summary>
    Private Sub ClearInfo()
        _ChangeDetail = True
        txtName.Text = ""
        txtNote.Text = ""
        txtPer.Text = "0"
        txtEX.Text = "0"
    End Sub
   
    Private Sub UltraToolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnsaveandexit"
                If SAVE() = True Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Me.Close()
                End If
            Case "btnsave"
                If SAVE() = True Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ' For a new record, Save clears the fields and keeps the dialog open for the
                    ' next entry; for an edit it closes the dialog.
                    If _ID = 0 Then
                        ClearInfo()
                    Else
                        Me.Close()
                    End If
                End If
            Case "btnexit"
                Me.Close()
        End Select
    End Sub

    Private Sub txtdoanhso_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPer.KeyPress, txtEX.KeyPress
        Dim a As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(a, sender)
        ' When clsu.TextBox_KeyPress leaves a at 0, the key is swallowed and never reaches the
        ' text box.
        If a = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Only txtEX reformats while typing; txtPer is formatted only by LoadInfo.
    ''' </summary>
    Private Sub txtdoanhso_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEX.TextChanged
        clsu.TextBox_Change("#,##0.####", sender)
    End Sub
End Class
