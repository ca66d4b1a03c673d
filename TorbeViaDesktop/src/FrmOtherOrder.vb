' Lists other-order vouchers in a master grid (Grid) and shows the lines of the active voucher in
' a detail grid (GridProduct), filtered by the time range chosen in cboTime. Toolbar buttons,
' context-menu items and shortcut keys all route to the same Add, View, Edit and DEL routines.
' These open FrmNewOtherOrder and then call LoadList with the returned ID so the saved voucher is
' reselected. Permission flags cached by Security gate the menu items, approval and HQ sending.
' fDel is shared with the Activated handler so that message boxes shown during a delete or
' approval do not trigger a reload.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.TransHQ

Public Class FrmOtherOrder
  Private WithEvents b As New BOrder
  Private WithEvents bo As New BOtherOrder
  Private cboTime As ComboBoxTool
  ''' <summary>
  ''' Cached permissions: f_SecE, f_SecA and f_SecD come from the U, A and D fields returned by
  ''' getPermitFunc, and f_DuyetPhieu comes from QuyenDuyetPhieu; Security refreshes all four on
  ''' load and on each activation.
  ''' </summary>
  Private fPageLoad As Boolean = False
  Private fDel As Boolean = False
  ''' <summary>
  ''' Set by FindItem when the searched s_ID is found; LoadList clears it before each search so a
  ''' previous match does not stop the new one.
  ''' </summary>
  Private fFinish As Boolean = False
  ''' <summary>
  ''' fGrid and fGridProduct make the InitializeLayout handlers format their grid only once,
  ''' although LoadList and LoadDetail reassign DataSource repeatedly.
  ''' </summary>
  Private fGrid As Boolean = False
  Private fGridProduct As Boolean = False

  Private f_SecE As Boolean = False
  Private f_SecA As Boolean = False
  Private f_SecD As Boolean = False
  Private f_DuyetPhieu As Boolean = False

  ''' <summary>
  ''' One handler serves error events from both business objects and shows the message under the
  ''' common caption.
  ''' </summary>
  Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bo._errorRaise
    ShowMsg(messege, m_MsgCaption)
  End Sub

  ''' <summary>
  ''' Reloading and re-reading permissions on activation picks up changes made in child
  ''' dialogs. Activation is ignored while a delete or approval is in progress.
  ''' </summary>
  Private Sub Frm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    If fDel Then Exit Sub
    LoadList()
    Security()
  End Sub

  Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ClearMemoryUses()
  End Sub

  Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    ' Ctrl+F1 opens help. F3 searches. Ctrl+A, Ctrl+H and Ctrl+P go through the context-menu
    ' items, and Ctrl+L opens the language editor.
    If e.Control AndAlso e.KeyCode = Keys.F1 Then
      OpenHelp(66)
    Else
      If e.KeyCode = Keys.F3 Then T_Search.PerformClick()
      If e.Control Then
        Select Case e.KeyCode
          Case Keys.A : T_SelectAll.PerformClick()
          Case Keys.H : T_View.PerformClick()
          Case Keys.P : T_Print.PerformClick()
          Case Keys.L : FormatLang()
        End Select
      End If
    End If
  End Sub

  Private Sub FrmOtherOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Security runs before cboTime is assigned, and LoadList returns early while cboTime is
    ' Nothing, so the first real load comes after the time filter has its starting index.
    LabelStatus.Text = m_strLableStatus

    Call Security()

    cboTime = CType(tbManager.Toolbars("tool1").Tools("cboTime"), ComboBoxTool)
    SetFilterTime(cboTime)
    If mbc.isShowAll Then
      cboTime.SelectedIndex = 1
    Else
      cboTime.SelectedIndex = 0
    End If

    ' Skipped when an activation has already bound the grid.
    If Grid.DataSource Is Nothing Then LoadList()
    If m_Lang <> 1 Then Call LoadLang()
    SetInfoTitle(Me, UltraLabel1.Text)
    SetLabelStatus()
    fPageLoad = True
  End Sub

  Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
    Try
      Dim row As UltraGridRow = Grid.ActiveRow
      ' "-1" is the key meaning no voucher; it is passed when there is no real row, for example a
      ' header or group row. Errors while reading the cell are swallowed, and the detail grid
      ' keeps its previous content.
      If row Is Nothing OrElse row.Index = -1 Then
        Call LoadDetail("-1")
      Else
        Call LoadDetail(CType(row.Cells("s_ID").Value, String))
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

  Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Grid.MouseDown
    ' On right-click, every item is first enabled according to cached permissions, then the items
    ' that need a row are disabled when the click misses a data row. When the grid is empty,
    ' list-wide actions are disabled too.
    If e.Button <> MouseButtons.Right Then Exit Sub

    T_Add.Enabled = f_SecA
    T_View.Enabled = True
    T_DEL.Enabled = f_SecD
    T_SelectAll.Enabled = True
    T_Refresh.Enabled = True
    T_Layout.Enabled = True
    T_Search.Enabled = True
    T_Print.Enabled = True
    T_Export.Enabled = True

    Dim obj As UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
    If obj Is Nothing Then Exit Sub
    Dim row As UltraGridRow = CType(obj.GetContext(GetType(UltraGridRow)), UltraGridRow)
    If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
      T_View.Enabled = False
      T_DEL.Enabled = False
      If Grid.Rows.Count < 1 Then
        T_SelectAll.Enabled = False
        T_Export.Enabled = False
        T_Search.Enabled = False
        T_Print.Enabled = False
      End If
    Else
      ' The clicked row is activated and selected, so View, DEL and Print act on the row under the
      ' cursor rather than the previous active row.
      row.Activated = True
      row.Selected = True
    End If
    ctMenu.Show(Grid, New Point(e.X, e.Y))
  End Sub

  Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
    If e.KeyCode = Keys.Delete Then T_DEL.PerformClick()
    ' Ctrl+E exports only when QuyenExportExcel allows it, matching the visibility of T_Export.
    If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then ExportExcel(CType(sender, UltraGrid), "")
  End Sub

  Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
    If fGridProduct Then Exit Sub
    fGridProduct = True
    clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
    GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
  End Sub

  Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
    ' Ctrl+Z opens the column layout editor for the detail grid; the main grid reaches the same
    ' editor through T_Layout.
    If (e.Control And e.KeyCode = Keys.Z) Then
      Dim Frm As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
      Frm.ShowDialog()
    End If
    If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then ExportExcel(CType(sender, UltraGrid), "")
  End Sub

  Private Sub Security()
    With getPermitFunc(m_UIDLogin, 66)
      ' The U, A and D permissions enable the Edit, Add and Delete toolbar buttons; Add and Delete
      ' also drive the matching context-menu items.
      f_SecE = .U
      f_SecA = .A
      f_SecD = .D
    End With
    Me.tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
    Me.tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
    Me.tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

    T_Add.Enabled = f_SecA
    T_DEL.Enabled = f_SecD

    T_Export.Visible = QuyenExportExcel
    f_DuyetPhieu = QuyenDuyetPhieu()
    T_Updatestate.Visible = f_DuyetPhieu
    ' The HQ send buttons appear only when sending to HQ is configured.
    bntSendHQ.Visible = m_isSendHQ
  End Sub

  Private Sub LoadLang()
    clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)

    Dim cboTime_Grid As ComboBoxTool = CType(tbManager.Toolbars("tool1").Tools("cboTime"), ComboBoxTool)
    clsLang.FormatCboTime(m_Lang, cboTime_Grid)
  End Sub

  Private Sub FormatLang()
    Dim Frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    Frm.Show()
  End Sub

  Private Sub SetLabelStatus()
    ' Language 1 uses these built-in texts; any other language overwrites both tooltips from the
    ' language table.
    ToolTip1.SetToolTip(GridProduct, "Chi tiết danh sách hàng trong Phiếu xuất khác")
    ToolTip1.SetToolTip(Grid, "Danh sách Phiếu xuất khác")
    If m_Lang <> 1 Then
      ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 713))
      ToolTip1.SetToolTip(Grid, clsLang.getLang(m_Lang, 1484) & " " & clsLang.getLang(m_Lang, 713))
    End If
  End Sub

  ''' <summary>
  ''' Returns True when the order date falls in a period this user may no longer change; Edit and
  ''' DEL treat True as a refusal.
  ''' </summary>
  Private Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
    Dim objPublic As New BPublic
    Return objPublic.CheckCloseBook(BPublic.TypeNumber.xuatkhac, DayMonth, m_UIDLogin)
  End Function

  ''' <summary>
  ''' Depth-first search through the child bands of rParent for the row whose ColName cell equals
  ''' Value. Rows that have child bands are searched recursively. On a match, the parent is
  ''' expanded, the row is activated and fFinish is set; fFinish then stops every pending level of
  ''' the recursion.
  ''' </summary>
  Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
    If fFinish Then Exit Sub
    For i As Integer = 0 To rParent.ChildBands.Count - 1
      Dim row As UltraGridRow
      For Each row In rParent.ChildBands(i).Rows
        If Not row.ChildBands Is Nothing Then
          FindItem(row, ColName, Value)
        Else
          If row.Cells(ColName).Value = Value Then
            rParent.ExpandAll()
            row.Activated = True
            fFinish = True
            Exit Sub
          End If
        End If
      Next
    Next
  End Sub

#Region " Load "
  Private Sub LoadList(Optional ByVal s_ID As String = "")
    If cboTime Is Nothing Then Exit Sub
    ' The filter code sent to getList is SelectedIndex + m_IndexFilterAll; with an offset of 1,
    ' the seventh entry (index 6) sends code 7. dtFrom and dtTo matter only for the custom range.
    ' A Nothing table leaves the current data bound.
    Dim tbl As DataTable = bo.getList(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin)
    If Not tbl Is Nothing Then Grid.DataSource = tbl
    fFinish = False
    ' With an s_ID, the matching row is activated directly in a flat list, or through FindItem
    ' when rows have child bands (grouped view). Activation fires AfterRowActivate, which loads
    ' the details. If no row matches, the detail grid is cleared.
    If s_ID <> "" Then
      Dim row As UltraGridRow
      For Each row In Grid.Rows
        If row.ChildBands Is Nothing Then
          If row.Cells("s_ID").Value = s_ID Then
            row.Activated = True
            Exit Sub
          End If
        Else
          Call FindItem(row, "s_ID", s_ID)
          If fFinish Then
            row.ExpandAll()
            Exit Sub
          End If
        End If
      Next
      Call LoadDetail("-1")
    ElseIf Grid.Rows.Count = 0 Then
      Call LoadDetail("-1")
    End If
  End Sub

  Private Sub LoadDetail(ByVal ID As String)
    GridProduct.DataSource = bo.getListOrderDetail_Other(ID)
  End Sub
#End Region

  Private Sub Add()
    Dim s_ID As String = ""
    Dim Frm As New FrmNewOtherOrder
    ' ShowDialog returns the ID of the saved voucher, or an empty string when nothing was saved,
    ' and only a saved voucher triggers a reload.
    s_ID = Frm.ShowDialog(False)
    If s_ID <> "" Then Call LoadList(s_ID)
  End Sub

  Private Sub View()
    If Grid.DataSource Is Nothing Then Exit Sub
    Dim M_row As UltraGridRow = Grid.ActiveRow
    If M_row Is Nothing OrElse M_row.Index = -1 Then Exit Sub
    Dim s_ID As String = ""
    Dim Frm As New FrmNewOtherOrder
    ' Opens the voucher read-only: Save is disabled and Edit is shown, so the user can switch to
    ' editing inside the dialog, which is why a returned ID still reloads the list.
    Frm.tbmanager.Tools("btnSaveClose").SharedProps.Visible = False
    Frm.tbmanager.Tools("btnSave").SharedProps.Enabled = False
    Frm.tbmanager.Tools("btnEdit").SharedProps.Visible = True
    Frm.LoadInfo(CType(M_row.Cells("s_ID").Value, String))
    s_ID = Frm.ShowDialog(True)
    If s_ID <> "" Then Call LoadList(s_ID)
  End Sub

  Private Sub Edit()
    Dim row As UltraGridRow = Grid.ActiveRow
    If row Is Nothing OrElse row.Index = -1 Then Exit Sub

    ' Vouchers carrying a TraBH_ID are refused here and in DEL.
    Dim TraBH_ID As String = row.Cells("TraBH_ID").Value.ToString()
    If TraBH_ID <> "" Then ShowMsg("Phiếu được tạo từ trả BHSC!", "Thông báo") : Return

    ' A closed book blocks editing with a message, and KiemTraChotHangton returning True also
    ' stops the edit; it gets an empty voucher number here, while DEL passes the number.
    If CheckCloseBook(row.Cells("dt_OrderDate").Value) Then
      Dim msg As String = ""
      If m_Lang = 1 Then
        msg = "Không thể hiệu chỉnh phiếu '" & row.Cells("s_Order_ID").Value & "' !" & vbCrLf & _
         " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ"
      Else
        msg = clsLang.getLang(m_Lang, 1214) & "('" & row.Cells("s_Order_ID").Value & "')"
      End If
      ShowMsg(msg, m_MsgCaption)
      Exit Sub
    End If
    If KiemTraChotHangton("", row.Cells("dt_OrderDate").Value) Then Exit Sub

    Dim s_ID As String = ""
    Dim Frm As New FrmNewOtherOrder
    ' Same dialog as View but with Save enabled and the Edit button hidden, because the voucher is
    ' already in edit mode.
    Frm.tbmanager.Tools("btnSaveClose").SharedProps.Visible = False
    Frm.tbmanager.Tools("btnSave").SharedProps.Enabled = True
    Frm.tbmanager.Tools("btnEdit").SharedProps.Visible = False
    Frm.LoadInfo(CType(row.Cells("s_ID").Value, String))
    s_ID = Frm.ShowDialog(True)
    If s_ID <> "" Then Call LoadList(s_ID)
  End Sub

  Private Sub DEL()
    Dim row As UltraGridRow = Grid.ActiveRow
    If row Is Nothing Then Exit Sub
    If row.Index = -1 Then Exit Sub

    ' Group-by rows carry no voucher cells, so deletion needs a data row.
    If row.IsGroupByRow Then Exit Sub

    Dim msg As String = ""
    Dim DayMonth As Date = Now
    Dim s_ID As String = ""
    Dim s_Order_ID As String = ""

    Try
      ' fDel stays True for the whole delete so that confirmation dialogs do not make the
      ' Activated handler reload the grid mid-loop. Every Exit Sub and Return inside the Try still
      ' passes through Finally, which resets it.
      fDel = True
      ' With several rows selected, one count confirmation covers the batch, but each row is still
      ' checked and asks for its own reason. A row carrying a TraBH_ID stops the whole batch. Any
      ' failure while writing the event, history or delete also ends the batch.
      If Grid.Selected.Rows.Count > 1 Then
        msg = m_PathDelFirst & Grid.Selected.Rows.Count & m_PathDelLast
        If ShowMsgYesNoCancel(msg, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        For i As Integer = 0 To Grid.Selected.Rows.Count - 1
          s_ID = CStr(Grid.Selected.Rows(i).Cells("s_ID").Value)
          s_Order_ID = CStr(Grid.Selected.Rows(i).Cells("s_Order_ID").Value)
          DayMonth = CType(Grid.Selected.Rows(i).Cells("dt_OrderDate").Value, Date)

          Dim TraBH_ID As String = Grid.Selected.Rows(i).Cells("TraBH_ID").Value.ToString()
          If TraBH_ID <> "" Then ShowMsg("Phiếu '" & s_Order_ID & "' được tạo từ trả BHSC!", "Thông báo") : Return

          If CheckCloseBook(DayMonth) Then
            If m_Lang = 1 Then
              msg = "Không thể xóa phiếu '" & s_Order_ID & "' !" & vbCrLf & _
                    " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ ! Tiếp tục xóa những phiếu đang chọn hay dừng lại ?"
            Else
              msg = clsLang.getLang(m_Lang, 291) & " '" & s_Order_ID & "' !" & vbCrLf & _
                    clsLang.getLang(m_Lang, 290) & " " & clsLang.getLang(m_Lang, 1109)
            End If
            ' For a closed-book row, Cancel stops the batch; OK skips only that row and goes on to
            ' the next.
            If ShowMsgOKExclamation(msg, m_MsgCaption) = Windows.Forms.DialogResult.Cancel Then Exit Sub
          Else
            If KiemTraChotHangton(s_Order_ID, DayMonth) Then Continue For
            Dim NumberDownload As String = Grid.Selected.Rows(i).Cells("s_NumberDownLoad").Value.ToString()
            Dim Frm As New frmLydoHuy
            ' frmLydoHuy asks for the cancellation reason; an empty result stops the delete, and
            ' the reason is appended in brackets to the logged event text.
            Dim sl As String = Frm.showform()
            If sl = "" Then Exit Sub
            ' The voucher is removed from HQ first; DELHQ returns True when HQ sending is off. If
            ' the HQ delete fails, the user can still delete locally or skip the row.
            If Not DELHQ(s_ID) Then
              If m_Lang = 1 Then
                msg = "Không thể xóa phiếu '" & s_Order_ID & "' trên HQ !" & vbCrLf & _
                      " Có chấp nhận xóa phiếu này không ?"
              Else
                msg = clsLang.getLang(m_Lang, 291) & " '" & s_Order_ID & "' " & clsLang.getLang(m_Lang, 934) & " !" & vbCrLf & _
                      clsLang.getLang(m_Lang, 998)
              End If
              If ShowMsgYesNo(msg, m_MsgCaption) = Windows.Forms.DialogResult.No Then Continue For
            End If

            Dim s_Content As String = ""
            ' Order is event log, then history record, then database delete, and each step runs
            ' only if the previous one succeeded. After a successful delete, a voucher with a
            ' download number has that download mark reset through UpdateDownloadOrderTrans(...,
            ' False).
            If UpdateEvent(m_UIDLogin, "Xóa phiếu xuất khác số: '" & s_Order_ID & "'" & "(" & sl & ")", TypeEvents.Store, s_Content, "XK") Then
              If bEvent.WriteHisOtherOrder(s_ID, s_Content) Then
                If bo.DELETEDB(s_ID) Then
                  If NumberDownload <> "" Then clsUploadHQ.UpdateDownloadOrderTrans(NumberDownload, False)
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
        Next
      Else
        ' Single-row path: same checks as the batch, but a closed book only informs and stops, and
        ' the user must confirm deleting this voucher number before the reason is asked.
        s_ID = CStr(row.Cells("s_ID").Value)
        s_Order_ID = CStr(row.Cells("s_Order_ID").Value)
        DayMonth = row.Cells("dt_OrderDate").Value
        Dim TraBH_ID As String = row.Cells("TraBH_ID").Value.ToString()
        If TraBH_ID <> "" Then ShowMsg("Phiếu '" & s_Order_ID & "' được tạo từ trả BHSC!", "Thông báo") : Return

        If CheckCloseBook(DayMonth) Then
          If m_Lang <> 1 Then
            msg = clsLang.getLang(m_Lang, 291) & " '" & s_Order_ID & "' !" & vbCrLf & _
                  clsLang.getLang(m_Lang, 290)
          Else
            msg = "Không thể xóa phiếu '" & s_Order_ID & "' !" & vbCrLf & _
                  " Vì người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ"
          End If
          ShowMsg(msg, m_MsgCaption)
          Exit Sub
        End If
        If KiemTraChotHangton(s_Order_ID, DayMonth) Then Exit Sub

        If ShowMsgYesNo(TextMultiLang(m_Lang, "Có thật sự xóa phiếu xuất hàng số:", 294) & " '" & s_Order_ID & "' ?", m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim NumberDownload As String = row.Cells("s_NumberDownLoad").Value.ToString()
        Dim Frm As New frmLydoHuy
        Dim sl As String = Frm.showform()
        If sl = "" Then Exit Sub
        If Not DELHQ(s_ID) Then
          If m_Lang = 1 Then
            msg = "Không thể xóa phiếu '" & s_Order_ID & "' trên HQ !" & vbCrLf & _
                  " Có chấp nhận xóa phiếu này không ?"
          Else
            msg = clsLang.getLang(m_Lang, 291) & " '" & s_Order_ID & " '" & clsLang.getLang(m_Lang, 934) & " !" & vbCrLf & _
                  clsLang.getLang(m_Lang, 998)
          End If
          If ShowMsgYesNo(msg, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
        End If

        Dim s_Content As String = ""
        If UpdateEvent(m_UIDLogin, "Xóa phiếu xuất khác số: '" & s_Order_ID & "'" & "(" & sl & ")", TypeEvents.Store, s_Content, "XK") Then
          If bEvent.WriteHisOtherOrder(s_ID, s_Content) Then
            If bo.DELETEDB(s_ID) Then
              If NumberDownload <> "" Then clsUploadHQ.UpdateDownloadOrderTrans(NumberDownload, False)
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
      ' The flag is cleared before the reload; the list is reloaded only after a delete path that
      ' reaches the end without exiting.
      fDel = False
      Call LoadList()
    Catch ex As Exception
      ShowMsgMultiLang("Quá trình xóa phát sinh lỗi ! Kiểm tra và thực hiện lại", 1193)
    Finally
      fDel = False
    End Try
  End Sub

#Region " ToolBar Grid "
  Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
    Try
      If e.Tool.Key = "cboTime" Then
        ' The chosen filter index is saved to user settings each time the dropdown closes.
        My.Settings.FilterForGrid_OrderOther = cboTime.SelectedIndex
        My.Settings.Save()
        ' The entry at index 7 - m_IndexFilterAll (filter code 7) is the custom range.
        ' FrmSelectTime edits dtFrom and dtTo, and cancelling it skips the reload, leaving the old
        ' data under the new selection.
        If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
          Dim Frm As New FrmSelectTime(dtFrom.Value, dtTo.Value)
          Dim fOK As Boolean = False
          Frm.ShowDialog(dtFrom.Value, dtTo.Value, fOK)
          If Not fOK Then Exit Sub
        End If
        Call LoadList()
      End If
      Grid.Focus()
    Catch ex As Exception
    End Try
  End Sub

  Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
    Select Case e.Tool.Key
      ' Add, View and Refresh go through the context-menu items, while Edit and Delete call their
      ' routines directly.
      Case "btnAdd" : T_Add.PerformClick()
      Case "btnEdit" : Call Edit()
      Case "btnDel" : Call DEL()
      Case "btnview" : T_View.PerformClick()
      Case "btnRefresh" : T_Refresh.PerformClick()
    End Select
  End Sub
#End Region

#Region " ToolBar Menu disable "
  Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
    Call View()
  End Sub

  Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
    Call Add()
  End Sub

  Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
    Call DEL()
  End Sub

  Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
    Call LoadList()
  End Sub

  Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
    Call SelectAll(Grid)
  End Sub

  Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
    Dim Frm As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
    Frm.ShowDialog()
  End Sub

  Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
    Dim Frm As New FrmFind(Grid, m_Lang)
    Frm.ShowDialog()
  End Sub

  Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
    Dim row As UltraGridRow = Grid.ActiveRow
    If row Is Nothing OrElse row.Index = -1 Then Exit Sub
    ' Prints the active voucher with the "PhieuXuatKhac" layout, using its number and s_ID.
    Dim frm As New frmPrint_New(CStr(row.Cells("s_Order_ID").Value), CType(row.Cells("s_ID").Value, String))
    frm.ShowDialog("PhieuXuatKhac")
  End Sub

  Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
    ExportExcel(Grid, "")
  End Sub
#End Region

#Region " Hàm Send HQ "
  ''' <summary>
  ''' clsUploadHQ is created on first use and then shared by DELHQ and SendHQ. When HQ sending is
  ''' off, the result is True so callers continue as if the HQ step succeeded.
  ''' </summary>
  Private Function DELHQ(ByVal ID As String) As Boolean
    If m_isSendHQ Then
      If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
      Return clsUploadHQ.DelOrderOther(ID)
    Else : Return True
    End If
  End Function

  ''' <summary>
  ''' nCase 0 sends all vouchers, 1 sends those not yet sent, and 2 sends the selection. With
  ''' several rows selected, each row is uploaded separately and the first failure returns False.
  ''' With no selection, the active row is sent, or True is returned when there is none. Other nCase
  ''' values and a disabled HQ both return True.
  ''' </summary>
  Private Function SendHQ(ByVal nCase As Integer) As Boolean
    If m_isSendHQ Then
      If clsUploadHQ Is Nothing Then clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
      Select Case nCase
        Case 0 : Return clsUploadHQ.UploadOrderOther(ClsUpload.CaseSend.All, "")
        Case 1 : Return clsUploadHQ.UploadOrderOther(ClsUpload.CaseSend.NoneSend, "")
        Case 2
          Dim tmp_s As String = ""
          Dim row As UltraGridRow = Grid.ActiveRow
          If Grid.Selected.Rows.Count > 1 Then
            For i As Integer = 0 To Grid.Selected.Rows.Count - 1
              tmp_s = CStr(Grid.Selected.Rows(i).Cells("s_ID").Value)
              If Not clsUploadHQ.UploadOrderOther(ClsUpload.CaseSend.OneNumber, tmp_s) Then
                Return False
              End If
            Next
            Return True
          ElseIf row Is Nothing Then
            Return True
          End If
          tmp_s = CStr(row.Cells("s_ID").Value)
          Return clsUploadHQ.UploadOrderOther(ClsUpload.CaseSend.OneNumber, tmp_s)
      End Select
    End If
    Return True
  End Function

  Private Sub bntSendAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSendAll.Click
    ' bntSendAll, bntNoneSend and bntSelect differ only in the case passed to SendHQ; each shows
    ' one success or failure message for the whole send.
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
#End Region

#Region " Duyệt / Bỏ duyệt"
  Private Sub T_Duyet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Duyet.Click
    CapnhatDuyet(True)
  End Sub

  Private Sub T_Boduyet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_BoDuyet.Click
    CapnhatDuyet(False)
  End Sub

  Private Sub CapnhatDuyet(ByVal trangthai As Boolean)
    ' Approval and unapproval need the QuyenDuyetPhieu permission cached by Security.
    If Not f_DuyetPhieu Then
      ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
    Else
      Dim row As UltraGridRow = Grid.ActiveRow
      ' The active row is added to the selection so that a single active but unselected row is
      ' still processed.
      If Not row Is Nothing AndAlso row.Index <> -1 Then row.Selected = True

      If Grid.Selected.Rows.Count = 0 Then Exit Sub

      Dim s_id As String = ""
      For Each row In Grid.Selected.Rows
        s_id = row.Cells("s_ID").Value.ToString()
        ' Rows are updated one by one; the first failure stops the loop with no message and no
        ' reload, and rows already updated stay changed.
        If Not bo.UpdateDuyet(s_id, trangthai) Then Exit Sub
      Next
      ' fDel suppresses the Activated reload while the success box is shown; the list is then
      ' reloaded once, reselecting the last processed voucher.
      fDel = True
      ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
      fDel = False
      LoadList(s_id)
    End If
  End Sub

  Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
    ' Double-clicking a row opens it read-only, the same as T_View.
    View()
  End Sub

#End Region

End Class
