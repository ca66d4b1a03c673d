' Handles events for a returns-import form: a line-item grid (`grid`), a product picker
' (`GridProduct`), a unit dropdown (`GridUnit`), and two discount boxes. Edits to line-item cells
' adjust related cells and then recompute totals through SubTotal. Picking a product with Enter or
' double-click passes it to AddMultiProduct, and activating a product refreshes the stock label
' and barcode box. Choosing a unit in GridUnit rescales the active line's import price and
' conversion factor. txtPercent and txtMPercent share iLock, which records the box the user last
' pressed a key in, so only that box's change triggers the discount and tax recalculation.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti.ClsUltility
Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        ' When f_CellUpdate is False the handler exits before SubTotal, so code can change cells
        ' in bulk without any of the reactions below.
        If f_CellUpdate = False Then Exit Sub
        If e.Cell.Column.Key = "f_Discount" Then
            ' Percent and money discounts exclude each other. Entering 10 in f_Discount sets
            ' m_Discount to 0. That write raises this event again for m_Discount, which sees 0,
            ' changes nothing and stops the chain.
            If CDbl(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                ' The inner check skips the write when the other discount is already zero, so no
                ' extra update event is raised.
                If CDec(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then e.Cell.Row.Cells("m_Discount").Value = 0
            End If
        ElseIf e.Cell.Column.Key = "m_Discount" Then
            If CDbl(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                If CDec(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then e.Cell.Row.Cells("f_Discount").Value = 0
            End If
        ElseIf e.Cell.Column.Key = "f_QD1" OrElse e.Cell.Column.Key = "f_QD2" OrElse e.Cell.Column.Key = "f_QD3" OrElse e.Cell.Column.Key = "f_QD4" OrElse e.Cell.Column.Key = "f_QD5" Then
            ' Quantity is rebuilt from the conversion columns only when mbc.b_Method is set;
            ' otherwise f_QD edits only trigger SubTotal.
            If mbc.b_Method Then
                Dim i As Integer
                ' Holds one value per active conversion column: index 0 is f_QD1 and index
                ' m_i_NumColExchange-1 is the last used column.
                Dim b_Result(m_i_NumColExchange - 1) As Double

                For i = 1 To m_i_NumColExchange
                    ' A negative entry is reported and reset to zero. The reset re-enters this
                    ' handler, which repeats the loop with the corrected value.
                    If CDbl(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)) < 0 Then
                        ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                        e.Cell.Row.Cells("f_QD" & i.ToString).Value = 0
                    End If
                    ' The cell is read after any reset, so a rejected negative contributes 0 to
                    ' the array.
                    b_Result(i - 1) = IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)
                Next
                ' With two active columns holding 2 and 3, CongThucQD receives {2, 3}, and its
                ' result replaces f_Quantity.
                e.Cell.Row.Cells("f_Quantity").Value = CongThucQD(b_Result)
            End If
        End If
        SubTotal()
    End Sub

    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        SubTotal()
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Turns off the grid's own delete confirmation, so rows go without a prompt and
        ' AfterRowsDeleted recomputes totals.
        e.DisplayPromptMsg = False
    End Sub

    Private Sub grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        UltraCellChange(e)
    End Sub

    Private Sub grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.DoubleClick
    End Sub
    ''' <summary>
    ''' Runs the column setup once per time fGrid is set. Clearing the flag first keeps later layout
    ''' events from repeating the setup. s_Unit and s_Store_ID are configured after
    ''' FormatGridFromDB, so their value lists and styles are the last settings applied in this
    ''' handler.
    ''' </summary>
    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles grid.InitializeLayout
        If fGrid = True Then
            fGrid = False
            grid.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Equals
            e.Layout.Bands(0).Columns("f_Discount2").Hidden = True
            e.Layout.Bands(0).Columns("NoteImport").Hidden = True
            e.Layout.Bands(0).Columns("NoteImport").CellClickAction = CellClickAction.CellSelect
            e.Layout.Bands(0).Columns("NoteImport").TabStop = False
            e.Layout.Bands(0).Columns("NoteOrder").Hidden = True
            e.Layout.Bands(0).Columns("NoteOrder").CellClickAction = CellClickAction.CellSelect
            e.Layout.Bands(0).Columns("NoteOrder").TabStop = False

            clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
            grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
            grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue

            ' s_Unit drops down GridUnit, filled per product by LoadUnit. DropDownValidate checks
            ' typed text against the list's entries.
            e.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
            e.Layout.Bands(0).Columns("s_Unit").TabStop = True
            e.Layout.Bands(0).Columns("s_Unit").CellClickAction = CellClickAction.EditAndSelectText
            e.Layout.Bands(0).Columns("s_Unit").Style = ColumnStyle.DropDownValidate
            e.Layout.Bands(0).Columns("s_Store_ID").ValueList = gridStore
            e.Layout.Bands(0).Columns("s_Store_ID").TabStop = True
            e.Layout.Bands(0).Columns("s_Store_ID").CellClickAction = CellClickAction.CellSelect
            e.Layout.Bands(0).Columns("s_Store_ID").Style = ColumnStyle.DropDownValidate

            e.Layout.Bands(0).Columns("m_Total").CellClickAction = CellClickAction.RowSelect
            HideColumInGrid()

        End If
    End Sub
    Private Sub HideColumInGrid()
    End Sub

    ''' <summary>
    ''' Fires when a typed value can't be stored in the cell. RaiseErrorEvent is cleared to suppress
    ''' the grid's own error message. Non-string columns show a message and restore the old value;
    ''' string columns are emptied instead.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As CellDataErrorEventArgs) Handles grid.CellDataError
        Dim row As UltraGridRow = grid.ActiveRow
        If Not row Is Nothing Then
            ' Rows with index -1 are ignored here, as in the other handlers in this class.
            If row.Index = -1 Then Exit Sub
        Else
            Exit Sub
        End If
        Dim strKey As String = grid.ActiveCell.Column.Key
        ' The data type is compared by its full type name, so only columns typed exactly as
        ' System.String take the clearing branch.
        Dim strDataType As String = grid.DisplayLayout.Bands(0).Columns(strKey).DataType.ToString
        e.RaiseErrorEvent = False
        If strDataType <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If
    End Sub

    ''' <summary>
    ''' Before a unit cell activates, LoadUnit is called with the line's s_Product_ID so the
    ''' dropdown lists that product's units.
    ''' </summary>
    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As CancelableCellEventArgs) Handles grid.BeforeCellActivate
        If e.Cell.Column.Key = "s_Unit" Then
            Dim row As UltraGridRow = grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            LoadUnit(CStr(row.Cells("s_Product_ID").Value))
        End If
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the layout editor and Ctrl+E exports the grid; each returns at once. Arrow keys
    ''' move one cell and enter edit mode. Enter moves to the next cell, and other keys start
    ''' editing so the typed character lands in the cell.
    ''' </summary>
    Private Sub grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim frmF As New FrmFormatUltraGrid(Me.Name, grid, m_Lang)
            frmF.ShowDialog()
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.E Then
            ExportExcel(CType(sender, UltraGrid), "")
            Exit Sub
        End If
        If e.KeyCode = Keys.Left Then grid.PerformAction(UltraGridAction.PrevCell)
        If e.KeyCode = Keys.Right Then grid.PerformAction(UltraGridAction.NextCell)
        If e.KeyCode = Keys.Up Then grid.PerformAction(UltraGridAction.AboveCell)
        If e.KeyCode = Keys.Down Then grid.PerformAction(UltraGridAction.BelowCell)
        If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
            grid.PerformAction(UltraGridAction.EnterEditMode)
        End If
        If e.KeyCode = Keys.Enter Then
            Dim row As UltraGridRow = grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            If grid.ActiveCell Is Nothing Then Exit Sub
            Dim strKey As String = grid.ActiveCell.Column.Key
            ' PerformAction returns False when no next cell exists, as on the last editable cell,
            ' and focus then passes to txtFind1.
            Dim result As Boolean = grid.PerformAction(UltraGridAction.NextCell)
            If result = False Then
                txtFind1.Focus()
                Exit Sub
            End If
            ' strKey is read again after the move so it names the newly active column before that
            ' cell is put in edit mode.
            strKey = grid.ActiveCell.Column.Key
            If grid.ActiveCell.CanEnterEditMode Then
                grid.PerformAction(UltraGridAction.EnterEditMode)
                grid.ActiveRow.Cells(strKey).IsInEditMode = True
                Exit Sub
            End If


        Else

            ' Navigation, delete, F2, Escape, Tab and F9 keep the grid's default handling. Any
            ' other key opens the active cell for editing, and a unit cell also opens its
            ' dropdown.
            If e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Up And
           e.KeyCode <> Keys.Right And e.KeyCode <> Keys.Down And
           e.KeyCode <> Keys.Delete And e.KeyCode <> Keys.F2 And
           e.KeyCode <> Keys.Escape And e.KeyCode <> Keys.Tab And
            e.KeyCode <> Keys.F9 Then
                If grid.ActiveCell Is Nothing Then Exit Sub
                If grid.ActiveCell.Column.Key = "s_Unit" Then
                    grid.PerformAction(UltraGridAction.EnterEditModeAndDropdown)
                    Exit Sub
                End If
                grid.PerformAction(UltraGridAction.EnterEditMode)
            End If
        End If
    End Sub
    ''' <summary>
    ''' fGridProduct blocks repeat setup once it is True, the opposite polarity to fGrid.
    ''' f_ShowIDPro2 becomes True when itemCode is still visible after FormatGridFromDB, and this
    ''' handler never resets it.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True
        e.Layout.Bands(0).Columns("IsSelect").Hidden = True

        e.Layout.Bands(0).Columns("FullNameEn").Hidden = True
        e.Layout.Bands(0).Columns("FullName").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        If Not e.Layout.Bands(0).Columns("itemCode").Hidden Then f_ShowIDPro2 = True
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Double-clicking a real data row adds the active product through AddMultiProduct(False);
    ''' header and template clicks are skipped by the index check.
    ''' </summary>
    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        Dim row As UltraGridRow = GridProduct.ActiveRow
        If Not row Is Nothing Then
            If row.Index = -1 Then Exit Sub
        Else
            Exit Sub
        End If
        AddMultiProduct(False)
    End Sub
    ''' <summary>
    ''' A right-click hit-tests the point to find the row under the mouse. T_View is enabled only
    ''' when that is a data row, which is also activated and selected so the context menu acts on
    ''' it.
    ''' </summary>
    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim obj As UltraGridUIElement = GridProduct.DisplayLayout.UIElement
        Dim pos As Point = New Point(e.X, e.Y)
        Dim element As Infragistics.Win.UIElement = obj.ElementFromPoint(pos)
        Dim row As UltraGridRow = CType(element.GetContext(GetType(UltraGridRow)), UltraGridRow)

        T_View.Enabled = True
        If row Is Nothing OrElse row.Index = -1 OrElse row.IsDataRow = False Then
            T_View.Enabled = False
        Else
            row.Activated = True
            row.Selected = True
        End If
        ctMenuProduct.Show(GridProduct, New Point(e.X, e.Y))
    End Sub
    ''' <summary>
    ''' Enter adds the active product the same way a double-click does; Ctrl+Z opens the layout
    ''' editor for this grid.
    ''' </summary>
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.KeyCode = Keys.Enter Then
            If GridProduct.ActiveRow Is Nothing Then Exit Sub
            AddMultiProduct(False)
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim frmF As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frmF.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Hides every column, then shows s_Unit, f_ConvertedQuantity and Giaban. The counter i places
    ''' them at visible positions 0, 1 and 2.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        If fGridUnit Then Exit Sub
        fGridUnit = True
        For k As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(k).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Dim i As Integer = 0

        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        e.Layout.Bands(0).Columns("s_Unit").Width = 50
        i = i + 1

        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Width = 30
        i = i + 1

        e.Layout.Bands(0).Columns("Giaban").Hidden = False
        e.Layout.Bands(0).Columns("Giaban").Header.VisiblePosition = i
        ' With this format, 1234.5 displays as 1,234.5 and 1234 as 1,234.
        e.Layout.Bands(0).Columns("Giaban").Format = "#,##0.##"
        e.Layout.Bands(0).Columns("Giaban").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' e.Row is the unit just chosen in GridUnit, and row is the active line in the main grid that
    ''' receives it.
    ''' </summary>
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim row As UltraGridRow = grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        ' The line is updated only when its current f_Convert is nonzero, which also keeps the
        ' price rescaling below from dividing by zero.
        If row.Cells("f_Convert").Value <> 0 Then

            Dim d_PriceBuy As Double = IsNull(e.Row.Cells("Giaban").Value, 0)

            ' The unit's own price is used unless tinhlaigia is set or that price is zero. In
            ' either case the current price is rescaled. Example: 10,000 at f_Convert 1, switching
            ' to a unit with f_ConvertedQuantity 12, gives 10,000 × 12 / 1 = 120,000.
            If tinhlaigia OrElse d_PriceBuy = 0 Then
                d_PriceBuy = row.Cells("m_PriceImport").Value * e.Row.Cells("f_ConvertedQuantity").Value / row.Cells("f_Convert").Value
            End If
            row.Cells("m_PriceImport").Value = d_PriceBuy
            ' f_Convert is updated after the price, so the next unit change divides by this unit's
            ' factor.
            row.Cells("f_Convert").Value = e.Row.Cells("f_ConvertedQuantity").Value
        End If
        SubTotal()
    End Sub
    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs) Handles GridProduct.AfterRowActivate
        SelectProductChange()
    End Sub
    ''' <summary>
    ''' For non-service products with m_b_ShowInstock set, CheckStore's result becomes the stock
    ''' label and s becomes its tooltip; otherwise the label is emptied. The barcode box then takes
    ''' the product ID, and ShowPriceLevel refreshes prices.
    ''' </summary>
    Private Sub SelectProductChange()
        Dim row As UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim s As String = ""
        If row.Cells("b_IsService").Value = False Then
            If m_b_ShowInstock Then
                lblton.Text = CheckStore("", row.Cells("s_ID").Value, txtSID.Text, row.Cells("s_Unit").Value, s)
                ToolTip1.SetToolTip(lblton, s)
            Else
                lblton.Text = ""
            End If
        Else
            lblton.Text = ""
            ' s is still empty in this branch, so the service product's tooltip is cleared.
            ToolTip1.SetToolTip(lblton, s)
        End If

        txtBarcode.Text = IsNull(row.Cells("s_Product_ID").Value, "")
        ShowPriceLevel("")
    End Sub
#Region "txtPercent"
    ''' <summary>
    ''' Marks the percent box as the user's input, so its ValueChanged drives the recalculation.
    ''' </summary>
    Private Sub txtPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercent.KeyDown
        iLock = 1
    End Sub

    ''' <summary>
    ''' Enter passes through unfiltered; other keys go through UltraTextBox_KeyPress, and a key code
    ''' returned as 0 is swallowed.
    ''' </summary>
    Private Sub txtPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress
        Dim iKeyAsc As Short
        iKeyAsc = Asc(e.KeyChar)
        If iKeyAsc <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(iKeyAsc, txtPercent)
            If iKeyAsc = 0 Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving an empty box puts back a formatted zero.
    ''' </summary>
    Private Sub txtPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.Leave
        If txtPercent.Text = "" Then
            txtPercent.Text = Format(0, m_strFormatNum)
        End If
    End Sub

    ''' <summary>
    ''' Values written into this box by the recalculation while iLock is 2 are only reformatted,
    ''' which keeps the two boxes from updating each other in a loop.
    ''' </summary>
    Private Sub txtPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtPercent)
        If txtPercent.Text = "" Then Exit Sub
        If iLock = 1 Then
            SubTotalVAT_Dis()
        End If
    End Sub
#End Region
#Region "txtMPercent"
    ''' <summary>
    ''' Marks the money-discount box as the user's input.
    ''' </summary>
    Private Sub txtMPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMPercent.KeyDown
        iLock = 2
    End Sub
    ''' <summary>
    ''' Passes iLock and the controls to ModMain.SubTotalVAT_Dis; iLock tells it which discount box
    ''' is the input and which is derived.
    ''' </summary>
    Private Sub SubTotalVAT_Dis()
        ModMain.SubTotalVAT_Dis(iLock, iKeyTax, txtTotalDiscount, txtPercent, txtMPercent, cboTax, txtTotalTax, txtEndTotal, FormatTotal)
    End Sub

    ''' <summary>
    ''' DaGiam is the amount from txtTotalDiscount, d_Tax is the discount rate from txtPercent and
    ''' d_Tax1 is the tax rate from cboTax. Example: amount 1,000,000, 10 % and tax 5 %. Discount
    ''' before tax gives discount 100,000, tax 45,000 on 900,000, total 945,000. Otherwise tax is
    ''' 50,000, discount 105,000, total 945,000.
    ''' </summary>
    Private Sub SubTotalVAT_Dis1()
        Dim d_Tax As Double
        Dim decDaGiam As Decimal
        decDaGiam = 0
        Dim DaGiam As Double = 0
        If IsNumeric(txtTotalDiscount.Text) Then DaGiam = txtTotalDiscount.Text
        decDaGiam = CDec(DaGiam)

        Dim d_Tax1 As Double = 0
        If IsNumeric(cboTax.Text) Then d_Tax1 = cboTax.Text / 100

        d_Tax = (txtPercent.Text / 100)
        If iLock = 1 Then
            If m_SysDiscountBeforeTax Then
                txtMPercent.Text = Format(d_Tax * CDbl(decDaGiam), FormatTotal)
                decDaGiam = CDec(CDbl(decDaGiam) - CDbl(txtMPercent.Text))
                txtTotalTax.Text = Format(d_Tax1 * CDbl(decDaGiam), FormatTotal)
            Else
                txtTotalTax.Text = Format(d_Tax1 * CDbl(decDaGiam), FormatTotal)
                decDaGiam = CDec(CDbl(decDaGiam) + CDbl(txtTotalTax.Text))
                txtMPercent.Text = Format(d_Tax * CDbl(decDaGiam), FormatTotal)
            End If
        Else
            ' With iLock 2 the money discount is the input, and the percent is derived back from
            ' it. The zero check on the base avoids a division by zero.
            If m_SysDiscountBeforeTax Then
                decDaGiam = CDec(CDbl(decDaGiam) - CDbl(txtMPercent.Text))
                txtTotalTax.Text = Format(d_Tax1 * CDbl(decDaGiam), FormatTotal)
            Else
                txtTotalTax.Text = Format(d_Tax1 * DaGiam, FormatTotal)
                decDaGiam = CDec(CDbl(decDaGiam) + CDbl(txtTotalTax.Text))
            End If
            If Not decDaGiam = 0 Then txtPercent.Text = Format(CDbl(txtMPercent.Text) * 100 / CDbl(decDaGiam), m_strFormatNum)
        End If
        ' The final total is the amount plus tax minus money discount in every branch.
        txtEndTotal.Text = Format(DaGiam + CDbl(txtTotalTax.Text) - CDbl(txtMPercent.Text), FormatTotal)

    End Sub

    Private Sub txtMPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMPercent.KeyPress
        Dim iKeyAsc As Short
        iKeyAsc = Asc(e.KeyChar)
        If iKeyAsc <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(iKeyAsc, txtMPercent)
            If iKeyAsc = 0 Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' On leaving, the money-discount box is reformatted with FormatTotal.
    ''' </summary>
    Private Sub txtMPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.Leave
        clsu.UltraTextBox_LostFocus(FormatTotal, txtMPercent)

    End Sub

    ''' <summary>
    ''' Recalculates only when iLock is 2, mirroring txtPercent_ValueChanged.
    ''' </summary>
    Private Sub txtMPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtMPercent)
        If txtMPercent.Text = "" Then Exit Sub
        If iLock = 2 Then
            SubTotalVAT_Dis()
        End If
    End Sub
#End Region
End Class
