' Holds one record with a number, dates, an object key, a state, a free flag, receiving and
' repairing employee keys, a note, an ordinal, audit fields, a Total, a Machinhanh value and a
' list of MPr_InMaintenance_Detail in arrDetail. All members are plain properties and none
' computes another, so Total is not summed from arrDetail. Each instance starts with its own empty
' list, so lines can be added without first assigning one.
Imports System
Imports System.Collections.Generic

Public Class M_InMaintenance
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property
    Private m_NumberId As String = ""
    Public Property NumberId() As String
        Get
            Return m_NumberId
        End Get
        Set(ByVal Value As String)
            m_NumberId = Value
        End Set
    End Property
    ''' <summary>
    ''' DayMonth, DatePay, dtCreate and dtEdit each start at the construction time via Now. Nothing
    ''' checks that DatePay falls on or after DayMonth.
    ''' </summary>
    Private m_DayMonth As DateTime = Now
    Public Property DayMonth() As DateTime
        Get
            Return m_DayMonth
        End Get
        Set(ByVal Value As DateTime)
            m_DayMonth = Value
        End Set
    End Property
    Private m_DatePay As DateTime = Now
    Public Property DatePay() As DateTime
        Get
            Return m_DatePay
        End Get
        Set(ByVal Value As DateTime)
            m_DatePay = Value
        End Set
    End Property
    Private m_ObjectId As String = ""
    Public Property ObjectId() As String
        Get
            Return m_ObjectId
        End Get
        Set(ByVal Value As String)
            m_ObjectId = Value
        End Set
    End Property
    ''' <summary>
    ''' iState is an Integer starting at 0 with no range check. This class defines no named values
    ''' for it, so what each number means is decided by callers.
    ''' </summary>
    Private m_iState As Integer = 0
    Public Property iState() As Integer
        Get
            Return m_iState
        End Get
        Set(ByVal Value As Integer)
            m_iState = Value
        End Set
    End Property
    ''' <summary>
    ''' isFree does not zero or override Total; the two are stored independently.
    ''' </summary>
    Private m_isFree As Boolean = False
    Public Property isFree() As Boolean
        Get
            Return m_isFree
        End Get
        Set(ByVal Value As Boolean)
            m_isFree = Value
        End Set
    End Property
    ''' <summary>
    ''' EmpId_Receive and EmpId_Repair are separate strings, so they may hold the same key or be
    ''' left empty.
    ''' </summary>
    Private m_EmpId_Receive As String = ""
    Public Property EmpId_Receive() As String
        Get
            Return m_EmpId_Receive
        End Get
        Set(ByVal Value As String)
            m_EmpId_Receive = Value
        End Set
    End Property
    Private m_EmpId_Repair As String = ""
    Public Property EmpId_Repair() As String
        Get
            Return m_EmpId_Repair
        End Get
        Set(ByVal Value As String)
            m_EmpId_Repair = Value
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
    Private m_UCreate As String = ""
    Public Property UCreate() As String
        Get
            Return m_UCreate
        End Get
        Set(ByVal Value As String)
            m_UCreate = Value
        End Set
    End Property
    Private m_dtCreate As DateTime = Now
    Public Property dtCreate() As DateTime
        Get
            Return m_dtCreate
        End Get
        Set(ByVal Value As DateTime)
            m_dtCreate = Value
        End Set
    End Property
    Private m_UEdit As String = ""
    Public Property UEdit() As String
        Get
            Return m_UEdit
        End Get
        Set(ByVal Value As String)
            m_UEdit = Value
        End Set
    End Property
    ''' <summary>
    ''' dtEdit starts at Now here, whereas M_Hoadon.dtEdit starts at a fixed early date, so the
    ''' default edit times of the two classes differ.
    ''' </summary>
    Private m_dtEdit As DateTime = Now
    Public Property dtEdit() As DateTime
        Get
            Return m_dtEdit
        End Get
        Set(ByVal Value As DateTime)
            m_dtEdit = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores the reference it is given, so the caller's list and this record share the
    ''' same items. Assigning Nothing removes the list, and later Add calls then fail.
    ''' </summary>
    Private m_arrDetail As IList(Of MPr_InMaintenance_Detail) = New List(Of MPr_InMaintenance_Detail)()

    Public Property arrDetail() As IList(Of MPr_InMaintenance_Detail)
        Get
            Return m_arrDetail
        End Get
        Set(ByVal value As IList(Of MPr_InMaintenance_Detail))
            m_arrDetail = value
        End Set
    End Property
    ''' <summary>
    ''' Total is a Double, while M_Hoadon's totals are Decimal, so moving values between them
    ''' converts between the two types.
    ''' </summary>
    Dim _Total As Double = 0
    Public Property Total() As Double
        Get
            Return _Total
        End Get
        Set(ByVal value As Double)
            _Total = value
        End Set
    End Property
    Dim _Machinhanh As Integer = 0
    Public Property Machinhanh() As Integer
        Get
            Return _Machinhanh
        End Get
        Set(ByVal Value As Integer)
            _Machinhanh = Value
        End Set
    End Property
End Class
