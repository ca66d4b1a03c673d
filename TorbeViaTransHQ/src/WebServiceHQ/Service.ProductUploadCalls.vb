' Client side of a SOAP web service: each remote operation is exposed as a blocking call, a pair
' of asynchronous starters and a private completion callback that raises that operation's event. A
' blocking call hands the operation name and an ordered argument array to the inherited Invoke,
' which sends a document/literal wrapped request and returns the reply values; only the first is
' read, then cast to DataSet or Boolean. An asynchronous starter caches one callback delegate per
' operation in an instance field and passes it to InvokeAsync. When the reply arrives, the
' callback repackages the base completion arguments into the operation's own event arguments,
' raising the event only if a handler is attached. Most operations send a DataSet with a Store_ID
' string, or a Store_ID alone, and pending asynchronous calls on one instance are told apart by
' their userState.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceHQ
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The first attribute argument is the SOAPAction header sent with the request, and the two
        ''' namespaces qualify the request and response wrapper elements. Literal with Wrapped means
        ''' the parameters travel as plain child elements inside one element named after the
        ''' operation, so any change here must still match the service's contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadGroupProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadGroupProduct() As System.Data.DataSet
            ' New Object(-1) {} is an empty array, since an upper bound of -1 gives zero elements,
            ' because this operation takes no parameters. Invoke finds this method by the name
            ' given to read its SOAP attributes, so the string must equal the method name. It
            ' blocks until the reply arrives and throws on a SOAP fault or a transport error.
            Dim results() As Object = Me.Invoke("DownLoadGroupProduct", New Object(-1) {})
            ' Invoke puts the return value first, followed by any out parameters. With none here,
            ' index 0 is the whole answer, and CType throws InvalidCastException if it holds
            ' anything other than a DataSet or Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starting with a Nothing user state means the completion event cannot tell this call
        ''' apart from other overlapping ones; use the overload below when that matters.
        ''' </summary>
        Public Overloads Sub DownLoadGroupProductAsync()
            Me.DownLoadGroupProductAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the completion event and can be given to CancelAsync
        ''' to cancel this call. A non-Nothing value already in use by a pending call on the same
        ''' instance makes InvokeAsync throw.
        ''' </summary>
        Public Overloads Sub DownLoadGroupProductAsync(ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and kept in the
            ' field, so every later call reuses it instead of allocating a new one.
            If (Me.DownLoadGroupProductOperationCompleted Is Nothing) Then
                Me.DownLoadGroupProductOperationCompleted = AddressOf Me.OnDownLoadGroupProductOperationCompleted
            End If
            ' Returns at once; the reply, an error or a cancellation is later delivered to the
            ' cached callback, and the empty argument array again matches the parameterless
            ' operation.
            Me.InvokeAsync("DownLoadGroupProduct", New Object(-1) {}, Me.DownLoadGroupProductOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's InvokeCompletedEventArgs typed as Object, whether the call
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnDownLoadGroupProductOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler is attached, and in that case
            ' the outcome, including any error, goes nowhere.
            If (Not (Me.DownLoadGroupProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation-specific
                ' arguments, with Results keeping the layout the blocking call reads, return value
                ' at index 0.
                RaiseEvent DownLoadGroupProductCompleted(Me, New DownLoadGroupProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same binding settings as every other operation here; only the action and the
        ''' wrapper element name change.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadBranchProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadBranchProduct(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As Boolean
            ' The array order must follow the remote parameter order, ds first and then Store_ID;
            ' swapping them would put each value under the wrong element.
            Dim results() As Object = Me.Invoke("UploadBranchProduct", New Object() {ds, Store_ID})
            ' CType turns a Nothing reply value into False, so a missing answer cannot be told
            ' from an explicit False here.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state to the three-argument overload.
        ''' </summary>
        Public Overloads Sub UploadBranchProductAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            Me.UploadBranchProductAsync(ds, Store_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' ds and Store_ID go into the array in the same order the blocking UploadBranchProduct
        ''' uses.
        ''' </summary>
        Public Overloads Sub UploadBranchProductAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            ' Lazy setup of the cached callback, done once per instance for this operation.
            If (Me.UploadBranchProductOperationCompleted Is Nothing) Then
                Me.UploadBranchProductOperationCompleted = AddressOf Me.OnUploadBranchProductOperationCompleted
            End If
            Me.InvokeAsync("UploadBranchProduct", New Object() {ds, Store_ID}, Me.UploadBranchProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadBranchProductOperationCompleted(ByVal arg As Object)
            ' Without a subscriber nothing is raised. The Boolean answer stays boxed inside
            ' Results rather than being converted here.
            If (Not (Me.UploadBranchProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadBranchProductCompleted(Me, New UploadBranchProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same arguments as UploadBranchProduct; only the operation name and SOAP action route the
        ''' request to a different remote method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadGroupProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadGroupProduct(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As Boolean
            ' The string must match this method's name exactly, since the base class looks up the
            ' attributes above through it.
            Dim results() As Object = Me.Invoke("UploadGroupProduct", New Object() {ds, Store_ID})
            ' As with the other Boolean calls, a Nothing first value becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UploadGroupProductAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Nothing is passed as the user state, so overlapping calls are indistinguishable in
            ' the completion event.
            Me.UploadGroupProductAsync(ds, Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub UploadGroupProductAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            ' Reuses one delegate per instance after the first asynchronous upload.
            If (Me.UploadGroupProductOperationCompleted Is Nothing) Then
                Me.UploadGroupProductOperationCompleted = AddressOf Me.OnUploadGroupProductOperationCompleted
            End If
            Me.InvokeAsync("UploadGroupProduct", New Object() {ds, Store_ID}, Me.UploadGroupProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadGroupProductOperationCompleted(ByVal arg As Object)
            ' The event is raised on completion only when at least one handler is attached.
            If (Not (Me.UploadGroupProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadGroupProductCompleted(Me, New UploadGroupProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' An upload operation that replies with a DataSet rather than a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadProduct(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("UploadProduct", New Object() {ds, Store_ID})
            ' A Nothing reply passes through as Nothing, so callers must check before reading any
            ' table.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UploadProductAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Forwards with a Nothing user state.
            Me.UploadProductAsync(ds, Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub UploadProductAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadProductOperationCompleted Is Nothing) Then
                ' Cached on first use, like every other completion callback here.
                Me.UploadProductOperationCompleted = AddressOf Me.OnUploadProductOperationCompleted
            End If
            Me.InvokeAsync("UploadProduct", New Object() {ds, Store_ID}, Me.UploadProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadProductOperationCompleted(ByVal arg As Object)
            ' Errors reported through invokeArgs.Error reach callers only through this event, so
            ' an unsubscribed instance never sees them.
            If (Not (Me.UploadProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadProductCompleted(Me, New UploadProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature and return type as UploadProduct but a separate remote operation; the
        ''' trailing 2 is part of the wire name and the action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadProduct2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadProduct2(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' The name string includes the 2, so renaming either the method or the string alone
            ' breaks the lookup.
            Dim results() As Object = Me.Invoke("UploadProduct2", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UploadProduct2Async(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Forwards with a Nothing user state.
            Me.UploadProduct2Async(ds, Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub UploadProduct2Async(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadProduct2OperationCompleted Is Nothing) Then
                ' Created once and then reused for every UploadProduct2Async call.
                Me.UploadProduct2OperationCompleted = AddressOf Me.OnUploadProduct2OperationCompleted
            End If
            Me.InvokeAsync("UploadProduct2", New Object() {ds, Store_ID}, Me.UploadProduct2OperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadProduct2OperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nobody listens.
            If (Not (Me.UploadProduct2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadProduct2Completed(Me, New UploadProduct2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only upload here that sends a DataSet without a Store_ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadSubUnitProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadSubUnitProduct(ByVal ds As System.Data.DataSet) As Boolean
            ' A one-element array carries just ds, matching the single remote parameter.
            Dim results() As Object = Me.Invoke("UploadSubUnitProduct", New Object() {ds})
            ' A Nothing reply value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UploadSubUnitProductAsync(ByVal ds As System.Data.DataSet)
            ' Forwards with a Nothing user state.
            Me.UploadSubUnitProductAsync(ds, Nothing)
        End Sub
        
        Public Overloads Sub UploadSubUnitProductAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.UploadSubUnitProductOperationCompleted Is Nothing) Then
                Me.UploadSubUnitProductOperationCompleted = AddressOf Me.OnUploadSubUnitProductOperationCompleted
            End If
            ' Same single-element argument array as the blocking call.
            Me.InvokeAsync("UploadSubUnitProduct", New Object() {ds}, Me.UploadSubUnitProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadSubUnitProductOperationCompleted(ByVal arg As Object)
            ' With no handler attached the completion is discarded.
            If (Not (Me.UploadSubUnitProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadSubUnitProductCompleted(Me, New UploadSubUnitProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Store-scoped upload that answers with a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadLevelPrice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadLevelPrice(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' Order ds then Store_ID, as in the other store uploads.
            Dim results() As Object = Me.Invoke("UploadLevelPrice", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UploadLevelPriceAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Forwards with a Nothing user state.
            Me.UploadLevelPriceAsync(ds, Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub UploadLevelPriceAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadLevelPriceOperationCompleted Is Nothing) Then
                ' One cached delegate serves every asynchronous UploadLevelPrice call on this
                ' instance.
                Me.UploadLevelPriceOperationCompleted = AddressOf Me.OnUploadLevelPriceOperationCompleted
            End If
            Me.InvokeAsync("UploadLevelPrice", New Object() {ds, Store_ID}, Me.UploadLevelPriceOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadLevelPriceOperationCompleted(ByVal arg As Object)
            ' Raised only when a handler exists.
            If (Not (Me.UploadLevelPriceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadLevelPriceCompleted(Me, New UploadLevelPriceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Query that sends only the store identifier and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getAllRecord", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAllRecord(ByVal Store_ID As String) As System.Data.DataSet
            ' The string keeps the method's exact spelling, including the lower-case first letter,
            ' because it is matched against this method's name.
            Dim results() As Object = Me.Invoke("getAllRecord", New Object() {Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getAllRecordAsync(ByVal Store_ID As String)
            ' Forwards with a Nothing user state.
            Me.getAllRecordAsync(Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub getAllRecordAsync(ByVal Store_ID As String, ByVal userState As Object)
            If (Me.getAllRecordOperationCompleted Is Nothing) Then
                ' Created once on first use, then reused.
                Me.getAllRecordOperationCompleted = AddressOf Me.OngetAllRecordOperationCompleted
            End If
            Me.InvokeAsync("getAllRecord", New Object() {Store_ID}, Me.getAllRecordOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAllRecordOperationCompleted(ByVal arg As Object)
            ' The outcome is dropped when no handler is attached.
            If (Not (Me.getAllRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAllRecordCompleted(Me, New getAllRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Store-scoped query returning a DataSet; the name is used as it stands on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DanhSachPhieu_HQ", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DanhSachPhieu_HQ(ByVal Store_ID As String) As System.Data.DataSet
            ' The name string, the method name and the action must all agree for the call to
            ' resolve.
            Dim results() As Object = Me.Invoke("DanhSachPhieu_HQ", New Object() {Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub DanhSachPhieu_HQAsync(ByVal Store_ID As String)
            ' Forwards with a Nothing user state.
            Me.DanhSachPhieu_HQAsync(Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub DanhSachPhieu_HQAsync(ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DanhSachPhieu_HQOperationCompleted Is Nothing) Then
                ' Cached once per instance.
                Me.DanhSachPhieu_HQOperationCompleted = AddressOf Me.OnDanhSachPhieu_HQOperationCompleted
            End If
            Me.InvokeAsync("DanhSachPhieu_HQ", New Object() {Store_ID}, Me.DanhSachPhieu_HQOperationCompleted, userState)
        End Sub
        
        Private Sub OnDanhSachPhieu_HQOperationCompleted(ByVal arg As Object)
            ' Raises only when subscribed.
            If (Not (Me.DanhSachPhieu_HQCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DanhSachPhieu_HQCompleted(Me, New DanhSachPhieu_HQCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet for a store and gets a DataSet back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadIncome", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadIncome(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' Parameter order ds then Store_ID.
            Dim results() As Object = Me.Invoke("UploadIncome", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UploadIncomeAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Forwards with a Nothing user state.
            Me.UploadIncomeAsync(ds, Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub UploadIncomeAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadIncomeOperationCompleted Is Nothing) Then
                ' The delegate is built on the first asynchronous call only.
                Me.UploadIncomeOperationCompleted = AddressOf Me.OnUploadIncomeOperationCompleted
            End If
            Me.InvokeAsync("UploadIncome", New Object() {ds, Store_ID}, Me.UploadIncomeOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadIncomeOperationCompleted(ByVal arg As Object)
            ' No event without a handler.
            If (Not (Me.UploadIncomeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadIncomeCompleted(Me, New UploadIncomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as UploadIncome, a DataSet and Store_ID in and a DataSet out, but a separate
        ''' operation whose wire name keeps the capital C.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadOutCome", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadOutCome(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As System.Data.DataSet
            ' The wire name must keep the spelling UploadOutCome.
            Dim results() As Object = Me.Invoke("UploadOutCome", New Object() {ds, Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub UploadOutComeAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
            ' Forwards with a Nothing user state.
            Me.UploadOutComeAsync(ds, Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub UploadOutComeAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
            If (Me.UploadOutComeOperationCompleted Is Nothing) Then
                ' Cached on first use.
                Me.UploadOutComeOperationCompleted = AddressOf Me.OnUploadOutComeOperationCompleted
            End If
            Me.InvokeAsync("UploadOutCome", New Object() {ds, Store_ID}, Me.UploadOutComeOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadOutComeOperationCompleted(ByVal arg As Object)
            ' Raised only for attached handlers.
            If (Not (Me.UploadOutComeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadOutComeCompleted(Me, New UploadOutComeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Download for one store, returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadOrder(ByVal Store_ID As String) As System.Data.DataSet
            ' A single Store_ID element is sent.
            Dim results() As Object = Me.Invoke("DownLoadOrder", New Object() {Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub DownLoadOrderAsync(ByVal Store_ID As String)
            ' Forwards with a Nothing user state.
            Me.DownLoadOrderAsync(Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub DownLoadOrderAsync(ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DownLoadOrderOperationCompleted Is Nothing) Then
                ' One delegate per instance, created lazily.
                Me.DownLoadOrderOperationCompleted = AddressOf Me.OnDownLoadOrderOperationCompleted
            End If
            Me.InvokeAsync("DownLoadOrder", New Object() {Store_ID}, Me.DownLoadOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadOrderOperationCompleted(ByVal arg As Object)
            ' Without a handler the completion is ignored.
            If (Not (Me.DownLoadOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownLoadOrderCompleted(Me, New DownLoadOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here keyed by a parameter named ID rather than Store_ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getInfoOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getInfoOrder(ByVal ID As String) As System.Data.DataSet
            ' The array holds just ID, matching the remote parameter list.
            Dim results() As Object = Me.Invoke("getInfoOrder", New Object() {ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getInfoOrderAsync(ByVal ID As String)
            ' Forwards with a Nothing user state.
            Me.getInfoOrderAsync(ID, Nothing)
        End Sub
        
        Public Overloads Sub getInfoOrderAsync(ByVal ID As String, ByVal userState As Object)
            If (Me.getInfoOrderOperationCompleted Is Nothing) Then
                ' Cached at the first asynchronous call.
                Me.getInfoOrderOperationCompleted = AddressOf Me.OngetInfoOrderOperationCompleted
            End If
            Me.InvokeAsync("getInfoOrder", New Object() {ID}, Me.getInfoOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OngetInfoOrderOperationCompleted(ByVal arg As Object)
            ' Raised only when a handler is attached.
            If (Not (Me.getInfoOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getInfoOrderCompleted(Me, New getInfoOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Despite the count-like name, the reply is read as a DataSet, not a number, so any count
        ''' has to be taken from its tables.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CountDownLoadAll", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CountDownLoadAll(ByVal Store_ID As String) As System.Data.DataSet
            ' Only the store identifier is sent.
            Dim results() As Object = Me.Invoke("CountDownLoadAll", New Object() {Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub CountDownLoadAllAsync(ByVal Store_ID As String)
            ' Forwards with a Nothing user state.
            Me.CountDownLoadAllAsync(Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub CountDownLoadAllAsync(ByVal Store_ID As String, ByVal userState As Object)
            If (Me.CountDownLoadAllOperationCompleted Is Nothing) Then
                ' Lazily cached callback.
                Me.CountDownLoadAllOperationCompleted = AddressOf Me.OnCountDownLoadAllOperationCompleted
            End If
            Me.InvokeAsync("CountDownLoadAll", New Object() {Store_ID}, Me.CountDownLoadAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnCountDownLoadAllOperationCompleted(ByVal arg As Object)
            ' The event fires only with subscribers.
            If (Not (Me.CountDownLoadAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CountDownLoadAllCompleted(Me, New CountDownLoadAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Store-scoped download returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadPurchaseOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadPurchaseOrder(ByVal Store_ID As String) As System.Data.DataSet
            ' A single Store_ID argument is sent.
            Dim results() As Object = Me.Invoke("DownLoadPurchaseOrder", New Object() {Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub DownLoadPurchaseOrderAsync(ByVal Store_ID As String)
            ' Forwards with a Nothing user state.
            Me.DownLoadPurchaseOrderAsync(Store_ID, Nothing)
        End Sub
        
        Public Overloads Sub DownLoadPurchaseOrderAsync(ByVal Store_ID As String, ByVal userState As Object)
            If (Me.DownLoadPurchaseOrderOperationCompleted Is Nothing) Then
                ' Cached on first use.
                Me.DownLoadPurchaseOrderOperationCompleted = AddressOf Me.OnDownLoadPurchaseOrderOperationCompleted
            End If
            Me.InvokeAsync("DownLoadPurchaseOrder", New Object() {Store_ID}, Me.DownLoadPurchaseOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadPurchaseOrderOperationCompleted(ByVal arg As Object)
            ' No subscribers means no event.
            If (Not (Me.DownLoadPurchaseOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownLoadPurchaseOrderCompleted(Me, New DownLoadPurchaseOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Store-scoped download returning a DataSet, with the same argument list as
        ''' DownLoadPurchaseOrder.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadPurchaseImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadPurchaseImport(ByVal Store_ID As String) As System.Data.DataSet
            ' The name string must equal this method's name for the attribute lookup to succeed.
            Dim results() As Object = Me.Invoke("DownLoadPurchaseImport", New Object() {Store_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state to the overload that takes a userState, so
        ''' overlapping calls cannot be told apart in the completion event.
        ''' </summary>
        Public Overloads Sub DownLoadPurchaseImportAsync(ByVal Store_ID As String)
            Me.DownLoadPurchaseImportAsync(Store_ID, Nothing)
        End Sub
        
    End Class
    
End Namespace
