''' <summary>
''' Holds one row of pricing values: identifiers, a name and unit, three Double prices, two discount
''' figures and a selection flag. Nothing is computed from the stored values; no price is derived
''' from another or adjusted by either discount, so any such result must be computed and set outside
''' this class.
''' </summary>
Public Class MPR_PriceLevel_Detail

    Private m_s_ID As String = ""
    Private m_s_PriceLevel_ID As String = ""
    ''' <summary>
    ''' Read and written through proID, whose name does not match this field; it is a separate
    ''' string from m_s_Product_ID, and setting one never changes the other.
    ''' </summary>
    Private m_s_Pro_ID As String = ""
    ''' <summary>
    ''' The three prices default to 0, which cannot be told apart from a real zero price.
    ''' </summary>
    Private m_m_CustomPrice As Double = 0
    ''' <summary>
    ''' Nothing on a Boolean means False, so isSelect starts exactly as it would with an explicit
    ''' False.
    ''' </summary>
    Private m_isSelect As Boolean = Nothing
    Private m_s_Product_ID As String = ""
    Private m_s_Name As String = ""
    Private m_s_Unit As String = ""
    Private m_m_UnitPurchase As Double = 0
    Private m_m_UnitPrice As Double = 0

    ''' <summary>
    ''' Both discounts accept any Double with no range check, so negatives or values above 100 are
    ''' stored as given; whether they are percentages or amounts is not settled by this class.
    ''' </summary>
    Private _f_Discount As Double = 0
    Private _f_Discount2 As Double = 0
    Public Property f_Discount() As Double
        Get
            Return Me._f_Discount
        End Get
        Set(ByVal Value As Double)
            Me._f_Discount = Value
        End Set
    End Property
    Public Property f_Discount2() As Double
        Get
            Return Me._f_Discount2
        End Get
        Set(ByVal Value As Double)
            Me._f_Discount2 = Value
        End Set
    End Property
    'Khai báo cho Get và Set
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    Public Property s_PriceLevel_ID() As String
        Get
            Return Me.m_s_PriceLevel_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_PriceLevel_ID = Value
        End Set
    End Property
    Public Property proID() As String
        Get
            Return Me.m_s_Pro_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Pro_ID = Value
        End Set
    End Property
    Public Property m_CustomPrice() As Double
        Get
            Return Me.m_m_CustomPrice
        End Get
        Set(ByVal Value As Double)
            Me.m_m_CustomPrice = Value
        End Set
    End Property
    Public Property isSelect() As Boolean
        Get
            Return Me.m_isSelect
        End Get
        Set(ByVal Value As Boolean)
            Me.m_isSelect = Value
        End Set
    End Property

    Public Property s_Product_ID() As String
        Get
            Return Me.m_s_Product_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Product_ID = Value
        End Set
    End Property


    Public Property s_Name() As String
        Get
            Return Me.m_s_Name
        End Get
        Set(ByVal Value As String)
            Me.m_s_Name = Value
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

    Public Property m_UnitPurchase() As Double
        Get
            Return Me.m_m_UnitPurchase
        End Get
        Set(ByVal Value As Double)
            Me.m_m_UnitPurchase = Value
        End Set
    End Property

    Public Property m_UnitPrice() As Double
        Get
            Return Me.m_m_UnitPrice
        End Get
        Set(ByVal Value As Double)
            Me.m_m_UnitPrice = Value
        End Set
    End Property
End Class
