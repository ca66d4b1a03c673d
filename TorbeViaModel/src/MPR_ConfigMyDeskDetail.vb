''' <summary>
''' Holds one configuration entry as plain read-write properties, with no logic. Two independent
''' sort values coexist, each with its own backing field: i_IDSort is an Integer and IDSort is a
''' Decimal. s_ID is an Integer despite its s_ prefix, while UID and s_Key are strings. The byte
''' arrays behind im_Background and im_Photo start as Nothing and are stored and returned by
''' reference. Changing an array that a caller passed in or got back therefore changes this entry,
''' and readers must allow for Nothing. All other fields start at zero, False or an empty string.
''' </summary>
Public Class MPR_ConfigMyDeskDetail
    Private m_s_ModuleID As String = ""
    Private m_UID As String = ""
    Private m_i_Type As Integer = 0
    Private m_MyDeskID As Integer = 0
    Private m_i_IDSort As Integer = 0
    Private m_s_URL As String = ""
    Private m_IDSort As Decimal = 0
    Private m_isSelect As Boolean = False
    Private m_isDefault As Boolean = False
    Private m_im_Background As Byte()
    Private m_s_ID As Integer = 0
    Private m_s_Key As String = ""
    Private m_s_Name As String = ""
    Private m_im_Photo As Byte()
    Private m_Uplevel As Integer = 0

    Public Property s_ModuleID() As String
        Get
            Return m_s_ModuleID
        End Get
        Set(ByVal Value As String)
            m_s_ModuleID = Value
        End Set
    End Property

    Public Property UID() As String
        Get
            Return m_UID
        End Get
        Set(ByVal Value As String)
            m_UID = Value
        End Set
    End Property

    Public Property i_Type() As Integer
        Get
            Return m_i_Type
        End Get
        Set(ByVal Value As Integer)
            m_i_Type = Value
        End Set
    End Property

    Public Property MyDeskID() As Integer
        Get
            Return m_MyDeskID
        End Get
        Set(ByVal Value As Integer)
            m_MyDeskID = Value
        End Set
    End Property

    Public Property s_URL() As String
        Get
            Return m_s_URL
        End Get
        Set(ByVal Value As String)
            m_s_URL = Value
        End Set
    End Property

    Public Property IDSort() As Decimal
        Get
            Return m_IDSort
        End Get
        Set(ByVal Value As Decimal)
            m_IDSort = Value
        End Set
    End Property

    Public Property isSelect() As Boolean
        Get
            Return m_isSelect
        End Get
        Set(ByVal Value As Boolean)
            m_isSelect = Value
        End Set
    End Property

    Public Property isDefault() As Boolean
        Get
            Return m_isDefault
        End Get
        Set(ByVal Value As Boolean)
            m_isDefault = Value
        End Set
    End Property

    Public Property im_Background() As Byte()
        Get
            Return m_im_Background
        End Get
        Set(ByVal Value As Byte())
            m_im_Background = Value
        End Set
    End Property

    Public Property s_ID() As Integer
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As Integer)
            m_s_ID = Value
        End Set
    End Property

    Public Property s_Key() As String
        Get
            Return m_s_Key
        End Get
        Set(ByVal Value As String)
            m_s_Key = Value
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

    Public Property im_Photo() As Byte()
        Get
            Return m_im_Photo
        End Get
        Set(ByVal Value As Byte())
            m_im_Photo = Value
        End Set
    End Property

    Public Property Uplevel() As Integer
        Get
            Return m_Uplevel
        End Get
        Set(ByVal Value As Integer)
            m_Uplevel = Value
        End Set
    End Property

    Public Property i_IDSort() As Integer
        Get
            Return m_i_IDSort
        End Get
        Set(ByVal Value As Integer)
            m_i_IDSort = Value
        End Set
    End Property

End Class
