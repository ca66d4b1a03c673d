''' <Comments>
''' Class hàng tặng đi kèm
''' </Comments>
Public Class MPR_DiscountDetail_Enclose

    Private m_s_ID As String = ""
    ''' <summary>
    ''' Holds a discount detail identifier as plain text. Nothing here checks that it matches the
    ''' s_ID of the MPR_DiscountDetail whose arrEnclose list holds this row.
    ''' </summary>
    Private m_s_DiscountDetail_ID As String = ""
    Private m_s_Product_ID As String = ""
    ''' <summary>
    ''' Backs Product_IDchar, whose public name drops the s_ prefix that the field keeps.
    ''' MPR_Discount_ProductDetail names the same kind of property s_Product_IDchar, so name-based
    ''' binding must use the name of the class at hand.
    ''' </summary>
    Private m_s_Product_IDchar As String = ""
    Private m_s_Product_Name As String = ""
    Private m_f_Quantity As Double = 0
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' Starts False, and the setter stores whatever it is given with no side effects.
    ''' </summary>
    Private m_b_isSelect As Boolean = False
    ''' <summary>
    ''' Double here, while MPR_DiscountDetail keeps m_MinRevenue as Decimal. A Decimal copied in
    ''' becomes a Double and can lose digits beyond about 15 significant figures.
    ''' </summary>
    Private m_m_MinRevenue As Double = 0

    ''' <summary>
    ''' Exposed under an m_ prefixed public name, and the private field adds a second m_, so a
    ''' rename must touch both.
    ''' </summary>
    Public Property m_MinRevenue() As Double
        Get
            Return m_m_MinRevenue
        End Get
        Set(ByVal value As Double)
            m_m_MinRevenue = value
        End Set
    End Property

    Public Property b_isSelect() As Boolean
        Get
            Return m_b_isSelect
        End Get
        Set(ByVal value As Boolean)
            m_b_isSelect = value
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

    Public Property s_DiscountDetail_ID() As String
        Get
            Return m_s_DiscountDetail_ID
        End Get
        Set(ByVal value As String)
            m_s_DiscountDetail_ID = value
        End Set
    End Property

    Public Property s_Product_ID() As String
        Get
            Return m_s_Product_ID
        End Get
        Set(ByVal value As String)
            m_s_Product_ID = value
        End Set
    End Property

    Public Property Product_IDchar() As String
        Get
            Return m_s_Product_IDchar
        End Get
        Set(ByVal value As String)
            m_s_Product_IDchar = value
        End Set
    End Property

    Public Property Product_Name() As String
        Get
            Return m_s_Product_Name
        End Get
        Set(ByVal value As String)
            m_s_Product_Name = value
        End Set
    End Property

    Public Property f_Quantity() As Double
        Get
            Return m_f_Quantity
        End Get
        Set(ByVal value As Double)
            m_f_Quantity = value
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
    ''' Typed Decimal despite the i_ prefix, as in the other discount classes.
    ''' </summary>
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property

End Class
