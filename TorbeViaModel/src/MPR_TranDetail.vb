''' <summary>
''' Holds one detail line that carries product, unit, source and destination store, quantity, price
''' and total values as a mutable set of properties. Each getter returns its own private field, and
''' each setter stores the value without validation, conversion or side effect. No property is
''' derived from another, so whatever fills an instance must compute and keep values such as the
''' total consistent. Strings start empty and numbers start at zero, including f_Exchange, and no
''' constructor is declared, so VB supplies a public parameterless one.
''' </summary>
Public Class MPR_TranDetail

#Region "Private variables"
    ''' <summary>
    ''' String fields start as an empty string, so reads never yield Nothing unless a caller assigns
    ''' it.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_s_NumberID As String = ""
    Private m_s_Product_ID As String = ""
    Private m_s_Product_Name As String = ""
    Private m_Product_IDchar As String = ""
    Private m_s_Unit As String = ""
    Private m_s_UnitID As String = ""
    ''' <summary>
    ''' m_f_Exchange starts at 0, unlike f_Convert in MPR_PurchaseOrderDetail, which starts at 1.
    ''' Multiplying a quantity by an unset f_Exchange therefore gives 0, and dividing a Double by it
    ''' gives Infinity or NaN.
    ''' </summary>
    Private m_f_Exchange As Double = 0
    ''' <summary>
    ''' The source and destination store IDs are stored separately with no check that they differ,
    ''' so equal values are accepted.
    ''' </summary>
    Private m_s_StoreSource As String = ""
    Private m_s_StoreDes As String = ""
    ''' <summary>
    ''' f_Quantity and f_QuantityOrder are independent, and nothing here keeps one within the other.
    ''' </summary>
    Private m_f_Quantity As Double = 0
    Private m_m_Price As Decimal = 0
    Private m_s_ImportID As String = ""
    Private m_s_Note As String = ""
    Private m_f_QuantityOrder As Double = 0
    ''' <summary>
    ''' m_i_IDsort is a Decimal, so i_IDsort can hold fractional values despite the i_ prefix.
    ''' </summary>
    Private m_i_IDsort As Decimal = 0
    ''' <summary>
    ''' m_m_Total is a Double, while m_m_Price is a Decimal, and the total is never derived here.
    ''' With f_Quantity = 4 and m_Price = 1.25, m_Total stays 0 until it is set. A caller computing
    ''' quantity times price multiplies a Double by a Decimal, which VB evaluates as the Double 5,
    ''' matching this field's type.
    ''' </summary>
    Private m_m_Total As Double = 0
    Private m_f_QD1 As Double = 0
    Private m_f_QD2 As Double = 0
    Private m_f_QD3 As Double = 0
    Private m_f_QD4 As Double = 0
    Private m_f_QD5 As Double = 0

    ''' <summary>
    ''' _OriginUnit is kept apart from m_s_Unit and m_s_UnitID and is not updated when either of
    ''' them changes.
    ''' </summary>
    Private _OriginUnit As String = ""

    Private m_s_Specification As String = ""
    Private m_s_Quantification As String = ""
    Private m_s_Color As String = ""
    Private m_i_Grossweight As Double = 0
    Private m_i_Netweight As Double = 0

    Private _QuidoiDVT As String = ""

#End Region
    Public Property i_Netweight() As Double
        Get
            Return m_i_Netweight
        End Get
        Set(ByVal Value As Double)
            m_i_Netweight = Value
        End Set
    End Property

    Public Property i_Grossweight() As Double
        Get
            Return m_i_Grossweight
        End Get
        Set(ByVal Value As Double)
            m_i_Grossweight = Value
        End Set
    End Property

    Public Property s_Color() As String
        Get
            Return m_s_Color
        End Get
        Set(ByVal Value As String)
            m_s_Color = Value
        End Set
    End Property

    Public Property s_Quantification() As String
        Get
            Return m_s_Quantification
        End Get
        Set(ByVal Value As String)
            m_s_Quantification = Value
        End Set
    End Property

    Public Property s_Specification() As String
        Get
            Return m_s_Specification
        End Get
        Set(ByVal Value As String)
            m_s_Specification = Value
        End Set
    End Property


    Public Property OriginUnit() As String
        Get
            Return _OriginUnit
        End Get
        Set(ByVal value As String)
            _OriginUnit = value
        End Set
    End Property

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    Public Property s_NumberID() As String
        Get
            Return m_s_NumberID
        End Get
        Set(ByVal Value As String)
            m_s_NumberID = Value
        End Set
    End Property

    Public Property s_Product_ID() As String
        Get
            Return m_s_Product_ID
        End Get
        Set(ByVal Value As String)
            m_s_Product_ID = Value
        End Set
    End Property

    Public Property s_Product_Name() As String
        Get
            Return m_s_Product_Name
        End Get
        Set(ByVal Value As String)
            m_s_Product_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' Backed by m_Product_IDchar, the only product field here whose name lacks the m_s_ prefix.
    ''' </summary>
    Public Property ProductIDchar() As String
        Get
            Return m_Product_IDchar
        End Get
        Set(ByVal Value As String)
            m_Product_IDchar = Value
        End Set
    End Property

    Public Property s_Unit() As String
        Get
            Return m_s_Unit
        End Get
        Set(ByVal Value As String)
            m_s_Unit = Value
        End Set
    End Property

    Public Property s_UnitID() As String
        Get
            Return m_s_UnitID
        End Get
        Set(ByVal Value As String)
            m_s_UnitID = Value
        End Set
    End Property

    Public Property f_Exchange() As Double
        Get
            Return m_f_Exchange
        End Get
        Set(ByVal Value As Double)
            m_f_Exchange = Value
        End Set
    End Property

    Public Property s_StoreSource() As String
        Get
            Return m_s_StoreSource
        End Get
        Set(ByVal Value As String)
            m_s_StoreSource = Value
        End Set
    End Property

    Public Property s_StoreDes() As String
        Get
            Return m_s_StoreDes
        End Get
        Set(ByVal Value As String)
            m_s_StoreDes = Value
        End Set
    End Property

    Public Property f_Quantity() As Double
        Get
            Return m_f_Quantity
        End Get
        Set(ByVal Value As Double)
            m_f_Quantity = Value
        End Set
    End Property

    Public Property m_Price() As Decimal
        Get
            Return m_m_Price
        End Get
        Set(ByVal Value As Decimal)
            m_m_Price = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the Double total, so a Decimal value assigned here is narrowed to Double and may
    ''' lose precision in its last digits.
    ''' </summary>
    Public Property m_Total() As Double
        Get
            Return m_m_Total
        End Get
        Set(ByVal Value As Double)
            m_m_Total = Value
        End Set
    End Property

    ''' <summary>
    ''' s_ImportID is a plain string, and no lookup or existence check is performed when it is set.
    ''' </summary>
    Public Property s_ImportID() As String
        Get
            Return m_s_ImportID
        End Get
        Set(ByVal Value As String)
            m_s_ImportID = Value
        End Set
    End Property

    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property

    Public Property f_QuantityOrder() As Double
        Get
            Return m_f_QuantityOrder
        End Get
        Set(ByVal Value As Double)
            m_f_QuantityOrder = Value
        End Set
    End Property

    Public Property i_IDsort() As Decimal
        Get
            Return m_i_IDsort
        End Get
        Set(ByVal Value As Decimal)
            m_i_IDsort = Value
        End Set
    End Property

    ''' <summary>
    ''' The QD values are five unrelated Double slots, and setting one touches no other property.
    ''' </summary>
    Public Property f_QD1() As Double
        Get
            Return m_f_QD1
        End Get
        Set(ByVal Value As Double)
            m_f_QD1 = Value
        End Set
    End Property

    Public Property f_QD2() As Double
        Get
            Return m_f_QD2
        End Get
        Set(ByVal Value As Double)
            m_f_QD2 = Value
        End Set
    End Property

    Public Property f_QD3() As Double
        Get
            Return m_f_QD3
        End Get
        Set(ByVal Value As Double)
            m_f_QD3 = Value
        End Set
    End Property

    Public Property f_QD4() As Double
        Get
            Return m_f_QD4
        End Get
        Set(ByVal Value As Double)
            m_f_QD4 = Value
        End Set
    End Property

    Public Property f_QD5() As Double
        Get
            Return m_f_QD5
        End Get
        Set(ByVal Value As Double)
            m_f_QD5 = Value
        End Set
    End Property

    ''' <summary>
    ''' QuidoiDVT is kept as text next to s_Unit, s_UnitID and OriginUnit, and setting it updates
    ''' none of them.
    ''' </summary>
    Public Property QuidoiDVT() As String
        Get
            Return _QuidoiDVT
        End Get
        Set(ByVal value As String)
            _QuidoiDVT = value
        End Set
    End Property
End Class
