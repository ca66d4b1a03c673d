' Part of a SOAP client proxy whose methods each call one remote web operation by name, either
' blocking or asynchronously. A synchronous method passes its arguments as an object array to
' Invoke and casts the first element of the returned array to its result type. Each asynchronous
' pair routes the short overload into the one taking a user state, which lazily stores a callback
' delegate in a field and hands it to InvokeAsync. When the call finishes, the matching private
' callback turns the base class's InvokeCompletedEventArgs into a completion event, raised only if
' a handler is attached. Operations with no return value report only error, cancellation and user
' state.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceHQ
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion events for the service's other operations, each typed by its own handler
        ''' delegate; for every event VB creates a hidden backing field named with an Event suffix,
        ''' which is the field the callbacks below compare with Nothing.
        ''' </summary>
        Public Event DelPurchaseOrderCompleted As DelPurchaseOrderCompletedEventHandler
        
        Public Event DelQuoteCompleted As DelQuoteCompletedEventHandler
        
        Public Event DelOrderCompleted As DelOrderCompletedEventHandler
        
        Public Event DelImportCompleted As DelImportCompletedEventHandler
        
        Public Event UploadTransCurCompleted As UploadTransCurCompletedEventHandler
        
        Public Event DelTransCurCompleted As DelTransCurCompletedEventHandler
        
        Public Event DelOrderOtherCompleted As DelOrderOtherCompletedEventHandler
        
        Public Event DelImportOrtherCompleted As DelImportOrtherCompletedEventHandler
        
        Public Event DelObjectCompleted As DelObjectCompletedEventHandler
        
        Public Event DelImportReturnCompleted As DelImportReturnCompletedEventHandler
        
        Public Event DelOrderReturnCompleted As DelOrderReturnCompletedEventHandler
        
        Public Event UploadProductBeginCompleted As UploadProductBeginCompletedEventHandler
        
        Public Event DownLoadBranchProductCompleted As DownLoadBranchProductCompletedEventHandler
        
        Public Event DownLoadGroupProductCompleted As DownLoadGroupProductCompletedEventHandler
        
        Public Event UploadBranchProductCompleted As UploadBranchProductCompletedEventHandler
        
        Public Event UploadGroupProductCompleted As UploadGroupProductCompletedEventHandler
        
        Public Event UploadProductCompleted As UploadProductCompletedEventHandler
        
        Public Event UploadProduct2Completed As UploadProduct2CompletedEventHandler
        
        Public Event UploadSubUnitProductCompleted As UploadSubUnitProductCompletedEventHandler
        
        Public Event UploadLevelPriceCompleted As UploadLevelPriceCompletedEventHandler
        
        Public Event getAllRecordCompleted As getAllRecordCompletedEventHandler
        
        Public Event DanhSachPhieu_HQCompleted As DanhSachPhieu_HQCompletedEventHandler
        
        Public Event UploadIncomeCompleted As UploadIncomeCompletedEventHandler
        
        Public Event UploadOutComeCompleted As UploadOutComeCompletedEventHandler
        
        Public Event DownLoadOrderCompleted As DownLoadOrderCompletedEventHandler
        
        Public Event getInfoOrderCompleted As getInfoOrderCompletedEventHandler
        
        Public Event CountDownLoadAllCompleted As CountDownLoadAllCompletedEventHandler
        
        Public Event DownLoadPurchaseOrderCompleted As DownLoadPurchaseOrderCompletedEventHandler
        
        ''' <summary>
        ''' The SOAPAction string and the request and response namespaces must match what the server
        ''' expects; Literal with Wrapped puts parameters and result inside an element named after
        ''' the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getPathServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPathServer() As String
            ' New Object(-1) {} has upper bound -1 and so zero elements, matching an operation
            ' that takes no parameters.
            Dim results() As Object = Me.Invoke("getPathServer", New Object(-1) {})
            ' Invoke returns the return value as element 0; if the response carries no value,
            ' CType of Nothing to String yields Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getPathServerAsync()
            ' The user state is Nothing here, so the completion event carries no caller-supplied
            ' object.
            Me.getPathServerAsync(Nothing)
        End Sub
        
        Public Overloads Sub getPathServerAsync(ByVal userState As Object)
            ' The delegate is created on the first async call and reused by every later one.
            If (Me.getPathServerOperationCompleted Is Nothing) Then
                Me.getPathServerOperationCompleted = AddressOf Me.OngetPathServerOperationCompleted
            End If
            ' InvokeAsync returns without waiting; the result arrives later through
            ' OngetPathServerOperationCompleted.
            Me.InvokeAsync("getPathServer", New Object(-1) {}, Me.getPathServerOperationCompleted, userState)
        End Sub
        
        Private Sub OngetPathServerOperationCompleted(ByVal arg As Object)
            ' The hidden backing field is Nothing while no handler is attached, so with no
            ' subscriber the result, and any error, is silently dropped.
            If (Not (Me.getPathServerCompletedEvent) Is Nothing) Then
                ' The parameter is typed Object to fit the callback delegate; InvokeAsync supplies
                ' an InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is passed on, so reading the string out of it is left to
                ' getPathServerCompletedEventArgs.
                RaiseEvent getPathServerCompleted(Me, New getPathServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConvertPDF2TEXT", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ConvertPDF2TEXT()
            ' The returned array is ignored because this operation has no result; a SOAP fault
            ' still surfaces as an exception here.
            Me.Invoke("ConvertPDF2TEXT", New Object(-1) {})
        End Sub
        
        Public Overloads Sub ConvertPDF2TEXTAsync()
            Me.ConvertPDF2TEXTAsync(Nothing)
        End Sub
        
        Public Overloads Sub ConvertPDF2TEXTAsync(ByVal userState As Object)
            If (Me.ConvertPDF2TEXTOperationCompleted Is Nothing) Then
                Me.ConvertPDF2TEXTOperationCompleted = AddressOf Me.OnConvertPDF2TEXTOperationCompleted
            End If
            ' Same lazy-delegate pattern as getPathServerAsync, with an empty argument array.
            Me.InvokeAsync("ConvertPDF2TEXT", New Object(-1) {}, Me.ConvertPDF2TEXTOperationCompleted, userState)
        End Sub
        
        Private Sub OnConvertPDF2TEXTOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConvertPDF2TEXTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' AsyncCompletedEventArgs is used because there is no result to carry, only error,
                ' cancellation and user state.
                RaiseEvent ConvertPDF2TEXTCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConvertPDF2IMAGE", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ConvertPDF2IMAGE()
            ' No parameters and no result; only a fault or transport error reaches the caller.
            Me.Invoke("ConvertPDF2IMAGE", New Object(-1) {})
        End Sub
        
        Public Overloads Sub ConvertPDF2IMAGEAsync()
            Me.ConvertPDF2IMAGEAsync(Nothing)
        End Sub
        
        Public Overloads Sub ConvertPDF2IMAGEAsync(ByVal userState As Object)
            If (Me.ConvertPDF2IMAGEOperationCompleted Is Nothing) Then
                Me.ConvertPDF2IMAGEOperationCompleted = AddressOf Me.OnConvertPDF2IMAGEOperationCompleted
            End If
            Me.InvokeAsync("ConvertPDF2IMAGE", New Object(-1) {}, Me.ConvertPDF2IMAGEOperationCompleted, userState)
        End Sub
        
        Private Sub OnConvertPDF2IMAGEOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConvertPDF2IMAGECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers check Error and Cancelled to learn whether the conversion call
                ' succeeded, since there is no result value.
                RaiseEvent ConvertPDF2IMAGECompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConvertPDF2HTML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ConvertPDF2HTML()
            ' Same shape as ConvertPDF2TEXT and ConvertPDF2IMAGE; only the operation name differs.
            Me.Invoke("ConvertPDF2HTML", New Object(-1) {})
        End Sub
        
        Public Overloads Sub ConvertPDF2HTMLAsync()
            Me.ConvertPDF2HTMLAsync(Nothing)
        End Sub
        
        Public Overloads Sub ConvertPDF2HTMLAsync(ByVal userState As Object)
            If (Me.ConvertPDF2HTMLOperationCompleted Is Nothing) Then
                Me.ConvertPDF2HTMLOperationCompleted = AddressOf Me.OnConvertPDF2HTMLOperationCompleted
            End If
            Me.InvokeAsync("ConvertPDF2HTML", New Object(-1) {}, Me.ConvertPDF2HTMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnConvertPDF2HTMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConvertPDF2HTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive only completion status, identical in form to the other two
                ' conversion events.
                RaiseEvent ConvertPDF2HTMLCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadBeginObjectDebt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadBeginObjectDebt(ByVal ds As System.Data.DataSet, ByVal storeID As String) As Boolean
            ' Invoke matches array positions to the operation's declared parameters, so ds must
            ' stay first and storeID second; the DataSet is serialized as XML in the request body.
            Dim results() As Object = Me.Invoke("UploadBeginObjectDebt", New Object() {ds, storeID})
            ' Element 0 is the operation's Boolean reply; CType converts it, and a missing value
            ' would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UploadBeginObjectDebtAsync(ByVal ds As System.Data.DataSet, ByVal storeID As String)
            ' Forwards with Nothing as the user state.
            Me.UploadBeginObjectDebtAsync(ds, storeID, Nothing)
        End Sub
        
        Public Overloads Sub UploadBeginObjectDebtAsync(ByVal ds As System.Data.DataSet, ByVal storeID As String, ByVal userState As Object)
            If (Me.UploadBeginObjectDebtOperationCompleted Is Nothing) Then
                Me.UploadBeginObjectDebtOperationCompleted = AddressOf Me.OnUploadBeginObjectDebtOperationCompleted
            End If
            ' A fresh argument array is built per call, in the same order as the synchronous
            ' method.
            Me.InvokeAsync("UploadBeginObjectDebt", New Object() {ds, storeID}, Me.UploadBeginObjectDebtOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadBeginObjectDebtOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadBeginObjectDebtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed whole; UploadBeginObjectDebtCompletedEventArgs is responsible
                ' for exposing the Boolean inside it, and reading it when Error is set or the call
                ' was cancelled depends on that type.
                RaiseEvent UploadBeginObjectDebtCompleted(Me, New UploadBeginObjectDebtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
