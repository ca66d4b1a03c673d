' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine.ReportDocument): keeps the report file, data, parameters and selection formula; renders nothing.
Imports System.Data
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private reportFile As String = ""
        Private data As Object
        ' Keyed by parameter name or position, as given.
        Private ReadOnly params As New Dictionary(Of Object, Object)
        Public Property RecordSelectionFormula As String = ""

        Public Sub Load(filename As String)
            reportFile = filename
        End Sub

        Public Sub SetDataSource(dataSource As Object)
            data = dataSource
        End Sub

        Public Sub SetParameterValue(nameOrIndex As Object, val As Object)
            params(nameOrIndex) = val
        End Sub

        ' No renderer: nothing reaches a printer.
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
        End Sub

        ' Writes the report's name, selection, parameters and data as plain text, whatever the format.
        Public Sub ExportToDisk(formatType As ExportFormatType, fileName As String)
            Using w As New StreamWriter(fileName, False, Text.Encoding.UTF8)
                w.WriteLine("Report: " & Path.GetFileName(reportFile))
                If RecordSelectionFormula <> "" Then w.WriteLine("Selection: " & RecordSelectionFormula)
                For Each p In params
                    w.WriteLine(p.Key.ToString() & " = " & Convert.ToString(p.Value))
                Next
                Dim tables As IEnumerable(Of DataTable) = Nothing
                If TypeOf data Is DataSet Then tables = CType(data, DataSet).Tables.Cast(Of DataTable)()
                If TypeOf data Is DataTable Then tables = {CType(data, DataTable)}
                If tables Is Nothing AndAlso TypeOf data Is IEnumerable Then
                    For Each item In CType(data, IEnumerable)
                        w.WriteLine(Convert.ToString(item))
                    Next
                End If
                For Each t In If(tables, Enumerable.Empty(Of DataTable)())
                    w.WriteLine()
                    w.WriteLine(String.Join(vbTab, t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                    For Each r As DataRow In t.Rows
                        ' A deleted row is not the report's, as a bound view leaves it out.
                        If r.RowState = DataRowState.Deleted Then Continue For
                        w.WriteLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                    Next
                Next
            End Using
        End Sub

        Public Sub Close()
            data = Nothing
            params.Clear()
        End Sub
    End Class

End Namespace
