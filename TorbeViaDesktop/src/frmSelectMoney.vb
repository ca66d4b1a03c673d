' A modal dialog where the user builds a cash amount by clicking denomination buttons or typing,
' and the amount comes back as a Double. ShowDialog(val) stores the caller's value in the val
' field, shows the form, then returns val. OK or F2 overwrite val from the text box before
' closing, while Escape leaves it unchanged. btnExit only resets the total to zero.
Imports TorbeVia.Ulti

Public Class frmSelectMoney
    Dim clsu As ClsUti = New ClsUti

    Public Overloads Function ShowDialog(ByVal val As Double) As Double
        ' The passed value is returned unchanged when the dialog closes without OK or F2.
        Me.val = val
        ShowDialog()
        Return Me.val
    End Function

    Dim val As Double = 0

    Private Sub frmSelectMoney_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        btn100000.Focus()
    End Sub

    Private Sub frmSelectMoney_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            val = 0
            If txtCash.Text <> "" Then
                val = txtCash.Text
            End If
            Me.Close()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmSelectMoney_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        txtCash.Text = Format(0, m_strFormatCur)
    End Sub

    ''' <summary>
    ''' All denomination buttons share this handler, and each adds its caption's number to the
    ''' total, e.g. 1,500 plus a "2,000" button gives 3,500.
    ''' </summary>
    Private Sub btn500_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2000.Click, btn500.Click, btn1000.Click, btn5000.Click, btn500000.Click, btn50000.Click, btn200000.Click, btn20000.Click, btn100000.Click, btn10000.Click
        Dim btn As Infragistics.Win.Misc.UltraButton = sender
        Dim b As Double = 0
        If txtCash.Text <> "" Then
            b = txtCash.Text
        End If
        txtCash.Text = Format(b + CDbl(btn.Text.Replace(",", "")), m_strFormatCur)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        val = txtCash.Text
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        txtCash.Text = Format(0, m_strFormatCur)
    End Sub

    Private Sub txtCash_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCash.KeyPress
        Dim Ascii_code As Short = Asc(e.KeyChar)
        ' Enter (13) skips the shared key filter; any key it returns as code 0 is marked handled
        ' and not typed.
        If Not Ascii_code = 13 Then
            clsu.UltraTextBox_KeyPress(Ascii_code, txtCash)
            If Ascii_code = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtCash_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCash.Leave
        ' Refilling a formatted zero keeps btnOK's conversion of the text from facing an empty
        ' string.
        If txtCash.Text = "" Then
            txtCash.Text = Format(0, m_strFormatCur)
        End If
    End Sub

    Private Sub txtCash_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCash.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, sender)
    End Sub
End Class
