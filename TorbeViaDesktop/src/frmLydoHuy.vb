''' <summary>
''' Asks why a paper is cancelled or deleted. showform returns the reason typed, or "" when the
''' dialog is closed without one; showform2 is the same question for an e-invoice.
''' </summary>
Public Class frmLydoHuy
    Inherits System.Windows.Forms.Form
    Private txtReason As New TextBox
    Private WithEvents btnOK As New Button
    Private WithEvents btnCancel As New Button
    ''' <summary>
    ''' Stays "" unless OK passes the check, so Cancel, Esc or the close box make showform return
    ''' "".
    ''' </summary>
    Private sReason As String = ""

    Public Sub New()
        Dim lbl As New Label With {.Text = "Lý do:", .Location = New Point(12, 12), .AutoSize = True}
        txtReason.SetBounds(12, 32, 360, 60)
        txtReason.Multiline = True
        btnOK.Text = "Đồng ý"
        btnOK.SetBounds(216, 102, 75, 25)
        btnCancel.Text = "Hủy"
        btnCancel.SetBounds(297, 102, 75, 25)
        Me.Controls.AddRange(New Control() {lbl, txtReason, btnOK, btnCancel})
        Me.Name = "frmLydoHuy"
        Me.Text = "Lý do hủy"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(384, 138)
        ' Esc clicks btnCancel, which only closes the form.
        Me.CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' Blocks until the dialog closes, then returns whatever btnOK_Click stored.
    ''' </summary>
    Public Function showform() As String
        Me.ShowDialog()
        Return sReason
    End Function

    Public Function showform2() As String
        ' Only the caption differs from showform.
        Me.Text = "Lý do hủy hóa đơn"
        Return showform()
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' A blank or whitespace-only reason is refused, and the dialog stays open with focus on
        ' the text box.
        If txtReason.Text.Trim = "" Then
            ShowMsg("Nhập lý do!", m_MsgCaption)
            txtReason.Focus()
            Exit Sub
        End If
        sReason = txtReason.Text.Trim
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
