''' <summary>
''' Holds one district record as plain properties with no logic: five strings that start empty and a
''' Decimal ordinal that starts at zero. Each property reads and writes its own private field
''' directly, so nothing checks or links the values. For example, s_Province_ID accepts any string
''' and is never compared with another record.
''' </summary>
Public Class MDistrict
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property
    Private m_s_District_ID As String = ""
    Public Property s_District_ID() As String
        Get
            Return m_s_District_ID
        End Get
        Set(ByVal Value As String)
            m_s_District_ID = Value
        End Set
    End Property
    Private m_s_Name As String = ""
    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal Value As String)
            m_s_Name = Value
        End Set
    End Property
    Private m_s_Note As String = ""
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property
    ''' <summary>
    ''' Assigning Nothing to a Decimal field stores its default, so a new instance reports i_Ordinal
    ''' as 0.
    ''' </summary>
    Private m_i_Ordinal As Decimal = Nothing
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Decimal)
            m_i_Ordinal = Value
        End Set
    End Property
    Private m_s_ProvinceID As String = ""
    Public Property s_Province_ID() As String
        Get
            Return m_s_ProvinceID
        End Get
        Set(ByVal Value As String)
            m_s_ProvinceID = Value
        End Set
    End Property
End Class
