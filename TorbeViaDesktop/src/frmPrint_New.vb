' Lets the user pick a report template for one kind of voucher, enter one or more voucher numbers,
' and then preview or print each as a Crystal report. A caller opens the form through a ShowDialog
' overload, which sets FormName (and optionally isThuchikhac). Load then calls AddReportFunc to
' fill cboName with the matching templates. btnPrint_Click splits txtID on semicolons and resolves
' each piece into txtSID with LoadInfoNumber. It then calls ShowReport, which shows a progress
' form while ViewReport loads the template's .rpt file, sets parameters by template ID and
' previews or prints. The view flag (driven by chkViewBefore), Countprint (set in LoadInfoNumber)
' and FormName are shared state between these steps.
Imports TorbeVia.BLL.Language
Imports TorbeVia.TransHQ
Imports TorbeVia.BLL
Public Class frmPrint_New

    Private WithEvents cls As New TorbeVia.BLL.B_ReportOfEmployeeSale
    Private WithEvents clsB As New TorbeVia.BLL.B_PrintNew
    Private WithEvents bCfg As New TorbeVia.BLL.B_ConfigProgram
    Private clsRt As New TorbeVia.BLL.BImportReturns
    Private clsO As New TorbeVia.BLL.BOrder
    Private clsIm As New TorbeVia.BLL.BImports
    Private BI As New TorbeVia.BLL.BIncome
    ''' <summary>
    ''' ShowReport sets this to Nothing after every run, so ShowProgress builds a new progress form
    ''' each time.
    ''' </summary>
    Private frmPro As New FrmProcess
    ''' <summary>
    ''' Set by ShowReport for the length of one report and cleared again afterwards; ProgressRefresh
    ''' polls its state to know when to stop.
    ''' </summary>
    Private thread As Threading.Thread
    ''' <summary>
    ''' False prints Counter copies and True prints mbCfg.i_Countprint copies. It is only ever set
    ''' to True (by LoadInfoNumber for "ChungTuBanHang"), so it stays True for the rest of the
    ''' form's life.
    ''' </summary>
    Dim Countprint As Boolean = False
    ''' <summary>
    ''' These mirror the constructor arguments; btnPrint_Click overwrites ID with the current txtID
    ''' text before printing.
    ''' </summary>
    Dim ID As String = "", sID As String = ""
    ''' <summary>
    ''' Set by the caller and used only as the argument of the nearest-payment lookup in cases 1167
    ''' and 1169.
    ''' </summary>
    Public object_ID As String = ""
    Public Sub New()

        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Pre-fills both boxes, so the form opens on a known voucher: txtID takes the number as typed
    ''' and txtSID the resolved key.
    ''' </summary>
    Public Sub New(ByVal NumberID As String, ByVal s_ID As String)
        InitializeComponent()
        txtID.Text = NumberID
        txtSID.Text = s_ID
        ID = NumberID
        sID = s_ID
    End Sub
    ''' <summary>
    ''' Saves the preview choice and the selected template for the next time the form opens. If no
    ''' template is selected, CInt(Nothing) stores 0.
    ''' </summary>
    Private Sub frmPrint_New_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Viewbeforeprint = chkViewBefore.Checked
        My.Settings.ReportPrint = CInt(cboName.Value)
        My.Settings.Save()
    End Sub
    Private Sub frmPrint_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.Control = True Then
            If e.KeyCode = Keys.I Then
                btnPrint.PerformClick()
            End If
        End If
        ' VB's = binds tighter than And, so this reads as Control held and the key is L, which
        ' opens the language-format editor.
        If e.Control And e.KeyCode = Keys.L Then FormatLang()
    End Sub
    ''' <summary>
    ''' AddReportFunc must bind the combo before the saved template is restored, because Value can
    ''' only match a row of a bound source. If the saved ID is not among the filtered rows, Value
    ''' stays Nothing and the first row is selected instead.
    ''' </summary>
    Private Sub frmPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Me.BackColor = m_sysColor
        AddReportFunc()
        chkViewBefore.Checked = My.Settings.Viewbeforeprint
        Me.cboName.Value = My.Settings.ReportPrint
        If Me.cboName.Value Is Nothing Then
            If cboName.Rows.Count > 0 Then
                cboName.Rows(0).Selected = True
            End If
        End If

        ' m_Lang = 1 keeps the designer captions; any other value runs the translation.
        If m_Lang <> 1 Then LoadLang()
    End Sub
    
    ''' <summary>
    ''' Loads the full template table, localizes its names, then filters by FormName as a substring
    ''' with LIKE. Before a ShowDialog overload sets FormName, it is "", so "like '%%'" matches
    ''' every row.
    ''' </summary>
    Private Sub AddReportFunc()
        Dim dt As DataTable = cls.AddReportFunc()
        clsLang.FormatReport(dt, m_Lang)
        ' The same expression is used twice: the Select result only decides whether to activate a
        ' row, while RowFilter limits what the combo shows.
        Dim rowFilter() As DataRow = dt.Select("FormName like '%" & FormName & "%'")
        dt.DefaultView.RowFilter = "FormName like '%" & FormName & "%'"
        Select Case FormName
            ' Example: for "IncomeVotes" with isThuchikhac True, only the row with ID '2002'
            ' remains; with False, every IncomeVotes row except 2002 remains. OutcomeVotes works
            ' the same way with 1174.
            Case "IncomeVotes"
                If isThuchikhac = True Then
                    rowFilter = dt.Select("FormName like '%" & FormName & "%' and ID='2002'")
                    dt.DefaultView.RowFilter = "FormName like '%" & FormName & "%' and ID='2002'"
                Else
                    rowFilter = dt.Select("FormName like '%" & FormName & "%' and ID<>'2002'")
                    dt.DefaultView.RowFilter = "FormName like '%" & FormName & "%' and ID<>'2002'"
                End If

            Case "OutcomeVotes"
                If isThuchikhac = True Then
                    rowFilter = dt.Select("FormName like '%" & FormName & "%' and ID='1174'")
                    dt.DefaultView.RowFilter = "FormName like '%" & FormName & "%' and ID='1174'"
                Else
                    rowFilter = dt.Select("FormName like '%" & FormName & "%' and ID<>'1174'")
                    dt.DefaultView.RowFilter = "FormName like '%" & FormName & "%' and ID<>'1174'"
                End If
        End Select
        With cboName
            .DisplayMember = "Name"
            .ValueMember = "ID"
            .DataSource = dt
        End With
        ' Row 0 is activated only when the filter matched something, since an empty view has no
        ' first row.
        If rowFilter.Length > 0 Then
            Me.cboName.Rows(0).Activate()
        End If

    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    ''' <summary>
    ''' Owner keeps the progress form above this one. Refresh paints it at once because the UI
    ''' thread is about to be busy building the report.
    ''' </summary>
    Private Sub ShowProgress(ByVal strTitle As String)
        If frmPro Is Nothing Then
            frmPro = New FrmProcess
        End If
        frmPro.Owner = Me
        frmPro.StartPosition = FormStartPosition.CenterScreen
        frmPro.Title = strTitle
        frmPro.Show()
        frmPro.Refresh()
    End Sub
    ''' <summary>
    ''' Runs on the helper thread, so it cannot touch frmPro directly. It queues frmPro.Refresh on
    ''' the UI thread with BeginInvoke, then waits 200 ms before the next one. Any exception,
    ''' including the abort that ends it, is swallowed here.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            ' The loop ends as soon as the field is cleared or the thread is no longer Running.
            Do While (Not (thread Is Nothing)) AndAlso thread.ThreadState = Threading.ThreadState.Running
                If Not (frmPro Is Nothing) Then
                    frmPro.BeginInvoke(New MethodInvoker(AddressOf frmPro.Refresh))
                    System.Threading.Thread.Sleep(200)
                End If
            Loop
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks the two inputs in order and returns False at the first empty one, after showing a
    ''' message and focusing that control.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtID.Text = "" Then
            ShowMsgMultiLang("Bạn chưa nhập Mã phiếu", 727)
            txtID.Focus()
            Return False
        End If
        If cboName.Text = "" Then
            ShowMsgMultiLang("Bạn chưa chọn loại phiếu", 728)
            cboName.Focus()
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' The report is built synchronously on the UI thread. The helper thread only queues repaints
    ''' of the progress form on the UI thread until it is aborted.
    ''' </summary>
    Private Sub ShowReport()
        ' The progress form is shown before the helper starts, so frmPro already exists when the
        ' helper's loop first checks it.
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        thread = New System.Threading.Thread(AddressOf ProgressRefresh)
        thread.Start()
        ' ViewReport handles its own exceptions, so the cleanup below runs even when the report
        ' fails.
        ViewReport()
        If Not (frmPro Is Nothing) Then
            frmPro.Close()
        End If
        ' A closed form cannot be shown again; clearing the field makes ShowProgress create a
        ' fresh one on the next run.
        frmPro = Nothing
        If Not (thread Is Nothing) Then
            thread.Abort()
            thread = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Looks up the selected template row and builds its file path under the startup folder, then
    ''' loads the report. Next it sets parameters (and sometimes the data source) by template ID,
    ''' and finally previews or prints. Every early Exit Sub passes through Finally, which closes
    ''' and disposes any report still held.
    ''' </summary>
    Private Sub ViewReport()
        Dim objReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Try
            If cboName.Value Is Nothing Then Exit Sub
            ' These values are shared by several cases; when a lookup is skipped they keep their
            ' defaults of 0 and Now.
            Dim sp As DataTable = Nothing, P As DataTable = Nothing, PaymentNearest As Double = 0, DatePaymentNearest As DateTime = Now, NoRaSoat As Double = 0, NoCu2 As Double = 0, GoiDau As Double = 0
            Dim ReportClass As New ClsReport()
            Dim mbCfg As TorbeVia.Model.MConfigProgram = mbc
            Dim s_Path As String = ""
            Dim r_rows() As DataRow
            Dim dt As DataTable = CType(cboName.DataSource, DataTable)
            ' DataTable.Select searches every row of the table and ignores DefaultView.RowFilter,
            ' so the selected ID is matched against the whole template list.
            r_rows = dt.Select("ID=" & cboName.Value)
            If r_rows.Length > 0 Then
                ' For 1170, a checked chMultiStore replaces the row's PathFile with a fixed
                ' multi-store layout. The box is only visible for 1170 when m_isMultiStore is set.
                Select Case cboName.Value
                    Case 1170
                        If chMultiStore.Checked Then
                            s_Path = "\Reports\NghiepVu\BanHang\PhieuXuat\rptPhieuXuatKho_Multi.rpt"
                        Else
                            s_Path = IsNull(r_rows(0)("PathFile"), "")
                        End If


                    Case Else
                        s_Path = IsNull(r_rows(0)("PathFile"), "")
                End Select
                
            Else
                Exit Sub
            End If
            ' PathFile values begin with a backslash. For example, "C:\App" plus
            ' "\Reports\NghiepVu\..." gives "C:\App\Reports\NghiepVu\...".
            Dim f_Path As String = Application.StartupPath & s_Path
            objReport = ReportClass.InitReport(f_Path, True)
            If objReport Is Nothing Then Exit Sub
            ' The number of copies printed when Countprint is False; only case 1163 changes it
            ' from 1.
            Dim Counter As Integer = 1
            Select Case cboName.Value
                ' The argument order passed to SetParameter differs from case to case (1161 passes
                ' the voucher key third, 1162 last), so a call should not be copied from one
                ' template to another.
                Case 1161 'ERP_M_1
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper(), m_CompanyAddress, txtSID.Text.Trim, mbCfg.s_SysCur, mbCfg.i_FormatCur, mbCfg.i_FormatNum)
                Case 1162 'ERP_M_2
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, mbCfg.s_SysCur, mbCfg.i_FormatCur, mbCfg.i_FormatNum, txtSID.Text.Trim)
                Case 1163 'Phiếu mua hàng
                    If IO.File.Exists("nPrintPurchaseOrder.txt") Then
                        ' The file is looked up in the current working directory, and its text is
                        ' converted to Integer implicitly. Non-numeric content throws, which the
                        ' outer Catch reports.
                        Counter = IO.File.ReadAllText("nPrintPurchaseOrder.txt")
                    End If
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, mbCfg.s_SysCur, mbCfg.i_FormatNum, mbCfg.i_FormatCur, txtSID.Text.Trim)
                Case 1164 'Đơn đặt hàng
                    Dim Noraxoa1 As Double = 0
                    ' Noraxoa1 is passed into nophieucu and afterwards turned into text by
                    ' convertMoney; the returned value is formatted with m_strFormatCur.
                    Dim NoCu1 As Double = New BLL.BIncome().nophieucu(txtSID.Text, Noraxoa1)
                    Dim ss1 As String = clsu.convertMoney(Noraxoa1, m_SysCurChar)
                    ReportClass.SetParameter(objReport, ss1, Format(NoCu1, m_strFormatCur), txtSID.Text.Trim, mbCfg.i_FormatCur, mbCfg.s_SysCur)
                Case 1165 'Hợp đồng
                    Dim Noraxoa1 As Double = 0
                    Dim NoCu1 As Double = New BLL.BIncome().nophieucu(txtSID.Text, Noraxoa1)
                    Dim ss1 As String = clsu.convertMoney(Noraxoa1, m_SysCurChar)
                    ReportClass.SetParameter(objReport, ss1, Format(NoCu1, m_strFormatCur), mbCfg.i_FormatCur, mbCfg.s_SysCur, txtSID.Text.Trim, mbCfg.i_FormatNum)
                Case 1166 'Biên lai
                    Dim Noraxoa1 As Double = 0
                    Dim NoCu1 As Double = New BLL.BIncome().nophieucu(txtSID.Text, Noraxoa1)
                    Dim ss1 As String = clsu.convertMoney(Noraxoa1, m_SysCurChar)
                    ReportClass.SetParameter(objReport, ss1, Format(NoCu1, m_strFormatCur), mbCfg.i_FormatCur, txtSID.Text.Trim, mbCfg.s_SysCur)
                Case 2002 'Chứng từ bán hàng (kèm thu tiền)

                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text.Trim, mbCfg.i_FormatCur, mbCfg.s_SysCur)
                Case 1167, 2034, 2035 'Phiếu xuất kho bán hàng,HoaDonVAT,GTGT
                    ' When f_SecPrintOrder is False, only the user who created the voucher may
                    ' print it. Both names are trimmed and lowercased, so "Admin " matches
                    ' "admin". A mismatch shows the permission message and leaves.
                    If ModMain.f_SecPrintOrder = False Then
                        Dim xUser As String = clsO.getUserCreate(txtSID.Text)
                        If xUser.Trim.ToLower <> m_UIDLogin.Trim.ToLower Then
                            ShowMsg(m_PhanquyenInphieuxuat, "Thông báo")
                            Exit Sub
                        End If
                    End If

                    Dim DuocTraN As Double = 0
                    ' If notDebt.txt exists in the working directory, the three debt lookups are
                    ' skipped and NoRaSoat, NoCu2, GoiDau and DuocTraN all go to the report as 0.
                    If IO.File.Exists("notDebt.txt") = False Then
                        NoRaSoat = clsO.nophieucu(txtSID.Text, DuocTraN)
                        NoCu2 = clsO.nophieucu2(txtSID.Text)
                        GoiDau = clsO.GoidauConlai(txtSID.Text)
                    End If
                    Dim ss As String = FindMCCQThue(txtSID.Text)
                    clsO.FillQuidoiDVT(txtSID.Text, 1)
                    ReportClass.SetParameter(objReport, DuocTraN.ToString, ss, mbCfg.s_SysCur.ToUpper, mbCfg.i_FormatCur, txtSID.Text.Trim, mbCfg.i_FormatNum, NoRaSoat, NoCu2, GoiDau)
                    ' The amount and date come from the first two columns of the first row. A null
                    ' amount becomes 0 and a null date becomes 1900-1-1, while a Nothing or empty
                    ' table keeps 0 and Now.
                    If IO.File.Exists("ShowPaymentNearest_NewOrder.txt") Then
                        P = BI.getPaymentNearest(object_ID)
                        If (Not P Is Nothing) AndAlso P.Rows.Count > 0 Then
                            PaymentNearest = IsNull(P.Rows(0)(0), 0)
                            DatePaymentNearest = IsNull(P.Rows(0)(1), CDate("1900-1-1"))
                        End If
                        ' Only 1167 gets a second SetParameter call, with the company name in
                        ' place of DuocTraN and the two nearest-payment values added; for 2034 and
                        ' 2035 the first call stands.
                        If cboName.Value = 1167 Then

                            ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, ss, mbCfg.s_SysCur.ToUpper, mbCfg.i_FormatCur, txtSID.Text.Trim, mbCfg.i_FormatNum, NoRaSoat, NoCu2, GoiDau, PaymentNearest, DatePaymentNearest)
                        End If
                    End If
                Case 1168 'Phiếu bán hàng
                    If ModMain.f_SecPrintOrder = False Then
                        Dim xUser As String = clsO.getUserCreate(txtSID.Text)
                        If xUser.Trim.ToLower <> m_UIDLogin.Trim.ToLower Then
                            ShowMsg(m_PhanquyenInphieuxuat, "Thông báo")
                            Exit Sub
                        End If
                    End If

                    clsO.FillQuidoiDVT(txtSID.Text, 1)
                    Dim s As String = FindMCCQThue(txtSID.Text)
                    Dim DuocTraN As Double = 0
                    ' Unlike 1167, the debt lookups here run whether or not notDebt.txt exists.
                    NoRaSoat = clsO.nophieucu(txtSID.Text, DuocTraN)
                    NoCu2 = clsO.nophieucu2(txtSID.Text)
                    GoiDau = clsO.GoidauConlai(txtSID.Text)

                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, s, mbCfg.s_SysCur.ToUpper, txtSID.Text.Trim, mbCfg.i_FormatCur, mbCfg.i_FormatNum, NoRaSoat, NoCu2, GoiDau)
                Case 1169 'Chung tu hang hoa
                    ' FillQuidoiDVT runs before the permission check in this case, so it still
                    ' happens when printing is then refused.
                    clsO.FillQuidoiDVT(txtSID.Text, 1)
                    If ModMain.f_SecPrintOrder = False Then
                        Dim xUser As String = clsO.getUserCreate(txtSID.Text)
                        If xUser.Trim.ToLower <> m_UIDLogin.Trim.ToLower Then
                            ShowMsg(m_PhanquyenInphieuxuat, "Thông báo")
                            Exit Sub
                        End If
                    End If
                    Dim ss As String = FindMCCQThue(txtSID.Text)
                    Dim DuocTraN As Double = 0
                    NoRaSoat = clsO.nophieucu(txtSID.Text, DuocTraN)
                    NoCu2 = clsO.nophieucu2(txtSID.Text)
                    GoiDau = clsO.GoidauConlai(txtSID.Text)
                    ' Here one SetParameter call is made either way; it carries the two
                    ' nearest-payment values only when the flag file exists.
                    If IO.File.Exists("ShowPaymentNearest_NewOrder.txt") Then
                        P = BI.getPaymentNearest(object_ID)
                        If (Not P Is Nothing) AndAlso P.Rows.Count > 0 Then
                            PaymentNearest = IsNull(P.Rows(0)(0), 0)
                            DatePaymentNearest = IsNull(P.Rows(0)(1), CDate("1900-1-1"))
                        End If
                        ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, ss, txtSID.Text.Trim, mbCfg.i_FormatCur, mbCfg.i_FormatNum, mbCfg.s_SysCur.ToUpper, NoRaSoat, NoCu2, GoiDau, PaymentNearest, DatePaymentNearest)
                    Else
                        ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, ss, txtSID.Text.Trim, mbCfg.i_FormatCur, mbCfg.i_FormatNum, mbCfg.s_SysCur.ToUpper, NoRaSoat, NoCu2, GoiDau)
                    End If

                Case 1170 'Phieu xuat kiem thung
                    If ModMain.f_SecPrintOrder = False Then
                        Dim xUser As String = clsO.getUserCreate(txtSID.Text)
                        If xUser.Trim.ToLower <> m_UIDLogin.Trim.ToLower Then
                            ShowMsg(m_PhanquyenInphieuxuat, "Thông báo")
                            Exit Sub
                        End If
                    End If
                    clsO.FillQuidoiDVT(txtSID.Text, 1)
                    Dim s As String = FindMCCQThue(txtSID.Text)
                    Dim DuocTraN As Double = 0
                    NoRaSoat = clsO.nophieucu(txtSID.Text, DuocTraN)
                    NoCu2 = clsO.nophieucu2(txtSID.Text)
                    GoiDau = clsO.GoidauConlai(txtSID.Text)
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, s, txtSID.Text.Trim, mbCfg.i_FormatNum, mbCfg.i_FormatCur, NoRaSoat, NoCu2, GoiDau)
                Case 1171 'Phieu xuat tra
                    If ModMain.f_SecPrintOrder = False Then
                        Dim xUser As String = clsO.getUserCreate(txtSID.Text)
                        If xUser.Trim.ToLower <> m_UIDLogin.Trim.ToLower Then
                            ShowMsg(m_PhanquyenInphieuxuat, "Thông báo")
                            Exit Sub
                        End If
                    End If
                    Dim ss As String = FindMCCQThue(txtSID.Text)
                    Dim DuocTraN As Double = 0
                    NoRaSoat = clsO.nophieucu(txtSID.Text, DuocTraN)
                    NoCu2 = clsO.nophieucu2(txtSID.Text)
                    GoiDau = clsO.GoidauConlai(txtSID.Text)
                    ' The voucher key is passed untrimmed here, unlike most other cases.
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, ss, mbCfg.i_FormatNum, txtSID.Text, NoRaSoat, NoCu2, GoiDau)

                Case 1189, 1190 'Hoa don tra hang mua vao
                    ' clsRt.nophieucu takes only the voucher key, and its result is passed first.
                    NoRaSoat = clsRt.nophieucu(txtSID.Text)
                    ReportClass.SetParameter(objReport, NoRaSoat, m_CompanyAddress, txtSID.Text, mbCfg.s_SysCur.ToUpper, mbCfg.i_FormatNum, mbCfg.i_FormatCur)
                Case 1191 'Hoa don ban hang
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text, mbCfg.s_SysCur.ToUpper, mbCfg.i_FormatNum, mbCfg.i_FormatCur)
                Case 1192, 3017, 3018, 3019, 3020 'Hoa don ban hang
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text, mbCfg.s_SysCur.ToUpper, mbCfg.i_FormatNum, mbCfg.i_FormatCur)
                Case 1193 'Hoa don ban hang
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text, mbCfg.s_SysCur.ToUpper, mbCfg.i_FormatNum, mbCfg.i_FormatCur)

                Case 1172 'Mua hang
                    ' When PhanquyenXemgiamua() returns False, the report's data source is
                    ' replaced with the DataSet from getinfoPrint(..., False). A Nothing result
                    ' leaves the source as InitReport set it.
                    If PhanquyenXemgiamua() = False Then
                        Dim pr_Buy As New BLL.BLS_PurchaseImport
                        Dim dt_Buy As DataSet = pr_Buy.getinfoPrint(txtSID.Text, False)
                        If Not dt_Buy Is Nothing Then
                            objReport.SetDataSource(dt_Buy)
                        End If
                    End If
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, mbCfg.s_SysCur, mbCfg.i_FormatNum, mbCfg.i_FormatCur, txtSID.Text.Trim)
                Case 1173 'Ban hang noi
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text, mbCfg.i_FormatCur, mbCfg.s_SysCur.ToUpper)
                Case 1174 'Ban hang
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text, mbCfg.i_FormatCur, mbCfg.s_SysCur.ToUpper)
                Case 1183 'Nhap hang noi bo
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, mbCfg.i_FormatCur, mbCfg.s_SysCur.ToUpper, txtSID.Text)
                Case 1182 'Xuat hang tra
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, mbCfg.i_FormatCur, txtSID.Text, mbCfg.s_SysCur.ToUpper)
                Case 1184 'Nhap hang mua
                    If PhanquyenXemgiamua() = False Then
                        Dim pr_Buy As DataSet = clsIm.getinfoPrint(txtSID.Text, False)
                        If Not pr_Buy Is Nothing Then
                            objReport.SetDataSource(pr_Buy)
                        End If
                    End If
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, mbCfg.s_SysCur.ToUpper, mbCfg.i_FormatCur, txtSID.Text.Trim, mbCfg.i_FormatNum)
                Case 1185 'Nhap hang mua
                    If PhanquyenXemgiamua() = False Then
                        Dim pr_Buy As DataSet = clsIm.getinfoPrint(txtSID.Text, False)
                        If Not pr_Buy Is Nothing Then
                            objReport.SetDataSource(pr_Buy)
                        End If
                    End If
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, mbCfg.s_SysCur.ToUpper, txtSID.Text.Trim, mbCfg.i_FormatCur, mbCfg.i_FormatNum)
                Case 1186 'nhap hang tra
                    If PhanquyenXemgiamua() = False Then
                        Dim pr_Buy As DataSet = clsIm.getinfoPrint(txtSID.Text, False)
                        If Not pr_Buy Is Nothing Then
                            objReport.SetDataSource(pr_Buy)
                        End If
                    End If
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text.Trim, mbCfg.i_FormatCur, mbCfg.i_FormatNum, mbCfg.s_SysCur.ToUpper)
                Case 1187 'khac nhap
                    If PhanquyenXemgiamua() = False Then
                        Dim pr_Buy As DataSet = clsIm.getinfoPrint(txtSID.Text, False)
                        If Not pr_Buy Is Nothing Then
                            objReport.SetDataSource(pr_Buy)
                        End If
                    End If
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text.Trim, mbCfg.i_FormatNum, mbCfg.i_FormatCur, mbCfg.s_SysCur.ToUpper)
                Case 1188 'khac xuat
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text, mbCfg.s_SysCur.ToUpper, mbCfg.i_FormatNum, mbCfg.i_FormatCur)
                Case 1194 'khac xuat
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text, mbCfg.s_SysCur.ToUpper, mbCfg.i_FormatNum, mbCfg.i_FormatCur)
                Case 1195 'khac xuat
                    If PhanquyenXemgiamua() = False Then
                        Dim pr_Buy1 As DataSet = (New BLL.BOtherImport).getinfoPrint(txtSID.Text, False)
                        If Not pr_Buy1 Is Nothing Then
                            objReport.SetDataSource(pr_Buy1)
                        End If
                    End If
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, txtSID.Text, mbCfg.s_SysCur.ToUpper, mbCfg.i_FormatNum, mbCfg.i_FormatCur)
                ' Joins the s_Order_ID of every detail row with "; ". For example, rows "A", "B",
                ' "C" give "A; B; C"; a Nothing table gives "".
                Case 1039 'gom don
                    Dim clsOT As New BLL.BOrderTotal
                    Dim dtDetail As DataTable = clsOT.getDetail(txtSID.Text)
                    Dim s1 As String = ""
                    If Not dtDetail Is Nothing Then
                        For Each r As DataRow In dtDetail.Rows
                            If s1 = "" Then s1 = r("s_Order_ID").ToString Else s1 = s1 & "; " & r("s_Order_ID").ToString
                        Next
                    End If
                    clsO.FillQuidoiDVT(txtSID.Text, 5)
                    ReportClass.SetParameter(objReport, txtSID.Text, mbCfg.i_FormatCur, mbCfg.i_FormatNum, s1)
                Case 1199 'bka xk tra
                    ReportClass.SetParameter(objReport, m_CompanyName.ToUpper, m_CompanyAddress, mbCfg.i_FormatNum, mbCfg.i_FormatCur, txtSID.Text)
                Case 2010 'To trinh
                    ReportClass.SetParameter(objReport, m_SysCur, mbCfg.i_FormatCur, mbCfg.i_FormatNum, txtSID.Text)
                Case 2011 'Hop dong
                    ReportClass.SetParameter(objReport, m_SysCur, mbCfg.i_FormatCur, mbCfg.i_FormatNum, txtSID.Text)

                ' A template ID with no case here is neither shown nor printed; Finally disposes
                ' the loaded report.
                Case Else
                    Exit Sub
            End Select
            ' view follows chkViewBefore.
            If view Then

                Dim frm As New FrmReport
                frm.SobanIn = Counter
                Select Case Me.cboName.Value
                    ' These templates open the preview tagged "PBH" with the voucher key.
                    Case 1167, 2034, 2035, 1168, 1169, 1170, 1171, 2034
                        frm.xType = "PBH"
                        frm.Phieuxuat = txtSID.Text
                End Select
                frm.rpt.ReportSource = objReport
                frm.Show()
                ' The preview keeps the report, so it is not closed below.
                objReport = Nothing
            Else
                ' Each loop pass sends one copy. With Countprint True and i_Countprint = 3, three
                ' print jobs are sent; a count of 0 or less prints nothing.
                If Countprint = False Then
                    For i As Integer = 1 To Counter
                        objReport.PrintToPrinter(1, False, 0, 0)
                    Next
                Else
                    For i As Integer = 1 To mbCfg.i_Countprint
                        objReport.PrintToPrinter(1, False, 0, 0)
                    Next
                End If
                ' The report is closed here and then set to Nothing, so Finally does not close it
                ' a second time.
                objReport.Close()
                objReport.Dispose()
                objReport = Nothing
                ' The print number is updated only after real printing, never after a preview.
                Select Case Me.cboName.Value
                    Case 1167, 2034, 2035, 1168, 1169, 1170, 1171, 2034
                        Call UpdatePrintNumber(txtSID.Text, "PBH")
                End Select
            End If

        Catch ex As Exception
            ' Any failure while building or printing ends with this message box, and the report is
            ' still released in Finally.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "TorbeVia")
        Finally
            If Not (objReport Is Nothing) Then
                objReport.Close()
                objReport.Dispose()
            End If
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' "101;102" prints voucher 101 and then 102 with the same selected template; pieces are not
    ''' trimmed. An empty resolved key stops the remaining numbers.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ID = txtID.Text
        For Each s As String In ID.Split(";"c)
            LoadInfoNumber(s, FormName)
            If txtSID.Text = "" Then
                Exit Sub
            End If
            If view = False Then
                Dim pdocPrint As New System.Drawing.Printing.PrintDocument()
                ' Exceptions thrown inside ViewReport are handled there, so this handler only sees
                ' those raised by ShowReport's own steps.
                Try
                    ShowReport()
                Catch ex As Exception
                    MessageBox.Show("Máy in chưa sẵn sàng !", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try

            Else
                ShowReport()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Set only by the ShowDialog overloads before the dialog opens, so they are in place when Load
    ''' runs AddReportFunc.
    ''' </summary>
    Private FormName As String = "", isThuchikhac As Boolean = False
    ''' <summary>
    ''' Sets the voucher kind, then shows the form modally; the return value is always "".
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal strFormName As String) As String
        FormName = strFormName
        Me.ShowDialog()
        Return ""
    End Function
    ''' <summary>
    ''' Same as the overload above, but also sets isThuchikhac, which chooses between the 2002/1174
    ''' template and the rest in AddReportFunc.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal strFormName As String, ByVal bIsThuchikhac As Boolean) As String
        FormName = strFormName
        isThuchikhac = bIsThuchikhac
        Me.ShowDialog()
        Return ""
    End Function
    ''' <summary>
    ''' Hides every column of the drop-down, then shows only Name with its own header caption.
    ''' </summary>
    Private Sub cboName_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboName.InitializeLayout
        For Each c As Infragistics.Win.UltraWinGrid.UltraGridColumn In Me.cboName.DisplayLayout.Bands(0).Columns
            c.Hidden = True
        Next
        With Me.cboName.DisplayLayout.Bands(0)
            .Columns("Name").Hidden = False

            .Columns("Name").Header.Caption = "Tên báo cáo"
        End With
    End Sub
    Dim fChange As Boolean = False
    ''' <summary>
    ''' Marks the number as edited on any key except Enter.
    ''' </summary>
    Private Sub txtID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID.KeyUp
        If e.KeyCode <> Keys.Enter Then fChange = True
    End Sub
    ''' <summary>
    ''' Maps FormName case-insensitively to the type code used by getNumberSID; both
    ''' "PhieuXuatTongHop" names map to 14. An unknown name shows a message but still looks the
    ''' number up with i_type 0, the same code as "HoaDonNhapHang".
    ''' </summary>
    Private Sub LoadInfoNumber(ByVal NumberID As String, ByVal sCase As String)
        Dim s As String = "", cl As New BLL.BPublic
        Dim i_type As Integer = 0
        Select Case sCase.ToLower
            Case "ChungTuBanHang".ToLower
                i_type = 4
                Countprint = True
            Case "ChuyenKho".ToLower
                i_type = 9
            Case "DonDatHang".ToLower
                i_type = 5
            Case "DonHang_Mua".ToLower
                i_type = 1
            Case "HoaDonNhapHang".ToLower
                i_type = 0
            Case "IncomeVotes".ToLower
                i_type = 7
            Case "OutcomeVotes".ToLower
                i_type = 3
            Case "NhapTra_Mua".ToLower
                i_type = 2
            Case "NhapTraHang".ToLower
                i_type = 6
            Case "PhieuBaoGia".ToLower
                i_type = 8
            Case "PhieuNhapKhac".ToLower
                i_type = 11
            Case "PhieuXuatKhac".ToLower
                i_type = 10
            Case "PhieuXuatTongHop".ToLower
                i_type = 14
            Case "PhieuXuatTongHopKoNV".ToLower
                i_type = 14
            Case "Install".ToLower
                i_type = 15
            Case "UnInstall".ToLower
                i_type = 16
            Case Else
                ShowMsgMultiLang("Chức năng chưa được định nghĩa !", 732)
        End Select
        ' A non-empty result becomes txtSID. Otherwise txtSID is cleared, which makes
        ' btnPrint_Click stop the loop.
        s = cl.getNumberSID(i_type, NumberID)
        If s <> "" Then
            txtSID.Text = s
        Else
            ' This tests the whole txtID box, not NumberID, so for "101;;102" the empty middle
            ' piece shows the not-found message rather than the empty-number one.
            If txtID.Text = "" Then
                ShowMsgMultiLang("Bạn chưa nhập Mã phiếu", 727)
                txtSID.Text = ""
                txtID.Focus()
                Exit Sub
            End If
            ShowMsgMultiLang("Phiếu không có thực", 734)
            txtSID.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' view follows the checkbox, including when Load restores the saved setting and that changes
    ''' its state.
    ''' </summary>
    Private Sub chkViewBefore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewBefore.CheckedChanged
        If chkViewBefore.Checked = True Then
            view = True
        Else
            view = False
        End If

    End Sub
    ''' <summary>
    ''' Opens the selected template's .rpt file with the program the system associates with it. It
    ''' uses the row's PathFile and ignores the multi-store layout; any failure shows an error
    ''' message.
    ''' </summary>
    Private Sub LinkOpen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkOpen.LinkClicked
        Try
            If cboName.Value Is Nothing Then Exit Sub
            Dim s_Path As String = ""
            Dim r_rows() As DataRow
            Dim dt As DataTable = CType(cboName.DataSource, DataTable)
            r_rows = dt.Select("ID=" & cboName.Value)
            If r_rows.Length > 0 Then
                s_Path = IsNull(r_rows(0)("PathFile"), "")
            Else
                Exit Sub
            End If
            Diagnostics.Process.Start(Application.StartupPath & s_Path)
        Catch ex As Exception
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try
        
    End Sub

    ''' <summary>
    ''' Starts True, so a preview is shown unless the checkbox turns it off.
    ''' </summary>
    Dim view As Boolean = True
    ''' <summary>
    ''' The multi-store box appears only for template 1170 when m_isMultiStore is set. Hiding it
    ''' does not uncheck it, but ViewReport reads it only for 1170.
    ''' </summary>
    Private Sub cboName_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboName.ValueChanged
        If cboName.Value Is Nothing Then Exit Sub
        Select Case cboName.Value
            Case 1170
                If m_isMultiStore Then
                    chMultiStore.Visible = True
                Else
                    chMultiStore.Visible = False
                End If

            Case Else
                chMultiStore.Visible = False
        End Select
    End Sub
End Class
