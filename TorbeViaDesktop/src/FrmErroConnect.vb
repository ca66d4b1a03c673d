''' <summary>
''' Modal dialog shown when a connection fails. The ShowDialog overload blocks until the form closes
''' and returns True only if the connect link was clicked; the exit button or any other close
''' returns False.
''' </summary>
Public Class FrmErroConnect
#Region " Khai bao bien "
    Private _Return As Boolean = False
#End Region
#Region " Override "
    Public Overloads Function ShowDialog(ByVal ID As String) As Boolean
        Me.ShowDialog()
        Return _Return
    End Function
#End Region

#Region " Event "
    Private Sub lbConnect_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbConnect.LinkClicked
        ' Set before closing so the overload reads True once ShowDialog returns.
        _Return = True
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub FrmErroConnect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
    End Sub
#End Region

End Class
