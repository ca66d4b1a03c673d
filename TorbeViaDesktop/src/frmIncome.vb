' Shows a grid of records from b.getList, filtered by a time period, a reason and a method, and
' opens them for add, edit, view, delete, print, export, approval and upload through
' TransHQ.ClsUpload. Load assigns cboTime, cboReason and cboMethod from the "tool1" toolbar.
' LoadList does nothing until cboTime is set, so the first grid load comes from Activated, which
' follows Load. LoadList binds a new table and then calls Filter, which turns the reason and
' method combos into a RowFilter. Several fields carry state between handlers: view must be set
' before EDITITEM, fDel blocks reloads during DEL, and fFinish ends the search in FindItem.
#Region " Imports namespace"
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.BLL
Imports Infragistics.Win
#End Region
Public Class FrmIncome
#Region "khai bao class Doi tuong"
    ''' <summary>
    ''' Errors raised by b through _errorRaise are shown in a critical message box.
    ''' </summary>
    Private WithEvents b As New BIncome
    ''' <summary>
    ''' Callers set this before EDITITEM. True opens the record read-only and skips the edit checks.
    ''' </summary>
    Dim view As Boolean = False
    Dim fFinish As Boolean = False
    ''' <summary>
    ''' DEL shows message boxes, and closing each one reactivates the form. Without this flag,
    ''' Activated would rebind the grid while DEL is still looping over Grid.Selected.Rows.
    ''' </summary>
    Dim fDel As Boolean = False
    ''' <summary>
    ''' Both combos are declared WithEvents, so their ToolValueChanged handlers run only once Load
    ''' has assigned the toolbar tools to them.
    ''' </summary>
    Public WithEvents cboMethod As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Private WithEvents cboReason As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Dim cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Dim fPageLoad As Boolean = False
    ''' <summary>
    ''' Filled by Security from the rights of function 32. They gate the add, edit and delete
    ''' buttons and the context-menu items.
    ''' </summary>
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim f_DuyetPhieu As Boolean = False
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
#End Region

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 is tested first. F3 and F5 then act whatever modifiers are held, and the
        ' remaining Ctrl combinations are dispatched below.
        If e.Control = True And e.KeyCode = Keys.F1 Then
            OpenHelp(32)
        ElseIf e.KeyCode = Keys.F3 Then
            T_Search.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            T_Refresh.PerformClick()
        ElseIf e.Control = True Then
            Select Case e.KeyCode
                Case Keys.P
                    T_Print.PerformClick()
                Case Keys.A
                    T_SelectAll.PerformClick()
                Case Keys.L
                    FormatLang()
                Case Keys.R
                    ' Ctrl+R asks first, then calls b.Repair with m_KeySysCur and reloads the list
                    ' only when that call returns True.
                    If ShowMsgYesNo("Repair number?", "Thông báo") = Windows.Forms.DialogResult.Yes Then
                        If b.Repair(m_KeySysCur) Then
                            ShowMsgInfo("Done", "Thông báo")
                            LoadList("")
                        End If
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Rights and the list are read again every time the form regains focus, so changes made in
    ''' other windows show up here. The list is not reloaded while a delete is in progress.
    ''' </summary>
    Private Sub FrmIncome_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Security()
        If Not fDel Then LoadList("")
    End Sub
    Private Sub FrmIncome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Security()
        LabelStatus.Text = m_strLableStatus
        ' The tools must be fetched before any LoadList call, because LoadList exits while cboTime
        ' is Nothing.
        cboTime = tbManager.Toolbars("tool1").Tools("cboTime")
        ModMain.SetFilterTime(cboTime)
        cboReason = tbManager.Toolbars("tool1").Tools("cboReason")
        cboMethod = tbManager.Toolbars("tool1").Tools("cboMethod")
        ' When mbc.isShowAll is True the time combo starts at index 1, otherwise at 0.
        If mbc.isShowAll = True Then
            cboTime.SelectedIndex = 1
        Else
            cboTime.SelectedIndex = 0
        End If
        ' Restores the reason filter index that cboReason_ToolValueChanged saves to settings.
        cboReason.SelectedIndex = My.Settings.FilterForGrid_Income_State
        ' When m_Lang is 1 the form keeps its designed captions. Any other value relabels it
        ' through LoadLang.
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, UltraLabel1.Text)
        fPageLoad = True
    End Sub
    Private Sub Security()
        ' The same function number 32 also selects the help topic in Frm_KeyDown. U, A and D map
        ' to edit, add and delete.
        Dim obj As Model.MFuncRight = getPermitFunc(m_UIDLogin, 32)
        f_SecE = obj.U
        f_SecA = obj.A
        f_SecD = obj.D
        Me.tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        Me.tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        Me.tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD
        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        ' Export, approval and the upload menu are shown or hidden, not disabled, based on
        ' module-level flags.
        T_Export.Visible = QuyenExportExcel
        f_DuyetPhieu = ModMain.QuyenDuyetPhieu()
        T_Updatestate.Visible = f_DuyetPhieu
        Me.SendDataHQToolStripMenuItem.Visible = m_isSendHQ
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {Me.ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(tbManager.Toolbars("tool1").Tools("cboTime"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        clsLang.FormatCboTime(m_Lang, cboTime)
        ' Only the first three reason items are relabelled, and only when the list has more than
        ' two items.
        If cboReason.ValueList.ValueListItems.Count > 2 Then
            Me.cboReason.ValueList.ValueListItems(0).DisplayText = ModMain.m_SelectAll
            Me.cboReason.ValueList.ValueListItems(1).DisplayText = ModMain.clsLang.getLang(ModMain.m_Lang, 668)
            Me.cboReason.ValueList.ValueListItems(2).DisplayText = ModMain.clsLang.getLang(ModMain.m_Lang, 669)
        End If
    End Sub
    Private Sub FormatLang()
        Dim fr As New FrmFormatLangForm(New ContextMenuStrip() {Me.ctMenu}, Nothing, New UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        fr.Show()
    End Sub
    ''' <summary>
    ''' Returns True when the date falls in a period locked for this user. EDITITEM and DEL treat
    ''' True as a reason to refuse.
    ''' </summary>
    Public Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
        Dim clsP As New BPublic
        Return clsP.CheckCloseBook(BPublic.TypeNumber.MonyInOutCome, DayMonth, m_UIDLogin)
    End Function
    ''' <summary>
    ''' Depth-first search through child bands. Rows that have child bands are searched recursively,
    ''' and other rows are compared on ColName. On a match it expands rParent, activates the row and
    ''' sets fFinish, so every later call returns at once.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish = True Then Exit Sub
        Dim rChild As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim rItem As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim lo As Integer = 0
        For lo = 0 To rParent.ChildBands.Count - 1
            For Each rItem In rParent.ChildBands(lo).Rows
                If Not rItem.ChildBands Is Nothing Then
                    FindItem(rItem, ColName, Value)
                ElseIf rItem.Cells(ColName).Value = Value Then
                    rParent.ExpandAll()
                    rItem.Activated = True
                    fFinish = True
                    Exit Sub
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' The case is the combo index minus one. Index 0 gives an empty filter, which shows all rows.
    ''' Index 1 gives i_PaymentReason=0, and index 2 gives i_PaymentReason=1.
    ''' </summary>
    Private Sub Filter()
        If cboReason Is Nothing OrElse cboReason.SelectedIndex = -1 Then Exit Sub
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Exit Sub
        Dim s As String = ""
        Select Case cboReason.SelectedIndex - 1
            Case 0
                s = "i_PaymentReason=0"
            Case 1
                s = "i_PaymentReason=1"
                ' A method value of "-1" is the select-all entry added by LoadMethod. For example,
                ' value 5 produces "i_PaymentReason=1 AND ( isnull(i_Item_ID,'')='5' OR
                ' isnull(i_GroupItem_ID,'')='5')". Doubling the quotes keeps the value inside the
                ' string literal.
                If cboMethod IsNot Nothing AndAlso cboMethod.Value IsNot Nothing AndAlso cboMethod.Value <> "-1" Then
                    s += " AND ( isnull(i_Item_ID,'')='" & cboMethod.Value.Replace("'", "''") & "'"
                    s += " OR isnull(i_GroupItem_ID,'')='" & cboMethod.Value.Replace("'", "''") & "')"
                End If
        End Select

        Try
            dt.DefaultView.RowFilter = s
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The period passed to getList is cboTime.SelectedIndex plus m_IndexFilterAll. For example,
    ''' index 2 with an offset of 1 sends 3, together with the dtFrom and dtTo values. A freshly
    ''' bound table has no RowFilter, so Filter must run after every bind.
    ''' </summary>
    Private Sub LoadList(ByVal s_ID As String)
        If cboTime Is Nothing Then Exit Sub
        Dim dt As DataTable = b.getList(cboTime.SelectedIndex + ModMain.m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin)
        Grid.DataSource = dt
        Filter()
        '--------------------------------------
        fFinish = False
        ' After a save, the row whose s_ID was returned is activated. Top-level rows without child
        ' bands are compared directly, and other rows are searched through FindItem.
        If s_ID <> "" Then
            Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each r In Grid.Rows
                If r.ChildBands Is Nothing Then
                    If r.Cells("s_ID").Value = s_ID Then
                        r.Activated = True
                        Exit Sub
                    End If
                Else
                    FindItem(r, "s_ID", s_ID)
                    If fFinish = True Then
                        r.ExpandAll()
                        Exit Sub
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' ShowForm returns the s_ID of the saved record, or an empty string when nothing was saved.
    ''' Only a non-empty result reloads the list and selects that record.
    ''' </summary>
    Private Sub ADDITEM()

        Dim sResult As String = ""
        Dim f As New FrmNewIncome
        ' The edit button is hidden because a new record has nothing to switch into edit mode.
        f.tbManager.Tools("btnEdit").SharedProps.Visible = False
        sResult = f.ShowForm("", "", "")
        If sResult <> "" Then
            LoadList(sResult)
        End If
    End Sub
    Private Sub EDITITEM()
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        '-----------------
        If view = False Then
            If ((r.Cells("Total_ID").Value).ToString <> "") Then
                ShowMsg("Phiếu được tạo từ phiếu thu tổng hợp", "Thông báo")
                Exit Sub
            End If
            Dim Cur As String = ModMain.IsNull(r.Cells("s_TransCurr").Value, "")
            If Cur <> "" Then
                ShowMsgMultiLang("Vì được phát sinh từ phiếu luân chuyển tiền. Không thể hiệu chỉnh phiếu: [" & r.Cells("s_NumberID").Value & "]", 1073)
                Exit Sub
            End If
        End If
        If view = False Then
            If CheckCloseBook(r.Cells("dt_DayMonth").Value) Then
                ShowMsgMultiLang("Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ!", 421)
                Exit Sub
            End If
        End If
        '------------------
        Dim f As New FrmNewIncome
        ' View mode opens the same form with saving disabled and the edit button shown, so the
        ' user can switch to editing from there.
        If view = True Then
            f.tbManager.Tools("btnSave").SharedProps.Enabled = False
            f.tbManager.Tools("btnEdit").SharedProps.Visible = True
            f.tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
        Else
            f.tbManager.Tools("btnEdit").SharedProps.Visible = False
        End If
        Dim sResult As String = ""
        sResult = f.ShowForm(r.Cells("s_ID").Value, "", "")
        If sResult <> "" Then
            LoadList(sResult)
        End If
    End Sub

    ''' <summary>
    ''' Order of steps: the bank balance check, the deposit check, the user's reason, deletion at
    ''' head office, the event log, the history record, and finally the database delete. Any check
    ''' that fails returns False before anything is removed locally.
    ''' </summary>
    Public Function DeleteRow(ByVal r As UltraGridRow) As Boolean
        ' The reason text from frmLydoHuy goes into the event log entry. An empty result, such as
        ' a cancelled dialog, stops the delete.
        Dim s_LyDoHuy As String = ""
        Dim fHuy As Boolean = False
        Dim iID As String = r.Cells("s_ID").Value.ToString
        ' The bank check runs only when the row has an s_Bank_ID. A negative value from
        ' b.getMoneyBank blocks the delete.
        If ModMain.IsNull(r.Cells("s_Bank_ID").Value, "") <> "" Then
            Dim MoneyinBank = b.getMoneyBank(r.Cells("s_ID").Value, r.Cells("s_Bank_ID").Value)
            If MoneyinBank < 0 Then
                ModMain.ShowMsgMultiLang("[" & r.Cells("s_NumberID").Value & "]: Xóa phiếu này sẽ làm cho Số Tiền trong Tài khoản bị âm! Do Tài khoản Ngân hàng này đã phát sinh Chi tiền.", 1076)
                Return False
            End If
        End If
        ' Only rows with i_PaymentDebt equal to 2 go through b.Kiemtratiengoidau here.
        If CInt(r.Cells("i_PaymentDebt").Value) = 2 Then
            If Not b.Kiemtratiengoidau(r.Cells("s_ID").Value, 0) Then
                ModMain.ShowMsgMultiLang("Vì sẽ làm cho Số Tiền đặt cọc bị âm.Không thể xóa phiếu thu: [" & r.Cells("s_NumberID").Value & "]", 1078)
                Return False
            End If
        End If
        Dim frm As New frmLydoHuy
        s_LyDoHuy = frm.showform
        If s_LyDoHuy = "" Then Return False
        '---RentarelHQ--
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            If Not clsUploadHQ.DeleteIncome(r.Cells("s_ID").Value) Then
                ShowMsg(m_DelError, m_MsgCaption)
                Return False
            End If
        End If
        '------------
        Dim s As String = ""
        ' The string s goes to UpdateEvent and then to WriteHisIncome. If either call returns
        ' False, the function returns False with no message of its own and the row is not deleted.
        If ModMain.UpdateEvent(m_UIDLogin, "Xóa phiếu thu số " & r.Cells("s_NumberID").Value & "(" & s_LyDoHuy & ")", ModMain.TypeEvents.Order, s, "PT") Then
            If ModMain.bEvent.WriteHisIncome(iID, s) Then
                If Not b.DELETEDB(iID) Then
                    ShowMsg("Quá trình xóa đã xảy ra lỗi! Vui lòng kiểm tra lại thông tin", "Thông báo")
                    Return False
                End If
                Return True
            End If
        End If
        Return False
    End Function
    Private Sub DEL()
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        ' The row index is saved so the single-row path can fetch the row again from its
        ' collection after the confirmation dialog.
        Dim gnavi As Integer = r.Index
        fDel = True
        Dim s_NumberID As String = ""
        Dim fOK As Boolean = False
        Dim iID As String = ""
        Try
            ' With several rows selected, one confirmation covers the whole batch, and any answer
            ' other than Yes cancels it. Each row is then checked and deleted in turn, so rows
            ' deleted before a failing row stay deleted.
            If Grid.Selected.Rows.Count > 1 Then
                Dim s As String = ModMain.m_PathDelFirst & Grid.Selected.Rows.Count & ModMain.m_PathDelLast
                If ModMain.ShowMsgYesNoCancel(s, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    r = Grid.Selected.Rows(i)
                    ' A Total_ID row or a failed b.Kiemtratiengoidau check leaves with Exit Sub. A
                    ' locked period or an s_TransCurr value leaves the loop with Exit For, which
                    ' still reloads the list below.
                    If ((r.Cells("Total_ID").Value).ToString <> "") Then
                        ShowMsg("Phiếu " & r.Cells("s_NumberID").Value & " được tạo từ phiếu thu tổng hợp", "Thông báo")
                        Exit Sub
                    End If
                    Dim bCheck As Boolean
                    If i < Grid.Selected.Rows.Count - 1 Then
                        bCheck = CheckCloseBook(r.Cells("dt_DayMonth").Value)
                        If bCheck = True Then
                            ShowMsgMultiLang("Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ.Không thể xóa phiếu: [" & r.Cells("s_NumberID").Value & "]", 1079)
                            Exit For
                        End If
                    Else
                        bCheck = CheckCloseBook(r.Cells("dt_DayMonth").Value)
                        If bCheck = True Then
                            ShowMsgMultiLang("Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ.Không thể xóa phiếu: [" & r.Cells("s_NumberID").Value & "]", 1079)
                            Exit For
                        End If
                    End If
                    '--------------
                    If ModMain.IsNull(r.Cells("s_TransCurr").Value, "") <> "" Then
                        ModMain.ShowMsgMultiLang("Vì được phát sinh từ phiếu luân chuyển tiền.Không thể xóa phiếu: [" & r.Cells("s_NumberID").Value & "].", 1080)
                        Exit For
                    End If
                    '-------------------
                    If b.Kiemtratiengoidau(r.Cells("s_ID").Value, 0) = False Then
                        ModMain.ShowMsgMultiLang("Xóa phiếu [" & r.Cells("s_NumberID").Value & "] làm cho số tiền đặt cọc của khách hàng bị âm !", 369)
                        Exit Sub
                    End If
                    '-------------------
                    If Not DeleteRow(r) Then
                        ShowMsg(m_DelError, m_MsgCaption)
                        LoadList("")
                        Exit Sub
                    End If
                Next
            Else
                ' The single-row path runs all checks before asking for confirmation, so a refused
                ' row never reaches the question.
                If ((r.Cells("Total_ID").Value).ToString <> "") Then
                    ShowMsg("Phiếu " & r.Cells("s_NumberID").Value & " được tạo từ phiếu thu tổng hợp", "Thông báo")
                    Exit Sub
                End If
                Dim bCheck As Boolean
                bCheck = CheckCloseBook(r.Cells("dt_DayMonth").Value)
                If bCheck = True Then
                    ShowMsgMultiLang("Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ.Không thể xóa phiếu: [" & r.Cells("s_NumberID").Value & "]", 1079)
                    Exit Sub
                End If
                '--------------
                If ModMain.IsNull(r.Cells("s_TransCurr").Value, "") <> "" Then
                    ModMain.ShowMsgMultiLang("Vì được phát sinh từ phiếu luân chuyển tiền.Không thể xóa phiếu: [" & r.Cells("s_NumberID").Value & "].", 1080)
                    Exit Sub
                End If
                '-------------------
                If b.Kiemtratiengoidau(r.Cells("s_ID").Value, 0) = False Then
                    ModMain.ShowMsgMultiLang("Xóa phiếu làm cho số tiền đặt cọc của khách hàng bị âm !", 369)
                    Exit Sub
                End If
                '-------------------
                If ShowMsgYesNo(ModMain.m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                ' Fetches the row again by its saved index, because the confirmation dialog let
                ' Activated fire while fDel was set.
                r = r.ParentCollection(gnavi)
                If Not DeleteRow(r) Then Exit Sub
            End If
            fDel = False
            LoadList("")
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
            LoadList("")
        Finally
            ' Exit Sub inside Try still passes through Finally, so fDel is cleared on every path
            ' out of DEL.
            fDel = False
        End Try

        '-----------
    End Sub

    Private Sub ViewReport()
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim fmethod As Boolean = False
        ' The print form receives True when either i_Item_ID or i_GroupItem_ID is set on the row.
        If ModMain.IsNull(r.Cells("i_Item_ID").Value, "") <> "" Or ModMain.IsNull(r.Cells("i_GroupItem_ID").Value, "") <> "" Then fmethod = True
        Dim f As New frmPrint_New(r.Cells("s_NumberID").Value, r.Cells("s_ID").Value)
        f.ShowDialog("IncomeVotes", fmethod)
        '----------
    End Sub
    ''' <summary>
    ''' Rebuilds the method list. "-1" comes first and means all methods. Each row of table 0 is
    ''' followed by the rows of table 1 whose s_Uplevel equals its i_ID, indented by two spaces. For
    ''' example, a parent 3 is followed by the children whose s_Uplevel is 3. Filter compares the
    ''' chosen value against both i_Item_ID and i_GroupItem_ID.
    ''' </summary>
    Private Sub LoadMethod()
        cboMethod.ValueList.ValueListItems.Clear()
        cboMethod.ValueList.ValueListItems.Add("-1", ModMain.m_SelectAll)
        Dim ds As DataSet = b.getListOtherIncome()
        If ds Is Nothing Then Exit Sub
        Dim row() As DataRow
        For Each r As DataRow In ds.Tables(0).Rows
            cboMethod.ValueList.ValueListItems.Add(r.Item("i_ID"), CStr(r.Item("s_Name")))
            row = ds.Tables(1).Select("isnull(s_Uplevel,'')='" & r.Item("i_ID").ToString.Replace("'", "''") & "'")
            For i As Integer = 0 To row.Length - 1
                cboMethod.ValueList.ValueListItems.Add(row(i).Item("i_ID"), "  " & row(i).Item("s_Name"))
            Next
        Next
        ' Selecting index 0 restores the select-all entry after each rebuild.
        If cboMethod.ValueList.ValueListItems.Count > 0 Then cboMethod.SelectedIndex = 0
    End Sub

#Region " Main Toobar"
    Private Sub tbManager_AfterToolCloseup(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Dim strKeyTool As String = e.Tool.Key
        If strKeyTool = "cboTime" Then
            ' The chosen period is saved to settings before any reload.
            My.Settings.FilterForGrid_Income = cboTime.SelectedIndex
            My.Settings.Save()
            ' When the index plus m_IndexFilterAll equals 7 (the value LoadList would pass to
            ' getList), FrmSelectTime is shown with dtFrom and dtTo. If it returns without fOK,
            ' the reload is skipped.
            If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                Dim f As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                Dim fOK As Boolean = False
                f.ShowDialog(dtFrom.Value, dtTo.Value, fOK)
                If fOK = False Then Exit Sub
            End If
            LoadList("")
        End If
    End Sub

    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim strKeyTool As String = e.Tool.Key
        If strKeyTool = "btnAdd" Then
            Me.ADDITEM()
        ElseIf strKeyTool = "btnEdit" Then
            ' view must be assigned before EDITITEM, because EDITITEM reads it both for its checks
            ' and to set up the form.
            view = False
            EDITITEM()
        ElseIf strKeyTool = "btnDel" Then
            DEL()
        ElseIf strKeyTool = "btnview" Then
            view = True
            Me.EDITITEM()
        End If
    End Sub
#End Region

#Region "Context Menu"
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        view = True
        EDITITEM()
    End Sub
    Dim fGrid As Boolean = False
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' InitializeLayout fires again whenever LoadList replaces the DataSource. The flag keeps
        ' the saved column layout from being applied more than once.
        If fGrid = True Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, ModMain.m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = ModMain.m_sysColor
    End Sub
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        ' All items are enabled first. Items that need a row are then disabled when the click is
        ' not on a data row, and more items are disabled when the grid is empty.
        If e.Button <> MouseButtons.Right Then Exit Sub
        T_Add.Enabled = f_SecA
        '-----
        T_View.Enabled = True
        T_DEL.Enabled = f_SecD
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_Export.Enabled = True
        '------
        Dim DisplayLayout As UIElement = Grid.DisplayLayout.UIElement
        'Retrieve the element from the point clicked on 
        Dim UIElement As UIElement = DisplayLayout.ElementFromPoint(e.Location)
        'Get the context of this element as the a row. 
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = UIElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        'If the context if the row and its a data row then seleectts this for 
        If Not (r Is Nothing) AndAlso r.IsDataRow AndAlso r.Index <> -1 Then
            ' Right-clicking a data row activates and selects it, so the menu commands act on the
            ' row under the cursor.
            r.Activated = True
            r.Selected = True
        Else
            T_View.Enabled = False
            T_DEL.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
                T_Print.Enabled = False
            End If
        End If
        ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' When KeyPreview is on, Frm_KeyDown already handles F3, so the find dialog is opened here
        ' only when it is off.
        If e.KeyCode = Keys.F3 AndAlso Not Me.KeyPreview Then
            Dim f As New FrmFind(Grid, m_Lang)
            f.ShowDialog()
        ElseIf e.KeyCode = Keys.Delete Then
            Me.T_DEL.PerformClick()
        End If
    End Sub
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, ModMain.m_Lang)
        f.ShowDialog()
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As New FrmFind(Grid, ModMain.m_Lang)
        f.ShowDialog()
    End Sub
    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ModMain.ExportExcel(Grid, "")
    End Sub
    Private Sub XemPhiếuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        view = True
        EDITITEM()
    End Sub
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList("")
    End Sub

    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub
    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        ModMain.SelectAll(Grid)
    End Sub
    Private Sub cboMethod_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboMethod.ToolValueChanged
        Filter()
    End Sub

    ''' <summary>
    ''' Case 0 uploads with False and case 1 with True, both with an empty id. Case 2 uploads each
    ''' selected row, or else the active row, and stops at the first failure. The function returns
    ''' True when uploading is switched off or when there is no row to send.
    ''' </summary>
    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Select Case nCase
                Case 0
                    Return clsUploadHQ.UploadIncome("", False)
                Case 1

                    Return clsUploadHQ.UploadIncome("", True)
                Case 2
                    Dim s As String = ""
                    Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
                    If Grid.Selected.Rows.Count > 1 Then
                        For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                            s = Grid.Selected.Rows(i).Cells("s_ID").Value
                            If Not clsUploadHQ.UploadIncome(s, True) Then Return False
                        Next
                        Return True
                    Else
                        If r Is Nothing Then Return True
                        s = r.Cells("s_ID").Value
                        Return clsUploadHQ.UploadIncome(s, True)
                    End If

            End Select
        End If
        Return True
    End Function

    Private Sub NoneSendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoneSendToolStripMenuItem.Click
        If SendHQ(1) Then
            ModMain.ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ModMain.ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub SendAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendAllToolStripMenuItem.Click
        If SendHQ(0) Then
            ModMain.ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ModMain.ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub SelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectToolStripMenuItem.Click
        If SendHQ(2) Then
            ModMain.ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ModMain.ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub cboReason_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboReason.ToolValueChanged
        ' Index 2 shows the method combo and refills it. Other indexes hide it and keep its value,
        ' which Filter ignores outside index 2.
        If cboReason.SelectedIndex = 2 Then
            tbManager.Tools("lblMethod").SharedProps.Visible = True
            tbManager.Tools("cboMethod").SharedProps.Visible = True
            LoadMethod()
        Else
            tbManager.Tools("lblMethod").SharedProps.Visible = False
            tbManager.Tools("cboMethod").SharedProps.Visible = False
        End If
        ' The index is saved to settings and restored by Load. The filter is then reapplied to the
        ' current table.
        My.Settings.FilterForGrid_Income_State = cboReason.SelectedIndex
        My.Settings.Save()
        Filter()
    End Sub
#End Region

    Private Sub T_Duyet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Duyet.Click
        CapnhatDuyet(True)
    End Sub

    Private Sub T_Boduyet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_BoDuyet.Click
        CapnhatDuyet(False)
    End Sub

    ''' <summary>
    ''' trangthai is passed through to b.UpdateDuyet for each selected row. The active row is added
    ''' to the selection first. The loop stops silently at the first failure. On success the list
    ''' reloads and reselects the last processed s_ID.
    ''' </summary>
    Private Sub CapnhatDuyet(ByVal trangthai As Boolean)
        If f_DuyetPhieu = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Return
        End If
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If r IsNot Nothing AndAlso r.Index <> -1 Then r.Selected = True

        If Grid.Selected.Rows.Count = 0 Then Exit Sub
        Dim s_ID As String = ""
        For Each r In Grid.Selected.Rows
            s_ID = r.Cells("s_ID").Value.ToString
            If Not b.UpdateDuyet(s_ID, trangthai) Then Exit Sub
        Next
        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        LoadList(s_ID)
    End Sub
End Class
