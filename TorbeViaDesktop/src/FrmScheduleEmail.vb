''' <summary>
''' Runs a tray-resident background mailer that turns report templates into PDF attachments and
''' emails them on a schedule. Form_Load reads the mail configuration, a recipient and send time
''' from cfEmailquanly.txt, and the SMTP port, then starts a worker thread running ProcessSendMail.
''' That thread wakes every second and does a full pass only every 31st wake. On a pass it sends the
''' per-employee overdue report on day 15 and on the month's last day, and the sales and fund
''' reports once the configured time of day is reached. The form hides instead of closing until
''' Menu_Exit sets fExit, and FormClosing then clears fRun so the worker loop ends.
''' </summary>
Public Class frmScheduleEmail
    ''' <summary>
    ''' Stays False until the end of Form_Load so that setting ChCreateShortCut from the registry
    ''' during load does not write the registry back.
    ''' </summary>
    Private fPageLoad As Boolean = False
    ''' <summary>
    ''' Set only by Menu_Exit; while False, closing the window just hides it and the worker keeps
    ''' running.
    ''' </summary>
    Private fExit As Boolean = False
    Private clsMail As New ClsMailSender
    Private WithEvents b As New BLL.B_Email
    Private WithEvents bReportOrder As New BLL.B_ReportOfOrder
    Private WithEvents bReportFund As New BLL.B_ReportOfFund
    Private clsrpt As New ClsReport
    Private clsSend As New ClsMailSender
    Private Emailquanly As String = ""
    Private Thoigiangoi As String = ""
    ''' <summary>
    ''' Only the time part is used; it stays midnight when the second line of cfEmailquanly.txt does
    ''' not parse, so the daily reports then qualify at any time of day.
    ''' </summary>
    Private dtTggoi As Date = CDate("1900-1-1")
    ''' <summary>
    ''' Stays 0 unless My.Settings.Port is numeric; it is passed to every SendMailConfig call.
    ''' </summary>
    Private Port As Integer = 0
    ''' <summary>
    ''' Loop flag for the worker thread: set True when ProcessSendMail starts and False in
    ''' FormClosing.
    ''' </summary>
    Private fRun As Boolean = False
    ''' <summary>
    ''' Pass counter for ProcessSendMail; starting at 27 makes the first full pass come on the fifth
    ''' loop iteration, about four seconds after load, instead of after 31.
    ''' </summary>
    Private nCountEmail As Integer = 27

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChCreateShortCut.CheckedChanged
        If fPageLoad = False Then Exit Sub
        ' Any registry error text is shown in txtMsg; success returns an empty string, which
        ' clears it.
        txtMsg.Text = CreateShortCut(ChCreateShortCut.Checked)
    End Sub
    Private Function CreateShortCut(ByVal bCreate As Boolean) As String
        Try
            Dim Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
            ' Passing False to DeleteValue means unchecking does not throw when the value is
            ' already absent.
            If bCreate Then Key.SetValue("ScheduleEmail", Application.ExecutablePath) Else Key.DeleteValue("ScheduleEmail", False)
            Key.Close()
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    'When a form is closed, the FormClosing event is fired, and then the Closing event, 
    'the FormClosed event and finally the Closed event.  To stop the form from closing
    'you can use the FormClosing or Closing events and set the Cancel to true
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'To keep the app alive use the Closing or FormClosing event
        If fExit = False Then
            e.Cancel = True
            Me.Hide()
        Else
            fRun = False
            e.Cancel = False
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then
            ' Menu_Exit is the only path that sets fExit, so hiding it leaves the user with no way
            ' to end the app from the menu.
            Menu_Exit.Visible = Not Menu_Exit.Visible
        End If
        If e.Control And e.KeyCode = Keys.F Then
            ' Shows the user's Startup folder path in an input box, where it can be copied.
            Dim AppStartPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup)
            InputBox("", "", AppStartPath)
        End If
    End Sub

    Private Sub Initializenotifyicon()
        NotifyIcon1.Text = "Right Click for the menu"
        NotifyIcon1.Visible = True
        NotifyIcon1.ContextMenuStrip = ContextMenuStrip1
    End Sub

    Private Delegate Sub ShowMsgCallback(ByVal sText As String, ByVal fAppend As Boolean)

    Private Sub ShowMsg(ByVal sText As String, ByVal fAppend As Boolean)
        ' ShowMsg is called from the worker thread, so the update is posted to the UI thread with
        ' BeginInvoke rather than touching the TextBox directly.
        If txtMsg.InvokeRequired Then
            txtMsg.BeginInvoke(New ShowMsgCallback(AddressOf ShowMsg), sText, fAppend)
        ElseIf fAppend Then
            txtMsg.Text &= sText
        Else
            txtMsg.Text = sText
        End If
    End Sub

    Private Sub ClearLongMsg()
        If txtMsg.InvokeRequired Then
            txtMsg.BeginInvoke(New MethodInvoker(AddressOf ClearLongMsg))
        ElseIf txtMsg.Text.Length > 10000 Then
            txtMsg.Text = ""
        End If
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not IO.Directory.Exists(Application.StartupPath & "\AttachFile") Then IO.Directory.CreateDirectory(Application.StartupPath & "\AttachFile")
        ' mCfEmail must be loaded before the worker thread starts, because ProcessSendMail reads
        ' mCfEmail.Email on its first pass.
        mCfEmail = New BLL.B_ConfigEmail().GetInfo(m_UIDLogin)
        LoadVariablesGlobally()
        If My.Settings.Port <> "" AndAlso IsNumeric(My.Settings.Port) Then Port = CInt(My.Settings.Port)
        If IO.File.Exists(Application.StartupPath & "\cfEmailquanly.txt") Then
            Dim strContent() As String = IO.File.ReadAllLines(Application.StartupPath & "\cfEmailquanly.txt")
            ' Needs at least two lines: line one is the recipient for the sales and fund reports
            ' and line two a time of day; with fewer lines Emailquanly stays empty and those two
            ' reports are skipped.
            If strContent.Length > 1 Then
                Emailquanly = strContent(0)
                Thoigiangoi = strContent(1)
                ' Prefixing a fixed date lets IsDate and CDate parse a bare time such as 17:30.
                If IsDate("1900-1-1 " & Thoigiangoi) = True Then
                    dtTggoi = CDate("1900-1-1 " & Thoigiangoi)
                End If
            End If
        End If

        Initializenotifyicon()
        Try
            Dim Key As Microsoft.Win32.RegistryKey = _
                Microsoft.Win32.Registry.CurrentUser.OpenSubKey( _
                    "SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            If Not Key Is Nothing Then
                Dim ScheduleEmail As String = CType(Key.GetValue("ScheduleEmail"), String)
                If Not ScheduleEmail Is Nothing AndAlso ScheduleEmail <> "" Then
                    ' This assignment raises CheckedChanged, but fPageLoad is still False, so
                    ' CreateShortCut is not called again.
                    ChCreateShortCut.Checked = True
                End If
                Key.Close()
            End If
        Catch ex As Exception

        End Try

        Timer1.Enabled = True
        ' Started last, after configuration and the notify icon are in place; fPageLoad is set
        ' only after the thread is running.
        Dim ThreadNhan As New Threading.Thread(AddressOf ProcessSendMail)
        ThreadNhan.Start()
        fPageLoad = True
    End Sub
    Private Sub ProcessSendMail()
        ' The Try wraps each pass, so an exception that escapes is logged and the loop goes on
        ' with the next pass.
        fRun = True
        Do While fRun
            Try
                If mCfEmail.Email = "" Then
                    ShowMsg("Chưa cấu hình gởi mail", False)
                ElseIf nCountEmail > 30 Then
                    Dim dNow As Date = ngayserver()
                    ' Worked case for a 30-day month: d1 is day 1, d2 is day 1 of the next month,
                    ' and dCurrent is one day earlier, so dCurrent.Day is 30 and only the day
                    ' numbers are compared.
                    Dim d1 As Date = dNow.AddDays(-dNow.Day + 1)
                    Dim d2 As Date = d1.AddMonths(1)
                    Dim dCurrent As Date = d2.AddDays(-1)
                    'Send on the 15th day and on the last day of the month
                    If dNow.Day = 15 OrElse dNow.Day = dCurrent.Day Then
                        Dim tblEmp As DataTable = DanhsachNhanvien(False, AddTypeEmp.None, "")
                        If Not tblEmp Is Nothing Then
                            For Each drEmp As DataRow In tblEmp.Rows
                                Dim sEmail As String = drEmp("s_Email").ToString()
                                If sEmail = "" Then Continue For
                                ' A result of 0 from CheckIsSend for this report name, date and
                                ' address gates the send; UpdateSend is called only after a
                                ' successful send, so a failed send is retried on the next pass.
                                If b.CheckIsSend("baocaoquahan", dNow, sEmail) = 0 Then
                                    SendEmailBaocaoQuahan(dNow, drEmp)
                                End If
                            Next
                        End If
                    End If
                    If Emailquanly <> "" Then
                        Dim nPhut As Integer = dNow.Hour * 60 + dNow.Minute
                        Dim nPhutEmail As Integer = dtTggoi.Hour * 60 + dtTggoi.Minute
                        ' Compares minutes since midnight, for example 17:30 gives 1050 and a
                        ' server time of 17:45 gives 1065, so both reports become due from that
                        ' minute until the day ends.
                        If nPhut >= nPhutEmail Then
                            If b.CheckIsSend("Baocaobanhang", dNow, Emailquanly) = 0 Then
                                SendEmailBaocaoBanhang(dNow)
                            End If
                            If b.CheckIsSend("BaocaoQuytien", dNow, Emailquanly) = 0 Then
                                SendEmailBaocaoQuytien(dNow)
                            End If
                        End If
                    End If
                    ' Reset only after a complete pass; errors inside the Send methods are caught
                    ' there and do not reach the handler below.
                    nCountEmail = 1
                Else
                    nCountEmail += 1
                End If
            Catch ex As Exception
                ' A pass that throws also resets the counter, so the next attempt waits the full
                ' 31 iterations.
                nCountEmail = 1
                ShowMsg(ex.Message & Chr(13) + Chr(10), True)
                UpdateEvent(m_UIDLogin, ex.Message, TypeEvents.Error, "", "")
            End Try
            ' The sleep is also what lets the loop see fRun set False after the form closes.
            System.Threading.Thread.Sleep(1000)
        Loop
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.BringToFront()
        Me.Activate()
    End Sub

    Private Sub mnu_Show_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Show.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.BringToFront()
        Me.Activate()
    End Sub

    Private Sub Menu_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Exit.Click
        fExit = True
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Shows local machine time, while the schedule in ProcessSendMail uses ngayserver().
            lbDate.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SendEmailBaocaoQuahan(ByVal dNow As DateTime, ByVal dr As DataRow)
        Try
            ClearLongMsg()
            Dim sReport As String = Application.StartupPath & "\Reports\BaoCaoTongHop\BaoCaoBanHang\rptDebtIncomeOver_QuaHan.rpt"
            If Not IO.File.Exists(sReport) Then
                UpdateEvent(m_UIDLogin, "File not found(" & sReport & ")", TypeEvents.Error, "", "")
                Exit Sub
            End If
            Dim sEmail As String = dr("s_Email").ToString()
            If sEmail = "" Then
                Exit Sub
            End If
            ' Only rows for this employee's s_ID are requested; an empty result sends nothing and
            ' records nothing, so the check repeats on every later pass that day.
            Dim tbl As DataTable = bReportOrder.rptThongkeNoquaHan(m_CPUID, "", "", dr("s_ID").ToString, dNow, "admin")
            If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
                Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
                rpt = clsrpt.InitReport(sReport, True)
                If rpt Is Nothing Then Exit Sub
                Dim sFileAttach As String = ""
                Try
                    clsrpt.SetParameter(rpt, dr("s_Name").ToString(), m_CompanyAddress, Format(dNow, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur)
                    ' The date is formatted yyyy-MM-dd and the dashes removed, giving yyyyMMdd,
                    ' and s_Employee_ID keeps each employee's file distinct within one day.
                    sFileAttach = Application.StartupPath & "\AttachFile\Baocaoquahan_" & Format(dNow, "yyyy-MM-dd").Replace("-", String.Empty) & "_" & dr("s_Employee_ID").ToString & ".pdf"
                    rpt.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, sFileAttach)
                Finally
                    rpt.Close()
                    rpt.Dispose()
                End Try
                Dim arrAttach(0) As String
                arrAttach(0) = sFileAttach
                Dim sSubject As String = "Báo cáo nợ quá hạn đến ngày: " & Format(dNow, "dd/MM/yyyy")
                Dim status As String = clsSend.SendMailConfig(mCfEmail.Email, mCfEmail.Pwd, My.Settings.EnableSsl, sEmail, sSubject, sSubject, mCfEmail.smtp, "", "", arrAttach, Port)
                If status = "ok" Then
                    b.UpdateSend("baocaoquahan", dNow, sEmail)
                    ShowMsg("Đã gởi email " & sSubject & " cho người nhận: " & sEmail & Chr(13) + Chr(10), True)
                    ' The PDF is deleted only after a successful send; on failure it stays in
                    ' AttachFile and is overwritten by the next export with the same name.
                    If sFileAttach <> "" AndAlso IO.File.Exists(sFileAttach) Then IO.File.Delete(sFileAttach)
                Else
                    ShowMsg(status & Chr(13) + Chr(10), True)
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message & Chr(13) + Chr(10), True)
            UpdateEvent(m_UIDLogin, ex.Message, TypeEvents.Error, "", "")
        End Try
    End Sub
    Private Sub SendEmailBaocaoBanhang(ByVal dNow As DateTime)
        Try
            ClearLongMsg()
            Dim sReport As String = Application.StartupPath & "\Reports\BaoCaoTongHop\BaoCaoBanHang\rptDetailProductOrder.rpt"
            If Not IO.File.Exists(sReport) Then
                UpdateEvent(m_UIDLogin, "File not found(" & sReport & ")", TypeEvents.Error, "", "")
                Exit Sub
            End If
            ' The same date is passed as both start and end, so the report covers the single day
            ' of dNow.
            Dim tbl As DataTable = bReportOrder.rptDetailProductOrder(m_CPUID, "", "", dNow, dNow, "", "", True, 0, "", 1, "admin", 0, "", True)
            If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
                Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
                rpt = clsrpt.InitReport(sReport, True)
                If rpt Is Nothing Then Exit Sub
                ' One file per day with no recipient part, since this report goes only to
                ' Emailquanly.
                Dim sFileAttach As String = Application.StartupPath & "\AttachFile\Baocaobanhang_" & Format(dNow, "yyyy-MM-dd").Replace("-", String.Empty) & ".pdf"
                Try
                    clsrpt.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dNow, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dNow, "yyyy-MM-dd"))
                    rpt.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, sFileAttach)
                Finally
                    rpt.Close()
                    rpt.Dispose()
                End Try
                Dim arrAttach(0) As String
                arrAttach(0) = sFileAttach
                Dim sSubject As String = "Báo cáo bán hàng ngày: " & Format(dNow, "dd/MM/yyyy")
                Dim status As String = clsSend.SendMailConfig(mCfEmail.Email, mCfEmail.Pwd, My.Settings.EnableSsl, Emailquanly, sSubject, sSubject, mCfEmail.smtp, "", "", arrAttach, Port)
                If status = "ok" Then
                    ' Recording under Baocaobanhang stops the worker from resending this report
                    ' until the date changes.
                    b.UpdateSend("Baocaobanhang", dNow, Emailquanly)
                    ShowMsg("Đã gởi email " & sSubject & " cho người nhận: " & Emailquanly & Chr(13) + Chr(10), True)
                    If sFileAttach <> "" AndAlso IO.File.Exists(sFileAttach) Then IO.File.Delete(sFileAttach)
                Else
                    ShowMsg(status & Chr(13) + Chr(10), True)
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message & Chr(13) + Chr(10), True)
            UpdateEvent(m_UIDLogin, ex.Message, TypeEvents.Error, "", "")
        End Try
    End Sub
    Private Sub SendEmailBaocaoQuytien(ByVal dNow As DateTime)
        Try
            ClearLongMsg()
            Dim sReport As String = Application.StartupPath & "\Reports\BaoCaoTongHop\BaoCaoQuyTien\rptFund.rpt"
            If Not IO.File.Exists(sReport) Then
                UpdateEvent(m_UIDLogin, "File not found(" & sReport & ")", TypeEvents.Error, "", "")
                Exit Sub
            End If
            ' As with the sales report, start and end are both dNow, so only that day's fund
            ' movements are fetched.
            Dim tbl As DataTable = bReportFund.rptDetailFund(m_CPUID, m_KeySysCur, dNow, dNow, 0)
            If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
                Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
                rpt = clsrpt.InitReport(sReport, True)
                If rpt Is Nothing Then Exit Sub
                Dim sFileAttach As String = Application.StartupPath & "\AttachFile\BaocaoQuytien_" & Format(dNow, "yyyy-MM-dd").Replace("-", String.Empty) & ".pdf"
                Try
                    ' Argument order here differs from the other two reports: the currency format
                    ' comes before the date and the system currency last, matching this report's
                    ' parameters.
                    clsrpt.SetParameter(rpt, m_CompanyName.ToUpper(), m_CompanyAddress, Format(dNow, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dNow, "yyyy-MM-dd"), mbc.s_SysCur)
                    rpt.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, sFileAttach)
                Finally
                    rpt.Close()
                    rpt.Dispose()
                End Try
                Dim arrAttach(0) As String
                arrAttach(0) = sFileAttach
                Dim sSubject As String = "Báo cáo quỹ tiền ngày: " & Format(dNow, "dd/MM/yyyy")
                Dim status As String = clsSend.SendMailConfig(mCfEmail.Email, mCfEmail.Pwd, My.Settings.EnableSsl, Emailquanly, sSubject, sSubject, mCfEmail.smtp, "", "", arrAttach, Port)
                If status = "ok" Then
                    ' Recording is separate from the sales report, so one of the two can succeed
                    ' while the other is retried on later passes.
                    b.UpdateSend("BaocaoQuytien", dNow, Emailquanly)
                    ShowMsg("Đã gởi email " & sSubject & " cho người nhận: " & Emailquanly & Chr(13) + Chr(10), True)
                    If sFileAttach <> "" AndAlso IO.File.Exists(sFileAttach) Then IO.File.Delete(sFileAttach)
                Else
                    ShowMsg(status & Chr(13) + Chr(10), True)
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message & Chr(13) + Chr(10), True)
            UpdateEvent(m_UIDLogin, ex.Message, TypeEvents.Error, "", "")
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
