' Holds one record's ID, code, name, address, two phone numbers and a note as read-write
' properties over private fields. There is no validation or other logic, so values go in and out
' unchanged and any format or uniqueness rule has to be enforced by callers.
Imports System

Public Class M_Chinhanh
    ''' <summary>
    ''' Starts at 0 until a caller assigns it. The class never generates or checks IDs, so every new
    ''' instance reports the same ID of 0.
    ''' </summary>
    Private m_ID As Integer = 0
    Public Property ID() As Integer
        Get
            Return m_ID
        End Get
        Set(ByVal Value As Integer)
            m_ID = Value
        End Set
    End Property
    Private m_Code As String = ""
    Public Property Code() As String
        Get
            Return m_Code
        End Get
        Set(ByVal Value As String)
            m_Code = Value
        End Set
    End Property
    Private m_Name As String = ""
    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property
    Private m_Address As String = ""
    Public Property Address() As String
        Get
            Return m_Address
        End Get
        Set(ByVal Value As String)
            m_Address = Value
        End Set
    End Property
    ''' <summary>
    ''' Phone1 and Phone2 are independent strings, and neither falls back to the other when it is
    ''' empty.
    ''' </summary>
    Private m_Phone1 As String = ""
    Public Property Phone1() As String
        Get
            Return m_Phone1
        End Get
        Set(ByVal Value As String)
            m_Phone1 = Value
        End Set
    End Property
    Private m_Phone2 As String = ""
    Public Property Phone2() As String
        Get
            Return m_Phone2
        End Get
        Set(ByVal Value As String)
            m_Phone2 = Value
        End Set
    End Property
    Private m_Note As String = ""
    Public Property Note() As String
        Get
            Return m_Note
        End Get
        Set(ByVal Value As String)
            m_Note = Value
        End Set
    End Property
End Class
