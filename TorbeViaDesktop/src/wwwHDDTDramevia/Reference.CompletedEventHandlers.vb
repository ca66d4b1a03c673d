Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wwwHDDTDramevia
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub CancelInvoiceCompletedEventHandler(ByVal sender As Object, ByVal e As CancelInvoiceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub DownloadHDCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadHDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub UploadInvoiceCompletedEventHandler(ByVal sender As Object, ByVal e As UploadInvoiceCompletedEventArgs)
    
End Namespace
