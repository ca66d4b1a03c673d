' Stands in for Infragistics' WinForms controls: Infragistics.Win.UltraWinGrid.ExcelExport, writing the grid's rows and
' visible columns to a real .xlsx with ClosedXML.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid

Namespace Infragistics.Win.UltraWinGrid.ExcelExport
    Public Enum FileLimitBehaviour : ThrowException : TruncateData : AutoNewFile : FlipSheetAndContinue : End Enum

    Public Class UltraGridExcelExporter
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property FileLimitBehaviour As FileLimitBehaviour
        ' Writes the first band's visible columns (in their shown order, headed by their captions) and every row, as
        ' .xlsx whatever the file's name.
        Public Function Export(grid As UltraGrid, fileName As String) As Object
            Using wb As New ClosedXML.Excel.XLWorkbook()
                Dim ws = wb.Worksheets.Add("Sheet1")
                Dim cols = grid.DisplayLayout.Bands(0).Columns.Where(Function(c) Not c.Hidden).OrderBy(Function(c) c.Header.VisiblePosition).ToList()
                For j = 0 To cols.Count - 1
                    ws.Cell(1, j + 1).Value = cols(j).Header.Caption
                    ws.Cell(1, j + 1).Style.Font.Bold = True
                Next
                Dim i = 2
                For Each r As UltraGridRow In grid.Rows
                    For j = 0 To cols.Count - 1
                        Dim v = r.Cells(cols(j)).Value
                        Dim cell = ws.Cell(i, j + 1)
                        If v Is Nothing OrElse IsDBNull(v) Then Continue For
                        If TypeOf v Is DateTime Then
                            cell.Value = CDate(v)
                        ElseIf TypeOf v Is Boolean Then
                            cell.Value = CBool(v)
                        ElseIf IsNumeric(v) AndAlso Not TypeOf v Is String Then
                            cell.Value = CDbl(v)
                        Else
                            cell.Value = v.ToString()
                        End If
                        If cols(j).Format <> "" AndAlso Not TypeOf v Is String Then cell.Style.NumberFormat.Format = cols(j).Format
                    Next
                    i += 1
                Next
                Using f = IO.File.Create(fileName) ' under the name given, .xls as well
                    wb.SaveAs(f)
                End Using
            End Using
            Return Nothing
        End Function
    End Class
End Namespace
