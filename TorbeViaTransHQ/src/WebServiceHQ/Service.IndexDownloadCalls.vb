' Sends calls to a remote SOAP service through the SoapHttpClientProtocol base class, offering
' each operation in three forms: a blocking function, a pair of Async overloads, and a private
' completion handler. The blocking form packs its arguments into an object array, passes them to
' Invoke under the operation's own name, and unboxes element 0 of the array that comes back. The
' Async form creates one callback delegate per operation the first time it is needed and keeps it
' in a class field. It then passes that delegate to InvokeAsync with the same argument array and
' an optional caller token. When the request ends, the handler turns the base class's
' InvokeCompletedEventArgs into a typed Completed event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceHQ
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadCurrencyBegin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadCurrencyBegin(ByVal ds As System.Data.DataSet, ByVal storeID As String) As Boolean
            ' Invoke uses this string to find the method and read its SoapDocumentMethod
            ' attribute. From that it builds a wrapped literal request with the
            ' UploadCurrencyBegin action and serializes ds and then storeID, in array order. The
            ' string has to match the calling method's name, so renaming the function without also
            ' changing the string breaks the call. A SOAP fault is thrown here as a SoapException;
            ' it does not come back as a False result.
            Dim results() As Object = Me.Invoke("UploadCurrencyBegin", New Object() {ds, storeID})
            ' The reply has one return value, so results(0) holds the deserialized Boolean. In
            ' Visual Basic, CType turns Nothing into False, so a False result does not by itself
            ' show what the server reported.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadCurrencyBeginAsync(ByVal ds As System.Data.DataSet, ByVal storeID As String)
            ' Passing Nothing as the token means the completion events from this overload carry no
            ' UserState that could tell two pending uploads apart.
            Me.UploadCurrencyBeginAsync(ds, storeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadCurrencyBeginAsync(ByVal ds As System.Data.DataSet, ByVal storeID As String, ByVal userState As Object)
            ' The delegate is created on the first call and reused for every later call to this
            ' operation, so repeated calls do not allocate a new one.
            If (Me.UploadCurrencyBeginOperationCompleted Is Nothing) Then
                Me.UploadCurrencyBeginOperationCompleted = AddressOf Me.OnUploadCurrencyBeginOperationCompleted
            End If
            ' Returns at once while the request runs in the background. When it finishes, fails or
            ' is cancelled, the stored delegate is called with an InvokeCompletedEventArgs. The
            ' base class posts that call through the synchronization context captured at this
            ' point, so a call started on a UI thread gets its completion back on that thread.
            Me.InvokeAsync("UploadCurrencyBegin", New Object() {ds, storeID}, Me.UploadCurrencyBeginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Serves as the completion callback for UploadCurrencyBeginAsync; arg is the base class's
        ''' completion record.
        ''' </summary>
        Private Sub OnUploadCurrencyBeginOperationCompleted(ByVal arg As Object)
            ' UploadCurrencyBeginCompletedEvent is the hidden field that Visual Basic creates for
            ' the UploadCurrencyBeginCompleted event, and it stays Nothing until a handler is
            ' attached. With no subscriber, the outcome of the call, including any error, is
            ' dropped without notice.
            If (Not (Me.UploadCurrencyBeginCompletedEvent) Is Nothing) Then
                ' The callback only receives Object, so a cast is needed; InvokeAsync hands this
                ' handler an InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed into the typed argument
                ' object. An error on this path is never thrown, so handlers need to look at Error
                ' to detect a failed upload.
                RaiseEvent UploadCurrencyBeginCompleted(Me, New UploadCurrencyBeginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadBankBegin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadBankBegin(ByVal ds As System.Data.DataSet, ByVal storeID As String) As Boolean
            ' Builds the same wrapped literal request shape as the currency upload, but with the
            ' UploadBankBegin name and action. The array is matched to the parameters by position,
            ' so ds must stay ahead of storeID.
            Dim results() As Object = Me.Invoke("UploadBankBegin", New Object() {ds, storeID})
            ' Unboxes the single Boolean in the reply; a fault would already have been thrown by
            ' Invoke before this line runs.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadBankBeginAsync(ByVal ds As System.Data.DataSet, ByVal storeID As String)
            ' Forwards with a Nothing token; all the work happens in the three-argument overload.
            Me.UploadBankBeginAsync(ds, storeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadBankBeginAsync(ByVal ds As System.Data.DataSet, ByVal storeID As String, ByVal userState As Object)
            ' Each operation keeps its own delegate field, so this completion reaches
            ' OnUploadBankBeginOperationCompleted and not the handler of another operation.
            If (Me.UploadBankBeginOperationCompleted Is Nothing) Then
                Me.UploadBankBeginOperationCompleted = AddressOf Me.OnUploadBankBeginOperationCompleted
            End If
            ' The non-blocking form of UploadBankBegin with the same two arguments. userState
            ' comes back unchanged in the event's UserState, which lets a caller match overlapping
            ' uploads to their results.
            Me.InvokeAsync("UploadBankBegin", New Object() {ds, storeID}, Me.UploadBankBeginOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadBankBeginOperationCompleted(ByVal arg As Object)
            ' When nobody has subscribed to UploadBankBeginCompleted, no work is done: the cast
            ' and the argument object are only built for listeners.
            If (Not (Me.UploadBankBeginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled reflects a CancelAsync call on the base class for this userState. In
                ' that case the handler should not rely on the values in Results.
                RaiseEvent UploadBankBeginCompleted(Me, New UploadBankBeginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ResetIndexProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResetIndexProduct() As Boolean
            ' New Object(-1) {} is an array with an upper bound of -1, which means it has zero
            ' elements. The request body is therefore only the empty ResetIndexProduct wrapper
            ' element.
            Dim results() As Object = Me.Invoke("ResetIndexProduct", New Object(-1) {})
            ' The Boolean reply comes back as element 0 even when the request had no arguments.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ResetIndexProductAsync()
            ' Starts the reset without a token, so every completion of this overload reports a
            ' UserState of Nothing.
            Me.ResetIndexProductAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ResetIndexProductAsync(ByVal userState As Object)
            ' Sets up the delegate lazily, just as the upload operations do; the field is written
            ' only once, on the first asynchronous reset.
            If (Me.ResetIndexProductOperationCompleted Is Nothing) Then
                Me.ResetIndexProductOperationCompleted = AddressOf Me.OnResetIndexProductOperationCompleted
            End If
            ' Sends the same empty argument array as the blocking ResetIndexProduct. Only the
            ' delivery of the result differs.
            Me.InvokeAsync("ResetIndexProduct", New Object(-1) {}, Me.ResetIndexProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnResetIndexProductOperationCompleted(ByVal arg As Object)
            ' Returns without doing anything when ResetIndexProductCompleted has no handler.
            If (Not (Me.ResetIndexProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments carry the Boolean reply through Results, next to Error,
                ' which is set when the reset request failed.
                RaiseEvent ResetIndexProductCompleted(Me, New ResetIndexProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CountProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CountProduct() As Integer
            ' The request has no parameters; the reply element holds an integer that is
            ' deserialized into element 0 of the results array.
            Dim results() As Object = Me.Invoke("CountProduct", New Object(-1) {})
            ' Unboxes the Integer reply. For example, a reply of 250 arrives as a boxed 250 and is
            ' returned as 250; a reply outside the Integer range fails while it is being
            ' deserialized.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CountProductAsync()
            ' The one-argument overload fills in Nothing as the token.
            Me.CountProductAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CountProductAsync(ByVal userState As Object)
            ' The delegate is kept for later calls, so the count can be requested many times
            ' without new delegate objects.
            If (Me.CountProductOperationCompleted Is Nothing) Then
                Me.CountProductOperationCompleted = AddressOf Me.OnCountProductOperationCompleted
            End If
            ' The count is not returned here; it only arrives through CountProductCompleted once
            ' the server replies.
            Me.InvokeAsync("CountProduct", New Object(-1) {}, Me.CountProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnCountProductOperationCompleted(ByVal arg As Object)
            ' With no subscriber the count is thrown away, so attach a handler to
            ' CountProductCompleted before calling CountProductAsync.
            If (Not (Me.CountProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The count travels in Results; Error is set if the request failed.
                RaiseEvent CountProductCompleted(Me, New CountProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadProductIndex", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadProductIndex(ByVal ind As Integer) As System.Data.DataSet
            ' ind is sent as a single integer element. No range check is made on this side, so any
            ' Integer, negative values included, reaches the server as given.
            Dim results() As Object = Me.Invoke("DownLoadProductIndex", New Object() {ind})
            ' The DataSet is rebuilt from the XML in the reply. CType turns Nothing into Nothing,
            ' so callers should allow for a missing DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DownLoadProductIndexAsync(ByVal ind As Integer)
            ' Passes Nothing as the token. Overlapping downloads for different ind values would
            ' then all report UserState Nothing, so use the overload that takes userState to tell
            ' them apart.
            Me.DownLoadProductIndexAsync(ind, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DownLoadProductIndexAsync(ByVal ind As Integer, ByVal userState As Object)
            ' Created once per client instance, for this operation only.
            If (Me.DownLoadProductIndexOperationCompleted Is Nothing) Then
                Me.DownLoadProductIndexOperationCompleted = AddressOf Me.OnDownLoadProductIndexOperationCompleted
            End If
            ' The integer is boxed into the argument array in the same way as in the blocking
            ' DownLoadProductIndex.
            Me.InvokeAsync("DownLoadProductIndex", New Object() {ind}, Me.DownLoadProductIndexOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadProductIndexOperationCompleted(ByVal arg As Object)
            ' The check on the hidden event field avoids building arguments that no handler would
            ' read.
            If (Not (Me.DownLoadProductIndexCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet reaches handlers through the typed arguments and is not returned
                ' from DownLoadProductIndexAsync.
                RaiseEvent DownLoadProductIndexCompleted(Me, New DownLoadProductIndexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadOrderReturn", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadOrderReturn(ByVal Store_ID As String) As System.Data.DataSet
            ' Store_ID is the only element in the request. Which rows come back is decided
            ' entirely by the server for that store value.
            Dim results() As Object = Me.Invoke("DownLoadOrderReturn", New Object() {Store_ID})
            ' Returns the reply as a DataSet; a reply that holds no DataSet makes CType return
            ' Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DownLoadOrderReturnAsync(ByVal Store_ID As String)
            ' Forwards with a Nothing token to the overload that takes userState.
            Me.DownLoadOrderReturnAsync(Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DownLoadOrderReturnAsync(ByVal Store_ID As String, ByVal userState As Object)
            ' Creates the delegate for order return downloads on the first asynchronous request.
            If (Me.DownLoadOrderReturnOperationCompleted Is Nothing) Then
                Me.DownLoadOrderReturnOperationCompleted = AddressOf Me.OnDownLoadOrderReturnOperationCompleted
            End If
            ' Sends Store_ID in the background. The DataSet arrives later through
            ' DownLoadOrderReturnCompleted.
            Me.InvokeAsync("DownLoadOrderReturn", New Object() {Store_ID}, Me.DownLoadOrderReturnOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadOrderReturnOperationCompleted(ByVal arg As Object)
            ' Does nothing until a handler is attached to DownLoadOrderReturnCompleted.
            If (Not (Me.DownLoadOrderReturnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments carry Results, the error if any, the cancel flag and the
                ' caller's token.
                RaiseEvent DownLoadOrderReturnCompleted(Me, New DownLoadOrderReturnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadOrderReturn", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadOrderReturn(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String) As Boolean
            ' Sends ID, isDownload and Store_ID in that order. Swapping ID and Store_ID would
            ' still compile, because both are strings, but the server would receive them in the
            ' wrong elements.
            Dim results() As Object = Me.Invoke("UpdateDownloadOrderReturn", New Object() {ID, isDownload, Store_ID})
            ' A Boolean reply; a SOAP fault is thrown from Invoke and never arrives here as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateDownloadOrderReturnAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String)
            ' Adds a Nothing token and forwards the three values unchanged.
            Me.UpdateDownloadOrderReturnAsync(ID, isDownload, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDownloadOrderReturnAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String, ByVal userState As Object)
            ' One delegate field for this operation, created on first use.
            If (Me.UpdateDownloadOrderReturnOperationCompleted Is Nothing) Then
                Me.UpdateDownloadOrderReturnOperationCompleted = AddressOf Me.OnUpdateDownloadOrderReturnOperationCompleted
            End If
            ' The same three-element array, in the same order, as the blocking
            ' UpdateDownloadOrderReturn.
            Me.InvokeAsync("UpdateDownloadOrderReturn", New Object() {ID, isDownload, Store_ID}, Me.UpdateDownloadOrderReturnOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDownloadOrderReturnOperationCompleted(ByVal arg As Object)
            ' Without a UpdateDownloadOrderReturnCompleted subscriber, the outcome of the update
            ' is lost.
            If (Not (Me.UpdateDownloadOrderReturnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Boolean reply through Results, or the failure through Error.
                RaiseEvent UpdateDownloadOrderReturnCompleted(Me, New UpdateDownloadOrderReturnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadImport(ByVal Store_ID As String) As System.Data.DataSet
            ' Asks for the DownLoadImport data of one store; the only argument is Store_ID.
            Dim results() As Object = Me.Invoke("DownLoadImport", New Object() {Store_ID})
            ' The reply is unboxed as a DataSet; Nothing passes through CType as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DownLoadImportAsync(ByVal Store_ID As String)
            ' The overload without a token.
            Me.DownLoadImportAsync(Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DownLoadImportAsync(ByVal Store_ID As String, ByVal userState As Object)
            ' Creates the delegate on the first asynchronous DownLoadImport call and keeps it.
            If (Me.DownLoadImportOperationCompleted Is Nothing) Then
                Me.DownLoadImportOperationCompleted = AddressOf Me.OnDownLoadImportOperationCompleted
            End If
            ' Sends the request in the background; the completion comes back on the
            ' synchronization context captured at this call.
            Me.InvokeAsync("DownLoadImport", New Object() {Store_ID}, Me.DownLoadImportOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadImportOperationCompleted(ByVal arg As Object)
            ' Does nothing when DownLoadImportCompleted has no handler.
            If (Not (Me.DownLoadImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the reply DataSet, any error, the cancel flag and the token to the
                ' handler.
                RaiseEvent DownLoadImportCompleted(Me, New DownLoadImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadImport(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String) As Boolean
            ' Sends the arguments in the same order as UpdateDownloadOrderReturn, namely ID, then
            ' isDownload, then Store_ID, but under the UpdateDownloadImport action.
            Dim results() As Object = Me.Invoke("UpdateDownloadImport", New Object() {ID, isDownload, Store_ID})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateDownloadImportAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String)
            ' Forwards with a Nothing token.
            Me.UpdateDownloadImportAsync(ID, isDownload, Store_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDownloadImportAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal Store_ID As String, ByVal userState As Object)
            ' Sets up the delegate for this operation once.
            If (Me.UpdateDownloadImportOperationCompleted Is Nothing) Then
                Me.UpdateDownloadImportOperationCompleted = AddressOf Me.OnUpdateDownloadImportOperationCompleted
            End If
            ' The array has to list the values in the same order as the blocking
            ' UpdateDownloadImport.
            Me.InvokeAsync("UpdateDownloadImport", New Object() {ID, isDownload, Store_ID}, Me.UpdateDownloadImportOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDownloadImportOperationCompleted(ByVal arg As Object)
            ' Skips all work when nobody listens to UpdateDownloadImportCompleted.
            If (Not (Me.UpdateDownloadImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome reaches the handler in Results.
                RaiseEvent UpdateDownloadImportCompleted(Me, New UpdateDownloadImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ResetIndexPriceLevel", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResetIndexPriceLevel() As Boolean
            ' A parameterless call, so an empty array with an upper bound of -1 is sent.
            Dim results() As Object = Me.Invoke("ResetIndexPriceLevel", New Object(-1) {})
            ' The single Boolean in the reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ResetIndexPriceLevelAsync()
            ' Forwards with a Nothing token.
            Me.ResetIndexPriceLevelAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ResetIndexPriceLevelAsync(ByVal userState As Object)
            ' The delegate for price level resets is created only once.
            If (Me.ResetIndexPriceLevelOperationCompleted Is Nothing) Then
                Me.ResetIndexPriceLevelOperationCompleted = AddressOf Me.OnResetIndexPriceLevelOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking reset.
            Me.InvokeAsync("ResetIndexPriceLevel", New Object(-1) {}, Me.ResetIndexPriceLevelOperationCompleted, userState)
        End Sub
        
        Private Sub OnResetIndexPriceLevelOperationCompleted(ByVal arg As Object)
            ' Does nothing when ResetIndexPriceLevelCompleted has no handler.
            If (Not (Me.ResetIndexPriceLevelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the reply and the status of the call to the handler.
                RaiseEvent ResetIndexPriceLevelCompleted(Me, New ResetIndexPriceLevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CountPriceLevel", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CountPriceLevel() As Integer
            ' A parameterless request that returns one integer in element 0.
            Dim results() As Object = Me.Invoke("CountPriceLevel", New Object(-1) {})
            ' Unboxes the Integer. For example, a reply of 12 is returned as 12.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CountPriceLevelAsync()
            ' The token defaults to Nothing.
            Me.CountPriceLevelAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CountPriceLevelAsync(ByVal userState As Object)
            ' Creates the delegate on the first asynchronous count.
            If (Me.CountPriceLevelOperationCompleted Is Nothing) Then
                Me.CountPriceLevelOperationCompleted = AddressOf Me.OnCountPriceLevelOperationCompleted
            End If
            ' The count arrives later through CountPriceLevelCompleted and is not returned here.
            Me.InvokeAsync("CountPriceLevel", New Object(-1) {}, Me.CountPriceLevelOperationCompleted, userState)
        End Sub
        
        Private Sub OnCountPriceLevelOperationCompleted(ByVal arg As Object)
            ' With no handler the count is dropped.
            If (Not (Me.CountPriceLevelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The count sits in Results; Error is set if the request failed.
                RaiseEvent CountPriceLevelCompleted(Me, New CountPriceLevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadPriceLevelIndex", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadPriceLevelIndex(ByVal ind As Integer) As System.Data.DataSet
            ' Sends ind as a single integer element, which the server interprets; the same value
            ' can be sent again to repeat the download.
            Dim results() As Object = Me.Invoke("DownLoadPriceLevelIndex", New Object() {ind})
            ' Rebuilds the DataSet from the reply, or returns Nothing if no DataSet came back.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DownLoadPriceLevelIndexAsync(ByVal ind As Integer)
            ' Forwards with a Nothing token.
            Me.DownLoadPriceLevelIndexAsync(ind, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DownLoadPriceLevelIndexAsync(ByVal ind As Integer, ByVal userState As Object)
            ' Creates the delegate for this download once and keeps it.
            If (Me.DownLoadPriceLevelIndexOperationCompleted Is Nothing) Then
                Me.DownLoadPriceLevelIndexOperationCompleted = AddressOf Me.OnDownLoadPriceLevelIndexOperationCompleted
            End If
            ' Sends the boxed ind in the background.
            Me.InvokeAsync("DownLoadPriceLevelIndex", New Object() {ind}, Me.DownLoadPriceLevelIndexOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadPriceLevelIndexOperationCompleted(ByVal arg As Object)
            ' Skips the work when DownLoadPriceLevelIndexCompleted has no handler.
            If (Not (Me.DownLoadPriceLevelIndexCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the DataSet from the typed arguments.
                RaiseEvent DownLoadPriceLevelIndexCompleted(Me, New DownLoadPriceLevelIndexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDownloadPriceLevel", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDownloadPriceLevel(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
            ' Unlike the other two Update operations, this one sends only ID and isDownload, in
            ' that order, and no Store_ID.
            Dim results() As Object = Me.Invoke("UpdateDownloadPriceLevel", New Object() {ID, isDownload})
            ' The Boolean reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateDownloadPriceLevelAsync(ByVal ID As String, ByVal isDownload As Boolean)
            ' Forwards with a Nothing token.
            Me.UpdateDownloadPriceLevelAsync(ID, isDownload, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDownloadPriceLevelAsync(ByVal ID As String, ByVal isDownload As Boolean, ByVal userState As Object)
            ' Creates the delegate on the first asynchronous update.
            If (Me.UpdateDownloadPriceLevelOperationCompleted Is Nothing) Then
                Me.UpdateDownloadPriceLevelOperationCompleted = AddressOf Me.OnUpdateDownloadPriceLevelOperationCompleted
            End If
            ' A two-element array that must match the order of the blocking
            ' UpdateDownloadPriceLevel.
            Me.InvokeAsync("UpdateDownloadPriceLevel", New Object() {ID, isDownload}, Me.UpdateDownloadPriceLevelOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDownloadPriceLevelOperationCompleted(ByVal arg As Object)
            ' Does nothing without a handler.
            If (Not (Me.UpdateDownloadPriceLevelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result and the status of the call go to UpdateDownloadPriceLevelCompleted.
                RaiseEvent UpdateDownloadPriceLevelCompleted(Me, New UpdateDownloadPriceLevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetListCurrency", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListCurrency() As System.Data.DataSet
            ' A parameterless request whose reply is a DataSet.
            Dim results() As Object = Me.Invoke("GetListCurrency", New Object(-1) {})
            ' A reply with no DataSet comes back as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListCurrencyAsync()
            ' Forwards with a Nothing token.
            Me.GetListCurrencyAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListCurrencyAsync(ByVal userState As Object)
            ' Creates the delegate once.
            If (Me.GetListCurrencyOperationCompleted Is Nothing) Then
                Me.GetListCurrencyOperationCompleted = AddressOf Me.OnGetListCurrencyOperationCompleted
            End If
            ' Sends the same empty array as the blocking GetListCurrency.
            Me.InvokeAsync("GetListCurrency", New Object(-1) {}, Me.GetListCurrencyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListCurrencyOperationCompleted(ByVal arg As Object)
            ' Does nothing when GetListCurrencyCompleted has no handler.
            If (Not (Me.GetListCurrencyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet reaches the handler through the typed arguments.
                RaiseEvent GetListCurrencyCompleted(Me, New GetListCurrencyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataDelete(ByVal daymonth As Date) As System.Data.DataSet
            ' A Date includes a time of day, so the whole date and time value is serialized and
            ' sent, not only the day and month.
            Dim results() As Object = Me.Invoke("GetDataDelete", New Object() {daymonth})
            ' Returns the reply DataSet, or Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDataDeleteAsync(ByVal daymonth As Date)
            ' Forwards with a Nothing token.
            Me.GetDataDeleteAsync(daymonth, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDataDeleteAsync(ByVal daymonth As Date, ByVal userState As Object)
            ' Creates the delegate for this operation on first use.
            If (Me.GetDataDeleteOperationCompleted Is Nothing) Then
                Me.GetDataDeleteOperationCompleted = AddressOf Me.OnGetDataDeleteOperationCompleted
            End If
            ' Boxes daymonth into a one-element array; the value is the same as in the blocking
            ' call.
            Me.InvokeAsync("GetDataDelete", New Object() {daymonth}, Me.GetDataDeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDataDeleteOperationCompleted(ByVal arg As Object)
            ' Without a GetDataDeleteCompleted subscriber the reply is dropped.
            If (Not (Me.GetDataDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the DataSet, the error, the cancel flag and the token.
                RaiseEvent GetDataDeleteCompleted(Me, New GetDataDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DelDataDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DelDataDelete() As Boolean
            ' A parameterless request with an empty argument array and a Boolean reply.
            Dim results() As Object = Me.Invoke("DelDataDelete", New Object(-1) {})
            ' Unboxes element 0 as Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DelDataDeleteAsync()
            ' Forwards with a Nothing token.
            Me.DelDataDeleteAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DelDataDeleteAsync(ByVal userState As Object)
            ' Stores the delegate for OnDelDataDeleteOperationCompleted the first time an
            ' asynchronous call is made.
            If (Me.DelDataDeleteOperationCompleted Is Nothing) Then
                Me.DelDataDeleteOperationCompleted = AddressOf Me.OnDelDataDeleteOperationCompleted
            End If
            ' Starts DelDataDelete in the background; its outcome is delivered through the stored
            ' delegate.
            Me.InvokeAsync("DelDataDelete", New Object(-1) {}, Me.DelDataDeleteOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
