''' <summary>
''' The grid layout editor of the utility library, under the name the screens use.
''' </summary>
Public Class FrmFormatUltraGrid
    Inherits TorbeVia.Ulti.FrmFormatUltraGrid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal sFormName As String, ByVal Grid As Infragistics.Win.UltraWinGrid.UltraGrid, Optional ByVal Lang As Integer = 1)
        MyBase.New(sFormName, Grid, Lang)
    End Sub
End Class
