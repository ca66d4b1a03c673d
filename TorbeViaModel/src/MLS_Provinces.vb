''' <summary>
''' Holds one province. All strings, including s_Nation_ID, start as "" rather than Nothing, and
''' i_Ordinal starts at 0.
''' </summary>
Public Class MLS_Provinces
    ''' <summary>
    ''' Plain data holder for one province: the constructor sets every field, and each property
    ''' reads or writes a single field with no checks or conversion, so any value, including
    ''' Nothing, is stored as given.
    ''' </summary>
    Private m_s_ID, m_s_Province_ID, m_s_Name, m_s_Note, m_s_Nation_ID As String
    Private m_i_Ordinal As Decimal
    Sub New()
        m_s_ID = ""
        m_s_Province_ID = ""
        m_s_Name = ""
        m_s_Note = ""
        m_i_Ordinal = 0
        m_s_Nation_ID = ""
    End Sub


    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property


    ''' <summary>
    ''' Kept in its own field, apart from s_ID; nothing here links the two or keeps them in step.
    ''' </summary>
    Public Property s_Province_ID() As String
        Get
            Return m_s_Province_ID
        End Get
        Set(ByVal Value As String)
            m_s_Province_ID = Value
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
    ''' Decimal, so fractional ordinals such as 2.5 are stored as given.
    ''' </summary>
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Decimal)
            m_i_Ordinal = Value
        End Set
    End Property


    Public Property s_Nation_ID() As String
        Get
            Return m_s_Nation_ID
        End Get
        Set(ByVal Value As String)
            ' Storing Nothing here replaces the constructor's "", so later reads of s_Nation_ID
            ' can return Nothing.
            m_s_Nation_ID = Value
        End Set
    End Property

End Class
