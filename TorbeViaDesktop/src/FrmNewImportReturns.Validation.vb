' Validates a return-import voucher before it is saved. CheckProduct walks the detail lines,
' rejects the first whose unit is not listed for its product or whose quantity is zero, and totals
' each product's quantity in base units. CheckOK runs the form-level checks in a fixed order:
' security flag, demo limit, book lock, stock-lock dates, store and permission, voucher number,
' customer, employee, grid lines, per-line return quantities, debt or bank balance, then the final
' total. Every failing check shows a message and returns False at once, often focusing the control
' at fault.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form
#Region "Function "

    ''' <summary>
    ''' Stops at the first invalid detail line and returns False; returns True when every line
    ''' passes, including when the list is empty.
    ''' </summary>
    Private Function CheckProduct(ByVal Arr As IList(Of MPR_ImportDetailReturn)) As Boolean
        Dim i As Integer
        Dim Qtyconvert As Double = 0
        Dim tblPro As DataTable
        Dim dtProduct As DataTable
        Dim dtUnit As DataTable
        tblPro = GridProduct.DataSource

        ' Holds one row per distinct product ID, with f_Quantity summing that product's quantities
        ' converted to base units.
        dtProduct = New DataTable
        dtProduct.Columns.Add("s_Product_ID")
        dtProduct.Columns.Add("s_Product_IDchar")
        dtProduct.Columns.Add("s_Name")
        dtProduct.Columns.Add("f_Quantity")
        For i = 0 To Arr.Count - 1
            Qtyconvert = 0
            Dim obj As MPR_ImportDetailReturn = Arr(i)
            ' The unit list is fetched again for each line, filtered to that line's product.
            dtUnit = bPro.getListUnitImport("", "", obj.s_Product_ID)
            ' Apostrophes are doubled so a quote in an ID or unit cannot break the Select filter
            ' expression; the product ID is trimmed but the unit is not, so a unit with stray
            ' spaces finds no row.
            Dim row() As DataRow = dtUnit.Select("s_Product_ID='" + obj.s_Product_ID.Trim.Replace("'", "''") & "' and s_Unit='" & obj.s_Unit.Replace("'", "''") & "'")

            ' No row for this product and unit pair means the unit is invalid for the product.
            If row.Length = 0 Then

                ShowMsgMultiLang("Đơn vị tính mặt hàng: [" & obj.Product_Name & "] ở dòng thứ: " & obj.i_Ordinal & " không hợp lệ !", 283)
                Return False
            End If
            ' Only an exact zero is rejected here; negative quantities pass this function.
            If obj.f_Quantity = 0 Then
                ShowMsgMultiLang("Số lượng mặt hàng: [" & obj.Product_Name & "] ở dòng thứ: " & obj.i_Ordinal & " không hợp lệ !", 333)
                Return False
            End If

            Dim rowPro() As DataRow

            ' Looks for an existing accumulation row for this product, so repeated lines of one
            ' product merge.
            rowPro = dtProduct.Select("s_Product_ID='" + obj.s_Product_ID.Trim.Replace("'", "''") & "'")
            If rowPro.Length = 0 Then
                row = dtUnit.Select("s_Product_ID='" + obj.s_Product_ID.Trim.Replace("'", "''") & "'")
                If row.Length > 0 Then
                    For Each er As DataRow In row
                        ' Case-insensitive match that trims the stored unit only. Example:
                        ' quantity 3 of a unit whose f_ConvertedQuantity is 12 gives Qtyconvert
                        ' 36; a null factor gives 0.
                        If er("s_Unit").ToString().Trim.ToLower.Replace("'", "''") = obj.s_Unit.ToLower.Replace("'", "''") Then
                            Qtyconvert = obj.f_Quantity * CDbl(IsNull(er("f_ConvertedQuantity"), 0))
                            Exit For
                        End If
                    Next
                End If

                ' First line for this product creates its accumulation row with the converted
                ' quantity.
                Dim rw As DataRow = dtProduct.NewRow
                rw("s_Product_ID") = obj.s_Product_ID
                rw("s_Product_IDchar") = obj.Product_IDchar
                rw("s_Name") = obj.Product_Name
                rw("f_Quantity") = Qtyconvert
                dtProduct.Rows.Add(rw)
            Else

                row = dtUnit.Select("s_Product_ID='" + obj.s_Product_ID.Trim.Replace("'", "''") & "'")
                If row.Length > 0 Then
                    For Each lr As DataRow In row
                        If lr("s_Unit").ToString().Trim.ToLower.Replace("'", "''") = obj.s_Unit.ToLower.Replace("'", "''") Then
                            Qtyconvert = obj.f_Quantity * CDbl(IsNull(lr("f_ConvertedQuantity"), 0))
                            Exit For
                        End If
                    Next
                End If
                ' Later lines of the same product add to the existing total, e.g. 36 plus a 2 × 1
                ' line gives 38.
                rowPro(0)!f_Quantity += Qtyconvert
            End If

        Next
        Return True

    End Function
    ''' <summary>
    ''' Returns True only when every form-level check passes.
    ''' </summary>
    Private Function CheckOK() As Boolean
        ' An empty txtSID selects flag f_SecA, a filled one f_SecE; a False flag ends validation
        ' without any message.
        Dim CheckSec = f_SecA
        If txtSID.Text <> "" Then CheckSec = f_SecE
        If CheckSec = False Then Return False

        Dim m_IDOrder As String

        ' In demo mode the number of vouchers of this type is capped by m_RecordLimit.
        If m_fDemo Then
            If clsp.CheckLimitRecord(BPublic.TypeNumber.PhieuNhapTraNoiBo, m_RecordLimit) Then
                ShowMsg(m_strMsgDemo, m_MsgCaption)
                Return False
            End If
        End If

        If CheckCloseBook() Then
            ShowMsgMultiLang("Người dùng không được cấp quyền sau khi đã khóa sổ!", 361)
            Return False
        End If
        ' The stock lock is checked against the new date and, for an existing voucher, also
        ' against dtOLDDate, so moving a voucher into or out of a locked period is both caught.
        If KiemTraChotHangton("", dtImportDate.Value) Then Return False
        If txtSID.Text <> "" Then
            If KiemTraChotHangton("", dtOLDDate) Then Return False
        End If

        '#Check Object
        If cboStore.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            cboStore.Focus()
            Return False
        End If
        ' An empty value or "-1" counts as no store chosen.
        If cboStore.Value = "" Or cboStore.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            cboStore.Focus()
            Return False
        End If
        '#########################################
        '
        'Phan quyen kho
        Dim f As MFuncRight
        ' Operating on the chosen store requires the R right for the logged-in user.
        f = getPermitStore(m_UIDLogin, CStr(cboStore.Value)) '** load phan quyen
        If Not f.R Then
            ShowMsgMultiLang("Người dùng không được phép thao tác trên kho hàng: [" & cboStore.Text & "]", 969)
            Return False
        End If
        '##################################################
        'check so chung tu
        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtNumID.Focus()
            Return False
        End If

        If txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtDateID.Focus()
            Return False
        End If
        ' The voucher number is the number part and date part joined by a dash; a duplicate may be
        ' replaced by a generated number, and any answer other than Yes, Cancel included, stops
        ' validation.
        Dim strNumID As String = txtNumID.Text & "-" & txtDateID.Text
        If b.CheckDulicate(strNumID, txtSID.Text) Then
            If ShowMsgMultiLangYesNoCancel("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", 305) <> DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            Else
                getNumberID()
            End If
        End If
        'chon khach hang
        If cboObject.Value Is Nothing OrElse cboObject.Value = "" OrElse cboObject.Value = "-1" OrElse cboObject.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn khách hàng!", 972) 'ko so sanh theo ma, neu so sanh thi ma hien thi = 000002
            cboObject.Focus()
            Return False
        End If
        ' neu nhan vien ko tim thay trong he thong thi thong bao cho nguoi dung.
        If cboEmployee.SelectedRow Is Nothing AndAlso cboEmployee.Text <> "" Then
            ' Typed text that matched no employee row is rejected before the value check below.
            ShowMsgMultiLang("Nhân viên không có trong hệ thống!", 1231)
            cboEmployee.Focus()
            Return False
        End If
        ' "", "0" and "-1" all mean no responsible employee.
        If cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If
        ' chọn hàng
        If grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng", 309)
            Return False
        End If
        ' Grid contents are checked by KiemTradulieuHople using these product, quantity, price,
        ' discount and total columns.
        If KiemTradulieuHople(grid, "Product_Name", "f_Quantity", "m_PriceImport", "m_Discount", "f_Discount", "m_Total") = False Then Return False
        m_IDOrder = ""
        ' m_IDOrder stays "" unless the return is tied to an export voucher; it is later passed to
        ' CheckDebtReturn.
        If chSelectOrder.Checked Then
            If cboOrder.Value Is Nothing Then
                ShowMsgMultiLang("Chứng từ xuất: [" & cboOrder.Text & "] không tồn tại!", 1261)
                cboOrder.Focus()
                Return False
            End If
            If cboOrder.Text = "" Then
                ShowMsgMultiLang("Bạn đã check chọn nhập trả theo chứng từ" & vbCrLf & " và bạn chưa chọn chứng từ xuất!", 1263)
                cboOrder.Focus()
                Return False
            End If
            ' A negative day difference means the import date is before the export voucher's
            ' DayMonth; the same day is allowed.
            If DateDiff(DateInterval.Day, CDate(cboOrder.SelectedRow.Cells("DayMonth").Value), Me.dtImportDate.Value) < 0 Then
                ShowMsgMultiLang("Ngày xuất trả phải lớn hơn ngày chứng từ xuất.", 482)
                dtImportDate.Focus()
                Return False
            End If
            m_IDOrder = cboOrder.SelectedRow.Cells("s_ID").Value
        End If

        Dim m_Product_ID As String = ""
        Dim f_SLChuaTra As Double = 0
        '** Tien hanh kiem tra xem',  so luong tra' qua so Luong Con' Phai Tra
        If chSelectOrder.Checked Then
            For Each row As UltraGridRow In grid.Rows
                If row.Cells("f_Quantity").Value <= 0 Then
                    grid.Selected.Rows.Clear()
                    row.Activated = True
                    row.Cells("f_Quantity").Activated = True
                    row.Cells("f_Quantity").Selected = True
                    Dim str1 As String
                    str1 = "Mặt hàng : [" & row.Cells("Product_Name").Value & "] số lượng không hợp lệ !"
                    If m_Lang <> 1 Then str1 = "[" & row.Cells("Product_Name").Value & "]: " & clsLang.getLang(m_Lang, 1237)
                    ShowMsg(str1, m_MsgCaption)
                    Return False
                End If
                ' Return quantity in base units, e.g. 2 units with f_Convert 10 gives 20, compared
                ' with what b.SlgChuatra reports still unreturned for that order line.
                Dim SL_Tra As Double = row.Cells("f_Quantity").Value * row.Cells("f_Convert").Value
                f_SLChuaTra = b.SlgChuatra(txtSID.Text, row.Cells("OrderID").Value.ToString())
                If SL_Tra > f_SLChuaTra Then
                    Dim strMsg As String = "Mặt hàng : [" & row.Cells("Product_Name").Value & "] số lượng trả (" & SL_Tra.ToString() & ") lớn hơn số lượng còn lại(" & f_SLChuaTra.ToString() & ") !"
                    ShowMsg(strMsg, m_MsgCaption)
                    row.Activated = True
                    Return False
                End If
            Next


        Else
            For Each row As UltraGridRow In grid.Rows
                If row.Cells("f_Quantity").Value <= 0 Then
                    grid.Selected.Rows.Clear()
                    row.Activated = True
                    row.Selected = True
                    Dim str1 As String
                    str1 = "Mặt hàng : [" & row.Cells("Product_Name").Value & "] số lượng không hợp lệ !"
                    If m_Lang <> 1 Then str1 = "[" & row.Cells("Product_Name").Value & "]: " & clsLang.getLang(m_Lang, 1237)
                    ShowMsg(str1, m_MsgCaption)
                    Return False
                End If
                ' m_Product_ID is preloaded with m_strFormatNum and passed to CheckProductReturn;
                ' on failure the same variable is shown as the message.
                m_Product_ID = m_strFormatNum
                If Not b.CheckProductReturn(m_Product_ID, txtSID.Text, row.Cells("s_Product_ID").Value, row.Cells("f_Quantity").Value * row.Cells("f_Convert").Value, CStr(cboObject.Value), CDate(dtImportDate.Value), CStr(cboStore.Value), m_b_isCheckBeforeTurnOut) Then
                    ShowMsg(m_Product_ID, m_MsgCaption)
                    Return False
                End If
            Next
        End If
        ' _tiencoc is reset before CheckDebtReturn and then shown as the amount offered to move
        ' into the deposit.
        _tiencoc = 0
        If chkIsDebt.Checked = False Then
            ' An empty total is treated as 0; the user may accept moving the excess over current
            ' debt into a deposit or stop saving.
            If Not b.CheckDebtReturn(txtSID.Text, m_IDOrder, CStr(cboObject.Value), If(txtEndTotal.Text = "", 0R, CDbl(txtEndTotal.Text)), _tiencoc) Then
                Dim msg = "Tiền hàng trả lại lớn hơn tiền công nợ hiện tại" & vbCrLf & "Chuyển số tiền: " & Format(_tiencoc, "#,##0.##") & " vào đặc cọc?"
                If ShowMsgYesNo(msg, "Thông báo") <> Windows.Forms.DialogResult.Yes Then
                    Return False
                End If
            End If
        Else

            If chChuyenkhoan.Checked Then
                ' Empty amount boxes are set to 0 so the CDbl conversions below do not fail.
                If txtchuyenkhoan.Text = "" Then txtchuyenkhoan.Text = 0
                If txttienTTCK.Text = "" Then txttienTTCK.Text = 0
                Dim outcomeM As BOutcome
                outcomeM = New BOutcome
                Dim moneyBK As Double = outcomeM.getMoneyBank(txtSID.Text, cbotaikhoan.SelectedValue)
                Dim rate As Double = getExchangeCurr(cboCurrCK.SelectedValue)
                ' The limit is the account balance times the selected currency's rate, e.g.
                ' balance 100 at rate 25 allows up to 2,500.
                If CDbl(txttienTTCK.Text) > moneyBK * rate Then
                    ShowMsgMultiLang("Tiền chi lớn hơn tiền hiện có trong tài khoản !", 464)
                    txtchuyenkhoan.Focus()
                    Return False
                End If
            End If
        End If
        ' An empty or non-negative total passes; only a negative total is rejected.
        If txtEndTotal.Text = "" OrElse CDbl(txtEndTotal.Text) >= 0 Then
        Else
            ShowMsg("Tổng tiền của phiếu không hợp lệ", "Thông báo")
            Return False
        End If
        Return True
    End Function
#End Region


End Class
