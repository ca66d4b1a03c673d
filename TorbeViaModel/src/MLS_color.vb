''' <summary>
''' Describes one colour entry with an identifier, a name, a note and a Valid flag. Each value is
''' exposed as an unchecked get and set over a private field.
''' </summary>
Public Class MLS_color
    Public Sub New()
    End Sub

    Private m_s_ID As String = ""
    Private m_s_Name As String = ""
    Private m_s_Note As String = ""
    ''' <summary>
    ''' This starts as False, so a newly created colour counts as not valid until a caller sets
    ''' Valid to True.
    ''' </summary>
    Private m_Valid As Boolean = False

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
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

    Public Property Valid() As Boolean
        Get
            Return m_Valid
        End Get
        Set(ByVal Value As Boolean)
            m_Valid = Value
        End Set
    End Property

End Class
