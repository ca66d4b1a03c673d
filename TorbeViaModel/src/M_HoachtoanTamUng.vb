' Stores a single entry as properties over private fields with no logic: an ID, an employee key, a
' number, a date, a Decimal Total, a note, an ordinal and a Machinhanh value.
Imports System

Public Class M_HoachtoanTamUng
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property
    Private m_Emp_ID As String = ""
    Public Property Emp_ID() As String
        Get
            Return m_Emp_ID
        End Get
        Set(ByVal Value As String)
            m_Emp_ID = Value
        End Set
    End Property
    Private m_Number_ID As String = ""
    Public Property Number_ID() As String
        Get
            Return m_Number_ID
        End Get
        Set(ByVal Value As String)
            m_Number_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' dtDate starts at the construction time from Now, not at midnight, so date-only comparisons
    ''' need its Date part.
    ''' </summary>
    Private m_dtDate As DateTime = Now
    Public Property dtDate() As DateTime
        Get
            Return m_dtDate
        End Get
        Set(ByVal Value As DateTime)
            m_dtDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Because Total is Decimal, amounts such as 0.1 are held exactly. It starts at 0, and negative
    ''' values are accepted.
    ''' </summary>
    Private m_Total As Decimal = 0
    Public Property Total() As Decimal
        Get
            Return m_Total
        End Get
        Set(ByVal Value As Decimal)
            m_Total = Value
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
    Private m_Ordinal As Integer = 0
    Public Property Ordinal() As Integer
        Get
            Return m_Ordinal
        End Get
        Set(ByVal Value As Integer)
            m_Ordinal = Value
        End Set
    End Property
    ''' <summary>
    ''' Machinhanh reads and writes _CN, so look for _CN when tracing where the value is stored.
    ''' </summary>
    Private _CN As Integer = 0
    Public Property Machinhanh() As Integer
        Get
            Return _CN
        End Get
        Set(ByVal Value As Integer)
            _CN = Value
        End Set
    End Property
End Class
