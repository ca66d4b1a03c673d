''' <summary>
''' Holds one counter record as independent properties, with no logic or validation between them.
''' Strings start empty, flags start False and Ordinal starts at 0, while both dates take the
''' current local time when the object is built. Setters only replace the stored value, so any rule
''' linking Validdate to Createddate or Validity must be kept by the calling code.
''' </summary>
Public Class MLS_Counter
    ''' <summary>
    ''' s_ID and the ID property below use two separate fields, so setting one never changes the
    ''' other.
    ''' </summary>
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property
    Private m_ID As String = ""
    Public Property ID() As String
        Get
            Return m_ID
        End Get
        Set(ByVal value As String)
            m_ID = value
        End Set
    End Property
    Private m_name As String = ""
    Public Property name() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property
    Private m_PWD As String = ""
    Public Property PWD() As String
        Get
            Return m_PWD
        End Get
        Set(ByVal value As String)
            m_PWD = value
        End Set
    End Property
    ''' <summary>
    ''' Now is evaluated separately in each field initializer at construction. Createddate and
    ''' Validdate therefore read the clock one after the other and may differ by a few ticks on a
    ''' new instance.
    ''' </summary>
    Private m_Createddate As Date = Now
    Public Property Createddate() As Date
        Get
            Return m_Createddate
        End Get
        Set(ByVal value As Date)
            m_Createddate = value
        End Set
    End Property
    Private m_Validdate As Date = Now
    Public Property Validdate() As Date
        Get
            Return m_Validdate
        End Get
        Set(ByVal value As Date)
            m_Validdate = value
        End Set
    End Property
    Private m_Validity As Boolean = False
    Public Property Validity() As Boolean
        Get
            Return m_Validity
        End Get
        Set(ByVal value As Boolean)
            m_Validity = value
        End Set
    End Property
    ''' <summary>
    ''' Typed Integer here, unlike the Decimal ordinals in the other record classes, so a value
    ''' outside the Integer range cannot be stored.
    ''' </summary>
    Private m_Ordinal As Integer = 0
    Public Property Ordinal() As Integer
        Get
            Return m_Ordinal
        End Get
        Set(ByVal value As Integer)
            m_Ordinal = value
        End Set
    End Property
    Private m_Descr As String = ""
    Public Property Descr() As String
        Get
            Return m_Descr
        End Get
        Set(ByVal value As String)
            m_Descr = value
        End Set
    End Property
    ''' <summary>
    ''' Both order flags default to False and are not related to each other. Either, both or neither
    ''' may be set.
    ''' </summary>
    Private m_IsDelOrder As Boolean = False
    Public Property IsDelOrder() As Boolean
        Get
            Return m_IsDelOrder
        End Get
        Set(ByVal value As Boolean)
            m_IsDelOrder = value
        End Set
    End Property
    Private m_Store_ID As String = ""
    Public Property Store_ID() As String
        Get
            Return m_Store_ID
        End Get
        Set(ByVal value As String)
            m_Store_ID = value
        End Set
    End Property
    Private m_IsUpdateOrder As Boolean = False
    Public Property IsUpdateOrder() As Boolean
        Get
            Return m_IsUpdateOrder
        End Get
        Set(ByVal value As Boolean)
            m_IsUpdateOrder = value
        End Set
    End Property
    Private m_EmployeeID As String = ""
    Public Property EmployeeID() As String
        Get
            Return m_EmployeeID
        End Get
        Set(ByVal value As String)
            m_EmployeeID = value
        End Set
    End Property
End Class
