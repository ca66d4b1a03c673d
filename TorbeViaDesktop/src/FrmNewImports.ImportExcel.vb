' Imports purchase receipts in bulk from an Excel sheet and holds the form's event handlers.
' ImportMulti reads column positions from an XML config, then loads the sheet through ImportExcel.
' A first pass checks each row's header fields and collects one header per receipt number into
' tbClone. A second pass fills the form controls for each receipt, adds every sheet row with that
' number as a product line, and saves. isMultiImport stays True only while that pass runs. The
' remaining handlers print, switch the toolbar to edit mode, refresh combos after quick-add
' dialogs, and move focus along a chain of fields when Enter is pressed.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

#Region "Nhập Excel"
    ''' <summary>
    ''' Caption used for every message box raised during the import.
    ''' </summary>
    Dim strInfo As String = "Thông báo"
    Private Sub FileNotExist(ByVal sFile As String)
        ShowMsg("Không tìm thấy đường dẫn file(" & sFile & ")", strInfo)
    End Sub
    ''' <summary>
    ''' Works in two passes over the sheet. The first builds one header row per distinct receipt
    ''' number. The second turns each header, plus all sheet rows sharing its number, into a saved
    ''' receipt. Any exception ends the whole import; receipts saved before it stay saved.
    ''' </summary>
    Private Sub ImportMulti()
        Try
            ' Header-level column indices. These values repeat on every line row of a receipt, but
            ' only the first row seen for a receipt number supplies them.
            Dim Sophieu As Integer
            Dim NgayNhap As Integer
            Dim MaDT As Integer

            Dim k_CK As Integer
            Dim k_TienCK As Integer
            Dim k_VAT As Integer
            Dim k_NVien As Integer
            Dim k_kho As Integer
            Dim k_note As Integer

            ' Line-level column indices; they are read separately for every sheet row during the
            ' second pass.
            Dim MaHang As Integer
            Dim col_slg As Integer
            Dim col_dvt As Integer
            Dim col_dongia As Integer
            Dim col_CKHH As Integer
            Dim col_TienCKHH As Integer
            Dim col_note As Integer

            ' The column map is a fixed XML file under the application's startup folder; nothing
            ' is imported without it.
            Dim sFile As String = Application.StartupPath & "\FormImport\PhieuNhap.xml"
            If Not System.IO.File.Exists(sFile) Then
                FileNotExist(sFile)
                Exit Sub
            End If

            Dim ds As New DataSet

            Dim dtImport As DataTable
            ds.ReadXml(sFile)

            ' Only the first table of the XML is used, and an empty table stops the import before
            ' any sheet is opened.
            dtImport = ds.Tables(0)
            If dtImport.Rows.Count = 0 Then
                ShowMsg("File cấu hình không có thông tin", strInfo)
                Exit Sub
            End If

            ' check : Column chua config
            Sophieu = getColconfig(dtImport, "Sophieu")
            ' A -1 index for any field stops the import here without a message from this method.
            ' Every field must be configured before any row is read.
            If Sophieu = -1 Then Exit Sub

            NgayNhap = getColconfig(dtImport, "Ngay")
            If NgayNhap = -1 Then Exit Sub
            MaDT = getColconfig(dtImport, "MaDT")
            If MaDT = -1 Then Exit Sub

            k_CK = getColconfig(dtImport, "CK")
            If k_CK = -1 Then Exit Sub
            k_TienCK = getColconfig(dtImport, "TienCK")
            If k_TienCK = -1 Then Exit Sub
            k_VAT = getColconfig(dtImport, "VAT")
            If k_VAT = -1 Then Exit Sub
            k_NVien = getColconfig(dtImport, "NVien")
            If k_NVien = -1 Then Exit Sub
            k_kho = getColconfig(dtImport, "Khohang")
            If k_kho = -1 Then Exit Sub
            k_note = getColconfig(dtImport, "Note")
            If k_note = -1 Then Exit Sub

            MaHang = getColconfig(dtImport, "Mahang")
            If MaHang = -1 Then Exit Sub
            col_slg = getColconfig(dtImport, "slg")
            If col_slg = -1 Then Exit Sub
            col_dvt = getColconfig(dtImport, "Dvt")
            If col_dvt = -1 Then Exit Sub
            col_dongia = getColconfig(dtImport, "dongia")
            If col_dongia = -1 Then Exit Sub
            col_CKHH = getColconfig(dtImport, "CKHH")
            If col_CKHH = -1 Then Exit Sub
            col_TienCKHH = getColconfig(dtImport, "TienCKHH")
            If col_TienCKHH = -1 Then Exit Sub
            col_note = getColconfig(dtImport, "NoteHH")
            If col_note = -1 Then Exit Sub


            ' The sheet is loaded only after all column indices are known, so a bad config never
            ' opens the workbook.
            Dim dtExcel As DataTable = ImportExcel() ' lay du lieu tu file excel

            If dtExcel Is Nothing Then Exit Sub '' check : neu procedure ko tra ve du lieu, thoat o day

            ' The receipt-number column's name is kept because the second pass filters dtExcel
            ' with a Select expression, which needs a column name, not an index.
            Dim strP As String = dtExcel.Columns(Sophieu).ColumnName
            ' Holds one row per receipt number. The Double columns convert the sheet's discount
            ' and VAT cells on assignment, so a value that cannot be converted throws and the
            ' outer Catch ends the import.
            Dim tbClone As New DataTable
            tbClone.Columns.Add("Sophieu")
            tbClone.Columns.Add("NgayNhap", GetType(Date))
            tbClone.Columns.Add("MaNCC")

            tbClone.Columns.Add("ObjID")
            tbClone.Columns.Add("f_Dis", GetType(Double))
            tbClone.Columns.Add("m_Dis", GetType(Double))
            tbClone.Columns.Add("f_VAT", GetType(Double))
            tbClone.Columns.Add("EmpID")
            tbClone.Columns.Add("StoID")
            tbClone.Columns.Add("Note")

            Dim Rec() As DataRow = Nothing
            ' Row tracks the spreadsheet row number shown in messages. It starts at 2 so the first
            ' data row after the header reads as row 2, and it is advanced on every path,
            ' including skips.
            Dim Row As Integer = 2
            For Each r As DataRow In dtExcel.Rows
                ' Rows with no receipt number are skipped without a message.
                If r(Sophieu).ToString = "" Then
                    Row += 1
                    GoTo NextStep
                End If
                '' cp du lieu mau

                Dim MaNCC As String = ""
                ' The supplier code must resolve through bObject.getCode; an empty result rejects
                ' the row. Rejection only blocks this row from creating the header. A later row
                ' with the same number can still create it, and in the second pass this row's
                ' product line is still imported.
                If r(MaDT).ToString <> "" Then
                    MaNCC = bObject.getCode(r(MaDT).ToString)
                    If MaNCC = "" Then
                        ShowMsg("Mã nhà cung cấp '" + (r(MaDT).ToString + "' tại dòng (" + Row.ToString + ") không tồn tại trong hệ thống !"), strInfo)
                        Row += 1
                        GoTo NextStep
                    End If
                Else
                    ShowMsg("Mã nhà cung cấp tại dòng (" + Row.ToString + ") chưa nhập !", strInfo)
                    Row += 1
                    GoTo NextStep
                End If

                Dim sEmp As String = ""

                ' The staff name is optional. When no staff member matches, sEmp stays empty, and
                ' the form keeps whatever employee it already shows.
                Dim tbEmp As DataTable = cboEmployee.DataSource
                If Not tbEmp Is Nothing AndAlso r(k_NVien).ToString <> "" Then
                    ' Staff are matched by a name substring, and the first hit wins. A blank cell
                    ' is not searched, so no staff member is taken from it. Quotes are doubled so
                    ' a name cannot break the filter expression.
                    Dim RecEmp() As DataRow = tbEmp.Select("s_Name like '%" & r(k_NVien).ToString.Replace("'", "''") & "%'")
                    If RecEmp.Length <> 0 Then
                        sEmp = IsNull(RecEmp(0)("s_ID"), "")
                    End If
                End If

                Dim sStore As String = ""
                ' A blank store name rejects the row. A name that matches no store is not an
                ' error; sStore just stays empty.
                If r(k_kho).ToString <> "" Then
                    Dim tbStore As DataTable = cboStore.DataSource
                    If Not tbStore Is Nothing Then
                        Dim RecStore() As DataRow = tbStore.Select("s_Name like '%" & r(k_kho).ToString.Replace("'", "''") & "%'")
                        If RecStore.Length <> 0 Then
                            sStore = IsNull(RecStore(0)("s_ID"), "")
                        End If
                    End If
                Else
                    ShowMsg("Tên kho hàng nhập tại dòng (" + Row.ToString + ") không được trống !", strInfo)
                    Row += 1
                    GoTo NextStep
                End If

                ' Only the first accepted row for a receipt number creates its header. For
                ' example, with rows 2, 3 and 4 all numbered PN01, row 2's date, supplier,
                ' discounts and note are used, and rows 3 and 4 only add product lines later.
                Rec = tbClone.Select("Sophieu='" + r(Sophieu).ToString.Replace("'", "''") + "'")
                If Rec.Length = 0 Then
                    Dim newE As DataRow = tbClone.NewRow
                    newE("Sophieu") = r(Sophieu).ToString
                    ' Formatting to a date string and parsing it back drops the time of day when
                    ' the cell holds a date and time.
                    newE("NgayNhap") = CDate(Format(r(NgayNhap), "yyyy-MM-dd"))
                    newE("MaNCC") = r(MaDT)
                    newE("ObjID") = MaNCC
                    newE("f_Dis") = r(k_CK)
                    newE("m_Dis") = r(k_TienCK)
                    newE("f_VAT") = r(k_VAT)
                    newE("EmpID") = sEmp
                    newE("StoID") = sStore
                    newE("Note") = r(k_note)
                    tbClone.Rows.Add(newE)
                End If
                Row += 1
NextStep:
            Next

            ' Replaces a Nothing group value with an empty string before the receipts are filled
            ' in.
            If CboObjectGroup.Value Is Nothing OrElse CboObjectGroup.Value = "" Then
                CboObjectGroup.Value = ""
            End If
            ' Second pass. Row is reset, but each line below recomputes it from the sheet index.
            Row = 2
            ' Cleared in Finally, so it resets even when a failed save or an exception leaves the
            ' loop early.
            isMultiImport = True
            For Each rw As DataRow In tbClone.Rows
                Dim sAddress As String = ""
                ' Each receipt is entered through the same controls a user would fill, then
                ' totalled and saved by SubTotal and SAVE.
                txtChar.Text = rw("Sophieu").ToString
                cboObject.Value = rw("ObjID").ToString
                dtImportDate.Value = CDate(rw("NgayNhap"))

                If Not IsDBNull(rw("Note")) Then
                    txtNote.Text = rw("Note").ToString
                End If
                ' Empty staff or store IDs leave the combo's current selection unchanged.
                If rw("EmpID") <> "" Then cboEmployee.Value = rw("EmpID")
                If rw("StoID") <> "" Then cboStore.Value = rw("StoID")
                ' A VAT of zero or DBNull is ignored. Otherwise iKeyTax is set to 1 before cboTax
                ' receives the rate.
                If Not IsDBNull(rw("f_VAT")) Then
                    If rw("f_VAT") <> 0 Then
                        iKeyTax = 1
                        cboTax.Value = rw("f_VAT")
                    End If
                End If

                ' When both a percent discount and a money discount are non-zero, both boxes are
                ' filled, and iLock ends at 2 because the money discount is checked last. With
                ' f_Dis 5 and m_Dis 10000, iLock becomes 1, then 2.
                If Not IsDBNull(rw("f_Dis")) Then
                    If rw("f_Dis") <> 0 Then
                        txtPercent.Text = rw("f_Dis")
                        iLock = 1
                    End If
                End If

                If Not IsDBNull(rw("m_Dis")) Then
                    If rw("m_Dis") <> 0 Then
                        txtMPercent.Text = rw("m_Dis")
                        iLock = 2
                    End If
                End If

                ' Picks every sheet row with this receipt number, including rows whose header
                ' check failed in the first pass. The column name is bracketed and quotes are
                ' doubled so the filter stays valid.
                Dim oRec1() As DataRow = dtExcel.Select("[" + strP + "]='" + rw("Sophieu").ToString.Replace("'", "''") + "'")

                For Each rHang As DataRow In oRec1
                    ' Converts the row's index back to its sheet row number for messages. Index 0
                    ' gives row 2.
                    Row = dtExcel.Rows.IndexOf(rHang) + 2
                    Dim r_NewID As String = ""
                    If rHang(MaHang).ToString <> "" Then
                        ' The product code must resolve through clsPro.getID. An unknown or blank
                        ' code skips only this line; the receipt is still saved without it.
                        r_NewID = clsPro.getID(rHang(MaHang).ToString, "")
                        If r_NewID = "" Then
                            ShowMsg("Mã hàng '" + (rHang(MaHang).ToString + "' tại dòng (" + Row.ToString + ") chưa được định nghĩa trong hệ thống !"), strInfo)
                            Row += 1
                            GoTo NextStep1
                        End If
                    Else
                        ShowMsg("Thông tin hàng hóa tại dòng (" + Row.ToString + ") chưa có !", strInfo)
                        Row += 1
                        GoTo NextStep1
                    End If


                    Dim rHangName As String = rHang(col_dvt).ToString

                    Dim rHangSL As Double = 0
                    ' Quantity must be present and numeric. A blank cell and a non-numeric cell
                    ' each skip the line with their own message.
                    If Not IsDBNull(rHang(col_slg)) AndAlso IsNumeric(rHang(col_slg)) Then
                        rHangSL = CDbl(rHang(col_slg))
                    Else
                        If rHang(col_slg).ToString = "" Then
                            ShowMsg("Mặt hàng tại dòng (" + Row.ToString + ") chưa nhập số lượng !", strInfo)
                            Row += 1
                            GoTo NextStep1
                        ElseIf Not IsNumeric(rHang(col_slg)) Then
                            ShowMsg("Mặt hàng tại dòng (" + Row.ToString + ") số lượng cần nhập kiểu số !", strInfo)
                            Row += 1
                            GoTo NextStep1
                        End If

                    End If
                    ' A blank or non-numeric price is passed as -1, which keeps it apart from a
                    ' real zero price.
                    Dim rHangPrice As Double = -1
                    If Not IsDBNull(rHang(col_dongia)) AndAlso IsNumeric(rHang(col_dongia)) Then
                        rHangPrice = CDbl(rHang(col_dongia))
                    End If

                    ' Line discounts default to 0 when the cell is blank or not numeric.
                    Dim rHangPercent As Double = 0
                    If Not IsDBNull(rHang(col_CKHH)) AndAlso IsNumeric(rHang(col_CKHH)) Then
                        rHangPercent = rHang(col_CKHH)
                    End If
                    Dim rHangMPercent As Double = 0
                    If Not IsDBNull(rHang(col_TienCKHH)) AndAlso IsNumeric(rHang(col_TienCKHH)) Then
                        rHangMPercent = rHang(col_TienCKHH)
                    End If
                    Dim rHangNote As String = rHang(col_note).ToString
                    ' The unit text from the Dvt column is passed as-is; it is not checked against
                    ' any list here.
                    AddProduct(r_NewID, rHangSL, rHangPrice, False, False, rHangName, rHangPercent, rHangMPercent, rHangNote, True)

                    Row += 1
NextStep1:

                Next

                ' Totals are recomputed after all lines are added and before saving.
                SubTotal()
                ' A failed save stops the whole import. Receipts saved earlier remain, and later
                ' receipt numbers are not attempted.
                If Not SAVE() Then Exit Sub
                ShowMsgInfo("Import OK phiếu nhập có số chứng từ '" + rw("Sophieu").ToString + "'", strInfo)
                ' Resets the form so the next receipt starts without the previous lines.
                ClearInfo()
            Next
        Catch ex As Exception
            ' Any exception, such as a cell that fails Date or Double conversion, ends the import
            ' with its message.
            ShowMsg(ex.Message, strInfo)
        Finally
            isMultiImport = False
        End Try

    End Sub

#End Region


#Region "Các sự kiện"


    ''' <summary>
    ''' Prints one copy of the import report for receipt sIDOld straight to the printer. Page range
    ''' 0 to 0 prints all pages. Data rows are bound only when f_SecGiamua is False; otherwise only
    ''' the parameters are set. The report is closed and disposed after printing.
    ''' </summary>
    Private Sub ShowReport()
        Dim clsR As New ClsReport
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        rpt = clsR.InitReport(Application.StartupPath & "\Reports\NghiepVu\Muahang\PhieuNhap\rptImport.rpt", True)
        If Not f_SecGiamua Then
            Dim Tb As DataSet = b.getinfoPrint(sIDOld, False)
            If Not Tb Is Nothing Then
                rpt.SetDataSource(Tb)
            End If
        End If
        clsR.SetParameter(rpt, m_CompanyName.ToUpper, m_CompanyAddress, mbc.s_SysCur.ToUpper, mbc.i_FormatCur, sIDOld.Trim, mbc.i_FormatNum)
        rpt.PrintToPrinter(1, False, 0, 0)
        rpt.Close()
        rpt.Dispose()
    End Sub

    ''' <summary>
    ''' When stock checking is on, a saved receipt that fails checkImportTrans only triggers a
    ''' warning and is not blocked. Save and save-and-print are then enabled and Edit is disabled.
    ''' </summary>
    Private Sub EditNumber()
        Dim r As String = ""
        If txtSID.Text <> "" Then
            If m_CheckInstock Then
                If Not b.checkImportTrans(txtSID.Text) Then
                    ShowMsgMultiLang("Phiếu nhập hàng đã phát sinh chuyển kho! Cẩn thận khi hiệu chỉnh!", 1100)
                End If
            End If
        End If

        tbManager.Tools("btnSave").SharedProps.Enabled = True
        tbManager.Tools("btnEdit").SharedProps.Enabled = False
        tbManager.Tools("btnsaveprint").SharedProps.Enabled = True
    End Sub

#Region "Add New"

    ''' <summary>
    ''' The dialog returns the chosen group ID, or an empty string. The group list is reloaded only
    ''' if that ID is missing from the current list, and it is reloaded anyway when nothing is
    ''' chosen.
    ''' </summary>
    Private Sub LinkGroupObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkGroupObject.Click
        Dim frm As New FrmObjectGroup
        frm.tbManager.Visible = False
        Dim oID As String = frm.ShowDialog(True)
        If oID <> "" Then
            Dim tb As DataTable = CboObjectGroup.DataSource
            Dim Rec() As DataRow = tb.Select("s_ID='" + oID.Replace("'", "''") + "'")
            If Rec.Length = 0 Then
                LoadObjectGroup()
            End If
            CboObjectGroup.Value = oID
        Else
            LoadObjectGroup()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the supplier combo: it is re-bound from b.getListObject only when the
    ''' returned ID is not already listed, or when the dialog returns nothing.
    ''' </summary>
    Private Sub LinkObject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkObject.LinkClicked
        Dim frm As New FrmObject
        Dim nID As String = frm.ShowDialog(True, 2)
        If nID <> "" Then
            Dim tb As DataTable = cboObject.DataSource
            Dim Rec() As DataRow = tb.Select("s_ID='" + nID.Replace("'", "''") + "'")
            If Rec.Length = 0 Then
                cboObject.DataSource = b.getListObject
            End If
            cboObject.Value = nID
        Else
            cboObject.DataSource = b.getListObject
        End If
    End Sub

    ''' <summary>
    ''' The combo is refreshed only when the employee dialog returns an ID.
    ''' </summary>
    Private Sub LinkEmployee_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmployee.LinkClicked
        Dim frm As New FrmEmployee
        Dim nID As String = frm.ShowDialog(True, False)
        If nID <> "" Then
            FillEmployee(cboEmployee, nID)
        End If
    End Sub

    ''' <summary>
    ''' Same reload-if-missing pattern as the supplier link, applied to payment terms.
    ''' </summary>
    Private Sub LinkPaymentTerm_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPaymentTerm.LinkClicked
        Dim frm As New FrmPaymentTerm
        Dim nID As String = frm.ShowDialog(True)
        If nID <> "" Then
            Dim tb As DataRow() = CType(cboPaymentTerm.DataSource, DataTable).Select("s_ID='" + nID.Replace("'", "''") + "'")
            If tb.Length = 0 Then
                cboPaymentTerm.DataSource = b.getListPaymentTerm
            End If
            cboPaymentTerm.Value = nID
        Else
            cboPaymentTerm.DataSource = b.getListPaymentTerm
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Whatever the head-office dialog returns is handed straight to LoadInfoFromHQ; nothing is
    ''' checked here.
    ''' </summary>
    Private Sub lnkDownloadFromHQ_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDownloadFromHQ.LinkClicked
        Dim frm As New frmListTransHQ(True)
        Dim Tbbill As DataSet = frm.ShowDialog(frmListTransHQ.Func.nhapmuahang)
        LoadInfoFromHQ(Tbbill, False)
    End Sub

    Private Sub txtNote_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.Leave
        ' Only when the note equals this fixed identifier is it echoed in a message box. Any other
        ' text passes without action.
        If txtNote.Text = "76A4A73B-D474-467B-887A-4E203D15D791" Then
            ShowMsg("76A4A73B-D474-467B-887A-4E203D15D791", "")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter moves along a fixed chain: txtNumID, txtDateID, dtImportDate, txtInvoice,
    ''' txtSymbolInvoice, cboObject, then txtChar or txtBarcode, then cboEmployee, cboPaymentTerm
    ''' and cboStore.
    ''' </summary>
    Private Sub txtNumID_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtDateID.Focus()
        End If
    End Sub

    Private Sub txtDateID_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyUp
        If e.KeyCode = Keys.Enter Then
            dtImportDate.Focus()
        End If
    End Sub

    Private Sub dtImportDate_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtImportDate.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtInvoice.Focus()
        End If
    End Sub

    Private Sub txtInvoice_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvoice.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtSymbolInvoice.Focus()
        End If
    End Sub

    Private Sub txtSymbolInvoice_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSymbolInvoice.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboObject.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Tab only closes an open dropdown. Enter closes it and moves focus by i_keyEnter: 0 goes to
    ''' txtChar, 1 goes to txtBarcode, and any other value stays put. Every other key opens the list
    ''' and re-filters it, except the arrow keys, which are left alone so they can move through the
    ''' list.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        If e.KeyCode = Keys.Tab Then
            If cboObject.IsDroppedDown Then
                cboObject.ToggleDropdown()
            End If
        Else
            Dim cbo As UltraCombo = CType(sender, UltraCombo)
            If e.KeyCode = Keys.Enter Then
                If cboObject.IsDroppedDown Then
                    cboObject.ToggleDropdown()
                End If
                Select Case i_keyEnter
                    Case 0 : txtChar.Focus()
                    Case 1 : txtBarcode.Focus()
                End Select
            Else
                If Not cboObject.IsDroppedDown Then
                    cboObject.ToggleDropdown()
                End If
                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete : FilterOwnerCombo(cbo, "")
                    Case Keys.Escape
                        cboObject.Text = ""
                        FilterOwnerCombo(cbo, "")
                    Case Keys.Up, Keys.Down, Keys.Left, Keys.Right 'Duong mui ten
                    Case Else
                        FilterOwnerCombo(cbo, "")
                End Select
            End If
        End If

    End Sub

    Private Sub txtChar_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChar.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboEmployee.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to payment terms without closing the dropdown. Every other non-arrow key opens
    ''' the list and re-filters it with the expression "dt_Holidays is null"; Escape also clears the
    ''' typed text first.
    ''' </summary>
    Private Sub cboEmployee_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        If e.KeyCode = Keys.Enter Then
            cboPaymentTerm.Focus()
        Else
            If Not cboEmployee.IsDroppedDown Then
                cboEmployee.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete : FilterOwnerCombo(cbo, "dt_Holidays is null") '' xoa
                Case Keys.Escape
                    cboEmployee.Text = ""
                    FilterOwnerCombo(cbo, "dt_Holidays is null")
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right 'Duong mui ten
                Case Else
                    FilterOwnerCombo(cbo, "dt_Holidays is null")
            End Select
        End If
    End Sub
    Private Sub cboPaymentTerm_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPaymentTerm.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboStore.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the product-code cell sends focus to the barcode box.
    ''' </summary>
    Private Sub RProductID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtBarcode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the product-name cell also sends focus to the barcode box.
    ''' </summary>
    Private Sub RProductName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtBarcode.Focus()
        End If
    End Sub

#End Region


End Class
