' Exposes master-data operations of a remote SOAP web service as client proxy methods on the
' partial Service class, which inherits SoapHttpClientProtocol. Operations come as a blocking
' function that sends the call through Invoke and casts the first returned element, plus a pair of
' Async overloads that queue the same call through InvokeAsync and later raise a matching
' Completed event. The Async path keeps per-operation callback delegate fields on the instance,
' created on first use and then reused, and the shown callbacks raise their event only when a
' handler is attached. Download calls send no parameters and return a DataSet; upload calls send a
' DataSet and return a DataSet or a Boolean; the lookups take one identifier string.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceHQ
Partial Public Class Service
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    '''<remarks/>
    Private Sub OnDelDataDeleteOperationCompleted(ByVal arg As Object)
        ' DelDataDeleteCompletedEvent is the hidden backing field Visual Basic creates for the
        ' DelDataDeleteCompleted event; it is Nothing while no handler is attached, so the check
        ' skips building event args nobody would receive and the outcome of the call is dropped.
        If (Not (Me.DelDataDeleteCompletedEvent) Is Nothing) Then
            ' InvokeAsync hands its callback the InvokeCompletedEventArgs typed as a plain Object,
            ' so it is cast back here to reach Results, Error, Cancelled and UserState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The four values are copied into the operation-specific args type; a SOAP fault or
            ' network failure reaches subscribers through Error instead of being thrown at this
            ' point.
            RaiseEvent DelDataDeleteCompleted(Me, New DelDataDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsExistObject", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function IsExistObject(ByVal objectID As String) As Boolean
        ' Invoke serializes objectID into a wrapped SOAP request whose action comes from the
        ' attribute above, posts it to the proxy's Url and blocks until the response is read; a
        ' server fault surfaces as a thrown SoapException. Results holds the return value at index
        ' 0, followed by any out parameters.
        Dim results() As Object = Me.Invoke("IsExistObject", New Object() {objectID})
        ' CType unboxes the Boolean answer; a Nothing element would convert to False, so a missing
        ' value reads the same as the object not existing.
        Return CType(results(0), Boolean)
    End Function

    '''<remarks/>
    Public Overloads Sub IsExistObjectAsync(ByVal objectID As String)
        ' Forwards with a Nothing user state, so this call carries no token that a handler could
        ' use to tell it apart from other pending IsExistObject calls or that CancelAsync could
        ' target.
        Me.IsExistObjectAsync(objectID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub IsExistObjectAsync(ByVal objectID As String, ByVal userState As Object)
        ' The callback delegate is built lazily on the first async call and kept for the life of
        ' this proxy instance, so every later call of this operation reuses the same delegate.
        If (Me.IsExistObjectOperationCompleted Is Nothing) Then
            Me.IsExistObjectOperationCompleted = AddressOf Me.OnIsExistObjectOperationCompleted
        End If
        ' InvokeAsync returns at once; when the response arrives the callback is posted through
        ' the synchronization context captured at call time, which in a Windows Forms app is the
        ' UI thread. userState comes back unchanged in the event args and is the key CancelAsync
        ' uses.
        Me.InvokeAsync("IsExistObject", New Object() {objectID}, Me.IsExistObjectOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Callback target for IsExistObjectAsync; it only relays the outcome and does no work of its
    ''' own.
    ''' </summary>
    Private Sub OnIsExistObjectOperationCompleted(ByVal arg As Object)
        ' Without a subscriber to IsExistObjectCompleted the Boolean answer is discarded, so a
        ' handler has to be attached before the response arrives, in practice before calling the
        ' async overload.
        If (Not (Me.IsExistObjectCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event args wrap the raw Results array; the typed answer is read from it by the
            ' args class, not here.
            RaiseEvent IsExistObjectCompleted(Me, New IsExistObjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsExistObjectGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function IsExistObjectGroup(ByVal objectGroupID As String) As Boolean
        ' Same request shape as IsExistObject but keyed by an object group identifier; the
        ' service's Boolean answer is at index 0.
        Dim results() As Object = Me.Invoke("IsExistObjectGroup", New Object() {objectGroupID})
        ' As with IsExistObject, a Nothing element would convert to False.
        Return CType(results(0), Boolean)
    End Function

    '''<remarks/>
    Public Overloads Sub IsExistObjectGroupAsync(ByVal objectGroupID As String)
        ' Delegates to the two-argument overload with no user state.
        Me.IsExistObjectGroupAsync(objectGroupID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub IsExistObjectGroupAsync(ByVal objectGroupID As String, ByVal userState As Object)
        ' Lazily creates the shared callback for this operation; a second call reuses it rather
        ' than creating another delegate.
        If (Me.IsExistObjectGroupOperationCompleted Is Nothing) Then
            Me.IsExistObjectGroupOperationCompleted = AddressOf Me.OnIsExistObjectGroupOperationCompleted
        End If
        ' The argument array must match the blocking call's parameter order so both paths send the
        ' same request body.
        Me.InvokeAsync("IsExistObjectGroup", New Object() {objectGroupID}, Me.IsExistObjectGroupOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Relays the group existence answer to IsExistObjectGroupCompleted subscribers.
    ''' </summary>
    Private Sub OnIsExistObjectGroupOperationCompleted(ByVal arg As Object)
        ' Skipped when nobody listens, in which case the answer is lost.
        If (Not (Me.IsExistObjectGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent IsExistObjectGroupCompleted(Me, New IsExistObjectGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getInfoByProductId", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function getInfoByProductId(ByVal product_id As String) As System.Data.DataSet
        ' Returns whatever DataSet the service serialized for this product id; the cast is a
        ' reference conversion, so a Nothing element comes back as Nothing rather than an empty
        ' DataSet, and callers should check before reading its tables.
        Dim results() As Object = Me.Invoke("getInfoByProductId", New Object() {product_id})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub getInfoByProductIdAsync(ByVal product_id As String)
        ' Forwards with a Nothing user state.
        Me.getInfoByProductIdAsync(product_id, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub getInfoByProductIdAsync(ByVal product_id As String, ByVal userState As Object)
        ' Callback delegate created once and reused for all getInfoByProductIdAsync calls on this
        ' instance.
        If (Me.getInfoByProductIdOperationCompleted Is Nothing) Then
            Me.getInfoByProductIdOperationCompleted = AddressOf Me.OngetInfoByProductIdOperationCompleted
        End If
        ' Queues the lookup; the DataSet arrives later through getInfoByProductIdCompleted, not as
        ' a return value.
        Me.InvokeAsync("getInfoByProductId", New Object() {product_id}, Me.getInfoByProductIdOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Relays the lookup outcome, including any error or cancellation, to subscribers.
    ''' </summary>
    Private Sub OngetInfoByProductIdOperationCompleted(ByVal arg As Object)
        If (Not (Me.getInfoByProductIdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getInfoByProductIdCompleted(Me, New getInfoByProductIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadObjectGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function DownLoadObjectGroup() As System.Data.DataSet
        ' New Object(-1) {} is a zero-length array (upper bound -1), so the request carries the
        ' wrapper element with no parameters.
        Dim results() As Object = Me.Invoke("DownLoadObjectGroup", New Object(-1) {})
        ' The downloaded object groups come back as a DataSet built from the serialized response;
        ' Nothing is passed through unchanged.
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub DownLoadObjectGroupAsync()
        ' Forwards with no user state.
        Me.DownLoadObjectGroupAsync(Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub DownLoadObjectGroupAsync(ByVal userState As Object)
        ' Delegate field shared by every DownLoadObjectGroupAsync call on this instance.
        If (Me.DownLoadObjectGroupOperationCompleted Is Nothing) Then
            Me.DownLoadObjectGroupOperationCompleted = AddressOf Me.OnDownLoadObjectGroupOperationCompleted
        End If
        ' Sends the same empty parameter array as the blocking version.
        Me.InvokeAsync("DownLoadObjectGroup", New Object(-1) {}, Me.DownLoadObjectGroupOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises DownLoadObjectGroupCompleted only when a handler is attached.
    ''' </summary>
    Private Sub OnDownLoadObjectGroupOperationCompleted(ByVal arg As Object)
        If (Not (Me.DownLoadObjectGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DownLoadObjectGroupCompleted(Me, New DownLoadObjectGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadObjectGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpLoadObjectGroup(ByVal ds As System.Data.DataSet, ByVal Store_ID As String) As Boolean
        ' Parameters go in the order of the service signature, ds first and Store_ID second;
        ' Invoke maps them to request elements by position, so swapping them would send each value
        ' under the wrong element name.
        Dim results() As Object = Me.Invoke("UpLoadObjectGroup", New Object() {ds, Store_ID})
        ' The upload answers with a Boolean flag, unlike the other uploads here, which answer with
        ' a DataSet.
        Return CType(results(0), Boolean)
    End Function

    '''<remarks/>
    Public Overloads Sub UpLoadObjectGroupAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String)
        ' Forwards both values with a Nothing user state.
        Me.UpLoadObjectGroupAsync(ds, Store_ID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpLoadObjectGroupAsync(ByVal ds As System.Data.DataSet, ByVal Store_ID As String, ByVal userState As Object)
        ' Lazily creates and then keeps the callback for this upload.
        If (Me.UpLoadObjectGroupOperationCompleted Is Nothing) Then
            Me.UpLoadObjectGroupOperationCompleted = AddressOf Me.OnUpLoadObjectGroupOperationCompleted
        End If
        ' Keeps the same positional order, ds then Store_ID, as the blocking call.
        Me.InvokeAsync("UpLoadObjectGroup", New Object() {ds, Store_ID}, Me.UpLoadObjectGroupOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Relays the upload flag to UpLoadObjectGroupCompleted subscribers.
    ''' </summary>
    Private Sub OnUpLoadObjectGroupOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpLoadObjectGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpLoadObjectGroupCompleted(Me, New UpLoadObjectGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadPaymentTerm", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function DownLoadPaymentTerm() As System.Data.DataSet
        ' Downloads payment terms with an empty parameter array; the result is the deserialized
        ' DataSet or Nothing.
        Dim results() As Object = Me.Invoke("DownLoadPaymentTerm", New Object(-1) {})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub DownLoadPaymentTermAsync()
        ' Forwards with no user state.
        Me.DownLoadPaymentTermAsync(Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub DownLoadPaymentTermAsync(ByVal userState As Object)
        ' Callback delegate created on first use and reused afterwards.
        If (Me.DownLoadPaymentTermOperationCompleted Is Nothing) Then
            Me.DownLoadPaymentTermOperationCompleted = AddressOf Me.OnDownLoadPaymentTermOperationCompleted
        End If
        ' Returns before the service answers; results arrive through DownLoadPaymentTermCompleted.
        Me.InvokeAsync("DownLoadPaymentTerm", New Object(-1) {}, Me.DownLoadPaymentTermOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Dropped silently when no handler is attached.
    ''' </summary>
    Private Sub OnDownLoadPaymentTermOperationCompleted(ByVal arg As Object)
        If (Not (Me.DownLoadPaymentTermCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DownLoadPaymentTermCompleted(Me, New DownLoadPaymentTermCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadPaymentTerm", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpLoadPaymentTerm(ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' Sends the caller's DataSet as the only parameter and returns the DataSet the service
        ' answers with; its contents are decided by the service.
        Dim results() As Object = Me.Invoke("UpLoadPaymentTerm", New Object() {ds})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub UpLoadPaymentTermAsync(ByVal ds As System.Data.DataSet)
        ' Forwards with no user state.
        Me.UpLoadPaymentTermAsync(ds, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpLoadPaymentTermAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' Delegate field shared by every UpLoadPaymentTermAsync call.
        If (Me.UpLoadPaymentTermOperationCompleted Is Nothing) Then
            Me.UpLoadPaymentTermOperationCompleted = AddressOf Me.OnUpLoadPaymentTermOperationCompleted
        End If
        ' Same single-parameter array as the blocking upload.
        Me.InvokeAsync("UpLoadPaymentTerm", New Object() {ds}, Me.UpLoadPaymentTermOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Relays the returned DataSet, error or cancellation to subscribers.
    ''' </summary>
    Private Sub OnUpLoadPaymentTermOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpLoadPaymentTermCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpLoadPaymentTermCompleted(Me, New UpLoadPaymentTermCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadBank", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function DownLoadBank() As System.Data.DataSet
        ' Downloads bank master data with no parameters.
        Dim results() As Object = Me.Invoke("DownLoadBank", New Object(-1) {})
        ' Reference cast; Nothing stays Nothing.
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub DownLoadBankAsync()
        ' Forwards with no user state.
        Me.DownLoadBankAsync(Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub DownLoadBankAsync(ByVal userState As Object)
        ' Lazily creates the shared callback for bank downloads.
        If (Me.DownLoadBankOperationCompleted Is Nothing) Then
            Me.DownLoadBankOperationCompleted = AddressOf Me.OnDownLoadBankOperationCompleted
        End If
        ' Queues the download; completion is reported through DownLoadBankCompleted.
        Me.InvokeAsync("DownLoadBank", New Object(-1) {}, Me.DownLoadBankOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Callback for DownLoadBankAsync, active only when a handler listens.
    ''' </summary>
    Private Sub OnDownLoadBankOperationCompleted(ByVal arg As Object)
        If (Not (Me.DownLoadBankCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DownLoadBankCompleted(Me, New DownLoadBankCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadBank", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpLoadBank(ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' Uploads bank data as a DataSet and returns the service's DataSet answer.
        Dim results() As Object = Me.Invoke("UpLoadBank", New Object() {ds})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub UpLoadBankAsync(ByVal ds As System.Data.DataSet)
        ' Forwards with no user state.
        Me.UpLoadBankAsync(ds, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpLoadBankAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' Callback delegate created once per proxy instance.
        If (Me.UpLoadBankOperationCompleted Is Nothing) Then
            Me.UpLoadBankOperationCompleted = AddressOf Me.OnUpLoadBankOperationCompleted
        End If
        ' Sends the DataSet as the only parameter, matching the blocking call.
        Me.InvokeAsync("UpLoadBank", New Object() {ds}, Me.UpLoadBankOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Relays the upload outcome to UpLoadBankCompleted subscribers.
    ''' </summary>
    Private Sub OnUpLoadBankOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpLoadBankCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpLoadBankCompleted(Me, New UpLoadBankCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadEmployee", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function DownLoadEmployee() As System.Data.DataSet
        ' Downloads employee master data with an empty parameter array.
        Dim results() As Object = Me.Invoke("DownLoadEmployee", New Object(-1) {})
        ' The cast gives Nothing when the service returned no DataSet.
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub DownLoadEmployeeAsync()
        ' Forwards with no user state.
        Me.DownLoadEmployeeAsync(Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub DownLoadEmployeeAsync(ByVal userState As Object)
        ' Shared callback for employee downloads, built on first use.
        If (Me.DownLoadEmployeeOperationCompleted Is Nothing) Then
            Me.DownLoadEmployeeOperationCompleted = AddressOf Me.OnDownLoadEmployeeOperationCompleted
        End If
        ' Returns immediately; the data arrives through DownLoadEmployeeCompleted.
        Me.InvokeAsync("DownLoadEmployee", New Object(-1) {}, Me.DownLoadEmployeeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Without a handler the downloaded DataSet is discarded.
    ''' </summary>
    Private Sub OnDownLoadEmployeeOperationCompleted(ByVal arg As Object)
        If (Not (Me.DownLoadEmployeeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DownLoadEmployeeCompleted(Me, New DownLoadEmployeeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadEmployee", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpLoadEmployee(ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' Uploads employee data and returns the DataSet the service sends back.
        Dim results() As Object = Me.Invoke("UpLoadEmployee", New Object() {ds})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub UpLoadEmployeeAsync(ByVal ds As System.Data.DataSet)
        ' Forwards with no user state.
        Me.UpLoadEmployeeAsync(ds, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpLoadEmployeeAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' Callback delegate reused for every employee upload on this instance.
        If (Me.UpLoadEmployeeOperationCompleted Is Nothing) Then
            Me.UpLoadEmployeeOperationCompleted = AddressOf Me.OnUpLoadEmployeeOperationCompleted
        End If
        ' Parameter array matches the blocking upload.
        Me.InvokeAsync("UpLoadEmployee", New Object() {ds}, Me.UpLoadEmployeeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Relays the employee upload result to subscribers.
    ''' </summary>
    Private Sub OnUpLoadEmployeeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpLoadEmployeeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpLoadEmployeeCompleted(Me, New UpLoadEmployeeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadOtherOutcome", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function DownLoadOtherOutcome() As System.Data.DataSet
        ' Downloads other outcome records with no parameters.
        Dim results() As Object = Me.Invoke("DownLoadOtherOutcome", New Object(-1) {})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub DownLoadOtherOutcomeAsync()
        ' Forwards with no user state.
        Me.DownLoadOtherOutcomeAsync(Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub DownLoadOtherOutcomeAsync(ByVal userState As Object)
        ' Creates the shared callback on the first async download.
        If (Me.DownLoadOtherOutcomeOperationCompleted Is Nothing) Then
            Me.DownLoadOtherOutcomeOperationCompleted = AddressOf Me.OnDownLoadOtherOutcomeOperationCompleted
        End If
        ' Completion is reported through DownLoadOtherOutcomeCompleted.
        Me.InvokeAsync("DownLoadOtherOutcome", New Object(-1) {}, Me.DownLoadOtherOutcomeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises the event only when someone is subscribed.
    ''' </summary>
    Private Sub OnDownLoadOtherOutcomeOperationCompleted(ByVal arg As Object)
        If (Not (Me.DownLoadOtherOutcomeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DownLoadOtherOutcomeCompleted(Me, New DownLoadOtherOutcomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadOtherOutCome", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpLoadOtherOutCome(ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' The operation name differs in letter case from the download counterpart; it must match
        ' the service's operation name exactly, since the attribute's action and the wrapper
        ' element are built from it.
        Dim results() As Object = Me.Invoke("UpLoadOtherOutCome", New Object() {ds})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub UpLoadOtherOutComeAsync(ByVal ds As System.Data.DataSet)
        ' Forwards with no user state.
        Me.UpLoadOtherOutComeAsync(ds, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpLoadOtherOutComeAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' Callback delegate created once and reused.
        If (Me.UpLoadOtherOutComeOperationCompleted Is Nothing) Then
            Me.UpLoadOtherOutComeOperationCompleted = AddressOf Me.OnUpLoadOtherOutComeOperationCompleted
        End If
        ' Uses the same operation name and case as the blocking call.
        Me.InvokeAsync("UpLoadOtherOutCome", New Object() {ds}, Me.UpLoadOtherOutComeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Relays the upload result to UpLoadOtherOutComeCompleted subscribers.
    ''' </summary>
    Private Sub OnUpLoadOtherOutComeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpLoadOtherOutComeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpLoadOtherOutComeCompleted(Me, New UpLoadOtherOutComeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadOtherIncome", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function DownLoadOtherIncome() As System.Data.DataSet
        ' Downloads other income records with no parameters.
        Dim results() As Object = Me.Invoke("DownLoadOtherIncome", New Object(-1) {})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub DownLoadOtherIncomeAsync()
        ' Forwards with no user state.
        Me.DownLoadOtherIncomeAsync(Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub DownLoadOtherIncomeAsync(ByVal userState As Object)
        ' Shared callback for this download, created lazily.
        If (Me.DownLoadOtherIncomeOperationCompleted Is Nothing) Then
            Me.DownLoadOtherIncomeOperationCompleted = AddressOf Me.OnDownLoadOtherIncomeOperationCompleted
        End If
        ' Returns at once; data arrives through DownLoadOtherIncomeCompleted.
        Me.InvokeAsync("DownLoadOtherIncome", New Object(-1) {}, Me.DownLoadOtherIncomeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Skips raising the event when no handler is attached.
    ''' </summary>
    Private Sub OnDownLoadOtherIncomeOperationCompleted(ByVal arg As Object)
        If (Not (Me.DownLoadOtherIncomeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DownLoadOtherIncomeCompleted(Me, New DownLoadOtherIncomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpLoadOtherInCome", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpLoadOtherInCome(ByVal ds As System.Data.DataSet) As System.Data.DataSet
        ' As with UpLoadOtherOutCome, the mixed-case operation name has to stay exactly as the
        ' service names it.
        Dim results() As Object = Me.Invoke("UpLoadOtherInCome", New Object() {ds})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub UpLoadOtherInComeAsync(ByVal ds As System.Data.DataSet)
        ' Forwards with no user state.
        Me.UpLoadOtherInComeAsync(ds, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub UpLoadOtherInComeAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
        ' Callback delegate reused for every call on this instance.
        If (Me.UpLoadOtherInComeOperationCompleted Is Nothing) Then
            Me.UpLoadOtherInComeOperationCompleted = AddressOf Me.OnUpLoadOtherInComeOperationCompleted
        End If
        ' Sends the DataSet as the single parameter.
        Me.InvokeAsync("UpLoadOtherInCome", New Object() {ds}, Me.UpLoadOtherInComeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Relays the upload result, error or cancellation to subscribers.
    ''' </summary>
    Private Sub OnUpLoadOtherInComeOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpLoadOtherInComeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpLoadOtherInComeCompleted(Me, New UpLoadOtherInComeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownLoadPaymentImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function DownLoadPaymentImport() As System.Data.DataSet
        ' Downloads payment import records with an empty parameter array.
        Dim results() As Object = Me.Invoke("DownLoadPaymentImport", New Object(-1) {})
        ' Reference cast; a Nothing element stays Nothing.
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub DownLoadPaymentImportAsync()
        ' Forwards with a Nothing user state.
        Me.DownLoadPaymentImportAsync(Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub DownLoadPaymentImportAsync(ByVal userState As Object)
        ' The callback field is created on the first async download and kept for later calls.
        If (Me.DownLoadPaymentImportOperationCompleted Is Nothing) Then
            Me.DownLoadPaymentImportOperationCompleted = AddressOf Me.OnDownLoadPaymentImportOperationCompleted
        End If
        ' Queues the download; the answer is delivered through the callback stored in the field
        ' above, with userState handed back unchanged.
        Me.InvokeAsync("DownLoadPaymentImport", New Object(-1) {}, Me.DownLoadPaymentImportOperationCompleted, userState)
    End Sub

End Class
End Namespace
