' Lets the user choose price levels and a product group, then loads a per-product price sheet with
' one editable column for each chosen level. Prices can be edited, or imported from Excel, and are
' saved back through the BPriceLevel object. Apply validates the choices, clears LevelID, fetches
' the sheet and converts the level columns to numbers; only after that does it enable the edit
' handler through f_CellUpdate. Save and Import do nothing while LevelID is empty. Import runs on
' the UI thread while a second thread keeps repainting a progress form, and it ends by re-running
' Apply to reload the sheet.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports System.Data
Imports System.Array
Public Class FrmReportLevelPrice

    ''' <summary>
    ''' Business object that supplies the group list, the level list and the price sheet, and
    ''' performs the import and save updates.
    ''' </summary>
    Private WithEvents cls As New BPriceLevel
    ''' <summary>
    ''' Level key that Apply passes to getList_Price; Save and Import return at once while it is
    ''' empty.
    ''' </summary>
    Dim LevelID As String = ""
    ''' <summary>
    ''' Progress form shown during import; it is set to Nothing afterwards, so ShowProgress creates
    ''' a new one on the next import.
    ''' </summary>
    Dim frm As New FrmProcess
    Dim thread As System.Threading.Thread
    ''' <summary>
    ''' Set on the first layout pass of the level grid and never reset, so that grid is formatted
    ''' only once.
    ''' </summary>
    Dim fGridLevelPrice As Boolean = False
    ''' <summary>
    ''' False while Apply fills the sheet and after the group changes, so those writes do not go
    ''' through the edit rule in GridReport_AfterCellUpdate.
    ''' </summary>
    Dim f_CellUpdate As Boolean = False
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub

    Private Sub FrmReportLevelPrice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Shortcuts run the toolbar and button handlers: F5 applies, F2 saves, F4 flips the
        ' select-all box.
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.KeyCode = Keys.F5 Then btnApply.PerformClick()
        If e.KeyCode = Keys.F2 Then btnSave.PerformClick()
        If e.KeyCode = Keys.F4 Then chkAll.Checked = Not (chkAll.Checked)
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.E
                    T_Export.PerformClick()
                Case Keys.I
                    T_Import.PerformClick()
            End Select
        End If
    End Sub
    Private Sub FrmReportLevelPrice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModMain.SetInfoTitle(Me, "")
        LoadList()
        ' Export is shown only when ModMain.QuyenExportExcel is true.
        T_Export.Visible = ModMain.QuyenExportExcel
    End Sub

    Private Sub ShowProgress(ByVal strTitle As String)
        ' Import sets frm to Nothing when it finishes, so a new form is needed on the next import.
        If frm Is Nothing Then frm = New FrmProcess
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        frm.Refresh()
    End Sub
    Private Sub ProgressRefresh()
        Try
            ' The UI thread is blocked inside Import, so this worker posts Refresh to the form
            ' through BeginInvoke every 200 ms for as long as it is running.
            While Not thread Is Nothing AndAlso thread.ThreadState = Threading.ThreadState.Running
                If Not frm Is Nothing Then
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception
        End Try
    End Sub
    Private Function CheckView() As Boolean
        ' The checks run in order: the level list must exist, a group must be chosen, and at least
        ' one level must be ticked.
        If GridLevelPrice.DataSource Is Nothing OrElse GridLevelPrice.Rows.Count = 0 Then
            ModMain.ShowMsgMultiLang("Không có mức giá nào !", 1358)
            Return False
        End If
        If cboGroup.Value Is Nothing Then
            ModMain.ShowMsgMultiLang("Chưa chọn nhóm hàng hóa !", 1359)
            cboGroup.Focus()
            Return False
        End If
        ' Commits an unfinished checkbox edit on the active level row so it counts in the Select
        ' below.
        If Not GridLevelPrice.ActiveRow Is Nothing Then GridLevelPrice.ActiveRow.Update()

        Dim tblSelect As DataTable = CType(GridLevelPrice.DataSource, DataTable)
        ' A null IsSelect counts as not selected.
        Dim arrPrice_Select() As DataRow = tblSelect.Select("isnull(IsSelect,0)=1")
        If arrPrice_Select.Length = 0 Then
            ModMain.ShowMsgMultiLang("Không có mức giá nào được chọn !", 1361)
            Return False
        End If
        Return True
    End Function
    Private Sub LoadList()

        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = cls.getListGroup
        If Not cboGroup.DataSource Is Nothing Then
            ' Selects the first group when the list is not empty.
            If cboGroup.Rows.Count > 0 Then cboGroup.Rows(0).Selected = True
        End If
        GridLevelPrice.DataSource = cls.getListToObjects(1)
    End Sub

    Private Sub Import()
        ' Runs only after a successful Apply has left LevelID set.
        If LevelID = "" Then Exit Sub
        Dim Success As Boolean = False
        ' Rows whose result is 0 are added to this first message; rows with any other result
        ' besides 1 go to the second.
        Dim SuccessMsg As String = ModMain.TextMultiLang(ModMain.m_Lang, "Cập nhật vào Database có lỗi :", 1367) & " "
        Dim ErrorMsg As String = ModMain.TextMultiLang(ModMain.m_Lang, "Mặt hàng không tồn tại :", 1368) & " "
        Dim c_Product As New BProduct
        Dim tblImport As DataTable = ModMain.ImportExcel
        Dim tblProduct As DataTable = c_Product.getListCode
        If tblImport Is Nothing OrElse tblProduct Is Nothing Then Exit Sub

        ' The temporary table for this level must be created before any row is written to it.
        If cls.CreateTableTmpData(LevelID) = False Then Exit Sub
        For i As Integer = 0 To tblImport.Rows.Count - 1
            Dim Row As DataRow = tblImport.Rows(i)
            ' Rows with an empty first column are skipped.
            If Not IsDBNull(Row(0)) Then
                Dim kq As Integer = cls.UpdateImportExcel(Row, tblProduct, LevelID)
                ' A result of 1 means the row was accepted. If the sheet's third data row (i = 2)
                ' returns 0, its code is listed with row number 3.
                If kq <> 1 Then
                    If kq = 0 Then
                        SuccessMsg += Row(0) & "(" & ModMain.TextMultiLang(ModMain.m_Lang, "Dòng", 1365) & " " & (i + 1).ToString() & ") - "
                    Else
                        ErrorMsg += Row(0) & "(" & ModMain.TextMultiLang(ModMain.m_Lang, "Dòng", 1365) & " " & (i + 1).ToString() & ") - "
                    End If
                    ' Despite its name, Success turns true once any row fails, which selects the
                    ' detailed message instead of the plain success notice.
                    Success = True
                End If
            End If
        Next
        ' Moves the temporary rows into the price level; if this returns false, no message is
        ' shown and the sheet is not reloaded.
        If (cls.UpdatetmpImportExecl2PriceLevel(LevelID)) Then
            If Success = True Then
                ModMain.ShowMsg(SuccessMsg & vbCrLf & ErrorMsg, ModMain.m_MsgCaption)
            Else
                ModMain.ShowMsgInfoMultiLang("Import dữ liệu thành công !", 1363)
            End If
            ' Reloads the sheet through Apply, which first clears LevelID and then fetches it
            ' again.
            btnApply.PerformClick()
        End If

    End Sub

#Region "GridLevelPrice_Events"

    Private Sub GridLevelPrice_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridLevelPrice.InitializeLayout
        If fGridLevelPrice Then Exit Sub
        fGridLevelPrice = True
        GridLevelPrice.DisplayLayout.Override.RowAlternateAppearance.BackColor = ModMain.m_sysColor
        ModMain.clsuf.FormatGridFromDB(Me.Name, Me.GridLevelPrice, ModMain.m_Lang)
    End Sub

    Private Sub GridLevelPrice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLevelPrice.KeyUp
        ' Z opens the column-format dialog for this grid.
        If e.KeyCode = Keys.Z Then
            Dim frmFG As New FrmFormatUltraGrid(Me.Name, GridLevelPrice, ModMain.m_Lang)
            frmFG.ShowDialog()
        End If
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        If GridLevelPrice.DataSource Is Nothing OrElse GridLevelPrice.Rows.Count = 0 Then Exit Sub
        Dim rowLevel As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each rowLevel In GridLevelPrice.Rows
            rowLevel.Cells("IsSelect").Value = chkAll.Checked
        Next
        ' Pushes the checkbox values into the bound DataTable so CheckView's Select sees them.
        GridLevelPrice.UpdateData()
    End Sub

#End Region

#Region "GridReport_Events"
    Private Sub GridReport_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridReport.AfterCellUpdate

        ' Ignores edits until Apply has finished loading the sheet.
        If f_CellUpdate = False Then Exit Sub
        f_CellUpdate = True

        'Thong nhat gia ban
        Dim rowLevel As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each rowLevel In GridLevelPrice.Rows
            ' Finds the price level whose s_Name matches the edited column key, ignoring case;
            ' edits to other columns match no level and change nothing.
            If ModMain.IsNull(rowLevel.Cells("s_Name").Value, "").ToString().ToLower = e.Cell.Column.Key.ToLower Then

                ' A negative price such as -5 is rejected and reset to 0; a value of zero or more
                ' marks the product row's IsSelect.
                If CDbl(ModMain.IsNull(e.Cell.Row.Cells(rowLevel.Cells("s_Name").Value).Value, 0)) < 0 Then
                    ModMain.ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells(rowLevel.Cells("s_Name").Value).Value = 0
                Else
                    e.Cell.Row.Cells("IsSelect").Value = True
                End If
            End If
        Next
    End Sub
    Private Sub GridReport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridReport.InitializeLayout
        GridReport.DisplayLayout.Override.RowAlternateAppearance.BackColor = ModMain.m_sysColor
        ModMain.clsuf.FormatGridFromDB(Me.Name, Me.GridReport, ModMain.m_Lang)

        Dim rowLevel As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each rowLevel In GridLevelPrice.Rows
            ' Only ticked levels have price columns to style.
            If Not CBool(ModMain.IsNull(rowLevel.Cells("IsSelect").Value, False)) Then Continue For

            'Tên Mức giá
            e.Layout.Bands(0).Columns(rowLevel.Cells("s_Name").Value).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            ' Each ticked level has a sheet column keyed by its s_Name; it is styled as a
            ' right-aligned currency cell that enters edit on click, takes Tab stops and has a
            ' tinted background.
            e.Layout.Bands(0).Columns(rowLevel.Cells("s_Name").Value).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns(rowLevel.Cells("s_Name").Value).Format = ModMain.m_strFormatCur
            e.Layout.Bands(0).Columns(rowLevel.Cells("s_Name").Value).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            e.Layout.Bands(0).Columns(rowLevel.Cells("s_Name").Value).CellAppearance.BackColor = Color.MistyRose
            e.Layout.Bands(0).Columns(rowLevel.Cells("s_Name").Value).TabStop = True
        Next
    End Sub
    Private Sub GridReport_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridReport.KeyUp
        If e.KeyCode = Keys.Z Then
            Dim frmFG As New FrmFormatUltraGrid(Me.Name, GridReport, ModMain.m_Lang)
            frmFG.ShowDialog()
        ElseIf e.KeyCode = Keys.Left Then
            GridReport.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevCell)
        ElseIf e.KeyCode = Keys.Right Then
            GridReport.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
        ElseIf e.KeyCode = Keys.Up Then
            GridReport.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
        ElseIf e.KeyCode = Keys.Down Then
            GridReport.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
        End If
        ' After an arrow key moves the active cell, the new cell is put straight into edit mode.
        If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then GridReport.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Then
            Dim activeRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GridReport.ActiveRow
            ' Nothing more is done unless a data row and a cell are active.
            If activeRow Is Nothing OrElse activeRow.Index = -1 OrElse GridReport.ActiveCell Is Nothing Then
                Exit Sub
            End If
            ' The column key is read before the row changes, so the same column is activated on
            ' the target row.
            Dim colKey As String = GridReport.ActiveCell.Column.Key.ToLower
            If e.KeyCode = Keys.Enter Then
                ' Enter moves down one row in the same column and wraps: with 10 rows, Enter on
                ' index 9 activates row 0.
                If activeRow.Index = GridReport.Rows.Count - 1 Then activeRow = GridReport.Rows(0) Else activeRow = GridReport.Rows((activeRow.Index + 1))
            End If

            activeRow.Activated = True
            activeRow.Cells.Item(colKey).Activate()

            ' Edit mode is forced only on cells that allow it.
            If GridReport.ActiveCell.CanEnterEditMode Then
                GridReport.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                activeRow.Cells.Item(colKey).IsInEditMode = True
            End If
        End If
    End Sub
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub
        ' All combo columns are hidden, then only the name and group-code columns are shown and
        ' resized.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False

        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboGroup.DisplayLayout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
    End Sub
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        f_CellUpdate = False
    End Sub
    Private Sub GridReport_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridReport.MouseDown
        T_Import.Enabled = True
        T_Export.Enabled = True

        Dim uiE As Infragistics.Win.UIElement, Row As Infragistics.Win.UltraWinGrid.UltraGridRow
        uiE = Me.GridReport.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
        Row = uiE.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        ' A click outside any data row disables Import and Export only when the sheet is empty.
        If Row Is Nothing OrElse Not Row.IsDataRow OrElse Row.Index = -1 Then
            If GridReport.Rows.Count < 1 Then
                T_Export.Enabled = False
                T_Import.Enabled = False
            End If
        Else
            ' A right click on a row activates and selects it first; a left click on a row returns
            ' without showing the menu.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Row.Activated = True
                Row.Selected = True
            Else
                Exit Sub
            End If
        End If

        ' The context menu also opens when right-clicking outside any row.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctMenu.Show(GridReport, New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        LevelID = ""
        ' Turns off the edit rule while the new sheet is written.
        f_CellUpdate = False
        If Not CheckView() Then Exit Sub

        ' The sheet is built from the level table with its IsSelect ticks, the chosen group id and
        ' LevelID.
        GridReport.DataSource = cls.getList_Price(CType(GridLevelPrice.DataSource, DataTable), cboGroup.Value, LevelID)
        If Not GridReport.DataSource Is Nothing AndAlso GridReport.Rows.Count > 0 Then
            Dim rowLevel As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim rowReport As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each rowLevel In GridLevelPrice.Rows
                If Not CBool(ModMain.IsNull(rowLevel.Cells("IsSelect").Value, False)) Then Continue For
                For Each rowReport In GridReport.Rows
                    ' Each ticked level's cell is written back as a Double so the column holds
                    ' numbers for the currency format and the negative check.
                    rowReport.Cells(rowLevel.Cells("s_Name").Value).Value = CDbl(rowReport.Cells(rowLevel.Cells("s_Name").Value).Value)
                Next
            Next
        End If
        ' Turns the edit rule on only after loading finishes, so the conversion above does not
        ' mark every row.
        f_CellUpdate = True
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Save needs a LevelID from Apply and a non-empty sheet.
        If LevelID = "" Then Exit Sub
        If GridReport.DataSource Is Nothing OrElse GridReport.Rows.Count = 0 Then Exit Sub
        ' Commits the cell being edited so the last change is part of the table that is saved.
        If Not GridReport.ActiveRow Is Nothing Then GridReport.ActiveRow.Update()

        If cls.UPDATED_LevelPrice(CType(GridReport.DataSource, DataTable), LevelID) Then
            ModMain.ShowMsgInfoMultiLang("Đã cập nhập giá !", 1370)
        Else
            ModMain.ShowMsgMultiLang("Quá trình cập giá phát sinh lỗi.Kiểm tra và thức hiện lại !", 1371)
        End If

    End Sub

#End Region

#Region " Toolbar Events"
    Private Sub T_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        btnApply.PerformClick()
    End Sub
    Private Sub T_Import_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Import.Click
        ' The progress form is shown and its refresh thread started before Import, which blocks
        ' the UI thread until it finishes.
        ShowProgress(ModMain.TextMultiLang(ModMain.m_Lang, "Đang đọc dữ liệu...", 174))
        thread = New System.Threading.Thread(AddressOf ProgressRefresh)
        thread.Start()
        Try
            Import()
        Finally
            ' The Finally block closes the progress form and stops the refresh thread even when
            ' Import throws.
            If Not frm Is Nothing Then frm.Close()
            frm = Nothing
            If Not thread Is Nothing Then
                thread.Abort()
                thread = Nothing
            End If
        End Try
    End Sub
    Private Sub T_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ModMain.ExportExcel(GridReport, "")
    End Sub
#End Region

End Class
