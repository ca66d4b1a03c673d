' Calls remote SOAP operations that move DataSets and flags for a store between this client and a
' service, with each operation offered in a blocking form and an event-based form. The blocking
' form passes the operation name and a positional argument array to Invoke, waits, and casts
' element 0 of the returned array to a DataSet or Boolean. The async form creates a
' SendOrPostCallback once per operation, caches it in a field, and hands it to InvokeAsync with
' the caller's userState. That callback later wraps the InvokeCompletedEventArgs in a typed args
' object and raises the matching Completed event, but only when a handler is attached.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceHQ
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts UploadOrder without blocking, and the result arrives through the
        ''' UploadOrderCompleted event. userState comes back unchanged in the event args, so a
        ''' caller can match each reply to its request. The base protocol refuses a second
        ''' outstanding call that reuses the same userState, so overlapping calls each need their
        ''' own object.
        ''' </summary>
        Public Overloads Sub UploadOrderAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            ' The delegate is built on first use and then reused by every later call. If two
            ' threads race here, both assign a delegate bound to the same handler, so either
            ' result works.
            If (Me.UploadOrderOperationCompleted Is Nothing) Then
                Me.UploadOrderOperationCompleted = AddressOf Me.OnUploadOrderOperationCompleted
            End If
            ' InvokeAsync captures the current synchronization context, so on a UI thread the
            ' completion handler runs back on that thread. The array order {ds, Store_ID} must
            ' match the remote parameter order.
            Me.InvokeAsync("UploadOrder", New Object() {ds, Store_ID}, Me.UploadOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for UploadOrder, run by the base protocol once the response, fault
        ''' or cancellation is known.
        ''' </summary>
        Private Sub OnUploadOrderOperationCompleted(ByVal arg As Object)
            ' UploadOrderCompletedEvent is the hidden delegate field Visual Basic keeps for the
            ' event. Testing it first skips the cast and the allocation when nobody listens, and
            ' RaiseEvent would do nothing in that case anyway.
            If (Not (Me.UploadOrderCompletedEvent) Is Nothing) Then
                ' The base protocol always passes an InvokeCompletedEventArgs here, so the cast
                ' matches what InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. A failed call
                ' therefore shows up as a non-null Error in the event instead of as a thrown
                ' exception, and in that case Results should not be read.
                RaiseEvent UploadOrderCompleted(Me, New UploadOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI, the namespaces, Literal use and Wrapped style decide the SOAP envelope.
        ''' The parameters become child elements of a wrapper named after the operation, and
        ''' changing any of these values stops the server from matching the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadImport(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' Invoke blocks until the reply is parsed. A server fault is thrown to the caller as a
            ' SoapException, and transport failures are thrown as web exceptions.
            Dim results() As Object = Me.Invoke("UploadImport", New Object() {ds, Store_ID})
            ' Element 0 of the results is the operation's return value. If the service returns an
            ' empty element, the cast gives Nothing, so callers should check before they use the
            ' DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Only one such call can be pending at a time, because a
        ''' second Nothing-state call would collide with the first.
        ''' </summary>
        Public Overloads Sub UploadImportAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            Me.UploadImportAsync(ds, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same dispatch pattern as UploadOrderAsync, but it uses its own cached delegate and
        ''' event, so UploadImport completions never reach UploadOrder handlers.
        ''' </summary>
        Public Overloads Sub UploadImportAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadImportOperationCompleted Is Nothing) Then
                Me.UploadImportOperationCompleted = AddressOf Me.OnUploadImportOperationCompleted
            End If
            ' The operation name string must equal the one in the attribute on UploadImport, since
            ' both refer to the same remote operation.
            Me.InvokeAsync("UploadImport", New Object() {ds, Store_ID}, Me.UploadImportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds UploadImportCompletedEventArgs from the raw invoke results and raises it only
        ''' when a handler is attached.
        ''' </summary>
        Private Sub OnUploadImportOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadImportCompleted(Me, New UploadImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes only the store identifier, and its wrapped request carries a single
        ''' child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadOrderTrans", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadOrderTrans(ByVal Store_ID As String) As System.Data.DataSet
            ' The argument array has one element. Adding a parameter here without changing the
            ' service contract would send an element the server does not expect.
            Dim results() As Object = Me.Invoke("DownloadOrderTrans", New Object() {Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that leaves userState as Nothing.
        ''' </summary>
        Public Overloads Sub DownloadOrderTransAsync(ByVal Store_ID As String)
            Me.DownloadOrderTransAsync(Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the DownloadOrderTrans delegate on every call after the first. The userState
        ''' rules from UploadOrderAsync apply here too.
        ''' </summary>
        Public Overloads Sub DownloadOrderTransAsync(ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DownloadOrderTransOperationCompleted Is Nothing) Then
                Me.DownloadOrderTransOperationCompleted = AddressOf Me.OnDownloadOrderTransOperationCompleted
            End If
            Me.InvokeAsync("DownloadOrderTrans", New Object() {Store_ID}, Me.DownloadOrderTransOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion as DownloadOrderTransCompleted, and a failure arrives through
        ''' the Error value instead of being thrown.
        ''' </summary>
        Private Sub OnDownloadOrderTransOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadOrderTransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadOrderTransCompleted(Me, New DownloadOrderTransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as DownloadOrderTrans, but it targets a separate remote operation: store
        ''' identifier in, DataSet out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadImportTrans", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadImportTrans(ByVal Store_ID As String) As System.Data.DataSet
            ' The result is read from index 0. A Nothing reply stays Nothing after the cast.
            Dim results() As Object = Me.Invoke("DownloadImportTrans", New Object() {Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub DownloadImportTransAsync(ByVal Store_ID As String)
            Me.DownloadImportTransAsync(Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation keeps its own delegate field, so the download calls for orders and
        ''' imports can be pending at the same time if their userState values differ.
        ''' </summary>
        Public Overloads Sub DownloadImportTransAsync(ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DownloadImportTransOperationCompleted Is Nothing) Then
                Me.DownloadImportTransOperationCompleted = AddressOf Me.OnDownloadImportTransOperationCompleted
            End If
            Me.InvokeAsync("DownloadImportTrans", New Object() {Store_ID}, Me.DownloadImportTransOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DownloadImportTransCompleted with the raw results, and does nothing when no
        ''' handler is attached.
        ''' </summary>
        Private Sub OnDownloadImportTransOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadImportTransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadImportTransCompleted(Me, New DownloadImportTransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an ID and a Boolean flag and receives a Boolean reply. The flag is serialized as
        ''' an xs:boolean element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadOrderTrans", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadOrderTrans(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
            ' isDownload is boxed into the object array. Its position (second) must match the
            ' remote parameter order.
            Dim results() As Object = Me.Invoke("UpdateDownloadOrderTrans", New Object() {ID, isDownload})
            ' CType of a Nothing object to Boolean yields False in Visual Basic. An empty result
            ' is therefore read as False rather than raising an error: for example, results(0) =
            ' Nothing returns False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the update without blocking and passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateDownloadOrderTransAsync(ByVal ID As String, ByVal isDownload As Boolean)
            Me.UpdateDownloadOrderTransAsync(ID, isDownload, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Boolean reply is not returned here. It is found later at Results(0) of the args
        ''' given to UpdateDownloadOrderTransCompleted.
        ''' </summary>
        Public Overloads Sub UpdateDownloadOrderTransAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal userState As Object)
            If (Me.UpdateDownloadOrderTransOperationCompleted Is Nothing) Then
                Me.UpdateDownloadOrderTransOperationCompleted = AddressOf Me.OnUpdateDownloadOrderTransOperationCompleted
            End If
            Me.InvokeAsync("UpdateDownloadOrderTrans", New Object() {ID, isDownload}, Me.UpdateDownloadOrderTransOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the invoke outcome for UpdateDownloadOrderTransCompleted, so any failure is
        ''' carried in Error.
        ''' </summary>
        Private Sub OnUpdateDownloadOrderTransOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDownloadOrderTransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDownloadOrderTransCompleted(Me, New UpdateDownloadOrderTransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same contract as UpdateDownloadOrderTrans, an ID plus a flag returning Boolean, but for
        ''' a separate remote operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadImportTrans", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadImportTrans(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("UpdateDownloadImportTrans", New Object() {ID, isDownload})
            ' An empty result converts to False here as well, so a caller cannot tell "service
            ' said False" apart from "no value returned".
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateDownloadImportTransAsync(ByVal ID As String, ByVal isDownload As Boolean)
            Me.UpdateDownloadImportTransAsync(ID, isDownload, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses a dedicated cached delegate, so its completions raise only
        ''' UpdateDownloadImportTransCompleted.
        ''' </summary>
        Public Overloads Sub UpdateDownloadImportTransAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal userState As Object)
            If (Me.UpdateDownloadImportTransOperationCompleted Is Nothing) Then
                Me.UpdateDownloadImportTransOperationCompleted = AddressOf Me.OnUpdateDownloadImportTransOperationCompleted
            End If
            Me.InvokeAsync("UpdateDownloadImportTrans", New Object() {ID, isDownload}, Me.UpdateDownloadImportTransOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateDownloadImportTransCompleted only when someone has subscribed.
        ''' </summary>
        Private Sub OnUpdateDownloadImportTransOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDownloadImportTransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDownloadImportTransCompleted(Me, New UpdateDownloadImportTransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three parameters in the order ID, isDownload, Store_ID. ID and Store_ID are both
        ''' strings, so swapping them still compiles but sends each value into the other's element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadOrder(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String) As Boolean
            ' The array order here is what fixes which string lands in which SOAP element.
            Dim results() As Object = Me.Invoke("UpdateDownloadOrder", New Object() {ID, isDownload, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Adds Nothing as userState and delegates to the four-argument overload.
        ''' </summary>
        Public Overloads Sub UpdateDownloadOrderAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String)
            Me.UpdateDownloadOrderAsync(ID, isDownload, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as the other async methods, keyed to UpdateDownloadOrder.
        ''' </summary>
        Public Overloads Sub UpdateDownloadOrderAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UpdateDownloadOrderOperationCompleted Is Nothing) Then
                Me.UpdateDownloadOrderOperationCompleted = AddressOf Me.OnUpdateDownloadOrderOperationCompleted
            End If
            Me.InvokeAsync("UpdateDownloadOrder", New Object() {ID, isDownload, Store_ID}, Me.UpdateDownloadOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the raw completion into UpdateDownloadOrderCompletedEventArgs. The Boolean
        ''' reply, when present, sits at Results index 0.
        ''' </summary>
        Private Sub OnUpdateDownloadOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDownloadOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDownloadOrderCompleted(Me, New UpdateDownloadOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same ID, flag and store parameter order as UpdateDownloadOrder, sent to a separate
        ''' remote operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadPurchaseImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadPurchaseImport(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String) As Boolean
            ' The argument order ID, isDownload, Store_ID must stay aligned with the remote
            ' signature.
            Dim results() As Object = Me.Invoke("UpdateDownloadPurchaseImport", New Object() {ID, isDownload, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload without userState, and it shares the one-pending-call limit for Nothing state.
        ''' </summary>
        Public Overloads Sub UpdateDownloadPurchaseImportAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String)
            Me.UpdateDownloadPurchaseImportAsync(ID, isDownload, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its own delegate and starts the call, and the reply goes to
        ''' UpdateDownloadPurchaseImportCompleted.
        ''' </summary>
        Public Overloads Sub UpdateDownloadPurchaseImportAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UpdateDownloadPurchaseImportOperationCompleted Is Nothing) Then
                Me.UpdateDownloadPurchaseImportOperationCompleted = AddressOf Me.OnUpdateDownloadPurchaseImportOperationCompleted
            End If
            Me.InvokeAsync("UpdateDownloadPurchaseImport", New Object() {ID, isDownload, Store_ID}, Me.UpdateDownloadPurchaseImportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the purchase-import completion only if a handler is attached.
        ''' </summary>
        Private Sub OnUpdateDownloadPurchaseImportOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDownloadPurchaseImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDownloadPurchaseImportCompleted(Me, New UpdateDownloadPurchaseImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another three-parameter Boolean update, following the same parameter order and return
        ''' conversion as UpdateDownloadOrder.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadPurchaseOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadPurchaseOrder(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String) As Boolean
            ' A Nothing reply becomes False after the cast below.
            Dim results() As Object = Me.Invoke("UpdateDownloadPurchaseOrder", New Object() {ID, isDownload, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateDownloadPurchaseOrderAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String)
            Me.UpdateDownloadPurchaseOrderAsync(ID, isDownload, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking, and the result comes back through
        ''' UpdateDownloadPurchaseOrderCompleted.
        ''' </summary>
        Public Overloads Sub UpdateDownloadPurchaseOrderAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UpdateDownloadPurchaseOrderOperationCompleted Is Nothing) Then
                Me.UpdateDownloadPurchaseOrderOperationCompleted = AddressOf Me.OnUpdateDownloadPurchaseOrderOperationCompleted
            End If
            Me.InvokeAsync("UpdateDownloadPurchaseOrder", New Object() {ID, isDownload, Store_ID}, Me.UpdateDownloadPurchaseOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the invoke outcome and raises UpdateDownloadPurchaseOrderCompleted when there are
        ''' subscribers.
        ''' </summary>
        Private Sub OnUpdateDownloadPurchaseOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDownloadPurchaseOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDownloadPurchaseOrderCompleted(Me, New UpdateDownloadPurchaseOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three-parameter Boolean update for quotes, in the same order as the other UpdateDownload
        ''' operations that take a store.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadQuote", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadQuote(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String) As Boolean
            ' Invoke blocks until the server replies or the request times out.
            Dim results() As Object = Me.Invoke("UpdateDownloadQuote", New Object() {ID, isDownload, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload without userState.
        ''' </summary>
        Public Overloads Sub UpdateDownloadQuoteAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String)
            Me.UpdateDownloadQuoteAsync(ID, isDownload, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the quote completion handler, then starts the call.
        ''' </summary>
        Public Overloads Sub UpdateDownloadQuoteAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UpdateDownloadQuoteOperationCompleted Is Nothing) Then
                Me.UpdateDownloadQuoteOperationCompleted = AddressOf Me.OnUpdateDownloadQuoteOperationCompleted
            End If
            Me.InvokeAsync("UpdateDownloadQuote", New Object() {ID, isDownload, Store_ID}, Me.UpdateDownloadQuoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateDownloadQuoteCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnUpdateDownloadQuoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDownloadQuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDownloadQuoteCompleted(Me, New UpdateDownloadQuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uploads a DataSet with a store identifier and receives a DataSet back. The outgoing
        ''' DataSet is serialized into the request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadOrderOther", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadOrderOther(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' The reply DataSet is a separate object read from the response, not the ds that was
            ' sent.
            Dim results() As Object = Me.Invoke("UploadOrderOther", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub UploadOrderOtherAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            Me.UploadOrderOtherAsync(ds, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached delegate, so its completion raises only UploadOrderOtherCompleted.
        ''' </summary>
        Public Overloads Sub UploadOrderOtherAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadOrderOtherOperationCompleted Is Nothing) Then
                Me.UploadOrderOtherOperationCompleted = AddressOf Me.OnUploadOrderOtherOperationCompleted
            End If
            Me.InvokeAsync("UploadOrderOther", New Object() {ds, Store_ID}, Me.UploadOrderOtherOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome of the call as UploadOrderOtherCompleted.
        ''' </summary>
        Private Sub OnUploadOrderOtherOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadOrderOtherCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadOrderOtherCompleted(Me, New UploadOrderOtherCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name and action must match the remote operation character for character,
        ''' because Invoke dispatches by this exact string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadImportOrther", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadImportOrther(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' The same exact name is used here as in the attribute, and both must change together.
            Dim results() As Object = Me.Invoke("UploadImportOrther", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Overload without userState.
        ''' </summary>
        Public Overloads Sub UploadImportOrtherAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            Me.UploadImportOrtherAsync(ds, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the upload without blocking, and the result comes back through
        ''' UploadImportOrtherCompleted.
        ''' </summary>
        Public Overloads Sub UploadImportOrtherAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadImportOrtherOperationCompleted Is Nothing) Then
                Me.UploadImportOrtherOperationCompleted = AddressOf Me.OnUploadImportOrtherOperationCompleted
            End If
            Me.InvokeAsync("UploadImportOrther", New Object() {ds, Store_ID}, Me.UploadImportOrtherOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UploadImportOrtherCompleted with the raw results and error.
        ''' </summary>
        Private Sub OnUploadImportOrtherOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadImportOrtherCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadImportOrtherCompleted(Me, New UploadImportOrtherCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ds is ByRef because the service also returns it as an output. After the call, the
        ''' caller's variable holds the DataSet read back from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadObject", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadObject(ByRef ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' The response array holds the return value first and then the ByRef parameters in
            ' declaration order. That is why the return value is at index 0 and the updated ds at
            ' index 1.
            Dim results() As Object = Me.Invoke("UploadObject", New Object() {ds, Store_ID})
            ' This assignment replaces the caller's reference. Any object the caller held before
            ' the call is no longer what ds points to.
            ds = CType(results(1),System.Data.DataSet)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The async form takes ds by value. The returned copy of ds is found only in the Results
        ''' array passed to the completed event, at index 1.
        ''' </summary>
        Public Overloads Sub UploadObjectAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            Me.UploadObjectAsync(ds, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as the other async methods, bound to the UploadObject
        ''' completion handler.
        ''' </summary>
        Public Overloads Sub UploadObjectAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadObjectOperationCompleted Is Nothing) Then
                Me.UploadObjectOperationCompleted = AddressOf Me.OnUploadObjectOperationCompleted
            End If
            Me.InvokeAsync("UploadObject", New Object() {ds, Store_ID}, Me.UploadObjectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Results still holds both entries, return value and echoed ds, when it is handed to
        ''' UploadObjectCompletedEventArgs.
        ''' </summary>
        Private Sub OnUploadObjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadObjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadObjectCompleted(Me, New UploadObjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uploads a DataSet with a store identifier and returns a DataSet, in the same form as
        ''' UploadImport.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadImportReturn", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadImportReturn(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' Invoke blocks, and a fault is thrown as a SoapException.
            Dim results() As Object = Me.Invoke("UploadImportReturn", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Overload without userState.
        ''' </summary>
        Public Overloads Sub UploadImportReturnAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            Me.UploadImportReturnAsync(ds, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the upload without blocking, and completion raises UploadImportReturnCompleted.
        ''' </summary>
        Public Overloads Sub UploadImportReturnAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadImportReturnOperationCompleted Is Nothing) Then
                Me.UploadImportReturnOperationCompleted = AddressOf Me.OnUploadImportReturnOperationCompleted
            End If
            Me.InvokeAsync("UploadImportReturn", New Object() {ds, Store_ID}, Me.UploadImportReturnOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UploadImportReturnCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnUploadImportReturnOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadImportReturnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadImportReturnCompleted(Me, New UploadImportReturnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uploads a DataSet with a store identifier and returns the service's DataSet from index
        ''' 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadOrderReturn", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadOrderReturn(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' The parameter order {ds, Store_ID} must match the remote signature.
            Dim results() As Object = Me.Invoke("UploadOrderReturn", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState to the full overload.
        ''' </summary>
        Public Overloads Sub UploadOrderReturnAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            Me.UploadOrderReturnAsync(ds, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnUploadOrderReturnOperationCompleted as the callback, then starts the call
        ''' with the caller's userState.
        ''' </summary>
        Public Overloads Sub UploadOrderReturnAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadOrderReturnOperationCompleted Is Nothing) Then
                Me.UploadOrderReturnOperationCompleted = AddressOf Me.OnUploadOrderReturnOperationCompleted
            End If
            Me.InvokeAsync("UploadOrderReturn", New Object() {ds, Store_ID}, Me.UploadOrderReturnOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
