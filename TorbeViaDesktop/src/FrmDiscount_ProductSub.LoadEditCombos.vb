' Manages product discount and promotion periods. The user picks a partner in cboObject, which
' filters the period list in cmbList. Picking a period rebinds Grid with its products, filtered by
' product group through cboGroup. For the active product row, GridLevel and GridEnclose are
' filled. Reload binds every combo and then LoadInfo fills the grids. The add, edit and delete
' actions run through FrmNewDiscount_ProductSub or b.DELETEDB and then rebind cmbList, and the
' f_Sec* flags set in Security gate each of them. The fFinish flag is shared state between
' LoadInfo and FindItem during the row search.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinToolbars
Imports System.Deployment.Application
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class FrmDiscount_ProductSub
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any message raised through the _errorRaise event is shown to the user as a modal critical
    ''' message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Data is bound by Reload before Security runs, and the language is applied after that.
    ''' fPageLoad is set only once all of these steps have finished.
    ''' </summary>
    Private Sub FrmDiscount_ProductSub_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Reload()
        If cmbList.Rows.Count > 0 Then
            cmbList.Rows(0).Selected = True
        End If
        Call Security()
        If m_Lang <> 1 Then Call LoadLang()
        SetInfoTitle(Me, UltraLabel1.Text)
        fPageLoad = True
    End Sub

    ''' <summary>
    ''' Plain keys and Ctrl shortcuts are routed through PerformClick on the toolbar buttons, so
    ''' shortcuts and clicks share one code path.
    ''' </summary>
    Private Sub FrmDiscount_ProductSub_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F3 Then
            ' F3 opens the find dialog over the main product grid.
            Dim f As New FrmFind(Grid, m_Lang)
            f.ShowDialog()
        End If
        If e.KeyCode = Keys.F5 Then T_Refresh.PerformClick()
        If e.KeyCode = Keys.F6 Then T_Edit.PerformClick()
        If e.KeyCode = Keys.Delete Then T_DEL.PerformClick()
        If e.Control Then
            Dim key As Keys = e.KeyCode
            Select Case key
                Case Keys.T
                    T_Add.PerformClick()
                    Exit Select
                Case Keys.V
                    ' Ctrl+V opens the grid layout editor for Grid, keyed by the form name; it
                    ' does not paste.
                    Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
                    f.ShowDialog()
                    Exit Select
                Case Keys.E
                    T_Export.PerformClick()
                    Exit Select
                Case Keys.P
                    T_Print.PerformClick()
                    Exit Select
                Case Keys.A
                    T_SelectAll.PerformClick()
                    Exit Select
                ' Ctrl+L opens the language editor instead of applying a language.
                Case Keys.L
                    FormatLang()
                    Exit Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Reads the user's rights for function 34. Without the R right the form is closed. Otherwise
    ''' U, A and D enable edit, add and delete on both the toolbar manager tools and the T_ buttons,
    ''' so both entry points stay in step. Export visibility comes from QuyenExportExcel.
    ''' </summary>
    Private Sub Security()
        Dim f As Model.MFuncRight = getPermitFunc(m_UIDLogin, 34)
        If f.R = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Me.Close()
            Exit Sub
        End If
        f_SecE = f.U
        f_SecA = f.A
        f_SecD = f.D

        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        T_Edit.Enabled = f_SecE
        T_Export.Visible = QuyenExportExcel
    End Sub
    ''' <summary>
    ''' Applies translations to the context menu, the toolbar and the form; Load calls it only when
    ''' m_Lang is not 1.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ''' <summary>
    ''' Opens a non-modal editor over the same context menu, toolbar and form that LoadLang
    ''' translates.
    ''' </summary>
    Private Sub FormatLang()
        Dim tbnap As UltraToolbarsManager() = New UltraToolbarsManager() {tbManager}
        Dim ctnap As New List(Of ContextMenuStrip)
        ctnap.Add(ctMenu)
        Dim P As New FrmFormatLangForm(ctnap.ToArray, Nothing, tbnap, Nothing, Nothing, Nothing, Me, Nothing)
        P.Show()
    End Sub
    ''' <summary>
    ''' Binds the period list first and then the group combo. It then loads the grids for the
    ''' selected period and finally binds the partner combo. It also records the form size in dW and
    ''' dH and sets fRe.
    ''' </summary>
    Private Sub Reload()
        Dim dt As DataTable = b.getList
        cmbList.ValueMember = "s_ID"
        cmbList.DisplayMember = "s_Name"
        cmbList.DataSource = dt
        'Load cbo nhóm hàng
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = b.getListGroup
        ' "0" is the value FilterGroup treats as no group filter, so all products are shown.
        cboGroup.Value = "0"
        If cmbList IsNot Nothing Then
            If cmbList.Rows.Count > 0 Then
                cmbList.Rows(0).Selected = True
            End If
        End If
        ' An empty selection is replaced by "-1", the same id passed elsewhere when no period is
        ' selected.
        If cmbList.Value = "" Then
            LoadInfo("-1")
        Else
            LoadInfo(cmbList.Value)
        End If

        'Đối tác
        dt = bObject.GetListOption("", 2, 0)
        cboObject.DisplayMember = "s_Name"
        cboObject.ValueMember = "s_ID"
        cboObject.DataSource = dt
        If cboObject.Rows.Count > 0 Then cboObject.Rows(0).Activate()

        ' The current width and height are stored after binding, together with fRe.
        dW = Me.Width
        dH = Me.Height
        fRe = True

    End Sub
    ''' <summary>
    ''' Applies the selected group as a RowFilter on the DefaultView of the DataTable bound to Grid.
    ''' For example, group O'Neil gives s_ProductGroupID ='O''Neil', and "0" gives an empty filter
    ''' that shows every row. A null or empty group exits early and leaves the previous filter in
    ''' place.
    ''' </summary>
    Private Sub FilterGroup()
        If cboGroup.Value Is Nothing Then Exit Sub
        If cboGroup.Value = "" Then Exit Sub
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Exit Sub
        Dim sFilter As String = ""
        If cboGroup.Value <> "0" Then
            ' Doubling single quotes keeps a quote inside the id from ending the filter literal.
            sFilter = "s_ProductGroupID ='" & cboGroup.Value.ToString.Replace("'", "''") & "'"
        End If
        dt.DefaultView.RowFilter = sFilter
    End Sub
    ''' <summary>
    ''' Depth-first search through the child bands of rParent. A row whose ChildBands is Nothing is
    ''' a leaf and is compared on ColName. On a match it expands rParent, activates the row, loads
    ''' both detail grids for it and sets fFinish. The caller must reset fFinish to False first,
    ''' because the entry check returns at once while it is True.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            For Each row As UltraGridRow In rParent.ChildBands(i).Rows
                If row.ChildBands IsNot Nothing Then
                    FindItem(row, ColName, Value)
                Else
                    ' The cell value is compared to the string Value with VB's loose equality.
                    If row.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        row.Activated = True
                        ' lưới dặm
                        GridLevel.DataSource = b.GetProductLevel(row.Cells("s_ID").Value)
                        ' Lưới kèm theo
                        GridEnclose.DataSource = b.GetProductEnclose(row.Cells("s_ID").Value, row.Cells("Product_ID").Value)
                        fFinish = True
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Rebinds Grid with LoadInfoProduct for the period and copies the period's dates into the
    ''' pickers. It re-applies the group filter and then searches Grid for a row whose s_ID equals
    ''' the given id. A hit loads the detail grids for that row. Otherwise the first grid row is
    ''' used, or "-1" ids when the grid is empty.
    ''' </summary>
    Private Sub LoadInfo(ByVal s_ID As String)
        Grid.DataSource = b.LoadInfoProduct(s_ID)
        Dim dt As DataTable = b.getList()
        ' The id is trimmed and its quotes are doubled before Select; for example, id A'1 gives
        ' s_ID='A''1'.
        Dim r() As DataRow = dt.Select("s_ID='" & s_ID.Trim.Replace("'", "''") & "'")
        ' When no period row matches, for example id "-1", dtFrom and dtTo keep the values they
        ' already had.
        If r.Length > 0 Then
            dtFrom.Value = IsNull(r(0)("d_FromDate"), Now)
            dtTo.Value = IsNull(r(0)("d_ToDate"), Now)
        End If
        'vaò khu vực này phải lọc lại nhóm hàng nếu có chọn
        FilterGroup()
        ' Resets the flag so that FindItem can search again; a True value left from an earlier
        ' call would stop it at once.
        fFinish = False
        If s_ID <> "" Then
            For Each row As UltraGridRow In Grid.Rows
                ' A top-level row without child bands is compared directly. A row with bands is
                ' searched by FindItem, and on a hit that top row is expanded as well.
                If row.ChildBands Is Nothing Then
                    If row.Cells("s_ID").Value = s_ID Then
                        row.Activated = True
                        ' lưới dặm
                        GridLevel.DataSource = b.GetProductLevel(row.Cells("s_ID").Value)
                        ' Lưới kèm theo
                        GridEnclose.DataSource = b.GetProductEnclose(row.Cells("s_ID").Value, row.Cells("Product_ID").Value)
                        Exit Sub
                    End If
                Else
                    FindItem(row, "s_ID", s_ID)
                    If fFinish Then
                        row.ExpandAll()
                        Exit Sub
                    End If
                End If
            Next
        End If
        ' Reached when the id is empty or no row matched, so the detail grids follow the first
        ' product row instead.
        If Grid.DataSource Is Nothing = False Then
            If Grid.Rows.Count > 0 Then
                ' Stops without touching the detail grids if the first row has no cells.
                If Grid.Rows(0).Cells Is Nothing Then Exit Sub
                ' lưới dặm
                GridLevel.DataSource = b.GetProductLevel(Grid.Rows(0).Cells("s_ID").Value)
                ' Lưới kèm theo
                GridEnclose.DataSource = b.GetProductEnclose(Grid.Rows(0).Cells("s_ID").Value, Grid.Rows(0).Cells("Product_ID").Value)
            Else
                GridLevel.DataSource = b.GetProductLevel("-1")
                GridEnclose.DataSource = b.GetProductEnclose("-1", "-1")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Requires the add right. The dialog's ShowDialog(False) returns the new period id, or an
    ''' empty string when nothing was saved. Both the partner list and the period list are rebound
    ''' so that the new period appears.
    ''' </summary>
    Private Sub ADDITEM()
        If f_SecA = False Then Exit Sub
        Dim s As String = ""
        Dim f1 As New FrmNewDiscount_ProductSub("")
        s = f1.ShowDialog(False)
        If s <> "" Then
            Dim dt As DataTable = bObject.GetListOption("", 2, 0)
            cboObject.DisplayMember = "s_Name"
            cboObject.ValueMember = "s_ID"
            cboObject.DataSource = dt
            cmbList.DataSource = b.getList
            cmbList.Value = s
            ' Setting the partner to the new period's s_ObjectID runs cboObject_ValueChanged,
            ' which filters cmbList's rows to that partner.
            cboObject.Value = cmbList.SelectedRow.Cells("s_ObjectID").Value
            'Load thông tin và thiết kế lại lưới
            cmbList.Value = s
            LoadInfo(s)
        End If
    End Sub
    ''' <summary>
    ''' Requires the edit right and a selected period. The dialog is preloaded through LoadInfo and
    ''' opened with ShowDialog(True). A non-empty return rebinds the list and loads the grids for
    ''' that id. Reload runs afterwards whether or not anything was saved.
    ''' </summary>
    Private Sub EDITITEM()
        If f_SecE = False Then Exit Sub
        If cmbList.Value Is Nothing Then Exit Sub
        If cmbList.Value = "" Then Exit Sub
        Dim s As String = ""
        Dim f1 As New FrmNewDiscount_ProductSub(cmbList.Value)
        f1.LoadInfo(cmbList.Value)
        s = f1.ShowDialog(True)
        If s <> "" Then
            Dim dt As DataTable = b.getList
            cmbList.ValueMember = "s_ID"
            cmbList.DisplayMember = "s_Name"
            cmbList.DataSource = dt
            cmbList.Value = s
            LoadInfo(s)
        End If
        Reload()
    End Sub
    ''' <summary>
    ''' Requires the delete right, a selected period and the user's Yes to the confirmation. Only a
    ''' True result from DELETEDB logs the event and rebinds the list. cmbList.Text is read before
    ''' rebinding, so the log names the deleted period.
    ''' </summary>
    Private Sub DEL()
        If f_SecD = False Then Exit Sub
        If cmbList.Value = "" Then Exit Sub
        If ShowMsgMultiLangYesNo("Có thật sự đợt chiết khấu - khuyến mãi theo hàng hóa : " & cmbList.Text & " ?", 1083) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        If b.DELETEDB(cmbList.Value) Then
            If m_Lang = 1 Then
                UpdateEvent(m_UIDLogin, "Xóa đợt chiết khấu - khuyến mãi theo hàng hóa số '" & cmbList.Text & "'", TypeEvents.Delete, "", "")
            Else
                ' When the language is not 1, the event text comes from clsLang entry 53, followed
                ' by the period name in parentheses.
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 53) & "(" & cmbList.Text & ")", TypeEvents.Delete, "", "")
            End If
            Dim dt As DataTable = b.getList()
            cmbList.ValueMember = "s_ID"
            cmbList.DisplayMember = "s_Name"
            cmbList.DataSource = dt
            If cmbList.Rows.Count > 0 Then
                ' Setting Value raises cmbList_ValueChanged, which loads the grids for the first
                ' remaining period.
                cmbList.Value = cmbList.Rows(0).Cells("s_ID").Value
            Else
                ' When no periods remain, the selection is cleared and the grids are loaded with
                ' the "-1" id.
                cmbList.Value = ""
                LoadInfo("-1")
            End If
        End If
    End Sub
    Private Sub ViewReport()
    End Sub
    ''' <summary>
    ''' Hides every column of the group dropdown except s_Name and s_ProductGroup_ID.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub
    ''' <summary>
    ''' When Enter is pressed on text that is not in the list, a warning is shown and the key is
    ''' marked handled. Otherwise focus moves to Grid.
    ''' </summary>
    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        If cboGroup.IsItemInList = False Then
            ShowMsgMultiLang("Nhóm hàng không thuộc danh sách.", 1085)
            e.Handled = True
        Else
            Grid.Focus()
        End If
    End Sub
    Private Sub cboGroup_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        FilterGroup()
    End Sub
    ''' <summary>
    ''' Hides every column of the period dropdown except s_Name and s_Note.
    ''' </summary>
    Private Sub cmbList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbList.InitializeLayout
        If cmbList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
    End Sub
    ''' <summary>
    ''' Same Enter check as the group combo, but a valid entry moves focus to dtFrom.
    ''' </summary>
    Private Sub cmbList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbList.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        If cmbList.IsItemInList = False Then
            ShowMsgMultiLang("Đợt chiết khấu không thuộc danh sách.", 1086)
            e.Handled = True
        Else
            dtFrom.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Any change of period reloads Grid and both detail grids; an empty value maps to "-1".
    ''' </summary>
    Private Sub cmbList_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbList.ValueChanged
        If cmbList.Value = "" Then
            LoadInfo("-1")
        Else
            LoadInfo(cmbList.Value)
        End If
    End Sub
    ''' <summary>
    ''' Filters the DataTable view behind cmbList by the chosen partner. No source, a null value or
    ''' an empty value applies "1=0", which hides every period. Partner P01 gives s_ObjectID='P01',
    ''' and the first visible period is then activated.
    ''' </summary>
    Private Sub cboObject_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        Dim dt As DataTable = cmbList.DataSource
        If cboObject.DataSource Is Nothing Then
            dt.DefaultView.RowFilter = "1=0"
            Exit Sub
        End If
        If cboObject.Value Is Nothing Then
            dt.DefaultView.RowFilter = "1=0"
            Exit Sub
        End If
        If cboObject.Value = "" Then
            dt.DefaultView.RowFilter = "1=0"
            Exit Sub
        End If
        dt.DefaultView.RowFilter = "s_ObjectID='" & cboObject.Value.ToString.Trim.Replace("'", "''") & "'"
        If cmbList.Rows.Count > 0 Then cmbList.Rows(0).Activate()

    End Sub
    ''' <summary>
    ''' Typed text that matches no row brings a warning and returns focus to the partner combo.
    ''' </summary>
    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        If cboObject.SelectedRow Is Nothing AndAlso cboObject.Text.Trim <> "" Then
            ShowMsg(TextMultiLang(m_Lang, "Nhà cung cấp không tồn tại!", 457), m_MsgCaption)
            cboObject.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Keeps the dropdown open while the user types. Arrow keys leave the rows as they are, Escape
    ''' clears the text first, and every other key reapplies FilterOwnerCombo with b_valid='true'.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        If Not cboObject.IsDroppedDown Then cboObject.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cboObject, "b_valid='true'")
            Case Keys.Escape
                cboObject.Text = ""
                FilterOwnerCombo(cboObject, "b_valid='true'")
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                FilterOwnerCombo(cboObject, "b_valid='true'")
        End Select

    End Sub
    ''' <summary>
    ''' Shows only the name and the s_Object_ID column, with the id column set to a width of 60, and
    ''' then auto-resizes both.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If cboObject.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 60
        cboObject.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboObject.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' The fGridEnclose flag limits this formatting to one run per form instance, even though the
    ''' grid is rebound on every product change.
    ''' </summary>
    Private Sub GridEnclose_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridEnclose.InitializeLayout
        If fGridEnclose Then Exit Sub
        fGridEnclose = True
        GridEnclose.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridEnclose.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridEnclose, m_Lang)
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the layout editor for GridEnclose.
    ''' </summary>
    Private Sub GridEnclose_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridEnclose.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim fm As New FrmFormatUltraGrid(Me.Name, GridEnclose, m_Lang)
            fm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Shows the Ct_KM_DM menu and then sets which items are visible. With no active product row
    ''' all items are hidden. A clicked row with Index -1 shows only HàngKèmTheo. Any other clicked
    ''' row is activated and also shows Xoa_KMHH. If the click hits no row, the items keep their
    ''' previous visibility.
    ''' </summary>
    Private Sub GridEnclose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEnclose.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim row As UltraGridRow = Grid.ActiveRow
            Dim uieMain As UIElement = GridEnclose.DisplayLayout.UIElement.ElementFromPoint(e.Location)
            Dim uRow As UltraGridRow = CType(uieMain.GetContext(GetType(UltraGridRow)), UltraGridRow)
            Ct_KM_DM.Show(GridEnclose, New System.Drawing.Point(e.X, e.Y))
            If row IsNot Nothing Then
                If uRow IsNot Nothing Then
                    If uRow.Index = -1 Then
                        HàngKèmTheoToolStripMenuItem.Visible = True
                        Xoa_KMHHToolStripMenuItem.Visible = False
                        ThêmĐịnhMứcToolStripMenuItem.Visible = False
                        HieuchinhToolStripMenuItem.Visible = False
                        XoaToolStripMenuItem.Visible = False
                    Else
                        uRow.Activated = True
                        HàngKèmTheoToolStripMenuItem.Visible = True
                        Xoa_KMHHToolStripMenuItem.Visible = True
                        ThêmĐịnhMứcToolStripMenuItem.Visible = False
                        HieuchinhToolStripMenuItem.Visible = False
                        XoaToolStripMenuItem.Visible = False

                    End If
                End If
            Else
                ThêmĐịnhMứcToolStripMenuItem.Visible = False
                HàngKèmTheoToolStripMenuItem.Visible = False
                HieuchinhToolStripMenuItem.Visible = False
                XoaToolStripMenuItem.Visible = False
                Xoa_KMHHToolStripMenuItem.Visible = False
            End If
        End If
    End Sub
    Private Sub GridLevel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridLevel.DoubleClick

    End Sub
    ''' <summary>
    ''' Formats GridLevel once per form instance, guarded by fGridLevel, in the same way as
    ''' GridEnclose.
    ''' </summary>
    Private Sub GridLevel_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridLevel.InitializeLayout
        If fGridLevel Then Exit Sub
        fGridLevel = True
        GridLevel.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridLevel.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridLevel, m_Lang)
    End Sub
End Class
