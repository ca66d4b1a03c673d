' Shows outcome records from b.getList in a grid for a chosen time range, narrows them with a
' client-side row filter on payment reason and item, and runs add, view, edit, delete, print,
' approval and upload actions on the active or selected rows. Toolbar buttons and keyboard
' shortcuts call PerformClick on the context-menu items, so every entry point ends in the same few
' routines (LoadList, EDITITEM, DEL, CapnhatDuyet). LoadList reloads the grid, reapplies Filter
' and can reactivate a row by s_ID. It runs on every activation unless fDeleting is set.
' Permission flags filled by Security decide which actions are enabled.
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.TransHQ
Public Class FrmOutcome
    ''' <summary>
    ''' The list load, the per-row delete checks, the deletion, the bank adjustment and the approval
    ''' updates in this form all go through this one instance. Its _errorRaise event is shown as a
    ''' critical message box below.
    ''' </summary>
    Private WithEvents b As New BOutcome
    ''' <summary>
    ''' Each caller sets this right before EDITITEM runs. True opens the record read-only. False
    ''' opens it for editing and also turns on the refusal for rows that have s_TransCurr set.
    ''' </summary>
    Dim view As Boolean = False
    Private fPageLoad As Boolean = False
    ''' <summary>
    ''' Security fills the edit, add, delete and approval flags from the permission record. fFinish
    ''' is the found flag that LoadList resets and FindItem sets while searching grouped rows.
    ''' </summary>
    Private f_SecE, f_SecA, f_SecD, fFinish, f_DuyetPhieu As Boolean
    ''' <summary>
    ''' InitializeLayout fires again each time LoadList assigns a new DataSource. This flag makes
    ''' the saved grid format apply only once.
    ''' </summary>
    Private fGrid As Boolean = False
    ''' <summary>
    ''' Set for the whole of DEL. The Activated handler then skips its reload while delete dialogs
    ''' take and return focus, so the grid selection being looped over is not rebuilt mid-delete.
    ''' </summary>
    Private fDeleting As Boolean = False
#Region "Khoi tao"
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Runs on every activation, so permissions are re-read and the list is reloaded whenever the
    ''' form regains focus, including after its own dialogs close, except while a delete runs.
    ''' </summary>
    Private Sub FrmOutcome_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Security()
        If Not fDeleting Then LoadList("")

    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub FrmOutcome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Exits early so Ctrl+F1 opens help only and does not also reach the Ctrl shortcut block
        ' below.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(38)
            Exit Sub
        End If
        ' F3, F5, Ctrl+P and Ctrl+A click the matching context-menu items, so they run the same
        ' handlers as the menu and toolbar.
        If e.KeyCode = Keys.F3 Then
            Me.T_Search.PerformClick()
        End If
        If e.KeyCode = Keys.F5 Then
            Me.T_Refresh.PerformClick()
        End If
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.P
                    Me.T_Print.PerformClick()
                Case Keys.A
                    Me.T_SelectAll.PerformClick()
                Case Keys.L
                    Me.FormatLang()
            End Select
        End If
    End Sub

    Private Sub FrmOutcome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The three combo fields must be bound to their toolbar tools first. LoadLang and the
        ' restored reason index below both dereference cboReason, and LoadList exits while cboTime
        ' is still Nothing.
        Me.cboTime = Me.tbManager.Toolbars("tool1").Tools("cboTime")
        SetFilterTime(Me.cboTime)
        ' The starting time index is 1 when mbc.isShowAll is True and 0 otherwise. LoadList then
        ' adds m_IndexFilterAll to it before querying.
        If mbc.isShowAll = True Then
            Me.cboTime.SelectedIndex = 1
        Else
            Me.cboTime.SelectedIndex = 0
        End If
        Me.cboReason = Me.tbManager.Toolbars("tool1").Tools("cboReason")
        Me.cboMethod = Me.tbManager.Toolbars("tool1").Tools("cboMethod")
        ' Restores the reason filter last saved by cboReason_ToolValueChanged.
        Me.cboReason.SelectedIndex = My.Settings.FilterForGrid_Outcome_State
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, UltraLabel1.Text)
        Call Security()
        Me.LabelStatus.Text = m_strLableStatus
        fPageLoad = True
    End Sub
#End Region
#Region "Layout Form"
    ''' <summary>
    ''' Applies the rights returned for this function to the toolbar and the context menu.
    ''' Grid_MouseDown re-enables menu items on every right click, so it reads f_SecA and f_SecD
    ''' again rather than relying on this pass.
    ''' </summary>
    Private Sub Security()
        Dim p As MFuncRight = getPermitFunc(m_UIDLogin, 38)
        f_SecE = p.U
        f_SecA = p.A
        f_SecD = p.D
        Me.tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        Me.tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        Me.tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD
        Me.T_Add.Enabled = f_SecA
        Me.T_DEL.Enabled = f_SecD
        Me.T_Export.Visible = QuyenExportExcel
        ' The approval right is kept in f_DuyetPhieu because CapnhatDuyet checks it again before
        ' changing any row.
        f_DuyetPhieu = QuyenDuyetPhieu()
        Me.T_Updatestate.Visible = f_DuyetPhieu
        Me.SendDataHQToolStripMenuItem.Visible = m_isSendHQ
    End Sub
    Private Sub LoadLang()
        Dim _mnu() As ContextMenuStrip = {Me.ctMenu}
        Dim _mnuTool() As UltraToolbarsManager = {Me.tbManager}
        clsLang.FormatLang(m_Lang, _mnu, Nothing, _mnuTool, Nothing, Nothing, Nothing, Me, Nothing)
        Dim cboTime As ComboBoxTool = Me.tbManager.Toolbars("tool1").Tools("cboTime")
        clsLang.FormatCboTime(m_Lang, cboTime)
        ' Only the first three reason entries are relabelled, and only when more than two exist,
        ' so a shorter list is left untouched.
        If Me.cboReason.ValueList.ValueListItems.Count > 2 Then
            Me.cboReason.ValueList.ValueListItems(0).DisplayText = m_SelectAll
            Me.cboReason.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 696)
            Me.cboReason.ValueList.ValueListItems(2).DisplayText = clsLang.getLang(m_Lang, 697)
        End If
    End Sub
    ''' <summary>
    ''' Opened with Show, not ShowDialog, so the form stays usable while labels are edited (bound to
    ''' Ctrl+L).
    ''' </summary>
    Private Sub FormatLang()
        Dim _mnuTool(0) As UltraToolbarsManager
        Dim _mnu() As ContextMenuStrip = {Me.ctMenu}
        _mnuTool(0) = Me.tbManager
        Dim f As New FrmFormatLangForm(_mnu, Nothing, _mnuTool, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
#End Region
    ''' <summary>
    ''' Callers treat True as a refusal. Edit, view and every delete path stop or skip the row when
    ''' the row's dt_DayMonth gets True here.
    ''' </summary>
    Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
        Dim obj As New BPublic
        Return obj.CheckCloseBook(BPublic.TypeNumber.Outcome, DayMonth, m_UIDLogin)
    End Function

    ''' <summary>
    ''' Builds a DataView row filter from the reason combo, so narrowing the list never queries
    ''' again. Example: reason index 2 with cboMethod value X gives "i_PaymentReason=1 AND (
    ''' isnull(i_Item_ID,'')='X' OR isnull(i_GroupItem_ID,'')='X')". Index 0 gives an empty string,
    ''' which clears the filter and shows all rows.
    ''' </summary>
    Private Sub Filter()
        If Me.cboReason Is Nothing OrElse Me.cboReason.SelectedIndex = -1 Then Exit Sub
        Dim v As String
        Dim dt As DataTable = CType(Grid.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        v = ""
        ' The index is shifted down by one. Index 0 becomes -1, matches no case and leaves v
        ' empty, index 1 maps to case 0 and index 2 maps to case 1. The method combo only narrows
        ' further when its value is not the "-1" entry that LoadMethod adds first.
        Select Case Me.cboReason.SelectedIndex - 1
            Case 0
                v = "i_PaymentReason=0"
            Case 1
                v = "i_PaymentReason=1"
                If Not Me.cboMethod Is Nothing AndAlso Not Me.cboMethod.Value Is Nothing AndAlso Me.cboMethod.Value <> "-1" Then
                    ' Single quotes are doubled so the value stays one literal inside the filter
                    ' expression.
                    v += " AND ( isnull(i_Item_ID,'')='" & Me.cboMethod.Value.Replace("'", "''") & "'"
                    v += " OR isnull(i_GroupItem_ID,'')='" & Me.cboMethod.Value.Replace("'", "''") & "')"
                End If
        End Select
        ' An exception raised while setting the filter is discarded, so a bad expression does not
        ' reach the user.
        Try
            dt.DefaultView.RowFilter = v
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid and, when s_ID is not empty, activates the row with that ID so a just-saved
    ''' record is in view. An empty s_ID only refreshes.
    ''' </summary>
    Private Sub LoadList(ByVal s_ID As String)
        If cboTime Is Nothing Then Exit Sub
        ' The combo index is offset by m_IndexFilterAll before use, the same offset
        ' tbManager_AfterToolCloseup subtracts when it detects the custom-range entry.
        Dim dt As DataTable = b.getList(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin)
        ' When no table comes back, the previous data source stays bound. Filter is rerun in
        ' either case, because a newly assigned table starts with no RowFilter.
        If Not dt Is Nothing Then Grid.DataSource = dt
        Filter()
        fFinish = False
        ' Rows without child bands are compared directly. Group rows are searched through
        ' FindItem, and the top-level group is expanded once fFinish comes back True.
        If s_ID <> "" Then
            Dim r As UltraGridRow
            For Each r In Grid.Rows
                If r.ChildBands Is Nothing Then
                    If r.Cells("s_ID").Value = s_ID Then
                        r.Activated = True
                        Exit Sub
                    End If
                Else     '----Nhom
                    Me.FindItem(r, "s_ID", s_ID)
                    If fFinish Then
                        r.ExpandAll()
                        Exit Sub
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Depth-first search through every child band of rParent for a leaf row whose ColName cell
    ''' equals Value. fFinish is shared, so once a match is found any further nested call returns at
    ''' its first line.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        Dim r As UltraGridRow
        Dim i As Integer
        For i = 0 To rParent.ChildBands.Count - 1
            For Each r In rParent.ChildBands.Item(i).Rows
                If Not r.ChildBands Is Nothing Then
                    FindItem(r, ColName, Value)
                Else
                    If r.Cells(ColName).Value = Value Then
                        ' Only the match's direct parent is expanded here; LoadList expands the
                        ' top-level row afterwards.
                        rParent.ExpandAll()
                        r.Activated = True
                        fFinish = True
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
#Region "Funtion"
    ''' <summary>
    ''' ShowForm returns the saved record's ID, or an empty string when nothing was saved, and only
    ''' a non-empty ID triggers a reload that activates the new row.
    ''' </summary>
    Private Sub ADDITEM()
        Dim rt As String = ""
        Dim f As New FrmNewOutcome()
        f.tbManager.Tools("btnEdit").SharedProps.Visible = False
        rt = f.ShowForm("", "", "")
        If rt <> "" Then LoadList(rt)
    End Sub
    ''' <summary>
    ''' Opens the active row in FrmNewOutcome, read-only when view is True. Index -1 covers rows
    ''' that are not data rows.
    ''' </summary>
    Private Sub EDITITEM()
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        Dim f As FrmNewOutcome
        Dim rt As String
        Dim s As String = ""
        ' The s_TransCurr refusal applies only in edit mode, so such rows can still be opened for
        ' viewing.
        If view = False Then
            Dim s_TransCurr As String = IsNull(r.Cells("s_TransCurr").Value, "")
            If s_TransCurr <> "" Then
                If m_Lang <> 1 Then
                    s = clsLang.getLang(m_Lang, 289) & ": (" & r.Cells("s_NumberID").Value & ")." & clsLang.getLang(m_Lang, 810)
                Else
                    s = "Không thể hiệu chỉnh phiếu: (" & r.Cells("s_NumberID").Value & ").Vì được phát sinh từ phiếu luân chuyển tiền."
                End If
                ShowMsg(s, m_MsgCaption)
                Exit Sub
            End If
        End If
        ' This check runs in view mode too, so a row whose date CheckCloseBook rejects cannot be
        ' opened at all from this list.
        If CheckCloseBook(CType(r.Cells("dt_DayMonth").Value, Date)) Then
            If m_Lang <> 1 Then
                s = clsLang.getLang(m_Lang, 289) & " '" & r.Cells("s_NumberID").Value & "' !" & vbCrLf & clsLang.getLang(m_Lang, 421)
            Else
                s = "Không thể hiệu chỉnh phiếu '" & r.Cells("s_NumberID").Value & "' !" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ"
            End If
            ShowMsg(s, m_MsgCaption)
        Else
            f = New FrmNewOutcome()
            ' View mode leaves the Edit button visible and disables saving. Edit mode hides Edit
            ' because the form is already editable.
            If view Then
                f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                f.tbManager.Tools("btnSave").SharedProps.Enabled = False
                f.tbManager.Tools("btnEdit").SharedProps.Visible = True
                f.tbManager.Tools("btnSaveprint").SharedProps.Enabled = False
            Else
                f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                f.tbManager.Tools("btnEdit").SharedProps.Visible = False
            End If
            ' As in ADDITEM, a non-empty return reloads the list and reactivates the edited row.
            rt = f.ShowForm(CStr(r.Cells("s_ID").Value), "", "")
            If rt <> "" Then LoadList(rt)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the active row, or every selected row when more than one is selected. Each row
    ''' passes the lock-period check, the b.Kiemtratiengoidau check and the s_TransCurr check, then
    ''' asks for a cancel reason before any record changes.
    ''' </summary>
    Private Sub DEL()
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        Dim iRowCurrent As Integer = r.Index
        Dim dtTmp As DataTable = Nothing
        Dim s_ID As String = ""
        Dim fExit As Boolean = False
        Dim s_PC_ID As String = ""
        Dim s_No As String = ""
        Dim iplus As Double = 1
        Dim strTmp As String = ""
        Dim s_CurrRec As String = ""
        Dim s_TransCurr As String = ""
        Dim s As String = ""
        Try
            ' Exit Sub inside the Try still runs Finally, so the flag is cleared on every path
            ' out.
            fDeleting = True
            ' The multi-row path asks for confirmation once, showing the selection count, and then
            ' handles the rows one by one.
            If Grid.Selected.Rows.Count > 1 Then
                s = m_PathDelFirst & Grid.Selected.Rows.Count & m_PathDelLast
                If ShowMsgYesNoCancel(s, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    ' For every row but the last, a lock-period refusal asks whether to go on: No
                    ' stops the whole delete and Yes skips to the next row. For the last row the
                    ' refusal is only shown, and the delete stops there.
                    If i < Grid.Selected.Rows.Count - 1 Then
                        If CheckCloseBook(CType(Grid.Selected.Rows(i).Cells("dt_DayMonth").Value, Date)) Then
                            If m_Lang = 1 Then
                                s = "Không thể xóa phiếu '" & Grid.Selected.Rows(i).Cells("s_NumberID").Value & "' !" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ !" & " Tiếp tục xóa những phiếu đang chọn hay dừng lại ?"
                            Else
                                s = clsLang.getLang(m_Lang, 291) & " '" & Grid.Selected.Rows(i).Cells("s_NumberID").Value & "' !" & vbCrLf & " " & clsLang.getLang(m_Lang, 421) & " !" & clsLang.getLang(m_Lang, 1109)
                            End If
                            If ShowMsgYesNo(s, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                            GoTo tt
                        End If
                    Else
                        If CheckCloseBook(CType(Grid.Selected.Rows(i).Cells("dt_DayMonth").Value, Date)) Then
                            If m_Lang = 1 Then
                                s = "Không thể xóa phiếu '" & Grid.Selected.Rows(i).Cells("s_NumberID").Value & "' !" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ"
                            Else
                                s = clsLang.getLang(m_Lang, 291) & " '" & Grid.Selected.Rows(i).Cells("s_NumberID").Value & "' !" & vbCrLf & clsLang.getLang(m_Lang, 421)
                            End If
                            ShowMsg(s, m_MsgCaption)
                            Exit Sub
                        End If
                    End If
                    s_PC_ID = Grid.Selected.Rows(i).Cells("s_ID").Value
                    s_No = Grid.Selected.Rows(i).Cells("s_NumberID").Value
                    ' The divisor for the later bank adjustment is read here, before DELETEDB runs
                    ' for this row.
                    iplus = b.GetRate(Grid.Selected.Rows(i).Cells("s_ID").Value)
                    s_CurrRec = IsNull(Grid.Selected.Rows(i).Cells("s_TransCurr").Value, "")
                    ' Answering Yes to either of these prompts only moves on to the next row,
                    ' because the delete steps sit in the final Else branch.
                    If Not b.Kiemtratiengoidau(Grid.Selected.Rows(i).Cells("s_ID").Value, 0) Then
                        If m_Lang = 1 Then
                            s = "Không thể xóa phiếu '" & s_No & "' vì sẽ làm cho tiền đặt cọc bị âm !" & vbCrLf & " Tiếp tục xóa những phiếu đang chọn hay dừng lại ?"
                        Else
                            s = clsLang.getLang(m_Lang, 291) & " '" & s_No & "' " & clsLang.getLang(m_Lang, 1113) & vbCrLf & clsLang.getLang(m_Lang, 1109)
                        End If
                        If ShowMsgYesNo(s, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                    ElseIf s_CurrRec <> "" Then
                        If m_Lang = 1 Then
                            s = "Không thể xóa phiếu: (" & s_No & ").Vì được phát sinh từ phiếu luân chuyển tiền." & vbCrLf & " Tiếp tục xóa những phiếu đang chọn hay dừng lại ?"
                        Else
                            s = clsLang.getLang(m_Lang, 291) & " (" & s_No & ")." & clsLang.getLang(m_Lang, 810) & vbCrLf & clsLang.getLang(m_Lang, 1109)
                        End If
                        If ShowMsgYesNo(s, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                    Else
                        ' An empty reason, for example from cancelling the reason form, stops the
                        ' remaining rows as well.
                        Dim fDeloutcome As New frmLydoHuy     '----B4
                        Dim s_reason As String = fDeloutcome.showform 'yeu cau nhap ly do huy
                        If s_reason = "" Then Exit Sub
                        ' When HQ sending is on, the remote copy is deleted first and the uploader
                        ' is created lazily. If that fails, the row is skipped and its local
                        ' record is kept.
                        If m_isSendHQ = True Then
                            If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                            If Not clsUploadHQ.DeleteOutcome(Grid.Selected.Rows(i).Cells("s_ID").Value) Then
                                If m_Lang = 1 Then
                                    ShowMsg("Quá trình xóa phiếu (" & s_No & ") HQ đã xảy ra lỗi! Vui lòng kiểm tra lại thông tin", m_MsgCaption)
                                Else
                                    ShowMsg(clsLang.getLang(m_Lang, 1115) & "('" & s_No & "')", m_MsgCaption)
                                End If
                                GoTo tt
                            End If
                        End If

                        Dim sEvent As String = ""
                        ' The steps run in a fixed order: log the event and get sEvent, write
                        ' history with that sEvent, then delete. The first failure stops the whole
                        ' multi-row delete, leaving rows already processed deleted.
                        If UpdateEvent(m_UIDLogin, "Xóa phiếu chi số " & s_No & "(" & s_reason & ")", TypeEvents.Import, sEvent, "PC") Then 'B1
                            If bEvent.WriteHisOutcome(s_PC_ID, sEvent) Then          'B2
                                If b.DELETEDB(s_PC_ID) Then             'B3
                                    ' After a successful delete, a row with a bank ID calls
                                    ' b.UpdateBank with m_Total divided by the GetRate value. For
                                    ' example, a total of 1000 with a rate of 4 passes 250. A
                                    ' missing total counts as 0.
                                    If IsNull(Grid.Selected.Rows(i).Cells("s_Bank_ID").Value, "") <> "" Then
                                        'Cong tien vao tai khoan
                                        b.UpdateBank(Grid.Selected.Rows(i).Cells("s_Bank_ID").Value, IsNull(Grid.Selected.Rows(i).Cells("m_Total").Value, 0) / iplus)
                                    End If
                                Else : Exit Sub
                                End If
                            Else : Exit Sub
                            End If
                        Else : Exit Sub
                        End If
                    End If
tt:             Next
            Else
                ' Single-row path. Unlike the multi-row prompts, each refusal here ends the delete
                ' at once.
                If CheckCloseBook(CType(r.Cells("dt_DayMonth").Value, Date)) Then
                    If m_Lang = 1 Then
                        s = "Không thể xóa phiếu '" & r.Cells("s_NumberID").Value & "' !" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ"
                    Else
                        s = clsLang.getLang(m_Lang, 291) & " '" & r.Cells("s_NumberID").Value & "' !" & vbCrLf & clsLang.getLang(m_Lang, 421)
                    End If
                    ShowMsg(s, m_MsgCaption)
                    Exit Sub
                Else
                    s_PC_ID = r.Cells("s_ID").Value
                    s_No = r.Cells("s_NumberID").Value
                    r = Grid.Rows(iRowCurrent)
                    iplus = b.GetRate(r.Cells("s_ID").Value)
                    s_CurrRec = IsNull(r.Cells("s_TransCurr").Value, "")
                    If Not b.Kiemtratiengoidau(r.Cells("s_ID").Value, 0) Then
                        If m_Lang = 1 Then
                            s = "Xóa phiếu '" & s_No & "' làm cho tiền đặt cọc bị âm !"
                        Else
                            s = clsLang.getLang(m_Lang, 1125) & "('" & s_No & "')"
                        End If
                        ShowMsg(s, m_MsgCaption)
                        Exit Sub
                    ElseIf s_CurrRec <> "" Then
                        If m_Lang = 1 Then
                            s = "Không thể xóa phiếu: (" & s_No & ").Vì được phát sinh từ phiếu luân chuyển tiền."
                        Else
                            s = clsLang.getLang(m_Lang, 291) & ": (" & s_No & ")." & clsLang.getLang(m_Lang, 810)
                        End If
                        ShowMsg(s, m_MsgCaption)
                        Exit Sub
                    End If
                    ' Only this path asks an explicit yes/no for the specific record, after all
                    ' the checks have passed.
                    If m_Lang = 1 Then
                        s = "Có thật sự xóa phiếu chi: " & r.Cells("s_NumberID").Value & "?"
                    Else
                        s = clsLang.getLang(m_Lang, 1130) & ": " & r.Cells("s_NumberID").Value & "?"
                    End If
                    If ShowMsgYesNo(s, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                    Dim fDeloutcome As New frmLydoHuy     '----B4
                    Dim s_reason As String = fDeloutcome.showform 'yeu cau nhap ly do huy
                    If s_reason = "" Then Exit Sub
                    ' An HQ delete failure ends the operation before anything local is logged or
                    ' deleted.
                    If m_isSendHQ = True Then
                        If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                        If Not clsUploadHQ.DeleteOutcome(s_PC_ID) Then
                            If m_Lang = 1 Then
                                s = "Quá trình xóa phiếu (" & s_No & ") HQ đã xảy ra lỗi! Vui lòng kiểm tra lại thông tin"
                            Else
                                s = clsLang.getLang(m_Lang, 1001) & "('" & s_No & "')"
                            End If
                            ShowMsg(s, m_MsgCaption)
                            Exit Sub
                        End If

                    End If

                    r = Grid.Rows(iRowCurrent)   '-----Neu khong goi lan nua thi bi loi index=-1
                    Dim sEvent As String = ""
                    If UpdateEvent(m_UIDLogin, "Xóa phiếu chi số: " & s_No & "'(" & s_reason & ")", TypeEvents.Import, sEvent, "PC") Then 'B1
                        If bEvent.WriteHisOutcome(s_PC_ID, sEvent) Then          'B2
                            If b.DELETEDB(s_PC_ID) Then             'B3
                                If IsNull(r.Cells("s_Bank_ID").Value, "") <> "" Then
                                    'Cong tien vao tai khoan
                                    b.UpdateBank(r.Cells("s_Bank_ID").Value, IsNull(r.Cells("m_Total").Value, 0) / iplus)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' The list is reloaded only when the code gets this far. An early Exit Sub skips the
            ' refresh, and the next activation reloads it.
            LoadList("")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            fDeleting = False
        End Try
    End Sub
    ''' <summary>
    ''' Prints the active row. The flag passed to the report is True when the row has an item or
    ''' item-group ID.
    ''' </summary>
    Private Sub ViewReport()
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim _f As Boolean = False
        If IsNull(r.Cells("i_Item_ID").Value, "") <> "" Or _
            IsNull(r.Cells("i_GroupItem_ID").Value, "") <> "" Then
            _f = True
        End If
        Dim f As New frmPrint_New(r.Cells("s_NumberID").Value, r.Cells("s_ID").Value)
        f.ShowDialog("OutcomeVotes", _f)
    End Sub
    ''' <summary>
    ''' Rebuilds the method list. Entry "-1" comes first and means no method filter. Then each row
    ''' of table 0 is followed by its table-1 children, whose s_Uplevel equals the parent's s_ID,
    ''' indented by two spaces. Filter compares the chosen value with both i_Item_ID and
    ''' i_GroupItem_ID, so picking either a parent or a child narrows the grid.
    ''' </summary>
    Private Sub LoadMethod()
        cboMethod.ValueList.ValueListItems.Clear()
        cboMethod.ValueList.ValueListItems.Add("-1", m_SelectAll)
        Dim ds As DataSet = b.getListOtherOutcome
        ' Without data only the "-1" entry remains, and the selection is not reset.
        If ds Is Nothing Then Exit Sub
        For Each r As DataRow In ds.Tables(0).Rows
            cboMethod.ValueList.ValueListItems.Add(r("s_ID"), CStr(r("s_Name")))
            Dim rCmm() As DataRow = ds.Tables(1).Select("isnull(s_Uplevel,'')='" & r("s_ID").ToString.Replace("'", "''") & "'")
            For i As Integer = 0 To rCmm.Length - 1
                cboMethod.ValueList.ValueListItems.Add(rCmm(i)("s_ID"), "  " & rCmm(i)("s_Name"))
            Next
        Next
        ' Resetting to the first entry returns the method filter to "-1" every time the reason
        ' switches to index 2.
        If cboMethod.ValueList.ValueListItems.Count > 0 Then cboMethod.SelectedIndex = 0
    End Sub
#End Region
#Region "ToolClick"

    ''' <summary>
    ''' Persists the chosen time index and reloads the list. When the index equals 7 -
    ''' m_IndexFilterAll (for example 6 when the offset is 1), FrmSelectTime edits the date range
    ''' first, and the reload is skipped if rt stays False.
    ''' </summary>
    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Dim s_Value As String = e.Tool.Key
        If s_Value = "cboTime" Then
            My.Settings.FilterForGrid_Outcome = Me.cboTime.SelectedIndex
            My.Settings.Save()
            If Me.cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                Dim f As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                Dim rt As Boolean = False
                f.ShowDialog(dtFrom.Value, dtTo.Value, rt)
                If rt = False Then Exit Sub
            End If
            LoadList("")
        End If
    End Sub
    ''' <summary>
    ''' Edit is called directly with view cleared. Add, View, Delete and Refresh click the
    ''' context-menu items, so permissions applied to those items apply to the toolbar too.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case CStr(e.Tool.Key)
            Case "btnAdd"
                Me.T_Add.PerformClick()
            Case "btnEdit"
                view = False
                EDITITEM()
            Case "btnDel"
                Me.T_DEL.PerformClick()
            Case "btnview"
                view = True
                Me.T_View.PerformClick()
            Case "btnRefresh"
                Me.T_Refresh.PerformClick()
        End Select
    End Sub

#End Region
#Region "EVENT GRID"

    ''' <summary>
    ''' Double-clicking a row opens it read-only through the View item.
    ''' </summary>
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        view = True
        Me.T_View.PerformClick()
    End Sub

    ''' <summary>
    ''' Applies the saved grid layout for this form name and language, plus the alternate-row
    ''' colour, only on the first initialization.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' On right click, first resets the menu items to the permission defaults, then disables the
    ''' row-specific ones when the click is not on a data row.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Me.T_Add.Enabled = f_SecA
        Me.T_View.Enabled = True
        Me.T_DEL.Enabled = f_SecD
        Me.T_SelectAll.Enabled = True
        Me.T_Refresh.Enabled = True
        Me.T_Layout.Enabled = True
        Me.T_Search.Enabled = True
        Me.T_Print.Enabled = True
        Me.T_Export.Enabled = True
        Dim element As Infragistics.Win.UIElement
        element = CType(Me.Grid.DisplayLayout.UIElement, Infragistics.Win.UIElement).ElementFromPoint(e.Location)
        If element Is Nothing Then Exit Sub
        Dim row As UltraGridRow = CType(element.GetContext(GetType(UltraGridRow)), UltraGridRow)

        ' Clicks on headers, group rows or empty space disable View and Delete. An empty grid also
        ' disables the items that need rows.
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
            Me.T_View.Enabled = False
            Me.T_DEL.Enabled = False
            If Me.Grid.Rows.Count < 1 Then
                Me.T_SelectAll.Enabled = False
                Me.T_Export.Enabled = False
                Me.T_Search.Enabled = False
                Me.T_Print.Enabled = False
            End If
        Else
            ' Activating and selecting the clicked row makes View, Delete and Print act on the row
            ' under the mouse.
            row.Activated = True
            row.Selected = True
        End If
        ctMenu.Show(Me.Grid, New System.Drawing.Point(e.X, e.Y))
    End Sub
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.Control AndAlso e.KeyCode = Keys.F Then
            Dim f As New FrmFind(Me.Grid, m_Lang)
            f.ShowDialog()
        End If
        If e.KeyCode = Keys.Apps Then
            ' The context-menu key shows the menu at fixed screen coordinates 500,500, not at the
            ' active row.
            ctMenu.Show(500, 500)
        End If
    End Sub
#End Region

#Region "CONTEXT MENU STRIP"

    Private Sub cboMethod_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboMethod.ToolValueChanged
        Filter()
    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub
    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As New FrmFind(Me.Grid, m_Lang)
        f.ShowDialog()
    End Sub
    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub
#End Region

    ''' <summary>
    ''' Closes whichever MDI child the parent form reports as active.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim f As Form = Me.ParentForm
        Dim frm As Form = f.ActiveMdiChild
        If Not frm Is Nothing Then frm.Close()
    End Sub

    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        view = True
        EDITITEM()
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList("")
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

#Region "gửi dữ liệu qua hải quan"
    ''' <summary>
    ''' Returns True without uploading anything when HQ sending is off, or when nCase is not 0, 1 or
    ''' 2, so the menu then reports success.
    ''' </summary>
    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        'Trả về true nếu thành công ngược lại false
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Select Case nCase
                Case 0             'gửi tất cả
                    Return clsUploadHQ.UploadOutcome("", False)
                Case 1             'Gửi chưa gửi
                    Return clsUploadHQ.UploadOutcome("", True)
                Case 2             'Gửi các phiếu đã chọn
                    Dim s_Phieuchi As String = ""
                    Dim r As UltraGridRow = Grid.ActiveRow
                    ' With several rows selected, each is uploaded in turn and the first failure
                    ' returns False. Rows uploaded before the failure stay uploaded.
                    If Grid.Selected.Rows.Count > 1 Then
                        For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                            s_Phieuchi = Grid.Selected.Rows(i).Cells("s_ID").Value
                            If Not clsUploadHQ.UploadOutcome(s_Phieuchi, True) Then
                                Return False
                            End If
                        Next
                        Return True
                    ElseIf r Is Nothing Then
                        Return True
                    Else
                        s_Phieuchi = r.Cells("s_ID").Value
                        Return clsUploadHQ.UploadOutcome(s_Phieuchi, True)
                    End If
            End Select
        End If
        Return True
    End Function
    ''' <summary>
    ''' The three send menu items differ only in the nCase passed to SendHQ and show the same
    ''' success or failure message.
    ''' </summary>
    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectToolStripMenuItem.Click
        If SendHQ(2) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub NoneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoneToolStripMenuItem.Click
        If SendHQ(1) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub SendAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendAllToolStripMenuItem.Click
        If SendHQ(0) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub
#End Region

#Region "Lọc lý do chi"
    ''' <summary>
    ''' Bound to the toolbar tools in FrmOutcome_Load. Until then they are Nothing, which is why
    ''' Filter and LoadList test them first. WithEvents attaches the ToolValueChanged handlers once
    ''' they are assigned.
    ''' </summary>
    Public WithEvents cboMethod As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Private WithEvents cboReason As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Private cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool

    ''' <summary>
    ''' Reason index 2 is the one whose filter uses the method combo, so the method tools are shown
    ''' and LoadMethod repopulates them only then. Other indexes hide them. The index is persisted
    ''' for the next load.
    ''' </summary>
    Private Sub cboReason_ToolValueChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboReason.ToolValueChanged
        If Me.cboReason.SelectedIndex = 2 Then
            Me.tbManager.Tools("lblMethod").SharedProps.Visible = True
            Me.tbManager.Tools("cboMethod").SharedProps.Visible = True
            LoadMethod()
        Else
            Me.tbManager.Tools("lblMethod").SharedProps.Visible = False
            Me.tbManager.Tools("cboMethod").SharedProps.Visible = False
        End If
        My.Settings.FilterForGrid_Outcome_State = Me.cboReason.SelectedIndex
        My.Settings.Save()
        Filter()
    End Sub
#End Region

#Region "Duyet"

    Private Sub T_Duyet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Duyet.Click
        CapnhatDuyet(True)
    End Sub

    Private Sub T_Boduyet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Boduyet.Click
        CapnhatDuyet(False)
    End Sub

    ''' <summary>
    ''' Sets the approval state to trangthai for every selected row, after checking the approval
    ''' right.
    ''' </summary>
    Private Sub CapnhatDuyet(ByVal trangthai As Boolean)
        If Not f_DuyetPhieu Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
        Dim r As UltraGridRow = Grid.ActiveRow
        ' The active row is added to the selection, so a single active but unselected row is still
        ' processed.
        If Not r Is Nothing AndAlso r.Index <> -1 Then r.Selected = True
        If Grid.Selected.Rows.Count = 0 Then Exit Sub
        Dim s_ID As String = ""
        For Each r In Grid.Selected.Rows
            s_ID = r.Cells("s_ID").Value.ToString
            ' The first failed update stops the loop silently. Rows already updated keep their new
            ' state, and neither the success message nor the reload runs.
            If Not b.UpdateDuyet(s_ID, trangthai) Then
                Exit Sub
            End If
        Next
        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        ' The reload reactivates the last row processed.
        LoadList(s_ID)
    End Sub
#End Region
End Class
