Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsvvietqr
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub GenarateVietQRCompletedEventHandler(ByVal sender As Object, ByVal e As GenarateVietQRCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub ListBanksCompletedEventHandler(ByVal sender As Object, ByVal e As ListBanksCompletedEventArgs)
    
End Namespace
