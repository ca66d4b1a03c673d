''' <summary>
''' Holds one record as plain read-write properties over private fields, with no logic or
''' validation. Two identifiers coexist, i_ID and s_ID, both strings despite their prefixes,
''' alongside the strings s_IDKH and s_Uplevel; the class does not link any of them. m_Begin,
''' m_Instock and m_Exchange are Doubles held independently, so any relation between them must be
''' kept by callers. OrderNo_i starts at 1 rather than 0. Every Boolean flag starts False and every
''' string starts empty, so a new instance can be read without null checks.
''' </summary>
Public Class MOtherItem
    Private m_i_ID As String = ""
    Private m_s_Name As String = ""
    Private m_m_Exchange As Double = 0
    Private m_s_Note As String = ""
    Private m_b_isSys As Boolean = False
    Private m_s_ID As String = ""
    Private m_IDKH As String = ""
    Private m_OrderNo As Integer = 1
    Private m_Customer As Boolean = False
    Private m_Supplier As Boolean = False
    Private m_m_Begin As Double = 0
    Private m_m_Instock As Double = 0
    Private m_s_Uplevel As String = ""
    Private m_b_HideInReport As Boolean = False

    Public Property b_HideInReport() As Boolean
        Get
            Return m_b_HideInReport
        End Get
        Set(ByVal Value As Boolean)
            m_b_HideInReport = Value
        End Set
    End Property

    Public Property s_Uplevel() As String
        Get
            Return m_s_Uplevel
        End Get
        Set(ByVal Value As String)
            m_s_Uplevel = Value
        End Set
    End Property


    Public Property m_Instock() As Double
        Get
            Return m_m_Instock
        End Get
        Set(ByVal Value As Double)
            m_m_Instock = Value
        End Set
    End Property

    Public Property m_Begin() As Double
        Get
            Return m_m_Begin
        End Get
        Set(ByVal Value As Double)
            m_m_Begin = Value
        End Set
    End Property

    Public Property i_ID() As String
        Get
            Return m_i_ID
        End Get
        Set(ByVal Value As String)
            m_i_ID = Value
        End Set
    End Property

    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal Value As String)
            m_s_Name = Value
        End Set
    End Property

    Public Property m_Exchange() As Double
        Get
            Return m_m_Exchange
        End Get
        Set(ByVal Value As Double)
            m_m_Exchange = Value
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

    Public Property b_isSys() As Boolean
        Get
            Return m_b_isSys
        End Get
        Set(ByVal Value As Boolean)
            m_b_isSys = Value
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

    Public Property s_IDKH() As String
        Get
            Return m_IDKH
        End Get
        Set(ByVal Value As String)
            m_IDKH = Value
        End Set
    End Property

    Public Property OrderNo_i() As Integer
        Get
            Return m_OrderNo
        End Get
        Set(ByVal Value As Integer)
            m_OrderNo = Value
        End Set
    End Property

    Public Property b_Customer() As Boolean
        Get
            Return m_Customer
        End Get
        Set(ByVal Value As Boolean)
            m_Customer = Value
        End Set
    End Property

    Public Property b_Supplier() As Boolean
        Get
            Return m_Supplier
        End Get
        Set(ByVal Value As Boolean)
            m_Supplier = Value
        End Set
    End Property

End Class
