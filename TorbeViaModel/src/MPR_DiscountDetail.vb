''' <Comments>
''' Class bậc chiết khấu theo doanh số của CTV
''' </Comments>
Public Class MPR_DiscountDetail

    Private m_s_ID As String = ""
    Private m_s_Discount_ID As String = ""
    Private m_m_MinRevenue As Decimal = 0
    Private m_f_Percentage As Double = 0
    Private m_m_Discount As Decimal = 0
    Private m_s_Note As String = ""
    ''' <summary>
    ''' Typed Decimal despite the i_ prefix, so ordinal values compare as decimals and may hold
    ''' fractions.
    ''' </summary>
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' Starts as an empty List, so enclosed-gift rows can be added at once without a null check.
    ''' Assigning through arrEnclose replaces the list reference, and Nothing can be assigned, after
    ''' which Add or For Each on it throws NullReferenceException.
    ''' </summary>
    Private m_arrEnclose As IList(Of MPR_DiscountDetail_Enclose) = New List(Of MPR_DiscountDetail_Enclose)

    Public Property arrEnclose() As IList(Of MPR_DiscountDetail_Enclose)
        Get
            Return m_arrEnclose
        End Get
        Set(ByVal value As IList(Of MPR_DiscountDetail_Enclose))
            m_arrEnclose = value
        End Set
    End Property

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property

    Public Property s_Discount_ID() As String
        Get
            Return m_s_Discount_ID
        End Get
        Set(ByVal value As String)
            m_s_Discount_ID = value
        End Set
    End Property

    ''' <summary>
    ''' The public property keeps the m_ prefix and its backing field doubles it as m_m_MinRevenue.
    ''' The value is Decimal here but Double in MPR_DiscountDetail_Enclose.
    ''' </summary>
    Public Property m_MinRevenue() As Decimal
        Get
            Return m_m_MinRevenue
        End Get
        Set(ByVal value As Decimal)
            m_m_MinRevenue = value
        End Set
    End Property

    ''' <summary>
    ''' The percentage is a Double while m_Discount is a Decimal, and this class computes neither
    ''' from the other or from m_MinRevenue.
    ''' </summary>
    Public Property f_Percentage() As Double
        Get
            Return m_f_Percentage
        End Get
        Set(ByVal value As Double)
            m_f_Percentage = value
        End Set
    End Property

    Public Property m_Discount() As Decimal
        Get
            Return m_m_Discount
        End Get
        Set(ByVal value As Decimal)
            m_m_Discount = value
        End Set
    End Property

    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal value As String)
            m_s_Note = value
        End Set
    End Property

    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property

End Class
