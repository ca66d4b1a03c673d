' Validates, assembles and saves one invoice entered on this form, and keeps its totals in step
' with the line grid. SAVE runs SubTotal first, so the text boxes and the grid's DataTable hold
' freshly computed amounts. It then runs CheckOK, which stops at the first failed rule after
' showing a message, and then setInfo, which copies the header controls and every non-deleted grid
' row into an M_Hoadon passed to b.UPDATEDB. SubTotal writes the per-row Total, m_VAT and TotalTax
' back into the DataTable and then calls SubTotal_Dis, which derives the discount, tax and grand
' total shown in the text boxes. fUpdate is held False while those recalculations run.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Imports getDataSocket
Imports TorbeVia.Barcode

Imports TorbeVia.TransHQ

Partial Public Class frmServicesPS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every rule passes. Each failure shows its own message, often focuses
    ''' the offending control, and returns False at once, so the order of the checks decides which
    ''' message the user sees first. The first three checks are soft: answering Yes to the prompt
    ''' lets validation continue.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If txtcompany.Text.Trim <> "" AndAlso txtTax.Text.Trim = "" Then
            If ShowMsgYesNo("Lưu ý: Nếu bạn nhập vào Công ty, thì bạn phải nhập MST" & vbCrLf & "Chọn Yes để tiếp tục, chọn No để kiểm tra lại", "Thông báo") <> Windows.Forms.DialogResult.Yes Then
                txtTax.Focus()
                Return False
            End If
        End If
        If txtGuest.Text.Trim <> "" AndAlso txtTax.Text.Trim <> "" AndAlso txtcompany.Text.Trim = "" Then
            If ShowMsgYesNo("Lưu ý: Nếu bạn nhập vào Tên khách(không nhập vào Công ty), thì bạn phải để trống MST!" & vbCrLf & "Chọn Yes để tiếp tục, chọn No để kiểm tra lại", "Thông báo") <> Windows.Forms.DialogResult.Yes Then
                txtTax.Focus()
                Return False
            End If
        End If

        If RelatedUnitCode.Text.Trim <> "" AndAlso txtcompany.Text.Trim = "" Then
            If ShowMsgYesNo("Lưu ý: Nếu bạn nhập vào MSĐVCQHVNS thì phải nhập vào Công ty!" & vbCrLf & "Chọn Yes để tiếp tục, chọn No để kiểm tra lại", "Thông báo") <> Windows.Forms.DialogResult.Yes Then
                txtTax.Focus()
                Return False
            End If
        End If

        ' f_err starts from f_SecA for a new invoice and is replaced by f_SecE when an invoice ID
        ' is loaded. A False value stops validation only after the sales-slip check below has run.
        Dim f_err As Boolean
        f_err = f_SecA
        If txtSID.Text <> "" Then
            f_err = f_SecE
        Else 'kiểm tra xem hđ đó đã xuất ở hđ nào chưa?(phiếu bán hàng)
            If ArrNumber <> "" Then
                ' ArrNumber is a semicolon-separated list. Empty entries, such as the one after
                ' the trailing semicolon in "12;15;", are skipped. The first entry for which
                ' b.getHoaDonVAT returns non-empty text aborts validation, with that text shown in
                ' the message.
                Dim stt() As String = ArrNumber.Split(";"c)
                Dim s_sid As String
                Dim s_check As String
                For Each s_sid In stt
                    If s_sid.Trim = "" Then Continue For
                    s_check = b.getHoaDonVAT(s_sid, txtSID.Text)
                    If s_check <> "" Then
                        ShowMsg("Phiếu bán hàng đã được ghi ở hóa đơn: " & s_check, "")
                        Return False
                    End If
                Next
            End If
        End If
        If Not f_err Then Return False
        ' These three checks apply only to an invoice that already has an ID.
        If txtSID.Text <> "" Then
            Dim sTemp As Boolean
            sTemp = b.CheckIsDel(txtSID.Text)
            If sTemp Then
                ShowMsgMultiLang("Hóa đơn đã hủy", 1496)
                Return False
            End If
            Dim ss As String
            ss = b.CheckAdjust(txtSID.Text)
            If ss <> "" Then
                ShowMsg("Hóa đơn " & ss, "Thông báo")
                Return False
            End If

            'Kiem tra hoá đơn đã upload chưa
            If b.CheckIsUpload(txtSID.Text) Then
                If (ShowMsgYesNo("Hóa đơn đã upload, bạn muốn tạo hóa đơn thay thế?", "Thông báo") <> Windows.Forms.DialogResult.Yes) Then
                    Return False
                End If
                ' Accepting the prompt resets the number to "0", which still passes the numeric
                ' check further down.
                txtSoHD.Text = "0"
            End If
        End If
        If txtGuest.Text.Trim = "" And txtcompany.Text.Trim = "" Then

            ShowMsgMultiLang("Nhập tên khách hoặc công ty", 1242)
            txtGuest.Focus()
            Return False
        End If
        Dim s As String = ""
        If grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Không có thông tin dịch vụ", 1243)
            Return False
        End If
        ' A non-zero mbc.nRow caps the number of grid rows, and zero means no cap. With a cap of
        ' 10, an 11-row grid is rejected and the message shows the cap in parentheses.
        If mbc.nRow <> 0 AndAlso grid.Rows.Count > mbc.nRow Then
            s = ""

            ' Language 1 uses the built-in Vietnamese text, while other languages fetch the text
            ' by number from clsLang.
            If m_Lang = 1 Then
                s = "Số dòng sản phẩm nhiều hơn qui định"
            Else
                s = clsLang.getLang(m_Lang, 1244)
            End If
            ShowMsg(s & " (" & mbc.nRow & ")", "Thông báo")
            Return False
        End If
        If txtSoHD.Text = "" OrElse Not IsNumeric(txtSoHD.Text) Then
            ShowMsgMultiLang("Nhập số hóa đơn hợp lệ", 1245)
            txtSoHD.Focus()

            Return False
        End If
        If cbokyhieu.ActiveRow Is Nothing Then
            ShowMsgMultiLang("Nhập số hóa ký hiệu hóa đơn", 1246)
            cbokyhieu.Focus()

            Return False
        End If
        ' The IsMST cell of the selected invoice-symbol row decides whether a tax code is
        ' mandatory.
        Dim Use_TAX As Boolean = cbokyhieu.ActiveRow.Cells("IsMST").Value
        If Use_TAX Then
            If txtTax.Text = "" Then
                If m_Lang = 1 Then
                    s = "Số hiệu HĐ: " & cbokyhieu.Text & " yêu cầu nhập MST"
                Else
                    s = clsLang.getLang(m_Lang, 1653) & ": " & cbokyhieu.Text & " " & clsLang.getLang(m_Lang, 1654)
                End If
                ShowMsg(s, "")
                Return False
            End If
        End If
        ' The duplicate-number check is skipped when mbc.IsHDDT is set.
        If Not mbc.IsHDDT Then
            If b.TrungHD(txtSID.Text, txtSoHD.Text, cbokyhieu.Text) Then
                ShowMsgMultiLang("Số hóa đơn đã tồn tại", 1247)
                txtSoHD.Focus()
                Return False
            End If
        End If
        If ChObj.Checked And m_ObjectID = "" Then
            ShowMsgMultiLang("Bạn chưa chọn khách hàng!", 1655)
            bntBrowseObj.Focus()
            Return False
        ElseIf grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Bạn chưa chọn hàng!", 1656)
        End If
        Dim r As UltraGridRow
        Dim nNumber As Double
        ' Every row needs a product name. A unit is required only for rows with a non-zero
        ' quantity, and a null quantity counts as zero.
        For Each r In grid.Rows
            If r.Cells("Product_Name").Value.ToString = "" Then
                ShowMsgMultiLang("Chưa nhập đầy đủ tên dịch vụ, hàng hóa", 1657)
                r.Activated = True

                Return False
            End If

            nNumber = IsNull(r.Cells("Qty").Value, 0)

            If nNumber <> 0 AndAlso r.Cells("Unit").Value.ToString = "" Then
                ShowMsgMultiLang("Chưa nhập đvt hàng hóa", 1658)
                r.Activated = True
                Return False
            End If

        Next
        Return True
    End Function
    ''' <summary>
    ''' Builds the save model from the current control values. SubTotal runs first so that
    ''' txtEndTotal and txtTotalNoneTax hold fresh totals before they are parsed with CDbl.
    ''' </summary>
    Private Function setInfo() As M_Hoadon
        Dim h As New M_Hoadon
        SubTotal()

        h.PassportNumber = PassportNumber.Text
        h.RelatedUnitCode = RelatedUnitCode.Text
        h.CCCD = txtCCCD.Text

        h.ArrNumber = ArrNumber


        h.UserEdit = m_UIDLogin
        h.UserCreate = m_UIDLogin
        h.OrderID = m_OrderID


        h.Email = txtEmail.Text
        h.s_ID = txtSID.Text

        ' When b.CheckIsUpload is true for the loaded invoice, the model carries an empty s_ID and
        ' keeps the loaded ID in HisID. This matches the replacement prompt accepted in CheckOK.
        If h.s_ID <> "" AndAlso b.CheckIsUpload(txtSID.Text) Then
            h.s_ID = ""
            h.HisID = txtSID.Text
        End If

        h.SoHieuHD = cbokyhieu.Text
        h.SoHD = txtSoHD.Text
        h.Fax = txtFax.Text
        h.Diengiai = txtdiengiai.Text
        h.Company = txtcompany.Text
        h.TotalTax = CDbl(txtEndTotal.Text)
        h.Inwords = clsu.convertMoney(h.TotalTax, "đồng")
        h.STT = 0
        ' A blank VAT box stores -1, and non-numeric text leaves VAT at the model's default.
        If txtVAT.Text.Trim <> "" Then
            If IsNumeric(txtVAT.Text) Then h.VAT = txtVAT.Text

        Else
            h.VAT = -1
        End If
        If IsNumber(txtPercent.Text) Then h.f_Discount = txtPercent.Text
        If IsNumber(txtMPercent.Text) Then h.m_Discount = txtMPercent.Text
        If IsNumber(txtThue.Text) Then h.m_VAT = txtThue.Text
        h.TotalNoneTax = CDbl(txtTotalNoneTax.Text)
        h.Object_Name = txtGuest.Text
        h.PayMent = cboPayMent.Text
        h.Phone = txtphone.Text
        h.NgayHoadon = dtDate.Value
        h.Address = txtAddress.Text
        h.MST = txtTax.Text
        h.Note = txtNote.Text
        h.Object_ID = m_ObjectID
        ' Deleted DataTable rows are skipped. Rows whose Product_ID is "+" or "-" store their
        ' Total as Price, so such a row with Total 50,000 is saved with Price 50,000 whatever its
        ' quantity.
        Dim ar As New List(Of M_ChitietHoadon)
        If grid.DataSource IsNot Nothing Then
            Dim tx As DataTable
            tx = grid.DataSource
            Dim oNode As DataRow
            For Each oNode In tx.Rows
                If oNode.RowState = DataRowState.Deleted Then Continue For
                Dim it As New M_ChitietHoadon
                Dim Product_ID As String = oNode("Product_ID").ToString
                Dim Price As Double = IsNull(oNode("Price"), 0)
                Dim iQty As Double = IsNull(oNode("Qty"), 0)
                Dim Total As Double = IsNull(oNode("Total"), 0)
                Select Case Product_ID
                    Case "+", "-"
                        Price = Total
                    Case Else

                End Select
                it.chuanloai = IsNull(oNode("chuanloai"), "")
                it.f_VAT = IsNull(oNode("f_VAT"), 0)
                it.m_VAT = IsNull(oNode("m_VAT"), 0)
                it.TotalTax = IsNull(oNode("TotalTax"), 0)
                it.Note = IsNull(oNode("note"), "")
                it.Price = CDec(Price)
                it.PriceTax = IsNull(oNode("PriceTax"), 0)
                it.Product_ID = IsNull(oNode("Product_ID"), "")
                it.Product_Name = IsNull(oNode("Product_Name"), "")
                it.Product_Name2 = IsNull(oNode("Product_Name2"), "")
                it.Qty = IsNull(oNode("Qty"), 0)
                it.Total = Total
                it.Unit = IsNull(oNode("Unit"), "")
                ar.Add(it)
            Next

        End If
        h.ArrDetail = ar
        Return h
    End Function
    ''' <summary>
    ''' Returns True only when validation passes and b.UPDATEDB succeeds. fEdit only picks the
    ''' wording of the logged event.
    ''' </summary>
    Private Function SAVE() As Boolean
        SubTotal()
        If Not CheckOK() Then Return False

        Dim h As M_Hoadon = setInfo()
        If b.UPDATEDB(h) Then
            If fEdit Then

                strEventas = "Hiệu chỉnh HĐ: " & h.SoHD & "(" & h.s_ID & ")"
                UpdateEvent(m_UIDLogin, strEventas, TypeEvents.EDIT, "", "")
            Else
                strEventas = "Thêm mới hóa đơn: " & h.SoHD & "(" & h.s_ID & ")"
                UpdateEvent(m_UIDLogin, strEventas, TypeEvents.EDIT, "", "")
            End If
            ' sSelect and SIDOLD receive h.s_ID as it stands after the update call.
            sSelect = h.s_ID
            SIDOLD = sSelect
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Recomputes every non-deleted row from Qty and Price, treating nulls as zero and a negative
    ''' f_VAT as zero. Example: Qty 2, Price 150,000 and f_VAT 10 give Total 300,000, m_VAT 30,000
    ''' and TotalTax 330,000, with each amount first rounded through its format pattern.
    ''' </summary>
    Private Sub SubTotal()
        fUpdate = False
        ' Commits pending cell edits to the data source so that the loop reads the values just
        ' typed.
        grid.UpdateData()

        Dim tb As DataTable = grid.DataSource
        Dim total As Double = 0


        Dim nTax As Double = 0

        Dim m_VAT As Double = 0
        If IsNumeric(txtVAT.Text) Then nTax = CDbl(txtVAT.Text)
        Dim Total_Tax As Double = 0
        If tb IsNot Nothing Then
            For Each oNode As DataRow In tb.Rows
                If oNode.RowState = DataRowState.Deleted Then Continue For
                Dim Product_ID As String = oNode("Product_ID").ToString
                Dim Price As Double
                Dim fVat As Double

                Price = IsNull(oNode("Price"), 0)
                Dim iQty As Double = IsNull(oNode("Qty"), 0)
                fVat = IsNull(oNode("f_VAT"), 0)
                If fVat < 0 Then fVat = 0
                oNode("Total") = CDbl(Format((iQty * Price), FormatTotalRow))
                m_VAT = Format((oNode("Total") * fVat) / 100, FormatTotalRow)
                oNode("m_VAT") = m_VAT

                Total_Tax = Total_Tax + m_VAT
                oNode("TotalTax") = oNode("Total") + oNode("m_VAT")

                total = total + oNode("Total")
            Next


            ' Reloading makes the grid display the amounts that were just written into the
            ' DataTable.
            grid.Rows.Refresh(RefreshRow.ReloadData)
        End If
        txtTotalNoneTax.Text = Format(total, FormatTotal)

        ' With mbc.TaxPro set, the tax box shows the sum of the per-row m_VAT instead of a single
        ' rate applied to the whole amount.
        If mbc.TaxPro Then txtThue.Text = Format(Total_Tax, FormatTotal)
        SubTotal_Dis()

        fUpdate = True

    End Sub
    ''' <summary>
    ''' Computes the grand total as the amount after discount plus tax. Example without TaxPro and
    ''' with ChEdit cleared: Total 1,000,000, discount 50,000 and VAT 10 give tax 95,000 and an end
    ''' total of 1,045,000.
    ''' </summary>
    Private Sub SubTotal_Dis()

        Dim folat, TaxTotal, Total, Percent, m_Percent As Double
        folat = 0
        Total = 0

        If IsNumber(txtTotalNoneTax.Text) Then Total = CDbl(txtTotalNoneTax.Text)
        If IsNumeric(txtVAT.Text) Then folat = CDbl(txtVAT.Text)

        If IsNumber(txtPercent.Text) Then Percent = CDbl(txtPercent.Text)

        If IsNumber(txtMPercent.Text) Then m_Percent = CDbl(txtMPercent.Text)


        If iLock = 1 Then
            ' With iLock = 1 the percent drives the amount, divided by 100. For example, Total
            ' 1,000,000 with Percent 5 gives 50,000. Otherwise the typed amount drives the percent,
            ' and a zero Total blanks the percent.
            txtMPercent.Text = Format(Total * Percent / 100, FormatTotal)
            m_Percent = CDbl(txtMPercent.Text)
        Else
            If Total <> 0 Then txtPercent.Text = Format(m_Percent * 100 / Total, "#,##0.##") Else txtPercent.Text = ""
        End If

        ' The discount amount is taken off before any tax is calculated, so the tax applies to the
        ' discounted total.
        Total = Total - m_Percent
        TaxTotal = 0
        If Not mbc.TaxPro Then
            ' When ChEdit is checked, the typed tax is kept instead of being recalculated, and a
            ' non-numeric value there counts as zero.
            If Not ChEdit.Checked Then

                TaxTotal = Format((Total * folat) / 100, FormatTotal)
                txtThue.Text = Format(TaxTotal, FormatTotal)
            ElseIf IsNumeric(txtThue.Text) Then

                TaxTotal = CDbl(txtThue.Text)
            End If
        ElseIf IsNumeric(txtThue.Text) Then
            TaxTotal = CDbl(txtThue.Text)
        End If

        txtEndTotal.Text = Format(Total + TaxTotal, FormatTotal)


    End Sub

End Class
