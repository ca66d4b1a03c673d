' Lists purchase orders in a master grid, with the lines of the active order in a detail grid, and
' runs the actions on them: add, view, edit, copy, delete, status and approval changes, conversion
' to outgoing documents, printing, export and upload to HQ. LoadList is the hub: it fetches the
' table from the BPurchaseOrder object b, applies the status filter through FilterStat, and can
' reselect an order by s_ID, while Grid_AfterRowActivate keeps GridProduct in step with the active
' row. Most actions open a child dialog, and when the dialog returns a non-empty id the list is
' reloaded with that id so the same row is selected again. Security reads the permission flags on
' Load and again on each activation after Load, and Grid_MouseDown combines those flags with the
' clicked row's state to enable the context-menu items. In selection mode, entered through the
' ShowDialog overload, the list comes from a different query and a double-click hands the chosen
' s_ID back to the caller.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Public Class FrmPurchaseOrder
    Private fRe As Boolean = False
    Private dW As Long
    Private dH As Long
    ''' <summary>
    ''' Business object behind every query and update on this form; its _errorRaise event is shown
    ''' to the user as a critical message box.
    ''' </summary>
    Private WithEvents b As New BPurchaseOrder
    Private cboTime As ComboBoxTool
    Private cboStatus As ComboBoxTool
    ''' <summary>
    ''' Set by FindItem when the searched s_ID is found, so the recursion stops early; LoadList
    ''' clears it before each search.
    ''' </summary>
    Private fFinish As Boolean = False
    ''' <summary>
    ''' True while DEL runs, so the Activated handler does not reload the grid and change
    ''' Grid.Selected between the confirmation and message dialogs that DEL opens.
    ''' </summary>
    Private fDel As Boolean = False
    Private fPageLoad As Boolean = False
    ''' <summary>
    ''' Result of selection mode: the s_ID of the double-clicked row, returned by the ShowDialog
    ''' overload, or empty if the form is closed any other way.
    ''' </summary>
    Private sSelect As String = ""
    ''' <summary>
    ''' Selection mode: LoadList uses getListForTransform, the status combo is left empty,
    ''' right-click menus are suppressed and a double-click picks a row instead of opening it.
    ''' </summary>
    Private fSelect As Boolean = False
    ''' <summary>
    ''' Only read in selection mode, together with dtOrderDate, as the arguments of
    ''' getListForTransform.
    ''' </summary>
    Private sObject_ID As String = ""
    Private dtOrderDate As Date = Now
    ''' <summary>
    ''' Permission flags filled by Security; each is reread on activation, and Grid_MouseDown and
    ''' COPYITEM use the cached values instead of asking again.
    ''' </summary>
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    Private f_Secin As Boolean = False
    Private f_AddQuote As Boolean = False
    Private f_AddOrder As Boolean = False
    Private f_AddOtherOrder As Boolean = False
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Opens the form modally in the given mode and blocks until it closes, then returns sSelect.
    ''' Example: called with True, the user double-clicks an order, so Grid_DoubleClickRow stores
    ''' that row's s_ID and closes the form, and that id is returned here.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Select As Boolean, ByVal s_Object_ID As String, ByVal dt_OrderDate As Date) As String
        fSelect = f_Select
        sObject_ID = s_Object_ID
        dtOrderDate = dt_OrderDate
        Me.ShowDialog()
        Return sSelect
    End Function
    Private Sub Frm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Permissions and the list are reloaded every time the form regains focus, so changes made
        ' in child dialogs show up; the list is kept while a delete runs. The flag holds this back
        ' until Load has assigned cboTime and cboStatus, which LoadList and FilterStat read.
        If fPageLoad Then
            Security()
            If Not fDel Then LoadList()
        End If
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 opens help and returns at once, so no other shortcut in this handler fires for
        ' that key.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(29)
            Exit Sub
        End If
        ' Escape closes the form only when it floats on its own; a form docked inside another
        ' window ignores it.
        If Me.Dock = DockStyle.None Then
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            T_Search.PerformClick()
        End If
        ' The Ctrl shortcuts below call PerformClick on the menu items, so each one only acts
        ' while its item is enabled.
        If e.Control Then
            If e.KeyCode = Keys.F Then
                Dim Frm As New FrmFind(Grid, m_Lang)
                Frm.ShowDialog()
            End If
            Select Case e.KeyCode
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
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        LabelStatus.Text = m_strLableStatus
        Security()
        ' cboTime and cboStatus are fetched from the toolbar here, before fPageLoad is set,
        ' because LoadList and FilterStat read them.
        cboTime = CType(tbManager.Toolbars("tool1").Tools("cboTime"), ComboBoxTool)
        SetFilterTime(cboTime)
        ' The starting time-filter index is 1 when mbc.isShowAll is set and 0 otherwise; LoadList
        ' adds m_IndexFilterAll to it before querying.
        If mbc.isShowAll Then
            cboTime.SelectedIndex = 1
        Else
            cboTime.SelectedIndex = 0
        End If
        cboStatus = CType(tbManager.Toolbars("tool1").Tools("cboStatus"), ComboBoxTool)
        ' The status list stays empty in selection mode, so SelectedIndex is -1 there and
        ' FilterStat applies no filter.
        If Not fSelect Then
            ' The item order matters: FilterStat turns index n into s_StateID = n - 1, so the
            ' values 0, 1 and 2 must sit at indexes 1, 2 and 3 and "select all" must sit at index
            ' 0.
            cboStatus.ValueList.ValueListItems.Add("-1", m_SelectAll)
            cboStatus.ValueList.ValueListItems.Add("0", "Đang đặt hàng")
            cboStatus.ValueList.ValueListItems.Add("1", "Đang xuất")
            cboStatus.ValueList.ValueListItems.Add("2", "Đã hủy")
            ' When m_Lang is not 1, the three status texts come from clsLang, while index 0 keeps
            ' m_SelectAll.
            If m_Lang <> 1 Then
                cboStatus.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 553)
                cboStatus.ValueList.ValueListItems(2).DisplayText = clsLang.getLang(m_Lang, 594)
                cboStatus.ValueList.ValueListItems(3).DisplayText = clsLang.getLang(m_Lang, 595)
            End If
            ' Restores the status filter saved by tbManager_AfterToolCloseup, so the grid opens
            ' with the same status filter as last time.
            cboStatus.SelectedIndex = My.Settings.FilterForGrid_PurchaseOrder_State
        End If
        Grid.Focus()
        If m_Lang <> 1 Then
            LoadLang()
        End If

        SetInfoTitle(Me, UltraLabel1.Text)
        SetLabelStatus()
        ' Set last, so that Frm_Activated, which can fire while Load is still running, skips its
        ' reload until both combos exist.
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Reads the permission records of m_UIDLogin for several function numbers into the f_ flags
    ''' and applies them to the toolbar buttons and menu items. Only the A, U, D or R part of each
    ''' record that this form needs is kept.
    ''' </summary>
    Private Sub Security()
        Dim Perquote As MFuncRight = getPermitFunc(m_UIDLogin, 79)
        f_Secin = Perquote.R
        Perquote = getPermitFunc(m_UIDLogin, 28)
        f_AddQuote = Perquote.A
        Perquote = getPermitFunc(m_UIDLogin, 30)
        f_AddOrder = Perquote.A
        Perquote = getPermitFunc(m_UIDLogin, 66)
        f_AddOtherOrder = Perquote.A
        Dim PerX As MFuncRight = getPermitFunc(m_UIDLogin, 29)
        f_SecE = PerX.U
        f_SecA = PerX.A
        f_SecD = PerX.D
        ' Toolbar Add, Edit and Delete follow record 29's A, U and D rights, and the matching
        ' context-menu items follow the same flags.
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD
        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        ' The HQ upload menu is shown only when m_isSendHQ is set, and export only when
        ' QuyenExportExcel is set; the same two flags also gate SendHQ, DELHQ and the Ctrl+E
        ' shortcuts.
        T_SendHQ.Visible = m_isSendHQ
        T_Export.Visible = QuyenExportExcel
    End Sub
    Private Sub SetLabelStatus()
        ' The built-in tooltip texts are set first and are replaced from clsLang when m_Lang is
        ' not 1.
        ToolTip1.SetToolTip(Me.GridProduct, "Chi tiết danh sách hàng trong Đơn đặt hàng")
        ToolTip1.SetToolTip(Me.Grid, "Danh sách Đơn đặt hàng")
        If m_Lang <> 1 Then
            ToolTip1.SetToolTip(Me.GridProduct, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 501))
            ToolTip1.SetToolTip(Me.Grid, clsLang.getLang(m_Lang, 1484) & " " & clsLang.getLang(m_Lang, 501))
        End If
    End Sub
    ''' <summary>
    ''' Applies the language resources to the menus, the toolbar and the time filter. It fetches the
    ''' status tool again from the toolbar and adds the four status items only if the list is still
    ''' empty, so running it after Load does not add them twice.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim cb As ComboBoxTool = CType(tbManager.Toolbars("tool1").Tools("cboTime"), ComboBoxTool)
        clsLang.FormatCboTime(m_Lang, cb)
        Dim cboStatus As ComboBoxTool = CType(tbManager.Toolbars("tool1").Tools("cboStatus"), ComboBoxTool)
        If Not fSelect Then
            If cboStatus.ValueList.ValueListItems.Count = 0 Then
                cboStatus.ValueList.ValueListItems.Add("-1", m_SelectAll)
                cboStatus.ValueList.ValueListItems.Add("0", "Đang đặt hàng")
                cboStatus.ValueList.ValueListItems.Add("1", "Đang xuất")
                cboStatus.ValueList.ValueListItems.Add("2", "Đã hủy")
            End If
            If m_Lang <> 1 Then
                cboStatus.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 553)
                cboStatus.ValueList.ValueListItems(2).DisplayText = clsLang.getLang(m_Lang, 594)
                cboStatus.ValueList.ValueListItems(3).DisplayText = clsLang.getLang(m_Lang, 595)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the language-format editor for the same menus, toolbar and form, without waiting for
    ''' it to close.
    ''' </summary>
    Private Sub FormatLang()
        Dim Frni As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Frni.Show()
    End Sub
    ''' <summary>
    ''' Asks BPublic whether the given date is locked for this user for purchase-order documents;
    ''' every caller here treats True as blocking the edit or delete.
    ''' </summary>
    Private Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
        Dim objPublic As New BPublic
        Return objPublic.CheckCloseBook(BPublic.TypeNumber.PurchaseOrder_Bill, DayMonth, m_UIDLogin)
    End Function
    ''' <summary>
    ''' Depth-first search through the child bands below rParent for the first row whose ColName
    ''' cell equals Value. A row with no child bands is compared; any other row is searched
    ''' recursively. On a match it expands the parent, activates the row, loads its details and sets
    ''' fFinish, so the remaining loops, including those of outer calls, stop at their first check.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each row In rParent.ChildBands(i).Rows
                If Not row.ChildBands Is Nothing Then
                    FindItem(row, ColName, Value)
                Else
                    If row.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        row.Activated = True
                        GridProduct.DataSource = b.getListPurchaseOrderDetail(row.Cells("s_ID").Value)
                        fFinish = True
                        Exit Sub
                    End If
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Reloads the master grid from the database and reapplies the status filter. If s_ID is given,
    ''' it activates that order and loads its details, searching nested bands through FindItem when
    ''' rows are grouped. If s_ID is not found, the detail grid is given id "-1", the same call used
    ''' when no row is active.
    ''' </summary>
    Public Sub LoadList(Optional ByVal s_ID As String = "")
        Dim dt As DataTable
        If fSelect Then
            dt = b.getListForTransform(sObject_ID, dtOrderDate, m_UIDLogin)
        Else
            ' The time filter index sent is the combo index plus m_IndexFilterAll, together with
            ' the dtFrom and dtTo range. Example: combo index 2 and m_IndexFilterAll 1 send 3.
            dt = b.getList(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin)
        End If
        ' If the query returns Nothing, the grid keeps its previous table and filter.
        If Not dt Is Nothing Then
            Grid.DataSource = dt
            FilterStat()
        End If
        ' Must be cleared before searching, or a True left over from an earlier search would make
        ' FindItem return at once.
        fFinish = False
        If s_ID <> "" Then
            Dim row As UltraWinGrid.UltraGridRow
            For Each row In Grid.Rows
                If row.ChildBands Is Nothing Then
                    If row.Cells("s_ID").Value = s_ID Then
                        row.Activated = True
                        GridProduct.DataSource = b.getListPurchaseOrderDetail(row.Cells("s_ID").Value)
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
            GridProduct.DataSource = b.getListPurchaseOrderDetail("-1")
        Else
            If Grid.Rows.Count = 0 Then
                GridProduct.DataSource = b.getListPurchaseOrderDetail("-1")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Filters the bound table in place through its DefaultView, without querying again, so
    ''' changing the status combo costs no database call. Example: index 2 gives "s_StateID=1",
    ''' while index 0 (all) or -1 (no selection) clears the filter.
    ''' </summary>
    Private Sub FilterStat()
        Dim dt As DataTable = CType(Grid.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim strFilter As String = ""
        If cboStatus.SelectedIndex <> -1 Then
            If cboStatus.SelectedIndex <> 0 Then
                strFilter = "s_StateID=" & (cboStatus.SelectedIndex - 1).ToString
            End If
        End If
        dt.DefaultView.RowFilter = strFilter
    End Sub
    ''' <summary>
    ''' Opens the active order in FrmNewPurchaseOrder as a view: Save disabled, Edit shown, Create
    ''' hidden. If the dialog returns an id, for example after the user edits from there, the list
    ''' is reloaded and that order is selected. Errors are shown in a message box.
    ''' </summary>
    Private Sub view()
        Try
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then Exit Sub
            ' An index of -1 marks a row that is not a data row, so there is nothing to open.
            If row.Index = -1 Then Exit Sub
            Dim Frm As New FrmNewPurchaseOrder
            Frm.LoadInfo(row.Cells("s_ID").Value, 0, False, False, False)
            Frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            Frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Frm.tbManager.Tools("btnCreatePurchaseOrder").SharedProps.Visible = False
            Dim ss As String = Frm.ShowDialog(True)
            If ss <> "" Then
                LoadList(ss)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens an empty FrmNewPurchaseOrder with Edit hidden; the id of a saved order is used to
    ''' reload the list and select the new row.
    ''' </summary>
    Private Sub ADDITEM()
        Dim s_ID As String = ""
        Dim Frm As New FrmNewPurchaseOrder
        Frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        s_ID = Frm.ShowDialog(False)
        If s_ID <> "" Then LoadList(s_ID)

    End Sub
    ''' <summary>
    ''' Edits the active order only after three checks, in order: the order date is not in a locked
    ''' period, the order is not approved (CheckDuyet), and it has not been exported (CheckInput,
    ''' which fills ErrorOriginal with the documents that reference it for the message).
    ''' </summary>
    Private Sub EDITITEM()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If CheckCloseBook(CDate(row.Cells("dt_OrderDate").Value)) Then
            ShowMsgMultiLang("Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ!", 421)
            Exit Sub
        End If

        If b.CheckDuyet(row.Cells("s_ID").Value) = True Then
            ShowMsg("Đơn hàng đã duyệt", m_MsgCaption)
            Exit Sub
        End If
        Dim ErrorOriginal As String = ""
        If b.CheckInput(row.Cells("s_ID").Value, ErrorOriginal) Then
            ShowMsgMultiLang("[" & row.Cells("s_Order_ID").Value & "]: Đơn đặt hàng này đã xuất(" & ErrorOriginal & ").Không được hiệu chỉnh", 1119)
            Exit Sub
        End If
        Dim Frm As New FrmNewPurchaseOrder

        Frm.LoadInfo(row.Cells("s_ID").Value, 0, False, False, False)
        Frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        Dim ss As String = Frm.ShowDialog(True)
        If ss <> "" Then
            LoadList(ss)
        End If

    End Sub
    ''' <summary>
    ''' Deletes the active order, or every selected order when more than one is selected, after the
    ''' same lock, approval, deposit and export checks, a cancellation reason, and removal on HQ.
    ''' For each order, in order: log the event, write the history, delete the row, then reset the
    ''' linked quote and the HQ download flag. Afterwards the list and the main form's counter are
    ''' refreshed.
    ''' </summary>
    Private Sub DEL()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow

        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        fDel = True
        Dim ID As String = ""
        Dim OrderInput As String = ""
        Try
            ' Multi-row path: one confirmation covers all rows, then each row is checked on its
            ' own.
            If Grid.Selected.Rows.Count > 1 Then
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    ' For every row but the last, a locked date gives a Yes/No/Cancel prompt: Yes
                    ' stops the whole delete, any other answer skips just that row. For the last
                    ' row there is nothing left to skip to, so it only shows a message and stops.
                    If i < Grid.Selected.Rows.Count - 1 Then
                        If CheckCloseBook(CDate(Grid.Selected.Rows(i).Cells("dt_OrderDate").Value)) Then
                            If ShowMsgMultiLangYesNoCancel("Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ.Không thể xóa phiếu: [" & Grid.Selected.Rows(i).Cells("s_Order_ID").Value & "]", 1079) = Windows.Forms.DialogResult.Yes Then
                                Exit Sub
                            End If
                            Continue For
                        End If
                    Else
                        If CheckCloseBook(CDate(Grid.Selected.Rows(i).Cells("dt_OrderDate").Value)) Then
                            ShowMsgMultiLang("Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ.Không thể xóa phiếu: [" & Grid.Selected.Rows(i).Cells("s_Order_ID").Value & "]", 1079)
                            Exit Sub
                        End If
                    End If
                    ID = Grid.Selected.Rows(i).Cells("s_ID").Value
                    ' An approved order stops the loop, so the rows after it are not processed; a
                    ' deposit link or an export only skips the current row.
                    If b.CheckDuyet(ID) = True Then
                        ShowMsg("Đơn hàng [" & Grid.Selected.Rows(i).Cells("s_Order_ID").Value & "] đã duyệt", m_MsgCaption)
                        Exit For
                    End If
                    If b.CheckIncome(ID, OrderInput) Then
                        ShowMsgMultiLang("[" & Grid.Selected.Rows(i).Cells("s_Order_ID").Value & "]: Đơn đặt hàng này có liên quan đến thu đặt cọc(" & OrderInput & ").Không thể xóa.", 1121)
                        Continue For
                    End If
                    If b.CheckInput(ID, OrderInput) Then
                        ShowMsgMultiLang("[" & Grid.Selected.Rows(i).Cells("s_Order_ID").Value & "]:Đơn đặt hàng này đã xuất(" & OrderInput & ").Không thể xóa.", 1121)
                        Continue For
                    End If

                    ' The reason is asked for each row; an empty answer ends the loop and leaves
                    ' the rows already deleted as they are.
                    Dim Frm As New frmLydoHuy
                    Dim Reason As String = Frm.showform()
                    If Reason = "" Then Exit For
                    ' s_IDFromHQ and the quote id are read before DELETEDB, so both are still at
                    ' hand for the updates that follow the delete.
                    Dim S_IDFromHQ As String = Grid.Selected.Rows(i).Cells("s_IDFromHQ").Value.ToString
                    If DELHQ(Grid.Selected.Rows(i).Cells("s_ID").Value) = False Then
                        ShowMsgMultiLang("Không thể xóa phiếu trên HQ !", 1063)
                        Continue For
                    End If
                    Dim s_ID_Quote = b.GetIDQuote(ID)
                    Dim ss As String = ""
                    ' The event is logged first, and its id in ss is passed to
                    ' WriteHisPurchaseOrder, so the history row is tied to this event. If either
                    ' step fails, the delete stops entirely and the order stays in the database.
                    If UpdateEvent(m_UIDLogin, "Xóa đơn đặt hàng số '" & Grid.Selected.Rows(i).Cells("s_Order_ID").Value & "'(" & Reason & ")", TypeEvents.Order, ss, "DHX") Then
                        If bEvent.WriteHisPurchaseOrder(ID, ss) Then
                            If b.DELETEDB(ID) Then
                                ' After the delete, the quote this order was created from gets its
                                ' state updated, and an order that came from HQ is flagged as not
                                ' downloaded.
                                If s_ID_Quote <> "" Then
                                    b.UpdateStateQuote(s_ID_Quote)
                                End If
                                If S_IDFromHQ <> "" Then clsUploadHQ.UpdateDownloadPurchaseOrder(S_IDFromHQ, False)
                            End If
                        Else
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                Next
            Else
                ' Single-row path: unlike the multi-row path, the confirmation comes only after
                ' every check has passed.
                ID = row.Cells("s_ID").Value
                If CheckCloseBook(CDate(row.Cells("dt_OrderDate").Value)) Then
                    ShowMsgMultiLang("Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ.Không thể xóa phiếu: [" & row.Cells("s_Order_ID").Value & "]", 1079)
                    Exit Sub
                End If

                If b.CheckDuyet(ID) = True Then
                    ShowMsg("Đơn hàng đã duyệt", m_MsgCaption)
                    Exit Sub
                End If
                If b.CheckIncome(ID, OrderInput) Then
                    ShowMsgMultiLang("[" & row.Cells("s_Order_ID").Value & "]: Đơn đặt hàng này có liên quan đến thu đặt cọc(" & OrderInput & ").Không thể xóa.", 1121)
                    Exit Sub
                End If
                If b.CheckInput(row.Cells("s_ID").Value, OrderInput) Then
                    ShowMsgMultiLang("[" & row.Cells("s_Order_ID").Value & "]:Đơn đặt hàng này đã xuất(" & OrderInput & ").Không thể xóa.", 1121)
                    Exit Sub
                End If
                ' An empty reason, a refused confirmation or a failed HQ delete ends here, before
                ' anything is logged or deleted.
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                Dim Order_ID As String = row.Cells("s_Order_ID").Value
                Dim s_ID_Quote = b.GetIDQuote(row.Cells("s_ID").Value)
                Dim S_IDFromHQ As String = row.Cells("s_IDFromHQ").Value.ToString
                Dim Frm As New frmLydoHuy
                Dim Reason As String = Frm.showform()
                If Reason = "" Then Exit Sub
                If DELHQ(row.Cells("s_ID").Value) = False Then
                    ShowMsgMultiLang("Không thể xóa phiếu trên HQ !", 1063)
                    Exit Sub
                End If
                Dim ss As String = ""
                If UpdateEvent(m_UIDLogin, "Xóa đơn đặt hàng số '" & Order_ID & "'(" & Reason & ")", TypeEvents.Order, ss, "DHX") Then
                    If bEvent.WriteHisPurchaseOrder(ID, ss) Then
                        If b.DELETEDB(ID) Then
                            If s_ID_Quote <> "" Then
                                b.UpdateStateQuote(s_ID_Quote)
                            End If
                            If S_IDFromHQ <> "" Then clsUploadHQ.UpdateDownloadPurchaseOrder(S_IDFromHQ, False)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            fDel = False
        End Try
        ' Reached only when the Try block runs to its end or an exception is caught; the Exit Sub
        ' paths above return before the reload.
        fDel = False
        LoadList()
        fr_Main.CountPurchaseOrder()
        ' The detail grid shows the first row's order, or id "-1" when the list is empty or the
        ' first row has no cells.
        If Grid.Rows.Count > 0 Then
            If Grid.Rows(0).Cells Is Nothing Then
                GridProduct.DataSource = b.getListPurchaseOrderDetail("-1")
            Else
                GridProduct.DataSource = b.getListPurchaseOrderDetail(Grid.Rows(0).Cells("s_ID").Value)
            End If
        Else
            GridProduct.DataSource = b.getListPurchaseOrderDetail("-1")
        End If

    End Sub
    ''' <summary>
    ''' Deletes the order on HQ when m_isSendHQ is set, creating the shared uploader on first use
    ''' from the stored connection values. When HQ sending is off it returns True, so the local
    ''' delete goes ahead.
    ''' </summary>
    Private Function DELHQ(ByVal ID As String) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Return clsUploadHQ.DelPurchaseOrder(ID)
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Copies the active order into a new FrmNewPurchaseOrder through CopyInfo; it uses the cached
    ''' f_SecA from Security instead of reading the permission again.
    ''' </summary>
    Private Sub COPYITEM()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If f_SecA = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim Frm As New FrmNewPurchaseOrder
        Frm.CopyInfo(row.Cells("s_ID").Value)
        Dim ss As String = Frm.ShowDialog(False)
        If ss <> "" Then
            LoadList(ss)
        End If

    End Sub
    ''' <summary>
    ''' Prints the active order through frmPrint_New, passing its order number and s_ID, with the
    ''' report key "DonDatHang".
    ''' </summary>
    Private Sub ViewReport()
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim Frm As New frmPrint_New(row.Cells("s_Order_ID").Value, row.Cells("s_ID").Value)
        Frm.ShowDialog("DonDatHang")
    End Sub
    ''' <summary>
    ''' Persists each combo's choice to My.Settings when its drop-down closes. A time change reloads
    ''' the list from the database, while a status change only refilters the loaded table.
    ''' </summary>
    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Try
            Select Case e.Tool.Key
                Case "cboTime"
                    My.Settings.FilterForGrid_PurchaseOrder = cboTime.SelectedIndex
                    My.Settings.Save()
                    ' The custom-range entry is the one whose index plus m_IndexFilterAll equals
                    ' 7. Example: with m_IndexFilterAll 1 it is index 6. Cancelling the range
                    ' dialog leaves the list as it is.
                    If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                        Dim Frm As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                        Dim bOK As Boolean = False
                        Frm.ShowDialog(dtFrom.Value, dtTo.Value, bOK)
                        If bOK = False Then Exit Sub
                    End If
                    LoadList()
                Case "cboStatus"
                    My.Settings.FilterForGrid_PurchaseOrder_State = cboStatus.SelectedIndex
                    My.Settings.Save()
                    FilterStat()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Toolbar buttons share the same routines as the context menu; Refresh goes through T_Refresh,
    ''' so it acts only while that item is enabled.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd"
                ADDITEM()
            Case "btnEdit"
                EDITITEM()
            Case "btnDel"
                DEL()
            Case "btnview"
                view()
            Case "btnRefresh"
                T_Refresh.PerformClick()
        End Select
    End Sub
    ''' <summary>
    ''' Keeps the detail grid in step with the active order and uses id "-1" when no data row is
    ''' active. Errors are ignored here, so a failed detail load leaves the detail grid as it was.
    ''' </summary>
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then
                GridProduct.DataSource = b.getListPurchaseOrderDetail("-1")
                Exit Sub
            End If
            If row.Index = -1 Then
                GridProduct.DataSource = b.getListPurchaseOrderDetail("-1")
                Exit Sub
            End If
            GridProduct.DataSource = b.getListPurchaseOrderDetail(row.Cells("s_ID").Value)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Make each grid's InitializeLayout handler run its setup only once per form instance,
    ''' although the event fires again each time LoadList binds a new table.
    ''' </summary>
    Private fGrid As Boolean = False
    Private fGridProduct As Boolean = False
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        Dim dt As DataTable = CType(Grid.DataSource, DataTable)
        ' When both columns exist, Trangthai takes the caption and position of s_State, and
        ' s_State is hidden, so one status column is shown in its place.
        If dt.Columns.Contains("Trangthai") AndAlso dt.Columns.Contains("s_State") Then
            e.Layout.Bands(0).Columns("Trangthai").Header.Caption = e.Layout.Bands(0).Columns("s_State").Header.Caption
            If Not e.Layout.Bands(0).Columns("s_State").Hidden Then
                e.Layout.Bands(0).Columns("Trangthai").Header.VisiblePosition = e.Layout.Bands(0).Columns("s_State").Header.VisiblePosition
                e.Layout.Bands(0).Columns("s_State").Hidden = True
            End If
        End If
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.WrapHeaderText = DefaultableBoolean.True 'cho phep xuong dong

        Dim strColumnname As String = ""

        '## For btnShowImg
        strColumnname = "btnShowImg"
        ' btnShowImg is shown as an always-visible image button; its clicks are handled in
        ' Grid_ClickCellButton.
        e.Layout.Bands(0).Columns(strColumnname).Hidden = False
        e.Layout.Bands(0).Columns(strColumnname).Style = ColumnStyle.Button
        e.Layout.Bands(0).Columns(strColumnname).ButtonDisplayStyle = ButtonDisplayStyle.Always
        e.Layout.Bands(0).Columns(strColumnname).CellButtonAppearance.Cursor = Cursors.Hand
        e.Layout.Bands(0).Columns(strColumnname).CellButtonAppearance.ImageHAlign = HAlign.Center
        e.Layout.Bands(0).Columns(strColumnname).CellButtonAppearance.Image = My.Resources.view
        e.Layout.Bands(0).Columns(strColumnname).CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns(strColumnname).Width = 50

        e.Layout.Bands(0).Columns("Pos").Style = ColumnStyle.Button
        e.Layout.Bands(0).Columns("Pos").ButtonDisplayStyle = ButtonDisplayStyle.Always

        ' Called last, so the saved grid format is applied after the adjustments above.
        clsuf.FormatGridFromDB(MyBase.Name, Grid, m_Lang)
    End Sub
    ''' <summary>
    ''' In selection mode a double-click hands back the row's s_ID and closes the form; otherwise it
    ''' opens the order as a view.
    ''' </summary>
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If fSelect Then
            sSelect = row.Cells("s_ID").Value
            Me.Close()
        Else
            view()
        End If

    End Sub
    ''' <summary>
    ''' Builds the right-click menu for the row under the cursor. Every item is reset first, because
    ''' the menu keeps the enabled states from the previous click. The state-dependent items are
    ''' then enabled from the row's s_StateID, b_IsFinish and b_inspect together with the cached
    ''' permission flags.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If fSelect Then Exit Sub
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        T_Add.Enabled = f_SecA
        T_View.Enabled = True
        T_DEL.Enabled = f_SecD
        T_Search.Enabled = True
        T_Refresh.Enabled = True
        T_SelectAll.Enabled = True
        T_Export.Enabled = True
        T_Status.Enabled = True
        T_Print.Enabled = True
        ' Hit-tests the click point so the menu applies to the row under the mouse, not to the row
        ' that was active before.
        Dim m_Element As UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If m_Element Is Nothing Then Exit Sub
        Dim Row As UltraGridRow = CType(m_Element.GetContext(GetType(UltraGridRow)), UltraGridRow)
        ' Clicking empty space or a non-data row disables the row actions, and an empty grid also
        ' disables the list-wide actions.
        If Row Is Nothing OrElse Not Row.IsDataRow OrElse Row.Index = -1 Then
            T_View.Enabled = False
            T_DEL.Enabled = False
            T_Copy.Enabled = False
            T_Status.Enabled = False
            T_MoveOrder.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
                T_Print.Enabled = False
            End If
        Else
            ' The clicked row is activated and selected, so the menu actions, which read
            ' Grid.ActiveRow, apply to it.
            Row.Activated = True
            Row.Selected = True

            T_Copy.Enabled = f_SecA
            T_CopyQuote.Enabled = f_AddQuote
            T_CopyOrder.Enabled = f_AddOrder
            T_copyxuatkhac.Enabled = f_AddOtherOrder
            T_MoveOrder.Enabled = False
            T_StatusPurchasing.Enabled = False
            T_StatusFail.Enabled = False
            ' T_StatusOrder is disabled here and no state below enables it.
            T_StatusOrder.Enabled = False
            T_isFinish.Enabled = False
            T_NotFinish.Enabled = False
            T_inspect.Enabled = False
            T_no_inspect.Enabled = False


            ' Null cells are read through IsNull with the defaults 0 and False, so a row without a
            ' state is treated as state 0, not inspected and not finished.
            Dim StateID As Integer = IsNull(Row.Cells("s_StateID").Value, 0)
            Dim b_IsFinish As Boolean = CBool(IsNull(Row.Cells("b_IsFinish").Value, False))
            Dim b_inspect As Boolean = CBool(IsNull(Row.Cells("b_inspect").Value, False))
            ' Example: state 0 and inspected enables Move (if f_AddOrder), Un-inspect and Cancel
            ' (if f_Secin). State 1 enables Move and toggles Finish or Not-finish. State 2 enables
            ' only the return to state 0.
            Select Case StateID
                Case 0
                    If b_inspect Then
                        T_MoveOrder.Enabled = f_AddOrder
                        T_no_inspect.Enabled = f_Secin
                    Else
                        T_inspect.Enabled = f_Secin
                    End If
                    T_StatusFail.Enabled = f_Secin
                Case 1
                    If b_IsFinish Then
                        T_NotFinish.Enabled = f_Secin
                    Else
                        T_isFinish.Enabled = f_Secin
                    End If
                    T_MoveOrder.Enabled = f_AddOrder
                Case 2
                    T_StatusPurchasing.Enabled = f_Secin
            End Select
        End If
        ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub
    ''' <summary>
    ''' Delete goes through T_DEL.PerformClick, so it acts only while the menu item is enabled,
    ''' which Security and Grid_MouseDown control.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then
            T_DEL.PerformClick()
        End If
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then ExportExcel(sender, "")
    End Sub
    ''' <summary>
    ''' FormatGridFromDB runs before the number and currency formats, so these five columns always
    ''' use m_strFormatNum and m_strFormatCur whatever the saved layout says.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True
        GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(MyBase.Name, GridProduct, m_Lang)
        With e.Layout.Bands(0)
            .Columns("f_Quantity").Format = m_strFormatNum
            .Columns("f_QuantitySend").Format = m_strFormatNum
            .Columns("m_Price").Format = m_strFormatCur
            .Columns("m_Discount").Format = m_strFormatCur
            .Columns("m_Total").Format = m_strFormatCur
        End With
    End Sub
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub
    Private Sub XemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        view()
    End Sub
    Private Sub T_Layout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim Frm As New FrmFormatUltraGrid(MyBase.Name, Grid, m_Lang)
        Frm.ShowDialog()
    End Sub
    Private Sub T_Search_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim Frm As New FrmFind(Grid, m_Lang)
        Frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sets the order to state 0 with the text "Đang đặt hàng" and logs the old and new state
    ''' texts. The old s_State is read before the update, so the log shows the transition. The ids
    ''' 0, 1 and 2 used by the three status handlers match the values in cboStatus.
    ''' </summary>
    Private Sub T_StatusPurchasing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_StatusPurchasing.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim s_ID As String = CType(row.Cells("s_ID").Value, String)
        Dim s_State As String = CType(row.Cells("s_State").Value, String)
        Dim StateID As Integer = 0
        b.UpdateStatePurchaseOrder(s_ID, "Đang đặt hàng", StateID)
        Dim ss As String = "Hiệu chỉnh đơn đặt hàng số " & row.Cells("s_Order_ID").Value
        ss &= ": cập nhật trạng thái " & s_State & " thành trạng thái Đang đặt hàng."
        UpdateEvent(m_UIDLogin, ss, TypeEvents.Upd, "", "")
        If s_ID <> "" Then
            LoadList(s_ID)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as T_StatusPurchasing_Click, for state 1 "Đang xuất".
    ''' </summary>
    Private Sub T_StatusOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_StatusOrder.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim s_ID As String = CType(row.Cells("s_ID").Value, String)
        Dim s_State As String = CType(row.Cells("s_State").Value, String)
        Dim StateID As Integer = 1
        b.UpdateStatePurchaseOrder(s_ID, "Đang xuất", StateID)
        Dim ss As String = "Hiệu chỉnh đơn đặt hàng số " & row.Cells("s_Order_ID").Value
        ss &= ": cập nhật trạng thái " & s_State & " thành trạng thái Đang xuất."
        UpdateEvent(m_UIDLogin, ss, TypeEvents.Upd, "", "")
        If s_ID <> "" Then
            LoadList(s_ID)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, for state 2 "Đã hủy"; the list is reloaded with the same s_ID so the row stays
    ''' selected if the status filter still shows it.
    ''' </summary>
    Private Sub T_StatusFail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_StatusFail.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim s_ID As String = CType(row.Cells("s_ID").Value, String)
        Dim s_State As String = CType(row.Cells("s_State").Value, String)
        Dim StateID As Integer = 2
        b.UpdateStatePurchaseOrder(s_ID, "Đã hủy", StateID)
        Dim ss As String = "Hiệu chỉnh đơn đặt hàng số " & row.Cells("s_Order_ID").Value
        ss &= ": cập nhật trạng thái " & s_State & " thành trạng thái Đã hủy."
        UpdateEvent(m_UIDLogin, ss, TypeEvents.Upd, "", "")
        If s_ID <> "" Then
            LoadList(s_ID)
        End If
    End Sub
    ''' <summary>
    ''' Converts an inspected order into an outgoing document through FrmNewOrder. The permission is
    ''' read again here instead of using f_AddOrder, so a right revoked since the menu opened is
    ''' respected.
    ''' </summary>
    Private Sub T_MoveOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_MoveOrder.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim PerX As MFuncRight = getPermitFunc(m_UIDLogin, 30)
        If Not PerX.A Then
            ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If
        ' The order must be inspected (b_inspect) first; a null b_inspect counts as not inspected.
        If IsNull(row.Cells("b_inspect").Value, False) = False Then
            ShowMsgMultiLang("Đơn đặt hàng này chưa được duyệt . Không thể chuyển thành phiếu xuất !", 823)
            Exit Sub
        End If

        ' With purchase-order tracking on, an order with no lines left to transfer is refused
        ' before the dialog opens, whatever m_isAllowOrderOver says.
        If m_isTrackPurchaseOrder Then
            Dim dt As DataTable = b.getListPurchaseOrderDetail_Transfer(row.Cells("s_ID").Value)
            If dt.Rows.Count = 0 Then
                If m_isAllowOrderOver Then
                    ShowMsgMultiLang("[" & row.Cells("s_Order_ID").Value & "]: Đơn đặt hàng này đã được xuất hết hàng.", 1129)
                    Exit Sub
                Else
                    ShowMsgMultiLang("[" & row.Cells("s_Order_ID").Value & "]: Đơn đặt hàng này đã được xuất hết hàng.", 1129)
                    Exit Sub
                End If
            End If
        End If
        Dim FrmNewOrder As New FrmNewOrder
        FrmNewOrder.LoadPurchaseInfo(row.Cells("s_ID").Value, False)
        Dim s_Purchaseinfor As String = row.Cells("s_ID").Value
        Dim ss As String = FrmNewOrder.ShowDialog(False)
        ' The state-change event is logged only when the dialog returns an id, and the list is
        ' reloaded with the id the dialog returned.
        If ss <> "" Then
            Dim s As String = "Hiệu chỉnh đơn đặt hàng số " & row.Cells("s_Order_ID").Value
            s += ": cập nhật trạng thái " & row.Cells("s_State").Value & " thành trạng thái Đang xuất."
            UpdateEvent(m_UIDLogin, s, TypeEvents.Upd, "", "")
            LoadList(ss)
        End If
    End Sub
    Private Sub T_CopyPurchaseOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_CopyPurchaseOrder.Click
        COPYITEM()
    End Sub
    ''' <summary>
    ''' Opens FrmNewQuote in copy mode with this order's s_ID as the source; a saved quote's id is
    ''' used to reload the list.
    ''' </summary>
    Private Sub T_CopyQuote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_CopyQuote.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim PerX As MFuncRight = getPermitFunc(m_UIDLogin, 28)

        If Not PerX.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim Frm As New FrmNewQuote
        Frm.loadMode = FrmNewQuote.LoadModes.LoadCopyPurchaseOrder
        Frm.flagCopy = True
        Dim ss As String = Frm.ShowDialog(False, row.Cells("s_ID").Value)
        If ss <> "" Then
            LoadList(ss)
        End If
    End Sub
    ''' <summary>
    ''' Opens FrmNewOrder prefilled from this order with the copy flag True; the list here is not
    ''' reloaded afterwards.
    ''' </summary>
    Private Sub T_CopyOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_CopyOrder.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim PerX As MFuncRight = getPermitFunc(m_UIDLogin, 30)

        If Not PerX.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim Frm As New FrmNewOrder
        Frm.LoadPurchaseInfo(row.Cells("s_ID").Value, True)
        Dim s_Purchaseinfor As String = row.Cells("s_ID").Value
        Dim ss As String = Frm.ShowDialog(False)

    End Sub
    Private Sub T_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub
    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
    ''' <summary>
    ''' Only for orders in state 1: CheckOutputEnough's result is passed as the finish status,
    ''' together with the order's own tracking flag and the global one, and the list is reloaded
    ''' only if UpdateStateFinish succeeds.
    ''' </summary>
    Private Sub T_isFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_isFinish.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim PerX As MFuncRight = getPermitFunc(m_UIDLogin, 30)
        If Not PerX.A Then
            ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If
        If CInt(row.Cells("s_StateID").Value) = 1 Then
            Dim s_ID As String = row.Cells("s_ID").Value
            Dim CheckQtyOutPut As Integer = Me.b.CheckOutputEnough(s_ID)
            Dim b_isTrackOrder As Boolean = CBool(IsNull(row.Cells("b_isTrackOrder").Value, False))
            If Me.b.UpdateStateFinish(s_ID, CheckQtyOutPut, b_isTrackOrder, m_isTrackPurchaseOrder) Then
                LoadList(s_ID)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reverses T_isFinish_Click for state-1 orders by passing FinishStatus.isNotFinish directly,
    ''' with no output check.
    ''' </summary>
    Private Sub T_NotFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_NotFinish.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim PerX As MFuncRight = getPermitFunc(m_UIDLogin, 30)
        If Not PerX.A Then
            ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If
        If CInt(row.Cells("s_StateID").Value) = 1 Then
            Dim b_isTrackOrder As Boolean = CBool(IsNull(row.Cells("b_isTrackOrder").Value, False))
            Dim s_ID As String = CType(row.Cells("s_ID").Value, String)
            If Me.b.UpdateStateFinish(s_ID, MPurchaseOrder.FinishStatus.isNotFinish, b_isTrackOrder, m_isTrackPurchaseOrder) Then
                LoadList(s_ID)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Marks the order inspected; the event is logged and the list reloaded only when Updateinspect
    ''' succeeds.
    ''' </summary>
    Private Sub T_inspect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_inspect.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim ID As String = row.Cells("s_ID").Value
        Dim Order_ID As String = row.Cells("s_Order_ID").Value
        If b.Updateinspect(ID, True) Then
            UpdateEvent(m_UIDLogin, "Duyệt đơn hàng [" & Order_ID & "]", TypeEvents.Inspect, "", "")
            LoadList(ID)
        End If
    End Sub
    ''' <summary>
    ''' Clears the inspected mark, logged and reloaded the same way.
    ''' </summary>
    Private Sub T_no_inspect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_no_inspect.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim ID As String = row.Cells("s_ID").Value
        Dim Order_ID As String = row.Cells("s_Order_ID").Value
        If b.Updateinspect(ID, False) Then
            UpdateEvent(m_UIDLogin, "Bỏ duyệt đơn hàng [" & Order_ID & "]", TypeEvents.Inspect, "", "")
            LoadList(ID)
        End If
    End Sub
    ''' <summary>
    ''' Uploads to HQ: case 0 sends all, case 1 sends only unsent orders, case 2 sends the selected
    ''' rows or else the active row. It returns True when HQ sending is off, when no row is active,
    ''' or for any other case value, so the callers then show the success message.
    ''' </summary>
    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Select Case nCase
                Case 0
                    Return clsUploadHQ.UploadPurchaseOrder(TransHQ.ClsUpload.CaseSend.All, "")
                Case 1
                    Return clsUploadHQ.UploadPurchaseOrder(TransHQ.ClsUpload.CaseSend.NoneSend, "")
                Case 2
                    Dim S_ID As String = ""
                    Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
                    ' The selected rows are uploaded one at a time and the loop stops at the first
                    ' failure; rows already sent stay sent.
                    If Grid.Selected.Rows.Count > 1 Then
                        For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                            S_ID = CStr(Grid.Selected.Rows(i).Cells("s_ID").Value)
                            If clsUploadHQ.UploadPurchaseOrder(TransHQ.ClsUpload.CaseSend.OneNumber, S_ID) = False Then
                                Return False
                            End If
                        Next
                        Return True
                    Else
                        If row Is Nothing Then Return True
                        S_ID = CStr(row.Cells("s_ID").Value)
                        Return clsUploadHQ.UploadPurchaseOrder(TransHQ.ClsUpload.CaseSend.OneNumber, S_ID)
                    End If
            End Select
        End If
        Return True
    End Function
    Private Sub T_SemdHQ_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SendHQ_All.Click
        If SendHQ(0) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub
    Private Sub T_SendHQ_NoSendItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SendHQ_NoSend.Click
        If SendHQ(1) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub
    Private Sub T_SendHQ_SelectedItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SendHQ_SelectedItem.Click
        If SendHQ(2) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the layout editor for the detail grid; Ctrl+E exports it when QuyenExportExcel
    ''' allows.
    ''' </summary>
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim Frm As New FrmFormatUltraGrid(MyBase.Name, sender, m_Lang)
            Frm.ShowDialog()
        End If
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then ExportExcel(sender, "")
    End Sub

    ''' <summary>
    ''' Creates another outgoing document from this order: the full order is loaded through getInfo
    ''' and handed to FrmNewOtherOrder. It returns without a dialog if the order cannot be loaded or
    ''' has an empty s_ID.
    ''' </summary>
    Private Sub T_copyxuatkhac_Click(sender As Object, e As EventArgs) Handles T_copyxuatkhac.Click
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim p As MFuncRight = getPermitFunc(m_UIDLogin, 66)
        If Not p.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim purchase As MLS_PurchaseOrder = b.getInfo(row.Cells("s_ID").Value.ToString)
        If purchase Is Nothing OrElse purchase.s_ID = "" Then Exit Sub
        Dim Frm As New FrmNewOtherOrder
        Frm.mPurchase = purchase
        Frm.ShowDialog(False)
    End Sub
    Private Sub XuấtDanhSáchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XuấtDanhSáchToolStripMenuItem.Click
        ModMain.ExportExcel(Grid, "")
    End Sub
    Private Sub XuấtChiTiếtToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XuấtChiTiếtToolStripMenuItem.Click
        ModMain.ExportExcel(GridProduct, "")
    End Sub

    ''' <summary>
    ''' Exports full order data. On Yes, the id list stays empty and only the time filter is passed.
    ''' On No, the active row is added to the selection and every selected s_ID is quoted for the
    ''' query. The result opens in frmDataView without waiting for it to close.
    ''' </summary>
    Private Sub XuấtĐầyĐủToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XuấtĐầyĐủToolStripMenuItem.Click
        Dim listID As String = ""
        If ModMain.ShowMsgMultiLangYesNo("Chọn YES nếu muốn xuất tất cả" & vbCrLf & "Chọn NO để xuất những phiếu đang chọn", 1) = DialogResult.No Then
            Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If Not (row Is Nothing) AndAlso row.Index <> -1 Then
                row.Selected = True
            End If
            For Each r As UltraWinGrid.UltraGridRow In Grid.Selected.Rows
                If listID = "" Then
                    ' Single quotes in an id are doubled before quoting. Example: ids A1 and O'K
                    ' give 'A1','O''K'.
                    listID = "'" & r.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
                Else
                    listID = listID & ",'" & r.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
                End If
            Next
        End If
        Dim dt As DataTable = b.getListExport(Me.cboTime.SelectedIndex + m_IndexFilterAll, Me.dtFrom.Value, Me.dtTo.Value, m_UIDLogin, listID)
        If Not dt Is Nothing Then
            Dim f As New frmDataView(dt, "getListExport_Purchase", "Export đơn hàng")
            f.Show()
        End If
    End Sub


    ''' <summary>
    ''' Handles the cell buttons of the master grid. The column key is lower-cased, so both cases
    ''' match their keys whatever their case: btnShowImg opens the order's photos, and pos opens the
    ''' cell's coordinate text as a Google Maps query in the browser.
    ''' </summary>
    Private Sub Grid_ClickCellButton(ByVal sender As System.Object, ByVal e As CellEventArgs) Handles Grid.ClickCellButton
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim ColButtonName As String = e.Cell.Column.Key.ToLower
        Select Case ColButtonName
            Case "btnShowImg".ToLower
                Dim ID As String = CType(row.Cells("s_ID").Value, String)
                Dim FrmPhoto As New frmPhotoOrder
                FrmPhoto.ShowPhotoOrder(ID)
            Case "pos"
                Dim toado As String = row.Cells("pos").Value.ToString
                ' An empty position does nothing, and errors when starting the browser are
                ' ignored.
                If toado = "" Then Exit Select
                Try
                    System.Diagnostics.Process.Start("https://www.google.com/maps?q=" & toado) 'Open a URL in Browser
                Catch ex As Exception
                End Try
        End Select
    End Sub

End Class
