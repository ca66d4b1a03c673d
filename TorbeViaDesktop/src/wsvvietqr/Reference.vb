' A SOAP client proxy for a service with two operations: one takes bank account, amount and text
' arguments and returns a result holding QR code data, and one lists banks. Alongside it are the
' XML-serializable classes those operations return. Each operation has a blocking method that
' calls Invoke and casts output element 0, plus Async overloads that start InvokeAsync with a
' callback created on first use. That callback wraps the outputs in a completed-event-args object
' and raises the matching event only if a handler is attached. The endpoint comes from application
' settings, and a flag shared by Url and UseDefaultCredentials lets a move away from a localhost
' endpoint turn off default credentials that were only switched on automatically.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsvvietqr

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Created on the first GenarateVietQRAsync call and reused afterwards; InvokeAsync posts
        ''' back to it when the call finishes.
        ''' </summary>
        Private GenarateVietQROperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Lazily created, reused callback for ListBanksAsync.
        ''' </summary>
        Private ListBanksOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while UseDefaultCredentials holds the value the constructor chose for a
        ''' localhost endpoint; any assignment through the UseDefaultCredentials property sets it
        ''' true, which stops the Url setter from changing credentials later.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' Assigned through the shadowing Url setter below, so its credential check runs here
            ' as well.
            Me.Url = My.MySettings.Default.TorbeVia_Desktop_wsvvietqr_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The UseDefaultCredentials setter on the line above has just set the flag true,
                ' so it must be cleared after it; in the reverse order the flag would stay true
                ' and the Url setter would never undo this automatic choice.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint counts as explicitly configured, so later Url changes leave
                ' credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that a move from a localhost endpoint to a remote one can undo
        ''' automatically enabled default credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays false.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base property only to record that the caller chose the value.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised from OnGenarateVietQROperationCompleted after an async call ends; with no handler
        ''' attached, the outcome is dropped.
        ''' </summary>
        Public Event GenarateVietQRCompleted As GenarateVietQRCompletedEventHandler

        Public Event ListBanksCompleted As ListBanksCompletedEventHandler

        ''' <summary>
        ''' Document/literal wrapped: the arguments become child elements of a GenarateVietQR
        ''' request element in the tempuri.org namespace, named and ordered as the parameters, and
        ''' the SOAPAction header carries the given URI.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GenarateVietQR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenarateVietQR(ByVal acqId As Long, ByVal accountNo As String, ByVal accountName As String, ByVal amount As Double, ByVal addInfo As String, ByVal template As String) As M_KQVietCode
            ' Invoke blocks until the response arrives and throws on SOAP faults or transport
            ' errors; the array order must match the method's parameters, because Invoke pairs
            ' them by position.
            Dim results() As Object = Me.Invoke("GenarateVietQR", New Object() {acqId, accountNo, accountName, amount, addInfo, template})
            ' There are no out parameters, so element 0, the return value, is the only output.
            Return CType(results(0),M_KQVietCode)
        End Function

        Public Overloads Sub GenarateVietQRAsync(ByVal acqId As Long, ByVal accountNo As String, ByVal accountName As String, ByVal amount As Double, ByVal addInfo As String, ByVal template As String)
            ' Passes Nothing as userState, so handlers see UserState as Nothing for this call.
            Me.GenarateVietQRAsync(acqId, accountNo, accountName, amount, addInfo, template, Nothing)
        End Sub

        Public Overloads Sub GenarateVietQRAsync(ByVal acqId As Long, ByVal accountNo As String, ByVal accountName As String, ByVal amount As Double, ByVal addInfo As String, ByVal template As String, ByVal userState As Object)
            ' The delegate is built once and reused for every later async call on this instance.
            If (Me.GenarateVietQROperationCompleted Is Nothing) Then
                Me.GenarateVietQROperationCompleted = AddressOf Me.OnGenarateVietQROperationCompleted
            End If
            ' Returns at once; the callback runs when the call completes, posted through the
            ' AsyncOperation InvokeAsync creates, which in a UI application is the thread that
            ' started the call.
            Me.InvokeAsync("GenarateVietQR", New Object() {acqId, accountNo, accountName, amount, addInfo, template}, Me.GenarateVietQROperationCompleted, userState)
        End Sub

        Private Sub OnGenarateVietQROperationCompleted(ByVal arg As Object)
            ' GenarateVietQRCompletedEvent is the hidden delegate field VB generates for the
            ' event; checking it skips building the args when no handler is attached.
            If (Not (Me.GenarateVietQRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unread, so any fault
                ' surfaces only when a handler reads Result.
                RaiseEvent GenarateVietQRCompleted(Me, New GenarateVietQRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ListBanks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListBanks() As M_DataBank()
            ' New Object(-1) {} is an empty array because the operation takes no parameters.
            Dim results() As Object = Me.Invoke("ListBanks", New Object(-1) {})
            ' The whole bank list arrives as one return value; CType on a Nothing element gives
            ' Nothing rather than an empty array.
            Return CType(results(0),M_DataBank())
        End Function

        Public Overloads Sub ListBanksAsync()
            ' Delegates with a Nothing userState.
            Me.ListBanksAsync(Nothing)
        End Sub

        Public Overloads Sub ListBanksAsync(ByVal userState As Object)
            If (Me.ListBanksOperationCompleted Is Nothing) Then
                ' Created once, like the GenarateVietQR callback.
                Me.ListBanksOperationCompleted = AddressOf Me.OnListBanksOperationCompleted
            End If
            ' Same empty argument array as the blocking ListBanks.
            Me.InvokeAsync("ListBanks", New Object(-1) {}, Me.ListBanksOperationCompleted, userState)
        End Sub

        Private Sub OnListBanksOperationCompleted(ByVal arg As Object)
            ' No handler means no args object and no event.
            If (Not (Me.ListBanksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListBanksCompleted(Me, New ListBanksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Only forwards to the base; it cancels the pending async call started with the same
        ''' userState object, after which its completed event reports Cancelled and reading Result
        ''' throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Treats a URL as local only when its host is localhost, compared without regard to case,
        ''' and its port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal serviceUrl As String) As Boolean
            If ((serviceUrl Is Nothing)  _
                        OrElse (serviceUrl Is String.Empty)) Then
                ' Returns False for Nothing before the Uri constructor runs, which would otherwise
                ' throw ArgumentNullException.
                Return false
            End If
            ' A relative or malformed string makes this constructor throw UriFormatException.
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
    Partial Public Class M_KQVietCode

        ''' <summary>
        ''' Backing store for code; XmlSerializer fills it from the element of the same name in the
        ''' response.
        ''' </summary>
        Private codeField As String

        Private descField As String

        ''' <summary>
        ''' Nested object with the QR strings; stays Nothing when the response omits the data
        ''' element.
        ''' </summary>
        Private dataField As M_QRCode

        ''' <summary>
        ''' XmlSerializer maps each public read/write property to an element of the same name, so
        ''' renaming a property breaks deserialization.
        ''' </summary>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        Public Property desc() As String
            Get
                Return Me.descField
            End Get
            Set
                Me.descField = value
            End Set
        End Property

        Public Property data() As M_QRCode
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class M_QRCode

        Private qrCodeField As String

        Private qrDataURLField As String

        ''' <summary>
        ''' Both properties here are plain strings, and no format is checked on either.
        ''' </summary>
        Public Property qrCode() As String
            Get
                Return Me.qrCodeField
            End Get
            Set
                Me.qrCodeField = value
            End Set
        End Property

        Public Property qrDataURL() As String
            Get
                Return Me.qrDataURLField
            End Get
            Set
                Me.qrDataURLField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9149"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class M_DataBank

        ''' <summary>
        ''' Integer fields stay 0 when the response omits their element, so a 0 cannot be told apart
        ''' from a missing value.
        ''' </summary>
        Private idField As Integer

        Private nameField As String

        Private codeField As String

        Private binField As String

        Private shortNameField As String

        Private logoField As String

        ''' <summary>
        ''' Integer rather than Boolean, so any whole number the service sends is kept as is.
        ''' </summary>
        Private transferSupportedField As Integer

        Private lookupSupportedField As Integer

        ''' <summary>
        ''' Held apart from shortNameField; shortName and short_name map to different element names
        ''' and are filled independently.
        ''' </summary>
        Private short_nameField As String

        Private swift_codeField As String

        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property

        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        Public Property bin() As String
            Get
                Return Me.binField
            End Get
            Set
                Me.binField = value
            End Set
        End Property

        Public Property shortName() As String
            Get
                Return Me.shortNameField
            End Get
            Set
                Me.shortNameField = value
            End Set
        End Property

        Public Property logo() As String
            Get
                Return Me.logoField
            End Get
            Set
                Me.logoField = value
            End Set
        End Property

        Public Property transferSupported() As Integer
            Get
                Return Me.transferSupportedField
            End Get
            Set
                Me.transferSupportedField = value
            End Set
        End Property

        Public Property lookupSupported() As Integer
            Get
                Return Me.lookupSupportedField
            End Get
            Set
                Me.lookupSupportedField = value
            End Set
        End Property

        Public Property short_name() As String
            Get
                Return Me.short_nameField
            End Get
            Set
                Me.short_nameField = value
            End Set
        End Property

        Public Property swift_code() As String
            Get
                Return Me.swift_codeField
            End Get
            Set
                Me.swift_codeField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GenarateVietQRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws if the call failed or was cancelled; otherwise returns the deserialized result
        ''' object, which may be Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As M_KQVietCode
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),M_KQVietCode)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ListBanksCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The cast is a reference conversion, so each read returns the same array instance, and
        ''' changes a handler makes to it are seen by later readers.
        ''' </summary>
        Public ReadOnly Property Result() As M_DataBank()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),M_DataBank())
            End Get
        End Property
    End Class
End Namespace
