' Lists transfer records in Grid for the time range chosen in the cboTime toolbar combo and shows
' the detail lines of the active record in GridProduct. The list grid drives everything else: add,
' edit, view, delete, print, confirm, copy and barcode actions all read the active or selected
' rows and then call LoadList, often with a returned ID, so the affected record is found and
' reactivated. Detail loading always goes through row activation or through FindItem, which share
' the fFinish flag with LoadList. Load must assign cboTime before any list load, because LoadList
' does nothing while it is Nothing. fDeleting keeps the Activated handler from reloading the grid
' while a delete loop is still walking the selected rows.
Imports TorbeVia.BLL
Imports TorbeVia.Desktop.ModMain
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.TransHQ
Imports TorbeVia.Barcode

''' <summary>
''' Rights are read once in Load and again on every activation, so buttons and menu items follow
''' permission changes without reopening the form.
''' </summary>
Public Class FrmTransfer
    Dim fRe As Boolean = False
    Dim dW, dH As Long
    ''' <summary>
    ''' Error messages raised by b through _errorRaise surface as critical message boxes in
    ''' b__errorRaise.
    ''' </summary>
    Private WithEvents b As New BTrans

    ''' <summary>
    ''' Assigned in Load; until then LoadList returns at once, which guards an early Activated call.
    ''' </summary>
    Private cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    ''' <summary>
    ''' Set by FindItem when the target record is found, reset by LoadList before each search, and
    ''' checked on entry to FindItem so further recursion stops.
    ''' </summary>
    Private fFinish As Boolean = False
    Dim fPageLoad As Boolean = False
    ''' <summary>
    ''' Edit, add and delete rights copied from the permission object in Security; Grid_MouseDown
    ''' reuses them when it re-enables the context menu items.
    ''' </summary>
    Dim f_SecE As Boolean = False, f_SecA As Boolean = False, f_SecD As Boolean = False
    ''' <summary>
    ''' Make each InitializeLayout handler format its grid only once, although the event fires again
    ''' whenever a new DataSource is bound.
    ''' </summary>
    Dim fGrid As Boolean = False, fGridProduct As Boolean = False
    ''' <summary>
    ''' True while DEL runs, so closing its dialogs and reactivating the form does not reload the
    ''' grid during the delete loop.
    ''' </summary>
    Dim fDeleting As Boolean = False

    ''' <summary>
    ''' Product table loaded on the first barcode print and reused for the life of the form.
    ''' </summary>
    Dim tbProduct As DataTable = Nothing

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Security and LoadList run on every activation, so the list is reloaded each time the form
    ''' regains focus, except while a delete runs. Rights are also rechecked each time, and the
    ''' form closes if the read right is gone.
    ''' </summary>
    Private Sub Frm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Security()
        If Not fDeleting Then LoadList()
    End Sub

    Private Sub FrmTransfer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Ctrl+F1 opens help and skips all other checks; otherwise function keys act whether or not
    ''' Ctrl is held, and the Ctrl letter shortcuts go through the context menu items so their
    ''' Enabled state applies.
    ''' </summary>
    Private Sub Frm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(40)
        Else
            If e.KeyCode = Keys.F3 Then T_Search.PerformClick()
            If e.KeyCode = Keys.F5 Then T_Refresh.PerformClick()
            ' F6 calls EDITITEM directly rather than a menu item, so the toolbar button's Enabled
            ' state, set from the update right, is the only permission gate here.
            If tbManager.Tools("btnEdit").SharedProps.Enabled Then
                If e.KeyCode = Keys.F6 Then EDITITEM()
            End If
            If e.KeyCode = Keys.Delete Then T_DEL.PerformClick()
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.T
                        T_Add.PerformClick()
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
    ''' Sets up in order: status label and tooltips, rights, time filter, list, then translated
    ''' captions, and finally marks the page as loaded.
    ''' </summary>
    Private Sub FrmOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelStatus.Text = m_strLableStatus
        SetLabelStatus()
        Security()
        ' cboTime must be assigned before LoadList, which exits while it is Nothing.
        cboTime = CType(Me.tbManager.Toolbars("tool1").Tools("cboTime"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        SetFilterTime(cboTime)
        ' Picks index 1 when mbc.isShowAll is set and index 0 otherwise.
        If mbc.isShowAll Then
            cboTime.SelectedIndex = 1
        Else
            cboTime.SelectedIndex = 0
        End If
        ' Skipped if Grid is already bound, for example by an earlier load.
        If Grid.DataSource Is Nothing Then LoadList()
        If m_Lang <> 1 Then
            LoadLang()
        End If

        SetInfoTitle(Me, UltraLabel1.Text)

        fPageLoad = True
    End Sub

    ''' <summary>
    ''' Without the read right the user is told and the form closes; otherwise add, edit and delete
    ''' tools follow the add, update and delete rights, Confirm follows the read right of a second
    ''' function and Export follows QuyenExportExcel.
    ''' </summary>
    Private Sub Security()
        Dim objPer As MFuncRight = getPermitFunc(m_UIDLogin, 40)

        If Not objPer.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Me.Close()
        Else
            f_SecE = objPer.U : f_SecA = objPer.A : f_SecD = objPer.D

            Me.tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA

            Me.tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE

            Me.tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

            T_Add.Enabled = f_SecA
            T_DEL.Enabled = f_SecD

            objPer = getPermitFunc(m_UIDLogin, 113)
            T_Confirm.Enabled = objPer.R
            T_Export.Visible = QuyenExportExcel
        End If
    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(Me.tbManager.Toolbars("tool1").Tools("cboTime"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        clsLang.FormatCboTime(m_Lang, cbo)

    End Sub

    ''' <summary>
    ''' The built-in tooltips stay for language 1; any other language replaces both with text looked
    ''' up through clsLang.
    ''' </summary>
    Private Sub SetLabelStatus()
        ToolTip1.SetToolTip(GridProduct, "Chi tiết danh sách hàng trong Phiếu chuyển kho")
        ToolTip1.SetToolTip(Grid, "Danh sách Phiếu chuyển kho")

        If m_Lang <> 1 Then
            ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 393))
            ToolTip1.SetToolTip(Grid, clsLang.getLang(m_Lang, 1484) & " " & clsLang.getLang(m_Lang, 393))

        End If
    End Sub

    ''' <summary>
    ''' Opens a non-modal caption editor over the same menu and toolbar set that LoadLang
    ''' translates.
    ''' </summary>
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    ''' <summary>
    ''' A True result blocks editing in EDITITEM and deleting in DEL for the record's dt_DayMonth
    ''' date.
    ''' </summary>
    Private Function CheckCloseBook(ByVal DayMonth As DateTime) As Boolean
        Dim b As New BPublic
        Return b.CheckCloseBook(BPublic.TypeNumber.CK, DayMonth, m_UIDLogin)
    End Function

    ''' <summary>
    ''' Opens the active record read-only with Save disabled and Edit shown; if the dialog returns a
    ''' non-empty ID, the list is reloaded and that record reactivated.
    ''' </summary>
    Private Sub View()
        Try
            Dim rChild As UltraGridRow
            Dim sMsg As String
            rChild = Grid.ActiveRow
            If rChild Is Nothing Then Exit Sub
            ' Rows with Index -1 are not treated as records by any action in this form.
            If rChild.Index = -1 Then Exit Sub

            Dim frmNew As New FrmNewTransfer
            frmNew.LoadInfo(rChild.Cells("s_ID").Value, True)
            frmNew.tbManager.Tools("btnSave").SharedProps.Enabled = False
            frmNew.tbManager.Tools("btnEdit").SharedProps.Visible = True
            sMsg = frmNew.ShowDialog(False)
            If sMsg <> "" Then
                LoadList(sMsg)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SetColor()

    End Sub
    ''' <summary>
    ''' Rebinds Grid from b.getList and, when s_ID is given, looks for that record: flat top-level
    ''' rows are compared directly, and rows with child bands are searched by FindItem, which also
    ''' loads details. If nothing matches, details get the "-1" listing; with no s_ID, details are
    ''' cleared only when the grid is empty.
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "")
        If cboTime Is Nothing Then Exit Sub

        ' The combo index is shifted by m_IndexFilterAll; with m_IndexFilterAll = 1, the first
        ' combo entry reaches getList as 1 rather than 0.
        Dim dt As DataTable = b.getList(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin)
        Dim s As String = ""
        ' A Nothing result leaves the previous binding in place.
        If Not dt Is Nothing Then Grid.DataSource = dt
        SetColor()
        fFinish = False
        If s_ID <> "" Then
            Dim r As UltraGridRow
            For Each r In Grid.Rows
                If r.ChildBands Is Nothing Then
                    ' Activating the row raises Grid_AfterRowActivate, which loads its detail
                    ' lines, so no detail call is needed here.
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
            ' Reached only when no row matched s_ID, so GridProduct gets the same "-1" listing
            ' used whenever no record is active.
            GridProduct.DataSource = b.getListDetail("-1")
        Else
            If Grid.Rows.Count = 0 Then GridProduct.DataSource = b.getListDetail("-1")
        End If
    End Sub
    ''' <summary>
    ''' Depth-first search through child bands for a leaf row whose ColName equals Value. A match
    ''' expands its parent, activates the row, loads its details and sets fFinish, and later
    ''' recursive calls then return at once.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub

        Dim r As UltraGridRow
        Dim i As Integer
        For i = 0 To rParent.ChildBands.Count - 1
            For Each r In rParent.ChildBands(i).Rows
                If Not r.ChildBands Is Nothing Then
                    FindItem(r, ColName, Value)
                Else
                    If r.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        r.Activated = True
                        GridProduct.DataSource = b.getListDetail(r.Cells("s_ID").Value)
                        fFinish = True
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' The new-record dialog returns the saved ID, or an empty string, and a non-empty ID reloads
    ''' the list with that record active.
    ''' </summary>
    Private Sub ADDITEM()
        Dim s_ID As String = ""

        Dim frmNew As New FrmNewTransfer
        frmNew.tbManager.Tools("btnEdit").SharedProps.Visible = False
        s_ID = frmNew.ShowDialog(False)

        If s_ID <> "" Then LoadList(s_ID)

    End Sub
    ''' <summary>
    ''' Refuses records whose dt_DayMonth falls under CheckCloseBook; otherwise opens the dialog
    ''' editable, passing False to LoadInfo where View passes True, and reloads with the returned
    ''' ID.
    ''' </summary>
    Private Sub EDITITEM()
        Dim rChild As Infragistics.Win.UltraWinGrid.UltraGridRow
        rChild = Grid.ActiveRow
        If rChild Is Nothing Then Exit Sub
        If rChild.Index = -1 Then Exit Sub

        If CheckCloseBook(rChild.Cells("dt_DayMonth").Value) Then
            ShowMsgMultiLang("Không thể hiệu chỉnh phiếu '" & rChild.Cells("s_NumberID").Value & "] !" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ", 1214)
            Exit Sub
        End If

        Dim frmNew As New FrmNewTransfer
        Dim s_ID As String
        frmNew.tbManager.Tools("btnEdit").SharedProps.Visible = False
        frmNew.tbManager.Tools("btnSave").SharedProps.Enabled = True
        frmNew.LoadInfo(rChild.Cells("s_ID").Value, False)
        s_ID = frmNew.ShowDialog(True)
        If s_ID <> "" Then LoadList(s_ID)
    End Sub
    ''' <summary>
    ''' Deletes either every selected row or the active row, and each record goes through the same
    ''' chain: a reason prompt, UpdateEvent, bEvent.WriteHisTrans, then b.DELETEDB. Any empty reason
    ''' or False result ends the whole run, and records already deleted stay deleted. An early Exit
    ''' Sub still runs Finally but skips the reload after End Try, so a cancel leaves the list as it
    ''' was.
    ''' </summary>
    Private Sub DEL()
        Dim rChild As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim s_ID As String = ""
        Dim ReasonContent As String
        Dim NumberID As String = ""
        Dim StoreDes As String = ""
        Dim ListID As String
        Dim msg As String = ""
        rChild = Me.Grid.ActiveRow
        If rChild Is Nothing Then Exit Sub
        If rChild.Index = -1 Then Exit Sub
        Dim f As frmLydoHuy
        Try
            ' Set before any dialog, because closing a dialog reactivates the form, and a reload
            ' then would rebind Grid and change Selected.Rows mid-loop.
            fDeleting = True

            If Me.Grid.Selected.Rows.Count > 1 Then

                ' In the multi-row path a single confirmation covers all rows, and it comes before
                ' the closed-book checks.
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                For i As Integer = 0 To Me.Grid.Selected.Rows.Count - 1
                    ' For rows other than the last, a closed-book row can be skipped: Cancel
                    ' stops, any other answer moves on. For example, with three rows selected and
                    ' the second closed, answering OK deletes the first and third. A closed last
                    ' row only shows a message and stops.
                    If i < (Me.Grid.Selected.Rows.Count - 1) Then
                        If CheckCloseBook(Me.Grid.Selected.Rows(i).Cells("dt_DayMonth").Value) Then
                            msg = "Không thể xóa phiếu: [" & Me.Grid.Selected.Rows(i).Cells("s_NumberID").Value & "]" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ !" & " Tiếp tục xóa những phiếu đang chọn hay dừng lại ?"
                            If m_Lang <> 1 Then msg = clsLang.getLang(m_Lang, 291) & ":[" & Me.Grid.Selected.Rows(i).Cells("s_NumberID").Value & "]" & vbCrLf & clsLang.getLang(m_Lang, 241) & clsLang.getLang(m_Lang, 1109)
                            If ShowMsgOKExclamation(msg, m_MsgCaption) = Windows.Forms.DialogResult.Cancel Then
                                Exit Sub
                            Else
                                Continue For
                            End If
                        End If
                    Else
                        If CheckCloseBook(Me.Grid.Selected.Rows(i).Cells("dt_DayMonth").Value) Then
                            msg = "Không thể xóa phiếu: [" & Me.Grid.Selected.Rows(i).Cells("s_NumberID").Value & "]" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ !" & " Tiếp tục xóa những phiếu đang chọn hay dừng lại ?"
                            If m_Lang <> 1 Then msg = clsLang.getLang(m_Lang, 291) & ":[" & Me.Grid.Selected.Rows(i).Cells("s_NumberID").Value & "]" & vbCrLf & clsLang.getLang(m_Lang, 290)
                            ShowMsg(msg, m_MsgCaption)
                            Exit Sub
                        End If
                    End If
                    s_ID = Me.Grid.Selected.Rows(i).Cells("s_ID").Value
                    NumberID = Me.Grid.Selected.Rows(i).Cells("s_NumberID").Value
                    StoreDes = Me.Grid.Selected.Rows(i).Cells("s_StoreDes").Value
                    f = New frmLydoHuy
                    ReasonContent = f.showform
                    ' Each row asks for its own reason, and an empty one cancels the rest.
                    If ReasonContent = "" Then Exit Sub
                    ListID = ""
                    ' The event is logged first, ListID is handed to WriteHisTrans, and the record
                    ' is deleted only after both succeed.
                    If UpdateEvent(m_UIDLogin, "Xóa phiếu chuyển kho số: '" & NumberID & "'(" & ReasonContent & ")", TypeEvents.Store, ListID, "CK") Then
                        If bEvent.WriteHisTrans(s_ID, ListID) Then
                            If Not b.DELETEDB(s_ID) Then
                                Exit Sub
                            End If
                        Else
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                Next
            Else
                ' In the single-row path the closed-book check comes before the confirmation, so
                ' the user is not asked about a record that cannot be deleted.
                If CheckCloseBook(rChild.Cells("dt_DayMonth").Value) Then
                    msg = "Không thể xóa phiếu: [" & rChild.Cells("s_NumberID").Value & "] !" & vbCrLf & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ"
                    If m_Lang <> 1 Then msg = clsLang.getLang(m_Lang, 291) & ":[" & rChild.Cells("s_NumberID").Value & "]" & vbCrLf & clsLang.getLang(m_Lang, 290)
                    ShowMsg(msg, m_MsgCaption)
                    Exit Sub
                End If
                s_ID = rChild.Cells("s_ID").Value
                NumberID = rChild.Cells("s_NumberID").Value
                StoreDes = rChild.Cells("s_StoreDes").Value
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Dim f1 As New frmLydoHuy
                ReasonContent = f1.showform
                If ReasonContent = "" Then Exit Sub
                ListID = ""
                If UpdateEvent(m_UIDLogin, "Xóa phiếu chuyển kho số: '" & NumberID & "'(" & ReasonContent & ")", TypeEvents.Store, ListID, "CK") Then
                    If bEvent.WriteHisTrans(s_ID, ListID) Then
                        If Not b.DELETEDB(s_ID) Then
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
        ' After a completed delete the list is reloaded and details show the first remaining row,
        ' or the "-1" listing when none are left.
        LoadList()
        If Me.Grid.Rows.Count > 0 Then
            Me.GridProduct.DataSource = b.getListDetail(CType(Me.Grid.Rows(0).Cells("s_ID").Value, String))
        Else
            Me.GridProduct.DataSource = b.getListDetail("-1")
        End If

    End Sub
    ''' <summary>
    ''' Passes the active row's number and ID to the print form with the "ChuyenKho" report key.
    ''' </summary>
    Private Sub ViewReport()
        Dim rChild As Infragistics.Win.UltraWinGrid.UltraGridRow
        rChild = Grid.ActiveRow
        If rChild Is Nothing Then Exit Sub
        If rChild.Index = -1 Then Exit Sub

        Dim f As New frmPrint_New(rChild.Cells("s_NumberID").Value, rChild.Cells("s_ID").Value)
        f.ShowDialog("ChuyenKho")
    End Sub
    ''' <summary>
    ''' Each closeup of cboTime saves the selected index to settings. The custom-range entry sits at
    ''' 7 - m_IndexFilterAll, so after LoadList adds the offset it reaches getList as 7; for
    ''' example, with an offset of 1 it is combo index 6. If FrmSelectTime returns fShow False, the
    ''' list is not reloaded.
    ''' </summary>
    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Dim fShow As Boolean
        Try
            Select Case e.Tool.Key
                Case "cboTime"
                    My.Settings.FilterForGrid_Transfer = cboTime.SelectedIndex
                    My.Settings.Save()
                    If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                        Dim f As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                        fShow = False
                        f.ShowDialog(dtFrom.Value, dtTo.Value, fShow)
                        If Not fShow Then Exit Sub
                    End If
                    LoadList()
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Toolbar keys route to the same routines as the context menu and shortcut keys.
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

                View()
            Case "btnRefresh"

                LoadList()
        End Select
    End Sub
    ''' <summary>
    ''' Keeps GridProduct in step with the active row, and the "-1" listing is shown when there is
    ''' none.
    ''' </summary>
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim rChild As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If rChild Is Nothing OrElse rChild.Index = -1 Then
                Me.GridProduct.DataSource = b.getListDetail("-1")
            Else
                Me.GridProduct.DataSource = b.getListDetail(CType(rChild.Cells("s_ID").Value, String))
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' LoadList rebinds Grid on every refresh, and the flag keeps the alternate color, filter
    ''' default and stored format from being reapplied each time.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True

        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Equals
        clsuf.FormatGridFromDB(Name, Grid, m_Lang)

    End Sub
    ''' <summary>
    ''' On right-click, every menu item is first reset from the rights flags and then narrowed. A
    ''' click outside a data row disables the row actions, and an empty grid also disables the
    ''' list-wide ones. A click on a data row activates and selects it, so the chosen action applies
    ''' to the row under the pointer.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        Dim element As Infragistics.Win.UIElement
        If Not (e.Button = Windows.Forms.MouseButtons.Right) Then Exit Sub

        T_Add.Enabled = f_SecA
        T_View.Enabled = True

        T_DEL.Enabled = f_SecD
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_Export.Enabled = True

        T_Copy.Enabled = True

        element = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If element Is Nothing Then Exit Sub

        Dim Row As UltraGridRow
        Row = element.GetContext(GetType(UltraGridRow))
        If Row Is Nothing OrElse Not Row.IsDataRow OrElse Row.Index = -1 Then

            T_View.Enabled = False
            T_DEL.Enabled = False
            T_Copy.Enabled = False
            If Me.Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
                T_Print.Enabled = False
            End If
        Else
            Row.Activated = True
            Row.Selected = True
        End If

        Me.ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' With KeyPreview on, the form's key handler already sends Delete to T_DEL, and this check
    ''' keeps one key press from starting two deletes.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete AndAlso Not Me.KeyPreview Then T_DEL.PerformClick()
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then ExportExcel(CType(sender, UltraGrid), "")
    End Sub

    ''' <summary>
    ''' Applied once, after the stored format: the five detail columns are forced visible with
    ''' centered headers, so a saved layout cannot hide them, and quantity is right-aligned and
    ''' vertically centered.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True

        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Equals
        clsuf.FormatGridFromDB(Name, GridProduct, m_Lang)

        e.Layout.Bands(0).Override.RowSelectorWidth = 20


        Dim i As Integer = 0
        e.Layout.Bands(0).Columns("Product_IDchar").Hidden = False
        e.Layout.Bands(0).Columns("Product_IDchar").Header.Appearance.TextHAlign = HAlign.Center
        i += 1
        e.Layout.Bands(0).Columns("Product_Name").Hidden = False
        e.Layout.Bands(0).Columns("Product_Name").Header.Appearance.TextHAlign = HAlign.Center
        i += 1
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.Appearance.TextHAlign = HAlign.Center
        i += 1
        e.Layout.Bands(0).Columns("f_Quantity").Hidden = False
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextVAlign = VAlign.Middle
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_Quantity").Header.Appearance.TextHAlign = HAlign.Center
        i += 1
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = HAlign.Center

    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    ''' <summary>
    ''' Opens the layout editor for Grid under this form's name; GridProduct uses Ctrl+Z for its
    ''' own.
    ''' </summary>
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As New FrmFind(Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    ''' <summary>
    ''' Opens a new purchase order preloaded from the active record; the transfer list is not
    ''' reloaded afterwards.
    ''' </summary>
    Private Sub T_CopyPurchaseOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CopyPurchaseOrder.Click
        Dim rChild As Infragistics.Win.UltraWinGrid.UltraGridRow
        rChild = Grid.ActiveRow
        If rChild Is Nothing Then Exit Sub
        If rChild.Index = -1 Then Exit Sub

        Dim frmNew As New FrmNewPurchaseOrder
        Dim s_ID, oldID As String
        frmNew.LoadOrderInfo(rChild.Cells("s_ID").Value, True)
        oldID = rChild.Cells("s_ID").Value
        s_ID = frmNew.ShowDialog(False)
    End Sub

    ''' <summary>
    ''' Opens a quote in copy mode seeded with the active record's ID, and reloads the list if the
    ''' dialog returns an ID.
    ''' </summary>
    Private Sub T_CopyQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CopyQuote.Click
        Dim rChild As Infragistics.Win.UltraWinGrid.UltraGridRow
        rChild = Grid.ActiveRow
        If rChild Is Nothing Then Exit Sub
        If rChild.Index = -1 Then Exit Sub

        Dim FrmNew As New FrmNewQuote
        FrmNew.loadMode = FrmNewQuote.LoadModes.LoadCopyOrder
        FrmNew.flagCopy = True
        Dim s_ID As String = FrmNew.ShowDialog(False, rChild.Cells("s_ID").Value)

        If s_ID <> "" Then LoadList(s_ID)
    End Sub

    Private Sub XemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        View()
    End Sub

    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the layout editor for the detail grid; Ctrl+E exports it when QuyenExportExcel
    ''' allows.
    ''' </summary>
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            f.ShowDialog()
        End If

        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then ExportExcel(CType(sender, UltraGrid), "")
    End Sub

    ''' <summary>
    ''' Enabled only by the second read right checked in Security. A False result from b.Confirm
    ''' stops quietly; success shows a message and reloads the list.
    ''' </summary>
    Private Sub T_Confirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Confirm.Click
        Dim EstimateID As String
        Dim StoreDes, NumberID As String
        Dim rChild As Infragistics.Win.UltraWinGrid.UltraGridRow
        rChild = Grid.ActiveRow
        If rChild Is Nothing Then Exit Sub
        If rChild.Index = -1 Then Exit Sub

        EstimateID = rChild.Cells("s_ID").Value
        NumberID = rChild.Cells("s_NumberID").Value
        StoreDes = rChild.Cells("s_StoreDes").Value
        If Not b.Confirm(EstimateID, m_UIDLogin, True) Then Exit Sub
        ShowMsgInfo("Xác nhận thành công!", m_MsgCaption)
        LoadList()

    End Sub

    ''' <summary>
    ''' Builds one barcode entry per detail line of the active record and opens the barcode form
    ''' with it. It needs both an active record and a bound detail grid.
    ''' </summary>
    Private Sub T_Inmavach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Inmavach.Click
        Dim rChild As Infragistics.Win.UltraWinGrid.UltraGridRow
        rChild = Me.Grid.ActiveRow
        If rChild Is Nothing OrElse rChild.Index = -1 Then Exit Sub


        If GridProduct.DataSource Is Nothing Then Exit Sub
        Dim dtProduct As DataTable = CType(GridProduct.DataSource, DataTable)
        Dim dtBar As DataTable = createTableBarcode()

        If tbProduct Is Nothing Then tbProduct = (New BProduct).LayDanhSach("", False, False, False, "")

        Dim cols As String = ""
        Dim sCol1 As String = ""
        Dim sCol2 As String = ""
        Dim sCol3 As String = ""
        ' After this call each of sCol1 to sCol3 holds a label field name or is empty, and cols
        ' joins all three even when empty, for example "s_Import_ID,," when only the first is set.
        ColPrintBar(sCol1, sCol2, sCol3)
        cols = sCol1 & "," & sCol2 & "," & sCol3

        For Each r As DataRow In dtProduct.Rows
            Dim s_Product_ID As String = r("s_Product_ID")
            Dim s1 As String = ""
            Dim s2 As String = ""
            Dim s3 As String = ""
            ' Apostrophes in the ID are doubled so the DataTable filter expression stays valid.
            Dim Rows() As DataRow = tbProduct.Select("s_ID='" & s_Product_ID.Replace("'", "''") & "'")
            If sCol1 <> "" Then
                ' Three names are filled from the transfer row itself, either its number or a date
                ' formatted dd/MM/yyyy. Any other name is read from the matching product row when
                ' tbProduct has that column. The match ignores case, so "S_IMPORT_ID" is accepted
                ' too.
                Select Case sCol1.ToLower
                    Case "s_Import_ID".ToLower
                        s1 = rChild.Cells("s_NumberID").Value.ToString
                    Case "dt_ImportDate".ToLower
                        s1 = Format(rChild.Cells("dt_DayMonth").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower
                        s1 = Format(rChild.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        ' With no matching product, or an unknown column, the label text stays
                        ' empty.
                        If Rows.Length > 0 Then
                            If sCol1 <> "" AndAlso tbProduct.Columns.Contains(sCol1) Then s1 = Rows(0).Item(sCol1).ToString
                        End If
                End Select
            End If
            If sCol2 <> "" Then
                Select Case sCol2.ToLower
                    Case "s_Import_ID".ToLower
                        s2 = rChild.Cells("s_NumberID").Value.ToString
                    Case "dt_ImportDate".ToLower
                        s2 = Format(rChild.Cells("dt_DayMonth").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower
                        s2 = Format(rChild.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        If Rows.Length > 0 Then
                            If sCol2 <> "" AndAlso tbProduct.Columns.Contains(sCol2) Then s2 = Rows(0).Item(sCol2).ToString
                        End If
                End Select
            End If
            If sCol3 <> "" Then
                Select Case sCol3.ToLower
                    Case "s_Import_ID".ToLower
                        s3 = rChild.Cells("s_NumberID").Value.ToString
                    Case "dt_ImportDate".ToLower
                        s3 = Format(rChild.Cells("dt_DayMonth").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower
                        s3 = Format(rChild.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        If Rows.Length > 0 Then
                            If sCol3 <> "" AndAlso tbProduct.Columns.Contains(sCol3) Then s3 = Rows(0).Item(sCol3).ToString
                        End If
                End Select
            End If
            ' The line quantity is passed on as a Double along with the three label texts.
            FillStrucBarcode(dtBar, s_Product_ID, CDbl(r("f_Quantity")), s1, s2, s3)
        Next

        ' The filled barcode table, the cached product table and the column list are handed to the
        ' barcode form.
        Dim f As New Barcode.Form1
        f.ShowForm(dtBar, tbProduct, cols)


    End Sub

    ''' <summary>
    ''' Double-clicking a row opens it read-only, like the View menu item.
    ''' </summary>
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        View()
    End Sub
End Class
