' Modal dialog that edits a note through B_InMaintenance.UpdateNote. Showform stores the case
' number and ID, shows the current text, blocks until the dialog closes, and returns whether the
' save succeeded.
Imports TorbeVia.BLL
Public Class frmNoteItem
    Private WithEvents b As New B_InMaintenance
    ''' <summary>
    ''' Errors raised by the business object are shown to the user as a message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub

    ''' <summary>
    ''' The case number and ID are kept for Button1_Click, which passes them to UpdateNote.
    ''' </summary>
    Private i As Integer = -1
    Private fOK As Boolean = False
    Private s_ID As String = ""

    Public Function Showform(ByVal iCase As Integer, ByVal ID As String, ByVal Note As String) As Boolean
        s_ID = ID
        i = iCase
        txt.Text = Note
        Me.ShowDialog()
        Return fOK
    End Function

    Private Sub frmNoteItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 triggers the same save as Button1.
        If (e.KeyCode = Keys.F2) Then
            Button1.PerformClick()
        End If
    End Sub

    Private Sub frmNoteItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' fOK becomes True only when UpdateNote succeeds. On failure the dialog stays open for
        ' another try.
        If (b.UpdateNote(i, s_ID, txt.Text)) Then
            fOK = True
            Me.Close()
        End If

    End Sub
End Class
