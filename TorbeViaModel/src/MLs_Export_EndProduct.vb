''' <summary>
''' Holds one export document header as plain get/set properties, with no calculation or validation.
''' Its date fields take Now() when the object is built, so a record whose dates are never assigned
''' carries its construction time rather than an empty date.
''' </summary>
Public Class MLs_Export_EndProduct

    Private m_s_ID As String = ""
    Private m_s_Number_ID As String = ""
    ''' <summary>
    ''' Each DateTime field calls Now() on its own, so dt_DayMonth, dt_Create and dt_Edit can differ
    ''' by a few ticks even when none is set.
    ''' </summary>
    Private m_dt_DayMonth As DateTime = Now()
    Private m_s_Employee_ID As String = ""
    ''' <summary>
    ''' A Double total, stored as given; this class does not sum it from any lines.
    ''' </summary>
    Private m_m_Total As Double = 0
    Private m_s_Note As String = ""
    ''' <summary>
    ''' Decimal here, while the line classes use Integer for i_IDSort, so copying between them needs
    ''' a narrowing conversion; CInt rounds halves to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    Private m_s_Creator As String = ""
    Private m_s_Editor As String = ""
    Private m_dt_Create As DateTime = Now()
    Private m_dt_Edit As DateTime = Now()
    ''' <summary>
    ''' Backing field for Machinhanh, exposed under a different name; it starts at 0.
    ''' </summary>
    Private _CN As Integer = 0
    Public Property Machinhanh() As Integer
        Get
            Return _CN
        End Get
        Set(ByVal value As Integer)
            _CN = value
        End Set
    End Property
    Public Property s_ID() As String
        Set(ByVal value As String)
            m_s_ID = value
        End Set
        Get
            Return m_s_ID
        End Get
    End Property
    Public Property s_Number_ID() As String
        Set(ByVal value As String)
            m_s_Number_ID = value
        End Set
        Get
            Return m_s_Number_ID
        End Get
    End Property
    Public Property dt_DayMonth() As DateTime
        Set(ByVal value As DateTime)
            m_dt_DayMonth = value
        End Set
        Get
            Return m_dt_DayMonth
        End Get
    End Property
    Public Property s_Employee_ID() As String
        Set(ByVal value As String)
            m_s_Employee_ID = value
        End Set
        Get
            Return m_s_Employee_ID
        End Get
    End Property
    Public Property m_Total() As Double
        Set(ByVal value As Double)
            m_m_Total = value
        End Set
        Get
            Return m_m_Total
        End Get
    End Property
    Public Property s_Note() As String
        Set(ByVal value As String)
            m_s_Note = value
        End Set
        Get
            Return m_s_Note
        End Get
    End Property
    Public Property i_IDSort() As Decimal
        Set(ByVal value As Decimal)
            m_i_IDSort = value
        End Set
        Get
            Return m_i_IDSort
        End Get
    End Property
    Public Property s_Creator() As String
        Set(ByVal value As String)
            m_s_Creator = value
        End Set
        Get
            Return m_s_Creator
        End Get
    End Property
    Public Property s_Editor() As String
        Set(ByVal value As String)
            m_s_Editor = value
        End Set
        Get
            Return m_s_Editor
        End Get
    End Property
    Public Property dt_Create() As DateTime
        Set(ByVal value As DateTime)
            m_dt_Create = value
        End Set
        Get
            Return m_dt_Create
        End Get
    End Property
    Public Property dt_Edit() As DateTime
        Set(ByVal value As DateTime)
            m_dt_Edit = value
        End Set
        Get
            Return m_dt_Edit
        End Get
    End Property
End Class
