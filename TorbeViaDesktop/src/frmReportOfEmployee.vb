' The form lists HR report definitions and lets the user pick one, along with a month and year (or
' a date range) and either one employee or all employees. It then either shows the queried
' DataTable in a grid viewer or loads a Crystal Reports document and opens it in a report window.
' Load fills the employee combo and the report list, then applies permissions and translations.
' Both viewing and printing go through ViewData, which wraps ViewReport11 in a progress window
' that a background thread keeps repainting. ViewReport11 uses the selected report ID to choose
' the query and the report parameters. Selecting a report also sets up the filter controls and
' shows its stored sample image, and two link labels let the user replace that image or open the
' report file.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.IO
Imports System.Data
Imports System.Threading
Public Class frmReportOfEmployee
    ''' <summary>
    ''' Declared WithEvents so its _errorRaise event reaches cls__errorRaise. It supplies the report
    ''' list, the employee list, every report query and the stored sample images.
    ''' </summary>
    Private WithEvents cls As New BLL.B_ReportOfEmployee
    Dim cle As New BLL.BEmployees()
    ''' <summary>
    ''' Load sets this flag last, so the Activated event that follows Load skips a second reload and
    ''' clears the flag. Every later activation reloads the employee list.
    ''' </summary>
    Dim m_isLoad As Boolean = False
    ''' <summary>
    ''' Filled by Security from the rights record. f_SecE enables the image and file links, and
    ''' f_SecR gates the view and print buttons and is checked again in ViewReport11.
    ''' </summary>
    Private f_SecE As Boolean = False 'Bien xu ly security
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    Private f_SecR As Boolean = False
    ''' <summary>
    ''' The progress window. ViewData sets it to Nothing after closing it, so ShowProgress builds a
    ''' fresh one on the next run.
    ''' </summary>
    Dim frm As New FrmProcess
    ''' <summary>
    ''' Created by ViewData to run ProgressRefresh while a report is built, and cleared again in
    ''' ViewData's Finally block.
    ''' </summary>
    Dim progressThread As Thread
    Private Sub frmReportOfEmployee_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not m_isLoad Then
            LoadInfoReport()
        Else
            m_isLoad = False
        End If
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frmReportOfEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Ctrl+F1 opens help 57 and returns before any other shortcut is checked. F5 triggers the
        ' Refresh button (view), Ctrl+P triggers Print, and Ctrl+L opens the language-format
        ' editor for this form.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(57)
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            Me.bntRefresh.PerformClick()
        End If
        If e.Control Then
            If e.KeyCode = Keys.P Then
                Me.bntPrint.PerformClick()
            End If
            If e.KeyCode = Keys.L Then
                FormatLang()

            End If
        End If
    End Sub
    Private Sub Security()
        Dim ssp As MFuncRight
        ' The same function number 57 is used here for rights and in the KeyUp handler for help.
        ' The U right maps to the edit flag, and R maps to the read flag.
        ssp = ModMain.getPermitFunc(ModMain.m_UIDLogin, 57) 'Lay quyen trong CSDL
        f_SecE = ssp.U
        f_SecA = ssp.A
        f_SecD = ssp.D
        f_SecR = ssp.R
        'Phan xu ly bao mat Sua, In
        lblPicvidu.Enabled = f_SecE
        lblOpenfile.Enabled = f_SecE
        bntPrint.Enabled = f_SecR
        bntRefresh.Enabled = f_SecR

    End Sub
    Private Sub LoadLang()
        ' Called only when m_Lang is not 1, so language 1 keeps the designer texts unchanged.
        ModMain.clsLang.FormatLang(ModMain.m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        ' Opens a non-modal editor that receives this form, so the user can edit its texts while
        ' the form stays open.
        Dim frmFm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frmFm.Show()

    End Sub
    Private Sub frmReportOfEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' LoadInfoReport runs before AddReportFunc. If binding the report list raises
        ' SelectedIndexChanged, that handler then finds the employee table already bound instead
        ' of leaving at its null check.
        Me.BackColor = m_sysColor
        Me.lstFunc.BackColor = m_sysColor
        Me.Icon = My.Resources.TorbeVia_logo
        LoadInfoReport()
        AddReportFunc()
        Security()
        If m_Lang <> 1 Then LoadLang()
        ' Set after LoadLang so the window title picks up the translated label text.
        Me.Text = UltraLabel1.Text
        ' Must stay the last step, so the Activated event raised right after Load does not reload
        ' the employee list again.
        m_isLoad = True
    End Sub
    Private Sub ShowProgress(ByVal strTitle As String)
        ' ViewData sets frm to Nothing after each run, so a new progress window is created here
        ' when needed.
        If frm Is Nothing Then
            frm = New FrmProcess
        End If
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        ' Repaints at once, because the UI thread will be busy building the report right after
        ' this call.
        frm.Refresh()
    End Sub
    ''' <summary>
    ''' Runs on the background thread. While that thread is Running, it posts frm.Refresh to the UI
    ''' thread every 200 ms. Any exception, such as one raised once the window is closed or the
    ''' thread is aborted, is swallowed.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            Do While Not progressThread Is Nothing AndAlso progressThread.ThreadState = System.Threading.ThreadState.Running
                If Not frm Is Nothing Then
                    ' Refresh must run on the thread that owns the window, which is why it is
                    ' posted with BeginInvoke rather than called directly.
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    Thread.Sleep(200)
                End If
            Loop
        Catch ex As Exception

        End Try
    End Sub
    Private Sub AddReportFunc()
        ' The list shows Name and returns ID as its SelectedValue. ViewReport11 and
        ' SelectedIndexChanged branch on that ID.
        lstFunc.DisplayMember = "Name"
        lstFunc.ValueMember = "ID"
        Dim dtTable As DataTable
        dtTable = cls.AddReportFunc()

        ' The filter keeps rows whose FormName contains HR. It is set on the DefaultView that the
        ' list binds to, so the DataTable itself keeps every row, and the Select by ID in
        ' ViewReport11 searches them all.
        dtTable.DefaultView.RowFilter = "FormName like '%HR%'"
        If m_Lang <> 1 Then clsLang.FormatReport(dtTable, m_Lang)

        lstFunc.DataSource = dtTable
    End Sub
    Public Sub LoadInfoReport()
        ' The combo's Value is s_ID, which is the employee id passed to the report queries. s_Name
        ' is shown until LinkNhanVien switches the display member.
        cmbEmployee.ValueMember = "s_ID"
        cmbEmployee.DisplayMember = "s_Name"

        ' The employee list depends on the logged-in user.
        Dim dt As DataTable = cls.getListEmp(m_UIDLogin)
        cmbEmployee.DataSource = dt

        ' Activates the first row so the combo has a current row after every reload.
        If cmbEmployee.Rows.Count > 0 Then

            cmbEmployee.Rows(0).Activated = True
        End If
        ' The login comparison ignores case. Nothing in this form enables the button again for
        ' other users.
        If Not m_UIDLogin.ToLower = "admin" Then
            btnFinNhanVien.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' isView True opens the grid viewer (Refresh button or Enter in the list). False builds a
    ''' Crystal report (Print button or double-click). The Finally block closes the progress window
    ''' and stops the refresher thread even when ViewReport11 throws or exits early.
    ''' </summary>
    Private Sub ViewData(ByVal isView As Boolean)
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        progressThread = New Thread(New ThreadStart(AddressOf ProgressRefresh))
        progressThread.Start()
        Try
            ViewReport11(isView)
        Finally
            If Not frm Is Nothing Then
                frm.Close()
            End If
            frm = Nothing
            If Not progressThread Is Nothing Then
                progressThread.Abort()
                progressThread = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the selected report's PathFile, then uses the report ID to pick a query and output.
    ''' Each case either opens frmDataView with a layout key, or loads the report file from
    ''' StartupPath and passes a positional parameter list whose order differs from case to case.
    ''' Case Else exits, so unknown IDs, including 0, show nothing.
    ''' </summary>
    Private Sub ViewReport11(ByVal isView As Boolean)
        If Not f_SecR Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If Me.lstFunc.SelectedValue Is Nothing Then Exit Sub

        Dim name As String = ""
        If Me.lstFunc.SelectedValue Is Nothing Then Exit Sub
        Dim cRpt, cRpt_Doanhso As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim clsR As New ClsReport
        Dim strPathFile As String = ""
        Dim dtTable As DataTable = CType(lstFunc.DataSource, DataTable)
        ' The ID is compared as a number in the filter expression. If no row matches, strPathFile
        ' stays empty and InitReport receives only StartupPath. PathFile is joined to StartupPath
        ' with no separator added, so any leading backslash must come from the stored value.
        Dim dr() As DataRow = dtTable.Select("ID=" & lstFunc.SelectedValue)
        If dr.Length > 0 Then strPathFile = IsNull(dr(0)("PathFile"), "")
        Select Case lstFunc.SelectedValue
            Case 1107 'Danh muc thong tin nhan vien
                ' Reuses the employee table already bound to the combo, with no query. The month,
                ' year and employee controls are disabled for this report.
                dtTable = CType(cmbEmployee.DataSource, DataTable)
                If isView Then
                    name = "Danh sách nhân viên"
                    ' This local frm hides the progress-window field inside the case block, so the
                    ' viewer is not closed by ViewData.
                    Dim frm As frmDataView = New frmDataView(dtTable, "EmployeeList", name)
                    frm.UltraLabel1.Text &= " : " & lstFunc.Text
                    frm.Show()
                Else
                    cRpt = clsR.InitReport(System.Windows.Forms.Application.StartupPath & strPathFile, True)
                    clsR.SetParameter(cRpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur)
                End If
            Case 1108 'Bang cham cong tong hop


                Dim empId As String = ""
                ' An empty empId asks for all employees when chAll is checked. Otherwise a
                ' selected employee is required, and the user is sent back to the combo if none is
                ' selected.
                If Not chAll.Checked Then
                    If Not cmbEmployee.Value Is Nothing Then
                        empId = CType(cmbEmployee.Value, String)
                    Else
                        ShowMsg("Chọn nhân viên !", "Thông báo")
                        cmbEmployee.Focus()
                        Exit Sub
                    End If
                End If
                ' Only the year of dtYear and the month of dtMonth reach the query, together with
                ' m_CPUID. The day parts are ignored.
                dtTable = cls.rptEmployeeCheckInOut(m_CPUID, dtYear.Value.Year, dtMonth.Value.Month, empId)
                If isView Then
                    name = "Bảng chấm công tổng hợp"
                    Dim frm As frmDataView = New frmDataView(dtTable, "EmployeeCheckInOut", name)
                    frm.UltraLabel1.Text &= " : " & lstFunc.Text
                    frm.Show()
                Else
                    cRpt = clsR.InitReport(System.Windows.Forms.Application.StartupPath & strPathFile, True)
                    clsR.SetParameter(cRpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatNum, m_CPUID)
                End If
            Case 1109 'Bang luong nhan vien
                Dim empId As String = ""
                If Not chAll.Checked Then
                    If cmbEmployee.Value Is Nothing Then
                        ShowMsgMultiLang("Chọn nhân viên !", 144)
                        cmbEmployee.Focus()
                        Exit Sub
                    Else

                        empId = CType(cmbEmployee.Value, String)

                    End If
                Else
                    empId = ""
                End If
                ' Reports 1109 and 1110 call rptPayroll with the same arguments except this flag,
                ' which is False here and True in 1110.
                Dim bScan As Boolean = False 'Dung tu dong
                dtTable = cls.rptPayroll(dtYear.Value.Year, dtMonth.Value.Month, empId, bScan)

                If isView Then
                    name = "Bảng lương"
                    Dim frm As frmDataView = New frmDataView(dtTable, "Payroll", name)
                    frm.UltraLabel1.Text &= " : " & lstFunc.Text
                    frm.Show()
                Else
                    ' For this report PathFile holds two report files separated by a semicolon.
                    ' The first loads into cRpt and the second into cRpt_Doanhso.
                    Dim strPaths() As String = strPathFile.Split(";"c)
                    If strPaths.Length = 0 Then Exit Sub
                    ' The report receives the first day of the selected month of the selected
                    ' year, whatever day the pickers show.
                    Dim datTime As DateTime = DateSerial(dtYear.Value.Year, dtMonth.Value.Month, 1)
                    Dim s_EmployeeId As String = ""
                    ' Recomputes the same employee id as empId: empty for all employees, otherwise
                    ' the combo value.
                    If Not chAll.Checked Then
                        If Not cmbEmployee.Value Is Nothing Then s_EmployeeId = CType(cmbEmployee.Value, String)
                    End If


                    cRpt = clsR.InitReport(System.Windows.Forms.Application.StartupPath & strPaths(0), True)
                    ' Both documents receive the same parameter list, so the two printouts cover
                    ' the same period and employee.
                    clsR.SetParameter(cRpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatNum, mbc.i_FormatCur, s_EmployeeId, datTime)

                    cRpt_Doanhso = clsR.InitReport(System.Windows.Forms.Application.StartupPath & strPaths(1), True)
                    clsR.SetParameter(cRpt_Doanhso, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatNum, mbc.i_FormatCur, s_EmployeeId, datTime)
                End If

            Case 1110 'Bang tong hop luong tu thang nay den thang khac
                Dim empId As String = ""
                If Not chAll.Checked Then
                    If cmbEmployee.Value Is Nothing Then
                        ShowMsgMultiLang("Chọn nhân viên !", 144)
                        cmbEmployee.Focus()
                        Exit Sub
                    Else
                        empId = CType(cmbEmployee.Value, String)
                    End If
                Else
                    empId = ""
                End If
                Dim bScan As Boolean = True 'Dung tu dong
                dtTable = cls.rptPayroll(dtYear.Value.Year, dtMonth.Value.Month, empId, bScan)
                If isView Then
                    name = "Bảng tổng hợp lương đến tháng " & dtMonth.Value.Month & "/" & dtYear.Value.Year
                    Dim frm As frmDataView = New frmDataView(dtTable, "Payroll", name)
                    frm.UltraLabel1.Text &= " : " & lstFunc.Text
                    frm.Show()
                Else
                    Dim datTime As DateTime = DateSerial(dtYear.Value.Year, dtMonth.Value.Month, 1)
                    cRpt = clsR.InitReport(System.Windows.Forms.Application.StartupPath & strPathFile, True)
                    ' In this report the date comes before the employee id, which is the reverse
                    ' of the order used in 1109.
                    clsR.SetParameter(cRpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatNum, mbc.i_FormatCur, datTime, empId)

                End If
            Case 1111 'Bang thong ke chi tam ung
                Dim empId As String = ""
                If Not chAll.Checked Then
                    If cmbEmployee.Value Is Nothing Then
                        ShowMsgMultiLang("Chọn nhân viên !", 144)
                        cmbEmployee.Focus()
                        Exit Sub
                    Else
                        empId = CType(cmbEmployee.Value, String)
                    End If
                Else
                    empId = ""
                End If
                ' The advance pay-term code must be configured. If it is empty, the report stops
                ' with a message before any query runs. Reports 2026 and 2027 need the same
                ' setting.
                If m_s_PayTermTU = "" Then
                    ShowMsgMultiLang("Chưa cấu hình chi tạm ứng !", 180)
                    Exit Sub
                End If

                ' rptTamung also serves report 1112, where it gets m_s_PayTermCL instead. The
                ' pay-term code decides which payments are listed.
                dtTable = cls.rptTamung(dtYear.Value.Year, dtMonth.Value.Month, empId, m_s_PayTermTU)
                If isView Then
                    name = TextMultiLang(m_Lang, "Thống kê chi tạm ứng", 182)
                    Dim frm As frmDataView = New frmDataView(dtTable, "AdvanceMoney", name)
                    frm.UltraLabel1.Text &= " : " & lstFunc.Text
                    frm.Show()
                Else
                    cRpt = clsR.InitReport(System.Windows.Forms.Application.StartupPath & strPathFile, True)
                    ' Passes the whole dtMonth DateTime, not only its month, along with the
                    ' pay-term code and employee id.
                    clsR.SetParameter(cRpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, dtMonth.Value, m_s_PayTermTU, empId)
                End If
            Case 1112 'Bang thong ke chi luong
                Dim empId As String = ""
                If Not chAll.Checked Then
                    If cmbEmployee.Value Is Nothing Then
                        ShowMsgMultiLang("Chọn nhân viên !", 144)
                        cmbEmployee.Focus()
                        Exit Sub
                    Else
                        empId = CType(cmbEmployee.Value, String)
                    End If
                Else
                    empId = ""
                End If
                If m_s_PayTermCL = "" Then
                    ShowMsgMultiLang("Chưa cấu hình chi lương !", 185)
                    Exit Sub
                End If

                dtTable = cls.rptTamung(dtYear.Value.Year, dtMonth.Value.Month, empId, m_s_PayTermCL)
                If isView Then
                    name = TextMultiLang(m_Lang, "Thống kê chi lương", 186)
                    Dim frm As frmDataView = New frmDataView(dtTable, "Salary", name)
                    frm.UltraLabel1.Text &= " : " & lstFunc.Text
                    frm.Show()
                Else
                    cRpt = clsR.InitReport(System.Windows.Forms.Application.StartupPath & strPathFile, True)
                    ' This report receives the employee's displayed text rather than the id.
                    ' Because LinkNhanVien can switch the display member, that text is either the
                    ' employee code or the name, and it is empty when all employees are chosen.
                    Dim _empName As String = ""
                    If Not chAll.Checked Then
                        _empName = Me.cmbEmployee.Text
                    Else
                        _empName = ""
                    End If
                    clsR.SetParameter(cRpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, dtMonth.Value, m_s_PayTermCL, _empName)
                End If

            Case 2025 'Bang thong ke thu tam ung
                Dim empId As String = ""
                If Not chAll.Checked Then
                    If cmbEmployee.Value Is Nothing Then
                        ShowMsgMultiLang("Chọn nhân viên !", 144)
                        cmbEmployee.Focus()
                        Exit Sub
                    Else
                        empId = CType(cmbEmployee.Value, String)
                    End If
                Else
                    empId = ""
                End If
                ' Needs the advance-collection term code. It is passed to rptThuTamUng the same
                ' way the payment term code is passed to rptTamung.
                If m_s_ThuTamUng = "" Then
                    ShowMsgMultiLang("Chưa cấu hình thu tạm ứng !", 1381)
                    Exit Sub
                End If

                dtTable = cls.rptThuTamUng(dtYear.Value.Year, dtMonth.Value.Month, empId, m_s_ThuTamUng)
                If isView Then
                    name = TextMultiLang(m_Lang, "Thống kê thu tạm ứng", 1383)
                    Dim frm As frmDataView = New frmDataView(dtTable, "AdvanceMoney", name)
                    frm.UltraLabel1.Text &= " : " & lstFunc.Text
                    frm.Show()
                Else
                    cRpt = clsR.InitReport(System.Windows.Forms.Application.StartupPath & strPathFile, True)
                    clsR.SetParameter(cRpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, dtMonth.Value, m_s_ThuTamUng, empId)
                End If

            Case 2026 'Tong hop thu chi tam ung

                ' For this report SelectedIndexChanged checks chAll and disables it, so empId
                ' normally stays empty. dtMonth and dtYear serve as the from-date and to-date
                ' pickers in dd/MM/yyyy format.
                Dim empId As String = ""
                If Not chAll.Checked Then
                    If cmbEmployee.Value Is Nothing Then
                        ShowMsgMultiLang("Chọn nhân viên !", 144)
                        cmbEmployee.Focus()
                        Exit Sub
                    Else
                        empId = CType(cmbEmployee.Value, String)
                    End If
                Else
                    empId = ""
                End If
                If m_s_PayTermTU = "" Then
                    ShowMsgMultiLang("Chưa cấu hình chi tạm ứng !", 180)
                    Exit Sub
                End If

                If m_s_ThuTamUng = "" Then
                    ShowMsgMultiLang("Chưa cấu hình thu tạm ứng !", 1381)
                    Exit Sub
                End If

                ' Needs both the advance-payment and the advance-collection term codes, and
                ' receives the full DateTime values of both pickers.
                dtTable = cls.rptTongHopThuChiTamUng(m_CPUID, empId, m_s_ThuTamUng, m_s_PayTermTU, dtMonth.Value, dtYear.Value)

                If isView Then
                    name = "Tổng hợp thu chi tạm ứng"
                    Dim frm As frmDataView = New frmDataView(dtTable, "TotalIncOut", name) 'TotalIncOut
                    frm.UltraLabel1.Text &= " : " & lstFunc.Text
                    frm.Show()
                Else
                    cRpt = clsR.InitReport(System.Windows.Forms.Application.StartupPath & strPathFile, True)
                    ' Unlike most reports, this parameter list has no company name or address. It
                    ' starts with m_CPUID and ends with the system currency.
                    clsR.SetParameter(cRpt, m_CPUID, mbc.i_FormatCur, dtMonth.Value, dtYear.Value, mbc.s_SysCur)
                End If
            Case 2027 'Chi tiet thu chi tam ung
                Dim empId As String = ""
                ' chAll is disabled for this report, so the employee always comes from the combo
                ' value.
                empId = CType(cmbEmployee.Value, String)
                If m_s_PayTermTU = "" Then
                    ShowMsgMultiLang("Chưa cấu hình chi tạm ứng !", 180)
                    Exit Sub
                End If

                If m_s_ThuTamUng = "" Then
                    ShowMsgMultiLang("Chưa cấu hình thu tạm ứng !", 1381)
                    Exit Sub
                End If
                dtTable = cls.rptChiTietThuChiTamUng(m_CPUID, empId, m_s_ThuTamUng, m_s_PayTermTU, dtMonth.Value, dtYear.Value)

                If isView Then
                    name = "chi tiết thu chi tạm ứng" 'DetailIncOut
                    Dim frm As frmDataView = New frmDataView(dtTable, "DetailIncOut", name)
                    frm.UltraLabel1.Text &= " : " & lstFunc.Text
                    frm.Show()
                Else
                    cRpt = clsR.InitReport(System.Windows.Forms.Application.StartupPath & strPathFile, True)
                    ' The dates go in as yyyy-MM-dd strings rather than DateTime values, with
                    ' dtYear before dtMonth in the list, and the employee's displayed text comes
                    ' before its id.
                    clsR.SetParameter(cRpt, m_CompanyName.ToUpper, cmbEmployee.Text, empId, Format(dtYear.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtMonth.Value, "yyyy-MM-dd"))
                End If
            Case Else
                Exit Sub
        End Select
        If Not isView Then
            ' Payroll asks two separate Yes/No questions and opens a report window for each Yes,
            ' so the user can open either report, both, or neither.
            If lstFunc.SelectedValue = 1109 Then
                If ShowMsgMultiLangYesNo("Bạn muốn in bảng theo lương căn bản ?", 999) = Windows.Forms.DialogResult.Yes Then
                    Dim frm As New FrmReport
                    frm.rpt.ReportSource = cRpt
                    frm.WindowState = FormWindowState.Normal
                    frm.Show()
                End If
                If ShowMsgMultiLangYesNo("Bạn muốn in bảng lương theo doanh số ?", 188) = Windows.Forms.DialogResult.Yes Then
                    Dim frm As New FrmReport
                    frm.rpt.ReportSource = cRpt_Doanhso
                    frm.WindowState = FormWindowState.Normal
                    frm.Show()
                End If
            Else

                ' Any other report opens cRpt in one report window. An exception while opening it
                ' is shown as a message instead of being raised.
                Try
                    If Not isView Then
                        Dim frm As New FrmReport
                        frm.rpt.ReportSource = cRpt
                        frm.Show()
                    End If
                Catch ex As Exception
                    ShowMsg(ex.Message, m_MsgCaption)
                End Try
            End If
        End If
    End Sub
    Private Sub CmbEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmployee.AfterCloseUp
        FilterOwnerCombo_CloseUp(CmbEmployee, "")
    End Sub

    Private Sub CmbEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CmbEmployee.InitializeLayout
        ' Hides every column and then shows only s_Employee_ID and s_Name. Both columns must exist
        ' in the table bound in LoadInfoReport.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    Private Sub lstFunc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFunc.DoubleClick
        ' Double-click prints, while Enter in the same list only views.
        ViewData(False)
    End Sub

    Private Sub lstFunc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFunc.KeyUp
        If e.KeyCode = Keys.Enter Then
            ViewData(True)
        End If
    End Sub
    Private Sub toImage(ByVal pic As UltraPictureBox, ByVal sPath As String)
        ' Reads the whole file into memory and builds the image from a MemoryStream, so the file
        ' is closed before the image is used.
        Dim fs11 As FileStream = New FileStream(sPath, FileMode.Open)
        Dim bByte() As Byte = New Byte(fs11.Length) {}
        fs11.Read(bByte, 0, fs11.Length)
        fs11.Close()
        Dim fs1 As MemoryStream = New MemoryStream(bByte)
        pic.Appearance.ImageBackground = Image.FromStream(fs1)
    End Sub
    ''' <summary>
    ''' Resets the filter controls to month and year up-down pickers and unchecks chAll, then clears
    ''' any employee filter and loads the report's sample image. Finally it enables the controls
    ''' each report needs. Report 2025 matches no case, so apart from chAll it keeps the Enabled
    ''' states left by the previous selection.
    ''' </summary>
    Private Sub lstFunc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFunc.SelectedIndexChanged
        If lstFunc.SelectedValue Is Nothing Then Exit Sub
        chAll.Enabled = True
        ' Writing Checked raises chAll_CheckedChanged, which re-enables the employee combo before
        ' the Select Case below may disable it again.
        chAll.Checked = False
        lblFrom.Text = "Tháng"
        lblTo.Text = "Năm"
        dtMonth.ShowUpDown = True
        dtMonth.CustomFormat = "MM"
        dtYear.ShowUpDown = True
        dtYear.CustomFormat = "yyyy"

        Dim dtEmp As DataTable = CType(Me.CmbEmployee.DataSource, DataTable)
        If dtEmp Is Nothing Then
            Exit Sub
        End If
        ' Removes any row filter left by typing in the employee combo, so each newly selected
        ' report starts with the full employee list.
        dtEmp.DefaultView.RowFilter = Nothing

        pic1.Image = Nothing

        pic1.Appearance.ImageBackground = Nothing
        If Me.lstFunc.SelectedValue <> 0 Then

            Dim bTemp() As Byte
            ' Sample images are stored per report ID. If decoding fails, the exception is
            ' swallowed and the picture stays empty. The Vidu resource is shown only after a
            ' successful decode.
            bTemp = cls.LoadImageReport(Me.lstFunc.SelectedValue)
            If Not bTemp Is Nothing Then
                Try

                    Dim ms As New MemoryStream(bTemp)
                    Dim img As Image = Image.FromStream(ms)
                    ms = Nothing

                    pic1.Appearance.ImageBackground = img
                    pic1.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    pic1.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    Me.pic1.Image = My.Resources.Vidu
                    pic1.AutoSize = True
                Catch ex As Exception

                End Try

            End If
        End If


        Groupboxdk.Enabled = True
        Select Case lstFunc.SelectedValue
            ' ID 0 disables the whole filter group, and the image load above was already skipped
            ' for it.
            Case 0
                Groupboxdk.Enabled = False
            Case 1107
                dtMonth.Enabled = False
                dtYear.Enabled = False
                CmbEmployee.Enabled = False
                chAll.Enabled = False

            Case 1108, 1109, 1110, 1111, 1112
                dtMonth.Enabled = True
                dtYear.Enabled = True
                CmbEmployee.Enabled = True
                chAll.Enabled = True
            Case 2026
                lblFrom.Text = "Từ ngày"
                lblTo.Text = "Đến ngày"
                dtMonth.Enabled = True
                dtYear.Enabled = True
                dtMonth.ShowUpDown = False
                dtMonth.CustomFormat = "dd/MM/yyyy"
                dtYear.ShowUpDown = False
                dtYear.CustomFormat = "dd/MM/yyyy"
                CmbEmployee.Enabled = False
                chAll.Enabled = False
                chAll.Checked = True
            Case 2027
                lblFrom.Text = "Từ ngày"
                lblTo.Text = "đến ngày"
                chAll.Enabled = False
                dtMonth.Enabled = True
                dtYear.Enabled = True
                dtMonth.ShowUpDown = False
                dtMonth.CustomFormat = "dd/MM/yyyy"
                dtYear.ShowUpDown = False
                dtYear.CustomFormat = "dd/MM/yyyy"
                CmbEmployee.Enabled = True
        End Select

    End Sub
    Private Sub chAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAll.CheckedChanged
        ' Runs for user clicks and for the Checked writes in SelectedIndexChanged. When all
        ' employees are chosen, the employee combo is locked.
        If Me.chAll.Checked Then
            Me.CmbEmployee.Enabled = False
        Else
            Me.CmbEmployee.Enabled = True
        End If
    End Sub
    Private Sub bntRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        ViewData(True)
    End Sub
    Private Sub bntPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        ViewData(False)
    End Sub
    Private Sub lblPicvidu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPicvidu.LinkClicked

        ' Needs a nonzero report ID. The chosen image is stored through UpdateImageReport first,
        ' and it is only displayed after that call returns True. Any exception is shown as a
        ' message.
        Try
            If Me.lstFunc.SelectedValue Is Nothing Then Exit Sub
            If Me.lstFunc.SelectedValue = 0 Then
                Exit Sub
            End If
            Dim dlgOPenFile As New System.Windows.Forms.OpenFileDialog
            With dlgOPenFile
                .Title = "Chọn file nội dung"
                .Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG"
                .FilterIndex = 1
                .FileName = ""
            End With

            Dim iResult As DialogResult = dlgOPenFile.ShowDialog
            If iResult = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim sFile As String = dlgOPenFile.FileName
            If sFile = "" Then Exit Sub

            If Not System.IO.File.Exists(sFile) Then Exit Sub
            Dim bReportBlank() As Byte
            ' Opened with FileShare.ReadWrite so a file that another program has open for writing
            ' can still be read.
            Using fs As FileStream = New FileStream(sFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                ' A VB upper bound of Length-1 gives a buffer of exactly Length bytes.
                bReportBlank = New Byte(fs.Length - 1) {}
                fs.Read(bReportBlank, 0, fs.Length)
            End Using
            If Not cls.UpdateImageReport(Me.lstFunc.SelectedValue, bReportBlank) Then
                ShowMsgMultiLang("Cập nhật hình bị lỗi !", 189)
                Exit Sub
            End If
            Dim ms As New MemoryStream(bReportBlank)
            pic1.Appearance.ImageBackground = Image.FromStream(ms)
            ms = Nothing
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the report file or files with the program associated with them. A PathFile that
    ''' contains a semicolon holds two files, and each one gets its own Yes/No question. Any
    ''' failure, including a missing file, shows one generic error message.
    ''' </summary>
    Private Sub lblOpenfile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpenfile.LinkClicked
        Try
            If Me.lstFunc.DataSource Is Nothing Then Exit Sub
            If Me.lstFunc.SelectedValue = 0 Then
                Exit Sub
            End If
            Dim strPath As String = ""
            Dim dtTable As DataTable = CType(lstFunc.DataSource, DataTable)
            Dim dr() As DataRow = dtTable.Select("ID=" & lstFunc.SelectedValue)
            If dr.Length > 0 Then strPath = IsNull(dr(0)("PathFile"), "")
            If strPath.Contains(";") Then 'co 2 duong dan
                Dim s() As String = strPath.Split(";"c)
                If ShowMsgMultiLangYesNo("Bạn muốn mở file báo cáo Lương căn bản ?", 999) = Windows.Forms.DialogResult.Yes Then
                    Process.Start(Application.StartupPath & s(0))
                End If
                If ShowMsgMultiLangYesNo("Bạn muốn mở file báo cáo Lương doanh số ?", 188) = Windows.Forms.DialogResult.Yes Then
                    Process.Start(Application.StartupPath & s(1))
                End If
            Else
                Process.Start(Application.StartupPath & strPath)
            End If
        Catch ex As Exception
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try

    End Sub

    ''' <summary>
    ''' Shows errors reported by the business class in a message box.
    ''' </summary>
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Private Sub CmbEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmployee.KeyUp
        ' Enter moves focus to the Print button. Any other key opens the dropdown if it is closed.
        ' Arrow keys only navigate, while editing keys and typed text re-filter the list with the
        ' given expression. Escape clears the text first.
        If e.KeyCode = Keys.Enter Then
            Me.bntPrint.Focus()
            Exit Sub
        End If
        If Not Me.CmbEmployee.IsDroppedDown Then Me.CmbEmployee.ToggleDropdown()
        Select Case e.KeyCode

            Case Keys.Left, Keys.Right, Keys.Down, Keys.Up
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(CmbEmployee, "dt_Holidays is null")
            Case Keys.Escape
                Me.CmbEmployee.Text = ""
                FilterOwnerCombo(CmbEmployee, "dt_Holidays is null")
            Case Else
                FilterOwnerCombo(CmbEmployee, "dt_Holidays is null")
        End Select
    End Sub

    Private Sub LinkNhanVien_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhanVien.LinkClicked
        ' Toggles the combo between showing the employee code and the name, and the label text
        ' records which mode is active. If the label holds any other text, for example after
        ' translation, nothing changes.
        If Not CmbEmployee.Enabled Then Exit Sub
        Dim sItem As String = LinkNhanVien.Text
        If sItem = "Nhân viên" Then
            LinkNhanVien.Text = "Mã NV"
            CmbEmployee.DisplayMember = "s_Employee_ID"
        ElseIf sItem = "Mã NV" Then
            LinkNhanVien.Text = "Nhân viên"
            CmbEmployee.DisplayMember = "s_Name"
        End If
    End Sub

    Private Sub btnFinNhanVien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinNhanVien.Click
        ' Opens the employee picker as a modal dialog with its manager toolbar hidden. Typed text
        ' that matches no item is cleared, and a non-empty id returned by the picker becomes the
        ' combo value. Nothing happens when all employees are chosen.
        If chAll.Checked Then Exit Sub
        Dim sSupplierID As String
        Dim frm As New FrmEmployee()
        frm.tbManager.Visible = False
        sSupplierID = frm.ShowDialog(True, True)
        If Not CmbEmployee.IsItemInList Then
            CmbEmployee.Value = ""
        End If

        If Not sSupplierID = "" Then
            CmbEmployee.Value = sSupplierID
            CmbEmployee.Focus()
        End If
    End Sub
End Class
