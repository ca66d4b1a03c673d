''' <summary>
''' Shows the text messages other machines send to this one (frmMain passes each on with AddMsg).
''' </summary>
Public Class frmChat
    Inherits System.Windows.Forms.Form

    Private WithEvents txtMsg As New TextBox

    Public Sub New()
        txtMsg.Multiline = True
        txtMsg.ReadOnly = True
        txtMsg.ScrollBars = ScrollBars.Vertical
        txtMsg.Dock = DockStyle.Fill
        Me.Controls.Add(txtMsg)
        Me.Name = "frmChat"
        Me.Text = "Tin nhắn"
        Me.ClientSize = New Size(360, 240)
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Public Sub AddMsg(ByVal sMsg As String)
        txtMsg.AppendText(Now.ToString("HH:mm:ss") & " " & sMsg & vbCrLf)
    End Sub

    ''' <summary>Closing only hides the window, so later messages can be shown again.</summary>
    Private Sub frmChat_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
