' Holds a discount as a name, a date range, a note, an ordinal, a validity flag and a detail list,
' plus an s_ObjectID string. Every property reads and writes its own field with no checks. A new
' instance therefore has empty strings, ordinal 0, b_Valid False, and both dates set to the time
' it was built.
Imports Microsoft.VisualBasic
Public Class MLS_DiscountSub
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
    ''' <summary>
    ''' Assigning Nothing to a Decimal yields 0, so i_Ordinal reads as 0 until it is set.
    ''' </summary>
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
    ''' Starts as an empty string, accepts any value, and is independent of s_ID.
    ''' </summary>
    Private m_s_ObjectID As String = ""
    Public Property s_ObjectID() As String
        Get
            Return m_s_ObjectID
        End Get
        Set(ByVal value As String)
            m_s_ObjectID = value
        End Set
    End Property

    ''' <summary>
    ''' A fresh empty list is made for each instance. Two objects never share detail entries unless
    ''' a caller passes the same list to both setters.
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
