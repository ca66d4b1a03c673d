' Event handlers for the new purchase order form: the product picker grid, the unit and store
' lookup grids, the barcode/search box, Enter-key navigation between header fields, and the
' discount, percent and tax total fields. Typing in txtBarcode refilters GridProduct through
' FilterProduct. Enter, or a double-click on a product, hands the choice to AddMultiProduct.
' Picking a row in GridUnit or grdStore writes values back into the active row of the order grid
' `grid`. The total fields set the shared iLock and iKeyTax flags, so a ValueChanged event
' recalculates through SubTotalVAT_Dis only for the field the user is typing in. One-time flags
' such as fGridProduct keep each grid's layout setup from repeating when InitializeLayout fires
' again.
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Barcode
Imports System.Web.Services
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.Office.Interop
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinTree
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Drawing
Imports TorbeVia.TransHQ

Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

#Region "Product"
    ''' <summary>
    ''' Double-click takes the same add path as Enter in the grid, calling AddMultiProduct with
    ''' False, while the barcode box passes True.
    ''' </summary>
    Private Sub GridProduct_DoubleClick(sender As Object, e As System.EventArgs) Handles GridProduct.DoubleClick
        'Neu khach hang duoc tao tu HQ: khong cho sua phieu
        If txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu đặt hàng xuất được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1189)
            Exit Sub
        End If
        AddMultiProduct(False)
    End Sub

    ''' <summary>
    ''' Enter adds the active product. Ctrl+Z, checked separately, opens the layout formatter for
    ''' GridProduct.
    ''' </summary>
    Private Sub GridProduct_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With no active row there is nothing to add, so Enter does nothing.
            If IsNothing(GridProduct.ActiveRow) Then
                Exit Sub
            End If
            'Add san pham
            AddMultiProduct(False)
        End If

        'Them Patch
        If e.Control And e.KeyCode = Keys.Z Then
            ' Me.Name and m_Lang are the same arguments that FormatGridFromDB receives when
            ' GridProduct is laid out.
            Dim frm As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The fGridProduct flag lets the setup below run only on the first call while the flag stays
    ''' True.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then
            Exit Sub
        End If
        fGridProduct = True
        ' These columns are hidden before FormatGridFromDB runs, so any visibility that call
        ' applies comes after them.
        e.Layout.Bands(0).Columns("IsSelect").Hidden = True
        e.Layout.Bands(0).Columns("FullNameEn").Hidden = True
        e.Layout.Bands(0).Columns("FullName").Hidden = True

        'Format from DB
        'Load grid from DB
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        ' itemCode visibility is read after the stored format is applied, so f_ShowIDPro2 follows
        ' the saved layout. This handler never sets it back to False.
        If e.Layout.Bands(0).Columns("itemCode").Hidden = False Then f_ShowIDPro2 = True

        'Color row style
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Every column is hidden first, then exactly three are shown in order: unit name, conversion
    ''' quantity, and sale price.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        'grid Don vi tinh
        If fGridUnit Then Exit Sub
        fGridUnit = True
        'cac truong an
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' index holds the next VisiblePosition, giving s_Unit 0, f_ConvertedQuantity 1 and Giaban
        ' 2.
        Dim index As Integer = 0
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        '---------------------------------------------------------------
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        e.Layout.Bands(0).Columns("s_Unit").Width = 50
        index = index + 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Width = 30
        index = index + 1
        e.Layout.Bands(0).Columns("Giaban").Hidden = False
        e.Layout.Bands(0).Columns("Giaban").Header.VisiblePosition = index
        ' Groups thousands and shows up to two decimals, e.g. 12500.5 displays as 12,500.5.
        e.Layout.Bands(0).Columns("Giaban").Format = "#,##0.##"
        e.Layout.Bands(0).Columns("Giaban").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Giaban").Header.Caption = "Giá bán"
        '---------------------------------------------------------------
        'Color row style
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub


    ''' <summary>
    ''' Selecting a store puts that store and its stock quantity into the active order line. The
    ''' stock comes from SlgHangTonKho, given the store, the line's product, the order id and the
    ''' order date.
    ''' </summary>
    Private Sub grdStore_RowSelected(sender As Object, e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles grdStore.RowSelected
        Dim row2 As UltraGridRow = grid.ActiveRow
        If row2 Is Nothing Then Exit Sub
        ' A row with Index -1 is not a data row, so nothing is written to it.
        If row2.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub

        Dim s_StoreId As String = CType(e.Row.Cells("s_ID").Value, String)
        Dim s_ProductId As String = CType(row2.Cells("s_Product_ID").Value, String)
        ' ===== Kiem tra hang ton kho ===============================
        Dim a_QdTonKho As Double = SlgHangTonKho(s_StoreId, s_ProductId, txtSID.Text, dtOrderDate.Value)

        row2.Cells("f_QD1").Value = a_QdTonKho
        row2.Cells("s_Store_ID").Value = s_StoreId
        ' Update commits the edited cells to the bound data at once, instead of waiting for the
        ' row to lose focus.
        row2.Update()
    End Sub

    ''' <summary>
    ''' Only s_Name stays visible. Rows may be deleted from this grid.
    ''' </summary>
    Private Sub grdStore_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdStore.InitializeLayout
        If fgrdStore Then Exit Sub
        fgrdStore = True

        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        grdStore.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        grdStore.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Changing the unit rescales the line price by the ratio of conversion factors. Example:
    ''' m_Price 10,000 at f_Convert 1, picking a unit with f_ConvertedQuantity 12 and Giaban 0 gives
    ''' 10,000*12/1 = 120,000. A nonzero Giaban is used as is, unless tinhlaigia is True.
    ''' </summary>
    Private Sub GridUnit_RowSelected(sender As Object, e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        'Neu product is empty
        Dim row As UltraGridRow = grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        ' The old unit is trimmed and lower-cased, so the comparison with the new unit ignores
        ' case and spacing.
        Dim s_UnitOLD As String = row.Cells("s_Unit").Value.ToString.Trim.ToLower

        If e.Row Is Nothing Then Exit Sub

        ' Lines whose f_Convert is 0 are skipped entirely, which keeps the division below from
        ' using a zero factor.
        If row.Cells("f_Convert").Value <> 0 Then
            Dim s_ProductId As String = row.Cells("s_Product_ID").Value.ToString
            Dim m_PriceDefault As Double = CType(IsNull(e.Row.Cells("Giaban").Value, 0), Double)
            Dim f_ConvertQuantity As Double = e.Row.Cells("f_ConvertedQuantity").Value
            Dim s_UnitNEW As String = e.Row.Cells("s_Unit").Value.ToString.Trim.ToLower

            If s_UnitOLD <> s_UnitNEW Then
                ' tinhlaigia True forces the proportional price even when the unit has its own
                ' sale price.
                If tinhlaigia = True OrElse m_PriceDefault = 0 Then
                    m_PriceDefault = (row.Cells("m_Price").Value * f_ConvertQuantity) / row.Cells("f_Convert").Value
                End If
                row.Cells("m_Price").Value = m_PriceDefault
            End If

            ' The factor is written only after the price step, because that formula divides by the
            ' old factor. It is updated even when the unit name is unchanged.
            row.Cells("f_Convert").Value = f_ConvertQuantity
            ' Totals are recomputed after the price and factor change.
            SubTotal()
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Whenever RNumber changes on a bound grid, both discount columns are hidden if f_Discount is
    ''' visible. This handler never shows them again.
    ''' </summary>
    Private Sub RNumber_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RNumber.CheckedChanged
        If Not grid.DataSource Is Nothing Then
            If grid.DisplayLayout.Bands(0).Columns("f_Discount").Hidden = False Then
                grid.DisplayLayout.Bands(0).Columns("f_Discount").Hidden = True
                grid.DisplayLayout.Bands(0).Columns("m_Discount").Hidden = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the active product in FrmNewProduct with save hidden or disabled and edit shown, but
    ''' only if getPermitFunc grants the login user the R right.
    ''' </summary>
    Private Sub T_View_Click(sender As System.Object, e As System.EventArgs) Handles T_View.Click
        Dim row As UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If

        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If Not f.R Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Exit Sub
        End If
        'Load ram frmcheckButton
        Dim frHangHoa As New FrmNewProduct()
        frHangHoa.LoadInfo(CType(row.Cells("s_ID").Value, String))
        frHangHoa.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        frHangHoa.tbManager.Tools("btnSave").SharedProps.Enabled = False
        frHangHoa.tbManager.Tools("btnEdit").SharedProps.Visible = True

        ' A non-empty returned id means the product list is reloaded and that product is
        ' reselected.
        Dim s_ProductID As String = frHangHoa.ShowDialog(True)
        If s_ProductID <> "" Then
            LoadProduct()

            ' The row is found by s_ID, not by its old position, because LoadProduct rebinds the
            ' list.
            For i = 0 To GridProduct.Rows.Count - 1
                If GridProduct.Rows(i).Cells("s_ID").Value = s_ProductID Then
                    GridProduct.Rows(i).Selected = True
                    GridProduct.Rows(i).Activated = True
                    Exit For
                End If
            Next
        End If
        'End Load ram frmcheckButton
    End Sub

    ''' <summary>
    ''' Enter moves focus in the chain dtOrderDate → dtEndDate → txtChar → CboObjectGroup.
    ''' </summary>
    Private Sub dtEndDate_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dtEndDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtChar.Focus()
        End If
    End Sub

    Private Sub dtOrderDate_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dtOrderDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtEndDate.Focus()
        End If
    End Sub

    Private Sub dtOrderDate_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtOrderDate.ValueChanged
        ' The number is regenerated only for unsaved orders (txtSID empty) and only when the
        ' calendar day changes. Comparing dd/MM/yyyy strings ignores the time part.
        If txtSID.Text <> "" OrElse Format(dtValueOLD, "dd/MM/yyyy") = Format(dtOrderDate.Value, "dd/MM/yyyy") Then Exit Sub
        ' dtValueOLD remembers the last day a number was generated for.
        dtValueOLD = dtOrderDate.Value

        'Ma PNK
        getNumberID()
    End Sub

    Private Sub chPercent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Checking this box hides the product list group. txtBarcode_KeyUp also stops filtering while
    ''' it is checked.
    ''' </summary>
    Private Sub chkNoFilterProduct_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoFilterProduct.CheckedChanged
        GroupListProduct.Visible = Not chkNoFilterProduct.Checked
    End Sub

    Private Sub txtNumID_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyDown
        If e.KeyCode = Keys.Enter Then txtDateID.Focus()
    End Sub
    ''' <summary>
    ''' Periods and commas (character codes 46 and 44) are rejected outright. Other keys go to
    ''' UltraTextBox_KeyPress, and the key is suppressed when keyascci is 0 afterwards.
    ''' </summary>
    Private Sub txtNumID_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim keyascci As Short = CShort(Asc(e.KeyChar))
        Select Case keyascci
            Case 46, 44 'Ma ascii cua dau phay va dau cham
                e.Handled = True : Exit Sub
        End Select
        ' Keys.Enter equals 13, the carriage-return character code, so Enter bypasses the filter
        ' helper.
        If keyascci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(keyascci, txtNumID)
            If keyascci = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtChar_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtChar.KeyDown
        If e.KeyCode = Keys.Enter Then
            CboObjectGroup.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves on to cboPrice only when the quantity is neither empty nor zero. The zero test
    ''' relies on implicit string-to-number conversion.
    ''' </summary>
    Private Sub txtQuantity_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtQuantity.KeyUp
        If e.KeyCode = Keys.Enter Then
            If txtQuantity.Text = "" OrElse txtQuantity.Text = 0 Then
                Exit Sub
            End If
            cboPrice.Focus()
        End If
    End Sub
    Private Sub txtQuantity_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuantity.KeyPress
        Dim keyascci As Short = CShort(Asc(e.KeyChar))
        If keyascci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(keyascci, txtQuantity)
            If keyascci = 0 Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' On Enter, the typed text or scanned code goes to AddMultiProduct(True). Other keys refilter
    ''' GridProduct or move its active row while focus stays here.
    ''' </summary>
    Private Sub txtBarcode_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyUp
        If e.KeyCode = Keys.Tab Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Enter Then
            'Add san pham
            If Not AddMultiProduct(True) Then Exit Sub

            fTextChange = False
            'Khi dang nhap co quet code tu dong focus lai Barcode
            If m_bIsBarcode Then
                txtBarcode.Text = ""
                txtBarcode.Focus()
            End If
            Dim dt As DataTable = CType(GridProduct.DataSource, DataTable)
            If dt Is Nothing Then Exit Sub
            ' Clearing the RowFilter restores the full product list for the next search.
            dt.DefaultView.RowFilter = Nothing
            Exit Sub
        End If

        'Neu load tu Barcode thi bo qua
        If m_bIsBarcode Then Exit Sub
        If Me.GridProduct.DataSource Is Nothing Then Exit Sub
        If chkNoFilterProduct.Checked Then Exit Sub

        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                Exit Sub
        End Select

        ' When Backspace or Delete leaves the box empty, FilterProduct runs without fTextChange
        ' being set.
        If e.KeyCode = Keys.Back Then
            If txtBarcode.Text = "" Then
                FilterProduct()
                txtBarcode.Text = "" : Exit Sub
            End If
            fTextChange = True
            FilterProduct()
        ElseIf e.KeyCode = Keys.Delete Then
            If txtBarcode.Text = "" Then
                FilterProduct()
                txtBarcode.Text = "" : Exit Sub
            End If
            fTextChange = True
            FilterProduct()
        ElseIf e.KeyCode = Keys.Down Then
            Dim row As UltraGridRow = GridProduct.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub
            ' Down stops at the last row. Below that it moves both the selection and the active
            ' row.
            If GridProduct.Rows.Count - 1 > row.Index Then
                Dim index As Integer = row.Index + 1
                GridProduct.Selected.Rows.Clear()
                GridProduct.Rows(index).Selected = True
                GridProduct.Rows(index).Activated = True

                'di chuyen chuot
                If txtBarcode.Text <> "" Then
                    ' The caret goes back to the end of the text, so further typing appends.
                    txtBarcode.SelectionStart = txtBarcode.Text.Length
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            Dim row As UltraGridRow = GridProduct.ActiveRow
            ' Up stops at the first row, or when there is no valid active row.
            If row Is Nothing OrElse row.Index = -1 OrElse GridProduct.Rows.Count <= 0 OrElse row.Index = 0 Then Exit Sub
            GridProduct.Selected.Rows.Clear()
            Dim index As Integer = row.Index - 1
            GridProduct.Rows(index).Selected = True
            GridProduct.Rows(index).Activated = True

            'di chuyen chuot
            If txtBarcode.Text <> "" Then
                txtBarcode.SelectionStart = txtBarcode.Text.Length
            End If
        Else
            ' Any other key marks the text as changed and refilters.
            fTextChange = True
            FilterProduct()
        End If
    End Sub
    Private Sub txtBarcode_Leave(sender As System.Object, e As System.EventArgs) Handles txtBarcode.Leave
        ' Leaving the box clears the change flag set while typing.
        fTextChange = False
    End Sub
    Private Sub txtTotalDiscount_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTotalDiscount.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is turned into Tab to move to the next control.
            System.Windows.Forms.SendKeys.Send("{TAB}")
            Exit Sub
        End If
    End Sub
    Private Sub txtTotalDiscount_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalDiscount.KeyPress
        Dim keyascci As Short = CShort(Asc(e.KeyChar))
        If keyascci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(keyascci, txtTotalDiscount)
            If keyascci = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtTotalDiscount_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtTotalDiscount.ValueChanged
    End Sub

    Private Sub txtTotalTax_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTotalTax.KeyDown
        ' iKeyTax 2 marks that the user is typing here, so ValueChanged recalculates. Leave resets
        ' it to 1, so later changes made in code do not recalculate.
        iKeyTax = 2
        If e.KeyCode = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
            Exit Sub
        End If
    End Sub
    Private Sub txtTotalTax_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalTax.KeyPress
        Dim keyascci As Short = CShort(Asc(e.KeyChar))
        If keyascci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(keyascci, txtTotalTax)
            If keyascci = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtTotalTax_Leave(sender As System.Object, e As System.EventArgs) Handles txtTotalTax.Leave
        ' An empty tax box becomes 0 before formatting.
        If txtTotalTax.Text = "" Then txtTotalTax.Text = 0
        clsu.UltraTextBox_LostFocus(FormatTotal, txtTotalTax)
        iKeyTax = 1
    End Sub
    Private Sub txtTotalTax_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtTotalTax.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtTotalTax)
        If txtTotalTax.Text = "" Then Exit Sub
        ' Recalculation runs only while the user is typing in the tax box.
        If iKeyTax = 2 Then SubTotalVAT_Dis()
    End Sub

    Private Sub txtPercent_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMPercent.Focus()
        Else
            ' iLock 1 means the percent drives the discount amount. txtMPercent sets 2 for the
            ' reverse.
            iLock = 1
        End If
    End Sub
    Private Sub txtPercent_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress
        Dim keyascci As Short = CShort(Asc(e.KeyChar))
        If keyascci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(keyascci, txtPercent)
            If keyascci = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtPercent_Leave(sender As System.Object, e As System.EventArgs) Handles txtPercent.Leave
        ' An empty percent is shown as a formatted zero.
        If txtPercent.Text = "" Then
            clsu.UltraTextBox_LostFocus(m_strFormatNum, txtPercent)
            txtPercent.Text = Format(0, m_strFormatNum)
        End If
    End Sub

    Private Sub SubTotalVAT_Dis()
        ' All inputs and the current iLock and iKeyTax modes go to the shared ModMain routine.
        ModMain.SubTotalVAT_Dis(iLock, iKeyTax, txtTotalDiscount, txtPercent, txtMPercent, cboTax, txtTotalTax, txtEndTotal, FormatTotal)
    End Sub

    ''' <summary>
    ''' Example: total 1,000,000, tax 10, percent 5, iLock 1. With the discount before tax: discount
    ''' 50,000, taxable base 950,000, tax 95,000. With the discount after tax: tax 100,000, base
    ''' 1,100,000, discount 55,000. The end total is 1,045,000 in both cases.
    ''' </summary>
    Private Sub SubTotalVAT_Dis1()
        Dim m_Pec As Double
        Dim m_MPec As Decimal
        m_MPec = 0
        Dim m_Dis As Double = 0
        If IsNumeric(txtTotalDiscount.Text) Then m_Dis = CDbl(txtTotalDiscount.Text)
        m_MPec = m_Dis
        '================ Thue =======================================================================================
        m_Pec = 0
        Dim m_Tax As Double = 0
        If IsNumeric(cboTax.Text) Then m_Tax = CDbl(cboTax.Text) / 100
        ' Mode 1 derives the discount amount from the percent. Otherwise the percent is derived
        ' from the typed amount.
        If iLock = 1 Then
            m_Pec = CDbl(txtPercent.Text) / 100
            If m_SysDiscountBeforeTax Then
                txtMPercent.Text = Format(m_MPec * m_Pec, FormatTotal)
                m_MPec = m_MPec - CDbl(txtMPercent.Text)
                txtTotalTax.Text = Format(m_MPec * m_Tax, FormatTotal)
            Else
                txtTotalTax.Text = Format(m_MPec * m_Tax, FormatTotal)
                m_MPec = m_MPec + CDbl(txtTotalTax.Text)
                txtMPercent.Text = Format(m_MPec * m_Pec, FormatTotal)
            End If
        Else
            If m_SysDiscountBeforeTax Then
                m_MPec = m_MPec - CDbl(txtMPercent.Text)
                txtTotalTax.Text = Format(m_MPec * m_Tax, FormatTotal)
                ' m_MPec is reset to the plain total, so the percent is measured against the
                ' pre-tax amount.
                m_MPec = m_Dis
            Else
                txtTotalTax.Text = Format(m_Dis * m_Tax, FormatTotal)
                m_MPec = m_Dis + CDbl(txtTotalTax.Text)
            End If
            ' Percent = amount*100/base. The zero check avoids dividing when the base is 0.
            If m_MPec <> 0 Then txtPercent.Text = Format((CDbl(txtMPercent.Text) * 100) / CDbl(m_MPec), "#,##0.###")
        End If
        ' End total = total + tax − discount amount in every branch.
        txtEndTotal.Text = Format(m_Dis + CDbl(txtTotalTax.Text) - CDbl(txtMPercent.Text), FormatTotal)
    End Sub

    Private Sub txtPercent_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtPercent)
        If txtPercent.Text = "" Then Exit Sub
        ' Only percent-driven mode recalculates from this box.
        If iLock = 1 Then
            SubTotalVAT_Dis()
        End If
    End Sub
    Private Sub txtMPercent_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtMPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        Else
            ' Any key other than Enter switches to amount-driven mode.
            iLock = 2
        End If
    End Sub
    Private Sub txtMPercent_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtMPercent.KeyPress
        Dim keyascci As Short = CShort(Asc(e.KeyChar))
        If keyascci <> Keys.Enter Then
            clsu.UltraTextBox_KeyPress(keyascci, txtMPercent)
            If keyascci = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtMPercent_Leave(sender As System.Object, e As System.EventArgs) Handles txtMPercent.Leave
        clsu.UltraTextBox_LostFocus(FormatTotal, txtMPercent)
    End Sub
    Private Sub txtMPercent_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtMPercent.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtMPercent)
        If txtMPercent.Text = "" Then Exit Sub
        ' Only amount-driven mode recalculates from this box.
        If iLock = 2 Then
            SubTotalVAT_Dis()
        End If
    End Sub


End Class
