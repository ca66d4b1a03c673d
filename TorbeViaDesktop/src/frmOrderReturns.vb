' Lists order return slips in a master grid filtered by a time-range combo, shows the detail lines
' of the active slip in a second grid, and runs the add, view, edit, copy, delete, print, export,
' approval and upload actions on them. LoadList rebinds Grid from b.getList and can reselect a row
' by s_ID; activating a row makes Grid_AfterRowActivate bind GridProduct to that row's details.
' The dialog actions return a string ID, which is passed back to LoadList so the affected record
' is reactivated. Security is called on load and on every activation to set the f_Sec flags and
' the tool states, and fDeleting stops the activation reload while DEL walks the selected rows.
' Remote delete and upload go through the shared clsUploadHQ object only when m_isSendHQ is on.
#Region "Imports"
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Imports TorbeVia.TransHQ
Imports Infragistics.Win.UltraWinToolbars
#End Region
Public Class frmOrderReturns
#Region "Init"
    Dim fRe As Boolean = False
    Dim dW As Long
    Dim dH As Long
    ''' <summary>
    ''' Declared WithEvents so that b__errorRaise can handle its _errorRaise event.
    ''' </summary>
    Private WithEvents b As New BOrderReturns
    Dim s_Order_ID As String = ""
    Dim temp As String = ""
    Dim s_NumerID As String = ""
    ''' <summary>
    ''' Cached in the Load handler from the first toolbar; LoadList returns early while this is
    ''' still Nothing.
    ''' </summary>
    Dim cboTime As ComboBoxTool
    Dim fPageLoad As Boolean = False
    ''' <summary>
    ''' Set for the whole of DEL so that the Activated handler does not rebind Grid while the
    ''' confirmation and reason dialogs open and close; a rebind would shift the rows that
    ''' Grid.Selected.Rows indexes into.
    ''' </summary>
    Dim fDeleting As Boolean = False
    ''' <summary>
    ''' Security fills these from the permission record, and the context menu, COPYITEM and the
    ''' toolbar read them.
    ''' </summary>
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim f_DuyetPhieu As Boolean = False
    ''' <summary>
    ''' Shared between LoadList and the recursive FindItem: it is reset before each search and set
    ''' once the target row is activated, which stops the search at every level.
    ''' </summary>
    Dim fFinish As Boolean = False
    ''' <summary>
    ''' These two guards make the grid layout formatting run once per form instance, even though
    ''' every LoadList call rebinds the grids.
    ''' </summary>
    Dim fGrid As Boolean = False
    Dim fGridProduct As Boolean = False
    ''' <summary>
    ''' Shows every error raised through b's _errorRaise event as a critical message box, so
    ''' failures in the data calls reach the user without a Try block here.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Runs on every activation, so changes made in other windows show up, except while a delete
    ''' runs. A user who has lost read rights gets the form closed.
    ''' </summary>
    Private Sub frmOrderReturns_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not fDeleting Then LoadList()
        Security()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Form-wide shortcuts: Ctrl+F1 opens help, F3 opens the search, and Ctrl+P, Ctrl+A and Ctrl+L
    ''' print, select all and open the language editor. Ctrl+F1 is tested before the plain Ctrl
    ''' cases, so it never falls through to the Select Case.
    ''' </summary>
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(37)
        ElseIf e.KeyCode = Keys.F3 Then
            T_Search.PerformClick()
        ElseIf e.Control Then
            Select Case e.KeyCode
                Case Keys.P
                    T_Print.PerformClick()
                Case Keys.A
                    T_SelectAll.PerformClick()
                Case Keys.L
                    FormatLang()
            End Select
        End If
    End Sub
    Private Sub FrmOrderReturns_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The combo must be cached before LoadList runs, or LoadList returns without loading
        ' anything.
        cboTime = CType(tbManager.Toolbars(0).Tools("cboTime"), ComboBoxTool)
        SetFilterTime(cboTime)
        ' The starting filter is index 1 when ModMain.mbc.isShowAll is set and index 0 otherwise;
        ' the value saved in My.Settings is not read back here.
        If ModMain.mbc.isShowAll Then
            cboTime.SelectedIndex = 1
        Else
            cboTime.SelectedIndex = 0
        End If
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, Me.UltraLabel1.Text)
        Security()
        SetLabelStatus()
        ' Skips the load when the Activated handler has already bound the grid, so the list is not
        ' fetched twice.
        If Me.Grid.DataSource Is Nothing Then
            LoadList()
        End If
        Me.LabelStatus.Text = m_strLableStatus
    End Sub
    ''' <summary>
    ''' When sf.R is false the user is told and the form closes. Otherwise sf.U, sf.A and sf.D are
    ''' copied into the edit, add and delete flags and applied to both the toolbar buttons and the
    ''' context menu. The export, approval and send-to-HQ items are shown or hidden from the global
    ''' settings.
    ''' </summary>
    Private Sub Security()
        Dim sf As MFuncRight = getPermitFunc(m_UIDLogin, 37)
        If Not sf.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Me.Close()
        Else
            Me.f_SecE = sf.U
            Me.f_SecA = sf.A
            Me.f_SecD = sf.D
            Me.tbManager.Tools.Item("btnAdd").SharedProps.Enabled = f_SecA
            Me.tbManager.Tools.Item("btnEdit").SharedProps.Enabled = f_SecE
            Me.tbManager.Tools.Item("btnDel").SharedProps.Enabled = f_SecD
            Me.T_Add.Enabled = f_SecA
            Me.T_DEL.Enabled = f_SecD
            Me.T_Export.Visible = QuyenExportExcel
            f_DuyetPhieu = QuyenDuyetPhieu()
            T_Updatestate.Visible = f_DuyetPhieu

            bntSendHQ.Visible = m_isSendHQ
        End If
    End Sub
    Private Sub SetLabelStatus()
        ToolTip1.SetToolTip(Me.GridProduct, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 1589))
        ToolTip1.SetToolTip(Me.Grid, clsLang.getLang(m_Lang, 1484) & " " & clsLang.getLang(m_Lang, 1589))
    End Sub

    ''' <summary>
    ''' Returns True when the book is closed for this export-slip date and user; EDITITEM and DEL
    ''' then refuse to change the slip.
    ''' </summary>
    Private Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
        Dim clsPublicB As New BPublic
        Return clsPublicB.CheckCloseBook(BPublic.TypeNumber.PhieuXuat, DayMonth, m_UIDLogin)
    End Function
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim cbo As ComboBoxTool = CType(tbManager.Toolbars(0).Tools("cboTime"), ComboBoxTool)
        clsLang.FormatCboTime(m_Lang, cbo)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#End Region
#Region "Load"
    ''' <summary>
    ''' Rebinds Grid for the current filter and, when s_ID is given, activates the row with that ID.
    ''' Row activation drives the detail grid through Grid_AfterRowActivate. GridProduct is bound to
    ''' the "-1" detail list when the ID is not found, or when no ID is given and the grid is empty.
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "")
        If cboTime Is Nothing Then Exit Sub
        ' The filter passed on is the combo index plus m_IndexFilterAll, so index 2 with an offset
        ' of 1 sends 3; dtFrom and dtTo are always passed along.
        Dim DT As DataTable = b.getList(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin)
        Grid.DataSource = DT
        fFinish = False
        If s_ID <> "" Then
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each row In Grid.Rows
                ' Top-level rows without child bands are compared directly; rows with bands are
                ' searched recursively, and a hit there also expands the parent row.
                If row.ChildBands Is Nothing Then
                    If row.Cells("s_ID").Value = s_ID Then
                        row.Activated = True
                        Exit Sub
                    End If
                Else
                    FindItem(row, "s_ID", s_ID)
                    ' FindItem sets fFinish only when it activates a matching row, so the loop
                    ' stops at the first hit.
                    If fFinish Then
                        row.ExpandAll()
                        Exit Sub
                    End If
                End If
            Next
            GridProduct.DataSource = b.getListOrderDetailReturn("-1")
        Else
            If Grid.Rows.Count = 0 Then
                GridProduct.DataSource = b.getListOrderDetailReturn("-1")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Depth-first search through every child band of rParent. Rows that have bands are searched
    ''' recursively, and leaf rows are compared on ColName. On a match the parent is expanded, the
    ''' row activated and fFinish set; each nested call then returns at once because of the check on
    ''' the first line.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each row In rParent.ChildBands(i).Rows
                If row.ChildBands IsNot Nothing Then
                    FindItem(row, ColName, Value)
                ElseIf row.Cells(ColName).Value = Value Then
                    rParent.ExpandAll()
                    row.Activated = True
                    fFinish = True
                    Exit Sub
                End If
            Next
        Next
    End Sub
#End Region
#Region "Sub"
    Private Sub ADDITEM()
        Dim title As String = ""
        Dim frm As New frmNewOrderReturns()
        ' The dialog returns the ID of the saved slip, or an empty string when nothing was saved;
        ' the ID is used to reselect that row after the reload.
        title = frm.ShowDialog(False)
        If title <> "" Then
            LoadList(title)
        End If
    End Sub
    Private Sub View()
        Try
            Dim r As UltraGridRow = Grid.ActiveRow
            ' Index -1 rules out rows that are not data rows, such as the add-new row.
            If r Is Nothing OrElse r.Index = -1 Then Exit Sub
            Dim frm As New frmNewOrderReturns
            frm.LoadInfo(CType(r.Cells("s_ID").Value, String))
            ' Opens the slip in view mode: the save buttons are hidden or disabled, and btnEdit is
            ' left visible so the user can switch to editing inside the dialog.
            frm.tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = False
            frm.tbManager.Tools.Item("btnEdit").SharedProps.Visible = True
            frm.tbManager.Tools.Item("btnSave").SharedProps.Enabled = False
            Dim str As String = frm.ShowDialog(False)
            If str <> "" Then
                LoadList(str)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs three checks in order before opening the editor: b.checkDelete_Edit must pass (a
    ''' failure shows the text it returns in str_Msg), the book must be open for the slip date, and
    ''' KiemTraChotHangton must return False. Only then is frmNewOrderReturns opened with
    ''' ShowDialog(True), and a non-empty result reselects that slip.
    ''' </summary>
    Private Sub EDITITEM()
        Dim r As UltraGridRow = Grid.ActiveRow

        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim s_ID As String = CType(r.Cells("s_ID").Value, String)
        Dim s_Order_ID As String = CType(r.Cells("s_Order_ID").Value, String)
        Dim dt_OrderDate As Date = CType(r.Cells("dt_OrderDate").Value, Date)
        Dim str_Msg As String = ""
        If Not b.checkDelete_Edit(s_ID, str_Msg) Then ShowMsg("Đã phát sinh phiếu thu tiền(" & str_Msg & ")", "Thông báo") : Exit Sub

        If CheckCloseBook(dt_OrderDate) Then
            ' Language 1 gets an inline message naming the slip; other languages read message 1195
            ' from the language table.
            If m_Lang = 1 Then
                ShowMsg("Không thể hiệu chỉnh phiếu '" & s_Order_ID & "' !" & vbNewLine & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 1195), m_MsgCaption)
            End If
        Else
            '' kiem tra chot ton
            If KiemTraChotHangton(s_Order_ID, dt_OrderDate) Then Exit Sub
            Dim frm As New frmNewOrderReturns
            frm.LoadInfo(CType(r.Cells("s_ID").Value, String))
            frm.tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = False
            frm.tbManager.Tools.Item("btnEdit").SharedProps.Visible = False
            Dim str As String = frm.ShowDialog(True)
            If str <> "" Then
                LoadList(str)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes either all selected rows after one count confirmation or the active row after
    ''' m_MsgAskDel. Each slip goes through the same chain: ask for a reason in frmLydoHuy (an empty
    ''' answer cancels), delete on HQ through DELHQ, log an event with UpdateEvent, which returns
    ''' its ID, link that ID with WriteHisOrderReturn, then call b.DELETEDB. When DELETEDB succeeds
    ''' and the row came with an s_IDFromHQ value, that record is marked with
    ''' UpdateDownLoadOrderReturn(..., False). A failure in the event steps stops the whole run.
    ''' </summary>
    Private Sub DEL()
        Dim sID As String = "", sOrderID As String = "", DayMonth As Date = Now
        Try
            fDeleting = True
            If Grid.Selected.Rows.Count > 1 Then
                Dim str As String = m_PathDelFirst & CStr(Grid.Selected.Rows.Count) & m_PathDelLast
                ' Any answer other than Yes, including Cancel, leaves without deleting; the
                ' Finally block still clears fDeleting.
                If ShowMsgYesNoCancel(str, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    sID = CStr(Grid.Selected.Rows(i).Cells("s_ID").Value)
                    sOrderID = CStr(Grid.Selected.Rows(i).Cells("s_Order_ID").Value)
                    DayMonth = CDate(Grid.Selected.Rows(i).Cells("dt_OrderDate").Value)
                    Dim strMsg As String = ""
                    ' In the batch, one slip failing this check ends the whole run, and the slips
                    ' already deleted stay deleted.
                    If Not b.checkDelete_Edit(sID, strMsg) Then ShowMsg("Phiếu " & sOrderID & ") đã phát sinh phiếu thu tiền(" & strMsg & ")", "Thông báo") : Exit Sub

                    If CheckCloseBook(DayMonth) Then
                        If m_Lang = 1 Then
                            ' The Yes branch is empty on purpose: answering Yes skips only this
                            ' closed-book slip and goes on with the rest, while No reloads the
                            ' list and stops.
                            If ShowMsgYesNo("Không thể xóa phiếu '" & sOrderID & "' !" & vbNewLine & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ ! Tiếp tục xóa những phiếu đang chọn hay dừng lại ?", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                            Else
                                LoadList() : Exit Sub
                            End If
                        Else
                            ShowMsg(clsLang.getLang(m_Lang, 303) & "(" & sOrderID & ")", m_MsgCaption)
                            LoadList()
                            Exit Sub
                        End If
                    Else
                        '' kiem tra chot ton
                        If KiemTraChotHangton(sOrderID, DayMonth) Then Continue For
                        Dim sHQID As String = CStr(Grid.Selected.Rows(i).Cells("s_IDFromHQ").Value)
                        Dim frm As New frmLydoHuy
                        ' The reason is asked for each slip in the batch, and an empty reason ends
                        ' the whole run.
                        Dim sReason As String = frm.showform
                        If sReason = "" Then Exit Sub ' thoat
                        '' xóa dữ liệu trên HQ
                        If Not DELHQ(sID) Then
                            If m_Lang = 1 Then
                                ' Answering Yes falls through and deletes the slip locally even
                                ' though the HQ delete failed; any other answer skips this slip.
                                If ShowMsgYesNo("Không thể xóa phiếu '" & sOrderID & "' trên HQ !" & vbNewLine & " Có chấp nhận xóa phiếu này không ?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                                    Continue For
                                End If
                            Else
                                ' In other languages a failed HQ delete ends the batch after
                                ' reloading the list.
                                ShowMsg(clsLang.getLang(m_Lang, 1063) & "(" & sOrderID & ")", m_MsgCaption)
                                LoadList()
                                Exit Sub
                            End If
                        End If
                        Dim ID As String = ""
                        If Not UpdateEvent(m_UIDLogin, "Xóa phiếu xuất trả hàng số '" & sOrderID & "'(" & sReason & ")", TypeEvents.Import, ID, "XTH") Then Exit Sub
                        If Not bEvent.WriteHisOrderReturn(sID, ID) Then Exit Sub
                        If b.DELETEDB(sID) Then
                            If sHQID <> "" Then clsUploadHQ.UpdateDownLoadOrderReturn(sHQID, False)
                        End If
                    End If

                Next
            Else
                Dim rw As UltraGridRow = Grid.ActiveRow
                If rw Is Nothing Then Exit Sub
                If rw.Index = -1 Then Exit Sub
                sID = CStr(rw.Cells("s_ID").Value)
                sOrderID = CStr(rw.Cells("s_Order_ID").Value)
                DayMonth = CDate(rw.Cells("dt_OrderDate").Value)
                ' The single-row path checks the closed book first, then KiemTraChotHangton, then
                ' b.checkDelete_Edit, which is a different order from the batch path.
                If CheckCloseBook(DayMonth) Then
                    If m_Lang = 1 Then
                        ShowMsg("Không thể xóa phiếu '" & sOrderID & "' !" & vbNewLine & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", m_MsgCaption)
                    Else : ShowMsg(clsLang.getLang(m_Lang, 303) & "(" & sOrderID & ")", m_MsgCaption)
                    End If
                    Exit Sub
                End If
                If KiemTraChotHangton(sOrderID, DayMonth) Then Exit Sub
                Dim strMsg As String = ""
                If Not b.checkDelete_Edit(sID, strMsg) Then ShowMsg("Đã phát sinh phiếu thu tiền(" & strMsg & ")", "Thông báo") : Exit Sub


                ' The head office ID is read from the checked row before the confirmation dialog,
                ' because activating the form again reloads the grid.
                Dim s_HQID As String = CStr(rw.Cells("s_IDFromHQ").Value)
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Dim frm As New frmLydoHuy
                Dim str As String = frm.showform
                If str = "" Then Exit Sub ' thoat
                ' Xóa dữ liệu trên HQ
                If Not DELHQ(sID) Then
                    If m_Lang = 1 Then
                        ' Yes continues to the local delete even though the HQ copy was not
                        ' removed.
                        If ShowMsgYesNo("Không thể xóa phiếu '" & sOrderID & "' trên HQ !" & vbNewLine & " Có chấp nhận xóa phiếu này không ?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 1063) & vbNewLine & m_MsgAskDel, m_MsgCaption)
                        Exit Sub
                    End If
                End If
                Dim ID As String = ""
                If Not UpdateEvent(m_UIDLogin, "Xóa phiếu xuất trả hàng số '" & sOrderID & "'(" & str & ")", TypeEvents.Import, ID, "XTH") Then Exit Sub
                If Not bEvent.WriteHisOrderReturn(sID, ID) Then Exit Sub
                If b.DELETEDB(sID) Then
                    If s_HQID <> "" Then clsUploadHQ.UpdateDownLoadOrderReturn(s_HQID, False)
                End If
            End If
            ' Reached only when no step left early; the early exits skip this reload.
            LoadList()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit from the Try block, including the many Exit Sub paths, so the
            ' Activated reload is never left switched off.
            fDeleting = False
        End Try
    End Sub
    ''' <summary>
    ''' Needs an active data row and the add permission. frmNewOrderReturns.CopyInfo fills a new
    ''' slip from the chosen one, and the ID returned by the dialog reselects the copy.
    ''' </summary>
    Private Sub COPYITEM()
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then
        ElseIf r.Index = -1 Then
        ElseIf Not f_SecA Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
        Else
            Dim frm As New frmNewOrderReturns
            frm.CopyInfo(CType(r.Cells("s_ID").Value, String))
            Dim str As String = frm.ShowDialog(False)
            If str <> "" Then LoadList(str)
        End If
    End Sub
    Private Sub ViewReport()
        Dim rw As UltraGridRow = Grid.ActiveRow
        If rw Is Nothing OrElse rw.Index = -1 Then
        Else
            ' The report gets both the slip number and its ID, plus the fixed report key passed to
            ' ShowDialog.
            Dim frm As New frmPrint_New(CStr(rw.Cells("s_Order_ID").Value), CStr(rw.Cells("s_ID").Value))
            frm.ShowDialog("NhapTra_Mua")
        End If
    End Sub
    Private Function SetInfo(ByVal i As Integer) As MLs_OrderReturns
        Dim _Info As New MLs_OrderReturns
        _Info.s_ID = CType(Grid.Selected.Rows(i).Cells("s_ID").Value, String)
        _Info.s_Store_ID = CType(Grid.Selected.Rows(i).Cells("s_Store_ID").Value, String)
        For Each r As UltraGridRow In GridProduct.Rows
            Dim sl As New MPR_OrderDetailReturns
            sl.s_Order_ID = _Info.s_ID
            sl.s_Product_ID = CType(r.Cells("s_Product_ID").Value, String)
            sl.f_Quantity = CType(r.Cells("f_Quantity").Value, Double)
            sl.f_Convert = CType(r.Cells("f_Convert").Value, Double)
            sl.s_Store_ID = _Info.s_Store_ID
            _Info.arrDetail.Add(sl)
        Next
        Return _Info
    End Function
#End Region
#Region "Menu/Toolbar"
    ''' <summary>
    ''' Saves the new combo index to My.Settings at once. When the index plus m_IndexFilterAll
    ''' equals 7 (index 6 when the offset is 1), FrmSelectTime asks for dtFrom and dtTo first, and a
    ''' cancelled dialog skips the reload. Exceptions here are swallowed.
    ''' </summary>
    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Try
            If e.Tool.Key = "cboTime" Then
                My.Settings.FilterForGrid_OrderReturn = cboTime.SelectedIndex
                My.Settings.Save()
                If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                    Dim frm As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                    Dim f As Boolean = False
                    frm.ShowDialog(dtFrom.Value, dtTo.Value, f)
                    If Not f Then Exit Sub
                End If
                LoadList()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Add, delete, view and refresh are routed to the context-menu items so both entry points
    ''' share one handler; edit calls EDITITEM directly.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd"
                Me.T_Add.PerformClick()
            Case "btnEdit"
                EDITITEM()
            Case "btnDel"
                Me.T_DEL.PerformClick()
            Case "btnView" : Me.T_View.PerformClick()
            Case "btnRefresh" : Me.T_Refresh.PerformClick()
        End Select
    End Sub
#End Region
#Region "Grid Event"
    ''' <summary>
    ''' Keeps the detail grid in step with the master row: a real row loads its details by s_ID, and
    ''' no row loads the "-1" list. Exceptions are swallowed so a bad row does not break navigation.
    ''' </summary>
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim r As UltraGridRow = Grid.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then
                GridProduct.DataSource = b.getListOrderDetailReturn("-1")
            Else
                GridProduct.DataSource = b.getListOrderDetailReturn(CStr(r.Cells("s_ID").Value))
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub
    ''' <summary>
    ''' On a right-click, every menu item is first enabled, subject to the add and delete flags.
    ''' Items that need a row are then disabled when the pointer is not over a data row, and
    ''' list-wide items too when the grid is empty. Otherwise the row under the pointer is activated
    ''' and selected, so the menu acts on that row and the detail grid follows it.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Me.T_Add.Enabled = f_SecA
        Me.T_View.Enabled = True
        Me.T_DEL.Enabled = f_SecD
        Me.T_SelectAll.Enabled = True
        Me.T_Refresh.Enabled = True
        Me.T_FormatGrid.Enabled = True
        Me.T_Search.Enabled = True
        Me.T_Print.Enabled = True
        Me.T_Export.Enabled = True
        Me.T_Copy.Enabled = True
        Dim obj As UIElement = Me.Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        Dim row As UltraGridRow = CType(obj.GetContext(GetType(UltraGridRow)), UltraGridRow)
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then 'clicked on nothing, or column header
            Me.T_View.Enabled = False
            Me.T_DEL.Enabled = False
            Me.T_Copy.Enabled = False
            If Me.Grid.Rows.Count < 1 Then
                Me.T_SelectAll.Enabled = False
                Me.T_Export.Enabled = False
                Me.T_Search.Enabled = False
                Me.T_Print.Enabled = False
            End If
        Else
            row.Activated = True
            row.Selected = True
        End If
        Me.ctMenu.Show(Me.Grid, New System.Drawing.Point(e.X, e.Y))
    End Sub
    ''' <summary>
    ''' Ctrl+F opens the find dialog on Grid and Ctrl+E exports the grid that raised the key.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.F Then
                Dim frm As New FrmFind(Grid, m_Lang)
                frm.ShowDialog()
            End If
        End If
        If e.Control AndAlso e.KeyCode = Keys.E Then
            Call ExportExcel(sender, "")
        End If
    End Sub
    Private Sub Grid_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.Resize
        Dim tmp As String = ""
    End Sub
#End Region
#Region "Grid_Product"
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the layout editor for the detail grid and Ctrl+E exports it.
    ''' </summary>
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim fFormat As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            fFormat.ShowDialog()
        End If
        If e.Control AndAlso e.KeyCode = Keys.E Then
            Call ExportExcel(sender, "")
        End If
    End Sub
#End Region
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub
    Private Sub T_FormatGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_FormatGrid.Click
        Dim frm As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        frm.ShowDialog()
    End Sub
    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim Frm As New FrmFind(Grid, m_Lang)
        Frm.ShowDialog()
    End Sub
    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Me.Grid, "")
    End Sub
    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        [View]()
    End Sub
    Private Sub mnuCopyNewImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyNewImport.Click
        COPYITEM()
    End Sub
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub
    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
#Region "Function send to HQ"
    ''' <summary>
    ''' Returns True without contacting HQ when sending is off, so DEL goes ahead with the local
    ''' delete. Otherwise it creates the shared clsUploadHQ on first use from the global connection
    ''' settings and returns the result of its remote delete.
    ''' </summary>
    Private Function DELHQ(ByVal ID As String) As Boolean
        If ModMain.m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Return clsUploadHQ.DelOrderReturn(ID)
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' nCase 0 uploads all slips, 1 uploads those not yet sent, and 2 uploads the selected rows one
    ''' by one, stopping at the first failure, or else the active row. Having no active row, sending
    ''' turned off, or any other nCase value returns True.
    ''' </summary>
    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        If ModMain.m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Select Case nCase
                Case 0 : Return clsUploadHQ.UploadOrderReturn(ClsUpload.CaseSend.All, "")
                Case 1 : Return clsUploadHQ.UploadOrderReturn(ClsUpload.CaseSend.NoneSend, "")
                Case 2
                    Dim s_ID As String = ""
                    Dim rw As UltraGridRow = Grid.ActiveRow
                    If Me.Grid.Selected.Rows.Count > 1 Then
                        For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                            s_ID = CStr(Grid.Selected.Rows(i).Cells("s_ID").Value)
                            If Not clsUploadHQ.UploadOrderReturn(ClsUpload.CaseSend.OneNumber, s_ID) Then Return False
                        Next
                        Return True
                    Else
                        If rw Is Nothing Then Return True
                        s_ID = CStr(rw.Cells("s_ID").Value)
                        Return clsUploadHQ.UploadOrderReturn(ClsUpload.CaseSend.OneNumber, s_ID)
                    End If
            End Select
        End If
        Return True
    End Function
#End Region

    Private Sub bntSendAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSendAll.Click
        If SendHQ(0) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gửi !", 1175)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub bntNoneSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntNoneSend.Click
        If SendHQ(1) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gửi !", 1175)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub bntSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSelect.Click
        If SendHQ(2) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gửi !", 1175)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub
    Private Sub T_Duyet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Duyet.Click
        CapnhatDuyet(True)
    End Sub
    Private Sub T_Boduyet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Boduyet.Click
        CapnhatDuyet(False)
    End Sub
    ''' <summary>
    ''' Requires the approval right. The active row is added to the selection, then b.UpdateDuyet is
    ''' called for each selected slip with the new state; the first failure stops without a message.
    ''' On success the list reloads and reselects the last slip processed.
    ''' </summary>
    Private Sub CapnhatDuyet(ByVal trangthai As Boolean)
        If f_DuyetPhieu = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim rw As UltraGridRow = Grid.ActiveRow
        If rw IsNot Nothing AndAlso rw.Index <> -1 Then rw.Selected = True
        If Me.Grid.Selected.Rows.Count = 0 Then Exit Sub
        Dim strID As String = ""
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each r In Grid.Selected.Rows
            strID = r.Cells("s_ID").Value.ToString
            If Not b.UpdateDuyet(strID, trangthai) Then Exit Sub
        Next
        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        LoadList(strID)
    End Sub

    ''' <summary>
    ''' A double-click goes through T_View, so it behaves the same as the menu's view item.
    ''' </summary>
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        T_View.PerformClick()
    End Sub

    Private Sub T_ExportDetail_Click(sender As Object, e As EventArgs) Handles T_ExportDetail.Click
        ' Does nothing until the detail grid has been bound once.
        If GridProduct.DataSource Is Nothing Then Exit Sub
        ExportExcel(GridProduct, "")
    End Sub
End Class
