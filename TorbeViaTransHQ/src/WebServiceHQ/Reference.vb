' A SOAP client for a remote web service that downloads quotes and purchase imports, commits their
' download status and deletes income and outcome records. Each synchronous method blocks in Invoke
' and casts the first reply element to its return type. Each asynchronous pair hands off to
' InvokeAsync with a completion delegate that is created on first use and then reused. That
' delegate wraps the framework's completion data in a typed event-args object and raises the
' matching public event. Each event-args class keeps the raw reply array, and its Result property
' rethrows any error or cancellation before casting.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceHQ
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Raised once per DownLoadPurchaseImportAsync call when the reply, fault or cancellation
        ''' arrives. If no handler is attached at that moment, the outcome is discarded, because the
        ''' completion callback checks for subscribers first.
        ''' </summary>
        Public Event DownLoadPurchaseImportCompleted As DownLoadPurchaseImportCompletedEventHandler
        
        ''' <summary>
        ''' Reports the end of a DownLoadQuoteAsync call. Handlers tell overlapping calls apart by
        ''' the userState carried in the event args.
        ''' </summary>
        Public Event DownLoadQuoteCompleted As DownLoadQuoteCompletedEventHandler
        
        ''' <summary>
        ''' Reports the end of a CommitDownLoadQuoteAsync call. A handler must check the Error and
        ''' Cancelled flags before trusting the reply.
        ''' </summary>
        Public Event CommitDownLoadQuoteCompleted As CommitDownLoadQuoteCompletedEventHandler
        
        ''' <summary>
        ''' Counterpart of CommitDownLoadOrder for callers using the asynchronous pattern.
        ''' </summary>
        Public Event CommitDownLoadOrderCompleted As CommitDownLoadOrderCompletedEventHandler
        
        ''' <summary>
        ''' Counterpart of CommitDownLoadPurchaseOrder for callers using the asynchronous pattern.
        ''' </summary>
        Public Event CommitDownLoadPurchaseOrderCompleted As CommitDownLoadPurchaseOrderCompletedEventHandler
        
        ''' <summary>
        ''' Counterpart of CommitDownLoadPurchaseImport for callers using the asynchronous pattern.
        ''' </summary>
        Public Event CommitDownLoadPurchaseImportCompleted As CommitDownLoadPurchaseImportCompletedEventHandler
        
        ''' <summary>
        ''' Counterpart of DeleteIncome for callers using the asynchronous pattern.
        ''' </summary>
        Public Event DeleteIncomeCompleted As DeleteIncomeCompletedEventHandler
        
        ''' <summary>
        ''' Counterpart of DeleteOutcome for callers using the asynchronous pattern.
        ''' </summary>
        Public Event DeleteOutcomeCompleted As DeleteOutcomeCompletedEventHandler
        
        ''' <summary>
        ''' Starts the call and returns at once, without waiting for the reply. The userState comes
        ''' back unchanged in the completed event, and it is also the token CancelAsync uses to find
        ''' this call.
        ''' </summary>
        Public Overloads Sub DownLoadPurchaseImportAsync(ByVal Store_ID As String, ByVal userState As Object)
            ' The delegate field is filled only the first time, so every later call reuses the
            ' same delegate instance instead of allocating a new one.
            If (Me.DownLoadPurchaseImportOperationCompleted Is Nothing) Then
                Me.DownLoadPurchaseImportOperationCompleted = AddressOf Me.OnDownLoadPurchaseImportOperationCompleted
            End If
            ' The argument array is sent positionally, so its single element must stay in the
            ' order the service expects. InvokeAsync posts the completion through the
            ' synchronization context captured at call time, so a UI caller gets the event on its
            ' own thread.
            Me.InvokeAsync("DownLoadPurchaseImport", New Object() {Store_ID}, Me.DownLoadPurchaseImportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the framework's completion data as a plain Object and turns it into the typed
        ''' event that callers subscribe to.
        ''' </summary>
        Private Sub OnDownLoadPurchaseImportOperationCompleted(ByVal arg As Object)
            ' DownLoadPurchaseImportCompletedEvent is the hidden delegate field that Visual Basic
            ' creates for the event. It stays Nothing until a handler is added, so this test skips
            ' the wrap-and-raise work when nobody listens.
            If (Not (Me.DownLoadPurchaseImportCompletedEvent) Is Nothing) Then
                ' The cast cannot fail here, because InvokeAsync always passes
                ' InvokeCompletedEventArgs to this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results may hold nothing useful when Error is set or the call was cancelled. The
                ' typed Result property throws in those cases before it reads the array.
                RaiseEvent DownLoadPurchaseImportCompleted(Me, New DownLoadPurchaseImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the XML namespaces. Document style with
        ''' literal, wrapped parameters means the request body is one element named after the
        ''' operation, with a child element per parameter. Changing any part breaks matching on the
        ''' server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadQuote", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadQuote(ByVal Store_ID As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the reply is parsed. A server fault surfaces
            ' as a SoapException and a transport failure as a WebException, so neither returns a
            ' value.
            Dim results() As Object = Me.Invoke("DownLoadQuote", New Object() {Store_ID})
            ' Element zero of the reply array is the operation's return value, here deserialized
            ' as a DataSet. A DataSet the server returns as empty simply arrives with no rows.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the userState. With it, handlers cannot tell
        ''' this call apart from other calls started without a state object.
        ''' </summary>
        Public Overloads Sub DownLoadQuoteAsync(ByVal Store_ID As String)
            Me.DownLoadQuoteAsync(Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily wires the shared completion delegate, then queues the call. Same flow as
        ''' DownLoadPurchaseImportAsync.
        ''' </summary>
        Public Overloads Sub DownLoadQuoteAsync(ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DownLoadQuoteOperationCompleted Is Nothing) Then
                Me.DownLoadQuoteOperationCompleted = AddressOf Me.OnDownLoadQuoteOperationCompleted
            End If
            ' Only Store_ID travels in the request. The userState stays on the client side.
            Me.InvokeAsync("DownLoadQuote", New Object() {Store_ID}, Me.DownLoadQuoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadQuoteOperationCompleted(ByVal arg As Object)
            ' Tests the hidden DownLoadQuoteCompletedEvent field, so an unsubscribed client pays
            ' nothing beyond this check.
            If (Not (Me.DownLoadQuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the four completion fields into the typed args in the order that
                ' constructor takes them: results, error, cancelled, state.
                RaiseEvent DownLoadQuoteCompleted(Me, New DownLoadQuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same document-literal wrapped binding as DownLoadQuote, but with two parameters
        ''' serialized in declaration order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CommitDownLoadQuote", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CommitDownLoadQuote(ByVal ID As String, ByVal IsDownLoad As Boolean) As Boolean
            ' The IsDownLoad flag is boxed into the Object array, and the order ID then IsDownLoad
            ' must match the server's parameters.
            Dim results() As Object = Me.Invoke("CommitDownLoadQuote", New Object() {ID, IsDownLoad})
            ' The reply's first element is unboxed to Boolean. Option Strict Off would also allow
            ' an implicit conversion here, but CType makes the conversion explicit.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Delegates to the three-argument overload with no userState.
        ''' </summary>
        Public Overloads Sub CommitDownLoadQuoteAsync(ByVal ID As String, ByVal IsDownLoad As Boolean)
            Me.CommitDownLoadQuoteAsync(ID, IsDownLoad, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported only through CommitDownLoadQuoteCompleted, so callers must
        ''' subscribe before or soon after starting the call.
        ''' </summary>
        Public Overloads Sub CommitDownLoadQuoteAsync(ByVal ID As String, ByVal IsDownLoad As Boolean, ByVal userState As Object)
            If (Me.CommitDownLoadQuoteOperationCompleted Is Nothing) Then
                Me.CommitDownLoadQuoteOperationCompleted = AddressOf Me.OnCommitDownLoadQuoteOperationCompleted
            End If
            ' The same two values as the synchronous form are sent, in the same order.
            Me.InvokeAsync("CommitDownLoadQuote", New Object() {ID, IsDownLoad}, Me.CommitDownLoadQuoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnCommitDownLoadQuoteOperationCompleted(ByVal arg As Object)
            ' A handler removed before the reply arrives leaves this field Nothing, and the result
            ' is then dropped.
            If (Not (Me.CommitDownLoadQuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CommitDownLoadQuoteCompleted(Me, New CommitDownLoadQuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This binding differs from CommitDownLoadQuote only in its action name and operation
        ''' element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CommitDownLoadOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CommitDownLoadOrder(ByVal ID As String, ByVal IsDownLoad As Boolean) As Boolean
            ' Blocks until the server confirms. The Boolean reply is the only success signal
            ' besides exceptions.
            Dim results() As Object = Me.Invoke("CommitDownLoadOrder", New Object() {ID, IsDownLoad})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' No-state overload. Its completion event carries Nothing as UserState.
        ''' </summary>
        Public Overloads Sub CommitDownLoadOrderAsync(ByVal ID As String, ByVal IsDownLoad As Boolean)
            Me.CommitDownLoadOrderAsync(ID, IsDownLoad, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field is shared by every CommitDownLoadOrderAsync call on this proxy
        ''' instance, while each call keeps its own userState.
        ''' </summary>
        Public Overloads Sub CommitDownLoadOrderAsync(ByVal ID As String, ByVal IsDownLoad As Boolean, ByVal userState As Object)
            If (Me.CommitDownLoadOrderOperationCompleted Is Nothing) Then
                Me.CommitDownLoadOrderOperationCompleted = AddressOf Me.OnCommitDownLoadOrderOperationCompleted
            End If
            Me.InvokeAsync("CommitDownLoadOrder", New Object() {ID, IsDownLoad}, Me.CommitDownLoadOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnCommitDownLoadOrderOperationCompleted(ByVal arg As Object)
            ' The event field is read when the reply arrives, not when the call started, so late
            ' subscribers still get this result.
            If (Not (Me.CommitDownLoadOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CommitDownLoadOrderCompleted(Me, New CommitDownLoadOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document-literal wrapped binding for the purchase order commit, using the same ID and
        ''' IsDownLoad parameter shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CommitDownLoadPurchaseOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CommitDownLoadPurchaseOrder(ByVal ID As String, ByVal IsDownLoad As Boolean) As Boolean
            ' Parameter order ID then IsDownLoad, matching the other commit operations.
            Dim results() As Object = Me.Invoke("CommitDownLoadPurchaseOrder", New Object() {ID, IsDownLoad})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub CommitDownLoadPurchaseOrderAsync(ByVal ID As String, ByVal IsDownLoad As Boolean)
            Me.CommitDownLoadPurchaseOrderAsync(ID, IsDownLoad, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup followed by the queued call, following the other asynchronous entry
        ''' points.
        ''' </summary>
        Public Overloads Sub CommitDownLoadPurchaseOrderAsync(ByVal ID As String, ByVal IsDownLoad As Boolean, ByVal userState As Object)
            If (Me.CommitDownLoadPurchaseOrderOperationCompleted Is Nothing) Then
                Me.CommitDownLoadPurchaseOrderOperationCompleted = AddressOf Me.OnCommitDownLoadPurchaseOrderOperationCompleted
            End If
            Me.InvokeAsync("CommitDownLoadPurchaseOrder", New Object() {ID, IsDownLoad}, Me.CommitDownLoadPurchaseOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnCommitDownLoadPurchaseOrderOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is subscribed.
            If (Not (Me.CommitDownLoadPurchaseOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CommitDownLoadPurchaseOrderCompleted(Me, New CommitDownLoadPurchaseOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Binding for committing a purchase import. Its action name must agree with the service
        ''' description.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CommitDownLoadPurchaseImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CommitDownLoadPurchaseImport(ByVal ID As String, ByVal IsDownLoad As Boolean) As Boolean
            ' Blocks, then reads a single Boolean from the reply.
            Dim results() As Object = Me.Invoke("CommitDownLoadPurchaseImport", New Object() {ID, IsDownLoad})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' No-state overload of the asynchronous commit.
        ''' </summary>
        Public Overloads Sub CommitDownLoadPurchaseImportAsync(ByVal ID As String, ByVal IsDownLoad As Boolean)
            Me.CommitDownLoadPurchaseImportAsync(ID, IsDownLoad, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the commit and returns immediately. The result arrives through
        ''' CommitDownLoadPurchaseImportCompleted.
        ''' </summary>
        Public Overloads Sub CommitDownLoadPurchaseImportAsync(ByVal ID As String, ByVal IsDownLoad As Boolean, ByVal userState As Object)
            If (Me.CommitDownLoadPurchaseImportOperationCompleted Is Nothing) Then
                Me.CommitDownLoadPurchaseImportOperationCompleted = AddressOf Me.OnCommitDownLoadPurchaseImportOperationCompleted
            End If
            Me.InvokeAsync("CommitDownLoadPurchaseImport", New Object() {ID, IsDownLoad}, Me.CommitDownLoadPurchaseImportOperationCompleted, userState)
        End Sub
        
        Private Sub OnCommitDownLoadPurchaseImportOperationCompleted(ByVal arg As Object)
            ' Checks the hidden event field before wrapping the completion data.
            If (Not (Me.CommitDownLoadPurchaseImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CommitDownLoadPurchaseImportCompleted(Me, New CommitDownLoadPurchaseImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-parameter binding. The ID is the only child of the request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteIncome", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteIncome(ByVal ID As String) As Boolean
            ' The request carries only the ID string, and a Nothing ID is serialized however the
            ' XML serializer handles a null string.
            Dim results() As Object = Me.Invoke("DeleteIncome", New Object() {ID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' No-state overload of DeleteIncomeAsync.
        ''' </summary>
        Public Overloads Sub DeleteIncomeAsync(ByVal ID As String)
            Me.DeleteIncomeAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-delegate pattern as the other asynchronous methods, with one argument.
        ''' </summary>
        Public Overloads Sub DeleteIncomeAsync(ByVal ID As String, ByVal userState As Object)
            If (Me.DeleteIncomeOperationCompleted Is Nothing) Then
                Me.DeleteIncomeOperationCompleted = AddressOf Me.OnDeleteIncomeOperationCompleted
            End If
            Me.InvokeAsync("DeleteIncome", New Object() {ID}, Me.DeleteIncomeOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteIncomeOperationCompleted(ByVal arg As Object)
            ' If nobody has subscribed to DeleteIncomeCompleted, the delete still runs on the
            ' server but its outcome is never seen.
            If (Not (Me.DeleteIncomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteIncomeCompleted(Me, New DeleteIncomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-parameter binding for deleting an outcome record.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteOutcome", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteOutcome(ByVal ID As String) As Boolean
            ' Blocks, then unboxes the first reply element to Boolean.
            Dim results() As Object = Me.Invoke("DeleteOutcome", New Object() {ID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' No-state overload of DeleteOutcomeAsync.
        ''' </summary>
        Public Overloads Sub DeleteOutcomeAsync(ByVal ID As String)
            Me.DeleteOutcomeAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares one completion delegate across calls. The userState distinguishes them.
        ''' </summary>
        Public Overloads Sub DeleteOutcomeAsync(ByVal ID As String, ByVal userState As Object)
            If (Me.DeleteOutcomeOperationCompleted Is Nothing) Then
                Me.DeleteOutcomeOperationCompleted = AddressOf Me.OnDeleteOutcomeOperationCompleted
            End If
            Me.InvokeAsync("DeleteOutcome", New Object() {ID}, Me.DeleteOutcomeOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteOutcomeOperationCompleted(ByVal arg As Object)
            ' Raises the typed event only when a handler exists.
            If (Not (Me.DeleteOutcomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteOutcomeCompleted(Me, New DeleteOutcomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base method but only forwards to it. The pending call registered under this
        ''' userState is aborted, and its completion callback reports Cancelled, so a later Result
        ''' read throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides locality only from the host name and port of the given URL string. For an empty
        ''' or Nothing input it returns False without parsing.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' The Nothing test must come first. OrElse short-circuits, so the second comparison
            ' never runs on Nothing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for a relative or malformed string, so such
            ' input escapes this method as an exception rather than as False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions must hold. For example, host localhost with port 8080 gives 8080 >=
            ' 1024 and a case-insensitive host match, so the result is True. Host localhost with
            ' no port uses scheme default 80, fails the port test and returns False. Any other
            ' host name also returns False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Typed completion data for an operation whose reply is a single String. It holds the raw
    ''' reply array until Result is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getPathServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw reply array handed over by the completion callback, with the return value at
        ''' index zero.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build one. The base class keeps the error,
        ''' cancellation flag and userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Calling RaiseExceptionIfNecessary first means a failed call throws
        ''' TargetInvocationException wrapping the error, and a cancelled call throws
        ''' InvalidOperationException, instead of returning a bogus value.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reached only for a successful call, where element zero is the deserialized
                ' String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for an operation with a Boolean reply. It follows the same store-then-check
    ''' pattern as the String variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadBeginObjectDebtCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws for error or cancellation, otherwise unboxes element zero to Boolean.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean-valued completion data, same structure as UploadBeginObjectDebtCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadCurrencyBeginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result after an error rethrows it. Check Error first if an exception is
        ''' unwanted.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean-valued completion data with the same layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadBankBeginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Rethrows or cancels first, then unboxes the Boolean.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean-valued completion data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResetIndexProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded read of the Boolean reply.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data whose reply is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CountProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' After the guard, element zero is unboxed to Integer. A reply that does not fit throws on
        ''' conversion.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data whose reply is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownLoadProductIndexCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the same DataSet instance the reply produced. Changes made by the handler affect
        ''' that object.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DataSet-valued completion data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownLoadOrderReturnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded cast of element zero to DataSet.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean-valued completion data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateDownloadOrderReturnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded Boolean read.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DataSet-valued completion data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownLoadImportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws on error or cancellation, otherwise returns the DataSet.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean-valued completion data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateDownloadImportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded Boolean read.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean-valued completion data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResetIndexPriceLevelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded Boolean read.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Integer-valued completion data, laid out like CountProductCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CountPriceLevelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded Integer read from element zero.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DataSet-valued completion data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownLoadPriceLevelIndexCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded DataSet read.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean-valued completion data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateDownloadPriceLevelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded Boolean read.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DataSet-valued completion data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListCurrencyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded DataSet read.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DataSet-valued completion data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDataDeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded DataSet read.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean-valued completion data, the last of the typed event-args classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DelDataDeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' As with the others, Error and Cancelled are checked by the base class before element
        ''' zero is unboxed.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
End Namespace
