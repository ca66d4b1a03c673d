''' <summary>
''' A product level row. It has both s_ID and ID as separate strings.
''' </summary>
Public Class M_LevelProduct
#Region "Variable"
    ''' <summary>
    ''' The string fields start as "" rather than Nothing, so a freshly constructed row returns
    ''' empty text from every string getter. The setters do not keep that guarantee, because they
    ''' store whatever they receive.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_ID As String = ""
    Private m_s_Name As String = ""
    Private m_s_Note As String = ""
    ''' <summary>
    ''' s_Level_ID, s_Group_ID and s_Color_ID are held as plain text, and nothing here checks that
    ''' they match any other row or record.
    ''' </summary>
    Private m_s_Level_ID As String = ""
    Private m_s_Group_ID As String = ""
    Private m_s_Color_ID As String = ""
    ''' <summary>
    ''' Both start at 0. Nothing in this class limits their range.
    ''' </summary>
    Private m_i_Level As Integer = 0
    Private m_i_Ordinal As Integer = 0
    ''' <summary>
    ''' These nine fields have no rule here beyond their defaults: empty strings, 0, and the
    ''' construction time.
    ''' </summary>
    Private m_s1 As String = ""
    Private m_s2 As String = ""
    Private m_s3 As String = ""
    ''' <summary>
    ''' The doubles are stored without rounding or range checks, so NaN or infinity pass straight
    ''' through to the getters.
    ''' </summary>
    Private m_f1 As Double = 0
    Private m_f2 As Double = 0
    Private m_f3 As Double = 0
    ''' <summary>
    ''' Each reads the local clock separately at construction, so the three are not guaranteed
    ''' equal.
    ''' </summary>
    Private m_d1 As DateTime = Now()
    Private m_d2 As DateTime = Now()
    Private m_d3 As DateTime = Now()
    ''' <summary>
    ''' Starts False and only changes when set.
    ''' </summary>
    Private m_Valid As Boolean = False
#End Region

#Region "Property"
    ''' <summary>
    ''' Every property in this region is a bare accessor pair. The getter returns the backing field
    ''' and the setter overwrites it, with no validation, trimming or change notification.
    ''' </summary>
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            ' Assigning Nothing stores Nothing, so a later read of s_ID returns Nothing instead of
            ' the initial "".
            Me.m_s_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Independent of s_ID. Setting one does not change the other.
    ''' </summary>
    Public Property ID() As String
        Get
            Return Me.m_ID
        End Get
        Set(ByVal Value As String)
            Me.m_ID = Value
        End Set
    End Property
    Public Property s_Name() As String
        Get
            Return Me.m_s_Name
        End Get
        Set(ByVal Value As String)
            Me.m_s_Name = Value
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
    Public Property s_Level_ID() As String
        Get
            Return Me.m_s_Level_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Level_ID = Value
        End Set
    End Property
    Public Property s_Group_ID() As String
        Get
            Return Me.m_s_Group_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Group_ID = Value
        End Set
    End Property
    Public Property s_Color_ID() As String
        Get
            Return Me.m_s_Color_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Color_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Negative values are accepted, so setting i_Level to -1 and reading it back gives -1.
    ''' </summary>
    Public Property i_Level() As Integer
        Get
            Return Me.m_i_Level
        End Get
        Set(ByVal Value As Integer)
            Me.m_i_Level = Value
        End Set
    End Property
    ''' <summary>
    ''' i_Ordinal is stored exactly as given, and this class does not keep it unique or ordered
    ''' among rows.
    ''' </summary>
    Public Property i_Ordinal() As Integer
        Get
            Return Me.m_i_Ordinal
        End Get
        Set(ByVal Value As Integer)
            Me.m_i_Ordinal = Value
        End Set
    End Property
    Public Property s1() As String
        Get
            Return Me.m_s1
        End Get
        Set(ByVal Value As String)
            Me.m_s1 = Value
        End Set
    End Property
    Public Property s2() As String
        Get
            Return Me.m_s2
        End Get
        Set(ByVal Value As String)
            Me.m_s2 = Value
        End Set
    End Property
    Public Property s3() As String
        Get
            Return Me.m_s3
        End Get
        Set(ByVal Value As String)
            Me.m_s3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Values keep full Double precision, so assigning 0.1 + 0.2 here reads back as
    ''' 0.30000000000000004, not 0.3.
    ''' </summary>
    Public Property f1() As Double
        Get
            Return Me.m_f1
        End Get
        Set(ByVal Value As Double)
            Me.m_f1 = Value
        End Set
    End Property
    Public Property f2() As Double
        Get
            Return Me.m_f2
        End Get
        Set(ByVal Value As Double)
            Me.m_f2 = Value
        End Set
    End Property
    Public Property f3() As Double
        Get
            Return Me.m_f3
        End Get
        Set(ByVal Value As Double)
            Me.m_f3 = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter replaces the construction-time value entirely, and a DateTime of any Kind is kept
    ''' as passed, without conversion to local time.
    ''' </summary>
    Public Property d1() As DateTime
        Get
            Return Me.m_d1
        End Get
        Set(ByVal Value As DateTime)
            Me.m_d1 = Value
        End Set
    End Property
    Public Property d2() As DateTime
        Get
            Return Me.m_d2
        End Get
        Set(ByVal Value As DateTime)
            Me.m_d2 = Value
        End Set
    End Property
    Public Property d3() As DateTime
        Get
            Return Me.m_d3
        End Get
        Set(ByVal Value As DateTime)
            Me.m_d3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Valid is not derived from the other fields, so filling in s_ID or s_Name leaves it at
    ''' whatever was last assigned.
    ''' </summary>
    Public Property Valid() As Boolean
        Get
            Return Me.m_Valid
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Valid = Value
        End Set
    End Property
#End Region

End Class
