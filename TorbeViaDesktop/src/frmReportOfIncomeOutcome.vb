' Builds the fund, cash and bank report screen. On load it applies the user's rights, fills the
' filter combos from the business layer and lists the report entries whose FormName contains Fund.
' Selecting an entry shows its stored preview picture and enables only the filters that report
' reads. Refresh, Enter, Print, double-click and the F5 and Ctrl+P keys all go through ViewData,
' which shows a progress window and a repaint thread around ViewReport. ViewReport checks read
' rights, gets a DataTable from the shared B_ReportOfFund instance, and then either opens a grid
' view or loads the entry's report file into FrmReport.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports System.Threading
Imports TorbeVia.Model
Public Class frmReportOfIncomeOutcome

#Region "Properties"
''' <summary>
''' Shared business object used by AddReportFunc, by loading and saving the preview image, and by
''' every report query; its _errorRaise event is routed to the handler below.
''' </summary>
Private WithEvents cls As New B_ReportOfFund
''' <summary>
''' Shows the error text raised by cls with the application's standard message caption.
''' </summary>
Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
    ShowMsg(messege, m_MsgCaption)
End Sub
#End Region
#Region "Variables Declare"
    Dim m_isLoad As Boolean = False ' = true after load form complete
    ''' <summary>
    ''' Right flags filled by Security. f_SecE gates the image-upload and open-file links, and
    ''' f_SecR gates Print and Refresh and is checked again in ViewReport; f_SecA and f_SecD are
    ''' only stored.
    ''' </summary>
    dim f_SecE as boolean = false
    dim f_SecA as boolean = false
    dim f_SecD as boolean = false
    dim f_SecR as boolean = false
    ''' <summary>
    ''' Set when a non-admin user holds read right on function 112; the date pickers are then pinned
    ''' to the date from ngayserver and locked.
    ''' </summary>
    dim f_XemTrongNgay as boolean = false
    ''' <summary>
    ''' Progress window owned by ViewData, which closes it and sets this to Nothing after each run,
    ''' so ShowProgress creates a new one the next time.
    ''' </summary>
    Dim frm As New FrmProcess
    ''' <summary>
    ''' Background thread that keeps the progress window repainting while ViewReport keeps the UI
    ''' thread busy; a new one is created for each ViewData call and cleared afterwards.
    ''' </summary>
    Private progressThread As Thread
#End Region
#Region "Form event"

    Private Sub frmReportOfIncomeOutcome_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub
    ''' <summary>
    ''' Releases cached memory through the shared ClearMemoryUses helper when the form closes.
    ''' </summary>
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts on KeyDown: Ctrl+F1 opens help topic 58 and returns before the other
    ''' checks, F5 clicks Refresh (grid view), Ctrl+P clicks Print (report document) and Ctrl+L
    ''' opens the language editor.
    ''' </summary>
    Private Sub frmReportOfIncomeOutcome_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(58)
            Exit Sub
        End If

        If e.KeyCode = Keys.F5 Then
            bntRefresh.PerformClick()
        End If

        If e.Control Then
            If e.KeyCode = Keys.P Then bntPrint.PerformClick()

            If e.KeyCode = Keys.L Then FormatLang()
        End If
    End Sub

    ''' <summary>
    ''' The load order matters. Security runs first, so the rights-driven enabling and the locked
    ''' dates are in place before the combos are filled. LoadInfoReport binds the filter data and
    ''' AddReportFunc fills the report list. Translation runs after both, and the caption is copied
    ''' from UltraLabel1 only after that.
    ''' </summary>
    Private Sub frmReportOfImport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Security()
        Me.BackColor = m_sysColor
        lstFunc.BackColor = m_sysColor
        LoadInfoReport()
        AddReportFunc()
        ' Language 1 keeps the designer text; any other language translates the controls and the
        ' three cboType items.
        If m_Lang <> 1 Then
            Call LoadLang()
            ' The items are replaced by index with text keys 1609 to 1611, so cboType must already
            ' hold at least three items in the order that ViewReport treats as indexes 0, 1 and 2.
            cboType.Items.Item(0) = clsLang.getLang(m_Lang, 1609)
            cboType.Items.Item(1) = clsLang.getLang(m_Lang, 1610)
            cboType.Items.Item(2) = clsLang.getLang(m_Lang, 1611)
        End If
        Me.Text = UltraLabel1.Text
        ' Index 0 is the default layout; ViewReport passes it to the other-income and
        ' other-outcome queries, and with it the print path stays unchanged.
        cboType.SelectedIndex = 0
        m_isLoad = True
        ' The branch selector appears only in multi-branch mode, and ViewReport reads cboCN only
        ' under the same flag.
        lbCN.Visible = m_MultiBranch
        cboCN.Visible = m_MultiBranch
    End Sub
    ''' <summary>
    ''' Reads the permission record for function 58. Its U field becomes f_SecE, which governs the
    ''' picture links, and R governs Refresh and Print.
    ''' </summary>
    Private Sub Security()
        dim frc as MFuncRight = getPermitFunc(m_UIDLogin, 58)
        f_SecE = frc.U
        f_SecA = frc.A
        f_SecD = frc.D
        f_SecR = frc.R
        'E
        lblPicvidu.Enabled = f_SecE
        lblOpenfile.Enabled = f_SecE

        'R
        bntPrint.Enabled = f_SecR
        ' Refresh and Print both need the read right; selecting a report later turns Refresh back
        ' on, which is why ViewReport repeats the check.
        bntRefresh.Enabled = f_SecR
        ' The admin login, compared without regard to case, skips the function 112 check, so its
        ' dates stay editable.
        If m_UIDLogin.ToLower() <> "admin" Then
            frc = getPermitFunc(m_UIDLogin, 112)
            f_XemTrongNgay = frc.R
            ' With the flag set, both pickers take the same date and are disabled, so every report
            ' covers that single day.
            If f_XemTrongNgay Then
                dtFrom.Value = ngayserver()
                dtTo.Value = dtFrom.Value
                dtFrom.Enabled = False
                dtTo.Enabled = False
            End If
        End If
    End Sub
#End Region

#Region " Private Sub - Functions "

    Private Sub LoadLang()
        ' Passes only this form to the shared translator; every other slot is left Nothing.
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        ' Opens the language-format editor for this form without blocking it (Ctrl+L).
        Dim frmlang As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frmlang.Show()
    End Sub
    ''' <summary>
    ''' Creates the window again if ViewData has released it, centres it and shows it modelessly.
    ''' The explicit Refresh paints it at once, because the UI thread is about to be busy inside
    ''' ViewReport.
    ''' </summary>
    Private Sub ShowProgress(ByVal strTitle As String)
        If frm Is Nothing Then frm = New FrmProcess
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen

        ' gan tieu de
        frm.Title = strTitle

        ' hien thi
        frm.Show()
        frm.Refresh()
    End Sub
    ''' <summary>
    ''' Runs on progressThread. While that thread reports Running, it queues a Refresh of the
    ''' progress window onto the UI thread and sleeps 200 ms between passes. Exceptions raised here,
    ''' including when ViewData stops the thread, are caught so that nothing reaches the user.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            While Not progressThread Is Nothing AndAlso progressThread.ThreadState = ThreadState.Running
                If Not frm Is Nothing Then
                    ' BeginInvoke is used because the window belongs to the UI thread; it returns
                    ' without waiting, so this loop does not block on the busy UI thread.
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Binds every filter combo. Income groups use i_ID as their value, while outcome groups and
    ''' banks use s_ID; the ValueChanged handlers filter the method lists by these values, so the
    ''' member names must match the columns of the business-layer tables.
    ''' </summary>
    Private Sub LoadInfoReport()
        Dim bi As New BIncome
        Dim bo As New BOutcome
        Dim dt As New DataTable
        P_MethodGroup.Visible = True
        'in come
        'load group method
        cboGroupMethodInc.DisplayMember = "s_Name"
        cboGroupMethodInc.ValueMember = "i_ID"
        cboGroupMethodInc.DataSource = bi.getListMethodOtherInc("", m_s_TransCurrInc, True)
        ' Activating the first row gives each combo a starting selection instead of an empty one.
        If cboGroupMethodInc.Rows.Count > 0 Then cboGroupMethodInc.Rows(0).Activate()

        'load gropu method out
        cboGroupMethodOut.DisplayMember = "s_Name"
        cboGroupMethodOut.ValueMember = "s_ID"
        cboGroupMethodOut.DataSource = bo.getListMethodOtherOut("", m_s_TransCurrOut, True)
        If cboGroupMethodOut.Rows.Count > 0 Then cboGroupMethodOut.Rows(0).Activate()
        'load bank
        Dim blBank As New BBank
        cboBank.DisplayMember = "s_Bank_ID"
        cboBank.ValueMember = "s_ID"
        dt = blBank.getList(True)
        ' The first row of the returned bank table is removed before binding, so the list starts
        ' at the second returned row; the check skips the removal when the table is missing or
        ' empty.
        If (Not dt Is Nothing) AndAlso dt.Rows.Count > 0 Then
            dt.Rows.RemoveAt(0)
        End If
        cboBank.DataSource = dt
        If cboBank.Rows.Count > 0 Then cboBank.Rows(0).Activate()
        'load currency
        cboCur.DisplayMember = "IDKH_s"
        cboCur.ValueMember = "i_ID"
        cboCur.DataSource = blBank.getListCurrency(True)
        ' Preselects the system currency key, so case 1080 has a valid currency without any action
        ' from the user.
        cboCur.Value = m_KeySysCur

        'load employee
        cboEmp.ValueMember = "s_ID"
        cboEmp.DisplayMember = "s_Name"
        Dim clsEmp As New B_ReportOfEmployee
        dt = clsEmp.getListEmp(m_UIDLogin)
        ' An "all" row with an empty s_ID is put in front only when there are at least two
        ' employees. For example, 5 rows become 6, with m_SelectAll first, while a single employee
        ' or a missing table is bound as it is.
        If dt Is Nothing OrElse dt.Rows.Count <= 1 Then
        Else
            Dim rowItem As DataRow = dt.NewRow
            rowItem("s_ID") = ""
            rowItem("s_Name") = m_SelectAll
            dt.Rows.InsertAt(rowItem, 0)
        End If
        cboEmp.DataSource = dt
        ' With two or more employees, this first row is the "all" entry, whose empty key
        ' ViewReport sends to the query.
        If cboEmp.Rows.Count > 0 Then cboEmp.Rows(0).Activated = True

        'load chi nhanh
        FillComboChinhanh_Report(cboCN)

    End Sub
    ''' <summary>
    ''' Loads the report catalogue from cls and translates the names when the language is not 1. The
    ''' view is then narrowed to entries whose FormName contains Fund. lstFunc binds to that
    ''' filtered view, while ViewReport and lblOpenfile look up PathFile in the same table by ID.
    ''' </summary>
    Private Sub AddReportFunc()
        lstFunc.DisplayMember = "Name"
        lstFunc.ValueMember = "ID"
        Dim dt As DataTable = cls.AddReportFunc
        If Not dt Is Nothing Then
            If m_Lang <> 1 Then clsLang.FormatReport(dt, m_Lang)
            dt.DefaultView.RowFilter = "FormName like '%Fund%'"
            ' This assignment replaces the earlier filter instead of adding to it, so it repeats
            ' the Fund condition and also hides entry 2024 when m_sVesion is s.
            If m_sVesion.ToLower = "s" Then dt.DefaultView.RowFilter = "FormName like '%Fund%' and ID not in (2024)"
            lstFunc.DataSource = dt
        End If

    End Sub

    ''' <summary>
    ''' Reads an image file into memory and shows it as the picture box background. The file stream
    ''' is closed before decoding, and the MemoryStream is left open because Image.FromStream keeps
    ''' reading from it.
    ''' </summary>
    Private Sub toImage(ByVal pic As Infragistics.Win.UltraWinEditors.UltraPictureBox, ByVal sPath As String)
        Dim fs As New System.IO.FileStream(sPath, IO.FileMode.Open)
        Dim bytes(fs.Length) As Byte
        fs.Read(bytes, 0, CInt(fs.Length))
        fs.Close()

        'change bytes in memory to image format
        Dim stream As New System.IO.MemoryStream(bytes)
        pic.Appearance.ImageBackground = Image.FromStream(stream)
    End Sub
    ''' <summary>
    ''' Refresh opens the grid view (isView True); Print and double-click build the report document
    ''' instead.
    ''' </summary>
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        ViewData(True)
    End Sub

    Private Sub bntPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        ViewData(False)
    End Sub

    Private Sub lstFunc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunc.DoubleClick
        ViewData(False)
    End Sub

    Private Sub lstFunc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFunc.KeyUp
        ' Enter (key code 13) in the list opens the grid view, like Refresh.
        If e.KeyCode = 13 Then ViewData(True)
    End Sub

    ''' <summary>
    ''' Disables every optional filter, hides cboType and clears the preview. It then loads the
    ''' stored preview and enables only the filters that the selected report's branch in ViewReport
    ''' reads. The cases here have to stay in step with the cases in ViewReport.
    ''' </summary>
    Private Sub lstFunc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFunc.SelectedIndexChanged
        ' Does nothing when no entry is selected, for example while the list is empty.
        If lstFunc.SelectedValue Is Nothing Then Exit Sub
        'load anh
        cboBank.Enabled = False
        chkAllBank.Enabled = False
        cboGroupMethodInc.Enabled = False
        cboGroupMethodOut.Enabled = False
        cboMethodInCome.Enabled = False
        cboMethodOutcome.Enabled = False
        cboCur.Enabled = False
        cboType.Visible = False
        pic1.Image = Nothing
        pic1.Appearance.ImageBackground = Nothing
        ' Entry 0 has no preview. For the others, the stored bytes are decoded and drawn centred
        ' as the background with the Vidu resource image on top; a decode failure is ignored and
        ' leaves the preview blank.
        If lstFunc.SelectedValue <> 0 Then
            Dim img() As Byte = cls.LoadImageReport(CStr(lstFunc.SelectedValue))
            If Not img Is Nothing Then
                Try
                    Dim stream As New System.IO.MemoryStream(img)
                    Dim imag As Image = Image.FromStream(stream)
                    stream = Nothing
                    pic1.Appearance.ImageBackground = imag
                    pic1.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    pic1.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    pic1.Image = My.Resources.Resources.Vidu
                    pic1.AutoSize = True
                Catch ex As Exception

                End Try
            End If
        End If
        Groupboxdk.Enabled = True
        ' Refresh is switched on for every selection, so ViewReport's own f_SecR check is what
        ' blocks users without read rights.
        bntRefresh.Enabled = True
        cboEmp.Enabled = False
        Dim dtBank As DataTable = cboBank.DataSource
        ' Each case enables only the controls its ViewReport branch reads; cboType becomes visible
        ' only for 1082 and 1083, because there it also picks the print layout file.
        Select Case lstFunc.SelectedValue
            Case 3013

                'nguoi tam ung
                cboEmp.Enabled = True
            Case 1080

                'so quy tien mat
                cboCur.Enabled = True
            Case 1081

                'tong hop quy tien mat
                cboCur.Enabled = True
            Case 1082

                'chi tiet chi khac
                cboType.Visible = True
                cboGroupMethodOut.Enabled = True
                cboMethodOutcome.Enabled = True
            Case 1083

                'chi tiet thu khac
                cboType.Visible = True
                cboGroupMethodInc.Enabled = True
                cboMethodInCome.Enabled = True
            Case 1084

                'thu cong no
            Case 1085

                'chi cong no
            Case 1086

                'chi cong no don hang
            Case 1087, 2024

                'so chi tiet tai khoan, luan chuyen tien giua cac tai khoan
                cboBank.Enabled = True
            ' chkAllBank lets the bank choice be skipped; its CheckedChanged handler disables
            ' cboBank while it is checked.
            Case 2033

                'tong hop tai khoan ngan hang
                chkAllBank.Enabled = True
                cboBank.Enabled = True
            Case 0

            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Wraps ViewReport with the progress UI. The window is shown first, and a background thread
    ''' keeps it repainting while ViewReport runs on the UI thread. Afterwards the window is closed
    ''' and released and the thread is stopped and cleared. ViewReport catches its own exceptions,
    ''' so this cleanup also runs after a failed report.
    ''' </summary>
    Private Sub ViewData(ByVal isView As Boolean)
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        ' start the thread
        progressThread = New Thread(AddressOf ProgressRefresh)
        progressThread.Start()

        'xu ly
        ViewReport(isView)

        ' dong chuong trinh
        If Not frm Is Nothing Then frm.Close()
        ' Released so that the next ShowProgress creates a new window, since a modeless form that
        ' has been closed cannot be shown again.
        frm = Nothing

        ' ket thuc thread
        If Not progressThread Is Nothing Then
            ' ProgressRefresh checks the state of its own thread, which reads as Running whenever
            ' the check happens, so Abort is what ends its loop.
            progressThread.Abort()
            progressThread = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Builds the selected report. It first gathers the common inputs: PathFile, the branch and the
    ''' currency key. Each case then queries cls and stops without a message when the result is
    ''' Nothing. For a view it opens frmDataView with a case-specific layout name; otherwise it
    ''' loads StartupPath &amp; PathFile and sets the parameters in the order that report file
    ''' expects. Unknown IDs exit.
    ''' </summary>
    Private Sub ViewReport(ByVal isView As Boolean)
        Try
            ' Checked here and not only through button state, because selecting a report turns
            ' Refresh back on.
            If Not f_SecR Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            If lstFunc.SelectedValue Is Nothing Then
                Exit Sub
            End If
            Dim strTitle As String = ""
            If lstFunc.SelectedValue Is Nothing Then Exit Sub
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim clsReport As New ClsReport
            Dim PathFile As String = ""
            Dim dt As DataTable = lstFunc.DataSource
            ' Finds the entry in the catalogue table by its numeric ID; if no row matches,
            ' PathFile stays empty.
            Dim rows() As DataRow = dt.Select("ID=" & lstFunc.SelectedValue)
            If rows.Length > 0 Then
                PathFile = IsNull(rows(0).Item("PathFile"), "")
            End If
            Dim sysCur As Double = getExchangeCurr("")
            ' Branch key: 0 outside multi-branch mode, the selected branch value (for example 3)
            ' when one is chosen, and -1 when cboCN has no selection.
            Dim i_Branch As Integer = 0
            If m_MultiBranch Then
                If Not cboCN.SelectedValue Is Nothing Then
                    i_Branch = cboCN.SelectedValue
                Else
                    i_Branch = -1
                End If
            End If
            ' Currency key as text; it stays empty when cboCur has no value.
            Dim svCurr As String = ""
            If Not cboCur.Value Is Nothing Then
                svCurr = cboCur.Value
            End If
            Select Case lstFunc.SelectedValue
                Case 3013
                    'bao cao nguoi tam ung
                    Dim sIDemp As String = "--"
                    ' The key -- is sent when no employee value is set, while the "all" row sends
                    ' an empty key.
                    If Not cboEmp.Value Is Nothing Then sIDemp = cboEmp.Value
                    Dim dtReport As DataTable = cls.rptThuChiTamUng(m_CPUID, dtFrom.Value, dtTo.Value, sIDemp)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = "Thu chi tạm ứng"
                        Dim fViewrpt As New frmDataView(dtReport, "rptThuChiTamUng", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        If rpt Is Nothing Then Exit Sub
                        ' This report takes only the CPU id, the two dates as yyyy-MM-dd and the
                        ' currency format, not the company-header list used by the other cases.
                        clsReport.SetParameter(rpt, m_CPUID, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatCur)
                    End If
                Case 1080

                    'bao cao quy tien mat
                    If svCurr = "" OrElse svCurr = "0" OrElse svCurr = "-1" Then
                        ShowMsg("Chưa chọn loại tiền tệ", "Thông báo")
                        Me.cboCur.Focus()
                        Exit Sub
                    End If

                    Dim dtReport As DataTable = cls.rptDetailFund(m_CPUID, svCurr, dtFrom.Value, dtTo.Value, i_Branch)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = "Quỹ tiền mặt "
                        Dim fViewrpt As New frmDataView(dtReport, "DetailFund", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        ' The parameters end with the chosen currency's display text; dates are
                        ' passed as yyyy-MM-dd strings.
                        clsReport.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), cboCur.Text)
                    End If

                ' Passes svCurr without the currency check of case 1080, so an empty key can reach
                ' the query.
                Case 1081

                    'bao cao tong hop tien mat
                    Dim dtReport As DataTable = cls.rptTotalCurrency(m_CPUID, dtFrom.Value, dtTo.Value, svCurr, i_Branch)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = "Tổng hợp tiền mặt theo loại tiền tệ "
                        Dim fViewrpt As New frmDataView(dtReport, "GeneralCashCurrency", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        If rpt Is Nothing Then Exit Sub
                        clsReport.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If

                Case 1082

                    'bao cao tong hop chi khac
                    Dim sIDOut As String = ""
                    Dim svGroupMetOut As String = ""
                    ' A missing method or group is sent as -1. cboType.SelectedIndex (0, 1 or 2)
                    ' goes to the query as well as picking the print file.
                    If cboMethodOutcome.Value Is Nothing Then
                        sIDOut = "-1"
                    Else
                        sIDOut = cboMethodOutcome.Value
                    End If
                    If cboGroupMethodOut.Value Is Nothing Then
                        svGroupMetOut = "-1"
                    Else
                        svGroupMetOut = cboGroupMethodOut.Value
                    End If
                    Dim dtReport As DataTable = cls.rptDetailOtherOutcome(m_CPUID, dtFrom.Value, dtTo.Value, sIDOut, svGroupMetOut, cboType.SelectedIndex, i_Branch)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = "Các khoản chi khác "
                        Dim fViewrpt As New frmDataView(dtReport, "DetailOtherOutcome", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        ' The print layout follows cboType. Index 1 turns every Detail in the path
                        ' into 1Total, index 2 into Total, and index 0 keeps it. For example,
                        ' rptDetailX.rpt becomes rpt1TotalX.rpt for index 1.
                        If cboType.SelectedIndex = 1 Then
                            PathFile = PathFile.Replace("Detail", "1Total")
                        ElseIf cboType.SelectedIndex = 2 Then
                            PathFile = PathFile.Replace("Detail", "Total")
                        End If

                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        If rpt Is Nothing Then Exit Sub
                        clsReport.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.s_SysCur)
                    End If

                ' Mirrors case 1082, using the income method and group combos and the income
                ' query.
                Case 1083

                    'bao cao tong hop thu khac
                    Dim sIDin As String = ""
                    Dim svGroupMetIn As String = ""
                    If (cboMethodInCome.Value Is Nothing) Then
                        sIDin = "-1"
                    Else
                        sIDin = cboMethodInCome.Value
                    End If
                    If cboGroupMethodInc.Value Is Nothing Then
                        svGroupMetIn = "-1"
                    Else
                        svGroupMetIn = cboGroupMethodInc.Value
                    End If

                    Dim dtReport As DataTable = cls.rptDetailOtherIncome(m_CPUID, dtFrom.Value, dtTo.Value, sIDin, svGroupMetIn, cboType.SelectedIndex, i_Branch)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = "Các khoản thu khác "
                        Dim fViewrpt As New frmDataView(dtReport, "DetailOtherIncome", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        If cboType.SelectedIndex = 1 Then
                            PathFile = PathFile.Replace("Detail", "1Total")
                        ElseIf cboType.SelectedIndex = 2 Then
                            PathFile = PathFile.Replace("Detail", "Total")
                        End If

                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        If rpt Is Nothing Then Exit Sub
                        clsReport.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.s_SysCur)
                    End If
                ' The list queries also filter by the login user, besides the dates and the
                ' branch.
                Case 1084

                    'thu cong no
                    Dim dtReport As DataTable = cls.rptListIncome(m_CPUID, dtFrom.Value, dtTo.Value, m_UIDLogin, i_Branch)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = "Danh sách phiếu thu công nợ"
                        Dim fViewrpt As New frmDataView(dtReport, "ListIncome", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        If rpt Is Nothing Then Exit Sub
                        clsReport.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.s_SysCur)
                    End If

                Case 1085

                    'chi cong no
                    Dim dtReport As DataTable = cls.rptListOutcome(m_CPUID, dtFrom.Value, dtTo.Value, m_UIDLogin, i_Branch)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = "Danh sách phiếu chi công nợ"
                        Dim fViewrpt As New frmDataView(dtReport, "ListOutcome", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        If rpt Is Nothing Then Exit Sub
                        clsReport.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.s_SysCur)
                    End If

                ' Also passes m_s_PayTermHH to the query; the grid view reuses the ListOutcome
                ' layout name.
                Case 1086

                    'chi hoa hong
                    Dim dtReport As DataTable = cls.rptListOutcomeCommission(m_CPUID, dtFrom.Value, dtTo.Value, m_s_PayTermHH, m_UIDLogin, i_Branch)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = "Danh sách phiếu chi hoa hồng"
                        Dim fViewrpt As New frmDataView(dtReport, "ListOutcome", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        If rpt Is Nothing Then Exit Sub
                        clsReport.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.s_SysCur)
                    End If
                ' A bank is required. The query gets the s_Bank_ID cell of the selected row, not
                ' the combo's s_ID value, and the printed report also receives the row's curName
                ' and "s_Bank_ID - s_Name" text.
                Case 1087

                    'chi tiet tai khoan ngan hang
                    If cboBank.Value Is Nothing Then
                        ShowMsgMultiLang("Chọn tài khoản ngân hàng !", 1165)
                        cboBank.Focus()
                        Exit Sub
                    End If
                    Dim dtReport As DataTable = cls.rptDetailBank(m_CPUID, dtFrom.Value, dtTo.Value, CStr(cboBank.SelectedRow.Cells("s_Bank_ID").Value), i_Branch)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = "Sổ chi tiết tài khoản ngân hàng"
                        Dim fViewrpt As New frmDataView(dtReport, "ListOutcome", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        If rpt Is Nothing Then Exit Sub
                        clsReport.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), cboBank.SelectedRow.Cells("curName").Value.ToString(), cboBank.SelectedRow.Cells("s_Bank_ID").Value.ToString() & " - " & cboBank.SelectedRow.Cells("s_Name").Value.ToString())
                    End If

                Case 2033

                    'tong hop tai khoan ngan hang
                    Dim ID_bank As String = ""
                    ' With chkAllBank checked, ID_bank stays empty and the query receives an empty
                    ' key; otherwise a bank has to be chosen.
                    If Not chkAllBank.Checked Then
                        If cboBank.Value Is Nothing Then
                            ShowMsgMultiLang("Chọn tài khoản ngân hàng !", 1165)
                            cboBank.Focus()
                            Exit Sub
                        Else
                            ID_bank = cboBank.Value
                        End If
                    End If
                    Dim dtReport As DataTable = cls.rptTotallBank(m_CPUID, dtFrom.Value, dtTo.Value, ID_bank, i_Branch)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = TextMultiLang(m_Lang, "Tổng hợp tài khoản ngân hàng", 1168)
                        Dim fViewrpt As New frmDataView(dtReport, "ListOutcome", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        If rpt Is Nothing Then Exit Sub
                        ' The last two parameters are m_SysCur and an empty string.
                        clsReport.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), m_SysCur, "")
                    End If
                ' Sends both the combo's s_ID value and the row's s_Bank_ID to the query; when
                ' m_sVesion is s this entry is filtered out of the list, so it cannot be selected.
                Case 2024

                    ' luan chuyen tien giua cac tai khoan ngan hang
                    If cboBank.Value Is Nothing Then
                        ShowMsgMultiLang("Chọn tài khoản ngân hàng !", 1165)
                        cboBank.Focus()
                        Exit Sub
                    End If
                    Dim dtReport As DataTable = cls.rptRotationBank(m_CPUID, dtFrom.Value, dtTo.Value, CStr(cboBank.Value), CStr(cboBank.SelectedRow.Cells("s_Bank_ID").Value), i_Branch)
                    If dtReport Is Nothing Then Exit Sub
                    If isView Then
                        strTitle = TextMultiLang(m_Lang, "Thống kê luân chuyển tiền giữa các tài khoản ngân hàng", 1169)
                        Dim fViewrpt As New frmDataView(dtReport, "ListOutcome_PriviRio", strTitle)
                        fViewrpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        fViewrpt.Show()
                    Else
                        rpt = clsReport.InitReport(Application.StartupPath & PathFile, True)
                        If rpt Is Nothing Then Exit Sub
                        clsReport.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), cboBank.SelectedRow.Cells("curName").Value, cboBank.Text)
                    End If
                Case Else
                    Exit Sub
            End Select
            ' Only the print path gets here with a loaded document; this local frm is a new
            ' FrmReport, separate from the progress-window field of the same name.
            If isView = False Then
                Dim frm As New FrmReport
                frm.rpt.ReportSource = rpt
                frm.Show()
            End If
        Catch ex As Exception
            ' Any failure in a query, in loading the report or in setting parameters shows the
            ' exception message, and ViewData still closes the progress window afterwards.
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Hides every bank column, then shows s_Bank_ID, s_Name and curName at positions 0, 1 and 2
    ''' with fixed widths. ViewReport reads these same cells from SelectedRow, so the bank table
    ''' must keep all three columns.
    ''' </summary>
    Private Sub cboBank_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBank.InitializeLayout
        Dim COUNTER As Integer = 0
        Dim num As Integer

        For COUNTER = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(COUNTER).Hidden = True
        Next COUNTER
        num = 0
        e.Layout.Bands(0).Columns("s_Bank_ID").Header.VisiblePosition = num
        e.Layout.Bands(0).Columns("s_Bank_ID").Hidden = False
        num = num + 1
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = num
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        num = num + 1
        e.Layout.Bands(0).Columns("curName").Header.VisiblePosition = num
        e.Layout.Bands(0).Columns("curName").Hidden = False

        e.Layout.Bands(0).Columns("s_Bank_ID").Width = 150
        e.Layout.Bands(0).Columns("curName").Width = 70
        e.Layout.Bands(0).Columns("s_Name").Width = 250


    End Sub

    ''' <summary>
    ''' Exits when the layout event fires before a data source is bound; otherwise only the s_Name
    ''' column is shown.
    ''' </summary>
    Private Sub cboMethodInCome_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboMethodInCome.InitializeLayout
        If cboMethodInCome.DataSource Is Nothing Then Exit Sub
        Dim COUNTER As Integer = 0

        For COUNTER = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(COUNTER).Hidden = True

        Next COUNTER

        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Same single-column layout as the income method combo.
    ''' </summary>
    Private Sub cboMethodOutcome_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboMethodOutcome.InitializeLayout
        If cboMethodOutcome.DataSource Is Nothing Then Exit Sub
        Dim COUNTER As Integer = 0

        For COUNTER = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(COUNTER).Hidden = True

        Next COUNTER

        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' The income group combo shows only s_Name.
    ''' </summary>
    Private Sub cboGroupMethodInc_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroupMethodInc.InitializeLayout
        If cboGroupMethodInc.DataSource Is Nothing Then Exit Sub
        Dim COUNTER As Integer = 0

        For COUNTER = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(COUNTER).Hidden = True

        Next COUNTER

        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' The currency combo shows only its IDKH_s column.
    ''' </summary>
    Private Sub cboCur_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCur.InitializeLayout
        If cboCur.DataSource Is Nothing Then Exit Sub
        Dim COUNTER As Integer = 0

        For COUNTER = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(COUNTER).Hidden = True
        Next COUNTER
        e.Layout.Bands(0).Columns("IDKH_s").Width = 100
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
    End Sub

    ''' <summary>
    ''' When a real income group (not -1) is chosen, it reloads all income methods and filters them
    ''' to that group plus the -1 row, then selects the first. If the filter leaves no rows, or no
    ''' group is chosen, the method combo is cleared and hidden, so ViewReport sends -1. For
    ''' example, group 7 gives the filter s_Uplevel='7' or i_ID='-1'.
    ''' </summary>
    Private Sub cboGroupMethodInc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroupMethodInc.ValueChanged
        If Not cboGroupMethodInc.Value Is Nothing AndAlso Not cboGroupMethodInc.Value = "-1" Then
            cboMethodInCome.Visible = True
            Dim bti As New BIncome
            Dim dtIN As DataTable
            cboMethodInCome.DisplayMember = "s_Name"
            cboMethodInCome.ValueMember = "i_ID"
            dtIN = bti.getListMethodOtherIncome(True)
            dtIN.DefaultView.RowFilter = " s_Uplevel='" & cboGroupMethodInc.Value & "' or i_ID='-1'"
            cboMethodInCome.DataSource = dtIN
            ' Rows.Count counts the rows left after the RowFilter, so a group with no methods and
            ' no -1 row ends in the hidden branch.
            If Not cboMethodInCome.DataSource Is Nothing AndAlso cboMethodInCome.Rows.Count > 0 Then
                cboMethodInCome.Rows(0).Activate()
            Else
                cboMethodInCome.Value = Nothing
                cboMethodInCome.Visible = False
            End If
        Else
            cboMethodInCome.Value = Nothing
            cboMethodInCome.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Replaces the selected report's preview. The chosen image file is read in full and saved
    ''' through cls.UpdateImageReport under the report ID, and it is shown only after the save
    ''' succeeds. Entry 0, a cancelled dialog or a missing file leave things unchanged, and other
    ''' errors are shown as messages.
    ''' </summary>
    Private Sub lblPicvidu_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPicvidu.LinkClicked
        Try
            If lstFunc.SelectedValue Is Nothing Then Exit Sub
            If lstFunc.SelectedValue = 0 Then Exit Sub
            Dim Of1 As New OpenFileDialog
            Of1.Title = "Chọn file nội dung"
            Of1.Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG"
            Of1.FilterIndex = 1
            Of1.FileName = ""
            Dim result As DialogResult = Of1.ShowDialog
            If result = DialogResult.Cancel Then Exit Sub
            Dim sFile As String = Of1.FileName
            If sFile = "" Then Exit Sub
            If Not System.IO.File.Exists(sFile) Then Exit Sub

            ' Opened read-only with ReadWrite sharing, so a file that another program still has
            ' open can be read.
            Dim fs As New System.IO.FileStream(sFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            ' The upper bound is Length - 1, so the array holds exactly the bytes of the file.
            Dim bytes(fs.Length - 1) As Byte
            fs.Read(bytes, 0, CInt(fs.Length))
            fs.Close()

            If Not cls.UpdateImageReport(CStr(lstFunc.SelectedValue), bytes) Then
                ShowMsgMultiLang("Cập nhật hình bị lỗi !", 189)
                Exit Sub
            End If
            'change bytes in memory to image format
            Dim stream As New System.IO.MemoryStream(bytes)
            pic1.Appearance.ImageBackground = Image.FromStream(stream)
            stream = Nothing
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected entry's report file with its associated program. It applies the same
    ''' Detail-to-1Total or Total renaming as printing, but only while cboType is visible (cases
    ''' 1082 and 1083). Any failure shows the localised error message.
    ''' </summary>
    Private Sub lblOpenfile_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpenfile.LinkClicked
        Try
            If lstFunc.DataSource Is Nothing Then Exit Sub
            If lstFunc.SelectedValue = 0 Then Exit Sub
            Dim PathFile As String = ""
            Dim dt As DataTable = lstFunc.DataSource
            Dim rows() As DataRow = dt.Select("ID=" & lstFunc.SelectedValue)
            If rows.Length > 0 Then
                PathFile = IsNull(rows(0).Item("PathFile"), "")
            End If
            If cboType.Visible Then
                If cboType.SelectedIndex = 1 Then
                    PathFile = PathFile.Replace("Detail", "1Total")
                ElseIf cboType.SelectedIndex = 2 Then
                    PathFile = PathFile.Replace("Detail", "Total")
                End If
            End If
            System.Diagnostics.Process.Start(Application.StartupPath & PathFile)
        Catch ex As Exception
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try
    End Sub

    ''' <summary>
    ''' The outcome group combo shows only s_Name, and it exits before a data source is bound.
    ''' </summary>
    Private Sub cboGroupMethodOut_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroupMethodOut.InitializeLayout
        If cboGroupMethodOut.DataSource Is Nothing Then Exit Sub
        Dim COUNTER As Integer = 0

        For COUNTER = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(COUNTER).Hidden = True

        Next COUNTER

        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Outcome version of cboGroupMethodInc_ValueChanged, keyed and filtered on s_ID instead of
    ''' i_ID.
    ''' </summary>
    Private Sub cboGroupMethodOut_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroupMethodOut.ValueChanged
        If Not cboGroupMethodOut.Value Is Nothing AndAlso Not cboGroupMethodOut.Value = "-1" Then
            cboMethodOutcome.Visible = True
            Dim bto As New BOutcome
            Dim dtIN As DataTable
            cboMethodOutcome.DisplayMember = "s_Name"
            cboMethodOutcome.ValueMember = "s_ID"
            dtIN = bto.getListMethodOtherOutcome(True)
            dtIN.DefaultView.RowFilter = "s_Uplevel='" & cboGroupMethodOut.Value & "' or s_ID='-1'"
            cboMethodOutcome.DataSource = dtIN
            If Not cboMethodOutcome.DataSource Is Nothing AndAlso cboMethodOutcome.Rows.Count > 0 Then
                cboMethodOutcome.Rows(0).Activate()
            Else
                cboMethodOutcome.Value = Nothing
                cboMethodOutcome.Visible = False
            End If
        Else
            cboMethodOutcome.Value = Nothing
            cboMethodOutcome.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The bank choice is disabled while all banks are selected; case 2033 in ViewReport then
    ''' ignores cboBank.
    ''' </summary>
    Private Sub chkAllBank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllBank.CheckedChanged
        cboBank.Enabled = Not chkAllBank.Checked
    End Sub

    ''' <summary>
    ''' The employee combo hides every column except s_Name and sizes it automatically to its
    ''' contents.
    ''' </summary>
    Private Sub cboEmp_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmp.InitializeLayout
        Dim COUNTER As Integer = 0

        For COUNTER = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(COUNTER).Hidden = True
        Next COUNTER

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)

    End Sub
End Class
