Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Before the main window: the licence state, the connection (ConnectBMS in the .config or
        ''' Config.dat; frmConnectDB asks for it when it does not open), then the login. The main
        ''' window opens only after a successful login.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            LoadKeyInfo()
            If Not LoadConnection() Then
                Dim fc As New Global.TorbeVia.Ulti.frmConnectDB
                If Not fc.ShowForm() OrElse Not LoadConnection() Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            Dim fl As New FrmLogin
            fl.ShowDialog()
            If Not m_FLogin Then e.Cancel = True
        End Sub
    End Class
End Namespace
