' Shows one month's salary sheet in a grid and lets the user recalculate, edit, save, delete and
' print it. The month picker drives B_Salary: getInfoSalary fills the grid's DataTable, and the
' employee combo narrows it through DefaultView.RowFilter. Grid edits pass through
' Grid_AfterCellUpdate, which validates the value and calls UpdateMath to recompute m_Salary and
' m_Instock on the active row. Save hands the whole table back to UPDATESALARY and reloads it.
' Security sets the Enabled flags of the toolbar tools, and the keyboard shortcuts read the same
' flags, so permissions apply to both paths.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports System.Windows.Forms
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Public Class frmSalary

    ''' <summary>
    ''' Form-wide business object used for loading, recalculating, saving and deleting. Its
    ''' _errorRaise event is surfaced as a critical message box. LoadEmp declares a local of the
    ''' same name, which shadows this field only inside that method.
    ''' </summary>
    Private WithEvents cls As New B_Salary
    Dim dtThang As DateTime = "1900-1-1"
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
#Region "Form Event"
    Private Sub dtMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtMonth.ValueChanged
        dtThang = dtMonth.Value
    End Sub

    Private WithEvents clsbReport As New B_ReportOfEmployee
    Private WithEvents bCfg As New B_ConfigProgram
    Private clsrpt As New ClsReport

    Private Sub frmSalary_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs every time the form gains focus, including when a report viewer or dialog is
        ' closed, so salaries are recalculated for the selected month each time unless the grid
        ' holds unsaved edits.
        Dim dtCur As DataTable = Grid.DataSource
        ' A non-null GetChanges means edited rows are not yet saved. A DataChanged active row
        ' means an edit is not yet committed to the DataTable. Either one skips the recalculation
        ' and reload, which would otherwise replace the table and lose those edits.
        If Not dtCur Is Nothing AndAlso (Not dtCur.GetChanges() Is Nothing OrElse (Not Grid.ActiveRow Is Nothing AndAlso Grid.ActiveRow.DataChanged)) Then Return
        If cls.UPDATESALARY(dtMonth.Value) Then
            LoadInfo()
        End If

    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Handles KeyDown despite its name. Each shortcut checks the Enabled flag of the matching
    ''' toolbar tool, so a key is ignored when Security disabled that tool.
    ''' </summary>
    Private Sub frmSalary_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(64)
        Else
            If e.KeyCode = Keys.F2 And tbmanager.Tools("btnSave").SharedProps.Enabled Then
                Save()
            End If
            If e.KeyCode = Keys.F7 And tbmanager.Tools("btnSalary").SharedProps.Enabled Then
                ' Same recalculation as the toolbar's btnSalary, except that no UpdateEvent entry
                ' is written on this path.
                If cls.UPDATESALARY(dtMonth.Value) Then
                    LoadInfo()
                    ShowMsgMultiLang("Đã tính lương xong ! ", 339)
                Else
                    ShowMsgMultiLang("Không thực hiện tính lương được !", 340)
                End If
            End If
            ' The Delete key starts deletion only when no grid cell is active and the employee
            ' combo does not have focus, so Delete pressed while editing does not remove the sheet.
            If e.KeyCode = Keys.Delete And tbmanager.Tools("btnDel").SharedProps.Enabled AndAlso Grid.ActiveCell Is Nothing AndAlso Not cmbEmp.ContainsFocus Then
                Del()
            End If


            ' Ctrl+P prints, Ctrl+X clicks View, which reloads both the sheet and the employee
            ' list, and Ctrl+L opens the language editor.
            If e.Control Then
                If e.KeyCode = Keys.P Then
                    ShowPrintDialog()
                ElseIf e.KeyCode = Keys.X Then
                    btnView.PerformClick()
                End If
                If e.KeyCode = Keys.L Then
                    FormatLang()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Setting dtMonth to Now comes before LoadInfo, so the first load is for the current month.
    ''' LoadInfo runs before LoadEmp, so FilterEmp finds no combo value yet and leaves the view
    ''' unfiltered. LoadEmp then selects the "all" row. Language 1 uses the literal texts in the
    ''' code, so translation is skipped for it.
    ''' </summary>
    Private Sub frmSalary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, UltraLabel2.Text)
        dtMonth.Value = Now
        LoadInfo()
        LoadEmp()
        Security()
        If m_Lang = 1 Then Return
        Call LoadLang()
    End Sub
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    ''' <summary>
    ''' Right 64 is the same number used for this form's help topic. The A right enables both Save
    ''' and Salary, and the D right enables Delete.
    ''' </summary>
    Private Sub Security()
        Dim clsSec As MFuncRight
        clsSec = getPermitFunc(m_UIDLogin, 64)
        f_SecA = clsSec.A
        f_SecD = clsSec.D
        tbmanager.Tools("btnDel").SharedProps.Enabled = f_SecD
        tbmanager.Tools("btnSave").SharedProps.Enabled = f_SecA
        tbmanager.Tools("btnSalary").SharedProps.Enabled = f_SecA
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, , New UltraToolbarsManager() {tbmanager}, , , , Me)
    End Sub
    Private Sub FormatLang()
        Dim tbr(0) As UltraToolbarsManager
        Dim ctx(0) As ContextMenuStrip
        ctx(0) = ctMenu
        tbr(0) = tbmanager
        Dim tLang As New FrmFormatLangForm(ctx, , tbr, , , , Me)
        tLang.Show()
    End Sub
#End Region
#Region "Function"
    ''' <summary>
    ''' Inserts a synthetic first row with an empty s_ID and the "select all" caption. Choosing it
    ''' makes cmbEmp.Value "", which FilterEmp, Del and ShowPrintDialog all treat as "every
    ''' employee". b_isActive is set True so the row matches the other employee rows.
    ''' </summary>
    Private Sub LoadEmp()
        Dim cls As New BEmployees
        Dim r As DataRow
        Dim dt As DataTable = cls.getList(True)
        r = dt.NewRow
        r("s_ID") = ""
        r("s_Name") = m_SelectAll
        r("b_isActive") = True
        dt.Rows.InsertAt(r, 0)
        Me.cmbEmp.DisplayMember = "s_Name"
        Me.cmbEmp.ValueMember = "s_ID"
        Me.cmbEmp.DataSource = dt
        If Me.cmbEmp.Rows.Count > 0 Then Me.cmbEmp.Rows(0).Selected = True
    End Sub

    ''' <summary>
    ''' Replacing DataSource discards any unsaved edits. The filter is re-applied because the new
    ''' table's DefaultView starts unfiltered.
    ''' </summary>
    Private Sub LoadInfo()

        Grid.DataSource = cls.getInfoSalary(dtMonth.Value)
        FilterEmp()
    End Sub
    Private Sub FilterEmp()
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Return
        Dim value_Emp As String = ""
        If Not cmbEmp.Value Is Nothing Then
            If cmbEmp.Value <> "" Then
                value_Emp = cmbEmp.Value
            End If
        End If
        If value_Emp = "" Then
            dt.DefaultView.RowFilter = Nothing
        Else
            ' Quotes are doubled for the filter expression, so an ID of A'1 becomes
            ' s_Employee_ID='A''1'. The grid column is s_Employee_ID, while the combo's
            ' ValueMember is s_ID.
            dt.DefaultView.RowFilter = "s_Employee_ID='" & value_Emp.Replace("'", "''") & "'"
        End If
    End Sub
    ''' <summary>
    ''' Each r.Update() commits the row to its DataRow, so the values read next reflect the latest
    ''' edits. Missing values count as 0 through IsNull.
    ''' </summary>
    Private Sub UpdateMath()
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Return
        If r.Index = -1 Then Return
        r.Update()
        If CBool(r.Cells("isBasis").Value) Then

            ' With isBasis, m_FixSalary is taken as a whole amount. Discount*Sales/100 binds
            ' before the additions. For example, fix 5,000,000, reward 0, discount 2, sales
            ' 10,000,000 and PerReward 10 give (5,000,000 + 200,000) × 1.1 = 5,720,000.
            r.Cells("m_Salary").Value = (IsNull(r.Cells("m_FixSalary").Value, 0) + IsNull(r.Cells("m_reward").Value, 0) + IsNull(r.Cells("f_Discount").Value, 0) * IsNull(r.Cells("m_Sales").Value, 0) / 100) * (1 + IsNull(r.Cells("f_PerReward").Value, 0) / 100)
        Else
            ' Without isBasis, m_FixSalary is a per-shift rate. For example, 200,000 × 20 shifts =
            ' 4,000,000 before the reward, sales share and PerReward percentage are applied.
            r.Cells("m_Salary").Value = (IsNull(r.Cells("m_FixSalary").Value, 0) * IsNull(r.Cells("n_Shift").Value, 0) + IsNull(r.Cells("m_reward").Value, 0) + IsNull(r.Cells("f_Discount").Value, 0) * IsNull(r.Cells("m_Sales").Value, 0) / 100) * (1 + IsNull(r.Cells("f_PerReward").Value, 0) / 100)

        End If
        r.Update()
        ' Balance = salary + carried from last month − borrowed − already paid. For example,
        ' 5,720,000 + 300,000 − 1,000,000 − 2,000,000 = 3,020,000.
        r.Cells("m_Instock").Value = IsNull(r.Cells("m_Salary").Value, 0) + IsNull(r.Cells("m_LastMonth").Value, 0) - IsNull(r.Cells("m_borrow").Value, 0) - IsNull(r.Cells("m_PaySalary").Value, 0)
        r.Update()
    End Sub

    ''' <summary>
    ''' The active row is committed first so a pending cell edit is included in the table passed to
    ''' UPDATESALARY. On failure the table keeps its changes, so Activated keeps skipping
    ''' recalculation until they are saved or discarded.
    ''' </summary>
    Private Sub Save()
        If Grid.DataSource Is Nothing Then Return
        If Not Grid.ActiveRow Is Nothing Then Grid.ActiveRow.Update()
        Dim dt As DataTable = Grid.DataSource
        If cls.UPDATESALARY(dt) Then
            If m_Lang = 1 Then
                UpdateEvent(m_UIDLogin, "Cập nhật & tính lương lại tháng " & dtMonth.Value.Month & "/" & dtMonth.Value.Year)
            Else
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 120) & "(" & dtMonth.Value.Month & "/" & dtMonth.Value.Year & ")")
            End If
            ShowMsgInfoMultiLang("Đã được cập nhật ! ", 330)
            Call LoadInfo()
        Else
            ShowMsgMultiLang("Không cập nhật được.", 332)
        End If
    End Sub
    ''' <summary>
    ''' When the "all" row is selected, emp stays "" and the call covers the selected month with no
    ''' employee given. Nothing happens if the grid shows no rows or the user does not answer Yes.
    ''' The prompt shows only the month number.
    ''' </summary>
    Private Sub Del()
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Exit Sub
        If dt.Rows.Count = 0 Then Exit Sub
        If ShowMsgMultiLangYesNoCancel("Có thật sự xóa bảng lương tháng: " & "[" & dtMonth.Value.Month.ToString & "]", 1062) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim emp As String = ""
        If Not cmbEmp.Value Is Nothing Then
            If cmbEmp.Value <> "" Then
                emp = cmbEmp.Value
            End If
        End If
        If cls.DELETESALARY(emp, dtMonth.Value) Then
            LoadInfo()
            FilterEmp()
        End If
    End Sub

    Dim s_FileReport As String = ""
    ''' <summary>
    ''' Looks up report entry '1109'. If the entry is missing, s_FileReport keeps whatever value it
    ''' had from an earlier call, which starts as "".
    ''' </summary>
    Private Sub GetReportPath()
        Dim clsReport As New B_ReportOfEmployee
        Dim dtReport As DataTable = clsReport.AddReportFunc()
        Dim r() As DataRow
        r = dtReport.Select("ID='1109'")
        If r.Length > 0 Then
            s_FileReport = IsNull(r(0)("PathFile"), "")
        End If
    End Sub

    Private Sub ShowPrintDialog()
        GetReportPath()
        Dim clsCfg As MConfigProgram = bCfg.getInfo()
        ' PathFile is split on ';'. Entry 0 is used for the basic-salary report and entry 1 for
        ' the sales-based report below, and both are relative to the application folder.
        Dim sPath() As String = s_FileReport.Split(";")
        If sPath.Length = 0 Then Return

        Dim d As Date
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument

        Dim rpt2 As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim strEmp As String = ""
        Dim dt As DataTable
        ' An empty combo value means all employees, and strEmp is then passed as "".
        If cmbEmp.Value <> "" Then
            If cmbEmp.Value Is Nothing Then
                ShowMsgMultiLang("Chọn nhân viên !", 144)
                cmbEmp.Focus()
                Return
            End If
            strEmp = cmbEmp.Value
        Else
            strEmp = ""
        End If
        dt = clsbReport.rptPayroll(dtMonth.Value.Year, dtMonth.Value.Month, strEmp, False)
        ' Reports receive the first day of the selected month, so 15/03 becomes 01/03.
        d = DateSerial(dtMonth.Value.Year, dtMonth.Value.Month, 1)
        rpt = clsrpt.InitReport(Application.StartupPath & sPath(0), True)
        clsrpt.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, clsCfg.i_FormatNum, clsCfg.i_FormatCur, (strEmp), (d))

        rpt2 = clsrpt.InitReport(Application.StartupPath & sPath(1), True)
        clsrpt.SetParameter(rpt2, m_CompanyName.ToUpper(), m_CompanyAddress, clsCfg.i_FormatNum, clsCfg.i_FormatCur, (strEmp), (d))
        ' Each report is either handed to a non-modal viewer, which keeps the document open, or
        ' closed and disposed at once. Closing the viewer reactivates this form, which triggers
        ' the Activated recalculation.
        If ShowMsgMultiLangYesNoCancel("Bạn muốn in bảng theo lương căn bản ?", 999) = Windows.Forms.DialogResult.Yes Then
            Dim f As New FrmReport
            f.rpt.ReportSource = rpt
            f.WindowState = FormWindowState.Normal
            AddHandler f.FormClosed, AddressOf ReportViewer_FormClosed
            f.Show()
        Else
            rpt.Close()
            rpt.Dispose()
        End If
        If ShowMsgMultiLangYesNoCancel("Bạn muốn in bảng lương theo doanh số ?", 188) = Windows.Forms.DialogResult.Yes Then
            Dim f As New FrmReport
            f.rpt.ReportSource = rpt2
            f.WindowState = FormWindowState.Normal
            AddHandler f.FormClosed, AddressOf ReportViewer_FormClosed
            f.Show()
        Else
            rpt2.Close()
            rpt2.Dispose()
        End If
    End Sub

#End Region
#Region "Employee"
    ''' <summary>
    ''' Uses the same filter expression as cmbEmp_KeyUp, so the dropdown list stays consistent after
    ''' typing and after closing.
    ''' </summary>
    Private Sub cmbEmp_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEmp.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbEmp, "dt_Holidays is null")
    End Sub
    Private Sub cmbEmp_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbEmp.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Enter jumps to View without filtering. Any other key opens the dropdown. Arrow keys leave
    ''' the list as it is so the user can move through it. Escape clears the typed text before
    ''' refiltering.
    ''' </summary>
    Private Sub cmbEmp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbEmp.KeyUp
        If e.KeyCode = Keys.Enter Then
            btnView.Focus()
            Exit Sub
        End If
        If Not Me.cmbEmp.IsDroppedDown Then Me.cmbEmp.ToggleDropdown()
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
    End Sub

    ''' <summary>
    ''' Empty text is accepted and means all employees. Text that matches no row keeps focus in the
    ''' combo until it is corrected.
    ''' </summary>
    Private Sub cmbEmp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEmp.Validated
        If Me.cmbEmp.SelectedRow Is Nothing AndAlso Me.cmbEmp.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhân viên không tồn tại.", 463)
            Me.cmbEmp.Focus()
        Else
            Return
        End If
    End Sub

    Private Sub cmbEmp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEmp.ValueChanged
        FilterEmp()
    End Sub

    ''' <summary>
    ''' LoadEmp rebinds the combo and reselects the "all" row, so after View the grid shows every
    ''' employee for the month.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        LoadInfo()
        LoadEmp()
    End Sub


#End Region
#Region "Grid Event"
    ''' <summary>
    ''' Keys are compared in lower case. Rows with Index -1 are ignored, as they are in UpdateMath
    ''' and Grid_KeyUp.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        If e.Cell.Row.Index = -1 Then Exit Sub
        Dim strKey As String = e.Cell.Column.Key.ToLower
        Select Case strKey
            Case "f_PerReward".ToLower
                e.Cell.Row.Update()
                Dim value As Double = IsNull(e.Cell.Value, 0)
                If value < 0 Then
                    ShowMsgMultiLang("Giá trị không hợp lệ", 112)
                    e.Cell.Value = e.Cell.OriginalValue
                    e.Cell.Row.Update()
                    ' Reactivates the rejected cell on the same row so the user can retype the
                    ' percentage.
                    Grid.Rows(e.Cell.Row.Index).Cells("f_PerReward").Activated = True
                    Exit Sub
                End If
                ' A percentage reward and a fixed reward are exclusive. For example, entering
                ' PerReward 10 sets m_reward to 0, and entering m_reward 500,000 sets PerReward to
                ' 0.
                If value > 0 Then
                    e.Cell.Row.Cells("m_reward").Value = 0
                End If
                e.Cell.Row.Update()
                UpdateMath()
            Case "m_reward".ToLower
                e.Cell.Row.Update()
                Dim value As Double = IsNull(e.Cell.Value, 0)
                If value < 0 Then
                    ShowMsgMultiLang("Giá trị không hợp lệ", 112)
                    e.Cell.Value = e.Cell.OriginalValue
                    e.Cell.Row.Update()
                    Exit Sub
                End If
                If value > 0 Then
                    e.Cell.Row.Cells("f_PerReward").Value = 0
                End If
                e.Cell.Row.Update()
                UpdateMath()
            Case "f_Discount".ToLower, "m_Sales".ToLower
                ' Sales figures are allowed only when isSales is set. Entering 0 is still accepted
                ' for employees without it.
                Dim didis As Boolean = Not e.Cell.Row.Cells("isSales").Value And e.Cell.Value <> 0
                If didis Then
                    ShowMsgMultiLang("Nhân viên này không được hưởng doanh số !", 341)
                    e.Cell.Value = e.Cell.OriginalValue
                    Exit Sub
                End If
                UpdateMath()

            Case "s_note".ToLower
                e.Cell.Row.Update()
            Case Else

                ' Only columns set to Edit or CellSelect are validated here. Per
                ' Grid_InitializeLayout these are m_borrow and m_PaySalary. Columns using
                ' EditAndSelectText, including m_Salary and m_Instock, which UpdateMath writes,
                ' skip this branch.
                If Grid.DisplayLayout.Bands(0).Columns(strKey).CellClickAction = CellClickAction.Edit Or Grid.DisplayLayout.Bands(0).Columns(strKey).CellClickAction = CellClickAction.CellSelect Then
                    e.Cell.Row.Update()
                    Dim value As Double = IsNull(e.Cell.Value, 0)
                    If value < 0 Then
                        ShowMsgMultiLang("Giá trị không hợp lệ", 112)
                        e.Cell.Value = e.Cell.OriginalValue
                        e.Cell.Row.Update()
                        Exit Sub
                    End If
                    e.Cell.Row.Update()
                    UpdateMath()
                End If
        End Select
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        UltraCellChange(e)
    End Sub
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        ' Suppresses the grid's own error dialog and restores the previous value, so invalid input
        ' shows only the shared message.
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Giá trị không hợp lệ", 112)
        e.RestoreOriginalValue = True
    End Sub
    ''' <summary>
    ''' The stored layout is applied first, then these columns are forced visible with fixed click
    ''' actions. RowSelect makes the identity and flag columns non-editable. The click action also
    ''' decides which columns Grid_AfterCellUpdate validates and which ones Grid_KeyUp puts into
    ''' edit mode.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        e.Layout.Bands(0).Columns("Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("Employee_ID").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("Employee_Name").Hidden = False
        e.Layout.Bands(0).Columns("Employee_Name").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("isBasis").Hidden = False
        e.Layout.Bands(0).Columns("isBasis").CellClickAction = CellClickAction.RowSelect


        e.Layout.Bands(0).Columns("isSales").Hidden = False
        e.Layout.Bands(0).Columns("isSales").CellClickAction = CellClickAction.RowSelect


        e.Layout.Bands(0).Columns("m_FixSalary").Hidden = False

        e.Layout.Bands(0).Columns("m_FixSalary").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("n_Shift").Hidden = False
        e.Layout.Bands(0).Columns("n_Shift").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("m_Sales").Hidden = False
        e.Layout.Bands(0).Columns("m_Sales").CellClickAction = CellClickAction.CellSelect

        e.Layout.Bands(0).Columns("f_Discount").Hidden = False
        e.Layout.Bands(0).Columns("f_Discount").CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("f_PerReward").Hidden = False
        e.Layout.Bands(0).Columns("f_PerReward").CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("m_reward").Hidden = False
        e.Layout.Bands(0).Columns("m_reward").CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("m_Salary").Hidden = False
        e.Layout.Bands(0).Columns("m_Salary").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("m_borrow").Hidden = False
        e.Layout.Bands(0).Columns("m_borrow").CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("m_PaySalary").Hidden = False
        e.Layout.Bands(0).Columns("m_PaySalary").CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("m_LastMonth").Hidden = False
        e.Layout.Bands(0).Columns("m_LastMonth").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("m_Instock").Hidden = False
        e.Layout.Bands(0).Columns("m_Instock").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").CellClickAction = CellClickAction.CellSelect
    End Sub
    ''' <summary>
    ''' Wraps the currency format into a composite format string of the form {0:...} and
    ''' right-aligns the total in red.
    ''' </summary>
    Private Sub FormatSummary(ByVal st As Infragistics.Win.UltraWinGrid.SummarySettings)
        st.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn
        st.DisplayFormat = "{0:" & m_strFormatCur & "}"
        st.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        st.Appearance.ForeColor = Color.Red
        st.Appearance.BackColor = Color.White
        st.Appearance.FontData.SizeInPoints = 8
    End Sub

    ''' <summary>
    ''' Enter moves to the same column on the next row and wraps from the last row back to the
    ''' first. For example, with 5 rows, index 4 goes to index 0. Edit mode is entered only for
    ''' CellSelect or Edit columns. Ctrl+Z opens the grid layout dialog modally.
    ''' </summary>
    Private Sub Grid_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim r As UltraGridRow = Grid.ActiveRow
            If r Is Nothing Then Exit Sub
            If r.Index = -1 Then Exit Sub
            If Grid.ActiveCell Is Nothing Then Exit Sub
            Dim c As String = Grid.ActiveCell.Column.Key.ToLower
            If r.Index = Grid.Rows.Count - 1 Then
                r = Grid.Rows(0)
            Else
                r = Grid.Rows(r.Index + 1)
            End If
            r.Activated = True
            r.Cells(c).Activate()
            If Grid.DisplayLayout.Bands(0).Columns(c).CellClickAction = CellClickAction.CellSelect Or Grid.DisplayLayout.Bands(0).Columns(c).CellClickAction = CellClickAction.Edit Then
                If Grid.ActiveCell.CanEnterEditMode Then
                    Grid.PerformAction(UltraGridAction.EnterEditMode)
                    r.Cells(c).IsInEditMode = True
                    r.Cells(c).SelectAll()
                End If
            End If
        End If

        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            f.ShowDialog()
        End If

    End Sub

#End Region
    ''' <summary>
    ''' Tools can only be clicked when Security enabled them. Only this recalculation path records
    ''' an UpdateEvent entry.
    ''' </summary>
    Private Sub tbmanager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbmanager.ToolClick
        Select Case e.Tool.Key
            Case "btnSalary"
                If cls.UPDATESALARY(dtMonth.Value) Then
                    UpdateEvent(m_UIDLogin, "Thực hiện tính lương tháng " & dtMonth.Value.Month & "/" & dtMonth.Value.Year)
                    LoadInfo()
                    ShowMsgMultiLang("Đã tính lương xong ! ", 339)
                Else
                    ShowMsgMultiLang("Không thực hiện tính lương được !", 340)
                End If
            Case "btnSave"
                Save()
            Case "btnDel"
                Del()
            Case "btnPrint"
                ShowPrintDialog()

        End Select
    End Sub



End Class
