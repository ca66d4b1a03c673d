' Calls a remote SOAP service over HTTP that exchanges DataSets for payments, currencies, place
' lists, nationalities, provinces, districts, products, objects, purchases, quotes and orders, and
' returns a Boolean check for a store identifier. Each operation has a blocking function that
' packs its arguments into an Object array for Invoke and casts the first result. Each also has a
' pair of Async overloads: the shorter one passes Nothing as user state, and the longer one caches
' a completion delegate in a per-operation field and hands it to InvokeAsync. The matching private
' handler wraps the InvokeCompletedEventArgs in the operation's typed event args and raises the
' matching event only when a handler is attached, so callers must subscribe before they start an
' async call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceHQ
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion handler for the payment-import download, and the callback its async call
        ''' hands to InvokeAsync; the argument is typed Object only to fit that callback signature.
        ''' </summary>
        Private Sub OnDownLoadPaymentImportOperationCompleted(ByVal arg As Object)
            ' Checking the hidden event field first means the typed event args are built only when
            ' a listener exists; with no subscriber the results, any Error and the Cancelled flag
            ' are discarded without notice.
            If (Not (Me.DownLoadPaymentImportCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes an InvokeCompletedEventArgs here, so this cast holds
                ' for that path; any other argument type would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged, so the
                ' subscriber can tell a failed or cancelled call from a successful one and match
                ' it to the state given at the start.
                RaiseEvent DownLoadPaymentImportCompleted(Me, New DownLoadPaymentImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal, wrapped document style puts one request element named after the operation
        ''' around one child per parameter, so the parameter name ds is the element the server reads
        ''' and renaming it changes the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadPaymentImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpLoadPaymentImport(ByVal ds As System.Data.DataSet) As System.Data.DataSet
            ' Invoke blocks the calling thread until the HTTP response arrives; a SOAP fault or
            ' transport failure surfaces here as an exception, not as a returned value.
            Dim results() As Object = Me.Invoke("UpLoadPaymentImport", New Object() {ds})
            ' The first element of results is the return value; if it is Nothing, CType yields
            ' Nothing rather than failing, so callers should check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as user state leaves the completion event unable to tell concurrent
        ''' uploads of this kind apart, and CancelAsync has no state value to cancel them by.
        ''' </summary>
        Public Overloads Sub UpLoadPaymentImportAsync(ByVal ds As System.Data.DataSet)
            Me.UpLoadPaymentImportAsync(ds, Nothing)
        End Sub
        
        Public Overloads Sub UpLoadPaymentImportAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created on the first async call and reused afterwards, so every
            ' pending upload of this kind reports through the same handler.
            If (Me.UpLoadPaymentImportOperationCompleted Is Nothing) Then
                Me.UpLoadPaymentImportOperationCompleted = AddressOf Me.OnUpLoadPaymentImportOperationCompleted
            End If
            ' InvokeAsync returns at once; completion is posted through the synchronization
            ' context that was current when the call began, so in a UI application the handler
            ' runs on that thread.
            Me.InvokeAsync("UpLoadPaymentImport", New Object() {ds}, Me.UpLoadPaymentImportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other handlers: it raises UpLoadPaymentImportCompleted only if a
        ''' listener is attached, otherwise the outcome, including any error, is dropped.
        ''' </summary>
        Private Sub OnUpLoadPaymentImportOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpLoadPaymentImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the returned DataSet in Results; the Error property set
                ' from invokeArgs tells the subscriber whether that result is usable.
                RaiseEvent UpLoadPaymentImportCompleted(Me, New UpLoadPaymentImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes no parameters, so the wrapped request element is empty and the
        ''' server alone decides what the returned DataSet contains.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadPaymentOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadPaymentOrder() As System.Data.DataSet
            ' New Object(-1) {} is an empty array: an upper bound of -1 means zero elements,
            ' matching the zero parameters of this operation.
            Dim results() As Object = Me.Invoke("DownLoadPaymentOrder", New Object(-1) {})
            ' A Nothing first element gives Nothing here, so an empty reply and an empty DataSet
            ' are different cases for the caller.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Shorthand that starts the download with no user state; results arrive only through
        ''' DownLoadPaymentOrderCompleted.
        ''' </summary>
        Public Overloads Sub DownLoadPaymentOrderAsync()
            Me.DownLoadPaymentOrderAsync(Nothing)
        End Sub
        
        Public Overloads Sub DownLoadPaymentOrderAsync(ByVal userState As Object)
            ' Lazy initialisation of the cached callback; because the test and assignment are not
            ' locked, two threads starting the first call together may each build a delegate, and
            ' both point to the same handler.
            If (Me.DownLoadPaymentOrderOperationCompleted Is Nothing) Then
                Me.DownLoadPaymentOrderOperationCompleted = AddressOf Me.OnDownLoadPaymentOrderOperationCompleted
            End If
            ' Same empty argument array as the blocking call; userState travels untouched to the
            ' completion handler.
            Me.InvokeAsync("DownLoadPaymentOrder", New Object(-1) {}, Me.DownLoadPaymentOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadPaymentOrderOperationCompleted(ByVal arg As Object)
            ' No subscriber means the downloaded DataSet is never delivered; attach to
            ' DownLoadPaymentOrderCompleted before calling the async method.
            If (Not (Me.DownLoadPaymentOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownLoadPaymentOrderCompleted(Me, New DownLoadPaymentOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request carries one DataSet child element named ds; the reply is read as a DataSet,
        ''' so the server's answer must be a serialized DataSet, not a scalar.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadPaymentOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpLoadPaymentOrder(ByVal ds As System.Data.DataSet) As System.Data.DataSet
            ' Invoke matches the values in this array to the method's parameters by position, so a
            ' single-element array matches the single ds parameter.
            Dim results() As Object = Me.Invoke("UpLoadPaymentOrder", New Object() {ds})
            ' The cast is on the first result slot only; there are no ByRef parameters, so results
            ' holds no further entries to read.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UpLoadPaymentOrderAsync(ByVal ds As System.Data.DataSet)
            ' Forwards to the two-argument overload with Nothing as user state, the same shape as
            ' every other upload shorthand here.
            Me.UpLoadPaymentOrderAsync(ds, Nothing)
        End Sub
        
        Public Overloads Sub UpLoadPaymentOrderAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' The per-operation field keeps this callback separate from the others, so the
            ' completion of an order upload cannot raise an import event.
            If (Me.UpLoadPaymentOrderOperationCompleted Is Nothing) Then
                Me.UpLoadPaymentOrderOperationCompleted = AddressOf Me.OnUpLoadPaymentOrderOperationCompleted
            End If
            ' A Nothing ds is still sent; what the server does with an empty parameter is decided
            ' on the server.
            Me.InvokeAsync("UpLoadPaymentOrder", New Object() {ds}, Me.UpLoadPaymentOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpLoadPaymentOrderOperationCompleted(ByVal arg As Object)
            ' Handlers attached after the call started still receive the result, because the event
            ' field is read only when the response comes back.
            If (Not (Me.UpLoadPaymentOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpLoadPaymentOrderCompleted(Me, New UpLoadPaymentOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Currency download follows the parameterless pattern; the attribute's action and
        ''' namespaces must match the server's contract exactly or the call fails with a SOAP fault.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadCurrency", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadCurrency() As System.Data.DataSet
            ' Zero arguments, sent as an empty array; passing any element here would not match the
            ' declared zero-parameter signature.
            Dim results() As Object = Me.Invoke("DownLoadCurrency", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub DownLoadCurrencyAsync()
            ' No user state, so a caller running several currency downloads at once cannot tell
            ' which completion belongs to which request.
            Me.DownLoadCurrencyAsync(Nothing)
        End Sub
        
        Public Overloads Sub DownLoadCurrencyAsync(ByVal userState As Object)
            ' The first async call stores the delegate, and later calls find it non-Nothing and
            ' reuse it.
            If (Me.DownLoadCurrencyOperationCompleted Is Nothing) Then
                Me.DownLoadCurrencyOperationCompleted = AddressOf Me.OnDownLoadCurrencyOperationCompleted
            End If
            ' Returns before any network traffic completes; the DataSet arrives later through
            ' DownLoadCurrencyCompleted.
            Me.InvokeAsync("DownLoadCurrency", New Object(-1) {}, Me.DownLoadCurrencyOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadCurrencyOperationCompleted(ByVal arg As Object)
            ' The event field is tested before the cast and the allocation, so with no listeners
            ' this handler does no work.
            If (Not (Me.DownLoadCurrencyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownLoadCurrencyCompleted(Me, New DownLoadCurrencyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The caller's DataSet is sent up, and the server's reply, also a DataSet, is returned as
        ''' the result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadCurrency", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpLoadCurrency(ByVal ds As System.Data.DataSet) As System.Data.DataSet
            ' Blocking call; on a UI thread it freezes the interface until the response arrives,
            ' and the Async overloads avoid that.
            Dim results() As Object = Me.Invoke("UpLoadCurrency", New Object() {ds})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UpLoadCurrencyAsync(ByVal ds As System.Data.DataSet)
            Me.UpLoadCurrencyAsync(ds, Nothing)
        End Sub
        
        Public Overloads Sub UpLoadCurrencyAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Callback caching as in the other upload operations; the field is shared by all
            ' currency uploads on this instance.
            If (Me.UpLoadCurrencyOperationCompleted Is Nothing) Then
                Me.UpLoadCurrencyOperationCompleted = AddressOf Me.OnUpLoadCurrencyOperationCompleted
            End If
            ' The ds reference is captured in the argument array when the call starts; changing
            ' that DataSet before completion may affect what is sent, because serialization
            ' happens after this line returns.
            Me.InvokeAsync("UpLoadCurrency", New Object() {ds}, Me.UpLoadCurrencyOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpLoadCurrencyOperationCompleted(ByVal arg As Object)
            ' Guard before raising UpLoadCurrencyCompleted; unsubscribed completions, including
            ' failures, are lost.
            If (Not (Me.UpLoadCurrencyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpLoadCurrencyCompleted(Me, New UpLoadCurrencyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadDiaDanh", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadDiaDanh() As System.Data.DataSet
            ' Place-list download with no arguments, sent as an empty wrapped request.
            Dim results() As Object = Me.Invoke("DownLoadDiaDanh", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub DownLoadDiaDanhAsync()
            Me.DownLoadDiaDanhAsync(Nothing)
        End Sub
        
        Public Overloads Sub DownLoadDiaDanhAsync(ByVal userState As Object)
            ' The delegate is created only once per instance, however many downloads are started.
            If (Me.DownLoadDiaDanhOperationCompleted Is Nothing) Then
                Me.DownLoadDiaDanhOperationCompleted = AddressOf Me.OnDownLoadDiaDanhOperationCompleted
            End If
            ' userState is handed back unchanged in the completion args, so callers can pass any
            ' object to match requests with replies.
            Me.InvokeAsync("DownLoadDiaDanh", New Object(-1) {}, Me.DownLoadDiaDanhOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadDiaDanhOperationCompleted(ByVal arg As Object)
            ' Raises DownLoadDiaDanhCompleted only when handlers are present, as with every other
            ' operation.
            If (Not (Me.DownLoadDiaDanhCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownLoadDiaDanhCompleted(Me, New DownLoadDiaDanhCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadNationalites", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpLoadNationalites(ByVal ds As System.Data.DataSet) As System.Data.DataSet
            ' Sends the nationality DataSet as the single ds argument; the returned DataSet is
            ' whatever the server replies.
            Dim results() As Object = Me.Invoke("UpLoadNationalites", New Object() {ds})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UpLoadNationalitesAsync(ByVal ds As System.Data.DataSet)
            Me.UpLoadNationalitesAsync(ds, Nothing)
        End Sub
        
        Public Overloads Sub UpLoadNationalitesAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' First async call wires OnUpLoadNationalitesOperationCompleted; the spelling of the
            ' operation name must stay as it is, because the same string is the SOAP operation
            ' name in the attribute and in Invoke.
            If (Me.UpLoadNationalitesOperationCompleted Is Nothing) Then
                Me.UpLoadNationalitesOperationCompleted = AddressOf Me.OnUpLoadNationalitesOperationCompleted
            End If
            ' The operation name string here must equal the one in Invoke and in the attribute; a
            ' mismatch would send a request for a different or unknown operation.
            Me.InvokeAsync("UpLoadNationalites", New Object() {ds}, Me.UpLoadNationalitesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpLoadNationalitesOperationCompleted(ByVal arg As Object)
            ' Listeners on UpLoadNationalitesCompleted get results, error and cancellation state
            ' together.
            If (Not (Me.UpLoadNationalitesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpLoadNationalitesCompleted(Me, New UpLoadNationalitesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadProvinces", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpLoadProvinces(ByVal ds As System.Data.DataSet) As System.Data.DataSet
            ' Province upload uses the same single-DataSet request and DataSet reply as the other
            ' master-data uploads.
            Dim results() As Object = Me.Invoke("UpLoadProvinces", New Object() {ds})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UpLoadProvincesAsync(ByVal ds As System.Data.DataSet)
            Me.UpLoadProvincesAsync(ds, Nothing)
        End Sub
        
        Public Overloads Sub UpLoadProvincesAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Cached callback field specific to province uploads.
            If (Me.UpLoadProvincesOperationCompleted Is Nothing) Then
                Me.UpLoadProvincesOperationCompleted = AddressOf Me.OnUpLoadProvincesOperationCompleted
            End If
            ' Asynchronous form of the province upload; exceptions are not thrown here but
            ' delivered as the Error on the completion args.
            Me.InvokeAsync("UpLoadProvinces", New Object() {ds}, Me.UpLoadProvincesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpLoadProvincesOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, a failed province upload leaves no trace.
            If (Not (Me.UpLoadProvincesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpLoadProvincesCompleted(Me, New UpLoadProvincesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadDistrict", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpLoadDistrict(ByVal ds As System.Data.DataSet) As System.Data.DataSet
            ' District upload; positional argument array with the single ds value.
            Dim results() As Object = Me.Invoke("UpLoadDistrict", New Object() {ds})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UpLoadDistrictAsync(ByVal ds As System.Data.DataSet)
            Me.UpLoadDistrictAsync(ds, Nothing)
        End Sub
        
        Public Overloads Sub UpLoadDistrictAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Lazy delegate setup, reused for every later district upload on this instance.
            If (Me.UpLoadDistrictOperationCompleted Is Nothing) Then
                Me.UpLoadDistrictOperationCompleted = AddressOf Me.OnUpLoadDistrictOperationCompleted
            End If
            ' Starts the district upload in the background and returns immediately.
            Me.InvokeAsync("UpLoadDistrict", New Object() {ds}, Me.UpLoadDistrictOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpLoadDistrictOperationCompleted(ByVal arg As Object)
            ' Guard so UpLoadDistrictCompletedEventArgs is built only when it will be delivered.
            If (Not (Me.UpLoadDistrictCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpLoadDistrictCompleted(Me, New UpLoadDistrictCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here that returns a scalar: the reply element is read as a Boolean
        ''' instead of a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckStoreID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckStoreID(ByVal Store_ID As String) As Boolean
            ' Store_ID is sent as the one string argument; the Boolean comes back in the first
            ' result slot.
            Dim results() As Object = Me.Invoke("CheckStoreID", New Object() {Store_ID})
            ' Under Visual Basic conversion rules a Nothing first element converts to False, so an
            ' empty reply reads the same as a negative check.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CheckStoreIDAsync(ByVal Store_ID As String)
            ' Passes Nothing as user state; with several store checks running at once, replies can
            ' be matched only if a state object is given.
            Me.CheckStoreIDAsync(Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub CheckStoreIDAsync(ByVal Store_ID As String, ByVal userState As Object)
            ' The check has its own callback field, kept apart from the DataSet operations.
            If (Me.CheckStoreIDOperationCompleted Is Nothing) Then
                Me.CheckStoreIDOperationCompleted = AddressOf Me.OnCheckStoreIDOperationCompleted
            End If
            ' The argument array holds only Store_ID; the completion args carry the Boolean
            ' result.
            Me.InvokeAsync("CheckStoreID", New Object() {Store_ID}, Me.CheckStoreIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckStoreIDOperationCompleted(ByVal arg As Object)
            ' Raises CheckStoreIDCompleted only for attached listeners; otherwise the answer is
            ' dropped.
            If (Not (Me.CheckStoreIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckStoreIDCompleted(Me, New CheckStoreIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadProduct() As System.Data.DataSet
            ' Product download; empty argument array and a DataSet reply, as with the other
            ' downloads.
            Dim results() As Object = Me.Invoke("DownLoadProduct", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub DownLoadProductAsync()
            Me.DownLoadProductAsync(Nothing)
        End Sub
        
        Public Overloads Sub DownLoadProductAsync(ByVal userState As Object)
            ' One delegate per instance for product downloads, created on the first async call.
            If (Me.DownLoadProductOperationCompleted Is Nothing) Then
                Me.DownLoadProductOperationCompleted = AddressOf Me.OnDownLoadProductOperationCompleted
            End If
            ' Background product download; its result arrives through DownLoadProductCompleted.
            Me.InvokeAsync("DownLoadProduct", New Object(-1) {}, Me.DownLoadProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadProductOperationCompleted(ByVal arg As Object)
            ' Guard before building DownLoadProductCompletedEventArgs.
            If (Not (Me.DownLoadProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownLoadProductCompleted(Me, New DownLoadProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadObject", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadObject() As System.Data.DataSet
            ' Parameterless download whose DataSet content is chosen by the server.
            Dim results() As Object = Me.Invoke("DownLoadObject", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub DownLoadObjectAsync()
            Me.DownLoadObjectAsync(Nothing)
        End Sub
        
        Public Overloads Sub DownLoadObjectAsync(ByVal userState As Object)
            ' Caches the object-download callback on first use.
            If (Me.DownLoadObjectOperationCompleted Is Nothing) Then
                Me.DownLoadObjectOperationCompleted = AddressOf Me.OnDownLoadObjectOperationCompleted
            End If
            ' Nonblocking object download; the completion handler runs through the captured
            ' synchronization context.
            Me.InvokeAsync("DownLoadObject", New Object(-1) {}, Me.DownLoadObjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadObjectOperationCompleted(ByVal arg As Object)
            ' No listeners means no event args are allocated and the result is discarded.
            If (Not (Me.DownLoadObjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownLoadObjectCompleted(Me, New DownLoadObjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two parameters, so the wrapped request has two child elements, ds then Store_ID, named
        ''' after the parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadPurchaseImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadPurchaseImport(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' The argument order must follow the declared parameter order, ds then Store_ID,
            ' because Invoke matches values to parameters by position.
            Dim results() As Object = Me.Invoke("UploadPurchaseImport", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UploadPurchaseImportAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Forwards both arguments in the same order with Nothing as user state.
            Me.UploadPurchaseImportAsync(ds, Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub UploadPurchaseImportAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            ' Purchase-import uploads share this cached callback field.
            If (Me.UploadPurchaseImportOperationCompleted Is Nothing) Then
                Me.UploadPurchaseImportOperationCompleted = AddressOf Me.OnUploadPurchaseImportOperationCompleted
            End If
            ' Same two-element array as the blocking call, so both paths send an identical
            ' request.
            Me.InvokeAsync("UploadPurchaseImport", New Object() {ds, Store_ID}, Me.UploadPurchaseImportOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadPurchaseImportOperationCompleted(ByVal arg As Object)
            ' Raises UploadPurchaseImportCompleted only when handled.
            If (Not (Me.UploadPurchaseImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadPurchaseImportCompleted(Me, New UploadPurchaseImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadPurchaseOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadPurchaseOrder(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' Purchase-order upload: DataSet plus store identifier, in declared order.
            Dim results() As Object = Me.Invoke("UploadPurchaseOrder", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UploadPurchaseOrderAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Shorthand overload with no user state.
            Me.UploadPurchaseOrderAsync(ds, Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub UploadPurchaseOrderAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            ' First-use creation of the purchase-order completion delegate.
            If (Me.UploadPurchaseOrderOperationCompleted Is Nothing) Then
                Me.UploadPurchaseOrderOperationCompleted = AddressOf Me.OnUploadPurchaseOrderOperationCompleted
            End If
            ' Background upload; SOAP faults become the Error on the completion args instead of
            ' exceptions.
            Me.InvokeAsync("UploadPurchaseOrder", New Object() {ds, Store_ID}, Me.UploadPurchaseOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadPurchaseOrderOperationCompleted(ByVal arg As Object)
            ' Guard before raising UploadPurchaseOrderCompleted.
            If (Not (Me.UploadPurchaseOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadPurchaseOrderCompleted(Me, New UploadPurchaseOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadQuote", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadQuote(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' Quote upload with the same two-argument shape as the purchase uploads.
            Dim results() As Object = Me.Invoke("UploadQuote", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UploadQuoteAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Passes Nothing as user state through to the three-argument overload.
            Me.UploadQuoteAsync(ds, Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub UploadQuoteAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            ' Lazily cached callback for quote uploads.
            If (Me.UploadQuoteOperationCompleted Is Nothing) Then
                Me.UploadQuoteOperationCompleted = AddressOf Me.OnUploadQuoteOperationCompleted
            End If
            ' Starts the quote upload with the same positional arguments as the blocking form.
            Me.InvokeAsync("UploadQuote", New Object() {ds, Store_ID}, Me.UploadQuoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadQuoteOperationCompleted(ByVal arg As Object)
            ' Completion is raised only when a listener is attached.
            If (Not (Me.UploadQuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadQuoteCompleted(Me, New UploadQuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadOrder(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' Order upload: sends ds and Store_ID by position and returns the server's DataSet
            ' reply.
            Dim results() As Object = Me.Invoke("UploadOrder", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UploadOrderAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Forwards to the three-argument overload with Nothing as user state, keeping the
            ' ds-then-Store_ID order.
            Me.UploadOrderAsync(ds, Store_ID, Nothing)
        End Sub
        
    End Class
    
End Namespace
