' Describes one discount as a name, a date range, a note, an ordinal, a validity flag and a list
' of detail entries. Each property passes straight through to its own field. Both dates default to
' the construction time, and nothing checks that d_FromDate is not after d_ToDate.
Imports Microsoft.VisualBasic
Public Class MLS_Discount
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property
    Private m_s_Name As String = ""
    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal value As String)
            m_s_Name = value
        End Set
    End Property
    Private m_d_FromDate As Date = Now
    Public Property d_FromDate() As Date
        Get
            Return m_d_FromDate
        End Get
        Set(ByVal value As Date)
            m_d_FromDate = value
        End Set
    End Property
    Private m_d_ToDate As Date = Now
    Public Property d_ToDate() As Date
        Get
            Return m_d_ToDate
        End Get
        Set(ByVal value As Date)
            m_d_ToDate = value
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
    Private m_i_Ordinal As Decimal = Nothing
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property
    Private m_b_Valid As Boolean = False
    Public Property b_Valid() As Boolean
        Get
            Return m_b_Valid
        End Get
        Set(ByVal value As Boolean)
            m_b_Valid = value
        End Set
    End Property
    ''' <summary>
    ''' Each instance starts with its own empty List, so arrDiscount is not Nothing unless a caller
    ''' assigns Nothing. The getter hands out that same list, so callers add entries to it directly.
    ''' The setter stores the given reference without copying it.
    ''' </summary>
    Private m_arrDiscount As IList(Of MPR_DiscountDetail) = New List(Of MPR_DiscountDetail)

    Public Property arrDiscount() As IList(Of MPR_DiscountDetail)
        Get
            Return m_arrDiscount
        End Get
        Set(ByVal value As IList(Of MPR_DiscountDetail))
            m_arrDiscount = value
        End Set
    End Property
End Class
