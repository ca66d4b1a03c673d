''' <summary>The program's name, version, the database in use and the company.</summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form
    Private WithEvents btnOK As New Button With {.Text = "Đóng"}

    Public Sub New()
        Dim lbl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        ' The text is built once, when the form is created, so changes to m_sVesion, m_DB or
        ' m_CompanyName made later are not shown.
        lbl.Text = Application.ProductName & vbCrLf & "Phiên bản " & Application.ProductVersion & " (" & m_sVesion & ")" & vbCrLf & vbCrLf & _
                   "Dữ liệu: " & m_DB & vbCrLf & m_CompanyName
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        pnl.Controls.Add(btnOK)
        Me.Controls.Add(lbl)
        Me.Controls.Add(pnl)
        Me.Name = "frmAbout"
        Me.Text = "Thông tin phiên bản"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(360, 180)
        ' The same button is both the accept and the cancel button, so Enter and Esc close the
        ' form as a click does.
        Me.AcceptButton = btnOK
        Me.CancelButton = btnOK
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
