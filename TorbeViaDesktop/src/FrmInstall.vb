' Shows a time-filtered list of records in Grid and, for the active row, its detail lines in
' GridProduct, with add, view, edit, delete, print, search and export reached from the toolbar,
' the context menu and keys. Security reads the user's rights into the f_Sec flags, and those
' flags decide which commands are enabled and whether price and total columns appear. Only
' LoadList sets Grid.DataSource; it needs cboTime, which Load takes from the toolbar, and it
' restores the previously active row by s_ID. Row activation feeds LoadDetail, and the
' FrmNewInstall dialogs return a non-empty ID when the list must be reloaded.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports office = Microsoft.Office.Interop.Excel
Imports TorbeVia.Ulti
Imports TorbeVia.TransHQ
Imports TorbeVia.BLL
Imports TorbeVia.Model
Public Class FrmInstall
    ''' <summary>
    ''' Declared WithEvents so its _errorRaise event reaches b__errorRaise below.
    ''' </summary>
    Private WithEvents b As B_Ls_Import_EndProduct = New B_Ls_Import_EndProduct
    ''' <summary>
    ''' Stays Nothing until Load runs; LoadList checks it first, so an Activated event that arrives
    ''' earlier cannot query with an unset filter.
    ''' </summary>
    Dim cboTime As ComboBoxTool
    ''' <summary>
    ''' Right flags filled by Security on every Load and Activated; the grid handlers, menu handlers
    ''' and layout handlers read them instead of asking again.
    ''' </summary>
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim f_SecDIncome As Boolean = False
    Dim f_SecXemgiamua As Boolean = False
    ''' <summary>
    ''' Once-only guards for the InitializeLayout handlers. Each LoadList assigns a new DataSource,
    ''' which raises InitializeLayout again, and without these the stored layout would be reapplied
    ''' each time.
    ''' </summary>
    Dim fGrid As Boolean = False
    Dim fGridProduct As Boolean = False
    ''' <summary>
    ''' Set for the length of DEL so that message boxes returning focus to the form do not trigger a
    ''' reload through Activated while Grid.Selected.Rows is still being read by index.
    ''' </summary>
    Dim fDeleting As Boolean = False

    ''' <summary>
    ''' Shows any error text that b raises through its _errorRaise event as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Rights and the list are refreshed every time the form regains focus, so changes made in
    ''' other windows show up; the list is kept while a delete runs. Before Load has set cboTime,
    ''' LoadList returns at once.
    ''' </summary>
    Private Sub FrmInstall_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Call Security()
        If Not fDeleting Then Call LoadList()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Only Ctrl combinations are handled: Ctrl+F1 opens help under the same ID that Security
        ' uses as FuncID, and Ctrl+L opens the language editor for this form's menus and toolbar.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.F1
                    OpenHelp(76)
                Case Keys.L
                    Call FormatLang()
            End Select
        End If
    End Sub
    Private Sub FrmOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The steps run in this order so that rights and tooltips are set before the grid first
        ' binds. cboTime must be assigned before LoadList can do anything.
        Me.LabelStatus.Text = m_strLableStatus
        Call SetLabelStatus()
        Call Security()
        Me.UltraLabel1.Appearance.Image = My.Resources.sales32
        cboTime = tbManager.Toolbars("tool1").Tools("cboTime")
        SetFilterTime(cboTime)
        ' A saved index is used only if it exists in the list. For example, with 8 items the
        ' highest index is 7, so a saved value of 9 falls back to 0.
        If cboTime.ValueList.ValueListItems.Count - 1 >= My.Settings.Install Then
            cboTime.SelectedIndex = My.Settings.Install
        Else
            cboTime.SelectedIndex = 0
        End If
        If Not m_Lang = 1 Then
            Call LoadLang()
        End If
        Call SetInfoTitle(Me, UltraLabel1.Text)
        ' Loads only if nothing has been bound yet; choosing SelectedIndex here does not itself
        ' reload the list.
        If Me.Grid.DataSource Is Nothing Then Call LoadList()
    End Sub
    Private Sub FrmOrder_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        If Me.Text <> "TorbeVia.net" Then
        End If
    End Sub
#Region "FUNCTIONS"
    Private Sub Security()
        Const FuncID As Integer = 76
        ' The first permission call gives the add, edit and delete rights for FuncID 76. The
        ' second call, with 32, is read only for its D value into f_SecDIncome.
        Dim mU As MFuncRight = getPermitFunc(m_UIDLogin, FuncID)
        f_SecE = mU.U
        f_SecA = mU.A
        f_SecD = mU.D
        f_SecXemgiamua = PhanquyenXemgiamua()
        ' The layout and print menu items are hidden, not merely disabled, when PhanquyenXemgiamua
        ' returns False.
        T_Layout.Visible = f_SecXemgiamua
        T_Print.Visible = f_SecXemgiamua
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        mU = getPermitFunc(m_UIDLogin, 32)
        f_SecDIncome = mU.D

        Me.T_Export.Visible = QuyenExportExcel
    End Sub
    Private Sub SetLabelStatus()
        Me.ToolTip1.SetToolTip(GridProduct, "Chi tiết danh sách hàng trong Phiếu lắp ráp")
        Me.ToolTip1.SetToolTip(Grid, "Danh sách Phiếu lắp ráp")
        If Not m_Lang = 1 Then
            ' For languages other than 1, both tooltips are rebuilt from language-table entries
            ' and replace the Vietnamese defaults set just above.
            Me.ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 1578))
            Me.ToolTip1.SetToolTip(Grid, clsLang.getLang(m_Lang, 1484) & " " & clsLang.getLang(m_Lang, 1578))
        End If
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {Me.ctMenu}, Nothing, New UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        ' This local variable shadows the field but gets the same toolbar tool, so translating it
        ' also relabels the filter that LoadList reads.
        Dim cboTime As ComboBoxTool = Me.tbManager.Toolbars("tool1").Tools("cboTime")
        clsLang.FormatCboTime(m_Lang, cboTime)
    End Sub
    Private Sub FormatLang()
        Dim frmLang As New FrmFormatLangForm(New ContextMenuStrip() {Me.ctMenu}, Nothing, New UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frmLang.Show()
    End Sub
    Private Sub LoadList()
        If cboTime Is Nothing Then Exit Sub
        Dim Str As String = ""
        ' The combo position is offset by m_IndexFilterAll before it is passed on, so the value
        ' sent to getList does not depend on how the filter list is numbered. dtFrom and dtTo are
        ' always passed, whichever filter is selected.
        Dim dt As DataTable = b.getList(Me.cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value)
        Dim CurrID As String = ""
        ' Captures the active row's s_ID before rebinding, because the new DataSource replaces
        ' every row object and the selection would otherwise be lost.
        If Not Me.Grid.DataSource Is Nothing Then
            If Not Me.Grid.ActiveRow Is Nothing Then
                If Me.Grid.ActiveRow.Index <> -1 And Not Me.Grid.ActiveRow.Cells Is Nothing Then
                    CurrID = CStr(Me.Grid.ActiveRow.Cells("s_ID").Value)
                End If
            End If
        End If
        ' If getList returns Nothing, the old rows stay bound and the row-restore below searches
        ' them.
        If Not dt Is Nothing Then Me.Grid.DataSource = dt

        If CurrID <> "" Then
            ' Top-level rows without child bands are matched directly, and a match ends the method
            ' early. Grouped rows are searched through FindItem.
            For Each r As UltraGridRow In Me.Grid.Rows
                If r.ChildBands Is Nothing Then
                    If r.Cells("s_ID").Value = CurrID Then
                        r.Activated = True
                        Exit Sub
                    End If
                Else
                    FindItem(r, "s_ID", CurrID)
                End If
            Next
        End If
        ' An empty result clears GridProduct; otherwise the detail view follows the row activated
        ' above, through AfterRowActivate.
        If Me.Grid.Rows.Count = 0 Then Call LoadDetail("")
    End Sub

    Private Sub LoadDetail(ByVal ID As String)
        Me.GridProduct.DataSource = b.getInfoDetail(ID)
    End Sub
    ''' <summary>
    ''' Delegates the closed-period check for this record type to BPublic, passing the voucher date
    ''' and the logged-in user.
    ''' </summary>
    Private Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
        Dim B As New BPublic
        Return B.CheckCloseBook(BPublic.TypeNumber.Install, DayMonth, m_UIDLogin)
    End Function

#End Region
    Private Sub View()
        Try
            Dim r As UltraGridRow = Me.Grid.ActiveRow
            If r Is Nothing Then Exit Sub
            If r.Index = -1 Then Exit Sub
            Dim Frm As New FrmNewInstall
            Frm.LoadInfo(CStr(r.Cells("s_ID").Value))
            ' Opens the record read-only: Save is disabled and Edit is visible, presumably so the
            ' user can switch to editing from inside the dialog. A non-empty return means the data
            ' changed and the list is reloaded.
            Frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            Frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Dim stm As String = Frm.ShowDialog(False)
            If stm <> "" Then LoadList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Walks the first child band of rParent depth-first; rows that have their own child bands are
    ''' searched recursively. On a match the parent is expanded before the row is activated so that
    ''' the activated row can be seen. Exit Sub leaves only the current level of the recursion.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        For Each r As UltraGridRow In rParent.ChildBands(0).Rows
            If Not r.ChildBands Is Nothing Then
                FindItem(r, ColName, Value)
            Else
                If r.Cells(ColName).Value = Value Then
                    Call rParent.ExpandAll()
                    r.Activated = True

                    Exit Sub
                End If
            End If
        Next
    End Sub

    Private Sub ADDITEM()
        Dim Id As String = ""

        Dim Frm As New FrmNewInstall
        ' Edit is hidden because a new record is being entered. ShowDialog returns the saved ID,
        ' or an empty string when nothing was saved.
        Frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        Id = Frm.ShowDialog(False)
        If Id <> "" Then LoadList()
    End Sub
    Private Sub EDITITEM()
        ' The right is checked here as well as through the enabled state of btnEdit, since
        ' EDITITEM is also reached when that button's state is not involved.
        If Not f_SecE Then Exit Sub
        Dim r As UltraGridRow = Me.Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        ' Editing is refused when KiemTraChotHangton returns True for this date. No number is
        ' passed here, while DEL passes s_Number_ID.
        If ModMain.KiemTraChotHangton("", r.Cells("dt_DayMonth").Value) Then Exit Sub

        Dim ID As String
        Dim Frm As New FrmNewInstall
        Frm.LoadInfo(CStr(r.Cells("s_ID").Value))
        Frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        ID = Frm.ShowDialog(True)
        If ID <> "" Then LoadList()
    End Sub
    Private Sub DEL()
        Dim r As UltraGridRow = Me.Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        Dim ID As String = ""
        Dim DayMonth As Date = Now()
        Dim Number_id As String = ""
        Try
            fDeleting = True
            ' With several rows selected, the user is asked once for all of them. Each row is then
            ' checked on its own: rows that KiemTraChotHangton rejects are skipped silently, and a
            ' failed DeleteDB shows a message naming that row's number, then moves on to the next
            ' row.
            If Me.Grid.Selected.Rows.Count > 1 Then

                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = DialogResult.No Then Exit Sub
                For i As Integer = 0 To Me.Grid.Selected.Rows.Count - 1
                    ID = CStr(Me.Grid.Selected.Rows(i).Cells("s_ID").Value)
                    Number_id = CStr(Me.Grid.Selected.Rows(i).Cells("s_Number_ID").Value)
                    DayMonth = CDate(Me.Grid.Selected.Rows(i).Cells("dt_DayMonth").Value)
                    If ModMain.KiemTraChotHangton(Number_id, DayMonth) Then
                        Continue For
                    End If
                    ' Each successful delete is logged as a DeleteInstall event; the message is in
                    ' Vietnamese for language 1 and comes from the event text table otherwise.
                    If b.DeleteDB(ID) Then
                        If m_Lang = 1 Then
                            Call ModMain.UpdateEvent(m_UIDLogin, "Xóa phiếu lắp ráp số: [" & Number_id & "]", TypeEvents.DeleteInstall, "", "")
                        Else
                            Call ModMain.UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 105) & "(" & Number_id & ")", TypeEvents.DeleteInstall, "", "")
                        End If
                    Else
                        ShowMsgMultiLang("Không thể xóa phiếu: [" & Number_id & "] vì sẽ làm giá trị hàng tồn bị âm", 1319)
                    End If
                Next
            Else
                ID = r.Cells("s_ID").Value
                Number_id = r.Cells("s_Number_ID").Value
                DayMonth = r.Cells("dt_DayMonth").Value
                ' With a single row, the closed-period check runs before the confirmation, so the
                ' user is not asked about a row that cannot be deleted.
                If ModMain.KiemTraChotHangton(Number_id, DayMonth) Then Exit Sub
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = DialogResult.No Then Exit Sub
                If b.DeleteDB(r.Cells("s_ID").Value) Then
                    If m_Lang = 1 Then
                        Call ModMain.UpdateEvent(m_UIDLogin, "Xóa phiếu lắp ráp số: [" & r.Cells("s_Number_ID").Value & "]", TypeEvents.DeleteInstall, "", "")
                    Else
                        Call ModMain.UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 105) & "(" & r.Cells("s_Number_ID").Value & ")", TypeEvents.DeleteInstall, "", "")
                    End If
                Else
                    ShowMsgMultiLang("Không thể xóa phiếu: [" & r.Cells("s_Number_ID").Value & "] vì sẽ làm giá trị hàng tồn bị âm", 1319)
                End If
            End If
            ' Runs only once, after all deletions, so the grid is rebuilt a single time. The
            ' Finally block clears fDeleting even when the user answers No or an exception occurs.
            Call LoadList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            fDeleting = False
        End Try
    End Sub
    Private Sub ViewReport()
        Dim r As UltraGridRow = Me.Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        ' The report form is given the record's display number and its s_ID, and the "Install" key
        ' is passed to its ShowDialog.
        Dim frm As New frmPrint_New(CStr(r.Cells("s_Number_ID").Value), CStr(r.Cells("s_ID").Value))
        frm.ShowDialog("Install")
    End Sub
#Region "TOOLBAR"
    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Try
            Select Case e.Tool.Key
                Case "cboTime"
                    ' The chosen filter is saved at once so that the next Load restores it.
                    My.Settings.Install = cboTime.SelectedIndex
                    My.Settings.Save()
                    ' The position whose offset value is 7 opens FrmSelectTime to edit dtFrom and
                    ' dtTo. If that dialog is closed without confirming, fC stays False and no
                    ' reload happens. For example, with m_IndexFilterAll 1 the trigger is index 6,
                    ' and LoadList then sends 6 + 1 = 7.
                    If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                        Dim frm As New FrmSelectTime(Me.dtFrom.Value, Me.dtTo.Value)
                        Dim fC As Boolean = False
                        frm.ShowDialog(Me.dtFrom.Value, Me.dtTo.Value, fC)
                        If fC = False Then Exit Sub
                        LoadList()
                    Else
                        LoadList()
                    End If
            End Select
        Catch ex As Exception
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
            Case "btnRefresh"
                ' Refresh goes through T_Refresh.PerformClick, so the toolbar button and the menu
                ' item share one handler.
                T_Refresh.PerformClick()
        End Select
    End Sub

#End Region
#Region "Grid"

    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim r As UltraGridRow = Grid.ActiveRow
            ' A missing row or a non-data row clears the detail grid instead of leaving lines from
            ' the previous record. Exceptions raised while loading are ignored.
            If r Is Nothing OrElse r.Index = -1 Then
                Call LoadDetail("")
            Else
                Call LoadDetail(r.Cells("s_ID").Value.ToString)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' The m_Total column is hidden when the user lacks the right read by PhanquyenXemgiamua,
        ' and this is applied after the stored layout.
        If Not f_SecXemgiamua Then e.Layout.Bands(0).Columns("m_Total").Hidden = True
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim fEx As Boolean = False
        ' Reuses the MouseDown hit test: a double-click that misses a data row sets fEx and opens
        ' nothing.
        Call Grid_MouseDown(sender, e, fEx)
        If fEx Then Exit Sub
        Call View()
    End Sub
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        ' Every click first restores the menu items to their rights-based defaults, then disables
        ' the ones that need a row, depending on what lies under the cursor.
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

        Dim ui As UIElement = Me.Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If ui Is Nothing Then Exit Sub
        Dim BaseRow As UltraGridRow = ui.GetContext(GetType(UltraGridRow))
        If BaseRow Is Nothing OrElse BaseRow.IsDataRow = False OrElse BaseRow.Index = -1 Then
            fExit = True
            T_View.Enabled = False
            T_DEL.Enabled = False
            T_Copy.Enabled = False

            ThanhToanPhieuToolStripMenuItem.Enabled = False
            ' With no rows at all, the commands that act on the whole list are disabled too.
            If Me.Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
                T_Print.Enabled = False
            End If
        Else
            ' Activates and selects the row under the cursor, so a right-click menu acts on the
            ' clicked row rather than the previous one.
            BaseRow.Activated = True
            BaseRow.Selected = True
        End If
        If Not e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        ctMenu.Show(Grid, New System.Drawing.Point(e.X, e.Y))
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Goes through PerformClick, which raises Click only when T_DEL is enabled, so the
            ' Delete key keeps the delete right that Security set.
            Call T_DEL.PerformClick()
        End If
    End Sub

#End Region
#Region "GRID PRODUCT"
    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        If Me.GridProduct.ActiveRow Is Nothing Then Exit Sub
        ' Only rows that have child bands react; a double-click switches between expanding and
        ' collapsing all of their descendants.
        If Not Me.GridProduct.ActiveRow.ChildBands Is Nothing Then
            If Me.GridProduct.ActiveRow.IsExpanded Then
                Call Me.GridProduct.ActiveRow.CollapseAll()
            Else
                Call Me.GridProduct.ActiveRow.ExpandAll()
            End If
        End If
    End Sub
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        GridProduct.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True

        GridProduct.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue

        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("m_Cost").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_Price").Format = m_strFormatNum

        ' A second band exists only when the detail data has child rows; its columns are formatted
        ' only in that case.
        If e.Layout.Bands.Count > 1 Then
            e.Layout.Bands(1).Override.RowSelectorWidth = 20

            e.Layout.Bands(1).Columns("Qty").Format = m_strFormatNum
            e.Layout.Bands(1).Columns("m_Price").Format = m_strFormatCur

        End If

        ' Prices are hidden in every band present under the same right that controls m_Total in
        ' Grid.
        If Not f_SecXemgiamua Then
            e.Layout.Bands(0).Columns("m_Price").Hidden = True
            If e.Layout.Bands.Count > 1 Then e.Layout.Bands(1).Columns("m_Price").Hidden = True
        End If

    End Sub
#End Region
#Region "MENU"

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        Call Me.ADDITEM()
    End Sub
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        Call Me.DEL()
    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        ' Repeats the visibility rule from Security, so the layout editor cannot be opened without
        ' the right even if the menu item is somehow clicked.
        If Not f_SecXemgiamua Then Exit Sub
        Dim Frm As New FrmFormatUltraGrid(Me.Name, Me.Grid, m_Lang)
        Frm.ShowDialog()
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim Frm As New FrmFind(Grid, m_Lang)
        Frm.ShowDialog()
    End Sub
    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        Call ExportExcel(Grid, "")
    End Sub
    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        Call View()
    End Sub
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Call LoadList()
    End Sub
    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        Call ViewReport()
    End Sub
    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        Call SelectAll(Grid)
    End Sub
#End Region
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' Ctrl+Z opens the layout editor for GridProduct; like T_Layout, it is available only when
        ' f_SecXemgiamua is set.
        If Not f_SecXemgiamua Then Exit Sub
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim Frm As New FrmFormatUltraGrid(Me.Name, Me.GridProduct, m_Lang)
            Frm.ShowDialog()
        End If
    End Sub
End Class
