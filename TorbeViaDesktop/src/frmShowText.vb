''' <summary>
''' Shows the given text in a modal dialog, with its title set on load.
''' </summary>
Public Class frmShowText
    Public Sub ShowForm(ByVal s As String)
        txt.Text = s
        Me.ShowDialog()
    End Sub

    Private Sub frmShowText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
    End Sub
End Class
