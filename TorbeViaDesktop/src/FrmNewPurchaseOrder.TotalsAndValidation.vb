' Keeps the purchase order detail grid's row numbering and totals in step, and checks the whole
' form before an order is accepted. Removing a row renumbers the remaining details and calls
' SubTotal. SubTotal reformats each line, recomputes its discounted price and total, shows the
' sums, and then hands off to SubTotalVAT_Dis. CheckOK runs its checks in a fixed order and
' returns False at the first one that fails, usually after a message and after focusing the
' control at fault.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors          'Namespace cua EditBox
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    'Đánh cờ user có được thay đổi giá bán thấp hơn giá trong danh mục hàng hóa

#Region "Bỏ đi"
    ''' <summary>
    ''' Moves the focus to the f_Quantity cell of the last row, with its text selected for editing.
    ''' When the grid has no rows, Rows(Count - 1) throws and the empty Catch ignores it.
    ''' </summary>
    Private Sub FocusQuantityGrid()
        Try
            grid.Focus()
            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Selected = True
            ' Edit mode is entered only when the active cell allows it; otherwise the cell is left
            ' selected but not editing.
            If grid.ActiveCell.CanEnterEditMode Then
                grid.PerformAction(UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").SelectAll()
            End If
        Catch ex As Exception

        End Try
    End Sub
    'Sub Xóa 1 hàng trên lưới
    Private Sub RemovePurchaseProduct()
        'Xoa 1 dong trong db object
        Dim row As UltraGridRow = grid.ActiveRow
        If row Is Nothing Then
            Exit Sub
        End If
        ' Rows whose Index is -1 are left alone, just like having no active row.
        If row.Index = -1 Then
            Exit Sub
        End If
        ' Passing False deletes the row without the grid's own confirmation prompt.
        row.Delete(False)
        'Sua thu tu record cua row
        Dim Products As IList(Of MPR_PurchaseOrderDetail) = CType(grid.DataSource, IList(Of MPR_PurchaseOrderDetail))
        Dim product As MPR_PurchaseOrderDetail

        ' Renumbers from 1 so ordinals stay contiguous; deleting the second of three rows leaves
        ' ordinals 1 and 2.
        For i As Integer = 0 To Products.Count - 1
            product = Products.Item(i)
            product.i_Ordinal = i + 1
        Next
        If grid.Rows.Count > 0 Then
            grid.Rows(0).Activated = True
        End If
        ' Totals are recomputed after every removal so the labels match the remaining rows.
        SubTotal()
    End Sub


    ''' <summary>
    ''' Tính tổng thành tiền lưới chi tiết
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SubTotal()
        Dim total As Decimal = 0
        Dim products As IList(Of MPR_PurchaseOrderDetail)
        Dim qty As Double = 0
        ' f_CellUpdate stays False while this method rewrites cell values and is set back to True
        ' only at the end; an exception midway leaves it False.
        f_CellUpdate = False
        UpdateDataGrid(grid)
        products = CType(grid.DataSource, IList(Of MPR_PurchaseOrderDetail))
        If Not products Is Nothing Then
            For Each i As MPR_PurchaseOrderDetail In products
                ' Price and quantity are rounded through their display formats first, so every
                ' later figure uses the rounded values.
                i.m_Price = CDbl(Format(i.m_Price, FormatPrice))
                i.f_Quantity = Format(i.f_Quantity, m_strFormatNum)
                ' Discounts apply in order: the amount discount m_Discount, then the two
                ' percentages. For example, price 100, m_Discount 10, f_Discount 10 and
                ' f_Discount2 5 give 90 * 0.9 * 0.95 = 76.95.
                i.GiasauCK = Format((i.m_Price - i.m_Discount) * (1 - i.f_Discount / 100) * (1 - i.f_Discount2 / 100), FormatPrice)
                ' Without Is_Lamtrongia, the line total uses the unrounded discount chain and is
                ' formatted with FormatTotalRow. With it, quantity is multiplied by the already
                ' rounded GiasauCK. With quantity 3 and the figures above, both give 230.85; they
                ' differ only when GiasauCK's rounding drops digits.
                If Not Is_Lamtrongia Then
                    i.m_Total = CDbl(Format(i.f_Quantity * (i.m_Price - i.m_Discount) * (1 - i.f_Discount / 100) * (1 - i.f_Discount2 / 100), FormatTotalRow))
                Else
                    i.m_Total = i.f_Quantity * i.GiasauCK
                End If

                total += i.m_Total
                ' Quantities are added as entered, whatever their unit, for the unit count label.
                qty += i.f_Quantity
            Next
            ' Refreshing with FireInitializeRow makes the grid redraw the values changed on the
            ' bound objects.
            grid.Rows.Refresh(RefreshRow.FireInitializeRow)
        End If

        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số đơn vị hàng", 1497) & ": " & qty
        txtTotalDiscount.Text = Microsoft.VisualBasic.Format(total, FormatTotal)
        SubTotalVAT_Dis()
        f_CellUpdate = True
    End Sub

#Region "Check Ok"

    ''' <summary>
    ''' Returns True only when every check below passes.
    ''' </summary>
    Private Function CheckOK() As Boolean
        Dim strMsg As String
        Dim err As Integer
        Dim sPO As String
        Dim products As IList(Of MPR_PurchaseOrderDetail)
        Dim dt As DataTable
        Dim rowq() As DataRow
        Dim product As MPR_PurchaseOrderDetail
        ' For an existing order (txtSID filled), the edit right f_SecE replaces f_SecA. Without
        ' the right, the method returns False with no message.
        If txtSID.Text <> "" Then f_SecA = f_SecE
        If Not f_SecA Then Return False

        If m_fDemo Then
            If clsp.CheckLimitRecord(TorbeVia.BLL.BPublic.TypeNumber.DonDatHang, m_RecordLimit) Then
                ShowMsg(m_strMsgDemo, m_MsgCaption)
                Return False
            End If
        End If

        If (txtSID.Text = "") Then
            ' A new order with a deposit above 0 needs permission 32 with its A flag. The deposit
            ' text is compared to 0 by implicit conversion.
            If ((Not txtdatcoc.Text = "") AndAlso txtdatcoc.Text > 0) Then
                If Not getPermitFunc(m_UIDLogin, 32).A Then
                    ShowMsg("Người dùng không được cấp quyền lập phiếu thu", "Thông báo")
                    txtdatcoc.Focus()
                    Return False
                End If

            End If

        End If
        ' An existing order that is already approved, or already has goods issued, cannot be
        ' changed.
        If txtSID.Text <> "" Then
            If b.CheckDuyet(txtSID.Text) Then
                ShowMsg("Đơn hàng đã duyệt", "Thông báo")
                Return False
            Else
                strMsg = ""
                If b.CheckInput(txtSID.Text, strMsg) Then
                    ShowMsg("Đơn hàng đã có xuất hàng(" & strMsg & ")", m_MsgCaption)
                    Return False
                End If
            End If
        End If
        'Kiem tra mo, khoa so
        If CheckCloseBook() Then
            ShowMsgMultiLang("Người dùng không được cấp quyền sau khi đã khóa sổ", 361)
            Return False
        End If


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

        ' The order number is NumID-DateID. If it is a duplicate, Yes regenerates it through
        ' getNumberID; any other answer aborts.
        sPO = txtNumID.Text & "-" & txtDateID.Text
        If b.CheckDulicate(sPO, txtSID.Text) Then
            If ShowMsgMultiLangYesNoCancel("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", 305) <> Windows.Forms.DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            Else
                getNumberID()
            End If
        End If

        ' A positive day difference means the expected issue date is before the order date. Order
        ' on the 10th with issue on the 8th gives 2 and fails; the same day gives 0 and passes.
        err = DateDiff(DateInterval.Day, dtEndDate.Value, dtOrderDate.Value)
        If err > 0 Then
            ShowMsgMultiLang("Ngày dự kiến xuất hàng không được nhỏ hơn ngày đặt hàng!", 554)
            dtEndDate.Focus()
            Return False
        End If
        If cboObject.Value Is Nothing OrElse cboObject.Value = "" OrElse cboObject.Value = "-1" OrElse cboObject.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chọn khách hàng", 460)
            cboObject.Focus()
            Return False
        End If
        If cboEmployee.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If
        ' Empty, "0" and "-1" all count as no employee chosen.
        If cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If
        If cboPaymentTerm.Value Is Nothing Or cboPaymentTerm.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn kỳ hạn thanh toán !", 514)
            cboPaymentTerm.Focus()
            Return False

        End If
        If cboPaymentTerm.Value = "" Then
            ShowMsgMultiLang("Chưa chọn kỳ hạn thanh toán !", 514)
            cboPaymentTerm.Focus()
            Return False

        End If

        ' Pending cell edits are committed before the row count and the row checks.
        grid.UpdateData()

        If grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng", 309)
            Return False
        End If

        If Not KiemTradulieuHople(grid, "Product_Name", "f_Quantity", "m_Price", "m_Discount", "f_Discount", "m_Total") Then
            Return False
        End If

        'Kiem tra du lieu nhap tren grid
        products = CType(grid.DataSource, IList(Of MPR_PurchaseOrderDetail))
        For i As Integer = 0 To products.Count - 1
            product = products.Item(i)
            product.i_Ordinal = i + 1
            dt = bPro.getListUnitSale("", "", products(i).s_Product_ID)
            ' The row's unit must be one of the product's sale units. Single quotes are doubled to
            ' keep the DataTable.Select filter valid.
            rowq = dt.Select("s_Product_ID='" & product.s_Product_ID.ToString.Trim.Replace("'", "''") & "' and s_Unit='" & product.s_Unit.Replace("'", "''") & "'")
            If rowq.Length = 0 Then
                ShowMsgMultiLang("Đơn vị tính mặt hàng: [" & product.Product_Name & "] ở dòng thứ: " & product.i_Ordinal & " không hợp lệ !", 283)
                Return False
            End If
            If product.f_Quantity = 0 Then
                ShowMsgMultiLang("Số lượng mặt hàng: [" & product.Product_Name & "] ở dòng thứ: " & product.i_Ordinal & " không hợp lệ !", 1179)
                Return False
            End If
            ' When mbc.b_Purchase is set, stock at the order date must cover the quantity in base
            ' units. For example, 5 units with f_Convert 12 need 60 in stock.
            If mbc.b_Purchase Then
                Dim sl As Double = SlgHangTonKho("", product.s_Product_ID, "", dtOrderDate.Value)
                If sl < product.f_Quantity * product.f_Convert Then
                    ShowMsgMultiLang("Mặt hàng: [" & product.Product_Name & "] ở dòng thứ: " & product.i_Ordinal & " không đủ số lượng tồn để đặt hàng !", 1178)
                    Return False
                End If
            End If
            ' Unless AllowZero is set, a line total of zero or below is rejected.
            If Not AllowZero Then
                If product.m_Total <= 0 Then
                    ShowMsgMultiLang("Thành tiền mặt hàng: [" & product.Product_Name & "] ở dòng thứ: " & product.i_Ordinal & " không hợp lệ !", 1177)
                    Return False
                End If
            End If
            ' Without IsPriceDown, a price below the product's catalogue m_UnitPrice is rejected.
            If Not IsPriceDown Then
                Dim pInfo As MProduct = bPro.getInfo(product.s_Product_ID, False)
                If product.m_Price < pInfo.m_UnitPrice Then

                    ShowMsg("Mặt hàng '" & product.Product_Name & "' giá bán thấp hơn giá khai báo ở danh mục" & vbCrLf & "Người dùng không được cấp quyền bán giá thấp hơn!", "Thông báo")
                    Return False
                End If
            End If
        Next

        ' The debt limit is checked only when the customer has both a currency and a nonzero
        ' m_DebtLimit. If any of the three currency lookups finds no row, the check is skipped.
        If IsNull(cboObject.ActiveRow.Cells("s_Currency").Value, "") <> "" AndAlso IsNull(cboObject.ActiveRow.Cells("m_DebtLimit").Value, 0) <> 0 Then
            Dim db As DataTable = b.getListCurrency()
            Dim rowTT() As DataRow = db.Select("s_Name='" & LabelCurEndTotal.Text.ToString.Replace("'", "''") & "'")
            Dim rowKH() As DataRow = db.Select("i_ID='" & cboObject.ActiveRow.Cells("s_Currency").Value.ToString.Replace("'", "''") & "'")
            Dim rowVND() As DataRow = db.Select("m_Exchange=1")
            If rowTT.Length > 0 AndAlso rowKH.Length > 0 AndAlso rowVND.Length > 0 Then
                Dim tieuthuhientai As Double = 0
                ' Exposure is the outstanding phaithu plus this order's total, converted at the
                ' rate of the currency named in LabelCurEndTotal. When editing, m_OldDebtLimit is
                ' subtracted first. For example, 800 + 300 at rate 1 gives 1100, which exceeds a
                ' limit of 1000.
                If txtSID.Text = "" Then
                    tieuthuhientai = (phaithu + txtEndTotal.Text) * CDbl(rowTT(0)("m_Exchange"))
                Else
                    tieuthuhientai = (phaithu - Me.m_OldDebtLimit + txtEndTotal.Text) * CDbl(rowTT(0)("m_Exchange"))

                End If
                ' The limit is converted at the customer's own currency rate, so both sides are
                ' compared in the rate-1 currency found in rowVND.
                Dim limit As Double = CDbl(cboObject.ActiveRow.Cells("m_DebtLimit").Value) * CDbl(rowKH(0)("m_Exchange"))
                If tieuthuhientai > limit Then
                    ' Without the R flag of permission 60, going over the limit blocks the order.
                    ' With it, the user may accept by answering Yes.
                    Dim dr As MFuncRight = getPermitFunc(m_UIDLogin, 60)
                    If Not dr.R Then
                        ShowMsgMultiLang("Tổng thành tiền của phiếu đặt hàng này đã vượt quá Giới hạn Công nợ cho phép" & vbCrLf & " Bạn không được quyền xuất vượt mức cho phép", 1181)
                        Return False
                    Else
                        Dim kt As String = "Tổng thành tiền: [" & Format(CDbl(txtEndTotal.Text) * CDbl(rowTT(0)("m_Exchange")), m_strFormatCur) & rowVND(0)("s_Name") & "] của phiếu đặt hàng này đã vượt quá Giới hạn Công nợ: [" & Format(CDbl(cboObject.ActiveRow.Cells("m_DebtLimit").Value) * CDbl(rowKH(0)("m_Exchange")), m_strFormatCur) & rowVND(0)("s_Name") & "] cho phép." & vbCrLf & " Có chấp nhận đặt hàng vượt mức Giới hạn Công nợ ?" & vbCrLf & " Chọn 'YES' nếu cho phép.Chọn 'NO' để kiểm tra lại"
                        ' For any language other than 1, the prompt is rebuilt from the language
                        ' table using the same converted figures.
                        If m_Lang <> 1 Then
                            kt = clsLang.getLang(m_Lang, 555) & ": [" & Format(CDbl(txtEndTotal.Text) * CDbl(rowTT(0)("m_Exchange")), m_strFormatCur) & rowVND(0)("s_Name") & "] " & clsLang.getLang(m_Lang, 1184) & ": [" & Format(CDbl(cboObject.ActiveRow.Cells("m_DebtLimit").Value) * CDbl(rowKH(0)("m_Exchange")), m_strFormatCur) & rowVND(0)("s_Name") & "]." & vbCrLf & clsLang.getLang(m_Lang, 1185) & vbCrLf & clsLang.getLang(m_Lang, 1186)
                        End If
                        If ShowMsgYesNo(kt, m_MsgCaption) = Windows.Forms.DialogResult.No Then
                            Return False
                        End If
                    End If
                End If
            End If
        End If

        ' A negative order total is always rejected. An empty total passes this check but is
        ' rejected below unless AllowZero is set.
        If txtEndTotal.Text <> "" AndAlso txtEndTotal.Text < 0 Then
            ShowMsg("Tổng tiền của phiếu không hợp lệ", "Thông báo")
            Return False
        End If
        If Not AllowZero Then
            If txtEndTotal.Text = "" OrElse txtEndTotal.Text <= 0 Then
                ShowMsgMultiLang("Tổng thành tiền của đơn đặt hàng số: [" & txtNumID.Text & "-" & txtDateID.Text & "] không hợp lệ !", 1180)
                txtPercent.Focus()
                Return False
            End If
        End If
        Return True
    End Function
#End Region

#End Region

End Class
