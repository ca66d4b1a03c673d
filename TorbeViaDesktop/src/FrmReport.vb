Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' Shows a report document (rpt.ReportSource). Printing from here prints SobanIn copies; for a
''' sales slip (xType "PBH") the print count of slip Phieuxuat is then raised.
''' </summary>
Public Class FrmReport
    Public SobanIn As Integer = 1
    Public xType As String = ""
    Public Phieuxuat As String = ""

    Private Sub FrmReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, Me.Text)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim doc As ReportDocument = TryCast(rpt.ReportSource, ReportDocument)
        If doc Is Nothing Then Exit Sub
        For i As Integer = 1 To Math.Max(SobanIn, 1)
            doc.PrintToPrinter(1, False, 0, 0)
        Next
        If xType <> "" Then UpdatePrintNumber(Phieuxuat, xType)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
