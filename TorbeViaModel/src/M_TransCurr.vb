''' <summary>
''' Holds one transfer record between a source and a destination, each given as a bank string and an
''' employee string, along with an amount, an exchange value and audit fields. All members are plain
''' get/set properties. Strings start empty, numbers at zero and dates at the construction time, and
''' no check is made that any field is filled or consistent.
''' </summary>
Public Class M_TransCurr
    Private m_s_ID As String = ""
    Private m_s_NumberID As String = ""
    Private m_dt_DayMonth As DateTime = Now()
    ''' <summary>
    ''' i_Type starts at 0, and this class gives no meaning to its values and does not limit them to
    ''' any range.
    ''' </summary>
    Private m_i_Type As Integer = 0
    ''' <summary>
    ''' Source and destination are stored separately and never compared, so a record can name the
    ''' same bank or employee on both sides.
    ''' </summary>
    Private m_s_BankSource As String = ""
    Private m_s_BankDes As String = ""
    Private m_s_EmpSource As String = ""
    Private m_s_EmpDes As String = ""
    ''' <summary>
    ''' A Decimal amount, while f_Exchange is Double, so multiplying the two yields a Double that
    ''' must be narrowed to be stored back here; 200 times 1.5 gives 300.0 as a Double.
    ''' </summary>
    Private m_m_Total As Decimal = 0
    ''' <summary>
    ''' Defaults to 0, not 1, so an unset value multiplied into the total gives 0: 200 times 0 is 0.
    ''' </summary>
    Private m_f_Exchange As Double = 0
    Private m_s_Note As String = ""
    Private m_s_Creator As String = ""
    Private m_s_Editor As String = ""
    ''' <summary>
    ''' dt_Create and dt_Edit each call Now() separately, so on a new object they can differ by a
    ''' few ticks even though no edit has taken place.
    ''' </summary>
    Private m_dt_Create As DateTime = Now()
    Private m_dt_Edit As DateTime = Now()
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
    Public Property s_NumberID() As String
        Set(ByVal value As String)
            m_s_NumberID = value
        End Set
        Get
            Return m_s_NumberID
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
    Public Property i_Type() As Integer
        Set(ByVal value As Integer)
            m_i_Type = value
        End Set
        Get
            Return m_i_Type
        End Get
    End Property
    Public Property s_BankSource() As String
        Set(ByVal value As String)
            m_s_BankSource = value
        End Set
        Get
            Return m_s_BankSource
        End Get
    End Property
    Public Property s_BankDes() As String
        Set(ByVal value As String)
            m_s_BankDes = value
        End Set
        Get
            Return m_s_BankDes
        End Get
    End Property
    Public Property s_EmpSource() As String
        Set(ByVal value As String)
            m_s_EmpSource = value
        End Set
        Get
            Return m_s_EmpSource
        End Get
    End Property
    Public Property s_EmpDes() As String
        Set(ByVal value As String)
            m_s_EmpDes = value
        End Set
        Get
            Return m_s_EmpDes
        End Get
    End Property
    Public Property m_Total() As Decimal
        Set(ByVal value As Decimal)
            m_m_Total = value
        End Set
        Get
            Return m_m_Total
        End Get
    End Property
    Public Property f_Exchange() As Double
        Set(ByVal value As Double)
            m_f_Exchange = value
        End Set
        Get
            Return m_f_Exchange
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
