' Shows a month's grid of per-employee day marks: each row has day columns D1 to D31 holding "C",
' "V" or empty, plus a hidden s_Note_N text for each day. The month picker and btnChoose load a
' DataTable from cls into Grid, and the employee combo filters that table's DefaultView.
' Double-click, the right-click menu and the note box write into cells and commit each row with
' Row.Update; Save then sends the whole table back through cls. Cell colours come from three
' labels whose colours persist in registry keys, and the C and V colours are copied onto the menu
' items, which RefillColor and UpdateCell paint from. Any rebind must clear fGrid first so
' Grid_InitializeLayout formats the new layout, and RefillColor and HideCol run only after binding
' because they address the D columns.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.TransHQ
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.Desktop.ModMain


Public Class frmNewWorkers
    ''' <summary>
    ''' Loads, saves, deletes and initialises the grid data for a month; its _errorRaise event is
    ''' shown to the user as a critical message box.
    ''' </summary>
    Private WithEvents cls As New B_Salary
    ''' <summary>
    ''' Starts at 1900-1-1 so the first month picked always differs from it and dtMonth_ValueChanged
    ''' fills the day-range lists at least once.
    ''' </summary>
    Private dtThang As Date = "1900-1-1"
    Private WithEvents clsbReport As New B_ReportOfEmployee
    Private WithEvents bCfg As New BLL.B_ConfigProgram
    Private clsrpt As New ClsReport
    ''' <summary>
    ''' Save and delete rights come from the first permission lookup in Security, and salary rights
    ''' from the second.
    ''' </summary>
    Private f_SecA As Boolean = False, f_SecD As Boolean = False, f_SecL As Boolean = False
    ''' <summary>
    ''' A path relative to the application's startup folder, filled by GetReportPath; it stays empty
    ''' when no matching report row exists.
    ''' </summary>
    Private s_FileReport As String = ""
    ''' <summary>
    ''' Set by Grid_InitializeLayout so the column setup runs only once per binding. It is cleared
    ''' before each rebind.
    ''' </summary>
    Private fGrid As Boolean = False
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical, Nothing)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Shortcuts for F2, F7 and Delete test the matching toolbar tool's Enabled flag, so they obey
    ''' the rights Security applied. Ctrl+F1 returns early so no other shortcut is handled with it.
    ''' </summary>
    Private Sub frmNewWorkers_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(63)
            Return
        End If
        If e.KeyCode = Keys.F2 And tbmanager.Tools("btnSave").SharedProps.Enabled Then
            Save()
        End If
        If e.KeyCode = Keys.F7 And tbmanager.Tools("btnSalary").SharedProps.Enabled Then
            If Me.cls.UPDATESALARY(dtMonth.Value) Then
                ShowMsgMultiLang("Đã được tính lương !", 326)
            Else
                ShowMsgMultiLang("Quá trình tính lương phát sinh lỗi lỗi! . Kiểm tra và thức hiện lại", 328)
            End If
        End If
        ' Delete is ignored while the employee combo or the note box has focus, so deleting typed
        ' text never asks to delete the month's data.
        If e.KeyCode = Keys.Delete And tbmanager.Tools("btnDel").SharedProps.Enabled And Not cmbEmp.ContainsFocus And Not txtNote.ContainsFocus Then
            Call Del()
        End If
        If e.Control = True Then
            If e.KeyCode = Keys.P Then
                Call ShowPrintDialog()
            ElseIf e.KeyCode = Keys.X Then
                Call Me.btnChoose.PerformClick()
            End If

            If e.KeyCode = Keys.L Then
                FormatLang()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Colours are restored before LoadInfo because Grid_InitializeLayout paints weekend columns
    ''' from Label6 and RefillColor paints from the menu items.
    ''' </summary>
    Private Sub frmNewWorkers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetInfoTitle(Me, Me.UltraLabel2.Text)
        Dim _Agr As String = ""
        Dim _Agb As String = ""
        Dim _Agg As String = ""
        Dim _Argb As String = ""
        ' Each colour group is read only when its alpha key exists; otherwise the label keeps its
        ' designer colour. The stored strings are converted implicitly to the Integer channels
        ' that Color.FromArgb takes, in the order A, R, G, B.
        _Agr = clsu.GetKeyInRegister("clC.A")
        If _Agr <> "" Then
            _Agb = clsu.GetKeyInRegister("clC.B")
            _Argb = clsu.GetKeyInRegister("clC.R")
            _Agg = clsu.GetKeyInRegister("clC.G")
            Me.lbComat.BackColor = Color.FromArgb(_Agr, _Argb, _Agg, _Agb)
        End If

        _Agr = clsu.GetKeyInRegister("clV.A")
        If _Agr <> "" Then
            _Agb = clsu.GetKeyInRegister("clV.B")
            _Argb = clsu.GetKeyInRegister("clV.R")
            _Agg = clsu.GetKeyInRegister("clV.G")
            Me.lbVang.BackColor = Color.FromArgb(_Agr, _Argb, _Agg, _Agb)
        End If

        _Agr = clsu.GetKeyInRegister("clCN.A")
        If _Agr <> "" Then
            _Agb = clsu.GetKeyInRegister("clCN.B")
            _Argb = clsu.GetKeyInRegister("clCN.R")
            _Agg = clsu.GetKeyInRegister("clCN.G")
            Me.Label6.BackColor = Color.FromArgb(_Agr, _Argb, _Agg, _Agb)
        End If

        ' The menu items carry the C and V colours, and all later painting reads them from here
        ' rather than from the labels.
        Me.Mnu_Co.BackColor = Me.lbComat.BackColor
        Me.Mnu_ko.BackColor = Me.lbVang.BackColor
        ' Setting the month before LoadInfo makes the query read the current month and, when the
        ' value changes, fills the day-range lists before HideCol runs.
        dtMonth.Value = Now
        LoadInfo()
        LoadEmp()

        Security()
        If m_Lang <> 1 Then
            LoadLang()
        End If
    End Sub
    ''' <summary>
    ''' The save and delete tools take the A and D flags of the first lookup, and the salary tool
    ''' takes the A flag of the second. Print and init are not gated here.
    ''' </summary>
    Private Sub Security()
        Dim mF As MFuncRight
        Dim mA As MFuncRight
        mF = getPermitFunc(m_UIDLogin, 63)
        mA = getPermitFunc(m_UIDLogin, 64)
        f_SecA = mF.A
        f_SecD = mF.D
        f_SecL = mA.A
        Me.tbmanager.Tools("btnDel").SharedProps.Enabled = f_SecD
        Me.tbmanager.Tools("btnSave").SharedProps.Enabled = f_SecA
        Me.tbmanager.Tools("btnSalary").SharedProps.Enabled = f_SecL
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {Me.ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {Me.tbmanager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frm As FrmFormatLangForm
        frm = New FrmFormatLangForm(New ContextMenuStrip() {Me.ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {Me.tbmanager}, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Binds the employee combo to the list from BEmployees, with an extra first row whose s_ID is
    ''' empty and whose name is m_SelectAll.
    ''' </summary>
    Private Sub LoadEmp()
        Dim bEmp As New BLL.BEmployees
        Dim drItem As DataRow
        Dim dtEmp As DataTable = bEmp.getList(True)
        ' The empty s_ID on this row is the "all employees" value: FilterEmp clears the filter for
        ' it, Del deletes the whole month for it, and ShowPrintDialog reports everyone.
        drItem = dtEmp.NewRow
        drItem.Item("s_ID") = ""
        drItem.Item("s_Name") = m_SelectAll
        drItem.Item("b_isActive") = True
        dtEmp.Rows.InsertAt(drItem, 0)

        cmbEmp.DisplayMember = "s_Name"
        cmbEmp.ValueMember = "s_ID"
        cmbEmp.DataSource = dtEmp
        If cmbEmp.Rows.Count > 0 Then
            cmbEmp.Rows(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Clearing fGrid before the new DataSource is assigned lets Grid_InitializeLayout format the
    ''' fresh layout. Colours and hidden day columns are then applied to the bound rows.
    ''' </summary>
    Private Sub LoadInfo()
        fGrid = False
        Grid.DataSource = cls.getInfoWorkers(dtMonth.Value)
        RefillColor()
        HideCol()
    End Sub
    ''' <summary>
    ''' Shows only the day columns inside the inclusive range picked in the two day combos; for
    ''' example, from 5 to 10 shows D5 to D10 and hides the other 25.
    ''' </summary>
    Private Sub HideCol()
        ' The combos are briefly empty while dtMonth_ValueChanged refills them, so this guard
        ' stops CInt from failing on non-numeric text.
        If Not IsNumeric(cmbfromDate.Text) Or Not IsNumeric(cmbToDate.Text) Then
            Exit Sub
        End If
        ' A reversed range leaves the previous visibility unchanged instead of hiding every day.
        If CInt(cmbToDate.Text) < CInt(cmbfromDate.Text) Then Exit Sub
        If Grid.DataSource Is Nothing Then
            Exit Sub
        End If
        Dim sCol As String
        For i As Integer = 1 To 31
            sCol = "D" & i.ToString
            If i >= CInt(cmbfromDate.Text) And i <= CInt(cmbToDate.Text) Then
                Grid.DisplayLayout.Bands(0).Columns(sCol).Hidden = False
            Else
                Grid.DisplayLayout.Bands(0).Columns(sCol).Hidden = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Narrows the bound table's DefaultView to one employee, or removes the filter when the
    ''' all-employees row (empty value) is chosen.
    ''' </summary>
    Private Sub FilterEmp()
        Dim MDt As DataTable = Grid.DataSource
        If MDt Is Nothing Then Exit Sub
        If cmbEmp.Value Is Nothing Then Exit Sub
        If cmbEmp.Value = "" Then
            MDt.DefaultView.RowFilter = Nothing
        Else
            ' Quotes are doubled so an ID containing an apostrophe still forms a valid RowFilter
            ' string literal.
            MDt.DefaultView.RowFilter = "s_Employee_ID='" & cmbEmp.Value.ToString.Replace("'", "''") & "'"
        End If

        ' Re-applies the per-cell colours to the rows the grid shows after filtering.
        RefillColor()
    End Sub
    ''' <summary>
    ''' Returns the weekday label for day d of the picked month. It uses fixed short labels when
    ''' m_Lang is 1 and the language table otherwise.
    ''' </summary>
    Private Function getDayOfWeek(ByVal d As Integer) As String
        Dim tng As Date = Me.dtMonth.Value
        Dim day As String = ""
        ' Steps back to the last day of the previous month, then forward d days. From 15 March,
        ' AddDays(-15) gives the last day of February, and d = 1 gives 1 March. For a d past the
        ' month's length, the date rolls into the next month.
        tng = tng.AddDays(-tng.Day).AddDays(d)
        Select Case tng.DayOfWeek
            Case DayOfWeek.Friday
                If m_Lang = 1 Then
                    day += "T6"
                Else
                    day += clsLang.getLang(m_Lang, 1620)
                End If
            Case DayOfWeek.Monday
                If m_Lang = 1 Then
                    day += "T2"
                Else
                    day += clsLang.getLang(m_Lang, 1621)
                End If
            Case DayOfWeek.Saturday
                If m_Lang = 1 Then
                    day += "T7"
                Else
                    day += clsLang.getLang(m_Lang, 1622)
                End If
            Case DayOfWeek.Sunday
                If m_Lang = 1 Then
                    day += "CN"
                Else
                    day += clsLang.getLang(m_Lang, 1623)
                End If
            Case DayOfWeek.Thursday
                If m_Lang = 1 Then
                    day += "T5"
                Else
                    day += clsLang.getLang(m_Lang, 1624)
                End If
            Case DayOfWeek.Tuesday
                If m_Lang = 1 Then
                    day += "T3"
                Else
                    day += clsLang.getLang(m_Lang, 1625)
                End If
            Case DayOfWeek.Wednesday
                If m_Lang = 1 Then
                    day += "T4"
                Else
                    day += clsLang.getLang(m_Lang, 1626)
                End If
        End Select
        Return day

    End Function
    ''' <summary>
    ''' Maps a column key to its day number with a case-insensitive match; for example, "d12" gives
    ''' 12, and any key outside D1 to D31 gives -1.
    ''' </summary>
    Private Function CheckColumnsIsDay(ByVal sCol As String) As Integer
        Dim dcol As String
        For i As Integer = 1 To 31
            dcol = "D" & i.ToString
            If sCol.ToLower = dcol.ToLower Then Return i
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Reports whether a header caption contains the Saturday or Sunday label as a case-insensitive
    ''' substring. Captions built by Grid_InitializeLayout look like "06/T7", so the test is made on
    ''' the whole caption.
    ''' </summary>
    Private Function CheckT7OrCN(ByVal sCol As String) As Boolean
        Dim t7 As String = ""
        Dim cn As String = ""
        If m_Lang = 1 Then
            t7 = "T7"
            cn = "CN"
        Else
            t7 = clsLang.getLang(m_Lang, 1622)
            cn = clsLang.getLang(m_Lang, 1623)
        End If
        Dim dt As Integer = InStr(sCol, t7, CompareMethod.Text)
        If dt = 0 Then
            dt = InStr(sCol, cn, CompareMethod.Text)
            If dt = 0 Then Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Paints every "C" and "V" cell of the rows shown with the menu-item colours. Empty or other
    ''' values are left untouched, so this never resets a colour.
    ''' </summary>
    Private Sub RefillColor()
        If Grid.DataSource Is Nothing Then Exit Sub
        Dim sCol As String, sHeader As String
        For i As Integer = 0 To Grid.Rows.Count - 1
            For j As Integer = 1 To 31
                sCol = "D" & j.ToString
                Dim val As String = IsNull(Grid.Rows(i).Cells(sCol).Value, "")
                sHeader = Grid.Rows(i).Cells(sCol).Column.Header.Caption
                ' Weekend columns are skipped so they keep the column-wide colour set in
                ' Grid_InitializeLayout.
                If Not CheckT7OrCN(sHeader) Then
                    If val = "C" Then
                        Grid.Rows(i).Cells(sCol).Appearance.BackColor = Mnu_Co.BackColor
                    ElseIf val = "V" Then
                        Grid.Rows(i).Cells(sCol).Appearance.BackColor = Mnu_ko.BackColor
                    End If
                End If

            Next
        Next
    End Sub

    ''' <summary>
    ''' Applies one mark to every selected cell except the three identity columns, which also bear
    ''' RowSelect click behaviour.
    ''' </summary>
    Private Sub UpdateMultiCell(ByVal V As String, ByVal cl As System.Drawing.Color)
        Dim cell As UltraGridCell
        For Each cell In Grid.Selected.Cells
            If cell.Column.Key.ToLower = "Employee_ID".ToLower Or _
              cell.Column.Key.ToLower = "Employee_Name".ToLower Or _
              cell.Column.Key.ToLower = "s_Shift_Name".ToLower Then Continue For
            If Not cell.Row.Index = -1 Then
                ' A weekend cell gets the value but keeps its column colour, matching RefillColor.
                If Not CheckT7OrCN(cell.Column.Header.Caption) Then
                    cell.Appearance.BackColor = cl
                End If
                cell.Value = V
                ' Row.Update commits each edit to the bound DataTable at once, so Save sees it
                ' without the user leaving the row.
                cell.Row.Update()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sets the mark and colour on the whole selection when more than one cell is selected;
    ''' otherwise it sets them on the active cell alone.
    ''' </summary>
    Private Sub UpdateCell(ByVal V As String, ByVal cl As System.Drawing.Color)
        If Not Grid.Selected Is Nothing Then
            If Not Grid.Selected.Cells Is Nothing Then
                If Grid.Selected.Cells.Count > 1 Then
                    UpdateMultiCell(V, cl)
                    Exit Sub
                End If
            End If
        End If
        ' With one or no selected cells, the active cell is used; right-click activates the
        ' clicked cell before the menu opens.
        Dim cell As UltraGridCell = Grid.ActiveCell
        If cell Is Nothing Then Exit Sub
        If cell.Row.Index = -1 Then Exit Sub
        If cell.Column.Key.ToLower = "Employee_ID".ToLower Or _
            cell.Column.Key.ToLower = "Employee_Name".ToLower Or _
               cell.Column.Key.ToLower = "s_Shift_Name".ToLower Then Exit Sub
        If Not CheckT7OrCN(cell.Column.Header.Caption) Then
            cell.Appearance.BackColor = cl
        End If

        cell.Value = V
        cell.Row.Update()
    End Sub
    ''' <summary>
    ''' Confirms with the user, then deletes the month's data for the chosen employee, or for
    ''' everyone when the all-employees row is selected.
    ''' </summary>
    Private Sub Del()
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Exit Sub
        If dt.Rows.Count = 0 Then Exit Sub
        Dim Messe As String
        Messe = "Có thật sự xóa thông tin chấm công của "
        If cmbEmp.Value = "" Then
            Messe &= " tất cả các nhân viên trong tháng :" & dtMonth.Value.Month.ToString
        Else
            Messe &= " nhân viên '" & cmbEmp.Text & "' trong tháng :" & dtMonth.Value.Month.ToString
        End If
        ' Any answer other than Yes, including Cancel or closing the box, aborts the delete.
        If MsgBox(Messe, MsgBoxStyle.YesNoCancel, Nothing) <> MsgBoxResult.Yes Then Exit Sub
        ' After a successful delete the table is reloaded, and FilterEmp runs again because the
        ' new DataTable has no row filter.
        If cls.DelWorkers(cmbEmp.Value, dtMonth.Value) Then
            Call LoadInfo()
            Call FilterEmp()
        End If
    End Sub
    ''' <summary>
    ''' Sends the whole bound table, including rows hidden by the employee filter, to
    ''' cls.UPDATEWORKER. On success it logs the month and year as an event and hides the note box.
    ''' </summary>
    Private Sub Save()
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Exit Sub
        If cls.UPDATEWORKER(dt) Then
            If m_Lang = 1 Then
                UpdateEvent(m_UIDLogin, "Cập nhật bảng chấm công tháng " & _
                            dtMonth.Value.Month & "/" & dtMonth.Value.Year, TypeEvents.Events, "", "")
            Else
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 83) & "(" & _
                            dtMonth.Value.Month & "/" & dtMonth.Value.Year & ")", TypeEvents.Events, "", "")
            End If
            ShowMsgInfoMultiLang("Đã được cập nhật", 330)
            Me.txtNote.Visible = False
            Me.Label5.Visible = False
        Else
            ShowMsgMultiLang("Không cập nhật được", 332)
        End If
    End Sub
    ''' <summary>
    ''' Looks up the report path from the report list by its ID and keeps the previous s_FileReport
    ''' when no row matches.
    ''' </summary>
    Private Sub GetReportPath()
        Dim clsR As New B_ReportOfEmployee
        Dim dtReport As DataTable = clsR.AddReportFunc
        Dim drAdd As DataRow()
        drAdd = dtReport.Select("ID='1108'")
        If drAdd.Length > 0 Then
            Me.s_FileReport = IsNull(drAdd(0).Item("PathFile"), "")
        End If
    End Sub
    ''' <summary>
    ''' Fetches the configuration for the number format, resolves the report file under the startup
    ''' folder, sets the company and format parameters, and opens the report in a non-modal
    ''' FrmReport.
    ''' </summary>
    Private Sub ShowPrintDialog()
        Call GetReportPath()
        Dim cfg As TorbeVia.Model.MConfigProgram
        cfg = bCfg.getInfo

        Dim Rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim s_Employee_ID As String = ""

        ' An empty combo value means all employees and is passed on as an empty ID.
        If cmbEmp.Value <> "" Then
            If cmbEmp.Value Is Nothing Then
                ShowMsgMultiLang("Chọn nhân viên !", 144)
                cmbEmp.Focus()
                Exit Sub
            End If
            s_Employee_ID = cmbEmp.Value
        Else
            s_Employee_ID = ""
        End If
        Dim dt As DataTable = Me.clsbReport.rptEmployeeCheckInOut(m_CPUID, dtMonth.Value.Year, dtMonth.Value.Month, s_Employee_ID)
        Rpt = Me.clsrpt.InitReport(System.Windows.Forms.Application.StartupPath & s_FileReport, True)
        clsrpt.SetParameter(Rpt, m_CompanyName.ToUpper, m_CompanyAddress, cfg.i_FormatNum, m_CPUID)
        Dim frm As New FrmReport
        frm.rpt.ReportSource = Rpt
        frm.Show()
    End Sub
    ''' <summary>
    ''' Reloads the grid for the picked month and rebuilds the employee list.
    ''' </summary>
    Private Sub btnChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChoose.Click
        Call LoadInfo()
        Call LoadEmp()
    End Sub

    ''' <summary>
    ''' Shows the note stored for the activated day cell in its s_Note_N column. The note box and
    ''' its label appear only when that note is non-empty.
    ''' </summary>
    Private Sub Grid_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterCellActivate
        Dim cell As UltraGridCell = Grid.ActiveCell
        If cell Is Nothing Then Exit Sub
        If cell.Row.Index = -1 Then Exit Sub
        Dim i As Integer = CheckColumnsIsDay(cell.Column.Key)
        If i = -1 Then Exit Sub
        Dim MCol As String = "s_Note_" & i.ToString
        ' Assigning the text raises txtNote_TextChanged, which writes the same note back to this
        ' cell's row and commits it.
        Me.txtNote.Text = IsNull(Grid.Rows(cell.Row.Index).Cells(MCol).Value, "")
        If txtNote.Text <> "" Then
            Me.txtNote.Visible = True
            Me.Label5.Visible = True
        Else
            Me.txtNote.Visible = False
            Me.Label5.Visible = False
        End If
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        UltraCellChange(e)
    End Sub

    ''' <summary>
    ''' Double-click toggles a day cell: empty or "V" becomes "C", and "C" or any other value is
    ''' cleared to white.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim cell As UltraGridCell = Grid.ActiveCell
        If cell Is Nothing Then Exit Sub
        If cell.Row.Index = -1 Then Exit Sub
        If CheckColumnsIsDay(cell.Column.Key) = -1 Then Exit Sub
        Dim cmpStf As String = IsNull(cell.Value, "")
        If cmpStf = "" Or cmpStf = "V" Then
            UpdateCell("C", Mnu_Co.BackColor)
        Else
            UpdateCell("", Color.White)
        End If

    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The flag is set before the data-source check, so a call with no data source still uses
        ' up the run for that binding.
        If fGrid Then Exit Sub
        fGrid = True
        If Grid.DataSource Is Nothing Then Exit Sub
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = True
        e.Layout.Bands(0).Columns("i_Month").Hidden = True
        e.Layout.Bands(0).Columns("i_Year").Hidden = True
        e.Layout.Bands(0).Columns("s_Note").Hidden = True
        e.Layout.Bands(0).Columns("dt_fromTime").Hidden = True
        e.Layout.Bands(0).Columns("dt_toTime").Hidden = True
        e.Layout.Bands(0).Columns("s_Shift_ID").Hidden = True
        Grid.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        If m_Lang = 1 Then
            e.Layout.Bands(0).Columns("Employee_ID").Header.Caption = "Mã NV"
        Else
            e.Layout.Bands(0).Columns("Employee_ID").Header.Caption = clsLang.getLang(m_Lang, 1617)
        End If
        e.Layout.Bands(0).Columns("Employee_ID").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Employee_ID").CellClickAction = CellClickAction.RowSelect

        If m_Lang = 1 Then
            e.Layout.Bands(0).Columns("Employee_Name").Header.Caption = "Tên NV"
        Else
            e.Layout.Bands(0).Columns("Employee_Name").Header.Caption = clsLang.getLang(m_Lang, 1618)
        End If
        e.Layout.Bands(0).Columns("Employee_Name").Width = 150
        e.Layout.Bands(0).Columns("Employee_Name").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Employee_Name").CellClickAction = CellClickAction.RowSelect
        If m_Lang = 1 Then
            e.Layout.Bands(0).Columns("s_Shift_Name").Header.Caption = "Ca"
        Else
            e.Layout.Bands(0).Columns("s_Shift_Name").Header.Caption = clsLang.getLang(m_Lang, 1619)
        End If

        e.Layout.Bands(0).Columns("s_Shift_Name").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Shift_Name").CellClickAction = CellClickAction.RowSelect

        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Dim s As String
        Dim sCol As String
        Dim dCol As String
        Dim sDow As String
        ' Builds each day caption as day/weekday, padded to at least five characters. Day 6 with
        ' "T7" becomes "06/T7", while "12/T7" is already five long. With longer translated labels,
        ' single-digit days can stay unpadded.
        For i As Integer = 1 To 31
            sCol = "D" & i
            sDow = getDayOfWeek(i)
            s = i.ToString & "/" & sDow
            If s.Length < 5 Then s = "0" & s
            e.Layout.Bands(0).Columns(sCol).Header.Caption = s
            e.Layout.Bands(0).Columns(sCol).Header.Appearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns(sCol).CellAppearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns(sCol).Width = 30
            ' Weekend columns get Label6's colour as a column-level cell appearance, which
            ' RefillColor and the cell updates then leave in place.
            If m_Lang = 1 Then
                If sDow = "T7" Or sDow = "CN" Then
                    e.Layout.Bands(0).Columns(sCol).CellAppearance.BackColor = Label6.BackColor
                End If
            Else
                If sDow = clsLang.getLang(m_Lang, 1622) Or sDow = clsLang.getLang(m_Lang, 1623) Then
                    e.Layout.Bands(0).Columns(sCol).CellAppearance.BackColor = Label6.BackColor
                End If
            End If
            ' The per-day note columns stay bound but hidden; they are read and written through
            ' the note box only.
            dCol = "s_Note_" & i.ToString
            e.Layout.Bands(0).Columns(dCol).Hidden = True
        Next
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the grid-format dialog modally for this form's grid.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the mark menu on right-click over a data cell outside the three identity columns.
    ''' Right-clicking a header or an empty area gives no data cell, so no menu appears.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        Dim element As UIElement
        element = Grid.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
        If element Is Nothing Then Exit Sub
        Dim cell As UltraGridCell = CType(element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell)), UltraGridCell)
        If cell Is Nothing Then Exit Sub
        If Not cell.IsDataCell Then Exit Sub
        If cell.Row.Index = -1 Then Exit Sub

        If cell.Column.Key.ToLower = "Employee_ID".ToLower Or _
           cell.Column.Key.ToLower = "Employee_Name".ToLower Or _
              cell.Column.Key.ToLower = "s_Shift_Name".ToLower Then Exit Sub
        ' Only row selection is cleared, so a multi-cell selection survives and the menu choice
        ' applies to all of it through UpdateCell.
        Grid.Selected.Rows.Clear()
        ' Activating the clicked cell makes it the target of the menu items and the note box.
        cell.Activated = True
        ctMenu.Show(Grid, New System.Drawing.Point(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' Refills both day-range lists when the month or year changes; the grid data is not reloaded
    ''' here.
    ''' </summary>
    Private Sub dtMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtMonth.ValueChanged
        If dtThang.Month <> dtMonth.Value.Month Or dtThang.Year <> dtMonth.Value.Year Then
            Dim d As Date = dtMonth.Value
            Me.cmbfromDate.Items.Clear()
            Me.cmbToDate.Items.Clear()
            ' Lists days 1 to DaysInMonth for the picked month, so February of a leap year offers
            ' 1 to 29.
            For i As Integer = 1 To DateTime.DaysInMonth(dtMonth.Value.Year, dtMonth.Value.Month)
                Me.cmbfromDate.Items.Add(i)
                Me.cmbToDate.Items.Add(i)
            Next
            ' Selecting the first and last day shows the full month. HideCol only acts once the
            ' second selection is made, when both combos hold numbers.
            Me.cmbfromDate.SelectedIndex = 0
            Me.cmbToDate.SelectedIndex = Me.cmbToDate.Items.Count - 1
        End If
        dtThang = dtMonth.Value
    End Sub

    ''' <summary>
    ''' Re-filters the employee list with the same expression used while typing.
    ''' </summary>
    Private Sub cmbEmp_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEmp.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbEmp, "dt_Holidays is null")
    End Sub

    ''' <summary>
    ''' Hides every combo column except ID and name, and tints the first row, the all-employees
    ''' entry added by LoadEmp.
    ''' </summary>
    Private Sub cmbEmp_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbEmp.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)

        If cmbEmp.Rows.Count > 0 Then
            cmbEmp.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub cmbfromDate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbfromDate.SelectedIndexChanged
        Call HideCol()
    End Sub

    Private Sub cmbToDate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbToDate.SelectedIndexChanged
        Call HideCol()
    End Sub

    ''' <summary>
    ''' Enter moves focus to btnChoose. Arrow keys navigate without re-filtering, and any other key
    ''' opens the dropdown and filters the list.
    ''' </summary>
    Private Sub cmbEmp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbEmp.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.btnChoose.Focus()

        Else
            If Not cmbEmp.IsDroppedDown Then
                Call Me.cmbEmp.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cmbEmp, "dt_Holidays is null")
                Case Keys.Escape
                    Me.cmbEmp.Text = ""
                    FilterOwnerCombo(cmbEmp, "dt_Holidays is null")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(cmbEmp, "dt_Holidays is null")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Every change of employee re-filters the grid at once, without a reload.
    ''' </summary>
    Private Sub cmbEmp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEmp.ValueChanged
        Call FilterEmp()
    End Sub

    Private Sub Mnu_Co_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Co.Click
        Call UpdateCell("C", Mnu_Co.BackColor)
    End Sub

    Private Sub Mnu_ko_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_ko.Click
        Call UpdateCell("V", Mnu_ko.BackColor)
    End Sub

    Private Sub Mnu_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Clear.Click
        Call UpdateCell("", Color.White)
    End Sub

    ''' <summary>
    ''' Opens the note box for the active cell even when its note is empty. Typing then saves
    ''' through txtNote_TextChanged, which ignores cells outside the day columns.
    ''' </summary>
    Private Sub Mnu_Note_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Note.Click
        Dim cell As UltraGridCell = Grid.ActiveCell
        If cell Is Nothing Then Exit Sub
        Me.Label5.Visible = True
        Me.txtNote.Visible = True
        Me.txtNote.Focus()
        txtNote.SelectAll()

    End Sub

    ''' <summary>
    ''' Writes each keystroke's note text into the active day cell's s_Note_N column and commits the
    ''' row, so the note is in the table before Save.
    ''' </summary>
    Private Sub txtNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNote.TextChanged
        Dim cell As UltraGridCell = Grid.ActiveCell
        If cell Is Nothing Then Exit Sub
        If cell.Row.Index = -1 Then Exit Sub
        Dim i As Integer = CheckColumnsIsDay(cell.Column.Key)
        If i = -1 Then Exit Sub
        Dim MCol As String = "s_Note_" & i.ToString
        Grid.Rows(cell.Row.Index).Cells(MCol).Value = Me.txtNote.Text
        Grid.Rows(cell.Row.Index).Update()
    End Sub

    ''' <summary>
    ''' Lets the user pick the "C" colour, copies it to Mnu_Co, stores its four channels in the
    ''' registry for the next load, and repaints.
    ''' </summary>
    Private Sub lbComat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbComat.Click
        Dim dcolor As New ColorDialog
        dcolor.Color = lbComat.BackColor
        If dcolor.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        lbComat.BackColor = dcolor.Color
        Mnu_Co.BackColor = lbComat.BackColor
        clsu.CreateKeyInRegister("clC.A", lbComat.BackColor.A)
        clsu.CreateKeyInRegister("clC.B", lbComat.BackColor.B)
        clsu.CreateKeyInRegister("clC.G", lbComat.BackColor.G)
        clsu.CreateKeyInRegister("clC.R", lbComat.BackColor.R)
        RefillColor()
    End Sub

    ''' <summary>
    ''' Same as the "C" colour handler, but for the "V" colour, Mnu_ko and the clV keys.
    ''' </summary>
    Private Sub lbVang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbVang.Click
        Dim dcolor As New ColorDialog
        dcolor.Color = lbVang.BackColor
        If dcolor.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        lbVang.BackColor = dcolor.Color
        Mnu_ko.BackColor = lbVang.BackColor
        clsu.CreateKeyInRegister("clV.A", lbVang.BackColor.A)
        clsu.CreateKeyInRegister("clV.B", lbVang.BackColor.B)
        clsu.CreateKeyInRegister("clV.G", lbVang.BackColor.G)
        clsu.CreateKeyInRegister("clV.R", lbVang.BackColor.R)
        RefillColor()
    End Sub

    ''' <summary>
    ''' The weekend colour lives in column appearances set during layout, so after storing it the
    ''' same table is rebound with fGrid cleared to run Grid_InitializeLayout again.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Dim dcolor As New ColorDialog
        dcolor.Color = Label6.BackColor
        If dcolor.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Label6.BackColor = dcolor.Color
        clsu.CreateKeyInRegister("clCN.A", Label6.BackColor.A)
        clsu.CreateKeyInRegister("clCN.B", Label6.BackColor.B)
        clsu.CreateKeyInRegister("clCN.G", Label6.BackColor.G)
        clsu.CreateKeyInRegister("clCN.R", Label6.BackColor.R)

        Dim dt As DataTable = Grid.DataSource
        fGrid = False
        Grid.DataSource = dt
        RefillColor()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key; "bntInit" is matched exactly as spelled. After a
    ''' successful cls.KhoiTao, the grid is reloaded for the month.
    ''' </summary>
    Private Sub tbmanager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbmanager.ToolClick
        Dim s As String = e.Tool.Key
        If s = "bntInit" Then
            If cls.KhoiTao(dtMonth.Value) Then
                ShowMsgInfo("Đã khởi tạo", "Thông báo")
                LoadInfo()
            End If
        ElseIf s = "btnSalary" Then
            ' Unlike the F7 shortcut, this path also records an event with the month and year when
            ' the salary update succeeds.
            If cls.UPDATESALARY(dtMonth.Value) Then
                UpdateEvent(m_UIDLogin, "Thực hiện tính lương tháng " & _
                  dtMonth.Value.Month & "/" & dtMonth.Value.Year, TypeEvents.Events, "", "")
                ShowMsgMultiLang("Đã được tính lương !", 326)
            Else
                ShowMsgMultiLang("Quá trình tính lương phát sinh lỗi lỗi! . Kiểm tra và thức hiện lại", 328)
            End If

        ElseIf s = "btnSave" Then
            Save()
        ElseIf s = "btnDel" Then
            Me.Del()
        ElseIf s = "btnPrint" Then
            Me.ShowPrintDialog()
        End If
    End Sub
End Class
