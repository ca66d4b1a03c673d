' Client proxy for a SOAP web service that exposes eight invoice and customer operations. Each
' operation has a blocking method that calls the base Invoke and returns the first result as a
' String. It also has two Async overloads that call InvokeAsync with a callback created on first
' use; that callback raises the operation's typed Completed event. The constructor reads the
' endpoint from application settings. Url and UseDefaultCredentials shadow the base properties and
' share one flag, so default credentials that were switched on automatically for a localhost
' endpoint are switched off again when the URL moves elsewhere.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace RentarelVNPT
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding that the operations below belong to; the base
    ''' SoapHttpClientProtocol does the XML serialization and the HTTP transport.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UploadDH_VNPTSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class UploadDH_VNPT
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback handed to InvokeAsync for this operation; it stays Nothing until the first
        ''' async call, which creates it, and later calls reuse it.
        ''' </summary>
        Private ImportAndPublishInvOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMCCQThueByFkeysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UnConfirmPaymentFkeyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private cancelInvOperationCompleted As System.Threading.SendOrPostCallback
        
        Private downloadInvPDFFkeyNoPayErrorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private downloadInvPDFFkeyNoPayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private downloadInvFkeyNoPayOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while UseDefaultCredentials was turned on automatically for a localhost
        ''' endpoint; the Url setter checks this flag to decide whether it may undo that.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter; the base Url is still Nothing at this point,
            ' so the setter's local check is false and credentials are left alone. A setting value
            ' that is not an absolute URI makes the Uri constructor in IsLocalFileSystemWebService
            ' throw here.
            Me.Url = My.MySettings.Default.TorbeVia_Desktop_RentarelVNPT_UploadDH_VNPT
            ' A local endpoint, such as localhost on port 8080, gets the current Windows
            ' credentials by default.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which sets the flag to True.
                Me.UseDefaultCredentials = true
                ' Must come after the line above: it resets the flag to False so that a later
                ' change of Url can still drop the automatic credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Remote endpoint: marking the flag True keeps the Url setter from ever touching
                ' credentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are dropped only when all three conditions hold. For example,
                ' changing from localhost:8080 to a remote host after automatic setup turns them
                ' off. Changing from localhost:80 does not, because port 80 is below 1024 and so
                ' not treated as local.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so that the flag stays False rather than
                    ' being marked explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL is updated in every case, after the credential decision, because
                ' that decision must compare the old URL with the new one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller chose a value; once set this
        ''' way, Url changes never override it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised on the thread context captured by the base InvokeAsync when the matching async
        ''' call finishes, whether it succeeded, failed or was cancelled.
        ''' </summary>
        Public Event ImportAndPublishInvCompleted As ImportAndPublishInvCompletedEventHandler
        
        Public Event UpdateCusCompleted As UpdateCusCompletedEventHandler
        
        Public Event GetMCCQThueByFkeysCompleted As GetMCCQThueByFkeysCompletedEventHandler
        
        Public Event UnConfirmPaymentFkeyCompleted As UnConfirmPaymentFkeyCompletedEventHandler
        
        Public Event cancelInvCompleted As cancelInvCompletedEventHandler
        
        Public Event downloadInvPDFFkeyNoPayErrorCompleted As downloadInvPDFFkeyNoPayErrorCompletedEventHandler
        
        Public Event downloadInvPDFFkeyNoPayCompleted As downloadInvPDFFkeyNoPayCompletedEventHandler
        
        Public Event downloadInvFkeyNoPayCompleted As downloadInvFkeyNoPayCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ImportAndPublishInv", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportAndPublishInv(ByVal MaDN As String, ByVal Acc As String, ByVal PwdAcc As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String, ByVal Mauso As String, ByVal SoHieuHD As String) As String
            ' Parameters are serialized in array order, so that order must match the service
            ' operation's parameter list. results(0) holds the operation's return value, and a
            ' SOAP fault surfaces as an exception from Invoke.
            Dim results() As Object = Me.Invoke("ImportAndPublishInv", New Object() {MaDN, Acc, PwdAcc, xmlData, UID, Pwd, Mauso, SoHieuHD})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ImportAndPublishInvAsync(ByVal MaDN As String, ByVal Acc As String, ByVal PwdAcc As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String, ByVal Mauso As String, ByVal SoHieuHD As String)
            ' Convenience overload with no userState.
            Me.ImportAndPublishInvAsync(MaDN, Acc, PwdAcc, xmlData, UID, Pwd, Mauso, SoHieuHD, Nothing)
        End Sub
        
        Public Overloads Sub ImportAndPublishInvAsync(ByVal MaDN As String, ByVal Acc As String, ByVal PwdAcc As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String, ByVal Mauso As String, ByVal SoHieuHD As String, ByVal userState As Object)
            ' The delegate is created once and kept in the field, so repeated calls do not
            ' allocate new callbacks.
            If (Me.ImportAndPublishInvOperationCompleted Is Nothing) Then
                Me.ImportAndPublishInvOperationCompleted = AddressOf Me.OnImportAndPublishInvOperationCompleted
            End If
            ' Returns at once; the base class runs the request and later calls the stored callback
            ' with an InvokeCompletedEventArgs. userState is the token that CancelAsync uses to
            ' find this call.
            Me.InvokeAsync("ImportAndPublishInv", New Object() {MaDN, Acc, PwdAcc, xmlData, UID, Pwd, Mauso, SoHieuHD}, Me.ImportAndPublishInvOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportAndPublishInvOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when no handler is attached; the completed call's
            ' results are then discarded.
            If (Not (Me.ImportAndPublishInvCompletedEvent) Is Nothing) Then
                ' The base class always passes an InvokeCompletedEventArgs here, so the cast
                ' carries over Results, Error, Cancelled and UserState unchanged.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportAndPublishInvCompleted(Me, New ImportAndPublishInvCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateCus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCus(ByVal MaDN As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String) As String
            ' Same blocking pattern with four parameters; the parameter array order must match the
            ' service's UpdateCus signature.
            Dim results() As Object = Me.Invoke("UpdateCus", New Object() {MaDN, xmlData, UID, Pwd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateCusAsync(ByVal MaDN As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String)
            Me.UpdateCusAsync(MaDN, xmlData, UID, Pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback setup as the ImportAndPublishInv async pair, keyed to its own field
        ''' and event.
        ''' </summary>
        Public Overloads Sub UpdateCusAsync(ByVal MaDN As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.UpdateCusOperationCompleted Is Nothing) Then
                Me.UpdateCusOperationCompleted = AddressOf Me.OnUpdateCusOperationCompleted
            End If
            Me.InvokeAsync("UpdateCus", New Object() {MaDN, xmlData, UID, Pwd}, Me.UpdateCusOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCusOperationCompleted(ByVal arg As Object)
            ' Raises UpdateCusCompleted only when a handler is attached.
            If (Not (Me.UpdateCusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCusCompleted(Me, New UpdateCusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMCCQThueByFkeys", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMCCQThueByFkeys(ByVal MaDN As String, ByVal Acc As String, ByVal PwdAcc As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String, ByVal Mauso As String, ByVal sKey As String) As String
            ' Sends eight values in declared order, including sKey in the last position, and
            ' returns the service's string reply.
            Dim results() As Object = Me.Invoke("GetMCCQThueByFkeys", New Object() {MaDN, Acc, PwdAcc, xmlData, UID, Pwd, Mauso, sKey})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetMCCQThueByFkeysAsync(ByVal MaDN As String, ByVal Acc As String, ByVal PwdAcc As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String, ByVal Mauso As String, ByVal sKey As String)
            Me.GetMCCQThueByFkeysAsync(MaDN, Acc, PwdAcc, xmlData, UID, Pwd, Mauso, sKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async counterpart; completion arrives through OnGetMCCQThueByFkeysOperationCompleted.
        ''' </summary>
        Public Overloads Sub GetMCCQThueByFkeysAsync(ByVal MaDN As String, ByVal Acc As String, ByVal PwdAcc As String, ByVal xmlData As String, ByVal UID As String, ByVal Pwd As String, ByVal Mauso As String, ByVal sKey As String, ByVal userState As Object)
            If (Me.GetMCCQThueByFkeysOperationCompleted Is Nothing) Then
                Me.GetMCCQThueByFkeysOperationCompleted = AddressOf Me.OnGetMCCQThueByFkeysOperationCompleted
            End If
            Me.InvokeAsync("GetMCCQThueByFkeys", New Object() {MaDN, Acc, PwdAcc, xmlData, UID, Pwd, Mauso, sKey}, Me.GetMCCQThueByFkeysOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMCCQThueByFkeysOperationCompleted(ByVal arg As Object)
            ' The error and cancellation state from the base call is forwarded in the event
            ' arguments rather than thrown here.
            If (Not (Me.GetMCCQThueByFkeysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMCCQThueByFkeysCompleted(Me, New GetMCCQThueByFkeysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UnConfirmPaymentFkey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnConfirmPaymentFkey(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String) As String
            ' Four parameters, with sKey second; the reply string is returned exactly as the
            ' service sends it.
            Dim results() As Object = Me.Invoke("UnConfirmPaymentFkey", New Object() {MaDN, sKey, UID, Pwd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UnConfirmPaymentFkeyAsync(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String)
            Me.UnConfirmPaymentFkeyAsync(MaDN, sKey, UID, Pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async counterpart using the UnConfirmPaymentFkeyOperationCompleted field.
        ''' </summary>
        Public Overloads Sub UnConfirmPaymentFkeyAsync(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.UnConfirmPaymentFkeyOperationCompleted Is Nothing) Then
                Me.UnConfirmPaymentFkeyOperationCompleted = AddressOf Me.OnUnConfirmPaymentFkeyOperationCompleted
            End If
            Me.InvokeAsync("UnConfirmPaymentFkey", New Object() {MaDN, sKey, UID, Pwd}, Me.UnConfirmPaymentFkeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnUnConfirmPaymentFkeyOperationCompleted(ByVal arg As Object)
            ' Raises UnConfirmPaymentFkeyCompleted only when a handler is attached.
            If (Not (Me.UnConfirmPaymentFkeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UnConfirmPaymentFkeyCompleted(Me, New UnConfirmPaymentFkeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/cancelInv", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cancelInv(ByVal MaDN As String, ByVal Acc As String, ByVal PwdAcc As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String) As String
            ' Six parameters, sent in the order MaDN, Acc, PwdAcc, sKey, UID, Pwd.
            Dim results() As Object = Me.Invoke("cancelInv", New Object() {MaDN, Acc, PwdAcc, sKey, UID, Pwd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub cancelInvAsync(ByVal MaDN As String, ByVal Acc As String, ByVal PwdAcc As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String)
            Me.cancelInvAsync(MaDN, Acc, PwdAcc, sKey, UID, Pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async counterpart; its callback field is created on the first call.
        ''' </summary>
        Public Overloads Sub cancelInvAsync(ByVal MaDN As String, ByVal Acc As String, ByVal PwdAcc As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.cancelInvOperationCompleted Is Nothing) Then
                Me.cancelInvOperationCompleted = AddressOf Me.OncancelInvOperationCompleted
            End If
            Me.InvokeAsync("cancelInv", New Object() {MaDN, Acc, PwdAcc, sKey, UID, Pwd}, Me.cancelInvOperationCompleted, userState)
        End Sub
        
        Private Sub OncancelInvOperationCompleted(ByVal arg As Object)
            ' Raises cancelInvCompleted only when a handler is attached.
            If (Not (Me.cancelInvCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent cancelInvCompleted(Me, New cancelInvCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/downloadInvPDFFkeyNoPayError", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function downloadInvPDFFkeyNoPayError(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String) As String
            ' Four-parameter call whose string reply is returned as is.
            Dim results() As Object = Me.Invoke("downloadInvPDFFkeyNoPayError", New Object() {MaDN, sKey, UID, Pwd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub downloadInvPDFFkeyNoPayErrorAsync(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String)
            Me.downloadInvPDFFkeyNoPayErrorAsync(MaDN, sKey, UID, Pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async counterpart using its own callback field and event.
        ''' </summary>
        Public Overloads Sub downloadInvPDFFkeyNoPayErrorAsync(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.downloadInvPDFFkeyNoPayErrorOperationCompleted Is Nothing) Then
                Me.downloadInvPDFFkeyNoPayErrorOperationCompleted = AddressOf Me.OndownloadInvPDFFkeyNoPayErrorOperationCompleted
            End If
            Me.InvokeAsync("downloadInvPDFFkeyNoPayError", New Object() {MaDN, sKey, UID, Pwd}, Me.downloadInvPDFFkeyNoPayErrorOperationCompleted, userState)
        End Sub
        
        Private Sub OndownloadInvPDFFkeyNoPayErrorOperationCompleted(ByVal arg As Object)
            ' Raises downloadInvPDFFkeyNoPayErrorCompleted only when a handler is attached.
            If (Not (Me.downloadInvPDFFkeyNoPayErrorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent downloadInvPDFFkeyNoPayErrorCompleted(Me, New downloadInvPDFFkeyNoPayErrorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/downloadInvPDFFkeyNoPay", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function downloadInvPDFFkeyNoPay(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String) As String
            ' Same four parameters and string reply as the operation above, but sent under a
            ' different SOAP action name.
            Dim results() As Object = Me.Invoke("downloadInvPDFFkeyNoPay", New Object() {MaDN, sKey, UID, Pwd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub downloadInvPDFFkeyNoPayAsync(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String)
            Me.downloadInvPDFFkeyNoPayAsync(MaDN, sKey, UID, Pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async counterpart routed through OndownloadInvPDFFkeyNoPayOperationCompleted.
        ''' </summary>
        Public Overloads Sub downloadInvPDFFkeyNoPayAsync(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.downloadInvPDFFkeyNoPayOperationCompleted Is Nothing) Then
                Me.downloadInvPDFFkeyNoPayOperationCompleted = AddressOf Me.OndownloadInvPDFFkeyNoPayOperationCompleted
            End If
            Me.InvokeAsync("downloadInvPDFFkeyNoPay", New Object() {MaDN, sKey, UID, Pwd}, Me.downloadInvPDFFkeyNoPayOperationCompleted, userState)
        End Sub
        
        Private Sub OndownloadInvPDFFkeyNoPayOperationCompleted(ByVal arg As Object)
            ' Raises downloadInvPDFFkeyNoPayCompleted only when a handler is attached.
            If (Not (Me.downloadInvPDFFkeyNoPayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent downloadInvPDFFkeyNoPayCompleted(Me, New downloadInvPDFFkeyNoPayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/downloadInvFkeyNoPay", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function downloadInvFkeyNoPay(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String) As String
            ' Four-parameter call; results(0) is cast to String.
            Dim results() As Object = Me.Invoke("downloadInvFkeyNoPay", New Object() {MaDN, sKey, UID, Pwd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub downloadInvFkeyNoPayAsync(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String)
            Me.downloadInvFkeyNoPayAsync(MaDN, sKey, UID, Pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async counterpart; the last of the eight operations that use this lazy callback pattern.
        ''' </summary>
        Public Overloads Sub downloadInvFkeyNoPayAsync(ByVal MaDN As String, ByVal sKey As String, ByVal UID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.downloadInvFkeyNoPayOperationCompleted Is Nothing) Then
                Me.downloadInvFkeyNoPayOperationCompleted = AddressOf Me.OndownloadInvFkeyNoPayOperationCompleted
            End If
            Me.InvokeAsync("downloadInvFkeyNoPay", New Object() {MaDN, sKey, UID, Pwd}, Me.downloadInvFkeyNoPayOperationCompleted, userState)
        End Sub
        
        Private Sub OndownloadInvFkeyNoPayOperationCompleted(ByVal arg As Object)
            ' Raises downloadInvFkeyNoPayCompleted only when a handler is attached.
            If (Not (Me.downloadInvFkeyNoPayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent downloadInvFkeyNoPayCompleted(Me, New downloadInvFkeyNoPayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending async call that was started with the same userState. The matching
        ''' Completed event then reports Cancelled instead of a result.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats a URL as local only when its host equals localhost, ignoring case, and its port
        ''' is 1024 or higher. For example, localhost:8080 gives True, while localhost on the
        ''' default HTTP port 80 gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Needs an absolute URI; a relative or malformed string throws UriFormatException here
            ' instead of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
