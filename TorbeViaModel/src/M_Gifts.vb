' Models a header with lines. MLS_Gifts holds a number, dates, a value, a quantity, audit users
' and times, and a list of MPR_GiftsDetail lines in Arr. Each new MLS_Gifts gets its own empty
' List, so callers can add lines right away without creating one. The classes do not link to each
' other: nothing here copies the header's s_ID or s_NumberID into its lines.
Imports System
Imports System.Collections.Generic

Public Class MLS_Gifts
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property
    Private m_s_NumberID As String = ""
    Public Property s_NumberID() As String
        Get
            Return m_s_NumberID
        End Get
        Set(ByVal Value As String)
            m_s_NumberID = Value
        End Set
    End Property
    ''' <summary>
    ''' Each date field reads Now separately at construction. So dt_DayMonth, dtFrom, dtTo,
    ''' dt_Create and dt_LastUpdate all start at the creation time, possibly a few ticks apart.
    ''' </summary>
    Private m_dt_DayMonth As DateTime = Now
    Public Property dt_DayMonth() As DateTime
        Get
            Return m_dt_DayMonth
        End Get
        Set(ByVal Value As DateTime)
            m_dt_DayMonth = Value
        End Set
    End Property
    ''' <summary>
    ''' No check keeps dtFrom at or before dtTo. Both begin at about the same instant and accept any
    ''' value assigned.
    ''' </summary>
    Private m_dtFrom As DateTime = Now
    Public Property dtFrom() As DateTime
        Get
            Return m_dtFrom
        End Get
        Set(ByVal Value As DateTime)
            m_dtFrom = Value
        End Set
    End Property
    Private m_dtTo As DateTime = Now
    Public Property dtTo() As DateTime
        Get
            Return m_dtTo
        End Get
        Set(ByVal Value As DateTime)
            m_dtTo = Value
        End Set
    End Property
    ''' <summary>
    ''' IsValue does not gate m_Value or i_Qty in this class. All three are stored exactly as
    ''' assigned, and setting one never changes another.
    ''' </summary>
    Private m_m_Value As Double = 0
    Public Property m_Value() As Double
        Get
            Return m_m_Value
        End Get
        Set(ByVal Value As Double)
            m_m_Value = Value
        End Set
    End Property
    Private m_isValue As Boolean = False
    Public Property IsValue() As Boolean
        Get
            Return m_isValue
        End Get
        Set(ByVal Value As Boolean)
            m_isValue = Value
        End Set
    End Property
    Private m_i_Qty As Integer = 0
    Public Property i_Qty() As Integer
        Get
            Return m_i_Qty
        End Get
        Set(ByVal Value As Integer)
            m_i_Qty = Value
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
    Private m_s_UserCreate As String = ""
    Public Property s_UserCreate() As String
        Get
            Return m_s_UserCreate
        End Get
        Set(ByVal Value As String)
            m_s_UserCreate = Value
        End Set
    End Property
    Private m_s_UserEdit As String = ""
    Public Property s_UserEdit() As String
        Get
            Return m_s_UserEdit
        End Get
        Set(ByVal Value As String)
            m_s_UserEdit = Value
        End Set
    End Property
    Private m_dt_Create As DateTime = Now
    Public Property dt_Create() As DateTime
        Get
            Return m_dt_Create
        End Get
        Set(ByVal Value As DateTime)
            m_dt_Create = Value
        End Set
    End Property
    ''' <summary>
    ''' dt_LastUpdate reads and writes m_dt_Edit, so search for that field name when tracing where
    ''' the value is stored.
    ''' </summary>
    Private m_dt_Edit As DateTime = Now
    Public Property dt_LastUpdate() As DateTime
        Get
            Return m_dt_Edit
        End Get
        Set(ByVal Value As DateTime)
            m_dt_Edit = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores the list reference it is given, so later changes made through the caller's
    ''' list show up in Arr. Assigning Nothing leaves Arr with no list, and a later Add then fails.
    ''' </summary>
    Private m_Arr As IList(Of MPR_GiftsDetail) = New List(Of MPR_GiftsDetail)()

    Public Property Arr() As IList(Of MPR_GiftsDetail)
        Get
            Return m_Arr
        End Get
        Set(ByVal value As IList(Of MPR_GiftsDetail))
            m_Arr = value
        End Set
    End Property
End Class

''' <summary>
''' One line as held in MLS_Gifts.Arr: four strings with empty defaults. Its s_Number_ID and
''' s_GiftID are set by callers and are not taken from any MLS_Gifts.
''' </summary>
Public Class MPR_GiftsDetail
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property
    Private m_s_Number_ID As String = ""
    Public Property s_Number_ID() As String
        Get
            Return m_s_Number_ID
        End Get
        Set(ByVal value As String)
            m_s_Number_ID = value
        End Set
    End Property
    Private m_s_Note As String = ""
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal value As String)
            m_s_Note = value
        End Set
    End Property
    Private m_s_GiftID As String = ""
    Public Property s_GiftID() As String
        Get
            Return m_s_GiftID
        End Get
        Set(ByVal value As String)
            m_s_GiftID = value
        End Set
    End Property


End Class
