''' <summary>
''' Carries one record as a plain data holder: string identifiers, two name strings, a note and an
''' ordinal. Each is a read/write property over its own private field. No member validates, derives
''' or links values. Every string starts empty and the ordinal at 0, so a new instance returns
''' Nothing only if a caller assigns it.
''' </summary>
Public Class MPR_Object_Contact

    Private m_s_ID As String = ""
    Private m_s_Object_ID As String = ""
    Private m_s_Contact_ID As String = ""
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0

    Private m_s_Object_Name As String = ""
    Private m_s_Contact_Name As String = ""

    ''' <summary>
    ''' s_O_ID and s_C_ID have their own fields, separate from s_Object_ID and s_Contact_ID, so
    ''' setting one pair never changes the other.
    ''' </summary>
    Private m_s_O_ID As String = ""
    Private m_s_C_ID As String = ""

    Public Property s_O_ID() As String
        Get
            Return m_s_O_ID
        End Get
        Set(ByVal Value As String)
            m_s_O_ID = Value
        End Set
    End Property

    Public Property s_C_ID() As String
        Get
            Return m_s_C_ID
        End Get
        Set(ByVal Value As String)
            m_s_C_ID = Value
        End Set
    End Property

    Public Property s_Object_Name() As String
        Get
            Return m_s_Object_Name
        End Get
        Set(ByVal Value As String)
            m_s_Object_Name = Value
        End Set
    End Property

    Public Property s_Contact_Name() As String
        Get
            Return m_s_Contact_Name
        End Get
        Set(ByVal Value As String)
            m_s_Contact_Name = Value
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

    Public Property s_Object_ID() As String
        Get
            Return m_s_Object_ID
        End Get
        Set(ByVal Value As String)
            m_s_Object_ID = Value
        End Set
    End Property

    Public Property s_Contact_ID() As String
        Get
            Return m_s_Contact_ID
        End Get
        Set(ByVal Value As String)
            m_s_Contact_ID = Value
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
    ''' Despite the i_ prefix the ordinal is a Decimal, so it accepts fractional values such as 2.5.
    ''' </summary>
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Decimal)
            m_i_Ordinal = Value
        End Set
    End Property
End Class
