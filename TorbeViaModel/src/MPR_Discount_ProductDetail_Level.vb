''' <Comments>
''' Class bậc chiết khấu sản phẩm
''' </Comments>
Public Class MPR_Discount_ProductDetail_Level

    Private m_s_ID As String = ""
    ''' <summary>
    ''' A text link to a product detail. The owning arrLevel list does not set it or check it.
    ''' </summary>
    Private m_s_DiscountDetail_ID As String = ""
    ''' <summary>
    ''' A Decimal threshold, while MPR_DiscountDetail_Enclose keeps its m_MinRevenue as a Double.
    ''' </summary>
    Private m_m_MinRevenue As Decimal = 0
    ''' <summary>
    ''' The percentage and m_Discount are stored side by side with no rule tying them, so a level
    ''' can carry either, both or neither as nonzero.
    ''' </summary>
    Private m_f_Percentage As Double = 0
    Private m_m_Discount As Decimal = 0
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' A promotional quantity held per level, separate from the one on MPR_Discount_ProductDetail.
    ''' </summary>
    Private m_f_PromotionalQuantity As Double = 0

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property

    Public Property s_DiscountDetail_ID() As String
        Get
            Return m_s_DiscountDetail_ID
        End Get
        Set(ByVal value As String)
            m_s_DiscountDetail_ID = value
        End Set
    End Property

    ''' <summary>
    ''' The public name keeps the m_ prefix and the backing field doubles it as m_m_MinRevenue, so a
    ''' rename must touch both.
    ''' </summary>
    Public Property m_MinRevenue() As Decimal
        Get
            Return m_m_MinRevenue
        End Get
        Set(ByVal value As Decimal)
            m_m_MinRevenue = value
        End Set
    End Property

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

    ''' <summary>
    ''' Typed Decimal despite the i_ prefix.
    ''' </summary>
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property

    Public Property f_PromotionalQuantity() As Double
        Get
            Return m_f_PromotionalQuantity
        End Get
        Set(ByVal value As Double)
            m_f_PromotionalQuantity = value
        End Set
    End Property

End Class
