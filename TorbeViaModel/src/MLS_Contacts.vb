' Carries one contact record as a set of independent properties, each backed by its own private
' field with no validation. Identifiers and contact details sit next to display-name strings for
' type, position, department, district, province and nation, and nothing here keeps the two groups
' in step. All string fields start empty, and the three Decimal identifiers and the ordinal start
' at zero. A freshly built object can therefore be told apart from a filled one only by those
' defaults.
Imports Microsoft.VisualBasic
Public Class MLS_Contacts
    ''' <summary>
    ''' This field backs s_ID further down, not s_Object_ID. VB resolves class members wherever they
    ''' are declared, so the order of field and property declarations has no effect.
    ''' </summary>
    Private m_s_ID As String = ""
    ''' <summary>
    ''' Reads and writes m_s_Object_ID, which is declared further down with the display-name fields.
    ''' It is independent of s_ID.
    ''' </summary>
    Public Property s_Object_ID() As String
        Get
            Return m_s_Object_ID
        End Get
        Set(ByVal value As String)
            m_s_Object_ID = value
        End Set
    End Property
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property
    Private m_s_Contact_ID As String = ""
    Public Property s_Contact_ID() As String
        Get
            Return m_s_Contact_ID
        End Get
        Set(ByVal value As String)
            m_s_Contact_ID = value
        End Set
    End Property
    Private m_s_Name As String = ""
    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal value As String)
            m_s_Name = value
        End Set
    End Property
    ''' <summary>
    ''' Assigning Nothing to a Decimal stores its default of 0, so an unset position identifier
    ''' reads as 0 rather than as a missing value. The department and contact-type identifiers below
    ''' behave the same way.
    ''' </summary>
    Private m_i_Position_ID As Decimal = Nothing
    Public Property i_Position_ID() As Decimal
        Get
            Return m_i_Position_ID
        End Get
        Set(ByVal value As Decimal)
            m_i_Position_ID = value
        End Set
    End Property
    Private m_i_Department_ID As Decimal = Nothing
    Public Property i_Department_ID() As Decimal
        Get
            Return m_i_Department_ID
        End Get
        Set(ByVal value As Decimal)
            m_i_Department_ID = value
        End Set
    End Property
    Private m_i_ContactType_ID As Decimal = Nothing
    Public Property i_ContactType_ID() As Decimal
        Get
            Return m_i_ContactType_ID
        End Get
        Set(ByVal value As Decimal)
            m_i_ContactType_ID = value
        End Set
    End Property
    Private m_s_Address As String = ""
    Public Property s_Address() As String
        Get
            Return m_s_Address
        End Get
        Set(ByVal value As String)
            m_s_Address = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the district identifier as a String. DistrictName further down is stored separately
    ''' and is never derived from this value.
    ''' </summary>
    Private m_s_DistrictID As String = ""
    Public Property s_DistrictID() As String
        Get
            Return m_s_DistrictID
        End Get
        Set(ByVal value As String)
            m_s_DistrictID = value
        End Set
    End Property
    Private m_s_Phone1 As String = ""
    Public Property s_Phone1() As String
        Get
            Return m_s_Phone1
        End Get
        Set(ByVal value As String)
            m_s_Phone1 = value
        End Set
    End Property
    Private m_s_Phone2 As String = ""
    Public Property s_Phone2() As String
        Get
            Return m_s_Phone2
        End Get
        Set(ByVal value As String)
            m_s_Phone2 = value
        End Set
    End Property
    Private m_s_Fax As String = ""
    Public Property s_Fax() As String
        Get
            Return m_s_Fax
        End Get
        Set(ByVal value As String)
            m_s_Fax = value
        End Set
    End Property
    Private m_s_Email As String = ""
    Public Property s_Email() As String
        Get
            Return m_s_Email
        End Get
        Set(ByVal value As String)
            m_s_Email = value
        End Set
    End Property
    Private m_s_Note As String = ""
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal value As String)
            m_s_Note = value
        End Set
    End Property
    Private m_i_Ordinal As Decimal = Nothing
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property
    Private m_s_Object_ID As String = ""
    ''' <summary>
    ''' These fields back the display-name properties below. They start empty and change only
    ''' through their own setters, never through the identifier properties above.
    ''' </summary>
    Private m_TypeName As String = ""
    Private m_PositionName As String = ""
    Private m_DepartmentName As String = ""
    Private m_DistrictName As String = ""
    Private m_ProvinceName As String = ""
    Private m_NationName As String = ""

    ''' <summary>
    ''' Each name property is a plain pass-through. A caller that changes an identifier, for example
    ''' i_Position_ID, must also set PositionName itself, or the two will disagree.
    ''' </summary>
    Public Property TypeName() As String
        Get
            Return m_TypeName
        End Get
        Set(ByVal value As String)
            m_TypeName = value
        End Set
    End Property

    Public Property PositionName() As String
        Get
            Return m_PositionName
        End Get
        Set(ByVal value As String)
            m_PositionName = value
        End Set
    End Property

    Public Property DepartmentName() As String
        Get
            Return m_DepartmentName
        End Get
        Set(ByVal value As String)
            m_DepartmentName = value
        End Set
    End Property

    Public Property DistrictName() As String
        Get
            Return m_DistrictName
        End Get
        Set(ByVal value As String)
            m_DistrictName = value
        End Set
    End Property

    Public Property ProvinceName() As String
        Get
            Return m_ProvinceName
        End Get
        Set(ByVal value As String)
            m_ProvinceName = value
        End Set
    End Property

    Public Property NationName() As String
        Get
            Return m_NationName
        End Get
        Set(ByVal value As String)
            m_NationName = value
        End Set
    End Property


End Class
