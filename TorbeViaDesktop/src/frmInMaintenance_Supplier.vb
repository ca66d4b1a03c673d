' Drives a list screen of supplier maintenance receipts: a master grid (Grid) filtered by the time
' and state toolbar combos and a detail grid (GridProduct) for the active receipt, with all data
' coming through the business object b. LoadList rebinds Grid and activates a row, which fires
' Grid_AfterRowActivate and so LoadDetail, so every reload also refreshes the detail grid.
' Permission flags set by Security gate the add, edit, delete and return actions. The right-click
' menu enables state-change items per row state. Re-entering the form through Activated reloads
' the list unless fDeleting is set during a multi-row delete.
Imports TorbeVia.BLL
Imports TorbeVia.Model

Public Class frmInMaintenance_Supplier

    ''' <summary>
    ''' Declared WithEvents so its _errorRaise event reaches b__errorRaise, which shows the message
    ''' in a message box with the form caption.
    ''' </summary>
    Private WithEvents b As New B_InMaintenance_Supplier
    Private clsuf As New TorbeVia.Ulti.ClsFormatUltraGrid

    ''' <summary>
    ''' Bound in the Load handler to the toolbar tools of the same key; their SelectedIndex values
    ''' are passed as filters to b.getList.
    ''' </summary>
    Private WithEvents cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Private WithEvents cboState As Infragistics.Win.UltraWinToolbars.ComboBoxTool

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ModMain.ShowMsg(messege, m_MsgCaption)
    End Sub

    ''' <summary>
    ''' Stays False until Load has set the combo defaults, so the ToolValueChanged handlers do not
    ''' reload the list while the form is still initialising.
    ''' </summary>
    Private fPageLoad As Boolean = False
    ''' <summary>
    ''' Rights cached by Security: edit, add and delete for function right 163; the handlers
    ''' re-check them because toolbar clicks and keyboard shortcuts reach the same actions.
    ''' </summary>
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    ''' <summary>
    ''' Add right of function right 126; T_TraHang_Click refuses to run without it.
    ''' </summary>
    Private f_Return As Boolean = False
    ''' <summary>
    ''' One-shot guards so the InitializeLayout handlers format each grid only once, although every
    ''' rebind of DataSource raises InitializeLayout again.
    ''' </summary>
    Private fGrid As Boolean = False
    Private fGridProduct As Boolean = False
    ''' <summary>
    ''' Set after the first successful admin confirmation in the state handlers; it is never reset,
    ''' so later state changes on this form skip the prompt.
    ''' </summary>
    Private fConfirm As Boolean = False
    ''' <summary>
    ''' True while a multi-row delete is running, so Activated does not rebuild Grid and invalidate
    ''' Grid.Selected when a confirmation dialog closes.
    ''' </summary>
    Private fDeleting As Boolean = False

    Private Sub Security()
        Dim RightName As MFuncRight
        ' Rights come back as an MFuncRight whose U, A and D fields map to edit, add and delete;
        ' the same values drive both the toolbar buttons and the context-menu items.
        RightName = getPermitFunc(ModMain.m_UIDLogin, 163)
        f_SecE = RightName.U
        f_SecA = RightName.A
        f_SecD = RightName.D

        Me.tbManager.Tools("btnAdd").SharedProps.Enabled = Me.f_SecA
        Me.tbManager.Tools("btnEdit").SharedProps.Enabled = Me.f_SecE
        Me.tbManager.Tools("btnDel").SharedProps.Enabled = Me.f_SecD

        Me.T_Add.Enabled = Me.f_SecA
        Me.T_Edit.Enabled = Me.f_SecE
        Me.T_DEL.Enabled = Me.f_SecD

        ' A second right (126) governs returns; without its add flag the return menu item is
        ' hidden, not just disabled.
        RightName = getPermitFunc(m_UIDLogin, 126)
        f_Return = RightName.A
        If RightName.A = False Then Me.T_TraHang.Visible = False
    End Sub

    ''' <summary>
    ''' Activated also fires when focus returns from any dialog, so the list and the rights are
    ''' refreshed after every popup closes, except during a multi-row delete.
    ''' </summary>
    Private Sub frmInMaintenance_Supplier_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Skips the reload so rows selected for deletion stay the same objects while DEL iterates
        ' over them.
        If fDeleting Then Return
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        Dim sID As String = ""
        ' Only a real data row supplies an ID; group-by rows and the add-row (Index -1) leave sID
        ' empty, and LoadList then falls back to the first row.
        If Not irow Is Nothing AndAlso Not irow.IsGroupByRow AndAlso irow.Index <> -1 Then sID = irow.Cells("s_ID").Value.ToString
        LoadList(sID)
        ' Security runs after LoadList on every activation, so rights changed elsewhere take
        ' effect when the user returns to this form.
        Security()
    End Sub

    Private Sub frmInMaintenance_Supplier_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Shortcuts are routed through PerformClick so each one passes the same permission checks
        ' as the menu items, e.g. Delete runs T_DEL_Click, which checks f_SecD first.
        If e.KeyCode = Keys.F3 Then Me.T_Search.PerformClick()
        If e.KeyCode = Keys.F5 Then Me.T_Refresh.PerformClick()
        If e.KeyCode = Keys.Delete Then T_DEL.PerformClick()
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.T
                    T_Add.PerformClick()
                Case Keys.V
                    T_Layout.PerformClick()
                Case Keys.A
                    Me.T_SelectAll.PerformClick()
            End Select
        End If
        If e.KeyCode = Keys.F6 Then T_Edit.PerformClick()

    End Sub

    Private Sub frmInMaintenance_Supplier_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModMain.SetInfoTitle(Me, UltraLabel1.Text)
        ' The combo tools are looked up by key from the toolbar manager and stored in the
        ' WithEvents fields, which is what attaches their ToolValueChanged handlers.
        cboTime = CType(Me.tbManager.Tools("cboTime"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        cboState = CType(Me.tbManager.Tools("cboState"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        ' Defaults are set before fPageLoad becomes True, so these assignments raise
        ' ToolValueChanged without triggering a reload; the first load comes from Activated.
        cboTime.SelectedIndex = 1
        cboState.SelectedIndex = 5

        fPageLoad = True


    End Sub

    Private Sub filter()
        ' Colours each master row by its iState value: 1 red, 2 brown, 3 blue, 4 green; 0 and any
        ' other value keep the grid's default colour.
        If Not Grid.DataSource Is Nothing AndAlso Grid.Rows.Count > 0 Then
            For Each rowsuccess As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.Grid.Rows
                Select Case CInt(rowsuccess.Cells("iState").Value)
                    Case 0
                    Case 1
                        rowsuccess.Appearance.ForeColor = Color.Red
                    Case 2
                        rowsuccess.Appearance.ForeColor = Color.Brown
                    Case 3
                        rowsuccess.Appearance.ForeColor = Color.Blue
                    Case 4
                        rowsuccess.Appearance.ForeColor = Color.Green

                End Select
                rowsuccess.Update()
            Next
        End If
    End Sub
    Private Sub cboChinhanh_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        ' Hides every column of the first band and then re-shows only "name", so the dropdown
        ' displays just that column whatever the data source returns.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("name").Hidden = False
    End Sub

    Private Sub cboChinhanh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Reloads only after the form has finished loading, the same gate the toolbar combos use.
        If fPageLoad Then
            LoadList()
        End If
    End Sub
    Private Sub LoadList(Optional ByVal s_ID As String = "")
        ' The list is scoped to the current branch held in m_Machinhanh, alongside the two combo
        ' indexes and the dtFrom/dtTo range.
        Dim idBranch As Integer = m_Machinhanh

        Me.Grid.DataSource = Me.b.getList(Me.cboTime.SelectedIndex, Me.cboState.SelectedIndex, Me.dtFrom.Value, Me.dtTo.Value, idBranch)

        ' When an ID is given, searches all non-group-by rows (including those inside groups) and
        ' reactivates the matching one; activation fires AfterRowActivate, which loads its
        ' details.
        If s_ID <> "" Then
            For Each oRow As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.Grid.Rows.GetAllNonGroupByRows()
                If oRow.Cells("s_ID").Value.ToString = s_ID Then
                    oRow.Activated = True
                    Exit Sub
                End If
            Next
        End If
        ' Reached when no ID was given or none matched: the first row is activated, which also
        ' loads its details, or with an empty grid the detail grid is cleared explicitly, since no
        ' activation event will fire.
        If Me.Grid.Rows.Count > 0 Then
            Me.Grid.Rows(0).Activate()
        Else
            LoadDetail("", "")
        End If

    End Sub

    Public Sub ADDNew()
        Dim frm As New frmNewInMaintenance_Supplier
        ' The dialog returns a string; an empty result leaves the list as it is, anything else
        ' triggers a full reload with the first row active.
        Dim sReturn As String = frm.ShowDialog(False)
        If sReturn = "" Then Exit Sub
        LoadList()
    End Sub

    Private Sub Edit()
        ' Edit checks the edit right itself because double-clicking a row calls it directly,
        ' bypassing T_Edit_Click.
        If Not f_SecE Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        If irow Is Nothing Then
            Exit Sub
        ElseIf irow.Index = -1 Then
            Exit Sub
        End If

        Dim s_ID As String = irow.Cells("s_ID").Value
        Dim NumberId As String = CType(irow.Cells("NumberId").Value, String)

        ' A receipt for which b.IsDelete returns False is blocked from editing with a message
        ' naming its NumberId.
        If Not b.IsDelete(s_ID) Then
            If Not b.IsDelete(s_ID) Then
                ShowMsg("Phiếu: " & NumberId & " có phát sinh trả hàng,không thể hiệu chỉnh.", m_MsgCaption)
                Exit Sub
            End If

        End If

        Dim frm As New frmNewInMaintenance_Supplier
        ' The dialog is filled with the existing receipt before showing; ShowDialog(True) opens it
        ' in edit mode, and the returned string is passed to LoadList so the edited row is
        ' reselected.
        frm.LoadInfo(s_ID)
        Dim sReturn As String = frm.ShowDialog(True)

        If sReturn = "" Then Exit Sub
        LoadList(sReturn)

    End Sub

    Public Sub DEL()
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        ' Deletion needs a real active data row even in the multi-row branch, so group-by and
        ' add-row positions are rejected before any prompt.
        If irow Is Nothing Then
            Exit Sub
        ElseIf irow.Index = -1 Then
            Exit Sub
        ElseIf irow.IsGroupByRow Then

            Exit Sub
        End If
        Dim s_ID As String = "", s_Id2 = "", NumberId As String = ""
        Try
            ' With more than one selected row, one confirmation covers all of them, e.g. three
            ' rows build a prompt of m_PathDelFirst, "3" and m_PathDelLast.
            If Grid.Selected.Rows.Count > 1 Then
                Dim str As String
                str = m_PathDelFirst & CType(Grid.Selected.Rows.Count, String) & m_PathDelLast
                ' Set before the first dialog so that closing it does not trigger Activated's
                ' reload; the Finally block clears it even when the user cancels via Exit Sub.
                fDeleting = True
                If ShowMsgYesNoCancel(str, m_MsgCaption) <> DialogResult.Yes Then Exit Sub
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    s_ID = CType(Grid.Selected.Rows(i).Cells("s_ID").Value, String)
                    NumberId = CType(Grid.Selected.Rows(i).Cells("NumberId").Value, String)

                    ' A row that b.IsDelete rejects is skipped: answering No stops the loop, any
                    ' other answer moves on to the next selected row.
                    If Not b.IsDelete(s_ID) Then
                        If ShowMsgYesNo("Phiếu: " & NumberId & " có phát sinh trả hàng,không thể xóa.Tiếp tục hay dừng lại?", m_MsgCaption) = DialogResult.No Then Exit For
                        Continue For
                    End If

                    ' A failed delete aborts the rest of the batch and reloads the list so rows
                    ' already deleted disappear; each successful delete is logged with UpdateEvent
                    ' under the receipt number.
                    If Not b.DeleteDB(s_ID) Then
                        ShowMsg(m_DelError, m_MsgCaption)
                        Me.LoadList()
                        Exit Sub
                    Else
                        UpdateEvent(ModMain.m_UIDLogin, "Xóa phiếu tiếp nhận số '" & NumberId & "'", TypeEvents.DeleteData, "", "")
                    End If

                Next

            Else
                ' Single-row path: the IsDelete check runs before the delete confirmation, so a
                ' blocked receipt never shows the delete prompt.
                s_ID = irow.Cells("s_ID").Value
                NumberId = CType(irow.Cells("NumberId").Value, String)

                If Not b.IsDelete(s_ID) Then ShowMsg("Phiếu: " & NumberId & " có phát sinh trả hàng,không thể xóa.", m_MsgCaption) : Exit Sub
                If (ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) <> DialogResult.Yes) Then Exit Sub

                If Not b.DeleteDB(s_ID) Then
                    ShowMsg(m_DelError, m_MsgCaption)
                    Exit Sub
                Else
                    UpdateEvent(ModMain.m_UIDLogin, "Xóa phiếu tiếp nhận số '" & NumberId & "'", TypeEvents.DeleteData, "", "")
                End If
            End If

            ' Reload happens only after a delete run finishes without an error exit, including
            ' when the user stopped the multi-row loop early.
            Me.LoadList()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            fDeleting = False
        End Try
    End Sub

    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        Dim ID As String = ""
        ' Same row guard as Activated; a group-by or add row produces an empty ID, which makes
        ' LoadDetail bind an empty list.
        If Not irow Is Nothing AndAlso Not irow.IsGroupByRow AndAlso irow.Index <> -1 Then ID = irow.Cells("s_ID").Value.ToString
        LoadDetail(ID)
    End Sub
    Private Sub LoadDetail(ByVal ID As String, Optional ByVal s_ID As String = "")

        If ID <> "" Then
            ' An empty ID binds an empty typed list instead of Nothing, so GridProduct keeps its
            ' columns and the loop below finds no rows.
            Me.GridProduct.DataSource = Me.b.getInfoDetail(ID)
        Else
            Me.GridProduct.DataSource = New List(Of MPr_InMaintenance_Supplier_Detail)
        End If
        ' Activates the detail row whose s_ID equals the optional second argument;
        ' GridProduct_DoubleClickRow uses this to keep focus on the line whose note was just
        ' edited.
        For Each oRow As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.GridProduct.Rows
            If oRow.Cells("s_ID").Value.ToString = s_ID Then
                oRow.Activated = True
                Exit Sub
            End If
        Next

    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick

    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then T_DEL.PerformClick()
        ' The Apps (context menu) key opens ctMenu at a fixed point, without the per-row enabling
        ' that Grid_MouseDown performs.
        If e.KeyCode = Keys.Apps Then ctMenu.Show(500, 500) : Exit Sub
    End Sub

    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ' Every right-click resets the menu from the cached rights first; the three state
            ' items and T_TraHang start disabled and are enabled below only for matching row
            ' states.
            Me.T_Add.Enabled = Me.f_SecA
            Me.T_Edit.Enabled = Me.f_SecE
            Me.T_DEL.Enabled = Me.f_SecD
            Me.T_SelectAll.Enabled = True
            Me.T_Refresh.Enabled = True
            Me.T_Layout.Enabled = True
            Me.T_Search.Enabled = True
            Me.T_UpdateState.Enabled = True
            Me.T_StateTiepNhan.Enabled = False
            Me.T_StateSuaChua.Enabled = False
            Me.T_SateHoanThanh.Enabled = False
            Me.T_TraHang.Enabled = False
            Me.T_Note.Enabled = True


            ' Hit-tests the click position to find the row under the mouse, which can differ from
            ' the currently active row.
            Dim uiElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
            Dim rowElement As Infragistics.Win.UltraWinGrid.UltraGridRow = CType(uiElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)
            ' Clicking empty space, a header or a non-data row disables row actions; with no rows
            ' at all, select-all and search are disabled too.
            If rowElement Is Nothing OrElse Not rowElement.IsDataRow OrElse rowElement.Index = -1 Then
                T_Note.Enabled = False
                T_Edit.Enabled = False
                T_DEL.Enabled = False
                If Me.Grid.Rows.Count < 1 Then
                    T_SelectAll.Enabled = False
                    T_Search.Enabled = False
                End If
            Else
                ' Each state enables the state items other than its own; e.g. a row with iState 1
                ' enables T_StateTiepNhan, T_SateHoanThanh and T_TraHang but leaves T_StateSuaChua
                ' disabled.
                Select Case CType(rowElement.Cells("iState").Value, Integer)
                    Case 0 ' Nhận
                        Me.T_StateSuaChua.Enabled = True
                        Me.T_SateHoanThanh.Enabled = True
                        Me.T_TraHang.Enabled = True
                    Case 1 ' đang sửa
                        Me.T_StateTiepNhan.Enabled = True
                        Me.T_SateHoanThanh.Enabled = True
                        Me.T_TraHang.Enabled = True
                    Case 2 ' hoàn thành
                        Me.T_StateTiepNhan.Enabled = True
                        Me.T_StateSuaChua.Enabled = True
                        Me.T_TraHang.Enabled = True
                    ' States 3 and 4 disable the state submenu entirely; 4 still allows T_TraHang,
                    ' 3 does not.
                    Case 3 ' trả lại
                        Me.T_UpdateState.Enabled = False
                    Case 4
                        Me.T_UpdateState.Enabled = False
                        Me.T_TraHang.Enabled = True
                End Select
                ' The clicked row becomes active and selected so the menu actions, which read
                ' Grid.ActiveRow, act on it.
                rowElement.Activated = True
                rowElement.Selected = True
            End If
            Me.ctMenu.Show(Me.Grid, New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        ' Alternate row colour comes from the shared m_sysColor; FormatGridFromDB then applies the
        ' layout stored for this form name and language.
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Name, Grid, m_Lang)
    End Sub


    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        If Not f_SecA Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
        Me.ADDNew()
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        Me.Edit()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        If Not f_SecD Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
        Me.DEL()
    End Sub

    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim frm As New TorbeVia.Ulti.FrmFind(Grid, m_Lang)
        frm.ShowDialog()
    End Sub

    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Name, Grid, m_Lang)
        frm.ShowDialog()

    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        ModMain.SelectAll(Grid)
    End Sub
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Me.LoadList()

    End Sub
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick

        ' Toolbar buttons are forwarded to the menu items so both paths share the same permission
        ' checks.
        Select Case e.Tool.Key
            Case "btnAdd"
                T_Add.PerformClick()
            Case "btnEdit"
                T_Edit.PerformClick()
            Case "btnDel"
                T_DEL.PerformClick()
        End Select
    End Sub

#Region "GridProduct"
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True

        ' The Total column is shown and formatted before the stored layout is applied; "#,##0.##"
        ' renders 1234567.5 as "1,234,567.5" and 20 as "20".
        e.Layout.Bands(0).Columns("Total").Hidden = False
        e.Layout.Bands(0).Columns("Total").Header.Caption = "Tổng tiền"
        e.Layout.Bands(0).Columns("Total").Format = "#,##0.##"

        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Name, GridProduct, m_Lang)

    End Sub

    Private Sub GridProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyUp
        ' Ctrl+Z on the detail grid opens the layout editor for GridProduct, the counterpart of
        ' Ctrl+V for the master grid.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub
#End Region

    Private Sub cboTime_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboTime.ToolValueChanged
        If fPageLoad Then
            ' Settings are saved on each change, then the list reloads with the new filter.
            My.Settings.Save()
            ' Index 7 opens FrmSelectTime seeded with the current range; dtFrom and dtTo are
            ' reassigned from sfrom and sto after it closes, and LoadList reads them.
            If Me.cboTime.SelectedIndex = 7 Then
                Dim Frm As New FrmSelectTime(Me.dtFrom.Value, Me.dtTo.Value)
                Dim issearch As Boolean = False
                Dim sfrom As Date = Me.dtFrom.Value
                Dim sto As Date = Me.dtTo.Value
                Frm.ShowDialog(sfrom, sto, issearch)
                Me.dtTo.Value = sto
                Me.dtFrom.Value = sfrom
            End If
            LoadList()
        End If
    End Sub

    Private Sub cboState_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboState.ToolValueChanged
        If fPageLoad Then
            My.Settings.Save()
            LoadList()
        End If
    End Sub

#Region "State"
    Private Sub T_StateTiepNhan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_StateTiepNhan.Click
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        If Not irow Is Nothing AndAlso irow.Index <> -1 Then
            Dim s_ID As String = irow.Cells("s_ID").Value
            Dim iState As Integer = CType(irow.Cells("iState").Value, Integer)
            ' Changing to state 0 only acts on rows whose iState is above 0 and needs admin
            ' confirmation once per form; rows already at 0 are left alone.
            If iState > 0 Then
                If Not fConfirm Then
                    Dim frm As New frmConfirm()
                    fConfirm = frm.ShowForm("admin")

                    If Not fConfirm Then Exit Sub
                End If
                ' LoadList is called without an ID, so after a successful update the first row
                ' becomes active instead of the updated one.
                If b.UpdateState(s_ID, 0) Then LoadList()
            End If

        End If
    End Sub

    Private Sub T_StateSuaChua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_StateSuaChua.Click
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        If Not irow Is Nothing AndAlso irow.Index <> -1 Then
            Dim s_ID As String = irow.Cells("s_ID").Value
            Dim iState As Integer = CType(irow.Cells("iState").Value, Integer)
            ' Any row not already at state 0 needs admin confirmation to move to state 1; a row
            ' already at 0 moves without a prompt.
            If iState <> 0 Then
                If Not fConfirm Then
                    Dim frm As New frmConfirm()
                    fConfirm = frm.ShowForm("admin")

                    If Not fConfirm Then Exit Sub
                End If
            End If
            If b.UpdateState(s_ID, 1) Then LoadList()
        End If
    End Sub
    Private Sub T_SateHoanThanh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SateHoanThanh.Click
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        If Not irow Is Nothing AndAlso irow.Index <> -1 Then
            Dim s_ID As String = irow.Cells("s_ID").Value
            Dim iState As Integer = CType(irow.Cells("iState").Value, Integer)
            ' Only rows at iState 3 need admin confirmation before moving to state 2; other rows
            ' are updated directly.
            If iState = 3 Then
                If Not fConfirm Then
                    Dim frm As New frmConfirm()
                    fConfirm = frm.ShowForm("admin")

                    If Not fConfirm Then Exit Sub
                End If
            End If
            If b.UpdateState(s_ID, 2) Then LoadList()
        End If
    End Sub



#End Region

#Region "Trả Hàng"
    Private Sub T_TraHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_TraHang.Click
        ' Requires the return right loaded by Security from function right 126.
        If Not f_Return Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        If Not irow Is Nothing AndAlso irow.Index <> -1 Then
            Dim s_ID As String = irow.Cells("s_ID").Value
            Dim ObjectId As String = irow.Cells("ObjectId").Value
            ' When b.IsPay returns False the action stops with a message and no return form is
            ' opened.
            If Not b.IsPay(s_ID) Then
                ShowMsg("Phiếu này đã trả hết hàng.", m_MsgCaption)
                Exit Sub
            End If

            Dim frm As New frmNewOutMaintenance_Supplier
            ' The return form is preloaded with the receipt's ObjectId and s_ID; a non-empty
            ' result reloads the list.
            frm.LoadFromInMaintenance_Supplier(ObjectId, s_ID)
            Dim sReturn As String = frm.ShowDialog(False)
            If sReturn = "" Then Exit Sub
            LoadList()

        End If
    End Sub
#End Region

#Region "InPhieu"
    Private Sub ShowReport(ByVal Id As String)
        Try
            Dim clsR As New ClsReport
            Dim rpt1 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file path is built from the application startup folder, so the Reports
            ' folder tree must sit beside the executable.
            rpt1 = clsR.InitReport(Application.StartupPath & "\Reports\NghiepVu\BHBT\" & "rptInMaintenance_Supplier.rpt", True)

            ' The receipt ID is passed along with the system currency (upper-cased) and the
            ' currency and number format settings from mbc; any failure is shown via MsgBox
            ' instead of being thrown.
            clsR.SetParameter(rpt1, Id, mbc.s_SysCur.ToUpper, mbc.i_FormatCur, mbc.i_FormatNum)
            Dim frm As New FrmReport
            frm.rpt.ReportSource = rpt1
            frm.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        If irow Is Nothing Then
            Exit Sub
        ElseIf irow.Index = -1 Then
            Exit Sub
        End If
        Dim ID As String = CType(irow.Cells("s_ID").Value, String)

        ShowReport(ID)

    End Sub
#End Region


    ''' <summary>
    ''' Double-clicking a row goes straight to Edit, which performs its own permission and row
    ''' checks.
    ''' </summary>
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        Edit()
    End Sub

    Private Sub GridProduct_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridProduct.DoubleClickRow
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        If irow Is Nothing Then
            Exit Sub
        ElseIf irow.Index = -1 Then
            Exit Sub
        End If
        ' The master row's ID is taken before irow is reused for the detail row, because
        ' LoadDetail needs it to rebind the detail grid.
        Dim ParentID As String = irow.Cells("s_ID").Value.ToString
        irow = Me.GridProduct.ActiveRow
        If irow Is Nothing Then
            Exit Sub
        ElseIf irow.Index = -1 Then
            Exit Sub
        End If
        Dim Frm As New frmNoteItem
        Dim ID As String = irow.Cells("s_ID").Value.ToString
        ' The note dialog is called with 5 for a detail line here, while T_Note_Click passes 4 for
        ' the master receipt; a True result reloads the details and reselects the edited line.
        Dim rs As Boolean = Frm.Showform(5, ID, irow.Cells("Note").Value.ToString)
        If rs Then LoadDetail(ParentID, ID)
    End Sub
    Private Sub T_Note_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Note.Click
        Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        If irow Is Nothing Then
            Exit Sub
        ElseIf irow.Index = -1 Then
            Exit Sub
        End If
        Dim Frm As New frmNoteItem
        Dim ID As String = irow.Cells("s_ID").Value.ToString
        Dim rs As Boolean = Frm.Showform(4, ID, irow.Cells("Note").Value.ToString)
        ' After a note change on the master receipt, the list reloads and the same receipt is
        ' reactivated via its ID.
        If rs Then LoadList(ID)
    End Sub
End Class
