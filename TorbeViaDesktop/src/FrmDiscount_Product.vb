' Manages discount and promotion campaigns by goods. A combo lists the campaigns, the main grid
' shows the goods rows of the chosen one, and two detail grids show the discount levels and the
' attached gift goods of the active goods row. Control runs from Load through Reload and LoadInfo,
' which binds the main grid and fills the date pickers. Each selection change in the main grid
' then calls LoadDetail to rebind both detail grids. The permission flags set by Security gate
' every add, edit and delete path, and each editing dialog or import ends by reloading the
' affected grids.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports System.IO
Imports Microsoft.Office.Interop
Imports TorbeVia.Ulti
Public Class FrmDiscount_Product
    Dim fRe As Boolean = False
    Dim dW, dH As Long
    ''' <summary>
    ''' Declared WithEvents so that its _errorRaise event reaches b__errorRaise, which shows the
    ''' message in a critical message box.
    ''' </summary>
    Private WithEvents b As New BDiscount_Product
    ''' <summary>
    ''' Shared between LoadInfo and the recursive FindItem. LoadInfo clears it before a search, and
    ''' a match sets it so that later recursive calls return at once.
    ''' </summary>
    Private fFinish As Boolean = False
    ''' <summary>
    ''' The edit, add and delete rights are filled only by Security. They start False, so Reload,
    ''' which runs before Security in the Load handler, does so with every editing path still
    ''' closed.
    ''' </summary>
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    ''' <summary>
    ''' Header of the loaded campaign, refreshed by every LoadInfo. T_AddProduct and EditDinhMucCK
    ''' refuse to act unless it holds a non-empty s_ID.
    ''' </summary>
    Dim mInfo As MLS_Discount_Product = Nothing
    Dim fPageLoad As Boolean = False

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' The order matters: language first, then Reload fills the combo and the grids, then the first
    ''' campaign is selected, and Security comes last. Security may close the form when the user
    ''' lacks the read right.
    ''' </summary>
    Private Sub FrmDiscount_Product_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, Me.UltraLabel1.Text)
        Reload()
        If cmbList.Rows.Count > 0 Then cmbList.Rows(0).Selected = True
        Security()
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Despite its name, this handles KeyDown and maps the form's shortcuts: F3 find, F5 refresh,
    ''' Delete removes the whole selected campaign, F6 edit, and Ctrl with T, E, P, A and L for add,
    ''' export, print, select all and language setup.
    ''' </summary>
    Private Sub FrmDiscount_Product_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            Dim f As FrmFind = New FrmFind(Grid, m_Lang)
            f.ShowDialog()
        End If
        If e.KeyCode = Keys.F5 Then
            T_Refresh.PerformClick()
        End If
        If e.KeyCode = Keys.Delete Then
            DEL()

        End If
        If e.KeyCode = Keys.F6 Then
            EDITITEM()
        End If
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.T
                    ADDITEM()
                Case Keys.E
                    ' GridLevel exports itself on Ctrl+E in its own KeyDown handler, so the main
                    ' grid export is skipped while that grid has focus.
                    If Not GridLevel.ContainsFocus Then T_Export.PerformClick()
                Case Keys.P
                    T_Print.PerformClick()
                Case Keys.A

                    T_SelectAll.PerformClick()
                Case Keys.L
                    FormatLang()
            End Select
        End If


    End Sub
    ''' <summary>
    ''' Reads the rights for function 34. Without the read right, the user is told and the form
    ''' closes. Otherwise the update, add and delete rights drive the matching toolbar buttons and
    ''' context menu items, and export is shown only when QuyenExportExcel is set.
    ''' </summary>
    Private Sub Security()
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 34)
        If Not f.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Me.Close()
        Else
            f_SecE = f.U
            f_SecA = f.A
            f_SecD = f.D
            tbManager.Tools.Item("btnAdd").SharedProps.Enabled = f_SecA
            tbManager.Tools.Item("btnEdit").SharedProps.Enabled = f_SecE
            tbManager.Tools.Item("btnDel").SharedProps.Enabled = f_SecD
            T_Add.Enabled = f_SecA
            T_DEL.Enabled = f_SecD
            T_Edit.Enabled = f_SecE
            T_Export.Visible = QuyenExportExcel
        End If
    End Sub
    ''' <summary>
    ''' Applies the current language to the context menu, the toolbar and the form controls. Load
    ''' calls it only when m_Lang is not 1.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ''' <summary>
    ''' Opens a non-modal editor for the language texts of the same menu, toolbar and form.
    ''' </summary>
    Private Sub FormatLang()
        Dim f As FrmFormatLangForm = New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    ''' <summary>
    ''' Rebinds the campaign list while keeping the current choice. It remembers the selected id,
    ''' rebinds, and restores that id if it still exists, or else selects the first row. It then
    ''' loads the campaign, or "-1" when nothing is selected.
    ''' </summary>
    Private Sub Reload()
        Dim ID As String = ""
        If Not cmbList.Value Is Nothing Then ID = CStr(cmbList.Value)
        Dim dtlist As DataTable
        dtlist = b.getList
        cmbList.ValueMember = "s_ID"
        cmbList.DisplayMember = "s_Name"
        cmbList.DataSource = dtlist
        If ID = "" Then
            If Not cmbList Is Nothing Then
                If cmbList.Rows.Count > 0 Then cmbList.Rows(0).Selected = True
            End If
        Else
            ' Single quotes are doubled for the DataTable.Select filter, so an id A'B becomes the
            ' filter s_ID='A''B'. The old id is restored only if a row with that id is still
            ' present.
            If dtlist.Select("s_ID='" & ID.Replace("'", "''") & "'").Length > 0 Then cmbList.Value = ID
        End If
        ' "-1" is passed as the campaign key when the combo has no value, so the grids are bound
        ' for that key rather than left with the previous campaign.
        If cmbList.Value Is Nothing Then
            LoadInfo("-1")
        Else
            LoadInfo(cmbList.Value)
        End If
        dW = Me.Width : dH = Me.Height
        fRe = True
    End Sub
    ''' <summary>
    ''' Depth-first search through the child bands of rParent. Rows with child bands are searched
    ''' recursively, and leaf rows are compared on column ColName. On a match it expands the parent,
    ''' activates the row and sets fFinish, which stops the calls that follow.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        For j = 0 To rParent.ChildBands.Count - 1
            For Each r In rParent.ChildBands(j).Rows
                If Not r.ChildBands Is Nothing Then
                    FindItem(r, ColName, Value)
                Else
                    If r.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        r.Activated = True
                        fFinish = True
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Binds the main grid to the goods rows of campaign s_ID and clears both detail grids. It
    ''' loads the header, and then activates the first row whose s_ID cell equals the key passed in,
    ''' searching nested bands through FindItem.
    ''' </summary>
    Private Sub LoadInfo(ByVal s_ID As String)
        Grid.DataSource = b.LoadInfoProduct(s_ID)
        LoadDetail("", "")
        mInfo = b.getInfo(s_ID, False)
        ' The date pickers change only when a header with an id comes back. For an unknown key
        ' such as "-1" they keep the dates of the previous campaign.
        If Not mInfo Is Nothing AndAlso mInfo.s_ID <> "" Then
            dtFrom.Value = mInfo.d_FromDate
            dtTo.Value = mInfo.d_ToDate
        End If

        Dim DtLevel As DataTable = Nothing
        ' Must be reset before the search, or a match from an earlier load would make FindItem
        ' return at once.
        fFinish = False
        If s_ID <> "" Then
            For Each r In Grid.Rows
                ' A row without child bands is compared directly. Rows with bands are handed to
                ' FindItem, and the outer row is expanded once something below it matches.
                If r.ChildBands Is Nothing Then
                    If r.Cells("s_ID").Value = s_ID Then
                        r.Activated = True
                        Exit Sub
                    End If
                Else
                    FindItem(r, "s_ID", s_ID)
                    If fFinish Then
                        r.ExpandAll()
                        Exit Sub
                    End If
                End If
            Next
        End If
        ' The detail grids are cleared on every load. After that they follow the next selection
        ' change.
        If Grid.Rows.Count = 0 Then
            LoadDetail("", "")
        End If

    End Sub
    ''' <summary>
    ''' Levels are looked up by the detail id alone, and gifts by the detail id together with the
    ''' product id. Passing two empty strings is how callers clear both grids.
    ''' </summary>
    Private Sub LoadDetail(ByVal Detail_ID As String, ByVal Product_ID As String)
        GridLevel.DataSource = b.GetProductLevel(Detail_ID)
        GridEnclose.DataSource = b.GetProductEnclose(Detail_ID, Product_ID)
    End Sub
    ''' <summary>
    ''' Does nothing without the add right. The dialog opened with an empty id returns the new
    ''' campaign id, or an empty string when nothing was saved. On success the list is rebound and
    ''' the new campaign is selected and loaded.
    ''' </summary>
    Private Sub ADDITEM()
        If f_SecA = False Then Exit Sub
        Dim id As String = ""
        Dim f As FrmNewDiscount_Product = New FrmNewDiscount_Product("")
        id = f.ShowDialog(False)
        If id <> "" Then
            cmbList.DataSource = b.getList
            cmbList.Value = id
            LoadInfo(id)
        End If

    End Sub
    ''' <summary>
    ''' Needs the edit right and a non-empty selected campaign. The dialog is preloaded with that
    ''' campaign, and when it returns an id, Reload rebinds everything while keeping the same
    ''' campaign selected.
    ''' </summary>
    Private Sub EDITITEM()
        If f_SecE = False Then Exit Sub
        If cmbList.Value Is Nothing Then Exit Sub
        If cmbList.Value = "" Then Exit Sub
        Dim id As String = ""
        Dim f As New FrmNewDiscount_Product(cmbList.Value)
        f.LoadInfo(cmbList.Value)
        id = f.ShowDialog(True)
        If id <> "" Then
            Reload()
        End If

    End Sub
    ''' <summary>
    ''' Deletes the whole campaign chosen in the combo, after a yes/no confirmation. When m_Lang is
    ''' 1 the fixed prompt is used; otherwise entry 75 of the language table is used with the
    ''' campaign name in parentheses.
    ''' </summary>
    Private Sub DEL()
        If f_SecD = False Then Exit Sub
        If cmbList.Value = "" Then Exit Sub
        If m_Lang = 1 Then
            If ShowMsgYesNo("Có thật sự xóa: " & cmbList.Text & " ?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        Else
            If ShowMsgYesNo(clsLang.getLang(m_Lang, 75) & "(" & cmbList.Text & ")", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If


        ' Only a successful delete logs the event and rebinds the list. On failure the form is
        ' left unchanged.
        If b.DELETEDB(CStr(cmbList.Value)) = True Then
            UpdateEvent(m_UIDLogin, "Xóa đợt chiết khấu - khuyến mãi theo hàng hóa số '" & cmbList.Text & "'", TypeEvents.Deleted, "", "")
            Dim dtlist As DataTable
            dtlist = b.getList
            cmbList.ValueMember = "s_ID"
            cmbList.DisplayMember = "s_Name"
            cmbList.DataSource = dtlist
            ' In this single-line If, the Else part runs both statements. When no campaigns
            ' remain, the value is set to an empty string and the grids are loaded with "-1".
            ' Otherwise the first campaign's id becomes the value.
            If cmbList.Rows.Count > 0 Then cmbList.Value = cmbList.Rows(0).Cells("s_ID").Value Else cmbList.Value = "" : LoadInfo("-1")
        End If

    End Sub

    ''' <summary>
    ''' Opens rptDiscount_Product.rpt from the Reports\MuaHang folder under the startup path. Only
    ''' the company name and address are passed as parameters, and the viewer is shown non-modally.
    ''' </summary>
    Private Sub ViewReport()
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim clsRpt As New ClsReport
        rpt = clsRpt.InitReport(Application.StartupPath & "\Reports\MuaHang\rptDiscount_Product.rpt", True)
        clsRpt.SetParameter(rpt, m_CompanyName, m_CompanyAddress)
        Dim frm As New FrmReport
        frm.rpt.ReportSource = rpt
        frm.Show()
    End Sub

    ''' <summary>
    ''' Hides every column of the campaign list except isSale, shown first and 40 wide, and s_Name,
    ''' shown second. Both columns must exist in the table bound to the combo. The handler returns
    ''' early while no data source is bound.
    ''' </summary>
    Private Sub cmbList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbList.InitializeLayout
        Dim i As Integer
        If cmbList.DataSource Is Nothing Then Exit Sub
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).Columns("isSale").Hidden = False
        e.Layout.Bands(0).Columns("isSale").Header.VisiblePosition = 0
        e.Layout.Bands(0).Columns("isSale").Width = 40
        e.Layout.Bands(0).Columns("isSale").Header.Caption = "Bán"
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên"
    End Sub

    ''' <summary>
    ''' On Enter, text that matches no campaign shows message 1086 and the key is marked handled. A
    ''' valid choice moves focus to dtFrom, and dtFrom's Enter then moves focus to dtTo.
    ''' </summary>
    Private Sub cmbList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbList.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cmbList.IsItemInList = False Then
                ShowMsgMultiLang("Đợt chiết khấu không thuộc danh sách.", 1086)
                e.Handled = True
            Else
                dtFrom.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every change of the chosen campaign reloads the main grid. An empty value loads the "-1" key
    ''' instead.
    ''' </summary>
    Private Sub cmbList_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbList.ValueChanged
        If cmbList.Value = "" Then
            LoadInfo("-1")
        Else
            LoadInfo(cmbList.Value)
        End If
    End Sub

    ''' <summary>
    ''' One-shot flag so that the stored layout and the alternate row colour are applied only the
    ''' first time the layout initializes, not again each time LoadDetail rebinds the grid.
    ''' </summary>
    Dim fGridEnclose As Boolean = False
    Private Sub GridEnclose_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridEnclose.InitializeLayout
        If fGridEnclose Then Exit Sub
        fGridEnclose = True
        GridEnclose.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridEnclose, m_Lang)
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the layout editor for this grid under the form's name.
    ''' </summary>
    Private Sub GridEnclose_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridEnclose.KeyDown
        If (e.Control And e.KeyCode = Keys.Z) Then
            Dim frm As FrmFormatUltraGrid = New FrmFormatUltraGrid(Me.Name, CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), m_Lang)
            frm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Acts on right-clicks only and shows the shared gift and level menu before adjusting it. With
    ''' no active goods row, every item is hidden. Over a non-data row only the add gift goods item
    ''' shows, and a data row is also activated and offered for deletion.
    ''' </summary>
    Private Sub GridEnclose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEnclose.MouseDown


        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Dim rH As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        Dim e1 As Infragistics.Win.UIElement = GridEnclose.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        ' GetContext returns the row under the pointer, or Nothing over empty space. In that case,
        ' while a goods row is active, the item visibility from the previous click stays as it
        ' was.
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = e1.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        Ct_KM_DM.Show(GridEnclose, New Drawing.Point(e.X, e.Y))
        If Not rH Is Nothing Then
            If Not r Is Nothing Then
                If r.Index = -1 Then
                    T_AddProduct.Visible = True
                    T_DeleteItem_KM.Visible = False
                    T_AddNorms.Visible = False
                    HieuchinhToolStripMenuItem.Visible = False
                    T_DeleteItemLevel.Visible = False
                Else
                    r.Activated = True
                    T_AddProduct.Visible = True
                    T_DeleteItem_KM.Visible = True
                    T_AddNorms.Visible = False
                    HieuchinhToolStripMenuItem.Visible = False
                    T_DeleteItemLevel.Visible = False

                End If

            End If
        Else
            T_AddNorms.Visible = False
            T_AddProduct.Visible = False
            HieuchinhToolStripMenuItem.Visible = False
            T_DeleteItemLevel.Visible = False
            T_DeleteItem_KM.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Double-clicking a data row in the level grid opens the level editor for that level's s_ID.
    ''' </summary>
    Private Sub GridLevel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridLevel.DoubleClick
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = GridLevel.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index <> -1 Then EditDinhMucCK(r.Cells("s_ID").Value.ToString)
    End Sub
    Dim fGridLevel As Boolean = False
    Private Sub GridLevel_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridLevel.InitializeLayout
        If fGridLevel Then Exit Sub
        fGridLevel = True
        GridLevel.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridLevel, m_Lang)

    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the layout editor. Ctrl+E exports this grid when the user has the export right,
    ''' which is why the form-level Ctrl+E skips while this grid has focus.
    ''' </summary>
    Private Sub GridLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLevel.KeyDown
        If (e.Control And e.KeyCode = Keys.Z) Then
            Dim frm As FrmFormatUltraGrid = New FrmFormatUltraGrid(Me.Name, CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), m_Lang)
            frm.ShowDialog()
        End If
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then
            ExportExcel(CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), "")
        End If
    End Sub
    ''' <summary>
    ''' Unlike the gift grid, menu visibility here is set for any mouse button, and the menu itself
    ''' opens only on a right-click. Without an active goods row, every item is hidden and the
    ''' handler returns before the menu can open.
    ''' </summary>
    Private Sub GridLevel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridLevel.MouseDown
        Dim rH As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        Dim e1 As Infragistics.Win.UIElement = GridLevel.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = e1.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        If Not rH Is Nothing Then
            If Not r Is Nothing Then
                If r.Index = -1 Then
                    T_AddNorms.Visible = True
                    T_AddProduct.Visible = False
                    HieuchinhToolStripMenuItem.Visible = False
                    T_DeleteItemLevel.Visible = False
                    T_DeleteItem_KM.Visible = False
                Else
                    r.Activated = True
                    T_AddNorms.Visible = True
                    T_AddProduct.Visible = False
                    ' A data row in the level grid enables add, edit and delete of levels, while
                    ' the gift items stay hidden.
                    HieuchinhToolStripMenuItem.Visible = True
                    T_DeleteItemLevel.Visible = True
                    T_DeleteItem_KM.Visible = False
                End If

            End If
        Else
            T_AddNorms.Visible = False
            T_AddProduct.Visible = False
            HieuchinhToolStripMenuItem.Visible = False
            T_DeleteItemLevel.Visible = False
            T_DeleteItem_KM.Visible = False
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Ct_KM_DM.Show(GridLevel, New Drawing.Point(e.X, e.Y))
        End If
        Me.GridLevel.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    Dim fGrid As Boolean = False
    ''' <summary>
    ''' Keeps the detail grids in step with the main grid: the active data row's s_ID and Product_ID
    ''' drive LoadDetail, and anything else clears both grids.
    ''' </summary>
    Private Sub Grid_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grid.AfterSelectChange
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If Not r Is Nothing AndAlso r.Index <> -1 Then
            LoadDetail(r.Cells("s_ID").Value.ToString, r.Cells("Product_ID").Value.ToString)
        Else
            LoadDetail("", "")
        End If
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        ' Column filters in the main grid default to a contains match instead of the grid's own
        ' default operator.
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.F Then
                Dim f As FrmFind = New FrmFind(Grid, m_Lang)
                f.ShowDialog()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Right-clicks only. Every item is first re-enabled according to the rights. Over empty space
    ''' or a non-data row, the row actions are turned off, and with no rows at all the list actions
    ''' are also off. A data row is selected and activated before the menu opens.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Me.T_Add.Enabled = f_SecA
        T_Edit.Enabled = f_SecE
        T_DEL.Enabled = f_SecD
        T_Refresh.Enabled = True
        T_SelectAll.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_Export.Enabled = True
        T_CreateDis.Enabled = True
        Dim rH As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        Dim e1 As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(New Drawing.Point(e.X, e.Y))
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = e1.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        If e.Button <> Windows.Forms.MouseButtons.Right Then
            If Not Grid.Selected Is Nothing AndAlso Grid.Selected.Rows.Count > 1 Then Grid.Selected.Rows.Clear()
            If r Is Nothing Then Exit Sub
        Else
            If r Is Nothing OrElse r.Index = -1 Then
                T_Edit.Enabled = False
                T_DEL.Enabled = False
                T_CreateDis.Enabled = False
                If Grid.Rows.Count < 1 Then
                    T_SelectAll.Enabled = False
                    T_Export.Enabled = False
                    T_Search.Enabled = False
                    T_Print.Enabled = False

                End If
            Else
                ' A non-data row, such as a group-by row, ends the handler without opening the
                ' menu.
                If Not r.IsDataRow Then Exit Sub
                r.Selected = True : r.Activated = True
                rH = r
            End If
            ctMenu.Show(Grid, New Drawing.Point(e.X, e.Y))
        End If


    End Sub
    ''' <summary>
    ''' Needs an active data row and the edit right, and shows message 1090 without that right. It
    ''' then edits the campaign selected in the combo, not the clicked goods row.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then Return
        If f_SecE = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền hiệu chỉnh !", 1090)
            Return
        End If
        EDITITEM()
    End Sub
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub
    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        EDITITEM()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    Private Sub XuấtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    Private Sub TìmKiếmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As FrmFind = New FrmFind(Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub ĐiềuChỉnhHiểnThịToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As FrmFormatUltraGrid = New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub
    Private Sub T_AddNorms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddNorms.Click
        EditDinhMucCK("")
    End Sub
    ''' <summary>
    ''' Linear search that returns the position of the first level whose i_Ordinal equals Ordinal,
    ''' or -1 if none matches. For example, ordinals 3, 5 and 7 searched for 5 give 1.
    ''' </summary>
    Private Function getindexArrDisLevel(ByVal ArrDisLevel As IList(Of MPR_Discount_ProductDetail_Level), ByVal Ordinal As Integer) As Integer
        Dim i As Integer = 0
        For Each m As MPR_Discount_ProductDetail_Level In ArrDisLevel
            If m.i_Ordinal = Ordinal Then Return i
            i = i + 1
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Same position search over gift items: the first match on i_Ordinal wins, and -1 means not
    ''' found.
    ''' </summary>
    Private Function getindexArrDisEnclose(ByVal ArrDisLevel As IList(Of MPR_Discount_ProductDetail_Enclose), ByVal Ordinal As Integer) As Integer
        Dim i As Integer = 0
        For Each m As MPR_Discount_ProductDetail_Enclose In ArrDisLevel
            If m.i_Ordinal = Ordinal Then Return i
            i = i + 1
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Needs a loaded campaign, an active goods row and edit rights. The gift list passed to the
    ''' form is the same list saved when the form returns True. Any exception ends the action
    ''' and its message is shown.
    ''' </summary>
    Private Sub T_AddProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddProduct.Click
        Try
            If Not mInfo Is Nothing AndAlso mInfo.s_ID <> "" Then
            Else
                Exit Sub
            End If
            Dim r As UltraGridRow
            r = Me.Grid.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then Exit Sub
            If f_SecE = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            ' The goods row's s_ID keys the gift list, and Product_ID is handed to the gift form
            ' and reused to reload the detail grids after a save.
            Dim ID As String = r.Cells("s_ID").Value.ToString
            Dim Product_ID As String = r.Cells("Product_ID").Value.ToString
            Dim i_Quatity As Double = IsNull(r.Cells("f_Quantity").Value, 0)
            Dim ArrEnclose As IList(Of MPR_Discount_ProductDetail_Enclose) = b.getInfoKM(ID)

            Dim f As New FrmDiscount_Product_Enclose(ArrEnclose, Product_ID)
            If f.showForm = True Then
                ' Saving happens only when the form returns True, and the grids are reloaded only
                ' when the save reports success.
                If b.UpdateKM(ID, ArrEnclose) = True Then
                    LoadDetail(ID, Product_ID)
                End If
            End If

        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the active level row by its own s_ID, with no confirmation. It needs an active goods
    ''' row, an active level row and the edit right, and then reloads the details of that goods row.
    ''' </summary>
    Private Sub XoaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DeleteItemLevel.Click
        Try
            If Grid.ActiveRow Is Nothing Then Exit Sub
            If Grid.ActiveRow.Index = -1 Then Exit Sub
            Dim discount_Id As String = Grid.ActiveRow.Cells("s_ID").Value.ToString
            Dim Product_ID As String = Grid.ActiveRow.Cells("Product_ID").Value.ToString
            Dim r As UltraGridRow = GridLevel.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then Exit Sub
            If f_SecE = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            If b.Delete_Item_Level(r.Cells("s_ID").Value.ToString) = True Then
                LoadDetail(discount_Id, Product_ID)
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    Private Sub HieuchinhToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HieuchinhToolStripMenuItem.Click
        Dim r As UltraGridRow = GridLevel.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        EditDinhMucCK(r.Cells("s_ID").Value.ToString)
    End Sub
    ''' <summary>
    ''' An empty ID opens the level editor for a new level. Otherwise the level with that s_ID is
    ''' looked up in the list loaded for the active goods row. The editor returns the saved level,
    ''' and Nothing means nothing is reloaded.
    ''' </summary>
    Private Sub EditDinhMucCK(ByVal ID As String)
        Try
            If Not mInfo Is Nothing AndAlso mInfo.s_ID <> "" Then
            Else
                Exit Sub
            End If
            Dim r As UltraGridRow
            r = Me.Grid.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then Exit Sub
            If f_SecE = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim discount_Id As String = r.Cells("s_ID").Value.ToString
            Dim Product_ID As String = r.Cells("Product_ID").Value.ToString
            Dim ArrLevel As IList(Of MPR_Discount_ProductDetail_Level) = b.getInfoLevel(discount_Id)
            Dim tmp As MPR_Discount_ProductDetail_Level = Nothing
            Dim bChange As Boolean = False
            If ID <> "" Then
                For Each tmp In ArrLevel
                    If tmp.s_ID = ID Then
                        bChange = True
                        Exit For
                    End If
                Next
            End If
            ' After a For Each that finds no match, tmp still holds the last element, so it is
            ' reset here. Otherwise an unmatched id would open the editor on the wrong level.
            If Not bChange Then
                tmp = Nothing
            End If
            Dim f As New FrmDiscount_Product_Level()
            Dim m As MPR_Discount_ProductDetail_Level = f.ShowForm(discount_Id, tmp)
            If Not m Is Nothing Then
                LoadDetail(discount_Id, Product_ID)
            End If

        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the active gift row by its own s_ID, with no confirmation, after the same goods row
    ''' and edit right checks as the level delete, and then reloads the details.
    ''' </summary>
    Private Sub Xoa_KMHHToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DeleteItem_KM.Click
        Try
            If Grid.ActiveRow Is Nothing Then Exit Sub
            If Grid.ActiveRow.Index = -1 Then Exit Sub
            Dim discount_Id As String = Grid.ActiveRow.Cells("s_ID").Value.ToString
            Dim Product_ID As String = Grid.ActiveRow.Cells("Product_ID").Value.ToString
            Dim r As UltraGridRow = GridEnclose.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then Exit Sub
            If f_SecE = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            If b.detail_Item_KM(r.Cells("s_ID").Value.ToString) = True Then
                LoadDetail(discount_Id, Product_ID)
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Reload()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
    ''' <summary>
    ''' Maps the toolbar keys btnAdd, btnEdit, btnDel and btnRefresh to the same routines as the
    ''' menu and the shortcuts. Any other key is ignored.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim k As String = e.Tool.Key
        If k = "btnAdd" Then
            ADDITEM()
        ElseIf k = "btnEdit" Then
            EDITITEM()
        ElseIf k = "btnDel" Then
            DEL()
        ElseIf k = "btnRefresh" Then
            T_Refresh.PerformClick()
        End If
    End Sub

    Private Sub dtFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtFrom.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtTo.Focus()
        End If
    End Sub
    Private Sub dtTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtTo.KeyDown
        If e.KeyCode = Keys.Enter Then

        End If
    End Sub

    ''' <summary>
    ''' Opens the level editor for a new level of the active goods row, exactly as T_AddNorms does.
    ''' </summary>
    Private Sub T_CreateDis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CreateDis.Click
        EditDinhMucCK("")
    End Sub

    ''' <summary>
    ''' Imports gift goods into the whole chosen campaign from an Excel sheet. The active goods row
    ''' is remembered first so that its details can be reloaded afterwards, and with no active row
    ''' the details are cleared.
    ''' </summary>
    Private Sub T_ImportKM_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ImportKM_Add.Click
        Try
            If cmbList.Value Is Nothing Then Exit Sub
            If f_SecE = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim r As UltraGridRow = Grid.ActiveRow
            Dim s_ID As String = "", Product_ID As String = ""
            If Not r Is Nothing AndAlso r.Index <> -1 Then
                s_ID = r.Cells("s_ID").Value.ToString
                Product_ID = r.Cells("Product_ID").Value.ToString
            End If
            ' The prompt lists the expected columns in order: sold goods code, gift goods code and
            ' gift quantity.
            Dim str As String = "File Excel phải có định dạng theo thứ tự sau:"
            str = str & vbCrLf & "Cột 1: Mã hàng bán"
            str = str & vbCrLf & "Cột 2: Mã hàng tặng"
            str = str & vbCrLf & "Cột 3: Số lượng tặng"
            ShowMsgInfo(str, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            ' A Nothing table ends the import silently. Fewer than three columns is rejected, and
            ' extra columns are not checked here.
            If dt Is Nothing Then Exit Sub
            If dt.Columns.Count < 3 Then
                ShowMsg("File không đúng cấu trúc!", "Thông báo")
                Exit Sub
            End If
            If b.ImportHangKM_Kemtheo(CStr(cmbList.Value), dt) Then
                ShowMsgInfo("Done", "Thông báo")
                LoadDetail(s_ID, Product_ID)
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Imports discount levels into the chosen campaign. It needs the edit right and a sheet of at
    ''' least five columns: sold goods code, sold quantity, discount percent, discount amount and
    ''' attached gift. The details of the remembered goods row are reloaded after a successful
    ''' import.
    ''' </summary>
    Private Sub T_ImportLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ImportLevel.Click
        Try
            If cmbList.Value Is Nothing Then Exit Sub
            If f_SecE = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim r As UltraGridRow = Grid.ActiveRow
            Dim s_ID As String = "", Product_ID As String = ""
            If Not r Is Nothing AndAlso r.Index <> -1 Then
                s_ID = r.Cells("s_ID").Value.ToString
                Product_ID = r.Cells("Product_ID").Value.ToString
            End If
            Dim str As String = "File Excel phải có định dạng theo thứ tự sau:"
            str = str & vbCrLf & "Cột 1: Mã hàng bán"
            str = str & vbCrLf & "Cột 2: Số lượng bán"
            str = str & vbCrLf & "Cột 3: CK(%)"
            str = str & vbCrLf & "Cột 4: CK tiền"
            str = str & vbCrLf & "Cột 5: KM kèm theo"
            ShowMsgInfo(str, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()
            If dt Is Nothing Then Exit Sub
            If dt.Columns.Count < 5 Then
                ShowMsg("File không đúng cấu trúc!", "Thông báo")
                Exit Sub
            End If
            If b.ImportLevel(CStr(cmbList.Value), dt) Then
                ShowMsgInfo("Done", "Thông báo")
                LoadDetail(s_ID, Product_ID)
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

End Class
