''' <summary>
''' Carries one detail row as independent pass-through properties with zero or empty defaults. It
''' holds string identifiers of other records (ImportDetail_ID, Product_ID, s_Store_ID) next to
''' quantity and price figures that are all Double. Nothing in the class ties the figures together,
''' so any totals or conversions are computed by whoever reads the row.
''' </summary>
Public Class MPR_DetailMaterials
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored as a free-form string with an empty default. No check links it to an existing record,
    ''' so an empty string is accepted the same as a real identifier.
    ''' </summary>
    Private m_ImportDetail_ID As String = ""
    Public Property ImportDetail_ID() As String
        Get
            Return Me.m_ImportDetail_ID
        End Get
        Set(ByVal Value As String)
            Me.m_ImportDetail_ID = Value
        End Set
    End Property
    Private m_Product_ID As String = ""
    Public Property Product_ID() As String
        Get
            Return Me.m_Product_ID
        End Get
        Set(ByVal Value As String)
            Me.m_Product_ID = Value
        End Set
    End Property
    Private m_Unit As String = ""
    Public Property Unit() As String
        Get
            Return Me.m_Unit
        End Get
        Set(ByVal Value As String)
            Me.m_Unit = Value
        End Set
    End Property
    ''' <summary>
    ''' Qty and InitQty are separate fields. Setting one never updates the other, and both start at
    ''' 0.
    ''' </summary>
    Private m_Qty As Double = 0
    Public Property Qty() As Double
        Get
            Return Me.m_Qty
        End Get
        Set(ByVal Value As Double)
            Me.m_Qty = Value
        End Set
    End Property
    Private m_InitQty As Double = 0
    Public Property InitQty() As Double
        Get
            Return Me.m_InitQty
        End Get
        Set(ByVal Value As Double)
            Me.m_InitQty = Value
        End Set
    End Property
    ''' <summary>
    ''' Exchange defaults to 0 here, while MPR_Import_EndProduct.f_Exchange and
    ''' MPr_InMaintenance_Supplier_Detail.Exchange default to 1. Multiplying by it on an unset row
    ''' gives 0, for example 5 * 0 = 0.
    ''' </summary>
    Private m_Exchange As Double = 0
    Public Property Exchange() As Double
        Get
            Return Me.m_Exchange
        End Get
        Set(ByVal Value As Double)
            Me.m_Exchange = Value
        End Set
    End Property
    Private m_Note As String = ""
    Public Property Note() As String
        Get
            Return Me.m_Note
        End Get
        Set(ByVal Value As String)
            Me.m_Note = Value
        End Set
    End Property
    ''' <summary>
    ''' IDSort is Integer, while the i_IDSort properties elsewhere are Decimal. Copying a Decimal
    ''' such as 2.5 into it needs a narrowing conversion that drops the fraction by rounding.
    ''' </summary>
    Private m_IDSort As Integer = 0
    Public Property IDSort() As Integer
        Get
            Return Me.m_IDSort
        End Get
        Set(ByVal Value As Integer)
            Me.m_IDSort = Value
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
    ''' m_Price is Double here but Decimal in MPR_Import_EndProduct. Copying between the two
    ''' converts the value, and Double can show binary rounding on values like 0.1.
    ''' </summary>
    Private m_m_Price As Double = 0
    Public Property m_Price() As Double
        Get
            Return Me.m_m_Price
        End Get
        Set(ByVal Value As Double)
            Me.m_m_Price = Value
        End Set
    End Property
End Class
