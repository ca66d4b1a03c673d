' Holds one shift record as plain get/set properties with no validation. The IDs and the name
' start empty, b_Valid starts False, and both times start at the same fixed 1900-01-01 midnight
' value.
Imports System

Public Class MShift

    Dim m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property
#Region "IDSys"
    ''' <summary>
    ''' IDSys is stored separately from s_ID, and the class does not link the two.
    ''' </summary>
    Private m_IDSys As String = ""
    Public Property IDSys() As String
        Get
            Return m_IDSys
        End Get
        Set(ByVal value As String)
            m_IDSys = value
        End Set
    End Property
#End Region
    Dim m_s_Name As String = ""
    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal value As String)
            m_s_Name = value
        End Set
    End Property

    Dim m_b_Valid As Boolean = False 'mac dinh false
    Public Property b_Valid() As Boolean
        Get
            Return m_b_Valid
        End Get
        Set(ByVal value As Boolean)
            m_b_Valid = value
        End Set
    End Property

    ''' <summary>
    ''' dt_fromTime and dt_toTime start equal, so a new shift spans zero time. Nothing here checks
    ''' that dt_toTime comes after dt_fromTime.
    ''' </summary>
    Dim m_dt_fromTime As DateTime = CDate("1900-1-1 00:00")
    Public Property dt_fromTime() As DateTime
        Get
            Return m_dt_fromTime
        End Get
        Set(ByVal value As DateTime)
            m_dt_fromTime = value
        End Set
    End Property

    Dim m_dt_toTime As DateTime = CDate("1900-1-1 00:00")
    Public Property dt_toTime() As DateTime
        Get
            Return m_dt_toTime
        End Get
        Set(ByVal value As DateTime)
            m_dt_toTime = value
        End Set
    End Property

End Class
