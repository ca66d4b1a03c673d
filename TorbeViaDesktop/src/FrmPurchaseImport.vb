' Lists purchase orders in a master grid (Grid) and shows the product lines of the active order in
' a detail grid (GridProduct). From there it adds, views, edits, copies, deletes, changes status,
' approves, finishes and moves orders to import slips, working through other dialogs and the
' business objects cls and clsPR. LoadList fills the master grid, either from the time and status
' filters or from the transform query used in select mode, and can re-activate one order by s_ID.
' Activating a row calls LoadDetail, which fills the detail grid. Security must run before the
' toolbars and menus are used, because every handler relies on the rights flags it sets. The fDel
' flag stops the Activated handler from reloading while Del is showing its dialogs, and Del
' reloads the list itself when it finishes.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model
Public Class FrmPurchaseImport
    ''' <summary>
    ''' Errors raised by both business objects go to cls__errorRaise. cls supplies the order list,
    ''' the checks and the status updates, and clsPR supplies the product lines of one order.
    ''' </summary>
    Private WithEvents cls As New BLL.BLS_PurchaseImport
    Private WithEvents clsPR As New BLL.BPR_PurchaseImport

    Private tbAll As DataTable

    Private mFromDate As DateTime = Now
    Private mToDate As DateTime = Now

    ''' <summary>
    ''' True when the form was opened through the ShowDialog overload to pick an order. It makes
    ''' LoadList use the transform query, makes View return the row instead of opening it, lets
    ''' Escape close the form, and turns off the context menu.
    ''' </summary>
    Private fSelect As Boolean = False
    ''' <summary>
    ''' Last table returned by getList in LoadList. It stays bound as the master grid's data source
    ''' until the next reload.
    ''' </summary>
    Private tb As DataTable
    ''' <summary>
    ''' Set by FindItem once a row matching the searched value has been activated, so the recursive
    ''' search stops at the first hit. LoadList clears it before each search.
    ''' </summary>
    Private fFinish As Boolean = False
    ''' <summary>
    ''' While True, the Activated handler skips LoadList, so the dialogs opened during deletion do
    ''' not rebind the grid while Del is still reading the selected rows. The Finally block of Del
    ''' reloads if the flag is still set.
    ''' </summary>
    Private fDel As Boolean = False 'Flag xóa

#Region "Facilities"
    ''' <summary>
    ''' Assigned in Frm_Load from the toolbar tools. LoadList returns without doing anything until
    ''' both are set.
    ''' </summary>
    Private WithEvents cboTime As UltraWinToolbars.ComboBoxTool
    Private WithEvents cboStatus As UltraWinToolbars.ComboBoxTool


    ''' <summary>
    ''' One handler for the error events of both business objects. It only shows the message.
    ''' </summary>
    Private Sub cls__errorRaise(ByVal msg As String) Handles cls._errorRaise, clsPR.errorRaise
        ShowMsg(msg, "Thông báo")
    End Sub

#End Region
#Region "Add Events Handler Method"
    Private fPageLoad As Boolean = False
    ''' <summary>
    ''' sSelect holds the s_ID picked by View in select mode and is returned by ShowDialog; it stays
    ''' "" if the form is closed without a pick. sObject_ID and dtOrderDate are kept so LoadList can
    ''' repeat the same transform query.
    ''' </summary>
    Private sSelect As String = "", sObject_ID As String = ""
    Private dtOrderDate As DateTime = Now

    ''' <param name="f_Select">Flag cho phép chọn iteam</param>
    ''' <param name="s_Object_ID">ID Chuyển Hạch toán hay sponsor</param>
    ''' <param name="dt_OrderDate">Ngày lập chuyển hạch toán hay sponsor</param>
    ''' <remarks></remarks>
    Public Overloads Function ShowDialog(ByVal f_Select As Boolean, ByVal s_Object_ID As String, ByVal dt_OrderDate As DateTime) As String

        ' The arguments are stored before the grid is filled because LoadList reruns the query
        ' with them every time the form is activated.
        fSelect = f_Select
        sObject_ID = s_Object_ID
        dtOrderDate = dt_OrderDate
        ' Binding the grid here makes Frm_Load skip its own LoadList, since Frm_Load only loads
        ' when DataSource is still Nothing.
        Dim dt As DataTable = cls.getListForTransform(m_UIDLogin, s_Object_ID, dt_OrderDate)
        Grid.DataSource = dt
        ' Modal call. It returns once View closes the form or the user closes it, so sSelect then
        ' holds the pick or the "" default.
        Me.ShowDialog()
        Return sSelect
    End Function

    ''' <summary>
    ''' Rights are read again and the list reloads each time the form is activated, so returning
    ''' from any child dialog refreshes the grid. While a deletion runs, the reload waits until it ends.
    ''' </summary>
    Private Sub FrmPurchaseImport_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Security runs before LoadList, so the menu and toolbar states match the current rights
        ' when the list reappears.
        Security()
        If Not fDel Then LoadList()
    End Sub

    Private Sub FrmPurchaseImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Both filter indexes are saved, but Frm_Load reads back only the status index. The time
        ' index is set from mbc.isShowAll instead.
        My.Settings.FilterForGrid_PurchaseImport = cboTime.SelectedIndex
        My.Settings.FilterForGrid_PurchaseImport_State = cboStatus.SelectedIndex
        My.Settings.Save()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Ctrl+F1 opens help, and no other shortcut is handled in that branch.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(35)
        Else
            ' F3 reuses the search menu item. Escape closes the form only in select mode, which
            ' leaves sSelect empty.
            If e.KeyCode = Keys.F3 Then tMnuSearch.PerformClick()
            If fSelect Then
                If e.KeyCode = Keys.Escape Then Me.Close()
            End If
            ' The Ctrl shortcuts call PerformClick on the menu items, so the same handlers run as
            ' for a mouse click.
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.P
                        T_Print.PerformClick()
                    Case Keys.A
                        T_SelectAll.PerformClick()
                    Case Keys.L
                        FormatLang()
                End Select
            End If
        End If
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rights are read before the filter tools are wired, so the form can close early when the
        ' user has no read right.
        Security()
        ' From this point LoadList can run, because its guard requires both tool fields to be set.
        cboTime = CType(tbManager.Tools("cboTime"), UltraWinToolbars.ComboBoxTool)
        SetFilterTime(cboTime)
        cboStatus = CType(tbManager.Tools("cboStatus"), UltraWinToolbars.ComboBoxTool)
        ' In select mode the filters are left unset because LoadList ignores them there.
        If Not fSelect Then
            ' The time filter starts at index 1 when mbc.isShowAll is True and at 0 otherwise. The
            ' status filter comes from the saved setting.
            If mbc.isShowAll Then
                cboTime.SelectedIndex = 1
            Else
                cboTime.SelectedIndex = 0
            End If
            cboStatus.SelectedIndex = My.Settings.FilterForGrid_PurchaseImport_State
        End If
        ' Skipped when the ShowDialog overload has already bound the transform list.
        If Grid.DataSource Is Nothing Then LoadList()
        LabelStatus.Text = m_strLableStatus
        ' Texts are replaced only when m_Lang is not 1, the same test this form uses before every
        ' message and status text.
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, UltraLabel1.Text)
        SetLabelStatus()
        fPageLoad = True
    End Sub

    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Select Case e.Tool.Key
            Case "cboTime"
                ' The item at position 7 - m_IndexFilterAll opens FrmSelectTime to fill fromDate
                ' and toDate, and cancelling leaves the list unchanged. LoadList adds
                ' m_IndexFilterAll back, so getList receives 7 for this item. For example, with
                ' m_IndexFilterAll = 1 the item sits at position 6, and 6 + 1 = 7 is sent.
                If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                    Dim f As New FrmSelectTime(fromDate, toDate)
                    Dim isOK As Boolean = False
                    f.ShowDialog(fromDate, toDate, isOK)
                    If Not isOK Then Exit Sub
                End If
            ' A status pick needs no extra step and falls through to the reload.
            Case "cboStatus"
        End Select
        LoadList()
    End Sub

    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        ' Toolbar keys call the same routines as the context menu items.
        Select Case e.Tool.Key
            Case "btnAdd"
                AddNew()
            Case "btnEdit"
                Edit()
            Case "btnDel"
                Del()
            Case "btnview"
                View()
            Case "btnRefresh"
                LoadList()
        End Select
    End Sub

    ''' <summary>
    ''' Rights flags set by Security and read by the menus, grids and handlers. Each Security call
    ''' overwrites them, so they follow the latest rights.
    ''' </summary>
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    ''' <summary>
    ''' f_Secin comes from the read right returned for id 81. It enables the approve, cancel,
    ''' restore and finish items.
    ''' </summary>
    Private f_Secin As Boolean = False
    ''' <summary>
    ''' f_SecAddImport comes from the add right returned for id 36. It enables moving and copying an
    ''' order into an import slip.
    ''' </summary>
    Private f_SecAddImport As Boolean = False
    ''' <summary>
    ''' When False, the layout editor and the price, amount, discount and VAT columns of both grids
    ''' are hidden.
    ''' </summary>
    Private f_SecXemgiamua As Boolean = False
    ''' <summary>
    ''' Date range filled by FrmSelectTime and passed to getList with every filter index.
    ''' </summary>
    Private fromDate As DateTime = Now
    Private toDate As DateTime = Now


    Private Sub Security()
        Dim rFunc As MFuncRight

        rFunc = getPermitFunc(m_UIDLogin, 81)
        f_Secin = rFunc.R

        rFunc = getPermitFunc(m_UIDLogin, 36)
        f_SecAddImport = rFunc.A

        f_SecXemgiamua = PhanquyenXemgiamua()
        tMnuLayout.Visible = f_SecXemgiamua

        ' The rights returned for id 35 decide whether the form may be used at all and what the
        ' toolbar and menu allow.
        rFunc = getPermitFunc(m_UIDLogin, 35)

        'Kiem tra quyen su dung chuc nang nay
        If Not rFunc.R Then
            ' Without the read right the user is told and the form closes, and the button states
            ' are left as they were.
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Me.Close()
        Else
            f_SecE = rFunc.U
            f_SecA = rFunc.A
            f_SecD = rFunc.D

            'Gan quyen su dung cho nut tren toolbar
            tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
            tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
            tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

            'Gan quyen su dung cho nut tren pop-up menu
            tMnuAdd.Enabled = f_SecA
            tMnuDel.Enabled = f_SecD

            ' The HQ sending items are shown only when m_isSendHQ is set. SendHQ and DELHQ also
            ' skip the remote work when it is not set.
            T_SendHQ.Visible = m_isSendHQ
            tMnuExport.Visible = QuyenExportExcel
        End If
    End Sub


    Private Sub SetLabelStatus()
        ' Tooltip texts are built from language entries, so they follow m_Lang.
        ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 536))
        ToolTip1.SetToolTip(Grid, clsLang.getLang(m_Lang, 1484) & " " & clsLang.getLang(m_Lang, 536))
    End Sub
    Private Sub LoadLang()

        ' One call translates the context menu, the toolbar and the form captions.
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)

        ' This local variable shadows the field. It reads the same tool through toolbar tool1 and
        ' passes it to FormatCboTime.
        Dim cboTime As UltraWinToolbars.ComboBoxTool = CType(tbManager.Toolbars("tool1").Tools("cboTime"), UltraWinToolbars.ComboBoxTool)
        clsLang.FormatCboTime(m_Lang, cboTime)

        Dim cboStatus1 As UltraWinToolbars.ComboBoxTool = CType(tbManager.Toolbars("tool1").Tools("cboStatus"), UltraWinToolbars.ComboBoxTool)
        ' Captions are replaced only when the list has more than three items, because indexes 0 to
        ' 3 are written. Index 0 gets the show-all text.
        If cboStatus1.ValueList.ValueListItems.Count > 3 Then
            cboStatus1.ValueList.ValueListItems(0).DisplayText = m_SelectAll
            cboStatus1.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 553)
            cboStatus1.ValueList.ValueListItems(2).DisplayText = clsLang.getLang(m_Lang, 594)
            cboStatus1.ValueList.ValueListItems(3).DisplayText = clsLang.getLang(m_Lang, 595)
        End If

    End Sub
    Private Sub FormatLang()
        ' Opens a non-modal editor for the language texts of this form's menu and toolbar.
        Dim cts(0) As ContextMenuStrip
        Dim ldm(0) As UltraWinToolbars.UltraToolbarsManager
        cts(0) = ctMenu : ldm(0) = tbManager

        Dim dlg As New FrmFormatLangForm(cts, Nothing, ldm, Nothing, Nothing, Nothing, Me, Nothing)
        dlg.Show()
    End Sub
#End Region

    Private Function CheckCloseBook(ByVal DayMonth As DateTime) As Boolean
        ' This local cls shadows the field of the same name. It returns True when the business
        ' layer reports the order date's period as closed for this user, and Edit and Del then
        ' refuse the order.
        Dim cls As New TorbeVia.BLL.BPublic, flag As Boolean
        flag = cls.CheckCloseBook(TorbeVia.BLL.BPublic.TypeNumber.SoLieuNhap, DayMonth, m_UIDLogin)
        Return flag
    End Function

#Region "Find Item in Grid"


    ''' <summary>
    ''' Tim kiem phieu trong luoi tong hop
    ''' </summary>
    ''' <param name="rParent">Row parent</param>
    ''' <param name="ColName">Column name</param>
    ''' <param name="Value">Value search</param>
    ''' <remarks></remarks>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        ' Once a match is found, every pending recursive call returns at once.
        If fFinish Then Exit Sub
        ' Walks each child band of rParent. Rows that have child bands are searched recursively,
        ' so data rows under nested group-by levels are reached, and rows without child bands are
        ' compared on ColName.
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            Dim erGroup As UltraGridRow.RowEnumerator = rParent.ChildBands(i).Rows.GetEnumerator
            While erGroup.MoveNext
                Dim r As UltraGridRow = erGroup.Current
                If Not r.ChildBands Is Nothing Then
                    FindItem(r, ColName, Value)
                Else
                    ' The cell value is compared with Value using late-bound =.
                    If r.Cells(ColName).Value = Value Then
                        ' The parent is expanded before the row is activated so the found row is
                        ' visible. Activating the row also loads its details.
                        rParent.ExpandAll()
                        r.Activated = True
                        fFinish = True
                        Exit Sub
                    End If
                End If
            End While
        Next
    End Sub

#End Region

    Public Sub LoadList(Optional ByVal s_ID As String = "")
        ' Select mode always reruns the transform query and ignores the filters and s_ID.
        If fSelect Then
            Grid.DataSource = cls.getListForTransform(m_UIDLogin, sObject_ID, dtOrderDate)
            Exit Sub
        End If


        ' Returns quietly when called before Frm_Load has assigned the tools.
        If cboTime Is Nothing Then Exit Sub
        If cboStatus Is Nothing Then Exit Sub

        ' The status index is saved on every reload, not only when the form closes.
        My.Settings.FilterForGrid_PurchaseImport_State = cboStatus.SelectedIndex

        My.Settings.Save()

        ' The combo position is shifted by m_IndexFilterAll to give the filter code getList
        ' expects. For example, position 0 with m_IndexFilterAll = 1 is sent as 1. fromDate and
        ' toDate go along with every filter index.
        tb = cls.getList(cboTime.SelectedIndex + m_IndexFilterAll, cboStatus.SelectedIndex, fromDate, toDate, m_UIDLogin)
        ' For other languages the status text is rewritten from s_StateID. States 0, 1 and 2 each
        ' get their own entry, and any other value keeps the text from the database.
        If m_Lang <> 1 Then
            For Each r As DataRow In tb.Rows
                Dim state As Object = r.Item("s_StateID")
                If state = 0 Then
                    r.Item("s_Status") = clsLang.getLang(m_Lang, 553)
                ElseIf state = 1 Then
                    r.Item("s_Status") = clsLang.getLang(m_Lang, 1208)
                ElseIf state = 2 Then
                    r.Item("s_Status") = clsLang.getLang(m_Lang, 595)
                End If
            Next
        End If


        Grid.DataSource = tb

        ' Cleared before the search so a hit from an earlier call does not stop FindItem
        ' immediately.
        fFinish = False

        ' With an s_ID, the matching row is activated. Top-level data rows are compared directly,
        ' while group rows are searched with FindItem and expanded on a hit.
        If s_ID <> "" Then
            Dim er As UltraGridRow.RowEnumerator = Grid.Rows.GetEnumerator
            While er.MoveNext
                Dim r As UltraGridRow = er.Current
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
            End While


            ' Reached only when no row matched, so the detail grid is reloaded for an empty ID.
            LoadDetail("")
        Else
            ' Activating the first row fires AfterRowActivate, which loads that row's details.
            If Grid.Rows.Count > 0 Then
                Grid.Rows(0).Activate()
            Else
                'Xóa mục chi tiết khi làm tươi lưới tổng hợp
                LoadDetail("-1")
            End If

        End If
    End Sub

    Private Sub LoadDetail(ByVal ID As String)
        ' Callers pass "" or "-1" when no order is active, and whatever clsPR returns for that ID
        ' is bound.
        GridProduct.DataSource = clsPR.getTable(ID)
    End Sub

#Region "Them - Sua - Xoa"
    Private Sub AddNew()
        Dim f As New FrmNewPurchaseImport
        ' The dialog returns the saved order's s_ID, or "" when nothing was saved. A non-empty ID
        ' reloads the list and re-activates that order.
        Dim ID As String = f.ShowDialog(False, "")

        If ID <> "" Then LoadList(ID)

    End Sub


    ''' <summary>
    ''' Xem phieu PN lien quan
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub View()
        Dim r As UltraGridRow
        ' Any exception here is caught and ignored, so a failed view leaves the grid as it was.
        Try
            r = Grid.ActiveRow

            ' No active row, or a row with index -1, ends the call, the same test every row
            ' handler in this form uses.
            If r Is Nothing OrElse r.Index = -1 Then Exit Sub

            ' In select mode the pick is stored and the form closes, so ShowDialog returns the
            ' pick.
            If fSelect Then
                sSelect = r.Cells("s_ID").Value.ToString()
                Me.Close()

            Else
                Dim f As New FrmNewPurchaseImport
                ' Opens in edit mode but read-only. Save-and-close is hidden, save is disabled and
                ' the edit button is shown, so any change starts inside the dialog.
                f.loadMode = FrmNewPurchaseImport.LoadModes.LoadEdit

                f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                f.tbManager.Tools("btnSave").SharedProps.Enabled = False
                f.tbManager.Tools("btnEdit").SharedProps.Visible = True


                ' Passes False as the first argument, where Edit passes True. A returned ID
                ' reloads the list on that order.
                Dim ID As String = f.ShowDialog(False, CType(r.Cells("s_ID").Value, String))
                If ID <> "" Then
                    LoadList(ID)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Edit()
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        ' Checks run in this order: closed period, approved, already moved to an import,
        ' cancelled. The first one that holds shows its message and ends the edit.
        If CheckCloseBook(CType(r.Cells("dt_OrderDate").Value, Date)) Then
            If m_Lang = 1 Then
                ShowMsg("Không thể hiệu chỉnh phiếu '" & r.Cells("s_Order_ID").Value & "'" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 1195), m_MsgCaption)
            End If
            Exit Sub
        Else
            Dim ID_Order As String
            Dim id_IdNhaCungCap As String
            ID_Order = CType(r.Cells("s_Order_ID").Value, String)
            id_IdNhaCungCap = CType(r.Cells("s_ID").Value, String)
            ' The approved message is fixed text, whatever m_Lang is.
            If cls.CheckDuyet(id_IdNhaCungCap) = True Then
                ShowMsg("Đơn hàng [" & ID_Order & "] đã duyệt", "Thông báo") : Exit Sub
            End If
            Dim Err As String = ""
            ' CheckIsInput fills Err, and that text appears in the language 1 message.
            If cls.CheckIsInput(CStr(r.Cells("s_ID").Value), Err) Then
                If m_Lang = 1 Then
                    ShowMsg("Đơn đặt hàng: " & ID_Order & " đã chuyển nhập hàng(" & Err & ").", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 1196) & "(" & ID_Order & ")", m_MsgCaption)
                End If
                Exit Sub
            End If
            ' State 2 is the state tMnuStatusDaHuy writes. Such orders must be set back to state 0
            ' before they can be edited.
            If CInt(r.Cells("s_StateID").Value) = 2 Then
                If m_Lang = 1 Then
                    ShowMsg("Đơn đặt hàng " & ID_Order & " đã hủy. Hãy sửa lại trạng thái trước khi hiệu chỉnh.", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 1198), m_MsgCaption)
                End If
                Exit Sub
            End If

            Dim f As New FrmNewPurchaseImport

            ' Edit mode with the edit and save-and-close buttons hidden. True is passed as the
            ' first argument, where View passes False.
            f.loadMode = FrmNewPurchaseImport.LoadModes.LoadEdit

            f.tbManager.Tools("btnEdit").SharedProps.Visible = False

            f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False

            Dim ID As String = f.ShowDialog(True, CType(r.Cells("s_ID").Value, String))
            ' In select mode this method does not reload. The Activated handler reloads when the
            ' dialog closes.
            If Not fSelect Then
                If ID <> "" Then
                    LoadList(ID)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Xoa du lieu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Del()
        Dim r As UltraGridRow = Grid.ActiveRow, sID As String
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim Index As Integer
        ' The index is kept so the row can be fetched again if the reference has lost its place
        ' after the checks.
        Index = r.Index

        ' Group-by rows carry no order and are not deleted.
        If r.IsGroupByRow Then Exit Sub
        Dim MDH As String = ""
        Dim IDParent As String = ""
        Dim sID1 As String = ""
        Dim ErrCloseBook As String = ""
        Try
            ' From here the Activated handler stops reloading. Every exit below either clears the
            ' flag and reloads, or leaves it set so Finally reloads.
            fDel = True
            ' More than one selected row takes the batch path. It asks once for all rows, then
            ' checks and deletes each row in turn.
            If Grid.Selected.Rows.Count > 1 Then
                Dim msg As String = m_PathDelFirst & CStr(Grid.Selected.Rows.Count) & m_PathDelLast

                ' Any answer but Yes, including Cancel, ends before any row is touched.
                If ShowMsgYesNoCancel(msg, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub

                'Xa detail, Xóa Master

                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    MDH = CStr(Grid.Selected.Rows(i).Cells("s_Order_ID").Value)
                    sID1 = CStr(Grid.Selected.Rows(i).Cells("s_ID").Value)


                    ' In a closed period, language 1 lets the user skip this row and continue or
                    ' stop. Other languages show a message, reload and stop.
                    If CheckCloseBook(CType(Grid.Selected.Rows(i).Cells("dt_OrderDate").Value, Date)) Then
                        If m_Lang = 1 Then
                            If ShowMsgYesNo("Không thể xóa phiếu '" & MDH & "' !" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ ! Tiếp tục xóa những phiếu đang chọn hay dừng lại ?", m_MsgCaption) = MsgBoxResult.No Then
                                Exit Sub
                            Else
                                Continue For
                            End If
                        Else
                            ShowMsg(clsLang.getLang(m_Lang, 303) & "(" & MDH & ")", m_MsgCaption)
                            LoadList()
                            Exit Sub
                        End If
                    End If
                    ' An approved order stops the whole batch. Rows deleted before it stay
                    ' deleted.
                    If cls.CheckDuyet(sID1) = True Then
                        ShowMsg("Đơn hàng [" & MDH & "] đã duyệt", "Thông báo")
                        Exit Sub
                    End If

                    ' An order already moved to an import also stops the batch after a reload.
                    If cls.CheckIsInput(sID1, ErrCloseBook) Then
                        If m_Lang = 1 Then
                            ShowMsg("Đơn đặt hàng: " & MDH & " đã chuyển nhập hàng(" & ErrCloseBook & ").", m_MsgCaption)
                        Else
                            ShowMsg(clsLang.getLang(m_Lang, 1196) & "(" & MDH & ")", m_MsgCaption)
                        End If

                        LoadList()
                        Exit Sub
                    End If

                    If Grid.Selected.Rows(i).Cells("s_ID").Value <> IDParent Then
                        ' The HQ id is read before the delete because the row is gone afterwards.
                        ' IsNull turns a null into "".
                        Dim sIDHQ As String = CStr(IsNull(Grid.Selected.Rows(i).Cells("s_IDFromHQ").Value, ""))

                        ' A reason is asked for each row, and an empty reason stops the batch.
                        Dim frm As New frmLydoHuy
                        Dim Lydo As String = frm.showform()

                        If Lydo = "" Then Exit Sub

                        ' If the remote delete fails, the user can still delete the row locally or
                        ' skip it.
                        If Not DELHQ(CType(Grid.Selected.Rows(i).Cells("s_ID").Value, String)) Then
                            If m_Lang = 1 Then
                                If ShowMsgYesNo("Không thể xóa phiếu '" & CStr(Grid.Selected.Rows(i).Cells("s_Order_ID").Value) & "' trên HQ !" & vbCrLf & " Có chấp nhận xóa phiếu này không ?", m_MsgCaption) = MsgBoxResult.No Then
                                    Continue For
                                End If
                            Else
                                If ShowMsgYesNo(clsLang.getLang(m_Lang, 1197) & "(" & MDH & ")", m_MsgCaption) = MsgBoxResult.No Then
                                    Continue For
                                End If
                            End If
                        End If

                        Dim IDHis As String = ""
                        ' The history event is written before the delete, and its ID is linked to
                        ' the order. A failure at either step stops the batch before the row is
                        ' removed.
                        If Not UpdateEvent(m_UIDLogin, "Xóa đơn đặt hàng : " & MDH & "(" & Lydo & ")", TypeEvents.Import, IDHis, "DHN") Then Exit Sub
                        If Not bEvent.WriteHisPurchaseImport(sID1, IDHis) Then Exit Sub
                        ' After a successful local delete, an order with an HQ id is passed to
                        ' UpdateDownloadPurchaseImport with False.
                        If cls.DELETEDB(sID1) Then
                            If sIDHQ <> "" Then
                                clsUploadHQ.UpdateDownloadPurchaseImport(sIDHQ, False)
                            End If
                        End If
                    End If

                Next
            Else

                ' Single row: the same checks run, but each failure simply ends the call, and the
                ' yes/no confirmation comes after the checks.
                sID = CStr(r.Cells("s_ID").Value)
                If CheckCloseBook(CType(r.Cells("dt_OrderDate").Value, Date)) Then
                    If m_Lang = 1 Then
                        ShowMsg("Không thể xóa phiếu '" & CStr(r.Cells("s_Order_ID").Value) & "'" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 303) & "(" & CStr(r.Cells("s_Order_ID").Value) & ")", m_MsgCaption)
                    End If

                    Exit Sub
                End If
                MDH = CStr(r.Cells("s_Order_ID").Value)

                If cls.CheckDuyet(sID) = True Then
                    ShowMsg("Đơn hàng [" & MDH & "] đã duyệt", "Thông báo")
                    Exit Sub
                End If

                If cls.CheckIsInput(sID, ErrCloseBook) Then
                    If m_Lang = 1 Then
                        ShowMsg("Đơn đặt hàng: " & MDH & " đã chuyển nhập hàng(" & ErrCloseBook & ").", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 1196) & "(" & MDH & ")", m_MsgCaption)
                    End If
                    Exit Sub
                End If


                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) <> MsgBoxResult.Yes Then Exit Sub

                ' If the reference no longer sits in a collection, the row is taken again by the
                ' saved Index, either from the top level or from the same band under its parent.
                If r.Index = -1 Then
                    If r.ParentRow Is Nothing Then
                        r = Grid.Rows(Index)

                    Else
                        r = r.ParentRow.ChildBands(r.Band.Index).Rows(Index)

                    End If
                End If

                Dim sIDHQ As String = CStr(IsNull(r.Cells("s_IDFromHQ").Value, ""))

                Dim frm As New frmLydoHuy
                Dim Lydo As String = frm.showform()

                If Lydo = "" Then Exit Sub

                ' As in the batch path, a failed remote delete still lets the user delete locally.
                If Not DELHQ(CType(r.Cells("s_ID").Value, String)) Then
                    If m_Lang = 1 Then
                        If ShowMsgYesNo("Không thể xóa phiếu '" & CStr(r.Cells("s_Order_ID").Value) & "' trên HQ !" & vbCrLf & " Có chấp nhận xóa phiếu này không ?", m_MsgCaption) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    Else
                        If ShowMsgYesNo(clsLang.getLang(m_Lang, 1197), m_MsgCaption) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                End If

                Dim IDHis As String = ""
                ' Both history writes must succeed before DELETEDB runs.
                If Not UpdateEvent(m_UIDLogin, "Xóa đơn đặt hàng :" & MDH & "(" & Lydo & ")", TypeEvents.Import, IDHis, "DHN") Then Exit Sub

                If Not bEvent.WriteHisPurchaseImport(sID, IDHis) Then Exit Sub
                If cls.DELETEDB(sID) Then
                    If sIDHQ <> "" Then
                        clsUploadHQ.UpdateDownloadPurchaseImport(sIDHQ, False)
                    End If
                End If
            End If


            ' Normal end. The flag is cleared first so Finally does not reload a second time.
            fDel = False
            LoadList()
            SendMsgFunc("FrmNewPurchaseImport.ReloadList")

            ' The detail grid is bound to "-1" when the list is empty, left unchanged when the top
            ' rows are group-by rows, and otherwise bound to the first row's lines.
            If Grid.Rows.Count = 0 Then
                GridProduct.DataSource = clsPR.getTable("-1")
                Exit Sub
            ElseIf Grid.Rows.IsGroupByRows Then
                Exit Sub
            End If


            GridProduct.DataSource = clsPR.getTable(CStr(Grid.Rows(0).Cells("S_ID").Value))
        Catch ex As Exception
            ' On an exception the flag is cleared, so Finally does not reload, and the message
            ' text is shown.
            fDel = False
            MsgBox(ex.Message)
        Finally
            ' Still set only after an early Exit Sub inside Try. The reload then shows which rows
            ' were deleted so far.
            If fDel Then
                fDel = False
                LoadList()
            End If
        End Try
    End Sub

#End Region
    Private Function DELHQ(ByVal ID As String) As Boolean

        '--Update Transaction----
        If m_isSendHQ Then

            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            Return clsUploadHQ.DelPurchaseImport(ID)
        Else
            Return True
        End If
        '-----Update Transaction ----------

    End Function
    Private Sub ViewReport()

        ' Prints the active order through frmPrint_New with the DonHang_Mua key, using the order
        ' number and the s_ID.
        Dim r As UltraGridRow = Grid.ActiveRow

        If r Is Nothing OrElse r.Index = -1 Then Exit Sub

        Dim frm As New frmPrint_New(CType(r.Cells("s_Order_ID").Value, String), CType(r.Cells("s_ID").Value, String))
        frm.ShowDialog("DonHang_Mua")

    End Sub
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim r As UltraGridRow = Grid.ActiveRow
            Dim sID As String = ""
            ' With no usable active row, sID stays "" and the detail grid is reloaded for that.
            ' Errors while reading the row are ignored.
            If Not (r Is Nothing OrElse r.Index = -1) Then sID = r.Cells("s_ID").Value.ToString()
            LoadDetail(sID)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        ' A double-click opens the read-only view, or picks the row in select mode.
        View()
    End Sub

#Region "GridProduct"
    ''' <summary>
    ''' Layout is set up only on the first InitializeLayout, so later rebinds from LoadList keep the
    ''' grid as the user arranged it.
    ''' </summary>
    Private fGrid As Boolean = False

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True

        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.WrapHeaderText = DefaultableBoolean.True
        Dim tb As DataTable = CType(Grid.DataSource, DataTable)
        ' When both columns exist, Trangthai takes the s_Status caption. If s_Status is shown,
        ' Trangthai also takes its position and s_Status is hidden, so one status column is
        ' visible.
        If tb.Columns.Contains("Trangthai") AndAlso tb.Columns.Contains("s_Status") Then
            e.Layout.Bands(0).Columns("Trangthai").Header.Caption = e.Layout.Bands(0).Columns("s_Status").Header.Caption
            If e.Layout.Bands(0).Columns("s_Status").Hidden = False Then
                e.Layout.Bands(0).Columns("Trangthai").Header.VisiblePosition = e.Layout.Bands(0).Columns("s_Status").Header.VisiblePosition
                e.Layout.Bands(0).Columns("s_Status").Hidden = True
            End If

        End If
        ' Saved formatting for this form is applied after the status swap.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)

        ' Without the purchase-price right these columns are hidden after the saved formatting has
        ' been applied, so that formatting does not bring them back.
        If f_SecXemgiamua = False Then
            e.Layout.Bands(0).Columns("m_Total1").Hidden = True
            e.Layout.Bands(0).Columns("m_OrderTotal").Hidden = True
            e.Layout.Bands(0).Columns("s_Word").Hidden = True
            e.Layout.Bands(0).Columns("m_Discount").Hidden = True
            e.Layout.Bands(0).Columns("f_Discount").Hidden = True
            e.Layout.Bands(0).Columns("f_VAT").Hidden = True
        End If
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+F opens the find dialog on the master grid, and Ctrl+E exports it to Excel.
        If e.Control AndAlso e.KeyCode = Keys.F Then
            Dim f As New TorbeVia.Ulti.FrmFind(Grid, m_Lang)
            f.ShowDialog()
        End If
        If e.Control AndAlso e.KeyCode = Keys.E Then
            TorbeVia.Desktop.ModMain.ExportExcel(sender, "")
        End If
    End Sub
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        ' No context menu is shown in select mode, and only the right button opens it.
        If fSelect Then Exit Sub
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        ' Items are first reset from the rights flags, then narrowed by what lies under the
        ' cursor.
        tMnuAdd.Enabled = f_SecA
        T_View.Enabled = True

        tMnuDel.Enabled = f_SecD
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        tMnuLayout.Enabled = True
        tMnuSearch.Enabled = True
        T_Print.Enabled = True
        tMnuExport.Enabled = True


        ' The row under the cursor is found from the UI element at the click point. It is Nothing
        ' over empty space or headers.
        Dim r As UltraGridRow = CType(Grid.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y)).GetContext(GetType(UltraGridRow)), UltraGridRow)

        ' Empty space, a group row or a row with index -1 disables the row actions. An empty grid
        ' also disables select-all, export, search and print.
        If r Is Nothing OrElse Not r.IsDataRow OrElse r.Index = -1 Then
            T_View.Enabled = False
            tMnuDel.Enabled = False
            tMnuCopy.Enabled = False
            tMnuStatus.Enabled = False
            tMnuMove.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                tMnuExport.Enabled = False
                tMnuSearch.Enabled = False
                T_Print.Enabled = False
            End If
        Else
            ' The clicked row becomes active and selected. Activation loads its details through
            ' AfterRowActivate.
            r.Activated = True
            r.Selected = True
            tMnuMove.Enabled = False

            tMnuCopyToPhieuNhapHang.Enabled = f_SecAddImport
            tMnuStatus.Enabled = True
            tMnuCopyNewPurchase.Enabled = f_SecA

            ' The state actions start disabled and are enabled below according to the row's state.
            tMnuStatusDangDatHang.Enabled = False
            tMnuStatusDaHuy.Enabled = False
            T_Finish.Enabled = False
            T_NotFinish.Enabled = False
            T_Inspect.Enabled = False
            T_NotInspect.Enabled = False

            '----Set enable for menu ------
            Dim StateID As Integer = IsNull(r.Cells("s_StateID").Value, 0)

            Dim Inspect As Boolean, IsFinish As Boolean

            Inspect = IsNull(r.Cells("b_inspect").Value, False)
            IsFinish = IsNull(r.Cells("b_isFinish").Value, False)

            Select Case StateID


                ' State 0: an approved order can be unapproved and moved to an import, and an
                ' unapproved one can be approved. Cancelling is allowed either way.
                Case 0 '--Đang đặt hàng---
                    If Inspect Then
                        T_NotInspect.Enabled = f_Secin
                        tMnuMove.Enabled = f_SecAddImport
                    Else
                        T_Inspect.Enabled = f_Secin
                    End If
                    tMnuStatusDaHuy.Enabled = f_Secin

                ' State 1: finish or un-finish according to b_isFinish. Moving more to an import
                ' stays possible.
                Case 1 '--Đã nhập hàng---
                    If IsFinish Then
                        T_NotFinish.Enabled = f_Secin
                    Else
                        T_Finish.Enabled = f_Secin
                    End If

                    tMnuMove.Enabled = f_SecAddImport

                ' State 2: the only action offered is setting the order back to state 0.
                Case 2 '--Đã hủy--
                    tMnuStatusDangDatHang.Enabled = f_Secin
            End Select
        End If
        ctMenu.Show(Grid, New System.Drawing.Point(e.X, e.Y))
    End Sub
    Private fGridProduct As Boolean = False

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        ' One-time setup for the detail grid, in the same way as for the master grid.
        If fGridProduct Then Exit Sub
        fGridProduct = True


        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridProduct.DisplayLayout.Override.WrapHeaderText = DefaultableBoolean.True
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)

        ' Without the purchase-price right, the price, total, discount and original price columns
        ' are hidden after the saved formatting.
        If f_SecXemgiamua = False Then
            e.Layout.Bands(0).Columns("m_Price").Hidden = True
            e.Layout.Bands(0).Columns("ProTotal").Hidden = True

            e.Layout.Bands(0).Columns("m_Discount").Hidden = True
            e.Layout.Bands(0).Columns("f_Discount").Hidden = True
            e.Layout.Bands(0).Columns("OriginalPrice").Hidden = True
        End If
    End Sub
#End Region

    Private Sub tMnuAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMnuAdd.Click
        AddNew()
    End Sub

    Private Sub tMnuDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMnuDel.Click
        Del()
    End Sub

    Private Sub tMnuLayout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMnuLayout.Click
        ' The layout editor opens only with the purchase-price right. Security also hides this
        ' item without that right.
        If f_SecXemgiamua Then
            Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            f.ShowDialog()
        End If
    End Sub


    Private Sub T_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub

    Private Sub tMnuSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMnuSearch.Click
        Dim f As New TorbeVia.Ulti.FrmFind(Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub tMnuStatusDaHuy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMnuStatusDaHuy.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub

        Dim sID As String = CType(r.Cells("s_ID").Value, String)
        Dim state As Integer = 2
        ' Writes state 2 with its text in the current language, then reloads on the same order so
        ' it stays active.
        cls.UpdateStatus(CType(r.Cells("s_ID").Value, String), TextMultiLang(m_Lang, "Đã hủy", 595), state)
        LoadList(sID)

    End Sub

    Private Sub tMnuStatusDangDatHang_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMnuStatusDangDatHang.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim sID As String = CType(r.Cells("s_ID").Value, String)
        Dim state As Integer = 0
        ' Writes state 0 back, the only action the context menu offers for a cancelled order.
        cls.UpdateStatus(CType(r.Cells("s_ID").Value, String), TextMultiLang(m_Lang, "Đang đặt hàng", 553), state)
        LoadList(sID)

    End Sub

    Private Sub CopyNewPurchase()
        Dim r As UltraGridRow = Grid.ActiveRow

        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub

        ' The add right is checked again here. Without it the not-permitted message appears
        ' instead of the dialog.
        If Not f_SecA Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
        Else
            Dim f As New FrmNewPurchaseImport
            ' The new-order dialog opens in copy mode from the active order. A returned ID reloads
            ' the list on the new order.
            f.loadMode = FrmNewPurchaseImport.LoadModes.LoadCopyPurchaseImport
            f.flagCopy = True

            Dim ID As String = f.ShowDialog(False, CType(r.Cells("s_ID").Value, String))
            If ID <> "" Then LoadList(ID)
        End If
    End Sub
    Private Sub tMnuCopyNewPurchase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMnuCopyNewPurchase.Click
        CopyNewPurchase()
    End Sub




    Private Sub tMnuCopyToPhieuNhapHang_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMnuCopyToPhieuNhapHang.Click

        Dim ActID As String

        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub

        ' The add right for id 36 is read again at click time, not taken from f_SecAddImport.
        Dim rFunc As MFuncRight = getPermitFunc(m_UIDLogin, 36)
        If Not rFunc.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If

        Dim f As New FrmNewImports
        ' Loads the order into FrmNewImports with True, where tMnuMove passes False and first
        ' checks approval and remaining quantities. The returned ID is not used, and the list is
        ' not reloaded.
        f.LoadPurchaseInfo(CStr(r.Cells("s_ID").Value), True)
        Dim OrderID As String = CStr(r.Cells("s_ID").Value)

        ActID = f.ShowDialog(False)

    End Sub
    Private Sub tMnuExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMnuExport.Click
        ModMain.ExportExcel(Grid, "")
    End Sub

    Private Sub T_View_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_View.Click
        View()
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        ' The result is True when HQ sending is off. Case 0 uses CaseSend.All, case 1
        ' CaseSend.NoneSend, and case 2 sends the selected rows or the active row one by one.
        ' insertTblDownload runs after every case.
        SendHQ = True

        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            Dim sID As String = ""
            Select Case nCase
                Case 0
                    SendHQ = clsUploadHQ.UploadPurchaseImport(TransHQ.ClsUpload.CaseSend.All, "")

                Case 1
                    SendHQ = clsUploadHQ.UploadPurchaseImport(TransHQ.ClsUpload.CaseSend.NoneSend, "")

                Case 2
                    Dim r As UltraGridRow = Grid.ActiveRow
                    ' With several rows selected, each row is uploaded only while every earlier
                    ' upload succeeded. After the first failure the rest are skipped and False is
                    ' returned.
                    If Grid.Selected.Rows.Count > 1 Then
                        For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                            If SendHQ Then
                                sID = CType(Grid.Selected.Rows(i).Cells("s_ID").Value, String)
                                If Not clsUploadHQ.UploadPurchaseImport(TransHQ.ClsUpload.CaseSend.OneNumber, sID) Then
                                    SendHQ = False
                                End If
                            End If
                        Next
                    Else

                        ' With one or no selected row, the active row is sent. No active row
                        ' leaves the result True.
                        If Not r Is Nothing Then
                            sID = CStr(r.Cells("s_ID").Value)
                            SendHQ = clsUploadHQ.UploadPurchaseImport(TransHQ.ClsUpload.CaseSend.OneNumber, sID)
                        End If
                    End If

            End Select

            insertTblDownload()

        End If
    End Function
    Private Sub T_SemdHQ_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SendHQ_All.Click
        ' The sent message or the failure message is chosen from the SendHQ result, in the same
        ' way for all three send items.
        If SendHQ(0) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub T_SendHQ_NoSendItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SendHQ_NoSendItem.Click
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
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        'format ultragrid
        If f_SecXemgiamua Then
            ' Ctrl+Z opens the layout editor for the detail grid, only with the purchase-price
            ' right, and returns before the export check.
            If e.Control And e.KeyCode = Keys.Z Then
                Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, sender, m_Lang)
                f.ShowDialog()
                Exit Sub
            End If
        End If
        ' Ctrl+E exports the grid that raised the key event.
        If e.Control AndAlso e.KeyCode = Keys.E Then
            TorbeVia.Desktop.ModMain.ExportExcel(sender, "")
        End If
    End Sub

    '---------------Menu---------------
    Private Sub tMnuMove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMnuMove.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub

        Dim rFunc As MFuncRight = getPermitFunc(m_UIDLogin, 36)
        If Not rFunc.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If

        ' Only approved orders can be moved to an import. A null b_inspect counts as not approved.
        If IsNull(r.Cells("b_inspect").Value, False) = False Then
            ShowMsgMultiLang("Đơn đặt hàng này chưa được duyệt. Không thể chuyển thành phiếu nhập.", 1441)
            Exit Sub
        End If

        ' An empty transfer detail means nothing is left to import. With m_isAllowOrderOver the
        ' user may continue anyway; otherwise the move stops.
        Dim table As DataTable = cls.getListPurchaseImportDetail_Transfer(CType(r.Cells("s_ID").Value, String))
        If table.Rows.Count = 0 Then
            If m_isAllowOrderOver Then
                If ShowMsgMultiLangYesNo("Đơn đặt hàng số: [" & r.Cells("s_Order_ID").Value & "] đã được nhập hết hàng, tiếp tục hay dừng lại ?", 1443) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            Else
                ShowMsgMultiLang("Đơn đặt hàng số: [" & r.Cells("s_Order_ID").Value & "] đã được nhập hết hàng !", 1443)
                Exit Sub
            End If
        End If


        ' The old status text is read before the dialog, because LoadList replaces the row
        ' afterwards.
        Dim s As String = CStr(r.Cells("s_Status").Value)


        Dim f As New FrmNewImports
        f.LoadPurchaseInfo(CStr(r.Cells("s_ID").Value), False)

        Dim OrderID As String = CStr(r.Cells("s_ID").Value)

        Dim ActID As String = f.ShowDialog(False)
        ' A non-empty ID means an import was saved. The change is logged with the old status, and
        ' the list reloads on the order.
        If ActID <> "" Then
            Dim Content As String = "Hiệu chỉnh đơn đặt hàng số " & CStr(r.Cells("s_Order_ID").Value)
            Content &= ": cập nhật trạng thái " & s & " thành trạng thái Đang nhập hàng."

            UpdateEvent(m_UIDLogin, Content, 8, "")

            LoadList(OrderID)
        End If

    End Sub

    '---------------Menu---------------
    Private Sub T_Finish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Finish.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub

        ' The add right for id 35 is required here. f_Secin only decides whether the menu item is
        ' enabled.
        Dim p As MFuncRight = getPermitFunc(m_UIDLogin, 35)
        If Not p.A Then
            ShowMsgMultiLang("Người dùng không được cấp quyền này !", 8)
        Else
            Dim id As String = CStr(r.Cells("s_ID").Value)

            ' Only state 1 orders change. CheckOutputEnough gives the value that UpdateStateFinish
            ' stores, and the list reloads on success.
            If CInt(r.Cells("s_StateID").Value) = 1 Then
                Dim afterUpdate As Integer = cls.CheckOutputEnough(id)
                If cls.UpdateStateFinish(id, afterUpdate) Then
                    LoadList(id)
                End If
            End If
        End If
    End Sub

    '---------------Menu---------------
    Private Sub T_NotFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_NotFinish.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub

        Dim p As MFuncRight = getPermitFunc(m_UIDLogin, 35)
        If Not p.A Then
            ShowMsgMultiLang("Người dùng không được cấp quyền này !", 8)
        Else
            Dim id As String = CStr(r.Cells("s_ID").Value)

            If CInt(r.Cells("s_StateID").Value) = 1 Then
                ' Stores 3 instead of a computed value, for state 1 orders only.
                If cls.UpdateStateFinish(id, 3) Then
                    LoadList(id)
                End If
            End If
        End If
    End Sub

    Private Sub T_Inspect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Inspect.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        Dim MaDatHang As String = CType(r.Cells("s_Order_ID").Value, String)
        Dim Message As String = ""
        ' Refuses finished orders, state 1 orders and orders already approved, in that order, each
        ' with its own message. Otherwise b_inspect is set to True and the list reloads on the
        ' order.
        If IsNull(r.Cells("b_isFinish").Value, False) = True Then
            Message = "Đơn đặt hàng số: [" & MaDatHang & "] đã hoàn thành !"
            If m_Lang <> 1 Then Message = clsLang.getLang(m_Lang, 1474) & "[" & MaDatHang & "]"
            ShowMsg(Message, m_MsgCaption)
        ElseIf IsNull(r.Cells("s_StateID").Value, 0) = 1 Then
            Message = "Đơn đặt hàng số: [" & MaDatHang & "] đã nhập hàng !"
            If m_Lang <> 1 Then Message = clsLang.getLang(m_Lang, 1475) & "[" & MaDatHang & "]"
            ShowMsg(Message, m_MsgCaption)
        ElseIf IsNull(r.Cells("b_inspect").Value, False) = True Then
            Message = "Đơn đặt hàng số: [" & MaDatHang & "] đã được duyệt !"
            If m_Lang <> 1 Then Message = clsLang.getLang(m_Lang, 1476) & "[" & MaDatHang & "]"
            ShowMsg(Message, m_MsgCaption)
        Else
            Dim Inspect As Boolean = True

            Dim id As String = CStr(r.Cells("s_ID").Value)
            If cls.Updateinspect(id, Inspect) Then
                LoadList(id)
            End If
        End If
    End Sub

    Private Sub T_NotInspect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_NotInspect.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        Dim MaDatHang As String = CType(r.Cells("s_Order_ID").Value, String)
        Dim Message As String = ""
        ' The same first two checks as approving. Any other order is set back to not approved.
        If IsNull(r.Cells("b_isFinish").Value, False) = True Then
            Message = "Đơn đặt hàng số: [" & MaDatHang & "] đã hoàn thành !"
            If m_Lang <> 1 Then Message = clsLang.getLang(m_Lang, 1474) & "[" & MaDatHang & "]"
            ShowMsg(Message, m_MsgCaption)
        ElseIf IsNull(r.Cells("s_StateID").Value, 0) = 1 Then
            Message = "Đơn đặt hàng số: [" & MaDatHang & "] đã nhập hàng !"
            If m_Lang <> 1 Then Message = clsLang.getLang(m_Lang, 1475) & "[" & MaDatHang & "]"
            ShowMsg(Message, m_MsgCaption)
        Else

            Dim Inspect As Boolean = False

            Dim id As String = CStr(r.Cells("s_ID").Value)
            If cls.Updateinspect(id, Inspect) Then
                LoadList(id)
            End If
        End If
    End Sub

    Private Sub T_ExportDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ExportDetail.Click
        ' Exports the detail grid only when it has been bound.
        If GridProduct.DataSource Is Nothing Then Exit Sub
        ModMain.ExportExcel(GridProduct, "")
    End Sub

    Private Sub T_Exportfull_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Exportfull.Click
        Dim listOrderDetail As String = ""
        ' Yes exports every order in the time filter. No builds a quoted, comma-separated s_ID
        ' list from the selection, with the active row added and single quotes doubled. For
        ' example, the IDs A and B'C give 'A','B''C'.
        If ShowMsgMultiLangYesNo("Chọn YES nếu muốn xuất tất cả" & vbCrLf & "Chọn NO để xuất những phiếu đang chọn", 1) = Windows.Forms.DialogResult.No Then
            Dim r As UltraGridRow = Grid.ActiveRow
            If r IsNot Nothing AndAlso r.Index > -1 Then
                r.Selected = True
            End If
            Dim erGroup As UltraGridRow.RowEnumerator = Grid.Selected.Rows.GetEnumerator
            While erGroup.MoveNext
                r = erGroup.Current
                If listOrderDetail = "" Then
                    listOrderDetail = "'" & Replace(r.Cells("s_ID").Value.ToString(), "'", "''") & "'"
                Else
                    listOrderDetail &= ",'" & Replace(r.Cells("s_ID").Value.ToString(), "'", "''") & "'"
                End If
            End While
        End If
        ' The range comes from dtFrom and dtTo, not from the fromDate and toDate that LoadList
        ' uses.
        Dim tb As DataTable = cls.getListExportAll(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin, listOrderDetail)
        ' The result opens in a non-modal data view.
        If tb IsNot Nothing Then
            Dim f As New frmDataView(tb, "getListExportAll_PurchaseImport", "Export hàng nhập mua")
            f.Show()
        End If
    End Sub
End Class
