''' <summary>
''' Binds a DataTable to a chart, lets the user switch its chart type from a combo box and prints
''' it. ShowForm sets the combo index before binding the data, so the change handler runs while the
''' chart may still have no data source.
''' </summary>
Public Class frmChart1
    Public Sub ShowForm(ByVal tbData As DataTable)
        ' Index 1 corresponds to the column chart.
        cboType.SelectedIndex = 1
        chart.DataSource = tbData
        Me.Show()
    End Sub
    Private Sub frmChart1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        ' Changing the type is skipped until data is bound.
        If chart.DataSource Is Nothing Then Exit Sub
        ' Any index outside 0–3 leaves the current chart type unchanged.
        Select Case cboType.SelectedIndex
            Case 0
                chart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
            Case 1
                chart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart
            Case 2
                chart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
            Case 3
                chart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.BarChart
        End Select
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ' Prints the chart with whichever type is currently applied.
        chart.PrintChart()
    End Sub
End Class
