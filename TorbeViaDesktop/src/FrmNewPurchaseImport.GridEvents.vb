' Handles events for the form's three grids and imports order lines from a spreadsheet table:
' `grid` holds the purchase lines, `GridProduct` lists products to add, and `GridUnit` is the unit
' dropdown. Cell edits in `grid` keep the percent and amount discounts mutually exclusive. When
' `mbc.b_Method` is True, they rebuild `f_Quantity` from the `f_QD` columns. Most edits end by
' calling `SubTotal` to refresh the totals. `GridUnit` is the value list for the `s_Unit` column:
' it is filtered to the active product before that cell activates, and picking a unit rescales the
' line price. The two layout handlers run once each, guarded by `fGrid` and `fGridUnit`.
' `ImportOrderExcel` reads rows by column position and passes each known product to `AddProduct`.
Imports System.Drawing
Imports System.Windows.Forms
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form


#Region "Procduct name grid"
    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        ' While `f_CellUpdate` is False the whole handler is skipped, including the discount
        ' clearing and `SubTotal`.
        If f_CellUpdate = False Then Exit Sub
        Select Case e.Cell.Column.Key
            ' A unit change needs no column-specific work and only falls through to the `SubTotal`
            ' call below.
            Case "s_Unit"
            Case "f_Discount"
                ' Kiểm tra có nhập discount hay ko? 
                If CDbl(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                    ' A nonzero percent discount zeroes the amount discount. The update that this
                    ' triggers on `m_Discount` finds a zero value and changes nothing further, so
                    ' the two cases cannot bounce back and forth.
                    If CDec(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                        e.Cell.Row.Cells("m_Discount").Value = 0
                    End If
                End If
            Case "m_Discount"
                ' Mirror of the case above: a nonzero amount discount zeroes the percent discount.
                If CDbl(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                    If CDec(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                        e.Cell.Row.Cells("f_Discount").Value = 0
                    End If
                End If
            Case "f_QD1", "f_QD2", "f_QD3", "f_QD4", "f_QD5"
                ' Quantity is rebuilt from the conversion columns only when `b_Method` is True;
                ' otherwise editing an `f_QD` column changes nothing but the totals.
                Select Case mbc.b_Method
                    Case True
                        ' Only the first `m_i_NumColExchange` columns are read. With 3,
                        ' `f_QD1`..`f_QD3` fill `DQD(0)`..`DQD(2)`, and edits to `f_QD4` or
                        ' `f_QD5` still recompute from those three.
                        Dim DQD(m_i_NumColExchange - 1) As Double
                        For i As Integer = 1 To m_i_NumColExchange
                            If CDbl(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)) < 0 Then
                                ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                                ' The negative cell is reset before it is copied into `DQD`, so
                                ' the formula receives 0 for it rather than the rejected value.
                                e.Cell.Row.Cells("f_QD" & i.ToString).Value = 0
                            End If
                            DQD(i - 1) = CDbl(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0))
                        Next
                        e.Cell.Row.Cells("f_Quantity").Value = CongThucQD(DQD)
                End Select
        End Select
        ' The column key is lowercased before the check, so a note edit in any letter case skips
        ' the recalculation.
        If e.Cell.Column.Key.ToLower <> "s_note" Then SubTotal()
    End Sub

    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        ' Sums `f_Quantity` over the remaining rows for the count label; an empty grid shows 0 and
        ' selects nothing.
        Dim f_Total As Double = 0
        If grid.Rows.Count > 0 Then
            For i As Integer = 0 To grid.Rows.Count - 1
                f_Total += grid.Rows(i).Cells("f_Quantity").Value
            Next
            ' Selecting the first row leaves a row selected after the deletion.
            grid.Rows(0).Selected = True
        End If
        Me.LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng: ", 1497) & f_Total
        SubTotal()
    End Sub


    Private Sub grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        ' Before the unit cell activates, `GridUnit`'s table view is filtered to the active row's
        ' product, so the dropdown lists only that product's units.
        If e.Cell.Column.Key = "s_Unit" Then
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            Dim tb As DataTable = CType(GridUnit.DataSource, DataTable)
            ' On the first use `GridUnit` may have no table yet, so the units are loaded for this
            ' product and the data source is read again.
            If tb Is Nothing Then
                Me.LoadUnit(CStr(row.Cells("s_Product_ID").Value))
                tb = CType(GridUnit.DataSource, DataTable)
            End If
            ' Single quotes are doubled to keep the filter expression valid. For example, the ID
            ' `A'B` becomes `s_Product_ID='A''B'`.
            Dim dr() As DataRow = tb.Select("s_Product_ID='" & (row.Cells("s_Product_ID").Value).ToString.Replace("'", "''") & "'")
            If dr.Length > 0 Then
                tb.DefaultView.RowFilter = "s_Product_ID='" & (row.Cells("s_Product_ID").Value).ToString.Replace("'", "''") & "'"
            Else
                ' If the product has no units in the current table, `LoadUnit` is called for it
                ' instead of applying a filter that would match nothing.
                Me.LoadUnit(CStr(row.Cells("s_Product_ID").Value))
            End If
        End If
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' The built-in delete confirmation is turned off. Deletion is refused when `m_isSendHQ` is
        ' True and `txtSIDFromHQ` is non-empty.
        e.DisplayPromptMsg = False
        If m_isSendHQ = True And Me.txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu đặt hàng nhập được download từ HQ về, không được thay đổi thông tin hàng hóa", 1312)
            e.Cancel = True
        End If
    End Sub

    Private Sub grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        UltraCellChange(e)
    End Sub

    Private Sub grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim opt As String = Me.grid.ActiveCell.Column.Key
        ' The active cell's column data type from band 0 decides how bad input is treated.
        Dim sCheck As String = Me.grid.DisplayLayout.Bands(0).Columns(opt).DataType.ToString
        e.RaiseErrorEvent = False
        ' For non-string columns the user is warned and the cell reverts to its previous value.
        ' For string columns the cell is cleared instead.
        If sCheck <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
            Exit Sub
        Else
            Me.grid.ActiveCell.Value = ""
        End If
    End Sub

    Private Sub HideColumInGrid()
    End Sub
    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        ' `fGrid` makes the layout setup run only once, so later layout initialisations keep the
        ' first configuration.
        If fGrid Then Exit Sub
        fGrid = True
        grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' The stored layout is applied first, so the column settings below take effect over it.
        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
        e.Layout.Bands(0).Columns("ProductID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("ProductName").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        ' `GridUnit` serves as the drop-down value list for `s_Unit`, which is why its data is
        ' filtered in `grid_BeforeCellActivate`.
        e.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        e.Layout.Bands(0).Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("ProTotal").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        HideColumInGrid()
        ' Without `f_SecGiamua`, every price, discount and line-total column is hidden.
        If f_SecGiamua = False Then
            e.Layout.Bands(0).Columns("m_Price").Hidden = True
            e.Layout.Bands(0).Columns("OriginalPrice").Hidden = True
            e.Layout.Bands(0).Columns("f_Discount").Hidden = True
            e.Layout.Bands(0).Columns("m_Discount").Hidden = True
            e.Layout.Bands(0).Columns("ProTotal").Hidden = True
        End If
    End Sub
#End Region

#Region "Grid Product"
    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ' Finds the grid element under the right-click point. `GetContext` yields the row there,
        ' or Nothing when the click is outside any row.
        Dim objUIElement As Infragistics.Win.UIElement = Me.GridProduct.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = objUIElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        Me.T_View.Enabled = True
        ' The View item is disabled unless the click landed on a data row. A valid row is
        ' activated and selected, so the menu acts on it.
        If (row Is Nothing OrElse row.Index = -1 OrElse row.IsDataRow = False) Then
            Me.T_View.Enabled = False
        Else
            row.Activated = True
            row.Selected = True
        End If
        Me.ctMenuProduct.Show(Me.GridProduct, New Point(e.X, e.Y))
    End Sub

    Private Sub grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        ' Ctrl+Z opens the layout formatting dialog and Ctrl+E exports the grid. Any other key
        ' falls through to the navigation handling.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim Frm As New Ulti.FrmFormatUltraGrid(Me.Name, Me.grid, m_Lang)
            Frm.ShowDialog()
            HideColumInGrid()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), "")
        Else
            If e.KeyCode = Keys.Left Then grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevCell)
            If e.KeyCode = Keys.Right Then grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
            If e.KeyCode = Keys.Up Then grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
            If e.KeyCode = Keys.Down Then grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
            ' After an arrow key moves the active cell, the new cell goes straight into edit mode.
            ' `Handled` stops the grid from moving a second time.
            If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
                If row Is Nothing Then Exit Sub
                If row.Index = -1 Then Exit Sub
                If grid.ActiveCell Is Nothing Then Exit Sub
                Dim sKey As String = grid.ActiveCell.Column.Key
                ' Enter moves to the next cell. If there is none, focus goes to `txtFind1`
                ' instead.
                Dim bMoved As Boolean = grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
                If Not bMoved Then
                    txtFind1.Focus()
                    Exit Sub
                End If
                sKey = grid.ActiveCell.Column.Key
                row = grid.ActiveRow
                If grid.ActiveCell.CanEnterEditMode Then
                    grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    row.Cells(sKey).IsInEditMode = True
                End If
            ElseIf e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Right And e.KeyCode <> Keys.Down And e.KeyCode <> Keys.Delete And e.KeyCode <> Keys.F2 And e.KeyCode <> Keys.Escape And e.KeyCode <> Keys.Tab And e.KeyCode <> Keys.F9 Then
                If grid.ActiveCell Is Nothing Then Exit Sub
                If grid.ActiveCell.Column.Key = "s_Unit" Then
                    grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditModeAndDropdown)
                Else
                    grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                End If
            End If
        End If
    End Sub

    Private Sub GridProductKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim Frm As New Ulti.FrmFormatUltraGrid(Me.Name, Me.GridProduct, m_Lang)
            Frm.ShowDialog()
        Else
            ' Enter in the product list adds the selected products through
            ' `AddMultiProduct(False)`.
            If e.KeyCode = Keys.Enter Then
                AddMultiProduct(False)
            End If
        End If
    End Sub
#End Region

    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        ' `fGridUnit` limits this to one run. It hides every column, then shows only the unit and
        ' its converted quantity.
        If fGridUnit Then Exit Sub
        fGridUnit = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = "SL quy đổi"
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        ' Works on `grid`'s active line, not on `GridUnit`, and takes the chosen unit's conversion
        ' factor from `e.Row`.
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        ' The price is scaled by new factor / old factor. For example, price 100 at factor 1
        ' becomes 1200 when a unit with factor 12 is chosen, and goes back to 100 on returning to
        ' factor 1. When the old factor is 0 the line is left unchanged.
        If row.Cells("f_Convert").Value <> 0 Then
            row.Cells("m_Price").Value = row.Cells("m_Price").Value * e.Row.Cells("f_ConvertedQuantity").Value / row.Cells("f_Convert").Value
            row.Cells("f_Convert").Value = e.Row.Cells("f_ConvertedQuantity").Value
        End If
        SubTotal()
    End Sub

    Private Sub chkNoFilterProduct_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoFilterProduct.CheckedChanged
        GroupListProduct.Visible = Not chkNoFilterProduct.Checked
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only if attached with AddHandler; the same is true
    ''' of the handler below.
    ''' </summary>
    Private Sub RProductID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowColumnChoose()
    End Sub

    Private Sub RProductName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowColumnChoose()
    End Sub

    Private Sub ImportOrderExcel(ByVal tb As DataTable)
        Dim check As Boolean = True
        ' Counts rows for the messages: the first table row is reported as 2, and rows with a
        ' blank code still advance the count.
        Dim i = 2
        For Each dr As DataRow In tb.Rows
            Dim pCode As String = dr(0).ToString
            ' Rows whose first column is empty are skipped without a prompt.
            If pCode <> "" Then
                '-- Ma hang hoa
                Dim pName As String = bPro.getCode(pCode)
                ' An unknown code prompts once. Yes turns off further prompts, so later unknown
                ' codes are skipped silently. No stops the import, but `SubTotal` still runs for
                ' the lines already added.
                If pName = "" Then
                    If check = True Then
                        If ShowMsgYesNo("Mã hàng '" & pCode & "' dòng(" & i.ToString & ") trong file excel chưa được định nghĩa" & vbCrLf & _
                                "Chọn YES để tiếp tục(Bỏ qua dòng không hợp lệ)" & vbCrLf & "Chọn NO dừng lại để kiểm tra", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                            check = False
                        Else
                            Exit For
                        End If
                    End If
                Else
                    '-- Kiem tra so luong 
                    Dim pQuantity As Double = 0
                    ' Each optional column is read only if the table is wide enough and the value
                    ' is numeric. Otherwise quantity, discounts and unit keep their defaults.
                    If tb.Columns.Count > 2 Then
                        If Not IsDBNull(dr(2)) AndAlso IsNumeric(dr(2)) Then
                            pQuantity = CDbl(dr(2))
                        End If
                    End If
                    '-- Kiem tra don gia
                    Dim pPrice As Double = -1
                    If tb.Columns.Count > 3 Then
                        If Not IsDBNull(dr(3)) AndAlso IsNumeric(dr(3)) Then
                            pPrice = CDbl(dr(3))
                        End If
                    End If
                    '-- Kiem tra lo
                    Dim pLot As String = ""
                    If tb.Columns.Count > 4 Then
                        pLot = dr(4).ToString
                    End If
                    '-- Kiem tra chiet khau %
                    Dim Fdis As Double = 0
                    If tb.Columns.Count > 5 Then
                        If Not IsDBNull(dr(5)) AndAlso IsNumeric(dr(5)) Then
                            Fdis = CDbl(dr(5))
                        End If
                    End If
                    '-- Kiem tra chiet khau GT
                    Dim Mdis As Double = 0
                    If tb.Columns.Count > 6 Then
                        If Not IsDBNull(dr(6)) AndAlso IsNumeric(dr(6)) Then
                            Mdis = CDbl(dr(6))
                        End If
                    End If
                    '-- Kiem tra don vi tinh 
                    Dim pUnit As String = ""
                    If tb.Columns.Count > 7 Then
                        pUnit = dr(7).ToString
                    End If
                    ' Passes the value returned by `bPro.getCode`, not the raw code from the
                    ' sheet, as the product argument.
                    Me.AddProduct(pName, pQuantity, pPrice, 0, False, pLot, Fdis, Mdis, pUnit, True)
                End If
            End If
            i += 1
        Next
        ' Totals are recalculated once after the loop rather than per added line.
        SubTotal()
    End Sub
End Class
