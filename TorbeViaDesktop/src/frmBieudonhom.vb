' Charts totals per group for a date range as a pie, line, column or bar chart, with a grid beside
' it. On load the range runs from the first of the month of the date from ngayserver to that date,
' and a refresh is triggered. Each refresh fetches the report rows and keeps the first N rows (20
' unless the TOP box holds a number). The remaining rows are summed into one "Khác..." row before
' the result is bound to the chart. The grid gets the unmerged rows, and the legend checkbox shows
' or hides the legend and the grid together.
Imports System.Drawing
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Resources
Imports TorbeVia.Ulti

Public Class frmBieudonhom
    Dim WithEvents cls As New BLL.B_ReportOfOrder
    Dim clsu As New ClsUti
    ''' <summary>
    ''' Pie value-label appearance made on the first refresh and reused after that, so repeated
    ''' refreshes do not add duplicate labels to ChartText.
    ''' </summary>
    Dim valueText As ChartTextAppearance
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        Dim ngayHienTai As Date = ngayserver()
        dtTo.Value = ngayserver()
        ' AddDays(1 - Day) moves back to day 1 of the same month; for example, day 17 gives
        ' AddDays(-16).
        dtFrom.Value = ngayHienTai.AddDays(1 - ngayHienTai.Day)
        ' If no data is bound yet, the SelectedIndexChanged handler exits, so this selection does
        ' not change the chart type.
        cboType.SelectedIndex = 2
        bntRefresh.PerformClick()
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        If chart.DataSource Is Nothing Then
            Exit Sub
        End If
        Select Case cboType.SelectedIndex
            Case 0
                ' Line Chart 
                chart.ChartType = ChartType.LineChart
            Case 1
                ' Column Chart 
                chart.ChartType = ChartType.ColumnChart
            Case 2
                ' Pie Chart 
                chart.ChartType = ChartType.PieChart
            Case 3
                ' Bar Chart 
                chart.ChartType = ChartType.BarChart
                ' A bar chart puts the values on the X axis, so only this case formats the X
                ' labels as numbers.
                chart.Axis.X.Labels.ItemFormatString = "<DATA_VALUE:#,##0.##>"
        End Select

        chart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:#,##0.##>"
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        Dim frm = New frmSelectPrint
        Dim PrinterNm As String = frm.ShowForm
        ' An empty name means no printer was chosen.
        If PrinterNm = "" Then Exit Sub
        Dim MyPrinterSettings As New System.Drawing.Printing.PrinterSettings
        MyPrinterSettings.PrinterName = PrinterNm
        Dim MyPageSetup As New System.Drawing.Printing.PageSettings
        MyPageSetup.Landscape = True
        chart.PrintChart(MyPrinterSettings, MyPageSetup)
    End Sub

    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        Dim top As Integer = 20
        If IsNumber(txtTOP.Text) = True Then
            top = CType(txtTOP.Text, Integer)
        End If
        ' The To date is sent one day later; for example, a To date on the 31st is sent as the 1st
        ' of the next month.
        Dim tblhh As DataTable = cls.rptChartNhomhang(Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value.AddDays(1), "yyyy-MM-dd"), top)
        If tblhh Is Nothing = False Then
            ' Copy then Clear keeps the columns of the result but drops its rows, giving an empty
            ' table to fill.
            Dim tbl As DataTable = tblhh.Copy
            tbl.Clear()

            Dim drCo As DataRow = Nothing
            For i As Integer = 0 To tblhh.Rows.Count - 1
                ' With top 20 and 25 rows, rows 0 to 19 are imported unchanged and rows 20 to 24
                ' are summed into one row.
                If i < top Then
                    tbl.ImportRow(tblhh.Rows(i))
                Else
                    If drCo Is Nothing Then
                        drCo = tbl.NewRow
                        drCo("s_Name") = "Khác..."
                        drCo("T") = tblhh.Rows(i)("T")
                    Else
                        drCo("T") = IsNull(drCo("T"), 0) + IsNull(tblhh.Rows(i)("T"), 0)
                    End If
                End If
            Next
            ' The extra row is added only when the result had more rows than top.
            If drCo IsNot Nothing Then tbl.Rows.Add(drCo)
            chart.DataSource = tbl
            ' A value of 0 keeps the chart from grouping small slices itself, so the merged row is
            ' the only catch-all slice.
            chart.PieChart.OthersCategoryPercent = 0

            chart.PieChart.Labels.FormatString = "<ITEM_LABEL>(<PERCENT_VALUE:#0.00>%)"
            Dim Apr As ChartTextAppearance = valueText
            If Apr Is Nothing Then
            Apr = New ChartTextAppearance
            Apr.ChartTextFont = New Font("Arial", 10)
            Apr.ItemFormatString = "<DATA_VALUE:#,##0.##>"
            Apr.FontColor = Color.Black
            Apr.Visible = True
            ' In ChartText, -2 for Row and Column applies this label to every row and column.
            Apr.Row = -2
            Apr.Column = -2
            Apr.PositionFromRadius = 100
            Apr.HorizontalAlign = StringAlignment.Center
            Apr.VerticalAlign = StringAlignment.Near
            chart.PieChart.ChartText.Add(Apr)
            valueText = Apr
            End If

            chart.Refresh()
            ' The grid gets an unmerged copy, so it still lists each group that was folded into
            ' "Khác...".
            Grid.DataSource = tblhh.Copy
        End If
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' These column names must match the table returned by rptChartNhomhang.
        e.Layout.Bands(0).Columns("s_Name").Width = 150
        e.Layout.Bands(0).Columns("T").Format = "#,##0.##"
        e.Layout.Bands(0).Columns("T").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    End Sub

    Private Sub txtTOP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTOP.KeyPress
        Dim KeyAscii = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(KeyAscii, CType(sender, TextBox))
        ' A KeyAscii left at 0 by TextBox_KeyPress marks the key as rejected, so it is swallowed.
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txtTOP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOP.TextChanged
        clsu.TextBox_Change(m_strFormatNum, CType(sender, TextBox))
    End Sub

    Private Sub ChLegen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChLegend.CheckedChanged
        chart.Legend.Visible = ChLegend.Checked
        Grid.Visible = ChLegend.Checked
    End Sub
End Class
