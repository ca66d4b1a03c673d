''' <summary>
''' Holds the parts of one mail message as plain get/set properties, with no sending or formatting
''' logic. Addresses, subject and both bodies start empty, dt takes the time the object is built,
''' and every setter stores its value unchanged.
''' </summary>
Public Class M_SendMail

    Private m_s_ID As String = ""
    Private m_UID As String = ""
    ''' <summary>
    ''' Set by Now() at construction, so dt holds a value even if it is never assigned.
    ''' </summary>
    Private m_dt As DateTime = Now()
    Private m_mailFrom As String = ""
    ''' <summary>
    ''' mailto and cc are single strings; the class does not split, trim or validate addresses, so
    ''' any list format is kept exactly as assigned.
    ''' </summary>
    Private m_mailto As String = ""
    Private m_cc As String = ""
    Private m_subject As String = ""
    ''' <summary>
    ''' msg and htmlMsg are independent: setting one leaves the other as it was, so both bodies can
    ''' be empty at once.
    ''' </summary>
    Private m_msg As String = ""
    Private m_htmlMsg As String = ""
    Private m_Ordinal As Integer = 0

    Public Property s_ID() As String
        Set(ByVal value As String)
            m_s_ID = value
        End Set
        Get
            Return m_s_ID
        End Get
    End Property
    Public Property UID() As String
        Set(ByVal value As String)
            m_UID = value
        End Set
        Get
            Return m_UID
        End Get
    End Property
    Public Property dt() As DateTime
        Set(ByVal value As DateTime)
            m_dt = value
        End Set
        Get
            Return m_dt
        End Get
    End Property
    Public Property mailFrom() As String
        Set(ByVal value As String)
            m_mailFrom = value
        End Set
        Get
            Return m_mailFrom
        End Get
    End Property
    Public Property mailto() As String
        Set(ByVal value As String)
            m_mailto = value
        End Set
        Get
            Return m_mailto
        End Get
    End Property
    Public Property cc() As String
        Set(ByVal value As String)
            m_cc = value
        End Set
        Get
            Return m_cc
        End Get
    End Property
    Public Property subject() As String
        Set(ByVal value As String)
            m_subject = value
        End Set
        Get
            Return m_subject
        End Get
    End Property
    Public Property msg() As String
        Set(ByVal value As String)
            m_msg = value
        End Set
        Get
            Return m_msg
        End Get
    End Property
    Public Property htmlMsg() As String
        Set(ByVal value As String)
            m_htmlMsg = value
        End Set
        Get
            Return m_htmlMsg
        End Get
    End Property
    Public Property Ordinal() As Integer
        Set(ByVal value As Integer)
            m_Ordinal = value
        End Set
        Get
            Return m_Ordinal
        End Get
    End Property
End Class
