' Validates, totals and saves a quotation, then optionally uploads it and fills the price-level
' picker for the chosen product and customer. Save commits pending grid edits, runs SubTotal,
' CheckOK and SubTotal again, builds the model with setInfo and logs an event. It then writes the
' quote through b.UPDATEDB and finally calls SendHQ. Successful saves leave sNumberIDOld, sIDOld
' and keySelect set, and ShowDialogPrint reads the first two. SubTotal rewrites every grid row's
' rounded prices and totals, and the validation in CheckOK depends on the totals it produces.
' ShowPriceLevel chooses a pricing mode from the mbc flags and rebinds cboPrice to match.
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.TransHQ
Partial Public Class FrmNewQuote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An empty txtSID means a new quote, so permission comes from f_SecA; otherwise it comes from
    ''' f_SecE. Without permission it returns False with no message. After that, each check shows a
    ''' message, focuses the offending control where there is one, and stops at the first failure.
    ''' </summary>
    Private Function CheckOK() As Boolean
        Dim bSecAdd As Boolean = f_SecA
        If txtSID.Text <> "" Then
            bSecAdd = f_SecE
        End If
        If Not bSecAdd Then
            Return False
        End If
        If CheckCloseBook() Then
            ShowMsgMultiLang("Người dùng không được cấp quyền sau khi đã khóa sổ!", 361)
            Return False
        End If
        ' A customer counts as chosen only if the value is not empty or "-1" and the combo also
        ' has a selected row.
        If cboObject.Value Is Nothing OrElse cboObject.Value = "" OrElse cboObject.Value = "-1" OrElse cboObject.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn khách hàng.", 941)
            cboObject.Focus()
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

        ' The full number joins both boxes with a dash, e.g. "Q7" and "X" give "Q7-X". On Yes,
        ' getNumberID supplies a new number and validation continues without checking for a
        ' duplicate again.
        Dim s_NumberID As String = txtNumID.Text & "-" & txtDateID.Text
        If b.CheckDulicate(s_NumberID, txtSID.Text) Then
            Dim kq As DialogResult = ShowMsgMultiLangYesNoCancel("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", 305)
            If kq <> Windows.Forms.DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            Else
                getNumberID()
            End If
        End If

        ' Nothing, "", "0" and "-1" all count as no employee selected.
        If cboEmployee.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên.", 877)
            cboEmployee.Focus()
            Return False
        ElseIf cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên.", 877)
            cboEmployee.Focus()
            Return False
        End If
        If (cboPaymentTerm.Value Is Nothing) Or cboPaymentTerm.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn kỳ hạn thanh toán.", 514)
            cboPaymentTerm.Focus()
            Return False
        End If
        If grid.Rows.Count = 0 Then
            ShowMsg("Chưa chọn hàng !", 309)
            Return False
        End If
        ' When KiemTradulieuHople returns False, CheckOK stops without showing a message of its
        ' own.
        If Not KiemTradulieuHople(grid, "ProductName", "f_Quantity", "m_Price", "m_Discount", "f_Discount", "ProTotal") Then
            Return False
        End If
        Dim dt As DataTable
        ' Each line's unit must appear among the sale units that bPro.getListUnitSale returns for
        ' that product. Single quotes are doubled so the DataTable.Select filter stays valid, and
        ' only the product ID is trimmed.
        For Each row As UltraGridRow In grid.Rows
            Dim s_PID As String = CStr(row.Cells("s_Product_ID").Value)
            dt = bPro.getListUnitSale("", "", s_PID)
            Dim rowUnit = dt.Select("s_Product_ID='" & row.Cells("s_Product_ID").Value.ToString.Trim.Replace("'", "''") & "' and s_Unit='" & row.Cells("s_Unit").Value.ToString.Replace("'", "''") & "'")
            If rowUnit.Length = 0 Then
                ShowMsgMultiLang("Đơn vị tính mặt hàng: [" & row.Cells("ProductName").Value & "] không hợp lệ !", 283)
                Return False
            End If
            ' Only a null or zero quantity is rejected here.
            If IsNull(row.Cells("f_Quantity").Value, 0) = 0 Then
                ShowMsgMultiLang("Số lượng mặt hàng: [" & row.Cells("ProductName").Value & "] không hợp lệ !", 1179)
                Return False
            End If
        Next
        ' An empty final total skips this check; otherwise the text is converted to Double and a
        ' negative value is refused.
        If txtEndTotal.Text <> "" AndAlso CType(txtEndTotal.Text, Double) < 0 Then
            ShowMsg("Tổng tiền của phiếu không hợp lệ", "Thông báo")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True without doing anything when m_isSendHQ is off. The uploader is created on first
    ''' use from the stored connection fields and then reused, and insertTblDownload runs only after
    ''' a successful upload.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        Dim kq As Boolean = True
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            kq = clsUploadHQ.UploadQuote(TransHQ.ClsUpload.CaseSend.OneNumber, ID)
            If kq Then
                insertTblDownload()
            End If
        End If
        Return kq
    End Function

    ''' <summary>
    ''' Every early Exit Function returns the default False, and True is set only after the database
    ''' write succeeds.
    ''' </summary>
    Private Function Save() As Boolean
        ' Pending cell edits are committed and totals recomputed before CheckOK, so the
        ' final-total check reads current figures.
        grid.UpdateData()
        SubTotal()
        If Not CheckOK() Then Exit Function
        ' Totals are recomputed once more just before setInfo builds the model from the form.
        SubTotal()
        Dim sql As String
        Dim m As MLS_Quote = setInfo()
        ' An empty s_ID marks a new quote. Its event text is replaced by the language-table entry
        ' when m_Lang is not 1.
        If m.s_ID = "" Then
            strEvent = "Thêm mới báo giá số " & m.s_Order_ID & "."
            If m_Lang <> 1 Then
                strEvent = clsLang.getLangEvent(m_Lang, 87) & "(" & m.s_Order_ID & ")"
            End If
            UpdateEvent(m_UIDLogin, strEvent, TypeEvents.AddNew, "", "")
        Else
            strEvent = "Hiệu chỉnh báo giá: '" & m.s_Order_ID & "'"
            ' An edit needs a reason from frmLydoHuy, and an empty reason aborts before anything
            ' is logged or written. The event is logged before UPDATEDB, so it stays recorded even
            ' if the write fails.
            Dim d As New frmLydoHuy
            Dim msg As String = d.showform()
            If msg = "" Then Exit Function
            ' The same sql variable goes to UpdateEvent and then, only if logging succeeds, to
            ' WriteHisQuote.
            sql = ""
            If UpdateEvent(m_UIDLogin, strEvent & "(" & msg & ")", TypeEvents.Order, sql, "BG") Then
                bEvent.WriteHisQuote(m.s_ID, sql)
            End If
        End If
        If b.UPDATEDB(m) Then
            ' A pending download number is marked as handled through clsUploadHQ and then cleared,
            ' so this happens only once.
            If s_NumberDownload <> "" Then
                clsUploadHQ.UpdateDownloadQuote(s_NumberDownload, True)
                s_NumberDownload = ""
            End If
            ' A failed upload only warns the user, and Save still returns True because the quote
            ' is already stored.
            If Not SendHQ(m.s_ID) Then
                ShowMsgMultiLang("Không gởi được phiếu báo giá này lên HQ, vui lòng gởi lại phiếu này sau !", 1327)
            End If
            sNumberIDOld = m.s_Order_ID
            sIDOld = m.s_ID
            keySelect = m.s_ID
            Save = True
        Else
        End If
    End Function

    ''' <summary>
    ''' f_CellUpdate stays False while rows are rewritten and becomes True again only at the end.
    ''' </summary>
    Public Sub SubTotal()
        f_CellUpdate = False
        grid.UpdateData()
        Dim sqty As Double = 0
        Dim money As Decimal = 0
        ' Deleted rows are skipped because reading their fields would throw.
        Dim dt As DataTable = grid.DataSource
        If dt IsNot Nothing Then
            For Each dr As DataRow In dt.Rows
                If dr.RowState = DataRowState.Deleted Then Continue For
                ' Each value is formatted with its display format and parsed back, so the stored
                ' number carries only the displayed precision.
                Dim m_Price As Double = CType(Format(IsNull(dr("m_Price"), 0), FormatPrice), Double)
                Dim f_Quantity As Double = CType(Format(IsNull(dr("f_Quantity"), 0), m_strFormatNum), Double)
                Dim m_Discount As Double = CType(Format(IsNull(dr("m_Discount"), 0), FormatPrice), Double)
                Dim f_Discount As Double = CType(IsNull(dr("f_Discount"), 0), Double)
                Dim f_Discount2 As Double = CType(IsNull(dr("f_Discount2"), 0), Double)
                dr("m_Price") = m_Price
                dr("f_Quantity") = f_Quantity
                dr("m_Discount") = m_Discount
                dr("f_Discount") = f_Discount
                dr("f_Discount2") = f_Discount2
                ' Unit price after discounts: price 100, m_Discount 10, f_Discount 10 and
                ' f_Discount2 0 give (100-10)*0.9*1 = 81, so quantity 3 gives a row total of 243
                ' before the total format is applied.
                dr("GiasauCK") = CType(Format((m_Price - m_Discount) * (1 - f_Discount / 100) * (1 - f_Discount2 / 100), FormatPrice), Double)
                Dim thanhtien As Double = CType(Format(f_Quantity * (m_Price - m_Discount) * (1 - f_Discount / 100) * (1 - f_Discount2 / 100), FormatTotalRow), Double)
                ' With Is_Lamtrongia on, the row total multiplies the already rounded GiasauCK
                ' rather than the unrounded unit price.
                If Is_Lamtrongia Then thanhtien = CType(Format(f_Quantity * dr("GiasauCK"), FormatTotalRow), Double)
                dr("ProTotal") = thanhtien
                money += thanhtien
                sqty += f_Quantity
            Next
            ' Reloading makes the grid show the values just written into the DataTable.
            grid.Rows.Refresh(RefreshRow.ReloadData)
        End If
        ' This is set before SubTotalVAT_Dis runs, so that call sees the new sum of row totals.
        txtTotalDiscount.Text = Format(money, FormatTotal)
        SubTotalVAT_Dis()
        ' The count adds raw quantities across all lines whatever their units.
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng", 1497) & ": " & sqty
        f_CellUpdate = True
    End Sub

    ''' <summary>
    ''' A saved quote is checked against both its stored date from b.getDate_Quote and the date now
    ''' in the picker, while a new quote is checked only against the picker date.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        If txtSID.Text <> "" Then
            If clsp.CheckCloseBook(BPublic.TypeNumber.ImportProducts, b.getDate_Quote(txtSID.Text), m_UIDLogin) Then Return True
        End If
        Return clsp.CheckCloseBook(BPublic.TypeNumber.ImportProducts, dtpCreateDate.Value, m_UIDLogin)
    End Function

    Private Sub SetLabelStatus()
        If gridProduct.Rows.Count > 0 Then
            ToolTip1.SetToolTip(gridProduct, m_strChooseProductTip)
            LabelBottom.Visible = True
        Else
            ToolTip1.SetToolTip(gridProduct, "")
            LabelBottom.Visible = False
        End If
        ' The language-table tooltip replaces the default text when m_Lang is not 1.
        ToolTip1.SetToolTip(btnAdd, "Thêm vào danh sách hàng bán")
        If m_Lang <> 1 Then
            ToolTip1.SetToolTip(btnAdd, clsLang.getLang(m_Lang, 1599))
        End If
    End Sub

    ''' <summary>
    ''' Uses the number and ID left by the last successful Save.
    ''' </summary>
    Private Sub ShowDialogPrint()
        Dim frm As New frmPrint_New(sNumberIDOld, sIDOld)
        frm.ShowDialog("PhieuBaoGia")
    End Sub

    ''' <summary>
    ''' Returns True when the quotes differ. Detail lines are compared only by count. With no m2, m1
    ''' is checked against empty defaults: f_VAT -1, amounts 0 and an empty note.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_Quote, ByVal m2 As MLS_Quote) As Boolean
        If Not m2 Is Nothing Then
            If m1.s_ID <> m2.s_ID Then Return True
            If m1.s_Order_ID <> m2.s_Order_ID Then Return True
            If m1.dt_CreateDate <> m2.dt_CreateDate Then Return True
            If m1.dt_ValidDate <> m2.dt_ValidDate Then Return True

            If m1.b_Valid <> m2.b_Valid Then Return True
            If m1.s_Object_ID <> m2.s_Object_ID Then Return True

            If m1.s_Employee_ID <> m2.s_Employee_ID Then Return True
            If m1.s_Currency <> m2.s_Currency Then Return True
            If m1.f_VAT <> m2.f_VAT Then Return True
            If m1.m_VAT <> m2.m_VAT Then Return True
            If m1.m_Total1 <> m2.m_Total1 Then Return True
            If m1.m_Discount <> m2.m_Discount Then Return True
            If m1.f_Deduction <> m2.f_Deduction Then Return True
            If m1.m_Deduction <> m2.m_Deduction Then Return True
            If m1.m_Total2 <> m2.m_Total2 Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.s_Status <> m2.s_Status Then Return True
            If m1.i_TermID <> m2.i_TermID Then Return True
            If m1.ArrPRQuote.Count <> m2.ArrPRQuote.Count Then Return True
        Else
            If m1.f_VAT <> -1 Then Return True
            If m1.m_VAT <> 0 Then Return True
            If m1.m_Total1 <> 0 Then Return True
            If m1.m_Discount <> 0 Then Return True
            If m1.f_Deduction <> 0 Then Return True
            If m1.m_Deduction <> 0 Then Return True
            If m1.m_Total2 <> 0 Then Return True
            If m1.s_Note <> "" Then Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns True when arr holds a line matching m on every listed field, and False otherwise,
    ''' which is the default for a function that reaches its end.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As MPR_Quote, ByVal arr As IList(Of MPR_Quote)) As Boolean
        For Each d As MPR_Quote In arr
            If d.s_Product_ID = m.s_Product_ID And _
                d.f_Quantity = m.f_Quantity And _
                d.f_Discount = m.f_Discount And _
                d.m_Discount = m.m_Discount And _
                d.m_Price = m.m_Price And _
                d.s_Unit = m.s_Unit And _
                d.s_Note = m.s_Note Then
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' A quote for which b.CheckDel is True stays locked. Otherwise Save is enabled and Edit
    ''' disabled.
    ''' </summary>
    Private Sub EDIT()
        If b.CheckDel(txtSID.Text) Then
            ShowMsgMultiLang("Báo giá này đã được đặt hàng hoặc đã xuất hàng ! Không hiệu chỉnh được.", 564)
            Exit Sub
        End If
        tbManager.Tools("btnSave").SharedProps.Enabled = True
        tbManager.Tools("btnEdit").SharedProps.Enabled = False
    End Sub

    ''' <summary>
    ''' The product comes from ProID or, when that is empty, from the active gridProduct row. The
    ''' customer and group come from the active cboObject row, and any missing piece stays an empty
    ''' string.
    ''' </summary>
    Private Sub ShowPriceLevel(Optional ByVal ProID As String = "")
        Dim s_ObjectGroup_ID As String = ""
        Dim s_ObjectID As String = ""
        Dim s_ProductID As String = ""
        Dim row As UltraGridRow
        If ProID = "" Then
            row = gridProduct.ActiveRow
            If gridProduct.DataSource Is Nothing Then Exit Sub
            If row Is Nothing OrElse row.Index = -1 Then
            Else
                s_ProductID = IsNull(row.Cells("s_ID").Value, "")
            End If
        Else
            s_ProductID = ProID
        End If
        row = cboObject.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then
        Else
            s_ObjectGroup_ID = IsNull(row.Cells("s_ObjectGroup_ID").Value, "")
            s_ObjectID = IsNull(row.Cells("s_ID").Value, "")
        End If
        Dim dt As DataTable = Nothing
        Dim isPriceLevelOrder As Boolean = False
        ' Flag precedence is customer group, then order-level, then customer, then product. When
        ' b_ApplyPrice is off, the not-applied mode is used.
        If mbc.b_ApplyPrice Then
            With mbc
                If .b_PriceObGroup Then
                    dt = clspl.getPrice_Case(s_ObjectGroup_ID, s_ProductID, BPriceLevel.CauHinhMucGia.TheoNhomKhachHang, bExistsPriceLevel)
                ElseIf .b_PriceLevel_Order Then
                    dt = clspl.getPrice_Case(s_ObjectID, s_ProductID, BPriceLevel.CauHinhMucGia.TheoPhieuXuat, bExistsPriceLevel)
                    isPriceLevelOrder = True
                ElseIf .b_PriceObject Then
                    dt = clspl.getPrice_Case(s_ObjectID, s_ProductID, BPriceLevel.CauHinhMucGia.TheoKhachHang, bExistsPriceLevel)
                Else
                    dt = clspl.getPrice_Case(s_ObjectID, s_ProductID, BPriceLevel.CauHinhMucGia.TheoHangHoa, bExistsPriceLevel)
                End If
            End With
        Else
            dt = clspl.getPrice_Case(s_ObjectID, s_ProductID, BPriceLevel.CauHinhMucGia.KhongApDung, bExistsPriceLevel)
        End If
        If dt Is Nothing Then Exit Sub
        ' Non-order modes bind the numeric Price column. Only Price and Level_Name stay visible,
        ' both shown as right-aligned currency, and the first row is activated.
        If Not isPriceLevelOrder Then
            cboPrice.DisplayMember = "Price"
            cboPrice.ValueMember = "Price"
            cboPrice.DataSource = dt
            For i As Integer = 0 To cboPrice.DisplayLayout.Bands(0).Columns.Count - 1
                If cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower <> "price" And cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower <> "Level_Name".ToLower Then
                    cboPrice.DisplayLayout.Bands(0).Columns(i).Hidden = True
                Else
                    cboPrice.DisplayLayout.Bands(0).Columns(i).Format = m_strFormatCur
                    cboPrice.DisplayLayout.Bands(0).Columns(i).CellAppearance.TextHAlign = HAlign.Right
                End If
            Next
            If dt.Rows.Count > 0 Then cboPrice.Rows(0).Activated = True
        Else
            ' The active index is captured before rebinding so the same position can be restored.
            ' For example, index 2 is kept if the new list has at least 3 rows; otherwise the
            ' first row is used.
            Dim iIndex As Integer = -1
            If Not cboPrice.ActiveRow Is Nothing Then iIndex = cboPrice.ActiveRow.Index
            cboPrice.DisplayMember = "Level_Name"
            cboPrice.ValueMember = "Level_ID"
            cboPrice.DataSource = dt
            cboPrice.DisplayLayout.Bands(0).Override.RowSizing = RowSizing.Free
            For i As Integer = 0 To cboPrice.DisplayLayout.Bands(0).Columns.Count - 1
                If cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower <> "level_name" And cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower <> "note" Then
                    cboPrice.DisplayLayout.Bands(0).Columns(i).Hidden = True
                Else
                    cboPrice.DisplayLayout.Bands(0).Columns(i).CellMultiLine = DefaultableBoolean.True
                End If
            Next
            If iIndex <> -1 And iIndex < cboPrice.Rows.Count Then
                cboPrice.Rows(iIndex).Activated = True
            ElseIf dt.Rows.Count > 0 Then
                cboPrice.Rows(0).Activated = True
            End If
        End If
        ' This flag is not reached when getPrice_Case returns Nothing, so it is left unchanged in
        ' that case.
        fChangeObject = False
    End Sub

End Class
