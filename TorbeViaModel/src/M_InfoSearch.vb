' Stores one item of binary content along with an ID, a note, a date and an extension string. The
' accessors of im_Content return and keep the same array reference they are given.
Imports System

Public Class M_InfoSearch
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Has no initializer, so im_Content is Nothing on a new instance rather than an empty array.
    ''' Check for Nothing before reading Length.
    ''' </summary>
    Private m_im_Content As Byte()
    Public Property im_Content() As Byte()
        Get
            Return m_im_Content
        End Get
        Set(ByVal Value As Byte())
            m_im_Content = Value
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
    Private m_dt_dayMonth As DateTime = Now
    Public Property dt_dayMonth() As DateTime
        Get
            Return m_dt_dayMonth
        End Get
        Set(ByVal Value As DateTime)
            m_dt_dayMonth = Value
        End Set
    End Property
    Private m_ext As String = ""
    Public Property ext() As String
        Get
            Return m_ext
        End Get
        Set(ByVal value As String)
            m_ext = value
        End Set
    End Property
End Class
