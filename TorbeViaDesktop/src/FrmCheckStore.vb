' Lets a user pick a store, browse its stock-check sessions for a date range or for all dates, and
' see per-product quantities for the chosen session. Control runs from cmbStore to cmbList to
' Grid: a store change rebuilds the session list through LoadList, and a session change refreshes
' Grid through LoadDetail, which also decides whether the increase and decrease adjustment buttons
' are enabled. Security reads the add, edit and delete rights at Load, and those rights gate both
' the toolbar tools and the context-menu items. Data is first loaded on the first Activated event,
' not at Load. The add, edit and adjustment dialogs return an ID, and a non-empty ID triggers a
' reload of the list or the detail.
Imports TorbeVia.Barcode
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Ulti
Public Class FrmCheckStore

#Region "Global Objects/Variables"
    ''' <summary>
    ''' Declared WithEvents so that its _errorRaise event reaches b__errorRaise, which shows the
    ''' message text in a critical message box.
    ''' </summary>
    Private WithEvents b As New TorbeVia.BLL.BCheckStore
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' fRe stays False until LoadStore records the starting size in dW and dH, so Resize ignores
    ''' the size events raised while the form is built and loaded.
    ''' </summary>
    Dim fRe As Boolean = False
    Dim dW, dH As Long
    ''' <summary>
    ''' Set on the first activation so that LoadStore runs once, and not every time the form regains
    ''' focus.
    ''' </summary>
    Private fLoad As Boolean = False
    ''' <summary>
    ''' The three flags hold the edit, add and delete rights set by Security; Grid_MouseDown
    ''' reapplies them to the menu items on each click, and Grid_DoubleClick checks the edit flag
    ''' before editing.
    ''' </summary>
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
#End Region
    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Ctrl+F1 only opens help topic 41; every other shortcut goes through the menu items'
    ''' PerformClick, so shortcuts and the context menu share the same handlers.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(41)
        Else
            If e.KeyCode = Keys.F3 Then
                T_Search.PerformClick()
            End If
            If e.KeyCode = Keys.Delete Then
                T_DEL.PerformClick()
            End If
            If e.KeyCode = Keys.F5 Then
                T_Refresh.PerformClick()
            End If

            If e.KeyCode = Keys.F6 Then
                T_Edit.PerformClick()
            End If

            ' F12 shows the hidden btnFix; btnFix_Click hides it again after a successful run.
            If e.KeyCode = Keys.F12 Then
                btnFix.Visible = True
            End If

            ' Ctrl combinations are checked separately from the F-key tests above; for example,
            ' Ctrl+P prints and Ctrl+L opens the language-caption editor.
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.T
                        T_Add.PerformClick()
                    Case Keys.A
                        T_SelectAll.PerformClick()
                    Case Keys.P
                        T_Print.PerformClick()
                    Case Keys.L
                        FormatLang()
                End Select
            End If
        End If
    End Sub

    Private Sub FrmCheckStore_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If fLoad Then Exit Sub
        fLoad = True
        LoadStore()
    End Sub
    ''' <summary>
    ''' Language, colour and title are set before Security runs, and all of this happens before any
    ''' data query, which waits for Activated.
    ''' </summary>
    Private Sub FrmCheckStore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LabelStatus.Text = m_strLableList
        ' When m_Lang is 1, the designer captions are used as they are; any other value replaces
        ' them through clsLang.FormatLang.
        If m_Lang <> 1 Then
            LoadLang()
        End If

        Panel1.BackColor = m_sysColor

        SetInfoTitle(Me, UltraLabel1.Text)
        Security()
    End Sub
    ''' <summary>
    ''' Only runs once fRe is True, and then keeps dW and dH equal to the last seen width and
    ''' height.
    ''' </summary>
    Private Sub FrmCheckStore_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If fRe Then
            Dim iW As Int32 = Me.Width - dW
            Dim iH As Int32 = Me.Height - dH
            dW = Me.Width
            dH = Me.Height
        End If
    End Sub
    ''' <summary>
    ''' Reads the rights for function 41. Without the read right, the form shows a refusal and
    ''' closes. Otherwise U drives edit, A drives add and D drives delete, on both the toolbar tools
    ''' and the menu items.
    ''' </summary>
    Private Sub Security()
        Dim mFuncRight As MFuncRight
        mFuncRight = getPermitFunc(m_UIDLogin, 41)
        If Not mFuncRight.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Me.Close()
            Exit Sub
        End If

        f_SecE = mFuncRight.U
        f_SecA = mFuncRight.A
        f_SecD = mFuncRight.D

        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        T_Edit.Enabled = f_SecE
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, _
                                  New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ''' <summary>
    ''' Opens a non-modal editor over the same context menu, toolbar and form that LoadLang formats.
    ''' </summary>
    Private Sub FormatLang()
        Dim tbManagerr() As UltraToolbarsManager = {tbManager}
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, tbManagerr, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#Region "Load Data Functions"
    ''' <summary>
    ''' Assigning DataSource and then Value can raise cmbStore.ValueChanged, which chains into
    ''' LoadList and from there into LoadDetail.
    ''' </summary>
    Private Sub LoadStore(Optional ByVal IDStore As String = "")
        Dim dt = getListStoreForUser()
        With cmbStore
            .DisplayMember = "s_Name" : .ValueMember = "s_ID"
            .DataSource = dt
            ' LoadStore runs on the first Activated only. The store list is read and the first
            ' store is selected unless an ID is given.
            If IDStore = "" Then
                ' With an empty store table no store is selected, and ADDITEM then refuses with a
                ' message.
                If dt.Rows.Count > 0 Then cmbStore.Value = dt.Rows(0).Item("s_ID")
            Else
                cmbStore.Value = IDStore
            End If
        End With
        ' The size is recorded after the data load, and fRe is set last, so Resize starts
        ' comparing from this point.
        dW = Me.Width
        dH = Me.Height
        fRe = True
    End Sub
    ''' <summary>
    ''' Rebuilds cmbList for the current store using the ChAll and date-range filter. It then tries
    ''' to reselect s_ID, such as an ID returned by the add or edit dialog, and otherwise activates
    ''' the first row.
    ''' </summary>
    Private Sub LoadList(ByVal s_ID As String)
        With cmbList
            .ValueMember = "s_ID" : .DisplayMember = "dt_DayMonth"
            Dim SID As String = ""
            ' With no store selected, an empty store ID is passed to b.getList.
            If Not cmbStore.Value Is Nothing Then SID = cmbStore.Value

            Dim dt As DataTable = b.getList(SID, ChAll.Checked, dtFrom.Value, dtTo.Value)
            cmbList.DataSource = dt
            If s_ID <> "" Then
                ' Single quotes are doubled so that an ID such as O'K becomes 'O''K' inside the
                ' filter expression and does not break it.
                If dt.Select("s_ID='" & s_ID.Replace("'", "''") & "'").Length > 0 Then
                    cmbList.Value = s_ID
                Else
                    If .Rows.Count > 0 Then
                        .Rows(0).Activated = True
                    Else
                        ' An empty list has no row to activate, so LoadDetail is called directly
                        ' to refresh Grid with the "--" session placeholder.
                        LoadDetail()
                    End If
                End If
            Else
                If .Rows.Count > 0 Then
                    .Rows(0).Activated = True
                Else
                    LoadDetail()
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Both adjustment buttons start disabled and are re-enabled below only when the loaded data
    ''' allows it. A missing store or session is sent as "--" rather than Nothing.
    ''' </summary>
    Private Sub LoadDetail()
        btnEditInc.Enabled = False
        btnEditDec.Enabled = False
        Dim s_Store_ID As String = "--"
        If Not cmbStore.Value Is Nothing Then s_Store_ID = cmbStore.Value
        Dim s_CheckStore_ID As String = "--"

        If Not cmbList.Value Is Nothing Then s_CheckStore_ID = cmbList.Value
        Dim dt As DataTable = b.LoadInfoProduct(s_CheckStore_ID, s_Store_ID, m_strFormatNum)
        Grid.DataSource = dt
        ' The unit dropdown GridUnit is attached to the s_Unit column only after it has a data
        ' source.
        If Not GridUnit.DataSource Is Nothing Then
            Grid.DisplayLayout.Bands(0).Columns("s_Unit").ValueList = GridUnit

        End If

        Dim info As New MLS_CheckStore
        info = b.getInfo(s_CheckStore_ID)

        Dim DRows() As DataRow
        'nếu s_ImportOther_ID="" (chưa có điều chỉnh tăng) và (hàng tồn hiện tại - hàng tồn lúc kiểm kho)<0 thì vẫn đc phép Điều chỉnh tăng
        DRows = dt.Select("f_LessThan<0")
        ' Both Select calls run on the same detail table. For example, rows with f_LessThan of -2
        ' and 3 enable both buttons, provided the info shows neither adjustment recorded. A table
        ' with only zeros leaves both disabled. And is not short-circuiting, so all three
        ' conditions are always evaluated.
        If DRows.Length > 0 And info.isEditIncrease = False And info.s_ImportOther_ID = "" Then
            btnEditInc.Enabled = True
        End If
        'nếu s_OrderOther_ID="" (chưa có điều chỉnh Giảm) và (hàng tồn hiện tại - hàng tồn lúc kiểm kho)>0 thì vẫn đc phép điều chỉnh giảm
        DRows = dt.Select("f_LessThan>0")
        If DRows.Length > 0 And info.isEditDecrease = False And info.s_OrderOther_ID = "" Then
            btnEditDec.Enabled = True
        End If
    End Sub
#End Region
#Region "Actions"
#Region "Add"
    ''' <summary>
    ''' A store must be selected first. The dialog opened with an empty ID returns the new session
    ''' ID, or an empty string, and LoadList then selects that new session.
    ''' </summary>
    Private Sub ADDITEM()
        If cmbStore.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            Return
        End If

        Dim IDCheckStore As String = ""
        Dim frm As New FrmNewCheckStore("")
        IDCheckStore = frm.ShowDialog(False)
        If IDCheckStore <> "" Then LoadList(IDCheckStore)

    End Sub
#End Region
#Region "EDIT"
    ''' <summary>
    ''' Both Nothing and an empty value are rejected. When b.IsDelete returns False, the edit is
    ''' refused before the dialog opens.
    ''' </summary>
    Private Sub EDITITEM()
        If cmbList.Value Is Nothing Then Return
        If cmbList.Value = "" Then Return
        Dim s_CheckStore_ID As String = cmbList.Value
        If b.IsDelete(s_CheckStore_ID) = False Then
            ShowMsg("Đã phát sinh điều chỉnh tăng/giảm,không thể hiệu chỉnh.", m_MsgCaption)
            Return
        End If
        Dim IDCheckStore As String = ""
        Dim frm As New FrmNewCheckStore(s_CheckStore_ID)
        IDCheckStore = frm.ShowDialog(True)
        If IDCheckStore <> "" Then LoadList(IDCheckStore)
    End Sub
#End Region
#Region "DELLETE"
    ''' <summary>
    ''' Uses the same b.IsDelete check as EDITITEM. Only a Yes answer continues; No and Cancel both
    ''' abort.
    ''' </summary>
    Private Sub DEL()
        If cmbList.Value = "" Then Return
        Dim s_CheckStore_ID As String = cmbList.Value

        If b.IsDelete(s_CheckStore_ID) = False Then
            ShowMsg("Đã phát sinh điều chỉnh tăng/giảm,không thể xóa.", m_MsgCaption)
            Return
        End If
        If m_Lang = 1 Then
            If ShowMsgYesNoCancel("Có thật sự xóa số liệu kiểm kho ngày : " & cmbList.Text & "?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Else
            If ShowMsgYesNoCancel(clsLang.getLang(m_Lang, 75) & "(" & cmbList.Text & ")", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        End If

        If b.DELDB(s_CheckStore_ID) = True Then
            Dim strResult As String = ""
            If m_Lang = 1 Then
                ' The event text uses cmbList.Text while it still shows the deleted session,
                ' before LoadList("") below moves the selection to the first remaining session.
                UpdateEvent(m_UIDLogin, "Xóa số liệu kiểm kho ngày " & cmbList.Text, TypeEvents.Delete_, strResult, "")
            Else
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 63) & "(" & cmbList.Text & ")", TypeEvents.Delete_, strResult, "")
            End If
            LoadList("")
        End If
    End Sub
#End Region
#Region "Print Report"
    ''' <summary>
    ''' Requires an active session row. The report file is loaded from the Reports folder under the
    ''' application startup path, with the upper-cased company name, store text and session date as
    ''' parameters. Any exception while building or showing it produces only the generic error
    ''' message.
    ''' </summary>
    Private Sub ViewReport()
        If cmbList.ActiveRow Is Nothing Then Return

        Dim bReport As New B_Report
        Dim dt As DataTable = bReport.prtCheckStore(m_CPUID, cmbStore.Value, "", CDate(cmbList.ActiveRow.Cells("dt_DayMonth").Value), B_Report.DefaultUnit.Box)
        Try
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim cls As New ClsReport
            rpt = cls.InitReport(Application.StartupPath + "\Reports\BaoCaoTongHop\BaoCaoKhoHang\rptCheckStore.rpt", True)
            cls.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, cmbStore.Text, cmbList.ActiveRow.Cells("dt_DayMonth").Value, m_CPUID, mbc.i_FormatNum)
            Dim dispFrm As New FrmReport
            dispFrm.rpt.ReportSource = rpt
            dispFrm.Show()
        Catch ex As Exception
            MsgBox(My.Resources.ResBMS.Errors)
        End Try
    End Sub
#End Region
#End Region
#Region "Grid/List/Object"

    ''' <summary>
    ''' Hides every column and then shows only s_Name and s_Store_ID, so both columns must exist in
    ''' the store table or Item will throw.
    ''' </summary>
    Private Sub cmbStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStore.InitializeLayout
        For k = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(k).Hidden = True
        Next
        With e.Layout.Bands(0).Columns
            .Item("s_Name").Hidden = False
            .Item("s_Store_ID").Hidden = False
        End With
        cmbStore.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cmbStore.DisplayLayout.Bands(0).Columns("s_Store_ID").PerformAutoResize(4)
    End Sub



    ''' <summary>
    ''' Any store change resets the session list to its first entry, because no ID is passed.
    ''' </summary>
    Private Sub cmbStore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStore.ValueChanged
        LoadList("")
    End Sub

    ''' <summary>
    ''' Only the session date and the note stay visible; the date uses day/month order with 24-hour
    ''' time.
    ''' </summary>
    Private Sub cmbList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbList.InitializeLayout
        For k = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(k).Hidden = True
        Next
        With e.Layout.Bands(0).Columns
            .Item("dt_DayMonth").Hidden = False
            .Item("dt_DayMonth").Format = "d/M/yy HH:mm"
            .Item("s_Note").Hidden = False
        End With
        cmbList.DisplayLayout.Bands(0).Columns("dt_DayMonth").PerformAutoResize(4)
        cmbList.DisplayLayout.Bands(0).Columns("s_Note").PerformAutoResize(4)
    End Sub
    Private Sub cmbList_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbList.ValueChanged
        LoadDetail()
    End Sub
    ''' <summary>
    ''' The grid's own error is suppressed, the user sees a message instead, and the cell goes back
    ''' to its previous value.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
        e.RestoreOriginalValue = True

    End Sub
    ''' <summary>
    ''' Filters GridUnit's table to the active row's s_Product_ID, so the unit dropdown lists only
    ''' that product's units; quotes are doubled as in LoadList.
    ''' </summary>
    Private Sub Grid_BeforeCellActivate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles Grid.BeforeCellActivate
        Dim dt As DataTable = CType(GridUnit.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub

        Dim DR As UltraGridRow = Grid.ActiveRow
        If DR Is Nothing Then Exit Sub
        If DR.Index = -1 Then Exit Sub
        dt.DefaultView.RowFilter = "s_Product_ID='" & DR.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "'"
    End Sub
    Private fGrid As Boolean = False
    ''' <summary>
    ''' InitializeLayout fires again on each DataSource assignment in LoadDetail, so fGrid limits
    ''' the colour, saved-layout and number-format setup to the first time.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub

        fGrid = True

        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Name, Grid, m_Lang)
        Dim i As Int32
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        Next

        With e.Layout.Bands(0).Columns
            .Item("f_Qty").Format = m_strFormatNum
            .Item("f_QtyRecords").Format = m_strFormatNum
            .Item("f_LessThan").Format = m_strFormatNum
            .Item("f_InstockCurrent").Format = m_strFormatNum
        End With
    End Sub
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.F Then
                Dim frm As New Ulti.FrmFind(Grid, m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The extra ByRef fExit lets Grid_DoubleClick reuse this hit test. Each click first restores
    ''' the menu items from the permission flags. A right click on empty space disables edit, delete
    ''' and print, and also select-all and search when the grid is empty. A right click on a data
    ''' row activates it before ctMenu appears at the cursor.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        T_Add.Enabled = f_SecA : T_Edit.Enabled = f_SecE
        T_DEL.Enabled = f_SecD : T_SelectAll.Enabled = True : T_Refresh.Enabled = True
        T_Layout.Enabled = True : T_Search.Enabled = True : T_Print.Enabled = True

        Dim element As UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If element Is Nothing Then Exit Sub
        Dim dr As UltraGridRow = CType(element.GetContext(GetType(UltraGridRow)), UltraGridRow)

        If e.Button <> Windows.Forms.MouseButtons.Right Then
            If Not Grid.Selected Is Nothing AndAlso Grid.Selected.Rows.Count > 1 Then Grid.Selected.Rows.Clear()
            If dr Is Nothing Then fExit = True : Exit Sub
            If dr.Index = -1 Then fExit = True : Exit Sub
        Else
            If dr Is Nothing OrElse dr.Index = -1 Then
                fExit = True
                T_Edit.Enabled = False : T_DEL.Enabled = False : T_Print.Enabled = False
                If Grid.Rows.Count < 1 Then
                    T_SelectAll.Enabled = False : T_Search.Enabled = False
                End If
            Else
                If dr.IsDataRow = False Then Exit Sub

                If Not Grid.Selected Is Nothing Then Grid.Selected.Rows.Clear()
                dr.Activated = True
            End If

            ctMenu.Show(Grid, New Point(e.X, e.Y))
        End If
    End Sub
    ''' <summary>
    ''' fExit becomes True when the click is not over a data row, so editing starts only from a row.
    ''' EDITITEM edits the session selected in cmbList, not the grid row.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.DoubleClick
        If Not f_SecE Then Exit Sub
        Dim fExit As Boolean = False
        Grid_MouseDown(sender, e, fExit)
        If fExit = True Then Exit Sub
        EDITITEM()
    End Sub
    Private Sub GridUnit_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

#End Region
#Region "Menus"
    Private Sub T_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub
    Private Sub T_Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        EDITITEM()
    End Sub
    Private Sub T_DEL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub
    Private Sub T_Search_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim frm As New Ulti.FrmFind(Grid, m_Lang)
        frm.ShowDialog()
    End Sub
    Private Sub T_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadDetail()
    End Sub
    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
    Private Sub T_Layout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim frm As New FrmFormatUltraGrid(Name, Grid, m_Lang)
        frm.ShowDialog()
    End Sub
    Private Sub T_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub
    ''' <summary>
    ''' Toolbar keys call the same routines as the menu items; printing goes through T_Print so that
    ''' both paths end in ViewReport.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd"
                ADDITEM()
            Case "btnDel"
                DEL()
            Case "btnEdit"
                EDITITEM()
            Case "btnPrint"
                T_Print.PerformClick()
        End Select
    End Sub

#End Region

#Region "Controls"
    ''' <summary>
    ''' The label text itself holds the toggle state. If a translation changed the text, the first
    ''' click takes the Else branch and sets the display back to s_Name.
    ''' </summary>
    Private Sub LinkLBKhoHang_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLBKhoHang.LinkClicked
        If LinkLBKhoHang.Text = "Kho hàng" Then
            LinkLBKhoHang.Text = "Mã kho"
            cmbStore.DisplayMember = "s_Store_ID"
        Else
            LinkLBKhoHang.Text = "Kho hàng"
            cmbStore.DisplayMember = "s_Name"

        End If
    End Sub
    ''' <summary>
    ''' Checks the read right of function 109, then requires a selected store and session. It passes
    ''' Grid, the session date, the session ID and the store ID to the import dialog. A non-empty
    ''' returned ID reloads the detail, which re-evaluates both adjustment buttons.
    ''' </summary>
    Private Sub btnEditInc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditInc.Click
        'Photr Quyen dung chung voi quyen 'Nhap khac'(109)
        Dim mFuncRight As MFuncRight
        mFuncRight = getPermitFunc(m_UIDLogin, 109)
        If Not mFuncRight.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If cmbList.DataSource Is Nothing Then Exit Sub
        If cmbList.SelectedRow Is Nothing Then Exit Sub
        If cmbStore.Value Is Nothing Then
            ShowMsgMultiLang("Chọn kho hàng", 427)
            cmbStore.Focus() : Exit Sub
        End If
        If cmbList.Value Is Nothing Then
            ShowMsgMultiLang("Chọn kỳ kiểm kho!", 433)
            cmbList.Focus() : Exit Sub
        End If
        Dim s_CheckStore_ID As String = cmbList.Value
        Dim p_ID As String = cmbStore.Value
        Dim dtBanKiem As Date = cmbList.SelectedRow.Cells("dt_DayMonth").Value 'ngay kiểm kho

        Dim frm As New FrmNewOtherImport
        frm.AddProFromCheckStore(Grid, dtBanKiem, s_CheckStore_ID, p_ID)
        Dim IDReturn As String = frm.ShowDialog
        If IDReturn <> "" Then LoadDetail()
    End Sub
    ''' <summary>
    ''' Mirrors btnEditInc_Click, but uses the right of function 110 and the order dialog, opened
    ''' with ShowDialog(False).
    ''' </summary>
    Private Sub btnEditDec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditDec.Click
        Dim mFuncRight As MFuncRight
        mFuncRight = getPermitFunc(m_UIDLogin, 110)
        If Not mFuncRight.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If cmbList.DataSource Is Nothing Then Exit Sub
        If cmbList.SelectedRow Is Nothing Then Exit Sub

        If cmbStore.Value Is Nothing Then
            ShowMsgMultiLang("Chọn kho hàng", 427)
            cmbStore.Focus() : Exit Sub
        End If
        If cmbList.Value Is Nothing Then
            ShowMsgMultiLang("Chọn kỳ kiểm kho!", 433)
            cmbList.Focus() : Exit Sub
        End If
        Dim s_CheckStore_ID As String = cmbList.Value
        Dim p_ID As String = cmbStore.Value
        Dim dtBanKiem As Date = cmbList.SelectedRow.Cells("dt_DayMonth").Value 'ngay kiểm kho

        Dim frm As New FrmNewOtherOrder
        frm.AddProFromCheckStore(Grid, dtBanKiem, s_CheckStore_ID, p_ID)
        Dim IDReturn As String = frm.ShowDialog(False)
        If IDReturn <> "" Then LoadDetail()
    End Sub

    ''' <summary>
    ''' On success, shows a completion message, hides the button again until the next F12, and
    ''' reloads the detail.
    ''' </summary>
    Private Sub btnFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFix.Click
        If cmbStore.Value Is Nothing Then Exit Sub
        If cmbList.Value Is Nothing Then Exit Sub
        If b.Update_for_ObjectOld(cmbList.Value, CDate(cmbList.ActiveRow.Cells("dt_DayMonth").Value), cmbStore.Value) = True Then
            ShowMsgInfoMultiLang("Đã thực thi xong!", 688)
            btnFix.Visible = False
            LoadDetail()
        End If
    End Sub

    ''' <summary>
    ''' Export only runs once Grid has been bound by LoadDetail.
    ''' </summary>
    Private Sub T_ExportList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ExportList.Click
        If Grid.DataSource Is Nothing Then Exit Sub

        ExportExcel(Grid, "")
    End Sub

    ''' <summary>
    ''' Ticking ChAll disables both date pickers, and each change of the box rebuilds the session
    ''' list.
    ''' </summary>
    Private Sub ChAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAll.CheckedChanged
        dtFrom.Enabled = Not ChAll.Checked : dtTo.Enabled = Not ChAll.Checked
        LoadList("")
    End Sub

    ''' <summary>
    ''' Rebuilds the session list with the current store and date filter, then selects the first
    ''' session.
    ''' </summary>
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        LoadList("")
    End Sub

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region
End Class
