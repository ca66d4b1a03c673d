''' <summary>
''' Shown while the login waits for the key server's answer; it closes itself after a few seconds.
''' </summary>
Public Class frmWaiting
    Inherits System.Windows.Forms.Form

    Private WithEvents tmr As New Timer
    Private lbl As New Label

    Public Sub New()
        lbl.Text = "Đang kiểm tra thông tin đăng ký..."
        lbl.Dock = DockStyle.Fill
        lbl.TextAlign = ContentAlignment.MiddleCenter
        Me.Controls.Add(lbl)
        Me.Name = "frmWaiting"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(300, 80)
        Me.Text = m_MsgCaption
        tmr.Interval = 3000
    End Sub

    Private Sub frmWaiting_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        tmr.Stop()
        Me.Close()
    End Sub
End Class
