' Handles events for three grids on the new-quote form: the product lookup grid (gridProduct), the
' quote lines grid (grid) and the unit list (GridUnit). A double-click or Enter on gridProduct,
' and the barcode path, all lead to AddMultiProduct. AddMultiProduct resolves a price level per
' product through GetPriceLevel and hands each product to AddProduct. Picking a unit in GridUnit
' rescales the active quote line's price by the unit conversion factors, then SubTotal recomputes
' the totals. Keyboard handling on the quote grid moves between cells and opens the unit dropdown.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class FrmNewQuote
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Turns the unit list from bo.getListUnitSale into a dropdown and binds it as the value list
    ''' of the s_Unit column in grid's first band. ValueMember and DisplayMember are both s_Unit, so
    ''' the cell stores and shows the same unit text.
    ''' </summary>
    Private Sub ValueForGrid()
        Dim dt As DataTable = bo.getListUnitSale
        Dim drdUnit As UltraDropDown = New UltraDropDown
        drdUnit.ValueMember = "s_Unit"
        drdUnit.DisplayMember = "s_Unit"
        drdUnit.DataSource = dt
        If Not drdUnit.DataSource Is Nothing Then
            Dim band As UltraGridBand = drdUnit.DisplayLayout.Bands(0)
            ' Every column is hidden first, so only the three named columns appear, whatever else
            ' the table returns.
            For Each col As UltraGridColumn In band.Columns
                col.Hidden = True
            Next
            band.Columns("s_Unit").Hidden = False
            band.Columns("s_Unit").Header.Caption = m_LangUnit

            band.Columns("f_ConvertedQuantity").Hidden = False

            band.Columns("f_ConvertedQuantity").Header.Caption = "SL quy đổi"
            band.Columns("m_UnitPrice").Hidden = False

            band.Columns("m_UnitPrice").Header.Caption = "Đơn giá"
            grid.DisplayLayout.Bands(0).Columns("s_Unit").ValueList = drdUnit
        End If
    End Sub

    Private Sub grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.DoubleClick

    End Sub

    Private Sub gridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridProduct.MouseDown
        ' Only a right click opens the context menu; any other button leaves the grid's own
        ' behaviour alone.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Dim elemRI As Infragistics.Win.UIElement = gridProduct.DisplayLayout.UIElement.ElementFromPoint(
                     New Point(e.X, e.Y))
        ' Clicking a header, an empty area or a non-data row gives Nothing or a row that fails the
        ' checks below.
        Dim row As UltraGridRow = DirectCast(elemRI.GetContext(GetType(UltraGridRow)), UltraGridRow)
        ' The menu opens in every case, but T_View stays enabled only over a real data row. That
        ' row is activated and selected first, so the menu commands act on it.
        T_View.Enabled = True
        If (row Is Nothing) OrElse (row.Index = -1) OrElse (Not row.IsDataRow) Then
            T_View.Enabled = False
        Else
            row.Activated = True
            row.Selected = True
        End If
        ctMenuProduct.Show(gridProduct, New Point(e.X, e.Y))
    End Sub

    Private Sub gridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridProduct.DoubleClick
        ' A quote downloaded from HQ (m_isSendHQ set and a source ID in txtSIDFromHQ) must not get
        ' new product lines, so message 1323 is shown instead.
        If m_isSendHQ And txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Báo giá được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1323)
            Exit Sub
        End If
        Dim activeRow As UltraGridRow = gridProduct.ActiveRow
        If activeRow Is Nothing Then Exit Sub
        ' These checks only keep AddMultiProduct from running when there is no usable active row.
        If activeRow.Index = -1 Then Exit Sub
        AddMultiProduct()
    End Sub

    Private Sub gridProductKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridProduct.KeyDown
        ' Ctrl+Z opens the layout dialog for gridProduct. Enter has the same HQ guard as a
        ' double-click but no row check, because AddMultiProduct returns False itself when nothing
        ' is active.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, gridProduct, m_Lang)
            frm.ShowDialog()
        ElseIf e.KeyCode = Keys.Enter Then
            If m_isSendHQ And txtSIDFromHQ.Text <> "" Then
                ShowMsgInfoMultiLang("Báo giá được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1323)
                Exit Sub
            End If
            AddMultiProduct()
        End If
    End Sub

    Private Sub grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, grid, m_Lang)
            frm.ShowDialog()
            ' HideColumInGrid runs after the dialog closes, so the form's own column hiding
            ' follows any layout change made in the dialog.
            HideColumInGrid()
        ElseIf e.Control And e.KeyCode = Keys.E Then
            ExportExcel(CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), "")
        Else
            ' Arrow keys move one cell. The block below then leaves edit mode and sets Handled so
            ' the grid does not move a second time on the same key.
            If e.KeyCode = Keys.Left Then
                grid.PerformAction(UltraGridAction.PrevCell)
            ElseIf e.KeyCode = Keys.Right Then
                grid.PerformAction(UltraGridAction.NextCell)
            ElseIf e.KeyCode = Keys.Up Then
                grid.PerformAction(UltraGridAction.AboveCell)
            ElseIf e.KeyCode = Keys.Down Then
                grid.PerformAction(UltraGridAction.BelowCell)
            End If

            If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up Then
                grid.PerformAction(UltraGridAction.ExitEditMode)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
                grid.PerformAction(UltraGridAction.ExitEditMode)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                Dim activeRow As UltraGridRow
                activeRow = grid.ActiveRow
                If activeRow Is Nothing Then Exit Sub
                If activeRow.Index = -1 Then Exit Sub
                If grid.ActiveCell Is Nothing Then Exit Sub
                Dim key As String = grid.ActiveCell.Column.Key
                Dim bol As Boolean = grid.PerformAction(UltraGridAction.NextCell)
                If Not bol Then
                    txtFind1.Focus()
                    Exit Sub
                Else
                    key = grid.ActiveCell.Column.Key
                    If grid.ActiveCell.CanEnterEditMode Then
                        grid.PerformAction(UltraGridAction.ExitEditMode)
                        grid.ActiveRow.Cells(key).IsInEditMode = True
                    End If
                End If
            ElseIf e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Right And _
            e.KeyCode <> Keys.Down And e.KeyCode <> Keys.Delete And e.KeyCode <> Keys.F2 And e.KeyCode <> Keys.Escape And e.KeyCode <> Keys.Tab And _
            e.KeyCode <> Keys.F9 Then
                ' Any other key except the excluded navigation and function keys opens the unit
                ' dropdown on the s_Unit column and leaves edit mode on every other column.
                If grid.ActiveCell Is Nothing Then Exit Sub
                If grid.ActiveCell.Column.Key = "s_Unit" Then
                    grid.PerformAction(UltraGridAction.ToggleDropdown)
                Else
                    grid.PerformAction(UltraGridAction.ExitEditMode)
                End If
            End If
        End If
    End Sub

    Private Sub grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        ' All cell-change logic sits in UltraCellChange, which receives the event arguments
        ' unchanged.
        UltraCellChange(e)
    End Sub

    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        ' fGridUnit makes the layout apply only once. Later InitializeLayout events keep the first
        ' layout, since nothing here resets the flag.
        If fGridUnit Then Exit Sub
        fGridUnit = True
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        ' position counts up so the visible order is unit 0, converted quantity 1, Giaban 2.
        Dim position As Integer = 0

        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = position
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        e.Layout.Bands(0).Columns("s_Unit").Width = 50
        position = position + 1

        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = position
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Width = 30
        position = position + 1

        e.Layout.Bands(0).Columns("Giaban").Hidden = False
        e.Layout.Bands(0).Columns("Giaban").Header.VisiblePosition = position
        ' With "#,##0.##", a price of 1234.5 shows as 1,234.5, and 1000 shows as 1,000.
        e.Layout.Bands(0).Columns("Giaban").Format = "#,##0.##"
        e.Layout.Bands(0).Columns("Giaban").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Giaban").Header.Caption = "Giá bán"
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' e.Row is the unit chosen in GridUnit, while activeRow is the quote line in grid it applies
    ''' to. The old unit is captured before the line is changed.
    ''' </summary>
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim activeRow As UltraGridRow
        activeRow = grid.ActiveRow
        If activeRow Is Nothing Then Exit Sub
        If activeRow.Index = -1 Then Exit Sub
        Dim DVTcu As String = activeRow.Cells("s_Unit").Value.ToString.Trim.ToLower
        If e.Row Is Nothing Then Exit Sub
        ' Lines whose f_Exchange is 0 are skipped, which also keeps the division in the rescale
        ' from dividing by zero.
        If activeRow.Cells("f_Exchange").Value <> 0 Then
            Dim newPrice, Sl As Double
            Dim DVTnew As String
            Dim s_ID_pro As String
            s_ID_pro = activeRow.Cells("s_Product_ID").Value.ToString
            ' In version "s" the line price is simply the unit's Giaban, or 0 when it is null,
            ' even if the unit did not change.
            If m_sVesion.ToLower = "s" Then
                activeRow.Cells("m_Price").Value = IsNull(e.Row.Cells("Giaban").Value, 0)
            Else
                newPrice = IsNull(e.Row.Cells("Giaban").Value, 0)
                Sl = e.Row.Cells("f_ConvertedQuantity").Value
                DVTnew = e.Row.Cells("s_Unit").Value.ToString.Trim.ToLower
                ' Otherwise the price changes only when the unit changes. If tinhlaigia is set or
                ' the new unit has no Giaban, the old price is scaled by the new factor over the
                ' old one. For example, 120000 × 1 / 12 = 10000 when moving from a unit with
                ' factor 12 to one with factor 1.
                If DVTcu <> DVTnew Then
                    If tinhlaigia OrElse newPrice = 0 Then
                        newPrice = CDbl(activeRow.Cells("m_Price").Value * Sl / activeRow.Cells("f_Exchange").Value)
                    End If
                    activeRow.Cells("m_Price").Value = newPrice
                End If
            End If
            ' f_Exchange is overwritten only after the price is computed, so the rescale above
            ' still divides by the old factor.
            activeRow.Cells("f_Exchange").Value = e.Row.Cells("f_ConvertedQuantity").Value
            SubTotal()
        End If
    End Sub

    ''' <summary>
    ''' Suppresses the grid's own error message. A bad value in a non-string column shows message
    ''' 318 and restores the original value, while a string column is cleared instead.
    ''' </summary>
    Private Sub grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim activeRow As UltraGridRow
        activeRow = grid.ActiveRow
        If activeRow Is Nothing OrElse activeRow.Index = -1 Then Exit Sub
        Dim Col As String = grid.ActiveCell.Column.Key
        Dim type As String = grid.DisplayLayout.Bands(0).Columns(Col).DataType.ToString
        e.RaiseErrorEvent = False
        If type <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If
    End Sub

    ''' <summary>
    ''' Quantity comes from txtQuantity when it is a positive number, else 1. The customer group and
    ''' ID come from cboObject, and the price level comes from cboPrice only when mbc.b_ApplyPrice
    ''' is set.
    ''' </summary>
    Private Function AddMultiProduct(Optional ByVal Barcode As Boolean = False) As Boolean
        Dim allOK As Boolean = True
        Dim s_ObjectGroup_ID As String
        Dim s_Object_ID As String
        Dim Span As Double = -1
        Dim level As String
        Dim sl As Double = 1
        If IsNumeric(txtQuantity.Text) AndAlso CDbl(txtQuantity.Text) > 0 Then
            sl = CDbl(txtQuantity.Text)
        End If
        s_ObjectGroup_ID = ""
        s_Object_ID = ""
        level = ""
        Dim activeRow As UltraGridRow
        activeRow = cboObject.ActiveRow
        If Not (activeRow Is Nothing OrElse activeRow.Index = -1) Then
            s_ObjectGroup_ID = activeRow.Cells("s_ObjectGroup_ID").Value.ToString
            s_Object_ID = activeRow.Cells("s_ID").Value.ToString
        End If
        level = ""
        If mbc.b_ApplyPrice AndAlso Not (cboPrice.ActiveRow Is Nothing) Then
            level = cboPrice.ActiveRow.Cells("Level_ID").Value.ToString
        End If
        If Barcode Or chkNoFilterProduct.Checked Then
            Dim masp As String
            If txtBarcode.Text = "" Then
                GoTo exit_line
            End If
            Dim sText As String
            sText = txtBarcode.Text
            ' PhantichCan's result is used as the lookup text unless it is empty, in which case
            ' the raw barcode is looked up.
            sText = PhantichCan(txtBarcode.Text, sl)
            If sText = "" Then sText = txtBarcode.Text
            masp = bPro.getCode(sText, "")
            ' fShowMess toggles on each unknown code: the message shows when it is True and the
            ' flag drops to False; the next failure only sets it back to True. So the message
            ' appears on every other failure.
            If masp = "" Then
                If fShowMess Then
                    ShowMsgMultiLang("Mã hàng chưa được định nghĩa!", 1002)
                    txtBarcode.Focus()
                    fShowMess = False
                    Return False
                Else
                    fShowMess = True
                    Return False
                End If
            End If
            Dim mPrice As MProduct = GetPriceLevel(masp, level, s_ObjectGroup_ID, s_Object_ID)
            Span = CDbl(mPrice.m_UnitPrice)
            bExistsPriceLevel = mPrice.b_Visible
            AddProduct(masp, sl, Span, True, True, allOK, mPrice.f_Discount, 0, "", "", False, mPrice.f_Discount2)
            Return allOK
        ElseIf gridProduct.Selected.Rows Is Nothing OrElse gridProduct.Selected.Rows.Count <= 1 Then
            activeRow = gridProduct.ActiveRow
            If activeRow Is Nothing OrElse activeRow.Index = -1 Then Return False

            ' The chosen price level is kept only when cboPrice has no active row or its
            ' s_Product_ID matches this product; otherwise the default price applies.
            If Not (cboPrice.ActiveRow Is Nothing OrElse cboPrice.ActiveRow.Cells("s_Product_ID").Value.ToString = activeRow.Cells("s_ID").Value.ToString) Then
                level = ""
            End If
            Dim mPrice As MProduct = GetPriceLevel(activeRow.Cells("s_ID").Value.ToString, level, s_ObjectGroup_ID, s_Object_ID)
            Span = CDbl(mPrice.m_UnitPrice)
            bExistsPriceLevel = mPrice.b_Visible
            AddProduct(CStr(activeRow.Cells("s_ID").Value), sl, Span, True, True, allOK, mPrice.f_Discount, 0, "", "", False, mPrice.f_Discount2)
            If Not allOK Then
                Return False
            End If
        Else
            ' Each selected row gets its own rowLevel, so clearing the level for one product does
            ' not affect the others. The loop stops at the first failure, leaving earlier products
            ' added and skipping SubTotal.
            For Each row As UltraGridRow In gridProduct.Selected.Rows
                ' The chosen price level is kept only for the product that the cboPrice row belongs
                ' to.
                Dim rowLevel As String = level
                If Not (cboPrice.ActiveRow Is Nothing OrElse cboPrice.ActiveRow.Cells("s_Product_ID").Value.ToString = row.Cells("s_ID").Value.ToString) Then
                    rowLevel = ""
                End If
                Dim mPrice As MProduct = GetPriceLevel(row.Cells("s_ID").Value.ToString, rowLevel, s_ObjectGroup_ID, s_Object_ID)
                Span = CDbl(mPrice.m_UnitPrice)
                bExistsPriceLevel = mPrice.b_Visible
                ' Unlike the single-product calls, the two flags after the price are False here.
                ' SubTotal and FocusQuantityGrid then run once after the loop.
                AddProduct(CStr(row.Cells("s_ID").Value), sl, Span, False, False, allOK, mPrice.f_Discount, 0, "", "", False, mPrice.f_Discount2)
                If Not allOK Then
                    Return False
                End If
            Next
            SubTotal()
            FocusQuantityGrid()
        End If
        Return True
' Reached only through the GoTo when the barcode box is empty.
exit_line:
        Return False
    End Function
End Class
