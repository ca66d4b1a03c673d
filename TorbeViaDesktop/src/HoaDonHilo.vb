' Turns a stored sales invoice into invoice XML, sends it to a remote e-invoice web service, and
' records the returned invoice number locally. The class also sends adjustment invoices, downloads
' an issued invoice as a PDF, looks up an issued number, checks that an invoice exists, and
' cancels invoices. Upload and UploadAdjust share one pipeline: read the pattern for the invoice's
' serial from configuration, run the pre-checks, load the header row and item rows with
' getInfoPrint, map them onto the request object, serialize it with XmlSerializer, rename its tags
' by string replacement, and post it through wwwVT. Every service call sends the mUser credentials
' built in the constructor. If a ViewDataXML.txt file exists in the working directory, the uploads
' only show the XML and send nothing.
Imports TorbeVia.BLL
Imports TorbeVia.Desktop.wwwHDDTViettel
Imports TorbeVia.Model
Imports System.Xml.Serialization
Imports System.Text

Public Class HoaDonHilo
    ''' <summary>
    ''' The _errorRaise events of both WithEvents objects are routed to the single handler below.
    ''' </summary>
    Private WithEvents b As New BLL.B_VAT
    Private WithEvents bOrd As New BLL.BOrder
    ''' <summary>
    ''' Credentials passed on every service call. They are copied once in New, so later changes to
    ''' the mbc values are not seen by an existing instance.
    ''' </summary>
    Private mUser As UserInfo = Nothing

    ''' <summary>
    ''' Errors raised by either object are passed to ShowMsg with a fixed caption. Nothing is
    ''' returned to the method that caused them.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bOrd._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub

    ''' <summary>
    ''' Takes a snapshot of the link, tax code, user id and password from mbc.
    ''' </summary>
    Public Sub New()
        mUser = New UserInfo()
        mUser.APILink = mbc.Link2
        mUser.CodeTax = mbc.Acc
        mUser.UID = mbc.UID
        mUser.UserPass = mbc.Pwd
    End Sub

    ''' <summary>
    ''' Returns True only when the service accepts the invoice and UpdateIsUpload succeeds. Preview
    ''' mode, every failed check, a rejected call and an exception (shown via ShowMsg) all return
    ''' False, some of them through the function's default value.
    ''' </summary>
    Public Function Upload(ByVal mIv As M_Hoadon) As Boolean
        Try
            ' Checked first, so no configuration or database work happens when no service client
            ' is set.
            If wwwVT Is Nothing Then
                ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                Return False
            End If
            ' Starts from the mbc default pattern and replaces it with the Mauso of the
            ' configuration row whose Kyhieu equals the invoice serial. Single quotes are doubled
            ' so the Select filter stays valid, e.g. serial A'B becomes the filter Kyhieu='A''B'.
            ' If no row matches, the default is kept.
            Dim s_iItem As String = mbc.s_iItem
            Dim TT As String = ""
            Dim dt As DataTable = (New B_ConfigProgram).getSoHieuVNPT()
            If Not dt Is Nothing Then
                Dim rSH = dt.Select("Kyhieu='" & mIv.SoHieuHD.Replace("'", "''") & "'")
                If rSH.Length > 0 Then
                    s_iItem = rSH(0)("Mauso").ToString()
                    TT = rSH(0)("tructhuoc").ToString()
                End If
            End If
            If s_iItem = "" Then
                ShowMsg("Chưa cấu hình mẫu số hóa đơn", m_MsgCaption)
                Return False
            End If
            If mIv.SoHieuHD = "" Then
                ShowMsg("Không có số hiệu HĐ", m_MsgCaption)
                Return False
            End If
            ' With the preview file present this duplicate-upload guard is skipped, so an invoice
            ' that was already uploaded can still be previewed. The preview branch further down
            ' stops before anything is sent.
            If Not System.IO.File.Exists("ViewDataXML.txt") Then
                If b.CheckIsUpload(mIv.s_ID) = True Then
                    ShowMsg("Hóa đơn đã upload", m_MsgCaption)
                    Return False
                End If
            End If
            ' Table 0 must hold the header (only its first row is used) and table 1 the item rows.
            Dim DS As DataSet = b.getInfoPrint(mIv.s_ID)
            If DS Is Nothing OrElse DS.Tables(0).Rows.Count = 0 Then
                ShowMsg("Hóa đơn không tồn tại", "")
                Return False
            End If
            Dim dr As DataRow = DS.Tables(0).Rows(0)
            Dim fD As Double = ModMain.IsNull(dr("f_Discount"), 0)
            Dim mDis As Double = ModMain.IsNull(dr("m_Discount"), 0)
            Dim mVat As Double = ModMain.IsNull(dr("m_VAT"), 0)
            ' The request key is sKey, or s_ID when sKey is empty, with hyphens removed and cut to
            ' 30 characters. For example, a 36-character GUID-style id becomes 32 characters, then
            ' 30.
            Dim iKey As String = dr("sKey").ToString()
            If iKey = "" Then iKey = dr("s_ID").ToString()
            iKey = iKey.Replace("-", String.Empty)
            If iKey.Length > 30 Then
                iKey = iKey.Substring(0, 30)
            End If
            Dim ObjID As String = dr("ObjID").ToString()
            Dim Eiv As New InvHilo()
            Eiv.key = iKey
            Eiv.Invoice.CusCode = ObjID
            ' An empty customer code is sent as "0" rather than blank.
            If Eiv.Invoice.CusCode = "" Then Eiv.Invoice.CusCode = "0"
            Eiv.Invoice.CusName = ReplaceEnter(dr("Company").ToString())
            Eiv.Invoice.Buyer = ReplaceEnter(dr("Object_Name").ToString())
            Eiv.Invoice.CusAddress = ReplaceEnter(dr("Address").ToString())
            Eiv.Invoice.CusPhone = ReplaceEnter(dr("Phone").ToString())
            ' Spaces and dots are removed from the tax code, e.g. "010 123.456" becomes
            ' "010123456".
            Eiv.Invoice.CusTaxCode = ReplaceEnter(dr("MST").ToString()).Replace(" ", String.Empty).Replace(".", String.Empty)
            ' The match uses trimmed lower-case text. A value that matches none of the three
            ' labels is sent as the original, untrimmed column text.
            Dim sPayment = dr("PayMent").ToString().Trim().ToLower()
            Eiv.Invoice.PaymentMethod = dr("PayMent").ToString()
            Select Case sPayment
                Case "Tiền mặt".ToLower() : Eiv.Invoice.PaymentMethod = "TM"
                Case "Chuyển khoản".ToLower() : Eiv.Invoice.PaymentMethod = "CK"
                Case "Tiền mặt/Chuyển khoản".ToLower() : Eiv.Invoice.PaymentMethod = "TM/CK"
            End Select
            Eiv.Invoice.CusBankNo = ReplaceEnter(dr("Note").ToString())
            ' Both fields come from the same invoice date: the first keeps only month/year, the
            ' second the full day/month/year.
            Eiv.Invoice.KindOfService = Format(dr("NgayHoadon"), "MM/yyyy")
            Eiv.Invoice.ArisingDate = Format(dr("NgayHoadon"), "dd/MM/yyyy")
            Eiv.Invoice.VATRate = ModMain.IsNull(dr("VAT"), 0)
            ' Total is the pre-tax total minus the money discount. Amount is the tax-inclusive
            ' total taken as stored.
            Eiv.Invoice.Total = dr("TotalNoneTax") - mDis
            Eiv.Invoice.Amount = dr("TotalTax")
            ' Each item row becomes one product. A quantity of 0 is sent as 1, and the line total
            ' is the stored Total when nonzero, otherwise quantity times price. For example, Qty
            ' 0, Price 50000 and Total 0 give quantity 1 and total 50000.
            For Each dr1 As DataRow In DS.Tables(1).Rows
                Dim mTotal As Double = ModMain.IsNull(dr1("Total"), 0)
                Dim p As New ProductHilo()
                p.Code = ReplaceEnter(dr1("Product_ID").ToString())
                ' Product codes are cut to 20 characters before the note-code comparison below.
                If p.Code.Length > 20 Then p.Code = p.Code.Substring(0, 20)
                p.ProdName = ReplaceEnter(dr1("Product_Name").ToString())
                p.ProdUnit = ReplaceEnter(dr1("Unit").ToString())
                p.ProdPrice = dr1("Price")
                p.ProdQuantity = dr1("Qty")
                If p.ProdQuantity = 0 Then p.ProdQuantity = 1
                If mTotal <> 0 Then
                    p.Total = mTotal
                Else
                    p.Total = p.ProdQuantity * p.ProdPrice

                End If
                p.Amount = p.Total
                ' An item row carrying the note code is rewritten as a text line. Price and
                ' quantity become 0, the amounts are negated, and the percentage is
                ' p.Total*100/(Total+p.Total). For example, a stored 20000 against a header Total
                ' of 1020000 gives -20000*100/1000000 = -2.
                If p.Code = "GHICHUNQ43" Then
                    p.ProdPrice = 0
                    p.ProdQuantity = 0
                    p.Amount = -p.Amount
                    p.Total = -p.Total
                    Dim f1 As String = Format(p.Total * 100 / (Eiv.Invoice.Total + p.Total), "#,##0.##")
                    ' Under a culture whose group separator is a comma, these swaps give dot
                    ' thousands and comma decimals, e.g. 20000 becomes "20.000" and 1.5 becomes
                    ' "1,5".
                    f1 = f1.Replace(".", ",")
                    Dim f2 As String = Format(p.Total, "#,##0").Replace(",", ".")
                    p.ProdName = "Ghi chú: "" đã giảm " & f2 & " đồng tương ứng " & f1 & "%  mức tỷ lệ % để tính thuế GTGT theo nghị quyết số 43/2022/QH15"""
                End If
                Eiv.Invoice.Products.Add(p)
            Next
            ' A nonzero header money discount adds one more note line with a positive amount. Its
            ' percentage is taken directly from f_Discount, e.g. mDis 30000 and fD 1.5 give
            ' "30.000" and "1,5".
            If mDis <> 0 Then
                Dim p As New ProductHilo()
                p.Code = "GHICHUNQ43"
                p.ProdPrice = 0
                p.ProdQuantity = 0
                p.Amount = mDis
                p.Total = mDis
                Dim f1 As String = Format(fD, "#,##0.##")
                f1 = f1.Replace(".", ",")
                Dim f2 As String = Format(p.Total, "#,##0").Replace(",", ".")
                p.ProdName = "Ghi chú: "" đã giảm " & f2 & " đồng tương ứng " & f1 & "%  mức tỷ lệ % để tính thuế GTGT theo nghị quyết số 43/2022/QH15"""
                Eiv.Invoice.Products.Add(p)
            End If
            ' Kept at 0 because the discount is already taken out of Total and shown as a note
            ' line.
            Eiv.Invoice.DiscountAmount = 0
            Eiv.Invoice.VATAmount = mVat
            Dim uti As New Ulti.ClsUti()
            ' The amount in words is built from the tax-inclusive Amount, not from Total.
            Eiv.Invoice.AmountInWords = uti.convertMoney(Eiv.Invoice.Amount, "đồng")
            ' The serializer writes into memory. The bytes are decoded as UTF-8 so the text can be
            ' reshaped by string operations.
            Dim memoryStream = New System.IO.MemoryStream()
            Dim xmlSerial = New XmlSerializer(Eiv.GetType())
            xmlSerial.Serialize(memoryStream, Eiv)
            Dim ByXML As [Byte]() = memoryStream.ToArray()
            Dim xmlData As String = System.Text.Encoding.UTF8.GetString(ByXML)
            ' Everything before the first <key> is dropped, the closing root tag is renamed to
            ' </Inv>, and the rest is wrapped as "<Invoices> <Inv>…</Invoices>" with the product
            ' element names shortened. If no <key> is found, nothing is sent and the function
            ' returns False silently.
            Dim i As Int32 = xmlData.IndexOf("<key>")
            If i <> -1 Then
                Dim st2 As String = xmlData.Substring(i, xmlData.Length - i)
                st2 = st2.Replace("</InvHilo>", "</Inv>")
                st2 = "<Invoices> <Inv>" & st2 & "</Invoices>"
                st2 = st2.Replace("<ProductHilo>", "<Product>")
                st2 = st2.Replace("</ProductHilo>", "</Product>")
                xmlData = st2
                ' Preview mode: the reshaped XML is shown in a form and the service is never
                ' called.
                If System.IO.File.Exists("ViewDataXML.txt") Then
                    Dim frm As New frmViewDataXML
                    frm.ShowForm(xmlData)
                    Return False
                End If
                ' The request carries the XML, the pattern chosen above and the invoice serial,
                ' with convert set to False.
                Dim data As New HiloInvoice
                data.xmlData = xmlData
                data.convert = False
                data.pattern = s_iItem
                data.serial = mIv.SoHieuHD

                Dim tsResult As ApiResultHilo = wwwVT.createInvoiceHilo(data, mUser)
                If tsResult Is Nothing Then
                    ShowMsg("Cannot process!", "Thông báo")
                    Return False
                End If
                ' Success needs both the success flag and at least one Info entry; only the first
                ' entry is used. Its number is left-padded with zeros to 7 characters, e.g. "123"
                ' becomes "0000123", and longer numbers are left unchanged.
                If tsResult.success AndAlso Not tsResult.Info Is Nothing AndAlso tsResult.Info.Length > 0 Then
                    If tsResult.data Is Nothing Then tsResult.data = ""
                    Dim invNo As String = ""
                    Dim tsInv As InvResultModels = tsResult.Info(0)
                    invNo = tsInv.no
                    While invNo.Length < 7
                        invNo = "0" & invNo
                    End While
                    ' The number, keys, date, returned data and tax code are stored locally. If
                    ' this update returns False, the function returns False even though the
                    ' service accepted the invoice.
                    If b.UpdateIsUpload(mIv.s_ID, True, invNo, tsInv.key, tsInv.fkey, dr("NgayHoadon"), tsResult.data, tsInv.TaxOfCode) Then
                        Return True
                    End If
                Else
                    ' Null fields are defaulted so the log text and message always have content.
                    ' The code and message are logged as an Err20 event, and the sent XML is shown
                    ' for inspection.
                    If tsResult.response Is Nothing Then tsResult.response = ""
                    If tsResult.Code Is Nothing Then tsResult.Code = ""
                    If tsResult.messages Is Nothing Then tsResult.messages = "Lỗi thực hiện"
                    UpdateEvent(m_UIDLogin, tsResult.Code & "(" & tsResult.messages & ")", TypeEvents.Err20, "", "")
                    ShowMsg(tsResult.messages, "")
                    Dim frm As New frmShowText
                    frm.ShowForm(xmlData)
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Function


    ''' <summary>
    ''' Follows the Upload pipeline, with these differences: it first needs the FKeyF0 lookup to
    ''' succeed, asks for Yes/No confirmation before reading the invoice, builds a flat adjustment
    ''' object with Type 4, reshapes the XML differently, and calls adjustinvHilo with the found
    ''' key. The return rules match Upload.
    ''' </summary>
    Public Function UploadAdjust(ByVal mIv As M_Hoadon) As Boolean
        Try
            If wwwVT Is Nothing Then
                ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                Return False
            End If
            ' Looked up before any other check; an empty result stops the adjustment with a
            ' message.
            Dim FKeyF0 As String = b.FindsKeyF0(mIv.s_ID)
            If FKeyF0 = "" Then
                ShowMsg("Không tìm được FKeyF0", "Thông báo")
                Return False
            End If
            Dim s_iItem As String = mbc.s_iItem
            Dim TT As String = ""
            Dim dt As DataTable = (New B_ConfigProgram).getSoHieuVNPT()
            If Not dt Is Nothing Then
                Dim rSH = dt.Select("Kyhieu='" & mIv.SoHieuHD.Replace("'", "''") & "'")
                If rSH.Length > 0 Then
                    s_iItem = rSH(0)("Mauso").ToString()
                    TT = rSH(0)("tructhuoc").ToString()
                End If
            End If
            If s_iItem = "" Then
                ShowMsg("Chưa cấu hình mẫu số hóa đơn", m_MsgCaption)
                Return False
            End If
            If mIv.SoHieuHD = "" Then
                ShowMsg("Không có số hiệu HĐ", m_MsgCaption)
                Return False
            End If
            If Not System.IO.File.Exists("ViewDataXML.txt") Then
                If b.CheckIsUpload(mIv.s_ID) = True Then
                    ShowMsg("Hóa đơn đã upload", m_MsgCaption)
                    Return False
                End If
            End If
            Dim msg As String = "Hóa đơn sau khi upload sẽ không được xóa sửa"
            msg &= vbCrLf & "Chọn YES nếu chấp nhận upload"
            ' Asked only after every pre-check passes, and also in preview mode. Any answer other
            ' than Yes returns False before the database read.
            If ShowMsgYesNo(msg, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Return False
            Dim DS As DataSet = b.getInfoPrint(mIv.s_ID)
            If DS Is Nothing OrElse DS.Tables(0).Rows.Count = 0 Then
                ShowMsg("Hóa đơn không tồn tại", "")
                Return False
            End If
            Dim dr As DataRow = DS.Tables(0).Rows(0)
            Dim fD As Double = ModMain.IsNull(dr("f_Discount"), 0)
            Dim mDis As Double = ModMain.IsNull(dr("m_Discount"), 0)
            Dim mVat As Double = ModMain.IsNull(dr("m_VAT"), 0)
            Dim iKey As String = dr("sKey").ToString()
            If iKey = "" Then iKey = dr("s_ID").ToString()
            iKey = iKey.Replace("-", String.Empty)
            If iKey.Length > 30 Then
                iKey = iKey.Substring(0, 30)
            End If
            Dim ObjID As String = dr("ObjID").ToString()
            Dim Eiv As New AdjustInvHilo()
            ' Type is fixed at 4 for every adjustment sent through this method.
            Eiv.Type = 4
            Eiv.key = iKey
            Eiv.CusCode = ObjID
            If Eiv.CusCode = "" Then Eiv.CusCode = "0"
            Eiv.CusName = ReplaceEnter(dr("Company").ToString())
            Eiv.Buyer = ReplaceEnter(dr("Object_Name").ToString())
            Eiv.CusAddress = ReplaceEnter(dr("Address").ToString())
            Eiv.CusPhone = ReplaceEnter(dr("Phone").ToString())
            Eiv.CusTaxCode = ReplaceEnter(dr("MST").ToString()).Replace(" ", String.Empty).Replace(".", String.Empty)
            Dim sPayment = dr("PayMent").ToString().Trim().ToLower()
            Eiv.PaymentMethod = dr("PayMent").ToString()
            Select Case sPayment
                Case "Tiền mặt".ToLower() : Eiv.PaymentMethod = "TM"
                Case "Chuyển khoản".ToLower() : Eiv.PaymentMethod = "CK"
                Case "Tiền mặt/Chuyển khoản".ToLower() : Eiv.PaymentMethod = "TM/CK"
            End Select
            Eiv.CusBankNo = ReplaceEnter(dr("Note").ToString())
            Eiv.KindOfService = Format(dr("NgayHoadon"), "MM/yyyy")
            Eiv.ArisingDate = Format(dr("NgayHoadon"), "dd/MM/yyyy")
            Eiv.VATRate = ModMain.IsNull(dr("VAT"), 0)
            ' As in Upload, the money discount is taken out of Total here and re-added below as a
            ' note line.
            Eiv.Total = dr("TotalNoneTax") - mDis
            Eiv.Amount = dr("TotalTax")
            ' Same item mapping as Upload. The note-line percentage divides by Eiv.Total plus the
            ' negated line total.
            For Each dr1 As DataRow In DS.Tables(1).Rows
                Dim mTotal As Double = ModMain.IsNull(dr1("Total"), 0)
                Dim p As New ProductHilo()
                p.Code = ReplaceEnter(dr1("Product_ID").ToString())
                If p.Code.Length > 20 Then p.Code = p.Code.Substring(0, 20)
                p.ProdName = ReplaceEnter(dr1("Product_Name").ToString())
                p.ProdUnit = ReplaceEnter(dr1("Unit").ToString())
                p.ProdPrice = dr1("Price")
                p.ProdQuantity = dr1("Qty")
                If p.ProdQuantity = 0 Then p.ProdQuantity = 1
                If mTotal <> 0 Then
                    p.Total = mTotal
                Else
                    p.Total = p.ProdQuantity * p.ProdPrice
                End If
                p.Amount = p.Total
                If p.Code = "GHICHUNQ43" Then
                    p.ProdPrice = 0
                    p.ProdQuantity = 0
                    p.Amount = -p.Amount
                    p.Total = -p.Total
                    Dim f1 As String = Format(p.Total * 100 / (Eiv.Total + p.Total), "#,##0.##")
                    f1 = f1.Replace(".", ",")
                    Dim f2 As String = Format(p.Total, "#,##0").Replace(",", ".")
                    p.ProdName = "Ghi chú: "" đã giảm " & f2 & " đồng tương ứng " & f1 & "%  mức tỷ lệ % để tính thuế GTGT theo nghị quyết số 43/2022/QH15"""
                End If
                Eiv.Products.Add(p)
            Next
            If mDis <> 0 Then
                Dim p As New ProductHilo()
                p.Code = "GHICHUNQ43"
                p.ProdPrice = 0
                p.ProdQuantity = 0
                p.Amount = mDis
                p.Total = mDis
                Dim f1 As String = Format(fD, "#,##0.##")
                f1 = f1.Replace(".", ",")
                Dim f2 As String = Format(p.Total, "#,##0").Replace(",", ".")
                p.ProdName = "Ghi chú: "" đã giảm " & f2 & " đồng tương ứng " & f1 & "%  mức tỷ lệ % để tính thuế GTGT theo nghị quyết số 43/2022/QH15"""
                Eiv.Products.Add(p)
            End If
            Eiv.DiscountAmount = 0
            Eiv.VATAmount = mVat
            Dim uti As New Ulti.ClsUti()
            Eiv.AmountInWords = uti.convertMoney(Eiv.Amount, "đồng")
            Dim memoryStream = New System.IO.MemoryStream()
            Dim xmlSerial = New XmlSerializer(Eiv.GetType())
            xmlSerial.Serialize(memoryStream, Eiv)
            Dim ByXML As [Byte]() = memoryStream.ToArray()
            Dim xmlData As String = System.Text.Encoding.UTF8.GetString(ByXML)
            ' The text is cut at the first <CusCode> and prefixed with <AdjustInv>, so any
            ' elements serialized before it are dropped. Because the block always runs, a missing
            ' <CusCode> makes Substring throw, and ShowMsg displays the exception.
            Dim i As Int32 = xmlData.IndexOf("<CusCode>")
            If True Then
                Dim st2 As String = xmlData.Substring(i, xmlData.Length - i)
                st2 = "<AdjustInv>" & vbCrLf & st2
                st2 = st2.Replace("</AdjustInvHilo>", "</AdjustInv>")
                st2 = st2.Replace("<ProductHilo>", "<Product>")
                st2 = st2.Replace("</ProductHilo>", "</Product>")
                xmlData = st2
                If System.IO.File.Exists("ViewDataXML.txt") Then
                    Dim frm As New frmViewDataXML
                    frm.ShowForm(xmlData)
                    Return False
                End If
                Dim data As New HiloInvoiceAdj
                data.xmlData = xmlData
                data.convert = False
                data.pattern = s_iItem
                data.serial = mIv.SoHieuHD
                ' The key found by FKeyF0 is sent with the XML so the service knows which invoice
                ' is being adjusted.
                data.fkey = FKeyF0

                Dim tsResult As ApiResultHilo = wwwVT.adjustinvHilo(data, mUser)
                If tsResult Is Nothing Then
                    ShowMsg("Cannot process!", "Thông báo")
                    Return False
                End If
                If tsResult.success AndAlso Not tsResult.Info Is Nothing AndAlso tsResult.Info.Length > 0 Then
                    If tsResult.data Is Nothing Then tsResult.data = ""
                    Dim invNo As String = ""
                    Dim tsInv As InvResultModels = tsResult.Info(0)
                    invNo = tsInv.no
                    While invNo.Length < 7
                        invNo = "0" & invNo
                    End While
                    If b.UpdateIsUpload(mIv.s_ID, True, invNo, tsInv.key, tsInv.fkey, dr("NgayHoadon"), tsResult.data, tsInv.TaxOfCode) Then
                        Return True
                    End If
                Else
                    If tsResult.response Is Nothing Then tsResult.response = ""
                    If tsResult.Code Is Nothing Then tsResult.Code = ""
                    If tsResult.messages Is Nothing Then tsResult.messages = "Lỗi thực hiện"
                    UpdateEvent(m_UIDLogin, tsResult.Code & "(" & tsResult.messages & ")", TypeEvents.Err20, "", "")
                    ShowMsg(tsResult.messages, "")
                    Dim frm As New frmShowText
                    frm.ShowForm(xmlData)
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Function


    ''' <summary>
    ''' Loads the invoice with getInfo, takes its pattern from configuration with no mbc default,
    ''' and requests the document by sKey. The base64 data is written to FileHoadon\&lt;SoHD&gt;.pdf
    ''' under the startup folder, replacing any file of that name, and then opened with its
    ''' associated program. Every path yields False, so success is visible only as the opened file.
    ''' </summary>
    Public Function DownloadFilePDF(ByVal ID As String) As Boolean
        Try
            Dim dt As DataTable = (New B_ConfigProgram).getSoHieuVNPT()
            Dim vat As M_Hoadon = b.getInfo(ID, False)
            ' An empty s_ID from getInfo means the invoice was not found; the function leaves
            ' without a message.
            If vat.s_ID = "" Then Exit Function
            Dim sPaternNo As String = ""
            Dim rSH = dt.Select("Kyhieu='" & vat.SoHieuHD.Replace("'", "''") & "'")
            If rSH.Length > 0 Then
                sPaternNo = rSH(0)("Mauso").ToString()
            Else

                ShowMsg("Chưa cấu hình ký hiệu hóa đơn", "Thông báo")
                Return False
            End If
            Dim rs As ApiResultHilo = wwwVT.DownloadInvoiceHilo(vat.sKey, sPaternNo, vat.SoHieuHD, mUser)
            ' Empty or missing data is treated as failure, and the service message (or "Err") is
            ' passed to ShowMsg.
            If Not rs.data Is Nothing AndAlso rs.data <> "" Then
                If Not System.IO.Directory.Exists(Application.StartupPath & "\FileHoadon") Then
                    System.IO.Directory.CreateDirectory(Application.StartupPath & "\FileHoadon")
                End If
                Dim sFilePathname As String = Application.StartupPath & "\FileHoadon\" & vat.SoHD & ".pdf"
                Dim path As [Byte]() = Convert.FromBase64String(rs.data)
                Dim fs As System.IO.FileStream = System.IO.File.Create(sFilePathname)
                fs.Write(path, 0, path.Length)
                fs.Flush()
                fs.Close()
                System.Diagnostics.Process.Start(sFilePathname)
            Else
                If rs.messages Is Nothing Then rs.messages = "Err"
                ShowMsg(rs.messages, "Thông báo")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Function


    ''' <summary>
    ''' Queries the service by fKey and pads the returned number to 7 characters. The number is
    ''' handed back through RefHD and saved with UpdateSoHD. RefHD is set even if the save fails,
    ''' and only a saved number returns True. Rejections and exceptions are logged as Err20 events
    ''' instead of being shown, except a null result, which goes to ShowMsg.
    ''' </summary>
    Public Function DownloadMCCQT(ByVal s_ID As String, ByVal fKey As String, ByRef RefHD As String) As Boolean
        Try
            If wwwVT Is Nothing Then Return False
            Dim tsResult As ApiResultHilo = wwwVT.GetInvoiceHilo(fKey, mUser)
            If tsResult Is Nothing Then
                ShowMsg("Cannot process!", "Thông báo")
                Return False
            End If
            If tsResult.success AndAlso Not tsResult.Info Is Nothing AndAlso tsResult.Info.Length > 0 Then
                If tsResult.data Is Nothing Then tsResult.data = ""
                Dim invNo As String = ""
                Dim tsInv As InvResultModels = tsResult.Info(0)
                invNo = tsInv.no
                While invNo.Length < 7
                    invNo = "0" & invNo
                End While
                RefHD = invNo
                If b.UpdateSoHD(s_ID, invNo) Then
                    Return True
                End If
            Else
                If tsResult.response Is Nothing Then tsResult.response = ""
                If tsResult.Code Is Nothing Then tsResult.Code = ""
                If tsResult.messages Is Nothing Then tsResult.messages = "Lỗi thực hiện"
                UpdateEvent(m_UIDLogin, tsResult.Code & "(" & tsResult.messages & ")", TypeEvents.Err20, "", "")
            End If
        Catch ex As Exception
            UpdateEvent(m_UIDLogin, ex.Message, TypeEvents.Err20, "", "")
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the service reports success with at least one Info entry. Every other
    ''' outcome returns False, and exceptions are only logged.
    ''' </summary>
    Public Function CheckExists(ByVal fKey As String) As Boolean
        Try
            If wwwVT Is Nothing Then Return False
            Dim tsResult As ApiResultHilo = wwwVT.GetInvoiceHilo(fKey, mUser)
            If tsResult Is Nothing Then
                ShowMsg("Cannot process!", "Thông báo")
                Return False
            End If
            If tsResult.success AndAlso Not tsResult.Info Is Nothing AndAlso tsResult.Info.Length > 0 Then
                Return True
            End If
        Catch ex As Exception
            UpdateEvent(m_UIDLogin, ex.Message, TypeEvents.Err20, "", "")
        End Try
    End Function

    ''' <summary>
    ''' Guards run in order: already cancelled, then not uploaded, then record not found; each stops
    ''' with False. The remote cancel uses sKey, Mauso and the serial. On success the result is that
    ''' of UpdateStatuHD.
    ''' </summary>
    Public Function Huy(ByVal ID As String) As Boolean
        Try
            If b.CheckIsDel(ID) = True Then
                ShowMsg("Hóa đơn đã hủy", m_MsgCaption)
                Exit Function
            End If
            If b.CheckIsUpload(ID) = False Then
                ShowMsg("Hóa đơn chưa upload", m_MsgCaption)
                Exit Function
            End If

            Dim vat As M_Hoadon = b.getInfo(ID, False)
            If vat.s_ID = "" Then Exit Function
            Dim InvDate As Date = vat.NgayHoadon
            If ModMain.IsVT2 Then
                InvDate = InvDate.AddHours(-7)
            End If
            Dim rs As ApiResultHilo = wwwVT.CancelInvoiceHilo(vat.sKey, vat.Mauso, vat.SoHieuHD, mUser)
            ' Null fields are normalized so the log text and the prompt are always built from
            ' strings.
            If rs.Code Is Nothing Then rs.Code = ""
            If rs.messages Is Nothing Then rs.messages = ""
            If Not rs.success Then
                Dim Logs As String = rs.Code & "(" & rs.messages & ")"
                UpdateEvent(m_UIDLogin, Logs, TypeEvents.Err20, "", "")
                ' When the remote cancel fails, the user may still cancel locally. Only a Yes
                ' answer followed by a successful UpdateStatuHD returns True, and that case is
                ' logged as a second event.
                If ShowMsgYesNo("Lỗi hủy ở Hilo ( " & rs.messages & "), bạn có muốn hủy ở phần mềm không?", "Thông báo") = Windows.Forms.DialogResult.Yes Then
                    If b.UpdateStatuHD(ID, False) Then
                        UpdateEvent(m_UIDLogin, "Lỗi hủy ở Hilo ( " & rs.messages & "), tự hủy trên phần mềm", TypeEvents.Err20, "", "")
                        Return True
                    End If
                End If
            Else
                Return b.UpdateStatuHD(ID, False)
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
        Return False
    End Function
End Class
