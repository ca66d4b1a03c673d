''' <summary>
''' Holds one order-total record: an amount, a day-month date, a note, audit fields, employee
''' markers and two child collections, each exposed as a plain get/set property with no validation
''' or computed values. The constructor sets every string to empty, every number and flag to zero or
''' False, and every date to the construction moment. It also creates both collections as empty
''' lists, so a fresh instance can be read and iterated without null checks. Nothing links the
''' members to each other, so callers must keep them consistent.
''' </summary>
Public Class MLS_OrderTotal
    Private m_s_ID, m_s_OrderTotal_ID As String
    Private m_dt_DayMonth As DateTime
    Private m_m_Ordertotal As Decimal
    Private m_s_Note, m_s_Creator, m_s_Editor As String
    Private m_dt_Create, m_dt_Edit As DateTime
    Private m_s_EmployeeID As String
    Private m_b_Employee As Boolean
    ''' <summary>
    ''' Starts as an empty List. The arrDetail setter replaces the reference outright, so assigning
    ''' Nothing makes later reads return Nothing instead of an empty list.
    ''' </summary>
    Private m_arrDetail As IList(Of MPR_OrderTotalDetail)
    Private _CN As Integer
    ''' <summary>
    ''' _Total_ID and _Emp_ID are stored apart from m_s_OrderTotal_ID and m_s_EmployeeID, so setting
    ''' one pair never changes the other.
    ''' </summary>
    Private _Total_ID, _Emp_ID As String
#Region "Constructor"
    Sub New()
        Me.m_s_ID = ""
        Me.m_s_OrderTotal_ID = ""
        ' Now is read separately for each date field, so dt_DayMonth, dt_Create and dt_Edit can
        ' differ by a few ticks on the same instance. Callers that need a real record date must
        ' overwrite them.
        Me.m_dt_DayMonth = Now
        Me.m_m_Ordertotal = 0
        Me.m_s_Note = ""
        Me.m_s_Creator = ""
        Me.m_s_Editor = ""
        Me.m_dt_Create = Now
        Me.m_dt_Edit = Now
        Me.m_s_EmployeeID = ""
        Me.m_b_Employee = False
        Me.m_arrDetail = New List(Of MPR_OrderTotalDetail)
        _CN = 0
        _Total_ID = ""
        _Emp_ID = ""
        ' m_arrDetailIncome is declared further down the class. Assigning it here still works
        ' because VB field declarations apply to the whole class wherever they appear.
        Me.m_arrDetailIncome = New List(Of MLS_Income)
    End Sub
#End Region

    Public Property Total_ID() As String
        Get
            Return _Total_ID
        End Get
        Set(ByVal Value As String)
            _Total_ID = Value
        End Set
    End Property
    Public Property Machinhanh() As Integer
        Get
            Return _CN
        End Get
        Set(ByVal Value As Integer)
            _CN = Value
        End Set
    End Property
    Public Property b_Employee() As Boolean
        Get
            Return m_b_Employee
        End Get
        Set(ByVal Value As Boolean)
            m_b_Employee = Value
        End Set
    End Property
    Public Property s_EmployeeID() As String
        Get
            Return m_s_EmployeeID
        End Get
        Set(ByVal Value As String)
            m_s_EmployeeID = Value
        End Set
    End Property
    Public Property Emp_ID() As String
        Get
            Return _Emp_ID
        End Get
        Set(ByVal Value As String)
            _Emp_ID = Value
        End Set
    End Property
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    Public Property s_OrderTotal_ID() As String
        Get
            Return Me.m_s_OrderTotal_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_OrderTotal_ID = Value
        End Set
    End Property
    Public Property dt_DayMonth() As DateTime
        Get
            Return Me.m_dt_DayMonth
        End Get
        Set(ByVal Value As DateTime)
            Me.m_dt_DayMonth = Value
        End Set
    End Property
    ''' <summary>
    ''' Decimal keeps exact base-ten amounts. No rounding or sign check is done, so zero or negative
    ''' totals are stored as given.
    ''' </summary>
    Public Property m_Ordertotal() As Decimal
        Get
            Return Me.m_m_Ordertotal
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_Ordertotal = Value
        End Set
    End Property
    Public Property s_Note() As String
        Get
            Return Me.m_s_Note
        End Get
        Set(ByVal Value As String)
            Me.m_s_Note = Value
        End Set
    End Property
    Public Property s_Creator() As String
        Get
            Return Me.m_s_Creator
        End Get
        Set(ByVal Value As String)
            Me.m_s_Creator = Value
        End Set
    End Property
    Public Property s_Editor() As String
        Get
            Return Me.m_s_Editor
        End Get
        Set(ByVal Value As String)
            Me.m_s_Editor = Value
        End Set
    End Property
    Public Property dt_Create() As DateTime
        Get
            Return Me.m_dt_Create
        End Get
        Set(ByVal Value As DateTime)
            Me.m_dt_Create = Value
        End Set
    End Property
    Public Property dt_Edit() As DateTime
        Get
            Return Me.m_dt_Edit
        End Get
        Set(ByVal Value As DateTime)
            Me.m_dt_Edit = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the live list, not a copy, so items a caller adds become part of this record.
    ''' </summary>
    Public Property arrDetail() As IList(Of MPR_OrderTotalDetail)
        Get
            Return Me.m_arrDetail
        End Get
        Set(ByVal Value As IList(Of MPR_OrderTotalDetail))
            Me.m_arrDetail = Value
        End Set
    End Property

    Private m_arrDetailIncome As IList(Of MLS_Income)
    Public Property arrDetailIncome() As IList(Of MLS_Income)
        Get
            Return m_arrDetailIncome
        End Get
        Set(ByVal Value As IList(Of MLS_Income))
            m_arrDetailIncome = Value
        End Set
    End Property


End Class
