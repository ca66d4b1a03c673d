' Lists summary income records in a master grid and shows the detail rows of the active record in
' a second grid. Add, edit, delete, print, search, export and grid-format actions can be reached
' from the toolbar, the context menu and keyboard shortcuts. LoadList fetches rows through getList
' using the cboTime filter, plus the dtFrom/dtTo range when index 7 is chosen, then can reactivate
' a given s_ID, using FindItem to search nested bands. Detail rows are refreshed through
' getListOrderTotalDetail when a master row is activated or the filter changes. Security sets the
' permission flags that Grid_MouseDown later reapplies to the menu items, and deleting writes
' history entries for each linked receipt before the record itself is removed.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Public Class frmIncomeTotal
    Private WithEvents b As New B_IncomeTotal
    Private clsuf As New Ulti.ClsFormatUltraGrid
    ''' <summary>
    ''' Shared stop flag for the recursive FindItem search. LoadList clears it before each search,
    ''' and FindItem sets it once a matching row has been activated.
    ''' </summary>
    Private fFinish As Boolean = False
    ''' <summary>
    ''' Both flags make each grid's InitializeLayout formatting run only once, even if the event
    ''' fires again when a DataSource is reassigned.
    ''' </summary>
    Private fGrid As Boolean = False
    Private fGridProduct As Boolean = False
    ''' <summary>
    ''' Update, add and delete rights filled by Security. They default to False, so the guarded
    ''' actions stay disabled until Security runs.
    ''' </summary>
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
    Private Sub frm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F6 edits only while the toolbar edit button is enabled, and Security ties that button to
        ' the update right, so the shortcut obeys the same permission.
        If e.KeyCode = Keys.F6 And tbManager.Tools("btnEdit").SharedProps.Enabled = True Then
            EDITITEM()
        End If
        If e.KeyCode = Keys.F3 Then
            T_Search.PerformClick()
        End If
        If e.KeyCode = Keys.F5 Then
            T_Refresh.PerformClick()
        End If
        If e.KeyCode = Keys.Delete Then
            T_DEL.PerformClick()
        End If
        ' Ctrl shortcuts mirror the context-menu items, except Ctrl+L, which opens the language
        ' editor directly.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.T
                    T_Add.PerformClick()
                Case Keys.V
                    T_FormatGrid.PerformClick()
                Case Keys.E
                    T_Export.PerformClick()
                Case Keys.X
                    T_View.PerformClick()
                Case Keys.P
                    T_Print.PerformClick()
                Case Keys.A
                    T_SelectAll.PerformClick()
                Case Keys.L
                    FormatLang()
            End Select
        End If
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool = tbManager.Toolbars("Menu").Tools("cboTime")
        ' Restores the filter index last saved by tbManager_AfterToolCloseup, so LoadList reads
        ' the same period as the previous session.
        cbo.SelectedIndex = My.Settings.FilterForGrid_OrderTotal
        LoadList()
        ' Security runs after the first load, so the toolbar and menu items reflect the login's
        ' rights before the user acts.
        Security()
        ' Language texts are applied only when m_Lang is not 1.
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, UltraLabel1.Text)
    End Sub
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        ' Keeps the detail grid in step with the active master row. With no row, or the Index -1
        ' row, it requests the details for "-1". Any exception is swallowed, so a failed load
        ' leaves the previous detail rows shown.
        Try
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then
                GridProduct.DataSource = b.getListOrderTotalDetail("-1")
                Exit Sub
            Else
                If row.Index = -1 Then
                    GridProduct.DataSource = b.getListOrderTotalDetail("-1")
                    Exit Sub
                End If
            End If
            GridProduct.DataSource = b.getListOrderTotalDetail(row.Cells("s_ID").Value)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        Dim frm As Ulti.FrmFind
        If e.Control Then
            If e.KeyCode = Keys.F Then
                frm = New Ulti.FrmFind(Grid, m_Lang)
                frm.ShowDialog()
            End If
        End If
        If e.KeyCode = Keys.Apps Then
            ' Opens the context menu at fixed screen coordinates 500,500, because the key press
            ' has no pointer position.
            ctMenu.Show(500, 500)
        End If
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If Grid.ActiveRow Is Nothing Then Exit Sub
        EDITITEM()
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid = True Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct = True Then Exit Sub
        fGridProduct = True
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
    End Sub
    ''' <summary>
    ''' Every press first resets the menu items to a baseline. Add and delete follow the permission
    ''' flags, and the remaining items are enabled.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        T_Add.Enabled = f_SecA
        T_View.Enabled = True
        T_DEL.Enabled = f_SecD
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_FormatGrid.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_Export.Enabled = True
        Dim element As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If element Is Nothing Then Exit Sub
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = _
            element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        ' Clicking anywhere other than a data row disables view and delete. If the grid has no
        ' rows at all, select-all, export, search and print are disabled too.
        If (row Is Nothing) OrElse Not row.IsDataRow OrElse row.Index = -1 Then
            fExit = True
            T_View.Enabled = False
            T_DEL.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
                T_Print.Enabled = False
            End If
        Else
            ' Activating and selecting the row under the pointer makes a following right-click
            ' menu act on that row rather than on the previously active one.
            row.Activated = True
            row.Selected = True
        End If
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ' The menu is placed at the click point relative to Grid.
        ctMenu.Show(Grid, New System.Drawing.Point(e.X, e.Y))
    End Sub
    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Try
            Dim cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool = tbManager.Toolbars("Menu").Tools("cboTime")
            Dim StrNumberID As String = ""
            Dim tbl As DataTable = Nothing
            Select Case e.Tool.Key
                Case "cboTime"
                    ' The index is saved before any data is fetched, so it is kept even if the
                    ' custom-range dialog is then cancelled.
                    My.Settings.FilterForGrid_OrderTotal = cbo.SelectedIndex
                    My.Settings.Save()
                    ' Only index 7 uses a picked range. getList runs with dtFrom/dtTo only when
                    ' fOK comes back True; otherwise the handler exits and leaves the grid
                    ' unchanged. Every other index passes Now for both dates.
                    If cbo.SelectedIndex <> 7 Then
                        tbl = b.getList(cbo.SelectedIndex, Now, Now)
                    Else
                        Dim frm As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                        Dim fOK As Boolean = False
                        frm.ShowDialog(dtFrom.Value, dtTo.Value, fOK)
                        If fOK = True Then
                            tbl = b.getList(cbo.SelectedIndex, dtFrom.Value, dtTo.Value)
                        Else
                            Exit Sub
                        End If
                    End If
                    If tbl Is Nothing Then Exit Sub
                    Grid.DataSource = tbl
                    ' After rebinding, the first row's details are loaded explicitly. An empty
                    ' result asks for the details of "-1".
                    If Grid.Rows.Count > 0 Then
                        GridProduct.DataSource = b.getListOrderTotalDetail(Grid.Rows(0).Cells("s_ID").Value)
                        LabelBottom.Text = "Click phải chọn menu chức năng..."
                    Else
                        GridProduct.DataSource = b.getListOrderTotalDetail("-1")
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
            Case "btnView"
                EDITITEM()
        End Select
    End Sub
#Region "Local Function"
    Private Sub Security()
        ' U, A and D from the returned rights drive edit, add and delete on both the toolbar
        ' buttons and the context menu.
        Dim Action As MFuncRight = getPermitFunc(m_UIDLogin, 137)
        f_SecE = Action.U
        f_SecA = Action.A
        f_SecD = Action.D

        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        ' Export visibility comes from the global QuyenExportExcel, not from the rights read
        ' above.
        T_Export.Visible = QuyenExportExcel
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, _
                          Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool = tbManager.Toolbars(0).Tools("cboTime")
        clsLang.FormatCboTime(m_Lang, cbo)

    End Sub
    Private Sub FormatLang()
        Dim ToolBarManagers() As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        ReDim ToolBarManagers(0)
        Dim Menus() As ContextMenuStrip
        ReDim Menus(0)
        Menus(0) = ctMenu
        ToolBarManagers(0) = tbManager

        ' Passes the same menu and toolbar in the same argument slots as LoadLang. The editor is
        ' shown non-modally.
        Dim frm As New FrmFormatLangForm(Menus, Nothing, ToolBarManagers, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    Private Sub ADDITEM()
        Dim ID As String = ""
        Dim Frm As New frmNewIncomeTotal

        Frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        ' ShowForm is called with an empty ID. If it returns a non-empty ID, the list reloads and
        ' reactivates that record; if it returns an empty ID, the list is left as is.
        ID = Frm.ShowForm("")
        If ID <> "" Then LoadList(ID)
    End Sub
    Private Sub EDITITEM()
        Dim rDetail As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If rDetail Is Nothing Then Exit Sub
        If rDetail.Index = -1 Then Exit Sub

        Dim s_ID As String = rDetail.Cells("s_ID").Value.ToString
        Dim Frm As New frmNewIncomeTotal
        Dim sID As String
        ' In edit mode the child form hides both its save-and-close and edit buttons.
        Frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        Frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        sID = Frm.ShowForm(s_ID)
        If sID <> "" Then LoadList(sID)
    End Sub
    ''' <summary>
    ''' Logs one event per receipt returned by getListNumberIncome for this record and then passes
    ''' that event's strIDHis to bEvent.WriteHisIncome. The first failure of either call returns
    ''' False, which makes DEL abort.
    ''' </summary>
    Private Function WriteHisIncome(ByVal ID As String, ByVal NumberID As String) As Boolean
        'Lưu lịch sử
        Dim Tbl As DataTable = b.getListNumberIncome(ID)
        If Not Tbl Is Nothing AndAlso Tbl.Rows.Count > 0 Then
            For Each row As DataRow In Tbl.Rows
                Dim s_ID As String = row("s_ID").ToString
                Dim strIDHis As String = ""
                ' The event text names the summary number, the receipt number and its total,
                ' formatted with thousands separators and up to two decimals, so 1234567.5 gives
                ' "1,234,567.5".
                If UpdateEvent(m_UIDLogin, "Xóa phiếu thu tổng hợp: [" & NumberID & "] -> Xóa phiếu thu [" & row("s_NumberID").ToString & "] có tổng tiền: " & Format(row("m_Total"), "#,##0.##"), TypeEvents.Order, strIDHis, "PT") = True Then
                    If bEvent.WriteHisIncome(s_ID, strIDHis) = False Then
                        Return False
                    End If
                Else
                    Return False
                End If
            Next
        End If
        ' A Nothing or empty receipt table also counts as success.
        Return True
    End Function
    Private Sub DEL()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim index As Integer = row.Index
        ' Several selected rows are confirmed once and then processed in turn. If history writing
        ' fails for any row, the method exits at once without calling LoadList.
        If Grid.Selected.Rows.Count > 1 Then
            If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
            For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                If WriteHisIncome(Grid.Selected.Rows(i).Cells("s_ID").Value.ToString, Grid.Selected.Rows(i).Cells("s_Number_ID").Value.ToString) = False Then Exit Sub
                If b.DELETEDB(Grid.Selected.Rows(i).Cells("s_ID").Value) = True Then
                    ' Language 1 logs fixed text; other languages take the event text from
                    ' getLangEvent.
                    If m_Lang = 1 Then
                        UpdateEvent(m_UIDLogin, _
                                     "Xóa phiếu thu tổng hợp số: [" & Grid.Selected.Rows(i).Cells("s_Number_ID").Value & "] .", _
                                     TypeEvents.Delete, "", "")
                    Else
                        UpdateEvent(m_UIDLogin, _
                                   ModMain.clsLang.getLangEvent(m_Lang, 100) & "(" & Grid.Selected.Rows(i).Cells("s_Number_ID").Value & ")", _
                                   TypeEvents.Delete, "", "")
                    End If
                End If
            Next
        Else
            If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
            If WriteHisIncome(row.Cells("s_ID").Value.ToString, row.Cells("s_Number_ID").Value.ToString) = False Then Exit Sub
            ' The delete event is logged only when DELETEDB returns True. A False result is
            ' silent, and the list is still reloaded.
            If b.DELETEDB(CStr(row.Cells("s_ID").Value)) = True Then
                If m_Lang = 1 Then
                    UpdateEvent(m_UIDLogin, _
                                "Xóa phiếu thu tổng hợp số: [" & row.Cells("s_Number_ID").Value & "] .", _
                                TypeEvents.Delete, "", "")
                Else
                    UpdateEvent(m_UIDLogin, _
                               ModMain.clsLang.getLangEvent(m_Lang, 100) & "(" & row.Cells("s_Number_ID").Value & ")", _
                               TypeEvents.Delete, "", "")
                End If
            End If
        End If
        ' Reloads without an ID, so no particular row is reactivated after the delete.
        LoadList()
    End Sub
    Private Sub ViewReport()
        Try
            Dim rDetail As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            ' Stops when there is no active row or it is the Index -1 row. Exceptions from
            ' printing are swallowed.
            If rDetail Is Nothing Or rDetail.Index = -1 Then Exit Sub
            InPhieuThuTong(rDetail.Cells("s_ID").Value.ToString)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LoadList(Optional ByVal s_ID As String = "")
        Dim cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool = tbManager.Toolbars("Menu").Tools("cboTime")
        Dim StrNumberID As String = ""
        Dim tbl As DataTable
        ' Index 7 uses the dtFrom/dtTo range already held from the last dialog, without asking
        ' again.
        If cbo.SelectedIndex = 7 Then
            tbl = b.getList(cbo.SelectedIndex, dtFrom.Value, dtTo.Value)
        Else
            tbl = b.getList(cbo.SelectedIndex, Now, Now)
        End If
        ' A Nothing result keeps the rows already bound.
        If Not tbl Is Nothing Then
            Grid.DataSource = tbl
        End If
        fFinish = False
        ' Rows without child bands are compared directly, and rows with child bands are searched
        ' by FindItem. The first match returns immediately, which also skips the empty-grid check
        ' below.
        If s_ID <> "" Then
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows
                If row.ChildBands Is Nothing Then
                    If row.Cells("s_ID").Value = s_ID Then
                        row.Activated = True
                        Exit Sub
                    End If
                Else
                    FindItem(row, "s_ID", s_ID)
                    If fFinish = True Then
                        row.ExpandAll()
                        Exit Sub
                    End If
                End If
            Next
        End If
        ' An empty grid clears the detail grid through LoadDetail("").
        If Grid.Rows.Count = 0 Then
            LoadDetail("")
        End If
    End Sub
    Private Sub LoadDetail(ByVal ID As String)
        GridProduct.DataSource = b.getListOrderTotalDetail(ID)
    End Sub
    ''' <summary>
    ''' Searches the child bands depth-first and compares only rows that have no child bands of
    ''' their own. On a match it expands the parent, activates the row, loads its details and sets
    ''' fFinish. The fFinish checks at entry and after each band then unwind the remaining loops and
    ''' calls.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            For Each rChild As Infragistics.Win.UltraWinGrid.UltraGridRow In rParent.ChildBands(i).Rows
                If Not rChild.ChildBands Is Nothing Then
                    ' Nested rows recurse with the same column and value. A match found deeper is
                    ' noticed through fFinish at the next check.
                    FindItem(rChild, ColName, Value)
                Else
                    ' The cell value is compared to the string with =, so matching follows Visual
                    ' Basic's late-bound comparison rules.
                    If rChild.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        rChild.Activated = True
                        GridProduct.DataSource = b.getListOrderTotalDetail(rChild.Cells(ColName).Value)
                        fFinish = True
                        Exit For
                    End If
                End If
            Next
            If fFinish = True Then Exit For
        Next

    End Sub
#End Region
#Region "Menu Popup"
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub
    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EDITITEM()
    End Sub
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub
    Private Sub T_FormatGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_FormatGrid.Click
        ' Opens the column-format dialog for the master grid under the form's name.
        ' FormatGridFromDB reads that key when formatting the grid.
        Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        frm.ShowDialog()
    End Sub
    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim frm As New Ulti.FrmFind(Grid, m_Lang)
        frm.ShowDialog()
    End Sub
    Private Sub T_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub
    Private Sub T_View_Click(sender As Object, e As EventArgs) Handles T_View.Click
        EDITITEM()
    End Sub
    Private Sub T_Refresh_Click(sender As Object, e As EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub
    Private Sub T_SelectAll_Click(sender As Object, e As EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            ' Ctrl+Z opens the format dialog for the detail grid, keyed by the same form name that
            ' GridProduct_InitializeLayout uses.
            Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub
#End Region
End Class
