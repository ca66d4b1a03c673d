' Event handlers for a quote-entry form that drive its lookup combos (price level, payment term,
' employee, customer group, customer), a product lookup grid and the quote's line-item grid. Enter
' keys pass focus along a chain of controls, and the Validated handlers reject typed text that
' matches no combo row. Picking payment term "-1" opens a dialog to create a term, then rebinds
' and selects it. The grid handlers format each grid once, guarded by the fGrid and fGridProduct
' flags. Cell edits keep the two discount fields exclusive, rebuild quantity from the f_QD columns
' and call SubTotal; deleting rows is blocked when txtSIDFromHQ holds text.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model

Partial Public Class FrmNewQuote
    Inherits System.Windows.Forms.Form

    'Format select row grid

    'Variable Status

#Region " Cbo_Value_Changed "
    'SELL PRICE
    Private Sub cboUnitPrice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPrice.KeyUp
        ' Enter on the price combo moves focus to the add button and then calls
        ' AddMultiProduct(False), so pressing Enter adds the line without a click.
        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()
            AddMultiProduct(False)
        End If
    End Sub

    'SELL PRICE
    Private Sub cboUnitPrice_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrice.ValueChanged
        ' Skips when there is no value or no active row. Both branches store the same text, so
        ' afterwards sLevelPriceSelect always equals cboPrice.Value.ToString.
        If cboPrice.Value Is Nothing OrElse cboPrice.ActiveRow Is Nothing Then Exit Sub
        If cboPrice.Value.ToString <> sLevelPriceSelect AndAlso sLevelPriceSelect <> "" Then
            sLevelPriceSelect = cboPrice.Value.ToString
        Else
            sLevelPriceSelect = cboPrice.Value.ToString
        End If
    End Sub

    Private Sub cboPaymentTerm_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentTerm.AfterCloseUp
        ' Runs when the dropdown closes, so the create-new path below fires only after a choice is
        ' made, not on every keystroke.
        If cboPaymentTerm.Value Is Nothing Then Exit Sub

        ' The value "-1" takes the create-a-term path instead of selecting an existing term.
        If cboPaymentTerm.Value = "-1" Then
            ' Looks up function right 24 for the logged-in user. Without the A flag, a message is
            ' shown and the combo is cleared so "-1" never stays selected.
            Dim permF As MFuncRight = getPermitFunc(m_UIDLogin, 24)
            If Not permF.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                cboPaymentTerm.Value = Nothing
                Exit Sub
            End If
            Dim dlg As New FrmNewPaymentTerm
            ' The dialog returns the new term's IDKH_s as a string. An empty string means nothing
            ' was created, and the combo is cleared below.
            Dim id As String = dlg.ShowDialog(True)
            If id <> "" Then
                'bind list payment term to payment term combo
                Dim dt As DataTable = bo.getListPaymentTerm
                ' Rebinding to a fresh table makes the new term available. It also raises
                ' InitializeLayout again, which reapplies the column setup.
                cboPaymentTerm.DataSource = dt
                'Select newly added item
                Dim arrRow() As DataRow = dt.Select("IDKH_s='" & id.Trim.Replace("'", "''") & "'")
                If arrRow.Length > 0 Then
                    ' The combo's value is the s_ID column, so the first row whose IDKH_s matches
                    ' supplies it.
                    cboPaymentTerm.Value = arrRow(0)("s_ID")
                End If
            Else
                cboPaymentTerm.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides every column, then shows only IDKH_s and s_Name, and tints the first row light cyan.
    ''' Without a DataSource the named columns may not exist, hence the early exit.
    ''' </summary>
    Private Sub cboPaymentTerm_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPaymentTerm.InitializeLayout
        If cboPaymentTerm.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False

        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        If cboPaymentTerm.Rows.Count > 0 Then
            cboPaymentTerm.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("IDKH_s").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Enter jumps to the payment term combo. Any other key opens the dropdown and refilters the
    ''' list to rows where dt_Holidays is null.
    ''' </summary>
    Private Sub cboEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboPaymentTerm.Focus()
            Exit Sub
        End If
        If Not cboEmployee.IsDroppedDown Then cboEmployee.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
            Case Keys.Escape
                cboEmployee.Text = ""
                FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
            ' Arrow keys are left out of filtering so that moving through the open list does not
            ' reset it.
            Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
            Case Else
                FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
        End Select
    End Sub

    ''' <summary>
    ''' Empty text is accepted. Text that selected no employee row raises a message and pulls focus
    ''' back, so the user cannot leave with an unknown name.
    ''' </summary>
    Private Sub cboEmployee_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles cboEmployee.Validated
        If cboEmployee.SelectedRow Is Nothing AndAlso cboEmployee.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhân viên không tồn tại.", 463)
            cboEmployee.Focus()
            Exit Sub
        End If
    End Sub

    'CUSTOMER ID 
    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        ' Same rule as the employee combo: non-blank text without a matching customer row is
        ' refused and focus returns.
        If cboObject.SelectedRow Is Nothing AndAlso cboObject.Text.Trim <> "" Then
            ShowMsgMultiLang("Khách hàng không tồn tại.", 459)
            cboObject.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub cboPaymentTerm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPaymentTerm.KeyDown
        ' Enter continues the focus chain from payment term to cboGroup.
        If e.KeyCode = Keys.Enter Then : cboGroup.Focus()
        End If
    End Sub

    Private Sub cboPaymentTerm_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentTerm.Validated
        ' Non-blank text that matches no payment term row raises a message and keeps focus on the
        ' combo.
        If cboPaymentTerm.SelectedRow Is Nothing AndAlso cboPaymentTerm.Text.Trim <> "" Then
            ShowMsgMultiLang("Kỳ hạn thanh toán không tồn tại", 582)
            cboPaymentTerm.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Hides every column, then shows s_Name and s_ObjectGroup_ID and highlights the first row. The
    ''' early exit avoids naming columns before data is bound.
    ''' </summary>
    Private Sub CboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CboObjectGroup.InitializeLayout
        If CboObjectGroup.DataSource Is Nothing Then Exit Sub       'Exit if no data bound to combo

        'hide all columns
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Width = 60
        If CboObjectGroup.Rows.Count > 0 Then
            CboObjectGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If

        ' chỉnh độ rông của cột name
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        CboObjectGroup.DisplayLayout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(4)
    End Sub

    Private Sub CboObjectGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObjectGroup.KeyDown
        ' Enter continues the focus chain from customer group to the customer combo.
        If e.KeyCode = Keys.Enter Then : cboObject.Focus()
        End If
    End Sub

    Private Sub CboObjectGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.AfterCloseUp
        ' When the dropdown closes, FilterOwnerCombo_CloseUp is called with an empty condition, so
        ' no extra row filter applies.
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        FilterOwnerCombo_CloseUp(cbo, "")
    End Sub

    Private Sub CboObjectGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObjectGroup.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' Escape closes the dropdown, clears the text, refilters with no condition and returns
        ' before the general key handling below.
        If e.KeyCode = Keys.Escape Then
            If CboObjectGroup.IsDroppedDown Then CboObjectGroup.ToggleDropdown()
            CboObjectGroup.Text = ""
            FilterOwnerCombo(cbo, "")
            Exit Sub
        End If
        ' Tab is ignored so normal focus movement is left alone.
        If e.KeyCode = Keys.Tab Then : Exit Sub
        ElseIf e.KeyCode = Keys.Enter Then
            If CboObjectGroup.IsDroppedDown Then CboObjectGroup.ToggleDropdown()
            ' Enter closes the list and sends a Tab keystroke, moving focus to the next control in
            ' tab order.
            SendKeys.Send(vbTab)
        Else
            If Not CboObjectGroup.IsDroppedDown Then CboObjectGroup.ToggleDropdown()
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                    CboObjectGroup.Text = ""
                    FilterOwnerCombo(cbo, "")
                ' Arrow keys only navigate the open list and do not refilter it.
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                Case Else
                    FilterOwnerCombo(cbo, "")
                    ' If the typed text leaves the group without a value, the customer combo is
                    ' cleared as well.
                    If CboObjectGroup.Value Is Nothing Then cboObject.Value = Nothing
            End Select
        End If
    End Sub

    Private Sub CboObjectGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.Validated
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' Uses the sender, not the field, for the check: non-blank text with no selected row shows
        ' an invalid-value message and refocuses.
        If cbo.SelectedRow Is Nothing AndAlso cbo.Text.Trim <> "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cbo.Focus()
        End If
    End Sub

    Private Sub CboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObjectGroup.ValueChanged
        ' Every change of group reloads the customer list through LoadObject, so the customer
        ' choices follow the selected group.
        LoadObject() 'reload danh sách customer
    End Sub
#End Region

#Region " GridProduct_Selected "
    ''' <summary>
    ''' Refreshes the stock label, barcode box and price levels for the product row just activated
    ''' in the lookup grid.
    ''' </summary>
    Private Sub gridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridProduct.AfterRowActivate
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = gridProduct.ActiveRow
        If row Is Nothing Then Exit Sub
        ' Index -1 is not a data row, for example the add-new template, so it is skipped.
        If row.Index = -1 Then Exit Sub
        Dim ttip As String = ""
        ' Only non-service items show stock. CheckStore builds the label text and fills ttip
        ' through its last argument for the tooltip. When m_b_ShowInstock is off, only the label
        ' is blanked and the tooltip keeps its previous text.
        If row.Cells("b_IsService").Value = False Then
            If m_b_ShowInstock Then
                lblton.Text = CheckStore("", CType(row.Cells("s_ID").Value, String), txtSID.Text, CType(row.Cells("s_Unit").Value, String), ttip)
                ToolTip1.SetToolTip(lblton, ttip)
            Else
                lblton.Text = ""
            End If
        Else
            ' Service items have no stock, so both the label and its tooltip are cleared.
            lblton.Text = ""
            ToolTip1.SetToolTip(lblton, ttip)
        End If
        ' A null s_Product_ID becomes an empty string before it is put in the barcode box.
        txtBarcode.Text = CType(IsNull(row.Cells("s_Product_ID").Value, ""), String)
        'Load thông tin giá 'cboPrice
        ShowPriceLevel("")
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridProduct.InitializeLayout
        ' InitializeLayout fires again whenever the grid is rebound, and this flag makes the
        ' formatting run only once.
        If fGridProduct Then Exit Sub
        fGridProduct = True
        e.Layout.Bands(0).Columns("IsSelect").Hidden = True
        e.Layout.Bands(0).Columns("FullNameEn").Hidden = True
        e.Layout.Bands(0).Columns("FullName").Hidden = True
        ' Column layout is applied from stored settings for this form and language after the three
        ' columns above are hidden.
        clsuf.FormatGridFromDB(Me.Name, gridProduct, m_Lang)
        ' If the stored layout leaves itemCode visible, f_ShowIDPro2 is raised. Nothing here ever
        ' lowers it.
        If Not e.Layout.Bands(0).Columns("itemCode").Hidden Then
            f_ShowIDPro2 = True
        End If
        gridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
#End Region

#Region "methodFormat Grid"
    ''' <summary>
    ''' Lays out the line-item grid in code: every column is hidden and centred first, then the
    ''' wanted columns are shown in order.
    ''' </summary>
    Private Sub formatGrid()
        grid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        grid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True

        grid.DisplayLayout.Bands(0).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True

        grid.DisplayLayout.Bands(0).Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Dim clm As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim iEnum As Infragistics.Win.UltraWinGrid.ColumnEnumerator = grid.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While iEnum.MoveNext
            clm = iEnum.Current
            clm.Hidden = True
            clm.Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            clm.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        End While
        Dim c As Infragistics.Win.UltraWinGrid.UltraGridBand = grid.DisplayLayout.Bands(0)
        c.Columns("s_ID").TabStop = False
        c.Columns("s_Order_ID").TabStop = False
        c.Columns("s_Product_ID").TabStop = False

        ' index gives each shown column its VisiblePosition. ProductID uses slot 0 but stays
        ' hidden, so the visible order is ProductName 1, s_Unit 2, f_Quantity 3, m_Price 4,
        ' f_Discount 5, m_Discount 6, ProTotal 7, s_Note 8.
        Dim index As Integer = 0
        'Column ProductID
        c.Columns("ProductID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        c.Columns("ProductID").TabStop = False
        c.Columns("ProductID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        c.Columns("ProductID").Width = 60
        index += 1
        'Column ProductName
        c.Columns("ProductName").Hidden = False
        c.Columns("ProductName").Header.VisiblePosition = index
        c.Columns("ProductName").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        c.Columns("ProductName").TabStop = False
        c.Columns("ProductName").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        c.Columns("ProductName").Width = 140
        index += 1
        'Column Unit

        c.Columns("s_Unit").Hidden = False
        c.Columns("s_Unit").Header.VisiblePosition = index
        c.Columns("s_Unit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        ' Editable columns get TabStop True and a MistyRose background. Read-only ones select the
        ' whole row on click.
        c.Columns("s_Unit").TabStop = True
        c.Columns("s_Unit").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        c.Columns("s_Unit").Width = 60
        c.Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        c.Columns("s_Unit").CellAppearance.BackColor = Color.MistyRose
        ' The unit dropdown list is attached only when GridUnit already has data bound.
        If GridUnit.DataSource IsNot Nothing Then c.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        index += 1
        'Column Quantity
        c.Columns("f_Quantity").Hidden = False
        c.Columns("f_Quantity").Header.VisiblePosition = index
        c.Columns("f_Quantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        c.Columns("f_Quantity").TabStop = True
        c.Columns("f_Quantity").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        c.Columns("f_Quantity").Width = 50
        ' Quantity uses the form-wide number format held in m_strFormatNum.
        c.Columns("f_Quantity").Format = m_strFormatNum
        c.Columns("f_Quantity").CellAppearance.BackColor = Color.MistyRose
        index += 1
        'Column Price
        c.Columns("m_Price").Hidden = False
        c.Columns("m_Price").Header.VisiblePosition = index
        c.Columns("m_Price").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        c.Columns("m_Price").TabStop = True
        c.Columns("m_Price").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        c.Columns("m_Price").Width = 80
        c.Columns("m_Price").CellAppearance.BackColor = Color.MistyRose
        index += 1
        'Column Percent Discount
        c.Columns("f_Discount").Hidden = False
        c.Columns("f_Discount").Header.VisiblePosition = index
        c.Columns("f_Discount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        c.Columns("f_Discount").TabStop = True
        c.Columns("f_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        c.Columns("f_Discount").Width = 40
        c.Columns("f_Discount").CellAppearance.BackColor = Color.MistyRose
        index += 1
        'Column Money discount
        c.Columns("m_Discount").Hidden = False
        c.Columns("m_Discount").Header.VisiblePosition = index
        c.Columns("m_Discount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        c.Columns("m_Discount").TabStop = True
        c.Columns("m_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        c.Columns("m_Discount").Width = 80
        c.Columns("m_Discount").CellAppearance.BackColor = Color.MistyRose
        index += 1
        'Column Total
        c.Columns("ProTotal").Hidden = False
        c.Columns("ProTotal").Header.VisiblePosition = index
        c.Columns("ProTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        c.Columns("ProTotal").TabStop = False
        c.Columns("ProTotal").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        c.Columns("ProTotal").Width = 100
        index += 1
        'Column Note
        c.Columns("s_Note").Hidden = False
        c.Columns("s_Note").Header.VisiblePosition = index
        c.Columns("s_Note").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        c.Columns("s_Note").TabStop = True
        c.Columns("s_Note").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        c.Columns("s_Note").CellAppearance.BackColor = Color.MistyRose
    End Sub

    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        ' Deleting rows changes the quote totals, so SubTotal recomputes them.
        SubTotal()
    End Sub

    Private Sub HideColumInGrid()
    End Sub

    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        ' fGrid stops a rebind from reapplying the layout and overwriting the stored formatting.
        If fGrid Then Exit Sub
        fGrid = True
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        grid.DisplayLayout.Override.RowAppearance.BorderColor = m_sysColor
        grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals

        ' Stored formatting is applied first. The lines after it then force the read-only columns
        ' to select the whole row and make s_Unit a dropdown backed by GridUnit.
        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
        e.Layout.Bands(0).Columns("ProductID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        e.Layout.Bands(0).Columns("ProductName").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        e.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        e.Layout.Bands(0).Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList

        e.Layout.Bands(0).Columns("ProTotal").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        HideColumInGrid()
    End Sub

    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        ' When f_CellUpdate is false, edits pass without any discount, quantity or total
        ' recalculation.
        If Not f_CellUpdate Then Exit Sub
        Dim s_colname As String = e.Cell.Column.Key
        Select Case s_colname
            Case "s_Unit"
            ' A percentage discount and a money discount are exclusive. For example, f_Discount 10
            ' with m_Discount 5000 sets m_Discount to 0. That write fires this handler again for
            ' m_Discount, but its value is now 0, so f_Discount is left at 10.
            Case "f_Discount"
                If CType(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0), Double) <> 0 Then
                    If CType(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0), Decimal) <> 0 Then
                        e.Cell.Row.Cells("m_Discount").Value = 0
                    End If
                End If
            Case "m_Discount"
                If CType(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0), Double) <> 0 Then
                    If CType(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0), Decimal) <> 0 Then
                        e.Cell.Row.Cells("f_Discount").Value = 0
                    End If
                End If
            Case "f_QD1", "f_QD2", "f_QD3", "f_QD4", "f_QD5"
                ' In this mode, quantity is built from the f_QD1..f_QDn columns, with n being
                ' m_i_NumColExchange. Any negative entry is reported and reset to 0, then
                ' CongThucQD turns the array into f_Quantity.
                If mbc.b_Method Then
                    Dim i_QD(0 To m_i_NumColExchange - 1) As Double
                    For i As Integer = 1 To m_i_NumColExchange
                        If CType(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0), Double) < 0 Then
                            ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                            e.Cell.Row.Cells("f_QD" & i.ToString).Value = 0
                        End If
                        i_QD(i - 1) = CType(IsNull(e.Cell.Row.Cells("f_QD" & i.ToString).Value, 0), Double)
                    Next
                    e.Cell.Row.Cells("f_Quantity").Value = CongThucQD(i_QD)
                End If

        End Select
        ' Every column except s_Note, compared case-insensitively, affects the totals. Writing
        ' f_Quantity above also raises this event, so the totals are recomputed for it too.
        If e.Cell.Column.Key.ToLower <> "s_note".ToLower Then
            SubTotal()
        End If
    End Sub

    Private Sub grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        ' Before the unit cell opens, the units for the active row's product are loaded, so the
        ' dropdown lists only that product's units.
        If e.Cell.Column.Key = "s_Unit" Then
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
            If row Is Nothing Then Exit Sub
            ' The add-new template row has index -1 and no product, so nothing is loaded for it.
            If row.Index = -1 Then Exit Sub
            LoadUnit(CType(row.Cells("s_Product_ID").Value, String))
        End If
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' The grid's own confirmation prompt is turned off. When txtSIDFromHQ is not empty, the
        ' deletion is cancelled with an informational message so the downloaded item lines stay
        ' unchanged.
        e.DisplayPromptMsg = False
        If txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Báo giá được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1323)
            e.Cancel = True
            Exit Sub
        End If
    End Sub
#End Region

End Class
