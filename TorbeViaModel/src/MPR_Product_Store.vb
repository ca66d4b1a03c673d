''' <summary>
''' Holds one product-and-store record: opening quantity and price, current, minimum and maximum
''' quantity, a view flag, a unit and two origin-unit figures, all as plain properties. The class is
''' declared as MPr with a lower-case r, but Visual Basic identifiers are case-insensitive, so
''' MPR_Product_Store written elsewhere names this same type. No figure is recalculated from
''' another; f_CurInstock is never compared with f_MinInstock or f_MaxInstock, and a minimum above
''' the maximum is stored as given.
''' </summary>
Public Class MPr_Product_Store
    Private m_s_ID As String = ""
    Private m_s_ProductID As String = ""
    Private m_s_StoreID As String = ""
    Private m_f_QuantityBegin As Double = 0 'Số lượng tồn đầu
    ''' <summary>
    ''' Nothing on a Decimal means 0, so m_PriceBegin and i_IDSort start at zero rather than empty.
    ''' </summary>
    Private m_m_PriceBegin As Decimal = Nothing 'Giá tồn đầu
    Private m_f_CurInstock As Double = 0 'Số lượng tồn hiện tại
    Private m_f_MinInstock As Double = 0 'Số lượng tồn nhỏ nhất
    Private m_f_MaxInstock As Double = 0 'Số lượng tồn lớn nhất
    Private m_i_IDSort As Decimal = Nothing
    ''' <summary>
    ''' Starts False; the class only stores this flag and never reads it itself.
    ''' </summary>
    Private m_b_isView As Boolean = False
    'Thêm trường đơn vị, biết giá và số lượng gốc thì k lưu dư liệu
    Private m_s_Unit As String = ""

    ''' <summary>
    ''' These two Doubles are independent of s_Unit and of the store quantities; setting s_Unit does
    ''' not rescale them, so the caller must keep the three consistent.
    ''' </summary>
    Private m_QtyOriginUnit As Double = 0
    Private m_PriceOriginUnit As Double = 0
    'Khai báo Get và Set
    Public Property QtyOriginUnit() As Double
        Get
            Return Me.m_QtyOriginUnit
        End Get
        Set(ByVal Value As Double)
            Me.m_QtyOriginUnit = Value
        End Set
    End Property
    Public Property PriceOriginUnit() As Double
        Get
            Return Me.m_PriceOriginUnit
        End Get
        Set(ByVal Value As Double)
            Me.m_PriceOriginUnit = Value
        End Set
    End Property

    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' The property name s_Product_ID differs from its field m_s_ProductID, as s_Store_ID does from
    ''' m_s_StoreID; data binding and reflection see only the property names.
    ''' </summary>
    Public Property s_Product_ID() As String
        Get
            Return Me.m_s_ProductID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ProductID = Value
        End Set
    End Property
    Public Property s_Store_ID() As String
        Get
            Return Me.m_s_StoreID
        End Get
        Set(ByVal Value As String)
            Me.m_s_StoreID = Value
        End Set
    End Property
    Public Property f_QuantityBegin() As Double
        Get
            Return Me.m_f_QuantityBegin
        End Get
        Set(ByVal Value As Double)
            Me.m_f_QuantityBegin = Value
        End Set
    End Property
    Public Property m_PriceBegin() As Decimal
        Get
            Return Me.m_m_PriceBegin
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_PriceBegin = Value
        End Set
    End Property
    Public Property f_CurInstock() As Double
        Get
            Return Me.m_f_CurInstock
        End Get
        Set(ByVal Value As Double)
            Me.m_f_CurInstock = Value
        End Set
    End Property
    Public Property f_MinInstock() As Double
        Get
            Return Me.m_f_MinInstock
        End Get
        Set(ByVal Value As Double)
            Me.m_f_MinInstock = Value
        End Set
    End Property
    Public Property f_MaxInstock() As Double
        Get
            Return Me.m_f_MaxInstock
        End Get
        Set(ByVal Value As Double)
            Me.m_f_MaxInstock = Value
        End Set
    End Property
    Public Property i_IDSort() As Decimal
        Get
            Return Me.m_i_IDSort
        End Get
        Set(ByVal Value As Decimal)
            Me.m_i_IDSort = Value
        End Set
    End Property
    Public Property b_isView() As Boolean
        Get
            Return Me.m_b_isView
        End Get
        Set(ByVal Value As Boolean)
            Me.m_b_isView = Value
        End Set
    End Property

    Public Property s_Unit() As String
        Get
            Return Me.m_s_Unit
        End Get
        Set(ByVal Value As String)
            Me.m_s_Unit = Value
        End Set
    End Property

End Class
