''' <summary>
''' A modal message box: ShowDialog passes the title, text and icon number to SetInfo, shows the
''' form, then returns the flag the buttons set. Yes sets the flag True and No sets it False before
''' closing. Exit closes without touching the flag, so on a new form the result stays False. Ctrl+C
''' and Ctrl+K press Yes and No from the keyboard.
''' </summary>
Public Class frmMsg

#Region "Declare variables"

    Private fSelect As Boolean = False

#End Region

#Region "Declare enums"

    Private Enum Msg
        Warning
        Information
        Question
        Errors
    End Enum

#End Region

#Region "Public functions"

    ''' <summary>
    ''' Icon picks the image: 0 is the alert sign, 1 information, 2 the question image, and 3 the
    ''' stop sign with a beep.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Title As String, ByVal Message As String, ByVal Icon As Integer) As Boolean
        ' Call private SetInfo function
        Call SetInfo(Title, Message, Icon)
        ' Show dialog
        Me.ShowDialog()
        ' Return select value
        ShowDialog = fSelect
    End Function

#End Region

#Region "Private functions"

    Private Sub SetInfo(ByVal Title As String, ByVal Message As String, ByVal Icon As Integer)
        Dim sPath As String = ""

        If Icon = 0 Then
            sPath = Application.StartupPath & "\Icons\sign-alert.png"
        ElseIf Icon = 1 Then
            sPath = Application.StartupPath & "\Icons\information.png"
        ElseIf Icon = 2 Then
            sPath = Application.StartupPath & "\Icons\Unknown232x32 24-bit.png"
        ElseIf Icon = 3 Then
            sPath = Application.StartupPath & "\Icons\stop.png"
            Beep()
        End If
        ' Set picture box image from a copy, so the file is not held open
        Dim oldImage As Image = pbxIcon.Image
        ' The Using block disposes the file-backed image, leaving the picture box holding only its
        ' own Bitmap copy.
        Using fileImage As Image = Image.FromFile(sPath)
            pbxIcon.Image = New Bitmap(fileImage)
        End Using
        ' The previous image is released only after the new one is assigned, so the picture box
        ' never shows a disposed image.
        If oldImage IsNot Nothing Then oldImage.Dispose()
        ' Show title for message box
        Me.Text = Title
        ' Show message
        Me.lblMsg.Text = Message
    End Sub

    Private Sub frmMsg_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Frees the last bitmap copy made in SetInfo when the form goes away.
        If pbxIcon.Image IsNot Nothing Then pbxIcon.Image.Dispose()
    End Sub


#End Region

#Region "Button click"

    ''' <summary>
    ''' One handler serves all three buttons and tells them apart by comparing sender against each
    ''' button.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYes.Click, btnExit.Click, btnNo.Click
        If sender Is btnYes Then            ' Yes
            fSelect = True
        ElseIf sender Is btnNo Then         ' No
            fSelect = False
        ElseIf sender Is btnExit Then       ' Exit
            Me.Close()
            Exit Sub
        End If
        Me.Close()
    End Sub

#End Region

#Region "Event Keyboard buttons"

    Private Sub frmMsg_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.Control Then                       ' Select and key in underline char
            If e.KeyCode = Keys.C Then          ' Key in "C"
                btnYes.PerformClick()
            End If
            If e.KeyCode = Keys.K Then          ' Key in "K"
                btnNo.PerformClick()
            End If
        End If
    End Sub

#End Region

End Class
