' Shows one year of order report data as a line chart and as a grid, and prints the chart. On load
' the date picker is set from the server date and a refresh is triggered. Each refresh asks the
' report object for the picked year's table, binds it to the chart and binds a copy to the grid.
' Errors raised by the report object are shown as messages.
Imports System.Drawing.Printing
Imports TorbeVia.BLL

Public Class frmBieudothang
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Private WithEvents cls As B_ReportOfOrder = New B_ReportOfOrder
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ClearMemoryUses()


    End Sub
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '====set title hiển thị chức năng đang làm việc trên form
        SetInfoTitle(Me, "")
        '====End set title hiển thị chức năng đang làm việc trên form
        Dim ngay As Date
        ngay = ngayserver()
        ' Moves to the first day of the server date's month, e.g. the 17th gives AddDays(-16);
        ' only the year is used later.
        dtFrom.Value = ngay.AddDays(1 - ngay.Day)
        ' Runs the refresh handler so the form opens with data already loaded.
        bntRefresh.PerformClick()
    End Sub


    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        Dim frm As New frmSelectPrint
        Dim printLT As String = frm.ShowForm()
        ' An empty result means no printer was chosen, so nothing is printed.
        If printLT = "" Then
            Exit Sub
        End If
        Dim settingLT As New PrinterSettings
        settingLT.PrinterName = printLT
        Dim pagesetting As New PageSettings
        pagesetting.Landscape = True
        chart.PrintChart(settingLT, pagesetting)

    End Sub

    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        Dim dt As DataTable
        dt = cls.rptChartYear(dtFrom.Value.Year)
        ' When no table comes back, the chart and grid keep their previous data.
        If dt IsNot Nothing Then

            chart.DataSource = dt
            Dim cta As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
            cta.ChartTextFont = New Font("Arial", 9.0F)
            cta.ItemFormatString = "<DATA_VALUE:#,##0.##>"
            cta.FontColor = Color.Black
            cta.Visible = True
            cta.Row = -2
            cta.Column = -2
            cta.PositionFromRadius = 100
            cta.HorizontalAlign = StringAlignment.Center
            cta.VerticalAlign = StringAlignment.Near
            ' Clearing first keeps repeated refreshes from piling up duplicate value labels.
            chart.LineChart.ChartText.Clear()
            chart.LineChart.ChartText.Add(cta)
            chart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:#,##0.##>"
            chart.Refresh()


            ' The grid gets its own copy, so it does not share a table object with the chart.
            Grid.DataSource = dt.Copy
        End If
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout

        ' Relies on the report table having an s_Name column and one column per month named T1 to
        ' T12.
        e.Layout.Bands(0).Columns("s_Name").Hidden = True
        For i As Integer = 1 To 12
            Dim strColumnsName As String = "T" & i.ToString
            e.Layout.Bands(0).Columns(strColumnsName).Format = "#,##0.##"
            e.Layout.Bands(0).Columns(strColumnsName).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


        Next

    End Sub
End Class
