' Client for a remote SMS web service, calling it with SOAP over HTTP. Each remote operation has a
' blocking function that calls Invoke and casts the first returned element. It also has two async
' overloads that start InvokeAsync with a completion callback, created on first use and then
' reused. When the call finishes, that callback wraps the base-class arguments in a typed
' event-args object and raises the operation's event, but only if a handler is attached. The Url
' and UseDefaultCredentials overrides share one flag, and together they decide whether default
' credentials are dropped when the endpoint moves from a local host to another one.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServiceSMS
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding this client speaks. DebuggerStepThrough makes
    ''' the debugger step over these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceTransSMSSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceTransSMS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these per-operation callback fields starts as Nothing. The matching async method
        ''' assigns it on its first call, so every later call of that operation reuses the same
        ''' delegate.
        ''' </summary>
        Private CheckClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetClientBalanceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMultiSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetlistSendSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDetailInfoAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChangePWDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInfoAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen credentials, or when the constructor left them alone for
        ''' a non-local endpoint. While it is False, the Url setter may turn default credentials off
        ''' again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor must run first, because the Url assignment below writes into
            ' base-class state.
            MyBase.New
            ' This assignment goes through the shadowed Url setter, not the base property. The
            ' flag is still False at this point, so whether credentials get reset depends only on
            ' whether the current base Url is local.
            Me.Url = Global.TorbeVia.Desktop.My.MySettings.Default.TorbeVia_Desktop_ServiceSMS_ServiceTransSMS
            ' A local endpoint gets the process's default credentials automatically. For example,
            ' host "localhost" on port 8080 takes this branch, while the same host on port 80 does
            ' not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' False here marks those credentials as implicit, so a later Url change to a
                ' remote host is allowed to withdraw them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint nothing is changed, and the flag is set so the Url setter
                ' will never override credentials on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Because this property is Shadows, code that holds the object through a base-class
        ''' reference reaches the base Url directly and skips the credential logic below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are turned off only when all three hold: the old Url was
                ' local, the credentials were set implicitly, and the new Url is not local. For
                ' example, moving from localhost:8080 to another host clears them, while moving
                ' from localhost:8080 to localhost:9090 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base Url is written only after the check, since the check must read the old
                ' address through MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is also Shadows, so only assignments made through this class type record that the
        ''' choice was explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once this is set, no later Url change will alter the credentials the caller
                ' chose.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CheckClientCompleted As CheckClientCompletedEventHandler
        
        '''<remarks/>
        Public Event GetClientBalanceCompleted As GetClientBalanceCompletedEventHandler
        
        '''<remarks/>
        Public Event SendSMSCompleted As SendSMSCompletedEventHandler
        
        '''<remarks/>
        Public Event SendMultiSMSCompleted As SendMultiSMSCompletedEventHandler
        
        '''<remarks/>
        Public Event GetlistSendSMSCompleted As GetlistSendSMSCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDetailInfoAccountCompleted As GetDetailInfoAccountCompletedEventHandler
        
        '''<remarks/>
        Public Event ChangePWDCompleted As ChangePWDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetInfoAccountCompleted As GetInfoAccountCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckClient", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckClient(ByVal ID As String, ByVal PIN As String) As String
            ' Invoke builds the SOAP request from the method named "CheckClient" and its
            ' attribute, placing the array elements into request parameters by position. Element
            ' zero of the returned array holds the operation's return value.
            Dim results() As Object = Me.Invoke("CheckClient", New Object() {ID, PIN})
            ' Option Strict Off allows this late cast. A missing element value comes back as
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckClientAsync(ByVal ID As String, ByVal PIN As String)
            ' The short overload forwards with userState Nothing, so the call cannot be singled
            ' out later by CancelAsync.
            Me.CheckClientAsync(ID, PIN, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckClientAsync(ByVal ID As String, ByVal PIN As String, ByVal userState As Object)
            ' The callback is created once per instance and stored, instead of allocating a new
            ' delegate on every call.
            If (Me.CheckClientOperationCompleted Is Nothing) Then
                Me.CheckClientOperationCompleted = AddressOf Me.OnCheckClientOperationCompleted
            End If
            ' InvokeAsync returns at once, and the callback runs when the response, an error or a
            ' cancellation arrives. With a non-Nothing userState, starting a second call with the
            ' same userState before the first has finished makes the base class throw.
            Me.InvokeAsync("CheckClient", New Object() {ID, PIN}, Me.CheckClientOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class hands this callback an InvokeCompletedEventArgs boxed as Object, and it
        ''' runs on the synchronization context captured when the call started. In a desktop UI that
        ''' is normally the UI thread.
        ''' </summary>
        Private Sub OnCheckClientOperationCompleted(ByVal arg As Object)
            ' CheckClientCompletedEvent is the backing delegate field that Visual Basic creates
            ' for the event. When it is Nothing nobody is listening, and the result, error or
            ' cancellation is simply dropped.
            If (Not (Me.CheckClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, any error, the cancelled flag and the caller's userState all
                ' pass unchanged into the typed arguments. Result then reads them back from there.
                RaiseEvent CheckClientCompleted(Me, New CheckClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetClientBalance", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClientBalance(ByVal ID As String, ByVal PIN As String) As Double
            Dim results() As Object = Me.Invoke("GetClientBalance", New Object() {ID, PIN})
            ' The balance arrives as a Double. Converting a Nothing element with CType gives 0,
            ' not an error.
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetClientBalanceAsync(ByVal ID As String, ByVal PIN As String)
            ' Forwards with userState Nothing, the same way as the other short async overloads.
            Me.GetClientBalanceAsync(ID, PIN, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetClientBalanceAsync(ByVal ID As String, ByVal PIN As String, ByVal userState As Object)
            If (Me.GetClientBalanceOperationCompleted Is Nothing) Then
                Me.GetClientBalanceOperationCompleted = AddressOf Me.OnGetClientBalanceOperationCompleted
            End If
            ' This uses its own cached callback field, so completions of this operation never
            ' raise another operation's event.
            Me.InvokeAsync("GetClientBalance", New Object() {ID, PIN}, Me.GetClientBalanceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetClientBalanceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetClientBalanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results are passed without being read, so an error is only thrown later, when a
                ' handler reads Result.
                RaiseEvent GetClientBalanceCompleted(Me, New GetClientBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMS(ByVal ID As String, ByVal PIN As String, ByVal Phone As String, ByVal Msg As String, ByVal TypeID As Integer) As System.Data.DataSet
            ' The five values are sent in this exact order, and TypeID goes out as an integer. The
            ' reply is deserialized into a DataSet whose tables are defined by the service.
            Dim results() As Object = Me.Invoke("SendSMS", New Object() {ID, PIN, Phone, Msg, TypeID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendSMSAsync(ByVal ID As String, ByVal PIN As String, ByVal Phone As String, ByVal Msg As String, ByVal TypeID As Integer)
            ' userState defaults to Nothing.
            Me.SendSMSAsync(ID, PIN, Phone, Msg, TypeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendSMSAsync(ByVal ID As String, ByVal PIN As String, ByVal Phone As String, ByVal Msg As String, ByVal TypeID As Integer, ByVal userState As Object)
            If (Me.SendSMSOperationCompleted Is Nothing) Then
                Me.SendSMSOperationCompleted = AddressOf Me.OnSendSMSOperationCompleted
            End If
            ' The argument array must match the blocking SendSMS call in both order and count,
            ' because both describe the same remote operation.
            Me.InvokeAsync("SendSMS", New Object() {ID, PIN, Phone, Msg, TypeID}, Me.SendSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments expose the returned DataSet through Result.
                RaiseEvent SendSMSCompleted(Me, New SendSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMultiSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMultiSMS(ByVal ID As String, ByVal PIN As String, ByVal TypeID As Integer, ByVal dsMsg As System.Data.DataSet) As System.Data.DataSet
            ' The whole DataSet dsMsg, including its schema and rows, is serialized into the
            ' request body. Large sets make the request larger.
            Dim results() As Object = Me.Invoke("SendMultiSMS", New Object() {ID, PIN, TypeID, dsMsg})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendMultiSMSAsync(ByVal ID As String, ByVal PIN As String, ByVal TypeID As Integer, ByVal dsMsg As System.Data.DataSet)
            ' userState defaults to Nothing.
            Me.SendMultiSMSAsync(ID, PIN, TypeID, dsMsg, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendMultiSMSAsync(ByVal ID As String, ByVal PIN As String, ByVal TypeID As Integer, ByVal dsMsg As System.Data.DataSet, ByVal userState As Object)
            If (Me.SendMultiSMSOperationCompleted Is Nothing) Then
                Me.SendMultiSMSOperationCompleted = AddressOf Me.OnSendMultiSMSOperationCompleted
            End If
            ' dsMsg is held by reference until serialization happens. Changing it while the call
            ' is running may affect what gets sent.
            Me.InvokeAsync("SendMultiSMS", New Object() {ID, PIN, TypeID, dsMsg}, Me.SendMultiSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMultiSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendMultiSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the captured context, just like the other completion events.
                RaiseEvent SendMultiSMSCompleted(Me, New SendMultiSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetlistSendSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetlistSendSMS(ByVal ID As String, ByVal PIN As String, ByVal TypeID As Integer, ByVal fromDate As Date, ByVal toDate As Date) As System.Data.DataSet
            ' fromDate and toDate are sent as XML date-time values. This code does not check that
            ' fromDate comes before toDate, so any such rule is left to the service.
            Dim results() As Object = Me.Invoke("GetlistSendSMS", New Object() {ID, PIN, TypeID, fromDate, toDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetlistSendSMSAsync(ByVal ID As String, ByVal PIN As String, ByVal TypeID As Integer, ByVal fromDate As Date, ByVal toDate As Date)
            ' userState defaults to Nothing.
            Me.GetlistSendSMSAsync(ID, PIN, TypeID, fromDate, toDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetlistSendSMSAsync(ByVal ID As String, ByVal PIN As String, ByVal TypeID As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal userState As Object)
            If (Me.GetlistSendSMSOperationCompleted Is Nothing) Then
                Me.GetlistSendSMSOperationCompleted = AddressOf Me.OnGetlistSendSMSOperationCompleted
            End If
            ' The date arguments travel in the same position as in the blocking call.
            Me.InvokeAsync("GetlistSendSMS", New Object() {ID, PIN, TypeID, fromDate, toDate}, Me.GetlistSendSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetlistSendSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetlistSendSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the returned DataSet through Result. That read throws if the call
                ' failed or was cancelled.
                RaiseEvent GetlistSendSMSCompleted(Me, New GetlistSendSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDetailInfoAccount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDetailInfoAccount(ByVal ID As String, ByVal PIN As String, ByVal fromDate As Date, ByVal toDate As Date) As System.Data.DataSet
            ' Same parameter shape as GetInfoAccount, but it calls a different remote operation
            ' name.
            Dim results() As Object = Me.Invoke("GetDetailInfoAccount", New Object() {ID, PIN, fromDate, toDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDetailInfoAccountAsync(ByVal ID As String, ByVal PIN As String, ByVal fromDate As Date, ByVal toDate As Date)
            ' userState defaults to Nothing.
            Me.GetDetailInfoAccountAsync(ID, PIN, fromDate, toDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDetailInfoAccountAsync(ByVal ID As String, ByVal PIN As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal userState As Object)
            If (Me.GetDetailInfoAccountOperationCompleted Is Nothing) Then
                Me.GetDetailInfoAccountOperationCompleted = AddressOf Me.OnGetDetailInfoAccountOperationCompleted
            End If
            ' The callback field is assigned lazily just above, so it is never Nothing here.
            Me.InvokeAsync("GetDetailInfoAccount", New Object() {ID, PIN, fromDate, toDate}, Me.GetDetailInfoAccountOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDetailInfoAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDetailInfoAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results on to the typed arguments for this operation.
                RaiseEvent GetDetailInfoAccountCompleted(Me, New GetDetailInfoAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChangePWD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangePWD(ByVal ID As String, ByVal PwdOLD As String, ByVal PwdNew As String) As Boolean
            ' The account ID and the old and new passwords are sent as plain string parameters.
            ' The Boolean return is taken from element zero, and a Nothing value converts to
            ' False.
            Dim results() As Object = Me.Invoke("ChangePWD", New Object() {ID, PwdOLD, PwdNew})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ChangePWDAsync(ByVal ID As String, ByVal PwdOLD As String, ByVal PwdNew As String)
            ' userState defaults to Nothing.
            Me.ChangePWDAsync(ID, PwdOLD, PwdNew, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ChangePWDAsync(ByVal ID As String, ByVal PwdOLD As String, ByVal PwdNew As String, ByVal userState As Object)
            If (Me.ChangePWDOperationCompleted Is Nothing) Then
                Me.ChangePWDOperationCompleted = AddressOf Me.OnChangePWDOperationCompleted
            End If
            ' The argument order matches the blocking ChangePWD call: ID, old value, new value.
            Me.InvokeAsync("ChangePWD", New Object() {ID, PwdOLD, PwdNew}, Me.ChangePWDOperationCompleted, userState)
        End Sub
        
        Private Sub OnChangePWDOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChangePWDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached.
                RaiseEvent ChangePWDCompleted(Me, New ChangePWDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetInfoAccount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoAccount(ByVal ID As String, ByVal PIN As String, ByVal fromDate As Date, ByVal toDate As Date) As System.Data.DataSet
            ' The two dates go out in the same order as for GetDetailInfoAccount.
            Dim results() As Object = Me.Invoke("GetInfoAccount", New Object() {ID, PIN, fromDate, toDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetInfoAccountAsync(ByVal ID As String, ByVal PIN As String, ByVal fromDate As Date, ByVal toDate As Date)
            ' userState defaults to Nothing.
            Me.GetInfoAccountAsync(ID, PIN, fromDate, toDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetInfoAccountAsync(ByVal ID As String, ByVal PIN As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal userState As Object)
            If (Me.GetInfoAccountOperationCompleted Is Nothing) Then
                Me.GetInfoAccountOperationCompleted = AddressOf Me.OnGetInfoAccountOperationCompleted
            End If
            ' The result is delivered through the GetInfoAccountCompleted event.
            Me.InvokeAsync("GetInfoAccount", New Object() {ID, PIN, fromDate, toDate}, Me.GetInfoAccountOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetInfoAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base-class completion data for this operation's handlers.
                RaiseEvent GetInfoAccountCompleted(Me, New GetInfoAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call that was started with this same userState. That call's
            ' event then fires with Cancelled set, and reading Result throws. Calls started with
            ' userState Nothing cannot be selected here.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local. The host must equal "localHost" ignoring
        ''' case, and the port must be at least 1024.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing Url, or the exact empty-string instance, counts as not local instead of
            ' failing in the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes this constructor throw, and that exception
            ' reaches the caller of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions must hold. An IP loopback address or a machine name does not match
            ' the host text, and port 80 fails the port test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckClientCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the deserialized response parts, and only element zero is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend restricts construction to this assembly, so outside code receives these objects
        ''' only through the completion events.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' This rethrows the call's error wrapped in a TargetInvocationException, or throws
                ' InvalidOperationException if the call was cancelled, before any result is read.
                Me.RaiseExceptionIfNecessary
                ' Reads the string from element zero, the same value the blocking call would
                ' return.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetClientBalanceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array has the same layout as the blocking call's results, with the return value at
        ''' index zero.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base class stores the exception, the cancelled flag and userState, and this class
        ''' keeps only the results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Double
            Get
                ' Guards the read so a failed call never appears as a zero balance.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element converts to 0.0.
                Return CType(Me.results(0),Double)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response parts, with the DataSet at index zero.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called only from the client's completion callback with the raw results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws when the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Returns the same DataSet reference that was deserialized, not a copy made here.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendMultiSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response parts of the batch send.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same construction pattern as the other event-args classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Surfaces a failed or cancelled batch as an exception when Result is read.
                Me.RaiseExceptionIfNecessary
                ' The DataSet at index zero is the service's reply to the batch.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetlistSendSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response parts of the sent-message list query.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the results for the Result property to read later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws before returning any data if the query failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Returns the list DataSet exactly as received.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDetailInfoAccountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response parts of the detail query.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results, and the base class keeps the error and cancellation state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws when the query failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Returns the detail DataSet found at index zero.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
End Namespace
