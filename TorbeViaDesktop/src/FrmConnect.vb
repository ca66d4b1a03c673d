''' <summary>
''' The connection settings opened from the login screen: Ulti's connection dialog (it writes
''' Config.dat); a saved connection is taken at once.
''' </summary>
Public Class FrmConnect
    Inherits TorbeVia.Ulti.frmConnectDB

    Public Overloads Function ShowDialog(ByVal UID As String) As Boolean
        If Not Me.ShowForm() Then Return False
        Return LoadConnection()
    End Function
End Class
