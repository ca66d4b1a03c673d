' Lists maintenance receipts with a detail grid of their items, filtered by the time and state
' combos, date range, phone, serial and Emei text boxes. LoadList fills the main grid from the
' business object b and colours rows by iState. Activating a row fills GridProduct through
' LoadDetail. Toolbar buttons, shortcut keys and the context menu all end in the T_* menu items,
' which add, edit, delete, print, note, change state or start a return. After each change they
' reload the list, and fPageLoad, fDeleting and fConfirm gate those reloads and confirmations.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Public Class frmInMaintenance
    ''' <summary>
    ''' Business object for this form; its _errorRaise event is shown to the user by b__errorRaise.
    ''' </summary>
    Dim WithEvents b As B_InMaintenance = New B_InMaintenance()
    Private clsuf As ClsFormatUltraGrid = New ClsFormatUltraGrid()
    Private WithEvents cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Private WithEvents cboState As Infragistics.Win.UltraWinToolbars.ComboBoxTool

    ''' <summary>
    ''' Stays False until frm_Load has set the combo indexes, so the ToolValueChanged handlers do
    ''' not reload while the form is still loading.
    ''' </summary>
    Private fPageLoad As Boolean = False
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    ''' <summary>
    ''' Permission for creating returns, taken from the second permission check in Security.
    ''' </summary>
    Private f_Return As Boolean = False
    ''' <summary>
    ''' One-time guards for the InitializeLayout handlers, which run again on each rebinding of a
    ''' grid's DataSource.
    ''' </summary>
    Private fGrid As Boolean = False
    Private fGridProduct As Boolean = False
    ''' <summary>
    ''' Set once frmConfirm succeeds and never cleared, so later state changes on this form skip the
    ''' confirmation.
    ''' </summary>
    Private fConfirm As Boolean = False
    ''' <summary>
    ''' True while a multi-row delete runs, so Activated does not reload the grid while its message
    ''' boxes close.
    ''' </summary>
    Private fDeleting As Boolean = False
#Region "------Load forms------------------------"

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
    Private Sub Security()
        ' Maps the U, A and D flags of function 161 to edit, add and delete, and enables the
        ' toolbar buttons and menu items to match.
        Dim p As MFuncRight = getPermitFunc(m_UIDLogin, 161)
        f_SecE = p.U
        f_SecA = p.A
        f_SecD = p.D

        tbManager.Tools.Item("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools.Item("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools.Item("btnDel").SharedProps.Enabled = f_SecD

        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD

        ' Only the A flag of function 124 is used. When it is false, T_TraHang is hidden, and
        ' nothing here shows it again.
        p = getPermitFunc(m_UIDLogin, 124)
        f_Return = p.A
        If p.A = False Then
            T_TraHang.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Runs on every activation outside a multi-row delete, so the list reloads after any dialog
    ''' or other window returns focus. Security runs after the reload and resets the toolbar and
    ''' menu flags.
    ''' </summary>
    Private Sub frmInMaintenance_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If fDeleting Then Return
        LoadList()
        Security()
    End Sub
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 refreshes, Ctrl+V opens the layout editor and Ctrl+A selects all, each by clicking
        ' the matching menu item so the same handler runs.
        If e.KeyCode = Keys.F5 Then
            T_Refresh.PerformClick()
        End If

        If e.Control Then
            Select Case e.KeyCode
                Case Keys.V
                    T_Layout.PerformClick()
                Case Keys.A
                    T_SelectAll.PerformClick()
            End Select
        End If

    End Sub
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, UltraLabel1.Text)
        UltraLabel2.Text = m_strLableList

        cboTime = CType(Me.tbManager.Tools("cboTime"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        cboState = CType(Me.tbManager.Tools("cboState"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)

        ' Setting these indexes raises ToolValueChanged, which returns early because fPageLoad is
        ' still False. The first data load comes from Activated.
        cboTime.SelectedIndex = 1
        cboState.SelectedIndex = 5

        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Colours each main-grid row by iState: 1 red, 2 brown, 3 blue, 4 green. State 0 and any other
    ''' value keep the default colour.
    ''' </summary>
    Private Sub filter()
        If Not Me.Grid.DataSource Is Nothing AndAlso Me.Grid.Rows.Count > 0 Then
            Dim r As UltraGridRow
            Dim rowEnumerator As RowEnumerator = Me.Grid.Rows.GetEnumerator
            While rowEnumerator.MoveNext
                r = rowEnumerator.Current
                Select Case CType(r.Cells("iState").Value, Integer)
                    Case 0
                        '//Nothing
                    Case 1
                        r.Appearance.ForeColor = Color.Red
                    Case 2
                        r.Appearance.ForeColor = Color.Brown
                    Case 3
                        r.Appearance.ForeColor = Color.Blue
                    Case 4
                        r.Appearance.ForeColor = Color.Green
                End Select
                r.Update()
            End While
        End If
    End Sub

    ''' <summary>
    ''' Hides every column of the dropdown's first band and then shows only "name".
    ''' </summary>
    Private Sub cboChinhanh_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("name").Hidden = False
    End Sub

    Private Sub cboChinhanh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Ignores value changes raised before the form finishes loading.
        If Not fPageLoad Then
            Return
        End If
        LoadList()
    End Sub
#End Region
    ''' <summary>
    ''' Rebinds the main grid with the current filters and the value of m_Machinhanh, then recolours
    ''' the rows. If s_ID matches a row, that row is activated and the method returns. If no row
    ''' matches, the first row is activated. With no rows at all, the detail grid is cleared.
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "")
        Dim MaPhanquyen As Integer = m_Machinhanh

        Grid.DataSource = b.getList(cboTime.SelectedIndex, cboState.SelectedIndex, dtFrom.Value, dtTo.Value, txtPhone.Text, txtSerial.Text, txtEmei.Text, MaPhanquyen)
        filter()
        If s_ID <> "" Then
            Dim r As UltraGridRow
            Dim rowEnumerator As RowEnumerator = Me.Grid.Rows.GetEnumerator
            While rowEnumerator.MoveNext
                r = rowEnumerator.Current
                If r.Cells("s_ID").Value.ToString = s_ID Then
                    r.Activated = True
                    Return
                End If
            End While
        End If
        If Me.Grid.Rows.Count > 0 Then
            ' Activating a row lets Grid_AfterRowActivate load its details, so the detail grid is
            ' filled without calling LoadDetail here.
            Me.Grid.Rows(0).Activate()
        Else
            LoadDetail("")
        End If
    End Sub

    ''' <summary>
    ''' With an empty ID, an empty typed list is bound so GridProduct keeps its columns but shows no
    ''' rows. Afterwards the detail row whose s_ID equals the given s_ID is activated. The default
    ''' empty s_ID matches only a row whose s_ID text is empty.
    ''' </summary>
    Private Sub LoadDetail(ByVal ID As String, Optional ByVal s_ID As String = "")
        If ID <> "" Then
            Me.GridProduct.DataSource = b.getInfoDetail(ID)
        Else
            Me.GridProduct.DataSource = New List(Of MPr_InMaintenance_Detail)
        End If
        Dim row As UltraGridRow
        Dim rowEnumerator As RowEnumerator = Me.GridProduct.Rows.GetEnumerator
        While rowEnumerator.MoveNext
            row = rowEnumerator.Current
            If row.Cells("s_ID").Value.ToString = s_ID Then
                row.Activated = True
                Return
            End If
        End While
    End Sub

    Public Sub ADDNew()
        ' Returns without any message when the user lacks add permission.
        If Not f_SecA Then Return

        Dim f As frmNewInMaintenance = New frmNewInMaintenance()
        ' The dialog returns the saved id, or an empty string when nothing was saved.
        Dim id As String = f.ShowDialog(False)
        If id <> "" Then
            LoadList()
        End If
    End Sub

    Private Sub Edit()
        If Not f_SecE Then Return

        Dim row As UltraGridRow
        row = Me.Grid.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then Return

        Dim ID As String = CType(row.Cells("s_ID").Value, String)
        Dim NumberId As String = CType(row.Cells("NumberId").Value, String)

        ' When IsDelete reports the receipt blocked, a message is shown and the dialog still
        ' opens, but with fAllowSAVE False.
        Dim fDel As Boolean = True

        If Not b.IsDelete(ID) Then
            If Not b.IsDelete(ID) Then
                fDel = False
                ShowMsg("Phiếu: " + NumberId + " có phát sinh trả hàng,không thể hiệu chỉnh.", m_MsgCaption)
            End If
        End If
        Dim f As frmNewInMaintenance = New frmNewInMaintenance()
        f.fAllowSAVE = fDel
        f.LoadInfo(ID)
        ' A non-empty id means the receipt was saved, so the list reloads and reselects it by that
        ' id.
        Dim savedId As String = f.ShowDialog(True)
        If savedId <> "" Then
            LoadList(savedId)
        End If
    End Sub

    Public Sub DEL()
        If Not f_SecD Then Return
        Dim row As UltraGridRow = Me.Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Return
        ' Group-by rows carry no receipt cells, so deleting from one is refused.
        If row.IsGroupByRow = True Then Return

        Dim ID As String = ""
        Dim NumberId As String = ""
        Dim s_ID As String = ""
        Try
            ' With several rows selected, the user confirms once for the whole count. Each receipt
            ' is then checked and deleted in turn. The grid is reloaded only after the loop, so
            ' Selected.Rows keeps its indexes during deletion.
            If Me.Grid.Selected.Rows.Count > 1 Then
                Dim mdel As String = m_PathDelFirst + CStr(Me.Grid.Selected.Rows.Count) + m_PathDelLast
                ' Set before the first message box so that Activated skips its reload until
                ' Finally clears the flag.
                fDeleting = True
                If ShowMsgYesNoCancel(mdel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Return
                Dim i As Integer
                For i = 0 To Me.Grid.Selected.Rows.Count - 1

                    ID = CStr(Me.Grid.Selected.Rows(i).Cells("s_ID").Value)
                    NumberId = CStr(Me.Grid.Selected.Rows(i).Cells("NumberId").Value)

                    If Not b.IsDelete(ID) Then
                        ' For a blocked receipt, Yes skips it and moves on, and No jumps to tt,
                        ' leaving the remaining selected rows untouched. LoadList then still runs.
                        If ShowMsgYesNo("Phiếu: " + NumberId + " có phát sinh trả hàng,không thể xóa.Tiếp tục hay dừng lại?", m_MsgCaption) = Windows.Forms.DialogResult.No Then
                            GoTo tt
                        End If
                        Continue For
                    End If

                    ' Stops at the first failed delete, reloading so rows already deleted
                    ' disappear. Finally still resets fDeleting.
                    If Not b.DeleteDB(ID) Then
                        ShowMsg(m_DelError, m_MsgCaption)
                        LoadList()
                        Return
                    End If
                    ' Each successful delete is written to the event log with the receipt's
                    ' NumberId.
                    UpdateEvent(m_UIDLogin, "Xóa phiếu tiếp nhận số '" + NumberId + "'", TypeEvents.Delete, "", "")
                Next
tt:
            Else
                ID = CStr(row.Cells("s_ID").Value)
                NumberId = CStr(row.Cells("NumberId").Value)

                ' The single-row path checks for returns before asking for confirmation, so a
                ' blocked receipt never reaches the yes/no prompt.
                If Not b.IsDelete(ID) Then
                    ShowMsg("Phiếu: " + NumberId + " có phát sinh trả hàng,không thể xóa.", m_MsgCaption)
                    Return
                End If

                If ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Return

                If Not b.DeleteDB(ID) Then
                    ShowMsg(m_DelError, m_MsgCaption)
                    Return
                End If
                UpdateEvent(m_UIDLogin, "Xóa phiếu tiếp nhận số '" + NumberId + "'", TypeEvents.Delete, "", "")
            End If

            LoadList()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            fDeleting = False
        End Try
    End Sub
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Dim row As UltraGridRow
        row = Me.Grid.ActiveRow
        Dim ID As String = ""
        ' A missing or non-data row passes an empty ID, which clears the detail grid.
        If Not row Is Nothing AndAlso row.Index <> -1 Then
            ID = row.Cells("s_ID").Value.ToString
        End If
        LoadDetail(ID)
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick

    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then T_DEL.PerformClick()
        ' The Apps key opens the context menu at a fixed screen position of 500, 500 rather than
        ' at the selected row.
        If e.KeyCode = Keys.Apps Then ctMenu.Show(500, 500)
    End Sub

    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        ' Re-enables the general items and disables every state item, then enables the state items
        ' allowed for the clicked row. Edit, add, delete and return still run their own permission
        ' checks when clicked.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Return
        T_Add.Enabled = True
        T_Edit.Enabled = True
        T_DEL.Enabled = True
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True

        T_UpdateState.Enabled = True
        T_StateTiepNhan.Enabled = False
        T_StateSuaChua.Enabled = False
        T_SateHoanThanh.Enabled = False
        T_TraHang.Enabled = False

        Dim u As Infragistics.Win.UIElement
        Dim row As UltraGridRow
        u = Me.Grid.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
        ' Finds the grid row under the mouse pointer. A click on empty space, a header or a
        ' group-by row fails the test below.
        row = CType(u.GetContext(GetType(UltraGridRow)), UltraGridRow)

        If row IsNot Nothing AndAlso row.IsDataRow AndAlso row.Index <> -1 Then
            GoTo tt
        End If

        ' With no data row under the pointer, only the edit and delete items are disabled here,
        ' plus select-all and search when the grid is empty. The menu is then shown.
        T_Edit.Enabled = False
        T_DEL.Enabled = False

        If Me.Grid.Rows.Count < 1 Then
            T_SelectAll.Enabled = False
            T_Search.Enabled = False
        End If

        GoTo t4
tt:
        ' Each state enables the other states it can move to and, except state 3, the return item.
        ' For example, iState 1 enables T_StateTiepNhan and T_SateHoanThanh but not
        ' T_StateSuaChua. States 3 and 4 disable T_UpdateState.
        Select Case CInt(row.Cells("iState").Value)
            Case 0
                T_StateSuaChua.Enabled = True
                T_SateHoanThanh.Enabled = True
                T_TraHang.Enabled = True
            Case 1
                T_StateTiepNhan.Enabled = True
                T_SateHoanThanh.Enabled = True
                T_TraHang.Enabled = True
            Case 2
                T_StateTiepNhan.Enabled = True
                T_StateSuaChua.Enabled = True
                T_TraHang.Enabled = True
            Case 3
                T_UpdateState.Enabled = False
            Case 4
                T_UpdateState.Enabled = False
                T_TraHang.Enabled = True
        End Select

        ' Makes the clicked row the active one so the menu actions, which read Grid.ActiveRow,
        ' apply to it.
        row.Activated = True
        row.Selected = True
t4:
        ctMenu.Show(Grid, New System.Drawing.Point(e.X, e.Y))
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid = True Then Return
        fGrid = True

        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Me.Grid, m_Lang)
    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDNew()
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        Edit()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim findForm As FrmFind
        findForm = New FrmFind(Grid, m_Lang)
        findForm.ShowDialog()
    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim frmLayout As FrmFormatUltraGrid
        frmLayout = New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        frmLayout.ShowDialog()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub

    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim key As String
        key = CType(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key
        If key = "bntRefresh" Then
            LoadList()
        ElseIf key = "btnAdd" Then
            T_Add.PerformClick()
        ElseIf key = "btnEdit" Then
            T_Edit.PerformClick()
        ElseIf key = "btnDel" Then
            T_DEL.PerformClick()
        End If
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct = True Then Return
        fGridProduct = True

        ' Shows the Total column and formats it with grouping and up to two decimals, for example
        ' 1234567.5 as 1,234,567.5. FormatGridFromDB runs after this.
        e.Layout.Bands(0).Columns("Total").Hidden = False
        e.Layout.Bands(0).Columns("Total").Header.Caption = "Tổng tiền"
        e.Layout.Bands(0).Columns("Total").Format = "#,##0.##"

        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Me.GridProduct, m_Lang)
    End Sub

    Private Sub GridProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyUp
        ' Ctrl+Z on the detail grid opens the layout editor for GridProduct under this form's
        ' name.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frmLayout As FrmFormatUltraGrid
            frmLayout = New FrmFormatUltraGrid(Me.Name, Me.GridProduct, m_Lang)
            frmLayout.ShowDialog()
        End If
    End Sub


    Private Sub cboTime_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboTime.ToolValueChanged
        If Not fPageLoad Then Return
        ' Index 7 opens FrmSelectTime with the current dtFrom and dtTo values before the reload.
        My.Settings.Save()
        If cboTime.SelectedIndex = 7 Then
            Dim frm As FrmSelectTime = New FrmSelectTime(Me.dtFrom.Value, Me.dtTo.Value)
            Dim f As Boolean = False
            frm.ShowDialog(Me.dtFrom.Value, Me.dtTo.Value, f)
        End If
        LoadList()
    End Sub
    Private Sub cboState_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboState.ToolValueChanged
        If Not fPageLoad Then Return
        My.Settings.Save()
        LoadList()
    End Sub

    ''' <summary>
    ''' Moves a receipt to state 0. Rows already at 0 are left unchanged. Any other state needs a
    ''' confirmation, asked at most once per form while fConfirm stays True.
    ''' </summary>
    Private Sub T_StateTiepNhan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_StateTiepNhan.Click
        Dim row As UltraGridRow = Me.Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Return

        Dim s_ID As String = CStr(row.Cells("s_ID").Value)
        Dim iState As Integer = CInt(row.Cells("iState").Value)

        If iState > 0 Then
            If fConfirm = False Then
                Dim frm As frmConfirm = New frmConfirm
                fConfirm = frm.ShowForm(m_UIDLogin)
                If fConfirm = False Then Exit Sub
            End If

            If b.UpdateState(s_ID, 0) Then
                LoadList()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Moves a receipt to state 1. A confirmation is asked only when the current state is not 0.
    ''' </summary>
    Private Sub T_StateSuaChua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_StateSuaChua.Click
        Dim row As UltraGridRow = Me.Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Return

        Dim s_ID As String = CStr(row.Cells("s_ID").Value)
        Dim iState As Integer = CInt(row.Cells("iState").Value)

        If iState <> 0 Then
            If fConfirm = False Then
                Dim frm As frmConfirm = New frmConfirm
                fConfirm = frm.ShowForm(m_UIDLogin)
                If fConfirm = False Then Exit Sub
            End If
        End If

        If b.UpdateState(s_ID, 1) Then
            LoadList()
        End If
    End Sub

    ''' <summary>
    ''' Moves a receipt to state 2. A confirmation is asked only when the current state is 3.
    ''' </summary>
    Private Sub T_SateHoanThanh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SateHoanThanh.Click
        Dim row As UltraGridRow = Me.Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Return

        Dim s_ID As String = CStr(row.Cells("s_ID").Value)
        Dim iState As Integer = CInt(row.Cells("iState").Value)

        If iState = 3 Then 'Đã trả hàng
            If fConfirm = False Then
                Dim frm As frmConfirm = New frmConfirm
                fConfirm = frm.ShowForm(m_UIDLogin)
                If fConfirm = False Then Exit Sub
            End If

        End If

        If b.UpdateState(s_ID, 2) Then
            LoadList()
        End If
    End Sub

    Private Sub T_TraHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_TraHang.Click
        ' The flag comes from Security, so the check holds even when the item is reached while
        ' hidden.
        If f_Return = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Return
        End If

        Dim row As UltraGridRow = Me.Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Return

        Dim s_ID As String = CStr(row.Cells("s_ID").Value)
        Dim ObjectId As String = CStr(row.Cells("ObjectId").Value)
        ' When IsPay is false, a message that the receipt is fully returned is shown instead of
        ' opening the return form.
        If Not b.IsPay(s_ID) Then
            ShowMsg("Phiếu này đã trả hết hàng.", m_MsgCaption)
            Return
        End If

        Dim f As frmNewOutMaintenance = New frmNewOutMaintenance()

        ' The return form is preloaded from this receipt's ObjectId and s_ID. A non-empty id from
        ' ShowDialog means a return was saved.
        f.LoadFromInMaintenance(ObjectId, s_ID)
        Dim iD As String = f.ShowDialog(False)

        If iD <> "" Then
            LoadList()
        End If
    End Sub

    ''' <summary>
    ''' Loads the report file from the Reports folder under the startup path. It passes the receipt
    ''' id and the currency and number formats as parameters and shows the report in a non-modal
    ''' viewer. Any exception is shown in a message box.
    ''' </summary>
    Private Sub ShowReport(ByVal Id As String)
        Try

            Dim rpt As ClsReport = New ClsReport

            Dim rdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rdoc = rpt.InitReport(Application.StartupPath & "\Reports\NghiepVu\BHBT\rptInMaintenance.rpt", True)

            rpt.SetParameter(rdoc, Id, mbc.s_SysCur.ToUpper, mbc.i_FormatCur, mbc.i_FormatNum)
            Dim _frm As FrmReport = New FrmReport
            _frm.rpt.ReportSource = rdoc
            _frm.Show()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        Dim row As UltraGridRow = Me.Grid.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then Return

        Dim s_ID As String = CStr(row.Cells("s_ID").Value)
        ShowReport(s_ID)
    End Sub

    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        Edit()
    End Sub

    Private Sub GridProduct_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridProduct.DoubleClickRow
        ' The main grid's active row supplies the receipt id needed to reload the details after
        ' the note is saved.
        Dim row As UltraGridRow = Me.Grid.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then Return

        Dim ID As String = row.Cells("s_ID").Value.ToString()

        row = Me.GridProduct.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then Return
        Dim f As frmNoteItem = New frmNoteItem()
        Dim s_ID As String = row.Cells("s_ID").Value.ToString()
        ' Passes 1 with the detail row's s_ID and current note. T_Note passes 0 with the receipt's
        ' s_ID. On success the details reload and the edited row is reactivated.
        Dim result As Boolean = f.Showform(1, s_ID, row.Cells("Note").Value.ToString())
        If (result) Then
            LoadDetail(ID, s_ID)
        End If
    End Sub

    Private Sub T_Note_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Note.Click
        Dim row As UltraGridRow = Me.Grid.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then Return
        Dim f As frmNoteItem = New frmNoteItem()
        Dim iD As String = row.Cells("s_ID").Value.ToString()
        Dim result As Boolean = f.Showform(0, iD, row.Cells("Note").Value.ToString())
        If (result) Then
            ' Reloads with the receipt's id so the same row stays active after its note changes.
            LoadList(iD)
        End If
    End Sub

    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadList()
    End Sub
End Class
