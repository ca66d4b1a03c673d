Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsv2

    ''' <summary>
    ''' Client for the VNPT e-invoice PublishService: customer records and invoice publishing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="PublishServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class PublishService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New
            ' The endpoint is read from application settings when the client is constructed. Each
            ' call then goes to that Url unless it is changed on the instance.
            Me.Url = My.MySettings.Default.TorbeVia_Desktop_www2_PublishService
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateCus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCus(ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String, ByVal convert As Integer) As Integer
            ' The only call in these clients that returns a number. CType converts the
            ' deserialized return element to Integer, so the caller must read the meaning of that
            ' code itself.
            Dim results() As Object = Me.Invoke("UpdateCus", New Object() {xmlData, UID, Pwd, convert})
            Return CType(results(0),Integer)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ImportAndPublishInv", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportAndPublishInv(ByVal Acc As String, ByVal PwdAcc As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String, ByVal Mauso As String, ByVal SoHieuHD As String, ByVal convert As Integer) As String
            ' The argument order differs from BusinessService.ReplaceInvoiceAction: here Mauso and
            ' SoHieuHD come before convert, and there is no fkey or AttachFile. The array must
            ' follow this method's own signature, or values land in the wrong elements.
            Dim results() As Object = Me.Invoke("ImportAndPublishInv", New Object() {Acc, PwdAcc, xmlData, UID, Pwd, Mauso, SoHieuHD, convert})
            Return CType(results(0),String)
        End Function
    End Class
End Namespace
