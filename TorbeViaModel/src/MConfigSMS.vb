''' <summary>
''' Holds the settings for sending SMS messages as five plain properties. Each property reads and
''' writes its own private field, with no validation or conversion. A new instance starts with every
''' text field empty and TypeCode set to 1, so a caller that fills only some fields gets these
''' defaults for the rest.
''' </summary>
Public Class MConfigSMS
    Public Sub New()

    End Sub
    Private m_addressHost As String = ""
    Private m_UID As String = ""
    Private m_PIN As String = ""
    ''' <summary>
    ''' This defaults to 1, not 0, so code that reads TypeCode from an unconfigured instance sees 1.
    ''' </summary>
    Private m_TypeCode As Integer = 1
    Private m_SMSName As String = ""
    Public Property SMSName() As String
        Get
            Return m_SMSName
        End Get
        Set(ByVal Value As String)
            m_SMSName = Value
        End Set
    End Property
    Public Property addressHost() As String
        Get
            Return m_addressHost
        End Get
        Set(ByVal Value As String)
            m_addressHost = Value
        End Set
    End Property
    Public Property UID() As String
        Get
            Return m_UID
        End Get
        Set(ByVal Value As String)
            m_UID = Value
        End Set
    End Property
    Public Property PIN() As String
        Get
            Return m_PIN
        End Get
        Set(ByVal Value As String)
            m_PIN = Value
        End Set
    End Property
    Public Property TypeCode() As Integer
        Get
            Return m_TypeCode
        End Get
        Set(ByVal Value As Integer)
            m_TypeCode = Value
        End Set
    End Property
End Class
