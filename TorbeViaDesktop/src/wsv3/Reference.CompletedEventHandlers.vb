Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsv3
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub convertForStoreFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As convertForStoreFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub convertForStoreFkeyPatternCompletedEventHandler(ByVal sender As Object, ByVal e As convertForStoreFkeyPatternCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub convertForVerifyBase64HtmlByFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As convertForVerifyBase64HtmlByFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub convertForVerifyCompletedEventHandler(ByVal sender As Object, ByVal e As convertForVerifyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub convertForVerifyFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As convertForVerifyFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub convertForVerifyFkeyPatternCompletedEventHandler(ByVal sender As Object, ByVal e As convertForVerifyFkeyPatternCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvErrorCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvErrorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvErrorFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvErrorFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvErrorPDFCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvErrorPDFCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvFkeyNoPayCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvFkeyNoPayCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvNoPayCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvNoPayCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvNoPayErrorCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvNoPayErrorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvPDFCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvPDFCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvPDFFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvPDFFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvPDFFkeyErrorCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvPDFFkeyErrorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvPDFFkeyNoPayCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvPDFFkeyNoPayCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvPDFFkeyNoPayErrorCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvPDFFkeyNoPayErrorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvPDFNoPayCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvPDFNoPayCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadInvPDFNoPayErrorCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvPDFNoPayErrorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub downloadNewInvPDFFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As downloadNewInvPDFFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub forgetpassCompletedEventHandler(ByVal sender As Object, ByVal e As forgetpassCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getCatalogViewCompletedEventHandler(ByVal sender As Object, ByVal e As getCatalogViewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getCusCompletedEventHandler(ByVal sender As Object, ByVal e As getCusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getDigestCompletedEventHandler(ByVal sender As Object, ByVal e As getDigestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getInvViewCompletedEventHandler(ByVal sender As Object, ByVal e As getInvViewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getInvViewFkeyByStaffCompletedEventHandler(ByVal sender As Object, ByVal e As getInvViewFkeyByStaffCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getInvViewFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As getInvViewFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getInvViewFkeyNoPayCompletedEventHandler(ByVal sender As Object, ByVal e As getInvViewFkeyNoPayCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getInvViewFkeyNoPayPatternCompletedEventHandler(ByVal sender As Object, ByVal e As getInvViewFkeyNoPayPatternCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getInvViewNoPayCompletedEventHandler(ByVal sender As Object, ByVal e As getInvViewNoPayCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getNewInvViewFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As getNewInvViewFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getStaffCompletedEventHandler(ByVal sender As Object, ByVal e As getStaffCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub getcatalogViewFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As getcatalogViewFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub listCompanyCompletedEventHandler(ByVal sender As Object, ByVal e As listCompanyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub listInvByCusCompletedEventHandler(ByVal sender As Object, ByVal e As listInvByCusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub listInvByCusFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As listInvByCusFkeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub listInvByCusFkeyVNPCompletedEventHandler(ByVal sender As Object, ByVal e As listInvByCusFkeyVNPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub listInvFromNoToNoCompletedEventHandler(ByVal sender As Object, ByVal e As listInvFromNoToNoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub listPatternByComCompletedEventHandler(ByVal sender As Object, ByVal e As listPatternByComCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")> _
    Public Delegate Sub loginportalCompletedEventHandler(ByVal sender As Object, ByVal e As loginportalCompletedEventArgs)
    
End Namespace
