''' <summary>
''' Holds one unit entry for a product: a unit name, a conversion quantity, three default flags, two
''' Double prices, a note and an ordinal. No flag is checked against other entries, so several
''' entries for one product may each be marked default for orders, import or stock, and choosing
''' among them is left to the caller.
''' </summary>
Public Class MPR_Product_Units
    Private m_s_ID As String = ""
    Private m_s_ProductID As String = ""
    Private m_s_Unit As String = ""
    ''' <summary>
    ''' The only numeric field here that starts at 1 rather than 0, so a new entry converts
    ''' one-to-one until set; 0 or a negative value is accepted unchanged.
    ''' </summary>
    Private m_f_ConvertedQuantity As Double = 1
    Private m_s_Note As String = ""
    ''' <summary>
    ''' Nothing on a Decimal gives 0, so i_Ordinal starts at zero.
    ''' </summary>
    Private m_i_Ordinal As Decimal = Nothing
    Private m_b_DefaultOrders As Boolean = False
    Private m_b_DefaultImport As Boolean = False
    Private m_b_DefaultInstock As Boolean = False

    'giamua
    'giaban
    Private _giaban As Double = 0
    ''' <summary>
    ''' Both prices start at 0 and keep whatever Double is assigned; neither is scaled by
    ''' f_ConvertedQuantity.
    ''' </summary>
    Private _giamua As Double = 0
    Public Property Giaban() As Double
        Get
            Return Me._giaban
        End Get
        Set(ByVal Value As Double)
            Me._giaban = Value
        End Set
    End Property
    Public Property Giamua() As Double
        Get
            Return Me._giamua
        End Get
        Set(ByVal Value As Double)
            Me._giamua = Value
        End Set
    End Property


    'Declare to Get and Set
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
    Public Property s_Unit() As String
        Get
            Return Me.m_s_Unit
        End Get
        Set(ByVal Value As String)
            Me.m_s_Unit = Value
        End Set
    End Property
    Public Property f_ConvertedQuantity() As Double
        Get
            Return Me.m_f_ConvertedQuantity
        End Get
        Set(ByVal Value As Double)
            Me.m_f_ConvertedQuantity = Value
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
    Public Property b_DefaultOrders() As Boolean
        Get
            Return Me.m_b_DefaultOrders
        End Get
        Set(ByVal Value As Boolean)
            Me.m_b_DefaultOrders = Value
        End Set
    End Property
    Public Property b_DefaultImport() As Boolean
        Get
            Return Me.m_b_DefaultImport
        End Get
        Set(ByVal Value As Boolean)
            Me.m_b_DefaultImport = Value
        End Set
    End Property
    Public Property b_DefaultInstock() As Boolean
        Get
            Return Me.m_b_DefaultInstock
        End Get
        Set(ByVal Value As Boolean)
            Me.m_b_DefaultInstock = Value
        End Set
    End Property
End Class
