''' <summary>
''' Shows the XML an e-invoice would send (when ViewDataXML.txt lies beside the program), instead
''' of sending it.
''' </summary>
Public Class frmViewDataXML
    Inherits System.Windows.Forms.Form
    Private txtXML As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False}

    Public Sub New()
        Me.Controls.Add(txtXML)
        Me.Name = "frmViewDataXML"
        Me.Text = "Dữ liệu XML"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(760, 520)
    End Sub

    Public Sub ShowForm(ByVal xmlData As String)
        txtXML.Text = xmlData
        Me.ShowDialog()
    End Sub
End Class
