' The form loads products with columns for the chosen price levels, lets the user edit prices and
' discounts in Grid, bulk-apply discounts, import values from a spreadsheet, flag rows whose net
' purchase cost exceeds a net selling price, and save through cls.UpdateChangePrice. Price levels
' are listed in GridLevelPrice. ViewData copies the level rows whose IsSelect is True into
' tbSelect and then loads the matching product table into Grid. Grid's layout, Import, the check
' button and Save all loop over tbSelect, so ViewData must run before any of them. Most edit paths
' set IsSelect True on each product row they touch, and the branch and group combos only filter
' the product table's DefaultView.
Imports TorbeVia.Ulti
Imports System.Threading
Imports TorbeVia
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Public Class frmUpdatePrice
    ''' <summary>
    ''' cls supplies the branch, group, level and product lists and performs the save; its
    ''' _errorRaise event and bPro's both go to the single handler below.
    ''' </summary>
    Private WithEvents cls As New B_CapNhatGia
    Private WithEvents bPro As New BProduct
    ''' <summary>
    ''' Progress window for imports; T_Import_Click closes it and sets it to Nothing afterwards, so
    ''' ShowProgress builds a new one each time.
    ''' </summary>
    Private frm As New FrmProcess
    ''' <summary>
    ''' Worker thread that only repaints frm while Import blocks the UI thread; T_Import_Click
    ''' starts it and aborts it.
    ''' </summary>
    Private thread As Threading.Thread
    Private fGridLevelPrice As Boolean = False
    ''' <summary>
    ''' Cleared while ViewData reloads the grid and set again only after a successful load, so it
    ''' stays False if the load throws.
    ''' </summary>
    Private f_CellUpdate As Boolean = False

#Region "Form Event"
    ''' <summary>
    ''' Both business objects raise errors here, and the text is shown unchanged in a message box.
    ''' </summary>
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise, bPro._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frmUpdatePrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F5 and F2 go through PerformClick, so they act exactly like clicking View and Save.
        If e.KeyCode = Keys.F5 Then bntView.PerformClick()
        If e.KeyCode = Keys.F2 Then bntSAVE.PerformClick()
        ' Ctrl+L opens the editor for this form's language texts.
        If e.Control And e.KeyCode = Keys.L Then FormatLang()
    End Sub
    ''' <summary>
    ''' Order matters: LoadList must fill GridLevelPrice before ViewData reads its ticked IsSelect
    ''' rows. Save is enabled only when the permission lookup for the logged-in user returns U as
    ''' True.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If m_Lang <> 1 Then
            LoadLang()
        End If
        SetInfoTitle(Me, "")
        LoadList()
        ViewData()
        AddHandler Grid.KeyDown, AddressOf GridKeyDown
        bntSAVE.Enabled = getPermitFunc(m_UIDLogin, 42).U

    End Sub
#End Region
    ''' <summary>
    ''' Show followed by Refresh paints the window at once, because the UI thread is about to block
    ''' inside Import.
    ''' </summary>
    Private Sub ShowProgress(ByVal strTitle As String)
        If frm Is Nothing Then
            frm = New FrmProcess
        End If
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        frm.Refresh()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. While that thread is running, it queues frm.Refresh on the form's
    ''' own thread every 200 ms. BeginInvoke is used because it does not wait for the busy UI
    ''' thread, and exceptions raised here are caught.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            While thread IsNot Nothing AndAlso thread.ThreadState = Threading.ThreadState.Running
                If frm IsNot Nothing Then
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception
        End Try
    End Sub

    Private Function CheckView() As Boolean
        ' Always True, so ViewData never stops at this check.
        Return True
    End Function

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New System.Windows.Forms.ContextMenuStrip() {Me.ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(New System.Windows.Forms.ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Both combos display s_Name, take s_ID as their value and preselect their first row. With
    ''' more than 50 levels every IsSelect is cleared, so nothing loads until the user ticks levels.
    ''' For example, 60 levels give none ticked, while 10 levels keep IsSelect as returned and the
    ''' splitter is toggled.
    ''' </summary>
    Private Sub LoadList()
        cboBranch.DisplayMember = "s_Name"
        cboBranch.ValueMember = "s_ID"
        cboBranch.DataSource = cls.getBranch()
        If cboBranch.DataSource IsNot Nothing Then
            If cboBranch.Rows.Count > 0 Then cboBranch.Rows(0).Selected = True
        End If

        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = cls.getListGroup(True)
        If cboGroup.DataSource IsNot Nothing Then
            If cboGroup.Rows.Count > 0 Then cboGroup.Rows(0).Selected = True
        End If

        Dim tb As DataTable = cls.getListApply
        If tb IsNot Nothing AndAlso tb.Rows.Count > 50 Then
            For Each r As DataRow In tb.Rows
                r("IsSelect") = False
            Next
        Else
            Me.CollapsibleSplitter1.ToggleState()
        End If
        GridLevelPrice.DataSource = tb
    End Sub
    ''' <summary>
    ''' Snapshot of the level rows that were ticked at the last ViewData, with the level table's
    ''' schema. Ticking levels later has no effect until View runs again, because every level loop
    ''' reads this table.
    ''' </summary>
    Private tbSelect As DataTable = Nothing
    ''' <summary>
    ''' Reads the first table of a chosen Excel file and matches its columns to grid columns by
    ''' header caption rather than key. It then writes the values onto product rows found by
    ''' s_Product_ID. Only the product code column is required.
    ''' </summary>
    Private Sub Import()
        Try
            Dim tbDB As DataTable = Grid.DataSource
            If tbDB Is Nothing Then
                ShowMsg("Bạn chưa chọn xem dữ liệu", "Thông báo")
                Return
            End If
            Dim ds As DataSet = ModExportExcel.ImportExcel2("")
            If ds Is Nothing Then Return
            ' The file is matched by the grid's captions. These are the same texts T_Export writes
            ' as headers, with line breaks turned into "_".
            Dim strMaHang As String = Grid.DisplayLayout.Bands(0).Columns("s_Product_ID").Header.Caption
            Dim strPrice As String = Grid.DisplayLayout.Bands(0).Columns("m_UnitPrice").Header.Caption
            Dim strDiscountSell As String = Grid.DisplayLayout.Bands(0).Columns("f_Discount").Header.Caption
            Dim strPriceBuy As String = Grid.DisplayLayout.Bands(0).Columns("m_UnitPurchase").Header.Caption
            Dim strDiscountBuy As String = Grid.DisplayLayout.Bands(0).Columns("f_DiscountBuy").Header.Caption
            Dim tb As DataTable = ds.Tables(0)
            If Not tb.Columns.Contains(strMaHang) Then
                ShowMsg("File import không có cột '" & strMaHang & "'", "Thông báo")
                Return
            End If

            ' tbCOl maps a grid column key (ID) to a file header (Text). Each of the four base
            ' columns joins only when it is visible in Grid and also present in the file.
            Dim tbCOl As New DataTable
            tbCOl.Columns.Add("ID")
            tbCOl.Columns.Add("Text")

            If Not Grid.DisplayLayout.Bands(0).Columns("m_UnitPrice").Hidden AndAlso tb.Columns.Contains(strPrice) Then
                tbCOl.Rows.Add("m_UnitPrice", strPrice)
            End If
            If Not Grid.DisplayLayout.Bands(0).Columns("f_Discount").Hidden AndAlso tb.Columns.Contains(strDiscountSell) Then
                tbCOl.Rows.Add("f_Discount", strDiscountSell)
            End If
            If Not Grid.DisplayLayout.Bands(0).Columns("m_UnitPurchase").Hidden AndAlso tb.Columns.Contains(strPriceBuy) Then
                tbCOl.Rows.Add("m_UnitPurchase", strPriceBuy)
            End If
            If Not Grid.DisplayLayout.Bands(0).Columns("f_DiscountBuy").Hidden AndAlso tb.Columns.Contains(strDiscountBuy) Then
                tbCOl.Rows.Add("f_DiscountBuy", strDiscountBuy)
            End If

            ' For each loaded level, its price column (key s_ID) and its discount column ("f_" +
            ' s_ID) are mapped whether or not they are hidden. For example, a caption "Price" +
            ' newline + "A.1" becomes "Price_A#1" before it is looked up in the file.
            For Each r As DataRow In tbSelect.Rows
                Dim strID As String = r("s_ID").ToString
                Dim strPrefix As String = "f_" + r("s_ID").ToString
                Dim strCaptionHeader As String = Grid.DisplayLayout.Bands(0).Columns(strID).Header.Caption.Replace(vbNewLine, "_")
                strCaptionHeader = strCaptionHeader.Replace(".", "#")
                If tb.Columns.Contains(strCaptionHeader) Then
                    tbCOl.Rows.Add(strID, strCaptionHeader)
                End If
                strCaptionHeader = Grid.DisplayLayout.Bands(0).Columns(strPrefix).Header.Caption.Replace(vbNewLine, "_")
                strCaptionHeader = strCaptionHeader.Replace(".", "#")

                If tb.Columns.Contains(strCaptionHeader) Then
                    tbCOl.Rows.Add(strPrefix, strCaptionHeader)
                End If
            Next

            ' Stops before any product row is touched when no column could be mapped.
            If tbCOl.Rows.Count = 0 Then
                ShowMsg("File import không có cột mức giá nào", "Thông báo")
                Return
            End If

            Dim tbError As New DataTable
            tbError.Columns.Add("mahang")
            tbError.Columns("mahang").Caption = "Mã hàng"
            tbError.Columns.Add("Note")
            tbError.Columns("Note").Caption = "Ghi chú"

            ' Blank codes are skipped without a note, and codes not found in the table are listed
            ' in tbError. If a code matches several rows, only the first is updated. An empty file
            ' cell writes DBNull over the grid value.
            For Each r As DataRow In tb.Rows
                Dim strMa As String = r(strMaHang).ToString
                If strMa = "" Then
                Else
                    ' Single quotes are doubled so a code such as O'B stays a valid filter
                    ' literal.
                    Dim arDB() As DataRow = tbDB.Select("s_Product_ID='" & strMa.Replace("'", "''") & "'")
                    If arDB.Length = 0 Then
                        Dim r1 As DataRow = tbError.NewRow
                        r1("mahang") = strMa
                        r1("Note") = "Mã hàng: '" & strMa & "' -> Không nằm trong danh sách"
                        tbError.Rows.Add(r1)
                    Else
                        For Each r2 As DataRow In tbCOl.Rows
                            Dim strIDColumn As String = r2("ID").ToString
                            Dim strCaption As String = r2("Text").ToString
                            ' A mapped key missing from the product table is skipped rather than
                            ' throwing.
                            If tb.Columns.Contains(strCaption) AndAlso tbDB.Columns.Contains(strIDColumn) Then
                                arDB(0)(strIDColumn) = r(strCaption)
                                arDB(0)("isSelect") = True
                            End If
                        Next
                    End If
                End If
            Next
            ' The changes exist only in the DataTable until Save, and this refresh redraws the
            ' rows from it.
            Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
            ShowMsgInfo("Thực hiện import xong!" & vbNewLine & "Nhấn 'Lưu' để ghi nhận dữ liệu", "Thông báo")
            If tbError.Rows.Count > 0 Then
                Dim f As New frmDataView(tbError, "ImportPrice", "Các mặt hàng không hợp lệ")
                f.ShowDialog()
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    ''' <summary>
    ''' Apply writes the level's CK value into that level's "f_" column for every table row,
    ''' including rows hidden by the group filter. Apply2 writes it only to rows whose X is True. A
    ''' null CK is written as 0.
    ''' </summary>
    Private Sub GridLevelPrice_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridLevelPrice.ClickCellButton
        Dim RowActive As UltraGridRow = GridLevelPrice.ActiveRow
        If RowActive Is Nothing OrElse RowActive.Index = -1 Then Exit Sub

        Dim strID As String = RowActive.Cells("s_ID").Value.ToString
        Dim strName As String = RowActive.Cells("s_Name").Value.ToString
        Dim f_CK As Double = IsNull(RowActive.Cells("CK").Value, 0)
        Select Case e.Cell.Column.Key
            Case "Apply"
                If ShowMsgYesNo("Thực hiện điều chỉnh CK tất cả các mặt hàng trong mức giá: [" & strName & "]?", "Thông báo") <> Windows.Forms.DialogResult.Yes Then Exit Select
                Dim cKey As String = "f_" + strID
                Dim tb As DataTable = Grid.DataSource
                ' A level ticked after the last View has no column in the product table, so
                ' nothing changes and no Done message appears.
                If Not tb.Columns.Contains(cKey) Then Exit Select
                For Each r As DataRow In tb.Rows
                    r(cKey) = f_CK
                    r("IsSelect") = True
                Next
                Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
                ShowMsgInfo("Done", "Thông báo")
            Case "Apply2"
                If ShowMsgYesNo("Thực hiện điều chỉnh CK cho những mặt hàng đang chọn trong mức giá: [" & strName & "]?", "Thông báo") <> Windows.Forms.DialogResult.Yes Then Exit Select
                ApplySelected(strID, f_CK)
                Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
                ShowMsgInfo("Done", "Thông báo")
        End Select
    End Sub
    ''' <summary>
    ''' Writes CK into the "f_" column of the given level and sets IsSelect on every row whose X is
    ''' True. UpdateData first commits a pending cell edit, so a tick made just now is already in
    ''' the DataTable when Select runs. Rows hidden by the DefaultView filter are included.
    ''' </summary>
    Private Sub ApplySelected(ByVal s_ID As String, ByVal CK As Double)
        Dim cKey As String = "f_" + s_ID
        Grid.UpdateData()
        Dim tb As DataTable = Grid.DataSource
        If Not tb.Columns.Contains(cKey) Then Exit Sub
        Dim ar() As DataRow = tb.Select("X=True")
        For Each r As DataRow In ar
            r(cKey) = CK
            r("IsSelect") = True
        Next
    End Sub
    Private Sub GridLevelPrice_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridLevelPrice.InitializeLayout
        ' Runs only once per form instance, so the setup below is not repeated on later layout
        ' events.
        If fGridLevelPrice Then
            Exit Sub
        End If
        fGridLevelPrice = True
        GridLevelPrice.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            ' Everything is hidden first, and only IsSelect (editable) and s_Name are shown again.
            ' FormatGridFromDB runs last, so any stored layout overrides these settings.
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).Columns("IsSelect").Hidden = False
        e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("IsSelect").Header.Caption = "Chọn"

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Mức giá"
        clsuf.FormatGridFromDB(Me.Name, GridLevelPrice, m_Lang)
    End Sub
    Private Sub GridLevelPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLevelPrice.KeyDown
        ' Ctrl+Z opens the grid layout editor stored under this form's name.
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, DirectCast(sender, UltraGrid), m_Lang)
            f.ShowDialog()
        End If
    End Sub
    Private Sub Grid_AfterCellUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate

    End Sub
    ''' <summary>
    ''' Any cell edit marks its row IsSelect True. Edits to X are excluded, so ticking X alone does
    ''' not mark the row as changed. CellChange fires while typing, before the value is committed.
    ''' </summary>
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        Dim r As UltraGridRow = e.Cell.Row
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        If e.Cell.Column.Key = "X" Then Exit Sub
        If Not e.Cell.Row.Cells("IsSelect").Value Then
            e.Cell.Row.Cells("IsSelect").Value = True
        End If
    End Sub
    ''' <summary>
    ''' Opens the product editor for the row's s_ID. If it returns a non-empty code, the product is
    ''' reloaded through bPro and its base prices and discounts are copied into the row. This path
    ''' does not set IsSelect, and any exception is ignored.
    ''' </summary>
    Private Sub Grid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow

        Try
            Dim RowActive As UltraGridRow = Grid.ActiveRow
            ' Kiem tra dong hien tai
            If RowActive Is Nothing OrElse RowActive.Index = -1 Then Exit Sub

            Dim f As New FrmNewProduct
            f.LoadInfo(CStr(RowActive.Cells("s_ID").Value))
            f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            f.tbManager.Tools("btnSave").SharedProps.Enabled = False
            f.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Dim SoPhieuKho As String = f.ShowDialog(True)
            If SoPhieuKho <> "" Then
                Dim p As MProduct = bPro.getInfo(SoPhieuKho, False)
                RowActive.Cells("s_Product_ID").Value = p.s_Product_ID
                RowActive.Cells("s_Name").Value = p.s_Name
                RowActive.Cells("m_UnitPrice").Value = p.m_UnitPrice
                RowActive.Cells("m_UnitPurchase").Value = p.m_UnitPurchase
                RowActive.Cells("f_Discount").Value = p.f_Discount
                RowActive.Cells("f_DiscountBuy").Value = p.f_DiscountBuy
                ' Commits the copied values from the grid row to the underlying DataRow.
                RowActive.Update()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Hides the group and ID columns, applies stored formatting, and then pins isSelect, code and
    ''' name to the left. For each level in tbSelect, three columns keyed "&lt;id&gt;",
    ''' "f_&lt;id&gt;" and "f2_&lt;id&gt;" must exist in the product table, or the lookup throws.
    ''' This works because ViewData sets tbSelect before it assigns DataSource.
    ''' </summary>
    Private Sub GridReport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        e.Layout.Override.WrapHeaderText = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("s_ProductGroupID").Hidden = True
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)

        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        e.Layout.UseFixedHeaders = True
        e.Layout.Override.FixedHeaderAppearance.BackColor = Color.LightYellow
        e.Layout.Override.FixedHeaderAppearance.ForeColor = Color.Blue
        e.Layout.Override.FixedCellAppearance.BackColor = Color.LightYellow
        e.Layout.Override.FixedCellAppearance.ForeColor = Color.Blue
        e.Layout.Override.FixedCellSeparatorColor = Color.Red
        e.Layout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Image
        e.Layout.Bands(0).Columns("isSelect").Header.Fixed = True
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Fixed = True
        e.Layout.Bands(0).Columns("s_Name").Header.Fixed = True

        For Each rr As DataRow In tbSelect.Rows
            Dim strID As String = rr("s_ID").ToString
            e.Layout.Bands(0).Columns(strID).Header.Appearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns(strID).CellAppearance.TextHAlign = HAlign.Right
            ' "#,##0" shows 1234567.8 as 1,234,568, while the discount formats keep up to four
            ' decimals, so 2.5 shows as 2.5.
            e.Layout.Bands(0).Columns(strID).Format = "#,##0"
            e.Layout.Bands(0).Columns(strID).CellClickAction = CellClickAction.Edit
            e.Layout.Bands(0).Columns(strID).CellAppearance.BackColor = Color.MistyRose
            e.Layout.Bands(0).Columns(strID).TabStop = True

            strID = "f_" + rr("s_ID").ToString
            e.Layout.Bands(0).Columns(strID).Header.Appearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns(strID).CellAppearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns(strID).Format = "#,##0.####"
            e.Layout.Bands(0).Columns(strID).CellClickAction = CellClickAction.Edit
            e.Layout.Bands(0).Columns(strID).CellAppearance.BackColor = Color.MistyRose
            e.Layout.Bands(0).Columns(strID).TabStop = True


            strID = "f2_" + rr("s_ID").ToString
            e.Layout.Bands(0).Columns(strID).Header.Appearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns(strID).CellAppearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns(strID).Format = "#,##0.####"
            e.Layout.Bands(0).Columns(strID).CellClickAction = CellClickAction.Edit
            e.Layout.Bands(0).Columns(strID).CellAppearance.BackColor = Color.MistyRose
            e.Layout.Bands(0).Columns(strID).TabStop = True
        Next

    End Sub
    ''' <summary>
    ''' Handles KeyDown despite its name. Ctrl+Z opens the layout editor and Ctrl+A passes the grid
    ''' to SelectAll.
    ''' </summary>
    Private Sub GridReport_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, DirectCast(sender, UltraGrid), m_Lang)
            f.ShowDialog()
        ElseIf e.Control AndAlso e.KeyCode = Keys.A Then
            SelectAll(DirectCast(sender, UltraGrid))
        End If
    End Sub
    ''' <summary>
    ''' Every click first re-enables Import and Export and then finds the row under the pointer. A
    ''' click on empty space disables both when the grid has no rows. A right-click on a data row
    ''' activates and selects it before the menu opens, and a right-click on empty space still opens
    ''' the menu.
    ''' </summary>
    Private Sub GridReport_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        T_Import.Enabled = True
        T_Export.Enabled = True

        ' Tim dong chuot bam
        Dim UIE As Infragistics.Win.UltraWinGrid.UltraGridUIElement
        Dim element As Infragistics.Win.UIElement
        Dim RowActive As Infragistics.Win.UltraWinGrid.UltraGridRow

        UIE = Grid.DisplayLayout.UIElement
        element = UIE.ElementFromPoint(New Point(e.X, e.Y))
        RowActive = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))

        If RowActive Is Nothing OrElse Not RowActive.IsDataRow OrElse RowActive.Index = -1 Then
            If Grid.Rows.Count < 1 Then
                T_Export.Enabled = False
                T_Import.Enabled = False
            End If
        Else
            If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
            RowActive.Activated = True
            RowActive.Selected = True
        End If
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' Builds an IN list of N'...' literals from the ticked level IDs, with quotes doubled. For
    ''' example, IDs A and O'B give (N'A',N'O''B'), and no ticks give ('-1'). The list is passed to
    ''' DanhsachHanghoa, and FilterGroup then reapplies the combo filters to the new table.
    ''' </summary>
    Private Sub ViewData()
        Try
            f_CellUpdate = False
            ' Commits a pending IsSelect tick in the level grid before it is read with Select.
            GridLevelPrice.UpdateData()
            If Not CheckView() Then Return
            Dim tbGridlevel As DataTable = GridLevelPrice.DataSource
            ' Copy followed by Clear keeps the level table's schema, so ImportRow can take the
            ' ticked rows.
            tbSelect = tbGridlevel.Copy
            tbSelect.Clear()
            Dim strSelect As String = ""
            Dim ar() As DataRow = tbGridlevel.Select("IsSelect=True")
            For Each r As DataRow In ar
                If strSelect = "" Then
                    strSelect = "N'" + r("s_ID").ToString.Replace("'", "''") + "'"
                Else
                    strSelect &= ",N'" + r("s_ID").ToString.Replace("'", "''") + "'"
                End If
                tbSelect.ImportRow(r)
            Next
            If strSelect = "" Then
                strSelect = "('-1')"
            Else
                strSelect = "(" & strSelect & ")"
            End If
            Grid.DataSource = cls.DanhsachHanghoa(strSelect)
            FilterGroup()
            f_CellUpdate = True
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntView.Click
        ViewData()
    End Sub
    ''' <summary>
    ''' Commits pending edits and then hands the whole product table, tbSelect and the user ID to
    ''' UpdateChangePrice. Nothing is saved before a View has loaded both tables.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bntSAVE.Click
        Grid.UpdateData()
        Dim tbChange As DataTable = Grid.DataSource
        If tbChange Is Nothing Then
            ShowMsg("Không có thông tin", "Thông báo")
            Exit Sub
        End If
        If tbSelect Is Nothing Then Exit Sub
        If cls.UpdateChangePrice(tbSelect, tbChange, m_UIDLogin) Then
            ShowMsgInfo("Đã lưu dữ liệu", "Thông báo")
        End If
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        bntView.PerformClick()
    End Sub

    ''' <summary>
    ''' Import runs on the UI thread, and the worker thread only repaints the progress window.
    ''' Afterwards the window is closed and cleared and the worker is aborted.
    ''' </summary>
    Private Sub T_Import_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Import.Click
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        thread = New Threading.Thread(AddressOf ProgressRefresh)
        thread.Start()
        Import()
        If Not frm Is Nothing Then frm.Close()
        frm = Nothing

        If Not thread Is Nothing Then
            thread.Abort()
            thread = Nothing
        End If
    End Sub
    Private Sub T_ExportExellAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ExportExellAll.Click
        ExportExcel(Grid, "")
    End Sub
    ''' <summary>
    ''' Exports only rows whose X is True. Select runs on the table, so X-ticked rows hidden by the
    ''' group filter are included as well.
    ''' </summary>
    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        Dim tb As DataTable = Grid.DataSource
        If tb Is Nothing Then Exit Sub
        Dim tbNew As DataTable = tb.Copy
        tbNew.Clear()
        Dim arr As DataRow() = tb.Select("X=True")
        For Each r As DataRow In arr
            tbNew.ImportRow(r)
        Next
        GridExport.DataSource = tbNew
        ' tbNew is a copy of the grid table, so column indexes line up. Index 0 is skipped and
        ' keeps GridExport's own settings. Captions lose their line breaks here, which is the form
        ' Import looks for.
        For i As Integer = 1 To Grid.DisplayLayout.Bands(0).Columns.Count - 1
            GridExport.DisplayLayout.Bands(0).Columns(i).Hidden = Grid.DisplayLayout.Bands(0).Columns(i).Hidden
            GridExport.DisplayLayout.Bands(0).Columns(i).CellAppearance.BackColor = Grid.DisplayLayout.Bands(0).Columns(i).CellAppearance.BackColor
            GridExport.DisplayLayout.Bands(0).Columns(i).Header.Caption = Grid.DisplayLayout.Bands(0).Columns(i).Header.Caption.Replace(vbNewLine, "_")
            GridExport.DisplayLayout.Bands(0).Columns(i).Header.VisiblePosition = Grid.DisplayLayout.Bands(0).Columns(i).Header.VisiblePosition
            GridExport.DisplayLayout.Bands(0).Columns(i).Width = Grid.DisplayLayout.Bands(0).Columns(i).Width
            GridExport.DisplayLayout.Bands(0).Columns(i).Format = Grid.DisplayLayout.Bands(0).Columns(i).Format
            GridExport.DisplayLayout.Bands(0).Columns(i).CellAppearance.TextHAlign = Grid.DisplayLayout.Bands(0).Columns(i).CellAppearance.TextHAlign
            GridExport.DisplayLayout.Bands(0).Columns(i).CellAppearance.TextVAlign = Grid.DisplayLayout.Bands(0).Columns(i).CellAppearance.TextVAlign
            GridExport.DisplayLayout.Bands(0).Columns(i).Header.Appearance.TextVAlign = Grid.DisplayLayout.Bands(0).Columns(i).Header.Appearance.TextVAlign
            GridExport.DisplayLayout.Bands(0).Columns(i).Header.Appearance.TextHAlign = Grid.DisplayLayout.Bands(0).Columns(i).Header.Appearance.TextHAlign
        Next
        ExportExcel(GridExport, "")

    End Sub

#Region "CapNhat"

    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout, cboBranch.InitializeLayout

        ' Shared by both combos: only s_Name is shown in the dropdown.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' A chosen group filters the products to that group. Otherwise a chosen branch filters them to
    ''' every group of that branch, read from the group combo's table regardless of its view. With
    ''' neither chosen, the filter is removed. For example, branch B1 with groups G1 and G2 gives
    ''' "s_ProductGroupID IN ('G1','G2')", and a branch with no groups gives IN ('-1'). Only the
    ''' DefaultView changes, so Select-based bulk edits still reach hidden rows.
    ''' </summary>
    Private Sub FilterGroup()
        Dim tb As DataTable = Grid.DataSource
        If tb Is Nothing Then Exit Sub
        Try

            Dim strGroupId As String = ""
            If Not cboGroup.Value Is Nothing Then strGroupId = cboGroup.Value
            Dim strBranchId As String = ""
            If Not cboBranch.Value Is Nothing AndAlso cboBranch.Value <> "" Then
                strBranchId = cboBranch.Value
            End If
            If strGroupId <> "" Then
                tb.DefaultView.RowFilter = "s_ProductGroupID='" & strGroupId.Replace("'", "''") & "'"
            ElseIf strBranchId <> "" Then
                Dim strFind As String = ""
                Dim tbGroup As DataTable = cboGroup.DataSource
                If Not tbGroup Is Nothing Then
                    Dim arr() As DataRow = tbGroup.Select("s_BranchID='" & strBranchId.Replace("'", "''") & "'")

                    For Each r As DataRow In arr
                        If strFind = "" Then strFind = "'" & r("s_ID").ToString.Replace("'", "''") & "'" Else strFind &= ",'" & r("s_ID").ToString.Replace("'", "''") & "'"
                    Next
                End If
                If strFind <> "" Then strFind = "(" & strFind & ")" Else strFind = "('-1')"
                tb.DefaultView.RowFilter = "s_ProductGroupID IN " & strFind
            Else
                tb.DefaultView.RowFilter = Nothing
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
            ' If the filter expression fails, all rows are shown again.
            tb.DefaultView.RowFilter = Nothing
        End Try
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        FilterGroup()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        UpdateDiscount(txtCK_B, "f_Discount")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        UpdateDiscount(txtCK_N, "f_DiscountBuy")
    End Sub
    ''' <summary>
    ''' Writes one discount value into column fCol and sets IsSelect. A blank box means 0, and
    ''' non-numeric text is refused. Yes applies to every row whose s_ID is non-empty, No applies to
    ''' rows whose X is True, and Cancel changes nothing.
    ''' </summary>
    Private Sub UpdateDiscount(ByVal txt As TextBox, ByVal fCol As String)
        Try
            Dim tbMathang As DataTable = Grid.DataSource
            If tbMathang Is Nothing Then Exit Sub

            If txt.Text <> "" AndAlso Not IsNumeric(txt.Text) Then
                ShowMsg("Giá trị không hợp lệ", "Thông báo")
                txt.Focus()
                Exit Sub
            End If
            Dim ckAll As Double = 0
            ' The text is converted to Double implicitly, using the current culture.
            If txt.Text <> "" AndAlso IsNumeric(txt.Text) Then ckAll = txt.Text
            Dim s As String = "Chọn YES nếu cập nhật cho tất cả mặt hàng"
            s &= vbNewLine & "Chọn NO nếu cập nhật cho các mặt hàng đang chọn"

            Dim d As DialogResult = ShowMsgYesNoCancel(s, "Thông báo")
            If d = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim arr() As DataRow = Nothing
            If d = Windows.Forms.DialogResult.No Then
                arr = tbMathang.Select("X=True")
            Else
                arr = tbMathang.Select("s_ID<>''")
            End If
            For Each r As DataRow In arr
                r("IsSelect") = True
                r(fCol) = ckAll
            Next
            Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
            ShowMsgInfo("Done", "Thông báo")
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try


    End Sub

    ''' <summary>
    ''' Recomputes Lo for every table row, including rows hidden by the group filter. The net
    ''' purchase price m_UnitPurchase × (1 − f_DiscountBuy/100) is compared with the net sale price
    ''' and with each loaded level's net price, and the first level below cost marks the row. Each
    ''' marked row is counted once.
    ''' </summary>
    Private Sub bntCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntCheck.Click
        Try
            Grid.UpdateData()
            Dim tbMathang As DataTable = Grid.DataSource
            If tbMathang Is Nothing Then Exit Sub
            Dim iCount As Integer = 0
            For Each r As DataRow In tbMathang.Rows

                Dim dsCK As Double = IsNull(r("f_DiscountBuy"), 0)
                Dim dnCK As Double = IsNull(r("m_UnitPurchase"), 0)
                Dim dmua As Double = dnCK * (1 - dsCK / 100)
                r("Lo") = False
                Dim dBan As Double = IsNull(r("m_UnitPrice"), 0)
                Dim dbCK As Double = IsNull(r("f_Discount"), 0)
                ' Worked case: a purchase of 100 at 10% gives 90, and a sale of 120 at 30% gives
                ' 84. Since 90 > 84, Lo is True and the level loop is skipped for that row.
                dBan = dBan * (1 - dbCK / 100)
                If dmua > dBan Then
                    r("Lo") = True
                    iCount += 1
                    Continue For
                End If
                For Each rr As DataRow In tbSelect.Rows
                    Dim strID As String = rr("s_ID").ToString
                    Dim strPrefix As String = "f_" + rr("s_ID").ToString
                    Dim m_F As Double = IsNull(r(strID), 0)
                    ' A level price of 0 or null means the level is not set for this product, so
                    ' only the inner loop moves on.
                    If m_F = 0 Then Continue For
                    Dim f_CK As Double = IsNull(r(strPrefix), 0)
                    m_F = m_F * (1 - f_CK / 100)
                    If dmua > m_F Then
                        r("Lo") = True
                        iCount += 1
                        Exit For
                    End If
                Next
            Next

            Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
            ' Colours only the rows the grid shows. The bold reset happens only for rows that are
            ' not marked.
            For Each r As UltraGridRow In Grid.Rows
                Dim lo As Boolean = IsNull(r.Cells("Lo").Value, False)
                If lo Then
                    r.Appearance.BackColor = Color.Pink
                    r.Appearance.ForeColor = Color.Red
                Else
                    r.Appearance.BackColor = Color.Empty
                    r.Appearance.ForeColor = Color.Empty
                    r.Appearance.FontData.Bold = DefaultableBoolean.False
                End If

            Next

            lbLo.Text = "Sản phẩm lỗ: " & Format(iCount, "#,##0")
            ShowMsgInfo("Kiểm tra xong", "Thông báo")
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Limits the group combo to the branch's groups plus the empty-ID row, or shows all groups
    ''' when no branch is chosen. It then activates the first group and refilters the products, or
    ''' clears the group value if the list is empty.
    ''' </summary>
    Private Sub FilterBranch()
        Dim tb As DataTable = cboGroup.DataSource
        Dim strBranchId As String = ""
        If cboBranch.Value IsNot Nothing Then
            strBranchId = cboBranch.Value
        End If
        If tb Is Nothing Then Exit Sub
        If strBranchId = "" Then
            tb.DefaultView.RowFilter = ""
        Else
            tb.DefaultView.RowFilter = "s_ID='' OR s_BranchID='" & strBranchId.Replace("'", "''") & "'"
        End If
        If cboGroup.Rows.Count > 0 Then
            cboGroup.Rows(0).Activated = True
            FilterGroup()
        Else
            cboGroup.Value = Nothing
        End If
    End Sub
    Private Sub cboBranch_ValueChanged(sender As Object, e As EventArgs) Handles cboBranch.ValueChanged
        FilterBranch()
    End Sub
    ''' <summary>
    ''' Every level row with a non-null CK is applied to the X-ticked products through
    ''' ApplySelected, whether or not its IsSelect is ticked. Levels that were not loaded are
    ''' skipped inside ApplySelected.
    ''' </summary>
    Private Sub bntApplyAll_Click(sender As Object, e As EventArgs) Handles bntApplyAll.Click
        GridLevelPrice.UpdateData()
        Dim tb As DataTable = GridLevelPrice.DataSource
        Dim arr() As DataRow = tb.Select("not CK is null")
        If arr.Length = 0 Then
            ShowMsg("Không có mức giá nào được chọn để áp dụng", "Thông báo")
            Exit Sub
        End If
        If ShowMsgYesNo("Thực hiện điều chỉnh CK cho những mặt hàng đang chọn của (" & arr.Length.ToString & ") mức giá?", "Thông báo") <> DialogResult.Yes Then Exit Sub
        For Each r As DataRow In arr
            Dim strID As String = r("s_ID").ToString
            Dim f_CK As Double = IsNull(r("CK"), 0)
            ApplySelected(strID, f_CK)
        Next
        Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
        ShowMsgInfo("Done", "Thông báo")
    End Sub

#End Region
    Private Sub CheckToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckToolStripMenuItem.Click
        CheckRow(True)
    End Sub

    Private Sub UnCheckToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnCheckToolStripMenuItem.Click
        CheckRow(False)
    End Sub
    ''' <summary>
    ''' Adds the active row to the selection, sets X to v on every selected row, and commits the
    ''' change to the DataTable. IsSelect is not set, because the value is assigned in code rather
    ''' than typed.
    ''' </summary>
    Private Sub CheckRow(v As Boolean)
        Dim RowActive As UltraGridRow = Grid.ActiveRow
        ' Kiem tra dong hien tai
        If RowActive IsNot Nothing AndAlso RowActive.Index <> -1 Then
            RowActive.Selected = True
        End If

        For Each RowActive In Grid.Selected.Rows
            RowActive.Cells("X").Value = v
        Next
        Grid.UpdateData()
    End Sub
End Class
