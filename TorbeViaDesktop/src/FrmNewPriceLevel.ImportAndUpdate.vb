' Event handlers for the price-level form's product grid let the user tick, edit and import
' per-product price and discount values before they are saved. Excel import, bulk select and
' clear, and the three bulk updates all write into the DataTable bound to grProduct. Each then
' calls UpdateData or a row refresh so that grid and table agree. The branch combo, the numeric
' textbox and the cboCt selection are wired to helpers and to user settings.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Data.OleDb
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewPriceLevel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ctrl+Z opens the layout dialog for grProduct, keyed by the form name, and returns without
    ''' reaching the Ctrl+E check. Ctrl+E exports whichever control raised the event. Any other key
    ''' is ignored.
    ''' </summary>
    Private Sub grProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grProduct.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim fm As New FrmFormatUltraGrid(Me.Name, grProduct, m_Lang)
                fm.ShowDialog()
                Exit Sub
            End If
        End If

        If e.Control Then
            If e.KeyCode = Keys.E Then
                ExportExcel(sender, "")
                Exit Sub
            Else

            End If
        Else
        End If
    End Sub

    Private Sub Import_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Import.Click
        ImportFromExcel()
    End Sub

    ''' <summary>
    ''' The grid's bound DataTable must already exist, or the import stops before any prompt is
    ''' shown. The file's layout is shown first, and then a table is read from Excel.
    ''' </summary>
    Private Sub ImportFromExcel()
        Try
            ' The counter starts at 2 so that the first data row under the header is reported as
            ' spreadsheet row 2. It advances for every non-deleted row, blank codes included, so a
            ' failure on the third data row reports row 4.
            Dim i As Integer = 2
            ' Commits any pending cell edit so that the DataTable holds the grid's current values
            ' before rows are matched.
            grProduct.UpdateData()
            Dim dt As DataTable = grProduct.DataSource
            If dt Is Nothing Then Exit Sub
            Dim msg As String = "File import phải có cấu trúc như sau:"
            msg &= vbCrLf & "Cột 1: Mã hàng"
            msg &= vbCrLf & "Cột 2: Tên hàng"
            msg &= vbCrLf & "Cột 3: Chiết khấu(%)"
            msg &= vbCrLf & "Cột 4: Chiết khấu 2(%)"
            msg &= vbCrLf & "Cột 5: Giá điều chỉnh"
            ShowMsgInfo(msg, m_MsgCaption)
            Dim dt2 As DataTable = ImportExcel()
            If dt2 Is Nothing Then Exit Sub
            ' Fewer than five columns means the fixed positions read below would not exist.
            If dt2.Columns.Count < 5 Then
                ShowMsg("Mẫu file không hợp lệ", "Thông báo")
                Exit Sub
            End If
            Dim codeCus As String
            Dim Price, f_Discount, f_Discount2 As Double
            Dim row As DataRow
            Dim drs As DataRow()
            For Each row In dt2.Rows
                If row.RowState <> DataRowState.Deleted Then
                    If row.Item(0).ToString <> "" Then
                        codeCus = row.Item(0).ToString
                        Price = 0
                        ' Each value defaults to 0 when its cell is null or not numeric, so bad
                        ' cells zero out the target field rather than aborting the import.
                        If Not IsDBNull(row.Item(2)) AndAlso IsNumeric(row.Item(2)) Then Price = CDbl(row.Item(2))
                        f_Discount = 0
                        If Not IsDBNull(row.Item(3)) AndAlso IsNumeric(row.Item(3)) Then f_Discount = CDbl(row.Item(3))
                        f_Discount2 = 0
                        If Not IsDBNull(row.Item(4)) AndAlso IsNumeric(row.Item(4)) Then f_Discount2 = CDbl(row.Item(4))
                        ' Single quotes in the code are doubled so the Select filter stays a valid
                        ' string literal. For example, O'B becomes O''B.
                        drs = dt.Select("s_Product_ID='" & codeCus.Replace("'", "''") & "'")
                        If drs.Length > 0 Then
                            drs(0)("m_CustomPrice") = f_Discount2
                            drs(0)("f_Discount") = Price
                            drs(0)("f_Discount2") = f_Discount
                            drs(0)("IsSelect") = True
                        Else
                            ' The import stops at the first unknown product code. Rows matched
                            ' before it keep the values already written.
                            ShowMsg("Dòng thứ(" & i.ToString & ") trong file excel - > Mã hàng '" & codeCus & "' chưa được định nghĩa", "Thông báo")
                            Exit Sub
                        End If
                    End If
                    i += 1
                End If
            Next
            ' Firing InitializeRow again lets the grid recompute row appearance from the changed
            ' values.
            grProduct.Rows.Refresh(RefreshRow.FireInitializeRow)
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    Private Sub Exports_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Exports.Click
        ExportExcel(grProduct, "")
    End Sub

    Private Sub grProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grProduct.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctMenuUnit.Show(grProduct, New Point(e.X, e.Y))
        End If
    End Sub


    ''' <summary>
    ''' Ticks isSelect on every top-level grid row and then commits the edits to the data source. It
    ''' does nothing while the grid is hidden.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not grProduct.Visible Then Exit Sub
        Dim row As UltraWinGrid.UltraGridRow
        For Each row In grProduct.Rows
            row.Cells("isSelect").Value = True
        Next
        grProduct.UpdateData()
    End Sub

    ''' <summary>
    ''' Mirror of Button1: clears isSelect on every row, under the same visibility guard.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Not grProduct.Visible Then Exit Sub
        Dim row As UltraWinGrid.UltraGridRow
        For Each row In grProduct.Rows
            row.Cells("isSelect").Value = False
        Next
        grProduct.UpdateData()
    End Sub



    ''' <summary>
    ''' Copies the selling price into the adjusted price for the selected rows after confirmation.
    ''' The active row is added to the selection first, so a single focused row counts even when
    ''' nothing is highlighted.
    ''' </summary>
    Private Sub T_UpdatePrice_Click(sender As Object, e As EventArgs) Handles T_UpdatePrice.Click
        If ShowMsgYesNo("Thực hiện cập nhật giá điều chỉnh bằng giá bán cho các dòng đang chọn?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        With grProduct
            If .ActiveRow IsNot Nothing AndAlso .ActiveRow.Index <> -1 Then
                .ActiveRow.Selected = True
            End If
            Dim row As UltraWinGrid.UltraGridRow
            For Each row In .Selected.Rows
                ' Each touched row is also ticked so it is included with the selected rows.
                row.Cells("m_CustomPrice").Value = row.Cells("m_UnitPrice").Value
                row.Cells("IsSelect").Value = True
            Next
            .UpdateData()
            .Rows.Refresh(RefreshRow.FireInitializeRow)
        End With
    End Sub

    ''' <summary>
    ''' Same flow as T_UpdatePrice_Click, but the adjusted price is taken from the purchase price
    ''' column.
    ''' </summary>
    Private Sub T_UpdatePrice2_Click(sender As Object, e As EventArgs) Handles T_UpdatePrice2.Click
        If ShowMsgYesNo("Thực hiện cập nhật giá điều chỉnh bằng giá mua cho các dòng đang chọn?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        With grProduct
            If .ActiveRow IsNot Nothing AndAlso .ActiveRow.Index <> -1 Then
                .ActiveRow.Selected = True
            End If
            Dim row As UltraWinGrid.UltraGridRow
            For Each row In .Selected.Rows
                row.Cells("m_CustomPrice").Value = row.Cells("m_UnitPurchase").Value
                row.Cells("IsSelect").Value = True
            Next
            .UpdateData()
            .Rows.Refresh(RefreshRow.FireInitializeRow)
        End With
    End Sub

    Private Sub T_UpdateDis_Click(sender As Object, e As EventArgs) Handles T_UpdateDis.Click
        If ShowMsgYesNo("Thực hiện cập nhật chiết khấu cho các dòng đang chọn?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' Empty, non-numeric or negative input ends the action silently. An entry of 5 sets
        ' f_Discount to 5 on every selected row.
        Dim val As String = InputBox("Nhập giá trị chiếu khấu:")
        If val = "" OrElse Not IsNumeric(val) OrElse CDbl(val) < 0 Then Exit Sub
        With grProduct
            If .ActiveRow IsNot Nothing AndAlso .ActiveRow.Index <> -1 Then
                .ActiveRow.Selected = True
            End If
            Dim row As UltraWinGrid.UltraGridRow
            For Each row In .Selected.Rows
                row.Cells("f_Discount").Value = CDbl(val)
                row.Cells("IsSelect").Value = True
            Next
            .UpdateData()
            .Rows.Refresh(RefreshRow.FireInitializeRow)
        End With
    End Sub

    ''' <summary>
    ''' Hides every column of the branch dropdown, then shows s_Name alone, so the list displays
    ''' only names.
    ''' </summary>
    Private Sub cboBranch_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBranch.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboBranch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBranch.ValueChanged
        FilterBranch()
    End Sub

    Private Sub txtVal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVal.KeyPress
        Dim key As Integer = Asc(e.KeyChar)
        ' The key code goes to the shared helper. If it is 0 afterwards, the keystroke is marked
        ' handled and never reaches the textbox.
        clsu.TextBox_KeyPress(key, sender)
        If key = 0 Then e.Handled = True
    End Sub

    Private Sub txtVal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVal.TextChanged
        ' Reformats the text with the "#,##0.##" pattern on every change, which allows up to two
        ' decimal places.
        clsu.TextBox_Change("#,##0.##", sender)
    End Sub


    Private Sub cboCt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCt.SelectedIndexChanged
        ' The chosen index is saved immediately on each change so it persists across sessions.
        My.Settings.SelectcboCt = cboCt.SelectedIndex
        My.Settings.Save()
    End Sub

End Class
