' Links the import form's combos and its two grids. Picking an import mode filters the object
' list, picking an object group reloads the objects, and picking an object fills in its address
' and phone. The two store combos copy each other's value and refresh the stock and price shown
' for the active product, and the group combo reloads the product grid. The Enter key moves focus
' from object to store to group to the product grid. Typing in a filterable combo opens its
' drop-down and reapplies a row filter through ModMain.FilterOwnerCombo. Line-item edits keep the
' two discount columns exclusive, rebuild quantity from conversion columns and call SubTotal.
Imports torbevia.bll.ImportBS
Imports torbevia.bll.ProductBS
Imports torbevia.bll.SecurityBS
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewOtherImport
    Inherits System.Windows.Forms.Form

#Region "Event Control"

    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged

        ' Does nothing while the combo is unbound, so value changes before any data source is set
        ' never touch the text boxes.
        If cboObject.DataSource Is Nothing Then Exit Sub

        ' The value "-1", an empty value and Nothing all count as no selection and clear both text
        ' boxes.
        If cboObject.Value = "-1" Then
            txtAddress.Text = ""
            txtPhone.Text = ""
            Exit Sub
        End If

        If cboObject.Value = "" Then
            txtAddress.Text = ""
            txtPhone.Text = ""
            Exit Sub
        End If

        If cboObject.Value Is Nothing Then
            txtAddress.Text = ""
            txtPhone.Text = ""
            Exit Sub
        End If

        ' The active row can be Nothing even when the value is set, so the cell reads below are
        ' guarded.
        Dim rowTmp As UltraGridRow = cboObject.ActiveRow
        If rowTmp Is Nothing Then Exit Sub

        ' IsNull turns database nulls into empty text, so an object without an address or phone
        ' shows blank fields.
        txtAddress.Text = IsNull(rowTmp.Cells("s_Address").Value, "")
        txtPhone.Text = IsNull(rowTmp.Cells("s_Phone1").Value, "")
    End Sub

    ''' <summary>
    ''' Rejects text that matches no list row: it shows a localized message, clears the value and
    ''' returns focus. Empty text passes, because in VB a string compared with Nothing is treated as
    ''' an empty string.
    ''' </summary>
    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        If cboObject.SelectedRow Is Nothing Then
            If cboObject.Text <> Nothing Then
                ShowMsgMultiLang("Khách hàng hoặc Nhà cung cấp này không tồn tại", 313)
                cboObject.Value = ""
                cboObject.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides every column, then shows only the name and the IDKH_s code, which is 70 wide.
    ''' </summary>
    Private Sub cboModeImport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboModeImport.InitializeLayout
        For k As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(k).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Width = 70
    End Sub

    Private Sub cboModeImport_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboModeImport.Validated
        If cboModeImport.SelectedRow Is Nothing Then
            If cboModeImport.Text <> Nothing Then
                ShowMsgMultiLang("Phương thức nhập không tồn tại !", 338)
                cboModeImport.Value = ""
                cboModeImport.Focus()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub cboModeImport_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboModeImport.ValueChanged
        ' FilterObject receives the chosen mode value together with that mode row's b_supplier
        ' cell. The ActiveRow check keeps a value with no matching row from being passed on.
        If cboModeImport.Value Is Nothing = False AndAlso cboModeImport.ActiveRow IsNot Nothing Then 'nếu value ko null
            FilterObject(cboModeImport.Value, cboModeImport.ActiveRow.Cells("b_supplier").Value)
        End If
    End Sub

    ''' <summary>
    ''' Shows only the group name and the group ID in the drop-down.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        For k As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(k).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub

    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then GridProduct.Focus()
    End Sub

    ''' <summary>
    ''' Every change of product group reloads the product grid.
    ''' </summary>
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        LoadProduct()
    End Sub

    ''' <summary>
    ''' Shared by both store combos. The name is the only visible column, and it is auto-sized to
    ''' the widest value across all rows in the band.
    ''' </summary>
    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout, cboStore1.InitializeLayout
        Dim _UltraCombo As UltraCombo = CType(sender, UltraCombo)
        For k As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(k).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        _UltraCombo.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)

    End Sub

    Private Sub cboStore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStore.KeyDown
        If e.KeyCode = Keys.Enter Then cboGroup.Focus()
    End Sub

    ''' <summary>
    ''' Keeps cboStore and cboStore1 holding the same value by telling the sender apart by its
    ''' control name. It then refreshes the stock label for the active product against the newly
    ''' chosen store.
    ''' </summary>
    Private Sub cboStore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStore.ValueChanged, cboStore1.ValueChanged
        Dim _UltraCombo As UltraCombo = CType(sender, UltraCombo)
        If _UltraCombo.Name = "cboStore" Then
            cboStore1.Value = _UltraCombo.Value
        Else
            cboStore.Value = _UltraCombo.Value
        End If
        SelectProductChange()
    End Sub

    Private Sub CboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CboObjectGroup.InitializeLayout
        For k As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(k).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Width = 60

        ' Gives the first group row a LightCyan background when the list has any rows.
        If CboObjectGroup.Rows.Count > 0 Then
            CboObjectGroup.Rows(0).Appearance.BackColor = Drawing.Color.LightCyan
        End If

        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)

    End Sub

    Private Sub CboObjectGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObjectGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboObject.Focus()
        End If
    End Sub

    ''' <summary>
    ''' When the drop-down closes, the combo is handed to FilterOwnerCombo_CloseUp with an empty
    ''' filter condition.
    ''' </summary>
    Private Sub CboObjectGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.AfterCloseUp
        Dim combo1 As UltraCombo = CType(sender, UltraCombo)
        FilterOwnerCombo_CloseUp(combo1, "")
    End Sub

    ''' <summary>
    ''' Escape closes the drop-down, clears the text and refilters with no condition. Tab is left
    ''' alone. Enter closes the drop-down and sends a Tab to move on. Any other key opens the
    ''' drop-down first; arrow keys then only browse, and every other key reapplies the filter.
    ''' </summary>
    Private Sub CboObjectGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObjectGroup.KeyUp
        Dim _UltraCombo As UltraCombo = CType(sender, UltraCombo)
        Select Case e.KeyCode
            Case Keys.Escape
                If CboObjectGroup.IsDroppedDown = True Then CboObjectGroup.ToggleDropdown()
                CboObjectGroup.Text = ""
                ModMain.FilterOwnerCombo(_UltraCombo, "")
            Case Keys.Tab
            Case Keys.Enter
                If CboObjectGroup.IsDroppedDown = True Then CboObjectGroup.ToggleDropdown()
                SendKeys.Send(vbTab)
            Case Else
                If CboObjectGroup.IsDroppedDown = False Then CboObjectGroup.ToggleDropdown()
                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        ModMain.FilterOwnerCombo(_UltraCombo, "")
                    Case Keys.Escape
                        CboObjectGroup.Text = ""
                        ModMain.FilterOwnerCombo(_UltraCombo, "")
                    Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                    Case Else
                        ModMain.FilterOwnerCombo(_UltraCombo, "")
                        ' When typing leaves the group without a value, the object selection is
                        ' cleared too, so no object stays selected from an old group.
                        If CboObjectGroup.Value Is Nothing Then cboObject.Value = Nothing
                End Select
        End Select
        Exit Sub
    End Sub

    ''' <summary>
    ''' Accepts a selected row or blank text. Anything else shows a message and returns focus;
    ''' unlike the object and mode combos, the typed text is left in place.
    ''' </summary>
    Private Sub CboObjectGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.Validated
        Dim _UltraCombo As UltraCombo = CType(sender, UltraCombo)
        If Not _UltraCombo.SelectedRow Is Nothing OrElse _UltraCombo.Text.Trim = "" Then
            Exit Sub
        Else
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            _UltraCombo.Focus()
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Every group change reloads the object list, and with it the object combo's rows.
    ''' </summary>
    Private Sub CboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.ValueChanged
        LoadObject()
    End Sub

    ''' <summary>
    ''' Same key handling as the object combo, but the filter keeps only rows whose dt_Holidays is
    ''' null. Enter moves to the object combo.
    ''' </summary>
    Private Sub cboEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                cboObject.Focus()
            Case Else
                If cboEmployee.IsDroppedDown = False Then cboEmployee.ToggleDropdown()
                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        ModMain.FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                    Case Keys.Escape
                        cboEmployee.Text = ""
                        ModMain.FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                    Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                    Case Else
                        ModMain.FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                End Select
        End Select
        Exit Sub
    End Sub

    ''' <summary>
    ''' Each key other than Enter or the arrows reapplies the filter b_valid='true', so only rows
    ''' flagged valid stay in the list. Enter moves on to the store combo.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                cboStore.Focus()
            Case Else
                If cboObject.IsDroppedDown = False Then cboObject.ToggleDropdown()
                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
                    Case Keys.Escape
                        cboObject.Text = ""
                        ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
                    Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                    Case Else
                        ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
                End Select
        End Select
        Exit Sub
    End Sub

#End Region

#Region "Hàng hóa"

    ''' <summary>
    ''' Refreshes the stock label, barcode and price boxes from the active product row. It runs when
    ''' a store combo changes and does nothing when no product row is active.
    ''' </summary>
    Private Sub SelectProductChange()
        Dim sInstock As String
        Dim rowTmp As UltraGridRow = GridProduct.ActiveRow
        If rowTmp Is Nothing Then Exit Sub
        With rowTmp

            ' A row whose Index is -1 is not a product, so nothing is read from it.
            If .Index = -1 Then Exit Sub

            '-- kiem tra ton kho
            Dim _SidParent As String = ""
            ' With no store chosen, an empty store ID is passed to CheckStore.
            If Not cboStore.Value Is Nothing Then _SidParent = cboStore.Value
            sInstock = ""
            If m_b_ShowInstock = True Then
                ' CheckStore's return value becomes the label text, and sInstock, passed in as the
                ' last argument, is then used as the label's tooltip.
                lblton.Text = CheckStore(_SidParent, .Cells("s_ID").Value, txtSID.Text, .Cells("s_Unit").Value, sInstock)
                ToolTip1.SetToolTip(lblton, sInstock) 'chuoi cua ton kho theo tung kho
            Else
                lblton.Text = ""
            End If

            txtBarcode.Text = IsNull(.Cells("s_Product_ID").Value, "")
            ' A null purchase price shows as 0 in the m_strFormatCur currency format.
            txtPrice.Text = Format(IsNull(.Cells("m_UnitPurchase").Value, 0), m_strFormatCur)
        End With
    End Sub

    ''' <summary>
    ''' A voucher with a non-empty s_NumberDownload keeps its goods fixed, so double-click shows a
    ''' message instead of adding. Otherwise the active product row is added through
    ''' AddMultiProduct(False).
    ''' </summary>
    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        If s_NumberDownload <> "" Then
            ShowMsgInfoMultiLang("Phiếu nhập được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1108)
            Exit Sub
        End If
        Dim _row As UltraGridRow = GridProduct.ActiveRow
        If _row Is Nothing Then Exit Sub
        If _row.Index = -1 Then Exit Sub
        AddMultiProduct(False)
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout

        ' The fGridProduct flag makes this body run only once, even if the layout is initialized
        ' again.
        If fGridProduct Then Exit Sub
        fGridProduct = True
        e.Layout.Bands(0).Columns("IsSelect").Hidden = True
        e.Layout.Bands(0).Columns("FullNameEn").Hidden = True
        e.Layout.Bands(0).Columns("FullName").Hidden = True
        ' Applies the layout stored for this form and grid. The itemCode check runs after it, so
        ' f_ShowIDPro2 follows the stored visibility.
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        If e.Layout.Bands(0).Columns("itemCode").Hidden = False Then f_ShowIDPro2 = True
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.KeyCode = Keys.Enter Then
            If GridProduct.ActiveRow Is Nothing Then Exit Sub
            ' When the active row has Index -1, Enter switches to the row at visible index 1
            ' before adding. That needs at least two visible rows; for example, with exactly one
            ' visible row nothing happens.
            If GridProduct.ActiveRow.Index = -1 Then
                If GridProduct.Rows.VisibleRowCount <= 1 Then Exit Sub
                Dim _rowSelect As UltraGridRow = GridProduct.Rows.GetRowAtVisibleIndex(1)
                If _rowSelect Is Nothing Then Exit Sub
                If _rowSelect.Index = -1 Then Exit Sub
                _rowSelect.Activated = True
                _rowSelect.Selected = True
            End If
            AddMultiProduct(False)
        End If
        ' Ctrl+Z opens the dialog for formatting this grid. VB compares KeyCode first and then
        ' applies And with Control.
        If e.Control And e.KeyCode = Keys.Z Then 'format
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        ' Hit-tests the click point to find the grid row under the mouse, if there is one.
        Dim element As UIElement = Me.GridProduct.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim subGrid As UltraGridRow = DirectCast(element.GetContext(GetType(UltraGridRow)), UltraGridRow)

        Me.T_View.Enabled = True
        ' The view item is enabled only for a real data row, and that row is activated and
        ' selected so the menu acts on it. The context menu opens on every right-click, even over
        ' empty space.
        If subGrid Is Nothing OrElse subGrid.Index = -1 OrElse subGrid.IsDataRow = False Then
            Me.T_View.Enabled = False
        Else
            subGrid.Activated = True
            subGrid.Selected = True
        End If
        ctMenuProduct.Show(GridProduct, (New System.Drawing.Point(e.X, e.Y)))
    End Sub
#End Region


#Region "Grid"

    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        ' The handler does nothing while f_CellUpdate is False.
        If Not f_CellUpdate Then Exit Sub

        Dim _Row As UltraGridRow = e.Cell.Row
        If _Row Is Nothing OrElse _Row.Index = -1 Then Exit Sub
        Dim sKey As String = e.Cell.Column.Key

        Select Case sKey
            Case "s_Unit"

            Case "f_Discount"
                ' Fixed and percentage discounts are exclusive: a non-zero f_Discount, say 5, sets
                ' m_Discount to 0. The update this raises for m_Discount sees 0 and goes no
                ' further, so there is no loop.
                If IsNumeric(e.Cell.Text) AndAlso e.Cell.Text <> 0 Then
                    _Row.Cells("m_Discount").Value = 0
                    _Row.Update()
                End If

            Case "m_Discount"
                If IsNumeric(e.Cell.Text) AndAlso e.Cell.Text <> 0 Then
                    _Row.Cells("f_Discount").Value = 0
                    _Row.Update()
                End If
            Case "f_QD1", "f_QD2", "f_QD3", "f_QD4", "f_QD5"
                ' Only when mbc.b_Method is true, the first m_i_NumColExchange conversion columns
                ' are read in order. For example, a count of 3 reads f_QD1 to f_QD3 into amount(0)
                ' to amount(2). Negative entries are reset to 0 with a message, and CongThucQD's
                ' result becomes f_Quantity.
                If mbc.b_Method = True Then
                    Dim amount(0 To m_i_NumColExchange - 1) As Double
                    For I As Integer = 1 To m_i_NumColExchange
                        If CDbl(IsNull(e.Cell.Row.Cells("f_QD" + I.ToString).Value, 0)) < 0 Then
                            ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                            e.Cell.Row.Cells("f_QD" + I.ToString).Value = 0
                        End If
                        amount(I - 1) = CDbl(IsNull(e.Cell.Row.Cells("f_QD" + I.ToString).Value, 0))
                    Next
                    e.Cell.Row.Cells("f_Quantity").Value = CongThucQD(amount)
                End If
        End Select

        ' Every edited column except s_note, compared without regard to case, triggers SubTotal,
        ' including unit changes.
        If e.Cell.Column.Key.ToLower() <> "s_note" Then SubTotal()

    End Sub

    Private Sub grid_AfterRowsDeleted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        ' Re-sums f_Quantity over the remaining rows for the count label and selects the first
        ' row. An empty grid shows a total of 0 and still recalculates totals.
        Dim _sum As Double = 0
        If grid.Rows.Count > 0 Then
            For i As Integer = 0 To grid.Rows.Count - 1
                _sum += grid.Rows(i).Cells("f_Quantity").Value
            Next
            grid.Rows(0).Selected = True
        End If

        LabelCount.Visible = True
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng: ", 1497) + _sum.ToString
        SubTotal()
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Turns off the grid's own delete prompt. Deletion is cancelled only when m_isSendHQ is
        ' set and s_NumberDownload is non-empty.
        e.DisplayPromptMsg = False
        If m_isSendHQ And s_NumberDownload <> "" Then
            ShowMsgInfoMultiLang("Phiếu nhập được download từ HQ về, không được thay đổi thông tin hàng hóa", 1108)
            e.Cancel = True
            Exit Sub
        End If
    End Sub


    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        ' The fGrid flag makes this body run only once.
        If fGrid Then Exit Sub
        fGrid = True
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue

        'Unit
        e.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        ' The unit and store cells become drop-down lists bound to GridUnit and gridStore, so only
        ' listed values can be picked.
        e.Layout.Bands(0).Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList

        e.Layout.Bands(0).Columns("s_Store_ID").ValueList = gridStore
        e.Layout.Bands(0).Columns("s_Store_ID").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
        HideColumInGrid()

        ' These hides come after FormatGridFromDB, so they override any stored visibility: the
        ' store column for single-store setups and the price and discount columns when f_SecGiamua
        ' is False.
        If mbc.b_isMultiStore = False Then
            e.Layout.Bands(0).Columns("s_Store_ID").Hidden = True
        End If

        'An don gia
        If f_SecGiamua = False Then
            e.Layout.Bands(0).Columns("m_Price").Hidden = True
            e.Layout.Bands(0).Columns("m_OriPrice").Hidden = True
            e.Layout.Bands(0).Columns("f_Discount").Hidden = True
            e.Layout.Bands(0).Columns("m_Discount").Hidden = True
            e.Layout.Bands(0).Columns("m_total").Hidden = True
        End If
    End Sub

    Private Sub HideColumInGrid()
    End Sub
#End Region


End Class
