Public Class frmMsgInfo
    Public frmParent As frmMain

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' frm is converted to frmMain on assignment, so any other form type throws here.
    ''' </summary>
    Public Sub New(ByVal frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        frmParent = frm
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' A user close only hides, so the same instance can be shown again.
    ''' </summary>
    Private Sub frmMsgInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmMsgInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
    End Sub

    ''' <summary>
    ''' Me.Close only hides this form. fAskClose is cleared before frmParent.Close, so it is already
    ''' False when the parent closes. Without frmParent, nothing more happens.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        fAskClose = False
        If frmParent IsNot Nothing Then
            frmParent.Timer1.Stop()
            frmParent.Close()
        End If

    End Sub
End Class
