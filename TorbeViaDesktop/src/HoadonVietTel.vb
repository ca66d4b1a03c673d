' Publishes, looks up, cancels and downloads electronic invoices through the Viettel e-invoice
' service, using invoice records loaded and updated by the B_VAT business layer. Each public
' method takes a local invoice ID, checks its deleted and uploaded flags, calls the wwwVT service
' with the credentials in mUser, and writes the outcome back to the local record or to the event
' log. Publishing must come before searching or cancelling, because those two refuse invoices
' whose uploaded flag is not set. Dates go to the service as milliseconds since 1970, and service
' errors are logged with UpdateEvent or shown with ShowMsg rather than thrown.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports TorbeVia.Desktop.wwwHDDTViettel
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.IO
''' <summary>
''' The constructor copies company and login values from mbc once, so later changes to mbc do not
''' reach an instance that already exists.
''' </summary>
Public Class HoadonVietTel

#Region "Declare"
    ''' <summary>
    ''' Both this field and bOrd raise _errorRaise, and b__errorRaise handles both events.
    ''' </summary>
    Private WithEvents b As New TorbeVia.BLL.B_VAT
    Private WithEvents bOrd As New TorbeVia.BLL.BOrder
    ''' <summary>
    ''' Credentials object built in the constructor and passed to every wwwVT call in this class.
    ''' </summary>
    Dim mUser As UserInfo

#End Region
    ''' <summary>
    ''' Shows any error text raised by either business object in a message box captioned "Thông
    ''' báo".
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bOrd._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
    Public Sub New()
        mUser = Nothing
        mUser = New wwwHDDTViettel.UserInfo

        ' An account code in mbc.Acc takes precedence; the company tax number is used only when
        ' Acc is empty.
        If mbc.Acc <> "" Then
            mUser.CodeTax = mbc.Acc
        Else
            mUser.CodeTax = mbc.s_TaxNo
        End If
        ' The user name and password are joined into one "UID:Pwd" string with a colon between
        ' them.
        mUser.UserPass = mbc.UID & ":" & mbc.Pwd
    End Sub
    ''' <summary>Milliseconds since 1970-01-01 UTC, the form the service takes dates in.</summary>
    Private Function Tomilisecond(ByVal d As Date) As String
        ' ToUniversalTime treats an Unspecified date as local time before subtracting the epoch,
        ' so 1970-01-02 00:00 UTC gives "86400000".
        Return CLng((d.ToUniversalTime() - New Date(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalMilliseconds).ToString()
    End Function

    ''' <summary>
    ''' Builds a commonInvoiceInput from the local invoice and its detail rows, sends it with
    ''' createInvoice, and on success stores the returned number, transaction ID and reservation
    ''' code. Returns True only after the local update succeeds.
    ''' </summary>
    Public Function Phathanh(ByVal ID As String) As Boolean
        Try
            'check trạng thai hóa đơn
            If b.CheckIsDel(ID) Then
                ShowMsg("Hóa đơn đã hủy", m_MsgCaption)

                ' Exit Try leaves the function without assigning a result, so the caller gets the
                ' Boolean default False.
                Exit Try
            End If
            If b.CheckIsUpload(ID) Then
                ShowMsg("Hóa đơn đã upload", m_MsgCaption)
                Exit Try
            End If
            ' Config table that maps each invoice series (Kyhieu) to its template code and type.
            Dim dtVNPT As DataTable = (New B_ConfigProgram).getSoHieuVNPT

            Dim infoHD As M_Hoadon = b.getInfo(ID, True)
            If infoHD.s_ID = "" Then Exit Try
            ' dateHD is used only to build the upload date stored after success; the date sent to
            ' the service comes from the next line.
            Dim dateHD As Date = infoHD.NgayHoadon.AddHours(-7)
            Dim invoiceIssuedDate As String = (Tomilisecond(infoHD.NgayHoadon))
            Dim invoice As New commonInvoiceInput

            Dim generalInvoiceInfo As New InvoiceInfo
            generalInvoiceInfo.transactionUuid = infoHD.s_ID ''
            generalInvoiceInfo.invoiceSeries = infoHD.SoHieuHD ''
            ' Single quotes are doubled so that a series containing an apostrophe still forms a
            ' valid DataTable.Select filter. If several rows match, only the first is used.
            Dim drrVNPT() As DataRow = dtVNPT.Select("Kyhieu='" & infoHD.SoHieuHD.Replace("'", "''") & "'")
            If drrVNPT.Length > 0 Then
                generalInvoiceInfo.templateCode = drrVNPT(0).Item("Mauso").ToString
                generalInvoiceInfo.invoiceType = drrVNPT(0).Item("s1").ToString
                ' The invoice type comes from column s1, or from Tructhuoc when s1 is blank.
                If generalInvoiceInfo.invoiceType = "" Then
                    generalInvoiceInfo.invoiceType = drrVNPT(0).Item("Tructhuoc").ToString
                End If
            Else
                ShowMsg("Chưa cấu hình ký hiệu hóa đơn", "Thông báo")
                Return False
            End If
            generalInvoiceInfo.invoiceIssuedDate = invoiceIssuedDate ''
            generalInvoiceInfo.adjustmentType = "1"
            generalInvoiceInfo.adjustmentInvoiceType = ""
            generalInvoiceInfo.paymentStatus = ("true")
            ' A non-empty HisID marks this invoice as an adjustment of another one. The original's
            ' number and date are sent, its issue date is converted the same way as this
            ' invoice's, and the payment status becomes "false".
            If infoHD.HisID <> "" Then
                Dim InfoHDgoc As M_Hoadon = b.getInfo(infoHD.HisID, False)
                generalInvoiceInfo.adjustmentType = "5"
                generalInvoiceInfo.adjustmentInvoiceType = "2"
                generalInvoiceInfo.originalInvoiceId = InfoHDgoc.SoHD
                generalInvoiceInfo.originalInvoiceIssueDate = Tomilisecond(InfoHDgoc.NgayHoadon)
                generalInvoiceInfo.additionalReferenceDesc = "Văn bản thỏa thuận"
                generalInvoiceInfo.additionalReferenceDate = invoiceIssuedDate
                generalInvoiceInfo.paymentStatus = "false"
            End If
            generalInvoiceInfo.currencyCode = "VND"
            generalInvoiceInfo.paymentType = infoHD.PayMent ''
            ' Matching trims and ignores case, so " Chuyển khoản " becomes "CK"; any other text
            ' stays as the raw PayMent value.
            Select Case infoHD.PayMent.Trim.ToLower
                Case "Tiền mặt".ToLower
                    generalInvoiceInfo.paymentType = "TM"
                Case "Chuyển khoản".ToLower
                    generalInvoiceInfo.paymentType = "CK"
                Case "Tiền mặt/Chuyển khoản".ToLower
                    generalInvoiceInfo.paymentType = "TM/CK"
            End Select

            generalInvoiceInfo.paymentTypeName = infoHD.PayMent ''
            generalInvoiceInfo.cusGetInvoiceRight = ("true") 'true: KH lay HD, false: ko
            generalInvoiceInfo.buyerIdType = ""
            ' The ID type is "1" only when a CCCD number exists. Otherwise buyerIdType stays empty
            ' and buyerIdNo is never assigned.
            If infoHD.CCCD <> "" Then
                generalInvoiceInfo.buyerIdType = "1" 'buyerIdType  /1: CMT,2: TCC,3: HC
                generalInvoiceInfo.buyerIdNo = infoHD.CCCD
            End If
            invoice.generalInvoiceInfo = generalInvoiceInfo
            If infoHD.Diengiai <> "" Then
                Dim addInfo(0) As metadata
                addInfo(0) = getmetadata("invoicenote", "text", "Ghi chú", infoHD.Diengiai)
                invoice.metadata = addInfo
            End If

            Dim buyerInfo As New BuyerInfo
            buyerInfo.buyerAddressLine = infoHD.Address
            buyerInfo.buyerIdNo = generalInvoiceInfo.buyerIdNo ''
            buyerInfo.buyerIdType = generalInvoiceInfo.buyerIdType ''
            buyerInfo.buyerName = infoHD.Object_Name ''
            buyerInfo.buyerLegalName = infoHD.Company ''
            buyerInfo.buyerPhoneNumber = infoHD.Phone ''
            buyerInfo.buyerTaxCode = infoHD.MST ''
            buyerInfo.buyerEmail = infoHD.Email.Replace(",", ";") ''
            invoice.buyerInfo = buyerInfo

            ''thong tin cong ty
            If System.IO.File.Exists("SellerInfo.txt") Then
                Dim sellerInfo As New SellerInfo
                sellerInfo.sellerAddressLine = mbc.s_Address
                sellerInfo.sellerBankAccount = mbc.s_Account
                sellerInfo.sellerBankName = ""
                sellerInfo.sellerEmail = mbc.s_Email
                If mbc.s_Initials <> "" Then
                    sellerInfo.sellerLegalName = mbc.s_Initials
                Else
                    sellerInfo.sellerLegalName = mbc.s_CompanyName
                End If
                sellerInfo.sellerPhoneNumber = mbc.s_Phone1
                sellerInfo.sellerTaxCode = mUser.CodeTax
                invoice.sellerInfo = sellerInfo
            End If

            Dim pays(0) As cls_payments
            Dim tk As New cls_payments
            tk.paymentMethodName = infoHD.PayMent
            pays(0) = tk
            invoice.payments = pays

            Dim DeliverIn As New cls_deliveryInfo
            invoice.deliveryInfo = DeliverIn


            ' The array has exactly one slot per detail row. With zero rows the bound is -1, so an
            ' empty array is sent.
            Dim itemInfos(infoHD.ArrDetail.Count - 1) As ItemInfo
            Dim index2 As Integer = 0
            For Each items As M_ChitietHoadon In infoHD.ArrDetail
                Dim spInfo As New ItemInfo
                spInfo.discount = "0"
                spInfo.itemCode = items.Product_ID ''
                spInfo.itemDiscount = "0"
                spInfo.itemName = items.Product_Name ''
                ' With Qty 2 and Price 50000 the line amount is 100000, and a non-zero Total then
                ' replaces it (Total 95000 gives 95000). When Qty is 0, Price is used as the
                ' amount and quantity and unitPrice stay unset.
                If items.Qty <> 0 Then
                    spInfo.quantity = items.Qty ''
                    spInfo.unitPrice = items.Price ''
                    spInfo.itemTotalAmountWithoutTax = items.Qty * Convert.ToDouble(items.Price)
                Else
                    spInfo.itemTotalAmountWithoutTax = items.Price
                End If
                If items.Total <> 0 Then
                    spInfo.itemTotalAmountWithoutTax = items.Total
                End If
                spInfo.unitName = items.Unit ''

                ' Every line carries lineNumber "1" and zero tax; the VAT appears only in
                ' summarizeInfo and taxBreakdowns.
                spInfo.lineNumber = "1" ''
                spInfo.taxAmount = "0"
                spInfo.taxPercentage = "0"
                itemInfos(index2) = spInfo
                index2 = index2 + 1
            Next
            invoice.itemInfo = itemInfos
            ''cac thu
            Dim summarizeInfo As New SummarizeInfo
            summarizeInfo.discountAmount = "0" ''
            summarizeInfo.settlementDiscountAmount = "0" ''
            summarizeInfo.sumOfTotalLineAmountWithoutTax = Convert.ToDouble(infoHD.TotalNoneTax) ''
            ' A negative VAT on the invoice is sent as -2 here and in the tax breakdown.
            If infoHD.VAT >= 0 Then
                summarizeInfo.taxPercentage = infoHD.VAT ''
            Else
                summarizeInfo.taxPercentage = -2
            End If
            summarizeInfo.totalAmountWithoutTax = Convert.ToDouble(infoHD.TotalNoneTax) ''
            summarizeInfo.totalAmountWithTax = Convert.ToDouble(infoHD.TotalTax) '''
            Dim clu As New ClsUti
            summarizeInfo.totalAmountWithTaxInWords = clu.convertMoney(summarizeInfo.totalAmountWithTax, "đồng")
            ' Tax is derived as a difference: TotalTax 110000 minus TotalNoneTax 100000 gives
            ' 10000.
            summarizeInfo.totalTaxAmount = Convert.ToDouble(infoHD.TotalTax - infoHD.TotalNoneTax) ''tien thue
            invoice.summarizeInfo = summarizeInfo

            Dim taxBreakdowns(0) As TaxBreakdowns
            Dim taxBreakdowns2 As New TaxBreakdowns
            If infoHD.VAT >= 0 Then
                taxBreakdowns2.taxPercentage = infoHD.VAT ''
            Else
                taxBreakdowns2.taxPercentage = -2
            End If

            taxBreakdowns2.taxableAmount = Convert.ToDouble(infoHD.TotalNoneTax)
            taxBreakdowns2.taxAmount = Convert.ToDouble(infoHD.TotalTax - infoHD.TotalNoneTax)
            taxBreakdowns(0) = taxBreakdowns2
            invoice.taxBreakdowns = taxBreakdowns
            Dim ketquaVT As Ketqua = wwwVT.createInvoice(invoice, mUser)
            ' Null response strings are replaced with "" so that the concatenations and
            ' comparisons below cannot fail on Nothing.
            If ketquaVT.errorCode Is Nothing Then ketquaVT.errorCode = ""
            If ketquaVT.description Is Nothing Then ketquaVT.description = ""
            If ketquaVT.requestContent Is Nothing Then ketquaVT.requestContent = ""
            ' Success needs both an empty errorCode and a result object; anything else is logged,
            ' and the function falls through to return False.
            If Not (ketquaVT.errorCode = "" AndAlso Not ketquaVT.result Is Nothing) Then
                Dim strLoi As String = ketquaVT.errorCode & "(" & ketquaVT.description & ")"
                If ketquaVT.requestContent <> "" Then strLoi = strLoi & "(" & ketquaVT.requestContent & ")"
                UpdateEvent(m_UIDLogin, strLoi, TypeEvents.Loi, "", "")
            Else
                If ketquaVT.result.invoiceNo Is Nothing Then ketquaVT.result.invoiceNo = ""
                Dim dateUpVT As Date = dateHD
                ' With IsVT2 the seven hours are added back, so the stored date equals NgayHoadon;
                ' otherwise the stored date is NgayHoadon minus seven hours.
                If IsVT2 Then dateUpVT = dateUpVT.AddHours(7)
                ' If the local record cannot be updated, the function returns False even though
                ' the service already accepted the invoice.
                If Not b.UpdateIsUpload(ID, True, ketquaVT.result.invoiceNo, ketquaVT.result.transactionID, ketquaVT.result.reservationCode, dateUpVT, "", "") Then Return False
                If ketquaVT.result.invoiceNo.Trim = "" Then
                    ShowMsg("Đã upload nhưng viettel không trả về số hóa đơn.", "Thông báo")

                    ' The lookup tries to fetch the missing invoice number by the transactionUuid
                    ' sent above. Its result is ignored, and True is still returned.
                    If Not searchInvoiceByTransactionUuid(infoHD.s_ID) Then
                    End If
                End If
                Return True
            End If
        Catch ex As Exception
            ' Exceptions are only logged, and the function then returns False.
            UpdateEvent(m_UIDLogin, ex.Message, TypeEvents.Loi, "", "")
        End Try
    End Function
    ''' <summary>
    ''' Sends the same request as Phathanh, with these differences: the issued date is computed
    ''' without UTC conversion, currencyCode is not set, an adjustment keeps paymentStatus "true",
    ''' and the amount in words uses clsu.
    ''' </summary>
    Public Function Phathanh000(ByVal ID As String) As Boolean
        Try
            'check trạng thai hóa đơn
            If b.CheckIsDel(ID) Then
                ShowMsg("Hóa đơn đã hủy", m_MsgCaption)

                Exit Try
            End If
            If b.CheckIsUpload(ID) Then
                ShowMsg("Hóa đơn đã upload", m_MsgCaption)
                Exit Try
            End If
            Dim dtVNPT As DataTable = (New B_ConfigProgram).getSoHieuVNPT
            Dim infoHD As M_Hoadon = b.getInfo(ID, True)
            If infoHD.s_ID = "" Then Exit Try
            Dim date1970 As New Date(1970, 1, 1)
            Dim invoiceIssuedDate As String = ""
            ' Subtracts seven hours and counts from a 1970 date with no time zone. For example,
            ' NgayHoadon 1970-01-01 07:00 gives "0". The Double result is rounded when assigned to
            ' the Long.
            Dim dateHD As Date = infoHD.NgayHoadon.AddHours(-7)
            Dim due As TimeSpan = dateHD.Subtract(date1970)
            Dim dificcultMillisconds As Long = due.TotalSeconds * 1000
            invoiceIssuedDate = dificcultMillisconds.ToString
            Dim invoice As New commonInvoiceInput

            Dim generalInvoiceInfo As New InvoiceInfo
            generalInvoiceInfo.transactionUuid = infoHD.s_ID ''
            generalInvoiceInfo.invoiceSeries = infoHD.SoHieuHD ''
            Dim drrVNPT() As DataRow = dtVNPT.Select("Kyhieu='" & infoHD.SoHieuHD.Replace("'", "''") & "'")
            If drrVNPT.Length > 0 Then
                generalInvoiceInfo.templateCode = drrVNPT(0).Item("Mauso").ToString
                generalInvoiceInfo.invoiceType = drrVNPT(0).Item("s1").ToString
                If generalInvoiceInfo.invoiceType = "" Then
                    generalInvoiceInfo.invoiceType = drrVNPT(0).Item("Tructhuoc").ToString
                End If
            Else
                ShowMsg("Chưa cấu hình ký hiệu hóa đơn", "Thông báo")
                Return False
            End If
            generalInvoiceInfo.invoiceIssuedDate = invoiceIssuedDate ''
            generalInvoiceInfo.adjustmentType = "1"
            generalInvoiceInfo.adjustmentInvoiceType = ""
            generalInvoiceInfo.paymentStatus = ("true")
            If infoHD.HisID <> "" Then
                Dim InfoHDgoc As M_Hoadon = b.getInfo(infoHD.HisID, False)
                generalInvoiceInfo.adjustmentType = "5"
                generalInvoiceInfo.adjustmentInvoiceType = "2"
                generalInvoiceInfo.originalInvoiceId = InfoHDgoc.SoHD
                ' The original invoice's date is still converted with Tomilisecond, unlike this
                ' invoice's own date.
                generalInvoiceInfo.originalInvoiceIssueDate = Tomilisecond(InfoHDgoc.NgayHoadon)
                generalInvoiceInfo.additionalReferenceDesc = "Văn bản thỏa thuận"
                generalInvoiceInfo.additionalReferenceDate = invoiceIssuedDate
                ' Unlike Phathanh, an adjustment keeps paymentStatus "true" here.
                generalInvoiceInfo.paymentStatus = "true"
            End If
            generalInvoiceInfo.paymentType = infoHD.PayMent ''
            Select Case infoHD.PayMent.Trim.ToLower
                Case "Tiền mặt".ToLower
                    generalInvoiceInfo.paymentType = "TM"
                Case "Chuyển khoản".ToLower
                    generalInvoiceInfo.paymentType = "CK"
                Case "Tiền mặt/Chuyển khoản".ToLower
                    generalInvoiceInfo.paymentType = "TM/CK"
            End Select

            generalInvoiceInfo.paymentTypeName = infoHD.PayMent ''
            generalInvoiceInfo.cusGetInvoiceRight = ("true") 'true: KH lay HD, false: ko
            generalInvoiceInfo.buyerIdType = ""
            If infoHD.CCCD <> "" Then
                generalInvoiceInfo.buyerIdType = "1" 'buyerIdType  /1: CMT,2: TCC,3: HC
                generalInvoiceInfo.buyerIdNo = infoHD.CCCD
            End If
            invoice.generalInvoiceInfo = generalInvoiceInfo
            If infoHD.Diengiai <> "" Then
                Dim addInfo(0) As metadata
                addInfo(0) = getmetadata("invoicenote", "text", "Ghi chú", infoHD.Diengiai)
                invoice.metadata = addInfo
            End If

            Dim buyerInfo As New BuyerInfo
            buyerInfo.buyerAddressLine = infoHD.Address
            buyerInfo.buyerIdNo = generalInvoiceInfo.buyerIdNo ''
            buyerInfo.buyerIdType = generalInvoiceInfo.buyerIdType ''
            buyerInfo.buyerName = infoHD.Object_Name ''
            buyerInfo.buyerLegalName = infoHD.Company ''
            buyerInfo.buyerPhoneNumber = infoHD.Phone ''
            buyerInfo.buyerTaxCode = infoHD.MST ''
            buyerInfo.buyerEmail = infoHD.Email.Replace(",", ";") ''
            invoice.buyerInfo = buyerInfo

            ''thong tin cong ty
            If System.IO.File.Exists("SellerInfo.txt") Then
                Dim sellerInfo As New SellerInfo
                sellerInfo.sellerAddressLine = mbc.s_Address
                sellerInfo.sellerBankAccount = mbc.s_Account
                sellerInfo.sellerBankName = ""
                sellerInfo.sellerEmail = mbc.s_Email
                If mbc.s_Initials <> "" Then
                    sellerInfo.sellerLegalName = mbc.s_Initials
                Else
                    sellerInfo.sellerLegalName = mbc.s_CompanyName
                End If
                sellerInfo.sellerPhoneNumber = mbc.s_Phone1
                sellerInfo.sellerTaxCode = mUser.CodeTax
                invoice.sellerInfo = sellerInfo
            End If



            Dim pays(0) As cls_payments
            Dim tk As New cls_payments

            tk.paymentMethodName = infoHD.PayMent
            pays(0) = tk
            invoice.payments = pays

            Dim DeliverIn As New cls_deliveryInfo
            invoice.deliveryInfo = DeliverIn


            Dim itemInfos(infoHD.ArrDetail.Count - 1) As ItemInfo
            Dim index2 As Integer = 0
            For Each items As M_ChitietHoadon In infoHD.ArrDetail
                Dim spInfo As New ItemInfo
                spInfo.discount = "0"
                spInfo.itemCode = items.Product_ID ''
                spInfo.itemDiscount = "0"
                spInfo.itemName = items.Product_Name ''
                If items.Qty <> 0 Then
                    spInfo.quantity = items.Qty ''
                    spInfo.unitPrice = items.Price ''
                    spInfo.itemTotalAmountWithoutTax = items.Qty * Convert.ToDouble(items.Price)
                Else
                    spInfo.itemTotalAmountWithoutTax = items.Price
                End If
                If items.Total <> 0 Then
                    spInfo.itemTotalAmountWithoutTax = items.Total
                End If
                spInfo.unitName = items.Unit ''

                spInfo.lineNumber = "1" ''
                spInfo.taxAmount = "0"
                spInfo.taxPercentage = "0"
                itemInfos(index2) = spInfo
                index2 = index2 + 1
            Next
            invoice.itemInfo = itemInfos
            ''cac thu
            Dim summarizeInfo As New SummarizeInfo
            summarizeInfo.discountAmount = "0" ''
            summarizeInfo.settlementDiscountAmount = "0" ''
            summarizeInfo.sumOfTotalLineAmountWithoutTax = Convert.ToDouble(infoHD.TotalNoneTax) ''
            If infoHD.VAT >= 0 Then
                summarizeInfo.taxPercentage = infoHD.VAT ''
            Else
                summarizeInfo.taxPercentage = -2
            End If
            summarizeInfo.totalAmountWithoutTax = Convert.ToDouble(infoHD.TotalNoneTax) ''
            summarizeInfo.totalAmountWithTax = Convert.ToDouble(infoHD.TotalTax) '''
            ' clsu is used here, whereas Phathanh creates its own ClsUti.
            summarizeInfo.totalAmountWithTaxInWords = clsu.convertMoney(summarizeInfo.totalAmountWithTax, "đồng")
            summarizeInfo.totalTaxAmount = Convert.ToDouble(infoHD.TotalTax - infoHD.TotalNoneTax) ''tien thue
            invoice.summarizeInfo = summarizeInfo


            Dim taxBreakdowns(0) As TaxBreakdowns
            Dim taxBreakdowns2 As New TaxBreakdowns
            If infoHD.VAT >= 0 Then
                taxBreakdowns2.taxPercentage = infoHD.VAT ''
            Else
                taxBreakdowns2.taxPercentage = -2
            End If
            taxBreakdowns2.taxableAmount = Convert.ToDouble(infoHD.TotalNoneTax)
            taxBreakdowns2.taxAmount = Convert.ToDouble(infoHD.TotalTax - infoHD.TotalNoneTax)
            taxBreakdowns(0) = taxBreakdowns2
            invoice.taxBreakdowns = taxBreakdowns
            Dim ketquaVT As Ketqua = wwwVT.createInvoice(invoice, mUser)
            If ketquaVT.errorCode Is Nothing Then ketquaVT.errorCode = ""
            If ketquaVT.description Is Nothing Then ketquaVT.description = ""
            If ketquaVT.requestContent Is Nothing Then ketquaVT.requestContent = ""
            ' Uses the same success test and failure logging as Phathanh.
            If Not (ketquaVT.errorCode = "" AndAlso Not ketquaVT.result Is Nothing) Then
                Dim strLoi As String = ketquaVT.errorCode & "(" & ketquaVT.description & ")"
                If ketquaVT.requestContent <> "" Then strLoi = strLoi & "(" & ketquaVT.requestContent & ")"
                UpdateEvent(m_UIDLogin, strLoi, TypeEvents.Loi, "", "")
            Else
                If ketquaVT.result.invoiceNo Is Nothing Then ketquaVT.result.invoiceNo = ""
                Dim dateUpVT As Date = dateHD
                If IsVT2 Then dateUpVT = dateUpVT.AddHours(7)
                If Not b.UpdateIsUpload(ID, True, ketquaVT.result.invoiceNo, ketquaVT.result.transactionID, ketquaVT.result.reservationCode, dateUpVT, "", "") Then Return False
                If ketquaVT.result.invoiceNo.Trim = "" Then
                    ShowMsg("Đã upload nhưng viettel không trả về số hóa đơn.", "Thông báo")

                    If Not searchInvoiceByTransactionUuid(infoHD.s_ID) Then
                    End If
                End If
                Return True
            End If
        Catch ex As Exception
            UpdateEvent(m_UIDLogin, ex.Message, TypeEvents.Loi, "", "")
        End Try
    End Function

    ''' <summary>
    ''' Packs one key, type, label and value into a metadata entry; the publish methods use it for
    ''' the "invoicenote" text note.
    ''' </summary>
    Private Function getmetadata(ByVal keyTag As String, ByVal valueType As String, ByVal keyLabel As String, ByVal stringValue As String) As metadata
        Dim metadata As New metadata
        metadata.keyTag = keyTag
        metadata.valueType = valueType
        metadata.keyLabel = keyLabel
        metadata.stringValue = stringValue
        Return metadata
    End Function
    ''' <summary>
    ''' Asks the service for an uploaded invoice by its transaction UUID, then stores the returned
    ''' number, reservation code, issue date and tax authority code locally. Returns True only when
    ''' that local update succeeds.
    ''' </summary>
    Public Function searchInvoiceByTransactionUuid(ByVal ID As String) As Boolean
        Try
            If Not b.CheckIsUpload(ID) Then
                ShowMsg("Hóa đơn chưa upload", m_MsgCaption)
                Exit Try
            End If
            Dim rs As InfoSearchInvoice = wwwVT.searchInvoiceByTransactionUuid(mUser, ID)
            If rs.errorCode Is Nothing Then rs.errorCode = ""
            If rs.description Is Nothing Then rs.description = ""
            If rs.transactionUuid Is Nothing Then rs.transactionUuid = ""
            ' An error code, a missing result or an empty result array counts as failure; the text
            ' is both logged and shown.
            If Not (rs.errorCode = "" AndAlso Not rs.result Is Nothing AndAlso rs.result.Length <> 0) Then
                Dim strLoi As String = rs.errorCode & "(" & rs.description & ")"
                UpdateEvent(m_UIDLogin, strLoi, TypeEvents.Loi, "", "")
                ShowMsg(strLoi, "Thông báo")
            Else
                ' When the service returns several matches, only the first is used.
                Dim itemRs As ResultInfoSearchInvoice = rs.result(0)
                If itemRs.invoiceNo Is Nothing Then itemRs.invoiceNo = ""
                ' A blank number only triggers a message; the local record is still updated below
                ' with the empty number.
                If itemRs.invoiceNo.Trim = "" Then
                    ShowMsg("Đã upload nhưng viettel không trả về số hóa đơn" & vbCrLf & "Vui lòng lên web xem lại thông tin hóa đơn vừa upload", "Thông báo")
                End If
                If itemRs.issueDate Is Nothing Then itemRs.issueDate = ""
                If itemRs.codeOfTax Is Nothing Then itemRs.codeOfTax = ""

                Dim NgayUpload As Date = Now
                If itemRs.issueDate <> "" Then
                    ' The string is converted to Long implicitly, and a non-numeric value throws
                    ' into the Catch. For example, "86400000" gives 1970-01-02 00:00, with no
                    ' time-zone shift applied.
                    Dim issueDate As Long = itemRs.issueDate
                    NgayUpload = New Date(1970, 1, 1)
                    NgayUpload = NgayUpload.AddMilliseconds(issueDate)
                End If
                ' The tax authority code is stored only when the service sends one, and
                ' UpdateMCCQThue's result is not checked.
                If itemRs.codeOfTax <> "" Then
                    b.UpdateMCCQThue(ID, itemRs.codeOfTax, "")
                End If
                ' An empty transaction ID is passed here, unlike the publish path, which passes
                ' the one returned by createInvoice.
                Dim rss As Boolean = b.UpdateIsUpload(ID, True, itemRs.invoiceNo, "", itemRs.reservationCode, NgayUpload, "", "")
                If rss = True Then
                    Return True
                End If
            End If

        Catch ex As Exception
            UpdateEvent(m_UIDLogin, ex.Message, TypeEvents.Loi, "", "")
        End Try
    End Function
    ''' <summary>
    ''' Cancels an uploaded, not-yet-deleted invoice at Viettel and marks it cancelled locally. If
    ''' the service does not confirm, the user may choose to cancel only locally.
    ''' </summary>
    Public Function Huy(ByVal ID As String) As Boolean
        Try
            'check trạng thai hóa đơn
            If b.CheckIsDel(ID) Then
                ShowMsg("Hóa đơn đã hủy", m_MsgCaption)
                Exit Try
            End If
            If Not b.CheckIsUpload(ID) Then
                ShowMsg("Hóa đơn chưa upload", m_MsgCaption)
                Exit Try
            End If


            Dim infoHD As M_Hoadon = b.getInfo(ID, False)
            If infoHD.s_ID = "" Then Exit Try
            Dim dateHD As Date = infoHD.NgayHoadon

            ' In IsVT2 mode the date is shifted back seven hours and the V2 call also sends the
            ' template (Mauso); otherwise the date goes unchanged.
            If IsVT2 Then dateHD = dateHD.AddHours(-7)
            Dim rs As Ketqua
            If IsVT2 Then
                rs = wwwVT.cancelTransactionInvoiceV2(infoHD.Mauso, infoHD.SoHD, dateHD, mUser)
            Else
                rs = wwwVT.cancelTransactionInvoice(infoHD.SoHD, dateHD, mUser)
            End If
            If rs.errorCode Is Nothing Then rs.errorCode = ""
            If rs.description Is Nothing Then rs.description = ""
            If rs.requestContent Is Nothing Then rs.requestContent = ""
            ' Logging an error code does not decide the outcome; the description check below does.
            If rs.errorCode <> "" Then
                Dim strLoi As String = rs.errorCode & "(" & rs.description & ")"
                If rs.requestContent <> "" Then strLoi = strLoi & "(" & rs.requestContent & ")"
                UpdateEvent(m_UIDLogin, strLoi, TypeEvents.Loi, "", "")
            End If

            ' Success is recognised only by this exact description text, compared after trimming
            ' and ignoring case.
            If rs.description.Trim.ToLower = "CANCEL TRANSACTION INVOICE SUCCESS".ToLower Then
                Return b.UpdateStatuHD(ID, False)
            Else
                ' If the user agrees, the record is cancelled locally and the Viettel failure is
                ' logged.
                If ShowMsgYesNo("Lỗi hủy ở Viettel ( " & rs.description & "), bạn có muốn hủy ở phần mềm không?", "Thông báo") = Windows.Forms.DialogResult.Yes Then
                    If b.UpdateStatuHD(ID, False) Then
                        UpdateEvent(m_UIDLogin, "Lỗi hủy ở Viettel ( " & rs.description & "), tự hủy trên phần mềm", TypeEvents.Loi, "", "")
                        Return True
                    End If
                End If
            End If
        Catch ex As Exception
            ' Exceptions are shown to the user, not logged, and execution reaches Return False.
            ShowMsg(ex.Message, "Thông báo")
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Fetches the invoice's PDF from the service and opens it with the program Windows associates
    ''' with .pdf. No statement sets the return value, so callers receive False on every path, and
    ''' exceptions are shown to the user.
    ''' </summary>
    Public Function DownloadFilePDF(ByVal ID As String) As Boolean
        Try
            ' The Mauso column for the invoice's series is sent as the template code when
            ' requesting the file.
            Dim dtVNPT As DataTable = (New B_ConfigProgram).getSoHieuVNPT

            Dim infoHD As M_Hoadon = b.getInfo(ID, False)
            If infoHD.s_ID = "" Then Exit Try

            Dim sohieuhhd As String = ""
            ' An unconfigured series stops the download with a message before any service call.
            Dim drrVNPT() As DataRow = dtVNPT.Select("Kyhieu='" & infoHD.SoHieuHD.Replace("'", "''") & "'")
            If drrVNPT.Length > 0 Then
                sohieuhhd = drrVNPT(0).Item("Mauso").ToString
            Else
                ShowMsg("Chưa cấu hình ký hiệu hóa đơn", "Thông báo")
                Return False
            End If
            Dim rs As Ketqua = wwwVT.getInvoiceRepresentationFile(infoHD.s_ID, sohieuhhd, infoHD.SoHD, mUser)
            If Not rs.fileName Is Nothing AndAlso rs.fileName <> "" Then
                ' Files are kept in a FileHoadon folder next to the executable, which is created
                ' on first use.
                If (System.IO.Directory.Exists(Path.Combine(Application.StartupPath, "FileHoadon")) = False) Then
                    System.IO.Directory.CreateDirectory(Path.Combine(Application.StartupPath, "FileHoadon"))
                End If
                If Not rs.fileToBytes Is Nothing Then
                    Dim thuMuc As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "FileHoadon"))
                    ' GetFileName drops any folder part of the service's name, and ".pdf" is
                    ' appended, so "abc" becomes FileHoadon\abc.pdf.
                    Dim tenFile As String = Path.GetFileName(rs.fileName)
                    Dim duongdan As String = Path.GetFullPath(Path.Combine(thuMuc, tenFile & ".pdf"))
                    ' The file is written only when the name is non-empty and the full path
                    ' resolves inside FileHoadon.
                    If tenFile <> "" AndAlso duongdan.StartsWith(thuMuc & Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
                        ' WriteAllBytes replaces any earlier file of the same name before it is
                        ' opened.
                        System.IO.File.WriteAllBytes(duongdan, rs.fileToBytes)
                        System.Diagnostics.Process.Start(duongdan)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Function


End Class
