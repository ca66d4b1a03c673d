''' <summary>
''' A modal message dialog. Showform puts msg in txt, blocks until the dialog closes, and then
''' returns sOK. sOK is "OK" only if btnAccept was clicked; otherwise it keeps its starting value.
''' </summary>
Public Class frmMessage
    Private sOK As String = ""

    Public Function Showform(ByVal msg As String) As String
        txt.Text = msg
        Me.ShowDialog()
        Return sOK
    End Function

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            ' The link's own text is passed to Process.Start, and any failure is ignored.
            System.Diagnostics.Process.Start(LinkLabel2.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub frmMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        txt.BackColor = m_sysColor
    End Sub

    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        sOK = "OK"
        Me.Close()
    End Sub


End Class
