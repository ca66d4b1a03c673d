''' <summary>
''' Stores one record as six get/set pairs over private fields: an internal ID, a code, a name, a
''' short name, a note and an ordinal. Nothing is validated, linked or computed. Strings start empty
''' and the ordinal starts at zero, so an unset value never reads as Nothing.
''' </summary>
Public Class MLS_Nationalities
    Private m_s_ID As String = ""
    Private m_s_Nation_ID As String = ""
    Private m_s_Name As String = ""
    Private m_s_SName As String = ""
    Private m_s_Note As String = ""
    ''' <summary>
    ''' Despite the i_ prefix the ordinal is a Decimal, so a value such as 1.5 is stored and
    ''' returned unchanged.
    ''' </summary>
    Private m_i_Ordinal As Decimal = 0
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get

        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property

    Public Property s_Nation_ID() As String
        Get
            Return m_s_Nation_ID
        End Get

        Set(ByVal value As String)
            m_s_Nation_ID = value
        End Set
    End Property

    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get

        Set(ByVal value As String)
            m_s_Name = value
        End Set
    End Property

    Public Property s_SName() As String
        Get
            Return m_s_SName
        End Get

        Set(ByVal value As String)
            m_s_SName = value
        End Set
    End Property

    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get

        Set(ByVal value As String)
            m_s_Note = value
        End Set
    End Property

    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get

        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property

End Class
