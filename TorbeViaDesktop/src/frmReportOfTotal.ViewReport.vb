' Produces whichever report the user picked in lstFunc, either as a data grid or as a printable
' report. ViewReport first reads every filter control on the form into local strings and numbers.
' A Select Case on the picked function ID then calls the matching data method and, depending on
' isView, opens a frmDataView grid at once or loads a ReportDocument from the .rpt path stored in
' lstFunc's table. FrmReport is only opened after the Select Case, so each printing case must
' leave rpt loaded and given its parameters. Permission is checked before anything else, and any
' exception ends in a message box.
Imports CrystalDecisions.CrystalReports.Engine
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Desktop.ModMain

Partial Public Class frmReportOfTotal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When isView is True the data goes to a grid window; when it is False the same case loads the
    ''' .rpt file and sets its parameters, and the report window is opened at the end.
    ''' </summary>
    Private Sub ViewReport(ByVal isView As Boolean)
        ' When f_SecR is False the user only sees the not-permitted message, and no data method is
        ' called.
        If Not f_SecR Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
        Try
            ' Without a selected function there is no ID to look up a report path with or to
            ' switch on, so the method stops quietly.
            If lstFunc.SelectedValue Is Nothing Then Exit Sub
            Dim sFunctionName As String = ""
            If lstFunc.SelectedValue Is Nothing Then Exit Sub

            Dim rpt As New ReportDocument
            Dim clsRpt As New ClsReport
            Dim PathPrintFile As String = ""
            Dim drs() As DataRow
            ' The list's DataSource is read as a DataTable, which must have ID and PathFile
            ' columns for the lookup below.
            Dim dt As DataTable = lstFunc.DataSource
            ' The filter is built by joining text to the selected ID, so an ID of 1152 gives the
            ' expression "ID=1152". When no row matches, PathPrintFile stays an empty string.
            drs = dt.Select("ID=" & lstFunc.SelectedValue)
            If drs.Length > 0 Then
                ' PathFile is appended to Application.StartupPath, which has no trailing
                ' separator. The stored path therefore needs its own leading backslash, e.g.
                ' "\Reports\x.rpt", to form a valid file path.
                PathPrintFile = IsNull(drs(0)("PathFile"), "")
            End If
            ' Gives the default window title, e.g. lstFunc "Sales" with customer "ACME" gives
            ' "Sales của khách hàng : ACME". The cases that reassign sFunctionName to lstFunc.Text
            ' drop this customer suffix; 1153, 2028, 1154, 1155, 1156, 1158, 1159, 1160, 2001 and
            ' 2029 keep it.
            sFunctionName = lstFunc.Text & " của khách hàng : " & CmbObject.Text
            ' For languages other than VN the connecting phrase comes from clsLang instead of the
            ' fixed Vietnamese text.
            If m_Lang <> EnumLanguage.VN Then sFunctionName = lstFunc.Text & " " & clsLang.getLang(m_Lang, 736) & " : " & CmbObject.Text
            Dim s_ID_CUSTOMER_GROUP, s_Ship As String
            ' Every filter ID starts as an empty string, so a control with no selection passes ""
            ' rather than Nothing to the data methods.
            s_ID_CUSTOMER_GROUP = "" : s_Ship = ""
            If Not cboObjectGroup.Value Is Nothing Then
                s_ID_CUSTOMER_GROUP = cboObjectGroup.Value
            End If

            If Not cbobranch.Value Is Nothing Then
                s_Ship = cbobranch.Value
            End If

            Dim s_ID_PRODUCT_GROUP, s_ID_PRODUCT As String : s_ID_PRODUCT_GROUP = "" : s_ID_PRODUCT = ""
            If Not cmbGroup.Value Is Nothing Then s_ID_PRODUCT_GROUP = cmbGroup.Value

            ' When chAll is checked the product ID stays empty, even if cmbProduct still holds a
            ' value.
            If (chAll.Checked = False) Then
                If Not cmbProduct.Value Is Nothing Then
                    s_ID_PRODUCT = cmbProduct.Value
                End If
            End If

            ' The unit factor defaults to 1 and the unit name to "" when cmbUnitExt has no active
            ' row. Otherwise both come from the row's Exchange and s_Unit cells and are passed
            ' together to the product-based reports.
            Dim f As Double = 1 : Dim sEx As String = ""
            If Not cmbUnitExt.ActiveRow Is Nothing Then
                f = cmbUnitExt.ActiveRow.Cells("Exchange").Value
                sEx = cmbUnitExt.ActiveRow.Cells("s_Unit").Value
            End If

            Dim s_ID_CUSTOMER As String = "" : If Not CmbObject.Value Is Nothing Then s_ID_CUSTOMER = CmbObject.Value

            Dim s_ID_Employee As String = "" : If Not cboEmployee.Value Is Nothing Then s_ID_Employee = cboEmployee.Value

            ' CompanyID gets one of three values: 0 when m_MultiBranch is False, the cboCN
            ' selection in multi-branch mode, and -1 in multi-branch mode with nothing selected.
            Dim CompanyID As Integer = 0
            If m_MultiBranch Then
                If Not cboCN.SelectedValue Is Nothing Then : CompanyID = cboCN.SelectedValue
                Else : CompanyID = -1
                End If
            End If
            ' The case labels are the ID values from lstFunc's table. An ID that has no case
            ' leaves through Case Else before any window opens.
            Select Case lstFunc.SelectedValue
                Case 9999
                    'Báo cáo bán hàng
                    sFunctionName = lstFunc.Text
                    ' cmbUnit.Visible and cmbUnit.SelectedIndex are passed along with the unit
                    ' name and factor, so the data method receives the unit choice exactly as the
                    ' form shows it.
                    Dim dtExcel As DataTable = cls.rptProductSale(m_CPUID, dtFrom.Value, dtTo.Value, s_ID_PRODUCT_GROUP, s_ID_PRODUCT, cmbUnit.Visible, cmbUnit.SelectedIndex, sEx, f)
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptProductSale", sFunctionName)
                        ' The grid's header label gets " : " plus the function text added after
                        ' whatever text frmDataView already set. Every case repeats this.
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CPUID, Me.dtFrom.Value, Me.dtTo.Value, mbc.i_FormatNum, mbc.i_FormatCur)
                    End If

                Case 1152
                    'Báo cáo tổng quát kinh doanh theo xuất bán và nhập trả hang
                    sFunctionName = lstFunc.Text
                    ' Besides the product and unit filters, this call passes chOther, chReturn and
                    ' ChFifo, the login user, the branch and the cbobranch value.
                    Dim dtExcel As DataTable = cls.rptTongketBanHang_Mathang(m_CPUID, dtFrom.Value, dtTo.Value, s_ID_PRODUCT_GROUP, s_ID_PRODUCT, cmbUnit.Visible, cmbUnit.SelectedIndex, sEx, f, chOther.Checked, chReturn.Checked, ChFifo.Checked, m_UIDLogin, CompanyID, s_Ship)
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptTongketBanHang_Mathang", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        ' Dates are passed to the report as text in yyyy-MM-dd form, e.g. 5 March
                        ' gives "2024-03-05" for that year, rather than as DateTime values.
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, m_CPUID, m_SysCur)
                    End If

                Case 2003
                    'Báo cáo tổng quát kinh doanh theo phieu xuat
                    'rptTongketBanHang_Phieuxuat
                    sFunctionName = lstFunc.Text
                    ' Filters by customer and customer group but not by product, so the product
                    ' and unit values read above are unused here.
                    Dim dtExcel As DataTable = cls.rptTongketBanHang_Phieuxuat(m_CPUID, dtFrom.Value, dtTo.Value, s_ID_CUSTOMER, s_ID_CUSTOMER_GROUP, ChFifo.Checked, m_UIDLogin, CompanyID)
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptTongketBanHang_Phieuxuat", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        ' Passes the same values as case 1152, with the customer ID added at the
                        ' end.
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, m_CPUID, m_SysCur, s_ID_CUSTOMER)
                    End If
                Case 1153
                    'Báo cáo tổng quát theo khách hàng
                    'rptTongketBanHang_KhachHang 
                    Dim dtExcel As DataTable = cls.rptTongketBanHang_KhachHang(m_CPUID, s_ID_CUSTOMER_GROUP, s_ID_CUSTOMER, dtFrom.Value, dtTo.Value, chOther.Checked, chReturn.Checked, ChFifo.Checked, m_UIDLogin, CompanyID)
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptTongketBanHang_KhachHang", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If
                Case 2028
                    ' Only the employee filter and the three check boxes restrict this report;
                    ' customer and product selections are not passed.
                    Dim dtExcel As DataTable = cls.rptTongketBanHang_NhanVien(m_CPUID, s_ID_Employee, dtFrom.Value, dtTo.Value, chOther.Checked, chReturn.Checked, ChFifo.Checked, CompanyID)
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptTongketBanHang_NhanVien", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If
                Case 1154
                    'rptTongketBanHang_KhachHang_Mathang 
                    Dim dtExcel As DataSet = cls.rptTongketBanHang_KhachHang_Mathang(m_CPUID, s_ID_CUSTOMER_GROUP, s_ID_CUSTOMER, dtFrom.Value, dtTo.Value, _
                                         s_ID_PRODUCT_GROUP, s_ID_PRODUCT, cmbUnit.Visible, cmbUnit.SelectedIndex, sEx, f, chOther.Checked, chReturn.Checked, ChFifo.Checked, m_UIDLogin, CompanyID, s_Ship)
                    If isView Then
                        ' Only the first table of the DataSet is shown in the grid; in print mode
                        ' the DataSet is not passed on at all.
                        Dim frm As New frmDataView(dtExcel.Tables(0), "rptTongketBanHang_KhachHang_Mathang", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.i_FormatNum)
                    End If
                Case 1155
                    Dim dtExcel As DataTable = cls.rptOrderVAT(s_ID_CUSTOMER_GROUP, s_ID_CUSTOMER, dtFrom.Value, dtTo.Value, CompanyID)
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptOrderVAT", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        ' The first parameter after rpt is CompanyID, where most other cases put
                        ' the upper-cased company name here, and the dates go in as DateTime
                        ' values rather than formatted text.
                        clsRpt.SetParameter(rpt, CompanyID, m_CompanyAddress, dtTo.Value, mbc.i_FormatCur, dtFrom.Value, s_ID_CUSTOMER_GROUP, s_ID_CUSTOMER)
                    End If

                Case 1156
                    Dim dtExcel As DataTable = cls.rptImportVAT(s_ID_CUSTOMER_GROUP, s_ID_CUSTOMER, dtFrom.Value, dtTo.Value, CompanyID)
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptImportVAT", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), s_ID_CUSTOMER)
                    End If
                Case 1157
                    'Báo cáo chi tiết hàng xuất NCC
                    sFunctionName = lstFunc.Text
                    ' The trailing "" is passed as a fixed empty value in this call and in the
                    ' 1158 call.
                    Dim dtExcel As DataTable = cls.rptChitietHangxuat_NCC(m_CPUID, s_ID_CUSTOMER_GROUP, s_ID_CUSTOMER, dtFrom.Value, dtTo.Value, s_ID_PRODUCT_GROUP, s_ID_PRODUCT, cmbUnit.Visible, cmbUnit.SelectedIndex, sEx, f, chOther.Checked, "")
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptChitietHangxuat_NCC", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, m_CPUID)
                    End If

                Case 1158
                    'Báo cáo tổng hợp hàng xuất NCC
                    'rptTongHopHangxuat_NCC
                    Dim dtExcel As DataTable = cls.rptTongHopHangxuat_NCC(m_CPUID, s_ID_CUSTOMER_GROUP, s_ID_CUSTOMER, dtFrom.Value, dtTo.Value, chOther.Checked, "")
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptTongHopHangxuat_NCC", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, m_CPUID, m_SysCur)
                    End If
                Case 1159
                    ' 1159 Báo cáo tổng hợp kinh doanh
                    Dim s_ID_CATEGORY, s_ID_STORE As String : s_ID_CATEGORY = "" : s_ID_STORE = ""
                    If Not cboNganh.Value Is Nothing Then s_ID_CATEGORY = cboNganh.Value
                    If Not cboStore.Value Is Nothing Then s_ID_STORE = cboStore.Value

                    ' chkHideInReport is passed only to this data method.
                    Dim ds As DataSet = cls.rptTongHopKinhDoanh(m_CPUID, dtFrom.Value, dtTo.Value, chOther.Checked, chReturn.Checked, chkHideInReport.Checked, ChFifo.Checked, m_UIDLogin, CompanyID, s_ID_CATEGORY, s_ID_STORE)
                    If isView Then
                        Dim frm As New frmDataView(ds.Tables(0), "rptTongHopKinhDoanh", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, m_CPUID, m_SysCur)
                    End If

                Case 1160
                    ' Only the end date is passed here, although the printed report still receives
                    ' both dates.
                    Dim dtExcel As DataTable = cls.TongVonKinhdoanh(m_CPUID, dtTo.Value, ChFifo.Checked, CompanyID)
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "TongVonKinhdoanh", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, m_CPUID, m_SysCur)
                    End If
                Case 2001
                    ' Takes only the date range, ChFifo and the branch; no customer, product or
                    ' employee filter applies.
                    Dim dtExcel As DataTable = cls.FillOrderTotal(m_CPUID, dtFrom.Value, dtTo.Value, ChFifo.Checked, CompanyID)
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "FillOrderTotal", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_SysCur, dtFrom.Value, dtTo.Value, m_CPUID, mbc.i_FormatNum)
                    End If
                Case 2029
                    'bao cao tong thu chi
                    Dim rptIncOut As New B_ReportOfOrder
                    Dim ds As New DataSet
                    Dim TienGoiDauNH As Double = 0, TienGoiDauTM As Double = 0
                    Dim dtExcel As DataTable
                    ' Index 1 selects the total version. It replaces the file name in the stored
                    ' path, e.g. "\Reports\a.rpt" becomes "\Reports\rptTotalIncomeOutcome.rpt".
                    ' The stored path must contain a backslash, or Substring receives -1 and the
                    ' resulting exception reaches the Catch.
                    If Me.CboTypeReport.SelectedIndex = 1 Then
                        PathPrintFile = PathPrintFile.Substring(0, PathPrintFile.LastIndexOf("\")) & "\rptTotalIncomeOutcome.rpt"
                        dtExcel = rptIncOut.rptTotalIncomeOutcome(m_CPUID, s_ID_CUSTOMER_GROUP, s_ID_CUSTOMER, dtFrom.Value, dtTo.Value)
                    Else
                        ' Any other index builds the detail version from the first table of the
                        ' returned DataSet.
                        ds = rptIncOut.rptDetailIncomeOutcome(m_CPUID, s_ID_CUSTOMER, dtFrom.Value, dtTo.Value)
                        dtExcel = ds.Tables(0)
                        Dim BllIncome As New BIncome
                        ' The two opening balances come from BIncome and BOutcome for the chosen
                        ' customer. In total mode both stay 0 and are still passed to the report.
                        TienGoiDauNH = BllIncome.getTienGoiDau("", s_ID_CUSTOMER)
                        Dim BllOutcome As New BOutcome
                        TienGoiDauTM = BllOutcome.getTienGoiDau("", s_ID_CUSTOMER)
                    End If

                    If isView Then
                        ' The grid layout key follows CboTypeReport: 1 gives the total key, any
                        ' other index gives the detail key.
                        Dim frm As New frmDataView(dtExcel, IIf(Me.CboTypeReport.SelectedIndex = 1, "rptTotalIncomeOutcome", "DetailIncomeOutcome"), sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        ' The customer's display text is passed as a report parameter here, along
                        ' with both opening balances.
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, CmbObject.Text, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.i_FormatNum, TienGoiDauNH, TienGoiDauTM)
                    End If
                Case 2032
                    sFunctionName = lstFunc.Text
                    Dim dtExcel As DataTable
                    ' Index 0 keeps the stored report file, while index 1 and every other index,
                    ' including -1 when nothing is chosen, switch to the DG2 and DG3 files in the
                    ' same folder.
                    If Me.CboTypeReport.SelectedIndex = 0 Then
                        dtExcel = cls.rptTongketBanHang_PhieuxuatDG(m_CPUID, dtFrom.Value, dtTo.Value, s_ID_CUSTOMER, s_ID_CUSTOMER_GROUP, s_ID_Employee, CompanyID)
                    ElseIf Me.CboTypeReport.SelectedIndex = 1 Then
                        PathPrintFile = PathPrintFile.Substring(0, PathPrintFile.LastIndexOf("\")) & "\rptTongketBanHang_PhieuxuatDG2.rpt"
                        ' The DG2 and DG3 data methods take an extra "" argument before the
                        ' employee ID, which the DG method does not have.
                        dtExcel = cls.rptTongketBanHang_PhieuxuatDG2(m_CPUID, dtFrom.Value, dtTo.Value, s_ID_CUSTOMER, s_ID_CUSTOMER_GROUP, "", s_ID_Employee, CompanyID)
                    Else
                        PathPrintFile = PathPrintFile.Substring(0, PathPrintFile.LastIndexOf("\")) & "\rptTongketBanHang_PhieuxuatDG3.rpt"
                        dtExcel = cls.rptTongketBanHang_PhieuxuatDG3(m_CPUID, dtFrom.Value, dtTo.Value, s_ID_CUSTOMER, s_ID_CUSTOMER_GROUP, "", s_ID_Employee, CompanyID)
                    End If

                    If isView Then
                        Dim V_rep As String = ""
                        ' The grid layout key follows the same index rules as the data call above,
                        ' so data and layout always come from the same variant.
                        If Me.CboTypeReport.SelectedIndex = 0 Then '0 : Tổng quát
                            V_rep = "rptTongketBanHang_PhieuxuatDG"
                        ElseIf Me.CboTypeReport.SelectedIndex = 1 Then
                            V_rep = "rptTongketBanHang_PhieuxuatDG2"
                        Else
                            V_rep = "rptTongketBanHang_PhieuxuatDG3"
                        End If
                        Dim frm As New frmDataView(dtExcel, V_rep, sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else

                        rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        ' The employee code defaults to m_SelectAll. It is replaced by the
                        ' selected row's s_Employee_ID only when a non-empty value is chosen and
                        ' that cell is not DBNull.
                        Dim sEid As String = m_SelectAll
                        ' AndAlso makes sure the comparison with "" is only made once Value is
                        ' known not to be Nothing.
                        If Not cboEmployee.Value Is Nothing AndAlso cboEmployee.Value <> "" Then
                            If Not IsDBNull(cboEmployee.SelectedRow.Cells("s_Employee_ID").Value) Then sEid = cboEmployee.SelectedRow.Cells("s_Employee_ID").Value
                        End If
                        ' With no employee chosen, both the name and the code parameters become
                        ' m_SelectAll; otherwise they are cboEmployee.Text and the code found
                        ' above.
                        clsRpt.SetParameter(rpt, IIf(cboEmployee.Value Is Nothing OrElse cboEmployee.Value = "", m_SelectAll, cboEmployee.Text), IIf(cboEmployee.Value Is Nothing OrElse cboEmployee.Value = "", m_SelectAll, sEid), mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, m_CPUID, m_SysCur)
                    End If
                Case 2036
                    'Bao cao tong bán trả lại hang
                    sFunctionName = lstFunc.Text
                    ' Uses the product, unit, branch and cbobranch filters but no customer filter.
                    Dim dtExcel As DataTable = cls.rptTotalOrder_ImportReturn(m_CPUID, dtFrom.Value, dtTo.Value, s_ID_PRODUCT_GROUP, s_ID_PRODUCT, cmbUnit.Visible, cmbUnit.SelectedIndex, sEx, f, CompanyID, s_Ship)
                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptTotalOrder_ImportReturn", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, m_CPUID)
                    End If
                Case 2037
                    sFunctionName = lstFunc.Text
                    ' Adds the customer and customer group filters and the login user to the
                    ' product and unit filters used in 2036.
                    Dim dtExcel As DataTable = cls.rptDetailOrder_ImportReturn(m_CPUID, s_ID_CUSTOMER_GROUP, s_ID_CUSTOMER, dtFrom.Value, dtTo.Value, s_ID_PRODUCT_GROUP, s_ID_PRODUCT, cmbUnit.Visible, cmbUnit.SelectedIndex, sEx, f, m_UIDLogin, CompanyID, s_Ship)

                    If isView Then
                        Dim frm As New frmDataView(dtExcel, "rptDetailOrder_ImportReturn", sFunctionName)
                        With frm.UltraLabel1 : .Text &= " : " & lstFunc.Text : End With
                        frm.Show()
                    Else : rpt = clsRpt.InitReport(Application.StartupPath & PathPrintFile, True)
                        clsRpt.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, m_CPUID)
                    End If
                Case Else
                    ' Leaves before the print block, so FrmReport never opens with a
                    ' ReportDocument that was never loaded.
                    Exit Sub
            End Select
            ' The grid windows were already shown inside the cases, so only print mode needs this
            ' step. The ReportDocument loaded by the case becomes the report window's source.
            If Not isView Then
                Dim frmRpt As New FrmReport
                frmRpt.rpt.ReportSource = rpt
                frmRpt.Show()
            End If
        Catch ex As Exception
            ' Any exception, from a data method, a report file that cannot be loaded or a bad
            ' path, ends here as a message; the method then returns without opening a window.
            ShowMsg(ex.Message, m_MsgCaption)
        End Try


    End Sub

End Class
