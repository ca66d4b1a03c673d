''' <summary>
''' Holds one row of values as plain get/set properties, with no validation, computation or
''' cross-field rule, so every field keeps exactly what the caller last assigned. Nothing in the
''' class keeps its identifier strings, its two amounts or its flags consistent with each other;
''' whoever fills the object has to do that. A new instance starts with empty strings, zero numbers,
''' False flags and a date taken at the moment it is constructed.
''' </summary>
Public Class MPR_OrderTotalDetail
    ''' <summary>
    ''' Dim at class level declares Private fields, so these are reachable only through the
    ''' properties below.
    ''' </summary>
    Dim m_s_ID As String = ""
    Dim m_s_OrderTotal_ID As String = ""
    Dim m_s_Order_ID As String = ""
    Dim m_s_SoPhieu As String = ""
    ''' <summary>
    ''' Now is read once per instance at construction, so objects created at different moments carry
    ''' different default dates until dt_NgayLap is assigned.
    ''' </summary>
    Dim m_dt_NgayLap As Date = Now
    ''' <summary>
    ''' Assigning Nothing to a Decimal gives its default value, so this starts at 0 rather than
    ''' null, and an unset amount cannot be told apart from a real zero.
    ''' </summary>
    Dim m_m_TongTien As Decimal = Nothing
    Dim m_b_isSelect As Boolean = False

    ''' <summary>
    ''' Total is a Double kept apart from the Decimal behind m_TongTien; setting one never updates
    ''' the other, and Double values can carry binary rounding that Decimal would not.
    ''' </summary>
    Dim _Total As Double = 0
    Dim _Note As String = ""
    Dim _Object_ID As String = ""
    Dim _Objid As String = ""
    Dim _ObjName As String = ""
    Dim _CK As Boolean = False
    Dim _Bank_ID As String = ""

    Public Property ObjID() As String
        Get
            Return Me._Objid
        End Get
        Set(ByVal Value As String)
            Me._Objid = Value
        End Set
    End Property
    Public Property ObjName() As String
        Get
            Return Me._ObjName
        End Get
        Set(ByVal Value As String)
            Me._ObjName = Value
        End Set
    End Property
    Public Property Object_ID() As String
        Get
            Return Me._Object_ID
        End Get
        Set(ByVal Value As String)
            Me._Object_ID = Value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(ByVal Value As String)
            Me._Note = Value
        End Set
    End Property
    Public Property Total() As Double
        Get
            Return Me._Total
        End Get
        Set(ByVal Value As Double)
            Me._Total = Value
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
    Public Property s_Order_ID() As String
        Get
            Return Me.m_s_Order_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Order_ID = Value
        End Set
    End Property
    Public Property s_SoPhieu() As String
        Get
            Return Me.m_s_SoPhieu
        End Get
        Set(ByVal Value As String)
            Me.m_s_SoPhieu = Value
        End Set
    End Property
    Public Property dt_NgayLap() As Date
        Get
            Return Me.m_dt_NgayLap
        End Get
        Set(ByVal Value As Date)
            Me.m_dt_NgayLap = Value
        End Set
    End Property
    Public Property m_TongTien() As Decimal
        Get
            Return Me.m_m_TongTien
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_TongTien = Value
        End Set
    End Property
    Public Property b_isSelect() As Boolean
        Get
            Return Me.m_b_isSelect
        End Get
        Set(ByVal Value As Boolean)
            Me.m_b_isSelect = Value
        End Set
    End Property

    Public Property CK() As Boolean
        Get
            Return Me._CK
        End Get
        Set(ByVal Value As Boolean)
            Me._CK = Value
        End Set
    End Property
    Public Property Bank_ID() As String
        Get
            Return Me._Bank_ID
        End Get
        Set(ByVal Value As String)
            Me._Bank_ID = Value
        End Set
    End Property
End Class
