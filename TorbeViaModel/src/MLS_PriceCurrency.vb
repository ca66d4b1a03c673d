''' <summary>
''' Holds a buy price and a sale price for one product in one currency, with an ordinal, as plain
''' get/set properties. The constructor sets the strings to empty and the numbers to zero.
''' </summary>
Public Class MLS_PriceCurrency
    Private m_s_ID, m_s_ProductID, m_s_Currency As String
    ''' <summary>
    ''' Prices are Decimal, so amounts keep exact base-ten digits. No check ties the buy price to
    ''' the sale price or rejects negatives.
    ''' </summary>
    Private m_m_PriceBuy, m_m_PriceSale As Decimal
    Private m_i_Ordinal As Integer
    Sub New()
        m_s_ID = ""
        m_s_ProductID = ""
        m_s_Currency = ""
        m_m_PriceBuy = 0
        m_m_PriceSale = 0
        m_i_Ordinal = 0
    End Sub

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property


    ''' <summary>
    ''' The public name s_Product_ID differs from its field m_s_ProductID, so searching for one name
    ''' does not find the other.
    ''' </summary>
    Public Property s_Product_ID() As String
        Get
            Return m_s_ProductID
        End Get
        Set(ByVal Value As String)
            m_s_ProductID = Value
        End Set
    End Property


    Public Property s_Currency() As String
        Get
            Return m_s_Currency
        End Get
        Set(ByVal Value As String)
            m_s_Currency = Value
        End Set
    End Property


    Public Property i_Ordinal() As Integer
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Integer)
            m_i_Ordinal = Value
        End Set
    End Property


    Public Property m_PriceBuy() As Decimal
        Get
            Return m_m_PriceBuy
        End Get
        Set(ByVal Value As Decimal)
            m_m_PriceBuy = Value
        End Set
    End Property

    Public Property m_PriceSale() As Decimal
        Get
            Return m_m_PriceSale
        End Get
        Set(ByVal Value As Decimal)
            m_m_PriceSale = Value
        End Set
    End Property

End Class
