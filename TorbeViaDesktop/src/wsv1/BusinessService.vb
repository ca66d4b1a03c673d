Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsv1

    ''' <summary>
    ''' Client for the VNPT e-invoice BusinessService: replaces, cancels and un-confirms payment of issued invoices.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BusinessServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class BusinessService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The endpoint is read from application settings once, at construction. Changing Url
        ''' afterwards redirects later calls on this instance.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.TorbeVia_Desktop_www1_BusinessService
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReplaceInvoiceAction", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReplaceInvoiceAction(ByVal Acc As String, ByVal PwdAcc As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String, ByVal fkey As String, ByVal AttachFile As String, ByVal convert As Integer, ByVal Mauso As String, ByVal SoHieuHD As String) As String
            ' Invoke makes a synchronous SOAP call that blocks until the answer arrives or Timeout
            ' expires. The array must list the arguments in the method's parameter order, because
            ' each is serialized as the wrapped element of that position. A SOAP fault is raised
            ' as an exception rather than returned. Element 0 of the result is the response's
            ' return value.
            Dim results() As Object = Me.Invoke("ReplaceInvoiceAction", New Object() {Acc, PwdAcc, xmlData, UID, Pwd, fkey, AttachFile, convert, Mauso, SoHieuHD})
            Return CType(results(0),String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UnConfirmPaymentFkey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnConfirmPaymentFkey(ByVal fkey As String, ByVal UID As String, ByVal Pwd As String) As String
            ' Unlike the two other calls here, this one sends only fkey and UID/Pwd, with no
            ' Acc/PwdAcc pair.
            Dim results() As Object = Me.Invoke("UnConfirmPaymentFkey", New Object() {fkey, UID, Pwd})
            Return CType(results(0),String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/cancelInv", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cancelInv(ByVal Acc As String, ByVal PwdAcc As String, ByVal fkey As String, ByVal UID As String, ByVal Pwd As String) As String
            ' The invoice is identified only by fkey. The answer string is returned unchanged, so
            ' the caller interprets it.
            Dim results() As Object = Me.Invoke("cancelInv", New Object() {Acc, PwdAcc, fkey, UID, Pwd})
            Return CType(results(0),String)
        End Function
    End Class
End Namespace
