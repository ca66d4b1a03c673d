Imports TorbeVia.BLL
''' <summary>
''' Confirmation by an administrator: user name and password, checked as the login checks them
''' (LS_USER.s_PWD holds the encrypted password). ShowForm(UID) proposes UID and returns True when
''' an administrator's user name and password were given.
''' </summary>
Public Class frmConfirm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Filled in by ShowForm with the proposed user name. The user may overwrite it before
    ''' confirming.
    ''' </summary>
    Protected txtUID As New TextBox
    Private txtPWD As New TextBox
    Private WithEvents btnOK As New Button
    Private WithEvents btnCancel As New Button
    ''' <summary>
    ''' This is the dialog's result. It becomes True only when the user exists, is valid, gives the
    ''' matching password and is an administrator. Cancel or closing the window leaves it False.
    ''' </summary>
    Private fOK As Boolean = False

    Public Sub New()
        Dim lblUID As New Label With {.Text = "Người dùng", .Location = New Point(12, 16), .AutoSize = True}
        Dim lblPWD As New Label With {.Text = "Mật khẩu", .Location = New Point(12, 46), .AutoSize = True}
        txtUID.SetBounds(100, 12, 180, 22)
        txtPWD.SetBounds(100, 42, 180, 22)
        txtPWD.UseSystemPasswordChar = True
        btnOK.Text = "Đồng ý"
        btnOK.SetBounds(124, 78, 75, 25)
        btnCancel.Text = "Hủy"
        btnCancel.SetBounds(205, 78, 75, 25)
        Me.Controls.AddRange(New Control() {lblUID, txtUID, lblPWD, txtPWD, btnOK, btnCancel})
        Me.Name = "frmConfirm"
        Me.Text = "Xác nhận"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(294, 114)
        ' Enter runs the credential check in btnOK_Click, and Esc closes the form through
        ' btnCancel.
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the form closes, so fOK is read only after the user has confirmed or
    ''' cancelled.
    ''' </summary>
    Public Function ShowForm(ByVal UID As String) As Boolean
        txtUID.Text = UID
        Me.ShowDialog()
        Return fOK
    End Function

    Private Sub frmConfirm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' When a user name is already proposed, the cursor starts in the password box.
        If txtUID.Text <> "" Then txtPWD.Focus()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' Only the user name is trimmed. The password is encrypted as typed and compared with the
        ' stored value, and an empty UID on the returned user counts as not found.
        Dim u As Model.MSecUser = New BSecUser().getInfo(txtUID.Text.Trim)
        If u.UID = "" OrElse Not u.Valid OrElse u.PWD <> clsu.Encrypt(txtPWD.Text) Then
            ShowMsg("Tên đăng nhập hoặc mật khẩu không đúng!", m_MsgCaption)
            txtPWD.SelectAll()
            txtPWD.Focus()
            Exit Sub
        End If
        ' A non-administrator with correct credentials sees a message, the dialog stays open and
        ' fOK stays False.
        If Not u.isAdmin Then
            ShowMsg("Người dùng không được cấp quyền", m_MsgCaption)
            Exit Sub
        End If
        fOK = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
