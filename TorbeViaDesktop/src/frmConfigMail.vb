Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>
''' The user's mail settings (B_ConfigEmail: address, password, SMTP server) and the SMTP port
''' and SSL of the program settings, as ClsMailSender uses them.
''' </summary>
Public Class frmConfigMail
    Inherits FrmNewItemBase
    Private WithEvents b As New B_ConfigEmail
    ''' <summary>
    ''' Replaced on load by the stored record, or by a new one when there is none. SaveItem writes
    ''' the form fields into this same object.
    ''' </summary>
    Private m As New M_ConfigEmail
    Private chkSsl As CheckBox

    Public Sub New()
        MyBase.New()
        Me.Name = "frmConfigMail"
        Me.Text = "CẤU HÌNH EMAIL"
        AddField("Email", "Email")
        AddField("Mật khẩu", "Pwd").UseSystemPasswordChar = True
        AddField("Máy chủ SMTP", "smtp")
        AddField("Cổng", "Port")
        chkSsl = AddCheck("Dùng SSL")
    End Sub

    Private Sub frmConfigMail_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        m = b.GetInfo(m_UIDLogin)
        If m Is Nothing Then m = New M_ConfigEmail
        Fld("Email") = m.Email
        Fld("Pwd") = m.Pwd
        Fld("smtp") = m.smtp
        ' The port and SSL flag come from application settings rather than from the record of the
        ' logged-in user.
        Fld("Port") = My.Settings.Port
        chkSsl.Checked = My.Settings.EnableSsl
    End Sub

    Protected Overrides Function SaveItem() As String
        If Not Required("Email", "email") OrElse Not Required("smtp", "máy chủ SMTP") Then Return ""
        ' An empty port is accepted; only a port that is filled in but not numeric is rejected.
        If Fld("Port") <> "" AndAlso Not IsNumber(Fld("Port")) Then
            ShowMsg("Cổng không hợp lệ!", m_MsgCaption)
            Return ""
        End If
        m.UID = m_UIDLogin
        m.Email = Fld("Email")
        m.Pwd = Fld("Pwd")
        m.smtp = Fld("smtp")
        If Not b.UpdateDB(m) Then Return ""
        ' The settings are saved only after the database update succeeds, so a failed update
        ' leaves the port and SSL setting unchanged.
        My.Settings.Port = Fld("Port")
        My.Settings.EnableSsl = chkSsl.Checked
        My.Settings.Save()
        Return m.Email
    End Function
End Class
