Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wwwHDDTViettel
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub CancelInvoiceHiloCompletedEventHandler(ByVal sender As Object, ByVal e As CancelInvoiceHiloCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub DownloadInvoiceHiloCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadInvoiceHiloCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub GetInvoiceHiloCompletedEventHandler(ByVal sender As Object, ByVal e As GetInvoiceHiloCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub adjustinvHiloCompletedEventHandler(ByVal sender As Object, ByVal e As adjustinvHiloCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub cancelTransactionInvoiceCompletedEventHandler(ByVal sender As Object, ByVal e As cancelTransactionInvoiceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub cancelTransactionInvoiceV2CompletedEventHandler(ByVal sender As Object, ByVal e As cancelTransactionInvoiceV2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub createInvoiceCompletedEventHandler(ByVal sender As Object, ByVal e As createInvoiceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub createInvoiceHiloCompletedEventHandler(ByVal sender As Object, ByVal e As createInvoiceHiloCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub createInvoiceUSBTokenCompletedEventHandler(ByVal sender As Object, ByVal e As createInvoiceUSBTokenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub createOrUpdateInvoiceDraftCompletedEventHandler(ByVal sender As Object, ByVal e As createOrUpdateInvoiceDraftCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub createOrUpdateInvoiceDraftTextCompletedEventHandler(ByVal sender As Object, ByVal e As createOrUpdateInvoiceDraftTextCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getInvoiceRepresentationFileCompletedEventHandler(ByVal sender As Object, ByVal e As getInvoiceRepresentationFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getInvoicesCompletedEventHandler(ByVal sender As Object, ByVal e As getInvoicesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getVersionCompletedEventHandler(ByVal sender As Object, ByVal e As getVersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub searchInvoiceByTransactionUuidCompletedEventHandler(ByVal sender As Object, ByVal e As searchInvoiceByTransactionUuidCompletedEventArgs)
    
End Namespace
