''' <summary>
''' Carries one stock-check record for a store: its identifiers, a date, a note, a sort value, two
''' edit flags, two identifiers of other records, and the list of checked product lines as
''' MPR_CheckStore items. Every property is a direct get and set over a private field, with no
''' checks or side effects, so the object only carries data between callers. Text fields start empty
''' and flags start False. ArrProduct starts as Nothing, so code that loops over it must first
''' assign a list or test for Nothing.
''' </summary>
Public Class MLS_CheckStore
    Public Sub New()
    End Sub

    Private m_s_ID As String = ""
    Private m_s_Store_ID As String = ""
    ''' <summary>
    ''' This is set to the current local date and time when the instance is created, not to any
    ''' chosen day, so callers must assign dt_DayMonth to record a specific date.
    ''' </summary>
    Private m_dt_DayMonth As DateTime = Now
    Private m_s_Note As String = ""
    ''' <summary>
    ''' For a Decimal, Nothing converts to 0, so i_IDSort starts at 0.
    ''' </summary>
    Private m_i_IDSort As Decimal = Nothing
    Private m_isEditIncrease As Boolean = False
    Private m_s_ImportOther_ID As String = ""
    Private m_isEditDecrease As Boolean = False
    Private m_s_OrderOther_ID As String = ""
    ''' <summary>
    ''' This is the backing field for Machinhanh. The field and the property have unrelated names,
    ''' so search for both when renaming.
    ''' </summary>
    Private _CN As Integer = 0

    Public Property Machinhanh() As Integer
        Get
            Return _CN
        End Get
        Set(ByVal Value As Integer)
            _CN = Value
        End Set
    End Property

    Private m_ArrProduct As IList(Of MPR_CheckStore)
    Public Property ArrProduct() As IList(Of MPR_CheckStore)
        Get
            Return m_ArrProduct
        End Get
        Set(ByVal Value As IList(Of MPR_CheckStore))
            m_ArrProduct = Value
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


    Public Property s_Store_ID() As String
        Get
            Return m_s_Store_ID
        End Get
        Set(ByVal Value As String)
            m_s_Store_ID = Value
        End Set
    End Property

    Public Property dt_DayMonth() As DateTime
        Get
            Return m_dt_DayMonth
        End Get
        Set(ByVal Value As DateTime)
            m_dt_DayMonth = Value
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

    Public Property isEditIncrease() As Boolean
        Get
            Return m_isEditIncrease
        End Get
        Set(ByVal Value As Boolean)
            m_isEditIncrease = Value
        End Set
    End Property


    Public Property isEditDecrease() As Boolean
        Get
            Return m_isEditDecrease
        End Get
        Set(ByVal Value As Boolean)
            m_isEditDecrease = Value
        End Set
    End Property

    Public Property s_ImportOther_ID() As String
        Get
            Return m_s_ImportOther_ID
        End Get
        Set(ByVal Value As String)
            m_s_ImportOther_ID = Value
        End Set
    End Property

    Public Property s_OrderOther_ID() As String
        Get
            Return m_s_OrderOther_ID
        End Get
        Set(ByVal Value As String)
            m_s_OrderOther_ID = Value
        End Set
    End Property
End Class
