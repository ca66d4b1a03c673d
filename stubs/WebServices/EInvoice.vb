' Stands in for the e-invoice services: VNPT (BusinessService, PublishService, PortalService, UploadDH_VNPT relay), Viettel and Hilo (WebServiceViettel), Dramevia (Service1).
Imports System.Data
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

''' <summary>
''' One invoice book for all providers: each invoice gets the next number of its provider, template (Pattern) and
''' series, a key from the caller (FKey), a transaction ID, a lookup code and a tax-office code, and can be
''' replaced, adjusted, cancelled and handed back as a PDF.
''' </summary>
Public Class EInvoiceService
    Inherits Store

    Private Const VNPT = "VNPT", Viettel = "Viettel", Hilo = "Hilo", Dramevia = "Dramevia"

    Public Sub New(dataDir As String)
        MyBase.New(dataDir, "einvoice")
        Table("Invoices", "Provider", "Pattern", "Serial", "No", "InvNo", "FKey", "TransactionID", "Reservation", "TaxCode",
              "IssueDate", "Status", "Paid", "Seller", "Data")
        Table("Customers", "Provider", "Code", "Data")
    End Sub

    Public Overrides Function Handle(c As SoapCall) As Object
        Select Case c.Name
        ' VNPT PublishService
            Case "UpdateCus"
                Return UpdateCustomers(c.Str(0))
            Case "ImportAndPublishInv"
                ' Only the data, template and series arguments are read; the account and user
                ' credentials that the VNPT service checks before publishing are ignored, so this
                ' stub accepts any login.
                Return Publish(c.Str(2), c.Str(5), c.Str(6))
        ' VNPT BusinessService
            Case "ReplaceInvoiceAction"
                Dim old = Find(VNPT, c.Str(5))
                If old Is Nothing Then Return "ERR:invoice " & c.Str(5) & " not found"
                If old("Status").ToString() <> "issued" Then Return "ERR:invoice " & c.Str(5) & " is " & old("Status").ToString()
                Dim key = KeyIn(c.Str(2))
                If key = "" Then key = c.Str(5) & "R"
                If Find(VNPT, key) IsNot Nothing Then Return "ERR:key " & key & " already used"
                old("Status") = "replaced"
                Dim inv = Issue(VNPT, c.Str(8), c.Str(9), key, "", c.Str(2))
                Return "OK:" & c.Str(8) & ";" & c.Str(9) & "-" & key & "_" & inv("No").ToString()
            Case "UnConfirmPaymentFkey"
                Dim inv = Find(VNPT, c.Str(0))
                If inv Is Nothing Then Return "ERR:invoice " & c.Str(0) & " not found"
                inv("Paid") = "false"
                Return "OK:"
            Case "cancelInv"
                Return Cancel(Find(VNPT, c.Str(2)), c.Str(2), "OK:")
        ' VNPT PortalService
            Case "downloadInvPDFFkeyNoPayError"
                Dim inv = Find(VNPT, c.Str(0))
                If inv Is Nothing Then Return "ERR:invoice " & c.Str(0) & " not found"
                Return Convert.ToBase64String(PdfOf(inv))
        ' VNPT relay (UploadDH_VNPT): the tax-office code of an issued invoice
            Case "GetMCCQThueByFkeys"
                Dim inv = Find(VNPT, c.Str(7))
                If inv Is Nothing Then Return "ERR:invoice " & c.Str(7) & " not found"
                Return "OK:" & inv("TaxCode").ToString() & ";" & inv("InvNo").ToString()
        ' Viettel
            Case "createInvoice" : Return CreateViettel(c.Elem(0), c.Elem(1))
            Case "searchInvoiceByTransactionUuid" : Return SearchViettel(c.Elem(0), c.Str(1))
            Case "cancelTransactionInvoiceV2" : Return CancelViettel(c.Str(1))
            Case "cancelTransactionInvoice" : Return CancelViettel(c.Str(0))
            Case "getInvoiceRepresentationFile"
                Dim inv = Find(Viettel, c.Str(2), "InvNo")
                If inv Is Nothing Then inv = Find(Viettel, c.Str(0))
                If inv Is Nothing Then Return Obj("errorCode", "INVOICE_NOT_FOUND", "description", "Invoice " & c.Str(2) & " not found")
                Return Obj("errorCode", "", "description", "", "fileName", inv("InvNo").ToString() & ".pdf", "fileToBytes", PdfOf(inv))
        ' Hilo
            Case "createInvoiceHilo" : Return CreateHilo(c.Elem(0), Nothing)
            Case "adjustinvHilo" : Return CreateHilo(c.Elem(0), SoapCall.Field(c.Elem(0), "fkey"))
            Case "GetInvoiceHilo"
                Dim inv = Find(Hilo, c.Str(0))
                If inv Is Nothing Then Return HiloFail("NOT_FOUND", "Invoice " & c.Str(0) & " not found")
                Return HiloOk(inv, "")
            Case "DownloadInvoiceHilo"
                Dim inv = Find(Hilo, c.Str(0))
                If inv Is Nothing Then Return HiloFail("NOT_FOUND", "Invoice " & c.Str(0) & " not found")
                Return HiloOk(inv, Convert.ToBase64String(PdfOf(inv)))
            Case "CancelInvoiceHilo"
                Dim inv = Find(Hilo, c.Str(0))
                If inv Is Nothing Then Return HiloFail("NOT_FOUND", "Invoice " & c.Str(0) & " not found")
                If inv("Status").ToString() <> "issued" Then Return HiloFail("CANCELLED", "Invoice is " & inv("Status").ToString())
                inv("Status") = "cancelled"
                Return HiloOk(inv, "")
        ' Dramevia
            Case "UploadInvoice" : Return UploadDramevia(c.Elem(2))
            Case "DownloadHD"
                Dim inv = Find(Dramevia, c.Str(1), "TransactionID")
                If inv Is Nothing Then Return Obj("TransactionID", c.Str(1), "ErrorCode", "InvoiceNotFound", "ErrDes", "No invoice with this transaction ID")
                Return Obj("TransactionID", c.Str(1), "Data", Convert.ToBase64String(PdfOf(inv)), "ErrDes", "", "ErrorCode", "")
            Case "CancelInvoice"
                Return Cancel(Find(Dramevia, c.Str(1), "TransactionID"), c.Str(1), "OK")
        End Select
        Throw New InvalidOperationException("Unknown operation " & c.Name)
    End Function

#Region "Invoice book"
    Private ReadOnly Property Invoices As DataTable
        Get
            Return Data.Tables("Invoices")
        End Get
    End Property

    Private Function Find(provider As String, value As String, Optional column As String = "FKey") As DataRow
        If value = "" Then Return Nothing
        Return Invoices.AsEnumerable().LastOrDefault(Function(r) r("Provider").ToString() = provider AndAlso r(column).ToString() = value)
    End Function

    ''' <summary>Numbers and records a new invoice.</summary>
    Private Function Issue(provider As String, pattern As String, serial As String, fkey As String, seller As String, content As String) As DataRow
        Dim no = 1 + Invoices.AsEnumerable().Where(Function(r) r("Provider").ToString() = provider AndAlso r("Pattern").ToString() = pattern AndAlso
            r("Serial").ToString() = serial).Select(Function(r) CInt(r("No"))).DefaultIfEmpty(0).Max()
        Dim now = Date.Now
        Dim invNo = If(provider = Viettel, serial & no.ToString("0000000"), no.ToString("0000000"))
        Dim id = Guid.NewGuid().ToString()
        ' The lookup code and the tax-office code are built here from a random GUID, the issue
        ' year and the invoice number. The real services return codes assigned by the provider and
        ' the tax office.
        Return Invoices.Rows.Add(provider, pattern, serial, no.ToString(), invNo, fkey, id,
            id.Replace("-", "").Substring(0, 10).ToUpperInvariant(), "M1-" & now.ToString("yy") & "-" & id.Substring(0, 5).ToUpperInvariant() & "-" & no.ToString("00000000000"),
            now.ToString("o"), "issued", "true", seller, content)
    End Function

    Private Function Cancel(inv As DataRow, key As String, ok As String) As String
        If inv Is Nothing Then Return "ERR:invoice " & key & " not found"
        If inv("Status").ToString() <> "issued" Then Return "ERR:invoice " & key & " is " & inv("Status").ToString()
        inv("Status") = "cancelled"
        Return ok
    End Function

    Private Shared Function KeyIn(xml As String) As String
        Dim m = Regex.Match(xml, "<key>\s*([^<]*?)\s*</key>", RegexOptions.IgnoreCase)
        Return If(m.Success, m.Groups(1).Value, "")
    End Function

    ''' <summary>
    ''' The real services render the invoice on the provider's own template. This stub returns a
    ''' plain document holding the header fields, followed by Leaves of the stored request data.
    ''' </summary>
    Private Function PdfOf(inv As DataRow) As Byte()
        Dim head = New String() {
            "E-INVOICE - " & inv("Provider").ToString() & " (stand-in)",
            "Template: " & inv("Pattern").ToString() & "   Series: " & inv("Serial").ToString() & "   No: " & inv("InvNo").ToString(),
            "Issued: " & Date.Parse(inv("IssueDate").ToString()).ToString("dd/MM/yyyy HH:mm") & "   Status: " & inv("Status").ToString(),
            "Key: " & inv("FKey").ToString() & "   Lookup code: " & inv("Reservation").ToString(),
            "Tax office code: " & inv("TaxCode").ToString(), ""}
        Return Pdf(head.Concat(Leaves(inv("Data").ToString())))
    End Function
#End Region

#Region "VNPT"
    ''' <summary>Publishes one invoice per key in the XML; "OK:pattern;serial-key_no,key_no" or "ERR:...".</summary>
    Private Function Publish(xml As String, pattern As String, serial As String) As String
        Dim keys = Regex.Matches(xml, "<key>\s*([^<]*?)\s*</key>", RegexOptions.IgnoreCase).Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()
        If keys.Count = 0 Then Return "ERR:no invoice key in data"
        If pattern = "" OrElse serial = "" Then Return "ERR:template and series are required"
        For Each k In keys
            If k = "" OrElse Find(VNPT, k) IsNot Nothing Then Return "ERR:key " & k & " already used or empty"
        Next
        Dim parts As New List(Of String)
        For Each k In keys
            parts.Add(k & "_" & Issue(VNPT, pattern, serial, k, "", xml)("No").ToString())
        Next
        Return "OK:" & pattern & ";" & serial & "-" & String.Join(",", parts)
    End Function

    ''' <summary>Stores each customer of the XML by its code; the number stored.</summary>
    Private Function UpdateCustomers(xml As String) As Integer
        Dim doc As XElement
        Try
            doc = XElement.Parse(xml)
        Catch ex As Exception
            Return -1
        End Try
        Dim cus = Data.Tables("Customers")
        Dim n = 0
        For Each e In doc.DescendantsAndSelf().Where(Function(x) x.Name.LocalName = "Customer")
            Dim code = SoapCall.Field(e, "Code")
            For Each old In cus.Select("Provider='VNPT' AND Code='" & code.Replace("'", "''") & "'")
                old.Delete()
            Next
            cus.Rows.Add(VNPT, code, e.ToString())
            n += 1
        Next
        Return n
    End Function
#End Region

#Region "Viettel and Hilo"
    Private Function CreateViettel(invoice As XElement, user As XElement) As XElement
        Dim info = invoice.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "generalInvoiceInfo")
        Dim uuid = SoapCall.Field(info, "transactionUuid"), pattern = SoapCall.Field(info, "templateCode"), serial = SoapCall.Field(info, "invoiceSeries")
        If pattern = "" OrElse serial = "" Then Return Obj("errorCode", "BAD_REQUEST_INVOICE_SERIES", "description", "templateCode and invoiceSeries are required")
        Dim inv = Find(Viettel, uuid)
        If inv Is Nothing Then inv = Issue(Viettel, pattern, serial, If(uuid = "", Guid.NewGuid().ToString(), uuid), SoapCall.Field(user, "CodeTax"), invoice.ToString())
        Return Obj("errorCode", "", "description", "", "result", Obj("supplierTaxCode", inv("Seller"), "invoiceNo", inv("InvNo"),
            "transactionID", inv("TransactionID"), "reservationCode", inv("Reservation")))
    End Function

    Private Function SearchViettel(user As XElement, uuid As String) As XElement
        Dim inv = Find(Viettel, uuid)
        If inv Is Nothing Then Return Obj("errorCode", "NOT_FOUND_DATA", "description", "No invoice with transactionUuid " & uuid, "transactionUuid", uuid)
        Dim ms = CLng((Date.Parse(inv("IssueDate").ToString()) - New Date(1970, 1, 1)).TotalMilliseconds)
        Return Obj("errorCode", "", "description", "", "transactionUuid", uuid, "result", New XElement() {Item("ResultInfoSearchInvoice",
            Obj("supplierTaxCode", inv("Seller"), "invoiceNo", inv("InvNo"), "reservationCode", inv("Reservation"), "issueDate", ms.ToString(),
                "status", inv("Status"), "exchangeStatus", "", "exchangeDes", "", "codeOfTax", inv("TaxCode")))})
    End Function

    Private Function CancelViettel(invNo As String) As XElement
        Dim inv = Find(Viettel, invNo, "InvNo")
        If inv Is Nothing Then Return Obj("errorCode", "INVOICE_NOT_FOUND", "description", "Invoice " & invNo & " not found")
        If inv("Status").ToString() <> "issued" Then Return Obj("errorCode", "INVOICE_NOT_ISSUED", "description", "Invoice " & invNo & " is " & inv("Status").ToString())
        inv("Status") = "cancelled"
        Return Obj("description", "CANCEL TRANSACTION INVOICE SUCCESS")
    End Function

    ''' <summary>A new invoice from the XML (its key in &lt;key&gt;); with oldKey, that issued invoice is marked adjusted.</summary>
    Private Function CreateHilo(data As XElement, oldKey As String) As XElement
        Dim xml = SoapCall.Field(data, "xmlData"), pattern = SoapCall.Field(data, "pattern"), serial = SoapCall.Field(data, "serial")
        Dim key = KeyIn(xml)
        If key = "" Then Return HiloFail("NO_KEY", "No invoice key in data")
        If pattern = "" OrElse serial = "" Then Return HiloFail("NO_SERIAL", "pattern and serial are required")
        If Find(Hilo, key) IsNot Nothing Then Return HiloFail("DUPLICATE", "Key " & key & " already used")
        If oldKey IsNot Nothing Then
            Dim old = Find(Hilo, oldKey)
            If old Is Nothing Then Return HiloFail("NOT_FOUND", "Invoice " & oldKey & " not found")
            old("Status") = "adjusted"
        End If
        Return HiloOk(Issue(Hilo, pattern, serial, key, "", xml), "")
    End Function

    Private Shared Function HiloOk(inv As DataRow, data As String) As XElement
        Return Obj("success", True, "messages", "", "Code", "200", "data", data, "Info", New XElement() {Item("InvResultModels",
            Obj("pattern", inv("Pattern"), "serial", inv("Serial"), "fkey", inv("FKey"), "key", inv("TransactionID"), "no", inv("No"),
                "TaxOfCode", inv("TaxCode")))})
    End Function

    Private Shared Function HiloFail(code As String, message As String) As XElement
        Return Obj("success", False, "messages", message, "Code", code)
    End Function
#End Region

#Region "Dramevia"
    Private Function UploadDramevia(iv As XElement) As XElement
        Dim refId = SoapCall.Field(iv, "RefID"), serial = SoapCall.Field(iv, "InvSeries"), pattern = SoapCall.Field(iv, "InvTemplateNo")
        If refId = "" OrElse serial = "" Then Return Obj("RefID", refId, "ErrorCode", "InvalidInvoiceData", "Body", "RefID and InvSeries are required")
        Dim old = Find(Dramevia, refId)
        If old IsNot Nothing Then
            Return Obj("RefID", refId, "ErrorCode", "DuplicateInvoiceRefID", "CustomData", Obj("TransactionID", old("TransactionID"), "InvNo", old("InvNo")))
        End If
        Dim inv = Issue(Dramevia, pattern, serial, refId, "", iv.ToString())
        Return Obj("RefID", refId, "TransactionID", inv("TransactionID"), "InvTemplateNo", pattern, "InvSeries", serial, "InvNo", inv("InvNo"),
            "InvCode", inv("TaxCode"), "InvDate", Date.Parse(inv("IssueDate").ToString()).Date, "ErrorCode", "")
    End Function
#End Region
End Class
