''' <summary>
''' Holds one store record as plain read-write properties over private fields, with no logic,
''' validation or equality of its own. String fields start as empty strings rather than Nothing, so
''' a fresh instance can be read without null checks. i_Ordinal is a Decimal despite its i_ prefix
''' and starts at zero. Machinhanh wraps the field CN in the same way. Because the class does not
''' override Equals, two instances compare by reference.
''' </summary>
Public Class MLS_Stores
    Private m_s_ID As String = ""
    Private m_s_Store_ID As String = ""
    Private m_s_Name As String = ""
    Private m_s_Address As String = ""
    Private m_s_Phone As String = ""
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0
    Private CN As Integer = 0

    Public Property Machinhanh As Integer
        Get
            Return CN
        End Get
        Set(ByVal value As Integer)
            CN = value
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

    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal Value As String)
            m_s_Name = Value
        End Set
    End Property

    Public Property s_Address() As String
        Get
            Return m_s_Address
        End Get
        Set(ByVal Value As String)
            m_s_Address = Value
        End Set
    End Property

    Public Property s_Phone() As String
        Get
            Return m_s_Phone
        End Get
        Set(ByVal Value As String)
            m_s_Phone = Value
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

    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Decimal)
            m_i_Ordinal = Value
        End Set
    End Property

End Class
