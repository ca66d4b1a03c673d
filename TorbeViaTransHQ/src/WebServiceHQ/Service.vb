' Client-side SOAP proxy for a web service bound as ServiceSoap in the tempuri.org namespace; the
' Service class inherits SoapHttpClientProtocol, so HTTP transport and SOAP message handling come
' from that base class. For each remote operation name it keeps one private SendOrPostCallback
' field and one public Completed event, covering PDF conversion, upload, download, count,
' reset-index and delete operations. The constructor takes the endpoint from application settings.
' The Url and UseDefaultCredentials properties shadow the base members so that default credentials
' follow the endpoint. Default credentials are switched on when IsLocalFileSystemWebService
' returns True for the endpoint, and switched off when the URL moves to one that fails that test,
' unless a caller has already set UseDefaultCredentials explicitly.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceHQ
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' SendOrPostCallback is the delegate type the .NET event-based asynchronous pattern uses
        ''' to hand a finished call back to the caller's synchronization context. Each field in this
        ''' block is named after one operation and plays the same role for that operation, holding
        ''' Nothing until something assigns it.
        ''' </summary>
        Private getPathServerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three PDF conversion operations each have a separate callback slot, so completing
        ''' one never touches the delegate held for another.
        ''' </summary>
        Private ConvertPDF2TEXTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertPDF2IMAGEOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertPDF2HTMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadBeginObjectDebtOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadCurrencyBeginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadBankBeginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The product reset, count and index-download slots here are repeated further down for
        ''' price levels with the same naming.
        ''' </summary>
        Private ResetIndexProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CountProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadProductIndexOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadOrderReturnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadOrderReturnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ResetIndexPriceLevelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CountPriceLevelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadPriceLevelIndexOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadPriceLevelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListCurrencyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDataDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelDataDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsExistObjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsExistObjectGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getInfoByProductIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadObjectGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadObjectGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadPaymentTermOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadPaymentTermOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadBankOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadBankOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadEmployeeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadEmployeeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadOtherOutcomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadOtherOutComeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadOtherIncomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadOtherInComeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadPaymentImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadPaymentImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadPaymentOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadPaymentOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadCurrencyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadCurrencyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadDiaDanhOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadNationalitesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadProvincesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpLoadDistrictOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' These slots follow the same one-field-per-operation rule; the order in this block does
        ''' not affect behavior.
        ''' </summary>
        Private CheckStoreIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadObjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadPurchaseImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadPurchaseOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadQuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadOrderTransOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadImportTransOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadOrderTransOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadImportTransOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadPurchaseImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadPurchaseOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDownloadQuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadOrderOtherOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadImportOrtherOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadObjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadImportReturnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadOrderReturnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelCurrencyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelPurchaseImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelPurchaseOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelQuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadTransCurOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelTransCurOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelOrderOtherOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelImportOrtherOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelObjectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelImportReturnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DelOrderReturnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadProductBeginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadBranchProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadGroupProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadBranchProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadGroupProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadProduct2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadSubUnitProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadLevelPriceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getAllRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DanhSachPhieu_HQOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadIncomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadOutComeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getInfoOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CountDownLoadAllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadPurchaseOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadPurchaseImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadQuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CommitDownLoadQuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CommitDownLoadOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CommitDownLoadPurchaseOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CommitDownLoadPurchaseImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteIncomeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteOutcomeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether a caller, rather than the constructor, decided the credential setting;
        ''' the Url setter checks it and leaves UseDefaultCredentials alone when it is True. It
        ''' starts at the Boolean default False, and the Url setter sees that value during the
        ''' constructor's own assignment.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning Me.Url runs the shadowing setter below while the flag still holds False.
            ' The reset branch therefore depends only on whether the base's initial URL and the
            ' settings URL pass IsLocalFileSystemWebService.
            Me.Url = My.MySettings.Default.TorbeVia_TransHQ_WebServiceHQ_Service
            ' Example: if IsLocalFileSystemWebService returns True for the settings URL, the
            ' object ends with UseDefaultCredentials True and the flag False, so a later move to a
            ' non-local URL clears the credentials. Any other URL leaves UseDefaultCredentials at
            ' the base value and marks the flag True, which shields it from the Url setter.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This line must follow the one above. That assignment goes through the shadowing
                ' UseDefaultCredentials setter, which sets the flag to True; this line resets it
                ' to False so the credential choice still counts as automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides: code that holds the object through a SoapHttpClientProtocol
        ''' reference reaches the base Url directly and skips the credential adjustment here.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold to clear credentials: the current URL passes
                ' IsLocalFileSystemWebService, nobody set UseDefaultCredentials explicitly, and
                ' the new value fails the test. Trace: built with a local URL (credentials True,
                ' flag False), then Url set to a non-local address, so credentials become False
                ' before the URL changes. A local-to-local move, or any move after an explicit
                ' assignment, leaves credentials untouched.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes through MyBase rather than Me so the change is not counted as an
                    ' explicit choice and the flag stays False. Nothing here turns credentials
                    ' back on if the URL later returns to a local one.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The URL is stored only after the check, because the check above needs the old
                ' value still in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also Shadows, so only assignments made through a Service-typed reference mark the flag.
        ''' An assignment through a base-typed reference changes the credentials but does not
        ''' protect them from the Url setter.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Outside the constructor this class never sets the flag back to False. Any
                ' explicit assignment, even of the value already in effect, therefore disables the
                ' automatic reset in the Url setter for the rest of the object's life.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each public event pairs with the callback field of the same operation name, and its
        ''' handler delegate type carries the event's name plus EventHandler. Subscribers attach
        ''' with AddHandler or a WithEvents field and a Handles clause.
        ''' </summary>
        Public Event getPathServerCompleted As getPathServerCompletedEventHandler
        
        ''' <summary>
        ''' Each conversion operation has its own event, so a handler attached to one of the three
        ''' is not called for the other two.
        ''' </summary>
        Public Event ConvertPDF2TEXTCompleted As ConvertPDF2TEXTCompletedEventHandler
        
        Public Event ConvertPDF2IMAGECompleted As ConvertPDF2IMAGECompletedEventHandler
        
        Public Event ConvertPDF2HTMLCompleted As ConvertPDF2HTMLCompletedEventHandler
        
        Public Event UploadBeginObjectDebtCompleted As UploadBeginObjectDebtCompletedEventHandler
        
        Public Event UploadCurrencyBeginCompleted As UploadCurrencyBeginCompletedEventHandler
        
        Public Event UploadBankBeginCompleted As UploadBankBeginCompletedEventHandler
        
        ''' <summary>
        ''' The product reset, count and index-download events are separate, so a subscriber needing
        ''' all three must attach to each one.
        ''' </summary>
        Public Event ResetIndexProductCompleted As ResetIndexProductCompletedEventHandler
        
        Public Event CountProductCompleted As CountProductCompletedEventHandler
        
        Public Event DownLoadProductIndexCompleted As DownLoadProductIndexCompletedEventHandler
        
        Public Event DownLoadOrderReturnCompleted As DownLoadOrderReturnCompletedEventHandler
        
        Public Event UpdateDownloadOrderReturnCompleted As UpdateDownloadOrderReturnCompletedEventHandler
        
        Public Event DownLoadImportCompleted As DownLoadImportCompletedEventHandler
        
        Public Event UpdateDownloadImportCompleted As UpdateDownloadImportCompletedEventHandler
        
        ''' <summary>
        ''' These price-level events mirror the product reset, count and index-download events
        ''' above, adding an UpdateDownload event at the end.
        ''' </summary>
        Public Event ResetIndexPriceLevelCompleted As ResetIndexPriceLevelCompletedEventHandler
        
        Public Event CountPriceLevelCompleted As CountPriceLevelCompletedEventHandler
        
        Public Event DownLoadPriceLevelIndexCompleted As DownLoadPriceLevelIndexCompletedEventHandler
        
        ''' <summary>
        ''' Completes the event list; like every event above, it has a matching callback field in
        ''' the field block.
        ''' </summary>
        Public Event UpdateDownloadPriceLevelCompleted As UpdateDownloadPriceLevelCompletedEventHandler
        
    End Class
    
End Namespace
