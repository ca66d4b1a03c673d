''' <summary>
''' Builds a month-by-month comparison of up to three years from the report object's rptChartYear
''' results, shown as a column chart and a grid. Loading the form sets the primary year picker,
''' whose change handlers cascade defaults into the second and third pickers, then clicks Refresh.
''' Refresh checks that the selected years differ, pivots each year's T1..T12 row into twelve chart
''' rows with one column per year, and gathers the raw rows into the grid table. Errors raised by
''' the report object through its _errorRaise event are shown in a message box.
''' </summary>
Public Class frmBieudonam
    Private WithEvents cls As New BLL.B_ReportOfOrder
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        Dim m_timeNow As Date = ngayserver()

        ' AddDays(1 - Day) moves the date to the first of its month, e.g. the 15th plus -14 days
        ' gives the 1st. Setting the value fires dtYear_ValueChanged, so the second and third
        ' pickers are set before the refresh below.
        dtYear.Value = m_timeNow.AddDays(1 - m_timeNow.Day)
        bntRefresh.PerformClick()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        Dim frm As New frmSelectPrint
        Dim strprinter As String
        strprinter = frm.ShowForm()
        ' An empty printer name from the selection form is treated as a cancel, so nothing is
        ' printed.
        If strprinter = "" Then
            Exit Sub
        Else
            Dim printset As New System.Drawing.Printing.PrinterSettings
            printset.PrinterName = strprinter
            Dim PageSet As New System.Drawing.Printing.PageSettings
            PageSet.Landscape = True
            chart.PrintChart(printset, PageSet)
        End If
    End Sub

    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        Try
            If Ch2.Checked Then
                ' Each year becomes a DataTable column named after it, so two equal years would
                ' add a duplicate column name and throw.
                If dtYear2.Value.Year = dtYear.Value.Year Then
                    ShowMsg("Chọn năm không hợp lệ", m_MsgCaption)
                    dtYear2.Focus()
                    Exit Sub
                End If
            End If
            If Ch3.Checked Then
                ' The third year is compared with the second only when the second is in use, since
                ' an unchecked second year adds no column.
                If dtYear3.Value.Year = dtYear.Value.Year Or (Ch2.Checked AndAlso dtYear3.Value.Year = dtYear2.Value.Year) Then
                    ShowMsg("Chọn năm không hợp lệ", m_MsgCaption)
                    dtYear3.Focus()
                    Exit Sub
                End If
            End If
            Dim dtchar, dtGrid, dtGrid2, dtGrid3 As DataTable
            Dim drow, rowselect As DataRow
            Dim colname As String
            dtchar = New DataTable
            ' SM holds the month number as text for the category axis. Each checked year adds a
            ' Double column for its monthly values.
            dtchar.Columns.Add("SM")
            dtchar.Columns.Add(dtYear.Value.Year.ToString, GetType(Double))
            If Ch2.Checked Then
                dtchar.Columns.Add(dtYear2.Value.Year.ToString, GetType(Double))
            End If
            If Ch3.Checked Then
                dtchar.Columns.Add(dtYear3.Value.Year.ToString, GetType(Double))
            End If
            ' Row i-1 stands for month i, which the year loops below rely on when they write
            ' T1..T12 into these rows.
            For i = 1 To 12
                drow = dtchar.NewRow
                drow("SM") = i.ToString
                dtchar.Rows.Add(drow)
            Next
            dtGrid = cls.rptChartYear(dtYear.Value.Year)
            ' Only the first returned row is read. If a year returns no rows, its chart column
            ' stays DBNull for every month.
            If dtGrid IsNot Nothing AndAlso dtGrid.Rows.Count > 0 Then
                rowselect = dtGrid.Rows(0)
                Dim coldate As String = dtYear.Value.Year.ToString
                For i = 1 To 12
                    colname = "T" & i.ToString
                    dtchar.Rows(i - 1)(coldate) = rowselect(colname)
                Next
            End If
            If Ch2.Checked Then
                dtGrid2 = cls.rptChartYear(dtYear2.Value.Year)
                If dtGrid2 IsNot Nothing AndAlso dtGrid2.Rows.Count > 0 Then
                    rowselect = dtGrid2.Rows(0)
                    Dim coldate As String = dtYear2.Value.Year.ToString
                    For i = 1 To 12
                        colname = "T" & i.ToString
                        dtchar.Rows(i - 1)(coldate) = rowselect(colname)
                    Next
                    ' The first year's table collects the grid rows. If that call returned
                    ' Nothing, an empty copy of this table's schema is made so ImportRow has a
                    ' target. With all years present, the grid shows the primary, second and third
                    ' year rows in that order.
                    If dtGrid Is Nothing Then dtGrid = dtGrid2.Clone()
                    dtGrid.ImportRow(rowselect)
                End If
            End If
            If Ch3.Checked Then
                dtGrid3 = cls.rptChartYear(dtYear3.Value.Year)
                If dtGrid3 IsNot Nothing AndAlso dtGrid3.Rows.Count > 0 Then
                    rowselect = dtGrid3.Rows(0)
                    Dim coldate As String = dtYear3.Value.Year.ToString
                    For i = 1 To 12
                        colname = "T" & i.ToString
                        dtchar.Rows(i - 1)(coldate) = rowselect(colname)
                    Next
                    If dtGrid Is Nothing Then dtGrid = dtGrid3.Clone()
                    dtGrid.ImportRow(rowselect)
                End If
            End If
            If dtchar IsNot Nothing Then
                chart.DataSource = dtchar
                chart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:#,##0.##>"

                Dim textApp As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
                textApp = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
                textApp.ChartTextFont = New Font("Arial", 10)
                textApp.ItemFormatString = "<DATA_VALUE_ITEM:#,##0.##>"
                textApp.FontColor = Color.Black
                textApp.Visible = True
                textApp.Row = -2
                textApp.Column = -2
                textApp.PositionFromRadius = 100
                textApp.HorizontalAlign = StringAlignment.Center
                textApp.VerticalAlign = StringAlignment.Near
                chart.ColumnChart.ChartText.Clear()
                chart.ColumnChart.ChartText.Add(textApp)

                Grid.DataSource = dtGrid
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        With e.Layout
            ' Assumes rptChartYear returns columns s_Name and T1..T12. A missing name would make
            ' the Columns lookup throw when the grid binds.
            .Bands(0).Columns("s_Name").Header.Caption = "Năm"
            .Bands(0).Columns("s_Name").Width = 70
            For i = 1 To 12
                Dim nametext As String = "T" & i.ToString
                .Bands(0).Columns(nametext).Format = "#,##0.##"
                .Bands(0).Columns(nametext).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Next
        End With
    End Sub

    Private Sub Ch3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ch3.CheckedChanged
        ' A disabled picker keeps its value, but Refresh ignores it because it checks only the
        ' check boxes.
        dtYear3.Enabled = Ch3.Checked
    End Sub

    Private Sub Ch2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ch2.CheckedChanged
        dtYear2.Enabled = Ch2.Checked
    End Sub

    Private Sub dtYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtYear.ValueChanged
        ' Setting dtYear2 fires its own ValueChanged, which moves dtYear3 back one more year.
        ' Together these default the pickers to three consecutive descending years, which pass the
        ' duplicate checks in Refresh.
        dtYear2.Value = dtYear.Value.AddYears(-1)
    End Sub

    Private Sub dtYear2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtYear2.ValueChanged
        dtYear3.Value = dtYear2.Value.AddYears(-1)
    End Sub
End Class
