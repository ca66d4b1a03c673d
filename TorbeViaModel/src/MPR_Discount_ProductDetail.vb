''' <Comments>
''' Class chi tiết chiết khấu sản phẩm
''' </Comments>
Public Class MPR_Discount_ProductDetail

    Private m_s_ID As String = ""
    Private m_s_Discount_ID As String = ""
    Private m_s_Product_Name As String = ""
    Private m_s_Product_ID As String = ""
    Private m_s_Product_IDchar As String = ""
    ''' <summary>
    ''' The ordinary quantity and f_PromotionalQuantity are separate Doubles starting at 0.
    ''' MPR_Discount_ProductDetail_Level has its own f_PromotionalQuantity, and nothing here keeps
    ''' the two in step.
    ''' </summary>
    Private m_f_Quantity As Double = 0
    Private m_f_PromotionalQuantity As Double = 0
    Private m_s_Note As String = ""
    ''' <summary>
    ''' Typed Decimal, so sorting by it uses decimal comparison despite the i_ prefix.
    ''' </summary>
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' The three flags b_Dul, b_isSelect and b_Norms all start False and are stored as given. The
    ''' class attaches no behavior to any of them.
    ''' </summary>
    Private m_b_Dul As Boolean = False
    Private m_b_isSelect As Boolean = False
    Private m_b_Norms As Boolean = False
    ''' <summary>
    ''' Starts as an empty List of level rows. Each level carries its own s_DiscountDetail_ID, which
    ''' this class neither fills in nor checks against s_ID.
    ''' </summary>
    Private m_arrLevel As IList(Of MPR_Discount_ProductDetail_Level) = New List(Of MPR_Discount_ProductDetail_Level)
    ''' <summary>
    ''' Holds MPR_Discount_ProductDetail_Enclose rows, not MPR_DiscountDetail_Enclose. Gift rows
    ''' from the MPR_DiscountDetail classes cannot be added here without copying them field by
    ''' field.
    ''' </summary>
    Private m_arrEnclose As IList(Of MPR_Discount_ProductDetail_Enclose) = New List(Of MPR_Discount_ProductDetail_Enclose)

    Public Property arrEnclose() As IList(Of MPR_Discount_ProductDetail_Enclose)
        Get
            Return m_arrEnclose
        End Get
        Set(ByVal value As IList(Of MPR_Discount_ProductDetail_Enclose))
            m_arrEnclose = value
        End Set
    End Property

    ''' <summary>
    ''' The setter swaps the list reference, so code still holding the previous list will not see
    ''' rows added to the new one. Assigning Nothing makes later Add or For Each calls throw.
    ''' </summary>
    Public Property arrLevel() As IList(Of MPR_Discount_ProductDetail_Level)
        Get
            Return m_arrLevel
        End Get
        Set(ByVal value As IList(Of MPR_Discount_ProductDetail_Level))
            m_arrLevel = value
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

    Public Property s_Product_ID() As String
        Get
            Return m_s_Product_ID
        End Get
        Set(ByVal value As String)
            m_s_Product_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps the s_ prefix in its public name, unlike Product_IDchar on MPR_DiscountDetail_Enclose
    ''' and on the import classes.
    ''' </summary>
    Public Property s_Product_IDchar() As String
        Get
            Return m_s_Product_IDchar
        End Get
        Set(ByVal value As String)
            m_s_Product_IDchar = value
        End Set
    End Property

    ''' <summary>
    ''' The public name has no s_ prefix, though its field is m_s_Product_Name.
    ''' </summary>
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

    Public Property f_PromotionalQuantity() As Double
        Get
            Return m_f_PromotionalQuantity
        End Get
        Set(ByVal value As Double)
            m_f_PromotionalQuantity = value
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

    Public Property b_Dul() As Boolean
        Get
            Return m_b_Dul
        End Get
        Set(ByVal value As Boolean)
            m_b_Dul = value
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

    Public Property b_Norms() As Boolean
        Get
            Return m_b_Norms
        End Get
        Set(ByVal value As Boolean)
            m_b_Norms = value
        End Set
    End Property

End Class
