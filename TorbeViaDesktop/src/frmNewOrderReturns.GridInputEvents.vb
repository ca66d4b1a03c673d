' Handles user input on the returns order form: the order-line grid, the product picker grid with
' its unit dropdown, the discount percent and amount boxes, and the barcode, quantity, price and
' search boxes. A product activated in GridProduct fills the barcode, price and stock label.
' Double-click, Enter or a barcode Enter then adds it through AddMultiProduct, while typing in the
' barcode or search boxes narrows the list through FilterProduct. Picking a unit from GridUnit
' rescales the active order line's price. The shared iLock flag, set on KeyDown, records which
' discount box the user is typing in, and fGrid and fGridProduct make each grid's layout setup run
' once.
Imports TorbeVia.ulti
Imports TorbeVia.BLL
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Color
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports TorbeVia.Desktop.modELS
Partial Public Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form
#Region "Custom"
    ''' <summary>
    ''' Raised when a typed cell value cannot be converted to its column type. RaiseErrorEvent is
    ''' cleared so the grid shows no error dialog of its own. String columns are simply blanked,
    ''' while other types show a localized message and put back the value the cell had before the
    ''' edit.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim i As UltraWinGrid.UltraGridRow = grid.ActiveRow
        If i Is Nothing OrElse i.Index = -1 Then Exit Sub
        Dim sKey As String, sType As String
        sKey = grid.ActiveCell.Column.Key
        sType = grid.DisplayLayout.Bands(0).Columns(sKey).DataType.ToString
        e.RaiseErrorEvent = False
        If sType = "System.String" Then
            grid.ActiveCell.Value = ""
        Else
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        End If
    End Sub

    ''' <summary>
    ''' Before the s_Unit cell is entered, the unit dropdown (GridUnit's DataTable) is narrowed to
    ''' the units of this line's product. If no table is bound yet, LoadUnit builds one. If the
    ''' table has no rows for this product, the code falls back to LoadUnit instead of filtering.
    ''' Single quotes are doubled so that an ID like O'K becomes 'O''K' and stays a valid Select and
    ''' RowFilter literal.
    ''' </summary>
    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        If e.Cell.Column.Key = "s_Unit" Then
            Dim row As UltraGridRow = grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            Dim dt As DataTable = GridUnit.DataSource
            If dt Is Nothing Then
                LoadUnit(row.Cells("s_Product_ID").Value)
                dt = GridUnit.DataSource
            End If
            Dim rowFind() As DataRow = dt.Select("s_Product_ID='" & row.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'")
            If rowFind.Length > 0 Then
                dt.DefaultView.RowFilter = "s_Product_ID='" & row.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'"
            Else
                LoadUnit(row.Cells("s_Product_ID").Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The early exit keeps the one-time setup, guarded by fGrid, from running until data is bound.
    ''' The fixed settings are applied first, and then clsuf.FormatGridFromDB applies the layout
    ''' saved for this form and language, which comes later in the order.
    ''' </summary>
    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        If grid.DataSource Is Nothing Then Exit Sub
        If fGrid Then Exit Sub
        fGrid = True

        grid.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' s_Unit and s_Store_ID become drop-down lists, so a line can only take a unit or store
        ' listed in GridUnit or gridStore. m_Total uses CellSelect, so clicking it selects the
        ' cell without opening an editor.
        e.Layout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        e.Layout.Bands(0).Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("s_Unit").CellClickAction = CellClickAction.Edit
        e.Layout.Bands(0).Columns("m_Total").CellClickAction = CellClickAction.CellSelect
        'Nhóm kho lưu kho chi nhánh
        e.Layout.Bands(0).Columns("s_Store_ID").ValueList = gridStore
        e.Layout.Bands(0).Columns("s_Store_ID").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList

        ' The store column stays visible only when the system runs several stores.
        If Not mbc.b_isMultiStore Then e.Layout.Bands(0).Columns("s_Store_ID").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
        HideColumInGrid()
    End Sub
    Private Sub HideColumInGrid()
    End Sub
    Private Sub grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.DoubleClick

    End Sub
    ''' <summary>
    ''' Every cell edit in the order grid is passed to UltraCellChange.
    ''' </summary>
    Private Sub grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        UltraCellChange(e)
    End Sub
#End Region
#Region "Sản phẩm"
    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        SelectProductChange()
    End Sub
    ''' <summary>
    ''' Refreshes the entry boxes from the active product row. The stock label is computed only for
    ''' non-service products and only when m_b_ShowInstock is set. The str variable, passed into
    ''' CheckStore, becomes the tooltip text. Null product ID and purchase price fall back to "" and
    ''' 0 before being shown.
    ''' </summary>
    Private Sub SelectProductChange()
        Dim i As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If i Is Nothing OrElse i.Index = -1 Then Exit Sub
        Dim str As String
        Dim s_Store_ID As String = ""
        ' With no store chosen, an empty store ID is passed to CheckStore.
        If Not cboStore.Value Is Nothing Then
            s_Store_ID = cboStore.Value
        End If

        str = ""
        If i.Cells("b_IsService").Value = False Then
            If m_b_ShowInstock Then
                lblton.Text = CheckStore(s_Store_ID, i.Cells("s_ID").Value, txtSID.Text, i.Cells("s_Unit").Value, str)
                ToolTip1.SetToolTip(lblton, str)
            Else
                lblton.Text = ""
            End If
        Else
            lblton.Text = ""
            ToolTip1.SetToolTip(lblton, str)
        End If

        txtBarcode.Text = IsNull(i.Cells("s_Product_ID").Value, "")
        txtPrice.Text = Format(IsNull(i.Cells("m_UnitPurchase").Value, 0), FormatTotal)
    End Sub
    ''' <summary>
    ''' Runs once per form because of fGridProduct. The selection and full-name columns are hidden
    ''' before the saved format is applied. f_ShowIDPro2 is set only when itemCode is still visible
    ''' after that format, so it follows the stored layout; it is never cleared here.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If GridProduct.DataSource Is Nothing Then Exit Sub
        If fGridProduct Then Exit Sub
        fGridProduct = True
        e.Layout.Bands(0).Columns("IsSelect").Hidden = True
        e.Layout.Bands(0).Columns("FullNameEn").Hidden = True
        e.Layout.Bands(0).Columns("FullName").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        If Not e.Layout.Bands(0).Columns("itemCode").Hidden Then
            f_ShowIDPro2 = True
        End If

        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    ''' <summary>
    ''' Adding products is refused when txtSIDFromHQ holds a value, because a return voucher
    ''' downloaded from HQ must keep its goods unchanged.
    ''' </summary>
    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        Dim i As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If i Is Nothing OrElse i.Index = -1 Then Exit Sub
        If txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu xuất hàng trả được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1240)
            Exit Sub
        End If
        AddMultiProduct(False)
    End Sub

    ''' <summary>
    ''' Enter adds the active product through btnAdd. Ctrl+Z opens the column-format dialog for
    ''' GridProduct as a modal window.
    ''' </summary>
    Private Sub GridProductKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnAdd.PerformClick()
        End If
        If (e.Control) And (e.KeyCode = Keys.Z) Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' On right-click, the row under the cursor is found from the UI element at that point. On a
    ''' header, an empty area or a non-data row, T_View is disabled. Otherwise that row is activated
    ''' and selected so the menu acts on it. The context menu opens at the click point either way.
    ''' </summary>
    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim UIEFromPoint As UIElement = GridProduct.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))

            Dim row As UltraGridRow = UIEFromPoint.GetContext(GetType(UltraGridRow))
            T_View.Enabled = True
            If row Is Nothing OrElse row.Index = -1 OrElse Not row.IsDataRow Then
                T_View.Enabled = False
            Else
                row.Activated = True
                row.Selected = True
            End If
            ctMenuProduct.Show(GridProduct, New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Runs on every layout initialization, with no once-only flag. All columns are hidden, and
    ''' then only the unit name (position 0) and its conversion quantity (position 1, right-aligned)
    ''' are shown, with localized captions.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        If GridUnit.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.Standard
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = 0
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit

        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = HAlign.Right
    End Sub

    ''' <summary>
    ''' Converts the active order line's price from its old unit factor to the chosen unit's factor,
    ''' then stores the new factor. Example: m_Price 10,000 with f_Convert 1, and a unit with
    ''' f_ConvertedQuantity 12, gives 10,000 * 12 / 1 = 120,000, and f_Convert becomes 12. When
    ''' f_Convert is 0, the price and factor are left as they are to avoid dividing by zero, but
    ''' SubTotal still runs.
    ''' </summary>
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim row As UltraGridRow = grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        If row.Cells("f_Convert").Value <> 0 Then
            row.Cells("m_Price").Value = row.Cells("m_Price").Value * e.Row.Cells("f_ConvertedQuantity").Value / row.Cells("f_Convert").Value
            row.Cells("f_Convert").Value = e.Row.Cells("f_ConvertedQuantity").Value
        End If
        SubTotal()

    End Sub
#End Region
#Region "VAT - Discount Percent"

    ''' <summary>
    ''' iLock = 1 marks the percent box as the one the user is typing in. Only its ValueChanged then
    ''' recalculates, so the amount written into txtMPercent by the calculation does not start a
    ''' second, reverse calculation.
    ''' </summary>
    Private Sub txtPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercent.KeyDown
        iLock = 1
    End Sub
    ''' <summary>
    ''' Enter (13) passes through untouched. Every other key goes to clsu.UltraTextBox_KeyPress, and
    ''' when that leaves KeyAscii at 0 the key is swallowed.
    ''' </summary>
    Private Sub txtPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtPercent)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' An emptied percent box is reset to 0 in m_strFormatNum when focus leaves it.
    ''' </summary>
    Private Sub txtPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.Leave
        If txtPercent.Text = "" Then
            txtPercent.Text = "0"
            clsu.UltraTextBox_LostFocus(m_strFormatNum, txtPercent)
            txtPercent.Text = Format(0, m_strFormatNum)

        End If
    End Sub
    ''' <summary>
    ''' The text is reformatted on every change, but totals are recalculated only while the user is
    ''' editing this box (iLock = 1).
    ''' </summary>
    Private Sub txtPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtPercent)
        If txtPercent.Text = "" Then Exit Sub
        If iLock = 1 Then
            SubTotalVAT_Dis()
        End If
    End Sub
    ''' <summary>
    ''' All discount, tax and end-total work is done by ModMain.SubTotalVAT_Dis. It reads iLock to
    ''' decide whether the percent or the amount drives the result.
    ''' </summary>
    Private Sub SubTotalVAT_Dis()
        ModMain.SubTotalVAT_Dis(iLock, iKeyTax, txtTotalDiscount, txtPercent, txtMPercent, cboTax, txtTotalTax, txtEndTotal, FormatPrice)
    End Sub
    ''' <summary>
    ''' Computes discount, tax and end total from the goods total in txtTotalDiscount. With iLock =
    ''' 1 the percent gives the amount; otherwise the amount gives the percent.
    ''' m_SysDiscountBeforeTax decides whether tax is charged on the discounted total or the
    ''' discount is taken from the taxed total. Example: base 1,000,000, 10% discount, 10% tax.
    ''' Before tax, discount is 100,000 and tax 90,000. After tax, tax is 100,000 and discount
    ''' 110,000. Both give an end total of 990,000.
    ''' </summary>
    Private Sub SubTotalVAT_Dis1()
        Dim DiscountBeforeTax As Double = 0
        Dim TaxPercent As Double
        Dim SumProduct As Decimal = 0
        Dim tmpTotal As Double = 0
        If IsNumeric(txtTotalDiscount.Text) Then tmpTotal = CDbl(txtTotalDiscount.Text)
        SumProduct = tmpTotal
        TaxPercent = 0
        If IsNumeric(cboTax.Text) Then TaxPercent = CDbl(cboTax.Text) / 100
        If iLock = 1 Then
            DiscountBeforeTax = CDbl(txtPercent.Text) / 100
            If m_SysDiscountBeforeTax Then
                'Giảm giá trước thuế
                txtMPercent.Text = Format(Convert.ToDouble(SumProduct) * (DiscountBeforeTax), FormatTotal) 'Tiền chiết khấu chưa có thuế
                ' Amounts are read back from the formatted text boxes, so FormatTotal rounding
                ' carries into the next step.
                SumProduct = Convert.ToDouble(SumProduct) - CDbl(txtMPercent.Text) 'Sau chiết khấu chưa có thuế
                txtTotalTax.Text = Format(Convert.ToDouble(SumProduct) * (TaxPercent), FormatTotal)  'Tính thuế
            Else
                'Giảm giá sau thuế
                txtTotalTax.Text = Format(Convert.ToDouble(SumProduct) * (TaxPercent), FormatTotal)  'Tính thuế
                SumProduct = Convert.ToDouble(SumProduct) + CDbl(txtTotalTax.Text) ' Sau thuế 
                txtMPercent.Text = Format(Convert.ToDouble(SumProduct) * (DiscountBeforeTax), FormatTotal) 'Tiền chiết khấu sau thuế
            End If
        Else
            If m_SysDiscountBeforeTax Then
                SumProduct = Convert.ToDouble(SumProduct) - CDbl(txtMPercent.Text)                              ' Tiền hàng sau chiết khấu, chưa thuế 
                txtTotalTax.Text = Format(Convert.ToDouble(SumProduct) * (TaxPercent), FormatTotal)     ' Tiền thuế 
                ' SumProduct is reset to the pre-tax base, so the percent below is taken over
                ' goods before tax, matching the before-tax mode.
                SumProduct = tmpTotal
            Else
                txtTotalTax.Text = Format(tmpTotal * (TaxPercent), FormatTotal)                ' Tiền thuế         
                SumProduct = Convert.ToDouble(tmpTotal) + CDbl(txtTotalTax.Text)    ' Sum che khau và thuế
            End If
            ' With a zero base, the percent box is left unchanged rather than dividing by zero.
            If SumProduct <> 0 Then
                txtPercent.Text = Format(CDbl(txtMPercent.Text) * 100 / Convert.ToDouble(SumProduct), m_strFormatNum)  ' % chiết khấu 
            End If

        End If
        ' End total = goods total + tax - discount amount, in both modes.
        txtEndTotal.Text = Format(tmpTotal + CDbl(txtTotalTax.Text) - CDbl(txtMPercent.Text), FormatTotal) ' Tiền hàng sau thuế và chiết khấu
    End Sub
    ''' <summary>
    ''' iLock = 2 marks the amount box as the driver, so only its ValueChanged recalculates.
    ''' </summary>
    Private Sub txtMPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMPercent.KeyDown
        iLock = 2
    End Sub
    Private Sub txtMPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMPercent.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtMPercent)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtMPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtMPercent)
    End Sub
    Private Sub txtMPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMPercent.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtMPercent)
        If txtMPercent.Text = "" Then Exit Sub
        If iLock = 2 Then
            SubTotalVAT_Dis()
        End If
    End Sub
#End Region
#Region "Sản phẩm cùng giá"


#End Region
#Region "Cách cũ"
    ''' <summary>
    ''' Enter tries to add the typed or scanned product. On success the filter flag is cleared, the
    ''' product filter is removed, and in scanner mode the box is emptied and refocused for the next
    ''' scan. Other keys do nothing in scanner mode or with no product list. Otherwise they either
    ''' move through the list or refilter it.
    ''' </summary>
    Private Sub txtBarcode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyUp
        If e.KeyCode = Keys.Tab Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Dim fRow As Boolean = AddMultiProduct(True)
            If fRow Then
                fTextChange = False
                If m_bIsBarcode Then
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                End If
                Dim dt As DataTable = GridProduct.DataSource
                If dt Is Nothing Then Exit Sub
                dt.DefaultView.RowFilter = Nothing
            End If
            Exit Sub
        End If
        If (m_bIsBarcode) Or (GridProduct.DataSource Is Nothing) Then Exit Sub 'Dùng máy scanner
        If chkNoFilterProduct.Checked Then Exit Sub 'Không cho lọc bằng văn bản khi nhập trên lưới

        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                Exit Sub
        End Select


        ' Backspace or Delete re-filters on the text left; an emptied box restores the full
        ' product list.
        If e.KeyCode = Keys.Back Then
            ' An emptied box runs FilterProduct without setting fTextChange.
            If txtBarcode.Text = "" Then
                FilterProduct()
                txtBarcode.Text = ""
            Else
                fTextChange = True
                FilterProduct()
            End If
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            If txtBarcode.Text = "" Then
                FilterProduct()
                txtBarcode.Text = ""
            Else
                fTextChange = True
                FilterProduct()
            End If
            Exit Sub
        End If
        ' Up and Down move the active product row while focus stays in the box, stopping at the
        ' last and the first row. The caret is put back at the end of the text.
        If e.KeyCode = Keys.Down Then
            Dim cl As UltraGridRow = GridProduct.ActiveRow
            If cl Is Nothing Then Exit Sub
            If cl.Index = -1 Then Exit Sub
            If GridProduct.Rows.Count - 1 <= cl.Index Then Exit Sub
            Dim index As Integer = cl.Index + 1
            GridProduct.Selected.Rows.Clear()
            GridProduct.Rows(index).Selected = True
            GridProduct.Rows(index).Activated = True
            If txtBarcode.Text <> "" Then
                txtBarcode.SelectionStart = txtBarcode.Text.Length
            End If
            Exit Sub
        End If
        If e.KeyCode = Keys.Up Then
            Dim cl As UltraGridRow = GridProduct.ActiveRow
            If cl Is Nothing Then Exit Sub
            If cl.Index = -1 Then Exit Sub
            If GridProduct.Rows.Count <= 0 Then Exit Sub
            If cl.Index = 0 Then Exit Sub
            GridProduct.Selected.Rows.Clear()

            Dim index As Integer = cl.Index - 1
            GridProduct.Rows(index).Selected = True
            GridProduct.Rows(index).Activated = True
            If txtBarcode.Text <> "" Then
                txtBarcode.SelectionStart = txtBarcode.Text.Length
            End If
            Exit Sub
        End If
        ' Any other key marks the text as changed by typing and refilters the product list.
        fTextChange = True
        FilterProduct()
    End Sub

    ''' <summary>
    ''' fTextChange is reset on leaving, so it only reflects typing in progress in this box.
    ''' </summary>
    Private Sub txtBarcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.Leave
        fTextChange = False
    End Sub
    ''' <summary>
    ''' Together with txtPrice_KeyUp, Enter steps from quantity to price and then clicks Add.
    ''' </summary>
    Private Sub txtQuantity_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantity.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtPrice.Focus()
        End If
    End Sub
    Private Sub txtQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.Leave
        ' An emptied quantity defaults to 1 before formatting.
        If txtQuantity.Text = "" Then txtQuantity.Text = 1
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtQuantity)
    End Sub
    Private Sub txtPrice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrice.KeyUp
        If e.KeyCode = Keys.Enter Then
            btnAdd.PerformClick()
        End If
    End Sub

    Private Sub txtPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.Leave
        clsu.UltraTextBox_LostFocus(FormatTotal, txtPrice)
    End Sub
#End Region

    ''' <summary>
    ''' The text must parse as a number here, since CDec raises InvalidCastException otherwise.
    ''' </summary>
    Private Sub txtEndTotal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndTotal.ValueChanged
        txtEndTotal.Text = Format(CDec(txtEndTotal.Text), FormatTotal)
    End Sub
    Private Sub txtTotalDiscount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalDiscount.ValueChanged
        txtTotalDiscount.Text = Format(CDec(txtTotalDiscount.Text), FormatTotal)
    End Sub

    Private Sub txtQuantity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtQuantity)
    End Sub

    Private Sub txtPrice_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtPrice)
    End Sub
    ''' <summary>
    ''' Selecting the existing search text on entry lets new typing replace it.
    ''' </summary>
    Private Sub txtFind_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind2.Enter, txtFind1.Enter
        Dim txt As UltraWinEditors.UltraTextEditor = sender
        If txt.Text <> "" Then
            txt.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Up and Down hand focus to the product grid. Enter adds the active product only when there is
    ''' search text and at least one matching row.
    ''' </summary>
    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind2.KeyDown, txtFind1.KeyDown
        Dim txt As UltraWinEditors.UltraTextEditor = sender
        Select Case e.KeyCode
            Case Keys.Down
                GridProduct.Focus()
            Case Keys.Up
                GridProduct.Focus()
            Case Keys.Enter
                If txt.Text = "" Then Exit Sub
                If GridProduct.Rows.Count <= 0 Then Exit Sub
                AddMultiProduct(False)
        End Select
    End Sub

    ''' <summary>
    ''' Either search box refilters the product list on every change.
    ''' </summary>
    Private Sub txtFind_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind2.ValueChanged, txtFind1.ValueChanged
        FilterProduct()
    End Sub

End Class
