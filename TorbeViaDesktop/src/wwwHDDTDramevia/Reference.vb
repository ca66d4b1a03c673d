' A SOAP client proxy for a service with three operations that upload invoice data, download a
' file by transaction ID, and cancel an invoice. Each operation sends an M_Authen account object
' and a password string alongside its own arguments. Every operation has a blocking form that
' calls Invoke and casts the first output, and Async overloads that start InvokeAsync with a
' callback created on first use; the callback raises the matching completed event only when a
' handler is attached. The constructor reads the endpoint URL from application settings, and Url
' and UseDefaultCredentials share a flag so that default credentials switched on automatically for
' a localhost endpoint are switched off when the URL moves to a remote host.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wwwHDDTDramevia

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Callback for UploadInvoiceAsync, created on its first use and reused after that.
        ''' </summary>
        Private UploadInvoiceOperationCompleted As System.Threading.SendOrPostCallback

        Private DownloadHDOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for CancelInvoiceAsync, built lazily in the same way.
        ''' </summary>
        Private CancelInvoiceOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Stays false only while default credentials were enabled by the constructor for a
        ''' localhost endpoint; the public UseDefaultCredentials setter makes it true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' Goes through the shadowing setter below, and the credential decision that follows
            ' depends on the URL assigned here.
            Me.Url = My.MySettings.Default.TorbeVia_Desktop_wwwHDDTDramevia_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The property setter just marked the flag true, so it has to be cleared here,
                ' after that call.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Remote endpoints are treated as already configured, so later Url changes keep
                ' credentials as they are.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Uses the base property so this automatic change does not mark the flag as
                    ' explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on, Url changes never alter credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event UploadInvoiceCompleted As UploadInvoiceCompletedEventHandler

        Public Event DownloadHDCompleted As DownloadHDCompletedEventHandler

        Public Event CancelInvoiceCompleted As CancelInvoiceCompletedEventHandler

        ''' <summary>
        ''' Wrapped literal style: the request element UploadInvoice holds mUser, Pwd and mData as
        ''' children in that order, named after the parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadInvoice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadInvoice(ByVal mUser As M_Authen, ByVal Pwd As String, ByVal mData As OriginalInvoiceData) As M_ResultDrameviaInvoice
            ' The order mUser, Pwd, mData must follow the method's parameters, because Invoke
            ' pairs them by position.
            Dim results() As Object = Me.Invoke("UploadInvoice", New Object() {mUser, Pwd, mData})
            Return CType(results(0),M_ResultDrameviaInvoice)
        End Function

        Public Overloads Sub UploadInvoiceAsync(ByVal mUser As M_Authen, ByVal Pwd As String, ByVal mData As OriginalInvoiceData)
            ' Uses Nothing as the caller state for this call.
            Me.UploadInvoiceAsync(mUser, Pwd, mData, Nothing)
        End Sub

        Public Overloads Sub UploadInvoiceAsync(ByVal mUser As M_Authen, ByVal Pwd As String, ByVal mData As OriginalInvoiceData, ByVal userState As Object)
            If (Me.UploadInvoiceOperationCompleted Is Nothing) Then
                Me.UploadInvoiceOperationCompleted = AddressOf Me.OnUploadInvoiceOperationCompleted
            End If
            ' Returns immediately; the result arrives through the cached callback and the
            ' UploadInvoiceCompleted event.
            Me.InvokeAsync("UploadInvoice", New Object() {mUser, Pwd, mData}, Me.UploadInvoiceOperationCompleted, userState)
        End Sub

        Private Sub OnUploadInvoiceOperationCompleted(ByVal arg As Object)
            ' Skips the work when no handler is attached to the event.
            If (Not (Me.UploadInvoiceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadInvoiceCompleted(Me, New UploadInvoiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadHD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadHD(ByVal mUser As M_Authen, ByVal TransactionID As String, ByVal Pwd As String) As M_FileHD
            ' The order here is mUser, TransactionID, Pwd, unlike UploadInvoice where Pwd comes
            ' second; each array follows its own method's parameters.
            Dim results() As Object = Me.Invoke("DownloadHD", New Object() {mUser, TransactionID, Pwd})
            Return CType(results(0),M_FileHD)
        End Function

        Public Overloads Sub DownloadHDAsync(ByVal mUser As M_Authen, ByVal TransactionID As String, ByVal Pwd As String)
            Me.DownloadHDAsync(mUser, TransactionID, Pwd, Nothing)
        End Sub

        Public Overloads Sub DownloadHDAsync(ByVal mUser As M_Authen, ByVal TransactionID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.DownloadHDOperationCompleted Is Nothing) Then
                ' Same create-once callback as the other operations.
                Me.DownloadHDOperationCompleted = AddressOf Me.OnDownloadHDOperationCompleted
            End If
            Me.InvokeAsync("DownloadHD", New Object() {mUser, TransactionID, Pwd}, Me.DownloadHDOperationCompleted, userState)
        End Sub

        Private Sub OnDownloadHDOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadHDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are only stored here, and they surface when a handler reads
                ' Result.
                RaiseEvent DownloadHDCompleted(Me, New DownloadHDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' RefDate is a Date, which XmlSerializer writes as an xs:dateTime value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CancelInvoice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelInvoice(ByVal mUser As M_Authen, ByVal Transaction_ID As String, ByVal InvNo As String, ByVal RefDate As Date, ByVal Lydo As String, ByVal Pwd As String) As String
            Dim results() As Object = Me.Invoke("CancelInvoice", New Object() {mUser, Transaction_ID, InvNo, RefDate, Lydo, Pwd})
            ' The service's string reply is returned as is; this proxy gives it no meaning.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub CancelInvoiceAsync(ByVal mUser As M_Authen, ByVal Transaction_ID As String, ByVal InvNo As String, ByVal RefDate As Date, ByVal Lydo As String, ByVal Pwd As String)
            Me.CancelInvoiceAsync(mUser, Transaction_ID, InvNo, RefDate, Lydo, Pwd, Nothing)
        End Sub

        Public Overloads Sub CancelInvoiceAsync(ByVal mUser As M_Authen, ByVal Transaction_ID As String, ByVal InvNo As String, ByVal RefDate As Date, ByVal Lydo As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.CancelInvoiceOperationCompleted Is Nothing) Then
                Me.CancelInvoiceOperationCompleted = AddressOf Me.OnCancelInvoiceOperationCompleted
            End If
            ' Six arguments in signature order; the callback is shared by all CancelInvoiceAsync
            ' calls on this instance.
            Me.InvokeAsync("CancelInvoice", New Object() {mUser, Transaction_ID, InvNo, RefDate, Lydo, Pwd}, Me.CancelInvoiceOperationCompleted, userState)
        End Sub

        Private Sub OnCancelInvoiceOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancelInvoiceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the reply string only through Result on the args.
                RaiseEvent CancelInvoiceCompleted(Me, New CancelInvoiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending async call whose userState is this same object; its completed
            ' event then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Local means host name localhost in any letter case with a port of 1024 or more; default
        ''' ports such as 80 and 443 do not qualify.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal serviceUrl As String) As Boolean
            If ((serviceUrl Is Nothing)  _
                        OrElse (serviceUrl Is String.Empty)) Then
                ' Nothing returns False here instead of reaching the Uri constructor.
                Return false
            End If
            ' Throws UriFormatException for a string that is not an absolute URI.
            Dim wsUri As System.Uri = New System.Uri(serviceUrl)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class M_Authen

        ''' <summary>
        ''' Each field backs one public property; XmlSerializer writes the properties as child
        ''' elements of mUser in every request.
        ''' </summary>
        Private appidField As String

        Private taxcodeField As String

        Private usernameField As String

        Private passwordField As String

        ''' <summary>
        ''' The property is named LinkAPI, so the element is LinkAPI despite the lower-case field
        ''' name.
        ''' </summary>
        Private linkAPIField As String

        ''' <summary>
        ''' Separate from appidField; appid and m_appid serialize as two different elements.
        ''' </summary>
        Private m_appidField As String

        Public Property appid() As String
            Get
                Return Me.appidField
            End Get
            Set
                Me.appidField = value
            End Set
        End Property

        Public Property taxcode() As String
            Get
                Return Me.taxcodeField
            End Get
            Set
                Me.taxcodeField = value
            End Set
        End Property

        Public Property username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property

        ''' <summary>
        ''' Sent inside mUser, while each operation also takes its own Pwd argument as a separate
        ''' element.
        ''' </summary>
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property

        Public Property LinkAPI() As String
            Get
                Return Me.linkAPIField
            End Get
            Set
                Me.linkAPIField = value
            End Set
        End Property

        Public Property m_appid() As String
            Get
                Return Me.m_appidField
            End Get
            Set
                Me.m_appidField = value
            End Set
        End Property
    End Class

End Namespace
