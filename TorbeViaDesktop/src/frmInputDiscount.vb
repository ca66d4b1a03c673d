' Modal dialog that collects two discount values, each paired with a checkbox, and returns them
' packed into an MProduct. ShowForm prefills the boxes, blocks on ShowDialog, then returns m,
' which only the Button1 handler assigns, so closing through Button2 returns whatever m already
' held.
Imports TorbeVia.Model

Public Class frmInputDiscount
    
    Private m As MProduct

    Public Function ShowForm(ByVal Dis1 As Double, ByVal Dis2 As Double) As MProduct
        ' A zero discount is not written into the box, so it keeps its designer text instead of
        ' showing 0.
        If Dis1 <> 0 Then
            Me.txtdis1.Text = Dis1
        End If
        If Dis2 <> 0 Then
            Me.txtDis2.Text = Dis2
        End If
        Me.ShowDialog()
        Return m
    End Function
    Private Sub frmInputDiscount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        m = New MProduct
        ' Both text values go through Text2Number, whether or not their checkbox is ticked.
        m.f_Discount = Text2Number(Me.txtdis1.Text)
        m.b_IsEndProduct = Me.ChDis1.Checked
        m.f_Discount2 = Text2Number(Me.txtDis2.Text)
        m.b_IsMaterial = Me.ChDis2.Checked
        Me.Close()
    End Sub

    Private Sub txtdis1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdis1.KeyPress, txtDis2.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(KeyAscii, sender)
        ' A KeyAscii of zero after the shared filter call means the key is swallowed.
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txtdis1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdis1.TextChanged

    End Sub

    Private Sub ChDis2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChDis2.CheckedChanged
        ' Each checkbox enables or disables its own text box.
        Me.txtDis2.Enabled = ChDis2.Checked
    End Sub

    Private Sub ChDis1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChDis1.CheckedChanged
        Me.txtdis1.Enabled = ChDis1.Checked
    End Sub
End Class
