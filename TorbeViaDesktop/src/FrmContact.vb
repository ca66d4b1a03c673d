' Lists contacts in a master grid (Grid) and shows the selected contact's detail rows in a second
' grid (GridObject), with add, edit, delete, export, layout and search actions. LoadList rebinds
' the master grid from BContacts and restores the previously active contact by its s_ID. Each
' activation of a master row reloads the detail grid through AfterRowActivate. Security copies the
' user's add, edit and delete rights into three flags, and ADDNew, Edit and DEL check those flags
' again before acting. When opened through the ShowDialog overload in select mode, a double-click
' on a row returns its s_ID.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Public Class FrmContact
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Business object that supplies the lists and performs checks and deletes; errors it raises
    ''' are shown as critical message boxes by the handler below.
    ''' </summary>
    Private WithEvents cls As New BContacts
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' s_ID picked by double-click in select mode; it stays empty when the dialog closes any other
    ''' way.
    ''' </summary>
    Private sSelect As String = ""
    Private fSelect As Boolean = False
    Private fObjectID As String = ""
    ''' <summary>
    ''' Set by FindItem once a match is activated, so the recursion can stop early; LoadList resets
    ''' it before each top-level search.
    ''' </summary>
    Private fFinish As Boolean = False
    ''' <summary>
    ''' Stores the mode, then shows the form modally and returns sSelect after it closes. fSelect is
    ''' also passed to getList, so the listed rows depend on the mode.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Select As Boolean, ByVal f_ObjectID As String) As String
        fSelect = f_Select
        fObjectID = f_ObjectID
        Me.ShowDialog()
        Return sSelect
    End Function
    Private Sub FrmContact_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Grid.Focus()
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts reuse the toolbar buttons through PerformClick, so the same permission
    ''' checks and handlers run as for a mouse click.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then T_Search.PerformClick()
        If e.KeyCode = Keys.F5 Then T_Refresh.PerformClick()
        If e.KeyCode = Keys.Delete Then T_DEL.PerformClick()
        If e.KeyCode = Keys.F6 Then T_Edit.PerformClick()
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.A
                    T_SelectAll.PerformClick()
                Case Keys.E
                    T_Export.PerformClick()
                Case Keys.I
                    T_Import.PerformClick()
                Case Keys.T
                    T_Add.PerformClick()
                Case Keys.F
                    Dim frm As New FrmFind(Grid, m_Lang)
                    frm.ShowDialog()
            End Select
        End If
    End Sub
    Private Sub FrmContact_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        Me.Text = UltraLabel1.Text
        LabelBottom.Text = m_strLableList
        LoadList()
        Security()
    End Sub
    ''' <summary>
    ''' Depth-first search of rParent's child bands for a row whose ColName cell equals Value. A row
    ''' that has child bands is searched recursively and is not compared itself, so only leaf rows
    ''' can match. On a match, the parent is expanded and the row activated.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)
        Dim i As Integer
        Dim rData As Infragistics.Win.UltraWinGrid.UltraGridRow
        If fFinish = True Then
            Exit Sub
        End If
        For i = 0 To rParent.ChildBands.Count - 1

            For Each rData In rParent.ChildBands(i).Rows
                If Not rData.ChildBands Is Nothing Then
                    FindItem(rData, ColName, Value)
                Else
                    If rData.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        rData.Activated = True
                        fFinish = True
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Remembers the active s_ID before rebinding, because replacing DataSource resets the active
    ''' row. Example: with contact "C7" active, a refresh reloads the table, and the loop activates
    ''' "C7" again if it still exists.
    ''' </summary>
    Private Sub LoadList()
        Dim sID As String = ""
        If Not Grid.DataSource Is Nothing Then
            If Not Grid.ActiveRow Is Nothing Then
                If Grid.ActiveRow.Index <> -1 And Not Grid.ActiveRow.Cells Is Nothing Then
                    sID = Grid.ActiveRow.Cells("s_ID").Value
                End If
            End If
        End If
        ' The second argument is always empty here.
        Dim tbl As DataTable = cls.getList(fSelect, "")
        Grid.DataSource = tbl
        If sID <> "" Then
            Dim i As Integer
            If Grid.Rows.Count > 0 Then
                Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
                For i = 0 To Grid.Rows.Count - 1
                    r = Grid.Rows(i)
                    ' A top-level row without child bands is compared directly. A row with child
                    ' bands is searched by FindItem and expanded when a match is found beneath it.
                    If r.ChildBands Is Nothing Then
                        If r.Cells("s_ID").Value = sID Then
                            r.Activated = True
                            Exit Sub
                        End If
                    Else
                        fFinish = False
                        FindItem(r, "s_ID", sID)
                        If fFinish Then
                            r.ExpandAll()
                            Exit Sub
                        End If
                    End If
                Next
            End If
        Else
            ' With nothing to restore, activating the first row triggers AfterRowActivate, which
            ' loads its details.
            If Grid.Rows.Count > 0 Then
                Grid.Rows(0).Activate()
            Else
                ' An empty list still binds the detail grid, using the key "-1", so it shows the
                ' detail columns for no contact.
                GridObject.DataSource = cls.getListDetail("-1")
            End If
        End If
    End Sub
    Private Sub Security()
        Dim UserPermit As Model.MFuncRight
        ' Copies the update, add and delete rights into fields that are checked again at action
        ' time, and enables or disables both the toolbar tools and the menu items to match.
        UserPermit = getPermitFunc(m_UIDLogin, 144)
        f_SecE = UserPermit.U
        f_SecA = UserPermit.A
        f_SecD = UserPermit.D
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD
        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        T_Edit.Enabled = f_SecE

        T_Export.Visible = QuyenExportExcel
    End Sub
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    ''' <summary>
    ''' Opens the new-contact dialog and reloads the list only if the dialog returns a non-empty
    ''' message. Returning an empty message is treated as a cancel.
    ''' </summary>
    Public Sub ADDNew()
        If Not f_SecA Then
            ShowMsg("Người dùng không được cấp quyền", "Thông báo")
            Exit Sub
        End If
        Dim frm As New FrmNewContact
        Dim sMess As String = frm.ShowDialog(False)
        If sMess <> "" Then
            LoadList()
        End If
    End Sub
    ''' <summary>
    ''' With zero or one selected row, the active row is used: the dependency check first, then a
    ''' confirmation, then the delete. A failure at any step stops the process without reloading.
    ''' </summary>
    Public Sub DEL()
        If Not f_SecD Then
            ShowMsg("Người dùng không được cấp quyền", "Thông báo")
            Exit Sub
        End If
        Dim rActive As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If rActive Is Nothing OrElse rActive.Index = -1 Then
            Exit Sub
        End If
        Dim i As Integer
        Dim sID As String = ""
        Dim sName As String = ""
        Dim s As String = ""
        Dim sMsg As String = ""
        Try
            If Grid.Selected.Rows.Count <= 1 Then
                sID = rActive.Cells("s_ID").Value
                sName = rActive.Cells("s_Name").Value
                If Not cls.CheckDelete(sID) Then
                    ShowMsg(m_DataRelation, m_MsgCaption)
                    Exit Sub
                ElseIf Not ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                ElseIf Not cls.DELETEDB(sID) Then
                    ShowMsg(m_DelError, m_MsgCaption)
                    Exit Sub
                End If
            Else
                ' With several rows selected, one confirmation covers the whole set, with the
                ' count placed between two message parts. The loop stops at the first row that
                ' fails its check or its delete. Example: with 3 rows selected and the second one
                ' blocked by CheckDelete, the first row is already deleted, a message is shown and
                ' the list is reloaded.
                Dim s1 As String
                s1 = m_PathDelFirst & Grid.Selected.Rows.Count & m_PathDelLast
                If Not ShowMsgYesNoCancel(s1, m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
                For i = 0 To Grid.Selected.Rows.Count - 1
                    sID = Grid.Selected.Rows(i).Cells("s_ID").Value
                    sName = Grid.Selected.Rows(i).Cells("s_Name").Value
                    If Not cls.CheckDelete(sID) Then
                        ShowMsg(m_DataRelation, m_MsgCaption)
                        LoadList()
                        Exit Sub
                    End If
                    If Not cls.DELETEDB(sID) Then
                        ShowMsg(m_DelError, m_MsgCaption)
                        ' sMsg is never assigned in this method, so this extra message is not
                        ' shown.
                        If sMsg <> "" Then ShowMsg(sMsg, m_MsgCaption)
                        LoadList()
                        Exit Sub
                    End If
                Next
            End If
            ' Reloading after a successful delete runs the selection restore in LoadList; a
            ' deleted active row is simply not found.
            LoadList()
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try

    End Sub
    ''' <summary>
    ''' Only leaf rows can be edited: a row with child bands exits before the dialog opens. LoadInfo
    ''' must run before ShowDialog so that the dialog opens with the contact's data.
    ''' </summary>
    Private Sub Edit()
        If Not f_SecE Then
            ShowMsg("Người dùng không được cấp quyền", "Thông báo")
            Exit Sub
        End If
        Dim rActive As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If rActive Is Nothing Then Exit Sub
        If rActive.Index = -1 Then Exit Sub
        If Not rActive.ChildBands Is Nothing Then Exit Sub
        Dim frm As New FrmNewContact
        frm.LoadInfo(rActive.Cells("s_ID").Value)
        Dim sMess As String = frm.ShowDialog(True)
        If sMess <> "" Then
            LoadList()
        End If
    End Sub

    ''' <summary>
    ''' An empty ID is passed when no data row is active, so the detail grid is always rebound on
    ''' each activation.
    ''' </summary>
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Dim sActiveID As String = ""
        Dim rActive As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If Not rActive Is Nothing AndAlso Not rActive.Index = -1 Then
            sActiveID = rActive.Cells("s_ID").Value
        End If
        GridObject.DataSource = cls.getListDetail(sActiveID)
    End Sub

    ''' <summary>
    ''' Reuses the MouseDown hit test: ff becomes True when the click was not on a data row, which
    ''' keeps headers and empty space from selecting. A pick happens only in select mode, and
    ''' closing the form then makes ShowDialog return that s_ID.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim ff As Boolean = False
        Grid_MouseDown(sender, e, ff)
        If ff Then Exit Sub
        Dim rActive As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If rActive Is Nothing Then Exit Sub
        If rActive.Index = -1 Then Exit Sub
        If fSelect Then
            sSelect = rActive.Cells("s_ID").Value
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' One-shot flags, because rebinding DataSource in LoadList raises InitializeLayout again;
    ''' without them, the saved column formatting would be reapplied on every refresh.
    ''' </summary>
    Private fGrid As Boolean = False
    Private fGridProduct As Boolean = False
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub
    Private Sub GridObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridObject.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True
        ' Sets the default filter operator of the detail grid to Contains, so typed filters match
        ' partial text.
        GridObject.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridObject, m_Lang)
    End Sub

    ''' <summary>
    ''' Handles real mouse-downs and is also called directly by DoubleClick through fExit. All tools
    ''' are enabled first, then Edit and Delete are turned off when the point is not on a data row.
    ''' Search, Select All and Export are also turned off when the grid has no rows.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        T_Add.Enabled = True
        T_Edit.Enabled = True
        T_DEL.Enabled = True
        T_Refresh.Enabled = True
        T_SelectAll.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Export.Enabled = True
        Dim tState As Infragistics.Win.UltraWinGrid.UltraGridUIElement = Grid.DisplayLayout.UIElement
        Dim aElement As Infragistics.Win.UIElement = tState.ElementFromPoint(New Point(e.X, e.Y))
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = _
            CType(aElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
            fExit = True
            T_Edit.Enabled = False
            T_DEL.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
            End If
        Else
            ' Activating the clicked row before the context menu opens makes the menu actions
            ' apply to that row.
            row.Activated = True
            row.Selected = True
        End If
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ContextMenuStrip1.Show(Grid, New Point(e.X, e.Y))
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

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim frm As New FrmFind(Grid, m_Lang)
        frm.ShowDialog()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub

    ''' <summary>
    ''' The toolbar keys route to the same methods as the menu items, so the permission checks
    ''' inside each method still apply.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd"
                ADDNew()
            Case "btnEdit"
                Edit()
            Case "btnDel"
                DEL()
        End Select

    End Sub

    ''' <summary>
    ''' Ctrl+Z in the detail grid opens the layout editor for that grid, in the same way that
    ''' T_Layout does for the master grid.
    ''' </summary>
    Private Sub GridObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridObject.KeyUp
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, GridObject, m_Lang)
            f.ShowDialog()
        End If
    End Sub

End Class
