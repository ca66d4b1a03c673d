''' <Comments>
''' Class chiết khấu theo mặt hàng của nhân viên bán hàng
''' </Comments>
Public Class MPR_Employee_DiscountDetail

    Private m_s_ID As String = ""
    ''' <summary>
    ''' A text link to an MPR_Employee_Discount. Nothing here checks it against that object's s_ID,
    ''' and the parent's ArrDiscountDetail list does not set it.
    ''' </summary>
    Private m_s_Discount_ID As String = ""
    ''' <summary>
    ''' Holds only the product key. Unlike MPR_Discount_ProductDetail, this class has no product
    ''' name or IDchar field.
    ''' </summary>
    Private m_s_Product_ID As String = ""
    ''' <summary>
    ''' The quantity and f_Percentage are Doubles starting at 0 and are stored as given, with no
    ''' range check.
    ''' </summary>
    Private m_f_Quantity As Double = 0
    Private m_f_Percentage As Double = 0
    Private m_s_Note As String = ""
    ''' <summary>
    ''' Decimal despite the i_ prefix.
    ''' </summary>
    Private m_i_Ordinal As Decimal = 0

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

    Public Property f_Quantity() As Double
        Get
            Return m_f_Quantity
        End Get
        Set(ByVal value As Double)
            m_f_Quantity = value
        End Set
    End Property

    ''' <summary>
    ''' The percentage is a Double, and this class does not apply it to f_Quantity or to any price.
    ''' </summary>
    Public Property f_Percentage() As Double
        Get
            Return m_f_Percentage
        End Get
        Set(ByVal value As Double)
            m_f_Percentage = value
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
