''' <summary>
''' Represents one line as independent properties with no logic. It pairs product, unit and store
''' identifiers with quantity, price, cost and exchange values. The numeric members mix Double
''' (f_Quantity, f_Exchange, InitQty) and Decimal (m_Price, m_Cost, i_IDSort). Arithmetic across
''' them follows Visual Basic's widening rules, and every derived figure must be computed outside
''' the class.
''' </summary>
Public Class MPR_Import_EndProduct
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    Private m_s_Number_ID As String = ""
    Public Property s_Number_ID() As String
        Get
            Return Me.m_s_Number_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Number_ID = Value
        End Set
    End Property
    Private m_s_Store_ID As String = ""
    Public Property s_Store_ID() As String
        Get
            Return Me.m_s_Store_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Store_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' The product identifier is a plain string with no link to s_Unit. Changing the product leaves
    ''' the unit unchanged.
    ''' </summary>
    Private m_s_Product_ID As String = ""
    Public Property s_Product_ID() As String
        Get
            Return Me.m_s_Product_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Product_ID = Value
        End Set
    End Property
    Private m_s_Unit As String = ""
    Public Property s_Unit() As String
        Get
            Return Me.m_s_Unit
        End Get
        Set(ByVal Value As String)
            Me.m_s_Unit = Value
        End Set
    End Property
    ''' <summary>
    ''' f_Quantity is Double. Multiplying it by the Decimal m_Price yields a Double, not a Decimal:
    ''' 3.0 * 12.5D gives the Double 37.5.
    ''' </summary>
    Private m_f_Quantity As Double = 0
    Public Property f_Quantity() As Double
        Get
            Return Me.m_f_Quantity
        End Get
        Set(ByVal Value As Double)
            Me.m_f_Quantity = Value
        End Set
    End Property
    ''' <summary>
    ''' m_Price is Decimal for exact money values. m_Cost is a separate Decimal, and nothing keeps
    ''' the two related.
    ''' </summary>
    Private m_m_Price As Decimal = 0
    Public Property m_Price() As Decimal
        Get
            Return Me.m_m_Price
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_Price = Value
        End Set
    End Property
    ''' <summary>
    ''' f_Exchange starts at 1, not 0, so an unset row keeps its quantity when scaled: f_Quantity 5
    ''' * f_Exchange 1 = 5.
    ''' </summary>
    Private m_f_Exchange As Double = 1
    Public Property f_Exchange() As Double
        Get
            Return Me.m_f_Exchange
        End Get
        Set(ByVal Value As Double)
            Me.m_f_Exchange = Value
        End Set
    End Property
    Private m_s_Note As String = ""
    Public Property s_Note() As String
        Get
            Return Me.m_s_Note
        End Get
        Set(ByVal Value As String)
            Me.m_s_Note = Value
        End Set
    End Property
    ''' <summary>
    ''' i_IDSort is Decimal, so fractional sort keys such as 2.5 are kept exactly.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    Public Property i_IDSort() As Decimal
        Get
            Return Me.m_i_IDSort
        End Get
        Set(ByVal Value As Decimal)
            Me.m_i_IDSort = Value
        End Set
    End Property
    ''' <summary>
    ''' m_Cost is independent of m_Price and f_Quantity. It stays 0 until a caller assigns it.
    ''' </summary>
    Private m_m_Cost As Decimal = 0
    Public Property m_Cost() As Decimal
        Get
            Return Me.m_m_Cost
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_Cost = Value
        End Set
    End Property
    ''' <summary>
    ''' InitQty is a separate Double from f_Quantity. Editing f_Quantity never touches it, so the
    ''' two can drift apart unless callers update both.
    ''' </summary>
    Private m_InitQty As Double = 0
    Public Property InitQty() As Double
        Get
            Return Me.m_InitQty
        End Get
        Set(ByVal Value As Double)
            Me.m_InitQty = Value
        End Set
    End Property
End Class
