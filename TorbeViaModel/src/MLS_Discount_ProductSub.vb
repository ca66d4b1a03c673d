''' <summary>
''' Holds one product discount entry with an extra s_ObjectID string alongside a name, a date range,
''' a note, an ordinal, a validity flag and a product detail list. Each property reads and writes
''' its own field with no validation or linkage. A new instance has empty strings, ordinal 0,
''' b_Valid False, both dates at the construction time, and an empty product list.
''' </summary>
Public Class MLS_Discount_ProductSub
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

    ''' <summary>
    ''' Starts as an empty string and is independent of s_ID.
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
    ''' A Decimal set to Nothing takes its default value, so the ordinal starts at 0.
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
    ''' Never Nothing on a new instance, because the initializer builds an empty list. The setter
    ''' can still replace it with any list, including Nothing, and stores that reference as given.
    ''' </summary>
    Private m_arrProduct As IList(Of MPR_Discount_ProductDetail) = New List(Of MPR_Discount_ProductDetail)

    Public Property arrProduct() As IList(Of MPR_Discount_ProductDetail)
        Get
            Return m_arrProduct
        End Get
        Set(ByVal value As IList(Of MPR_Discount_ProductDetail))
            m_arrProduct = value
        End Set
    End Property
End Class
