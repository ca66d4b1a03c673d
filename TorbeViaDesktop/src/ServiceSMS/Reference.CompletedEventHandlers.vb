' Declares the handler signatures for completion events of asynchronous service calls, grouped
' into three namespaces. Each delegate takes the object that raised the event as sender and an
' args object that belongs to exactly one operation. A handler written for one operation therefore
' cannot be attached to another operation's event, even when the two look alike. The delegates
' hold no state and need no call order. A client declares events of these types and raises them
' when the matching asynchronous call finishes, and handlers read the outcome from the args.
Option Strict Off
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServiceSMS
    
    ''' <summary>
    ''' First of the ServiceSMS handler types. Sender is the object that raised the event, and e
    ''' carries the outcome of this one operation only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CheckClientCompletedEventHandler(ByVal sender As Object, ByVal e As CheckClientCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetClientBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientBalanceCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetDetailInfoAccountCompletedEventHandler(ByVal sender As Object, ByVal e As GetDetailInfoAccountCompletedEventArgs)
    
    ''' <summary>
    ''' Each handler type is bound to a single args type. A method written for
    ''' GetDetailInfoAccount's event will not compile against this one, even though the signatures
    ''' match apart from the args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetInfoAccountCompletedEventHandler(ByVal sender As Object, ByVal e As GetInfoAccountCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetlistSendSMSCompletedEventHandler(ByVal sender As Object, ByVal e As GetlistSendSMSCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SendMultiSMSCompletedEventHandler(ByVal sender As Object, ByVal e As SendMultiSMSCompletedEventArgs)
    
    ''' <summary>
    ''' The two send operations have separate handler types, so code that listens for both single
    ''' and multiple sends needs one handler for each event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SendSMSCompletedEventHandler(ByVal sender As Object, ByVal e As SendSMSCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ChangePWDCompletedEventHandler(ByVal sender As Object, ByVal e As ChangePWDCompletedEventArgs)
    
End Namespace


Namespace RentarelVNPT
    
    ''' <summary>
    ''' The RentarelVNPT handler types begin here. Like the others, they only fix a signature and
    ''' keep no state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub UpdateCusCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub UnConfirmPaymentFkeyCompletedEventHandler(ByVal sender As Object, ByVal e As UnConfirmPaymentFkeyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub ImportAndPublishInvCompletedEventHandler(ByVal sender As Object, ByVal e As ImportAndPublishInvCompletedEventArgs)
    
    ''' <summary>
    ''' Names keep the casing of their args types, including the lower-case first letter. Renaming
    ''' either the delegate or its args type alone breaks every event declared with it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub downloadInvFkeyNoPayCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvFkeyNoPayCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub downloadInvPDFFkeyNoPayCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvPDFFkeyNoPayCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub downloadInvPDFFkeyNoPayErrorCompletedEventHandler(ByVal sender As Object, ByVal e As downloadInvPDFFkeyNoPayErrorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub cancelInvCompletedEventHandler(ByVal sender As Object, ByVal e As cancelInvCompletedEventArgs)
    
    ''' <summary>
    ''' The last RentarelVNPT handler, paired with the args type of the same name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub GetMCCQThueByFkeysCompletedEventHandler(ByVal sender As Object, ByVal e As GetMCCQThueByFkeysCompletedEventArgs)
    
End Namespace


Namespace wsv1
    
    ''' <summary>
    ''' The wsv1 handler types begin here and use the same sender-plus-args signature as the other
    ''' namespaces.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub AdjustActionAssignedNoCompletedEventHandler(ByVal sender As Object, ByVal e As AdjustActionAssignedNoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub AdjustInvoiceCompletedEventHandler(ByVal sender As Object, ByVal e As AdjustInvoiceCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub AdjustInvoiceActionCompletedEventHandler(ByVal sender As Object, ByVal e As AdjustInvoiceActionCompletedEventArgs)
    
    ''' <summary>
    ''' Last declaration in the file. Adding an operation needs a new delegate of this shape next to
    ''' its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub AdjustAssignedNoNewPatternCompletedEventHandler(ByVal sender As Object, ByVal e As AdjustAssignedNoNewPatternCompletedEventArgs)
    
End Namespace
