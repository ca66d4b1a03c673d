' Declares the completion-callback types for asynchronous calls in the WebServiceHQ namespace. It
' holds one event-argument class that carries a Boolean outcome, and a long list of delegate
' types, each fixing the handler signature for one particular completion. Every delegate takes the
' raising object as sender and a completion argument as e. Three of them use the base
' AsyncCompletedEventArgs, so their handlers see only Error, Cancelled and UserState, while the
' rest take a dedicated argument type. The argument class stores the raw result array when it is
' built and unpacks it only when Result is read, after a failure check, so a handler must test
' e.Error and e.Cancelled first or be ready for Result to throw.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceHQ
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
    ''' DesignerCategory("code") makes Visual Studio open the file in the code editor rather than on
    ''' a designer surface. The class extends AsyncCompletedEventArgs, so a handler gets the
    ''' inherited Error, Cancelled and UserState alongside the typed Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteOutcomeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the result array exactly as the constructor received it. The reference is kept,
        ''' not a copy, so later changes to the caller's array show through Result. Only element 0
        ''' is ever read. When the call did not fail, the array needs at least one element for
        ''' Result to succeed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly, so callers outside it receive
        ''' instances but cannot build them. The exception, cancelled flag and user state go to the
        ''' base class, which exposes them as Error, Cancelled and UserState. UserState comes back
        ''' unchanged, which lets one handler tell apart several outstanding calls that share it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' MyBase.New has to be the first statement of a VB constructor, so the base state is
            ' set before results is stored. Nothing checks results here: a Nothing or empty array
            ' is accepted and only fails later, when Result is read on a call that did not fail.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Computed on every read, not cached, so each access repeats the failure check and the
        ''' conversion below.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Runs before results is indexed, so a failed or cancelled call surfaces as its
                ' own exception. The base class throws a TargetInvocationException wrapping Error
                ' when Error is set, and an InvalidOperationException when Cancelled is True.
                ' Without this step first, a failure built with an empty or Nothing array would
                ' appear as an IndexOutOfRangeException or NullReferenceException that hides the
                ' real cause.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is converted with VB's CType rules for Object. A boxed True gives
                ' True, a boxed 1 or -3 gives True, 0 gives False, the string "False" gives False,
                ' and Nothing gives False. A string such as "yes" throws InvalidCastException.
                ' With results = {True, 5}, the extra element is ignored and Result is True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each delegate below fixes the handler shape for one completion: a Sub taking an Object
    ''' sender and the named argument type. A method attached with AddHandler and AddressOf, or
    ''' through Handles, must accept those two parameters. Because sender is typed Object, a handler
    ''' casts it before using any member of the raising object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CheckStoreIDCompletedEventHandler(ByVal sender As Object, ByVal e As CheckStoreIDCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers combined onto one event run synchronously, in the order they were added, on
    ''' whatever thread invokes the delegate. If one handler throws, the exception propagates to the
    ''' invoker and the handlers after it in the list do not run.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CommitDownLoadOrderCompletedEventHandler(ByVal sender As Object, ByVal e As CommitDownLoadOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CommitDownLoadPurchaseImportCompletedEventHandler(ByVal sender As Object, ByVal e As CommitDownLoadPurchaseImportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CommitDownLoadPurchaseOrderCompletedEventHandler(ByVal sender As Object, ByVal e As CommitDownLoadPurchaseOrderCompletedEventArgs)
    
    ''' <summary>
    ''' Delegate types stay distinct even when their signatures match. An instance of
    ''' CommitDownLoadQuoteCompletedEventHandler cannot be assigned directly to a variable of
    ''' another handler type here. Only the target method can be shared, by passing AddressOf to
    ''' each type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CommitDownLoadQuoteCompletedEventHandler(ByVal sender As Object, ByVal e As CommitDownLoadQuoteCompletedEventArgs)
    
    ''' <summary>
    ''' This delegate and the two after it take the base AsyncCompletedEventArgs, so their handlers
    ''' get no Result at all. Success is judged only by e.Error being Nothing and e.Cancelled being
    ''' False, and e.UserState is the one value carried through. Because the parameter type is the
    ''' same for all three, one handler method can serve all of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ConvertPDF2HTMLCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ConvertPDF2IMAGECompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ConvertPDF2TEXTCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' For the Count handlers, and most of the delegates below, what e exposes is defined entirely
    ''' by its named argument type. The delegate only guarantees that e arrives as that type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CountDownLoadAllCompletedEventHandler(ByVal sender As Object, ByVal e As CountDownLoadAllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CountPriceLevelCompletedEventHandler(ByVal sender As Object, ByVal e As CountPriceLevelCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CountProductCompletedEventHandler(ByVal sender As Object, ByVal e As CountProductCompletedEventArgs)
    
    ''' <summary>
    ''' A handler's own name need not match the delegate's. Any compatible Sub, for example Sub
    ''' OnList(sender As Object, e As DanhSachPhieu_HQCompletedEventArgs), can be passed with
    ''' AddressOf.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DanhSachPhieu_HQCompletedEventHandler(ByVal sender As Object, ByVal e As DanhSachPhieu_HQCompletedEventArgs)
    
    ''' <summary>
    ''' To stop receiving a completion, RemoveHandler must be given a delegate for the same target
    ''' object and method as the one added. Removing a handler that was never added does nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelCurrencyCompletedEventHandler(ByVal sender As Object, ByVal e As DelCurrencyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelDataDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As DelDataDeleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelImportCompletedEventHandler(ByVal sender As Object, ByVal e As DelImportCompletedEventArgs)
    
    ''' <summary>
    ''' Orther in this name, and in UploadImportOrther further down, is part of the identifier and
    ''' must be written exactly so wherever the type is named. DelOrderOther and UploadOrderOther
    ''' use Other instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelImportOrtherCompletedEventHandler(ByVal sender As Object, ByVal e As DelImportOrtherCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelImportReturnCompletedEventHandler(ByVal sender As Object, ByVal e As DelImportReturnCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelObjectCompletedEventHandler(ByVal sender As Object, ByVal e As DelObjectCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelOrderCompletedEventHandler(ByVal sender As Object, ByVal e As DelOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelOrderOtherCompletedEventHandler(ByVal sender As Object, ByVal e As DelOrderOtherCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelOrderReturnCompletedEventHandler(ByVal sender As Object, ByVal e As DelOrderReturnCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelPurchaseImportCompletedEventHandler(ByVal sender As Object, ByVal e As DelPurchaseImportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelPurchaseOrderCompletedEventHandler(ByVal sender As Object, ByVal e As DelPurchaseOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelQuoteCompletedEventHandler(ByVal sender As Object, ByVal e As DelQuoteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DelTransCurCompletedEventHandler(ByVal sender As Object, ByVal e As DelTransCurCompletedEventArgs)
    
    ''' <summary>
    ''' DeleteIncome and DeleteOutcome use the Delete prefix, while the entries above use Del. The
    ''' two spellings are separate identifiers, so a search for one does not find the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DeleteIncomeCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteIncomeCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers of this type receive the DeleteOutcomeCompletedEventArgs declared at the top of
    ''' this namespace. For them, e.Result yields the Boolean converted from element 0 of its
    ''' results array, and reading it throws when e.Error is set or e.Cancelled is True. Checking
    ''' e.Error Is Nothing AndAlso Not e.Cancelled before reading e.Result avoids that throw.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DeleteOutcomeCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteOutcomeCompletedEventArgs)
    
    ''' <summary>
    ''' Because sender is typed Object, one handler method can serve several raising instances. It
    ''' tells them apart with TypeOf sender Is ... or by comparing sender with a stored reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadBankCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadBankCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadBranchProductCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadBranchProductCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadCurrencyCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadCurrencyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadDiaDanhCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadDiaDanhCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadEmployeeCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadEmployeeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadGroupProductCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadGroupProductCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadImportCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadImportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadObjectCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadObjectCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadObjectGroupCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadObjectGroupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadOrderCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadOrderReturnCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadOrderReturnCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadOtherIncomeCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadOtherIncomeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadOtherOutcomeCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadOtherOutcomeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadPaymentImportCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadPaymentImportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadPaymentOrderCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadPaymentOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadPaymentTermCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadPaymentTermCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadPriceLevelIndexCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadPriceLevelIndexCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadProductCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadProductCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadProductIndexCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadProductIndexCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadPurchaseImportCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadPurchaseImportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadPurchaseOrderCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadPurchaseOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownLoadQuoteCompletedEventHandler(ByVal sender As Object, ByVal e As DownLoadQuoteCompletedEventArgs)
    
    ''' <summary>
    ''' VB identifiers are case-insensitive, so the DownLoad and Download spellings in this list do
    ''' not keep names apart. DownloadImportTrans stays distinct from DownLoadImport only through
    ''' its Trans suffix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownloadImportTransCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadImportTransCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DownloadOrderTransCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadOrderTransCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetDataDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As GetDataDeleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetListCurrencyCompletedEventHandler(ByVal sender As Object, ByVal e As GetListCurrencyCompletedEventArgs)
    
    ''' <summary>
    ''' Renaming any delegate here requires updating every event, field and parameter declared with
    ''' its type, since they refer to it by name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub IsExistObjectCompletedEventHandler(ByVal sender As Object, ByVal e As IsExistObjectCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub IsExistObjectGroupCompletedEventHandler(ByVal sender As Object, ByVal e As IsExistObjectGroupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ResetIndexPriceLevelCompletedEventHandler(ByVal sender As Object, ByVal e As ResetIndexPriceLevelCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ResetIndexProductCompletedEventHandler(ByVal sender As Object, ByVal e As ResetIndexProductCompletedEventArgs)
    
    ''' <summary>
    ''' A new delegate named UploadBankCompletedEventHandler would clash with this
    ''' UpLoadBankCompletedEventHandler, since VB compares names without regard to case. The same
    ''' holds for every UpLoad and Upload pair in this list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadBankCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadBankCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadCurrencyCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadCurrencyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadDistrictCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadDistrictCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadEmployeeCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadEmployeeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadNationalitesCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadNationalitesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadObjectGroupCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadObjectGroupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadOtherInComeCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadOtherInComeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadOtherOutComeCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadOtherOutComeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadPaymentImportCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadPaymentImportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadPaymentOrderCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadPaymentOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadPaymentTermCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadPaymentTermCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpLoadProvincesCompletedEventHandler(ByVal sender As Object, ByVal e As UpLoadProvincesCompletedEventArgs)
    
    ''' <summary>
    ''' If the raising code invokes this delegate, or any of the other Update delegates, off the UI
    ''' thread, a handler that touches Windows Forms controls has to go through Control.Invoke or
    ''' BeginInvoke.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateDownloadImportCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDownloadImportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateDownloadImportTransCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDownloadImportTransCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateDownloadOrderCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDownloadOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateDownloadOrderReturnCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDownloadOrderReturnCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateDownloadOrderTransCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDownloadOrderTransCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateDownloadPriceLevelCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDownloadPriceLevelCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateDownloadPurchaseImportCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDownloadPurchaseImportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateDownloadPurchaseOrderCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDownloadPurchaseOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateDownloadQuoteCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDownloadQuoteCompletedEventArgs)
    
    ''' <summary>
    ''' Begin here is part of the operation name, not the Begin/End asynchronous pattern. The type
    ''' is an ordinary completion handler with the same sender and e shape as the rest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadBankBeginCompletedEventHandler(ByVal sender As Object, ByVal e As UploadBankBeginCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadBeginObjectDebtCompletedEventHandler(ByVal sender As Object, ByVal e As UploadBeginObjectDebtCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadBranchProductCompletedEventHandler(ByVal sender As Object, ByVal e As UploadBranchProductCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadCurrencyBeginCompletedEventHandler(ByVal sender As Object, ByVal e As UploadCurrencyBeginCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadGroupProductCompletedEventHandler(ByVal sender As Object, ByVal e As UploadGroupProductCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadImportCompletedEventHandler(ByVal sender As Object, ByVal e As UploadImportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadImportOrtherCompletedEventHandler(ByVal sender As Object, ByVal e As UploadImportOrtherCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadImportReturnCompletedEventHandler(ByVal sender As Object, ByVal e As UploadImportReturnCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadIncomeCompletedEventHandler(ByVal sender As Object, ByVal e As UploadIncomeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadLevelPriceCompletedEventHandler(ByVal sender As Object, ByVal e As UploadLevelPriceCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadObjectCompletedEventHandler(ByVal sender As Object, ByVal e As UploadObjectCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadOrderCompletedEventHandler(ByVal sender As Object, ByVal e As UploadOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadOrderOtherCompletedEventHandler(ByVal sender As Object, ByVal e As UploadOrderOtherCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadOrderReturnCompletedEventHandler(ByVal sender As Object, ByVal e As UploadOrderReturnCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadOutComeCompletedEventHandler(ByVal sender As Object, ByVal e As UploadOutComeCompletedEventArgs)
    
    ''' <summary>
    ''' UploadProduct2, UploadProductBegin and UploadProduct are three separate delegate types, each
    ''' naming its own argument class. A handler written for one e type is therefore tied to that
    ''' completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadProduct2CompletedEventHandler(ByVal sender As Object, ByVal e As UploadProduct2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadProductBeginCompletedEventHandler(ByVal sender As Object, ByVal e As UploadProductBeginCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadProductCompletedEventHandler(ByVal sender As Object, ByVal e As UploadProductCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadPurchaseImportCompletedEventHandler(ByVal sender As Object, ByVal e As UploadPurchaseImportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadPurchaseOrderCompletedEventHandler(ByVal sender As Object, ByVal e As UploadPurchaseOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadQuoteCompletedEventHandler(ByVal sender As Object, ByVal e As UploadQuoteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadSubUnitProductCompletedEventHandler(ByVal sender As Object, ByVal e As UploadSubUnitProductCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UploadTransCurCompletedEventHandler(ByVal sender As Object, ByVal e As UploadTransCurCompletedEventArgs)
    
    ''' <summary>
    ''' The lowercase get prefix is only spelling. VB treats GetAllRecordCompletedEventHandler as
    ''' the same name, so a second declaration that differs only in case would not compile.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub getAllRecordCompletedEventHandler(ByVal sender As Object, ByVal e As getAllRecordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub getInfoByProductIdCompletedEventHandler(ByVal sender As Object, ByVal e As getInfoByProductIdCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub getInfoOrderCompletedEventHandler(ByVal sender As Object, ByVal e As getInfoOrderCompletedEventArgs)
    
    ''' <summary>
    ''' Like every entry above, this delegate carries no logic of its own. A handler learns about
    ''' the completed call only through e, and sender is its only link back to the object that
    ''' raised it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub getPathServerCompletedEventHandler(ByVal sender As Object, ByVal e As getPathServerCompletedEventArgs)
    
End Namespace
