' Shows a product stock list for the store and group chosen in two combos, colours each row by
' comparing current stock with its minimum and maximum, and lets the user filter by stock state,
' search, export and open a product editor. Load fills the combos and only then sets fPageLoad, so
' combo changes reload the grid through LoadProduct only after setup; the first load happens on
' the first activation. Every load or state filter change ends with FormatColorGrid. The chosen
' store and group are saved to settings on closing, and LoadCombo restores the group on the next
' open.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Shared
Imports TorbeVia.Model
Partial Public Class FrmProductInstock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the _errorRaise event of both fields and shows the message text in a critical
    ''' message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bSt._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Private fActivatedLoaded As Boolean = False
    Private Sub FrmProductInstock_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Loads the list on the first activation only, so later focus changes keep the grid and
        ' its filter as they are.
        If fActivatedLoaded Then Exit Sub
        ' The flag is set before loading, so any activation that fires while LoadProduct runs
        ' exits early instead of loading twice.
        fActivatedLoaded = True
        LoadProduct()
    End Sub
    Private Sub Frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Each value is saved only when the combo holds one, so closing with an empty combo keeps
        ' the previously saved choice.
        If cmbStore.Value IsNot Nothing Then My.Settings.cboStockProductInstock = cmbStore.Value
        If cboGroup.Value IsNot Nothing Then My.Settings.cboGroupProductInstock = cboGroup.Value
        My.Settings.Save()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
        ' F3 and F5 are checked apart from the Ctrl block, so Ctrl+F5 also refreshes.
        If e.KeyCode = Keys.F3 Then
            Me.T_Search.PerformClick()
        End If
        If e.KeyCode = Keys.F5 Then
            Me.T_Refresh.PerformClick()
        End If
        If e.Control = True Then
            Select Case e.KeyCode
                Case Keys.T
                    T_Add.PerformClick()
                Case Keys.H
                    ' Ctrl+H calls Edit directly rather than clicking a menu item.
                    Edit()
                Case Keys.Delete
                    T_Del.PerformClick()
                Case Keys.X
                    Me.T_View.PerformClick()
                Case Keys.A
                    Me.T_SelectAll.PerformClick()
                Case Keys.L
                    FormatLang()
            End Select
        End If
    End Sub
    Private Sub FrmProductInstock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language 1 keeps the designer texts; any other language translates the form and its
        ' context menu.
        If (Not m_Lang = 1) Then
            LoadLang()
        End If
        ' The group combo gets the shared combo key and close-up handlers at run time rather than
        ' through Handles clauses.
        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        SetInfoTitle(Me, UltraLabel1.Text)
        UltraGroupBox2.ContentAreaAppearance.BorderColor = m_sysColor
        Pictonvuot.BackColor = My.Settings.MaxColor
        Pictonduoi.BackColor = My.Settings.MinColor
        ' LoadCombo runs while fPageLoad is still False, so the ValueChanged events it causes by
        ' setting the store and group do not reload the grid.
        LoadCombo()
        ' The current size becomes the baseline for Resize, which only runs once fRe is True.
        dW = Me.Width
        dH = Me.Height
        fRe = True
        ' The export item is hidden unless the permission flag allows it; Grid_MouseDown only
        ' changes its Enabled state.
        T_Export.Visible = ModMain.QuyenExportExcel
        fPageLoad = True
    End Sub
    Private Sub FrmProductInstock_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If fRe = True Then
            ' The difference is measured from the last recorded size, e.g. going from 800 to 850
            ' wide gives w = 50, and the new size then becomes the baseline.
            Dim w As Integer = Me.Width - dW
            Dim h As Integer = Me.Height - dH
            dW = Me.Width
            dH = Me.Height
        End If
    End Sub
    Private Sub LoadCombo()
        LoadStore()
        Dim dt As DataTable = Nothing
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        dt = b.getListGroup
        cboGroup.DataSource = dt
        ' A saved group is reused only if it is still in the list; otherwise, as with no saved
        ' group, the second row is selected when there are two or more rows, else the first.
        If My.Settings.cboGroupProductInstock <> "" Then
            ' Single quotes are doubled so an ID such as O'B becomes O''B and the Select
            ' expression stays valid.
            Dim xx() As DataRow = dt.Select("s_ID='" & My.Settings.cboGroupProductInstock.Replace("'", "''") & "'")
            If xx.Length > 0 Then
                cboGroup.Value = My.Settings.cboGroupProductInstock
            Else
                If cboGroup.Rows.Count > 0 Then
                    If cboGroup.Rows.Count > 1 Then
                        cboGroup.Rows(1).Selected = True
                    Else
                        cboGroup.Rows(0).Selected = True
                    End If

                End If
            End If
        Else
            If cboGroup.Rows.Count > 1 Then
                cboGroup.Rows(1).Selected = True
            ElseIf cboGroup.Rows.Count > 0 Then
                cboGroup.Rows(0).Selected = True
            End If

        End If
        LoadComboState()
    End Sub
    Private Sub LoadComboState()
        cboState.Items.Clear()
        ' The item order fixes the index meaning used by cboState_ValueChanged: 0 is above
        ' maximum, 1 is below minimum and 2 is all rows, which is the default.
        cboState.Items.Add(TextMultiLang(m_Lang, "Tồn vượt định mức", 440))
        cboState.Items.Add(TextMultiLang(m_Lang, "Tồn dưới định mức", 441))
        cboState.Items.Add(m_SelectAll)
        cboState.SelectedIndex = 2
    End Sub
    Private Sub LoadProduct()
        ' With either combo empty, the rows of the bound table are cleared instead of binding a
        ' new table.
        If (cmbStore.Value Is Nothing OrElse cboGroup.Value Is Nothing) Then
            Dim dt As DataTable = DirectCast(Grid.DataSource, DataTable)
            If dt IsNot Nothing Then dt.Rows.Clear()
        Else
            Dim fSL As Boolean = True
            ' fSL is passed as False when optViewProXuatNhap is checked and True otherwise.
            If optViewProXuatNhap.Checked = True Then fSL = False

            Dim dt As DataTable = b.LoadListInstock(cmbStore.Value, cboGroup.Value, fSL)
            ' A Nothing result leaves the previously bound table in the grid.
            If dt IsNot Nothing Then
                If Not PhanquyenXemgiamua() Then
                    ' The purchase price column is removed before binding, so users without the
                    ' permission never get it in the grid; the Contains check avoids failing when
                    ' the column is absent.
                    If dt.Columns.Contains("m_UnitPurchase") Then dt.Columns.Remove("m_UnitPurchase")
                End If
                Grid.DataSource = dt
                FormatColorGrid()
            End If
        End If
    End Sub
    Private Sub LoadLang()
        Dim faray1(0) As ContextMenuStrip
        faray1(0) = ctMenu
        ' The context menu is passed as a one-element array together with the form so both are
        ' translated.
        clsLang.FormatLang(m_Lang, faray1, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim faray1(0) As ContextMenuStrip
        faray1(0) = ctMenu
        ' The editor is shown modeless, so the form stays usable while it is open.
        Dim f As New FrmFormatLangForm(faray1, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub

    Private Sub filterGroup()
        If cboGroup.Value Is Nothing Then
            Exit Sub
        End If
        ' Group value "0" clears the filter, and any other value filters on s_ProductGroupID, e.g.
        ' G1 gives s_ProductGroupID ='G1'; quotes are doubled as in LoadCombo.
        If cboGroup.Value = "" Then
            Exit Sub
        End If
        Dim dt As DataTable = DirectCast(Grid.DataSource, DataTable)
        If dt Is Nothing Then
            Exit Sub
        End If
        Dim strFilter As String = ""
        If cboGroup.Value <> "0" Then
            strFilter = "s_ProductGroupID ='" & cboGroup.Value.ToString.Replace("'", "''") & "'"
        End If
        dt.DefaultView.RowFilter = strFilter
    End Sub

    Private Sub FormatColorGrid()
        ' Each cell value goes through IsNull with 0 as fallback; e.g. current 120 with max 100
        ' gets MaxColor, and current 5 with min 10 and max 100 gets MinColor. Rows within range
        ' keep whatever ForeColor they already have.
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows
            Dim f_CurInstock As Double = IsNull(row.Cells("f_CurInstock").Value, 0)
            Dim f_MinInstock As Double = IsNull(row.Cells("f_MinInstock").Value, 0)
            Dim f_MaxInstock As Double = IsNull(row.Cells("f_MaxInstock").Value, 0)
            If f_CurInstock > f_MaxInstock Then
                row.Appearance.ForeColor = My.Settings.MaxColor
            ElseIf f_CurInstock < f_MinInstock Then
                row.Appearance.ForeColor = My.Settings.MinColor
            End If
        Next
    End Sub

#Region "Update Database"

    Public Sub ADDNew()
        Dim Frm As New FrmNewProduct
        ' A non-empty result from the dialog means the product list must be reloaded.
        Dim result As String = Frm.ShowDialog(False)
        If result <> "" Then LoadProduct()
    End Sub

    Public Sub DEL()
    End Sub

    Private Sub Edit()
        Dim XtraGridView As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If XtraGridView Is Nothing OrElse XtraGridView.Index = -1 Then Exit Sub

        ' In selection mode the active row's s_ID is stored in sSelect and the form closes instead
        ' of opening the editor.
        If fSelect = True Then
            sSelect = XtraGridView.Cells("s_ID").Value
            Me.Close()
        Else
            Dim Frm As New FrmNewProduct
            Frm.LoadInfo(CStr(XtraGridView.Cells("s_ID").Value))

            ' A non-empty result is treated as an s_ID: after reloading, the loop selects and
            ' activates the first row with that ID so the edited product stays in focus.
            Dim result As String = Frm.ShowDialog(True)
            If result <> "" Then
                LoadProduct()
                For i = 0 To Grid.Rows.Count - 1
                    If Grid.Rows(i).Cells("s_ID").Value = result Then
                        Grid.Rows(i).Selected = True
                        Grid.Rows(i).Activated = True
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub View()
        Dim XtraGridView As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If XtraGridView Is Nothing OrElse XtraGridView.Index = -1 Then Exit Sub


        Dim Frm As New FrmNewProduct
        Frm.LoadInfo(CStr(XtraGridView.Cells("s_ID").Value))
        ' Save-and-close is hidden, save is disabled and edit is shown, so the editor opens
        ' read-only but can be switched to editing; the result is handled the same way as in Edit.
        Frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        Frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
        Frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
        Dim result As String = Frm.ShowDialog(True)
        If result <> "" Then
            LoadProduct()
            For i = 0 To Grid.Rows.Count - 1
                If Grid.Rows(i).Cells("s_ID").Value = result Then
                    Grid.Rows(i).Selected = True
                    Grid.Rows(i).Activated = True
                    Exit For
                End If
            Next
        End If
    End Sub


#End Region

    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        ' Every column is hidden, then only the name and group ID columns are shown and sized to
        ' their content.
        If cboGroup.DataSource Is Nothing Then
            Exit Sub
        End If
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        cboGroup.DisplayLayout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub

    Private Sub cmbStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStore.InitializeLayout
        ' Same layout rule as the group combo: only the name and store ID columns stay visible.
        If cmbStore.DataSource Is Nothing Then
            Exit Sub
        End If
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Store_ID").Hidden = False
        cmbStore.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        cmbStore.DisplayLayout.Bands(0).Columns("s_Store_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub

    Private Sub cmbStore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStore.ValueChanged
        ' Before Load finishes, value changes made during setup are ignored.
        If Not fPageLoad Then Exit Sub
        LoadProduct()
    End Sub
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        If Not fPageLoad Then Exit Sub
        LoadProduct()
    End Sub

    Private Sub cboState_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.ValueChanged
        Dim strFilter As String = ""
        Dim dt As DataTable = DirectCast(Grid.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        ' The filter compares two columns of the same row, e.g. current 120 against max 100 passes
        ' at index 0; index 2, or no selection, removes the filter.
        If cboState.SelectedIndex = 0 Then
            strFilter = "f_CurInstock > f_MaxInstock"
        End If
        If cboState.SelectedIndex = 1 Then
            strFilter = "f_CurInstock < f_MinInstock"
        End If

        If cboState.SelectedIndex = 2 Then
            strFilter = ""
            dt.DefaultView.RowFilter = Nothing
        End If
        If strFilter <> "" Then
            dt.DefaultView.RowFilter = strFilter
        Else
            dt.DefaultView.RowFilter = Nothing
        End If
        ' Colours are reapplied after each filter change.
        FormatColorGrid()
    End Sub

    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        View()
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' fGrid makes the formatting from the stored layout run once per form, so rebinding in
        ' LoadProduct does not redo it.
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        e.Layout.Bands(0).Columns("ViewIMG").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        e.Layout.Bands(0).Columns("ViewIMG").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    End Sub

    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.Control = True Then
            Select Case e.KeyCode
                Case Keys.F
                    Dim Frm As New FrmFind(Grid, m_Lang)
                    Frm.ShowDialog()
            End Select
        End If
    End Sub

    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        ' Add and delete follow the permission flags A and D for function 10, while the other
        ' items start enabled.
        Dim fromFunc = ModMain.getPermitFunc(m_UIDLogin, 10)
        T_Add.Enabled = fromFunc.A
        T_View.Enabled = True
        T_Del.Enabled = fromFunc.D
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Task.Enabled = True
        T_Export.Enabled = True

        Dim element As UIElement = Nothing
        ' Get the clicked element
        element = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        ' With no element under the pointer, the menu is not shown at all.
        If element Is Nothing Then
            Exit Sub
        End If
        Dim row As UltraGridRow = DirectCast(element.GetContext(GetType(UltraGridRow)), UltraGridRow)
        ' Outside a data row the row items are disabled, and an empty grid also disables select
        ' all, export and search.
        If row Is Nothing OrElse row.IsDataRow = False OrElse row.Index = -1 Then
            T_View.Enabled = False
            T_Del.Enabled = False
            T_Task.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
            End If
        Else
            ' The clicked row is activated so View, Edit and delete act on the row under the
            ' pointer.
            row.Activated = True
            row.Selected = True
        End If
        ' Display the context menu at the clicked location
        ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim Frm As New FrmFind(Grid, m_Lang)
        Frm.ShowDialog()
    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDNew()
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit()
    End Sub

    Private Sub T_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Del.Click
        DEL()
    End Sub

    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        View()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

End Class
