''' <summary>
''' Stores one price value for a product with a Decimal price, a Double import price, a note and an
''' ordinal, all passed through without checks, and neither price is derived from the other.
''' </summary>
Public Class MPR_Product_UnitPrices
    Private m_s_ID As String = ""
    Private m_s_ProductID As String = ""
    ''' <summary>
    ''' Nothing on a Decimal gives 0, so m_Price and i_Ordinal start at zero.
    ''' </summary>
    Private m_m_Price As Decimal = Nothing
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = Nothing
    ''' <summary>
    ''' Unlike m_Price this is a Double, so the two prices differ in precision, and arithmetic
    ''' mixing them converts one type to the other.
    ''' </summary>
    Private m_f_PriceImport As Double = 0 'Giá nhập khẩu mặc định
    'Khai báo Get và Set
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    Public Property s_Product_ID() As String
        Get
            Return Me.m_s_ProductID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ProductID = Value
        End Set
    End Property
    Public Property m_Price() As Decimal
        Get
            Return Me.m_m_Price
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_Price = Value
        End Set
    End Property
    Public Property s_Note() As String
        Get
            Return Me.m_s_Note
        End Get
        Set(ByVal Value As String)
            Me.m_s_Note = Value
        End Set
    End Property
    Public Property i_Ordinal() As Decimal
        Get
            Return Me.m_i_Ordinal
        End Get
        Set(ByVal Value As Decimal)
            Me.m_i_Ordinal = Value
        End Set
    End Property
    Public Property f_PriceImport() As Double
        Get
            Return Me.m_f_PriceImport
        End Get
        Set(ByVal Value As Double)
            Me.m_f_PriceImport = Value
        End Set
    End Property
End Class
