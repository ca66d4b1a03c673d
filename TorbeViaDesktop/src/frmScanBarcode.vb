''' <summary>
''' A modal barcode prompt: ShowForm opens the dialog and returns the text that was in the box when
''' Enter was pressed. If the dialog is closed another way, it returns st's earlier value, which is
''' Nothing on first use.
''' </summary>
Public Class frmScanBarcode

    Private st As String

    Public Function ShowForm() As String
        Me.ShowDialog()
        Return st
    End Function
    Private Sub frmScanBarcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyDown
        If txtBarcode.Text <> "" AndAlso e.KeyCode = Keys.Enter Then
            st = txtBarcode.Text
            Me.Close()
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.TextChanged

    End Sub
End Class
