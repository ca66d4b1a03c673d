Imports TorbeVia.BLL
''' <summary>Help: the program's functions (Ls_Fun) and the help text written for each.</summary>
Public Class frmHelp
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Business object that supplies both the topic list and the help text for one topic.
    ''' </summary>
    Private b As New BFuncList
    Private WithEvents lstTopic As New ListBox With {.Dock = DockStyle.Left, .Width = 260}
    Private txtHelp As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical}

    Public Sub New()
        Me.Controls.Add(txtHelp)
        ' txtHelp is added before lstTopic, so the list docks first and the Fill box takes only
        ' the space to its right.
        Me.Controls.Add(lstTopic)
        Me.Name = "frmHelp"
        Me.Text = "Trợ giúp"
        Me.ClientSize = New Size(760, 480)
    End Sub

    Private Sub frmHelp_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, Me.Text)
        lstTopic.DisplayMember = "s_Name"
        lstTopic.ValueMember = "i_ID"
        ' The display and value members are set before DataSource, so SelectedValue is already an
        ' i_ID once the list binds.
        lstTopic.DataSource = b.getListHelp(1)
    End Sub

    Private Sub lstTopic_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstTopic.SelectedIndexChanged
        ' Skips the calls made during binding, when nothing is selected or the value is not yet a
        ' number.
        If lstTopic.SelectedValue Is Nothing OrElse Not IsNumeric(lstTopic.SelectedValue) Then Exit Sub
        Dim m As Model.MFuncList = b.getInfoHelp(CInt(lstTopic.SelectedValue))
        ' A topic with no record clears the box rather than leaving the previous topic's text.
        txtHelp.Text = If(m Is Nothing, "", m.Note)
    End Sub
End Class
