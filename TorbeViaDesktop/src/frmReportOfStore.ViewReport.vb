' Builds one stock report for the function code selected in lstFunc and opens it in a new
' frmDataView window. Filter values shared by several reports are read from the form's controls
' first. Each Select Case branch then checks its own required selections, calls the matching
' report method on cls, and stops with message 327 when no rows come back. Otherwise the first
' table is shown, titled with a report caption, and the window label gets the selected list text
' appended. Nothing here stores the result, so each call queries again and opens another window.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports System
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports System.Windows.Forms
Imports TorbeVia
Partial Public Class frmReportOfStore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one report per call, chosen by lstFunc.SelectedValue. Every exit before a window opens
    ''' is a plain Return: a failed check shows a message and usually focuses the missing control,
    ''' while an empty result shows message 327.
    ''' </summary>
    Private Sub ViewReport()
        ' Gate on f_SecR comes before anything else. With it False the not-permitted message shows
        ' and no control is read or queried.
        If Not f_SecR Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Return
        End If
        ' Without a selected function there is no case to match, so the method leaves without any
        ' message.
        If lstFunc.SelectedValue Is Nothing Then Return
        ' Title stays empty for cases 3010 to 3012, which never set it. SqlCode defaults to "-"
        ' rather than an empty string when no branch is picked. VB names are case-insensitive, so
        ' the sqlcode used in later calls is this same variable.
        Dim Title As String = "", patner_code As String = "", SqlCode As String = "-"
        ' patner_code comes from cboSupplier and is only passed to the 1002 and 1003 queries.
        ' Cases 3010 to 3012 use a separate customer code instead.
        If cboSupplier.Value IsNot Nothing Then patner_code = CStr(cboSupplier.Value)
        If cbobranch.Value IsNot Nothing Then SqlCode = CStr(cbobranch.Value)
        Dim s_Product As String = ""
        ' s_Product and s_Group fall back to empty strings when nothing is chosen. Most report
        ' calls pass them as they are, so an empty value reaches cls rather than being rejected
        ' here.
        If cmbProduct.Value IsNot Nothing Then s_Product = CStr(cmbProduct.Value)
        Dim s_Group As String = ""
        If Not cmbGroup.Value Is Nothing Then s_Group = CStr(cmbGroup.Value)

        ' SelectedValue is compared with integer case labels. A value matching none of them falls
        ' through the Select and does nothing.
        Select Case lstFunc.SelectedValue
            Case 3010
                Dim Partner_code As String = ""
                ' Each of cases 3010 to 3012 needs a customer in cboKhachHang. The message, focus
                ' and Return are chained with colons, so all three run only when the value is
                ' missing.
                If cboKhachHang.Value Is Nothing Then ShowMsg("Chọn khách hàng!", m_MsgCaption) : cboKhachHang.Focus() : Return
                ' The combo value is assigned straight to a String, relying on implicit conversion
                ' rather than the CStr used for the shared filters above.
                Partner_code = cboKhachHang.Value
                ' Unlike the store reports, this call takes no store value. Its filters are the
                ' date range, customer, group, branch code and product.
                Dim dtb As DataTable = cls.rptXuatKyGui(m_CPUID, dtFrom.Value, dtTo.Value, Partner_code, s_Group, sqlcode, s_Product)
                ' A Nothing result ends silently with no message. Only a table with zero rows
                ' reports that there is no data.
                If dtb Is Nothing Then
                    Return
                ElseIf dtb.Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                ' Title is still "" here. The caption shown comes from the second argument and
                ' from the list text added to UltraLabel1 on the next line.
                Dim frm As New frmDataView(dtb, "Chi tiết xuất ký gửi", Title)
                ' Label text is appended rather than replaced. For example, a label "Báo cáo" with
                ' list text "Thẻ kho" becomes "Báo cáo : Thẻ kho".
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 3011
                Dim Partner_code As String = ""
                If cboKhachHang.Value Is Nothing Then ShowMsg("Chọn khách hàng!", m_MsgCaption) : cboKhachHang.Focus() : Return
                Partner_code = cboKhachHang.Value
                ' Same flow as case 3010. Only the report method and the caption passed to
                ' frmDataView differ.
                Dim dtb As DataTable = cls.rptNhapTraKyGui(m_CPUID, dtFrom.Value, dtTo.Value, Partner_code, s_Group, sqlcode, s_Product)
                If dtb Is Nothing Then
                    Return
                ElseIf dtb.Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Dim frm As New frmDataView(dtb, "Chi tiết nhập trả ký gửi", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 3012
                Dim Partner_code As String = ""
                If cboKhachHang.Value Is Nothing Then ShowMsg("Chọn khách hàng!", m_MsgCaption) : cboKhachHang.Focus() : Return
                Partner_code = cboKhachHang.Value
                ' Same inputs as the two cases above, but a different report method and caption.
                Dim dtb As DataTable = cls.rptXuatNhapKyGui(m_CPUID, dtFrom.Value, dtTo.Value, Partner_code, s_Group, sqlcode, s_Product)
                If dtb Is Nothing Then
                    Return
                ElseIf dtb.Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Dim frm As New frmDataView(dtb, "Tổng hợp xuất nhập trả ký gửi", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1001
                ' Case 1001 needs three selections, checked in order: store, then product, then
                ' unit. The first one missing is the only one reported.
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                ' The product check uses s_Product, so a cmbProduct.Value that converts to an
                ' empty string is rejected the same as Nothing.
                If s_Product = "" Then ShowMsgMultiLang("Chọn mặt hàng!", 247) : cmbProduct.Focus() : Return
                If cmbUnitExt.Value Is Nothing Then ShowMsgMultiLang("Chọn ĐVT", 1230) : cmbUnitExt.Focus() : Return
                ' The conversion factor and unit name come from the "Exchange" and "s_Unit" cells
                ' of cmbUnitExt's active row. The unit check above only tests Value, so this line
                ' also relies on ActiveRow being set.
                Dim dtb As DataTable = cls.rptStoreCard(m_CPUID, cmbStore.Value, cmbProduct.Value, dtFrom.Value, dtTo.Value, cmbUnitExt.ActiveRow.Cells("Exchange").Value, cmbUnitExt.ActiveRow.Cells("s_Unit").Value)
                If dtb Is Nothing Then
                    Return
                ElseIf dtb.Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                ' Title is built only after the data check passes, so it includes the product's
                ' display text, not its code.
                Title = "THẺ KHO -  Mặt hàng : " & cmbProduct.Text
                Dim frm As New frmDataView(dtb, "thekho", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1002
                ' Every report from 1002 to 1020 needs a store. The same message and focus are
                ' used in each case.
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                Dim isGroup As Boolean = True
                ' Grouping is on unless the checkbox is both visible and unchecked. For example, a
                ' hidden but unchecked box still gives isGroup = True.
                If chGroupStore.Visible AndAlso Not chGroupStore.Checked Then isGroup = False
                ' This report uses dtTo alone, as a cutoff date, and ignores dtFrom. chShowZero
                ' and the supplier code are passed through unchanged.
                Dim dtb As DataTable = cls.rptInstock_NEW(m_CPUID, cmbStore.Value, s_Group, dtTo.Value, _
                                                    cmbUnit.SelectedIndex, isGroup, chShowZero.Checked, patner_code, sqlcode, s_Product)
                If dtb Is Nothing Then
                    Return
                ElseIf dtb.Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If

                Title = "BÁO CÁO HÀNG TỒN - Kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb, "Instock", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1003
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                Dim dtb As DataTable
                ' Arguments here are in a different order from the other store reports:
                ' patner_code and s_Product come before SqlCode. The fixed True is an argument
                ' that no control on this form sets.
                dtb = cls.rptOfNXT_New(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, chAllXNT.Checked, ChFifo.Checked, True, patner_code, s_Product, SqlCode)
                ' From this case on, only the row count is checked; the Nothing test used by the
                ' earlier cases is not repeated.
                If dtb.Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "BÁO CÁO NHẬP XUẤT TỒN - Kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb, "NXT", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1004
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                ' Case 1004 also needs a value in cmbkykiem. That value is passed on its own, with
                ' no date-range controls.
                If cmbkykiem.Value Is Nothing Then ShowMsgMultiLang("Chọn ngày kiểm kho", 268) : cmbkykiem.Focus() : Return
                ' The stock-count query takes only the store, group, cmbkykiem value and unit
                ' index. The branch, product and supplier filters do not apply.
                Dim dtb As DataTable = cls.prtCheckStore(m_CPUID, cmbStore.Value, s_Group, cmbkykiem.Value, cmbUnit.SelectedIndex)
                If dtb.Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "BÁO CÁO KIỂM KÊ KHO HÀNG - Kho : " & cmbStore.Text
                Dim frm As New frmDataView(dtb, "checkStore", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1005
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                ' Cases 1005 to 1020 get a DataSet. Only Tables(0) is checked for rows and shown,
                ' so any further tables returned are ignored.
                Dim dtb As DataSet = cls.rptDetailOrder(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "BÁO CÁO CHI TIẾT HÀNG XUẤT - Kho hàng : " & cmbStore.Text
                ' The DataSet's first table goes to the viewer with its own key string, which
                ' differs between reports.
                Dim frm As New frmDataView(dtb.Tables(0), "OrderDetail", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()

            Case 1006
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                ' Same arguments as case 1005. The two differ only in the report method and keys.
                Dim dtb As DataSet = cls.rptTotalOrder(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "BÁO CÁO TỔNG HỢP HÀNG XUẤT - Kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "OrderTotal", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1007
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                ' Cases 1005 to 1016 all pass identical arguments, so a change to one parameter
                ' list usually belongs in all of them.
                Dim dtb As DataSet = cls.rptDetailImport(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "BÁO CAO CHI TIẾT HÀNG NHẬP - Kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "ImportDetail", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1008
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                Dim dtb As DataSet = cls.rptTotalImport(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "BÁO CÁO TỔNG HỢP HÀNG NHẬP - Kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "ImportTotal", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1009
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                ' Same pattern as the export and import reports above, with the transfer variant
                ' of the query.
                Dim dtb As DataSet = cls.rptDetailOrderChange(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "BÁO CÁO CHI TIẾT HÀNG XUẤT LUÂN CHUYỂN - Kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "OrderDetaiChange", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()

            Case 1010
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                Dim dtb As DataSet = cls.rptTotalOrderChange(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "BÁO CÁO TỔNG HỢP HÀNG XUẤT LUÂN CHUYỂN - Kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "OrderTotalChange", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1011
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                ' From here the titles mix upper and lower case. They are shown as given.
                Dim dtb As DataSet = cls.rptDetailImportChange(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "Chi tiết hàng nhập chuyển kho - kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "ImportDetaiChange", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1012
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                Dim dtb As DataSet = cls.rptTotalImportChange(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "Tổng hợp hàng nhập chuyển kho - kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "ImportTotalChange", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1013
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                ' Return reports keep the same argument list as the detail and total pairs above.
                Dim dtb As DataSet = cls.rptDetailImportReturn(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "Chi tiết hàng nhập trả kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "ImportDetailReturn", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1014
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                Dim dtb As DataSet = cls.rptTotalImportReturn(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "Tổng hợp hàng nhập trả kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "ImportTotalReturn", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1015
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                ' Same validation and display flow. Only the query and key string change.
                Dim dtb As DataSet = cls.rptDetailOrderReturn(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "Chi tiết hàng xuất trả kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "OrderDetailReturn", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1016
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                Dim dtb As DataSet = cls.rptTotalOrderReturn(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "Tổng hợp hàng xuất trả kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "OrderTotalReturn", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1017

                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                ' Cases 1017 and 1018 add a payment value read from cmbPayMent. An empty string is
                ' passed when nothing is selected, so that filter is optional.
                Dim PayMentTerm As String = ""
                If Not cmbPayMent.Value Is Nothing Then PayMentTerm = CStr(cmbPayMent.Value)
                ' PayMentTerm sits after the unit index and before the branch code in these calls.
                Dim dtb As DataSet = cls.rptDetailOrderOther(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, PayMentTerm, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "Chi tiết hàng xuất khác kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "OrderDetailOther", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1018
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return

                Dim PayMentTerm As String = ""
                If Not cmbPayMent.Value Is Nothing Then PayMentTerm = CStr(cmbPayMent.Value)
                ' Same inputs as case 1017 but totals instead of detail, so both read the same
                ' payment combo.
                Dim dtb As DataSet = cls.rptTotalOrderOther(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, PayMentTerm, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "Tổng hợp hàng xuất khác kho hàng : " & cmbStore.Text

                Dim frm As New frmDataView(dtb.Tables(0), "TotalOrderOther", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1019
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return

                Dim PayMentTerm As String = ""
                ' Cases 1019 and 1020 read cmbPaymentImport instead of cmbPayMent. Each direction
                ' keeps its own payment selection.
                If Not cmbPaymentImport.Value Is Nothing Then PayMentTerm = CStr(cmbPaymentImport.Value)
                Dim dtb As DataSet = cls.rptDetailImportOther(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, PayMentTerm, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "Chi tiết hàng nhập khác kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "DetailImportOther", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 1020
                If cmbStore.Value Is Nothing Then ShowMsgMultiLang("Chọn kho hàng!", 246) : cmbStore.Focus() : Return
                Dim PayMentTerm As String = ""
                If Not cmbPaymentImport.Value Is Nothing Then PayMentTerm = CStr(cmbPaymentImport.Value)
                ' Same inputs as case 1019, for the totals version of the report.
                Dim dtb As DataSet = cls.rptTotalImportOther(m_CPUID, cmbStore.Value, s_Group, dtFrom.Value, dtTo.Value, cmbUnit.SelectedIndex, PayMentTerm, sqlcode, s_Product)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "Tổng hợp hàng nhập khác kho hàng : " & cmbStore.Text
                Dim frm As New frmDataView(dtb.Tables(0), "TotalImportOther", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 2013
                ' Cases 2013 and 2014 need no store and take only the date range. m_CPUID, group,
                ' product and branch filters are not passed.
                Dim dtb As DataSet = cls.rptInstallTotal(dtFrom.Value, dtTo.Value)
                ' No store check runs before these calls, so the only stop is an empty first
                ' table.
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "TỔNG HỢP LẮP RÁP THÀNH PHẨM"
                Dim frm As New frmDataView(dtb.Tables(0), "rptInstallTotal", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
            Case 2014
                ' Mirror of case 2013 with the other report method. The fixed title does not
                ' depend on any selection.
                Dim dtb As DataSet = cls.rptUnInstallTotal(dtFrom.Value, dtTo.Value)
                If dtb.Tables(0).Rows.Count = 0 Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                Title = "TỔNG HỢP THÁO DỠ THÀNH PHẨM"
                Dim frm As New frmDataView(dtb.Tables(0), "rptUnInstallTotal", Title)
                frm.UltraLabel1.Text &= " : " & lstFunc.Text
                frm.Show()
        End Select
    End Sub
End Class
