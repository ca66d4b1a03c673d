''' <summary>
''' Holds one record with paired source and destination store and employee fields, a date, a Decimal
''' total, audit fields and a list of MPR_TranDetail lines, all as plain read-write properties
''' without logic. Unlike the line list in MLS_Quote, arrDetail starts as an empty List, so callers
''' can add lines or loop over it at once. Assigning arrDetail replaces that list with the caller's
''' own object rather than copying it. m_Total is stored, not computed from the lines, so it matches
''' arrDetail only if the caller keeps it so. Dates start at construction time and strings start
''' empty.
''' </summary>
Public Class MLS_Trans
    Private m_s_ID As String = ""
    Private m_s_NumberID As String = ""
    Private m_dt_DayMonth As Date = Now
    Private m_s_StoreSource As String = ""
    Private m_s_StoreDes As String = ""
    Private m_m_Total As Decimal = 0
    Private m_s_Note As String = ""
    Private m_i_IDSort As Decimal = 0
    Private m_s_Creator As String = ""
    Private m_s_Editor As String = ""
    Private m_dt_Create As Date = Now
    Private m_dt_Edit As Date = Now
    Private m_s_EmpSource As String = ""
    Private m_s_EmpDes As String = ""
    Private m_arrDetail As IList(Of MPR_TranDetail) = New List(Of MPR_TranDetail)

    Private _CN As Integer = 0
    Public Property Machinhanh As Integer
        Get
            Return _CN
        End Get
        Set(ByVal value As Integer)
            _CN = value
        End Set
    End Property


    Public Property arrDetail() As IList(Of MPR_TranDetail)
        Get
            Return m_arrDetail
        End Get
        Set(ByVal Value As IList(Of MPR_TranDetail))
            m_arrDetail = Value
        End Set
    End Property

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    Public Property s_NumberID() As String
        Get
            Return m_s_NumberID
        End Get
        Set(ByVal Value As String)
            m_s_NumberID = Value
        End Set
    End Property

    Public Property dt_DayMonth() As Date
        Get
            Return m_dt_DayMonth
        End Get
        Set(ByVal Value As Date)
            m_dt_DayMonth = Value
        End Set
    End Property

    Public Property s_StoreSource() As String
        Get
            Return m_s_StoreSource
        End Get
        Set(ByVal Value As String)
            m_s_StoreSource = Value
        End Set
    End Property

    Public Property s_StoreDes() As String
        Get
            Return m_s_StoreDes
        End Get
        Set(ByVal Value As String)
            m_s_StoreDes = Value
        End Set
    End Property

    Public Property m_Total() As Decimal
        Get
            Return m_m_Total
        End Get
        Set(ByVal Value As Decimal)
            m_m_Total = Value
        End Set
    End Property

    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property

    Public Property i_IDSort() As Decimal
        Get
            Return m_i_IDSort
        End Get
        Set(ByVal Value As Decimal)
            m_i_IDSort = Value
        End Set
    End Property

    Public Property s_Creator() As String
        Get
            Return m_s_Creator
        End Get
        Set(ByVal Value As String)
            m_s_Creator = Value
        End Set
    End Property

    Public Property s_Editor() As String
        Get
            Return m_s_Editor
        End Get
        Set(ByVal Value As String)
            m_s_Editor = Value
        End Set
    End Property

    Public Property dt_Create() As Date
        Get
            Return m_dt_Create
        End Get
        Set(ByVal Value As Date)
            m_dt_Create = Value
        End Set
    End Property

    Public Property dt_Edit() As Date
        Get
            Return m_dt_Edit
        End Get
        Set(ByVal Value As Date)
            m_dt_Edit = Value
        End Set
    End Property

    Public Property s_EmpSource() As String
        Get
            Return m_s_EmpSource
        End Get
        Set(ByVal Value As String)
            m_s_EmpSource = Value
        End Set
    End Property

    Public Property s_EmpDes() As String
        Get
            Return m_s_EmpDes
        End Get
        Set(ByVal Value As String)
            m_s_EmpDes = Value
        End Set
    End Property
End Class
