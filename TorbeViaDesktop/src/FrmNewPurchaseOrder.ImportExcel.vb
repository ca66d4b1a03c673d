' Keyboard, focus and value handlers for the purchase order form's entry controls, plus two
' spreadsheet import routines. ImportOrderExcel adds product lines from a sheet to the order
' currently on the form. ImportMulti reads a column map from an XML file and groups sheet rows by
' document number. For each document it fills the header controls, adds its lines through
' AddProduct, then calls SubTotal, Save and ClearInfo(0) in that order. The handlers share form
' state such as ff, m_isTrackPurchaseOrder and m_oldStateID.
Imports System.Drawing.Printing
Imports TorbeVia.Barcode
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Office.Interop
Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    Private Sub txtEndTotal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEndTotal.KeyDown

    End Sub

    ''' <summary>
    ''' Enter (13) is never passed to the helper and never suppressed here. Any other key goes
    ''' through clsu.UltraTextBox_KeyPress, and if KeyAscii is 0 afterwards the keystroke is marked
    ''' handled and discarded.
    ''' </summary>
    Private Sub txtEndTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEndTotal.KeyPress

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtEndTotal)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If

    End Sub
    Private Sub txtEndTotal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndTotal.ValueChanged

    End Sub
    Private Sub txtQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.Leave
        ' A blank quantity becomes 1 before formatting, so leaving the box never leaves it empty.
        If txtQuantity.Text = "" Then
            txtQuantity.Text = "1"
        End If
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtQuantity)
    End Sub
    Private Sub txtDateID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtOrderDate.Focus()
        End If
    End Sub

    Private Sub chFinish_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chFinish.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboEmployee.Focus()
        End If
    End Sub

    Private Sub txtQuantity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtQuantity)
    End Sub

    ''' <summary>
    ''' A new order is one where txtSID is blank. With tracking on, checking Finish on a new order
    ''' is always reverted with message 558. On an existing order, the check stays only when
    ''' m_oldStateID is 1. With tracking off, the box is never reverted.
    ''' </summary>
    Private Sub chFinish_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFinish.CheckedChanged
        If txtSID.Text = "" Then
            If m_isTrackPurchaseOrder Then
                If chFinish.Checked = True Then
                    ShowMsgMultiLang(
              "Đơn đặt hàng đang ở trạng thái đang đặt hàng nên chưa hoàn thành !", 558)
                    chFinish.Checked = False
                End If
            End If
        Else
            If m_isTrackPurchaseOrder Then
                If chFinish.Checked = True Then
                    If m_oldStateID <> 1 Then
                        ShowMsgMultiLang(
                 "Đơn đặt hàng đang ở trạng thái đang đặt hàng nên chưa hoàn thành !", 558)
                        chFinish.Checked = False
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Both find boxes share this handler. Selecting the existing text means the next keystroke
    ''' replaces the old query instead of appending to it.
    ''' </summary>
    Private Sub txtFind_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.Enter, txtFind2.Enter
        Dim tbx As Infragistics.Win.UltraWinEditors.UltraTextEditor
        tbx = CType(sender, UltraTextEditor)
        If tbx.Text <> "" Then
            tbx.SelectAll()
        End If

    End Sub
    ''' <summary>
    ''' Up and Down both move focus into the product grid. Enter adds products through
    ''' AddMultiProduct(False) only when the box has text and the filtered grid has at least one
    ''' row.
    ''' </summary>
    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind1.KeyDown, txtFind2.KeyDown
        Dim tbx As Infragistics.Win.UltraWinEditors.UltraTextEditor
        tbx = CType(sender, UltraTextEditor)
        Select Case e.KeyCode
            Case Keys.Down
                GridProduct.Focus()
            Case Keys.Up
                GridProduct.Focus()
            Case Keys.Enter
                If tbx.Text <> "" Then
                    If GridProduct.Rows.Count > 0 Then
                        AddMultiProduct(False)
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The product list is filtered again on every edit of either find box.
    ''' </summary>
    Private Sub txtFind_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.ValueChanged, txtFind2.ValueChanged
        FilterProduct()
    End Sub

    ''' <summary>
    ''' When ff is True, the first attempt to open tab "004" is bounced back to "001" and ff is
    ''' cleared, so a second attempt succeeds. Selecting "001", including the bounce itself, also
    ''' clears ff.
    ''' </summary>
    Private Sub UltraTabControl2_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl2.SelectedTabChanged
        Dim m_key As String = e.Tab.Key
        If m_key = "004" And ff Then
            UltraTabControl2.Tabs("001").Selected = True
            ff = False
        End If
        If m_key = "001" Then
            ff = False
        End If
    End Sub
    ''' <summary>
    ''' Column 0 holds the product code and column 1 is never read. Column 2 is the quantity,
    ''' defaulting to 0. Column 3 fills the AddProduct argument that ImportMulti fills with the unit
    ''' price, defaulting to -1. Columns 4 to 7 supply the two discounts and two text values. Any
    ''' column beyond the sheet's width keeps its default.
    ''' </summary>
    Private Sub ImportOrderExcel(ByVal tb As DataTable)
        ' bb makes the first unknown code prompt the user. Yes clears bb, so later unknown codes
        ' are skipped silently. No stops the loop.
        Dim bb As Boolean = True
        ' r counts every row, blank ones included, and reports the first data row as 2.
        Dim r As Integer = 2
        For Each ro As DataRow In tb.Rows
            Dim s_Code As String = ro(0).ToString
            If s_Code <> "" Then
                Dim s_ID As String = bPro.getCode(s_Code, "")
                If s_ID = "" Then
                    If bb = True Then
                        If ShowMsgYesNo("Mã hàng '" & s_Code & "' dòng(" & r.ToString & ") trong file excel chưa được định nghĩa" & vbCrLf & "Chọn YES để tiếp tục(Bỏ qua dòng không hợp lệ)" & vbCrLf & "Chọn NO dừng lại để kiểm tra", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                            bb = False
                        Else
                            ' Leaving the loop still reaches SubTotal, so lines added before the
                            ' stop stay on the order and are totalled.
                            Exit For
                        End If

                    Else
                        Continue For
                    End If
                Else
                    Dim _m_Num As Double = 0
                    ' Column count is checked before indexing, so a sheet with only a code column
                    ' still imports with a quantity of 0.
                    If tb.Columns.Count > 2 AndAlso Not IsDBNull(ro(2)) AndAlso IsNumeric(ro(2)) Then _m_Num = ro(2)
                    Dim _f_Dis As Double = -1
                    If tb.Columns.Count > 3 Then
                        If Not IsDBNull(ro(3)) AndAlso IsNumeric(ro(3)) Then _f_Dis = ro(3)
                    End If
                    Dim _m_Note As String = ""
                    If tb.Columns.Count > 4 Then
                        _m_Note = ro(4).ToString
                    End If
                    Dim _m_Dis As Double = 0
                    If tb.Columns.Count > 5 Then
                        If Not IsDBNull(ro(5)) AndAlso IsNumeric(ro(5)) Then _m_Dis = ro(5)
                    End If
                    Dim _m_Dis2 As Double = 0
                    If tb.Columns.Count > 6 Then
                        If Not IsDBNull(ro(6)) AndAlso IsNumeric(ro(6)) Then _m_Dis2 = ro(6)
                    End If
                    Dim _s_Note2 As String = ""
                    If tb.Columns.Count > 7 Then
                        _s_Note2 = ro(7).ToString
                    End If
                    AddProduct(s_ID, _m_Num, _f_Dis, False, False, _m_Dis, _m_Dis2, _m_Note, _s_Note2, True, 0)
                End If
            End If
            r = r + 1
        Next
        SubTotal()
    End Sub
    Private Sub ImportMulti()
        Try
            ' The column map is the first table of this XML file under the application's startup
            ' folder. A missing file or an empty table ends the import with a message.
            Dim tmp As String = Application.StartupPath & "\FormImport\PhieuXuat.xml"
            If Not IO.File.Exists(tmp) Then
                ShowMsg("Không tìm thấy đường dẫn file(" & tmp & ")", "Thông báo")
                Exit Sub
            End If
            Dim tb As DataTable
            Dim ds As New DataSet
            ds.ReadXml(tmp)
            Dim tb1 As DataTable = ds.Tables(0)
            If tb1.Rows.Count = 0 Then
                ShowMsg("File cấu hình không có thông tin", "Thông báo")
                Exit Sub
            End If

            Dim iCol_sophieu, iCol_ngayxuat, iCol_madt, iCol_c_k, iCol_m_dis, iCol_vat, iCol_nv, iCol_note, iCol_mahang, iCol_slg, iCol_Dvt, iCol_dg, iCol_ckhh, iCol_tienKhck, iCol_noteHH As Integer
            ' Every field must map to a column. A -1 from getColconfig for any of the fifteen
            ' fields ends the import with no further message from this method.
            iCol_sophieu = getColconfig(tb1, "Sophieu") : If iCol_sophieu = -1 Then Exit Sub
            iCol_ngayxuat = getColconfig(tb1, "Ngay") : If iCol_ngayxuat = -1 Then Exit Sub
            iCol_madt = getColconfig(tb1, "MaDT") : If iCol_madt = -1 Then Exit Sub
            iCol_c_k = getColconfig(tb1, "CK") : If iCol_c_k = -1 Then Exit Sub
            iCol_m_dis = getColconfig(tb1, "TienCK") : If iCol_m_dis = -1 Then Exit Sub
            iCol_vat = getColconfig(tb1, "VAT") : If iCol_vat = -1 Then Exit Sub
            iCol_nv = getColconfig(tb1, "NVien") : If iCol_nv = -1 Then Exit Sub
            iCol_note = getColconfig(tb1, "Note") : If iCol_note = -1 Then Exit Sub
            iCol_mahang = getColconfig(tb1, "Mahang") : If iCol_mahang = -1 Then Exit Sub
            iCol_slg = getColconfig(tb1, "slg") : If iCol_slg = -1 Then Exit Sub
            iCol_Dvt = getColconfig(tb1, "Dvt") : If iCol_Dvt = -1 Then Exit Sub
            iCol_dg = getColconfig(tb1, "dongia") : If iCol_dg = -1 Then Exit Sub
            iCol_ckhh = getColconfig(tb1, "CKHH") : If iCol_ckhh = -1 Then Exit Sub
            iCol_tienKhck = getColconfig(tb1, "TienCKHH") : If iCol_tienKhck = -1 Then Exit Sub
            iCol_noteHH = getColconfig(tb1, "NoteHH") : If iCol_noteHH = -1 Then Exit Sub

            tb = ImportExcel()
            ' The import ends without a message when ImportExcel returns Nothing.
            If tb Is Nothing Then Exit Sub
            ' The document-number column's name is kept for the bracketed filter expression used
            ' in the second pass.
            Dim s_Column As String = tb.Columns.Item(iCol_sophieu).ColumnName
            ' tbTmp holds one header row per distinct document number. The header is taken from
            ' the first sheet row with that number whose customer code resolves. Later rows with
            ' the same number contribute only product lines.
            Dim tbTmp As DataTable = New DataTable
            tbTmp.Columns.Add("Sophieu")
            tbTmp.Columns.Add("NgayXuat", GetType(Date))
            tbTmp.Columns.Add("MaKH")
            tbTmp.Columns.Add("ObjID")
            tbTmp.Columns.Add("f_Dis", GetType(Double))
            tbTmp.Columns.Add("m_Dis", GetType(Double))
            tbTmp.Columns.Add("f_VAT", GetType(Double))
            tbTmp.Columns.Add("EmpID")
            tbTmp.Columns.Add("StoID")
            tbTmp.Columns.Add("Note")
            Dim rsearch() As DataRow
            rsearch = Nothing
            Dim r As Integer = 2
            For Each rw As DataRow In tb.Rows
                ' Rows without a document number are skipped silently here and are never picked up
                ' by the second pass.
                If rw(iCol_sophieu).ToString = "" Then
                    r = r + 1
                    Continue For
                Else
                    Dim s_obj As String = "" 'Mã khách hàng
                    If rw(iCol_madt).ToString <> "" Then
                        s_obj = bObject.getCode(rw(iCol_madt).ToString)
                        If s_obj = "" Then
                            ShowMsg("Mã khách hàng '" & rw(iCol_madt).ToString & "' tại dòng (" & r.ToString & ") không tồn tại trong hệ thống !", "Thông báo")
                            r = r + 1
                            ' A row whose customer code is missing or unknown creates no header.
                            ' Its product lines are still imported if another row with the same
                            ' number creates one.
                            Continue For
                        End If
                    Else
                        ShowMsg("Mã khách hàng tại dòng (" & r.ToString & ") chưa nhập !", "Thông báo")
                        r = r + 1
                        Continue For
                    End If

                    Dim s_nvID As String = "" 'id nhân viên
                    Dim tbSt1 As DataTable = cboEmployee.DataSource
                    If Not tbSt1 Is Nothing AndAlso rw(iCol_nv).ToString <> "" Then
                        ' Employee is matched by name substring, and the first hit wins. A blank
                        ' name cell is not searched, so no employee is taken from it.
                        Dim rr() As DataRow = tbSt1.Select("s_Name like '%" & rw(iCol_nv).ToString.Replace("'", "''") & "%'")
                        If Not rr.Length = 0 Then
                            s_nvID = IsNull(rr(0)("s_ID"), "")
                        End If
                    End If
                    ' Apostrophes are doubled so a document number containing one does not break
                    ' the filter expression.
                    rsearch = tbTmp.Select("Sophieu='" & rw(iCol_sophieu).ToString.Replace("'", "''") & "'")
                    If rsearch.Length = 0 Then
                        Dim rNew As DataRow = tbTmp.NewRow
                        rNew("Sophieu") = rw(iCol_sophieu).ToString
                        ' Formatting to yyyy-MM-dd and parsing back drops any time of day from the
                        ' cell.
                        rNew("NgayXuat") = CDate(Format(rw(iCol_ngayxuat), "yyyy-MM-dd"))
                        rNew("MaKH") = rw(iCol_madt)
                        rNew("ObjID") = s_obj
                        rNew("f_Dis") = rw(iCol_c_k)
                        rNew("m_Dis") = rw(iCol_m_dis)
                        rNew("f_VAT") = rw(iCol_vat)
                        rNew("EmpID") = s_nvID
                        rNew("Note") = rw(iCol_note)
                        tbTmp.Rows.Add(rNew)
                    End If
                    r = r + 1
                End If
            Next

            ' The object group is set to "-1" once, before any customer is assigned in the loop.
            If CboObjectGroup.Value Is Nothing OrElse CboObjectGroup.Value <> "-1" Then
                CboObjectGroup.Value = "-1"
            End If
            ' In this pass r counts lines in document-grouped order, so messages no longer match
            ' sheet rows. For example, if document A sits on sheet rows 2 and 4 and B on row 3,
            ' A's lines are reported as 2 and 3 and B's line as 4.
            r = 2
            For Each ro As DataRow In tbTmp.Rows
                Dim s_code As String = ""
                txtChar.Text = ro("Sophieu").ToString
                cboObject.Value = ro("ObjID").ToString
                dtOrderDate.Value = CDate(ro("NgayXuat"))
                If Not IsDBNull(ro("Note")) Then
                    txtNote.Text = ro("Note").ToString
                End If
                ' An empty EmpID leaves the employee combo as it was. A zero or null VAT, percent
                ' discount or amount discount likewise leaves its control unchanged.
                If ro("EmpID") <> "" Then
                    cboEmployee.Value = ro("EmpID")
                End If
                If Not IsDBNull(ro("f_VAT")) Then
                    If ro("f_VAT") <> 0 Then
                        ' iKeyTax is set to 1 before cboTax is assigned a nonzero rate.
                        iKeyTax = 1
                        cboTax.Value = ro("f_VAT")
                    End If
                End If
                If Not IsDBNull(ro("f_Dis")) Then
                    If ro("f_Dis") <> 0 Then
                        txtPercent.Text = ro("f_Dis")
                    End If
                End If
                If Not IsDBNull(ro("m_Dis")) Then
                    If ro("m_Dis") <> 0 Then
                        txtMPercent.Text = ro("m_Dis")
                    End If
                End If

                rsearch = tb.Select("[" & s_Column & "]='" & ro("Sophieu").ToString.Replace("'", "''") & "'")
                For Each rw As DataRow In rsearch
                    Dim s_mh As String = ""
                    ' A line with a missing or unknown product code is skipped with a message, and
                    ' the rest of the document still imports.
                    If Not IsDBNull(rw(iCol_mahang)) AndAlso rw(iCol_mahang).ToString.Trim <> "" Then
                        s_mh = bPro.getID(rw(iCol_mahang).ToString, "")
                        If s_mh = "" Then
                            ShowMsg("Mã hàng '" & rw(iCol_mahang).ToString.Trim & "' tại dòng (" & r.ToString & ") chưa được định nghĩa trong hệ thống !", "Thông báo")
                            r = r + 1
                            Continue For
                        End If
                    Else
                        ShowMsg("Thông tin hàng hóa tại dòng (" & r.ToString & ") chưa có !", "Thông báo")
                        r = r + 1
                        Continue For
                    End If
                    Dim s_DVT As String = rw(iCol_Dvt).ToString
                    Dim m_num As Double = 0
                    ' A numeric quantity is used as is. A blank cell or a non-numeric value skips
                    ' the line with a message naming which case applies.
                    If Not IsDBNull(rw(iCol_slg)) AndAlso IsNumeric(rw(iCol_slg)) Then
                        m_num = rw(iCol_slg)
                    ElseIf IsDBNull(rw(iCol_slg)) OrElse rw(iCol_slg).ToString = "" Then
                        ShowMsg("Mặt hàng tại dòng (" & r.ToString & ") chưa nhập số lượng !", "Thông báo")
                        r = r + 1
                        Continue For
                    ElseIf Not IsNumeric(rw(iCol_slg)) Then
                        ShowMsg("Mặt hàng tại dòng (" & r.ToString & ") số lượng cần nhập kiểu số !", "Thông báo")
                        r = r + 1
                        Continue For
                    End If
                    ' The unit price stays -1 when the cell is blank or not numeric.
                    Dim m_Dg As Double = -1
                    If Not IsDBNull(rw(iCol_dg)) AndAlso IsNumeric(rw(iCol_dg)) Then
                        m_Dg = rw(iCol_dg)
                    End If
                    Dim _Dis As Double = 0
                    If Not IsDBNull(rw(iCol_ckhh)) AndAlso IsNumeric(rw(iCol_ckhh)) Then
                        _Dis = rw(iCol_ckhh)
                    End If
                    Dim _Dis2 As Double = 0
                    If Not IsDBNull(rw(iCol_tienKhck)) AndAlso IsNumeric(rw(iCol_tienKhck)) Then
                        _Dis2 = rw(iCol_tienKhck)
                    End If
                    'Note = cột note dưới
                    Dim _Note As String = ""
                    _Note = rw(iCol_noteHH).ToString
                    ' The unit cell fills the eighth AddProduct argument and the NoteHH column
                    ' fills the ninth.
                    AddProduct(s_mh, m_num, m_Dg, False, False, _Dis, _Dis2, s_DVT, _Note, True, 0)
                    r = r + 1
                Next
                ' Totals are recomputed once per document, after all its lines are added. A
                ' document whose lines were all skipped is still saved.
                SubTotal()
                Dim _result As Boolean
                _result = Save()
                ' A failed save stops the whole import. Documents saved before it stay saved, and
                ' the failing one stays on the form.
                If _result = False Then Exit Sub
                ShowMsgInfo("Import OK phiếu xuất có số hóa đơn '" & ro("Sophieu").ToString & "'", "Thông báo")
                ' ClearInfo(0) resets the form so the next document starts empty.
                ClearInfo(0)
            Next

        Catch ex As Exception
            ' Any exception ends the import with its message. Documents already saved are not
            ' undone.
            ShowMsg(ex.Message, "Thông báo")
        End Try

    End Sub
End Class
