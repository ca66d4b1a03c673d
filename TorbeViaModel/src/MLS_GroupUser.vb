''' <summary>
''' Holds one user group record as independent properties: an identifier, a group identifier, a
''' group name, an Integer ordinal starting at 0, and a note. Each setter stores the value as given.
''' s_Group_Name is not derived from s_Group_ID, so the caller must keep the two in step.
''' </summary>
Public Class MLS_GroupUser
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property
    Private m_s_Group_ID As String = ""
    Public Property s_Group_ID() As String
        Get
            Return m_s_Group_ID
        End Get
        Set(ByVal Value As String)
            m_s_Group_ID = Value
        End Set
    End Property
    Private m_s_Group_Name As String = ""
    Public Property s_Group_Name() As String
        Get
            Return m_s_Group_Name
        End Get
        Set(ByVal Value As String)
            m_s_Group_Name = Value
        End Set
    End Property
    Private m_i_Ordinal As Integer = 0
    Public Property i_Ordinal() As Integer
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Integer)
            m_i_Ordinal = Value
        End Set
    End Property
    ''' <summary>
    ''' Named s_note in lower case. VB identifiers ignore case, so a member called s_Note could not
    ''' be added beside it.
    ''' </summary>
    Private m_s_note As String = ""
    Public Property s_note() As String
        Get
            Return m_s_note
        End Get
        Set(ByVal Value As String)
            m_s_note = Value
        End Set
    End Property
End Class
