' Code-behind for the new-order form's grids and payment radio buttons. Picking a row in
' GridProduct drives SelectChangeIndexProduct, which refreshes the barcode, stock, nearest-price,
' serial, average-cost, price-level and image displays. A double-click or Enter on GridProduct
' adds the row to the order detail grid `grid`. GridUnit and GridStore write the chosen unit or
' store back into `grid`'s active row, and a unit change rescales its price and recalculates
' totals through SubTotal. The fGridProduct, fGridUnit and fGridDetailPayment flags limit each
' layout setup to one run, though fGridProduct uses the opposite true/false sense from the other
' two.
Imports System.Data
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports infragistics.win.utilities
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the caret in the sColFirst cell of detail row `ind` so the user can type straight away.
    ''' The grid is scrolled to its last row first, then the row and cell are activated. Any
    ''' exception, such as `ind` being out of range, is swallowed and the method simply stops.
    ''' </summary>
    Private Sub FocusQuantityGrid(ByVal ind As Integer)
        Try
            grid.DisplayLayout.RowScrollRegions(0).Scroll(RowScrollAction.LastRow)
            grid.Rows(ind).Activated = True
            grid.Rows(ind).Cells(sColFirst).Activated = True
            grid.PerformAction(UltraGridAction.EnterEditMode)
            If grid.ActiveCell.CanEnterEditMode Then
                ' Selecting all of the cell text lets the first keystroke replace the current
                ' quantity instead of appending to it.
                grid.Rows(ind).Cells(sColFirst).IsInEditMode = True
                grid.Rows(ind).Cells(sColFirst).SelectAll() 'Chọn số lượng 
            End If
        Catch ex As Exception
        End Try
    End Sub


#Region "Sự kiện Grid Product"

    ''' <summary>
    ''' Refreshes every product-dependent display for GridProduct's active row. The steps are:
    ''' barcode, stock label, nearest price, serial list, average cost, price level and image. It
    ''' returns early on no row or on Index -1, leaving lblPriceNearest already cleared.
    ''' </summary>
    Private Sub SelectChangeIndexProduct()
        lblPriceNearest.Text = ""
        Dim s_Name, s_id As String
        Dim row As UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing Then
            Return
        End If
        If row.Index = -1 Then
            Return
        End If
        s_id = row.Cells("s_ID").Value.ToString()
        ' Skips the barcode copy while the user is typing in txtBarcode, so their input isn't
        ' overwritten by the row's code.
        If Not Me.txtBarcode.Focused Then
            Me.txtBarcode.Text = row.Cells("s_Product_ID").Value
        End If
        Dim _store_id As String = ""
        If Not cboStore.Value Is Nothing Then
            _store_id = cboStore.Value
        End If
        Dim s As String = ""
        ' Stock is shown only for non-service products and only when m_b_ShowInstock is set. For
        ' services, and when stock display is off, the label is blank.
        If row.Cells("b_IsService").Value = False Then
            If m_b_ShowInstock Then
                lblton.Text = CheckStore(_store_id, s_id, _ID, row.Cells("s_Unit").Value, s)
            Else
                lblton.Text = ""
            End If
            ' The tooltip shows `s`, which is passed to CheckStore. On the service branch `s`
            ' stays empty.
            ToolTip1.SetToolTip(lblton, s)
        Else
            lblton.Text = ""
            ToolTip1.SetToolTip(lblton, s)
        End If
        'Hiển thị giá gần nhất
        GiaGanNhat(row.Cells("s_ID").Value.ToString, True)
        'Khi hiển thị lên sẽ hiển thị serial
        If m_IsSMS And CheckProductIsSerialNO(s_id) Then
            Panel16.Visible = True
            cmbSerial.DisplayMember = "SerialNO"
            cmbSerial.Value = "SerialNO"
            ' Serial numbers are filtered by _ID, product and the selected store. When any exist,
            ' the first is preselected.
            cmbSerial.DataSource = b.GetSerialInstock(_ID, s_id, _store_id)
            If cmbSerial.Rows.Count > 0 Then
                cmbSerial.Rows(0).Selected = True
            End If
        Else
            Panel16.Visible = False
        End If
        'Hiển thị giá vốn
        If ModMain.mbc.ViewPriceBQ Then
            Dim mp As MPR_OrderDetail = clsPro.GiaMuaBQ(s_id, _store_id)
            If Not mp Is Nothing Then
                txtBQ.Text = Format(mp.m_Price, m_strFormatCur)
                txtBQAll.Text = Format(mp.m_Total, m_strFormatCur)
            End If
        End If

        ShowPriceLevel("")
        LoadImage(s_id)
    End Sub
    ''' <summary>
    ''' Shows the most recent price for a product. An empty Product_ID falls back to GridProduct's
    ''' active row, and the method returns if there is none. The customer comes from cboObject, or
    ''' "" when nothing is chosen. With showText False nothing is loaded.
    ''' </summary>
    Private Sub GiaGanNhat(ByVal Product_ID As String, ByVal showText As Boolean)
        Dim strObject As String
        If Product_ID = "" Then
            Dim row As UltraGridRow = GridProduct.ActiveRow
            If row Is Nothing Then Return
            If row.Index = -1 Then Return
            If Not row Is Nothing Then
                Product_ID = row.Cells("s_ID").Value.ToString()
            End If
        End If
        strObject = ""
        If Not cboObject.Value Is Nothing Then
            strObject = cboObject.Value
        End If
        If showText Then
            ' The text returned by Load_PriceNear goes to lblPriceNearest. The currency format,
            ' system currency and the _dtNear/_PriceNear/_DisNear/_QtyNear/_DisNear2 fields are
            ' passed along with the call.
            lblPriceNearest.Text = b.Load_PriceNear(Product_ID, strObject, m_strFormatCur, m_SysCur, _dtNear, _PriceNear, _DisNear, _QtyNear, _DisNear2)
        End If

    End Sub
    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate

    End Sub
    ''' <summary>
    ''' Selection changes are the only GridProduct event that refreshes the product details;
    ''' AfterRowActivate is left empty.
    ''' </summary>
    Private Sub GridProduct_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles GridProduct.AfterSelectChange

        SelectChangeIndexProduct()
    End Sub

    ''' <summary>
    ''' Right-click only. The context menu always opens and T_AddNew is always shown. T_View is
    ''' enabled only when the click lands on a real data row, which is then activated and selected
    ''' so T_View_Click acts on it.
    ''' </summary>
    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Return
        T_AddNew.Visible = True
        Dim element As UIElement _
        = GridProduct.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim row As UltraGridRow = element.GetContext(GetType(UltraGridRow))
        T_View.Enabled = True
        If row Is Nothing OrElse row.Index = -1 OrElse Not row.IsDataRow Then
            T_View.Enabled = False

        Else
            row.Activated = True
            row.Selected = True
        End If
        Me.ctMenuProduct.Show(Me.GridProduct, New Point(e.X, e.Y))
    End Sub

    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        ' Orders downloaded from HQ (a non-empty _FromHQ_ID) cannot have their items changed, so
        ' the double-click is refused with message 1117.
        If Not _FromHQ_ID = "" Then
            ShowMsgInfoMultiLang("Phiếu xuất được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1117)
            Return
        End If
        Dim row As UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then Return

        ' On tab "001" the add goes through AddMultiProduct. Otherwise the row is added as a
        ' service with the quantity from txtQuantity.
        If Me.TabProduct.Tabs("001").Active Then
            AddMultiProduct(False)
        Else
            Dim QuantityOrderUnit As List(Of MPR_OrderDetail) = New List(Of MPR_OrderDetail)
            Dim fNumberQuantity As Double = 1 'so so duoc nhap        
            ' Falls back to a quantity of 1 when txtQuantity is non-numeric or not positive. For
            ' example, "3" gives 3, while "abc" or "0" gives 1.
            If IsNumeric(txtQuantity.Text) AndAlso CDbl(txtQuantity.Text) > 0 Then
                fNumberQuantity = CDbl(txtQuantity.Text)
            End If
            Addservice(row.Cells("s_ID").Value, fNumberQuantity)
        End If
    End Sub

    ''' <summary>
    ''' Runs its setup once: the flag starts True and is cleared here. Three name/selection columns
    ''' are hidden, then the layout stored in the database for this form and language is applied.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If Not fGridProduct Then Return
        fGridProduct = False
        '@@Ẩn cột
        e.Layout.Bands(0).Columns("IsSelect").Hidden = True
        e.Layout.Bands(0).Columns("FullNameEn").Hidden = True
        e.Layout.Bands(0).Columns("FullName").Hidden = True

        clsuf.FormatGridFromDB(Name, GridProduct, m_Lang)
    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' Ctrl+Z opens the column-format dialog for this grid. Enter repeats the same add logic as
        ' a double-click.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim fGrid As New Ulti.FrmFormatUltraGrid(Name, GridProduct, m_Lang)
            fGrid.ShowDialog()
        ElseIf e.KeyCode = Keys.Enter Then
            If TabProduct.Tabs("001").Active Then
                If IsNothing(GridProduct.ActiveRow) Then Return
                AddMultiProduct(False)
            Else
                Dim row As UltraGridRow = GridProduct.ActiveRow
                If row Is Nothing Then Return
                If row.Index = -1 Then Return
                Dim QuantityOrderUnit As List(Of MPR_OrderDetail) = New List(Of MPR_OrderDetail)
                Dim fNumberQuantity As Double = 1 'so so duoc nhap        
                If IsNumeric(txtQuantity.Text) AndAlso CDbl(txtQuantity.Text) > 0 Then
                    fNumberQuantity = CDbl(txtQuantity.Text)
                End If
                Addservice(row.Cells("s_ID").Value, fNumberQuantity)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the DataTable's RowFilter from the text typed into the active row. It continues
    ''' only when that row's Index is -1, meaning it is not a regular data row. Single quotes are
    ''' doubled so they stay literal. For example, product "A'1" with an empty name gives
    ''' "s_Product_ID LIKE '%A''1%'". When both fields are empty, the filter is cleared.
    ''' </summary>
    Private Sub GridProduct_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles GridProduct.AfterRowFilterChanged
        Dim filter As String = ""
        Dim row As UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing Then Return
        If Not row.Index = -1 Then Return
        Dim str_Product_ID As String = IsNull(row.Cells("s_Product_ID").Text, "")
        Dim str_Name As String = IsNull(row.Cells("s_Name").Text, "")
        Dim dtView As DataTable = CType(GridProduct.DataSource, DataTable)
        If dtView Is Nothing Then Return
        If Not str_Product_ID = "" Then
            If Not str_Name = "" Then
                filter = "s_Product_ID LIKE '%" & str_Product_ID.Replace("'", "''") & "%' and s_Name LIKE '%" & str_Name.Replace("'", "''") & "%'"
            Else
                filter = "s_Product_ID LIKE '%" & str_Product_ID.Replace("'", "''") & "%'"
            End If
        Else
            If (Not str_Name = "") Then
                filter = "s_Name LIKE '%" & str_Name.Replace("'", "''") & "%'"
            Else
                filter = Nothing
            End If
        End If
        dtView.DefaultView.RowFilter = filter
        ' After filtering, the first remaining row is activated so that the keyboard add paths
        ' have a row to act on.
        If GridProduct.Rows.Count > 0 Then GridProduct.Rows(0).Activated = True
    End Sub

#End Region

#Region "Sự kiện Grid Unit"

    ''' <summary>
    ''' Runs once, with a flag that is set True after the first run (the opposite sense to
    ''' fGridProduct). It hides every column, then shows unit, conversion factor and selling price
    ''' at positions 0, 1 and 2.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        If fGridUnit Then Return
        fGridUnit = True
        Dim i As Integer
        Dim _iAddUnit As Integer = 0
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = HeaderStyle.XPThemed
        '-------------
        _iAddUnit = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = _iAddUnit
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        e.Layout.Bands(0).Columns("s_Unit").Width = 50
        '-------------
        _iAddUnit = _iAddUnit + 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = _iAddUnit
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Width = 35
        ' Shows up to four decimals with thousands separators. For example, 1234.5 is shown as
        ' "1,234.5".
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Format = "#,##0.####"
        '-----------
        _iAddUnit = _iAddUnit + 1
        e.Layout.Bands(0).Columns("Giaban").Hidden = False
        e.Layout.Bands(0).Columns("Giaban").Header.VisiblePosition = _iAddUnit
        e.Layout.Bands(0).Columns("Giaban").Format = "#,##0.##"
        e.Layout.Bands(0).Columns("Giaban").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Giaban").Header.Caption = "Giá bán"
        '-----------
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub


    ''' <summary>
    ''' Applies the chosen unit to the active detail row. This happens only when that row's
    ''' f_Convert is non-zero, which also keeps the later division safe. f_CellUpdate is cleared
    ''' before the cells are written, and SubTotal(True) recomputes the totals afterwards.
    ''' </summary>
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected

        Dim rowactive As UltraGridRow = grid.ActiveRow
        If rowactive Is Nothing Then Return
        If rowactive.Index = -1 Then Return
        Dim sOrderDetailUnit As String = rowactive.Cells("s_Unit").Value.ToString.Trim.ToLower
        If e.Row Is Nothing Then Return
        f_CellUpdate = False
        If rowactive.Cells("f_Convert").Value <> 0 Then
            Dim productid As String = rowactive.Cells("s_Product_ID").Value.ToString
            ' When m_sVesion is "s", the unit's Giaban is copied directly. A null price becomes 0.
            If m_sVesion.ToLower = "s" Then
                rowactive.Cells("m_Price").Value = IsNull(e.Row.Cells("Giaban").Value, 0)
            Else
                Dim fGiaBan As Double = IsNull(e.Row.Cells("Giaban").Value, 0)
                Dim QuantityUnit As Double = e.Row.Cells("f_ConvertedQuantity").Value
                Dim s_Unit As String = e.Row.Cells("s_Unit").Value.ToString.Trim.ToLower
                If Not sOrderDetailUnit = s_Unit Then 'Neu don vi tinh khac don vi tinh cua san pham hien tai
                    ' When the unit changes and either tinhlaigia is set or the unit has no price,
                    ' the current price is rescaled by the conversion ratio. For example, 10,000
                    ' at f_Convert 1 with a unit of converted quantity 12 gives 120,000.
                    If tinhlaigia OrElse fGiaBan = 0 Then

                        fGiaBan = rowactive.Cells("m_Price").Value * QuantityUnit / rowactive.Cells("f_Convert").Value
                    End If

                    rowactive.Cells("m_Price").Value = fGiaBan
                End If
            End If

            ' f_Convert is updated after the price, because the rescaling above divides by the old
            ' factor.
            rowactive.Cells("f_Convert").Value = e.Row.Cells("f_ConvertedQuantity").Value
            SubTotal(True)
        End If
    End Sub

#End Region

#Region "Sự kiện Grid Detail Payment"

    ''' <summary>
    ''' Runs once per form, guarded by fGridDetailPayment. The database layout is applied first, and
    ''' the code after it forces s_NumberID visible. The number, date and total columns are skipped
    ''' by Tab, and clicking them selects the whole row.
    ''' </summary>
    Private Sub GridDetailPayment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridDetailPayment.InitializeLayout
        If fGridDetailPayment Then Return
        fGridDetailPayment = True
        clsuf.FormatGridFromDB(Name, GridDetailPayment, m_Lang)
        Dim stt As Integer = 0
        '@@ Ẩn cột
        e.Layout.Bands(0).Columns("s_NumberID").Hidden = False
        e.Layout.Bands(0).Columns("s_NumberID").TabStop = False
        e.Layout.Bands(0).Columns("s_NumberID").CellClickAction = CellClickAction.RowSelect
        stt += 1

        e.Layout.Bands(0).Columns("dt_DayMonth").TabStop = False
        e.Layout.Bands(0).Columns("dt_DayMonth").CellClickAction = CellClickAction.RowSelect
        stt += 1

        e.Layout.Bands(0).Columns("m_Total").TabStop = False
        e.Layout.Bands(0).Columns("m_Total").CellClickAction = CellClickAction.RowSelect


        ''========================= Add dong tong vao grid detail
        e.Layout.Bands(0).Summaries.Clear()
        With e.Layout.Bands(0)
            .SummaryFooterCaption = ""
            .Override.BorderStyleSummaryValue = UIElementBorderStyle.Dotted
            .Override.SummaryFooterAppearance.BorderColor = Color.Navy

            ' Total
            Dim ots As SummarySettings = .Summaries.Add("ZTotal", SummaryType.Sum, .Columns("m_Total"))
            ots.Formula = "Sum([m_Total])"
            ots.SummaryPosition = SummaryPosition.UseSummaryPositionColumn
            ots.DisplayFormat = "{0:" & FormatTotalRow & "}"
            ots.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            ots.Appearance.ForeColor = Color.Red
            ots.Appearance.BackColor = Color.White
            ots.Appearance.FontData.Bold = DefaultableBoolean.True
            ots.Appearance.FontData.SizeInPoints = 11

        End With
        GridDetailPayment.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    Private Sub GridDetailPayment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridDetailPayment.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim fGrid As New Ulti.FrmFormatUltraGrid(Name, GridDetailPayment, m_Lang)
            fGrid.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Right-click menu for payment history. It does nothing while f_select is set. The Delete and
    ''' View items follow the user's D and R rights on function 32. Clicking off any row disables
    ''' both and shows no menu. Non-data rows also get no menu.
    ''' </summary>
    Private Sub GridDetailPayment_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridDetailPayment.MouseDown
        If f_select Then Return
        If e.Button <> Windows.Forms.MouseButtons.Right Then Return
        '@@ Check quyền Sửa / Xóa nút Lịch sử thanh toán
        Dim f As MFuncRight
        f = getPermitFunc(m_UIDLogin, 32)
        T_DelIncome.Enabled = f.D
        T_ViewIncome.Enabled = f.R
        '@@ Kết thúc
        Dim element As UIElement _
        = GridDetailPayment.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim row As UltraGridRow = element.GetContext(GetType(UltraGridRow))

        If row Is Nothing OrElse row.Index = -1 Then
            T_DelIncome.Enabled = False
            T_ViewIncome.Enabled = False
            Return
        End If

        If Not row.IsDataRow Then Return
        ' The row is deselected but activated, so the menu handlers work on ActiveRow.
        row.Selected = False
        row.Activated = True
        Me.ctMenuIncome.Show(Me.GridDetailPayment, New Point(e.X, e.Y))
    End Sub

#End Region

#Region "Sự kiện Grid Store"


    ''' <summary>
    ''' Shared by GridStore and GridStoreKM, with no run-once flag, so it applies on every layout
    ''' initialisation. Only the store name stays visible, with a caption looked up by language.
    ''' </summary>
    Private Sub GridStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridStore.InitializeLayout, GridStoreKM.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = TextMultiLang(m_Lang, "Kho hàng", 151)
    End Sub

    ''' <summary>
    ''' Writes the picked store's s_ID into the active detail row's s_Store_ID. It does nothing when
    ''' there is no active data row.
    ''' </summary>
    Private Sub GridStore_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridStore.RowSelected
        Dim rowactive As UltraGridRow = grid.ActiveRow
        If rowactive Is Nothing Then Return
        If rowactive.Index = -1 Then Return
        If e.Row Is Nothing Then Return
        rowactive.Cells("s_Store_ID").Value = e.Row.Cells("s_ID").Value
    End Sub


#End Region

#Region "Sự kiện Grid chi tiết dat hang"


    'Load hinh anh bang gia

    Private Sub grid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.Click
        ' Loads the image for the clicked detail row using its s_Product_ID, whereas
        ' SelectChangeIndexProduct passes s_ID.
        Dim row As UltraGridRow = grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Return
        LoadImage(row.Cells("s_Product_ID").Value)
    End Sub

#End Region

    ''' <summary>
    ''' GroupCash is shown only when RPreCash is checked. If none of the three payment options is
    ''' set, RPayCash is checked by default. The change-back label, textbox and currency label are
    ''' visible only while RPayCash is checked inside that group.
    ''' </summary>
    Private Sub ChooseRadio()
        Me.GroupCash.Visible = RPreCash.Checked
        If GroupCash.Visible Then
            If Not RPayCash.Checked And Not RDeposit.Checked And Not RFromDeposit.Checked Then
                RPayCash.Checked = True
            End If
            LabelMoneyBack.Visible = RPayCash.Checked
            txtMoneyBack.Visible = RPayCash.Checked
            LabelCurMoneyBack.Visible = RPayCash.Checked
        Else
            LabelMoneyBack.Visible = False
            txtMoneyBack.Visible = False
            LabelCurMoneyBack.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Refreshes lbDeposit from RFromDeposit whenever RDeposit changes.
    ''' </summary>
    Private Sub RPrepay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDeposit.CheckedChanged
        lbDeposit.Visible = RFromDeposit.Checked
    End Sub

    Private Sub RCashPart_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RPayCash.CheckedChanged
        lbDeposit.Visible = RFromDeposit.Checked
        LabelMoneyBack.Visible = RPayCash.Checked
        txtMoneyBack.Visible = RPayCash.Checked
        LabelCurMoneyBack.Visible = RPayCash.Checked
    End Sub

    Private Sub RPreCash_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RPreCash.CheckedChanged
        ChooseRadio()
        If RPreCash.Checked = True Then
            LabelMoneyBack.Visible = RPayCash.Checked
            txtMoneyBack.Visible = RPayCash.Checked
            LabelCurMoneyBack.Visible = RPayCash.Checked
        End If

    End Sub

    Private Sub RProductID_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RProductID.CheckedChanged
        ShowColumnChoose()
    End Sub

    ''' <summary>
    ''' Opens the product form for GridProduct's active row, and only for users with read rights on
    ''' function 10. Save-and-close is hidden and Save is disabled, while Edit stays visible.
    ''' </summary>
    Private Sub T_View_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_View.Click
        Dim row As UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Return
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If Not f.R Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Return
        End If
        Dim frm As New FrmNewProduct

        frm.LoadInfo(row.Cells("s_ID").Value)
        frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
        frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
        Dim _Return As String = frm.ShowDialog(True)
        ' A non-empty result from ShowDialog is treated as a product s_ID. The product list is
        ' reloaded and the first row whose s_ID matches is reselected.
        If _Return <> "" Then
            LoadProduct()
            Dim m As Integer
            For m = 0 To GridProduct.Rows.Count - 1
                If GridProduct.Rows(m).Cells("s_ID").Value = _Return Then
                    GridProduct.Rows(m).Selected = True
                    GridProduct.Rows(m).Activated = True
                    Exit For
                End If
            Next

        End If
    End Sub

End Class
