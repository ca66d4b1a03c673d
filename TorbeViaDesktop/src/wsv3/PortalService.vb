Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsv3

    ''' <summary>
    ''' Client for the VNPT e-invoice PortalService: hands back an issued invoice as a base64 PDF.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="PortalServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class PortalService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New
            ' The endpoint URL is fixed from settings at construction, like the other service
            ' clients. Assigning Url later points the following calls elsewhere.
            Me.Url = My.MySettings.Default.TorbeVia_Desktop_www3_PortalService
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/downloadInvPDFFkeyNoPayError", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function downloadInvPDFFkeyNoPayError(ByVal fkey As String, ByVal UID As String, ByVal Pwd As String) As String
            ' A synchronous call keyed by fkey plus UID/Pwd. The result string is returned without
            ' decoding or checking, so turning it into a file is left to the caller.
            Dim results() As Object = Me.Invoke("downloadInvPDFFkeyNoPayError", New Object() {fkey, UID, Pwd})
            Return CType(results(0),String)
        End Function
    End Class
End Namespace
