''' <summary>
''' Links a product ID to a color ID with a buy price, a sales price, a note and an Ordinal, each
''' kept as a plain property without checks.
''' </summary>
Public Class MPR_Product_Color
    Private m_s_ID As String = ""
    Private m_Product_ID As String = ""
    Private m_Color_ID As String = ""
    ''' <summary>
    ''' Prices default to 0 and are stored as Double, so fractional amounts may show binary
    ''' rounding; no rule keeps PriceSales at or above PriceBuy.
    ''' </summary>
    Private m_PriceBuy As Double = 0
    Private m_PriceSales As Double = 0
    Private m_Note As String = ""
    ''' <summary>
    ''' Ordinal is a Double defaulting to 0, so unset rows tie at zero, and fractional positions
    ''' such as 1.5 are stored just as given.
    ''' </summary>
    Private m_Ordinal As Double = 0

    'Declare Get and Set 
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property

    Public Property Product_ID() As String
        Get
            Return Me.m_Product_ID
        End Get
        Set(ByVal Value As String)
            Me.m_Product_ID = Value
        End Set
    End Property

    Public Property Color_ID() As String
        Get
            Return Me.m_Color_ID
        End Get
        Set(ByVal Value As String)
            Me.m_Color_ID = Value
        End Set
    End Property


    Public Property Note() As String
        Get
            Return Me.m_Note
        End Get
        Set(ByVal Value As String)
            Me.m_Note = Value
        End Set
    End Property

    Public Property PriceBuy() As Double
        Get
            Return Me.m_PriceBuy
        End Get
        Set(ByVal Value As Double)
            Me.m_PriceBuy = Value
        End Set
    End Property
    Public Property PriceSales() As Double
        Get
            Return Me.m_PriceSales
        End Get
        Set(ByVal Value As Double)
            Me.m_PriceSales = Value
        End Set
    End Property
    Public Property Ordinal() As Double
        Get
            Return Me.m_Ordinal
        End Get
        Set(ByVal Value As Double)
            Me.m_Ordinal = Value
        End Set
    End Property

End Class
