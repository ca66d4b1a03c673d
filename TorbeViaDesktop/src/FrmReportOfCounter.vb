' Provides a report screen where the user picks a counter-related report, a date range and an
' optional counter, then views the result either as a data grid (Refresh, F5) or as a Crystal
' Reports document (Print, Ctrl+P). On load it fills the counter combo with a leading select-all
' row, binds the filtered report list, then applies the permissions of function 80. Both view
' paths go through ViewData, which shows a progress form and starts a background thread that keeps
' posting repaints to it while the report is built on the UI thread, then closes the form and
' aborts the thread. Each report entry can carry a sample image stored through the report object,
' loaded when the selection changes and replaceable from an image file, and its stored template
' path can be opened with the associated program.
Imports System.IO

Public Class FrmReportOfCounter
    ''' <summary>
    ''' Reads the logged-in user's rights for function 80; U enables the two link labels that change
    ''' the sample image and open the template, R enables Print and Refresh, and both view methods
    ''' check f_SecR again before doing anything.
    ''' </summary>
    Private Sub Security()
        Dim rowF As Model.MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 80)
        f_SecE = rowF.U
        f_SecA = rowF.A
        f_SecD = rowF.D
        f_SecR = rowF.R
        lblPicvidu.Enabled = f_SecE
        lblOpenfile.Enabled = f_SecE
        bntPrint.Enabled = f_SecR
        bntRefresh.Enabled = f_SecR
    End Sub
    'Variable for action with record
    Private WithEvents cls As New BLL.B_Report(ModMain.m_UIDLogin)
    Private WithEvents bCfg As New BLL.B_ConfigProgram
    'Rule of form
    Private f_SecE As Boolean = False, f_SecA As Boolean = False, f_SecD As Boolean = False, f_SecR As Boolean = False
    ''' <summary>
    ''' Created up front for the first call; ViewData sets it to Nothing after closing it, so
    ''' ShowProgress builds a fresh progress form on every later run.
    ''' </summary>
    Private frm As New FrmProcess
    Private thread As Threading.Thread
    ''' <summary>
    ''' Set True at the end of Load so the first Activated that follows skips reloading counters
    ''' that Load has just loaded.
    ''' </summary>
    Private m_IsLoad As Boolean = False

    ''' <summary>
    ''' Refresh paints the progress form at once, because the UI thread goes straight on to building
    ''' the report after this call.
    ''' </summary>
    Private Sub ShowProgress(ByVal strTitle As String)
        If frm Is Nothing Then
            frm = New FrmProcess
        End If
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        frm.Refresh()
    End Sub

    ''' <summary>
    ''' Runs on the background thread: while the thread is Running it posts a Refresh to the
    ''' progress form through BeginInvoke every 200 ms; any exception, such as the form closing
    ''' underneath it or the abort from ViewData, is swallowed.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            While thread IsNot Nothing AndAlso thread.ThreadState = Threading.ThreadState.Running
                If frm IsNot Nothing Then
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    System.Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The filter is set on the DefaultView, which is what the list binds to, so only rows whose
    ''' FormName contains "Counter" and whose ID is not 2023 are shown; code that later uses Select
    ''' on the same table still sees every row.
    ''' </summary>
    Private Sub AddReportFunc()
        lstFunc.DisplayMember = "Name"
        lstFunc.ValueMember = "ID"
        Dim tb As DataTable = cls.AddReportFunc
        tb.DefaultView.RowFilter = "FormName like '%Counter%' and id<>2023"
        lstFunc.DataSource = tb
    End Sub


    ''' <summary>
    ''' Inserts a row at index 0 with empty ID and s_ID and the select-all caption; because s_ID is
    ''' the value member, choosing it makes the report calls receive an empty counter string.
    ''' </summary>
    Public Sub LoadInfoReport()
        Dim tb As DataTable = cls.getListCounter
        Dim rIns As DataRow = tb.NewRow
        rIns("ID") = ""
        rIns("s_ID") = ""
        rIns("Name") = ModMain.m_SelectAll
        tb.Rows.InsertAt(rIns, 0)
        cboCounter.DisplayMember = "Name"
        cboCounter.ValueMember = "s_ID"
        cboCounter.Value = ""
        cboCounter.DataSource = tb
        cboCounter.Rows(0).Activated = True
    End Sub

#Region "Function extend of application"
    Private Sub LoadLang()
        ModMain.clsLang.FormatLang(ModMain.m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim Format As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        Format.Show()
    End Sub

#End Region

    ''' <summary>
    ''' isView True gives the grid view, False the Crystal view; the Finally block closes the
    ''' progress form and aborts the refresh thread even when building the report throws, and the
    ''' exception then goes on to the click handler.
    ''' </summary>
    Private Sub ViewData(ByVal isView As Boolean)
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        thread = New Threading.Thread(New Threading.ThreadStart(AddressOf ProgressRefresh))
        thread.Start()
        Try
            If isView Then
                ViewReport()
            Else
                ViewCrystalReport()
            End If
        Finally
            ' frm is cleared before the thread is aborted, so a last pass of ProgressRefresh sees
            ' Nothing and does not post to the closed form.
            If Not frm Is Nothing Then frm.Close()
            frm = Nothing
            If Not thread Is Nothing Then
                thread.Abort()
                thread = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds a Crystal report for the selected entry; the template path is the entry's PathFile
    ''' appended to the startup folder with no separator added, so a stored "\Reports\a.rpt" with
    ''' startup folder "C:\App" gives "C:\App\Reports\a.rpt".
    ''' </summary>
    Private Sub ViewCrystalReport()
        If Not f_SecR Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub

        End If
        If lstFunc.SelectedValue Is Nothing Then
            Exit Sub
        End If
        Dim str2 As String = ""
        Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim clsRpt As New ClsReport
        Dim cfg As Model.MConfigProgram = bCfg.getInfo
        Dim strFileReport As String = ""
        Dim tb As DataTable = CType(lstFunc.DataSource, DataTable)
        ' Select runs on the whole table, not on the filtered view, and the selected ID is put
        ' into the expression as a bare number.
        Dim rows As DataRow() = tb.Select("ID=" & lstFunc.SelectedValue)
        If rows.Length > 0 Then
            strFileReport = IsNull(rows(0)("PathFile"), "")
        End If
        ' Only 2015, 2016 and 2018 attach a data set; 2017, 2019 and 2020 only load the template
        ' and set parameters. Any other ID falls through, and the empty ReportDocument created
        ' above is still shown.
        Select Case lstFunc.SelectedValue
            Case 2016
                Dim strCounter As String = ""
                If Not cboCounter.Value Is Nothing Then
                    strCounter = CType(cboCounter.Value, String)
                End If
                Dim ds As DataSet = cls.rptDetailOrderCounter(m_CPUID, "", "", dtFrom.Value, dtTo.Value, 0, strCounter)
                rptDoc = clsRpt.InitReport(Application.StartupPath & strFileReport, True)
                rptDoc.SetDataSource(ds)
                ' Dates are passed as yyyy-MM-dd text, with the end date ahead of the start date
                ' in this argument list; 2017 passes start then end and the counter last.
                clsRpt.SetParameter(rptDoc, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, cfg.i_FormatNum, cfg.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 2015
                Dim strCounter As String = ""
                If Not cboCounter.Value Is Nothing Then
                    strCounter = CType(cboCounter.Value, String)
                End If
                Dim ds As DataSet = cls.rptTotalOrderCounter(m_CPUID, dtFrom.Value, dtTo.Value, strCounter)
                rptDoc = clsRpt.InitReport(Application.StartupPath & strFileReport, True)
                rptDoc.SetDataSource(ds)
                clsRpt.SetParameter(rptDoc, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, cfg.i_FormatNum, cfg.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 2017
                Dim strCounter As String = ""
                If Not cboCounter.Value Is Nothing Then
                    strCounter = CType(cboCounter.Value, String)
                End If
                rptDoc = clsRpt.InitReport(Application.StartupPath & strFileReport, True)
                clsRpt.SetParameter(rptDoc, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), cfg.i_FormatNum, cfg.i_FormatCur, strCounter)
            Case 2018
                Dim ds As DataSet = cls.rptTotalCounter(m_CPUID, dtFrom.Value, dtTo.Value)
                rptDoc = clsRpt.InitReport(Application.StartupPath & strFileReport, True)
                rptDoc.SetDataSource(ds)
                clsRpt.SetParameter(rptDoc, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, cfg.i_FormatNum, cfg.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 2019
                rptDoc = clsRpt.InitReport(Application.StartupPath & strFileReport, True)
                clsRpt.SetParameter(rptDoc, Format(dtTo.Value, "yyyy-MM-dd"), cfg.i_FormatNum, cfg.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 2020
                rptDoc = clsRpt.InitReport(Application.StartupPath & strFileReport, True)
                clsRpt.SetParameter(rptDoc, Format(dtTo.Value, "yyyy-MM-dd"), cfg.i_FormatNum, cfg.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
        End Select
        ' Only showing the viewer is guarded; failures while fetching data or loading the template
        ' go up to ViewData.
        Try
            Dim frmReport As New FrmReport
            frmReport.rpt.ReportSource = rptDoc
            frmReport.Show()
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the grid view for the selected entry; the counter value goes through IsNull so a null
    ''' combo value becomes an empty string before it reaches the report calls.
    ''' </summary>
    Private Sub ViewReport()
        If Not f_SecR Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If lstFunc.SelectedValue Is Nothing Then
            Exit Sub
        End If
        Dim ds As DataSet
        Dim frm As frmDataView
        Dim tbview As frmDataView

        Dim str As String = ""
        Dim str2 As String = ""
        Dim strCounter As String = ""
        If Not cboCounter.Value Is Nothing Then
            strCounter = CType(IsNull(cboCounter.Value, ""), String)
        End If
        ' 2018 reuses the name "rptTotalOrderCounter" that 2015 also passes to frmDataView, while
        ' every other case passes its own name.
        Select Case lstFunc.SelectedValue
            Case 2016
                ds = cls.rptDetailOrderCounter(m_CPUID, "", "", dtFrom.Value, dtTo.Value, 0, strCounter)
                str = "BÁO CÁO CHI TIẾT HÀNG XUẤT"
                tbview = New frmDataView(ds.Tables(0), "rptDetailOrderCounter", str)
                tbview.UltraLabel1.Text &= " : " & lstFunc.Text
                tbview.Show()
            Case 2015
                ds = cls.rptTotalOrderCounter(m_CPUID, dtFrom.Value, dtTo.Value, strCounter)
                str = "BÁO CÁO TỔNG HỢP DOANH SỐ "
                frm = New frmDataView(ds.Tables(0), "rptTotalOrderCounter", str)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 2017
                ' This report call returns a DataTable directly, unlike the others here, which
                ' return a DataSet whose first table is shown.
                Dim tbl As DataTable = cls.rptCompareCheck_SALE(m_CPUID, dtFrom.Value, dtTo.Value, strCounter)
                str = "BÁO CÁO SO SÁNH HÀNG KIỂM SOÁT - BÁN "
                tbview = New frmDataView(tbl, "rptCompareCheck_SALE", str)
                tbview.UltraLabel1.Text &= " : " & lstFunc.Text
                tbview.Show()

            Case 2018
                ds = cls.rptTotalCounter(m_CPUID, dtFrom.Value, dtTo.Value)
                str = "BÁO CÁO TỔNG HỢP DOANH SỐ THEO QUẦY THU "
                frm = New frmDataView(ds.Tables(0), "rptTotalOrderCounter", str)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 2019
                ' This query filters on the date range only, with no counter filter.
                str2 = "SELECT s_Order_ID,dt_OrderDate, ObjectName, m_Ordertotal, s_Note FROM dbo.LS_CheckOrders" ' Send the query
                ' DATEDIFF(day, order, @fromDate) <= 0 keeps orders on or after the start day, and
                ' DATEDIFF(day, order, @toDate) >= 0 keeps orders on or before the end day, so an
                ' order at 23:59 on the end day gives 0 and is still included whatever time the
                ' pickers hold.
                str2 += " WHERE Datediff(day,dt_OrderDate,@fromDate)<=0 and Datediff(day,dt_OrderDate,@toDate)>=0"

                Dim tb As DataTable = cls.CounterTable(str2, New SqlClient.SqlParameter("@fromDate", dtFrom.Value), New SqlClient.SqlParameter("@toDate", dtTo.Value))
                str = "BÁO CÁO TỔNG HỢP HÀNG KIỂM SOÁT"
                tbview = New frmDataView(tb, "rptTotalCheckCounter", str)
                tbview.UltraLabel1.Text &= " : " & lstFunc.Text
                tbview.Show()

            Case 2020
                ' Joins check order details to their orders and to products with their groups; the
                ' two product names come out as s_Name and Expr1.
                str2 = "SELECT dbo.LS_ProductGroups.s_Name, dbo.LS_Products.s_Name AS Expr1, dbo.PR_CheckOrderDetails.m_Price, dbo.PR_CheckOrderDetails.f_Discount, "
                str2 += " dbo.PR_CheckOrderDetails.m_Discount, dbo.PR_CheckOrderDetails.f_Quantity, dbo.LS_CheckOrders.s_Order_ID, dbo.LS_CheckOrders.dt_OrderDate, "
                str2 += " dbo.LS_CheckOrders.m_Ordertotal FROM dbo.PR_CheckOrderDetails INNER JOIN"
                str2 += " dbo.LS_CheckOrders ON dbo.PR_CheckOrderDetails.s_OrderID = dbo.LS_CheckOrders.s_ID INNER JOIN"
                str2 += " dbo.LS_ProductGroups INNER JOIN dbo.LS_Products ON dbo.LS_ProductGroups.s_ID = dbo.LS_Products.s_ProductGroupID ON "
                str2 += " dbo.PR_CheckOrderDetails.s_Product_ID = dbo.LS_Products.s_ID"  ' Send the query
                str2 += " WHERE Datediff(day,dbo.LS_CheckOrders.dt_OrderDate,@fromDate)<=0 and Datediff(day,dbo.LS_CheckOrders.dt_OrderDate,@toDate)>=0"
                ' The dates go in as SQL parameters, and the query text itself contains no user
                ' input.
                Dim tb As DataTable = cls.CounterTable(str2, New SqlClient.SqlParameter("@fromDate", dtFrom.Value), New SqlClient.SqlParameter("@toDate", dtTo.Value))
                str = "BÁO CÁO CHI TIẾT HÀNG KIỂM SOÁT "
                tbview = New frmDataView(tb, "rptDetailCheckCounter", str)
                tbview.UltraLabel1.Text &= " : " & lstFunc.Text
                tbview.Show()
        End Select
    End Sub
#Region "Events of form"

    ''' <summary>
    ''' Reloads the counter list each time the form is reactivated, so counters changed elsewhere
    ''' appear; only the activation right after Load is skipped.
    ''' </summary>
    Private Sub FrmReportOfCounter_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If m_IsLoad Then
            m_IsLoad = False
            Exit Sub
        Else

            LoadInfoReport()
        End If

    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()

    End Sub
    ''' <summary>
    ''' F5 and Ctrl+P act through PerformClick, which does nothing on a disabled button, so the
    ''' rights set in Security also hold for the shortcuts; Ctrl+L opens the language layout window.
    ''' </summary>
    Private Sub FrmReportOfCounter_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Call bntRefresh.PerformClick()
        End If
        If e.Control Then
            If e.KeyCode = Keys.P Then
                Call bntPrint.PerformClick()
            End If
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Order matters: binding the report list raises SelectedIndexChanged, which loads the sample
    ''' image, and Security runs afterwards so the rights are in place before the user can act.
    ''' </summary>
    Private Sub FrmReportOfCounter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = ModMain.m_sysColor
        Me.lstFunc.BackColor = ModMain.m_sysColor
        Me.Text = ModMain.Formtitle
        Me.Icon = Global.TorbeVia.Desktop.My.Resources.TorbeVia_logo
        '----------------------------------
        LoadInfoReport()
        AddReportFunc()
        Security()
        m_IsLoad = True

    End Sub

#End Region


    ''' <summary>
    ''' Hides every column, then shows only ID and Name sized to fit; s_ID stays hidden even though
    ''' it is the combo's value member.
    ''' </summary>
    Private Sub cboCounter_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCounter.InitializeLayout
        Dim intIndex As Integer = 0
        Do While intIndex <= e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(intIndex).Hidden = True
            intIndex += 1
        Loop
        e.Layout.Bands(0).Columns("ID").Hidden = False
        e.Layout.Bands(0).Columns("Name").Hidden = False
        e.Layout.Bands(0).Columns("ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("Name").PerformAutoResize(4)
    End Sub

    Private Sub bntPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        ViewData(False)
    End Sub

    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        ViewData(True)
    End Sub

    Private Sub lblOpenfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOpenfile.Click

    End Sub

    ''' <summary>
    ''' Opens the selected entry's template file with the program the shell associates with it; a
    ''' missing path or any other failure shows message 192 instead.
    ''' </summary>
    Private Sub lblOpenfile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpenfile.LinkClicked
        Try
            If lstFunc.DataSource Is Nothing Then
                Exit Sub
            End If
            ' ID 0 is treated as no report chosen, both here and when loading or replacing the
            ' sample image.
            If lstFunc.SelectedValue = 0 Then
                Exit Sub
            End If
            Dim strFileReport As String = ""
            Dim tb As DataTable = CType(lstFunc.DataSource, DataTable)
            Dim rows As DataRow() = tb.Select("ID=" & lstFunc.SelectedValue)
            If rows.Length > 0 Then
                strFileReport = IsNull(rows(0)("PathFile"), "")
            End If
            Process.Start(Application.StartupPath & strFileReport)
        Catch ex As Exception
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick an image file, stores its bytes against the selected report ID, and only
    ''' then shows it; a file that cannot be decoded as an image is already stored when FromStream
    ''' throws and the catch shows the error.
    ''' </summary>
    Private Sub lblPicvidu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPicvidu.LinkClicked
        Try
            'Cap nhat file vi du
            If lstFunc.SelectedValue Is Nothing Then
                Exit Sub
            End If
            If lstFunc.SelectedValue = 0 Then
                Exit Sub
            End If
            Dim OpenFileDialog As New OpenFileDialog
            OpenFileDialog.Title = "Chọn file nội dung"
            OpenFileDialog.Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG"
            OpenFileDialog.FilterIndex = 1
            OpenFileDialog.FileName = ""
            Dim id As DialogResult = OpenFileDialog.ShowDialog()
            If id = DialogResult.Cancel Then
                Exit Sub
            End If
            Dim strFile As String = OpenFileDialog.FileName
            If strFile = "" Then
                Exit Sub
            End If
            If Not File.Exists(strFile) Then
                Exit Sub
            End If
            ' VB sizes an array by its upper bound, so the bound is Length - 1 to hold exactly
            ' Length bytes.
            Dim fInfo As New FileStream(strFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim binary(CInt(fInfo.Length) - 1) As Byte
            ' The whole file is read with a single Read call into an array sized from the stream
            ' length.
            fInfo.Read(binary, 0, CInt(fInfo.Length))
            'Close FileStream object
            fInfo.Close()
            ' When the store call reports failure, message 189 is shown and the picture is left as
            ' it was.
            If Not cls.UpdateImageReport(CType(lstFunc.SelectedValue, String), binary) Then
                ShowMsgMultiLang("Cập nhật hình bị lỗi !", 189)
                Exit Sub
            End If
            Dim stmBLOBData As New MemoryStream(binary)
            pic1.Appearance.ImageBackground = System.Drawing.Image.FromStream(stmBLOBData)
            stmBLOBData = Nothing
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the counter controls to visible and clears both picture layers before loading the new
    ''' entry, so nothing from the previous report is left on screen.
    ''' </summary>
    Private Sub lstFunc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFunc.SelectedIndexChanged

        If lstFunc.SelectedValue Is Nothing Then
            Exit Sub
        End If
        Label11.Visible = True
        cboCounter.Visible = True
        pic1.Image = Nothing
        pic1.Appearance.ImageBackground = Nothing
        '----------------------------------
        If lstFunc.SelectedValue <> 0 Then
            ' The stored image becomes the background, anchored bottom right, and the Vidu
            ' resource is drawn over it; when nothing is stored, the picture stays cleared.
            Dim bin() As Byte = cls.LoadImageReport(CType(lstFunc.SelectedValue, String))
            If Not bin Is Nothing Then
                Dim stmBLOBData As New MemoryStream(bin)
                Dim bg As System.Drawing.Image = System.Drawing.Image.FromStream(stmBLOBData)
                stmBLOBData = Nothing
                pic1.Appearance.ImageBackground = bg
                pic1.Appearance.ImageHAlign = Infragistics.Win.HAlign.Right
                pic1.Appearance.ImageVAlign = Infragistics.Win.VAlign.Bottom
                pic1.Image = My.Resources.Vidu
                pic1.AutoSize = True
            End If
        End If
        'Reports without a counter condition
        Select Case lstFunc.SelectedValue
            ' The combo is only hidden, not cleared; its value is still read, but these three
            ' cases never pass it to their queries.
            Case 2018, 2019, 2020
                Label11.Visible = False
                cboCounter.Visible = False
        End Select
    End Sub
End Class
