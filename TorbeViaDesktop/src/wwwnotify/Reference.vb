' SOAP client for a notification service with two operations: broadcasting a message, or pushing
' it to a list of users. Each can be called blocking or through an event-based asynchronous
' pattern. The constructor takes the endpoint URL from application settings. Url and
' UseDefaultCredentials are shadowed so that default Windows credentials, turned on for a
' localhost endpoint, are turned off again when the URL moves elsewhere, unless the caller chose
' credentials explicitly. Async methods lazily create a callback delegate and pass it to
' InvokeAsync; the callback turns the InvokeCompletedEventArgs into a typed completion event.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace wwwnotify
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached delegate handed to InvokeAsync. It is created on the first async call and reused
        ''' afterwards.
        ''' </summary>
        Private PushNotity2AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PushNotity2ClientOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials count as chosen: set by the caller, or the starting URL was not
        ''' local. While false, moving Url from a local to a remote endpoint switches default
        ''' credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.TorbeVia_Desktop_wwwnotify_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed property, which marks the flag explicit. The next
                ' line must therefore run after it to leave the flag false.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL counts as explicit, so later Url changes never alter
                ' UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Compares the old URL (MyBase.Url) with the new value. Only a local-to-remote
                ' move, with no explicit credential choice, clears default credentials.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays false; the shadowed
                    ' setter would mark it explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned after the check, because the check needs the old URL.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any caller assignment, even of the current value, stops later Url changes from
                ' touching credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event PushNotity2AllCompleted As PushNotity2AllCompletedEventHandler
        
        '''<remarks/>
        Public Event PushNotity2ClientCompleted As PushNotity2ClientCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PushNotity2All", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PushNotity2All(ByVal Msg As String, ByVal xType As String, ByVal Pwd As String) As String
            ' Blocking call. Arguments are sent in array order, and element 0 of the response is
            ' returned as the String reply.
            Dim results() As Object = Me.Invoke("PushNotity2All", New Object() {Msg, xType, Pwd})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PushNotity2AllAsync(ByVal Msg As String, ByVal xType As String, ByVal Pwd As String)
            Me.PushNotity2AllAsync(Msg, xType, Pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PushNotity2AllAsync(ByVal Msg As String, ByVal xType As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.PushNotity2AllOperationCompleted Is Nothing) Then
                Me.PushNotity2AllOperationCompleted = AddressOf Me.OnPushNotity2AllOperationCompleted
            End If
            ' userState identifies this call in the completion event and in CancelAsync. The short
            ' overload passes Nothing, so its calls cannot be told apart.
            Me.InvokeAsync("PushNotity2All", New Object() {Msg, xType, Pwd}, Me.PushNotity2AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnPushNotity2AllOperationCompleted(ByVal arg As Object)
            ' PushNotity2AllCompletedEvent is the hidden field behind the event. With no handlers,
            ' the result is dropped without building event args.
            If (Not (Me.PushNotity2AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across, so a handler reading
                ' Result gets the error rethrown if the call failed.
                RaiseEvent PushNotity2AllCompleted(Me, New PushNotity2AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PushNotity2Client", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PushNotity2Client(ByVal lstUser() As String, ByVal Msg As String, ByVal xType As String, ByVal Pwd As String) As String
            ' lstUser is sent as one request argument ahead of the message, type and Pwd values.
            Dim results() As Object = Me.Invoke("PushNotity2Client", New Object() {lstUser, Msg, xType, Pwd})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PushNotity2ClientAsync(ByVal lstUser() As String, ByVal Msg As String, ByVal xType As String, ByVal Pwd As String)
            Me.PushNotity2ClientAsync(lstUser, Msg, xType, Pwd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PushNotity2ClientAsync(ByVal lstUser() As String, ByVal Msg As String, ByVal xType As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.PushNotity2ClientOperationCompleted Is Nothing) Then
                Me.PushNotity2ClientOperationCompleted = AddressOf Me.OnPushNotity2ClientOperationCompleted
            End If
            Me.InvokeAsync("PushNotity2Client", New Object() {lstUser, Msg, xType, Pwd}, Me.PushNotity2ClientOperationCompleted, userState)
        End Sub
        
        Private Sub OnPushNotity2ClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.PushNotity2ClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PushNotity2ClientCompleted(Me, New PushNotity2ClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call that was started with this same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing counts as not local, so the constructor then treats credentials as explicit.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes this throw UriFormatException, from both
            ' the constructor and the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class PushNotity2AllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the Results array from the completion callback; element 0 is the service's String
        ''' reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows the wrapped call error, or throws InvalidOperationException if
                ' cancelled, before the reply is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class PushNotity2ClientCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing unchanged when the service's reply element is empty.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
