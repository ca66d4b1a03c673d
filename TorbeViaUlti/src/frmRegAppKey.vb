''' <summary>
''' A modal form: ShowForm blocks on ShowDialog and then returns the fOK flag, which starts False;
''' Exit closes it and Load paints the background light blue.
''' </summary>
Public Class frmRegAppKey
    Private cls As New ClsSecAppKey
    Private clsu As New ClsUti
    Private fOK As Boolean = False
    Public Function ShowForm() As Boolean
        Me.ShowDialog()
        Return fOK
    End Function

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmRegAppKey_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = System.Drawing.Color.FromArgb(255, 216, 228, 248)
    End Sub
End Class
