' Lists "other import" slips and their product lines, and runs add, view, edit, delete, approval,
' sending to HQ, printing and barcode labels for them. Frm_Load reads the rights for function 65
' and sets up the cboTime filter. It then fills Grid through bo.getList. Activating a header row
' fills GridProduct through bo.getDetail. Add, View and Edit open FrmNewOtherImport modally, and
' when it returns a slip ID they reload the list positioned on that slip. The fDel flag, shared
' with the Activated handler, stops the list from reloading while Del walks the selected rows.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.Desktop.ModMain

Public Class FrmOtherImport
    ''' <summary>
    ''' In this class b is used only through its _errorRaise event, which shares one handler with
    ''' bo.
    ''' </summary>
    Private WithEvents b As New BImports
    Private WithEvents bo As New BOtherImport
    ''' <summary>
    ''' Stays Nothing until Frm_Load fetches the combo from toolbar tool1, and LoadList returns at
    ''' once while it is Nothing.
    ''' </summary>
    Private cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    ''' <summary>
    ''' fDel is True while Del runs. fPageLoad is set at the end of Frm_Load. fFinish is the "found"
    ''' flag shared by LoadList and the recursive FindItem, and each search must reset it first.
    ''' </summary>
    Private fDel As Boolean = False, fPageLoad As Boolean = False, fFinish As Boolean = False
    ''' <summary>
    ''' Filled by Security on load and on every activation: edit, add, delete and approve rights.
    ''' </summary>
    Private f_SecE As Boolean = False, f_SecA As Boolean = False, f_SecD As Boolean = False, f_DuyetPhieu As Boolean = False
    ''' <summary>
    ''' Controls whether T_Layout is visible, whether the layout dialogs open, and whether the price
    ''' and total columns are shown in both grids.
    ''' </summary>
    Private f_SecXemgiamua As Boolean = False
    ''' <summary>
    ''' One-shot guards, so each grid is formatted from the database only on its first
    ''' InitializeLayout, even though LoadList replaces DataSource again later.
    ''' </summary>
    Private fGrid As Boolean = False, fGridProduct As Boolean = False
    ''' <summary>
    ''' The product catalogue is loaded on the first barcode print and then reused for as long as
    ''' the form lives.
    ''' </summary>
    Private tbProduct As DataTable = Nothing

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bo._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    ''' <summary>
    ''' Runs on every activation, so rights and the list are refreshed after returning from any
    ''' dialog, except that the list is kept while a delete runs. LoadList does nothing until
    ''' Frm_Load has set cboTime.
    ''' </summary>
    Private Sub FrmOtherImport_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Security runs before the reload so rights changed elsewhere apply on return. Without the
        ' fDel check, the message boxes and dialogs inside Del would reactivate the form and
        ' rebind Grid while Del is still reading Grid.Selected.
        Security()
        If Not fDel Then LoadList()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub

    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 opens help topic 65, the same function number Security reads rights for. F3 runs
        ' a search whatever modifiers are held, so Ctrl+F3 also searches.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(65)
        Else
            If e.KeyCode = Keys.F3 Then T_Search.PerformClick()
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.P, 80
                        'In
                        T_Print.PerformClick()

                    Case Keys.A, 65
                        'Chọn tất cả

                        T_SelectAll.PerformClick()
                    Case Keys.H
                        'Xem
                        T_View.PerformClick()
                    Case Keys.L
                        'Language Form
                        FormatLang()
                End Select
            End If
        End If

    End Sub
    ''' <summary>
    ''' The order matters. Security sets f_SecXemgiamua before LoadList binds the grids, because
    ''' InitializeLayout reads it to hide columns. cboTime must be assigned before LoadList, or
    ''' LoadList does nothing.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LabelStatus.Text = m_strLableStatus
        Security()
        cboTime = CType(tbManager.Toolbars("tool1").Tools("cboTime"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        SetFilterTime(cboTime)
        ' With mbc.isShowAll the second filter entry is chosen, otherwise the first. LoadList adds
        ' m_IndexFilterAll to this index.
        If mbc.isShowAll Then
            cboTime.SelectedIndex = 1
        Else
            cboTime.SelectedIndex = 0
        End If
        If Grid.DataSource Is Nothing Then LoadList()
        ' With m_Lang 1 the designer texts are kept; any other value translates the menu, the
        ' toolbar and the form through clsLang.
        If m_Lang <> 1 Then
            LoadLang()
        End If
        SetInfoTitle(Me, UltraLabel1.Text)
        SetLabelStatus()
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' U from MFuncRight maps to edit, A to add and D to delete. Each flag enables both the toolbar
    ''' button and the matching context-menu item. Grid_MouseDown later re-applies T_Add and T_DEL
    ''' from the same flags.
    ''' </summary>
    Private Sub Security()
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 65)
        f_SecXemgiamua = PhanquyenXemgiamua()
        T_Layout.Visible = f_SecXemgiamua
        f_SecE = f.U
        f_SecA = f.A
        f_SecD = f.D
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        T_Export.Visible = QuyenExportExcel
        f_DuyetPhieu = QuyenDuyetPhieu()
        T_Updatestate.Visible = f_DuyetPhieu
        bntSendHQ.Visible = m_isSendHQ
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New System.Windows.Forms.ContextMenuStrip() {ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        ' Looks the same toolbar combo up again into a local of the same name, so the cboTime
        ' field is not touched here.
        Dim cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(tbManager.Toolbars("tool1").Tools("cboTime"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        clsLang.FormatCboTime(m_Lang, cboTime)
    End Sub
    Private Sub FormatLang()
        ' Opened modeless with Ctrl+L, given the same menu, toolbar and form that LoadLang
        ' translates.
        Dim f As New FrmFormatLangForm(New System.Windows.Forms.ContextMenuStrip() {ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    Private Sub SetLabelStatus()
        ' The Vietnamese tooltips apply for m_Lang 1 and are replaced below by texts from clsLang
        ' for any other language.
        ToolTip1.SetToolTip(GridProduct, "Chi tiết danh sách hàng trong Phiếu nhập khác")
        ToolTip1.SetToolTip(Grid, "Danh sách Phiếu nhập khác")
        If m_Lang <> 1 Then
            ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 323))
            ToolTip1.SetToolTip(Grid, clsLang.getLang(m_Lang, 1484) & " " & clsLang.getLang(m_Lang, 323))
        End If
    End Sub
    ''' <summary>
    ''' A True result blocks changes. Edit and both delete paths refuse a slip whose date gives True
    ''' for the NKhac number type and the logged-in user.
    ''' </summary>
    Private Function CheckCloseBook(ByVal DayMonth As DateTime) As Boolean
        Dim b As New BPublic
        Return b.CheckCloseBook(BPublic.TypeNumber.NKhac, DayMonth, m_UIDLogin)
    End Function

    ''' <summary>
    ''' Depth-first search through the child bands of rParent. Only rows without child bands are
    ''' compared. A match expands rParent, activates the row (which loads its detail) and sets
    ''' fFinish, so every later call returns at once.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            For Each rowItem As Infragistics.Win.UltraWinGrid.UltraGridRow In rParent.ChildBands(i).Rows
                If rowItem.ChildBands IsNot Nothing Then
                    FindItem(rowItem, ColName, Value)
                Else
                    ' Cell values are compared late-bound as Object against the string Value.
                    If rowItem.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        rowItem.Activated = True
                        fFinish = True
                        Exit Sub
                    End If

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' The filter passed to bo.getList is SelectedIndex + m_IndexFilterAll. For example, index 2
    ''' with m_IndexFilterAll 1 sends 3. A Nothing result keeps the previous DataSource. With s_ID
    ''' the matching row is activated, which loads its detail through Grid_AfterRowActivate. If no
    ''' row matches, the detail is cleared instead.
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "")
        If cboTime Is Nothing Then Exit Sub
        Dim dt As DataTable = bo.getList(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin)
        If dt IsNot Nothing Then
            Grid.DataSource = dt
        End If
        fFinish = False
        If s_ID <> "" Then
            ' Top-level rows without child bands are compared directly. Rows with children are
            ' searched through FindItem and expanded on a hit.
            For Each rowHeader As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows

                If rowHeader.ChildBands Is Nothing Then
                    If rowHeader.Cells("s_ID").Value = s_ID Then
                        rowHeader.Activated = True
                        Exit Sub
                    End If
                Else
                    FindItem(rowHeader, "s_ID", s_ID)
                    If fFinish Then
                        rowHeader.ExpandAll()
                        Exit Sub
                    End If

                End If
            Next
            ' Reached only when no row matched s_ID. "-1" is the same ID used elsewhere when no
            ' row is active.
            LoadDetail("-1")
        Else
            ' Without s_ID the detail is cleared only for an empty grid. Otherwise the grid's own
            ' row activation decides what GridProduct shows.
            If Grid.Rows.Count = 0 Then
                LoadDetail("-1")

            End If
        End If
    End Sub
    Private Sub LoadDetail(ByVal ID As String)
        ' Binds whatever bo.getDetail returns for the ID, including "-1" when no slip is active.
        GridProduct.DataSource = bo.getDetail(ID)
    End Sub
    Private Sub Add()
        Dim s_ID As String = "", f As New FrmNewOtherImport

        ' btnEdit is hidden for a new slip. ShowDialog(False) returns the saved slip ID, or ""
        ' when nothing was saved.
        f.tbmanager.Tools("btnEdit").SharedProps.Visible = False
        s_ID = f.ShowDialog(False)

        If s_ID <> "" Then LoadList(s_ID)
    End Sub
    Private Sub View()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        ' Rows with Index -1 are treated like no row at all. The same guard recurs in Edit, Del,
        ' Print and the barcode print.
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If

        Dim f As New FrmNewOtherImport
        f.Loadinfo(row.Cells("s_ID").Value)
        ' Opens read-only: Save is disabled and Save-and-close is hidden. btnEdit stays visible so
        ' the dialog can switch itself to editing. A returned ID reloads the list on that slip.
        f.tbmanager.Tools("btnSave").SharedProps.Enabled = False
        f.tbmanager.Tools("btnSaveClose").SharedProps.Visible = False
        f.tbmanager.Tools("btnEdit").SharedProps.Visible = True
        Dim s As String = f.ShowDialog(True)

        If s <> "" Then LoadList(s)
    End Sub
    Private Sub Edit()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If
        ' The closed-books check comes first and shows message 1214. KiemTraChotHangton is only
        ' asked when the books are open, and the dialog opens only if both checks return False.
        If CheckCloseBook(row.Cells("dt_ImportDate").Value) Then
            ShowMsgMultiLang("Không thể hiệu chỉnh phiếu: [" & row.Cells("s_Import_ID").Value & "]" & vbNewLine & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 1214)
            Exit Sub
        End If
        If KiemTraChotHangton("", row.Cells("dt_ImportDate").Value) Then
            Exit Sub
        End If
        Dim f As New FrmNewOtherImport
        f.Loadinfo(row.Cells("s_ID").Value)
        f.tbmanager.Tools("btnSave").SharedProps.Enabled = True
        f.tbmanager.Tools("btnSaveClose").SharedProps.Visible = False
        f.tbmanager.Tools("btnEdit").SharedProps.Visible = False
        Dim s As String = f.ShowDialog(True)

        If s <> "" Then LoadList(s)
    End Sub
    ''' <summary>
    ''' For each slip the steps run in this order: closed-books check, stock cut-off check,
    ''' confirmation, reason dialog, delete on HQ, event log, history, local delete, then the
    ''' download number update. The reason dialog comes before the HQ delete, so cancelling the
    ''' reason leaves the slip both on HQ and in the local data.
    ''' </summary>
    Private Sub Del()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If
        ' Group-by rows carry no slip columns, so delete stops on them.
        If row.IsGroupByRow Then Exit Sub
        Dim ID As String = "", Code As String = "", ImportDate As Date = Now
        Try
            ' Set before the first message box, because every dialog below reactivates the form.
            ' The Finally block clears it on every exit, including each Exit Sub inside the Try.
            fDel = True
            ' With several rows selected, one confirmation covers them all and each slip is then
            ' checked on its own. With a single row, the checks run before the confirmation.
            If Grid.Selected.Rows.Count > 1 Then
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    ID = Grid.Selected.Rows(i).Cells("s_ID").Value
                    Code = Grid.Selected.Rows(i).Cells("s_Import_ID").Value
                    ImportDate = Grid.Selected.Rows(i).Cells("dt_ImportDate").Value
                    If CheckCloseBook(ImportDate) Then
                        Dim ms = "Không thể xóa phiếu: [" & Code & "]." & vbNewLine & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ ! Tiếp tục xóa những phiếu đang chọn hay dừng lại ?"
                        If m_Lang <> 1 Then ms = "[" & Code & "]." & clsLang.getLang(m_Lang, 1317)
                        ' OK skips only this closed-books slip and goes on to the next one; Cancel
                        ' stops the remaining slips.
                        If ShowMsgOKExclamation(ms, m_MsgCaption) = Windows.Forms.DialogResult.Cancel Then
                            Exit Sub
                        End If
                    Else
                        If KiemTraChotHangton("", ImportDate) Then
                            ' Jumps to sp, so only this slip is skipped and the loop continues.
                            GoTo sp
                        End If
                        Dim SoHQ As String = Grid.Selected.Rows(i).Cells("s_NumberDownLoad").Value

                        Dim fr As New frmLydoHuy
                        Dim sReason As String = fr.showform()
                        ' An empty reason ends the whole loop. Slips deleted earlier in the loop
                        ' stay deleted.
                        If sReason = "" Then
                            Exit Sub
                        End If
                        ' When the HQ delete fails, Yes still deletes the slip locally and No
                        ' skips to the next slip.
                        If Not DELHQ(ID) Then
                            If ShowMsgMultiLangYesNo("Không thể xóa phiếu: [" & Code & "] trên HQ !" & vbNewLine & " Có chấp nhận xóa phiếu này không ?", 1197) = Windows.Forms.DialogResult.No Then
                                GoTo sp
                            End If
                        End If

                        Dim mess = ""

                        ' mess is handed to UpdateEvent and then to WriteHisOtherImport. The local
                        ' delete runs only after both return True, and any False ends the loop
                        ' without a message from this code.
                        If UpdateEvent(m_UIDLogin, "Xóa phiếu nhập khác số '" & Code & "'(" & sReason & ")", TypeEvents.Store, mess, "NK") Then
                            If bEvent.WriteHisOtherImport(ID, mess) Then
                                Dim b As Boolean = bo.DELETEDB(ID)
                                If b Then
                                    ' Only a slip carrying a download number updates that record,
                                    ' with False, and only after the local delete has succeeded.
                                    If SoHQ <> "" Then
                                        clsUploadHQ.UpdateDownLoadImport(SoHQ, False)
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
' Target for skipping to the next selected row.
sp:
                Next
            Else
                ' The single-row path works on the active row, not on Grid.Selected.
                ID = row.Cells("s_ID").Value
                Code = row.Cells("s_Import_ID").Value
                ImportDate = row.Cells("dt_ImportDate").Value
                If CheckCloseBook(ImportDate) Then
                    ShowMsgMultiLang("Không thể xóa phiếu: [" & Code & "]" & vbNewLine & " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 1481)
                    Exit Sub
                End If
                If KiemTraChotHangton("", ImportDate) Then
                    Exit Sub
                End If

                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub

                Dim SoHQ As String = row.Cells("s_NumberDownLoad").Value

                Dim f As New frmLydoHuy
                Dim ss As String = f.showform()
                If ss = "" Then
                    Exit Sub
                End If
                ' Here No ends Del, because there is no further slip to move on to.
                If Not DELHQ(row.Cells("s_ID").Value) Then
                    If ShowMsgMultiLangYesNo("Không thể xóa phiếu: [" & Code & "] trên HQ !" & vbNewLine & " Có chấp nhận xóa phiếu này không ?", 1197) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If

                Dim mess = ""

                If UpdateEvent(m_UIDLogin, "Xóa phiếu nhập khác số '" & Code & "'(" & ss & ")", TypeEvents.Store, mess, "NK") Then
                    If bEvent.WriteHisOtherImport(ID, mess) Then
                        Dim b As Boolean = bo.DELETEDB(ID)
                        If b Then
                            If SoHQ <> "" Then
                                clsUploadHQ.UpdateDownLoadImport(SoHQ, False)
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
            ' Only reached when every step succeeded. Every early exit above skips this reload.
            fDel = False
            LoadList()
        Catch ex As Exception
            ' Any exception shows the generic delete error. fDel is still reset by Finally.
            ShowMsg(m_DelError, m_MsgCaption)
        Finally
            fDel = False
        End Try
    End Sub

    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        ' Any failure, such as reading s_ID from the row, is swallowed and leaves the detail grid
        ' as it was.
        Try
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then
                LoadDetail("-1")
            Else
                LoadDetail(row.Cells("s_ID").Value)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' InitializeLayout can fire on each rebind. fGrid makes the database formatting and the
        ' column hiding run only once, using f_SecXemgiamua as it was at that moment.
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        If Not f_SecXemgiamua Then
            e.Layout.Bands(0).Columns("m_ImportTotal").Hidden = True
            e.Layout.Bands(0).Columns("s_Word").Hidden = True
        End If
    End Sub

    ''' <summary>
    ''' The right-click menu first re-enables items by rights. It then disables View and Delete when
    ''' the click is not on a data row, and also Select all, Export, Search and Print when the grid
    ''' is empty. A data row under the cursor is activated and selected, so the menu acts on it.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        T_Add.Enabled = f_SecA
        T_View.Enabled = True
        T_DEL.Enabled = f_SecD
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_Export.Enabled = True
        Dim ui As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If ui Is Nothing Then Exit Sub
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = ui.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        If row Is Nothing OrElse row.IsDataRow = False OrElse row.Index = -1 Then
            T_View.Enabled = False
            T_DEL.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
                T_Print.Enabled = False
            End If
        Else
            row.Activated = True
            row.Selected = True
        End If
        ctMenu.Show(Grid, New System.Drawing.Point(e.X, e.Y))
    End Sub

    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        Dim f As FrmFind
        If e.Control Then
            If e.KeyCode = Keys.F Then
                f = New FrmFind(Grid, m_Lang)
                f.ShowDialog()
            End If
        End If
        ' The Apps key shows the menu at the fixed screen point 500,500 rather than at a row.
        If e.KeyCode = Keys.Apps Then
            ctMenu.Show(500, 500)
        End If
    End Sub
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        ' Same one-shot formatting as Grid. Without f_SecXemgiamua the price, discount and total
        ' columns stay hidden for the life of the form.
        If fGridProduct Then Exit Sub
        fGridProduct = True
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        If Not f_SecXemgiamua Then
            e.Layout.Bands(0).Columns("m_Price").Hidden = True
            e.Layout.Bands(0).Columns("m_Discount").Hidden = True
            e.Layout.Bands(0).Columns("f_Discount").Hidden = True
            e.Layout.Bands(0).Columns("m_Total").Hidden = True
        End If
    End Sub
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        Dim fF As FrmFormatUltraGrid
        If f_SecXemgiamua Then
            ' Ctrl+Z opens the layout dialog only with f_SecXemgiamua. Ctrl+E exports only with
            ' QuyenExportExcel.
            If e.Control And e.KeyCode = Keys.Z Then
                fF = New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
                fF.ShowDialog()
            End If
        End If
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then
            ExportExcel(sender, "")
        End If
    End Sub

    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Try
            Select Case e.Tool.Key
                Case "cboTime"
                    ' The chosen index is saved to the settings before any dialog, so it is kept
                    ' even if the date dialog is cancelled.
                    My.Settings.FilterForGrid_ImportOther = cboTime.SelectedIndex
                    My.Settings.Save()

                    ' This entry opens FrmSelectTime to edit dtFrom and dtTo. LoadList then sends
                    ' 7 - m_IndexFilterAll + m_IndexFilterAll, which is always 7. If the dialog
                    ' returns close as False, the list is not reloaded.
                    If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                        Dim f As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                        Dim close As Boolean = False
                        f.ShowDialog(dtFrom.Value, dtTo.Value, close)
                        If Not close Then Exit Sub
                    End If
                    LoadList()
            End Select
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)

        End Try
    End Sub
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick

        ' Most buttons forward to the context-menu items through PerformClick, so both routes run
        ' the same handlers. btnEdit calls Edit directly.
        Select Case e.Tool.Key
            Case "btnAdd"
                T_Add.PerformClick()
            Case "btnEdit"
                Edit()
            Case "btnDel"
                T_DEL.PerformClick()
            Case "btnview"
                T_View.PerformClick()
            Case "btnRefresh"
                T_Refresh.PerformClick()
        End Select
    End Sub
    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        View()
    End Sub
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        Add()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        Del()
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        ' Checked again here as well as through T_Layout's visibility.
        If Not f_SecXemgiamua Then Exit Sub
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As New FrmFind(Grid, m_Lang)
        f.ShowDialog()
    End Sub
    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub

        ' Passes the slip code and the slip ID, with report key "PhieuNhapKhac".
        Dim f As New frmPrint_New(row.Cells("s_Import_ID").Value, row.Cells("s_ID").Value)
        f.ShowDialog("PhieuNhapKhac")
    End Sub
    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub
    Private Function DELHQ(ByVal ID As String) As Boolean
        ' With HQ sending off, this returns True, so Del goes on as if HQ had deleted the slip.
        ' clsUploadHQ is created once, from the connection settings, and then reused.
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Return clsUploadHQ.DelImportOrther(ID)
        Else : Return True
        End If
    End Function
    ''' <summary>
    ''' nCase 0 sends all slips, 1 sends CaseSend.NoneSend, and 2 sends the selected slips or the active
    ''' one. Returns True when HQ sending is off.
    ''' </summary>
    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        ' Shares the lazily created clsUploadHQ with DELHQ. Any nCase other than 0, 1 or 2 falls
        ' through to True.
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Select Case nCase
                Case 0
                    Return clsUploadHQ.UploadOtherImport(TransHQ.ClsUpload.CaseSend.All, "")
                Case 1
                    Return clsUploadHQ.UploadOtherImport(TransHQ.ClsUpload.CaseSend.NoneSend, "")
                Case 2
                    Dim s As String = "", row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
                    ' Selected slips are sent one at a time, and the first failure returns False.
                    ' Slips sent before it stay sent.
                    If Grid.Selected.Rows.Count > 1 Then
                        For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                            s = Grid.Selected.Rows(i).Cells("s_ID").Value
                            If Not clsUploadHQ.UploadOtherImport(TransHQ.ClsUpload.CaseSend.OneNumber, s) Then Return False
                        Next
                        Return True
                    Else
                        ' With no active row nothing is sent, and True is returned, so the caller
                        ' reports success.
                        If row Is Nothing Then Return True
                        s = row.Cells("s_ID").Value
                        Return clsUploadHQ.UploadOtherImport(TransHQ.ClsUpload.CaseSend.OneNumber, s)
                    End If
            End Select
        End If
        Return True
    End Function
    Private Sub bntSendAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSendAll.Click
        ' A True result also covers HQ sending being off, so the "sent" message appears then too.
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

    ''' <summary>
    ''' Builds one barcode entry per product line of the active slip. ColPrintBar supplies up to
    ''' three column names, and TieuDe1 joins them with commas. The names s_Import_ID, MaNCC,
    ''' dt_ImportDate and dt_Create are read from the slip header row, with dates as dd/MM/yyyy. Any
    ''' other name is read from the catalogue row whose s_ID equals the line's s_Product_ID.
    ''' </summary>
    Private Sub T_Inmavach_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Inmavach.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If
        ' Needs the detail of the active slip bound, because the labels come from GridProduct's
        ' rows.
        If GridProduct.DataSource Is Nothing Then Exit Sub
        Dim tbPhieu As DataTable = GridProduct.DataSource

        Dim tb As DataTable = createTableBarcode()

        If tbProduct Is Nothing Then tbProduct = (New BProduct).LayDanhSach("", False, False, False, "")
        Dim TieuDe1 = ""
        Dim col1 As String = "", col2 As String = "", col3 As String = ""
        ColPrintBar(col1, col2, col3)
        TieuDe1 = col1 & "," & col2 & "," & col3
        For Each r As DataRow In tbPhieu.Rows
            Dim ID As String = r("s_Product_ID")
            Dim MaHang As String = "", valueDong1 As String = "", valueDong2 As String = ""
            ' Single quotes are doubled so an ID containing one keeps the filter expression well
            ' formed.
            Dim Rs As DataRow() = tbProduct.Select("s_ID='" & ID.Replace("'", "''") & "'")
            If col1 <> "" Then
                ' Names are compared in lower case. For example, col1 "S_IMPORT_ID" puts the slip
                ' code on every label, while col1 naming a catalogue column puts that product's
                ' value there.
                Select Case col1.ToLower()
                    Case "s_Import_ID".ToLower() : MaHang = row.Cells("s_Import_ID").Value.ToString
                    Case "MaNCC".ToLower() : MaHang = row.Cells("MaNCC").Value.ToString
                    Case "dt_ImportDate".ToLower() : MaHang = Format(row.Cells("dt_ImportDate").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower() : MaHang = Format(row.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        ' With no catalogue match, or a name the catalogue lacks, the value stays
                        ' "".
                        If Rs.Length > 0 Then
                            If col1 <> "" AndAlso tbProduct.Columns.Contains(col1) Then MaHang = Rs(0)(col1).ToString()
                        End If
                End Select
            End If
            ' Same rules as col1, giving the first extra line.
            If col2 <> "" Then
                Select Case col2.ToLower()
                    Case "s_Import_ID".ToLower() : valueDong1 = row.Cells("s_Import_ID").Value.ToString
                    Case "MaNCC".ToLower() : valueDong1 = row.Cells("MaNCC").Value.ToString
                    Case "dt_ImportDate".ToLower() : valueDong1 = Format(row.Cells("dt_ImportDate").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower() : valueDong1 = Format(row.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        If Rs.Length > 0 Then
                            If col2 <> "" AndAlso tbProduct.Columns.Contains(col2) Then valueDong1 = Rs(0)(col2).ToString()
                        End If
                End Select
            End If
            ' Same rules again, giving the second extra line.
            If col3 <> "" Then
                Select Case col3.ToLower()
                    Case "s_Import_ID".ToLower() : valueDong2 = row.Cells("s_Import_ID").Value.ToString
                    Case "MaNCC".ToLower() : valueDong2 = row.Cells("MaNCC").Value.ToString
                    Case "dt_ImportDate".ToLower() : valueDong2 = Format(row.Cells("dt_ImportDate").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower() : valueDong2 = Format(row.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        If Rs.Length > 0 Then
                            If col3 <> "" AndAlso tbProduct.Columns.Contains(col3) Then valueDong2 = Rs(0)(col3).ToString()
                        End If
                End Select
            End If
            ' The line's f_Quantity is passed with each entry.
            FillStrucBarcode(tb, ID, r("f_Quantity"), MaHang, valueDong1, valueDong2)
        Next
        Dim f As New Barcode.Form1
        f.ShowForm(tb, tbProduct, TieuDe1)
    End Sub

    Private Sub T_Duyet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Duyet.Click
        CapnhatDuyet(True)
    End Sub

    Private Sub T_Boduyet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Boduyet.Click
        CapnhatDuyet(False)
    End Sub
    Private Sub CapnhatDuyet(ByVal trangthai As Boolean)
        ' Without the approve right the user is told and nothing changes.
        If Not f_DuyetPhieu Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        ' The active row is added to the selection so it is updated even when nothing else was
        ' selected.
        If row IsNot Nothing AndAlso row.Index <> -1 Then
            row.Selected = True
        End If
        If Grid.Selected.Rows.Count = 0 Then Exit Sub
        Dim ID As String = ""
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Selected.Rows
            ID = r.Cells("s_ID").Value.ToString()

            ' Stops at the first slip bo.UpdateDuyet rejects. Slips updated before it keep their
            ' new state, and no success message is shown.
            If Not bo.UpdateDuyet(ID, trangthai) Then Exit Sub
        Next
        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        ' Reloads the list on the last slip processed.
        LoadList(ID)
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Same Ctrl+E export as GridProduct, exporting this grid.
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then
            ExportExcel(sender, "")
        End If
    End Sub

    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        ' A double click opens the same read-only dialog as T_View, with no row check beyond
        ' View's own.
        View()
    End Sub
End Class
