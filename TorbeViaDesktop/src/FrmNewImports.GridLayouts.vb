' Sets up the grids on the import form and handles the clicks, keys and row changes inside them.
' The main line grid (grid) and the service grid are laid out once, guarded by their flags. The
' product and payment grids mix per-form settings from clsuf.FormatGridFromDB with fixed captions,
' widths and alignments. GridUnit and GridStore act as drop-down value lists for the main grid's
' s_Unit and Store_Name columns, and picking a store writes its ID back into the active line. When
' the product selection changes, the barcode, price, history and stock labels are filled in.
' Enter, double-click and the right-click menus then act on that selected row.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The guard has the opposite sense from the product and service grids. Layout runs only while
    ''' fGrid is True, then clears it, so another part of the form must set fGrid back to True
    ''' before the grid can be re-laid out.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        If fGrid = False Then Exit Sub
        fGrid = False
        ' This column is hidden unconditionally, before the saved per-form format is applied. The
        ' price block at the end hides it again.
        e.Layout.Bands(0).Columns("f_Discount2").Hidden = True
        ' The saved layout is applied early. Every setting after this line runs later, so for the
        ' same property those settings win over the stored format.
        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        grid.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        e.Layout.Bands(0).Columns("Product_IDchar").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("Product_Name").CellClickAction = CellClickAction.RowSelect
        ' GridUnit supplies the drop-down entries. Its own InitializeLayout shows only the unit
        ' and its conversion quantity.
        e.Layout.Bands(0).Columns("s_Unit").ValueList = Me.GridUnit
        e.Layout.Bands(0).Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("Store_Name").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("Store_Name").ValueList = Me.GridStore
        HideColumInGrid()
        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("m_Total").CellClickAction = CellClickAction.RowSelect
        ' SerialNO is only ever un-hidden here. When m_NXSerial is False, its visibility stays as
        ' the earlier steps left it.
        If m_NXSerial = True Then e.Layout.Bands(0).Columns("SerialNO").Hidden = False
        ' This finds the visible, tab-stop column with the lowest VisiblePosition and stores its
        ' key in s_Columns. For example, candidates at positions 4 and 1 leave s_Columns set to
        ' the position-1 key. If no column qualifies, s_Columns keeps its previous value.
        Dim tgOrder As Integer = Integer.MaxValue
        For Each c As UltraGridColumn In grid.DisplayLayout.Bands(0).Columns
            If c.Hidden = False AndAlso c.TabStop = True AndAlso c.Header.VisiblePosition < tgOrder Then
                s_Columns = c.Key
                tgOrder = c.Header.VisiblePosition
            End If
        Next

        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' When f_SecGiamua is False, every price, discount and total column is hidden from this
        ' grid.
        If f_SecGiamua = False Then
            e.Layout.Bands(0).Columns("m_Price").Hidden = True
            e.Layout.Bands(0).Columns("m_OriPrice").Hidden = True
            e.Layout.Bands(0).Columns("f_Discount").Hidden = True
            e.Layout.Bands(0).Columns("f_Discount2").Hidden = True
            e.Layout.Bands(0).Columns("m_Discount").Hidden = True
            e.Layout.Bands(0).Columns("m_total").Hidden = True
            e.Layout.Bands(0).Columns("GiaSauCK").Hidden = True
        End If

    End Sub

    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        SelectProductChange()
    End Sub
    ''' <summary>
    ''' Refreshes the labels and text boxes for the active product row. Rows with Index -1 do not
    ''' correspond to a bound row, so they are skipped. When no store is chosen, the store ID stays
    ''' an empty string.
    ''' </summary>
    Private Sub SelectProductChange()
        Dim R As UltraGridRow = Me.GridProduct.ActiveRow
        If R Is Nothing OrElse R.Index = -1 Then Exit Sub
        Dim s_Store_ID As String = ""
        If Me.cboStore.Value Is Nothing = False Then s_Store_ID = CStr(Me.cboStore.Value)
        Dim s_Tondess As String = ""
        ' The stock query runs only when m_b_ShowInstock is on. CheckStore returns the label text,
        ' and s_Tondess, which is passed into it, then becomes the label's tooltip. With the
        ' option off, the label is simply cleared.
        If m_b_ShowInstock = True Then
            Me.lblton.Text = CheckStore(s_Store_ID, CStr(R.Cells("s_ID").Value), txtSID.Text, CStr(R.Cells("s_Unit").Value), s_Tondess)
            ToolTip1.SetToolTip(Me.lblton, s_Tondess)
        Else
            Me.lblton.Text = ""
        End If
        Me.lbHis.Text = b.getHisImport(CStr(R.Cells("s_ID").Value))
        ' IsNull substitutes defaults for missing values: a null barcode shows as empty text, and
        ' a null purchase price is formatted as 0 with FormatTotal.
        Me.txtBarcode.Text = CStr(IsNull(R.Cells("s_Product_ID").Value, ""))
        Me.txtPrice.Text = Format(IsNull(R.Cells("m_UnitPurchase").Value, 0), FormatTotal)
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the grid-format dialog for this grid and returns. Enter on an active row reuses
    ''' the Add button's click logic instead of duplicating it. With no active row, Enter does
    ''' nothing.
    ''' </summary>
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim ff As New FrmFormatUltraGrid(Me.Name, Me.GridProduct, m_Lang)
            ff.ShowDialog()
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            If IsNothing(Me.GridProduct.ActiveRow) = True Then Exit Sub
            Me.btnAdd.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Double-click adds the active row. It is refused (message 1092) when txtS_IDFromHQ holds a
    ''' value. On tab "001" it goes through AddMultiProduct(False); on any other tab it passes the
    ''' row's s_ID to Addservice with the argument 1.
    ''' </summary>
    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        Dim R As UltraGridRow = Me.GridProduct.ActiveRow
        If R Is Nothing Then Exit Sub
        If R.Index = -1 Then Exit Sub
        If Me.txtS_IDFromHQ.Text <> "" Then
            ShowMsgMultiLang("Phiếu được download từ HQ về, không được thay đổi thông tin hàng hóa!", 1092)
            Exit Sub
        End If
        If Me.TabProduct.Tabs("001").Active = True Then
            AddMultiProduct(False)
        Else :
            Addservice(CStr(R.Cells("s_ID").Value), 1)
        End If
    End Sub
    ''' <summary>
    ''' Runs only on the first layout pass, because fGridProduct is set True and never cleared here.
    ''' The three hidden columns are hidden before the saved format is applied, so that format may
    ''' still change them.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct = True Then Exit Sub
        fGridProduct = True
        e.Layout.Bands(0).Columns("IsSelect").Hidden = True
        e.Layout.Bands(0).Columns("FullNameEn").Hidden = True
        e.Layout.Bands(0).Columns("FullName").Hidden = True

        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        ' f_ShowIDPro2 is only ever set to True here, and only when the saved format leaves
        ' itemCode visible. It is never reset to False in this handler.
        If e.Layout.Bands(0).Columns("itemCode").Hidden = False Then f_ShowIDPro2 = True
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Right-click hit-tests the point to find the row under the mouse. T_View is enabled only when
    ''' that is a bound data row, and the row is then activated and selected so the menu acts on it.
    ''' The menu opens even over empty space, with T_View disabled.
    ''' </summary>
    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Dim uielement As Infragistics.Win.UIElement = Me.GridProduct.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim obj As UltraGridRow = DirectCast(uielement.GetContext(GetType(UltraGridRow)), UltraGridRow)
        Me.T_View.Enabled = True
        If obj Is Nothing OrElse obj.Index = -1 OrElse obj.IsDataRow = False Then
            Me.T_View.Enabled = False
        Else
            obj.Activated = True
            obj.Selected = True
        End If
        Me.ctMenuProduct.Show(Me.GridProduct, New Point(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' Suppresses the grid's built-in delete confirmation, so no prompt appears when rows are
    ''' removed.
    ''' </summary>
    Private Sub GridProduct_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridProduct.BeforeRowsDeleted
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Nothing happens until data is bound. Every column is hidden first, then s_Unit and
    ''' f_ConvertedQuantity are shown. The running index sets their order: unit at position 0,
    ''' conversion quantity at position 1.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        If GridUnit.DataSource Is Nothing Then Exit Sub
        Dim index As Integer
        For index = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(index).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = HeaderStyle.WindowsXPCommand

        index = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        index += 1

        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange

        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    End Sub

    ''' <summary>
    ''' Every column is hidden, then the payment number, date and amount are shown at positions 0, 1
    ''' and 2 with fixed Vietnamese captions. All three use RowSelect on click, so their cells
    ''' cannot be edited.
    ''' </summary>
    Private Sub GridDetailPayment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridDetailPayment.InitializeLayout
        If GridDetailPayment.DataSource Is Nothing Then Exit Sub
        Dim index As Integer
        For index = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(index).Hidden = True
        Next
        index = 0
        e.Layout.Bands(0).Columns("s_NumberID").Hidden = False
        e.Layout.Bands(0).Columns("s_NumberID").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("s_NumberID").Header.Caption = "Số phiếu chi"
        e.Layout.Bands(0).Columns("s_NumberID").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_NumberID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_NumberID").Width = 100
        e.Layout.Bands(0).Columns("s_NumberID").TabStop = False
        e.Layout.Bands(0).Columns("s_NumberID").CellClickAction = CellClickAction.RowSelect
        index += 1

        e.Layout.Bands(0).Columns("dt_DayMonth").Hidden = False
        e.Layout.Bands(0).Columns("dt_DayMonth").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("dt_DayMonth").Header.Caption = "Ngày chi"
        e.Layout.Bands(0).Columns("dt_DayMonth").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("dt_DayMonth").Width = 100
        e.Layout.Bands(0).Columns("dt_DayMonth").TabStop = False
        e.Layout.Bands(0).Columns("dt_DayMonth").CellClickAction = CellClickAction.RowSelect
        index += 1

        e.Layout.Bands(0).Columns("m_Total").Hidden = False
        e.Layout.Bands(0).Columns("m_Total").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("m_Total").Header.Caption = "Tiền chi"
        e.Layout.Bands(0).Columns("m_Total").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("m_Total").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_Total").Width = 100
        e.Layout.Bands(0).Columns("m_Total").TabStop = False
        e.Layout.Bands(0).Columns("m_Total").CellClickAction = CellClickAction.RowSelect

        'total:
        e.Layout.Bands(0).Summaries.Clear()
        ' Existing summaries are cleared just before this block, so a repeated layout pass does
        ' not add a second "ZTotal" summary. The sum is shown under m_Total in the footer.
        With e.Layout.Bands(0)
            .SummaryFooterCaption = ""
            .Override.BorderStyleSummaryValue = UIElementBorderStyle.Etched
            .Override.SummaryFooterAppearance.BorderColor = Color.Navy
            'Tổng
            Dim Ssum As Infragistics.Win.UltraWinGrid.SummarySettings = .Summaries.Add("ZTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Columns("m_Total"))
            Ssum.Formula = "Sum([m_Total])"
            Ssum.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn
            ' m_strFormatCur is wrapped into a composite format string. For example, "#,##0"
            ' becomes "{0:#,##0}".
            Ssum.DisplayFormat = "{0:" + m_strFormatCur + "}"
            Ssum.Appearance.TextHAlign = HAlign.Right
            Ssum.Appearance.ForeColor = Color.Red
            Ssum.Appearance.BackColor = Color.White
            Ssum.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Ssum.Appearance.FontData.SizeInPoints = 11
        End With
        'end total:
        clsuf.FormatGridFromDB(Me.Name, GridDetailPayment, m_Lang)
        GridDetailPayment.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Only Ctrl+Z is handled. It opens the format dialog for the payment grid.
    ''' </summary>
    Private Sub GridDetailPayment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridDetailPayment.KeyDown
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim ff As New FrmFormatUltraGrid(Me.Name, Me.GridDetailPayment, m_Lang)
            ff.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The context menu is suppressed entirely while f_selete is True. Delete and View are enabled
    ''' from the current user's permission for FunctionID.Incoming: D for delete, R for view.
    ''' </summary>
    Private Sub GridDetailPayment_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridDetailPayment.MouseDown
        If f_selete = True Then Exit Sub
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Dim F As MFuncRight = getPermitFunc(m_UIDLogin, FunctionID.Incoming)
        Me.T_DelOutcome.Enabled = F.D
        Me.T_ViewOutcome.Enabled = F.R

        Dim obj1 As UltraGridRow = Me.GridDetailPayment.ActiveRow
        'Kiem tra dòng right Mouse
        Dim uielement As Infragistics.Win.UIElement = Me.GridDetailPayment.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        If uielement Is Nothing Then Exit Sub
        Dim obj As UltraGridRow = DirectCast(uielement.GetContext(GetType(UltraGridRow)), UltraGridRow)
        ' A click on empty space or a row with Index -1 still opens the menu, with both items
        ' disabled. Non-data rows such as group or summary rows open no menu at all.
        If obj Is Nothing OrElse obj.Index = -1 Then
            Me.T_DelOutcome.Enabled = False
            Me.T_ViewOutcome.Enabled = False
            ctMenuOutcome.Show(Me.GridDetailPayment, New Point(e.X, e.Y))
            Exit Sub
        End If
        If obj.IsDataRow = False Then Exit Sub
        ' obj1 is reassigned to the clicked row before the flags are changed. The net effect is
        ' that the grid selection is cleared and the clicked row ends up active but not selected,
        ' so the menu items act on ActiveRow.
        If Me.GridDetailPayment.Selected Is Nothing = False Then Me.GridDetailPayment.Selected.Rows.Clear()
        obj1 = obj
        obj1.Activated = False
        obj1.Selected = False
        obj.Activated = True
        ctMenuOutcome.Show(Me.GridDetailPayment, New Point(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' Runs only once, guarded by fGridService. Every column is hidden, then five are shown in
    ''' order. Only f_Quantity enters edit mode on click, and it is tinted MistyRose to mark it as
    ''' the editable cell.
    ''' </summary>
    Private Sub GridService_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridService.InitializeLayout
        If fGridService = True Then Exit Sub
        fGridService = True

        Dim index As Integer

        For index = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(index).Hidden = True
        Next
        Me.GridService.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue

        e.Layout.Bands(0).Override.RowSelectorWidth = 20

        index = 0
        e.Layout.Bands(0).Columns("Product_IDchar").Hidden = False
        e.Layout.Bands(0).Columns("Product_IDchar").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("Product_IDchar").Header.Caption = TextMultiLang(m_Lang, "Mã hàng", 921)
        e.Layout.Bands(0).Columns("Product_IDchar").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Product_IDchar").Width = 100
        e.Layout.Bands(0).Columns("Product_IDchar").TabStop = False
        e.Layout.Bands(0).Columns("Product_IDchar").CellClickAction = CellClickAction.RowSelect

        index += 1
        e.Layout.Bands(0).Columns("Product_Name").Hidden = False
        e.Layout.Bands(0).Columns("Product_Name").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("Product_Name").Header.Caption = TextMultiLang(m_Lang, "Tên hàng", 922)
        e.Layout.Bands(0).Columns("Product_Name").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Product_Name").Width = 300
        e.Layout.Bands(0).Columns("Product_Name").TabStop = False
        e.Layout.Bands(0).Columns("Product_Name").CellClickAction = CellClickAction.RowSelect

        index += 1
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("s_Unit").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = TextMultiLang(m_Lang, "ĐVT", 678)
        e.Layout.Bands(0).Columns("s_Unit").Width = 100
        e.Layout.Bands(0).Columns("s_Unit").TabStop = False
        e.Layout.Bands(0).Columns("s_Unit").CellClickAction = CellClickAction.RowSelect

        index += 1
        e.Layout.Bands(0).Columns("f_Quantity").Hidden = False
        e.Layout.Bands(0).Columns("f_Quantity").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextVAlign = VAlign.Bottom
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_Quantity").Header.Caption = TextMultiLang(m_Lang, "SL", 1082)
        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("f_Quantity").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("f_Quantity").Width = 80
        e.Layout.Bands(0).Columns("f_Quantity").TabStop = False
        e.Layout.Bands(0).Columns("f_Quantity").CellClickAction = CellClickAction.Edit
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.BackColor = System.Drawing.Color.MistyRose

        index += 1
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú"
        e.Layout.Bands(0).Columns("s_Note").TabStop = False
        e.Layout.Bands(0).Columns("s_Note").CellClickAction = CellClickAction.RowSelect

        ' Widths depend on the window state only during page load and only once data is bound. A
        ' minimized window matches no Case and keeps the widths set above. Maximized mainly widens
        ' the product name column, from 300 to 700.
        If fPageLoad = True Then
            If Me.GridService.DataSource Is Nothing = False Then
                Select Case Me.WindowState
                    Case FormWindowState.Maximized
                        Me.GridService.DisplayLayout.Bands(0).Columns("Product_IDchar").Width = 120
                        Me.GridService.DisplayLayout.Bands(0).Columns("Product_Name").Width = 700
                        Me.GridService.DisplayLayout.Bands(0).Columns("s_Unit").Width = 100
                        Me.GridService.DisplayLayout.Bands(0).Columns("f_Quantity").Width = 80

                    Case FormWindowState.Normal
                        Me.GridService.DisplayLayout.Bands(0).Columns("Product_IDchar").Width = 100
                        Me.GridService.DisplayLayout.Bands(0).Columns("Product_Name").Width = 300
                        Me.GridService.DisplayLayout.Bands(0).Columns("s_Unit").Width = 100
                        Me.GridService.DisplayLayout.Bands(0).Columns("f_Quantity").Width = 80

                End Select

            End If
        End If
        GridService.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' The saved format is applied last, so it can override the captions and widths set above.
        clsuf.FormatGridFromDB(Me.Name, Me.GridService, m_Lang)
    End Sub

    Private Sub GridService_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridService.BeforeRowsDeleted
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' There is no run-once flag here, so the layout is reapplied on every pass. Only the store
    ''' name column stays visible, with a translated caption.
    ''' </summary>
    Private Sub GridStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridStore.InitializeLayout
        Dim index As Integer
        For index = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(index).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = TextMultiLang(m_Lang, "Kho", 1587)
    End Sub

    ''' <summary>
    ''' When a store is picked from the drop-down, its s_ID is copied into s_Store_ID on the active
    ''' main-grid line. The visible Store_Name comes from the value list, but the line's stored ID
    ''' comes from this handler. Nothing changes without an active bound row or a selected store
    ''' row.
    ''' </summary>
    Private Sub GridStore_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridStore.RowSelected
        Dim R As UltraGridRow = Me.grid.ActiveRow
        If R Is Nothing Then Exit Sub
        If R.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        R.Cells("s_Store_ID").Value = e.Row.Cells("s_ID").Value
    End Sub

End Class
