' Handles the grid and link events of an order-entry form built on three Infragistics grids:
' GridProduct lists products to add, grid holds the order lines, and GridUnit is the unit dropdown
' used by the lines' s_Unit column. Actions in GridProduct update the stock label, barcode and
' price combo, or add products through AddMultiProduct. Edits in grid keep the two discount
' columns exclusive, derive quantity from conversion columns and call SubTotal to refresh totals.
' When s_NumberDownload is non-empty, line edits are refused with message 1117. The grid checks
' also require m_isSendHQ. The layout handlers use the fGridProduct and fGrid flags so their
' formatting runs once, and the link handlers reload a combo's list when a picked ID is missing
' from it.
Imports Infragistics.Win

Partial Public Class FrmNewOtherOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the stock label, barcode and one-row price combo from the active product row.
    ''' Stock text is computed only for non-service items and only when m_b_ShowInstock is set.
    ''' </summary>
    Private Sub SelectProductChange()
        Dim ac As UltraWinGrid.UltraGridRow = Me.GridProduct.ActiveRow
        If ac Is Nothing Then Exit Sub
        ' A row with Index -1 is not a row in the bound list, so it is skipped here as in the
        ' other handlers.
        If ac.Index = -1 Then Exit Sub

        Dim StoreID As String = ""
        ' With no store chosen, StoreID stays empty and is passed to CheckStore as is.
        If Not Me.cboStore.Value Is Nothing Then StoreID = Me.cboStore.Value

        Dim temp As String = ""
        If ac.Cells("b_IsService").Value = False Then
            If m_b_ShowInstock Then
                ' temp is passed into CheckStore and then shown as the label's tooltip.
                Me.lblton.Text = CheckStore(StoreID, ac.Cells("s_ID").Value, Me.txtSID.Text, ac.Cells("s_Unit").Value, temp)
                Me.ToolTip1.SetToolTip(Me.lblton, temp)
            Else
                Me.lblton.Text = ""
            End If
        Else
            ' For service items the label is cleared and the tooltip is set from the still-empty
            ' temp, which wipes any earlier stock tooltip. The hidden-stock branch above leaves
            ' the tooltip unchanged.
            Me.lblton.Text = ""
            Me.ToolTip1.SetToolTip(Me.lblton, temp)
        End If

        Me.txtBarcode.Text = IsNull(ac.Cells("s_Product_ID").Value, "")

        ' The price combo is rebound to a fresh table with exactly one row, so Rows(0) always
        ' exists. A null m_UnitPrice becomes 0, and that row is activated so the combo shows it.
        Dim table As New DataTable
        table.Columns.Add("Price", GetType(Double))
        Dim r As DataRow = table.NewRow
        r.Item("Price") = IsNull(ac.Cells("m_UnitPrice").Value, 0)
        table.Rows.Add(r)
        Me.cboPrice.DisplayMember = "Price"
        Me.cboPrice.ValueMember = "Price"
        cboPrice.DataSource = table
        Me.cboPrice.Rows(0).Activated = True
    End Sub

    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        ' Only s_NumberDownload is checked here, whereas the grid handlers also require m_isSendHQ
        ' before blocking.
        If s_NumberDownload <> "" Then
            ShowMsgInfoMultiLang("Phiếu xuất được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1117)
            Exit Sub
        End If

        Dim ac As UltraWinGrid.UltraGridRow = Me.GridProduct.ActiveRow
        If ac Is Nothing Then Exit Sub
        If ac.Index = -1 Then Exit Sub

        Call AddMultiProduct(False)
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        ' InitializeLayout can fire again when the grid is rebound. The flag keeps the hiding and
        ' the saved-format load from running twice.
        If fGridProduct Then Exit Sub
        fGridProduct = True
        e.Layout.Bands(0).Columns("IsSelect").Hidden = True
        e.Layout.Bands(0).Columns("FullNameEn").Hidden = True
        e.Layout.Bands(0).Columns("FullName").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, Me.GridProduct, m_Lang)
        ' f_ShowIDPro2 is only ever set True here, and only when the saved format leaves itemCode
        ' visible.
        If Not e.Layout.Bands(0).Columns("itemCode").Hidden Then
            f_ShowIDPro2 = True
        End If

        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        ' Finds the row under the cursor. The View item is enabled only for a real data row, which
        ' is also activated and selected so the menu acts on it. The menu is shown in every
        ' right-click case.
        Dim element As Infragistics.Win.UIElement = Me.GridProduct.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim Row As UltraWinGrid.UltraGridRow = element.GetContext(GetType(UltraWinGrid.UltraGridRow))

        T_View.Enabled = True

        If Row Is Nothing OrElse Row.Index = -1 OrElse Not Row.IsDataRow Then
            T_View.Enabled = False
        Else
            Row.Activated = True
            Row.Selected = True
        End If
        ctMenuProduct.Show(GridProduct, New Point(e.X, e.Y))
    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim ac As UltraWinGrid.UltraGridRow = Me.GridProduct.ActiveRow
            If ac Is Nothing Then Exit Sub
            If ac.Index = -1 Then Exit Sub

            AddMultiProduct(False)
            ' After adding, focus moves one row down unless this is the last row. Index - 1 is
            ' then the row just added, which gets deselected. Example: with 10 rows and row 3
            ' active, row 4 is activated and row 3 deselected.
            If GridProduct.ActiveRow.Index < Me.GridProduct.Rows.Count - 1 Then
                GridProduct.Rows(GridProduct.ActiveRow.Index + 1).Activated = True
                GridProduct.Rows(GridProduct.ActiveRow.Index - 1).Selected = False
            End If
        End If

        ' Ctrl+Z opens the column-format dialog for this grid, keyed by the form name.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        ' When f_CellUpdate is False the handler does nothing. Clearing it before restoring
        ' OriginalValue keeps the revert from being handled as a new edit, and this handler does
        ' not set it back.
        If Not f_CellUpdate Then Exit Sub

        Dim ac As UltraWinGrid.UltraGridRow = Me.grid.ActiveRow
        If ac Is Nothing OrElse ac.Index = -1 Then Exit Sub

        ' Only unit and quantity edits are refused on a downloaded order. Other columns such as
        ' discounts stay editable.
        If e.Cell.Column.Key = "s_Unit" Or e.Cell.Column.Key = "f_Quantity" Then
            If m_isSendHQ And s_NumberDownload <> "" Then
                ShowMsgMultiLang("Phiếu xuất được download từ HQ về, không được thay đổi thông tin hàng hóa", 1117)
                f_CellUpdate = False
                e.Cell.Value = e.Cell.OriginalValue
                Exit Sub
            End If
        End If

        ' Percent and amount discounts are kept exclusive: a nonzero value in one sets the other
        ' to 0 on the active row. For example, entering 5 in f_Discount zeroes m_Discount, and
        ' ac.Update commits the row.
        Select Case e.Cell.Column.Key
            Case "f_Discount"
                ' IsNumeric is tested first with AndAlso, so the numeric comparison of the text is
                ' reached only for numeric input.
                If IsNumeric(e.Cell.Text) AndAlso e.Cell.Text <> 0 Then
                    ac.Cells("m_Discount").Value = 0
                    ac.Update()
                End If
            Case "m_Discount"
                If IsNumeric(e.Cell.Text) AndAlso e.Cell.Text <> 0 Then
                    ac.Cells("f_Discount").Value = 0
                    ac.Update()
                End If
            ' When mbc.b_Method is set, quantity is rebuilt from the first m_i_NumColExchange
            ' conversion columns. Negatives are reset to 0 with message 1042. Example: with 3
            ' columns holding 2, -1 and 4, the second becomes 0 and CongThucQD receives {2, 0, 4}.
            Case "f_QD1", "f_QD2", "f_QD3", "f_QD4", "f_QD5"
                If mbc.b_Method Then
                    Dim arr(m_i_NumColExchange - 1) As Double
                    For i As Integer = 1 To m_i_NumColExchange
                        If CDbl(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)) < 0 Then
                            ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                            e.Cell.Row.Cells("f_QD" & i.ToString).Value = 0
                        End If
                        arr(i - 1) = IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0)
                    Next
                    e.Cell.Row.Cells("f_Quantity").Value = CongThucQD(arr)
                End If

        End Select

        ' Totals are recomputed after every edit except one to the note column, whose key is
        ' compared in lower case.
        If e.Cell.Column.Key.ToLower <> "s_note" Then
            Me.SubTotal()
        End If

    End Sub

    ''' <summary>
    ''' Sums f_Quantity over the remaining rows for the count label and selects the first row. With
    ''' no rows left, the label shows 0. SubTotal then refreshes the totals.
    ''' </summary>
    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        Dim Sum_Quantity As Double = 0
        If Me.grid.Rows.Count > 0 Then
            Dim I As Integer = 0
            For I = 0 To Me.grid.Rows.Count - 1
                Sum_Quantity = Sum_Quantity + Me.grid.Rows(I).Cells("f_Quantity").Value
            Next
            Me.grid.Rows(0).Selected = True
        End If
        Me.LabelCount.Visible = True
        Me.LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng: ", 1497) & Sum_Quantity

        SubTotal()
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Turns off the grid's own delete confirmation. Deletion is cancelled for a downloaded
        ' order when m_isSendHQ is set.
        e.DisplayPromptMsg = False
        If m_isSendHQ And s_NumberDownload <> "" Then
            ShowMsgMultiLang("Phiếu xuất được download từ HQ về, không được thay đổi thông tin hàng hóa", 1117)
            e.Cancel = True
        End If
    End Sub

    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        ' One-time guard, as for GridProduct.
        If fGrid Then Exit Sub
        fGrid = True

        e.Layout.Bands(0).Columns("s_Col3").Hidden = True
        e.Layout.Bands(0).Columns("s_Col4").Hidden = True
        ' The three Near columns are hidden, left out of tab order and only selectable on click,
        ' never editable.
        e.Layout.Bands(0).Columns("dtNear").Hidden = True
        e.Layout.Bands(0).Columns("dtNear").TabStop = False
        e.Layout.Bands(0).Columns("dtNear").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect

        e.Layout.Bands(0).Columns("PriceNear").Hidden = True
        e.Layout.Bands(0).Columns("PriceNear").TabStop = False
        e.Layout.Bands(0).Columns("PriceNear").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("DisNear").Hidden = True
        e.Layout.Bands(0).Columns("DisNear").TabStop = False
        e.Layout.Bands(0).Columns("DisNear").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect

        ' Row filters default to the Contains operator.
        Me.grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        ' cho phep xoa dong
        Me.grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        Me.grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        clsuf.FormatGridFromDB(Me.Name, Me.grid, m_Lang)
        HideColumInGrid()
        ' The alternate row colour is applied after FormatGridFromDB has loaded the saved layout.
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        ' s_Unit edits pick from the GridUnit dropdown, and s_Store_ID picks from gridStore. The
        ' store column is shown only in multi-store mode.
        e.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        e.Layout.Bands(0).Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList

        e.Layout.Bands(0).Columns("s_Store_ID").ValueList = gridStore
        e.Layout.Bands(0).Columns("s_Store_ID").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        If Not mbc.b_isMultiStore Then
            e.Layout.Bands(0).Columns("s_Store_ID").Hidden = True
        End If

    End Sub

    Private Sub HideColumInGrid()

    End Sub

    ''' <summary>
    ''' Hides every column, then shows only the unit name at position 0 and its conversion quantity
    ''' at position 1. The captions come from m_LangUnit and m_LangUnitExchange, and d tracks the
    ''' next visible position.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        Dim i, d As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        d = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = d
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        d = d + 1

        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = d
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

    End Sub

    ''' <summary>
    ''' Picking a unit rescales the line price by the ratio of the new to the old conversion factor,
    ''' then stores the new factor.
    ''' </summary>
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim rGrid As UltraWinGrid.UltraGridRow = Me.grid.ActiveRow
        If rGrid Is Nothing Then Exit Sub
        If rGrid.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub

        ' Example: with price 10 and f_Convert 1, choosing a unit with f_ConvertedQuantity 12
        ' gives price 120 and f_Convert 12. A zero factor skips the rescale to avoid dividing by
        ' zero, but SubTotal still runs.
        If rGrid.Cells("f_Convert").Value <> 0 Then
            rGrid.Cells("m_Price").Value = rGrid.Cells("m_Price").Value * e.Row.Cells("f_ConvertedQuantity").Value / rGrid.Cells("f_Convert").Value
            rGrid.Cells("f_Convert").Value = e.Row.Cells("f_ConvertedQuantity").Value

        End If
        Me.SubTotal()
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        ' Ctrl+Z opens the format dialog for the lines grid, and Ctrl+E exports it through
        ' ExportExcel.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, grid, m_Lang)
            frm.ShowDialog()

        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")

        Else
            If e.KeyCode = Keys.Left Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevCell)

            ElseIf e.KeyCode = Keys.Right Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)

            ElseIf e.KeyCode = Keys.Up Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRow)

            ElseIf e.KeyCode = Keys.Down Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRow)
            End If

            ' After an arrow key moves the active cell, the new cell enters edit mode. Handled =
            ' True stops the grid from applying its own arrow navigation on top of that move.
            If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                e.Handled = True
                Exit Sub
            End If

            ' Enter moves to the cell below in the same column. On the last row there is no cell
            ' below, so focus goes to txtFind1 instead.
            If e.KeyCode = Keys.Enter Then
                Dim ac As UltraWinGrid.UltraGridRow = Me.grid.ActiveRow
                If ac Is Nothing Then Exit Sub
                If ac.Index = -1 Then Exit Sub

                If grid.ActiveCell Is Nothing Then Exit Sub
                Dim Column_Key As String = grid.ActiveCell.Column.Key

                Dim flag As Boolean = grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                If Not flag Then
                    txtFind1.Focus()

                    Exit Sub
                End If

                Column_Key = grid.ActiveCell.Column.Key
                If grid.ActiveCell.CanEnterEditMode Then
                    grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    grid.ActiveRow.Cells(Column_Key).IsInEditMode = True
                End If
            Else
                ' Any other key, apart from navigation keys, Delete, F2, Escape, Tab and F9,
                ' starts editing the active cell. On the unit column it opens the dropdown list
                ' instead.
                If Not e.KeyCode = Keys.Left And Not e.KeyCode = Keys.Up And Not e.KeyCode = Keys.Right And Not e.KeyCode = Keys.Down _
                And Not e.KeyCode = Keys.Delete And Not e.KeyCode = Keys.F2 And Not e.KeyCode = Keys.Escape _
                And Not e.KeyCode = Keys.Tab And Not e.KeyCode = Keys.F9 Then

                    'cho nay neu la e.keycode F2 thi giu nguyen gia tri
                    If grid.ActiveCell Is Nothing Then Exit Sub
                    If grid.ActiveCell.Column.Key = "s_Unit" Then
                        grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DropDown)
                    Else
                        grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        ' Cell changes are handed to UltraCellChange.
        UltraCellChange(e)
    End Sub

    ''' <summary>
    ''' Handles values that fail conversion. RaiseErrorEvent = False suppresses the grid's own
    ''' error. Non-string columns revert to the original value with message 318, while string
    ''' columns are cleared.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim ac As UltraWinGrid.UltraGridRow = Me.grid.ActiveRow
        If ac Is Nothing OrElse ac.Index = -1 Then Exit Sub

        Dim columns As String
        columns = grid.ActiveCell.Column.Key
        Dim Datatype As String = Me.grid.DisplayLayout.Bands(0).Columns.Item(columns).DataType.ToString
        e.RaiseErrorEvent = False
        If Datatype <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If
    End Sub

    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        If e.Cell.Column.Key = "s_Unit" Then
            Dim m As UltraWinGrid.UltraGridRow = Me.grid.ActiveRow
            If m Is Nothing Then Exit Sub
            If m.Index = -1 Then Exit Sub

            ' Before the unit cell activates, GridUnit's table is filtered to the active line's
            ' product. If the table is not loaded yet, or has no rows for that product, LoadUnit
            ' is called. Quotes in the ID are doubled for the filter literal.
            Dim dtUnit As DataTable = Me.GridUnit.DataSource
            If dtUnit Is Nothing Then
                LoadUnit(m.Cells("s_Product_ID").Value)
                dtUnit = Me.GridUnit.DataSource
            End If
            Dim rs() As DataRow = dtUnit.Select("s_Product_ID='" & m.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'")
            If rs.Length > 0 Then
                dtUnit.DefaultView.RowFilter = "s_Product_ID='" & m.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'"
            Else
                ' After LoadUnit on this path, no row filter is set by this method.
                LoadUnit(m.Cells("s_Product_ID").Value)
            End If
        End If
    End Sub

#Region "Menu hàng cạnh button"

    ''' <summary>
    ''' Opens the object-group picker with its manager toolbar hidden. If the returned ID is missing
    ''' from the combo's table, the list is reloaded before the ID is set so the value can be
    ''' matched. An empty result reloads the list without changing the selection.
    ''' </summary>
    Private Sub LinkGroupObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkGroupObject.Click
        Dim frm As New FrmObjectGroup
        frm.tbManager.Visible = False
        Dim s As String = frm.ShowDialog(True)
        If s <> "" Then
            Dim rs() As DataRow = CType(Me.CboObjectGroup.DataSource, DataTable).Select("s_ID='" & s.Replace("'", "''") & "'")
            If rs.Length = 0 Then
                Me.CboObjectGroup.DataSource = b.getListGroupObject
            End If
            Me.CboObjectGroup.Value = s
        Else
            Me.CboObjectGroup.DataSource = b.getListGroupObject
        End If
    End Sub

    ''' <summary>
    ''' Works like the group picker, matched on i_ID and reloaded through po.getList(False). An
    ''' empty result leaves the combo untouched.
    ''' </summary>
    Private Sub LinklbModeOrder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinklbModeOrder.LinkClicked
        Dim frm As New FrmPaymentOrder
        Dim s As String = frm.ShowDialog(True)
        If s <> "" Then
            Dim rs() As DataRow = CType(Me.cboModeOrder.DataSource, DataTable).Select("i_ID='" & s.Replace("'", "''") & "'")
            If rs.Length = 0 Then
                Me.cboModeOrder.DataSource = po.getList(False)
            End If
            Me.cboModeOrder.Value = s
        End If
    End Sub

    Private Sub LinkEmployee_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmployee.LinkClicked
        Dim frm As New FrmEmployee
        ' The employee picker's result is passed to FillEmployee together with the employee combo.
        Dim s As String = frm.ShowDialog(True, False)
        If s <> "" Then
            FillEmployee(Me.cboEmployee, s)
        End If
    End Sub

    Private Sub LinkObject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkObject.LinkClicked
        Dim frm As New FrmObject
        ' Works like the group picker, with the list reloaded through b.getListObject when the
        ' returned ID is missing.
        Dim s As String = frm.ShowDialog(True, 1)
        If s <> "" Then
            Dim rs() As DataRow = CType(Me.cboObject.DataSource, DataTable).Select("s_ID='" & s.Replace("'", "''") & "'")
            If rs.Length = 0 Then
                Me.cboObject.DataSource = b.getListObject("", True)
            End If
            Me.cboObject.Value = s
        End If
    End Sub

#End Region

End Class
