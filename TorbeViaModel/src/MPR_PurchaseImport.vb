''' <summary>
''' Holds one line of values with product, unit, quantities, price, discounts, tax, five extra
''' Double figures, descriptive strings and weights, and defines value equality over part of them.
''' All properties are plain pass-through accessors; the only logic is Equals, which compares twelve
''' properties and ignores the rest. So two instances that differ only in an ignored field, such as
''' f_QuantityReceive or s_Store_ID, count as equal.
''' </summary>
Public Class MPR_PurchaseImport
    Private m_s_ID As String = ""
    Private m_s_OrderID As String = ""
    Private m_s_Product_ID As String = ""
    Private m_s_Unit As String = ""
    Private m_f_Convert As Double = 0 'Tỷ lệ quy đổi sp Gốc mặc định là 1
    Private m_f_Quantity As Double = 0
    Private m_f_QuantityReceive As Double = 0
    ''' <summary>
    ''' Nothing on a Decimal means 0, so m_Price, m_Discount and i_IDSort start at zero and compare
    ''' equal to an explicit zero in Equals.
    ''' </summary>
    Private m_m_Price As Decimal = Nothing
    Private m_f_Discount As Double = 0
    Private m_m_Discount As Decimal = Nothing
    Private m_s_Store_ID As String = ""
    Private m_s_Note As String = ""
    Private m_i_IDSort As Decimal = Nothing
    Private m_f_Tax As Double = 0
    ''' <summary>
    ''' The five QD figures are independent Doubles defaulting to 0 and take no part in Equals.
    ''' </summary>
    Private m_f_QD1 As Double = 0
    Private m_f_QD2 As Double = 0
    Private m_f_QD3 As Double = 0
    Private m_f_QD4 As Double = 0
    Private m_f_QD5 As Double = 0
    ''' <summary>
    ''' These three strings and the two weights below are stored only and play no part in Equals.
    ''' </summary>
    Private m_s_Specification As String = ""
    Private m_s_Quantification As String = ""
    Private m_s_Color As String = ""
    Private m_i_Grossweight As Double = 0
    Private m_i_Netweight As Double = 0

    ''' <summary>
    ''' A free-form string, separate from s_Unit and f_Convert, and not compared by Equals.
    ''' </summary>
    Private _QuidoiDVT As String = ""
    'Declare Get and Set
    Public Property i_Netweight() As Double
        Get
            Return Me.m_i_Netweight
        End Get
        Set(ByVal Value As Double)
            Me.m_i_Netweight = Value
        End Set
    End Property
    Public Property i_Grossweight() As Double
        Get
            Return Me.m_i_Grossweight
        End Get
        Set(ByVal Value As Double)
            Me.m_i_Grossweight = Value
        End Set
    End Property
    Public Property s_Color() As String
        Get
            Return Me.m_s_Color
        End Get
        Set(ByVal Value As String)
            Me.m_s_Color = Value
        End Set
    End Property
    Public Property s_Quantification() As String
        Get
            Return Me.m_s_Quantification
        End Get
        Set(ByVal Value As String)
            Me.m_s_Quantification = Value
        End Set
    End Property
    Public Property s_Specification() As String
        Get
            Return Me.m_s_Specification
        End Get
        Set(ByVal Value As String)
            Me.m_s_Specification = Value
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
    Public Property s_OrderID() As String
        Get
            Return Me.m_s_OrderID
        End Get
        Set(ByVal Value As String)
            Me.m_s_OrderID = Value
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
    Public Property s_Unit() As String
        Get
            Return Me.m_s_Unit
        End Get
        Set(ByVal Value As String)
            Me.m_s_Unit = Value
        End Set
    End Property
    Public Property f_Convert() As Double
        Get
            Return Me.m_f_Convert
        End Get
        Set(ByVal Value As Double)
            Me.m_f_Convert = Value
        End Set
    End Property
    Public Property f_Quantity() As Double
        Get
            Return Me.m_f_Quantity
        End Get
        Set(ByVal Value As Double)
            Me.m_f_Quantity = Value
        End Set
    End Property
    Public Property f_QuantityReceive() As Double
        Get
            Return Me.m_f_QuantityReceive
        End Get
        Set(ByVal Value As Double)
            Me.m_f_QuantityReceive = Value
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
    Public Property f_Discount() As Double
        Get
            Return Me.m_f_Discount
        End Get
        Set(ByVal Value As Double)
            Me.m_f_Discount = Value
        End Set
    End Property
    Public Property m_Discount() As Decimal
        Get
            Return Me.m_m_Discount
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_Discount = Value
        End Set
    End Property
    Public Property s_Store_ID() As String
        Get
            Return Me.m_s_Store_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Store_ID = Value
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

    Public Property QuidoiDVT() As String
        Get
            Return Me._QuidoiDVT
        End Get
        Set(ByVal Value As String)
            Me._QuidoiDVT = Value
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
    Public Property f_Tax() As Double
        Get
            Return Me.m_f_Tax
        End Get
        Set(ByVal Value As Double)
            Me.m_f_Tax = Value
        End Set
    End Property
    Public Property f_QD1() As Double
        Get
            Return Me.m_f_QD1
        End Get
        Set(ByVal Value As Double)
            Me.m_f_QD1 = Value
        End Set
    End Property
    Public Property f_QD2() As Double
        Get
            Return Me.m_f_QD2
        End Get
        Set(ByVal Value As Double)
            Me.m_f_QD2 = Value
        End Set
    End Property
    Public Property f_QD3() As Double
        Get
            Return Me.m_f_QD3
        End Get
        Set(ByVal Value As Double)
            Me.m_f_QD3 = Value
        End Set
    End Property
    Public Property f_QD4() As Double
        Get
            Return Me.m_f_QD4
        End Get
        Set(ByVal Value As Double)
            Me.m_f_QD4 = Value
        End Set
    End Property
    Public Property f_QD5() As Double
        Get
            Return Me.m_f_QD5
        End Get
        Set(ByVal Value As Double)
            Me.m_f_QD5 = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns True only when obj is an MPR_PurchaseImport, or a type derived from it, and all
    ''' twelve checked properties match, stopping at the first mismatch. Ignored are
    ''' f_QuantityReceive, s_Store_ID, f_QD1 to f_QD5, s_Specification, s_Quantification, s_Color,
    ''' i_Grossweight, i_Netweight and QuidoiDVT. Example: two lines with s_ID "A", f_Quantity 5 and
    ''' s_Store_ID "K1" versus "K2" are equal, but f_Quantity 5 versus 5.0000001 is not, because
    ''' Doubles are compared exactly.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        ' Nothing or an object of any other type returns False.
        Dim o As MPR_PurchaseImport = TryCast(obj, MPR_PurchaseImport)
        If o Is Nothing Then Return False
        ' String <> follows Visual Basic rules, so a Nothing string equals "" here, and case
        ' sensitivity depends on the Option Compare setting, which is Binary, and so
        ' case-sensitive, by default.
        If Me.s_ID <> o.s_ID Then Return False
        If Me.s_OrderID <> o.s_OrderID Then Return False
        If Me.s_Product_ID <> o.s_Product_ID Then Return False
        If Me.s_Unit <> o.s_Unit Then Return False
        ' Double comparison is exact, and NaN never equals anything, so an object holding NaN in
        ' f_Convert, f_Quantity, f_Discount or f_Tax is never equal even to itself.
        If Me.f_Convert <> o.f_Convert Then Return False
        If Me.f_Quantity <> o.f_Quantity Then Return False
        ' Decimal equality ignores trailing zeros, so prices of 5.0 and 5.00 match.
        If Me.m_Price <> o.m_Price Then Return False
        If Me.f_Discount <> o.f_Discount Then Return False
        If Me.m_Discount <> o.m_Discount Then Return False
        If Me.i_IDSort <> o.i_IDSort Then Return False
        If Me.s_Note <> o.s_Note Then Return False
        If Me.f_Tax <> o.f_Tax Then Return False
        Return True
    End Function
End Class
