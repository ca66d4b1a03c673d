Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wwwRegData
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub CreateDatabasseCompletedEventHandler(ByVal sender As Object, ByVal e As CreateDatabasseCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub KiemtraHethieulucCompletedEventHandler(ByVal sender As Object, ByVal e As KiemtraHethieulucCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub KiemtradadangkyCompletedEventHandler(ByVal sender As Object, ByVal e As KiemtradadangkyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub RegisterWebReportCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterWebReportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getInfo2RunDemoCompletedEventHandler(ByVal sender As Object, ByVal e As getInfo2RunDemoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub updateLastLoginCompletedEventHandler(ByVal sender As Object, ByVal e As updateLastLoginCompletedEventArgs)
    
End Namespace
