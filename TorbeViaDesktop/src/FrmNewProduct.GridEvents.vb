' Keyboard and mouse handlers for the product form: the unit combo opens, filters and closes as
' the user types, the product and service radios show or hide the material and end-product
' options, and four Infragistics grids get their columns laid out. Each InitializeLayout handler
' sets and checks its own form-level flag, so its setup runs only once per form, and each ends by
' passing the grid to clsuf.FormatGridFromDB after the defaults set here. Double-clicks on the two
' unit grids go to EditUnit and EditUnitPrice. On GridUnit, mouse-down first selects the row under
' the pointer and then shows the context menu.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.Desktop.ModMain
Imports TorbeVia.Ulti

Partial Public Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    Private Sub cboUnit_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboUnit.KeyUp
        ' The handler only casts sender, so it can be attached to any UltraCombo, not just
        ' cboUnit.
        Dim Cbo As UltraCombo = DirectCast(sender, UltraCombo)
        ' Escape clears the typed text, calls FilterOwnerCombo with the empty text, and closes the
        ' list if it is open.
        If e.KeyCode = Keys.Escape Then
            Cbo.Text = ""
            FilterOwnerCombo(Cbo, "")
            If Cbo.IsDroppedDown Then Cbo.ToggleDropdown()
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If Cbo.IsDroppedDown Then Cbo.ToggleDropdown()
            If e.KeyCode <> Keys.Tab Then SendKeys.Send(vbTab)
        Else
            ' Any other key opens the list if it is closed, then puts the caret after the last
            ' character so further typing is added to the end.
            If Cbo.IsDroppedDown = False Then
                Cbo.ToggleDropdown()
                Dim tb As TextBox = Cbo.Textbox
                tb.SelectionStart = tb.Text.Length
            End If
            Select Case e.KeyCode
                ' Arrow, Home and End keys match this empty case, so they move through the open
                ' list without a new FilterOwnerCombo call. Every other key, such as a letter,
                ' calls the filter again.
                Case Keys.Up, Keys.Down, Keys.Home, Keys.Left, Keys.Right, Keys.End
                Case Else
                    FilterOwnerCombo(Cbo, "")

            End Select
        End If
    End Sub
    Private Sub cboUnit_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUnit.AfterCloseUp
        Dim Cbo As UltraCombo = DirectCast(sender, UltraCombo)
        ' Closing the list by any route, including the toggles in the KeyUp handler above, ends up
        ' in FilterOwnerCombo_CloseUp.
        FilterOwnerCombo_CloseUp(Cbo, "")
    End Sub
    Private Sub radIsProduct_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radIsProduct.CheckedChanged
        ' Whenever this radio is checked, the material and end-product check boxes are shown; when
        ' it is cleared, they are hidden. Their checked state is left as it is.
        If radIsProduct.Checked Then
            chIsMaterial.Visible = True
            chIsEndProduct.Visible = True
        Else
            chIsMaterial.Visible = False
            chIsEndProduct.Visible = False
        End If
    End Sub

    Private Sub radIsService_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radIsService.CheckedChanged
        ' Choosing service hides both check boxes and LinkEndProduct, and also clears both boxes,
        ' so a service never keeps a material or end-product tick. Clearing the radio shows the
        ' boxes again, but this handler never makes LinkEndProduct visible again.
        If radIsService.Checked Then
            chIsMaterial.Visible = False
            chIsEndProduct.Visible = False
            LinkEndProduct.Visible = False
            chIsMaterial.Checked = False
            chIsEndProduct.Checked = False
        Else
            chIsMaterial.Visible = True
            chIsEndProduct.Visible = True
        End If
    End Sub

    Private Sub txtNote_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.Leave
        ' Nothing happens unless the note text exactly equals this fixed string; in that case the
        ' same string is shown in a message box.
        If txtNote.Text = "605253D6-F740-45F1-B77E-7AEF2993EA35" Then
            MsgBox("605253D6-F740-45F1-B77E-7AEF2993EA35")
        End If
    End Sub

    Private Sub pic1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic1.DoubleClick
        OpenImage2(pic1)
    End Sub
    Private Sub GridUnit_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridUnit.BeforeRowsDeleted
        ' Turning off the grid's own confirmation prompt means no built-in message appears when
        ' rows are deleted from GridUnit.
        e.DisplayPromptMsg = False
    End Sub
    Private Sub GridUnit_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridUnit.DoubleClick
        EditUnit()
    End Sub
    Private Sub GridUnit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridUnit.MouseDown
        ' The Edit and Delete menu items are shown first and are hidden again only when the click
        ' does not land on a data row.
        T_Edit.Visible = True
        T_DEL.Visible = True
        ' Hit-tests the click point and walks up to the UltraGridRow that owns the element.
        ' Clicking empty space below the rows gives Nothing, and a row whose index is -1 is not
        ' treated as a data row either.
        Dim r As UIElement = GridUnit.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim NewRow As UltraGridRow = CType(r.GetContext(GetType(UltraGridRow)), UltraGridRow)
        If (NewRow Is Nothing OrElse NewRow.Index = -1) Then
            T_Edit.Visible = False
            T_DEL.Visible = False
        Else
            ' Any earlier selection is cleared, so the clicked row becomes the only selected row
            ' and also the active one before the menu opens.
            If GridUnit.Selected IsNot Nothing Then GridUnit.Selected.Rows.Clear()
            NewRow.Activated = True
            NewRow.Selected = True
        End If
        ' The menu opens for the right button only, at the click point. A right-click on empty
        ' space still opens it, with Edit and Delete hidden.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctMenuUnit.Show(GridUnit, New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        ' The flag is set before any work is done. Any later InitializeLayout event for GridUnit,
        ' for example after the grid is bound again, returns at once and keeps the first layout.
        If fGridUnit = True Then Exit Sub
        fGridUnit = True
        Dim Def As Integer = 0
        Dim i As Integer
        ' Every column in band 0 starts hidden with a centred header. Only the columns named below
        ' are shown again, so a new field in the data stays hidden until it is added here.
        For i = Def To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
            e.Layout.Bands(0).Columns(i).Header.Appearance.TextHAlign = HAlign.Center

        Next
        GridUnit.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        Dim m As Integer = 0
        ' Row deletion through the grid's own UI is turned off for the whole layout.
        e.Layout.Override.AllowDelete = DefaultableBoolean.False

        ' m is the next column position, so the shown order is s_Unit 0, f_ConvertedQuantity 1,
        ' Giaban 2, b_DefaultImport 3, b_DefaultOrders 4, b_DefaultInstock 5 and s_Note 6.
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").CellAppearance.TextHAlign = HAlign.Left
        ' Each caption comes from TextMultiLang with the current m_Lang, a default text and a
        ' number. The numbers are passed as they stand.
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = TextMultiLang(m_Lang, "ĐVT", 678)
        m += 1

        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = TextMultiLang(m_Lang, "Số lượng quy đổi", 679)
        m += 1

        e.Layout.Bands(0).Columns("Giaban").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("Giaban").Hidden = False
        e.Layout.Bands(0).Columns("Giaban").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Giaban").Header.Caption = TextMultiLang(m_Lang, "Giá bán", 924)
        ' The price column uses the same m_strFormatCur format string as the other money and
        ' quantity columns on this form.
        e.Layout.Bands(0).Columns("Giaban").Format = m_strFormatCur
        m += 1

        e.Layout.Bands(0).Columns("b_DefaultImport").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("b_DefaultImport").Hidden = False
        e.Layout.Bands(0).Columns("b_DefaultImport").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("b_DefaultImport").Header.Caption = TextMultiLang(m_Lang, "Nhập hàng", 1568)
        m += 1

        e.Layout.Bands(0).Columns("b_DefaultOrders").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("b_DefaultOrders").Hidden = False
        e.Layout.Bands(0).Columns("b_DefaultOrders").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("b_DefaultOrders").Header.Caption = TextMultiLang(m_Lang, "Xuất hàng", 1569)
        m += 1

        e.Layout.Bands(0).Columns("b_DefaultInstock").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("b_DefaultInstock").Hidden = False
        e.Layout.Bands(0).Columns("b_DefaultInstock").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("b_DefaultInstock").Header.Caption = TextMultiLang(m_Lang, "Tồn", 1570)
        m += 1


        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = TextMultiLang(m_Lang, "Ghi chú", 417)
        m += 1
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        ' This runs after all the defaults above, so any settings it applies to GridUnit come
        ' last.
        clsuf.FormatGridFromDB(Me.Name, GridUnit, m_Lang)

    End Sub
    Private Sub GridUnitPrice_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridUnitPrice.DoubleClick
        EditUnitPrice()
    End Sub
    Private Sub GridUnitPrice_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridUnitPrice.MouseDown
        ' Unlike GridUnit, this handler does no hit-test. It reads the grid's ActiveRow and only
        ' sets whether the Edit and Delete items are visible; it opens no menu.
        Dim NewRow As UltraGridRow = GridUnitPrice.ActiveRow

        ' A missing active row and a row with index -1 are handled the same way: both items are
        ' hidden.
        If NewRow Is Nothing Then
            T_EditP.Visible = False
            T_DeleteP.Visible = False
        ElseIf NewRow.Index = -1 Then
            T_EditP.Visible = False
            T_DeleteP.Visible = False
        Else
            T_EditP.Visible = True
            T_DeleteP.Visible = True
        End If

    End Sub
    Private Sub GridUnitPrice_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnitPrice.InitializeLayout
        ' Same once-only guard as GridUnit, though here the flag is set after the local variables
        ' are declared. In this grid only the three shown columns get centred headers.
        If fGridUnitPrice = True Then Exit Sub
        Dim Def As Integer = 0
        Dim i As Integer
        fGridUnitPrice = True
        For i = Def To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        GridUnitPrice.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        Dim m As Integer = 0

        ' Shown order is m_Price at 0 (width 50), f_PriceImport at 1 (width 90), then s_Note at 2.
        ' m is not increased after s_Note because no column follows it.
        e.Layout.Bands(0).Columns("m_Price").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("m_Price").Hidden = False
        e.Layout.Bands(0).Columns("m_Price").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("m_Price").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("m_Price").Header.Caption = TextMultiLang(m_Lang, "Đơn giá", 1551)
        e.Layout.Bands(0).Columns("m_Price").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_Price").Width = 50
        m += 1
        e.Layout.Bands(0).Columns("f_PriceImport").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("f_PriceImport").Hidden = False
        e.Layout.Bands(0).Columns("f_PriceImport").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_PriceImport").Header.Appearance.TextHAlign = HAlign.Center
        ' f_PriceImport is shown with the currency format string even though its caption comes
        ' from a different text number than the price column.
        e.Layout.Bands(0).Columns("f_PriceImport").Header.Caption = TextMultiLang(m_Lang, "Tỉ lệ % so với giá gốc", 1662)
        e.Layout.Bands(0).Columns("f_PriceImport").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("f_PriceImport").Width = 90
        m += 1

        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = TextMultiLang(m_Lang, "Ghi chú", 417)

        GridUnitPrice.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridUnitPrice, m_Lang)
    End Sub
    Private Sub GridProductStock_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProductStock.KeyUp
        ' Comparison binds tighter than And, so this reads as e.Control And (KeyCode = Z). Ctrl+Z
        ' is true, while Z alone or Ctrl with another key is false.
        If e.Control And e.KeyCode = Keys.Z Then
            ' The formatting dialog gets this form's name, the grid and the language. It is modal,
            ' and it is disposed once it closes.
            Dim frm As New FrmFormatUltraGrid(Me.Name, GridProductStock, m_Lang)
            frm.ShowDialog()
            frm.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' This grid's column visibility and captions are not set here. Only the alternate row colour,
    ''' a child-band price format and FormatGridFromDB are applied, all guarded by the once-only
    ''' flag.
    ''' </summary>
    Private Sub GridProductStock_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProductStock.InitializeLayout
        If fGridProductStock = True Then Exit Sub
        fGridProductStock = True
        GridProductStock.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' Band 1 is touched only when the data has a child band, so a flat data source skips the
        ' Price format without looking up a missing band.
        If e.Layout.Bands.Count > 1 Then

            'v2.0.10F
            e.Layout.Bands(1).Columns("Price").Format = m_strFormatCur
        End If
        clsuf.FormatGridFromDB(Me.Name, GridProductStock, m_Lang)

    End Sub
    Private Sub GridOrder_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridOrder.InitializeLayout
        If fGridOrder = True Then Exit Sub
        fGridOrder = True
        Dim Def As Integer = 0
        Dim i As Integer
        ' As in the other grids, every band-0 column starts hidden, and only the eight columns
        ' below are shown, at positions 0 to 7.
        For i = Def To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' A narrow 20-pixel row selector, no deletion from the grid, and the same border colour as
        ' the other grids.
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        GridOrder.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        GridOrder.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        Dim m As Integer = 0
        e.Layout.Bands(0).Columns("s_Order_ID").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("s_Order_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Order_ID").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("s_Order_ID").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Order_ID").Header.Caption = TextMultiLang(m_Lang, "Chứng từ xuất", 487)
        ' RowSelect on every shown column means a click selects the whole order line instead of
        ' entering a cell, so this grid is read-only in practice.
        e.Layout.Bands(0).Columns("s_Order_ID").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Order_ID").Width = 100
        m += 1

        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = TextMultiLang(m_Lang, "Khách hàng", 257)
        e.Layout.Bands(0).Columns("s_Name").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Name").Width = 150
        m += 1

        e.Layout.Bands(0).Columns("dt_OrderDate").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("dt_OrderDate").Hidden = False
        e.Layout.Bands(0).Columns("dt_OrderDate").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("dt_OrderDate").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("dt_OrderDate").Header.Caption = TextMultiLang(m_Lang, "Ngày xuất", 1575)
        ' The pattern puts the day first. For example, the fifth of March in year 2024 shows as
        ' 05/03/2024.
        e.Layout.Bands(0).Columns("dt_OrderDate").Format = "dd/MM/yyyy"
        e.Layout.Bands(0).Columns("dt_OrderDate").Style = ColumnStyle.Date
        e.Layout.Bands(0).Columns("dt_OrderDate").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("dt_OrderDate").Width = 90
        m += 1
        e.Layout.Bands(0).Columns("f_Quantity").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("f_Quantity").Hidden = False
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_Quantity").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("f_Quantity").Header.Caption = TextMultiLang(m_Lang, "Số lượng", 1572)
        ' Quantities use m_strFormatCur too, so they get the same number of decimals as the money
        ' columns.
        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("f_Quantity").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("f_Quantity").Width = 100
        m += 1
        'v2.0.11
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Unit").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = TextMultiLang(m_Lang, "ĐVT", 678)
        e.Layout.Bands(0).Columns("s_Unit").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Unit").Width = 100
        m += 1
        e.Layout.Bands(0).Columns("f_Convert").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("f_Convert").Hidden = False
        e.Layout.Bands(0).Columns("f_Convert").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("f_Convert").Header.Appearance.TextHAlign = HAlign.Center
        ' Unlike the other captions, this one is taken directly from ModMain.m_LangUnitExchange
        ' and not from TextMultiLang.
        e.Layout.Bands(0).Columns("f_Convert").Header.Caption = ModMain.m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_Convert").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("f_Convert").Width = 120
        m += 1
        e.Layout.Bands(0).Columns("m_Price").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("m_Price").Hidden = False
        e.Layout.Bands(0).Columns("m_Price").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("m_Price").Header.Appearance.TextHAlign = HAlign.Center
        ' The caption text differs from GridUnit's Giaban column, but it is looked up with the
        ' same number, 924.
        e.Layout.Bands(0).Columns("m_Price").Header.Caption = TextMultiLang(m_Lang, "Đơn giá xuất", 924)
        e.Layout.Bands(0).Columns("m_Price").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_Price").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("m_Price").Width = 140
        m += 1

        e.Layout.Bands(0).Columns("f_Discount").Header.VisiblePosition = m
        e.Layout.Bands(0).Columns("f_Discount").Hidden = False
        e.Layout.Bands(0).Columns("f_Discount").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_Discount").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("f_Discount").Header.Caption = TextMultiLang(m_Lang, "CK%", 1574)
        e.Layout.Bands(0).Columns("f_Discount").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("f_Discount").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("f_Discount").Width = 70
        With e.Layout.Bands(0)
            ' Clearing first leaves ZTotal as the only summary on band 0 before it is added below.
            e.Layout.Bands(0).Summaries.Clear()
            With e.Layout.Bands(0)

                .SummaryFooterCaption = ""


                .Override.BorderStyleSummaryValue = UIElementBorderStyle.Dotted


                'v3.0.08
                .Override.SummaryFooterAppearance.BorderColor = Color.Navy

                ' Totals f_Quantity over all band-0 rows and shows the result in the footer,
                ' aligned right.
                Dim theSum As SummarySettings = .Summaries.Add("ZTotal", SummaryType.Sum, .Columns("f_Quantity"))
                theSum.Formula = "Sum([f_Quantity])"
                theSum.SummaryPosition = SummaryPosition.Right


                ' Builds a composite format around m_strFormatCur. If that string were "#,##0",
                ' the pattern would be "{0:#,##0}" and a total of 1500 would show as 1,500.
                theSum.DisplayFormat = "{0:" & m_strFormatCur & "}"

                theSum.Appearance.TextHAlign = HAlign.Right


                theSum.Appearance.ForeColor = Color.Red

                theSum.Appearance.BackColor = Color.White


                ' Bold 11-point red on white makes the quantity total stand out from the row text.
                theSum.Appearance.FontData.Bold = DefaultableBoolean.True
                theSum.Appearance.FontData.SizeInPoints = 11
            End With
        End With
        GridOrder.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' As in the other grids, FormatGridFromDB runs last, after the summary is added, so
        ' whatever it applies to GridOrder comes after these defaults.
        clsuf.FormatGridFromDB(Me.Name, GridOrder, m_Lang)

    End Sub
End Class
