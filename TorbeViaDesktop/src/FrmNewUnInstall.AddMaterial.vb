' Event handlers for a form whose grid is bound to a two-table DataSet: table 0 holds finished
' products (band 0), and table 1 holds their materials (band 1). Each material row's
' ExportDetail_ID carries its product's s_ID. btnAdd_Click adds a product and its listed
' materials, AddMaterial attaches picked materials to the active product, and btnCalMaterial_Click
' rescales material quantities from product quantities. The GridStore and GridUnit drop-downs feed
' the grid's StoreName and s_Unit columns, and choosing a unit rescales the active row's price.
' The toolbar saves, prints or closes, and Enter moves focus through the header fields in a fixed
' order.
Imports TorbeVia.TransHQ
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmNewUnInstall
    Inherits System.Windows.Forms.Form

    Private Sub Grid_CellDataError(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim sCol As String = Grid.ActiveCell.Column.Key
        Dim sType As String = row.Band.Columns(sCol).DataType.ToString
        ' The grid's own error dialog is suppressed in every case. A non-string column shows a
        ' message and restores the previous value, while a string column is blanked.
        e.RaiseErrorEvent = False
        If sType <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            Grid.ActiveCell.Value = ""
        End If
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' InitializeLayout can fire again whenever the data source is reassigned, which
        ' btnAdd_Click and AddMaterial both do. The fGrid flag keeps this setup to the first call.
        If fGrid Then Exit Sub
        Me.fGrid = True
        ' The layout is loaded per form name first, so the settings below override whatever it
        ' sets for these columns.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        Grid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True
        Grid.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        ' StoreName and s_Unit become drop-down lists bound to the GridStore and GridUnit grids,
        ' which are configured by their own InitializeLayout handlers.
        e.Layout.Bands(0).Columns("StoreName").Style = ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("StoreName").ValueList = GridStore
        e.Layout.Bands(0).Columns("s_Unit").Style = ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        ' The MistyRose back colour sets s_Unit, s_Note and InitQty apart from the other product
        ' columns.
        e.Layout.Bands(0).Columns("s_Unit").CellAppearance.BackColor = System.Drawing.Color.MistyRose
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.BackColor = System.Drawing.Color.MistyRose
        e.Layout.Bands(0).Columns("InitQty").CellAppearance.BackColor = System.Drawing.Color.MistyRose
        ' The material band exists only when the data set carries the child table, so its columns
        ' are styled only in that case.
        If e.Layout.Bands.Count > 1 Then
            e.Layout.Bands(1).Columns("StoreName").Style = ColumnStyle.DropDownList
            e.Layout.Bands(1).Columns("StoreName").ValueList = GridStore
            e.Layout.Bands(1).Override.RowSelectorWidth = 20
            e.Layout.Bands(1).Columns("InitQty").CellAppearance.BackColor = System.Drawing.Color.MistyRose
        End If
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ' The MouseDown hit test is reused so that a double-click on a header or on blank space
        ' leaves rows as they are.
        Dim fExit As Boolean = False
        Grid_MouseDown(sender, e, fExit)
        If fExit Then Exit Sub
        If Grid.ActiveRow Is Nothing Then Exit Sub
        ' A product with materials toggles between fully expanded and fully collapsed.
        If Not Grid.ActiveRow.ChildBands Is Nothing Then
            If Grid.ActiveRow.IsExpanded Then
                Grid.ActiveRow.CollapseAll()
            Else
                Grid.ActiveRow.ExpandAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles Grid.MouseDown; Grid_DoubleClick also calls it. fExit is set when the point is
    ''' not on a real data row, so headers and blank space never expand or collapse.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        Dim uiElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        ' When no element is under the point, fExit stays False, so a double-click still acts on
        ' the active row.
        If uiElement Is Nothing Then Exit Sub
        Dim row As UltraGridRow = CType(uiElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then fExit = True : Exit Sub

    End Sub

    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        ' Until data is bound there are no columns to configure.
        If GridUnit.DataSource Is Nothing Then Exit Sub
        ' Every column is hidden first, so only the two columns shown below appear in the unit
        ' drop-down, at positions 0 and 1.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = HeaderStyle.WindowsXPCommand
        Dim index As Integer = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        index += 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = HAlign.Right
        GridUnit.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim rowMain As UltraGridRow = Grid.ActiveRow
        ' The price is rescaled only when a real main-grid row is active and a unit row was
        ' selected.
        If rowMain Is Nothing OrElse rowMain.Index = -1 OrElse e.Row Is Nothing Then Exit Sub
        ' Exchange holds the conversion factor of the unit currently applied, and the price is
        ' scaled by the ratio of new to old. For example, price 100 at Exchange 1 with a chosen
        ' unit of factor 12 gives price 1200 and Exchange 12, and choosing factor 1 again gives
        ' 1200 * 1 / 12 = 100. A zero Exchange leaves the row unchanged.
        If rowMain.Cells("Exchange").Value <> 0 Then
            rowMain.Cells("m_Price").Value = rowMain.Cells("m_Price").Value * e.Row.Cells("f_ConvertedQuantity").Value / rowMain.Cells("Exchange").Value
            rowMain.Cells("Exchange").Value = e.Row.Cells("f_ConvertedQuantity").Value
        End If
    End Sub
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnSaveClose"
                ' The form is cleared and closed only when SAVE returns True, so a failed save
                ' keeps the entered data on screen.
                If SAVE() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Me.ClearInfo()
                    Me.Close()
                End If
            Case "btnSave"
                If SAVE() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ' After a plain save, the form is cleared and stays open when txtIDSort holds
                    ' "0"; any other value clears it and closes it.
                    If txtIDSort.Text = "0" Then
                        Me.ClearInfo()
                    Else
                        Me.ClearInfo()
                        Me.Close()
                    End If
                End If
            Case "btnExit"
                Me.Close()
            Case "In_an"
                ' Printing needs at least one of sNumberIDOld or sIDOld to be non-empty.
                If sNumberIDOld = "" And sIDOld = "" Then
                    ShowMsgMultiLang("Không có thông tin !", 327) : Exit Sub
                End If
                Me.ShowDialogPrint()
            Case "btnEdit"
                ' Edit mode disables its own button and enables btnSave.
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
                tbManager.Tools("btnSave").SharedProps.Enabled = True
        End Select
    End Sub

    Private Sub LinkEmployee_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmployee.LinkClicked
        Dim FrmE As New FrmEmployee
        ' An empty string back from the dialog means no employee was chosen, and the combo is left
        ' untouched.
        Dim sID As String = FrmE.ShowDialog(True, False)
        If sID <> "" Then Call FillEmployee(cboEmployee, sID)
    End Sub

    Private Sub txtNumID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyDown
        ' Enter moves focus txtNumID → txtDateID → cboEmployee. The store chain is cboStore →
        ' cboStoreMaterial → txtMemo, and the product chain is cboEndPro → txtQty → btnAdd.
        If e.KeyCode = Keys.Enter Then txtDateID.Focus()
    End Sub

    Private Sub txtDateID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyDown
        If e.KeyCode = Keys.Enter Then cboEmployee.Focus()
    End Sub

    Private Sub cboStore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStore.KeyDown
        If e.KeyCode = Keys.Enter Then cboStoreMaterial.Focus()
    End Sub

    Private Sub cboStoreMaterial_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStoreMaterial.KeyDown
        If e.KeyCode = Keys.Enter Then txtMemo.Focus()
    End Sub

    Private Sub cboEndPro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEndPro.KeyDown
        If e.KeyCode = Keys.Enter Then txtQty.Focus()
    End Sub

    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        If e.KeyCode = Keys.Enter Then btnAdd.Select()
    End Sub
    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' Enter (13) is let through untouched. Any other key goes to clsu.UltraTextBox_KeyPress,
        ' and a KeyAscii of 0 after that call marks the key as rejected.
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtQty)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtQty_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.Leave
        ' Leave and ValueChanged both pass m_strFormatNum, so the quantity text is handled with
        ' the same number format while typing and after focus leaves.
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtQty)
    End Sub

    Private Sub txtQty_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtQty)
    End Sub

    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim iKeyAscii As Short = CShort(Asc(e.KeyChar))
        ' The document number accepts neither decimal nor group separators. Other keys, except
        ' Enter, go through the shared numeric filter.
        Select Case iKeyAscii
            Case 46 ' "."
                e.Handled = True
            Case 44 ' ","
                e.Handled = True
            Case Else
                If iKeyAscii <> 13 Then
                    clsu.UltraTextBox_KeyPress(iKeyAscii, txtNumID)
                    If iKeyAscii = 0 Then
                        e.Handled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Nothing is added until a product is chosen in cboEndPro.
        If cboEndPro.Value Is Nothing Then Exit Sub
        Dim ds As DataSet = Grid.DataSource
        ' The id is fetched before the duplicate check. It is used only when a new product row is
        ' created, as that row's s_ID and as ExportDetail_ID of its materials.
        Dim id As String = b.getNew_ID
        ' Single quotes are doubled so that the DataTable.Select filter stays a valid string
        ' literal.
        Dim row() As DataRow = ds.Tables(0).Select("s_Product_ID='" & cboEndPro.Value.ToString.Replace("'", "''") & "'")
        ' A product already in the grid only has its f_Quantity increased by the typed amount. Its
        ' materials are not added again or rescaled here.
        If row.Length > 0 Then
            row(0)("f_Quantity") += CDbl(txtQty.Text)
        Else
            Dim rowExndPro As DataRow = ds.Tables(0).NewRow
            rowExndPro.Item("s_ID") = id
            rowExndPro.Item("s_Product_ID") = cboEndPro.Value
            rowExndPro.Item("EndProID") = cboEndPro.ActiveRow.Cells("s_Product_ID").Value
            rowExndPro.Item("EndProName") = cboEndPro.ActiveRow.Cells("s_Name").Value
            rowExndPro.Item("s_Unit") = cboEndPro.ActiveRow.Cells("s_Unit").Value
            rowExndPro.Item("f_Quantity") = CDbl(txtQty.Text)
            ' InitQty takes f_TemplNum when that value is present and non-zero, and otherwise 1,
            ' so that later divisions by it have a non-zero default.
            If Not IsDBNull(cboEndPro.ActiveRow.Cells("f_TemplNum").Value) AndAlso Not cboEndPro.ActiveRow.Cells("f_TemplNum").Value = 0 Then
                rowExndPro.Item("InitQty") = IsNull(cboEndPro.ActiveRow.Cells("f_TemplNum").Value, 1)
            Else
                rowExndPro.Item("InitQty") = 1
            End If
            ' Exchange starts at 1, which is the base that GridUnit_RowSelected divides by when a
            ' different unit is chosen.
            rowExndPro.Item("Exchange") = 1
            rowExndPro.Item("m_Price") = CDbl(cboEndPro.ActiveRow.Cells("m_UnitPurchase").Value)
            ' The product row uses the store from cboStore, while its materials below use
            ' cboStoreMaterial.
            rowExndPro.Item("s_Store_ID") = cboStore.Value
            rowExndPro.Item("StoreName") = cboStore.ActiveRow.Cells("s_Name").Value
            rowExndPro.Item("m_Cost") = 0
            rowExndPro.Item("s_Note") = ""
            rowExndPro.Item("i_IDSort") = b.getIDSort(True)
            ds.Tables(0).Rows.Add(rowExndPro)
            'get metarial
            Dim tb As DataTable = b.getListMakeProduct(cboEndPro.Value)
            If Not tb Is Nothing AndAlso tb.Rows.Count > 0 Then
                For Each dr As DataRow In tb.Rows
                    If dr.RowState <> DataRowState.Deleted Then
                        Dim row1 As DataRow = ds.Tables(1).NewRow
                        row1.Item("ExportDetail_ID") = id
                        row1.Item("s_Product_ID") = dr("s_Product_ID_1")
                        row1.Item("MaterialID") = dr("ProID")
                        row1.Item("MaterialName") = dr("ProName")
                        row1.Item("s_Unit") = dr("s_Unit")
                        ' Material quantity is f_Qty * entered quantity / f_TemplNum, with a null
                        ' or zero f_TemplNum treated as 1. For example, f_Qty 2, quantity 5 and
                        ' f_TemplNum 10 give 1.
                        Dim templNum As Double = CDbl(IsNull(dr("f_TemplNum"), 1))
                        If templNum = 0 Then templNum = 1
                        row1.Item("Qty") = CDbl(dr("f_Qty")) * CDbl(txtQty.Text) / templNum
                        row1.Item("InitQty") = CDbl(dr("InitQty"))
                        row1.Item("Exchange") = 1
                        row1.Item("m_Price") = CDbl(dr("m_UnitPurchase"))
                        row1.Item("s_Store_ID") = cboStoreMaterial.Value
                        row1.Item("StoreName") = cboStoreMaterial.ActiveRow.Cells("s_Name").Value
                        row1.Item("Note") = ""
                        row1.Item("IDSort") = b.getIDSort(False)
                        ds.Tables(1).Rows.Add(row1)
                    End If
                Next
            End If

        End If
        ' The same data set is assigned to the grid again before its rows are searched, so the
        ' newly added rows appear in Grid.Rows.
        Grid.DataSource = ds

        ' A product without child bands is matched on its own s_ID and activated, which ends the
        ' handler. Products with child bands are passed to FindItem with the new id as
        ' ExportDetail_ID.
        For Each gridRow As UltraGridRow In Grid.Rows
            If gridRow.ChildBands Is Nothing Then
                If gridRow.Cells("s_ID").Value = id Then
                    gridRow.Activated = True
                    Exit Sub
                End If
            Else
                FindItem(gridRow, "ExportDetail_ID", id)
            End If
        Next
    End Sub

    Private Sub AddMaterial()
        Dim ds As DataSet = Grid.DataSource
        Dim row As UltraGridRow = Grid.ActiveRow
        ' Materials must go under a product, so a data row has to be active.
        If row Is Nothing OrElse row.Index = -1 OrElse Not row.IsDataRow Then
            ShowMsgMultiLang("Chưa chọn thành phẩm", 0) : Exit Sub
        End If
        ' When a material row is active, its parent product is used instead, so picked materials
        ' are always filed under a product.
        If Not row.ParentRow Is Nothing Then row = row.ParentRow
        Dim id As String = row.Cells("s_ID").Value
        Dim StoreID As String = ""
        ' The material store, if chosen, is passed to the picker as StoreID. An empty string is
        ' passed otherwise.
        If Not cboStoreMaterial.Value Is Nothing Then StoreID = cboStoreMaterial.Value
        Dim fMaterial As New frmSelectProMetarial
        Dim sMaterialID As String = ""
        Dim tbDetail As DataTable = ds.Tables(1)
        Dim tb As DataTable = fMaterial.showForm(StoreID, False)
        ' A Nothing result from the picker ends the method with no change.
        If tb Is Nothing Then Exit Sub

        ' Only rows ticked in the picker are used. A null Qty counts as 0.
        Dim listSelect() As DataRow = tb.Select("IsSelect=True")
        For Each dr As DataRow In listSelect
            Dim rowMaterial As DataRow
            Dim ProID1 As String = dr("s_ID")
            Dim qty As Double = IsNull(dr("Qty"), 0)
            ' The search covers only this product's children. A material already listed under
            ' this product gets the quantity added there.
            Dim row1() As DataRow = tbDetail.Select("ExportDetail_ID='" & id.Replace("'", "''") & "' AND s_Product_ID='" & ProID1.Replace("'", "''") & "'")
            If row1.Length > 0 Then
                row1(0)("Qty") += qty
            Else
                rowMaterial = tbDetail.NewRow
                rowMaterial.Item("ExportDetail_ID") = id
                ' The picker's s_ID column fills s_Product_ID, the key used in the duplicate check
                ' above, while its s_Product_ID column fills MaterialID for display.
                rowMaterial.Item("s_Product_ID") = ProID1
                ' sMaterialID keeps the last newly added material. It stays empty when every pick
                ' was merged into an existing row.
                sMaterialID = ProID1
                rowMaterial.Item("MaterialID") = dr("s_Product_ID")
                rowMaterial.Item("MaterialName") = dr("s_Name")
                rowMaterial.Item("s_Unit") = dr("s_Unit")
                rowMaterial.Item("Qty") = qty
                rowMaterial.Item("InitQty") = 1
                rowMaterial.Item("Exchange") = 1
                ' Picked materials start with price 0, InitQty 1 and Exchange 1, unlike
                ' btnAdd_Click, which copies m_UnitPurchase.
                rowMaterial.Item("m_Price") = 0
                rowMaterial.Item("s_Store_ID") = cboStoreMaterial.Value
                rowMaterial.Item("StoreName") = cboStoreMaterial.ActiveRow.Cells("s_Name").Value
                rowMaterial.Item("Note") = ""
                rowMaterial.Item("IDSort") = b.getIDSort(False)
                tbDetail.Rows.Add(rowMaterial)
            End If
        Next
        Grid.DataSource = ds
        ' Set focus to material
        If id <> "" Then
            ' Focus goes to the product row itself when it has no child bands. Otherwise FindItem
            ' is called with sMaterialID in s_Product_ID.
            For Each r As UltraGridRow In Grid.Rows
                If r.ChildBands Is Nothing Then
                    If r.Cells("s_ID").Value = id Then
                        r.Activated = True
                        Exit For
                    End If
                Else
                    FindItem(r, "s_Product_ID", sMaterialID)
                End If
            Next
        End If
    End Sub
    Private Sub btnAddMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddMaterial.Click
        AddMaterial()
    End Sub

    Private Sub btnCalMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalMaterial.Click
        ' Quantities are recalculated only when the grid has data.
        If Grid.DataSource Is Nothing Then Exit Sub
        Dim QtyEndPro, Init, QtyRe As Double
        Dim row As UltraGridRow
        For Each row In Grid.Rows
            ' Products whose f_Quantity is 0 are skipped, as are products without child bands. A
            ' null f_Quantity counts as 1 here.
            If Not IsNull(row.Cells("f_Quantity").Value, 1) = 0 _
            AndAlso Not row.ChildBands Is Nothing Then
                QtyEndPro = 0 : Init = 0
                ' Both branches set each material's Qty to product f_Quantity * material InitQty /
                ' product InitQty, with nulls taken as 1. For example, f_Quantity 4, product
                ' InitQty 2 and material InitQty 3 give Qty 6.
                If row.ChildBands(0).Rows.Count = 1 Then
                    QtyEndPro = IsNull(row.ChildBands(0).Rows(0).Cells("InitQty").Value, 1)
                    Init = IsNull(row.Cells("InitQty").Value, 1)
                    row.ChildBands(0).Rows(0).Cells("Qty").Value = QtyEndPro * IsNull(row.Cells("f_Quantity").Value, 1) / Init
                Else
                    QtyRe = IsNull(row.Cells("f_Quantity").Value, 1)
                    Init = IsNull(row.Cells("InitQty").Value, 1)

                    Dim row1 As UltraGridRow
                    For Each row1 In row.ChildBands(0).Rows
                        QtyEndPro = IsNull(row1.Cells("InitQty").Value, 1)
                        row1.Cells("Qty").Value = QtyRe * QtyEndPro / Init
                    Next
                End If
            End If
        Next

    End Sub

    Private Sub GridStore_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridStore.InitializeLayout
        ' Every store column but s_Name is hidden, so the StoreName drop-down in the main grid
        ' lists only names.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

End Class
