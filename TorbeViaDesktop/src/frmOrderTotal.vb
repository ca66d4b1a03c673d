' Lists summary orders for a chosen time filter in a master grid, and shows the detail rows of the
' active summary row in a second grid. Loadlist rebinds Grid and can re-activate a given ID.
' Activating a row then feeds LoadDetail. Add, view, edit, delete and print run from the toolbar,
' the context menu, double-click and shortcuts; the dialog forms they open return an ID that
' drives the reload. Security sets the permission flags and button states on each load and
' activation, and Grid_MouseDown reapplies those flags to the context-menu items on every press.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.Ulti
Public Class frmOrderTotal
    Private WithEvents b As New BOrderTotal
    ''' <summary>
    ''' Assigned in frmOrderTotal_Load; until then Loadlist returns without loading anything.
    ''' </summary>
    Dim cboTime As ComboBoxTool
    ''' <summary>
    ''' Shared by Loadlist and FindItem to signal that the wanted ID was found and activated, so the
    ''' recursive search can stop.
    ''' </summary>
    Dim fFinish As Boolean = False
    Dim fDeleting As Boolean = False
    ''' <summary>
    ''' Set on the first InitializeLayout of each grid, so formatting from the database is applied
    ''' once per form instance and not again on every rebind of DataSource.
    ''' </summary>
    Dim fGrid As Boolean = False
    Private fGridProduct As Boolean = False

    ''' <summary>
    ''' Filled by Security from permission function 69 (update, add, delete); f_SecDIncome comes
    ''' from function 32.
    ''' </summary>
    Dim f_SecE As Boolean = False 'Hieu Chỉnh
    Dim f_SecA As Boolean = False 'Thêm mới
    Dim f_SecD As Boolean = False 'Xóa
    Dim f_SecDIncome As Boolean = False 'Xem Doanh thu
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Rights are re-read on each activation, so changed rights take effect when the user
        ' returns to the form; the list reloads too, except while DEL has its confirmation open.
        Security()
        If Not fDeleting Then Loadlist("")

    End Sub

    Private Sub frmOrderTotal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 is checked first and returns, so that press never reaches the other key checks.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(69)
            Exit Sub
        End If

        ' F6 edits only when the toolbar Edit button is enabled, which Security ties to the update
        ' right.
        If e.KeyCode = Keys.F6 And tbManager.Tools("btnEdit").SharedProps.Enabled = True Then
            EDITITEM()
        End If
        If e.KeyCode = Keys.F3 Then
            T_Search.PerformClick()
        End If
        If e.KeyCode = Keys.F5 Then
            T_Refresh.PerformClick()
        End If
        If e.KeyCode = Keys.Delete Then
            T_DEL.PerformClick()
        End If
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.T   ' Them Moi ( Ctrl + T)
                    T_Add.PerformClick()
                Case Keys.X ' View -> Edit ( Ctrl + X)
                    T_View.PerformClick()
                Case Keys.P
                    T_Print.PerformClick()
                Case Keys.A
                    T_SelectAll.PerformClick()
                Case Keys.L
                    FormatLang()

            End Select
        End If
    End Sub
    Private Sub frmOrderTotal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Security()
        ' The combo must be taken before Loadlist can load anything; index 1 is selected when
        ' mbc.isShowAll is True, otherwise index 0.
        cboTime = CType(tbManager.Toolbars("Menu").Tools("cboTime"), ComboBoxTool)
        SetFilterTime(cboTime)
        If mbc.isShowAll = True Then
            cboTime.SelectedIndex = 1
        Else
            cboTime.SelectedIndex = 0
        End If
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, UltraLabel1.Text)
        ' Loads only when nothing is bound yet, so an existing binding is not fetched twice.
        If Grid.DataSource Is Nothing Then Loadlist("")

    End Sub
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate


        Try
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            row = Grid.ActiveRow
            Dim s_ID As String = ""
            ' With no active row, or a row at index -1, an empty ID goes to LoadDetail; any
            ' exception is swallowed and leaves the detail grid as it was.
            If Not row Is Nothing AndAlso row.Index <> -1 Then
                s_ID = row.Cells("s_ID").Value.ToString()
            End If
            LoadDetail(s_ID)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LoadDetail(ByVal ID As String)
        GridProduct.DataSource = b.getDetail(ID)
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.F Then
                Dim f As New TorbeVia.Ulti.FrmFind(Grid, m_Lang)
                f.ShowDialog()
            End If
        End If
        If e.KeyCode = Keys.Apps Then
            ' Show(Integer, Integer) places the menu at fixed screen coordinates, not at the
            ' active row.
            ctMenu.Show(500, 500)
        End If
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If Grid.ActiveRow Is Nothing Then Exit Sub
        View()
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Name, Grid, m_Lang)
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Name, GridProduct, m_Lang)
        ' The three columns are unhidden after FormatGridFromDB, so they stay visible whatever the
        ' stored layout hides.
        With e.Layout
            .Bands(0).Override.RowSelectorWidth = 20
            .Bands(0).Columns("s_Order_ID").Hidden = False
            .Bands(0).Columns("m_OrderTotal").Hidden = False
            .Bands(0).Columns("dt_OrderDate").Hidden = False
        End With
    End Sub
   
    ''' <summary>
    ''' fExit is ByRef, so a caller invoking this directly learns that the press was not on a data
    ''' row; as an event handler it stays at its default.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        
        ' Each press first restores the menu items to the rights from Security, then narrows them
        ' by what was clicked.
        T_Add.Enabled = f_SecA
        T_View.Enabled = True
        T_DEL.Enabled = f_SecD
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_FormatGrid.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_Export.Enabled = True
        Dim uiElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If uiElement Is Nothing Then Exit Sub
        Dim row As UltraGridRow = CType(uiElement.GetContext(GetType(UltraGridRow)), UltraGridRow)
        ' Headers, empty space and non-data rows disable View and Delete; an empty grid also
        ' disables select-all, export, search and print.
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
            fExit = True
            T_View.Enabled = False
            T_DEL.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
                T_Print.Enabled = False
            End If
        Else
            ' Activating the row fires AfterRowActivate, which reloads the detail grid for that
            ' row before the menu opens.
            row.Activated = True
            row.Selected = True

        End If
        ' Left clicks stop here after selecting; only the right button shows the menu, placed at
        ' the click point.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ctMenu.Show(Grid, New System.Drawing.Point(e.X, e.Y))

    End Sub
    Private Sub tbManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Try
            Select Case e.Tool.Key
                Case "cboTime"
                    ' The chosen index is saved before any reload, so it persists even if the
                    ' range dialog is cancelled.
                    My.Settings.FilterForGrid_OrderTotal = cboTime.SelectedIndex
                    My.Settings.Save()
                    ' The custom-range entry sits at 7 - m_IndexFilterAll, so getList always
                    ' receives 7 for it: with m_IndexFilterAll 0 it is index 7 (7+0), with 1 it is
                    ' index 6 (6+1). The dialog writes dtFrom and dtTo, and the list reloads only
                    ' if the dialog sets fExit to True.
                    If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                        Dim f As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                        Dim fExit As Boolean = False
                        f.ShowDialog(dtFrom.Value, dtTo.Value, fExit)
                        If fExit = False Then Exit Sub
                    End If
                    Loadlist("")
            End Select

        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd"
                ADDITEM()
            Case "btnEdit"
                EDITITEM()
            Case "btnDel"
                DEL()
            Case "btnView"
                View()
        End Select
    End Sub

    Private Sub Security()
        ' Function 69 is this form's own right, the same number passed to OpenHelp.
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 69)
        f_SecE = f.U '"Hiệu chỉnh"
        f_SecA = f.A '"Thêm Mới"
        f_SecD = f.D '"Xóa"

        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

        T_Add.Enabled = f_SecA '"Thêm Mới"

        T_DEL.Enabled = f_SecD '"Xóa"

        f = getPermitFunc(m_UIDLogin, 32)
        f_SecDIncome = f.D 'XEM DOANH THU CHO PHEP XEM DOANH THU

        ' Export visibility follows QuyenExportExcel, independently of the per-function rights.
        T_Export.Visible = QuyenExportExcel

    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim cboTime1 As ComboBoxTool = CType(tbManager.Toolbars(0).Tools("cboTime"), ComboBoxTool)
        clsLang.FormatCboTime(m_Lang, cboTime1)
    End Sub
    Private Sub FormatLang()
        Dim tbManager() As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = {Me.tbManager}
        Dim ctMenu() As ContextMenuStrip = {Me.ctMenu}
        Dim f As New FrmFormatLangForm(ctMenu, Nothing, tbManager, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    Private Sub ADDITEM()
        Dim s_ID As String = ""
        Dim f As New frmNewOrderTotal
        ' A non-empty string from ShowDialog is taken as the ID to reselect after reloading; an
        ' empty one leaves the list as it is.
        f.tbManager.Tools("btnEdit").SharedProps.Visible = False
        s_ID = f.ShowDialog(False)
        If s_ID <> "" Then Loadlist(s_ID)

    End Sub
    ''' <summary>
    ''' Opens the same form with Save disabled and Save&amp;Close hidden, leaving its Edit button
    ''' visible; the returned ID drives the reload as in ADDITEM.
    ''' </summary>
    Private Sub View()
        Try
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub
            Dim f As New frmNewOrderTotal
            f.LoadInfo(row.Cells("s_ID").Value)
            f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            f.tbManager.Tools("btnSave").SharedProps.Enabled = False
            f.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Dim s_ID As String = f.ShowDialog(True)
            If s_ID <> "" Then Loadlist(s_ID)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Unlike View, Save stays enabled, while Edit and Save&amp;Close are hidden.
    ''' </summary>
    Private Sub EDITITEM()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim j As Integer
        j = row.Index
        row = Grid.Rows(j)
        Dim f As New frmNewOrderTotal
        f.LoadInfo(row.Cells("s_ID").Value)

        f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        f.tbManager.Tools("btnEdit").SharedProps.Visible = False
        Dim s_ID As String = f.ShowDialog(True)
        If s_ID <> "" Then Loadlist(s_ID)
    End Sub

    Private Sub DEL()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim j As Integer
        j = row.Index

        ' The Activated reload is held off while the confirmation is open, so the selection is kept.
        fDeleting = True
        Try
            ' With several rows selected, one confirmation covers all of them; each row is deleted
            ' in turn and logged only if its delete call returns True, so a failed row produces no
            ' log entry.
            If Grid.Selected.Rows.Count > 1 Then
                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    If b.DELETEDB(Grid.Selected.Rows(i).Cells("s_ID").Value) Then
                        ' Language 1 logs a fixed message; other languages build it from event
                        ' text 100 in the current language, and both quote s_OrderTotal_ID.
                        If m_Lang = 1 Then
                            UpdateEvent(m_UIDLogin, "Xóa phiếu xuất tổng hợp số: [" & Grid.Selected.Rows(i).Cells("s_OrderTotal_ID").Value & "] .", TypeEvents.Delete)
                        Else
                            UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 100) & "(" & Grid.Selected.Rows(i).Cells("s_OrderTotal_ID").Value & ")", TypeEvents.Delete)
                        End If
                    End If
                Next
            Else

                If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                If b.DELETEDB(row.Cells("s_ID").Value) Then
                    If m_Lang = 1 Then
                        UpdateEvent(m_UIDLogin, "Xóa phiếu xuất tổng hợp số: [" & row.Cells("s_OrderTotal_ID").Value & "] .", TypeEvents.Delete)
                    Else
                        UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 100) & "(" & row.Cells("s_OrderTotal_ID").Value & ")", TypeEvents.Delete)
                    End If
                End If
            End If
        Finally
            ' Runs even when the user answers No; in that case Exit Sub also skips the reload
            ' below.
            fDeleting = False
        End Try
        Loadlist("")
    End Sub
    Private Sub ViewReport()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim f As New frmPrint_New(row.Cells("s_OrderTotal_ID").Value, row.Cells("s_ID").Value)
        ' IsNull maps a null b_Employee to False, so rows without the flag print with the second
        ' report name.
        If IsNull(row.Cells("b_Employee").Value, False) Then
            f.ShowDialog("PhieuXuatTongHop")
        Else
            f.ShowDialog("PhieuXuatTongHopKoNV")
        End If
    End Sub
    Private Sub Loadlist(ByVal s_ID As String)
        If cboTime Is Nothing Then Exit Sub
        ' The combo index is shifted by m_IndexFilterAll before being passed; dtFrom and dtTo are
        ' passed on every call.
        Dim dt As DataTable = b.getList(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin)
        Grid.DataSource = dt

        ' Reset before each search, so a previous find does not stop this one.
        fFinish = False
        If s_ID <> "" Then
            For Each row As UltraGridRow In Grid.Rows
                ' Flat rows are compared directly; rows with child bands are searched recursively
                ' and expanded when the match lies below them.
                If row.ChildBands Is Nothing Then
                    If row.Cells("s_ID").Value = s_ID Then
                        row.Activated = True
                        Exit Sub
                    End If
                Else
                    FindItem(row, "s_ID", s_ID)
                    If fFinish = True Then
                        row.ExpandAll()
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' With an empty result no row activates and AfterRowActivate does not fire, so the detail
        ' grid is reloaded here with an empty ID.
        If Grid.Rows.Count = 0 Then LoadDetail("")
    End Sub
    ''' <summary>
    ''' Walks every child band depth-first and compares leaf rows on ColName; the first match
    ''' expands its parent, activates the row and sets fFinish, which makes later recursive calls
    ''' return at once.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        For j As Integer = 0 To rParent.ChildBands.Count - 1

            For Each row As UltraGridRow In rParent.ChildBands(j).Rows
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
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    Private Sub T_FormatGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_FormatGrid.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub

    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As New FrmFind(Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid)
    End Sub

    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        View()
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Loadlist("")
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' Both shortcuts act on the detail grid: Ctrl+Z opens layout formatting under this form's
        ' name, and Ctrl+E exports the grid that raised the key.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            f.ShowDialog()
        End If
        If e.Control And e.KeyCode = Keys.E Then
            ModMain.ExportExcel(sender)
        End If
    End Sub
End Class
