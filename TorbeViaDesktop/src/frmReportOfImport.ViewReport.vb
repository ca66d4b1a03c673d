' Builds the purchase and supplier-debt reports for this form in a single routine, ViewReport. It
' first checks the permission flag and the report selected in lstFunc, then looks up that report's
' file path in the DataTable bound to lstFunc and collects filter values from the combo boxes and
' check boxes. It then branches on the report ID to a query method on cls. When isView is True the
' result goes straight into a frmDataView grid; otherwise a Crystal Reports document is loaded
' with ClsReport, given its parameters, and shown in a FrmReport once the Select ends. It shares
' module-level state such as m_CPUID, m_UIDLogin, m_MultiBranch, m_Lang and the mbc formats, and
' it clears the form's isMulti flag after report 2040.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class frmReportOfImport
    Inherits System.Windows.Forms.Form


#Region "Process"
    ''' <summary>
    ''' isView True takes the grid path and False takes the printed-report path. On the printed
    ''' path, each handled case either exits early or leaves report assigned by InitReport before
    ''' the shared display block at the end.
    ''' </summary>
    Private Sub ViewReport(ByVal isView As Boolean)
        ' When f_SecR is False the user sees the not-permitted message, and nothing is queried or
        ' opened.
        If Not f_SecR Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        ' With no selected item there is no report ID to look up the file path or to branch on.
        If (lstFunc.SelectedValue Is Nothing) Then Exit Sub
        Dim rptName As String = ""
        If (lstFunc.SelectedValue Is Nothing) Then Exit Sub
        Try
            Dim report As ReportDocument = Nothing
            Dim clsRpt As New ClsReport
            Dim Pathreport As String = ""
            ' The list's DataSource is cast to DataTable and used only to find the PathFile row
            ' here. The same variable is then reused to hold each report's query result.
            Dim dtTable As DataTable = lstFunc.DataSource
            Dim rows() As DataRow
            ' The filter is built by concatenation, so a selected value of 1052 gives "ID=1052".
            ' If no row matches, Pathreport stays "", and only the printed path depends on it.
            rows = dtTable.Select("ID=" & lstFunc.SelectedValue)
            If rows.Length > 0 Then
                ' Application.StartupPath has no trailing separator, so the stored PathFile is
                ' joined directly to it and must begin with one to form a valid path.
                Pathreport = ModMain.IsNull(rows(0)("PathFile"), "")
            End If
            ' Each filter defaults to "" when its combo has no value, so the query methods receive
            ' empty strings rather than Nothing.
            Dim obType As String = ""
            If Not CmbObject.Value Is Nothing Then obType = CmbObject.Value
            Dim obGroup As String = ""
            If Not cboObjectGroup.Value Is Nothing Then obGroup = cboObjectGroup.Value
            Dim branch As String = ""
            If Not cbobranch.Value Is Nothing Then branch = cbobranch.Value
            Dim inGroup As String = ""
            If Not cmbGroup.Value Is Nothing Then inGroup = cmbGroup.Value
            Dim product As String = ""
            ' A product is passed only when chAll is unchecked and a product is chosen. Checking
            ' chAll sends "" even if a product is still selected.
            If Not (chAll.Checked OrElse cmbProduct.Value Is Nothing) Then product = cmbProduct.Value
            ' With no active unit row, Exchange stays 1 and s_Unit stays "". Only the product
            ' reports 1054, 2030 and 1055 use these two values.
            Dim Exchange As Double = 1
            Dim s_Unit As String = ""
            If Not (cmbUnitExt.ActiveRow Is Nothing) Then
                Exchange = cmbUnitExt.ActiveRow.Cells("Exchange").Value
                s_Unit = cmbUnitExt.ActiveRow.Cells("s_Unit").Value
            End If

            ' iCN stays 0 when the installation is not multi-branch. In multi-branch mode it
            ' becomes -1 when no branch is selected in cboCN.
            Dim iCN As Integer = 0
            If m_MultiBranch Then
                If cboCN.SelectedValue IsNot Nothing Then
                    iCN = cboCN.SelectedValue
                Else
                    iCN = -1
                End If
            End If
            ' SelectedValue is compared against integer report IDs. Any ID not listed falls to
            ' Case Else and exits, so nothing is shown.
            Select Case lstFunc.SelectedValue
                Case 1051
                    ' Report 1051 requires a supplier. With none chosen, message 215 is shown,
                    ' focus moves to the supplier combo, and the method exits before any query or
                    ' report.
                    If obType = "" Then
                        ShowMsgMultiLang("Chọn nhà cung cấp", 215)
                        CmbObject.Focus()
                        Exit Sub
                    Else
                        Dim dsType As Integer = 0
                        ' dsType is 1 when the deposit box is checked and 0 otherwise, and it is
                        ' passed as the last query argument.
                        If chDeposit.Checked = True Then
                            dsType = 1
                        End If
                        dtTable = cls.rptDetailOutcome(m_CPUID, CmbObject.Value, dtFrom.Value, dtTo.Value, dsType)
                    End If

                    If isView Then
                        rptName = "Chi tiết công nợ phải trả : " & CmbObject.Text
                        ' The Vietnamese title is the default. When m_Lang is not 1 it is replaced
                        ' by language text 214 followed by the supplier text.
                        If m_Lang <> 1 Then rptName = clsLang.getLang(m_Lang, 214) & " : " & CmbObject.Text
                        Dim frm As New frmDataView(dtTable, "DetailOutcome", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        ' If InitReport returns Nothing the method exits here, so FrmReport is
                        ' never opened with an empty source.
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        ' SetParameter takes its values by position, and the count and order
                        ' differ per report. They must stay in step with the parameters of the
                        ' .rpt file at Pathreport. This report also passes the supplier name.
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, CmbObject.Text, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.s_SysCur)
                    End If
                Case 1052
                    Dim debtOutcome As Integer = 0
                    If chDeposit.Checked Then
                        debtOutcome = 1
                    End If
                    ' Unlike 1051, report 1052 needs no supplier. Empty group and type strings are
                    ' passed on as they are.
                    dtTable = cls.rptTotalOutcome(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, m_UIDLogin, debtOutcome)
                    If isView Then
                        rptName = "Tổng hợp công nợ phải trả : " & CmbObject.Text
                        If m_Lang <> 1 Then rptName = clsLang.getLang(m_Lang, 216) & " : " & CmbObject.Text
                        Dim frm As New frmDataView(dtTable, "TotalOutcome", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        ' Here the system currency is upper-cased, which 1051 does not do, and no
                        ' supplier name is passed.
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.s_SysCur.ToUpper)
                    End If
                Case 1053
                    ' Overdue report 1053 takes only the end date; an empty string fills the slot
                    ' that other queries use for a start date or extra filter.
                    dtTable = cls.rptThongkeNoquaHan(m_CPUID, obGroup, obType, "", dtTo.Value, m_UIDLogin)

                    If isView Then
                        rptName = "Tổng hợp nợ quá hạn : " & CmbObject.Text
                        If m_Lang <> 1 Then rptName = clsLang.getLang(m_Lang, 217) & " : " & CmbObject.Text
                        Dim frm As New frmDataView(dtTable, "rptDebtOutcomeOver", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        ' This report receives both the number format and the currency format, but
                        ' no start date.
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur)
                    End If
                Case 1054
                    ' The three product reports 1054, 2030 and 1055 share one argument list: unit
                    ' combo visibility and index, the chosen unit name, its exchange factor, iCN,
                    ' branch and the chDefault flag.
                    dtTable = cls.rptDetailProductImport(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, inGroup, product, cmbUnit.Visible, cmbUnit.SelectedIndex, s_Unit, Exchange, m_UIDLogin, iCN, branch, chDefault.Checked)

                    If isView Then
                        rptName = "Chi tiết hàng mua từ nhà cung cấp : " & CmbObject.Text
                        Dim frm As New frmDataView(dtTable, "DetailProductImport", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If
                Case 2030
                    ' Same filters as 1054 with a different query and grid layout name; the
                    ' printed parameters are identical.
                    dtTable = cls.rptTotalProductImport(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, inGroup, product, cmbUnit.Visible, cmbUnit.SelectedIndex, s_Unit, Exchange, m_UIDLogin, iCN, branch, chDefault.Checked)

                    If isView Then
                        rptName = "Báo cáo tổng hợp hàng mua : " & CmbObject.Text
                        Dim frm As New frmDataView(dtTable, "TotalProductImport", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If
                Case 1055
                    ' Same filters as 1054; only the query method, grid layout and title differ.
                    dtTable = cls.rptDetailProductOrderReturn(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, inGroup, product, cmbUnit.Visible, cmbUnit.SelectedIndex, s_Unit, Exchange, m_UIDLogin, iCN, branch, chDefault.Checked)
                    If isView Then
                        rptName = "Chi tiết hàng xuất hoàn trả cho nhà cung cấp : " & CmbObject.Text
                        Dim frm As New frmDataView(dtTable, "DetailProductOrderReturn", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If
                Case 1056
                    ' From here on most queries take group, type, date range, login and iCN, but
                    ' no product or unit filters.
                    dtTable = cls.rptChitietChitien(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, m_UIDLogin, iCN)
                    If isView Then
                        rptName = "Chi tiết chi tiền cho nhà cung cấp : " & CmbObject.Text
                        Dim frm As New frmDataView(dtTable, "ChitietChitien", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If
                Case 1057
                    ' The day count is passed as the raw text of txtnDay, together with cmbComp's
                    ' selected index and only the end date.
                    dtTable = cls.rptDebtOutcomeOver(m_CPUID, obGroup, obType, dtTo.Value, txtnDay.Text, cmbComp.SelectedIndex, m_UIDLogin, iCN)
                    If isView Then
                        rptName = "DS chứng từ công nợ chưa tra " & CmbObject.Text
                        Dim frm As New frmDataView(dtTable, "DebtOutcomeOver", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur)
                    End If
                Case 1058

                    Dim DS As DataSet
                    ' This query returns a DataSet. A Nothing result exits without a message, and
                    ' the grid shows only its first table.
                    DS = cls.rptDetailDebt_Import(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, m_UIDLogin, iCN)
                    If DS Is Nothing Then Exit Sub
                    If isView Then
                        rptName = "Chi tiết công nợ theo phiếu nhấp " & CmbObject.Text
                        Dim frm As New frmDataView(DS.Tables(0), "rptDetailDebt_Import", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.i_FormatNum)
                    End If


                Case 1059
                    dtTable = cls.rptThongkechigoidau(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, m_UIDLogin, iCN)
                    If isView Then
                        ' No title is assigned for 1059 and the cases after it, so rptName is
                        ' still "" when passed to frmDataView.
                        Dim frmRpt As New frmDataView(dtTable, "rptThongkechigoidau", rptName)
                        frmRpt.UltraLabel1.Text &= " : " & lstFunc.Text
                        frmRpt.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If
                Case 1060
                    Dim ds As DataSet
                    ds = cls.rptChitietHoachToanTienGoidau(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, m_UIDLogin, iCN)
                    ' As with 1058, a Nothing DataSet ends the method without showing anything.
                    If ds Is Nothing Then Exit Sub
                    If isView Then
                        Dim frm As New frmDataView(ds.Tables(0), "rptChitietHoachToanTienGoidau", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If

                Case 1062
                    Dim ds As DataSet
                    ' Report 1062 filters only by supplier, date range and the finished/lacking
                    ' flags; it takes no company, group, login or branch arguments.
                    ds = cls.rptPurchaseImport_isFinish(obType, dtFrom.Value, dtTo.Value, chFinish.Checked, chLack.Checked)
                    If isView Then
                        Dim frm As New frmDataView(ds.Tables(0), "rptPurchaseImprot_isFinish", rptName)
                        ' Here the label text is replaced rather than appended, and begins with
                        ' language text 273.
                        frm.UltraLabel1.Text = clsLang.getLang(m_Lang, 273) & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, obType, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, chFinish.Checked, chLack.Checked)
                    End If
                Case 1063
                    ' The flag passed to the cancel query is always True in this branch.
                    Dim lstcheckReturn As Boolean = True
                    Dim ds As DataSet
                    ds = cls.rptPurchaseImport_Cancel(lstcheckReturn, obType, dtFrom.Value, dtTo.Value)
                    If isView Then
                        Dim frm As New frmDataView(ds.Tables(0), "rptImportOffset_Cancel", rptName)
                        frm.UltraLabel1.Text = clsLang.getLang(m_Lang, 273) & " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, obType, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, mbc.i_FormatCur)
                    End If

                Case 1064
                    Dim ds As DataSet
                    ' cboStat's selected index is passed as a status argument alongside the usual
                    ' filters.
                    ds = cls.rptThongkeDathang(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, m_UIDLogin, cboStat.SelectedIndex, iCN)
                    If isView Then
                        Dim frm As New frmDataView(ds.Tables(0), "rptPurchaseOrder", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        ' This report's parameters start with m_CPUID and include no company name
                        ' or address.
                        clsRpt.SetParameter(report, m_CPUID, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, mbc.i_FormatCur)
                    End If

                Case 2021
                    dtTable = cls.rptPhieuNhapGiamgia(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, m_UIDLogin, iCN)
                    If isView Then
                        Dim frm As New frmDataView(dtTable, "rptPhieuNhapGiamgia", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If

                Case 2022
                    dtTable = cls.rptThongkeHangKM(m_CPUID, obType, dtFrom.Value, dtTo.Value, iCN)
                    If isView Then
                        ' Report 2022 opens its grid under the same layout name as 2021,
                        ' "rptPhieuNhapGiamgia".
                        Dim frm As New frmDataView(dtTable, "rptPhieuNhapGiamgia", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        clsRpt.SetParameter(report, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                    End If
                Case 2040
                    ' The date range is validated before anything else in this case; an invalid
                    ' range exits without querying.
                    If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
                    ' A supplier is required only when isMulti is False. isMulti is reset at the
                    ' end of this case, so multi-supplier mode covers a single run.
                    If Not isMulti Then
                        If CmbObject.Value Is Nothing Then
                            ShowMsgMultiLang("Chọn nhà cung cấp!", 215)
                            CmbObject.Focus()
                            Exit Sub
                        End If
                    End If

                    Dim TotalDebt As Decimal = 0
                    ' TotalDebt is declared but not used in this branch. The query also receives
                    ' m_SysCurChar and cboType's index.
                    dtTable = cls.rptDoiChieuCongNoNCC_Multi(m_CPUID, obGroup, obType, dtFrom.Value, dtTo.Value, m_UIDLogin, m_SysCurChar, cboType.SelectedIndex)
                    If isView Then
                        Dim frm As New frmDataView(dtTable, "DoiChieuCongNoNCC", rptName)
                        frm.UltraLabel1.Text &= " : " & lstFunc.Text
                        frm.Show()
                    Else
                        If cboType.Visible = True Then
                            ' When the second layout is chosen, the last four characters (".rpt")
                            ' are cut and "2.rpt" is added. For example "\Reports\DoiChieu.rpt"
                            ' becomes "\Reports\DoiChieu2.rpt". A path shorter than four
                            ' characters makes Substring throw, and the Catch below shows that
                            ' message.
                            If cboType.SelectedIndex = 1 Then Pathreport = Pathreport.Substring(0, Len(Pathreport) - 4) & "2.rpt"
                        End If
                        report = clsRpt.InitReport(Application.StartupPath & Pathreport, True)
                        If report Is Nothing Then Exit Sub
                        ' Unlike the other printed reports, the company name is passed here
                        ' without upper-casing.
                        clsRpt.SetParameter(report, m_CompanyName, m_CompanyAddress, CmbObject.Text, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.i_FormatNum)
                    End If
                    isMulti = False
                Case Else
                    Exit Sub
            End Select
            ' Only the printed path reaches this block with a loaded report. The grid path has
            ' already opened its own window inside the case.
            If Not isView Then
                Dim frm As New FrmReport()
                frm.rpt.ReportSource = report
                frm.Show()
            End If

        Catch ex As Exception
            ' Any exception from a query, InitReport or SetParameter is shown as its message text,
            ' and the method ends without opening a report window.
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

#End Region

End Class
