' Builds a sales invoice from the local database, sends it to the Dramevia e-invoice service, and
' handles its PDF and its cancellation. PhatHanh reads header and detail tables from the B_VAT
' object, FillInvoice turns them into an OriginalInvoiceData with item lines, an optional discount
' line and per-VAT-rate totals, wwwDramevia uploads it, and the returned invoice number and
' transaction id are saved back through UpdateIsUpload. DownloadFilePDF keeps each PDF under the
' startup folder, named by invoice number, and opens it. Huy asks the user for a reason and
' cancels through the service, and can cancel only locally if the service refuses. All service
' calls share mUserDramevia and PwdSV, and errors raised by both BLL objects are shown as message
' boxes.
Imports Microsoft.VisualBasic
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Desktop.wwwHDDTDramevia
Public Class HoaDonDramevia
    ''' <summary>
    ''' Declared WithEvents so that their _errorRaise events reach b__errorRaise below.
    ''' </summary>
    Private WithEvents b As New BLL.B_VAT()
    Private WithEvents bOrd As New BLL.BOrder()
    Dim PwdSV As String = "YOUR_SERVICE_PASSWORD"
    ''' <summary>
    ''' Field initializer, so it runs once per instance: the tax code is mbc.Acc when that is
    ''' non-empty, otherwise mbc.s_TaxNo. Later changes to mbc are not seen by an existing instance.
    ''' </summary>
    Dim mUserDramevia As New M_Authen With {.taxcode = If(mbc.Acc <> "", mbc.Acc, mbc.s_TaxNo), .username = mbc.UID, .password = mbc.Pwd}
    ''' <summary>
    ''' Turns a Nothing string from the service result into an empty string before it is tested and
    ''' stored.
    ''' </summary>
    Private Function StringIsNothing(ByVal s As String) As String
        Return If(s, "")
    End Function
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bOrd._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub

    ''' <summary>
    ''' Returns True only when the service accepts the invoice, or reports it as a duplicate and the
    ''' existing transaction id and number can be recovered; every other outcome returns False.
    ''' </summary>
    Public Function PhatHanh(ByVal s_ID As String) As Boolean
        Try
            Dim dt As DataTable = b.getUploadDramevia(s_ID)
            Dim dtDetail As DataTable = b.getDetailDramevia(s_ID)
            ' Both header and detail rows are required; this case is logged as an event, with no
            ' message box.
            If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse dtDetail Is Nothing OrElse dtDetail.Rows.Count = 0 Then
                UpdateEvent(m_UIDLogin, "Không có số liệu", TypeEvents.ErrorOccur, "", "")
                Return (False)
            End If
            ' Only the first header row is used; the RefID sent is the header's s_ID, which the
            ' service uses to detect re-sends.
            Dim iv As OriginalInvoiceData = FillInvoice(dt.Rows(0), dtDetail)
            If iv Is Nothing Then Return (False)
            Dim rs As M_ResultDrameviaInvoice = wwwDramevia.UploadInvoice(mUserDramevia, PwdSV, iv)
            ' An empty ErrorCode means success, and the number, transaction id, template, date and
            ' code returned are stored against s_ID.
            If String.IsNullOrEmpty(rs.ErrorCode) = True Then
                b.UpdateIsUpload(s_ID, True, rs.InvNo, rs.TransactionID, rs.InvTemplateNo, rs.InvDate, rs.InvCode, "")
                Return (True)
            End If
            ' The invoice already exists on the service under this RefID. The ids in CustomData
            ' are preferred when it carries a transaction id, so a resend after a lost response
            ' still marks the bill as uploaded.
            If rs.ErrorCode.Trim().ToLower() = "duplicateinvoicerefid" Then
                If rs.CustomData IsNot Nothing AndAlso rs.CustomData.TransactionID <> "" Then
                    rs.TransactionID = rs.CustomData.TransactionID
                    rs.InvNo = rs.CustomData.InvNo
                End If
                rs.TransactionID = StringIsNothing(rs.TransactionID)
                rs.InvNo = StringIsNothing(rs.InvNo)
                ' Both values must be non-empty to mark the bill uploaded; otherwise control falls
                ' through to the error log below.
                If rs.TransactionID <> "" AndAlso rs.InvNo <> "" Then
                    b.UpdateIsUpload(s_ID, True, rs.InvNo, rs.TransactionID, rs.InvTemplateNo, rs.InvDate, rs.InvCode, "")
                    Return (True)
                End If
            End If
            ' Body, raw response and error code are logged on separate lines, and the function
            ' returns False.
            UpdateEvent(m_UIDLogin, rs.Body & vbNewLine & rs.responseContent & vbNewLine & rs.ErrorCode, TypeEvents.ErrorOccur, "", "")
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
        Return (False)
    End Function
    ''' <summary>
    ''' Returns True when a PDF is opened, whether it was already cached or just downloaded.
    ''' </summary>
    Public Function DownloadFilePDF(ByVal Transaction_ID As String, SoHD As String) As Boolean
        Try

            If Not System.IO.Directory.Exists(Application.StartupPath & "\FileHoadon") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\FileHoadon")
            End If
            Dim mFileName As String = Application.StartupPath & "\FileHoadon\" & SoHD & ".pdf"
            ' Files are cached by SoHD only, so an existing file is opened without calling the
            ' service and is never refreshed.
            If System.IO.File.Exists(mFileName) Then
                Process.Start(mFileName)
                ' Opening an existing file counts as success.
                Return True
            End If
            ' With no service object the function returns False without any message.
            If wwwDramevia IsNot Nothing Then
                Dim res As M_FileHD = wwwDramevia.DownloadHD(mUserDramevia, Transaction_ID, PwdSV)
                If res IsNot Nothing Then
                    ' A non-empty error code is shown with its description, and Exit Try skips to
                    ' the final Return False.
                    If res.ErrorCode <> "" Then
                        ShowMsg(res.ErrorCode & "(" & res.ErrDes & ")", "Thông báo")
                        Exit Try
                    End If
                    ' Data holds the PDF as base64. A malformed string throws, and the
                    ' exception is shown to the user by the Catch.
                    Dim by() As Byte = Convert.FromBase64String(res.Data)
                    ' File.Create overwrites any file of the same name before the decoded bytes
                    ' are written.
                    Dim files As System.IO.FileStream = System.IO.File.Create(mFileName)
                    files.Write(by, 0, by.Length)
                    files.Flush()
                    files.Close()
                    Process.Start(mFileName)
                    Return True
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Returns True when the service confirms the cancel, or when the user agrees to cancel locally
    ''' after a service error and the local update succeeds.
    ''' </summary>
    Public Function Huy(ByVal ID As String) As Boolean
        Try
            Dim hdInfo As M_Hoadon = b.getInfo(ID, False)
            ' An empty s_ID is treated the same as a missing record.
            If hdInfo Is Nothing OrElse hdInfo.s_ID = "" Then
                ShowMsg("Bill không tồn tại", "Thông báo")
                Return (False)
            End If
            Dim f As New frmLydoHuy()
            ' An empty or Nothing reason means the user backed out, and nothing is sent.
            Dim lydo As String = f.showform2()
            If lydo Is Nothing OrElse lydo = "" Then
                Return (False)
            End If
            ' Format then CDate drops the time of day, so a value at 14:30 is sent as midnight of
            ' the same day.
            Dim res As String = wwwDramevia.CancelInvoice(mUserDramevia, hdInfo.transactionID,
                                                hdInfo.SoHD, CDate(Format(hdInfo.NgayHoadon, "yyyy-MM-dd")), lydo, PwdSV)
            ' Only "OK", trimmed and case-insensitive, counts as success. On any other reply the
            ' user may cancel locally through UpdateStatuHD(ID, False), which is logged as an
            ' error event; answering No or a failed update returns False.
            If res.Trim().ToUpper() <> "OK" Then
                If ShowMsgYesNo("Lỗi hủy ở Dramevia ( " & res & "), bạn có muốn hủy ở phần mềm không?", "Thông báo") = DialogResult.Yes Then
                    If b.UpdateStatuHD(ID, False) Then
                        UpdateEvent(m_UIDLogin, "Lỗi hủy ở Dramevia ( " & res & "), tự hủy trên phần mềm", TypeEvents.ErrorOccur, "", "")
                        Return (True)
                    End If
                End If
            Else
                Return (True)
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
        Return (False)
    End Function
    ''' <summary>
    ''' Returns Nothing when there are no detail rows. Otherwise it builds one line per detail row,
    ''' plus a discount line when the header Discount is non-zero, then totals them overall and per
    ''' VAT rate.
    ''' </summary>
    Private Function FillInvoice(ByVal dr As DataRow, tbDetail As DataTable) As OriginalInvoiceData
        ' Format with this pattern, followed by CDbl, rounds to at most two decimals: 1.5 × 10.333
        ' = 15.4995 becomes "15.5" and then 15.5.
        Dim f As String = "#,##0.##"
        Dim item As OriginalInvoiceData = New OriginalInvoiceData()
        item.RefID = dr("s_ID").ToString()
        item.CustomField8 = ""
        item.InvSeries = dr("InvSeries").ToString()
        item.InvoiceName = "Hóa đơn GTGT khởi tạo từ máy tính tiền"
        item.InvDate = CDate(Format(dr("dtUpload"), "yyyy-MM-dd"))
        item.CurrencyCode = "VND"
        item.ExchangeRate = 1
        item.PaymentMethodName = "TM/CK"
        item.SellerLegalName = dr("EmpName").ToString()
        item.BuyerLegalName = dr("CompanyVAT").ToString() 'tên đơn vị
        item.BuyerFullName = dr("ObjectNameVAT").ToString() 'Họ và tên người mua hàng
        item.BuyerEmail = dr("EmailVAT").ToString()
        item.BuyerPhoneNumber = dr("PhoneVAT").ToString()
        item.BuyerAddress = dr("AddressVAT").ToString()
        item.BuyerTaxCode = dr("TaxCodeVAT").ToString()
        item.PassportNumber = dr("PassportNumber").ToString()
        item.BuyerPassport = item.PassportNumber
        item.RelatedUnitCode = dr("RelatedUnitCode").ToString() ' Mã đơn vị có quan hệ với NSNN
        item.BuyerBudgetCode = item.RelatedUnitCode 'Tương tự
        item.AccountObjectIdentificationNumber = dr("CCCD").ToString()
        item.CitizenIDNumber = item.AccountObjectIdentificationNumber 'Tương Tự
        item.BuyerIDNumber = item.AccountObjectIdentificationNumber
        item.BuyerCode = dr("s_Order_ID").ToString()
        ' A non-empty HisID marks a replacement invoice (ReferenceType 2), and the original
        ' invoice's template, number, series and date are copied into it.
        If (dr("HisID").ToString() <> "") Then
            item.CustomField8 = dr("HisID").ToString()
            item.ReferenceType = 2 ' Hóa đơn thay thế
            item.OrgInvoiceType = 1
            item.OrgInvTemplateNo = dr("OrgInvTemplateNo").ToString()
            item.OrgInvNo = dr("OrgInvNo").ToString()
            item.OrgInvSeries = dr("OrgInvSeries").ToString()
            item.OrgInvDate = CDate(Format(dr("OrgInvDate"), "yyyy-MM-dd"))
        End If
        ' Checked only after the header fields are filled; PhatHanh has already rejected an empty
        ' table before calling.
        If tbDetail Is Nothing OrElse tbDetail.Rows.Count = 0 Then
            Return (Nothing)
        End If
        Dim Discount As Double = IsNull(dr("Discount"), 0)
        ' VB array bounds are upper indexes, so Rows.Count - 1 gives one slot per row, plus one
        ' more for a discount line: 3 rows with a discount gives slots 0 to 3, and the discount
        ' goes in slot 3.
        Dim len As Integer = tbDetail.Rows.Count - 1
        If Discount <> 0 Then len += 1
        Dim arrDetail((len)) As OriginalInvoiceDetail
        ' One-based for SortOrder and LineNumber; the array slot is index - 1, and after the loop
        ' index points at the discount line's number.
        Dim index As Integer = 1
        For Each dr2 As DataRow In tbDetail.Rows
            Dim chuanloai As String = dr2("chuanloai").ToString()
            Dim ot As OriginalInvoiceDetail = New OriginalInvoiceDetail()
            Dim f_VAT As Integer = dr2("f_VAT") ' thuế suất
            ot.SortOrder = index
            ot.ItemType = 1
            ot.LineNumber = index
            ot.ItemCode = dr2("ProID").ToString() 'Mã hàng hóa
            ot.ItemName = dr2("ProName").ToString()
            ot.UnitName = dr2("Unit").ToString()
            ot.Quantity = CDec(dr2("f_Quantity")) 'Số lượng
            ot.UnitPrice = CDec(dr2("m_Price")) 'Đơn giá
            ot.AmountOC = CDbl(Format((ot.Quantity * ot.UnitPrice), f))
            ot.DiscountAmountOC = CDec(dr2("m_TotalDis"))
            ot.DiscountAmount = ot.DiscountAmountOC
            ot.Amount = ot.AmountOC
            ot.AmountWithoutVATOC = CDec(dr2("TotalAfDis"))
            ' The "KCT" category overrides the numeric rate name; otherwise the name is the rate
            ' plus "%", for example "10%".
            If chuanloai = "KCT" Then
                ot.VATRateName = "KCT"
            Else
                ot.VATRateName = f_VAT.ToString() & "%"
            End If
            ot.VATAmountOC = CDec(dr2("m_VAT")) 'Tiền thuế
            ot.VATAmount = ot.VATAmountOC
            ot.AmountAfterTax = CDec(dr2("m_Total"))
            ' An 8% rate marks the whole invoice as a tax reduction and records 2% of quantity ×
            ' price: 2 × 50,000 = 100,000 gives 2,000.
            If f_VAT = 8 Then
                item.IsTaxReduction43 = True
                ot.TaxReduction43Amount = CDbl(Format(((ot.Quantity * ot.UnitPrice) * 2 / 100), f))
                ot.TaxReduction43AmountOC = ot.TaxReduction43Amount
            End If
            arrDetail(index - 1) = ot
            index = index + 1
        Next
        ' Giảm giá
        If Discount <> 0 Then
            ' The header discount is treated as including 8% VAT. For 108,000 it becomes 100,000,
            ' with VAT 8,000 and a 2% reduction of 2,000 on the line below.
            Discount = Format((Discount / 1.08), f)
            Dim dis As OriginalInvoiceDetail = New OriginalInvoiceDetail()
            Dim f_VAT As Integer = 0
            dis.SortOrder = index
            ' ItemType 3 marks the discount line, and the totals loop subtracts it instead of
            ' adding it.
            dis.ItemType = 3
            dis.LineNumber = index
            dis.ItemCode = ""
            dis.ItemName = "Giảm giá"
            dis.UnitName = ""
            dis.DiscountAmount = Discount
            dis.DiscountAmountOC = Discount
            dis.AmountWithoutVATOC = Discount
            dis.VATRateName = "8%"
            dis.VATAmountOC = CDbl(Format((dis.AmountWithoutVATOC * 8 / 100), f))
            dis.VATAmount = dis.VATAmountOC
            dis.AmountOC = Discount
            dis.Amount = dis.AmountOC
            item.IsTaxReduction43 = True
            dis.TaxReduction43Amount = CDbl(Format((dis.AmountWithoutVATOC * 2 / 100), f))
            dis.TaxReduction43AmountOC = dis.TaxReduction43Amount
            arrDetail(index - 1) = dis
        End If
        item.OriginalInvoiceDetail = arrDetail
        ' Starts from the discount line's pre-tax amount, or 0 with no discount; the loop then
        ' adds each item line's own DiscountAmountOC.
        item.TotalDiscountAmountOC = Discount
        item.TotalAmountWithoutVATOC = 0
        item.TotalVATAmountOC = 0
        item.TotalSaleAmountOC = 0
        Dim LstTaxRate As New List(Of TaxRateInfo)
        item.TotalAmountOC = 0
        For Each det As OriginalInvoiceDetail In item.OriginalInvoiceDetail
            ' For the discount line, TotalAmountOC drops by its pre-tax amount plus VAT, while
            ' item lines add their stored AmountAfterTax.
            If det.ItemType = 3 Then
                item.TotalAmountWithoutVATOC -= det.AmountWithoutVATOC
                item.TotalAmountOC -= (det.AmountWithoutVATOC + det.VATAmount)
                item.TotalVATAmountOC -= det.VATAmountOC
                item.TotalSaleAmountOC -= det.AmountOC
            Else
                item.TotalAmountWithoutVATOC += det.AmountWithoutVATOC
                item.TotalVATAmountOC += det.VATAmountOC
                item.TotalSaleAmountOC += det.AmountOC
                item.TotalDiscountAmountOC += det.DiscountAmountOC
                item.TotalAmountOC += det.AmountAfterTax
            End If
            ' Lines are grouped by VATRateName with a linear search. The discount line, named
            ' "8%", reduces an existing 8% group, or starts a negative one when no item has that
            ' rate.
            Dim Add As Boolean = False
            For Each tax As TaxRateInfo In LstTaxRate
                If tax.VATRateName = det.VATRateName Then
                    Add = True
                    If det.ItemType = 3 Then
                        tax.VATAmountOC -= det.VATAmountOC
                        tax.AmountWithoutVATOC -= det.AmountWithoutVATOC
                    Else
                        tax.VATAmountOC += det.VATAmountOC
                        tax.AmountWithoutVATOC += det.AmountWithoutVATOC
                    End If
                    Exit For
                End If
            Next
            If Add = False Then
                LstTaxRate.Add(New TaxRateInfo With {.VATRateName = det.VATRateName, .VATAmountOC = If(det.ItemType = 3, -det.VATAmountOC, det.VATAmountOC), .AmountWithoutVATOC = If(det.ItemType = 3, -det.AmountWithoutVATOC, det.AmountWithoutVATOC)})
            End If
        Next
        ' Copies the groups into an array in the order each rate first appeared.
        Dim tt(LstTaxRate.Count - 1) As TaxRateInfo
        index = 0
        For Each va As TaxRateInfo In LstTaxRate
            tt(index) = va
            index += 1
        Next
        item.TaxRateInfo = tt
        ' Base-currency totals equal the OC totals because the currency is VND at rate 1.
        item.TotalDiscountAmount = item.TotalDiscountAmountOC
        item.TotalAmountWithoutVAT = item.TotalAmountWithoutVATOC
        item.TotalVATAmount = item.TotalVATAmountOC
        item.TotalSaleAmount = item.TotalSaleAmountOC
        item.TotalAmount = item.TotalAmountOC

        item.IsInvoiceCalculatingMachine = True
        ' The amount in words comes from the final total, after any discount line has been
        ' subtracted.
        item.TotalAmountInWords = clsu.convertMoney(item.TotalAmountOC, "đồng")

        item.OptionUserDefined = New OptionUserDefined
        ' Digit counts are sent as strings: 3 for quantities, 4 for ClockDecimalDigits and 2 for
        ' all other amounts and rates.
        With item.OptionUserDefined
            .MainCurrency = "VND"
            .AmountDecimalDigits = "2"
            .AmountOCDecimalDigits = "2"
            .UnitPriceOCDecimalDigits = "2"
            .UnitPriceDecimalDigits = "2"
            .QuantityDecimalDigits = "3"
            .CoefficientDecimalDigits = "2"
            .ExchangRateDecimalDigits = "2"
            .ClockDecimalDigits = "4"
        End With
        Return (item)
    End Function
End Class
