' Turns a stored sales invoice into XML and submits it to a remote invoice web service, either as
' a new invoice (Upload) or as a replacement (UploadAdjust). Both methods take the same path:
' check the service object and the form-number configuration, stop on invoices already marked
' uploaded, load header and detail rows, optionally push customer data, map rows into invoice
' objects, serialize, trim the XML, call the service, and on an ok reply record the upload
' locally. A file named ViewDataXML.txt in the working directory turns either method into a
' preview that shows the XML instead of sending it. Errors raised by the two business objects are
' shown as message boxes through one shared handler.
Imports System.Xml.Serialization
Imports System.IO
Imports System.Text
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

''' <summary>
''' Holds the business objects and the service object for the life of the instance, so repeated
''' Upload or UploadAdjust calls on one instance reuse them.
''' </summary>
Public Class HoaDonVNPT
    ''' <summary>
    ''' Declared WithEvents so its _errorRaise event can be bound by the Handles clause below.
    ''' </summary>
    Private WithEvents b As New B_VAT
    Private WithEvents bOrd As New BOrder
    ''' <summary>
    ''' Service object used by both methods for UpdateCus and by Upload for ImportAndPublishInv.
    ''' </summary>
    Private www2 As New wsv2.PublishService
    ''' <summary>
    ''' Both business objects raise errors through the same event name, so one handler shows them
    ''' all with a fixed caption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles bOrd._errorRaise, b._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
    ''' <summary>
    ''' Any exception is caught, its message is shown, and the call ends with False.
    ''' </summary>
    Public Function Upload(ByVal mIv As M_Hoadon) As Boolean


        ' Every guard below uses Exit Try, which jumps past the Catch to End Function without
        ' setting a result, so each early stop returns False.
        Try
            If www2 Is Nothing Then
                ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                Exit Try
            End If
            ' The form number starts from mbc.s_iItem and is replaced by the Mauso of the
            ' configured row whose Kyhieu equals the invoice's SoHieuHD; strTructhuoc stays empty
            ' when no row matches.
            Dim mauSoHD As String = mbc.s_iItem
            Dim strTructhuoc As String = ""
            Dim dtCauHinhVNPT As DataTable = (New B_ConfigProgram).getSoHieuVNPT
            If Not dtCauHinhVNPT Is Nothing Then
                ' Single quotes are doubled so a SoHieuHD containing an apostrophe still forms a
                ' valid DataTable filter expression.
                Dim drs() As DataRow = dtCauHinhVNPT.Select("Kyhieu='" & mIv.SoHieuHD.Replace("'", "''") & "'")
                If drs.Length > 0 Then
                    mauSoHD = drs(0)("Mauso").ToString
                    strTructhuoc = drs(0)("tructhuoc").ToString
                End If
            End If
            If mauSoHD = "" Then
                ShowMsg("Chưa cấu hình mẫu số hóa đơn", m_MsgCaption)
                Exit Try
            End If
            If mIv.SoHieuHD = "" Then
                ShowMsg("Không có số hiệu HĐ", m_MsgCaption)
                Exit Try
            End If
            ' When ViewDataXML.txt exists in the working directory the already-uploaded check is
            ' skipped, so an invoice can be previewed again after it was sent.
            If Not File.Exists("ViewDataXML.txt") Then
                If b.CheckIsUpload(mIv.s_ID) Then
                    ShowMsg("Hóa đơn đã upload", m_MsgCaption)
                    Exit Try
                End If
            End If

            ' The header is read from table 0 and the lines from table 1; a missing set or an
            ' empty header table ends the call.
            Dim ds As DataSet = b.getInfoPrint(mIv.s_ID)
            If ds Is Nothing OrElse ds.Tables(0).Rows.Count = 0 Then
                ShowMsg("Hóa đơn không tồn tại", "")
                Exit Try
            End If

            Dim drIv As DataRow = ds.Tables(0).Rows(0)
            ' These three header figures feed the discount note line and VATAmount further down.
            Dim discountPercent As Double = IsNull(drIv("f_Discount"), 0)
            Dim discoutAmount As Double = IsNull(drIv("m_Discount"), 0)
            Dim vatAmount As Double = IsNull(drIv("m_VAT"), 0)

            ' The key falls back to s_ID when sKey is empty, loses its dashes and is cut to 30
            ' characters: a 36-character value with four dashes becomes 32 characters, then its
            ' first 30. The same key is sent as key and Extra and passed to AddItemDownloadMCCQ.
            Dim strKey As String = drIv("sKey").ToString
            If strKey = "" Then
                strKey = drIv("s_ID").ToString
            End If
            strKey = strKey.Replace("-", String.Empty)
            If strKey.Length > 30 Then
                strKey = strKey.Substring(0, 30)
            End If
            Dim cusCode As String
            Dim ObjectID As String = drIv("Object_ID").ToString
            ' Customer details are sent to the service before the invoice only when the header row
            ' has an Object_ID and getInfoUploadObject returns non-empty text.
            If ObjectID <> "" Then

                Dim infT As String = (New BObject).getInfoUploadObject(ObjectID, mIv.s_ID)
                If infT <> "" Then
                    Dim updateResult As Integer = www2.UpdateCus(infT, mbc.UID, mbc.Pwd, 0)
                End If
            End If
            ' The customer code sent comes from the ObjID column, not from the Object_ID used
            ' above.
            cusCode = drIv("ObjID").ToString
            Dim inv As New Inv
            inv.key = strKey
            inv.Invoice.CusCode = cusCode
            If inv.Invoice.CusCode = "" Then inv.Invoice.CusCode = "0"
            inv.Invoice.CCCDan = mIv.CCCD
            inv.Invoice.MDVQHNSach = ReplaceEnter(mIv.RelatedUnitCode)
            inv.Invoice.SHChieu = ReplaceEnter(mIv.PassportNumber)
            inv.Invoice.CusName = ReplaceEnter(drIv("Company").ToString)
            inv.Invoice.Buyer = ReplaceEnter(drIv("Object_Name").ToString)
            inv.Invoice.EmailDeliver = ReplaceEnter(drIv("Email").ToString)
            inv.Invoice.CusAddress = ReplaceEnter(drIv("Address").ToString)
            inv.Invoice.CusPhone = ReplaceEnter(drIv("Phone").ToString)
            ' Spaces and dots are removed from the tax code, so "0101 234.567" is sent as
            ' "0101234567".
            inv.Invoice.CusTaxCode = ReplaceEnter(drIv("MST").ToString).Replace(" ", String.Empty).Replace(".", String.Empty)
            'Tiền mặt/Chuyển khoản	 Tiền mặt	 Chuyển khoản
            'TM	 CK	 TM/CK
            Dim sPayment As String = drIv("PayMent").ToString.Trim.ToLower
            ' The raw PayMent text is kept unless its trimmed, lower-cased form matches one of the
            ' three labels, which map to TM, CK or TM/CK; for example " Chuyển khoản " becomes CK,
            ' while any other text is sent untrimmed as stored.
            inv.Invoice.PaymentMethod = drIv("PayMent").ToString

            Select Case sPayment
                Case "Tiền mặt".ToLower
                    inv.Invoice.PaymentMethod = "TM"
                Case "Chuyển khoản".ToLower
                    inv.Invoice.PaymentMethod = "CK"
                Case "Tiền mặt/Chuyển khoản".ToLower
                    inv.Invoice.PaymentMethod = "TM/CK"
            End Select

            ' PaymentStatus is always "1"; Extra repeats the key and Extra1 carries the configured
            ' tructhuoc value.
            inv.Invoice.PaymentStatus = "1"
            inv.Invoice.Extra = strKey
            inv.Invoice.CusBankNo = ReplaceEnter(drIv("Note").ToString)
            inv.Invoice.Extra1 = strTructhuoc
            ' Both date fields come from NgayHoadon: KindOfService as month/year and ArisingDate
            ' as day/month/year.
            inv.Invoice.KindOfService = Format(drIv("NgayHoadon"), "MM/yyyy")
            inv.Invoice.ArisingDate = Format(drIv("NgayHoadon"), "dd/MM/yyyy")
            inv.Invoice.VATRate = IsNull(drIv("VAT"), 0)

            ' Total is the pre-tax total minus the header discount, while Amount is TotalTax as
            ' stored; for example TotalNoneTax 1,000,000 with m_Discount 20,000 gives Total
            ' 980,000.
            inv.Invoice.Total = drIv("TotalNoneTax") - discoutAmount
            inv.Invoice.Amount = drIv("TotalTax")
            ' Each detail row becomes one Product, added in row order.
            For Each dr As DataRow In ds.Tables(1).Rows
                Dim lineTotal As Double = IsNull(dr("Total"), 0)
                Dim product As New Product
                product.Code = ReplaceEnter(dr("Product_ID").ToString)
                ' Product codes longer than 20 characters are cut to their first 20.
                If product.Code.Length > 20 Then
                    product.Code = product.Code.Substring(0, 20)
                End If
                product.Remark = ReplaceEnter(dr("Note").ToString)
                product.ProdName = ReplaceEnter(dr("Product_Name").ToString)
                product.ProdUnit = ReplaceEnter(dr("Unit").ToString)
                product.ProdPrice = dr("Price")
                product.ProdQuantity = dr("Qty")
                ' A row with zero quantity is sent as a note-style line: price and quantity become
                ' 0 and IsSum is 4, and its Total then comes from the row's Total column or is 0.
                If product.ProdQuantity = 0 Then
                    product.ProdPrice = 0
                    product.ProdQuantity = 0
                    product.IsSum = 4
                End If

                ' A non-zero stored line Total takes precedence over quantity times price;
                ' otherwise 3 x 15,000 gives 45,000.
                If lineTotal <> 0 Then
                    product.Total = lineTotal
                Else
                    product.Total = product.ProdQuantity * product.ProdPrice
                End If
                product.Amount = product.Total

                ' A detail row already coded GHICHUNQ43 becomes a note line with its amount
                ' negated and its name rebuilt from that amount. The percentage is the negated
                ' total times 100 divided by the invoice Total plus the negated total: with Total
                ' 980,000 and a row total of 20,000, this is -2,000,000 / 960,000, about -2.08,
                ' formatted as "-2,08".
                If product.Code = "GHICHUNQ43" Then
                    product.ProdPrice = 0
                    product.ProdQuantity = 0
                    product.IsSum = 4
                    product.Amount = -product.Amount
                    product.Total = -product.Total
                    ' ============ thêm comment ghi chú giảm 2%
                    Dim strVatAmountt As String = Format((product.Total * 100) / (inv.Invoice.Total + product.Total), "#,##0.##")
                    ' Format follows the current culture; with a dot as decimal mark and a comma
                    ' as group separator, these swaps turn 2.5 into "2,5" and 1234567 into
                    ' "1.234.567".
                    strVatAmountt = strVatAmountt.Replace(".", ",")
                    Dim strGiamtienn As String = Format(product.Total, "#,##0").Replace(",", ".")
                    product.ProdName = "Ghi chú: "" đã giảm " & strGiamtienn & " đồng tương ứng " & strVatAmountt & "%  mức tỷ lệ % để tính thuế GTGT theo nghị quyết số 43/2022/QH15"""
                End If

                inv.Invoice.Products.Add(product)
            Next

            ' When the header has a discount amount, a GHICHUNQ43 note line is appended after all
            ' detail lines, carrying the discount as a positive Amount and Total and quoting
            ' f_Discount as the percentage; m_Discount 20,000 with f_Discount 2 puts "20.000" and
            ' "2" into the note text.
            If discoutAmount <> 0 Then
                'thêm giảm trừ
                Dim productGiam As New Product
                productGiam.Code = "GHICHUNQ43"
                productGiam.ProdPrice = 0
                productGiam.ProdQuantity = 0
                productGiam.IsSum = 4
                productGiam.Amount = discoutAmount
                productGiam.Total = discoutAmount
                ' ============ thêm comment ghi chú giảm 2%
                Dim strVatAmount As String = Format(discountPercent, "#,##0.##")
                strVatAmount = strVatAmount.Replace(".", ",")
                Dim strGiamtien As String = Format(productGiam.Total, "#,##0").Replace(",", ".")
                productGiam.ProdName = "Ghi chú: "" đã giảm " & strGiamtien & " đồng tương ứng " & strVatAmount & "%  mức tỷ lệ % để tính thuế GTGT theo nghị quyết số 43/2022/QH15"""

                inv.Invoice.Products.Add(productGiam)
            End If

            ' DiscountAmount is sent as 0, so the discount reaches the service only through Total
            ' and the note line.
            inv.Invoice.DiscountAmount = 0
            inv.Invoice.VATAmount = vatAmount
            Dim cls As New ClsUti
            ' The amount in words is built from Amount, that is the TotalTax figure.
            inv.Invoice.AmountInWords = cls.convertMoney(inv.Invoice.Amount, "đồng")
            Dim stream As MemoryStream = New MemoryStream()
            Dim serializer As XmlSerializer = New XmlSerializer(inv.GetType)
            ' The invoice is serialized with XmlSerializer into memory and read back as UTF-8
            ' text.
            serializer.Serialize(stream, inv)
            Dim xmlData() As Byte = stream.ToArray()
            Dim strData As String = Encoding.UTF8.GetString(xmlData)

            ' Everything before <key>, including the XML declaration and the root element's
            ' opening tag, is dropped and replaced by "<Invoices> <Inv>", and "</Invoices>" is
            ' appended after the serialized closing tag; if <key> is not found nothing is sent and
            ' the call returns False.
            Dim index As Integer = strData.IndexOf("<key>")
            If index <> -1 Then
                Dim s As String = strData.Substring(index, strData.Length - index)
                s = "<Invoices> <Inv>" & s & "</Invoices>"
                strData = s
                ' With the preview file present the XML is only displayed, and the call returns
                ' False without contacting the service or changing the stored status.
                If File.Exists("ViewDataXML.txt") Then
                    Dim view As New frmViewDataXML
                    view.ShowForm(strData)
                    Exit Try
                End If
                Dim sResult As String = www2.ImportAndPublishInv(mbc.Acc, mbc.PwdAcc, strData, mbc.UID, _
                                                       mbc.Pwd, mauSoHD, mIv.SoHieuHD, 0)

                ' The reply counts as success when its text before the first colon is "ok" in any
                ' case. The invoice number is taken only when there is exactly one colon: the text
                ' after it is split on underscores and its last piece is left-padded with zeros to
                ' seven characters, so "OK:abc_123" yields "0000123"; otherwise an empty number is
                ' stored.
                Dim s2() As String = sResult.Split(":")
                If s2(0).Trim.ToLower = "ok" Then

                    Dim str1 As String = ""
                    If s2.Length = 2 Then
                        Dim parts() As String = s2(1).Split("_")

                        str1 = parts(parts.Length - 1)
                        Do While (str1.Length < 7)
                            str1 = "0" & str1
                        Loop

                    End If
                    ' cập nhật trạng thái đã upload
                    If b.UpdateIsUpload(mIv.s_ID, True, str1, "", "", drIv("NgayHoadon"), sResult, "") Then
                        ' The download entry is queued, and True returned, only when
                        ' UpdateIsUpload succeeds; a service success followed by a failed local
                        ' update still returns False.
                        AddItemDownloadMCCQ(mIv.s_ID, strKey, mIv.SoHieuHD)
                        Return True
                    End If
                Else
                    ' On a non-ok reply the reply text is shown first, then the XML that was sent.
                    ShowMsg(sResult, "")
                    Dim frm As New frmShowText
                    frm.ShowForm(strData)
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Function
    ''' <summary>
    ''' Builds and submits a replacement invoice, mirroring Upload with these differences: it
    ''' requires a FindsKeyF0 result, asks for a Yes confirmation before loading data, fills an
    ''' AdjustInv with Type 4 directly rather than through an Invoice member, trims the XML from
    ''' &lt;CusCode&gt;, and submits through ReplaceInvoiceAction with the invoice's sHisKey. Guards
    ''' using Exit Try return False as in Upload, and caught exceptions are shown and also end in
    ''' False.
    ''' </summary>
    Public Function UploadAdjust(ByVal mIv As M_Hoadon) As Boolean
        Try
            If www2 Is Nothing Then
                ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                Exit Try
            End If
            ' An empty FindsKeyF0 result stops the call with an explicit False before any
            ' configuration is read.
            Dim strFkey_copy As String = b.FindsKeyF0(mIv.s_ID)
            If strFkey_copy = "" Then
                ShowMsg("Không tìm được FKeyF0", "Thông báo")
                Return False
            End If
            Dim mauSoHD As String = mbc.s_iItem
            Dim strTructhuoc As String = ""
            Dim dtCauHinhVNPT As DataTable = (New B_ConfigProgram).getSoHieuVNPT
            If Not dtCauHinhVNPT Is Nothing Then
                Dim drs() As DataRow = dtCauHinhVNPT.Select("Kyhieu='" & mIv.SoHieuHD.Replace("'", "''") & "'")
                If drs.Length > 0 Then
                    mauSoHD = drs(0)("Mauso").ToString
                    strTructhuoc = drs(0)("tructhuoc").ToString
                End If
            End If
            If mauSoHD = "" Then
                ShowMsg("Chưa cấu hình mẫu số hóa đơn", m_MsgCaption)
                Exit Try
            End If
            If mIv.SoHieuHD = "" Then
                ShowMsg("Không có số hiệu HĐ", m_MsgCaption)
                Exit Try
            End If


            If Not File.Exists("ViewDataXML.txt") Then
                If b.CheckIsUpload(mIv.s_ID) Then
                    ShowMsg("Hóa đơn đã upload", m_MsgCaption)
                    Exit Try
                End If
            End If

            Dim strthongbao As String = "Hóa đơn sau khi upload sẽ không được xóa sửa"
            strthongbao &= vbCrLf & "Chọn YES nếu chấp nhận upload"
            ' The user must answer Yes to the warning that an uploaded invoice can no longer be
            ' deleted or edited; any other answer ends the call with False.
            If ShowMsgYesNo(strthongbao, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                Exit Try
            End If

            Dim ds As DataSet = b.getInfoPrint(mIv.s_ID)
            If ds Is Nothing OrElse ds.Tables(0).Rows.Count = 0 Then
                ShowMsg("Hóa đơn không tồn tại", "")
                Exit Try
            End If


            Dim drIv As DataRow = ds.Tables(0).Rows(0)
            Dim discountPercent As Double = IsNull(drIv("f_Discount"), 0)
            Dim discoutAmount As Double = IsNull(drIv("m_Discount"), 0)
            Dim vatAmount As Double = IsNull(drIv("m_VAT"), 0)

            Dim strKey As String = drIv("sKey").ToString
            If strKey = "" Then
                strKey = drIv("s_ID").ToString
            End If
            strKey = strKey.Replace("-", String.Empty)
            If strKey.Length > 30 Then
                strKey = strKey.Substring(0, 30)
            End If
            Dim cusCode As String
            Dim ObjectID As String = drIv("Object_ID").ToString
            If ObjectID <> "" Then

                Dim infT As String = (New BObject).getInfoUploadObject(ObjectID, mIv.s_ID)
                If infT <> "" Then
                    Dim updateResult As Integer = www2.UpdateCus(infT, mbc.UID, mbc.Pwd, 0)
                End If
            End If
            cusCode = drIv("ObjID").ToString
            Dim inv As New AdjustInv
            ' Type is fixed at 4 for every replacement sent by this method.
            inv.Type = 4
            inv.key = strKey
            inv.CusCode = cusCode
            If inv.CusCode = "" Then inv.CusCode = "0"
            inv.CCCDan = mIv.CCCD
            inv.MDVQHNSach = ReplaceEnter(mIv.RelatedUnitCode)
            inv.SHChieu = ReplaceEnter(mIv.PassportNumber)
            inv.CusName = ReplaceEnter(drIv("Company").ToString)
            inv.Buyer = ReplaceEnter(drIv("Object_Name").ToString)
            inv.EmailDeliver = ReplaceEnter(drIv("Email").ToString)
            inv.CusAddress = ReplaceEnter(drIv("Address").ToString)
            inv.CusPhone = ReplaceEnter(drIv("Phone").ToString)
            inv.CusTaxCode = ReplaceEnter(drIv("MST").ToString).Replace(" ", String.Empty).Replace(".", String.Empty)
            'Tiền mặt/Chuyển khoản	 Tiền mặt	 Chuyển khoản
            'TM	 CK	 TM/CK
            Dim sPayment As String = drIv("PayMent").ToString.Trim.ToLower
            inv.PaymentMethod = drIv("PayMent").ToString

            Select Case sPayment
                Case "Tiền mặt".ToLower
                    inv.PaymentMethod = "TM"
                Case "Chuyển khoản".ToLower
                    inv.PaymentMethod = "CK"
                Case "Tiền mặt/Chuyển khoản".ToLower
                    inv.PaymentMethod = "TM/CK"
            End Select

            inv.PaymentStatus = "1"
            inv.Extra = strKey
            inv.CusBankNo = ReplaceEnter(drIv("Note").ToString)
            inv.Extra1 = strTructhuoc
            inv.KindOfService = Format(drIv("NgayHoadon"), "MM/yyyy")
            inv.ArisingDate = Format(drIv("NgayHoadon"), "dd/MM/yyyy")
            inv.VATRate = IsNull(drIv("VAT"), 0)

            ' Totals, product lines and the GHICHUNQ43 note handling below follow the same rules
            ' and worked numbers as in Upload.
            inv.Total = drIv("TotalNoneTax") - discoutAmount
            inv.Amount = drIv("TotalTax")
            For Each dr As DataRow In ds.Tables(1).Rows
                Dim lineTotal As Double = IsNull(dr("Total"), 0)
                Dim product As New Product
                product.Code = ReplaceEnter(dr("Product_ID").ToString)
                If product.Code.Length > 20 Then
                    product.Code = product.Code.Substring(0, 20)
                End If
                product.Remark = ReplaceEnter(dr("Note").ToString)
                product.ProdName = ReplaceEnter(dr("Product_Name").ToString)
                product.ProdUnit = ReplaceEnter(dr("Unit").ToString)
                product.ProdPrice = dr("Price")
                product.ProdQuantity = dr("Qty")
                If product.ProdQuantity = 0 Then
                    product.ProdPrice = 0
                    product.ProdQuantity = 0
                    product.IsSum = 4
                End If
                If lineTotal <> 0 Then
                    product.Total = lineTotal
                Else
                    product.Total = product.ProdQuantity * product.ProdPrice
                End If
                product.Amount = product.Total

                If product.Code = "GHICHUNQ43" Then
                    product.ProdPrice = 0
                    product.ProdQuantity = 0
                    product.IsSum = 4
                    product.Amount = -product.Amount
                    product.Total = -product.Total
                    ' ============ thêm comment ghi chú giảm 2%
                    Dim strVatAmountt As String = Format((product.Total * 100) / (inv.Total + product.Total), "#,##0.##")
                    strVatAmountt = strVatAmountt.Replace(".", ",")
                    Dim strGiamtienn As String = Format(product.Total, "#,##0").Replace(",", ".")
                    product.ProdName = "Ghi chú: "" đã giảm " & strGiamtienn & " đồng tương ứng " & strVatAmountt & "%  mức tỷ lệ % để tính thuế GTGT theo nghị quyết số 43/2022/QH15"""
                End If

                inv.Products.Add(product)
            Next

            If discoutAmount <> 0 Then
                'thêm giảm trừ
                Dim productGiam As New Product
                productGiam.Code = "GHICHUNQ43"
                productGiam.ProdPrice = 0
                productGiam.ProdQuantity = 0
                productGiam.IsSum = 4
                productGiam.Amount = discoutAmount
                productGiam.Total = discoutAmount
                ' ============ thêm comment ghi chú giảm 2%
                Dim strVatAmount As String = Format(discountPercent, "#,##0.##")
                strVatAmount = strVatAmount.Replace(".", ",")
                Dim strGiamtien As String = Format(productGiam.Total, "#,##0").Replace(",", ".")
                productGiam.ProdName = "Ghi chú: "" đã giảm " & strGiamtien & " đồng tương ứng " & strVatAmount & "%  mức tỷ lệ % để tính thuế GTGT theo nghị quyết số 43/2022/QH15"""

                inv.Products.Add(productGiam)
            End If

            inv.DiscountAmount = 0
            inv.VATAmount = vatAmount
            Dim cls As New ClsUti
            inv.AmountInWords = cls.convertMoney(inv.Amount, "đồng")
            Dim stream As MemoryStream = New MemoryStream()
            Dim serializer As XmlSerializer = New XmlSerializer(inv.GetType)
            serializer.Serialize(stream, inv)
            Dim xmlData() As Byte = stream.ToArray()
            Dim strData As String = Encoding.UTF8.GetString(xmlData)

            ' The XML is cut at <CusCode>, so whatever the serializer wrote before it is dropped,
            ' and an <AdjustInv> opening tag plus a line break is put in front; no extra wrapper
            ' element is added.
            Dim index As Integer = strData.IndexOf("<CusCode>")
            If True Then
                Dim s As String = strData.Substring(index, strData.Length - index)
                s = "<AdjustInv>" & vbCrLf & s
                strData = s
                If File.Exists("ViewDataXML.txt") Then
                    Dim view As New frmViewDataXML
                    view.ShowForm(strData)
                    Exit Try
                End If
                ' The replacement is sent with mIv.sHisKey, the configured form number and
                ' SoHieuHD; the reply is read exactly as in Upload, including the seven-digit
                ' number padding.
                Dim sResult As String = www1.ReplaceInvoiceAction(mbc.Acc, mbc.PwdAcc, strData, mbc.UID, mbc.Pwd, mIv.sHisKey, "", 0, mauSoHD, mIv.SoHieuHD)

                Dim s2() As String = sResult.Split(":")
                If s2(0).Trim.ToLower = "ok" Then

                    Dim str1 As String = ""
                    If s2.Length = 2 Then
                        Dim parts() As String = s2(1).Split("_")

                        str1 = parts(parts.Length - 1)
                        Do While (str1.Length < 7)
                            str1 = "0" & str1
                        Loop

                    End If
                    ' cập nhật trạng thái đã upload
                    If b.UpdateIsUpload(mIv.s_ID, True, str1, "", "", drIv("NgayHoadon"), sResult, "") Then
                        ' As in Upload, the download entry and the True result both depend on
                        ' UpdateIsUpload succeeding.
                        AddItemDownloadMCCQ(mIv.s_ID, strKey, mIv.SoHieuHD)
                        Return True
                    End If
                Else
                    ShowMsg(sResult, "")
                    Dim frm As New frmShowText
                    frm.ShowForm(strData)
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Function

End Class
