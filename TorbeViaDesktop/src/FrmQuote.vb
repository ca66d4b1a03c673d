' Lists quotes in a master grid with their product lines in a detail grid, and drives adding,
' editing, viewing, copying, deleting, status changes and conversion to orders from toolbar,
' context menu and keyboard. The data comes from a BLS_Quote instance, and the grid is reloaded
' through LoadList after each change, re-activating the affected row by its s_ID. The same form
' also acts as a picker: the ShowDialog overload fills the grid with a filtered list and returns
' the s_ID chosen by double-click. Two flags, fSelect and fDeleting, keep the Activated handler
' from reloading the grid at the wrong moment. The time and status filter indexes are saved to the
' application settings when the form closes.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model

Public Class FrmQuote
#Region "    Khai bao bien  "
    ''' <summary>
    ''' Declared WithEvents so that the _errorRaise event it raises is shown to the user by
    ''' cls__errorRaise.
    ''' </summary>
    Private WithEvents cls As New BLS_Quote
    Private tbAll As DataTable
    ''' <summary>
    ''' Date range passed to every getList call; the custom-range dialog in
    ''' tbManager_AfterToolCloseup receives these two values.
    ''' </summary>
    Private mFromDate As DateTime = Now
    Private mToDate As DateTime = Now
    ''' <summary>
    ''' Set by FindItem once the searched s_ID is found, so the rest of the recursive search stops;
    ''' LoadList clears it before each search.
    ''' </summary>
    Private fFinish As Boolean = False
    Dim cboTime As ComboBoxTool
    Dim cboStatus As ComboBoxTool
    Private fPageLoad As Boolean = False
    ''' <summary>
    ''' Result of picker mode: set to the double-clicked row's s_ID and returned by ShowDialog, or
    ''' left empty if the form closes another way.
    ''' </summary>
    Private sSelect As String = ""
    Private fObjectID As String = ""
    Private fOrderDate As DateTime = Now
    ''' <summary>
    ''' True only in picker mode; it skips the filter setup in Load and the reload in Activated, and
    ''' it changes what Escape and double-click do.
    ''' </summary>
    Private fSelect As Boolean = False
    ''' <summary>
    ''' Raised for the whole of DEL so that the Activated handler does not rebind the grid while the
    ''' confirmation dialogs close, which would replace the selected rows the delete loop is
    ''' walking.
    ''' </summary>
    Private fDeleting As Boolean = False
    ''' <summary>
    ''' Edit, add and delete rights read in Security and checked again in DEL, COPYITEM and
    ''' Grid_MouseDown.
    ''' </summary>
    Private f_SecE, f_SecA, f_SecD As Boolean
#End Region

#Region " Khai bao bien"
    ''' <summary>
    ''' Make each grid's InitializeLayout formatting run only once, although that event fires again
    ''' on every new DataSource.
    ''' </summary>
    Private fGrid As Boolean = False
    Private fGridProduct As Boolean = False
#End Region

#Region "   Su kien cua form"
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Opens the form as a picker. The fields are set before ShowDialog so that Load and Activated
    ''' already see picker mode. The list is fetched with case 0 and state 0, then narrowed by a
    ''' DataView filter to valid quotes created on or before dt_OrderDate, and to one s_Object_ID
    ''' when one is given. The dates are formatted with the invariant culture inside # marks because
    ''' that is the literal form RowFilter parses. Single quotes in the ID are doubled, so A'B
    ''' becomes 'A''B' in the filter.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Select As Boolean, ByVal s_Object_ID As String, ByVal dt_OrderDate As DateTime) As String
        fSelect = f_Select
        fObjectID = s_Object_ID
        fOrderDate = dt_OrderDate
        Dim tb As DataTable = cls.getList(0, 0, mFromDate, mToDate, m_UIDLogin)
        If Not tb Is Nothing Then
            Dim sFilter As String = ""
            If s_Object_ID = "" Then
                sFilter = "  b_valid=true and dt_CreateDate <=#" & dt_OrderDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#"
            Else
                sFilter = " b_valid=true and  s_Object_ID='" & s_Object_ID.Replace("'", "''") & "' and dt_CreateDate <=#" & dt_OrderDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#"
            End If
            tb.DefaultView.RowFilter = sFilter
            Grid.DataSource = tb
        End If

        ' Blocks until the form closes; sSelect holds the double-clicked s_ID, or stays empty.
        ShowDialog()
        Return sSelect
    End Function
    ''' <summary>
    ''' Activated fires every time the form regains focus, including after each child dialog closes,
    ''' so outside picker mode the list is queried again each time, except while a delete runs.
    ''' </summary>
    Private Sub FrmQuote_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not fSelect AndAlso Not fDeleting Then LoadList()
    End Sub

#Region " Su kien cua form"

    Private Sub FrmQuote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.FilterForGrid_Quote = cboTime.SelectedIndex
        My.Settings.FilterForGrid_Quote_State = cboStatus.SelectedIndex
        My.Settings.Save()
    End Sub


#End Region

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Escape closes the form when it is undocked or in picker mode. The Ctrl shortcuts only work
    ''' outside picker mode. They go through the menu items' PerformClick, so they follow the items'
    ''' current Enabled state.
    ''' </summary>
    Private Sub FrmQuote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(28)
        End If
        If Me.Dock = DockStyle.None Then
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            tMnuSearch.PerformClick()
        End If

        If fSelect Then
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        Else
            If e.Control Then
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
        End If

    End Sub
    ''' <summary>
    ''' Fetches the toolbar combos before LoadList can run; LoadList exits early while either is
    ''' Nothing. Outside picker mode, setting the combo indexes here sets up the first reload that
    ''' Activated then performs.
    ''' </summary>
    Private Sub FrmQuote_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LabelStatus.Text = m_strLableStatus
        cboTime = tbManager.Tools("cboTime")
        SetFilterTime(cboTime)
        cboStatus = tbManager.Tools("cboStatus")
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, UltraLabel2.Text)
        If Not fSelect Then
            ' The starting time filter depends on mbc.isShowAll; the saved time index is written
            ' on close but not read back here.
            If mbc.isShowAll Then
                cboTime.SelectedIndex = 1
            Else
                cboTime.SelectedIndex = 0
            End If
            cboStatus.SelectedIndex = My.Settings.FilterForGrid_Quote_State
        End If
        Security()
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Reads the rights for function code 28, the same code passed to OpenHelp, and enables the
    ''' add, edit and delete tools from them. Grid_MouseDown sets the context menu items again on
    ''' each right click.
    ''' </summary>
    Private Sub Security()
        Dim m As MFuncRight = getPermitFunc(m_UIDLogin, 28)
        f_SecE = m.U
        f_SecA = m.A
        f_SecD = m.D
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD
        tMnuAdd.Enabled = f_SecA
        tMnuDel.Enabled = f_SecD
        T_SendHQ.Visible = m_isSendHQ
        tMnuExport.Visible = QuyenExportExcel
    End Sub
    ''' <summary>
    ''' Applies the language to the menus and toolbar, then relabels the five status entries. Index
    ''' 0 is the "all" entry, and 1 to 4 are the statuses whose index LoadList passes as the state
    ''' filter. The Vietnamese texts are replaced with translated strings whenever m_Lang is not 1.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New System.Windows.Forms.ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)

        '###############   Visual Toolbar    #######################
        Dim cbo As ComboBoxTool = tbManager.Toolbars("tool1").Tools("cboTime")
        clsLang.FormatCboTime(m_Lang, cbo)
        Dim cbo1 As ComboBoxTool = tbManager.Toolbars("tool1").Tools("cboStatus")
        cbo1.ValueList.ValueListItems(0).DisplayText = m_SelectAll
        cbo1.ValueList.ValueListItems(1).DisplayText = "Đang báo giá"
        cbo1.ValueList.ValueListItems(2).DisplayText = "Thành công"
        cbo1.ValueList.ValueListItems(3).DisplayText = "Thất bại"
        cbo1.ValueList.ValueListItems(4).DisplayText = "Hết hiệu lực"
        If m_Lang <> 1 Then
            cbo1.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 569)
            cbo1.ValueList.ValueListItems(2).DisplayText = clsLang.getLang(m_Lang, 570)
            cbo1.ValueList.ValueListItems(3).DisplayText = clsLang.getLang(m_Lang, 571)
            cbo1.ValueList.ValueListItems(4).DisplayText = clsLang.getLang(m_Lang, 572)
        End If
    End Sub
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
#End Region

#Region "   Chuc nang"

    ''' <summary>
    ''' Opens a new-quote form in copy mode seeded from the active row's s_ID. It needs the add
    ''' right. If a new ID comes back, the list is reloaded with that row active.
    ''' </summary>
    Private Sub COPYITEM()
            Dim r As UltraGridRow = Grid.ActiveRow
            If r Is Nothing Then Exit Sub
            ' An Index of -1 covers rows that are not data rows, such as the add row, so no cell
            ' lookup is tried on them.
            If r.Index = -1 Then Exit Sub
            If Not f_SecA Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim f As New FrmNewQuote
            f.loadMode = FrmNewQuote.LoadModes.LoadCopyQuote
            f.flagCopy = True
            Dim sID As String = f.ShowDialog(False, r.Cells("s_ID").Value)
            If sID <> "" Then LoadList(sID)
    End Sub

    ''' <summary>
    ''' Prints the active quote with the "PhieuBaoGia" report, passing both its order number and its
    ''' s_ID.
    ''' </summary>
    Private Sub ViewReport()
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim f As New frmPrint_New(r.Cells("s_Order_ID").Value, r.Cells("s_ID").Value)
        f.ShowDialog("PhieuBaoGia")
    End Sub

    ''' <summary>
    ''' Walks the child bands of rParent depth first and activates the first leaf row whose ColName
    ''' cell equals Value, after expanding its parent. Rows that have child bands, such as group-by
    ''' rows, are searched recursively. The fFinish flag makes every later call return at once, but
    ''' the While loops already running still finish their current pass.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        Dim i As Integer
        Dim rChild As UltraGridRow, rowenum As RowEnumerator

        For i = 0 To rParent.ChildBands.Count - 1
            rowenum = rParent.ChildBands(i).Rows.GetEnumerator

            While rowenum.MoveNext
                rChild = rowenum.Current
                If Not rChild.ChildBands Is Nothing Then
                    Me.FindItem(rChild, ColName, Value)
                Else
                    If rChild.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        rChild.Activated = True
                        fFinish = True
                        Return
                    End If
                End If
            End While
        Next
    End Sub
    Private Sub LoadDetail(ByVal ID As String)
        GridProduct.DataSource = cls.getDetail(ID)
    End Sub
    ''' <summary>
    ''' Rebinds the master grid from the current time and status filters. If s_ID is given, it
    ''' activates the matching row, which through AfterRowActivate also loads its product lines. A
    ''' top-level leaf row is compared directly; a grouped row is searched through FindItem and
    ''' expanded when the match is inside it. Any exception is caught and dropped here, so the grid
    ''' keeps whatever it held before.
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "")
        Try
            If Me.cboTime Is Nothing OrElse Me.cboStatus Is Nothing Then Exit Sub

            Dim nCase As Integer = 0
            ' The time case is the combo index shifted by m_IndexFilterAll; for example, with an
            ' offset of 1, index 0 is sent as case 1. T_exportfull_Click applies the same shift.
            If Not cboTime Is Nothing Then nCase = cboTime.SelectedIndex + m_IndexFilterAll
            Dim nState As Integer = 0
            If Not cboStatus Is Nothing Then nState = cboStatus.SelectedIndex

            Me.Grid.DataSource = cls.getList(nCase, nState, mFromDate, mToDate, m_UIDLogin)
            ' Must be cleared before the search below, or a match left over from an earlier reload
            ' would end FindItem at once.
            fFinish = False
            If s_ID <> "" Then
                Dim rowenum As RowEnumerator = Grid.Rows.GetEnumerator
                Dim r As UltraGridRow
                While rowenum.MoveNext
                    r = rowenum.Current
                    If r.ChildBands Is Nothing Then
                        If r.Cells("s_ID").Value = s_ID Then
                            r.Activated = True
                            Return
                        End If
                    Else
                        FindItem(r, "s_ID", s_ID)
                        If fFinish Then
                            r.ExpandAll()
                            Return
                        End If
                    End If
                End While
                ' An empty result activates no row, so AfterRowActivate never fires; the detail
                ' grid is refreshed here by hand with "--" to clear the old product lines.
                If Me.Grid.Rows.Count = 0 Then LoadDetail("--")
            Else
                If Me.Grid.Rows.Count = 0 Then LoadDetail("--")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses its own BPublic instance, not the BLS_Quote field of the same name. A True result means
    ''' the quote's date falls in a closed period the user may not change, and callers then refuse
    ''' to edit or delete it.
    ''' </summary>
    Private Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
        Dim cls As New BPublic
        Return cls.CheckCloseBook(BPublic.TypeNumber.Quote, DayMonth, m_UIDLogin)
    End Function

    ''' <summary>
    ''' Edit is refused first for a closed period, then by CheckQuote. The edit form hides its own
    ''' Edit button; View disables saving and shows it instead.
    ''' </summary>
    Private Sub Edit()
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        If CheckCloseBook(r.Cells("dt_CreateDate").Value) Then ShowMsgMultiLang("Không thể hiệu chỉnh phiếu: [" & r.Cells("s_Order_ID").Value & "]." & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ", 1075) : Exit Sub
        If Not CheckQuote(r) Then Exit Sub
        Dim f As New FrmNewQuote
        f.loadMode = FrmNewQuote.LoadModes.LoadEdit
        f.tbManager.Tools("btnEdit").SharedProps.Visible = False
        Dim sID As String = f.ShowDialog(True, r.Cells("s_ID").Value)
        ' In picker mode the list was filtered by ShowDialog; a reload here would replace it with
        ' the unfiltered list.
        If Not fSelect Then
            If sID <> "" Then LoadList(sID)
        End If
    End Sub
    ''' <summary>
    ''' Opens the same form in edit mode with both save buttons disabled. The Edit button stays
    ''' visible, presumably so the user can switch to editing from there. Errors are dropped
    ''' silently.
    ''' </summary>
    Private Sub View()
        Try
            Dim r As UltraGridRow = Grid.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then Exit Sub
            Dim f As New FrmNewQuote
            f.loadMode = FrmNewQuote.LoadModes.LoadEdit
            f.tbManager.Tools("btnSave").SharedProps.Enabled = False
            f.tbManager.Tools("btnSaveClose").SharedProps.Enabled = False
            f.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Dim sID As String = f.ShowDialog(True, r.Cells("s_ID").Value)
            If Not fSelect Then
                If sID <> "" Then LoadList(sID)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens the form for a new quote. If a new ID comes back, the list is reloaded and that row is
    ''' activated.
    ''' </summary>
    Private Sub AddNew()
        Dim f As New FrmNewQuote
        f.loadMode = FrmNewQuote.LoadModes.LoadNew
        f.tbManager.Tools("btnEdit").SharedProps.Visible = False
        Dim sID As String = f.ShowDialog(False, "")
        If sID <> "" Then LoadList(sID)
    End Sub
    ''' <summary>
    ''' Returns False, through Exit Function without a value, when BLS_Quote.CheckDel reports the
    ''' quote as already ordered or shipped, or when its status text is "Thất bại". Only in both
    ''' other cases does it return True. Edit and both delete paths depend on it.
    ''' </summary>
    Private Function CheckQuote(ByVal r As UltraGridRow) As Boolean
        If cls.CheckDel(r.Cells("s_ID").Value) Then ShowMsgMultiLang("Báo giá: [" & r.Cells("s_Order_ID").Value & "] đã được đặt hàng hoặc đã xuất hàng ! Không hiệu chỉnh được.", 1194) : Exit Function
        If r.Cells("s_Status").Value = "Thất bại" Then
            ShowMsgMultiLang("Báo giá này đã thất bại. Hãy sửa lại trạng thái trước khi hiệu chỉnh.", 560)
            Exit Function
        End If

        Return True
    End Function
    ''' <summary>
    ''' Removes the quote from the HQ side only when HQ sending is on; otherwise it reports success
    ''' so the local delete goes ahead. The upload client is created on first use and shared with
    ''' SendHQ.
    ''' </summary>
    Private Function DELHQ(ByVal ID As String) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TorbeVia.TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Return clsUploadHQ.DelQuote(ID)
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Deletes either every selected row or only the active one. For each row it checks, in order,
    ''' that the quote is editable, that its period is not closed and that i_Status is not 1. It
    ''' then asks for a cancellation reason and removes the quote from HQ. After that it logs the
    ''' event, writes the quote history and deletes the record, and last clears the HQ download mark
    ''' when s_IDFromHQ is set. Each of these steps must succeed before the next runs.
    ''' </summary>
    Public Sub DEL()
        If Not f_SecD Then
            ShowMsg("Người dùng không được phân quyền", "Thông báo")
            Exit Sub
        End If
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim nIndex As Integer = r.Index
        ' Group-by rows carry no quote cells, so the delete stops before reading them.
        If r.IsGroupByRow Then Exit Sub

        Dim ID As String = ""
        Dim sOrderIDOld As String = ""
        Try
            fDeleting = True
            If Grid.Selected.Rows.Count > 1 Then
                ' Exit Sub inside the Try still runs Finally, so fDeleting is reset, but it skips
                ' the reload after the Try block.
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                Dim i As Integer
                Dim s_IDHQ As String
                For i = 0 To Grid.Selected.Rows.Count - 1
                    ID = Grid.Selected.Rows(i).Cells("s_ID").Value
                    sOrderIDOld = Grid.Selected.Rows(i).Cells("s_Order_ID").Value
                    If Not CheckQuote(Grid.Selected.Rows(i)) Then Exit For
                    ' Only the last selected row stops outright on a closed period. Earlier rows
                    ' ask whether to go on: Cancel stops the loop, and any other answer skips just
                    ' that row.
                    If i < Grid.Selected.Rows.Count - 1 Then
                        If CheckCloseBook(Grid.Selected.Rows(i).Cells("dt_CreateDate").Value) Then
                            If ShowMsgMultiLangYesNoCancel("Không thể xóa phiếu: [" & Grid.Selected.Rows(i).Cells("s_Order_ID").Value & "]." & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ !" & " Tiếp tục xóa hay dừng lại ?", 1079) = Windows.Forms.DialogResult.Cancel Then Exit For
                            Continue For
                        End If
                    Else
                        If CheckCloseBook(Grid.Selected.Rows(i).Cells("dt_CreateDate").Value) Then
                            ShowMsgMultiLang("Không thể xóa phiếu: [" & Grid.Selected.Rows(i).Cells("s_Order_ID").Value & "]." & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ", 1079)
                            Exit For
                        End If
                    End If
                    ' Yes moves on to the next row without deleting this one; No stops the whole
                    ' pass.
                    If IsNull(Grid.Selected.Rows(i).Cells("i_Status").Value, 0) = 1 Then
                        If ShowMsgMultiLangYesNo("Báo giá: [" & Grid.Selected.Rows(i).Cells("s_Order_ID").Value & "] đã được đặt hàng hoặc đã xuất hàng ! Không được xóa " & vbCrLf & "Tiếp tục xóa những dòng khác hay dừng lại ? ", 559) = Windows.Forms.DialogResult.No Then Exit For
                    Else
                        s_IDHQ = Grid.Selected.Rows(i).Cells("s_IDFromHQ").Value
                        Dim f As New frmLydoHuy
                        Dim ly As String = f.showform()
                        ' An empty reason, as when the reason dialog is dismissed, stops the
                        ' remaining rows too.
                        If ly = "" Then Exit For
                        If Not DELHQ(ID) Then
                            ' If HQ removal fails, No skips only this row and Yes deletes it
                            ' locally anyway.
                            If ShowMsgMultiLangYesNo("Không thể xóa phiếu: [" & Grid.Selected.Rows(i).Cells("s_Order_ID").Value & "] trên HQ !" & vbCrLf & " Có chấp nhận xóa phiếu này không ?", 1197) = Windows.Forms.DialogResult.No Then Continue For
                        End If
                        Dim sContent As String = ""
                        ' The event is written first and sContent is filled from it; that text is
                        ' then stored in the quote history before the record is deleted, so a
                        ' failed history write leaves the quote in place.
                        If UpdateEvent(m_UIDLogin, "Xóa báo giá số: '" & sOrderIDOld & "'(" & ly & ")", TypeEvents.Order, sContent, "BG") Then
                            If bEvent.WriteHisQuote(ID, sContent) Then
                                If Me.cls.DELETEDB(ID) Then
                                    If s_IDHQ <> "" Then
                                        clsUploadHQ.UpdateDownloadQuote(s_IDHQ, False)
                                    End If
                                Else
                                    Exit For
                                End If
                            Else
                                Exit For
                            End If
                        Else
                            Exit For
                        End If
                    End If
                Next
            Else
                ' The single-row path asks for confirmation only after the close-book, status and
                ' CheckQuote tests pass, unlike the multi-row path, which asks once up front.
                sOrderIDOld = r.Cells("s_Order_ID").Value
                ID = r.Cells("s_ID").Value
                If CheckCloseBook(r.Cells("dt_CreateDate").Value) Then
                    ShowMsgMultiLang("Không thể xóa phiếu: [" & r.Cells("s_Order_ID").Value & "] !" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ", 1079)
                    Exit Sub
                End If
                If IsNull(r.Cells("i_Status").Value, 0) = 1 Then
                    ShowMsgMultiLang("Báo giá: [" & r.Cells("s_Order_ID").Value & "] đã được đặt hàng hoặc đã xuất hàng ! Không xóa được.", 559)
                    Exit Sub
                End If

                If Not CheckQuote(r) Then Exit Sub
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Dim s_IDHQ As String = r.Cells("s_IDFromHQ").Value
                Dim f As New frmLydoHuy
                Dim ly As String = f.showform()
                If ly = "" Then Exit Sub
                If Not DELHQ(r.Cells("s_ID").Value) Then
                    If ShowMsgMultiLangYesNo("Không thể xóa phiếu: [" & r.Cells("s_Order_ID").Value & "] trên HQ !" & vbCrLf & " Có chấp nhận xóa phiếu này không ?", 1197) = Windows.Forms.DialogResult.No Then Exit Sub
                End If

                Dim sContent As String = ""
                If UpdateEvent(m_UIDLogin, "Xóa báo giá số: '" & sOrderIDOld & "'(" & ly & ")", TypeEvents.Order, sContent, "BG") Then
                    If bEvent.WriteHisQuote(ID, sContent) Then
                        If Me.cls.DELETEDB(ID) Then
                            If s_IDHQ <> "" Then
                                clsUploadHQ.UpdateDownloadQuote(s_IDHQ, False)
                            End If
                        Else
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            fDeleting = False
        End Try
        ' The single-row Exit Subs above return before this reload. A multi-row pass always ends
        ' here, even when it stops part way, so rows it already deleted leave the list.
        LoadList()

    End Sub
#End Region

#Region "    Su kien cua ContextMenu"
    ''' <summary>
    ''' Opens the grid layout editor for this form's name.
    ''' </summary>
    Private Sub tMnuLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuLayout.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub tMnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuSearch.Click
        Dim f As New FrmFind(Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub tMnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuAdd.Click
        AddNew()
    End Sub

    Private Sub tMnuDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuDel.Click
        DEL()
    End Sub
    Private Sub tMnuExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuExport.Click
        ExportExcel(Grid, "")
    End Sub
    ''' <summary>
    ''' Bound to T_View, which Ctrl+X triggers through FrmQuote_KeyDown.
    ''' </summary>
    Private Sub XemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles T_View.Click
        View()
    End Sub
#End Region

    ''' <summary>
    ''' Sets the status code to 2. Grid_MouseDown disables this item for rows already at 2, and
    ''' reloads the list with the row active again.
    ''' </summary>
    Private Sub tMnuStatusFail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuStatusFail.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim sID As String = r.Cells("s_ID").Value
        If cls.UpdateStatus(r.Cells("s_ID").Value, 2) Then LoadList(sID)
    End Sub

    ''' <summary>
    ''' Sets the status code back to 0, the code for which Grid_MouseDown disables this item.
    ''' </summary>
    Private Sub tMnuStatusQuoting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuStatusQuoting.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim sID As String = r.Cells("s_ID").Value
        If cls.UpdateStatus(r.Cells("s_ID").Value, 0) Then LoadList(sID)
    End Sub

    ''' <summary>
    ''' Turns a valid quote into a purchase order. It needs the add right on function code 29 and
    ''' reloads the list when the new form returns an ID. sIDOrder is read but not used.
    ''' </summary>
    Private Sub tMnuMovePurchaseOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuMovePurchaseOrder.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        If r.Cells("b_valid").Value = False Then
            ShowMsgMultiLang("Báo giá này không có hiệu lực !", 1199)
            Exit Sub
        End If
        Dim m As MFuncRight = getPermitFunc(m_UIDLogin, 29)
        If m.A = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If
        Dim frm As New FrmNewPurchaseOrder
        frm.LoadQuoteInfo(r.Cells("s_ID").Value, True, True, False)
        Dim sIDOrder As String = r.Cells("s_ID").Value
        Dim sID As String = frm.ShowDialog(False)
        If sID <> "" Then LoadList(sID)
    End Sub

    ''' <summary>
    ''' Same flow as the purchase-order move, but it uses function code 30 and FrmNewOrder.
    ''' </summary>
    Private Sub tMnuMoveOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuMoveOrder.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        If r.Cells("b_valid").Value = False Then
            ShowMsgMultiLang("Báo giá này không có hiệu lực !", 1199)
            Exit Sub
        End If
        Dim m As MFuncRight = getPermitFunc(m_UIDLogin, 30)
        If m.A = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If
        Dim f As New FrmNewOrder
        f.LoadQuoteInfo(r.Cells("s_ID").Value, False)
        Dim sIDOrder As String = r.Cells("s_ID").Value
        Dim sID As String = f.ShowDialog(False)
        If sID <> "" Then LoadList(sID)
    End Sub
    Private Sub tMnuCopyBaogia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuCopyBaogia.Click
        COPYITEM()
    End Sub
    ''' <summary>
    ''' Unlike the move, the copy checks no validity flag and does not reload the list afterwards,
    ''' since the quote itself is not changed.
    ''' </summary>
    Private Sub tMnuCopyPurchaseOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuCopyPurchaseOrder.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        Dim m As MFuncRight = getPermitFunc(m_UIDLogin, 29)
        If m.A = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim frm As New FrmNewPurchaseOrder
        frm.LoadQuoteInfo(r.Cells("s_ID").Value, False, True, True)
        Dim sIDOrder As String = r.Cells("s_ID").Value
        Dim sID As String = frm.ShowDialog(False)
    End Sub

    Private Sub tMnuCopyOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMnuCopyOrder.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub
        Dim m As MFuncRight = getPermitFunc(m_UIDLogin, 30)
        If m.A = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim f As New FrmNewOrder
        f.LoadQuoteInfo(r.Cells("s_ID").Value, True)
        Dim sIDOrder As String = r.Cells("s_ID").Value
        Dim sID As String = f.ShowDialog(False)

    End Sub
    Private Sub T_Print_Click(sender As Object, e As EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub

    Private Sub T_Refresh_Click(sender As Object, e As EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub
#Region "Send HQ"
    ''' <summary>
    ''' Bound to T_SelectAll, which Ctrl+A triggers.
    ''' </summary>
    Private Sub T_SelectAll_Click(sender As Object, e As EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
    ''' <summary>
    ''' nCase 0 uploads all quotes, 1 only those not yet sent, and 2 the selected rows or else the
    ''' active row. With several rows selected, the first failure returns False and the rest are not
    ''' sent. With no active row, or with HQ sending off, it returns True, so the caller reports
    ''' success.
    ''' </summary>
    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TorbeVia.TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Select Case nCase
                Case 0 : Return clsUploadHQ.UploadQuote(TransHQ.ClsUpload.CaseSend.All, "")
                Case 1 : Return clsUploadHQ.UploadQuote(TransHQ.ClsUpload.CaseSend.NoneSend, "")
                Case 2
                    Dim s_ID As String = ""
                    Dim r As UltraGridRow = Grid.ActiveRow
                    If Grid.Selected.Rows.Count > 1 Then
                        Dim i As Integer
                        For i = 0 To Grid.Selected.Rows.Count - 1
                            s_ID = Grid.Selected.Rows(i).Cells("s_ID").Value
                            If Not clsUploadHQ.UploadQuote(TransHQ.ClsUpload.CaseSend.OneNumber, s_ID) Then
                                Return False
                            End If
                        Next
                        Return True
                    Else
                        If r Is Nothing Then Return True
                        s_ID = r.Cells("s_ID").Value
                        Return clsUploadHQ.UploadQuote(TransHQ.ClsUpload.CaseSend.OneNumber, s_ID)
                    End If
            End Select


        End If
        Return True
    End Function

    Private Sub T_SemdHQ_All_Click(sender As Object, e As EventArgs) Handles T_SemdHQ_All.Click
        If SendHQ(0) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub T_SendHQ_NoSendItem_Click(sender As Object, e As EventArgs) Handles T_SendHQ_NoSendItem.Click
        If SendHQ(1) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub T_SendHQ_SelectedItem_Click(sender As Object, e As EventArgs) Handles T_SendHQ_SelectedItem.Click
        If SendHQ(2) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Every row change loads that quote's product lines; when no data row is active, "--" is
    ''' passed to getDetail, the same value LoadList uses for an empty list.
    ''' </summary>
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Dim r As UltraGridRow = Grid.ActiveRow
        Dim ID As String = "--"
        If Not r Is Nothing AndAlso r.Index <> -1 Then ID = r.Cells("s_ID").Value.ToString
        LoadDetail(ID)
    End Sub
    Private Sub Grid_KeyUp(sender As Object, e As KeyEventArgs) Handles Grid.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.F Then
                Dim f As New FrmFind(Grid, m_Lang)
                f.ShowDialog()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Delete goes through the menu item, so a right click that disabled it also blocks the key.
    ''' Ctrl+E exports the visible grid. Alt+E fills the "maubaogia" template from the active quote
    ''' and opens the file with its associated program.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then tMnuDel.PerformClick()
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then ExportExcel(sender, "")
        If e.Alt AndAlso e.KeyCode = Keys.E Then
            Dim r As UltraGridRow = Grid.ActiveRow
            If Not r Is Nothing AndAlso r.Index <> -1 Then

                Dim sOrderID As String = r.Cells("s_Order_ID").Value.ToString
                Dim ds As DataSet = cls.getInfoExportExcel(r.Cells("s_ID").Value.ToString)
                If ds Is Nothing Then Return
                Dim FileName As String = ModExportExcel.ExportExcelNumber("maubaogia", ds)
                If FileName <> "" Then Process.Start(FileName)

            End If
        End If

    End Sub
    ''' <summary>
    ''' Column formatting comes from the layout saved under this form's name, and the alternate row
    ''' colour from m_sysColor.
    ''' </summary>
    Private Sub Grid_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Rebuilds the context menu for the row under the cursor and makes that row active and
    ''' selected. Right clicks outside a data row disable the row actions, and with an empty grid
    ''' they also disable the whole-list actions. For a data row the menu depends on b_Valid and
    ''' i_Status. An invalid row can only be made valid. A valid row with status 1 allows neither
    ''' deletion, status change, conversion nor invalidation. Status 0 hides "set quoting" and
    ''' status 2 hides "set failed", the codes those two items write, and status 2 also blocks
    ''' conversion.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Me.tMnuAdd.Enabled = f_SecA
        Me.T_View.Enabled = True
        Me.tMnuDel.Enabled = f_SecD
        Me.T_Refresh.Enabled = True
        Me.T_SelectAll.Enabled = True
        Me.tMnuLayout.Enabled = True
        Me.tMnuSearch.Enabled = True
        Me.T_Print.Enabled = True
        Me.tMnuExport.Enabled = True
        Me.tMnuStatusFail.Enabled = True
        Me.tMnuStatusQuoting.Enabled = True
        Me.tMnuMovePurchaseOrder.Enabled = True
        Me.tMnuMoveOrder.Enabled = True
        Me.tMnuMove.Enabled = True
        Me.tMnuCopy.Enabled = True
        Me.tMnuStatus.Enabled = False
        Dim rui As UltraGridUIElement = Grid.DisplayLayout.UIElement
        Dim u As Infragistics.Win.UIElement = rui.ElementFromPoint(New Point(e.X, e.Y))
        If u Is Nothing Then Return
        Dim r As UltraGridRow = u.GetContext(GetType(UltraGridRow))
        If r Is Nothing OrElse Not r.IsDataRow OrElse r.Index = -1 Then
            Me.T_View.Enabled = False
            Me.tMnuDel.Enabled = False
            Me.tMnuCopy.Enabled = False
            Me.tMnuMove.Enabled = False
            If Grid.Rows.Count < 1 Then
                Me.T_SelectAll.Enabled = False
                Me.tMnuExport.Enabled = False
                Me.tMnuSearch.Enabled = False
                Me.T_Print.Enabled = False
            End If
        Else
            r.Activated = True
            r.Selected = True
            Me.tMnuStatus.Enabled = True
            ' IsNull supplies defaults for database nulls, so a row with no status is treated as
            ' status 0 and one with no validity flag as invalid.
            Dim i_status As Integer = IsNull(r.Cells("i_Status").Value, 0)
            Dim b_valid As Boolean = IsNull(r.Cells("b_Valid").Value, False)
            Me.tMnuDel.Enabled = True
            Me.tMnuStatusFail.Enabled = True
            Me.tMnuStatusQuoting.Enabled = True
            Me.tMnuMovePurchaseOrder.Enabled = True
            Me.tMnuMoveOrder.Enabled = True
            Me.T_Invalid.Enabled = True
            Me.T_Valid.Enabled = True
            If b_valid Then
                Me.T_Valid.Enabled = False
                Select Case i_status
                    Case 0
                        Me.tMnuStatusQuoting.Enabled = False
                    Case 1
                        Me.T_Invalid.Enabled = False
                        Me.tMnuDel.Enabled = False ' Tạm khóa chức năng xóa
                        Me.tMnuStatusFail.Enabled = False
                        Me.tMnuStatusQuoting.Enabled = False
                        Me.tMnuMovePurchaseOrder.Enabled = False
                        Me.tMnuMoveOrder.Enabled = False
                    Case 2
                        Me.tMnuStatusFail.Enabled = False
                        Me.tMnuMovePurchaseOrder.Enabled = False
                        Me.tMnuMoveOrder.Enabled = False
                End Select
            Else
                Me.T_Invalid.Enabled = False
                Me.tMnuDel.Enabled = False
                Me.tMnuStatusFail.Enabled = False
                Me.tMnuStatusQuoting.Enabled = False
                Me.tMnuMovePurchaseOrder.Enabled = False
                Me.tMnuMoveOrder.Enabled = False
            End If
        End If
        ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' Reloads the list after either filter combo closes. Since cboStatus is matched by the first
    ''' Case, the second Case is never reached. The time index 7 - m_IndexFilterAll is the one
    ''' LoadList turns into case 7; selecting it opens the date-range dialog with the current range
    ''' before reloading.
    ''' </summary>
    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Try
            Select Case e.Tool.Key
                Case "cboTime", "cboStatus"
                    If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                        Dim f As New FrmSelectTime(mFromDate, mToDate)
                        Dim bCancel As Boolean = False
                        f.ShowDialog(mFromDate, mToDate, bCancel)
                        If Not bCancel Then Exit Sub
                    End If
                    LoadList()
                Case "cboStatus"
                    LoadList()
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Routes the toolbar buttons to the same methods the context menu uses; Refresh goes through
    ''' T_Refresh so both share one handler.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd" : AddNew()
            Case "btnEdit" : Edit()
            Case "btnDel" : DEL()
            Case "btnview" : View()
            Case "btnRefresh" : T_Refresh.PerformClick()
        End Select
    End Sub

    Private Sub GridProduct_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True
        ' Filter cells in the product grid match by "contains" by default rather than by equality.
        GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' Uses And, not AndAlso, so both sides are always evaluated; the result is the same for
        ' these Boolean tests.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            f.ShowDialog()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then
            ExportExcel(sender, "")
        End If
    End Sub

    ''' <summary>
    ''' Marks the active quote invalid, which also keeps it out of the picker's b_valid filter, and
    ''' reloads the list with the row kept active.
    ''' </summary>
    Private Sub T_Invalid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Invalid.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim s_ID As String = r.Cells("s_ID").Value
        If cls.UpdateValid(r.Cells("s_ID").Value, False) Then LoadList(s_ID)
    End Sub

    ''' <summary>
    ''' Marks the active quote valid again and reloads the list with the row kept active.
    ''' </summary>
    Private Sub T_Valid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Valid.Click
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        Dim s_ID As String = r.Cells("s_ID").Value
        If cls.UpdateValid(r.Cells("s_ID").Value, True) Then LoadList(s_ID)
    End Sub

    ''' <summary>
    ''' In picker mode, double-clicking stores the row's s_ID for ShowDialog to return and closes
    ''' the form; otherwise it opens the read-only view.
    ''' </summary>
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        If fSelect Then
            sSelect = r.Cells("s_ID").Value
            Me.Close()
        Else
            View()
        End If
    End Sub


    ''' <summary>
    ''' Exports the product lines of the active quote as shown in the detail grid.
    ''' </summary>
    Private Sub T_ExportDetail_Click(sender As Object, e As EventArgs) Handles T_ExportDetail.Click
        ExportExcel(GridProduct, "")
    End Sub

    ''' <summary>
    ''' Yes exports everything in the current time range, with an empty ID list. No first adds the
    ''' active row to the selection, then passes the selected s_IDs as a quoted, comma-separated
    ''' list with inner quotes doubled, for example 'A','B'. The status filter is not passed here,
    ''' only the time case and range.
    ''' </summary>
    Private Sub T_exportfull_Click(sender As Object, e As EventArgs) Handles T_exportfull.Click
        Dim s_List_ID As String = ""
        If ShowMsgMultiLangYesNo("Chọn YES nếu muốn xuất tất cả" & vbCrLf & "Chọn NO để xuất những phiếu đang chọn", 1) = Windows.Forms.DialogResult.No Then
            Dim r As UltraGridRow = Grid.ActiveRow
            If Not r Is Nothing AndAlso r.Index <> -1 Then
                r.Selected = True
            End If
            Dim rowenum As RowEnumerator = Grid.Selected.Rows.GetEnumerator
            While rowenum.MoveNext
                r = rowenum.Current
                If s_List_ID = "" Then
                    s_List_ID = "'" & r.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
                Else
                    s_List_ID &= ",'" & r.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
                End If
            End While
        End If
        Dim tbResult As DataTable = cls.getListExport(cboTime.SelectedIndex + m_IndexFilterAll, mFromDate, mToDate, m_UIDLogin, s_List_ID)
        If Not tbResult Is Nothing Then
            Dim f As New frmDataView(tbResult, "getListExport_Quote", "Export báo giá")
            f.Show()
        End If
    End Sub

End Class
