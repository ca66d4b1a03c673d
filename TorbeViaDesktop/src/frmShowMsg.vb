''' <summary>A message window with a close button.</summary>
Public Class frmShowMsg
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Friend, so other code in the assembly can set the message text. Docked to fill, it takes all
    ''' the space the bottom button leaves.
    ''' </summary>
    Friend lblMsg As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
    Private WithEvents btnOK As New Button With {.Text = "Đóng", .Dock = DockStyle.Bottom}

    Public Sub New()
        ' The label is added before the button on purpose. Docking is laid out starting from the
        ' last-added control, so the button claims the bottom strip first and the label fills what
        ' remains.
        Me.Controls.Add(lblMsg)
        Me.Controls.Add(btnOK)
        Me.Name = "frmShowMsg"
        Me.Text = m_MsgCaption
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(320, 140)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
