' Lets the user edit the note text tied to an ID in a modal dialog. ShowForm stores the ID,
' preloads the text and blocks on ShowDialog. Button1 saves through cls.UpdateNote and, only on
' success, records the text and closes. Errors raised by cls appear as critical message boxes.
Imports TorbeVia.BLL
Public Class frmEditFuncNote
    Private WithEvents cls As New BFuncRight
    Dim st As String = ""
    Dim _ID As Integer = 0
    Dim OK As Boolean = False
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Public Function ShowForm(ByVal ID As Integer, ByVal Note As String, ByRef fOK As Boolean) As String
        _ID = ID
        txtNote.Text = Note
        Me.ShowDialog()
        ' Escape or any close without a successful save leaves fOK False and returns an empty
        ' string.
        fOK = OK
        Return st
    End Function
    Private Sub frmEditFuncNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frmEditFuncNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetInfoTitle(Me, "")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cls.UpdateNote(_ID, txtNote.Text) = True Then
            st = txtNote.Text
            OK = True
            Me.Close()
        End If
    End Sub
End Class
