' Eight completion-argument classes carry the outcome of asynchronous web service calls to their
' event handlers, one class per operation name. Each is created only from code in the same
' assembly, because its constructor is Friend. The constructor receives the raw result array, any
' error, a cancelled flag and the caller's state object. A handler reads Result, which first lets
' the base class throw for an error or a cancellation and only then casts the first array element
' to String. All eight classes have the same fields and logic and differ only in name.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RentarelVNPT
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ImportAndPublishInvCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values returned by the call. Only element 0 is ever read, so any further
        ''' elements are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Passes the error, cancelled flag and user state to the base class, which supplies Error,
        ''' Cancelled, UserState and the guard used in Result. The array reference is stored as
        ''' given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal [userState] As Object)
            MyBase.New(exception, cancelled, [userState])
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled. A stored exception is wrapped in a
                ' TargetInvocationException, and a cancellation raises InvalidOperationException.
                ' Because of this, the cast below only runs for a successful call.
                Me.RaiseExceptionIfNecessary
                ' Element 0 must exist: an empty array throws IndexOutOfRangeException. A Nothing
                ' element returns Nothing rather than failing, so callers should handle a null
                ' reply.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateCusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other constructors: only the array is kept here, and everything
        ''' else belongs to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal [userState] As Object)
            MyBase.New(exception, cancelled, [userState])
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result after a failed update rethrows instead of returning. Handlers
                ' that must not throw should test Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMCCQThueByFkeysCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results array for the fkey-based lookup. As in the other classes, only the
        ''' first element is meaningful to Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal [userState] As Object)
            MyBase.New(exception, cancelled, [userState])
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard runs on every read, so reading Result twice on a failed call throws
                ' twice.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UnConfirmPaymentFkeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal [userState] As Object)
            MyBase.New(exception, cancelled, [userState])
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' If the call was cancelled, this throws InvalidOperationException even though no
                ' error was stored.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class cancelInvCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Receives the completion data for the cancel operation. The cancelled flag here refers to
        ''' the asynchronous call, not to the invoice.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal [userState] As Object)
            MyBase.New(exception, cancelled, [userState])
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the reply exactly as received, with no parsing or validation. Any
                ' meaning in the string is left to the caller.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class downloadInvPDFFkeyNoPayErrorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal [userState] As Object)
            MyBase.New(exception, cancelled, [userState])
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Error and cancellation are checked before any content is returned. A failed call
                ' therefore never yields a partial or default string.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class downloadInvPDFFkeyNoPayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal [userState] As Object)
            MyBase.New(exception, cancelled, [userState])
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned value is typed String here as well, so any payload must already be
                ' text when it arrives.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class downloadInvFkeyNoPayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Last of the eight identical holders; any change to one should be mirrored in all of them
        ''' to keep handlers consistent.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal [userState] As Object)
            MyBase.New(exception, cancelled, [userState])
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Like every Result in this namespace, this throws IndexOutOfRangeException on an
                ' empty array and returns Nothing for a null first element.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
