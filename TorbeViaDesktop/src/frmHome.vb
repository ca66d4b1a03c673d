''' <summary>
''' Opens the add/remove content dialog modally, letting it show or hide eight controls on this form
''' through GetValues, and sets the form's background from m_sysColor when it loads.
''' </summary>
Public Class frmHome
    ''' <summary>
    ''' Arguments map by position, so passing False as the third argument hides only g3.
    ''' </summary>
    Sub GetValues(ByVal h1 As Boolean, ByVal h2 As Boolean, ByVal h3 As Boolean, _
                  ByVal h4 As Boolean, ByVal h5 As Boolean, ByVal h6 As Boolean, _
                  ByVal h7 As Boolean, ByVal h8 As Boolean)
        g1.Visible = h1
        g2.Visible = h2
        g3.Visible = h3
        g4.Visible = h4
        g5.Visible = h5
        g6.Visible = h6
        g7.Visible = h7
        g8.Visible = h8
    End Sub


    Private Sub llblAddRemove_LinkClicked(ByVal sender As System.Object, ByVal e As Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs) Handles llblAddRemove.LinkClicked
        Dim frmAdd As New frmAddRemoveContent
        ' Assigned before ShowDialog so the dialog can call back while it is still modal.
        frmAdd.hides = AddressOf Me.GetValues
        frmAdd.ShowDialog()
    End Sub


    Private Sub frmHome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BackColor = m_sysColor
    End Sub
End Class
