''' <summary>
''' Holds one record as independent read/write properties, each a plain pass-through to a private
''' field that starts with a default: empty strings, zero numbers, and timestamps taken when the
''' instance is built. A new instance therefore never returns Nothing from any property until a
''' caller assigns Nothing to a string. No property checks, converts or derives a value, so setting
''' one never changes another.
''' </summary>
Public Class MLs_Import_EndProduct
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    Private m_s_Number_ID As String = ""
    Public Property s_Number_ID() As String
        Get
            Return Me.m_s_Number_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Number_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Now() runs once when the object is constructed, so an unset dt_DayMonth reads as the local
    ''' creation time rather than DateTime.MinValue.
    ''' </summary>
    Private m_dt_DayMonth As DateTime = Now()
    Public Property dt_DayMonth() As DateTime
        Get
            Return Me.m_dt_DayMonth
        End Get
        Set(ByVal Value As DateTime)
            Me.m_dt_DayMonth = Value
        End Set
    End Property
    Private m_s_Employee_ID As String = ""
    Public Property s_Employee_ID() As String
        Get
            Return Me.m_s_Employee_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Employee_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' The public property is itself named m_Total and its backing field is m_m_Total. It is
    ''' Decimal, so an assigned sum keeps exact decimal fractions, such as 0.1 + 0.2 = 0.3.
    ''' </summary>
    Private m_m_Total As Decimal = 0
    Public Property m_Total() As Decimal
        Get
            Return Me.m_m_Total
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_Total = Value
        End Set
    End Property
    Private m_s_Note As String = ""
    Public Property s_Note() As String
        Get
            Return Me.m_s_Note
        End Get
        Set(ByVal Value As String)
            Me.m_s_Note = Value
        End Set
    End Property
    ''' <summary>
    ''' Although it is named like an integer, i_IDSort is Decimal, so a value such as 1.5 is stored
    ''' as given and not rounded.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    Public Property i_IDSort() As Decimal
        Get
            Return Me.m_i_IDSort
        End Get
        Set(ByVal Value As Decimal)
            Me.m_i_IDSort = Value
        End Set
    End Property
    Private m_s_Creator As String = ""
    Public Property s_Creator() As String
        Get
            Return Me.m_s_Creator
        End Get
        Set(ByVal Value As String)
            Me.m_s_Creator = Value
        End Set
    End Property
    Private m_s_Editor As String = ""
    Public Property s_Editor() As String
        Get
            Return Me.m_s_Editor
        End Get
        Set(ByVal Value As String)
            Me.m_s_Editor = Value
        End Set
    End Property
    ''' <summary>
    ''' dt_Create and dt_Edit each call Now() on their own during construction, so on a fresh
    ''' instance they can differ by a few ticks.
    ''' </summary>
    Private m_dt_Create As DateTime = Now()
    Public Property dt_Create() As DateTime
        Get
            Return Me.m_dt_Create
        End Get
        Set(ByVal Value As DateTime)
            Me.m_dt_Create = Value
        End Set
    End Property
    Private m_dt_Edit As DateTime = Now()
    Public Property dt_Edit() As DateTime
        Get
            Return Me.m_dt_Edit
        End Get
        Set(ByVal Value As DateTime)
            Me.m_dt_Edit = Value
        End Set
    End Property
    ''' <summary>
    ''' The backing field for Machinhanh is _CN, which breaks the m_ naming used by the other
    ''' fields. Look for _CN when tracing writes inside this class.
    ''' </summary>
    Private _CN As Integer = 0
    Public Property Machinhanh() As Integer
        Get
            Return Me._CN
        End Get
        Set(ByVal Value As Integer)
            Me._CN = Value
        End Set
    End Property
End Class
