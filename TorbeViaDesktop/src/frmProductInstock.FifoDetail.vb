' Event handlers of a stock-on-hand form that load two report grids and react to grid clicks and
' keys. Button1 runs the cost calculation once per form instance, then loads a detail table
' filtered by the group picked through Button4. When the user lacks permission to see purchase
' prices, it removes cost columns before binding. btnDetailFIFO switches to the third tab and
' fills the FIFO grid, whose layout is set up only once.
Imports Infragistics.Win.UltraWinToolbars
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmProductInstock
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    ' tinh gia von ngay
        If tbStore Is Nothing OrElse tbStore.Rows.Count = 0 Then
            ShowMsg("Chưa chọn kho", "Thông báo")
            Button3.Focus()
            Return
        End If
        ' While fTinhgiavon stays True, TinhgiaVon is not called again, so later clicks reuse the
        ' first calculation made with the server date.
        If Not fTinhgiavon Then
            b.TinhgiaVon(m_CPUID, ngayserver())
            fTinhgiavon = True
        End If

        ' fSelectGroup holds whatever the last Button4 dialog returned, or its initial value if
        ' Button4 was never used.
        Dim tb As DataTable = b.Thongkechitiethangton(m_CPUID, fSelectGroup)
        If Not tb Is Nothing Then

            ' Without permission, each per-store cost column named s_ID plus "_T" is dropped along
            ' with GiavonBQGQ and Total; for example, store "K01" loses "K01_T", and missing
            ' columns are skipped.
            If Not PhanquyenXemgiamua() Then
                If tb.Columns.Contains("GiavonBQGQ") Then tb.Columns.Remove("GiavonBQGQ")
                If tb.Columns.Contains("Total") Then tb.Columns.Remove("Total")
                Dim r As DataRow
                Dim strCot As String = ""
                If Not tbStore Is Nothing Then
                    For Each r In tbStore.Rows
                        strCot = r("s_ID").ToString & "_T"
                        If tb.Columns.Contains(strCot) Then
                            tb.Columns.Remove(strCot)
                        End If
                    Next
                End If
            End If
            GridDetail.DataSource = tb
            ' Rows with a DBNull STT get bold blue text on light yellow, which sets them apart
            ' from the numbered rows.
            For Each row As UltraGridRow In GridDetail.Rows
                If IsDBNull(row.Cells("STT").Value) Then
                    row.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                    row.CellAppearance.ForeColor = Color.Blue
                    row.CellAppearance.BackColor = Color.LightYellow
                End If
            Next


        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim f As New frmSelectGroupOption
        fSelectGroup = f.ShowForm()
    End Sub

    Private Sub bntPrint_Click(sender As Object, e As EventArgs) Handles bntPrint.Click

    End Sub


    Private Sub optViewAll_CheckedChanged(sender As Object, e As EventArgs) Handles optViewAll.CheckedChanged
        LoadProduct()
    End Sub
    Private Sub optViewProXuatNhap_CheckedChanged(sender As Object, e As EventArgs) Handles optViewProXuatNhap.CheckedChanged
        LoadProduct()
    End Sub
    Private Sub btnDetailFIFO_Click(sender As Object, e As EventArgs) Handles btnDetailFIFO.Click

        ' Index 2 is the third tab page, and it is shown before the FIFO data is bound.
        Dim tab As TabPage = TabControl1.TabPages(2)
        TabControl1.SelectedTab = tab
        Dim dtb As DataTable = b.DetailFIFO_ListProductInstock(m_CPUID, CStr(cmbStore.Value), CStr(cboGroup.Value))
        grdInstock_FIFO.DataSource = dtb
        Dim n, m As Integer
        For Each row As UltraGridRow In grdInstock_FIFO.Rows
            ' IsNull turns a missing HSD or nOver into 0, so those rows are never highlighted;
            ' both values must be above zero.
            n = CInt(IsNull(row.Cells("HSD").Value, 0))
            m = CInt(IsNull(row.Cells("nOver").Value, 0))
            If n > 0 AndAlso m > 0 Then
                row.Appearance.BackColor = Color.Yellow
                row.Appearance.ForeColor = Color.Red
            End If
        Next

    End Sub

    Private Sub grdInstock_FIFO_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles grdInstock_FIFO.InitializeLayout
        ' Rebinding in btnDetailFIFO raises InitializeLayout again, and fGridFIFO keeps this setup
        ' to the first call only.
        If fGridFIFO Then Exit Sub
        fGridFIFO = True
        grdInstock_FIFO.DisplayLayout.Override.MergedCellAppearance.BackColor = Color.LightYellow

        ' Same-text merging on s_Product_ID and s_Name shows consecutive rows of one product as a
        ' single cell.
        grdInstock_FIFO.DisplayLayout.Bands(0).Columns("s_Product_ID").MergedCellEvaluationType = MergedCellEvaluationType.MergeSameText
        grdInstock_FIFO.DisplayLayout.Bands(0).Columns("s_Product_ID").MergedCellStyle = MergedCellStyle.Always

        grdInstock_FIFO.DisplayLayout.Bands(0).Columns("s_Name").MergedCellEvaluationType = MergedCellEvaluationType.MergeSameText
        grdInstock_FIFO.DisplayLayout.Bands(0).Columns("s_Name").MergedCellStyle = MergedCellStyle.Always

        grdInstock_FIFO.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, grdInstock_FIFO, m_Lang)
    End Sub

    Private Sub grdInstock_FIFO_KeyDown(sender As Object, e As KeyEventArgs) Handles grdInstock_FIFO.KeyDown
        ' Ctrl+Z opens the grid format dialog and exits, so the Ctrl+E export check is not reached
        ' for that keystroke.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, grdInstock_FIFO, m_Lang)
            f.ShowDialog()
            Exit Sub
        End If
        If e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
    End Sub

    Private Sub Grid_ClickCellButton(sender As Object, e As CellEventArgs) Handles Grid.ClickCellButton
        Dim r As UltraGridRow = Grid.ActiveRow
        ' No active row, or an index of -1, means there is no record to act on.
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim key As String = e.Cell.Column.Key
        Dim s_ID As String = r.Cells("s_ID").Value.ToString
        Dim ViewIMG As String = r.Cells("ViewIMG").Value.ToString
        Select Case key
            Case "ViewIMG"
                ' An empty ViewIMG means there is nothing to show; otherwise the photo form opens
                ' for this row's s_ID.
                If ViewIMG = "" Then Exit Sub
                Dim f As New frmProductPhoto
                f.ShowForm(s_ID)
        End Select
    End Sub

End Class
