' Shows a modal dialog where the user ticks object groups and individual objects, then saves both
' selections. On load it fills a group grid and an object grid from B_SelectedObj, using the
' current machine ID, the login and the IsCustomer flag given to ShowForm. Ticking groups
' re-filters the object grid so that only objects in ticked groups are shown. OK commits pending
' grid edits, saves group selections and then object selections, and marks the dialog successful
' only if both saves succeed.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.Desktop.ModMain
Imports TorbeVia.Ulti.ClsFormatUltraGrid
Imports TorbeVia.Ulti.FrmFormatUltraGrid

Public Class frmOptionSelectObject
    ''' <summary>
    ''' Declared WithEvents so that its _errorRaise event reaches bObj__errorRaise; it is created in
    ''' Load, not here.
    ''' </summary>
    Private WithEvents bObj As B_SelectedObj
    Private b_Customer As Boolean = False
    ''' <summary>
    ''' Stays False unless bntOK_Click finishes both saves, so closing the dialog any other way
    ''' makes ShowForm return False.
    ''' </summary>
    Private fOK As Boolean = False
    ''' <summary>
    ''' The flag must be stored before ShowDialog because Load reads it while loading both lists.
    ''' ShowDialog blocks, so fOK is read only after the form closes.
    ''' </summary>
    Public Function ShowForm(ByVal IsCustomer As Boolean) As Boolean
        b_Customer = IsCustomer
        Me.ShowDialog()
        Return fOK
    End Function
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frmOptionSelectObject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        bObj = New B_SelectedObj
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' Both lists are fetched with the same machine ID, flag and login. FilterGroup then runs
        ' at once, so when the form opens it shows only objects whose groups already have IsSelect
        ' set.
        GridGroup.DataSource = bObj.getListObjectGroup(m_CPUID, b_Customer, m_UIDLogin)
        GridObject.DataSource = bObj.getListObject(m_CPUID, b_Customer, m_UIDLogin)
        FilterGroup()
        ' These handlers are added on top of the Handles clauses, so a key press in GridObject
        ' runs both GridKeyDown2 and GridObject_KeyDown.
        AddHandler GridGroup.KeyDown, AddressOf GridKeyDown2
        AddHandler GridObject.KeyDown, AddressOf GridKeyDown2
    End Sub
    Private Sub FilterGroup()
        Dim r As UltraGridRow = GridGroup.ActiveRow
        ' Commits the active row's pending edit, so a checkbox the user just toggled is written to
        ' the DataTable before Select reads IsSelect.
        If Not r Is Nothing AndAlso Not r.Index = -1 AndAlso r.IsDataRow Then r.Update()

        Dim dtable_group As DataTable = GridGroup.DataSource
        If dtable_group Is Nothing Then Exit Sub

        Dim rowfilter As String = ""
        Dim oDT() As DataRow = dtable_group.Select("IsSelect=True")
        Dim i As DataRow
        Dim _ID As String
        For Each i In oDT
            _ID = i("s_ID").ToString
            ' Doubling single quotes keeps an ID that contains one from breaking the filter
            ' expression: O'Neil becomes 'O''Neil'.
            _ID = ReplaceSpecialCharacter(_ID).Replace("'", "''")
            rowfilter = rowfilter & "'" & _ID & "',"
        Next
        ' Trims the trailing comma and wraps the list. IDs A and B give "'A','B'," and then
        ' "('A','B')". With no group ticked, ('-1') is used, so the IN list is never empty.
        If rowfilter <> "" Then
            rowfilter = "(" & rowfilter.Substring(0, rowfilter.Length - 1) & ")"
        Else
            rowfilter = "('-1')"
        End If
        rowfilter = " s_ObjectGroup_ID IN " & rowfilter

        Dim dt As DataTable = GridObject.DataSource
        If dt Is Nothing Then Exit Sub
        ' The filter is applied to DefaultView, so hidden object rows stay in the DataTable that
        ' bntOK_Click later passes to the save.
        dt.DefaultView.RowFilter = rowfilter
    End Sub

    ''' <summary>
    ''' Errors raised by the business layer are shown to the user as a critical message box.
    ''' </summary>
    Private Sub bObj__errorRaise(ByVal messege As String) Handles bObj._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    Private Sub GridGroup_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridGroup.CellChange
        ' The grid raises CellChange while the cell is still being edited. This is why FilterGroup
        ' commits the active row first.
        If e.Cell.Column.Key.ToLower = "isselect" Then
            FilterGroup()
        End If
    End Sub
    Private Sub GridGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridGroup.InitializeLayout
        Dim i As Integer = 0
        ' Hides every column, then shows only IsSelect and s_Name. Counter i sets their
        ' left-to-right order.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        i = 0

        e.Layout.Bands(0).Columns("IsSelect").Hidden = False
        e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("IsSelect").Header.Caption = "Chọn"
        e.Layout.Bands(0).Columns("IsSelect").TabStop = True
        e.Layout.Bands(0).Columns("IsSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("IsSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("IsSelect").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns("IsSelect").Width = 50
        i += 1

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên nhóm"
        e.Layout.Bands(0).Columns("s_Name").TabStop = True
        e.Layout.Bands(0).Columns("s_Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = i
    End Sub
    Private Sub GridObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridObject.InitializeLayout
        ' If the column key matches s_Object_ID ignoring case, the fixed layout below is built.
        ' Otherwise layout is handed to clsuf.FormatGridFromDB with the form name and language.
        If e.Layout.Bands(0).Columns("s_Object_ID").Key.ToLower <> ("s_Object_ID").ToLower Then
            clsuf.FormatGridFromDB(Me.Name, GridObject, m_Lang)
        Else
            Dim i As Integer = 0
            For i = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            i = 0

            e.Layout.Bands(0).Columns("IsSelect").Hidden = False
            e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
            e.Layout.Bands(0).Columns("IsSelect").Header.Caption = "Chọn"
            e.Layout.Bands(0).Columns("IsSelect").TabStop = True
            e.Layout.Bands(0).Columns("IsSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("IsSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("IsSelect").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("IsSelect").Width = 50
            i += 1

            e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
            e.Layout.Bands(0).Columns("s_Object_ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            e.Layout.Bands(0).Columns("s_Object_ID").Header.Caption = "Mã KH"
            e.Layout.Bands(0).Columns("s_Object_ID").TabStop = False
            e.Layout.Bands(0).Columns("s_Object_ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("s_Object_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("s_Object_ID").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("s_Object_ID").Width = 100
            i += 1

            e.Layout.Bands(0).Columns("s_Name").Hidden = False
            e.Layout.Bands(0).Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên khách hàng"
            e.Layout.Bands(0).Columns("s_Name").TabStop = False
            e.Layout.Bands(0).Columns("s_Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = i
            ' Stretches the last visible column, s_Name, to fill the remaining grid width.
            GridObject.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        End If
    End Sub

    Private Sub GridObject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridObject.KeyDown
        ' Ctrl+Z opens the column-format dialog for this grid, under this form's name and the
        ' current language.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, GridObject, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub bntOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntOK.Click
        Dim r As UltraGridRow = GridGroup.ActiveRow
        ' Commits in-progress edits in both grids so the DataTables hold what is on screen before
        ' saving.
        If Not r Is Nothing AndAlso Not r.Index = -1 AndAlso r.IsDataRow Then r.Update()
        r = GridObject.ActiveRow
        If Not r Is Nothing AndAlso Not r.Index = -1 AndAlso r.IsDataRow Then r.Update()
        Dim dtGroup As DataTable = GridGroup.DataSource
        Dim dtObject As DataTable = GridObject.DataSource
        If dtGroup Is Nothing Then Exit Sub
        If dtObject Is Nothing Then Exit Sub
        ' Groups are saved before objects, and the object save also receives the group table. If
        ' either save returns False, the dialog stays open and fOK stays False.
        If Not bObj.UpdateObjGroupSelected(m_CPUID, dtGroup, b_Customer) Then Exit Sub
        If Not bObj.UpdateObjSelected(m_CPUID, dtGroup, dtObject, b_Customer) Then Exit Sub

        fOK = True
        Me.Close()
    End Sub

    Private Sub ChSelectGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChSelectGroup.CheckedChanged
        Dim dt As DataTable = GridGroup.DataSource
        If dt Is Nothing Then Exit Sub
        Dim row As DataRow
        ' Sets every group row directly, then filters once after the loop instead of once per row.
        For Each row In dt.Rows
            row.Item("IsSelect") = ChSelectGroup.Checked
        Next
        FilterGroup()
    End Sub

    Private Sub chSelectObj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSelectObj.CheckedChanged
        Dim row As UltraGridRow
        ' GridObject.Rows holds the rows the grid shows, which follow the RowFilter set in
        ' FilterGroup. Objects outside the ticked groups therefore keep their IsSelect value. Each
        ' row is committed right away with Update.
        For Each row In GridObject.Rows
            row.Cells("IsSelect").Value = chSelectObj.Checked
            row.Update()
        Next
    End Sub
End Class
