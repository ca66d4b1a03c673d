''' <summary>
''' Models a header record with its lines. It has scalar properties for identifiers, dates, state,
''' people, notes and a branch number, plus arrDetail, which holds the
''' MPr_InMaintenance_Supplier_Detail rows. Each instance builds its own empty list, so callers can
''' add rows straight away without creating one. Total is a plain stored Double, not a sum of the
''' rows, and no member copies s_ID into each row's InMaintenance_SupplierId. Every date field
''' starts at construction time, the flags at False, and the numbers at 0.
''' </summary>
Public Class M_InMaintenance_Supplier
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    Private m_NumberId As String = ""
    Public Property NumberId() As String
        Get
            Return Me.m_NumberId
        End Get
        Set(ByVal Value As String)
            Me.m_NumberId = Value
        End Set
    End Property
    ''' <summary>
    ''' DayMonth and DatePay are each set from Now() during construction. An unset record shows both
    ''' as its creation time, and they are not kept in order.
    ''' </summary>
    Private m_DayMonth As DateTime = Now()
    Public Property DayMonth() As DateTime
        Get
            Return Me.m_DayMonth
        End Get
        Set(ByVal Value As DateTime)
            Me.m_DayMonth = Value
        End Set
    End Property
    Private m_DatePay As DateTime = Now()
    Public Property DatePay() As DateTime
        Get
            Return Me.m_DatePay
        End Get
        Set(ByVal Value As DateTime)
            Me.m_DatePay = Value
        End Set
    End Property
    Private m_ObjectId As String = ""
    Public Property ObjectId() As String
        Get
            Return Me.m_ObjectId
        End Get
        Set(ByVal Value As String)
            Me.m_ObjectId = Value
        End Set
    End Property
    ''' <summary>
    ''' iState is an unconstrained Integer that starts at 0. No value range is enforced here.
    ''' </summary>
    Private m_iState As Integer = 0
    Public Property iState() As Integer
        Get
            Return Me.m_iState
        End Get
        Set(ByVal Value As Integer)
            Me.m_iState = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False, so a new record reads as not flagged.
    ''' </summary>
    Private m_isFree As Boolean = False
    Public Property isFree() As Boolean
        Get
            Return Me.m_isFree
        End Get
        Set(ByVal Value As Boolean)
            Me.m_isFree = Value
        End Set
    End Property
    ''' <summary>
    ''' EmpId_Receive and EmpId_Repair are separate strings. Setting one never fills the other, and
    ''' either can stay empty.
    ''' </summary>
    Private m_EmpId_Receive As String = ""
    Public Property EmpId_Receive() As String
        Get
            Return Me.m_EmpId_Receive
        End Get
        Set(ByVal Value As String)
            Me.m_EmpId_Receive = Value
        End Set
    End Property
    Private m_EmpId_Repair As String = ""
    Public Property EmpId_Repair() As String
        Get
            Return Me.m_EmpId_Repair
        End Get
        Set(ByVal Value As String)
            Me.m_EmpId_Repair = Value
        End Set
    End Property
    Private m_Note As String = ""
    Public Property Note() As String
        Get
            Return Me.m_Note
        End Get
        Set(ByVal Value As String)
            Me.m_Note = Value
        End Set
    End Property
    Private m_Ordinal As Integer = 0
    Public Property Ordinal() As Integer
        Get
            Return Me.m_Ordinal
        End Get
        Set(ByVal Value As Integer)
            Me.m_Ordinal = Value
        End Set
    End Property
    Private m_UCreate As String = ""
    Public Property UCreate() As String
        Get
            Return Me.m_UCreate
        End Get
        Set(ByVal Value As String)
            Me.m_UCreate = Value
        End Set
    End Property
    ''' <summary>
    ''' dtCreate and dtEdit each read Now() on their own, so on a fresh object they may differ by a
    ''' few ticks.
    ''' </summary>
    Private m_dtCreate As DateTime = Now()
    Public Property dtCreate() As DateTime
        Get
            Return Me.m_dtCreate
        End Get
        Set(ByVal Value As DateTime)
            Me.m_dtCreate = Value
        End Set
    End Property
    Private m_UEdit As String = ""
    Public Property UEdit() As String
        Get
            Return Me.m_UEdit
        End Get
        Set(ByVal Value As String)
            Me.m_UEdit = Value
        End Set
    End Property
    Private m_dtEdit As DateTime = Now()
    Public Property dtEdit() As DateTime
        Get
            Return Me.m_dtEdit
        End Get
        Set(ByVal Value As DateTime)
            Me.m_dtEdit = Value
        End Set
    End Property

    ''' <summary>
    ''' Each instance gets its own new empty List, so the getter never returns Nothing unless a
    ''' caller assigns Nothing. The getter hands out the list itself, so adding through it changes
    ''' this object. The setter stores the given reference as is.
    ''' </summary>
    Private m_arrDetail As IList(Of MPr_InMaintenance_Supplier_Detail) = New List(Of MPr_InMaintenance_Supplier_Detail)
    Public Property arrDetail() As IList(Of MPr_InMaintenance_Supplier_Detail)
        Get
            Return Me.m_arrDetail
        End Get
        Set(ByVal Value As IList(Of MPr_InMaintenance_Supplier_Detail))
            Me.m_arrDetail = Value
        End Set
    End Property
    ''' <summary>
    ''' Total is stored on its own. Adding rows to arrDetail with totals 10 and 20 leaves it at 0.0
    ''' until a caller assigns 30.
    ''' </summary>
    Private _Total As Double = 0.0
    Public Property Total() As Double
        Get
            Return Me._Total
        End Get
        Set(ByVal Value As Double)
            Me._Total = Value
        End Set
    End Property
    ''' <summary>
    ''' Machinhanh here has a field named _Machinhanh, while MLs_Import_EndProduct backs the
    ''' same-named property with _CN.
    ''' </summary>
    Private _Machinhanh As Integer = 0
    Public Property Machinhanh() As Integer
        Get
            Return Me._Machinhanh
        End Get
        Set(ByVal Value As Integer)
            Me._Machinhanh = Value
        End Set
    End Property
End Class
