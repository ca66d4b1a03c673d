' Forwards calls to remote SOAP operations. Most take an ID, and usually a store ID, and return a
' Boolean; a few send or receive DataSets. Each operation has three parts: a blocking function
' that calls Invoke and casts the first result, a pair of Async overloads that pass the same
' argument array to InvokeAsync, and a private callback that turns InvokeCompletedEventArgs into
' an operation-specific Completed event. Each operation's async path shares one delegate field,
' created on first use and then reused. A caller that starts an async call gets the outcome only
' through the matching event, so a handler must be attached first.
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
        ''' Runs when an asynchronous UploadOrderReturn call finishes. It unpacks the base-class
        ''' completion data and re-raises it as the typed UploadOrderReturnCompleted event for the
        ''' caller.
        ''' </summary>
        Private Sub OnUploadOrderReturnOperationCompleted(ByVal arg As Object)
            ' UploadOrderReturnCompletedEvent is the hidden backing field VB creates for the
            ' event. It is Nothing while no handler is attached, so with no subscribers the
            ' finished call's result, including any error, goes nowhere.
            If (Not (Me.UploadOrderReturnCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs boxed as Object, so
                ' this cast matches what the base class passes in. Its Results array holds the
                ' deserialized reply values.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are all carried into the typed args. A
                ' handler can then read the reply and match it to the call it started by the
                ' userState it supplied.
                RaiseEvent UploadOrderReturnCompleted(Me, New UploadOrderReturnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelCurrency", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelCurrency(ByVal ID As String) As Boolean
            ' Invoke looks the operation up by this name string, so it must equal the function
            ' name carrying the SOAP attribute. The array is serialized by position, so its order
            ' must follow the parameter list. The call blocks until the reply arrives, and a SOAP
            ' fault comes back as an exception.
            Dim results() As Object = Me.Invoke("DelCurrency", New Object() {ID})
            ' Index 0 holds the operation's return value. If it were Nothing, VB's CType to
            ' Boolean would yield False rather than throw, so a missing value reads the same as a
            ' False reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelCurrencyAsync(ByVal ID As String)
            ' Passing Nothing as userState means a handler cannot tell this call apart from other
            ' DelCurrency calls still in flight; use the two-argument overload when that matters.
            Me.DelCurrencyAsync(ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelCurrencyAsync(ByVal ID As String, ByVal userState As Object)
            ' The completion delegate is built on the first async call and kept in this field, so
            ' later calls on the same instance reuse one delegate instead of creating a new one
            ' each time.
            If (Me.DelCurrencyOperationCompleted Is Nothing) Then
                Me.DelCurrencyOperationCompleted = AddressOf Me.OnDelCurrencyOperationCompleted
            End If
            ' Sends the same one-element array as the blocking DelCurrency. InvokeAsync returns at
            ' once and later calls the cached delegate through the event-based async pattern,
            ' which posts the completion back to the caller's synchronization context.
            Me.InvokeAsync("DelCurrency", New Object() {ID}, Me.DelCurrencyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for DelCurrencyAsync. It raises DelCurrencyCompleted only when
        ''' something has subscribed; otherwise the reply is discarded.
        ''' </summary>
        Private Sub OnDelCurrencyOperationCompleted(ByVal arg As Object)
            If (Not (Me.DelCurrencyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check Error and Cancelled on the typed args before using the
                ' Boolean result, because a failed call still arrives here.
                RaiseEvent DelCurrencyCompleted(Me, New DelCurrencyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelPurchaseImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelPurchaseImport(ByVal ID As String, ByVal Store_ID As String) As Boolean
            ' Two string arguments, ID then Store_ID. Swapping them in the array compiles fine but
            ' sends each value under the other's element name.
            Dim results() As Object = Me.Invoke("DelPurchaseImport", New Object() {ID, Store_ID})
            ' The cast unboxes the remote Boolean. The same Nothing-to-False rule applies as for
            ' DelCurrency.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelPurchaseImportAsync(ByVal ID As String, ByVal Store_ID As String)
            ' Convenience overload. Without a userState, overlapping DelPurchaseImport calls give
            ' their handlers nothing to tell them apart.
            Me.DelPurchaseImportAsync(ID, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelPurchaseImportAsync(ByVal ID As String, ByVal Store_ID As String, ByVal userState As Object)
            ' Lazy creation of the cached delegate. A Nothing check is enough because the field is
            ' only ever set to this one callback.
            If (Me.DelPurchaseImportOperationCompleted Is Nothing) Then
                Me.DelPurchaseImportOperationCompleted = AddressOf Me.OnDelPurchaseImportOperationCompleted
            End If
            ' The argument array here must stay in step with the blocking DelPurchaseImport.
            ' Otherwise sync and async callers would send different requests.
            Me.InvokeAsync("DelPurchaseImport", New Object() {ID, Store_ID}, Me.DelPurchaseImportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when DelPurchaseImportAsync completes and converts the untyped completion data into
        ''' DelPurchaseImportCompletedEventArgs.
        ''' </summary>
        Private Sub OnDelPurchaseImportOperationCompleted(ByVal arg As Object)
            If (Not (Me.DelPurchaseImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' userState is passed back unchanged, so whatever object the caller gave
                ' DelPurchaseImportAsync comes back here for matching.
                RaiseEvent DelPurchaseImportCompleted(Me, New DelPurchaseImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelPurchaseOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelPurchaseOrder(ByVal ID As String, ByVal Store_ID As String) As Boolean
            ' Blocks the calling thread for the full round trip. Use DelPurchaseOrderAsync from a
            ' thread that must stay responsive.
            Dim results() As Object = Me.Invoke("DelPurchaseOrder", New Object() {ID, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelPurchaseOrderAsync(ByVal ID As String, ByVal Store_ID As String)
            ' Delegates to the three-argument overload with a Nothing userState, so both entry
            ' points share one code path.
            Me.DelPurchaseOrderAsync(ID, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelPurchaseOrderAsync(ByVal ID As String, ByVal Store_ID As String, ByVal userState As Object)
            ' On the first DelPurchaseOrderAsync call the field is Nothing and gets the callback.
            ' After that the stored delegate is reused.
            If (Me.DelPurchaseOrderOperationCompleted Is Nothing) Then
                Me.DelPurchaseOrderOperationCompleted = AddressOf Me.OnDelPurchaseOrderOperationCompleted
            End If
            ' The operation name string must match the one used by the blocking DelPurchaseOrder,
            ' or the async call would target a different method description.
            Me.InvokeAsync("DelPurchaseOrder", New Object() {ID, Store_ID}, Me.DelPurchaseOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelPurchaseOrderOperationCompleted(ByVal arg As Object)
            ' With no DelPurchaseOrderCompleted subscribers the branch is skipped and nothing is
            ' raised.
            If (Not (Me.DelPurchaseOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass straight through into the typed
                ' DelPurchaseOrder event args.
                RaiseEvent DelPurchaseOrderCompleted(Me, New DelPurchaseOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelQuote", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelQuote(ByVal ID As String, ByVal Store_ID As String) As Boolean
            ' Like the other two-key operations, it sends ID and Store_ID in that order and
            ' expects one Boolean back.
            Dim results() As Object = Me.Invoke("DelQuote", New Object() {ID, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelQuoteAsync(ByVal ID As String, ByVal Store_ID As String)
            ' Starts DelQuote without a userState. The outcome is reported only through
            ' DelQuoteCompleted.
            Me.DelQuoteAsync(ID, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelQuoteAsync(ByVal ID As String, ByVal Store_ID As String, ByVal userState As Object)
            ' Same lazy-cache step as the other operations, applied to the DelQuote delegate
            ' field.
            If (Me.DelQuoteOperationCompleted Is Nothing) Then
                Me.DelQuoteOperationCompleted = AddressOf Me.OnDelQuoteOperationCompleted
            End If
            ' Returns before the reply arrives, so code after DelQuoteAsync cannot yet rely on the
            ' remote result.
            Me.InvokeAsync("DelQuote", New Object() {ID, Store_ID}, Me.DelQuoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelQuoteOperationCompleted(ByVal arg As Object)
            ' No DelQuoteCompleted handler means the finished call, success or failure, is
            ' ignored.
            If (Not (Me.DelQuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the same Results array that the blocking DelQuote reads at
                ' index 0.
                RaiseEvent DelQuoteCompleted(Me, New DelQuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelOrder(ByVal ID As String, ByVal Store_ID As String) As Boolean
            ' Synchronous DelOrder. The first element of the reply array becomes the returned
            ' Boolean.
            Dim results() As Object = Me.Invoke("DelOrder", New Object() {ID, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelOrderAsync(ByVal ID As String, ByVal Store_ID As String)
            ' Nothing as userState, so concurrent DelOrder calls cannot be matched to their
            ' replies by state.
            Me.DelOrderAsync(ID, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelOrderAsync(ByVal ID As String, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DelOrderOperationCompleted Is Nothing) Then
                Me.DelOrderOperationCompleted = AddressOf Me.OnDelOrderOperationCompleted
            End If
            ' The arguments follow the parameter order of DelOrder exactly: ID first, then
            ' Store_ID.
            Me.InvokeAsync("DelOrder", New Object() {ID, Store_ID}, Me.DelOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelOrderOperationCompleted(ByVal arg As Object)
            ' The DelOrderCompletedEvent backing field is Nothing until at least one handler
            ' subscribes.
            If (Not (Me.DelOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DelOrderCompleted(Me, New DelOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelImport(ByVal ID As String, ByVal Store_ID As String) As Boolean
            ' DelImport sends the same pair of keys as DelOrder but names a different operation,
            ' so only the name string distinguishes the two requests.
            Dim results() As Object = Me.Invoke("DelImport", New Object() {ID, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelImportAsync(ByVal ID As String, ByVal Store_ID As String)
            Me.DelImportAsync(ID, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelImportAsync(ByVal ID As String, ByVal Store_ID As String, ByVal userState As Object)
            ' Builds and caches the DelImport completion delegate the first time it is needed.
            If (Me.DelImportOperationCompleted Is Nothing) Then
                Me.DelImportOperationCompleted = AddressOf Me.OnDelImportOperationCompleted
            End If
            Me.InvokeAsync("DelImport", New Object() {ID, Store_ID}, Me.DelImportOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelImportOperationCompleted(ByVal arg As Object)
            ' Raises DelImportCompleted only for attached handlers, with the reply and any error
            ' unpacked into typed args.
            If (Not (Me.DelImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DelImportCompleted(Me, New DelImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadTransCur", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadTransCur(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' The DataSet is serialized into the request as XML, and the reply is deserialized
            ' into a separate DataSet. Changes made remotely never appear in the ds passed in;
            ' read the returned one.
            Dim results() As Object = Me.Invoke("UploadTransCur", New Object() {ds, Store_ID})
            ' CType on a reference type only converts the reference. A reply without a DataSet
            ' gives Nothing, so check before use.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadTransCurAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Async upload without userState. The returned DataSet reaches the caller only via
            ' UploadTransCurCompleted.
            Me.UploadTransCurAsync(ds, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadTransCurAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadTransCurOperationCompleted Is Nothing) Then
                Me.UploadTransCurOperationCompleted = AddressOf Me.OnUploadTransCurOperationCompleted
            End If
            ' Passes the DataSet and store ID in the same order as the blocking UploadTransCur.
            ' The DataSet is serialized when the request is sent, not when this line runs.
            Me.InvokeAsync("UploadTransCur", New Object() {ds, Store_ID}, Me.UploadTransCurOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadTransCurOperationCompleted(ByVal arg As Object)
            ' With no UploadTransCurCompleted handler, the DataSet that came back is discarded.
            If (Not (Me.UploadTransCurCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadTransCurCompleted(Me, New UploadTransCurCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelTransCur", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelTransCur(ByVal ID As String) As Boolean
            ' Takes only an ID, like DelCurrency, so the array has a single element.
            Dim results() As Object = Me.Invoke("DelTransCur", New Object() {ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelTransCurAsync(ByVal ID As String)
            ' Shorter overload that forwards a Nothing userState.
            Me.DelTransCurAsync(ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelTransCurAsync(ByVal ID As String, ByVal userState As Object)
            If (Me.DelTransCurOperationCompleted Is Nothing) Then
                Me.DelTransCurOperationCompleted = AddressOf Me.OnDelTransCurOperationCompleted
            End If
            ' One-element argument array that must match the blocking DelTransCur.
            Me.InvokeAsync("DelTransCur", New Object() {ID}, Me.DelTransCurOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelTransCurOperationCompleted(ByVal arg As Object)
            ' The finished DelTransCur call is dropped unless DelTransCurCompleted has a
            ' subscriber.
            If (Not (Me.DelTransCurCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DelTransCurCompleted(Me, New DelTransCurCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelOrderOther", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelOrderOther(ByVal ID As String, ByVal Store_ID As String) As Boolean
            ' Sends ID and Store_ID to DelOrderOther and unboxes the Boolean reply.
            Dim results() As Object = Me.Invoke("DelOrderOther", New Object() {ID, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelOrderOtherAsync(ByVal ID As String, ByVal Store_ID As String)
            Me.DelOrderOtherAsync(ID, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelOrderOtherAsync(ByVal ID As String, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DelOrderOtherOperationCompleted Is Nothing) Then
                ' Caches the DelOrderOther callback on first use; the same instance serves every
                ' later async call on this proxy.
                Me.DelOrderOtherOperationCompleted = AddressOf Me.OnDelOrderOtherOperationCompleted
            End If
            Me.InvokeAsync("DelOrderOther", New Object() {ID, Store_ID}, Me.DelOrderOtherOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelOrderOtherOperationCompleted(ByVal arg As Object)
            ' Raises DelOrderOtherCompleted only if someone is listening.
            If (Not (Me.DelOrderOtherCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DelOrderOtherCompleted(Me, New DelOrderOtherCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelImportOrther", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelImportOrther(ByVal ID As String, ByVal Store_ID As String) As Boolean
            ' The operation name string keeps the exact spelling DelImportOrther. It must match
            ' the function name, so neither can be changed alone.
            Dim results() As Object = Me.Invoke("DelImportOrther", New Object() {ID, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelImportOrtherAsync(ByVal ID As String, ByVal Store_ID As String)
            Me.DelImportOrtherAsync(ID, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelImportOrtherAsync(ByVal ID As String, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DelImportOrtherOperationCompleted Is Nothing) Then
                Me.DelImportOrtherOperationCompleted = AddressOf Me.OnDelImportOrtherOperationCompleted
            End If
            ' The same DelImportOrther spelling is used here. The async path resolves the
            ' operation by this string too.
            Me.InvokeAsync("DelImportOrther", New Object() {ID, Store_ID}, Me.DelImportOrtherOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelImportOrtherOperationCompleted(ByVal arg As Object)
            ' Skips the event when no DelImportOrtherCompleted handler is attached.
            If (Not (Me.DelImportOrtherCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DelImportOrtherCompleted(Me, New DelImportOrtherCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelObject", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelObject(ByVal ID As String, ByVal Store_ID As String) As Boolean
            ' DelObject follows the same two-key, one-Boolean shape as the other Del operations.
            Dim results() As Object = Me.Invoke("DelObject", New Object() {ID, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelObjectAsync(ByVal ID As String, ByVal Store_ID As String)
            Me.DelObjectAsync(ID, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelObjectAsync(ByVal ID As String, ByVal Store_ID As String, ByVal userState As Object)
            ' Lazy creation of the DelObject completion delegate.
            If (Me.DelObjectOperationCompleted Is Nothing) Then
                Me.DelObjectOperationCompleted = AddressOf Me.OnDelObjectOperationCompleted
            End If
            Me.InvokeAsync("DelObject", New Object() {ID, Store_ID}, Me.DelObjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelObjectOperationCompleted(ByVal arg As Object)
            ' Raises DelObjectCompleted with the reply, error and caller state when a handler
            ' exists.
            If (Not (Me.DelObjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DelObjectCompleted(Me, New DelObjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelImportReturn", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelImportReturn(ByVal ID As String, ByVal Store_ID As String) As Boolean
            ' DelImportReturn sends ID then Store_ID and returns the remote Boolean.
            Dim results() As Object = Me.Invoke("DelImportReturn", New Object() {ID, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelImportReturnAsync(ByVal ID As String, ByVal Store_ID As String)
            Me.DelImportReturnAsync(ID, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelImportReturnAsync(ByVal ID As String, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DelImportReturnOperationCompleted Is Nothing) Then
                Me.DelImportReturnOperationCompleted = AddressOf Me.OnDelImportReturnOperationCompleted
            End If
            ' Async request with the same arguments and operation name as the blocking
            ' DelImportReturn.
            Me.InvokeAsync("DelImportReturn", New Object() {ID, Store_ID}, Me.DelImportReturnOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelImportReturnOperationCompleted(ByVal arg As Object)
            If (Not (Me.DelImportReturnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DelImportReturnCompleted(Me, New DelImportReturnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelOrderReturn", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelOrderReturn(ByVal ID As String, ByVal Store_ID As String) As Boolean
            ' Blocking call whose Boolean comes from index 0 of the reply array.
            Dim results() As Object = Me.Invoke("DelOrderReturn", New Object() {ID, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelOrderReturnAsync(ByVal ID As String, ByVal Store_ID As String)
            Me.DelOrderReturnAsync(ID, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelOrderReturnAsync(ByVal ID As String, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DelOrderReturnOperationCompleted Is Nothing) Then
                Me.DelOrderReturnOperationCompleted = AddressOf Me.OnDelOrderReturnOperationCompleted
            End If
            ' Starts DelOrderReturn asynchronously; completion goes through
            ' OnDelOrderReturnOperationCompleted.
            Me.InvokeAsync("DelOrderReturn", New Object() {ID, Store_ID}, Me.DelOrderReturnOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelOrderReturnOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when DelOrderReturnCompleted has no handlers.
            If (Not (Me.DelOrderReturnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DelOrderReturnCompleted(Me, New DelOrderReturnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadProductBegin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadProductBegin(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As Boolean
            ' Sends a whole DataSet with the store ID, but unlike UploadTransCur it returns only a
            ' Boolean. No modified data comes back.
            Dim results() As Object = Me.Invoke("UploadProductBegin", New Object() {ds, Store_ID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadProductBeginAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            Me.UploadProductBeginAsync(ds, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadProductBeginAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadProductBeginOperationCompleted Is Nothing) Then
                Me.UploadProductBeginOperationCompleted = AddressOf Me.OnUploadProductBeginOperationCompleted
            End If
            ' The DataSet is serialized when the request goes out, so edits made to ds after this
            ' call may or may not be included.
            Me.InvokeAsync("UploadProductBegin", New Object() {ds, Store_ID}, Me.UploadProductBeginOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadProductBeginOperationCompleted(ByVal arg As Object)
            ' With no UploadProductBeginCompleted subscribers, the completion is ignored.
            If (Not (Me.UploadProductBeginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadProductBeginCompleted(Me, New UploadProductBeginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadBranchProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadBranchProduct() As System.Data.DataSet
            ' New Object(-1) {} gives an array with upper bound -1, that is zero elements, because
            ' DownLoadBranchProduct takes no parameters.
            Dim results() As Object = Me.Invoke("DownLoadBranchProduct", New Object(-1) {})
            ' The reply DataSet, or Nothing if the reply carries none, comes from index 0 of the
            ' results.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DownLoadBranchProductAsync()
            ' The only input is the optional userState, since the operation takes no arguments.
            Me.DownLoadBranchProductAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DownLoadBranchProductAsync(ByVal userState As Object)
            If (Me.DownLoadBranchProductOperationCompleted Is Nothing) Then
                Me.DownLoadBranchProductOperationCompleted = AddressOf Me.OnDownLoadBranchProductOperationCompleted
            End If
            ' Also sends an empty argument array. The data returned is delivered only through
            ' DownLoadBranchProductCompleted.
            Me.InvokeAsync("DownLoadBranchProduct", New Object(-1) {}, Me.DownLoadBranchProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadBranchProductOperationCompleted(ByVal arg As Object)
            ' Without a DownLoadBranchProductCompleted handler, the downloaded DataSet is never
            ' handed to anyone.
            If (Not (Me.DownLoadBranchProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The downloaded DataSet stays inside Results until a handler reads it through the
                ' typed event args.
                RaiseEvent DownLoadBranchProductCompleted(Me, New DownLoadBranchProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
