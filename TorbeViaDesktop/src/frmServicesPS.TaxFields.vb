' Drives the tax and discount inputs of the services form. The tax box is editable only while
' ChEdit is checked, and only then are its keys filtered and its edits re-totalled through
' SubTotal. The two discount boxes share iLock: a KeyDown in one sets it to 1 or 2, so only the
' box last typed in calls SubTotal_Dis. A value set from code in the other box is only
' reformatted.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Public Class frmServicesPS
    Inherits System.Windows.Forms.Form

    Private Sub cbokyhieu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbokyhieu.ValueChanged
        SetDefaultSoHD()
    End Sub

    Private Sub ChEdit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChEdit.CheckedChanged
        txtThue.ReadOnly = Not ChEdit.Checked
    End Sub

    Private Sub txtThue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtThue.KeyPress
        If ChEdit.Checked Then
            Dim n As Short = Asc(e.KeyChar)  ' gán keycode = 0 nếu ko muốn kí tự nào đc nhập vào
            clsu.UltraTextBox_KeyPress(n, sender)
            ' When clsu.UltraTextBox_KeyPress leaves n at 0, the key is marked handled so the
            ' character never reaches the box.
            If n = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtThue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtThue.ValueChanged
        If ChEdit.Checked Then
            clsu.UltraTextBox_Change("#,##0", sender)
            SubTotal()
        End If
    End Sub

    Private Sub txtPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercent.KeyDown
        iLock = 1
    End Sub

    Private Sub txtPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress, txtMPercent.KeyPress
        Dim n As Short = Asc(e.KeyChar)
        ' Enter skips the filter and reaches the control unchanged.
        If n <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(n, txtPercent)
            If n = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtPercent)
        ' Formatting always runs, but recalculation only while iLock is 1, i.e. after a key went
        ' to this box.
        If iLock = 1 Then SubTotal_Dis()
    End Sub

    Private Sub txtMPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMPercent.KeyDown
        iLock = 2
    End Sub

    Private Sub txtMPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtMPercent)
        If iLock = 2 Then SubTotal_Dis()
    End Sub

End Class
