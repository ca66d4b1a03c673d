''' <summary>
''' Stores one group record as get/set pairs over private fields: an internal ID, a group code, a
''' name, a note, an ordinal, a price-level reference and a UID. Nothing is validated or derived.
''' Strings start empty and the ordinal at zero.
''' </summary>
Public Class MLS_ObjectGroups
    Private m_s_ID As String = ""
    Private m_s_ObjectGroup_ID As String = ""
    Private m_s_Name As String = ""
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' A plain string; this class checks no link for it and stores an empty value as is.
    ''' </summary>
    Private m_s_PriceLevel As String = ""
    ''' <summary>
    ''' Held apart from m_s_ID and m_s_ObjectGroup_ID, so setting any one of the three identifiers
    ''' never changes the others.
    ''' </summary>
    Private _UID As String = ""
    Public Property UID() As String
        Get
            Return _UID
        End Get
        Set(ByVal Value As String)
            _UID = Value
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
    Public Property s_ObjectGroup_ID() As String
        Get
            Return m_s_ObjectGroup_ID
        End Get
        Set(ByVal Value As String)
            m_s_ObjectGroup_ID = Value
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
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property
    ''' <summary>
    ''' Decimal despite the i_ prefix, so fractional ordinals survive a set and get.
    ''' </summary>
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Decimal)
            m_i_Ordinal = Value
        End Set
    End Property
    Public Property s_PriceLevel() As String
        Get
            Return m_s_PriceLevel
        End Get
        Set(ByVal Value As String)
            m_s_PriceLevel = Value
        End Set
    End Property
End Class
