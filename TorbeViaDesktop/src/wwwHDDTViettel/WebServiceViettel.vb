Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wwwHDDTViettel

    ''' <summary>
    ''' Client for the Viettel and Hilo e-invoice gateway: issue, adjust, look up, cancel and fetch invoice files.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceViettelSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class WebServiceViettel
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings at construction. All calls below go to
            ' this one Url.
            Me.Url = My.MySettings.Default.TorbeVia_Desktop_wwwHDDTViettel_WebServiceViettel
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/createInvoice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function createInvoice(ByVal invoice As commonInvoiceInput, ByVal user As UserInfo) As Ketqua
            ' Every call in this class passes a UserInfo object rather than UID/Pwd strings.
            ' XmlSerializer turns it and commonInvoiceInput into XML by their types, and the
            ' answer is cast to Ketqua.
            Dim results() As Object = Me.Invoke("createInvoice", New Object() {invoice, user})
            Return CType(results(0),Ketqua)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/searchInvoiceByTransactionUuid", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function searchInvoiceByTransactionUuid(ByVal user As UserInfo, ByVal transactionUuid As String) As InfoSearchInvoice
            ' Looks up an invoice by transactionUuid alone, with no template or number, and
            ' returns InfoSearchInvoice instead of Ketqua.
            Dim results() As Object = Me.Invoke("searchInvoiceByTransactionUuid", New Object() {user, transactionUuid})
            Return CType(results(0),InfoSearchInvoice)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/cancelTransactionInvoiceV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cancelTransactionInvoiceV2(ByVal templateCode As String, ByVal invoiceNo As String, ByVal strIssueDate As Date, ByVal user As UserInfo) As Ketqua
            ' Same request as cancelTransactionInvoice, with templateCode added as the first
            ' argument. strIssueDate is a Date despite its name, so it is serialized as a
            ' date-time value, not as text.
            Dim results() As Object = Me.Invoke("cancelTransactionInvoiceV2", New Object() {templateCode, invoiceNo, strIssueDate, user})
            Return CType(results(0),Ketqua)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/cancelTransactionInvoice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cancelTransactionInvoice(ByVal invoiceNo As String, ByVal strIssueDate As Date, ByVal user As UserInfo) As Ketqua
            ' Identifies the invoice by invoiceNo and issue date only. A caller needing the
            ' template must use the V2 call.
            Dim results() As Object = Me.Invoke("cancelTransactionInvoice", New Object() {invoiceNo, strIssueDate, user})
            Return CType(results(0),Ketqua)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getInvoiceRepresentationFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getInvoiceRepresentationFile(ByVal transactionUuid As String, ByVal templateCode As String, ByVal invoiceNo As String, ByVal user As UserInfo) As Ketqua
            ' Sends transactionUuid, templateCode and invoiceNo together, in that order, ahead of
            ' user.
            Dim results() As Object = Me.Invoke("getInvoiceRepresentationFile", New Object() {transactionUuid, templateCode, invoiceNo, user})
            Return CType(results(0),Ketqua)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/createInvoiceHilo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function createInvoiceHilo(ByVal data As HiloInvoice, ByVal user As UserInfo) As ApiResultHilo
            ' From here on the calls return ApiResultHilo rather than Ketqua. A caller switching
            ' between the two invoice paths must read a different result type.
            Dim results() As Object = Me.Invoke("createInvoiceHilo", New Object() {data, user})
            Return CType(results(0),ApiResultHilo)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/adjustinvHilo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function adjustinvHilo(ByVal data As HiloInvoiceAdj, ByVal user As UserInfo) As ApiResultHilo
            ' Takes HiloInvoiceAdj rather than HiloInvoice. The adjustment data has its own type.
            Dim results() As Object = Me.Invoke("adjustinvHilo", New Object() {data, user})
            Return CType(results(0),ApiResultHilo)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadInvoiceHilo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadInvoiceHilo(ByVal fkey As String, ByVal pattern As String, ByVal serial As String, ByVal user As UserInfo) As ApiResultHilo
            ' Identifies the invoice by fkey with pattern and serial. This is the same argument
            ' set CancelInvoiceHilo uses.
            Dim results() As Object = Me.Invoke("DownloadInvoiceHilo", New Object() {fkey, pattern, serial, user})
            Return CType(results(0),ApiResultHilo)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetInvoiceHilo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInvoiceHilo(ByVal fkey As String, ByVal user As UserInfo) As ApiResultHilo
            ' Needs only fkey and user, unlike the download and cancel calls, which also send
            ' pattern and serial.
            Dim results() As Object = Me.Invoke("GetInvoiceHilo", New Object() {fkey, user})
            Return CType(results(0),ApiResultHilo)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CancelInvoiceHilo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelInvoiceHilo(ByVal fkey As String, ByVal pattern As String, ByVal serial As String, ByVal user As UserInfo) As ApiResultHilo
            ' The argument order is fkey, pattern, serial, then user, matching
            ' DownloadInvoiceHilo. The ApiResultHilo answer is returned unchanged.
            Dim results() As Object = Me.Invoke("CancelInvoiceHilo", New Object() {fkey, pattern, serial, user})
            Return CType(results(0),ApiResultHilo)
        End Function
    End Class
End Namespace
