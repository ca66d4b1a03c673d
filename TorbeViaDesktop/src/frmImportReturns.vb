' Lists return receipts for the period picked in the time combo or the custom date range, and
' shows the detail lines of the active receipt in a second grid. Add, copy, edit and view open
' frmNewImportReturns as a dialog. When the dialog returns a non-empty receipt ID, LoadList
' reloads the list and activates that receipt. Delete, approval, Ctrl+R and export work through
' the selected rows, and fDel keeps the Activated handler from reloading the list while they show
' dialogs. Security recomputes the permission flags each time the form loads or is activated, and
' those flags enable the toolbar and context-menu items.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.TransHQ
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Public Class frmImportReturns

#Region "++ Declare variables ++"
    Private fRe As Boolean = False
    Private dW As Long
    Private dH As Long
    Private WithEvents b As New BImportReturns
    Private WithEvents bIm As New BImports
    Private s_Order_ID As String = ""
    Private temp As String = ""
    Private s_NumerID As String = ""
    ''' <summary>
    ''' Set by FindItem when the searched ID is found, so that any further recursive call returns at
    ''' once. LoadList clears it before each search.
    ''' </summary>
    Private fFinish As Boolean = False
    ''' <summary>
    ''' While True, Activated skips LoadList. Each message box or dialog that closes reactivates the
    ''' form, and a reload at that point would rebind the grid and replace the rows being looped
    ''' over.
    ''' </summary>
    Private fDel As Boolean = False
    ''' <summary>
    ''' Looked up from the first toolbar in Frm_Load. LoadList returns without loading while this is
    ''' still Nothing.
    ''' </summary>
    Private cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Dim fPageLoad As Boolean = False 'Kiểm tra xem Form Load xong chưa
    ''' <summary>
    ''' Filled by Security from the permission record: edit, add and delete, plus the approval right
    ''' from QuyenDuyetPhieu.
    ''' </summary>
    Dim f_SecE As Boolean = False, f_SecA As Boolean = False, f_SecD As Boolean = False, f_DuyetPhieu As Boolean = False
    ''' <summary>
    ''' The two layout flags have opposite meanings: fGrid starts True and means "not yet
    ''' formatted", while fGridProduct starts False and means "already formatted".
    ''' </summary>
    Dim fGrid As Boolean = True
    Dim fGridProduct As Boolean = False
#End Region

    ''' <summary>
    ''' Both WithEvents objects report failures through _errorRaise, and this one handler shows
    ''' every such message as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bIm._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Permissions and the list are re-read each time the form is activated, so changes to rights
    ''' or receipts made in other windows show up on return. The list is not reloaded while a
    ''' delete, Ctrl+R or the export of the selected receipts runs through the selected rows.
    ''' </summary>
    Private Sub frmImportReturns_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Security()
        If Not fDel Then LoadList()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            Call OpenHelp(31)
        End If
        If e.KeyCode = Keys.F3 Then
            Me.T_Search.PerformClick()
        End If
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.R
                    ' Ctrl+R adds the active row to the selection, then calls CapnhatGiavonNhapkho
                    ' once per selected row and shows "Done" for each call that succeeds. With no
                    ' selection it is called once with an empty ID.
                    Dim r As UltraGridRow = Grid.ActiveRow
                    If Not r Is Nothing AndAlso r.Index <> -1 Then r.Selected = True
                    If Grid.Selected.Rows.Count > 0 Then
                        ' The "Done" message boxes reactivate the form, so fDel suppresses the
                        ' reload until the loop ends.
                        fDel = True
                        For Each r In Grid.Selected.Rows
                            If b.CapnhatGiavonNhapkho(r.Cells("s_ID").Value.ToString) Then ShowMsgInfo("Done", "Thông báo")
                        Next
                        fDel = False
                    Else
                        If b.CapnhatGiavonNhapkho("") Then ShowMsgInfo("Done", "Thông báo")
                    End If

                Case Keys.P
                    Me.T_Print.PerformClick()
                Case Keys.A
                    Me.T_SelectAll.PerformClick()
                Case Keys.L
                    FormatLang()
            End Select
        End If
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.LabelStatus.Text = m_strLableStatus
        Security()
        ' The combo must be fetched and filled by SetFilterTime before SelectedIndex is set,
        ' because LoadList reads that index. The index is 1 when mbc.isShowAll is set, otherwise
        ' 0.
        cboTime = CType(Me.tbManager.Toolbars(0).Tools("cboTime"), ComboBoxTool)
        SetFilterTime(cboTime)
        If mbc.isShowAll Then
            cboTime.SelectedIndex = 1
        Else
            cboTime.SelectedIndex = 0
        End If
        ' Language 1 uses the Vietnamese texts built into the designer, so translation runs only
        ' for other languages.
        If Not m_Lang = 1 Then LoadLang()
        SetInfoTitle(Me, Me.UltraLabel1.Text)
        SetLabelStatus()
        ' LoadList is called only if nothing has bound the grid yet.
        If Me.Grid.DataSource Is Nothing Then
            LoadList()
        End If
        fPageLoad = True
    End Sub

#Region "QUYEN TRUY CAP"
    Private Sub Security()
        ' Function 31 supplies three flags: U gates the edit toolbar button, A gates add, and D
        ' gates delete. Add and delete are applied to both the toolbar and the context menu.
        With getPermitFunc(m_UIDLogin, 31)
            f_SecE = .U
            f_SecA = .A
            f_SecD = .D
        End With
        Me.tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        Me.tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        Me.tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

        Me.T_Add.Enabled = f_SecA
        Me.T_DEL.Enabled = f_SecD
        ' Export, approval and the HQ send button are shown or hidden rather than disabled, each
        ' driven by its own global right or setting.
        Me.T_Export.Visible = QuyenExportExcel
        f_DuyetPhieu = QuyenDuyetPhieu()
        Me.T_Updatestate.Visible = f_DuyetPhieu
        Me.bntSendHQ.Visible = m_isSendHQ
    End Sub
#End Region

#Region "Xử lý ngôn ngữ"
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New System.Windows.Forms.ContextMenuStrip() {ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        ' This local variable shadows the field but reads the same toolbar tool, so the field
        ' stays valid.
        Dim cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(Me.tbManager.Toolbars(0).Tools("cboTime"), ComboBoxTool)
        clsLang.FormatCboTime(m_Lang, cboTime)
    End Sub
    Private Sub SetLabelStatus()
        ' Language 1 gets fixed Vietnamese tooltips. Other languages build the tooltips from
        ' clsLang text IDs joined with " in " or a space.
        If m_Lang = 1 Then
            Me.ToolTip1.SetToolTip(Me.GridProduct, "Chi tiết danh sách hàng trong Nhập hàng trả")
            Me.ToolTip1.SetToolTip(Me.Grid, "Danh sách Nhập hàng trả")
        Else
            Me.ToolTip1.SetToolTip(Me.GridProduct, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 534))
            Me.ToolTip1.SetToolTip(Me.Grid, clsLang.getLang(m_Lang, 1484) & " " & clsLang.getLang(m_Lang, 534))
        End If
    End Sub
    Private Sub FormatLang()
        Dim ctMnu() As System.Windows.Forms.ContextMenuStrip
        Dim tb(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        ReDim ctMnu(0)
        ctMnu(0) = Me.ctMenu
        tb(0) = Me.tbManager

        ' Opens the language-format editor without blocking, passing this form's context menu and
        ' toolbar manager as single-element arrays.
        Dim newForm As New FrmFormatLangForm(ctMnu, Nothing, tb, Nothing, Nothing, Nothing, CType(Me, Form), Nothing)
        newForm.Show()
    End Sub
#End Region

#Region "XU LY NGAY KHOA SO"
    ''' <summary>
    ''' Returns True when the given receipt date falls in a book period closed for the current user.
    ''' EDITITEM and DEL refuse changes in that case.
    ''' </summary>
    Private Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
        Dim BPublic As New BPublic
        Return BPublic.CheckCloseBook(BPublic.TypeNumber.nhaphangtra, DayMonth, m_UIDLogin)
    End Function
#End Region

#Region "Function Process"
    ''' <summary>
    ''' Depth-first search through the child bands of a grouped row. Rows that have child bands are
    ''' searched recursively, and leaf rows compare the ColName cell with Value. On a match it
    ''' expands the parent, activates the row and sets fFinish. Every later call then returns at its
    ''' first line, which limits the remaining work to the loops that are still running.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        Dim rChild As UltraGridRow
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            For Each rChild In rParent.ChildBands(i).Rows
                If rChild.ChildBands IsNot Nothing Then
                    FindItem(rChild, ColName, Value)
                Else
                    If rChild.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        rChild.Activated = True
                        fFinish = True
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Rebinds the list for the current filter. When s_ID is given, it reactivates that receipt,
    ''' which in turn loads its detail through AfterRowActivate.
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "")
        If Me.cboTime Is Nothing Then Exit Sub
        ' The combo index is shifted by m_IndexFilterAll to get the filter code. For example, with
        ' m_IndexFilterAll = 1 and the first entry selected, getList receives 1.
        Dim dt As DataTable = b.getList(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin)
        Me.Grid.DataSource = dt
        fFinish = False
        If Not s_ID = "" Then
            ' Top-level rows without child bands are compared directly. Grouped rows are searched
            ' with FindItem and expanded when the receipt is found inside them.
            For Each row As UltraGridRow In Me.Grid.Rows
                If row.ChildBands Is Nothing Then
                    If row.Cells("s_ID").Value = s_ID Then
                        row.Activated = True
                        Exit Sub
                    End If
                Else
                    FindItem(row, "s_ID", s_ID)
                    If (fFinish) Then
                        row.ExpandAll()
                        Exit Sub
                    End If
                End If
            Next
            ' The requested receipt is not in the filtered list, so the detail grid is reloaded
            ' with "-1", the ID every caller uses when no receipt row is active.
            LoadDetail("-1")
        Else
            ' Without a requested ID, the detail is reloaded with "-1" only when the list is
            ' empty.
            If Me.Grid.Rows.Count = 0 Then
                LoadDetail("-1")
            End If
        End If
    End Sub
    Private Sub LoadDetail(ByVal ID As String)
        Me.GridProduct.DataSource = b.getListImportDetailReturn(ID)
    End Sub

    Private Sub ADDITEM()
        Dim sID As String = ""
        Dim f As New frmNewImportReturns
        ' The dialog returns the saved receipt ID, or an empty string when nothing was saved. In
        ' that case the list is left as it is.
        sID = f.ShowDialog(False)
        If Not sID = "" Then
            Call LoadList(sID)
        End If
    End Sub

    Private Sub View()
        Try
            'Thông tin chung
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub
            Dim f As New frmNewImportReturns
            f.LoadInfo(row.Cells("s_ID").Value)
            ' Opens the receipt read-only: Save-and-close is hidden and Save is disabled, but the
            ' Edit button is shown so the user can switch to editing inside the dialog.
            f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            f.tbManager.Tools("btnSave").SharedProps.Enabled = False
            f.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Dim strID As String = f.ShowDialog(False)
            If Not strID = "" Then Call LoadList(strID)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EDITITEM()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        ' The checks run in order: closed period, then KiemTraChotHangton, then an existing
        ' payment. The edit dialog opens only if all three pass.
        If CheckCloseBook(CType(row.Cells("dt_ImportDate").Value, Date)) Then
            ShowMsgMultiLang("Người dùng không được cấp quyền thay đổi sau khi đã khóa sổ", 421)
            Exit Sub
        End If

        If KiemTraChotHangton(row.Cells("s_Import_ID").Value, CType(row.Cells("dt_ImportDate").Value, Date)) Then Exit Sub

        'Kiem tra xem co duoc xoa khong
        Dim PayID As String = ""

        ' When this returns True, PayID holds the number of the payment voucher that already paid
        ' this receipt, and that number is shown to the user.
        If bIm.checkDelete_Edit_1(row.Cells("s_ID").Value, PayID) Then
            If m_Lang = 1 Then
                ShowMsg("Phiếu nhập hàng trả '" & row.Cells("s_Import_ID").Value & "' đã được chi tiền tại phiếu số '" & PayID & "'.Bạn không thể hiệu chỉnh !", m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 1460) & "(" & PayID & ")", m_MsgCaption)
            End If
            Exit Sub
        End If
        'Thông tin chung
        Dim f As New frmNewImportReturns
        f.LoadInfo(row.Cells("s_ID").Value)
        ' Unlike View and ADDITEM, this passes True to ShowDialog.
        Dim strID As String = f.ShowDialog(True)
        If Not strID = "" Then Call LoadList(strID)
    End Sub

    ''' <summary>
    ''' Deletes the active receipt, or every selected receipt when more than one is selected. For
    ''' each receipt the checks run in this order: closed period, KiemTraChotHangton, payment
    ''' already made, reason for cancelling, removal from HQ, then event log, history and the local
    ''' delete.
    ''' </summary>
    Private Sub DEL()
        ' An active data row is required even when several rows are selected. A group-by row as
        ' the active row stops the delete.
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim rowIndex As Integer = row.Index
        If row.IsGroupByRow Then Exit Sub
        'Kiem tra xem co duoc xoa khong
        Dim strNumber As String, strMsg As String = "", DayMonth As Date = Now, b_IsDebt As Boolean = False
        Dim s_ID As String = ""
        Try
            fDel = True
            ' Several rows are confirmed once, up front. After that, each row that fails a check
            ' asks whether to continue. A single row is confirmed only after all its checks pass.
            If Grid.Selected.Rows.Count > 1 Then
                If ShowMsgYesNo(m_MsgAskDel) = Windows.Forms.DialogResult.No Then Exit Sub
                For ii As Integer = 0 To Grid.Selected.Rows.Count - 1
                    s_ID = Grid.Selected.Rows(ii).Cells("s_ID").Value
                    strNumber = Grid.Selected.Rows(ii).Cells("s_Import_ID").Value
                    DayMonth = CType(Grid.Selected.Rows(ii).Cells("dt_ImportDate").Value, Date)
                    b_IsDebt = IsNull(Grid.Selected.Rows(ii).Cells("b_IsDebt").Value, False)

                    If CheckCloseBook(DayMonth) Then
                        strMsg = "Không thể xóa phiếu: [" & strNumber & "]!" & Chr(13) & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ ! Tiếp tục xóa những phiếu đang chọn hay dừng lại ?"
                        If Not m_Lang = 1 Then strMsg = clsLang.getLang(m_Lang, 291) & "[" & strNumber & "]" & clsLang.getLang(m_Lang, 421) & clsLang.getLang(m_Lang, 1109)
                        ' Answering No ends the whole batch. Any receipts deleted before this
                        ' point stay deleted, and the reload at the end is skipped; only the
                        ' Finally block runs.
                        If ShowMsgYesNo(strMsg) = Windows.Forms.DialogResult.No Then Exit Sub
                    Else
                        ' Rows blocked by KiemTraChotHangton are skipped and the batch moves on to
                        ' the next row.
                        If KiemTraChotHangton(strNumber, DayMonth) Then Continue For
                        Dim PayID As String = ""
                        If bIm.checkDelete_Edit_1(s_ID, PayID) Then
                            strMsg = "Phiếu nhập hàng trả: [" & strNumber & "] đã được chi tiền tại phiếu số: [" & PayID & "].Bạn không thể Xóa !" & Chr(13) & " Tiếp tục xóa những phiếu đang chọn hay dừng lại ?"
                            If Not m_Lang = 1 Then strMsg = "[" & strNumber & "]: " & clsLang.getLang(m_Lang, 1268) & clsLang.getLang(m_Lang, 1109)
                            If ShowMsgYesNo(strMsg) = Windows.Forms.DialogResult.No Then Exit Sub
                        Else
                            Dim f As New frmLydoHuy
                            Dim strReason As String = f.showform()
                            ' A reason is requested for each row. An empty reason ends the whole
                            ' batch, not just this row.
                            If strReason = "" Then Exit Sub
                            ' DELHQ returns True when HQ sending is off, so this prompt appears
                            ' only when HQ sending is on and the HQ delete fails. Answering No
                            ' skips this row but keeps the batch going.
                            If Not DELHQ(s_ID) Then
                                If ShowMsgMultiLangYesNo("Không thể xóa phiếu: [" & strNumber & "] trên HQ !" & Chr(13) & " Có chấp nhận xóa phiếu này không ?", 1197) = Windows.Forms.DialogResult.No Then Continue For
                            End If

                            Dim Information As String = ""
                            ' UpdateEvent fills Information, which is then written to the receipt
                            ' history. The local delete runs only after both steps succeed, and
                            ' any failure in the chain ends the batch.
                            If UpdateEvent(m_UIDLogin, "Xóa phiếu nhập trả hàng số '" & strNumber & "'" & "(" & strReason & ")", ModMain.TypeEvents.Order, Information, "NHT") Then
                                If bEvent.WriteHisImportReturn(s_ID, Information) Then
                                    If Not b.DELETEDB(s_ID) Then Exit Sub
                                Else
                                    Exit Sub
                                End If
                            Else
                                Exit Sub
                            End If
                        End If
                    End If
                Next
            Else
                ' The single-row path runs the same checks as the batch, but each failure ends
                ' with a message instead of a continue-or-stop prompt.
                s_ID = row.Cells("s_ID").Value
                strNumber = row.Cells("s_Import_ID").Value
                DayMonth = CType(row.Cells("dt_ImportDate").Value, Date)
                b_IsDebt = IsNull(row.Cells("b_IsDebt").Value, False)

                If CheckCloseBook(DayMonth) Then
                    strMsg = "Không thể xóa phiếu: [" & strNumber & "]!" & Chr(13) & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ !"
                    If Not m_Lang = 1 Then strMsg = clsLang.getLang(m_Lang, 291) & "[" & strNumber & "]" & clsLang.getLang(m_Lang, 421)
                    ShowMsg(strMsg, m_MsgCaption)
                    Exit Sub
                Else
                    If KiemTraChotHangton(strNumber, DayMonth) Then Exit Sub
                    Dim PayID As String = ""
                    If bIm.checkDelete_Edit_1(s_ID, PayID) Then
                        strMsg = "Phiếu nhập hàng trả: [" & strNumber & "] đã được chi tiền tại phiếu số: [" & PayID & "].Bạn không thể Xóa !"
                        If Not m_Lang = 1 Then strMsg = "[" & strNumber & "]: " & clsLang.getLang(m_Lang, 1268) & clsLang.getLang(m_Lang, 1109)
                        ShowMsg(strMsg, m_MsgCaption)
                        Exit Sub
                    Else
                        If Not ShowMsgYesNo(m_MsgAskDel) = Windows.Forms.DialogResult.Yes Then Exit Sub
                        Dim f As New frmLydoHuy
                        Dim strReason As String = f.showform()
                        If strReason = "" Then Exit Sub
                        If Not DELHQ(s_ID) Then
                            If ShowMsgMultiLangYesNo("Không thể xóa phiếu: [" & strNumber & "] trên HQ !" & Chr(13) & " Có chấp nhận xóa phiếu này không ?", 1197) = Windows.Forms.DialogResult.No Then Exit Sub
                        End If
                        Dim Information As String = ""
                        If UpdateEvent(m_UIDLogin, "Xóa phiếu nhập trả hàng số '" & strNumber & "'" & "(" & strReason & ")", ModMain.TypeEvents.Order, Information, "NHT") Then
                            If bEvent.WriteHisImportReturn(s_ID, Information) Then
                                If Not b.DELETEDB(s_ID) Then Exit Sub
                            Else
                                Exit Sub
                            End If
                        Else
                            Exit Sub
                        End If

                    End If
                End If
            End If
            ' Finally also resets fDel, including when an exception occurs, whose message is shown
            ' by the Catch block.
            fDel = False
            Call LoadList()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            fDel = False
        End Try
    End Sub

    Private Sub COPYITEM()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        ' Copying creates a new receipt, so it requires the add right rather than edit. CopyInfo
        ' preloads the dialog from the source receipt.
        If Not f_SecA Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim f As New frmNewImportReturns
        f.CopyInfo(row.Cells("s_ID").Value)
        Dim s_ID As String = f.ShowDialog(False)
        If Not s_ID = "" Then
            Call LoadList(s_ID)
        End If
    End Sub
    Private Sub ViewReport()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        ' The print form receives the receipt number and ID, and the "NhapTraHang" key passed to
        ' ShowDialog.
        Dim f As New frmPrint_New(row.Cells("s_Import_ID").Value, row.Cells("s_ID").Value)
        f.ShowDialog("NhapTraHang")
    End Sub
#End Region

#Region "tbManager"

    Private Sub tbManager_AfterToolCloseup(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Select Case e.Tool.Key
            Case "cboTime"
                ' The chosen period is saved to user settings as soon as the dropdown closes.
                My.Settings.FilterForGrid_ImportReturn = cboTime.SelectedIndex
                My.Settings.Save()
                ' The custom-range entry sits at 7 - m_IndexFilterAll. For example, with
                ' m_IndexFilterAll = 1 it is index 6, which LoadList turns back into filter 7. The
                ' dialog receives dtFrom.Value, dtTo.Value and isChoose, and the list is reloaded
                ' only when isChoose comes back True.
                If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                    Dim f As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                    Dim isChoose As Boolean = False
                    f.ShowDialog(dtFrom.Value, dtTo.Value, isChoose)
                    If Not isChoose Then Exit Sub
                End If
                LoadList()
        End Select
    End Sub

    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        ' Toolbar buttons reuse the context-menu items through PerformClick, so both paths share
        ' one handler. Edit has no menu item and calls EDITITEM directly.
        Select Case e.Tool.Key
            Case "btnAdd"
                T_Add.PerformClick()
            Case "btnEdit"
                EDITITEM()
            Case "btnDel"
                T_DEL.PerformClick()
            Case "btnView"
                T_View.PerformClick()
            Case "btnRefresh"
                T_Refresh.PerformClick()
        End Select
    End Sub

#End Region

#Region "GRID"

    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim row As UltraGridRow = Grid.ActiveRow
            ' The detail grid follows the active row. Reloading it with "-1" when no data row is
            ' active keeps it from showing a stale receipt.
            If Not row Is Nothing AndAlso row.Index <> -1 Then
                LoadDetail(row.Cells("s_ID").Value.ToString())
            Else
                LoadDetail("-1")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Grid_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Runs once. Each LoadList sets DataSource again, which raises InitializeLayout again, and
        ' the flag keeps the stored layout from being reapplied over the user's changes.
        If Not fGrid Then Exit Sub
        fGrid = False
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    Private Sub Grid_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ' Every item is enabled first, then items that need a row are disabled when the click
        ' missed a data row. List-wide items are also disabled when the grid is empty.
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
        ' Xác định phần tử nào được nhấp phải chuột
        Dim LayoutEle As Infragistics.Win.UIElement = Me.Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If LayoutEle Is Nothing Then Exit Sub

        ' GetContext finds the row that owns the clicked element. It returns Nothing over headers
        ' or empty space.
        Dim row As UltraGridRow = LayoutEle.GetContext(GetType(UltraGridRow))
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
            Me.T_View.Enabled = False
            Me.T_DEL.Enabled = False
            Me.T_Copy.Enabled = False
            If Grid.Rows.Count < 1 Then
                Me.T_SelectAll.Enabled = False
                Me.T_Export.Enabled = False
                Me.T_Search.Enabled = False
                Me.T_Print.Enabled = False
            End If
        Else
            ' Right-clicking a row activates and selects it, so the menu commands act on the row
            ' that was clicked.
            row.Activated = True
            row.Selected = True
        End If
        ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.F Then 'Tim kiem
                Dim f As New FrmFind(Me.Grid, m_Lang)
                f.ShowDialog()
            End If
        End If
        ' Exports the grid that raised the key event.
        If e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        End If
    End Sub
    Private Sub Grid_Resize(sender As Object, e As System.EventArgs) Handles Grid.Resize
        Dim s As String = ""
    End Sub

#End Region

#Region "GridProduct"

    Private Sub GridProduct_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        ' One-shot, like Grid_InitializeLayout, so changing the active receipt does not reapply
        ' the stored column layout.
        If fGridProduct Then Exit Sub
        fGridProduct = True
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' Ctrl+Z opens the column-format editor for the detail grid.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            f.ShowDialog()
        End If
        If e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        End If
    End Sub

#End Region

#Region "MENU"

    Private Sub T_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    Private Sub T_FormatGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_FormatGrid.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub T_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub

    Private Sub T_Search_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As New FrmFind(Me.Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub T_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    Private Sub T_View_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_View.Click
        View()
    End Sub

    Private Sub mnuCopyNewOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopyNewOrder.Click
        COPYITEM()
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Call LoadList()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

#End Region

#Region "Upload du lieu ben HQ"
    ''' <summary>
    ''' When HQ sending is off this returns True, which callers treat as success. The shared
    ''' clsUploadHQ is created on first use with the global connection settings and then reused.
    ''' </summary>
    Private Function DELHQ(ByVal ID As String) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Return clsUploadHQ.DelImportReturn(ID)
        End If
        Return True
    End Function
    ''' <summary>
    ''' nCase 0 sends all receipts, 1 sends those marked NoneSend, and 2 sends the selected rows or
    ''' else the active one. Any other value, or HQ sending being off, returns True.
    ''' </summary>
    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Select Case nCase
                Case 0
                    Return clsUploadHQ.UploadImportReturn(ClsUpload.CaseSend.All, "")
                Case 1
                    Return clsUploadHQ.UploadImportReturn(ClsUpload.CaseSend.NoneSend, "")
                Case 2
                    Dim s_ID As String = ""
                    Dim row As UltraGridRow = Grid.ActiveRow
                    ' With several rows selected, sending stops at the first failure. Rows already
                    ' sent stay sent.
                    If Grid.Selected.Rows.Count > 1 Then
                        For ii As Integer = 0 To Grid.Selected.Rows.Count - 1
                            s_ID = Grid.Selected.Rows(ii).Cells("s_ID").Value
                            If Not clsUploadHQ.UploadImportReturn(ClsUpload.CaseSend.OneNumber, s_ID) Then Return False
                        Next
                        Return True
                    Else
                        ' With no active row nothing is sent, and the result counts as success.
                        If row Is Nothing Then Return True
                        s_ID = row.Cells("s_ID").Value
                        Return clsUploadHQ.UploadImportReturn(ClsUpload.CaseSend.OneNumber, s_ID)
                    End If
            End Select
        End If
        Return True
    End Function

    Private Sub bntSendAll_Click(sender As Object, e As System.EventArgs) Handles bntSendAll.Click
        If SendHQ(0) Then ShowMsgInfoMultiLang("Dữ liệu đã được gửi !", 1175) Else ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
    End Sub

    Private Sub bntNoneSend_Click(sender As Object, e As System.EventArgs) Handles bntNoneSend.Click
        If SendHQ(1) Then ShowMsgInfoMultiLang("Dữ liệu đã được gửi !", 1175) Else ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
    End Sub

    Private Sub bntSelect_Click(sender As Object, e As System.EventArgs) Handles bntSelect.Click
        If SendHQ(2) Then ShowMsgInfoMultiLang("Dữ liệu đã được gửi !", 1175) Else ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
    End Sub
#End Region

#Region "Duyet"
    Private Sub T_Duyet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Duyet.Click
        CapnhatDuyet(True)
    End Sub

    Private Sub T_Boduyet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Boduyet.Click
        CapnhatDuyet(False)
    End Sub

    Private Sub CapnhatDuyet(ByVal trangthai As Boolean)
        ' The right is rechecked here as well, even though Security already hides the menu entry
        ' without it.
        If Not f_DuyetPhieu Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim row As UltraGridRow = Grid.ActiveRow
        ' The active row is added to the selection, so a single click without Ctrl still gets
        ' approved.
        If Not row Is Nothing AndAlso row.Index <> -1 Then row.Selected = True
        If Grid.Selected.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim s_ID As String = ""
        For Each row In Grid.Selected.Rows
            s_ID = row.Cells("s_ID").Value.ToString
            ' The first failure stops the loop with no success message and no reload. Rows updated
            ' before it keep their new state.
            If Not b.UpdateDuyet(s_ID, trangthai) Then
                Exit Sub
            End If
        Next
        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        ' Reloads and reactivates the last receipt processed.
        LoadList(s_ID)
    End Sub
#End Region

#Region "Hien chi tiet"

    Private Sub Grid_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        View()
    End Sub

    Private Sub T_ExportDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ExportDetail.Click
        ' Nothing is exported until a detail list has been bound.
        If Me.GridProduct.DataSource Is Nothing Then Exit Sub
        ExportExcel(Me.GridProduct, "")
    End Sub
#End Region

#Region "Export"
    Private Sub T_ExportFull_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ExportFull.Click
        Dim strIDNumber As String = ""
        ' fDel keeps the activation after the prompt from reloading the list and clearing the
        ' selection that the NO branch reads.
        fDel = True
        ' YES leaves strIDNumber empty, so everything in the current filter is exported. NO builds
        ' a quoted, comma-separated list from the selected rows plus the active row; for example,
        ' IDs 10 and 12 give '10','12'.
        If ShowMsgMultiLangYesNo("Chọn YES nếu muốn xuất tất cả" & vbCrLf & "Chọn NO để xuất những phiếu đang chọn", 1) = Windows.Forms.DialogResult.No Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If Not row Is Nothing AndAlso row.Index <> -1 Then row.Selected = True
            For Each row In Grid.Selected.Rows
                If strIDNumber = "" Then
                    strIDNumber = "'" & row.Cells("s_ID").Value.ToString & "'"
                Else
                    strIDNumber &= ",'" & row.Cells("s_ID").Value.ToString & "'"
                End If
            Next
        End If
        fDel = False
        ' Uses the same filter index and date range as LoadList. The result opens in a non-modal
        ' data view keyed "getListExport_ImportReturn".
        Dim dt As DataTable = b.getListExport(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin, strIDNumber)
        If Not dt Is Nothing Then
            Dim frm As New frmDataView(dt, "getListExport_ImportReturn", "Export báo giá")
            frm.Show()
        End If
    End Sub
#End Region

End Class
