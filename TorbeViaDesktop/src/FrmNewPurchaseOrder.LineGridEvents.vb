' Event handlers and layout setup for the purchase-order form's line grid, the tax and
' object-group combos, and the product picker grid. Cell edits in the grid pass through permission
' checks in grid_CellChange and then through Grid_AfterCellUpdate, which keeps the two discount
' fields exclusive, rebuilds the quantity from the conversion columns and calls SubTotal; row
' deletions also end in SubTotal. The form-level flags f_CellUpdate, fGrid, iKeyTax, f_EditPrice
' and f_EditDiscount are shared state that decide whether each handler acts. Grid_InitializeLayout
' applies the stored format first and then FuncChangePrice, so the permission rules override any
' saved column settings.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Convert
Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keyboard handling for the object-group combo. Escape clears the text and resets the filter.
    ''' Tab is left to normal focus movement. Enter closes the list and sends a Tab so focus moves
    ''' to the next control. Any other key opens the list so matches show while typing.
    ''' </summary>
    Private Sub CboObjectGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObjectGroup.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = sender
        If e.KeyCode = Keys.Escape Then
            If CboObjectGroup.IsDroppedDown Then
                CboObjectGroup.ToggleDropdown()
            End If
            CboObjectGroup.Text = ""
            FilterOwnerCombo(cbo, "")
        ElseIf e.KeyCode = Keys.Tab Then
            Return
        ElseIf e.KeyCode = 13 Then
            If CboObjectGroup.IsDroppedDown Then
                CboObjectGroup.ToggleDropdown()
            End If
            SendKeys.Send(vbTab)
        Else
            If Not CboObjectGroup.IsDroppedDown Then
                CboObjectGroup.ToggleDropdown()
            End If
            ' Arrow keys leave the filter alone so the user can move through the open list. Other
            ' keys reset the filter through FilterOwnerCombo, and if the typed text matches no
            ' row, the dependent cboObject selection is cleared.
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                    CboObjectGroup.Text = ""
                    FilterOwnerCombo(cbo, "")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(cbo, "")
                    If CboObjectGroup.Value Is Nothing Then
                        cboObject.Value = Nothing
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Empty text is accepted. Text that matches no row shows an error and returns focus, so the
    ''' user cannot leave the combo holding free text.
    ''' </summary>
    Private Sub CboObjectGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.Validated
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = sender
        If cbo.SelectedRow Is Nothing AndAlso Not cbo.Text.Trim = "" Then
            'Show the dialog with an error message.
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cbo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the object list for the new group. The choice is saved to user settings only while
    ''' txtSID is empty, so it can be restored on a later run without being changed by loading an
    ''' existing order.
    ''' </summary>
    Private Sub CboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.ValueChanged
        LoadObject()
        If txtSID.Text = "" Then
            My.Settings.cboObjectGroupPurchseOrder = CboObjectGroup.Value
            My.Settings.Save()
        End If
    End Sub
    ''' <summary>
    ''' iKeyTax = 1 marks the tax change as coming from the keyboard. cboTax_ValueChanged
    ''' recalculates only when this flag is set. Enter jumps straight to txtTotalTax.
    ''' </summary>
    Private Sub cboTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTax.KeyDown
        iKeyTax = 1
        If e.KeyCode = Keys.Enter Then
            txtTotalTax.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter (code 13) is not passed on, so cboTax_KeyDown's jump to txtTotalTax works. Other
    ''' characters go to UltraCombo_KeyPress. If the code comes back as 0, the key is swallowed.
    ''' </summary>
    Private Sub cboTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTax.KeyPress
        Dim nCharKeyAsc As Short
        nCharKeyAsc = Asc(e.KeyChar)
        If nCharKeyAsc <> 13 Then
            UltraCombo_KeyPress(nCharKeyAsc, cboTax)
            If nCharKeyAsc = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Non-numeric text left in the combo falls back to the first item. Empty text is kept as is.
    ''' </summary>
    Private Sub cboTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.Leave
        If cboTax.Text <> "" Then
            If Not IsNumeric(cboTax.Text) Then
                cboTax.SelectedIndex = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Non-numeric text zeroes the total tax and forces a recalculation even without a key press. A
    ''' numeric change made by code alone, with iKeyTax still 0, skips SubTotalVAT_Dis.
    ''' </summary>
    Private Sub cboTax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.ValueChanged
        If Not IsNumeric(cboTax.Text) Then
            iKeyTax = 1
            txtTotalTax.Text = 0
        End If
        If iKeyTax = 1 Then
            SubTotalVAT_Dis()
        End If
    End Sub
    ''' <summary>
    ''' Hides every column, then shows five in a fixed order. i_Visible runs 0 to 4 to set their
    ''' display positions. Each shown column has TabStop off and RowSelect click action, so clicking
    ''' selects the whole row rather than editing a cell.
    ''' </summary>
    Private Sub GridService_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        Dim i_Visible As Integer
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        i_Visible = 0

        e.Layout.Bands(0).Columns("i_Ordinal").Hidden = False
        e.Layout.Bands(0).Columns("i_Ordinal").Header.VisiblePosition = i_Visible
        e.Layout.Bands(0).Columns("i_Ordinal").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("i_Ordinal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("i_Ordinal").Header.Caption = "STT"
        e.Layout.Bands(0).Columns("i_Ordinal").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("i_Ordinal").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("i_Ordinal").Width = 30
        e.Layout.Bands(0).Columns("i_Ordinal").TabStop = False
        e.Layout.Bands(0).Columns("i_Ordinal").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        i_Visible += 1
        e.Layout.Bands(0).Columns("Product_IDchar").Hidden = False
        e.Layout.Bands(0).Columns("Product_IDchar").Header.VisiblePosition = i_Visible
        e.Layout.Bands(0).Columns("Product_IDchar").Header.Caption = "Mã hàng"
        e.Layout.Bands(0).Columns("Product_IDchar").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Product_IDchar").Width = 100
        e.Layout.Bands(0).Columns("Product_IDchar").TabStop = False
        e.Layout.Bands(0).Columns("Product_IDchar").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        i_Visible += 1
        e.Layout.Bands(0).Columns("Product_Name").Hidden = False
        e.Layout.Bands(0).Columns("Product_Name").Header.VisiblePosition = i_Visible
        e.Layout.Bands(0).Columns("Product_Name").Header.Caption = "Tên hàng"
        e.Layout.Bands(0).Columns("Product_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Product_Name").Width = 400
        e.Layout.Bands(0).Columns("Product_Name").TabStop = False
        e.Layout.Bands(0).Columns("Product_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        i_Visible += 1
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = i_Visible
        e.Layout.Bands(0).Columns("s_Unit").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = "ĐVT"
        e.Layout.Bands(0).Columns("s_Unit").Width = 100
        e.Layout.Bands(0).Columns("s_Unit").TabStop = False
        e.Layout.Bands(0).Columns("s_Unit").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        i_Visible += 1
        e.Layout.Bands(0).Columns("f_Quantity").Hidden = False
        e.Layout.Bands(0).Columns("f_Quantity").Header.VisiblePosition = i_Visible
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_Quantity").Header.Caption = "SL"
        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("f_Quantity").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("f_Quantity").Width = 40
        e.Layout.Bands(0).Columns("f_Quantity").TabStop = False
        e.Layout.Bands(0).Columns("f_Quantity").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
    End Sub
    ''' <summary>
    ''' Totals are recalculated once the deleted rows are gone from the grid.
    ''' </summary>
    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        SubTotal()
    End Sub
    ''' <summary>
    ''' The grid's built-in delete confirmation is turned off. Deletion is blocked entirely while
    ''' txtSIDFromHQ holds a value.
    ''' </summary>
    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        e.DisplayPromptMsg = False

        If txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu đặt hàng xuất được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1189)
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' When f_CellUpdate is False, every cell edit is ignored here, so setting it False suppresses
    ''' this per-cell handling.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate

        If f_CellUpdate = False Then Return
        Dim strColKey As String = e.Cell.Column.Key

        Select Case strColKey
            Case "s_Unit"
                ' Không thực hiện gì
            Case "f_Discount"
                If ToDouble(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                    If ToDecimal(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                        e.Cell.Row.Cells("m_Discount").Value = 0
                    End If
                End If
            Case "m_Discount"
                If ToDouble(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                    If ToDecimal(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                        e.Cell.Row.Cells("f_Discount").Value = 0
                    End If
                End If
            ' Runs only when mbc.b_Method is True. The first m_i_NumColExchange conversion cells
            ' are read into an array of that many values. For example, with 3 columns holding 2,
            ' -1 and 4, the negative value triggers a message and is reset to 0. CongThucQD then
            ' receives {2, 0, 4} and its result becomes f_Quantity.
            Case "f_QD1", "f_QD2", "f_QD3", "f_QD4", "f_QD5"
                ''''' Áp dụng quy đổi từ cục (Quy đổi bên dưới grid giống form chi tiết phiếu nhập và đơn đặt hàng )
                If mbc.b_Method = True Then
                    Dim dbQD(m_i_NumColExchange - 1) As Double
                    For i As Integer = 1 To m_i_NumColExchange
                        If ToDouble(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)) < 0 Then
                            ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                            e.Cell.Row.Cells("f_QD" & i.ToString).Value = 0
                        End If
                        dbQD(i - 1) = ToDouble(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0))
                    Next
                    e.Cell.Row.Cells("f_Quantity").Value = CongThucQD(dbQD)
                Else

                End If
        End Select

        ' Every handled edit, including ones that changed no other cell, ends with a totals
        ' recalculation.
        SubTotal()
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the column-format dialog for this grid. Afterwards the hidden-column and
    ''' price/discount click rules are applied again, so the dialog's changes cannot re-enable
    ''' locked columns. Ctrl+E exports the grid.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, grid, m_Lang)
            f.ShowDialog()
            HideColumInGrid()
            FuncChangePrice()
        ElseIf e.Control = True And e.KeyCode = Keys.E Then
            ModMain.ExportExcel(sender, "")
        Else
            ' Each arrow key moves one cell and then enters edit mode. Handled is set so the grid
            ' does not move a second time on its own.
            If e.KeyCode = Keys.Left Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevCell)
            End If
            If e.KeyCode = Keys.Right Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
            End If
            If e.KeyCode = Keys.Up Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
            End If
            If e.KeyCode = Keys.Down Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
            End If
            If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
                If row Is Nothing OrElse row.Index = -1 Then Exit Sub
                If grid.ActiveCell Is Nothing Then Exit Sub
                Dim strColumn As String = grid.ActiveCell.Column.Key
                Dim f As Boolean = grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
                If Not f Then
                    txtFind1.Focus()
                    Exit Sub
                End If

                strColumn = grid.ActiveCell.Column.Key

                If grid.ActiveCell.CanEnterEditMode Then
                    grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    grid.ActiveRow.Cells(strColumn).IsInEditMode = True
                End If
            Else
                ' Arrows, Delete, F2, Escape, Tab and F9 are excluded. Any other key starts
                ' editing at once. On the unit column it opens the drop-down list instead, since
                ' that column is a drop-down list.
                If Not e.KeyCode = 37 And Not e.KeyCode = 38 And Not e.KeyCode = 39 And Not e.KeyCode = 40 And _
                    Not e.KeyCode = 46 And Not e.KeyCode = 113 And Not e.KeyCode = 27 And Not e.KeyCode = 9 And Not e.KeyCode = 120 Then
                    If grid.ActiveCell Is Nothing Then Exit Sub
                    If grid.ActiveCell.Column.Key = "s_Unit" Then
                        grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterDropDown)
                    Else
                        grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    End If

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The grid's own error dialog is suppressed. A bad value in a non-string column shows a
    ''' message and restores the cell's previous value. A string column is simply cleared.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim strColumn As String = grid.ActiveCell.Column.Key
        Dim strDataType As String = grid.DisplayLayout.Bands(0).Columns(strColumn).DataType.ToString

        e.RaiseErrorEvent = False
        If strDataType <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If
    End Sub
    ''' <summary>
    ''' Before the unit cell becomes active, LoadUnit is called with that row's s_Product_ID. It
    ''' runs on each activation because rows can hold different products.
    ''' </summary>
    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        If e.Cell.Column.Key = "s_Unit" Then
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = e.Cell.Row
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub

            LoadUnit(row.Cells("s_Product_ID").Value)
        End If
    End Sub
    Private Sub HideColumInGrid()
    End Sub
    ''' <summary>
    ''' fGrid makes this run only once, even if the layout is initialised again. The stored format
    ''' from clsuf.FormatGridFromDB is applied first. The column settings after it then take
    ''' precedence.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        If fGrid = True Then Exit Sub
        fGrid = True
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)

        e.Layout.Bands(0).Columns("Product_IDchar").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("Product_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect

        ' The unit column uses GridUnit as a strict drop-down list. The store column uses grdStore
        ' with validation against that list.
        e.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        e.Layout.Bands(0).Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("m_Total").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect

        e.Layout.Bands(0).Columns("s_Store_ID").ValueList = grdStore
        e.Layout.Bands(0).Columns("s_Store_ID").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
        grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        ' FuncChangePrice runs last so that permission-based click actions win over both the
        ' stored format and the settings above.
        HideColumInGrid()
        FuncChangePrice()
    End Sub
    ''' <summary>
    ''' Without price permission, m_Price is skipped by Tab and a click selects the row. The same
    ''' applies to both discount columns without discount permission. With permission, a click
    ''' enters edit mode and selects the cell text.
    ''' </summary>
    Private Sub FuncChangePrice()
        If f_EditPrice = False Then
            grid.DisplayLayout.Bands(0).Columns("m_Price").TabStop = False
            grid.DisplayLayout.Bands(0).Columns("m_Price").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Else
            grid.DisplayLayout.Bands(0).Columns("m_Price").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        End If
        If f_EditDiscount = False Then
            grid.DisplayLayout.Bands(0).Columns("f_Discount").TabStop = False
            grid.DisplayLayout.Bands(0).Columns("f_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            grid.DisplayLayout.Bands(0).Columns("m_Discount").TabStop = False
            grid.DisplayLayout.Bands(0).Columns("m_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Else
            grid.DisplayLayout.Bands(0).Columns("f_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            grid.DisplayLayout.Bands(0).Columns("m_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        End If
    End Sub
    ''' <summary>
    ''' Column keys are lowercased, so the permission check does not depend on key case. This blocks
    ''' edits that reached a locked price or discount cell by other means, such as typing after
    ''' keyboard navigation, and CancelUpdate reverts the typed value.
    ''' </summary>
    Private Sub grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = e.Cell.Row
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub

        Dim sColumn As String

        sColumn = e.Cell.Column.Key.ToLower
        Select Case sColumn
            Case "f_discount", "m_discount"
                If Not f_EditDiscount Then
                    ShowMsg("Người dùng không được cấp quyền thay đổi giá bán", "Thông báo")
                    e.Cell.CancelUpdate()
                    Exit Sub
                End If
            Case "m_price"
                If Not f_EditPrice Then
                    ShowMsg("Người dùng không được cấp quyền thay đổi giá bán", "Thông báo")
                    e.Cell.CancelUpdate()
                    Exit Sub
                End If
        End Select
        UltraCellChange(e)
    End Sub
    ''' <summary>
    ''' For a non-service product with m_b_ShowInstock on, lblton shows the result of
    ''' ModMain.CheckStore for the product, this order and the unit. The tmp text it fills becomes
    ''' the label's tooltip. Service products blank both.
    ''' </summary>
    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim tmp As String = ""
        If row.Cells("b_IsService").Value = False Then
            If m_b_ShowInstock = True Then
                lblton.Text = ModMain.CheckStore("", row.Cells("s_ID").Value, txtSID.Text, row.Cells("s_Unit").Value, tmp)
                ToolTip1.SetToolTip(lblton, tmp)
            Else
                lblton.Text = ""
            End If
        Else
            lblton.Text = ""
            ToolTip1.SetToolTip(lblton, tmp)
        End If

        ' The product's s_Product_ID is copied into txtBarcode before the price levels and the
        ' latest-price lookup run for the row.
        txtBarcode.Text = IsNull(row.Cells("s_Product_ID").Value, "")
        ShowPriceLevel("")
        GiaGanNhat(row.Cells("s_ID").Value.ToString)
    End Sub
    ''' <summary>
    ''' Only right clicks are handled. The row under the cursor is found by hit-testing the click
    ''' point.
    ''' </summary>
    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Dim _UIElement As Infragistics.Win.UIElement = GridProduct.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim _UltraGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow = CType(_UIElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)

        T_View.Enabled = True
        ' When there is no row under the cursor, or it is not a data row, the view menu item is
        ' disabled. Otherwise that row is activated and selected, so menu commands act on it. The
        ' menu is shown in both cases.
        If _UltraGridRow Is Nothing OrElse _UltraGridRow.Index = -1 OrElse _UltraGridRow.IsDataRow = False Then
            T_View.Enabled = False
        Else
            _UltraGridRow.Activated = True
            _UltraGridRow.Selected = True
        End If

        ctMenuProduct.Show(GridProduct, New Point(e.X, e.Y))
    End Sub

End Class
