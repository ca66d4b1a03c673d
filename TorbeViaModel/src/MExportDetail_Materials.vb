''' <summary>
''' Defines two line-item holders, one for end products and one for materials, each a flat set of
''' get/set properties with no behaviour. The materials class has an ExportDetail_ID string that
''' nothing here sets, so any link between the two records is whatever the caller assigns. Strings
''' default to empty and numbers to zero, and setters store values as given.
''' </summary>
Public Class MPr_ExportDetail_EndProduct

    Private m_s_ID As String = ""
    Private m_s_Product_ID As String = ""
    Private m_s_Number_ID As String = ""
    Private m_s_Store_ID As String = ""
    Private m_s_Unit As String = ""
    ''' <summary>
    ''' Quantity, InitQty, cost and price are independent fields; changing f_Quantity does not
    ''' adjust InitQty or any amount.
    ''' </summary>
    Private m_f_Quantity As Double = 0
    ''' <summary>
    ''' Cost and price are Decimal here, while the materials class keeps its price as Double, so
    ''' moving a Double price into these fields needs a narrowing conversion.
    ''' </summary>
    Private m_m_Cost As Decimal = 0
    Private m_m_Price As Decimal = 0
    ''' <summary>
    ''' Defaults to 0, not 1, so an unset exchange value cannot be told apart from an explicit zero,
    ''' and a quantity of 4 multiplied by it gives 0.
    ''' </summary>
    Private m_f_Exchange As Double = 0
    Private m_s_Note As String = ""
    Private m_i_IDSort As Integer = 0
    Private m_InitQty As Double = 0
    Public Property s_ID() As String
        Set(ByVal value As String)
            m_s_ID = value
        End Set
        Get
            Return m_s_ID
        End Get
    End Property
    Public Property s_Product_ID() As String
        Set(ByVal value As String)
            m_s_Product_ID = value
        End Set
        Get
            Return m_s_Product_ID
        End Get
    End Property
    Public Property s_Number_ID() As String
        Set(ByVal value As String)
            m_s_Number_ID = value
        End Set
        Get
            Return m_s_Number_ID
        End Get
    End Property
    Public Property s_Store_ID() As String
        Set(ByVal value As String)
            m_s_Store_ID = value
        End Set
        Get
            Return m_s_Store_ID
        End Get
    End Property
    Public Property s_Unit() As String
        Set(ByVal value As String)
            m_s_Unit = value
        End Set
        Get
            Return m_s_Unit
        End Get
    End Property
    Public Property f_Quantity() As Double
        Set(ByVal value As Double)
            m_f_Quantity = value
        End Set
        Get
            Return m_f_Quantity
        End Get
    End Property
    Public Property m_Cost() As Decimal
        Set(ByVal value As Decimal)
            m_m_Cost = value
        End Set
        Get
            Return m_m_Cost
        End Get
    End Property
    Public Property m_Price() As Decimal
        Set(ByVal value As Decimal)
            m_m_Price = value
        End Set
        Get
            Return m_m_Price
        End Get
    End Property
    Public Property f_Exchange() As Double
        Set(ByVal value As Double)
            m_f_Exchange = value
        End Set
        Get
            Return m_f_Exchange
        End Get
    End Property
    Public Property s_Note() As String
        Set(ByVal value As String)
            m_s_Note = value
        End Set
        Get
            Return m_s_Note
        End Get
    End Property
    ''' <summary>
    ''' The class applies no ordering with this number; it is only stored.
    ''' </summary>
    Public Property i_IDSort() As Integer
        Set(ByVal value As Integer)
            m_i_IDSort = value
        End Set
        Get
            Return m_i_IDSort
        End Get
    End Property
    Public Property InitQty() As Double
        Set(ByVal value As Double)
            m_InitQty = value
        End Set
        Get
            Return m_InitQty
        End Get
    End Property
End Class
''' <summary>
''' Materials line with a Double price and an ExportDetail_ID string that this class never sets
''' itself, so any reference it holds is whatever the caller assigned.
''' </summary>
Public Class MPr_ExportDetail_Materials

    Private m_s_ID As String = ""
    Private m_ExportDetail_ID As String = ""
    Private m_Product_ID As String = ""
    Private m_Unit As String = ""
    ''' <summary>
    ''' Qty and InitQty are stored apart, and writing Qty keeps InitQty as it was: InitQty 10
    ''' followed by Qty 7 leaves InitQty at 10.
    ''' </summary>
    Private m_Qty As Double = 0
    Private m_InitQty As Double = 0
    Private m_Exchange As Double = 0
    ''' <summary>
    ''' A Double holds a price such as 0.1 in binary floating point, so sums can carry small
    ''' rounding errors that the Decimal price of the end-product class would not.
    ''' </summary>
    Private m_m_Price As Double = 0
    Private m_s_Store_ID As String = ""
    Private m_Note As String = ""
    Private m_IDSort As Integer = 0
    Public Property s_ID() As String
        Set(ByVal value As String)
            m_s_ID = value
        End Set
        Get
            Return m_s_ID
        End Get
    End Property
    Public Property ExportDetail_ID() As String
        Set(ByVal value As String)
            m_ExportDetail_ID = value
        End Set
        Get
            Return m_ExportDetail_ID
        End Get
    End Property
    Public Property Product_ID() As String
        Set(ByVal value As String)
            m_Product_ID = value
        End Set
        Get
            Return m_Product_ID
        End Get
    End Property
    Public Property Unit() As String
        Set(ByVal value As String)
            m_Unit = value
        End Set
        Get
            Return m_Unit
        End Get
    End Property
    Public Property Qty() As Double
        Set(ByVal value As Double)
            m_Qty = value
        End Set
        Get
            Return m_Qty
        End Get
    End Property
    Public Property InitQty() As Double
        Set(ByVal value As Double)
            m_InitQty = value
        End Set
        Get
            Return m_InitQty
        End Get
    End Property
    Public Property Exchange() As Double
        Set(ByVal value As Double)
            m_Exchange = value
        End Set
        Get
            Return m_Exchange
        End Get
    End Property
    ''' <summary>
    ''' The public name begins with m_ like a field, while the backing field is m_m_Price.
    ''' </summary>
    Public Property m_Price() As Double
        Set(ByVal value As Double)
            m_m_Price = value
        End Set
        Get
            Return m_m_Price
        End Get
    End Property
    Public Property s_Store_ID() As String
        Set(ByVal value As String)
            m_s_Store_ID = value
        End Set
        Get
            Return m_s_Store_ID
        End Get
    End Property
    Public Property Note() As String
        Set(ByVal value As String)
            m_Note = value
        End Set
        Get
            Return m_Note
        End Get
    End Property
    Public Property IDSort() As Integer
        Set(ByVal value As Integer)
            m_IDSort = value
        End Set
        Get
            Return m_IDSort
        End Get
    End Property

End Class
