' Declares one public completion event per remote operation on the SOAP client proxy class
' Service, each typed by its own handler delegate. Because the class is partial, these
' declarations merge at compile time with the other parts of Service. Code inside the class can
' raise any of them with RaiseEvent, while callers outside can only subscribe with AddHandler or
' WithEvents and Handles. Raising an event that has no subscriber does nothing, so only handlers
' attached beforehand receive a notification.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceHQ
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' These are instance events, so a handler attached to one Service object is not notified
        ''' by another instance. Keep each subscription on the same object that does the work.
        ''' </summary>
        Public Event GetListCurrencyCompleted As GetListCurrencyCompletedEventHandler
        
        Public Event GetDataDeleteCompleted As GetDataDeleteCompletedEventHandler
        
        Public Event DelDataDeleteCompleted As DelDataDeleteCompletedEventHandler
        
        Public Event IsExistObjectCompleted As IsExistObjectCompletedEventHandler
        
        Public Event IsExistObjectGroupCompleted As IsExistObjectGroupCompletedEventHandler
        
        Public Event getInfoByProductIdCompleted As getInfoByProductIdCompletedEventHandler
        
        ''' <summary>
        ''' From here the events come mostly in DownLoad and UpLoad pairs for each kind of data.
        ''' Each pair is two separate events, so subscribing to one side does not deliver
        ''' notifications for the other.
        ''' </summary>
        Public Event DownLoadObjectGroupCompleted As DownLoadObjectGroupCompletedEventHandler
        
        Public Event UpLoadObjectGroupCompleted As UpLoadObjectGroupCompletedEventHandler
        
        Public Event DownLoadPaymentTermCompleted As DownLoadPaymentTermCompletedEventHandler
        
        Public Event UpLoadPaymentTermCompleted As UpLoadPaymentTermCompletedEventHandler
        
        Public Event DownLoadBankCompleted As DownLoadBankCompletedEventHandler
        
        Public Event UpLoadBankCompleted As UpLoadBankCompletedEventHandler
        
        Public Event DownLoadEmployeeCompleted As DownLoadEmployeeCompletedEventHandler
        
        Public Event UpLoadEmployeeCompleted As UpLoadEmployeeCompletedEventHandler
        
        Public Event DownLoadOtherOutcomeCompleted As DownLoadOtherOutcomeCompletedEventHandler
        
        Public Event UpLoadOtherOutComeCompleted As UpLoadOtherOutComeCompletedEventHandler
        
        Public Event DownLoadOtherIncomeCompleted As DownLoadOtherIncomeCompletedEventHandler
        
        Public Event UpLoadOtherInComeCompleted As UpLoadOtherInComeCompletedEventHandler
        
        Public Event DownLoadPaymentImportCompleted As DownLoadPaymentImportCompletedEventHandler
        
        Public Event UpLoadPaymentImportCompleted As UpLoadPaymentImportCompletedEventHandler
        
        Public Event DownLoadPaymentOrderCompleted As DownLoadPaymentOrderCompletedEventHandler
        
        Public Event UpLoadPaymentOrderCompleted As UpLoadPaymentOrderCompletedEventHandler
        
        Public Event DownLoadCurrencyCompleted As DownLoadCurrencyCompletedEventHandler
        
        Public Event UpLoadCurrencyCompleted As UpLoadCurrencyCompletedEventHandler
        
        Public Event DownLoadDiaDanhCompleted As DownLoadDiaDanhCompletedEventHandler
        
        Public Event UpLoadNationalitesCompleted As UpLoadNationalitesCompletedEventHandler
        
        Public Event UpLoadProvincesCompleted As UpLoadProvincesCompletedEventHandler
        
        Public Event UpLoadDistrictCompleted As UpLoadDistrictCompletedEventHandler
        
        Public Event CheckStoreIDCompleted As CheckStoreIDCompletedEventHandler
        
        Public Event DownLoadProductCompleted As DownLoadProductCompletedEventHandler
        
        Public Event DownLoadObjectCompleted As DownLoadObjectCompletedEventHandler
        
        ''' <summary>
        ''' The Upload events in this group are declared independently of the DownLoad events above.
        ''' A handler must be attached to each one it needs.
        ''' </summary>
        Public Event UploadPurchaseImportCompleted As UploadPurchaseImportCompletedEventHandler
        
        Public Event UploadPurchaseOrderCompleted As UploadPurchaseOrderCompletedEventHandler
        
        Public Event UploadQuoteCompleted As UploadQuoteCompletedEventHandler
        
        Public Event UploadOrderCompleted As UploadOrderCompletedEventHandler
        
        Public Event UploadImportCompleted As UploadImportCompletedEventHandler
        
        Public Event DownloadOrderTransCompleted As DownloadOrderTransCompletedEventHandler
        
        Public Event DownloadImportTransCompleted As DownloadImportTransCompletedEventHandler
        
        ''' <summary>
        ''' The UpdateDownload events are distinct from the Download events before them. A handler
        ''' on DownloadOrderTransCompleted, for example, is not called when
        ''' UpdateDownloadOrderTransCompleted is raised.
        ''' </summary>
        Public Event UpdateDownloadOrderTransCompleted As UpdateDownloadOrderTransCompletedEventHandler
        
        Public Event UpdateDownloadImportTransCompleted As UpdateDownloadImportTransCompletedEventHandler
        
        Public Event UpdateDownloadOrderCompleted As UpdateDownloadOrderCompletedEventHandler
        
        Public Event UpdateDownloadPurchaseImportCompleted As UpdateDownloadPurchaseImportCompletedEventHandler
        
        Public Event UpdateDownloadPurchaseOrderCompleted As UpdateDownloadPurchaseOrderCompletedEventHandler
        
        Public Event UpdateDownloadQuoteCompleted As UpdateDownloadQuoteCompletedEventHandler
        
        Public Event UploadOrderOtherCompleted As UploadOrderOtherCompletedEventHandler
        
        Public Event UploadImportOrtherCompleted As UploadImportOrtherCompletedEventHandler
        
        Public Event UploadObjectCompleted As UploadObjectCompletedEventHandler
        
        Public Event UploadImportReturnCompleted As UploadImportReturnCompletedEventHandler
        
        Public Event UploadOrderReturnCompleted As UploadOrderReturnCompletedEventHandler
        
        ''' <summary>
        ''' To detach a handler from any of these events, pass RemoveHandler the same delegate that
        ''' was attached. If a different delegate is passed, the original handler stays subscribed
        ''' and keeps receiving notifications.
        ''' </summary>
        Public Event DelCurrencyCompleted As DelCurrencyCompletedEventHandler
        
        Public Event DelPurchaseImportCompleted As DelPurchaseImportCompletedEventHandler
        
    End Class
    
End Namespace
