Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wwwnotify
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub PushNotity2AllCompletedEventHandler(ByVal sender As Object, ByVal e As PushNotity2AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub PushNotity2ClientCompletedEventHandler(ByVal sender As Object, ByVal e As PushNotity2ClientCompletedEventArgs)
    
End Namespace
