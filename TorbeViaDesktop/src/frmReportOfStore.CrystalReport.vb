' Builds a Crystal Reports view for the report currently selected in lstFunc and opens it in a new
' FrmReport window. ViewCrystalReport checks the f_SecR permission flag, looks up the selected
' report's template path in the list's own DataTable, reads the optional supplier, branch, product
' and product-group filters once, and then branches on the numeric report ID. Each branch checks
' the inputs its report needs, calls a query on cls, loads the template through
' ClsReport.InitReport and passes header values and number formats to SetParameter. Any path that
' does not exit early ends at the shared viewer code, which shows whatever ReportDocument rpt then
' holds.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared
Imports Infragistics.Win
Imports System.Drawing
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.BLL.B_Report
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Partial Public Class frmReportOfStore
    Inherits System.Windows.Forms.Form
#Region "Report"
    ''' <summary>
    ''' Entry point for showing the selected report. It returns without a viewer when permission,
    ''' the list selection, a required filter or the template load fails, and otherwise opens a new
    ''' viewer on every call.
    ''' </summary>
    Private Sub ViewCrystalReport()
        ' f_SecR gates the whole method; without it the user gets the not-permitted message and
        ' nothing is queried or loaded.
        If Not f_SecR Then
            Call ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        ' With no report picked in lstFunc there is no ID to branch on, so the method leaves
        ' quietly without a message.
        If lstFunc.SelectedValue Is Nothing Then Exit Sub
        Dim CurrencyName As String = ""
        ' rpt starts as an empty ReportDocument; every branch that reaches InitReport replaces it,
        ' and an ID with no matching Case leaves this empty instance to be shown.
        Dim rpt As New ReportDocument
        Dim clsReport As New ClsReport
        Dim path As String = ""
        Dim rowIndex() As Data.DataRow
        ' tbCurrency first holds the list's own DataTable, which must carry ID and PathFile
        ' columns; later branches reuse the same variable for query results, so this lookup has to
        ' happen before the Select Case.
        Dim tbCurrency As Data.DataTable = lstFunc.DataSource
        ' The selected ID is concatenated into a DataTable.Select filter; for example
        ' SelectedValue 1003 gives the expression "ID=1003", which returns every row with that ID,
        ' and only the first one is read.
        rowIndex = tbCurrency.Select("ID=" & lstFunc.SelectedValue)
        If rowIndex.Length > 0 Then
            ' PathFile is a path relative to the application folder; a null value or no matching
            ' row leaves path empty, and the branches then pass Application.StartupPath alone to
            ' InitReport.
            path = IsNull(rowIndex(0).Item("PathFile"), "")
        End If
        Dim Str_Supplier As String = ""
        ' The optional filters are read once here and shared by many branches; an unset combo
        ' leaves an empty string, and assigning the Object values to String depends on implicit
        ' conversion.
        If cboSupplier.Value IsNot Nothing Then Str_Supplier = cboSupplier.Value
        Dim s_Branch_Code As String = ""
        ' Unlike the other filters, an unset branch is sent to the queries as "-" rather than as
        ' an empty string.
        s_Branch_Code = "-"
        If cbobranch.Value IsNot Nothing Then s_Branch_Code = cbobranch.Value
        Dim str_Product As String = ""
        If cmbProduct.Value IsNot Nothing Then str_Product = cmbProduct.Value
        Dim str_PrGroup As String = ""
        If cmbGroup.Value IsNot Nothing Then str_PrGroup = cmbGroup.Value
        '//////////////////////////////////////////////////////////////////////
        Select Case lstFunc.SelectedValue
            ' Report 1001 needs store, product and unit, checked in that order, and the first one
            ' missing gets focus.
            Case 1001
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                If str_Product = "" Then
                    ShowMsgMultiLang("Chọn mặt hàng!", 247)
                    cmbProduct.Focus()
                    Exit Sub
                End If
                If cmbUnitExt.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn ĐVT", 1230)
                    cmbUnitExt.Focus()
                    Exit Sub
                End If
                ' Exchange and s_Unit come from cmbUnitExt.ActiveRow, so besides a Value the unit
                ' combo must have an active row; the query result replaces the list table held in
                ' tbCurrency.
                tbCurrency = cls.rptStoreCard(m_CPUID, cmbStore.Value, str_Product, dtFrom.Value, dtTo.Value, cmbUnitExt.ActiveRow.Cells("Exchange").Value, cmbUnitExt.ActiveRow.Cells("s_Unit").Value)
                Dim strStore As String = cmbStore.Text
                Dim ProductName As String = cmbProduct.Text
                ' The product code is read from cmbProduct.SelectedRow, while the check above
                ' looked only at the combo's Value.
                Dim strProductCode As String = cmbProduct.SelectedRow.Cells("s_Product_ID").Value
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                ' When InitReport returns Nothing the method ends here without opening a viewer;
                ' every later branch follows the same rule.
                If rpt Is Nothing Then Exit Sub
                ' Only this report sends both dates together with the product name and code; dates
                ' go to the template as yyyy-MM-dd strings, with month and day zero-padded.
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), ProductName, strProductCode, m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur)
            Case 1002
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim IsDetail As Boolean = True
                ' IsDetail stays true when the grouping checkbox is hidden or checked; only a
                ' visible, unchecked box selects the summary layout.
                If Not chGroupStore.Visible OrElse chGroupStore.Checked = True Then
                    IsDetail = True
                Else
                    IsDetail = False
                End If
                ' Stock as of dtTo only; cmbUnit.SelectedIndex is passed as a number rather than a
                ' unit value, together with chShowZero's state and all the optional filters.
                tbCurrency = cls.rptInstock_NEW(m_CPUID, cmbStore.Value, str_PrGroup, dtTo.Value, cmbUnit.SelectedIndex, IsDetail, Me.chShowZero.Checked, Str_Supplier, s_Branch_Code, str_Product)
                Dim strStore As String = cmbStore.Text
                Dim rpt_Path As String = Application.StartupPath & path
                ' The summary layout ignores PathFile and loads a fixed template under the
                ' application folder.
                If IsDetail = False Then
                    rpt_Path = Application.StartupPath & "\Reports\BaoCaoTongHop\BaoCaoKhoHang\rptProductInStock_Store.rpt"
                End If
                ' The second form choice switches to a sibling template: the whole path is
                ' lowercased and every ".rpt" in it is replaced, so
                ' "...\rptProductInStock_Store.rpt" becomes "...\rptproductinstock_store_2.rpt";
                ' any folder name containing ".rpt" is rewritten too.
                If cboForm.SelectedIndex = 1 Then
                    rpt_Path = rpt_Path.ToLower.Replace(".rpt", "_2.rpt")
                End If
                rpt = clsReport.InitReport(rpt_Path, True)
                If rpt Is Nothing Then Exit Sub
                ' No start date is sent because this report uses only dtTo; the unit index is
                ' passed again so the template gets the same choice as the query.
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, cmbUnit.SelectedIndex, mbc.i_FormatNum)
            Case 1003
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                ' chAllXNT is passed both to the query and to the report parameters, so data and
                ' layout follow the same option; ChFifo goes only to the query, and True is a
                ' fixed argument of rptOfNXT_New.
                tbCurrency = cls.rptOfNXT_New(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, chAllXNT.Checked, ChFifo.Checked, True, Str_Supplier, str_Product, s_Branch_Code)
                Dim strStore As String = cmbStore.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                ' The start date comes after the number format here and chAllXNT's state is the
                ' last value.
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, cmbUnit.SelectedIndex, mbc.i_FormatNum, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.i_FormatCur, chAllXNT.Checked)
            Case 1004
                ' This report alone also rejects an empty store value, not just Nothing.
                If cmbStore.Value Is Nothing OrElse cmbStore.Value = "" Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                ' The period chosen in cmbkykiem takes the place of the date range; dtFrom and
                ' dtTo are not used by this branch.
                If cmbkykiem.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn ngày kiểm kho", 268)
                    cmbkykiem.Focus()
                    Exit Sub
                End If
                tbCurrency = cls.prtCheckStore(m_CPUID, cmbStore.Value, str_PrGroup, cmbkykiem.Value, cmbUnit.SelectedIndex)
                Dim strStore As String = cmbStore.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                ' cmbkykiem.Value goes to the template as it is, without the yyyy-MM-dd formatting
                ' applied to dtTo elsewhere.
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, cmbkykiem.Value, m_CPUID, mbc.i_FormatNum)
            Case 1005
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                '-----------------Get Data-----------------
                Dim data As DataSet = cls.rptDetailOrder(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                ' Cases 1005 to 1016 share one shape: store required, a query over dtFrom to dtTo
                ' with group, unit index, branch and product, then header parameters with the end
                ' date placed before the start date.
                Dim strStore As String = cmbStore.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1006
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim tbTotalOrder As DataSet = cls.rptTotalOrder(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                Dim strStore As String = cmbStore.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1007
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim data As DataSet = cls.rptDetailImport(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                Dim strStore As String = cmbStore.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1008
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim data As DataSet = cls.rptTotalImport(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                Dim strStore As String = cmbStore.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1009
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                ' Cases 1009 to 1012 leave i_FormatCur out of the parameters, so their templates
                ' get one value fewer than 1005 to 1008 and 1013 to 1016.
                Dim data As DataSet = cls.rptDetailOrderChange(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                Dim strStore As String = cmbStore.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1010
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim data As DataSet = cls.rptTotalOrderChange(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                Dim strStore As String = cmbStore.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1011
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim data As DataSet = cls.rptDetailImportChange(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                Dim strStore As String = cmbStore.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1012
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim data As DataSet = cls.rptTotalImportChange(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                Dim strStore As String = cmbStore.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1013
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim strStore As String = cmbStore.Text
                ' Here the store text is captured before the query rather than after; the order
                ' does not matter because neither step changes cmbStore.
                Dim data As DataSet = cls.rptDetailImportReturn(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1014
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim strStore As String = cmbStore.Text
                Dim data As DataSet = cls.rptTotalImportReturn(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1015
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim strStore As String = cmbStore.Text
                Dim data As DataSet = cls.rptDetailOrderReturn(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1016
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim strStore As String = cmbStore.Text
                Dim data As DataSet = cls.rptTotalOrderReturn(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, s_Branch_Code, str_Product)
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
            Case 1017
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim strStore As String = cmbStore.Text
                ' Payment is optional: an unset cmbPayMent sends an empty id to the query, and the
                ' header then shows m_SelectAll instead of a payment name.
                Dim paymentId As String = ""
                If cmbPayMent.Value IsNot Nothing Then paymentId = cmbPayMent.Value
                Dim data As DataSet = cls.rptDetailOrderOther(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, paymentId, s_Branch_Code, str_Product)
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                Dim paymentName As String = ""
                If paymentId = "" Then paymentName = m_SelectAll Else paymentName = cmbPayMent.Text
                ' The store name is uppercased for this header, and m_SysCur follows the payment
                ' name as the last value.
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore.ToUpper, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), paymentName, m_SysCur)
            ' Cases 3010 to 3012 need a customer instead of a store; the warning uses ShowMsg with
            ' a fixed text rather than ShowMsgMultiLang, and cmbStore is not checked.
            Case 3010 '-------------------------------------------Kho hang - 131210
                Dim str_Cos As String = ""
                If cboKhachHang.Value Is Nothing Then ShowMsg("Chọn khách hàng!", m_MsgCaption) : cboKhachHang.Focus() : Exit Sub
                str_Cos = cboKhachHang.Value
                Dim tbxuatkygui As DataTable
                tbxuatkygui = cls.rptXuatKyGui(m_CPUID, dtFrom.Value, dtTo.Value, str_Cos, str_PrGroup, s_Branch_Code, str_Product)
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                ' The header for these reports starts with m_CPUID and has no company name,
                ' address or store; both dates are formatted yyyy-MM-dd.
                clsReport.SetParameter(rpt, m_CPUID, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, mbc.i_FormatCur, m_SysCur)
            Case 3011 '--------------------------------------Kho hang - 131213
                Dim str_Cos As String = ""
                If cboKhachHang.Value Is Nothing Then ShowMsg("Chọn khách hàng!", m_MsgCaption) : cboKhachHang.Focus() : Exit Sub
                str_Cos = cboKhachHang.Value
                Dim tbnhaptrakygui As DataTable
                tbnhaptrakygui = cls.rptNhapTraKyGui(m_CPUID, dtFrom.Value, dtTo.Value, str_Cos, str_PrGroup, s_Branch_Code, str_Product)
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, m_CPUID, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, mbc.i_FormatCur, m_SysCur)
            Case 3012 '---------------------------------Kho hang - 131226
                Dim str_Cos As String = ""
                If cboKhachHang.Value Is Nothing Then ShowMsg("Chọn khách hàng!", m_MsgCaption) : cboKhachHang.Focus() : Exit Sub
                str_Cos = cboKhachHang.Value
                Dim tbxuatnhapkygui As DataTable
                tbxuatnhapkygui = cls.rptXuatNhapKyGui(m_CPUID, dtFrom.Value, dtTo.Value, str_Cos, str_PrGroup, s_Branch_Code, str_Product)
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                ' 3012 sends the same values as 3010 and 3011 except m_SysCur.
                clsReport.SetParameter(rpt, m_CPUID, Format(dtFrom.Value, "yyyy-MM-dd"), Format(dtTo.Value, "yyyy-MM-dd"), mbc.i_FormatNum, mbc.i_FormatCur)
            Case 1018
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim strStore As String = cmbStore.Text
                Dim paymentId As String = ""
                If cmbPayMent.Value IsNot Nothing Then paymentId = cmbPayMent.Value
                Dim tbdata As DataSet = cls.rptTotalOrderOther(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, paymentId, s_Branch_Code, str_Product)
                Dim paymentName As String = ""
                ' The payment label is set before the template loads here instead of after, which
                ' gives the same label as in 1017.
                If paymentId = "" Then paymentName = m_SelectAll Else paymentName = cmbPayMent.Text
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                ' mbc.s_SysCur, uppercased, comes before paymentName here, the reverse of 1017
                ' where the payment name precedes the currency.
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore.ToUpper, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.s_SysCur.ToUpper, paymentName)
            Case 1019
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim strStore As String = cmbStore.Text
                Dim paymentId As String = ""
                ' Reports 1019 and 1020 take their optional payment filter from cmbPaymentImport,
                ' not cmbPayMent; empty again means the m_SelectAll label.
                If cmbPaymentImport.Value IsNot Nothing Then paymentId = cmbPaymentImport.Value
                Dim tbdata As DataSet = cls.rptDetailImportOther(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, paymentId, s_Branch_Code, str_Product)
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                Dim paymentName As String = ""
                If paymentId = "" Then paymentName = m_SelectAll Else paymentName = cmbPaymentImport.Text
                ' Unlike 1017, 1018 and 1020, this branch passes the store name without
                ' uppercasing it.
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.s_SysCur.ToUpper, paymentName)
            Case 1020
                If cmbStore.Value Is Nothing Then
                    ShowMsgMultiLang("Chọn kho hàng!", 246)
                    cmbStore.Focus()
                    Exit Sub
                End If
                Dim strStore As String = cmbStore.Text
                Dim paymentId As String = ""
                If cmbPaymentImport.Value IsNot Nothing Then paymentId = cmbPaymentImport.Value
                Dim tbdata As DataSet = cls.rptTotalImportOther(m_CPUID, cmbStore.Value, str_PrGroup, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, paymentId, s_Branch_Code, str_Product)
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                Dim paymentName As String = ""
                If paymentId = "" Then paymentName = m_SelectAll Else paymentName = cmbPaymentImport.Text
                clsReport.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, strStore.ToUpper, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, mbc.i_FormatNum, mbc.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"), mbc.s_SysCur.ToUpper, paymentName)
            ' Reports 2013 and 2014 check no filters and run no query here; they only load the
            ' template and pass currency, number formats and the raw DateTime values of dtFrom and
            ' dtTo rather than formatted strings.
            Case 2013 '-hieu suat thuc hien cac mat hang theo yeu cau bao gia
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, mbc.s_SysCur.ToUpper, mbc.i_FormatCur, mbc.i_FormatNum, dtFrom.Value, dtTo.Value)
            Case 2014 '-hieu suat thuc hien cac mat hang theo don hang
                rpt = clsReport.InitReport(Application.StartupPath & path, True)
                If rpt Is Nothing Then Exit Sub
                clsReport.SetParameter(rpt, mbc.s_SysCur.ToUpper, mbc.i_FormatCur, mbc.i_FormatNum, dtFrom.Value, dtTo.Value)

        End Select
        ' Every path that did not exit arrives here, including an ID that matched no Case, in
        ' which case the viewer gets the unloaded ReportDocument created at the top.
        Try
            Dim frm As FrmReport
            frm = New FrmReport
            ' A new FrmReport is created on every call and receives the report through the
            ' ReportSource of its rpt member, so repeated calls open separate windows.
            frm.rpt.ReportSource = rpt
            ' Show is non-modal, so this method returns while the report stays open; any exception
            ' from creating or showing the viewer is caught and dropped without a message.
            frm.Show()
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
