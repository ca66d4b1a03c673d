' Shows a monthly sales breakdown in an Infragistics grid and builds chart tables from the same
' data, for one of two report keys passed to ShowForm. ShowForm stores the key and DataSet, then
' shows the form; Load binds table 0 to the grid, which raises InitializeLayout, and both use the
' key to hide, size and format columns and colour rows. Table 1 supplies the names of the dynamic
' numeric columns in table 0, one per row in its "col" field. The chart button filters table 0 by
' type and total and hands a reduced table to frmChart1.
Imports Infragistics.Win
Public Class frmDataview2
    ''' <summary>
    ''' Table 0 holds the report rows, and table 1 lists the dynamic column names. It is read by
    ''' Load, InitializeLayout and the chart button.
    ''' </summary>
    Dim dsData As DataSet
    ''' <summary>
    ''' Report key that picks the layout and chart logic; it is compared case-insensitively.
    ''' </summary>
    Dim _Fun As String = ""
    ''' <summary>
    ''' Must run before the form is shown, because Show raises Load, which binds the grid using _Fun
    ''' and dsData. A Nothing dataset leaves the earlier dsData in place.
    ''' </summary>
    Public Sub ShowForm(ByVal ds As DataSet, ByVal sFun As String)
        _Fun = sFun
        If (Not (ds Is Nothing)) Then
            Me.dsData = ds
        End If
        Me.Show()
    End Sub

    ''' <summary>
    ''' Fires when Load assigns the grid's DataSource, so dsData is already set. Any exception, such
    ''' as a column name that table 0 lacks, ends the layout silently at that step, and the columns
    ''' after it keep default formatting.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            ' Both sides are lowercased, so a key passed as "RPTCHITIETBANHANG_THEOKH" still
            ' matches the first case. An unknown key leaves the default layout.
            Select Case (_Fun.ToLower())
                Case ("rptChitietbanhang_theoKH".ToLower)
                    e.Layout.Bands(0).Columns("iType").Hidden = True
                    e.Layout.Bands(0).Columns("Group_ID").Hidden = True
                    e.Layout.Bands(0).Columns("s_ObjectID").Hidden = True
                    e.Layout.Bands(0).Columns("ObjID").Width = 100
                    e.Layout.Bands(0).Columns("ObjName").Width = 200
                    Dim col As String
                    col = ""
                    ' Every name listed in table 1 must exist as a column in table 0, otherwise
                    ' the Catch stops the remaining formatting.
                    For Each row As DataRow In dsData.Tables(1).Rows
                        col = row("col")
                        e.Layout.Bands(0).Columns(col).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        e.Layout.Bands(0).Columns(col).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                        ' Groups thousands and allows up to four decimals with trailing zeros
                        ' dropped, so 1234567.5 shows as "1,234,567.5" and 2 shows as "2".
                        e.Layout.Bands(0).Columns(col).Format = "#,##0.####"
                    Next
                    ' The Total column is not listed in table 1, so it is formatted separately
                    ' after the loop.
                    col = "Total"
                    e.Layout.Bands(0).Columns(col).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    e.Layout.Bands(0).Columns(col).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                    e.Layout.Bands(0).Columns(col).Format = "#,##0.####"
                Case ("rptChitietbanhang_theothang".ToLower)
                    e.Layout.Bands(0).Columns("iType").Hidden = True
                    e.Layout.Bands(0).Columns("Group_ID").Hidden = True
                    e.Layout.Bands(0).Columns("s_Product_ID").Hidden = True
                    e.Layout.Bands(0).Columns("Product_ID").Width = 100
                    e.Layout.Bands(0).Columns("Product_Name").Width = 200
                    e.Layout.Bands(0).Columns("Unit").Width = 50
                    Dim col As String
                    col = ""
                    ' Same dynamic-column formatting as the customer report; this report also has
                    ' TotalQty and Total columns, which are handled after the loop.
                    For Each row As DataRow In dsData.Tables(1).Rows
                        col = row("col")
                        e.Layout.Bands(0).Columns(col).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        e.Layout.Bands(0).Columns(col).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                        e.Layout.Bands(0).Columns(col).Format = "#,##0.####"
                    Next
                    col = "TotalQty"
                    e.Layout.Bands(0).Columns(col).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    e.Layout.Bands(0).Columns(col).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                    e.Layout.Bands(0).Columns(col).Format = "#,##0.####"
                    col = "Total"
                    e.Layout.Bands(0).Columns(col).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    e.Layout.Bands(0).Columns(col).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                    e.Layout.Bands(0).Columns(col).Format = "#,##0.####"
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+E exports the grid that raised the event, which matches what the export button
        ' does.
        If e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        End If
    End Sub
    Private Sub frmDataview2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        ' Both combos start at their first item, so the chart button uses type "0" and, for the
        ' product report, the columns without an underscore until the user changes them.
        Me.cboType.SelectedIndex = 0
        Me.cboData.SelectedIndex = 0
        If (Not (dsData Is Nothing)) Then
            ' Binding here raises Grid_InitializeLayout, so column layout is set before rows are
            ' coloured below.
            Grid.DataSource = dsData.Tables(0)
            Select Case (_Fun.ToLower())
                Case ("rptChitietbanhang_theoKH".ToLower)
                    Me.UltraLabel1.Text = "THỐNG KÊ BÁN HÀNG THEO KHÁCH HÀNG-THEO THÁNG"
                    ' Styles each row by its iType value: "0" is blue bold, "1" is black, and "2"
                    ' is red bold. Any other value keeps the default appearance.
                    For Each oRow As UltraWinGrid.UltraGridRow In Me.Grid.Rows
                        Dim type As String = oRow.Cells("iType").Value.ToString()
                        Select Case type
                            Case "0"
                                oRow.Appearance.ForeColor = Color.Blue
                                oRow.Appearance.FontData.Bold = DefaultableBoolean.True
                            Case "1"
                                oRow.Appearance.ForeColor = Color.Black
                            Case "2"
                                oRow.Appearance.ForeColor = Color.Red
                                oRow.Appearance.FontData.Bold = DefaultableBoolean.True
                        End Select
                    Next
                Case ("rptChitietbanhang_theothang".ToLower)
                    ' The data-column selector is shown only for the product report, because only
                    ' that chart branch reads cboData.
                    Me.cboData.Visible = True
                    Me.UltraLabel1.Text = "THỐNG KÊ BÁN HÀNG THEO MẶT HÀNG-THEO THÁNG"
                    For Each oRow As UltraWinGrid.UltraGridRow In Me.Grid.Rows
                        Dim type As String = oRow.Cells("iType").Value.ToString()
                        Select Case type
                            Case "0"
                                oRow.Appearance.ForeColor = Color.Blue
                                oRow.Appearance.FontData.Bold = DefaultableBoolean.True
                            Case "1"
                                oRow.Appearance.ForeColor = Color.Black
                            Case "2"
                                oRow.Appearance.ForeColor = Color.Red
                                oRow.Appearance.FontData.Bold = DefaultableBoolean.True
                        End Select
                    Next
            End Select
        End If
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' Exports the grid directly, which matches Ctrl+E inside the grid.
        ExportExcel(Grid, "")
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Select Case (_Fun.ToLower())
            Case ("rptChitietbanhang_theoKH".ToLower)
                ' SelectedIndex 0 maps to type "0" and 1 maps to "1". Any other index keeps "0".
                Dim iType As String = "0"
                Select Case Me.cboType.SelectedIndex
                    Case 0
                        iType = "0"
                    Case 1
                        iType = "1"
                End Select
                ' Chart table shape is a text ObjName column followed by one Double column for
                ' each name in table 1.
                Dim dtBanhang As New DataTable
                dtBanhang.Columns.Add("ObjName")
                Dim col As String = ""
                For Each row As DataRow In dsData.Tables(1).Rows
                    col = row("col")
                    dtBanhang.Columns.Add(col, GetType(System.Double))
                Next
                For Each oRow As DataRow In dsData.Tables(0).Rows
                    ' Rows whose Total is zero are left out, and only rows whose iType equals the
                    ' chosen type are kept. The iType comparison relies on late-bound conversion
                    ' of the cell value.
                    If (ModMain.IsNull(oRow("Total"), 0) <> 0) Then
                        If (oRow("iType") = iType) Then
                            Dim newRow As DataRow = dtBanhang.NewRow()
                            newRow("ObjName") = oRow("ObjName")
                            For Each row As DataRow In dsData.Tables(1).Rows
                                col = row("col")
                                newRow(col) = oRow(col)
                            Next
                            dtBanhang.Rows.Add(newRow)
                        End If
                    End If
                Next
                Dim objChart As New frmChart1
                objChart.ShowForm(dtBanhang)
            Case ("rptChitietbanhang_theothang".ToLower)
                Dim iType As String = "0"
                Select Case Me.cboType.SelectedIndex
                    Case 0
                        iType = "0"
                    Case 1
                        iType = "1"
                End Select
                Dim dt As New System.Data.DataTable
                ' The product name is stored under ObjName so both branches give frmChart1 the
                ' same first column.
                dt.Columns.Add("ObjName")
                Dim col As String = ""
                For Each row As DataRow In dsData.Tables(1).Rows
                    ' cboData splits the dynamic columns by name. Index 0 keeps names without an
                    ' underscore, index 1 keeps names that contain one, so "A_B" is charted only
                    ' with index 1.
                    Select Case (Me.cboData.SelectedIndex)
                        Case 0
                            col = row("col")
                            If col.IndexOf("_") = -1 Then
                                dt.Columns.Add(col, GetType(System.Double))
                            End If
                        Case 1
                            col = row("col")
                            If col.IndexOf("_") <> -1 Then
                                dt.Columns.Add(col, GetType(System.Double))
                            End If
                    End Select
                Next
                For Each oRow As DataRow In dsData.Tables(0).Rows
                    If (ModMain.IsNull(oRow("Total"), 0) <> 0) Then
                        If (oRow("iType") = iType) Then
                            Dim newRow As DataRow = dt.NewRow()
                            newRow("ObjName") = oRow("Product_Name")
                            For Each row As DataRow In dsData.Tables(1).Rows
                                col = row("col")
                                ' Skips names that the underscore filter left out of dt, because
                                ' assigning to a missing column would throw.
                                If (dt.Columns.Contains(col)) Then
                                    newRow(col) = oRow(col)
                                End If
                            Next
                            dt.Rows.Add(newRow)
                        End If
                    End If
                Next
                ' A new chart window opens on each click, and this form stays open.
                Dim objChart As New frmChart1
                objChart.ShowForm(dt)

        End Select

    End Sub

End Class
