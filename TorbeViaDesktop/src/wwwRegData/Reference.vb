' Calls a remote SOAP registration service, with one synchronous and one event-based asynchronous
' entry point per operation. ServiceRegData reads its endpoint from application settings. It keeps
' a flag so that moving from a local endpoint to a remote one turns default credentials off,
' unless the caller chose them explicitly. Synchronous methods pass their arguments to Invoke and
' cast the first result. Each ...Async method starts InvokeAsync with a callback created on first
' use, which later wraps the raw outcome in an operation-specific CompletedEventArgs and raises
' the matching event. MInfoReg is the XML-serialized record that several operations send or
' return.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wwwRegData
    
    ''' <summary>
    ''' Client for the ServiceRegDataSoap binding. The base class builds each SOAP message from the
    ''' attributes on the methods below, and the debugger steps over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceRegDataSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceRegData
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks, one per operation. Each is created on the first asynchronous call
        ''' of its operation and reused afterwards, and the base class posts the finished call back
        ''' through it.
        ''' </summary>
        Private CreateDatabasseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterWebReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getInfo2RunDemoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateLastLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private KiemtradadangkyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private KiemtraHethieulucOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice should be left alone: either the starting URL was not
        ''' local, or the caller set UseDefaultCredentials through this class's property. Only the
        ''' Url setter reads it.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint is read from application settings, and this assignment goes through the
            ' shadowing Url setter below.
            Me.Url = Global.TorbeVia.Desktop.My.MySettings.Default.TorbeVia_Desktop_wwwRegData_ServiceRegData
            ' A local endpoint (host localhost, port 1024 or above) starts with default
            ' credentials on but marked as not explicit, so a later move to a remote URL can turn
            ' them off. Any other endpoint keeps the base default and locks the choice.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The order matters here: the property setter on the line above has just set the
                ' flag to True, so it must be reset afterwards.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can also adjust default credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: the proxy was built with a local URL on port 8080, nobody touched
                ' credentials, and it is now pointed at a remote host. All three tests hold, so
                ' default credentials are switched off. Had the caller set UseDefaultCredentials,
                ' or were the new URL also local, the setting would stay as it is.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False. Going through
                    ' Me.UseDefaultCredentials would mark the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The test above has to see the old URL, so this assignment must come after it.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller made an explicit choice, which
        ''' then protects it from the Url setter.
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
        ''' Completion events, one per operation. Each is raised from its callback with this proxy
        ''' as sender, and only when at least one handler is attached.
        ''' </summary>
        Public Event CreateDatabasseCompleted As CreateDatabasseCompletedEventHandler
        
        Public Event RegisterWebReportCompleted As RegisterWebReportCompletedEventHandler
        
        Public Event getInfo2RunDemoCompleted As getInfo2RunDemoCompletedEventHandler
        
        Public Event updateLastLoginCompleted As updateLastLoginCompletedEventHandler
        
        Public Event KiemtradadangkyCompleted As KiemtradadangkyCompletedEventHandler
        
        Public Event KiemtraHethieulucCompleted As KiemtraHethieulucCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped call. The attribute fixes the SOAPAction and the namespaces,
        ''' and the parameter names become XML element names, so renaming a parameter changes the
        ''' message the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateDatabasse", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateDatabasse(ByVal PwdSystem As String, ByVal fullname As String, ByVal Phone As String, ByVal Email As String) As MInfoReg
            ' The string must match this method's name, because Invoke looks the method up by name
            ' to read its SOAP attribute. Faults and transport errors arrive as exceptions here,
            ' not as a return value.
            Dim results() As Object = Me.Invoke("CreateDatabasse", New Object() {PwdSystem, fullname, Phone, Email})
            ' The reply carries a single return value at index 0.
            Return CType(results(0),MInfoReg)
        End Function
        
        ''' <summary>
        ''' Overload without user state. It passes Nothing, so no state object identifies this call
        ''' in the completion args or for CancelAsync.
        ''' </summary>
        Public Overloads Sub CreateDatabasseAsync(ByVal PwdSystem As String, ByVal fullname As String, ByVal Phone As String, ByVal Email As String)
            Me.CreateDatabasseAsync(PwdSystem, fullname, Phone, Email, Nothing)
        End Sub
        
        Public Overloads Sub CreateDatabasseAsync(ByVal PwdSystem As String, ByVal fullname As String, ByVal Phone As String, ByVal Email As String, ByVal userState As Object)
            ' The callback is built once per proxy and shared by every call to this operation.
            ' Which call finished is carried by the user state, not by the delegate.
            If (Me.CreateDatabasseOperationCompleted Is Nothing) Then
                Me.CreateDatabasseOperationCompleted = AddressOf Me.OnCreateDatabasseOperationCompleted
            End If
            ' Returns at once. The outcome, including any error or cancellation, comes back only
            ' through the callback.
            Me.InvokeAsync("CreateDatabasse", New Object() {PwdSystem, fullname, Phone, Email}, Me.CreateDatabasseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the call completes. arg is the base class's InvokeCompletedEventArgs, whose
        ''' Results, Error, Cancelled and UserState are handed to the typed args.
        ''' </summary>
        Private Sub OnCreateDatabasseOperationCompleted(ByVal arg As Object)
            ' CreateDatabasseCompletedEvent is the hidden delegate field that Visual Basic
            ' declares for the event. With no handler attached, the outcome, error included, is
            ' discarded.
            If (Not (Me.CreateDatabasseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation are not thrown here; they stay in the args until a
                ' handler reads Result.
                RaiseEvent CreateDatabasseCompleted(Me, New CreateDatabasseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole MInfoReg record, serialized as XML, and returns the service's Boolean
        ''' answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterWebReport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterWebReport(ByVal m As MInfoReg) As Boolean
            Dim results() As Object = Me.Invoke("RegisterWebReport", New Object() {m})
            ' CType turns a Nothing result into False, so an empty reply reads the same as False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RegisterWebReportAsync(ByVal m As MInfoReg)
            Me.RegisterWebReportAsync(m, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as CreateDatabasseAsync, with the record as the only argument.
        ''' </summary>
        Public Overloads Sub RegisterWebReportAsync(ByVal m As MInfoReg, ByVal userState As Object)
            If (Me.RegisterWebReportOperationCompleted Is Nothing) Then
                Me.RegisterWebReportOperationCompleted = AddressOf Me.OnRegisterWebReportOperationCompleted
            End If
            Me.InvokeAsync("RegisterWebReport", New Object() {m}, Me.RegisterWebReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterWebReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterWebReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterWebReportCompleted(Me, New RegisterWebReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends PwdSystem and a database name and returns an MInfoReg built from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getInfo2RunDemo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getInfo2RunDemo(ByVal PwdSystem As String, ByVal databaseName As String) As MInfoReg
            Dim results() As Object = Me.Invoke("getInfo2RunDemo", New Object() {PwdSystem, databaseName})
            Return CType(results(0),MInfoReg)
        End Function
        
        Public Overloads Sub getInfo2RunDemoAsync(ByVal PwdSystem As String, ByVal databaseName As String)
            Me.getInfo2RunDemoAsync(PwdSystem, databaseName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates its callback on first use, like the other ...Async methods.
        ''' </summary>
        Public Overloads Sub getInfo2RunDemoAsync(ByVal PwdSystem As String, ByVal databaseName As String, ByVal userState As Object)
            If (Me.getInfo2RunDemoOperationCompleted Is Nothing) Then
                Me.getInfo2RunDemoOperationCompleted = AddressOf Me.OngetInfo2RunDemoOperationCompleted
            End If
            Me.InvokeAsync("getInfo2RunDemo", New Object() {PwdSystem, databaseName}, Me.getInfo2RunDemoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetInfo2RunDemoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getInfo2RunDemoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getInfo2RunDemoCompleted(Me, New getInfo2RunDemoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/updateLastLogin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateLastLogin(ByVal PwdSystem As String, ByVal databaseName As String) As Boolean
            Dim results() As Object = Me.Invoke("updateLastLogin", New Object() {PwdSystem, databaseName})
            ' A Nothing result converts to False here as well.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub updateLastLoginAsync(ByVal PwdSystem As String, ByVal databaseName As String)
            Me.updateLastLoginAsync(PwdSystem, databaseName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same callback-on-first-use and InvokeAsync pattern, with the two strings as arguments.
        ''' </summary>
        Public Overloads Sub updateLastLoginAsync(ByVal PwdSystem As String, ByVal databaseName As String, ByVal userState As Object)
            If (Me.updateLastLoginOperationCompleted Is Nothing) Then
                Me.updateLastLoginOperationCompleted = AddressOf Me.OnupdateLastLoginOperationCompleted
            End If
            Me.InvokeAsync("updateLastLogin", New Object() {PwdSystem, databaseName}, Me.updateLastLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateLastLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.updateLastLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateLastLoginCompleted(Me, New updateLastLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other checks, this one returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Kiemtradadangky", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Kiemtradadangky(ByVal PwdSystem As String, ByVal Phone As String) As String
            Dim results() As Object = Me.Invoke("Kiemtradadangky", New Object() {PwdSystem, Phone})
            ' A String reply is returned unchanged; Nothing stays Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub KiemtradadangkyAsync(ByVal PwdSystem As String, ByVal Phone As String)
            Me.KiemtradadangkyAsync(PwdSystem, Phone, Nothing)
        End Sub
        
        Public Overloads Sub KiemtradadangkyAsync(ByVal PwdSystem As String, ByVal Phone As String, ByVal userState As Object)
            If (Me.KiemtradadangkyOperationCompleted Is Nothing) Then
                Me.KiemtradadangkyOperationCompleted = AddressOf Me.OnKiemtradadangkyOperationCompleted
            End If
            Me.InvokeAsync("Kiemtradadangky", New Object() {PwdSystem, Phone}, Me.KiemtradadangkyOperationCompleted, userState)
        End Sub
        
        Private Sub OnKiemtradadangkyOperationCompleted(ByVal arg As Object)
            If (Not (Me.KiemtradadangkyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent KiemtradadangkyCompleted(Me, New KiemtradadangkyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends srv and DatabaseName along with PwdSystem, in this order, and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/KiemtraHethieuluc", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KiemtraHethieuluc(ByVal PwdSystem As String, ByVal srv As String, ByVal DatabaseName As String) As Boolean
            Dim results() As Object = Me.Invoke("KiemtraHethieuluc", New Object() {PwdSystem, srv, DatabaseName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub KiemtraHethieulucAsync(ByVal PwdSystem As String, ByVal srv As String, ByVal DatabaseName As String)
            Me.KiemtraHethieulucAsync(PwdSystem, srv, DatabaseName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Four-argument overload that does the work; the three-argument one only adds Nothing as
        ''' the user state.
        ''' </summary>
        Public Overloads Sub KiemtraHethieulucAsync(ByVal PwdSystem As String, ByVal srv As String, ByVal DatabaseName As String, ByVal userState As Object)
            If (Me.KiemtraHethieulucOperationCompleted Is Nothing) Then
                Me.KiemtraHethieulucOperationCompleted = AddressOf Me.OnKiemtraHethieulucOperationCompleted
            End If
            Me.InvokeAsync("KiemtraHethieuluc", New Object() {PwdSystem, srv, DatabaseName}, Me.KiemtraHethieulucOperationCompleted, userState)
        End Sub
        
        Private Sub OnKiemtraHethieulucOperationCompleted(ByVal arg As Object)
            ' As in every completion method here, the typed args are built only when someone is
            ' listening.
            If (Not (Me.KiemtraHethieulucCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent KiemtraHethieulucCompleted(Me, New KiemtraHethieulucCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Public wrapper over the base cancellation. Pass the same userState given to an ...Async
        ''' call; that call's event then reports Cancelled, and its Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an endpoint as local only when its host is localhost, in any letter case, and its
        ''' port is 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL counts as not local, so the credential rules in the constructor and
            ' the Url setter leave things as they are.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI throws here, so a malformed settings value
            ' fails in the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: host LocalHost on port 8080 gives True. The same host on default port 80
            ' gives False, as does any other host name, including a numeric loopback address.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Registration record exchanged with the service. The XML serializer reads and writes its
    ''' public properties by name in the service namespace, so renaming a property changes the wire
    ''' format.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class MInfoReg
        
        ''' <summary>
        ''' Backing fields only. The properties add no checks, so any value, including Nothing,
        ''' passes straight through.
        ''' </summary>
        Private msgErrorField As String
        
        Private versionField As String
        
        Private databaseNameField As String
        
        Private srvField As String
        
        Private uIDField As String
        
        Private pWDField As String
        
        ''' <summary>
        ''' The Date fields are value types: when a reply leaves one out, it keeps the default Date
        ''' value rather than Nothing.
        ''' </summary>
        Private regDateField As Date
        
        Private invalidDateField As Date
        
        Private fullNameField As String
        
        Private phoneField As String
        
        Private emailField As String
        
        Private lastLoginField As Date
        
        Public Property MsgError() As String
            Get
                Return Me.msgErrorField
            End Get
            Set
                Me.msgErrorField = value
            End Set
        End Property
        
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        Public Property DatabaseName() As String
            Get
                Return Me.databaseNameField
            End Get
            Set
                Me.databaseNameField = value
            End Set
        End Property
        
        Public Property Srv() As String
            Get
                Return Me.srvField
            End Get
            Set
                Me.srvField = value
            End Set
        End Property
        
        Public Property UID() As String
            Get
                Return Me.uIDField
            End Get
            Set
                Me.uIDField = value
            End Set
        End Property
        
        Public Property PWD() As String
            Get
                Return Me.pWDField
            End Get
            Set
                Me.pWDField = value
            End Set
        End Property
        
        Public Property RegDate() As Date
            Get
                Return Me.regDateField
            End Get
            Set
                Me.regDateField = value
            End Set
        End Property
        
        Public Property InvalidDate() As Date
            Get
                Return Me.invalidDateField
            End Get
            Set
                Me.invalidDateField = value
            End Set
        End Property
        
        Public Property FullName() As String
            Get
                Return Me.fullNameField
            End Get
            Set
                Me.fullNameField = value
            End Set
        End Property
        
        Public Property Phone() As String
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
            End Set
        End Property
        
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' LastLogin is set only from whatever the service sends; nothing in this class updates it.
        ''' </summary>
        Public Property LastLogin() As Date
            Get
                Return Me.lastLoginField
            End Get
            Set
                Me.lastLoginField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Typed completion args for CreateDatabasse. It keeps the raw result array and leaves the
    ''' error and cancellation checks to Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateDatabasseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the proxy's completion methods, can build
        ''' it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MInfoReg
            Get
                ' Throws before the array is touched: a TargetInvocationException wrapping Error
                ' if the call failed, or an InvalidOperationException if it was cancelled. The
                ' results are therefore read only after success.
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the same single return slot that the synchronous method reads.
                Return CType(Me.results(0),MInfoReg)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as CreateDatabasseCompletedEventArgs, but with a Boolean result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterWebReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing value converts to False once the checks pass.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same deferred-check pattern, returning the MInfoReg from getInfo2RunDemo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getInfo2RunDemoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MInfoReg
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MInfoReg)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the Boolean outcome of updateLastLogin behind the same checks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class updateLastLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the String reply of Kiemtradadangky, which is returned without any conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class KiemtradadangkyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the Boolean outcome of KiemtraHethieuluc.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class KiemtraHethieulucCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Like every Result here, reading it after a failed or cancelled call throws
                ' instead of returning False.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
