' Lists goods-receipt (import) vouchers for a chosen time range in a master grid and shows the
' lines of the active voucher in a detail grid. It launches the add, view, edit, copy, delete,
' return, payment, approval, print, barcode, export and head-office upload actions. Data comes
' from the BImports business object: LoadList fills the master grid, and row activation calls
' LoadDetail. Permission flags set by Security decide which actions are offered and whether price
' columns are zeroed and hidden, so Security must run before any list load. Most dialogs return a
' record ID, which LoadList uses to reselect that voucher after reloading.
Imports TorbeVia.BLL
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Ulti
Imports System.Windows.Forms
Imports TorbeVia.TransHQ
Imports TorbeVia.Model


Public Class FrmImports
    Private fRe As Boolean = False
    Dim dW, dH As Long
    ''' <summary>
    ''' Business object behind every list, detail, check and delete call; its _errorRaise event is
    ''' shown to the user as a critical message box.
    ''' </summary>
    Private WithEvents b As New BImports
    Private temp As String = ""
    ''' <summary>
    ''' Set while a delete is running so that Activated does not reload the list each time the
    ''' confirmation or reason dialog closes.
    ''' </summary>
    Private fDel As Boolean = False
    Private f_Load As Boolean = False
    Dim cboTime As ComboBoxTool 'Khai báo combo tìm kiếm
    ''' <summary>
    ''' Becomes True only at the end of Load, so Activated skips its reload during the first load.
    ''' </summary>
    Private fPageload As Boolean = False
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim f_Return As Boolean = False
    Private f_DuyetPhieu As Boolean = False
    ''' <summary>
    ''' When False, money columns are zeroed in the loaded data and hidden in both grids, and the
    ''' grid-format tool is hidden.
    ''' </summary>
    Private f_SecXemgiamua As Boolean
    ''' <summary>
    ''' Shared by LoadList and the recursive FindItem, which set it to True once the target row is
    ''' found so that the remaining searches stop.
    ''' </summary>
    Private fFinish As Boolean = False
    ''' <summary>
    ''' One-shot guards so that each grid's InitializeLayout formatting runs only once per form
    ''' instance.
    ''' </summary>
    Private fGrid, fGridProduct As Boolean


    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Permissions and the list are refreshed every time the form regains focus after the first
    ''' load. Any modal dialog opened from this form, except during a delete, therefore triggers a
    ''' reload when it closes.
    ''' </summary>
    Private Sub FrmImports_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' fDel keeps the handler from reloading while DEL is still showing its own dialogs.
        If fPageload = True AndAlso Not fDel Then
            Security()
            LoadList()
        End If
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 is tested before the general Ctrl branch so that it opens help. F3 fires the
        ' search item whatever the modifier keys.
        If e.Control = True And e.KeyCode = Keys.F1 Then
            OpenHelp(36)
        ElseIf e.KeyCode = Keys.F3 Then
            T_Search.PerformClick()
        ElseIf e.Control Then

            Select Case e.KeyCode
                Case Keys.A '/Chọn tất cả ở lưới
                    T_SelectAll.PerformClick()
                Case Keys.R 'Lập phiếu chi
                    T_CreateOutcome.PerformClick()
                Case Keys.P 'In phiếu
                    T_Print.PerformClick()
                Case Keys.B 'In mã vạch
                    T_PrintBarcode.PerformClick()
                Case Keys.L 'Format lại ngôn ngữ chương trình
                    FormatLang()
            End Select
        End If
    End Sub

    Private Sub FrmImports_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' cboTime must be found before any LoadList call, because LoadList returns without doing
        ' anything while cboTime is Nothing.
        cboTime = CType(tbManager.Toolbars("tool1").Tools("cboTime"), ComboBoxTool)
        SetFilterTime(cboTime)
        ' The starting period index comes from mbc.isShowAll: 1 when it is set, otherwise 0.
        ' Setting the index here happens before fPageload is True, so it does not cause an
        ' Activated reload.
        If mbc.isShowAll Then
            cboTime.SelectedIndex = 1
        Else
            cboTime.SelectedIndex = 0
        End If
        If m_Lang <> 1 Then  'Load ngon ngu
            LoadLang()
        End If
        SetInfoTitle(Me, UltraLabel1.Text)
        SetLabelStatus()
        ' Security runs before the first LoadList so that f_SecXemgiamua is already set when the
        ' rows are loaded and the price values are masked.
        Security()
        LabelStatus.Text = m_strLableStatus
        SetVersion()
        ' The list is loaded only if nothing has been bound yet. fPageload is set last, so later
        ' Activated events do the refreshing.
        If Grid.DataSource Is Nothing Then
            LoadList()
        End If
        fPageload = True
    End Sub

    Private Sub SetVersion()
        ' When the version flag m_sVesion is "s" (in any case), the barcode print item is hidden
        ' from the context menu.
        If m_sVesion.ToLower = "s" Then
            ctMenu.Items("T_PrintBarcode").Visible = False
        End If
    End Sub

    Private Sub SetLabelStatus()
        ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 1586))
        ToolTip1.SetToolTip(Grid, clsLang.getLang(m_Lang, 1484) & " " & clsLang.getLang(m_Lang, 1586))
    End Sub

    Private Sub Security()
        Dim _FuncRight As MFuncRight
        ' Rights for function 36 drive the add, edit and delete tools on both the toolbar and the
        ' context menu.
        _FuncRight = getPermitFunc(m_UIDLogin, 36)
        f_SecXemgiamua = PhanquyenXemgiamua()

        T_FormatGrid.Visible = f_SecXemgiamua
        f_SecE = _FuncRight.U
        f_SecA = _FuncRight.A
        f_SecD = _FuncRight.D
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD

        bntSendHQ.Visible = m_isSendHQ

        ' T_Return needs both the R and A rights of function 37 to be visible. f_Return itself
        ' stores only A, and T_Return_Click checks only f_Return.
        _FuncRight = getPermitFunc(m_UIDLogin, 37)
        f_Return = _FuncRight.A
        T_Return.Visible = f_Return
        If _FuncRight.R = False OrElse _FuncRight.A = False Then
            T_Return.Visible = False
        End If
        T_Export.Visible = QuyenExportExcel
        f_DuyetPhieu = QuyenDuyetPhieu()
        T_Updatestate.Visible = f_DuyetPhieu

        DownloadToolStripMenuItem.Visible = bConnectDBSale
    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New System.Windows.Forms.ContextMenuStrip() {ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim combo As ComboBoxTool = CType(tbManager.Toolbars("tool1").Tools("cboTime"), ComboBoxTool)
        clsLang.FormatCboTime(m_Lang, combo)
    End Sub

    Private Sub FormatLang()
        Dim frmFormatforms As FrmFormatLangForm = New FrmFormatLangForm( _
               New System.Windows.Forms.ContextMenuStrip() {ctMenu}, _
               Nothing, _
               New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, _
               Nothing, Me, Nothing)
        frmFormatforms.Show()
    End Sub

    Private Sub SetColorGrid()
        ' f is never assigned, so it keeps the default Color value, and rows with any other debt
        ' status keep the grid's normal fore color.
        Dim f As System.Drawing.Color
        If Grid.DataSource Is Nothing Then
            Exit Sub
        End If
        ' The isDebt codes are replaced by display text in place. This must run once on a freshly
        ' bound table, because a second pass would read the Vietnamese text and match neither
        ' code.
        For Each r As UltraGridRow In Grid.Rows
            If r.Cells("isDebt").Value.ToString.ToLower = "YES".ToLower Then
                r.Appearance.ForeColor = Drawing.Color.DarkOrange
                r.Cells("isDebt").Value = "Đã chi"
            ElseIf r.Cells("isDebt").Value.ToString.ToLower = "YESNO".ToLower Then
                r.Appearance.ForeColor = Drawing.Color.Red
                r.Cells("isDebt").Value = "Chi 1 phần"
            Else
                r.Appearance.ForeColor = f
                r.Cells("isDebt").Value = "Chưa chi"
            End If
        Next
    End Sub

    ''' <summary>
    ''' s_ID selects a voucher after the reload; when it is empty, the active row is left to the
    ''' grid. sFilter is the condition returned by the search dialog and is passed straight to
    ''' getList.
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "", Optional ByVal sFilter As String = "")
        If cboTime Is Nothing Then
            Return
        End If
        ' The period index is shifted by m_IndexFilterAll before it reaches getList. The same
        ' offset is used in the custom-range test in AfterToolCloseup and in T_ExportAll.
        Dim table As DataTable = b.getList(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin, sFilter)

        Dim dtDaChi As String = ""
        If table IsNot Nothing Then
            Dim sNum, sDate As String
            ' These two computed columns hold the return-voucher numbers and dates of each import.
            ' The search dialog is told about them by name.
            table.Columns.Add("NumberReturn")
            table.Columns.Add("dtReturn")

            For Each row As DataRow In table.Rows
                ' Users without the price-viewing right get these amounts zeroed and s_Word
                ' blanked in the data itself, not only hidden in the grid, so exports of this
                ' table carry no prices.
                If f_SecXemgiamua = False Then
                    row("m_ImportTotal") = 0
                    row("Tienthanhtoan") = 0
                    row("Tientrahang") = 0
                    row("Tienchuatra") = 0
                    row("m_OutDebt") = 0
                    row("s_Word") = ""
                End If
                ' One getNumberReturn query is made per import row. The numbers and dates are
                ' joined with ";". For example, returns R01 and R02 on 3 and 5 March give
                ' "R01;R02" and "03/03/yyyy;05/03/yyyy" once the trailing separator is cut.
                Dim dtNumberReturn As DataTable = b.getNumberReturn(row("s_ID"))
                If dtNumberReturn IsNot Nothing Then
                    sNum = "" : sDate = ""
                    For Each dr As DataRow In dtNumberReturn.Rows
                        sNum = sNum & dr("Number").ToString & ";"
                        sDate = sDate & Format(dr("D"), "dd/MM/yyyy") & ";"
                    Next
                    If sNum <> "" Then
                        sNum = sNum.Substring(0, sNum.Length - 1)
                    End If
                    If sDate <> "" Then
                        sDate = sDate.Substring(0, sDate.Length - 1)
                    End If
                    row("NumberReturn") = sNum
                    row("dtReturn") = sDate
                End If
            Next
            Grid.DataSource = table
            SetColorGrid()
        End If
        ' The flag is reset before each search so that an earlier successful FindItem does not cut
        ' this one short.
        fFinish = False
        If s_ID <> "" Then
            For Each r As UltraGridRow In Grid.Rows
                ' Rows without child bands are compared directly. Rows with child bands are
                ' searched recursively through FindItem, and their group is expanded on a match.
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
            Next
            ' When the requested voucher is not found, the detail grid is cleared by asking for ID
            ' "-1". It is also cleared when the list comes back empty.
            LoadDetail("-1")
        ElseIf Grid.Rows.Count = 0 Then
            LoadDetail("-1")
        End If
    End Sub

    Private Sub LoadDetail(ByVal ID As String)
        ' The price-viewing flag is passed so that detail prices are masked consistently with the
        ' master grid.
        GridProduct.DataSource = b.getListImportDetail(ID, f_SecXemgiamua)
    End Sub

    ''' <summary>
    ''' Depth-first search of the descendants of rParent for a leaf row whose ColName cell equals
    ''' Value. On a match it expands rParent, activates the row and sets fFinish, which also ends
    ''' all outer recursion levels.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then
            Return
        End If
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            For Each r As UltraGridRow In rParent.ChildBands(i).Rows
                If Not r.ChildBands Is Nothing Then
                    FindItem(r, ColName, Value)
                Else
                    If r.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        r.Activated = True
                        fFinish = True
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub

    Private Sub ADDITEM()
        Dim sID As String = ""
        Dim frm As FrmNewImports = New FrmNewImports()
        ' In add mode the entry form's Edit button is hidden. ShowDialog(False) returns the saved
        ' voucher ID, or an empty string if nothing was saved.
        frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        sID = frm.ShowDialog(False)
        If sID <> "" Then 'Nếu add thành công thì Load lại List
            LoadList(sID)
        End If
    End Sub

    Private Sub View()
        Try
            Dim aRow As UltraGridRow = Grid.ActiveRow
            If aRow Is Nothing OrElse aRow.Index = -1 Then
                Exit Sub
            End If
            Dim frm As FrmNewImports = New FrmNewImports()
            ' In view mode the entry form is opened read-only: the save tools are disabled or
            ' hidden and Edit is shown, so the user can switch to editing from inside the dialog.
            ' Any exception here is swallowed.
            frm.LoadInfo(aRow.Cells("s_ID").Value, 0)
            frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            frm.tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
            Dim sID As String = frm.ShowDialog(True)
            If sID <> "" Then 'Nếu add thành công thì Load lại List
                LoadList(sID)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False and shows a message when the voucher is linked to a payment, a goods return or
    ''' a deposit payment, checked in that order; the first hit decides the message. sMsg only
    ''' changes the last sentence between edit and delete. When m_Lang is not 1, localized text from
    ''' clsLang replaces the literal message.
    ''' </summary>
    Private Function CheckDelete_Edit(ByVal s_ID As String, ByVal s_Import_ID As String, ByVal fEdit As Boolean) As Boolean
        Dim s_ID_Outcome As String = ""
        Dim s_ID_Return As String = ""
        Dim sMsg As String = ""
        If fEdit Then
            sMsg = "Bạn không thể Hiệu chỉnh."
        Else
            sMsg = "Bạn không thể Xóa."
        End If
        Dim sMessage As String = ""
        If b.checkDelete_Edit_1(s_ID, s_ID_Outcome) Then 'Kiểm tra đã chi tiền chưa
            sMessage = "Phiếu nhập hàng: [" & s_Import_ID & "] đã được chi tiền tại phiếu chi: [" & s_ID_Outcome & "]" & vbCrLf & sMsg
            If m_Lang <> 1 Then
                sMessage = clsLang.getLang(m_Lang, 565) & ": [" & s_Import_ID & "]" & clsLang.getLang(m_Lang, 566) & ":[" & s_ID_Outcome & "]" & clsLang.getLang(m_Lang, 567)
            End If
            ShowMsg(sMessage, m_MsgCaption)
            Return False
        ElseIf b.checkDelete_Edit_2(s_ID, s_ID_Return) Then 'Kiểm tra đã trả hàng chưa
            sMessage = "Phiếu nhập hàng: [" & s_Import_ID & "] đã được xuất trả tại phiếu xuất trả hàng: [" & s_ID_Return & "]" & vbCrLf & sMsg
            If m_Lang <> 1 Then
                sMessage = "[" & s_Import_ID & "]:" & clsLang.getLang(m_Lang, 593) & ":[" & s_ID_Return & "]" & clsLang.getLang(m_Lang, 567)
            End If
            ShowMsg(sMessage, m_MsgCaption)
            Return False
        ElseIf b.CheckPrepay(s_ID, s_ID_Outcome) Then
            sMessage = "Phiếu nhập hàng: [" & s_Import_ID & "] có liên quan đến phiếu chi vào tiền đặt cọc: [" & s_ID_Outcome & "]" & vbCrLf & sMsg
            If m_Lang <> 1 Then
                sMessage = clsLang.getLang(m_Lang, 565) & ":[" & s_Import_ID & "]:" & clsLang.getLang(m_Lang, 575) & ":[" & s_ID_Outcome & "]" & clsLang.getLang(m_Lang, 567)
            End If
            ShowMsg(sMessage, m_MsgCaption)
            Return False
        ElseIf Not b.checkImportTrans(s_ID) And m_CheckInstock Then 'Kiểm tra đã chuyển kho ko
            If (fEdit) Then
                ShowMsgMultiLang("Phiếu nhập hàng đã phát sinh chuyển kho.Cẩn thận khi hiệu chỉnh !", 1328)
            Else
                ShowMsgMultiLang("Phiếu nhập hàng đã phát sinh chuyển kho.Bạn không thể xóa !", 1329)
                Return False
            End If
        Else
            Return True
        End If
        Return True
    End Function

    Private Sub EDITITEM()
        Dim aRow As UltraGridRow = Grid.ActiveRow 'Lấy dòng active
        If aRow Is Nothing OrElse aRow.Index = -1 Then
            Return
        End If
        Dim s_ID As String = aRow.Cells("s_ID").Value.ToString  'Xác định mã ID được active

        Dim s_Import_ID As String = aRow.Cells("s_Import_ID").Value.ToString
        ' The date is read as a string and converted implicitly to Date when passed to
        ' CheckCloseBook.
        Dim dt_ImportDate As String = aRow.Cells("dt_ImportDate").Value
        ''Kiểm tra đóng sổ
        If CheckCloseBook(dt_ImportDate) Then
            ShowMsgMultiLang("Không thể hiệu chỉnh phiếu: [" & s_Import_ID & "]" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 1214)
            Exit Sub
        End If
        ''Kiểm tra chốt
        If KiemTraChotHangton(s_Import_ID, dt_ImportDate) Then
            Exit Sub
        End If

        ' The order matters: book closing is checked first, then the stock close
        ' (KiemTraChotHangton, which shows its own message), then linked documents. Any block
        ' stops the edit before the entry form is built.
        If Not CheckDelete_Edit(s_ID, s_Import_ID, True) Then
            Exit Sub
        End If

        Dim frm As FrmNewImports = New FrmNewImports()
        ' The edit form gets the same LoadInfo call as View, but without the Edit switch and with
        ' Save enabled, so the user edits directly.
        frm.LoadInfo(aRow.Cells("s_ID").Value, 0)
        frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        Dim sID As String = frm.ShowDialog(True)
        If sID <> "" Then 'Nếu add thành công thì Load lại List
            LoadList(sID)
        End If
    End Sub

    Private Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
        Dim bBanGiao As New BPublic
        ' True means the books are closed for DayMonth for imports, so the voucher may not be
        ' changed by this user.
        Return bBanGiao.CheckCloseBook(BPublic.TypeNumber.Imports, DayMonth, m_UIDLogin)
    End Function

    ''' <summary>
    ''' Every store the voucher touches must grant the user the R right. The first store that does
    ''' not grant it stops the check with a message naming the store.
    ''' </summary>
    Private Function CheckStoreDelete(ByVal Number_ID As String) As Boolean
        Dim Table As DataTable
        Table = b.getListStoreImport(Number_ID)
        For Each dr As DataRow In Table.Rows
            Dim Store_ID As String = dr("s_Store_ID")
            Dim StoreName As String = dr("s_Name")
            Dim _FuncRight As MFuncRight
            _FuncRight = getPermitStore(m_UIDLogin, Store_ID)
            If Not _FuncRight.R Then
                Dim sMsg As String = "Người dùng không được phép thao tác trên kho hàng : [" & StoreName & "]"
                If m_Lang <> 1 Then
                    sMsg = clsLang.getLang(m_Lang, 969) & ": [" & StoreName & "]"
                End If
                ShowMsg(sMsg, m_MsgCaption)
                Return False

            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' The head-office client is created on first use from the global connection values. When
    ''' head-office sending is off, the method reports success without contacting anything.
    ''' </summary>
    Private Function DELHQ(ByVal ID As String) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            Return clsUploadHQ.DelImport(ID)
        Else
            Return True
        End If
    End Function

    Private Sub DEL()
        'Lấy dòng active
        Dim aRow As UltraGridRow = Grid.ActiveRow

        If aRow Is Nothing Then Return
        'Nếu dòng được chọn hợp lệ thì mới thực hiện việc xóa
        If aRow.Index = -1 Then Return
        Dim iIndexDeleteRow As Integer = aRow.Index

        Dim clsDowload As New clsSyncData

        ' Raised before any dialog so that focus returning from confirmation, reason or message
        ' boxes does not reload the grid mid-delete. The Finally block always clears it.
        fDel = True
        Dim Purchase_ID As String = ""
        Dim dt_ImportDate As Date = Now
        Dim s_Import_ID As String = ""
        Dim s_ID As String = ""
        Try
            ''Nếu có chọn nhiều hơn 1 thì xoã luôn
            If Grid.Selected.Rows.Count > 1 Then
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    dt_ImportDate = CType(Grid.Selected.Rows(i).Cells("dt_ImportDate").Value, Date)
                    s_Import_ID = CType(Grid.Selected.Rows(i).Cells("s_Import_ID").Value, String)
                    s_ID = CType(Grid.Selected.Rows(i).Cells("s_ID").Value, String)
                    Purchase_ID = Grid.Selected.Rows(i).Cells("s_Purchase_ID").Value.ToString

                    ''Kiểm tra đóng sổ
                    If CheckCloseBook(dt_ImportDate) Then
                        ShowMsgMultiLang("Không thể xóa phiếu: [" & s_Import_ID & "] !" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 1317)
                        Exit For
                    End If
                    ''Kiểm tra chốt
                    If KiemTraChotHangton(s_Import_ID, dt_ImportDate) Then
                        Exit For
                    End If

                    If Not CheckStoreDelete(s_ID) Then
                        Exit For
                    End If
                    If Not CheckDelete_Edit(s_ID, s_Import_ID, False) Then
                        Exit For
                    End If

                    Dim s_IDFromHQ As String = IsNull(Grid.Selected.Rows(i).Cells("s_IDFromHQ").Value, "")
                    ' A cancellation reason is required. An empty reason leaves DEL with Exit Sub,
                    ' which skips the reload, although Finally still clears fDel.
                    Dim frm As New frmLydoHuy
                    Dim sReason As String = frm.showform
                    If sReason = "" Then
                        Exit Sub
                    End If
                    Dim sNoteEvent As String = ""
                    ' Deletion runs in a chain: the event log entry produces sNoteEvent, the
                    ' voucher history is written with it, and only then is the record deleted. A
                    ' voucher that came from head office also has its download marker removed so
                    ' that it can be downloaded again.
                    If UpdateEvent(m_UIDLogin, "Xóa phiếu nhập hàng số '" & s_Import_ID & "'(" & sReason & ")", TypeEvents.Import, sNoteEvent, "NH") Then
                        If bEvent.WriteHisImport(s_ID, sNoteEvent) Then
                            If b.DELETEDB(s_ID) Then
                                If s_IDFromHQ <> "" Then
                                    clsDowload.RemoveDownloadImport(s_IDFromHQ)
                                End If
                            Else
                                Exit Sub
                            End If
                        End If
                    Else
                        Exit Sub
                    End If
                Next
            Else

                dt_ImportDate = CType(aRow.Cells("dt_ImportDate").Value, Date)
                s_Import_ID = CType(aRow.Cells("s_Import_ID").Value, String)
                s_ID = CType(aRow.Cells("s_ID").Value, String)
                Purchase_ID = aRow.Cells("s_Purchase_ID").Value.ToString
                ''Kiểm tra đóng sổ
                If CheckCloseBook(dt_ImportDate) Then
                    ShowMsgMultiLang("Không thể xóa phiếu '" & s_Import_ID & "'" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 1317)
                    Exit Sub
                End If
                ''Kiểm tra chốt
                If KiemTraChotHangton(s_Import_ID, dt_ImportDate) Then
                    Exit Sub
                End If
                If Not CheckStoreDelete(s_ID) Then
                    Exit Sub
                End If
                If Not CheckDelete_Edit(s_ID, s_Import_ID, False) Then
                    Exit Sub
                End If

                ' In single-row mode the confirmation comes after all the checks, so the user is
                ' asked only about a voucher that may actually be deleted.
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub

                If iIndexDeleteRow = -1 Then
                    Exit Sub
                End If

                'Xác định mã ID cần Xóa
                aRow = aRow.ParentCollection(iIndexDeleteRow)
                Dim s_IDFromHQ As String = IsNull(aRow.Cells("s_IDFromHQ").Value, "")
                Dim frm As New frmLydoHuy
                Dim sReason As String = frm.showform
                If sReason = "" Then
                    Exit Sub
                End If
                Dim sNoteEvent As String = ""
                If UpdateEvent(m_UIDLogin, "Xóa phiếu nhập hàng số '" & s_Import_ID & "'(" & sReason & ")", TypeEvents.Import, sNoteEvent, "NH") Then
                    If bEvent.WriteHisImport(s_ID, sNoteEvent) Then
                        If b.DELETEDB(s_ID) Then
                            If s_IDFromHQ <> "" Then
                                clsDowload.RemoveDownloadImport(s_IDFromHQ)
                            End If
                        Else
                            Exit Sub
                        End If
                    End If

                Else
                    Exit Sub
                End If
            End If
            fDel = False


            ' Purchase_ID holds the value of the last row processed. When it is set, the
            ' purchase-import form is told to reload its list.
            If Purchase_ID <> "" Then
                SendMsgFunc("FrmNewPurchaseImport.ReloadList")
            End If
            LoadList()
        Catch ex As Exception
            fDel = False
            MsgBox(ex.Message)
        Finally
            fDel = False
        End Try
    End Sub

    Private Sub COPYITEM()
        'Lấy dòng active
        Dim aRow As UltraGridRow = Grid.ActiveRow

        If aRow Is Nothing Then Return

        If aRow.Index = -1 Then Return

        ' Copying creates a new voucher, so it needs the add right. CopyInfo prefills the entry
        ' form from the source voucher, which then opens in add mode.
        If Not f_SecA Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If

        Dim frm As New FrmNewImports()
        frm.CopyInfo(aRow.Cells("s_ID").Value) 'Get ID
        Dim sID As String = frm.ShowDialog(False)
        If sID <> "" Then 'Nếu add thành công thì Load lại List
            LoadList(sID)
        End If
    End Sub

    Private Sub ViewReport()

        Dim aRow As UltraGridRow = Grid.ActiveRow
        ' The active row is added to the selection, so printing works on a single clicked row even
        ' when nothing was explicitly selected.
        If aRow Is Nothing OrElse aRow.Index = -1 Then
        Else
            'Set dòng click vào được chọn
            aRow.Selected = True
        End If

        If Grid.Selected.Rows.Count > 0 Then
            Dim sSoCT As String = ""
            Dim sIDFromStart As String = ""
            ' Voucher numbers and IDs of the selected rows are joined with ";". For example, rows
            ' N001/id1 and N002/id2 give "N001;N002" and "id1;id2" after the trailing separator is
            ' trimmed. The report form receives both lists.
            For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                sSoCT = sSoCT & Grid.Selected.Rows(i).Cells("s_Import_ID").Value.ToString & ";"
                sIDFromStart = sIDFromStart & Grid.Selected.Rows(i).Cells("s_ID").Value.ToString & ";"
            Next
            If sIDFromStart = "" OrElse sSoCT = "" Then
                Exit Sub
            End If
            sSoCT = sSoCT.Substring(0, Len(sSoCT) - 1)
            sIDFromStart = sIDFromStart.Substring(0, Len(sIDFromStart) - 1)

            Dim rp As New FrmPrint_New(sSoCT, sIDFromStart)
            rp.ShowDialog("HoaDonNhapHang")
        End If
    End Sub
    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Dim toolKey As String = e.Tool.Key
        If toolKey = "cboTime" Then
            ' The chosen period is stored in user settings as soon as the dropdown closes.
            My.Settings.FilterForGrid_Import = cboTime.SelectedIndex
            My.Settings.Save()
            ' After the m_IndexFilterAll offset, this index reaches getList as 7. Selecting it
            ' opens the date-range dialog, and the reload is skipped when that dialog returns
            ' fBreak as False.
            If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                Dim frm As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                Dim fBreak As Boolean = False
                frm.ShowDialog(dtFrom.Value, dtTo.Value, fBreak)
                If fBreak = False Then Exit Sub
            End If
            LoadList()
        End If
    End Sub

    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim toolKey As String = e.Tool.Key
        ' Toolbar buttons click the matching context-menu items, so both entry points share one
        ' handler. Edit is the exception and calls EDITITEM directly.
        If toolKey = "btnAdd" Then
            T_Add.PerformClick()
        ElseIf toolKey = "btnEdit" Then
            EDITITEM()
        ElseIf toolKey = "btnDel" Then
            T_DEL.PerformClick()
        ElseIf toolKey = "btnview" Then
            T_View.PerformClick()
        ElseIf toolKey = "btnRefresh" Then
            T_Refresh.PerformClick()
        End If
    End Sub

    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        View()
    End Sub

    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim aRow As UltraGridRow = Grid.ActiveRow
            Dim s_ID As String = ""
            ' With no valid active row, an empty ID is passed, so the detail grid follows the
            ' master selection even when the selection is cleared.
            If aRow Is Nothing = False AndAlso aRow.Index <> -1 Then
                s_ID = aRow.Cells("s_ID").Value.ToString
            End If
            LoadDetail(s_ID)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Because of the guard, the columns hidden here reflect f_SecXemgiamua at the first
        ' binding. Later changes to that right do not unhide or hide them.
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' The saved layout is applied first; the price columns are hidden afterwards, so a stored
        ' layout cannot bring them back for users without the right.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        If Not f_SecXemgiamua Then
            e.Layout.Bands(0).Columns("m_ImportTotal").Hidden = True
            e.Layout.Bands(0).Columns("Tienthanhtoan").Hidden = True
            e.Layout.Bands(0).Columns("Tientrahang").Hidden = True
            e.Layout.Bands(0).Columns("Tienchuatra").Hidden = True
            e.Layout.Bands(0).Columns("s_Word").Hidden = True
            e.Layout.Bands(0).Columns("m_Discount").Hidden = True
            e.Layout.Bands(0).Columns("f_Discount").Hidden = True
            e.Layout.Bands(0).Columns("f_VAT").Hidden = True
            e.Layout.Bands(0).Columns("f_VAT1").Hidden = True
            e.Layout.Bands(0).Columns("m_OutDebt").Hidden = True
        End If
    End Sub

    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Each right-click first resets every menu item, then turns off the row-level ones.
            ' Add and delete are synced again to the current rights, because Security may have
            ' changed them on Activated.
            T_Add.Enabled = f_SecA
            T_View.Enabled = True
            T_DEL.Enabled = f_SecD
            T_SelectAll.Enabled = True
            T_Refresh.Enabled = True
            T_FormatGrid.Enabled = True
            T_Search.Enabled = True
            T_Print.Enabled = True
            T_Export.Enabled = True
            T_ExportList.Enabled = True
            T_ExportDetail.Enabled = True
            T_Copy.Enabled = True
            T_CreateOutcome.Enabled = True
            T_Return.Enabled = True
            Dim element As UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location) 'Lấy element tại vị trí click chuột
            If element Is Nothing Then
                Exit Sub
            End If
            ' The row under the mouse pointer, not the current active row, decides the menu state.
            ' A data row under the pointer is activated and selected, so later menu actions act on
            ' it.
            Dim currentRow As UltraGridRow = CType(element.GetContext(GetType(UltraGridRow)), UltraGridRow) 'Lấy dòng đang active
            ' "Nếu ko xác định đc dòng"
            If currentRow Is Nothing OrElse currentRow.IsDataRow = False OrElse currentRow.Index = -1 Then
                T_Return.Enabled = False
                T_View.Enabled = False
                T_DEL.Enabled = False
                T_Copy.Enabled = False
                T_CreateOutcome.Enabled = False
                ' With an empty grid, the list-level actions (select all, export, print) are
                ' turned off as well.
                If Grid.Rows.Count < 1 Then
                    T_SelectAll.Enabled = False
                    T_Export.Enabled = False
                    T_ExportList.Enabled = False
                    T_ExportDetail.Enabled = False
                    T_Print.Enabled = False
                End If
            Else
                currentRow.Activated = True
                currentRow.Selected = True
            End If
            ctMenu.Show(Grid, New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.F Then
                Dim f As New FrmFind(Grid, m_Lang)
                f.ShowDialog()
            End If
        End If
        ' Export from the keyboard is allowed only when the user has the Excel export right.
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then
            ExportExcel(sender, "")
        End If
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        If Not f_SecXemgiamua Then
            e.Layout.Bands(0).Columns("m_Price").Hidden = True
            e.Layout.Bands(0).Columns("m_OriPrice").Hidden = True
            e.Layout.Bands(0).Columns("m_Discount").Hidden = True
            e.Layout.Bands(0).Columns("f_Discount").Hidden = True
            e.Layout.Bands(0).Columns("m_Total").Hidden = True
            e.Layout.Bands(0).Columns("GiaSauCK").Hidden = True
        End If
    End Sub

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
        Dim f As New FrmFind(Grid, m_Lang)
        ' The two computed return columns are named to the find dialog. The condition it returns
        ' replaces the period filter's row set through LoadList's sFilter.
        Dim sSql As String = "NumberReturn;dtReturn"
        Dim sDk As String = f.ShowForm(sSql, "", True)
        If sDk <> "" Then
            LoadList("", sDk)
        End If
    End Sub

    Private Sub T_ExportList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ExportList.Click
        ExportExcel(Grid, "")
    End Sub

    Private Sub T_ExportDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ExportDetail.Click
        ' An empty or unbound detail grid is not exported.
        If (GridProduct.DataSource Is Nothing OrElse GridProduct.Rows.Count = 0) Then
            Exit Sub
        End If
        ExportExcel(GridProduct, "")
    End Sub

    Private Sub mnuCopyNewImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyNewImport.Click
        COPYITEM()
    End Sub

    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        View()
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
    ''' <summary>
    ''' Reads up to three barcode column IDs from the program configuration into i, ii and iii, in
    ''' row order. More than three rows use the first three; zero rows leave all three untouched.
    ''' </summary>
    Private Sub ColPrintBar(ByRef i As String, ByRef ii As String, ByRef iii As String)
        Dim bm As New B_ConfigProgram
        Dim t As DataTable = bm.getCol_Bar()
        If t Is Nothing OrElse t.Rows.Count <= 0 Then Exit Sub
        If t.Rows.Count = 1 Then
            i = IsNull(t.Rows(0)("ID"), "")
        ElseIf t.Rows.Count = 2 Then
            i = IsNull(t.Rows(0)("ID"), "")
            ii = IsNull(t.Rows(1)("ID"), "")
        Else
            i = IsNull(t.Rows(0)("ID"), "")
            ii = IsNull(t.Rows(1)("ID"), "")
            iii = IsNull(t.Rows(2)("ID"), "")
        End If

    End Sub
    Private Sub T_PrintBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_PrintBarcode.Click
        Dim aRow As UltraGridRow = Grid.ActiveRow
        If aRow Is Nothing OrElse aRow.Index = -1 Then
            Exit Sub
        End If

        ' The detail grid's bound table supplies one barcode entry per import line, with the line
        ' quantity as the label count.
        Dim tImport As DataTable = GridProduct.DataSource

        Dim tBarCode As DataTable = createTableBarcode()
        ' The full product list is loaded once; each line then looks up its product in it with a
        ' filter where single quotes are doubled.
        Dim tProduct As DataTable = New BProduct().LayDanhSach("", False, False, False, "")
        Dim Col As String = ""
        Dim i As String = "", ii As String = "", iii As String = ""
        Call ColPrintBar(i, ii, iii)
        ' Unset slots stay empty. For example, with only s_Import_ID configured, Col becomes
        ' "s_Import_ID,,".
        Col = i & "," & ii & "," & iii
        For Each r As DataRow In tImport.Rows

            Dim sProduct_ID As String = r("s_Product_ID")
            Dim V1 As String = ""
            Dim V2 As String = ""
            Dim V3 As String = ""
            Dim Row() As DataRow
            Row = tProduct.Select("s_ID='" & sProduct_ID.Replace("'", "''") & "'")
            ' Each configured column is read from the voucher header when it names one of four
            ' header fields, with dates formatted as dd/MM/yyyy. Any other name is read from the
            ' matching product row, if both the product and that column exist. V2 and V3 repeat
            ' the same rule.
            If i <> "" Then
                Select Case i.ToLower
                    Case "s_Import_ID".ToLower : V1 = aRow.Cells("s_Import_ID").Value.ToString
                    Case "MaNCC".ToLower : V1 = aRow.Cells("MaNCC").Value.ToString
                    Case "dt_ImportDate".ToLower : V1 = Format(aRow.Cells("dt_ImportDate").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower : V1 = Format(aRow.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        If Row.Length > 0 Then
                            If tProduct.Columns.Contains(i) Then
                                V1 = Row(0)(i).ToString
                            End If
                        End If
                End Select
            End If
            If ii <> "" Then
                Select Case ii.ToLower
                    Case "s_Import_ID".ToLower : V2 = aRow.Cells("s_Import_ID").Value.ToString
                    Case "MaNCC".ToLower : V2 = aRow.Cells("MaNCC").Value.ToString
                    Case "dt_ImportDate".ToLower : V2 = Format(aRow.Cells("dt_ImportDate").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower : V2 = Format(aRow.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        If Row.Length > 0 Then
                            If tProduct.Columns.Contains(ii) Then
                                V2 = Row(0)(ii).ToString
                            End If
                        End If
                End Select
            End If
            If iii <> "" Then
                Select Case iii.ToLower
                    Case "s_Import_ID".ToLower : V3 = aRow.Cells("s_Import_ID").Value.ToString
                    Case "MaNCC".ToLower : V3 = aRow.Cells("MaNCC").Value.ToString
                    Case "dt_ImportDate".ToLower : V3 = Format(aRow.Cells("dt_ImportDate").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower : V3 = Format(aRow.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        If Row.Length > 0 Then
                            If tProduct.Columns.Contains(iii) Then
                                V3 = Row(0)(iii).ToString
                            End If
                        End If
                End Select
            End If
            FillStrucBarcode(tBarCode, sProduct_ID, CDbl(r("f_Quantity")), V1, V2, V3)
        Next
        Dim f As New Barcode.Form1
        f.ShowForm(tBarCode, tProduct, Col)
    End Sub

    ''' <summary>
    ''' Builds an empty barcode table: product ID, name, price and create date, three free-text
    ''' value columns, and a quantity.
    ''' </summary>
    Private Function createTableBarcode11() As DataTable
        Dim Table As New DataTable
        Table = New DataTable
        Table.Columns.Add("ProductID", GetType(String))
        Table.Columns.Add("ProductName", GetType(String))
        Table.Columns.Add("Price", GetType(Double))
        Table.Columns.Add("CreateDate", GetType(Date))
        Table.Columns.Add("V1", GetType(String))
        Table.Columns.Add("V2", GetType(String))
        Table.Columns.Add("V3", GetType(String))
        Table.Columns.Add("Qty", GetType(Double))
        Return Table
    End Function

    Private Sub T_CreateOutcome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CreateOutcome.Click
        Dim aRow As UltraGridRow = Grid.ActiveRow
        If aRow Is Nothing OrElse aRow.Index = -1 Then Exit Sub
        ' Payment is refused for a voucher whose total is missing or not above zero. IsNull maps a
        ' null cell to 0 before conversion.
        If CDbl(IsNull(aRow.Cells("m_ImportTotal").Value, 0)) <= 0 Then
            ShowMsgMultiLang("Phiếu nhập hàng số: [" & aRow.Cells("s_Import_ID").Value & "] có tổng tiền <= 0 !", 1331)
            Exit Sub
        End If
        ' Creating a payment needs the add right of function 38, a separate permission from the
        ' import rights.
        Dim FuncRight As MFuncRight = getPermitFunc(m_UIDLogin, 38)
        If FuncRight.A = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        ' CheckOutcome is given the voucher total. A True result means it is already fully paid,
        ' so no new payment is opened.
        If b.CheckOutcome(aRow.Cells("s_ID").Value, aRow.Cells("m_ImportTotal").Value) Then
            ShowMsgMultiLang("Phiếu nhập hàng số: [" & aRow.Cells("s_Import_ID").Value & "] đã thanh toán !", 585)
            Exit Sub
        End If
        Dim frmOutCome As FrmNewOutcome = New FrmNewOutcome()
        Dim s_Import_ID As String = CType(aRow.Cells("s_ID").Value, String)
        ' The payment form is opened against this import's ID. A non-empty return means a payment
        ' was saved, and the list reloads with the import reselected so that its debt status
        ' refreshes.
        Dim sNewID As String = frmOutCome.ShowForm("", s_Import_ID, "")
        If sNewID = "" Then Exit Sub
        LoadList(s_Import_ID)
    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' Ctrl+Z opens column formatting for the detail grid, but only for users allowed to see
        ' prices, since formatting could reveal the hidden price columns.
        If (e.Control And e.KeyCode = Keys.Z) Then
            If f_SecXemgiamua Then
                Dim f As New FrmFormatUltraGrid(Me.Name, CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), m_Lang)
                f.ShowDialog()
            End If
        End If
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then
            ExportExcel(sender, "")
        End If
    End Sub

    ''' <summary>
    ''' nCase 0 uploads all imports, 1 only those not yet sent, and 2 the selected or active
    ''' voucher. With several rows selected, the first failed upload stops the loop and returns
    ''' False. Having no active row, or any other nCase value, counts as success, as does having
    ''' head-office sending turned off.
    ''' </summary>
    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If

            Select Case nCase
                Case 0
                    Return clsUploadHQ.UploadImport(TransHQ.ClsUpload.CaseSend.All, "")
                Case 1
                    Return clsUploadHQ.UploadImport(TransHQ.ClsUpload.CaseSend.NoneSend, "")
                Case 2

                    Dim sID As String = ""

                    Dim aRow As UltraGridRow = Grid.ActiveRow
                    If Grid.Selected.Rows.Count > 1 Then
                        For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                            sID = CType(Grid.Selected.Rows(i).Cells("s_ID").Value, String)
                            If Not clsUploadHQ.UploadImport(TransHQ.ClsUpload.CaseSend.OneNumber, sID) Then
                                Return False
                            End If
                        Next
                        Return True
                    ElseIf aRow Is Nothing Then
                        Return True
                    End If
                    sID = CType(aRow.Cells("s_ID").Value, String)
                    Return clsUploadHQ.UploadImport(TransHQ.ClsUpload.CaseSend.OneNumber, sID)
            End Select
        End If
        Return True
    End Function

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

    Private Sub T_Return_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Return.Click
        Dim aRow As UltraGridRow = Grid.ActiveRow
        If aRow Is Nothing OrElse aRow.Index = -1 Then
            Exit Sub
        End If
        Dim s_ID As String = aRow.Cells("s_ID").Value.ToString
        ' The supplier (s_Object_ID) and the import ID are passed to the returns form, which is
        ' then preset to return goods against this voucher.
        Dim Object_ID As String = aRow.Cells("s_Object_ID").Value.ToString
        If Not f_Return Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim f As New frmNewOrderReturns
        f.PageLoad()
        f.SelectObject(Object_ID)
        f.chSelectImport.Checked = True
        f.cboImport.Value = s_ID
        Dim Record_ID As String = f.ShowDialog(False)
        If Record_ID <> "" Then
            LoadList(s_ID)
        End If

    End Sub

    Private Sub T_Duyet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Duyet.Click
        CapnhatDuyet(True)
    End Sub

    Private Sub T_Boduyet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Boduyet.Click
        CapnhatDuyet(False)
    End Sub

    ''' <summary>
    ''' Sets the approval state of every selected voucher, after first adding the active row to the
    ''' selection. The first failed update ends the method with no success message and no reload. On
    ''' success the list reloads with the last processed voucher reselected.
    ''' </summary>
    Private Sub CapnhatDuyet(ByVal trangthai As Boolean)

        If Not f_DuyetPhieu Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If

        Dim aRow As UltraGridRow = Grid.ActiveRow
        If aRow Is Nothing OrElse aRow.Index = -1 Then
        Else
            aRow.Selected = True
        End If
        If Grid.Selected.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim s_ID As String = ""

        For Each aRow In Grid.Selected.Rows
            s_ID = aRow.Cells("s_ID").Value.ToString
            If Not b.UpdateDuyet(s_ID, trangthai) Then
                Exit Sub
            End If
        Next
        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        LoadList(s_ID)

    End Sub

    Private Sub T_ExportAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ExportAll.Click
        Dim s_ID As String = ""
        ' Yes exports every voucher in the current period, leaving s_ID empty. No builds a quoted,
        ' comma-separated ID list from the selection, for example 'A1','B''2' for IDs A1 and B'2,
        ' with single quotes doubled.
        If ShowMsgMultiLangYesNo("Chọn YES nếu muốn xuất tất cả" & vbCrLf & "Chọn NO để xuất những phiếu đang chọn", 1) = Windows.Forms.DialogResult.No Then
            Dim aRow As UltraGridRow = Grid.ActiveRow
            If aRow Is Nothing OrElse aRow.Index = -1 Then
            Else
                aRow.Selected = True
            End If

            For Each aRow In Grid.Selected.Rows
                If s_ID = "" Then
                    s_ID = "'" & aRow.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
                Else
                    s_ID = s_ID & ",'" & aRow.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
                End If
            Next
        End If
        ' The same period index offset as LoadList is used, so the export covers the range shown
        ' in the grid.
        Dim Table As DataTable = b.getListExportAll(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin, s_ID)
        If Not Table Is Nothing Then
            Dim f As New frmDataView(Table, "getListExportAll_Import", "Export hàng nhập mua")
            f.Show()
        End If
    End Sub

    Private Sub DownloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadToolStripMenuItem.Click
        Dim frm As New frmDownloadImport
        ' A True result from the download dialog means imports were downloaded, so the list is
        ' reloaded without a filter.
        Dim f As Boolean = frm.ShowForm
        If f Then
            LoadList("", "")
        End If
    End Sub

End Class
