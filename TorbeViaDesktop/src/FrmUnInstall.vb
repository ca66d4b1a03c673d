' Shows a time-filtered list of slips in Grid and the lines of the active slip in GridProduct.
' Add, view, edit, delete, print and export actions from the toolbar, the context menu and
' shortcut keys all lead to the same form-level methods. The selection in cboTime drives LoadList,
' which rebinds Grid and restores the previously active row; activating a row then fills
' GridProduct through LoadDetail. Security fills the permission flags that gate adding, editing
' and deleting, and it runs on load and on every activation. DEL and the Activated handler share
' fDeleting, so the list is not rebound while a delete walks the selected rows.
Imports Infragistics.Win.UltraWinGrid

Public Class FrmUnInstall
    'khai bao class module
    Private WithEvents b As New TorbeVia.BLL.B_Ls_Export_EndProduct
    ' khao bao cac bien
    Private cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    ''' <summary>
    ''' Permission flags written by Security and read by EDITITEM and Grid_MouseDown to enable or
    ''' block actions.
    ''' </summary>
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    Private f_SecDIncome As Boolean = False
    ''' <summary>
    ''' Guards so each grid's layout is formatted only once, even though every rebinding in LoadList
    ''' can raise InitializeLayout again.
    ''' </summary>
    Private fGrid As Boolean = False
    Private fGridProduct As Boolean = False
    ''' <summary>
    ''' True only while DEL runs, and reset in its Finally block even when the user answers No.
    ''' </summary>
    Private fDeleting As Boolean = False

#Region "Form event"


    ''' <summary>
    ''' Any message raised through b's _errorRaise event is shown as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Permissions and the list are refreshed each time the form is activated, so changes made in
    ''' child dialogs show on return; the list is kept while a delete runs. Each activation costs
    ''' one list query.
    ''' </summary>
    Private Sub FrmUnInstall_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Security()
        If Not fDeleting Then LoadList()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 is tested first, so a plain F1 does nothing here. F3, F5 and Delete fire whether
        ' or not Ctrl is held.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(77)
        Else
            If e.KeyCode = Keys.F3 Then T_Search.PerformClick()
            ' F6 edits only while btnEdit is enabled, and Security ties that state to f_SecE.
            If tbManager.Tools("btnEdit").SharedProps.Enabled Then
                If e.KeyCode = Keys.F6 Then EDITITEM()
            End If
            If e.KeyCode = Keys.F5 Then T_Refresh.PerformClick()
            If e.KeyCode = Keys.Delete Then T_DEL.PerformClick()
            ' Ctrl with each listed key code forwards to the matching context-menu item, so
            ' shortcuts reuse that item's handler.
            If e.Control Then
                Select Case e.KeyCode
                    Case 84
                        T_Add.PerformClick()
                    Case 88
                        T_View.PerformClick()
                    Case 69
                        T_Export.PerformClick()
                    Case 80
                        T_Print.PerformClick()
                    Case 65
                        T_SelectAll.PerformClick()
                    Case 82
                        ThanhToanPhieuToolStripMenuItem.PerformClick()
                    Case 76
                        FormatLang()
                End Select
            End If
        End If
    End Sub
    Private Sub FrmOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelStatus.Text = m_strLableStatus
        UltraLabel1.Appearance.Image = My.Resources.sales32
        ' cboTime must be assigned before any LoadList call, because LoadList exits at once while
        ' cboTime is Nothing.
        cboTime = tbManager.Toolbars("tool1").Tools("cboTime")
        SetFilterTime(cboTime)
        ' The saved index is used only if it exists in the list. For example, with 8 entries (last
        ' index 7) a saved value of 9 falls back to index 0.
        If cboTime.ValueList.ValueListItems.Count - 1 >= My.Settings.UnInstall Then
            cboTime.SelectedIndex = My.Settings.UnInstall
        Else
            cboTime.SelectedIndex = 0
        End If
        ' Skips the load when the grid is already bound, so a list loaded earlier by the Activated
        ' handler is not fetched twice.
        If Grid.DataSource Is Nothing Then
            LoadList()
        End If
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, UltraLabel1.Text)
        SetLabelStatus()
        Security()
    End Sub
    Private Sub SetLabelStatus()
        ToolTip1.SetToolTip(GridProduct, "Chi tiết danh sách hàng trong Phiếu tháo dỡ")
        ToolTip1.SetToolTip(Grid, "Danh sách Phiếu tháo dỡ")
        ' The Vietnamese tooltips set above stay only when m_Lang is 1; otherwise they are
        ' replaced by translated text.
        If m_Lang <> 1 Then
            ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 1579))
            ToolTip1.SetToolTip(Grid, clsLang.getLang(m_Lang, 1484) & " " & clsLang.getLang(m_Lang, 1579))
        End If
    End Sub
    Private Sub Security()
        ' The flags come from function id 77, the same id used for help in frm_KeyDown. A second
        ' lookup with id 32 fills only f_SecDIncome.
        Dim fc As Model.MFuncRight = getPermitFunc(m_UIDLogin, 77)
        f_SecE = fc.U
        f_SecA = fc.A
        f_SecD = fc.D
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD
        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        fc = getPermitFunc(m_UIDLogin, 32)
        f_SecDIncome = fc.D
        T_Export.Visible = QuyenExportExcel
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool = tbManager.Toolbars("tool1").Tools("cboTime")
        clsLang.FormatCboTime(m_Lang, cboTime)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#End Region

#Region "Load Data Grid"
    Private Sub LoadList()
        ' Returns early during form construction, before FrmOrder_Load has set cboTime.
        If cboTime Is Nothing Then Exit Sub
        Dim s As String = ""
        ' The combo index is shifted by m_IndexFilterAll before the call. For example, index 2
        ' with m_IndexFilterAll of 1 passes 3. dtFrom and dtTo are always passed along with it.
        Dim t As DataTable = b.getList(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value)
        Dim ID As String = ""
        ' The active slip's s_ID is captured before rebinding, so the same slip can be
        ' re-activated afterwards.
        If Not Grid.DataSource Is Nothing Then
            If Not Grid.ActiveRow Is Nothing AndAlso Grid.ActiveRow.Index <> -1 AndAlso Not Grid.ActiveRow.Cells Is Nothing Then
                ID = Grid.ActiveRow.Cells("s_ID").Value
            End If
        End If
        ' When no table comes back, the previous data stays bound.
        If Not t Is Nothing Then Grid.DataSource = t
        'active dùng cho khi Back lại trang trước
        If ID <> "" Then
            ' Flat rows are compared directly, and rows with child bands are searched through
            ' FindItem. A match on a flat row exits the method, which also skips the empty-detail
            ' load below.
            For Each r As UltraGridRow In Grid.Rows
                If r.ChildBands Is Nothing Then
                    If r.Cells("s_ID").Value = ID Then
                        r.Activated = True
                        Exit Sub
                    End If
                Else
                    FindItem(r, "s_ID", ID)
                End If
            Next
        End If
        ' With no rows, Grid_AfterRowActivate has no row to load, so GridProduct is cleared
        ' explicitly with an empty ID.
        If Grid.Rows.Count = 0 Then LoadDetail("")
    End Sub
    Private Sub LoadDetail(ByVal ID As String)
        GridProduct.DataSource = b.getInfoDetail(ID)
    End Sub
    Private Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
        Dim b As New BLL.BPublic
        Return b.CheckCloseBook(BLL.BPublic.TypeNumber.UnInstallNumber, DayMonth, m_UIDLogin)
    End Function
    ''' <summary>
    ''' Opens the slip read-only, with Save disabled and Edit shown. A non-empty string from
    ''' ShowDialog(False) causes the list to be reloaded.
    ''' </summary>
    Private Sub View()
        Try
            Dim r As UltraGridRow = Grid.ActiveRow
            If r Is Nothing Then Exit Sub
            If r.Index = -1 Then Exit Sub
            Dim frm As New FrmNewUnInstall
            frm.LoadInfo(r.Cells("s_ID").Value)
            frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Dim s As String = frm.ShowDialog(False)
            If s <> "" Then
                LoadList()
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Walks nested bands depth-first. When a leaf row matches, its parent is expanded and the row
    ''' activated.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        For Each r As UltraGridRow In rParent.ChildBands(0).Rows
            If Not r.ChildBands Is Nothing Then
                FindItem(r, ColName, Value)
            Else
                If r.Cells(ColName).Value = Value Then
                    rParent.ExpandAll()
                    r.Activated = True
                    Exit Sub
                End If
            End If
        Next
    End Sub
#End Region

#Region "Button Function"
    ''' <summary>
    ''' Hides Edit in the entry dialog. The list is reloaded only when the dialog returns a
    ''' non-empty string.
    ''' </summary>
    Private Sub ADDITEM()
        Dim s As String = ""
        Dim frm As New FrmNewUnInstall
        frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        s = frm.ShowDialog(False)
        If s <> "" Then LoadList()
    End Sub
    Private Sub EDITITEM()
        ' Rechecked here because the F6 shortcut reaches this method without going through the
        ' toolbar's enabled state.
        If f_SecE = False Then Exit Sub
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        ' When KiemTraChotHangton returns True for the slip's date, the edit is abandoned before
        ' any dialog opens.
        If KiemTraChotHangton("", r.Cells("dt_DayMonth").Value) = True Then Exit Sub
        Dim frm As New FrmNewUnInstall
        frm.LoadInfo(r.Cells("s_ID").Value)
        frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        Dim s As String = frm.ShowDialog(True)
        If s <> "" Then LoadList()
    End Sub
    Private Sub DEL()
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        Dim s As String = ""
        Dim d As Date = Now
        Dim Number As String = ""
        Try
            ' Set before any prompt so the Activated handler does not rebind Grid while
            ' Grid.Selected.Rows is read by index below.
            fDeleting = True
            ' With several rows selected, one confirmation covers all of them. Rows refused by
            ' KiemTraChotHangton are skipped without a message and the rest are still deleted.
            If Grid.Selected.Rows.Count > 1 Then
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = DialogResult.No Then Exit Sub
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    s = Grid.Selected.Rows(i).Cells("s_ID").Value
                    Number = Grid.Selected.Rows(i).Cells("s_Number_ID").Value
                    d = Grid.Selected.Rows(i).Cells("dt_DayMonth").Value
                    If KiemTraChotHangton(Number, d) = True Then
                        Continue For
                    End If
                    ' An event is logged only when DeleteDB returns True. The text is Vietnamese
                    ' for m_Lang 1 and otherwise comes from translation entry 110.
                    If b.DeleteDB(s) = True Then
                        If m_Lang = 1 Then
                            UpdateEvent(m_UIDLogin, "Xóa phiếu Tháo dỡ  số (" & Number & ")", TypeEvents.Delete_UnInstall, "", "")
                        Else
                            UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 110) & "(" & Number & ")", TypeEvents.Delete_UnInstall, "", "")
                        End If
                    End If
                Next
            Else
                s = r.Cells("s_ID").Value
                Number = r.Cells("s_Number_ID").Value
                d = r.Cells("dt_DayMonth").Value
                ' In the single-row case the check runs before the confirmation, so a refused slip
                ' never prompts.
                If KiemTraChotHangton(Number, d) = True Then
                    Exit Sub
                End If
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = DialogResult.No Then Exit Sub
                If b.DeleteDB(s) = True Then
                    If m_Lang = 1 Then
                        UpdateEvent(m_UIDLogin, "Xóa phiếu Tháo dỡ  số (" & Number & ")", TypeEvents.Delete_UnInstall, "", "")
                    Else
                        UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 110) & "(" & Number & ")", TypeEvents.Delete_UnInstall, "", "")
                    End If
                End If
            End If
            ' The list is reloaded after both success and an exception, so Grid reflects whatever
            ' was actually deleted.
            LoadList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            LoadList()
        Finally
            fDeleting = False
        End Try
    End Sub
    Private Sub ViewReport()
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        ' The report dialog receives both the slip's number and its s_ID.
        Dim frm As New frmPrint_New(r.Cells("s_Number_ID").Value, r.Cells("s_ID").Value)
        frm.ShowDialog("UnInstall")
    End Sub
#End Region

#Region "ToolbarManager"

    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Try
            Select Case e.Tool.Key
                Case "cboTime"
                    ' The chosen index is saved at once so FrmOrder_Load can restore it next time.
                    My.Settings.UnInstall = cboTime.SelectedIndex
                    My.Settings.Save()
                    ' The entry at index 7 - m_IndexFilterAll opens FrmSelectTime with the current
                    ' dates. The list reloads only when checkPrint comes back True; other entries
                    ' do not reload in this handler.
                    If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                        Dim frm As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                        Dim checkPrint As Boolean = False
                        frm.ShowDialog(dtFrom.Value, dtTo.Value, checkPrint)
                        If checkPrint = False Then Exit Sub
                        LoadList()
                    End If
            End Select
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd"
                ADDITEM()
            Case "btnEdit"
                EDITITEM()
            Case "btnDel"
                DEL()
            Case "btnview"
                View()
            ' Refresh is routed through the menu item so both paths share T_Refresh_Click.
            Case "btnRefresh"
                T_Refresh.PerformClick()
        End Select
    End Sub
#End Region

#Region "Grid"
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim r As UltraGridRow = Grid.ActiveRow
            ' Activating no row, or a row with index -1, clears the detail grid instead of failing
            ' on a missing s_ID cell.
            If r Is Nothing OrElse r.Index = -1 Then
                LoadDetail("")
            Else
                LoadDetail(r.Cells("s_ID").Value.ToString)
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim fExit As Boolean = False
        ' The MouseDown hit test sets fExit when the pointer is not over a data row.
        ' Double-clicking a header or an empty area therefore does not open View.
        Grid_MouseDown(sender, e, fExit)
        If fExit Then Exit Sub
        View()
    End Sub
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        ' Every item is first enabled, with Add and Delete following the permission flags.
        ' Row-specific items are then turned off below when the click misses a data row.
        T_Add.Enabled = f_SecA
        T_View.Enabled = True
        T_DEL.Enabled = f_SecD
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_Export.Enabled = True
        T_Copy.Enabled = True
        ThanhToanPhieuToolStripMenuItem.Enabled = True
        Dim ui As Infragistics.Win.UIElement
        ui = Me.Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If ui Is Nothing Then Exit Sub
        Dim r As UltraGridRow = ui.GetContext(GetType(UltraGridRow))
        If r Is Nothing OrElse r.IsDataRow = False OrElse r.Index = -1 Then
            fExit = True
            T_View.Enabled = False
            T_DEL.Enabled = False
            T_Copy.Enabled = False
            ThanhToanPhieuToolStripMenuItem.Enabled = False
            ' On an empty grid, the list-wide actions are disabled as well.
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
                T_Print.Enabled = False
            End If
        Else
            ' The clicked row is activated and selected before the menu opens, so the context
            ' actions apply to the row under the pointer.
            r.Activated = True
            r.Selected = True
        End If
        ' Only a right click shows the context menu, at the click position within Grid.
        If e.Button <> MouseButtons.Right Then Exit Sub
        ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then
            T_DEL.PerformClick()
        End If
    End Sub

#End Region

#Region "Grid Product"
    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        If GridProduct.ActiveRow Is Nothing Then Exit Sub
        ' Only rows with child bands toggle between expanded and collapsed.
        If GridProduct.ActiveRow.ChildBands Is Nothing = False Then
            If GridProduct.ActiveRow.IsExpanded = True Then
                GridProduct.ActiveRow.CollapseAll()
            Else
                GridProduct.ActiveRow.ExpandAll()
            End If
        End If
    End Sub
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' The detail grid's filters default to Contains matching.
        GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("f_Exchange").Format = m_strFormatCur
        ' The second band's columns are formatted only when the bound data has more than one band.
        If e.Layout.Bands.Count > 1 Then
            e.Layout.Bands(1).Columns("Qty").Format = m_strFormatNum
            e.Layout.Bands(1).Columns("m_Price").Format = m_strFormatCur
        End If
    End Sub
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' Ctrl+Z opens the layout editor for the detail grid, as T_Layout does for Grid.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm2 As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm2.ShowDialog()
        End If
    End Sub
#End Region

#Region "context menu"
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub
    Private Sub T_Layout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        frm.ShowDialog()
    End Sub
    Private Sub T_Search_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim frm As New TorbeVia.Ulti.FrmFind(Grid, m_Lang)
        frm.ShowDialog()
    End Sub
    Private Sub T_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ' The export follows Grid's current layout and rows; its menu item is shown only when
        ' QuyenExportExcel allows it.
        ExportExcel(Grid, "")
    End Sub
    Private Sub T_View_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_View.Click
        View()
    End Sub
    Private Sub T_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub
    Private Sub T_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub
    Private Sub T_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
#End Region

End Class
