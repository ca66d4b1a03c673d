' Runs one of several employee sales and receivables reports chosen in the lstFunc list, either as
' a data grid or as a Crystal Reports document. ViewReport reads the filter controls (employee,
' object, object group, product group, branch, product, date range and, for one report, cycle)
' into plain strings and numbers. It checks the required ones, then branches on the selected
' report ID to a matching cls query. With isView set, the result table opens in frmDataView;
' otherwise the report file named in the list's PathFile column is loaded through ClsReport and
' shown in FrmReport.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmReportOfEmployeeSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With isView True the query result is shown as a grid; with False a Crystal report is built
    ''' from the same filters. An exception raised inside, including a missing report file or a bad
    ''' path index, lands in the Catch and is shown as a message instead of propagating.
    ''' </summary>
    Private Sub ViewReport(ByVal isView As Boolean)
        Try
            ' Permission is checked first, so a user without the right sees the message and no
            ' query runs.
            If Not f_SecR Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
            If lstFunc.SelectedValue Is Nothing Then
                Exit Sub
            End If
            Dim rptextend As String = ""
            If lstFunc.SelectedValue Is Nothing Then Exit Sub
            ' rpt starts as an empty ReportDocument; only the print branches replace it, and it is
            ' shown only when isView is False.
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim clsRpt As New ClsReport
            Dim pathfile As String = ""
            ' The list is bound to a DataTable whose rows carry ID and PathFile. The selected ID
            ' is concatenated into a Select filter, so with no matching row pathfile stays empty
            ' and InitReport later receives only the startup folder.
            Dim dts As DataTable = lstFunc.DataSource
            Dim drs() As DataRow = dts.Select("ID=" & lstFunc.SelectedValue)
            If drs.Length > 0 Then
                pathfile = IsNull(drs(0).Item("PathFile"), "")
            End If
            ' Object and object-group filters default to empty strings when nothing is picked, and
            ' the empty value is passed straight to the queries.
            Dim obj As String = ""
            If CmbObject.Value IsNot Nothing Then
                obj = CmbObject.Value
            End If
            Dim obj_G As String = ""
            If cboObjectGroup.Value IsNot Nothing Then
                obj_G = cboObjectGroup.Value
            End If

            Dim empcode As String = ""
            Dim empID As String = ""
            ' With chAll unchecked an employee is required; empID takes the combo's value and
            ' empcode its displayed text, which only the 1199 print uses.
            If chAll.Checked = False Then
                If CmbEmployee.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn nhân viên !", 144) : CmbEmployee.Focus() : Exit Sub
                Else
                    empID = CmbEmployee.Value
                    empcode = CmbEmployee.Text
                End If
            Else
                ' An empty empID is what the All checkbox produces, and it is passed unchanged to
                ' every query below.
                empID = "" 'chon tat ca
            End If
            ' branch stays 0 on a single-branch setup. With multiple branches it is the selected
            ' cboCN value, or -1 when none is selected, so the two cases reach the queries as
            ' different values.
            Dim branch As Integer = 0
            If m_MultiBranch Then
                If cboCN.SelectedValue IsNot Nothing Then
                    branch = cboCN.SelectedValue
                Else
                    branch = -1
                End If
            End If
            ' cbobranch and cmbProduct are filters separate from cboCN; only reports 1175, 1180,
            ' 1181 and 1198 pass them on.
            Dim cbobranchID As String = ""
            If cbobranch.Value IsNot Nothing Then
                cbobranchID = cbobranch.Value
            End If
            Dim cmbProductID As String = ""
            If cmbProduct.Value IsNot Nothing Then
                cmbProductID = cmbProduct.Value
            End If
            ' With ChAllG unchecked a product group is required even for reports that ignore
            ' groupcode, because this check runs before the report switch.
            Dim groupcode As String = ""
            If ChAllG.Checked = False Then
                If cmbGroup.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn nhóm hàng !", 193) : cmbGroup.Focus() : Exit Sub
                Else
                    groupcode = cmbGroup.Value
                End If
            End If
            ' Each case calls cls with its own argument list and, when printing, calls
            ' SetParameter with its own count and order of values. These differ between cases, so
            ' a change to one report's parameters belongs in that report's own case.
            Select Case lstFunc.SelectedValue
                Case 1175 'Chi tiết bán hàng theo nhân viên
                    Dim ds As DataSet = cls.rptDetailProductOrder_emp(m_CPUID, empID, obj_G, obj, dtFrom.Value, dtTo.Value, groupcode, m_UIDLogin, branch, cbobranchID, cmbProductID)
                    ' A Nothing result stops here with the no-data message, before either the grid
                    ' or the report is built.
                    If ds Is Nothing Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                        Exit Sub
                    End If
                    If isView Then
                        rptextend = "Chi tiết bán hàng"
                        ' The second argument is a per-report key and rptextend the caption; the
                        ' list's text is appended to the grid's label so the window shows which
                        ' report it holds.
                        Dim frm As New frmDataView(ds.Tables(0), "DetailProductOrderEmp", rptextend)
                        frm.UltraLabel1.Text = frm.UltraLabel1.Text & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        ' PathFile is joined to the startup folder by plain concatenation, so the
                        ' stored value needs its own leading separator.
                        rpt = clsRpt.InitReport(Application.StartupPath & pathfile, True)
                        ' Dates reach the report as yyyy-MM-dd strings; this case also passes the
                        ' number format, groupcode and the object filter.
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, empID, obj, groupcode, m_CPUID)
                    End If
                Case 1176 'Chi tiết công nợ phải thu theo nhân viên
                    Dim ds As DataSet = cls.rptDetailDebt_Order_Emp(m_CPUID, empID, obj_G, obj, dtFrom.Value, dtTo.Value, m_UIDLogin, branch)
                    If ds Is Nothing Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                        Exit Sub
                    End If
                    If isView Then
                        rptextend = "Chi tiết công nợ phải thu"
                        Dim frm As New frmDataView(ds.Tables(0), "rptDetailDebt_OrderEmp", rptextend)
                        frm.UltraLabel1.Text = frm.UltraLabel1.Text & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        rpt = clsRpt.InitReport(Application.StartupPath & pathfile, True)
                        ' The three receivables cases, 1176, 1177 and 1178, share this parameter
                        ' list, and none of them passes the number format or groupcode.
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, empID, obj)
                    End If
                Case 1177 'Tổng hợp công nợ phải thu theo nhân viên
                    Dim ds As DataSet = cls.rptDetailDebt_Order_Emp_TH(m_CPUID, empID, obj_G, obj, dtFrom.Value, dtTo.Value, m_UIDLogin, branch)
                    If ds Is Nothing Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                        Exit Sub
                    End If
                    If isView Then
                        rptextend = "Tổng hợp công nợ phải thu"
                        Dim frm As New frmDataView(ds.Tables(0), "rptDetailDebt_OrderEmp_TH", rptextend)
                        frm.UltraLabel1.Text = frm.UltraLabel1.Text & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        rpt = clsRpt.InitReport(Application.StartupPath & pathfile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, empID, obj)
                    End If
                Case 1178 'Thu tiền nợ theo nhân viên giải ngân
                    Dim ds As DataSet = cls.rptDebtIncome(m_CPUID, empID, obj_G, obj, dtFrom.Value, dtTo.Value, m_UIDLogin, branch)
                    If ds Is Nothing Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                        Exit Sub
                    End If
                    If isView Then
                        rptextend = "Chi tiết tiền thu công nợ"
                        Dim frm As New frmDataView(ds.Tables(0), "DebtIncomeEmp", rptextend)
                        frm.UltraLabel1.Text = frm.UltraLabel1.Text & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        rpt = clsRpt.InitReport(Application.StartupPath & pathfile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, empID, obj)
                    End If
                Case 1180 'Tổng hợp nhóm hàng bán theo nhân viên
                    Dim ds As DataSet = cls.rptDetailGroupProductOrder_emp(m_CPUID, empID, obj_G, obj, groupcode, dtFrom.Value, dtTo.Value, m_UIDLogin, branch, cbobranchID, cmbProductID)
                    If ds Is Nothing Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                        Exit Sub
                    End If
                    If isView Then
                        rptextend = "Tổng hợp nhóm hàng bán theo nhân viên"
                        Dim frm As New frmDataView(ds.Tables(0), "GroupProductSale", rptextend)
                        frm.UltraLabel1.Text = frm.UltraLabel1.Text & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        rpt = clsRpt.InitReport(Application.StartupPath & pathfile, True)
                        ' Cases 1180, 1181 and 1198 add the number format after the object filter.
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, empID, obj, mbc.i_FormatNum)
                    End If
                Case 1181 'Tổng hợp nhóm hàng bán theo nhân viên _ Đối tượng
                    Dim ds As DataSet = cls.rptDetailGroupProductOrder_emp_obj(m_CPUID, empID, obj_G, obj, groupcode, dtFrom.Value, dtTo.Value, m_UIDLogin, branch, cbobranchID, cmbProductID)
                    If ds Is Nothing Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                        Exit Sub
                    End If
                    If isView Then
                        rptextend = "Tổng hợp hàng bán theo nhân viên_khách hàng_hàng hóa"
                        Dim frm As New frmDataView(ds.Tables(0), "GroupProductSale_EOP", rptextend)
                        frm.UltraLabel1.Text = frm.UltraLabel1.Text & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        rpt = clsRpt.InitReport(Application.StartupPath & pathfile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, empID, obj, mbc.i_FormatNum)
                    End If

                Case 1196 ' Thong ke tien chiet khau cho nhan vien
                    ' The discount statistic needs a cycle; without one it stops before any query
                    ' runs.
                    If cboCycle.Value Is Nothing Then
                        ShowMsgMultiLang("Chưa chọn chu kì!", 204)
                        cboCycle.Focus()
                        Exit Sub
                    End If

                    ' The cycle's SelectedIndex is passed as the cycle value and only the From
                    ' date is used; the To date does not reach this query or its report.
                    Dim ds As DataTable = cls.rptEDiscount(m_CPUID, cboCycle.SelectedIndex, mbc.b_isEDiscount, mbc.b_isEProgressive, dtFrom.Value)
                    Dim rptEDiscount As String = ""
                    ' PathFile for this report holds two paths separated by a semicolon: the first
                    ' is used when progressive discount is off, the second when it is on. A value
                    ' without a semicolon makes rpts(1) fail, and the Catch reports it.
                    Dim rpts() As String = (pathfile.Split(";"c))
                    If Not mbc.b_isEProgressive Then

                        rptEDiscount = rpts(0)
                    Else
                        rptEDiscount = rpts(1)
                    End If
                    If isView Then
                        rptextend = "Thống kê tiền chiết khấu cho nhân viên"
                        Dim frm As New frmDataView(ds, "rptEDiscount", rptextend)
                        frm.UltraLabel1.Text = frm.UltraLabel1.Text & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        ' rAll is the period label given to the report; a cycle index outside 0 to
                        ' 2 leaves it empty.
                        Dim rAll As String = ""
                        Select Case cboCycle.SelectedIndex
                            Case 0 '.ONMONTH
                                rAll = "Tháng  " & (Format(dtFrom.Value, "MM/yyyy"))
                            Case 1 '.ONQUARTER

                                ' Month minus one gives 0 to 11, taken in groups of three: a From
                                ' date in March gives 2, quarter 1, and one in August gives 7,
                                ' quarter 3.
                                Select Case dtFrom.Value.Month - 1
                                    Case 0, 1, 2
                                        rAll = "Quý 1 năm " & Format(dtFrom.Value, "yyyy")
                                    Case 3, 4, 5
                                        rAll = "Quý 2 năm " & Format(dtFrom.Value, "yyyy")
                                    Case 6, 7, 8
                                        rAll = "Quý 3 năm " & Format(dtFrom.Value, "yyyy")
                                    Case 9, 10, 11
                                        rAll = "Quý 4 năm " & Format(dtFrom.Value, "yyyy")
                                End Select
                            Case 2 '.ONYEAR
                                rAll = "Năm  " & (Format(dtFrom.Value, "yyyy"))
                        End Select
                        ' The path picked from the split list is loaded here, not pathfile itself.
                        rpt = clsRpt.InitReport(Application.StartupPath & rptEDiscount, True)
                        ' Unlike the other reports, this one gets no company name, address or
                        ' dates, only the CPU ID, cycle index, number format and period label.
                        clsRpt.SetParameter(rpt, m_CPUID, cboCycle.SelectedIndex, mbc.i_FormatNum, rAll)
                    End If
                Case 1197 'Bao cao Tien ban hang cua nhan vien
                    ' Report 1197 passes an empty string as its only filter besides the employee,
                    ' and has no no-data check before showing.
                    Dim ds As DataTable = cls.rptSaleOfEmployee(m_CPUID, empID, "", dtFrom.Value, dtTo.Value, m_UIDLogin, branch)
                    If isView Then
                        rptextend = "Tiền bán hàng của nhân viên"
                        Dim frm As New frmDataView(ds, "SaleOfEmployee", rptextend)
                        frm.UltraLabel1.Text = frm.UltraLabel1.Text & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        rpt = clsRpt.InitReport(Application.StartupPath & pathfile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID)
                    End If
                Case 1198 'Nhat ky ban hang theo nhan vien
                    Dim ds As DataSet = cls.rptDetailGroupProductOrder_empDiary(m_CPUID, empID, obj_G, obj, groupcode, dtFrom.Value, dtTo.Value, m_UIDLogin, branch, cbobranchID, cmbProductID)
                    ' This case also treats a DataSet with no tables as no data, since
                    ' ds.Tables(0) below would otherwise fail.
                    If ds Is Nothing OrElse ds.Tables.Count = 0 Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                        Exit Sub
                    End If
                    If isView Then
                        rptextend = "nhật ký bán hàng theo nhân viên"
                        Dim frm As New frmDataView(ds.Tables(0), "DetailGroupProductOrder_empDiary", rptextend)
                        frm.UltraLabel1.Text = frm.UltraLabel1.Text & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        rpt = clsRpt.InitReport(Application.StartupPath & pathfile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, empID, obj, mbc.i_FormatNum)
                    End If
                Case 1199 'Phiếu tổng hợp theo nhân viên
                    ' Report 1199 queries without the CPU ID or login. Its SetParameter puts the
                    ' To date before the From date and ends with the employee's displayed code.
                    Dim ds As DataTable = cls.rptTotalSaleOfEmployee(empID, groupcode, dtFrom.Value, dtTo.Value, branch)
                    If isView Then
                        rptextend = "Phiếu xuất tổng hợp theo từng nhân viên"
                        Dim frm As New frmDataView(ds, "TotalSaleOfEmployee", rptextend)
                        frm.UltraLabel1.Text = frm.UltraLabel1.Text & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        rpt = clsRpt.InitReport(Application.StartupPath & pathfile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), empID, groupcode, empcode)
                    End If
                Case Else
                    ' An ID with no case exits here, so no empty report viewer opens.
                    Exit Sub
            End Select
            ' Printing opens the viewer only after a case has replaced rpt; the grid cases have
            ' already shown their own form.
            If isView = False Then
                Dim frmView As New FrmReport
                frmView.rpt.ReportSource = rpt
                frmView.Show()
            End If
        Catch ex As Exception
            ' An exception from the queries, report loading or parameter setting is reduced to its
            ' message text.
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub
    Private Sub lstFunc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunc.DoubleClick
        ' Double-click and Enter call ViewData with opposite flags: False here, True on Enter.
        ViewData(False)
    End Sub
    Private Sub lstFunc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFunc.KeyUp
        If e.KeyCode = Keys.Enter Then
            ViewData(True)
        End If
    End Sub

End Class
