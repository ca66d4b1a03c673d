''' <summary>
''' Opens the system functions (report editor, database upgrade, search options): an
''' administrator's user name and password set m_LoginSystem for the rest of the session.
''' </summary>
Public Class FrmPWDSystem
    Inherits frmConfirm

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmPWDSystem"
        Me.Text = "Đăng nhập hệ thống"
    End Sub

    Public Overloads Function ShowDialog() As DialogResult
        If ShowForm(m_UIDLogin) Then m_LoginSystem = True
        Return Me.DialogResult
    End Function
End Class
