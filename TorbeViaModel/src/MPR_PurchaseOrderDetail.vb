' Holds one purchase-order line as a mutable set of properties, where each Get returns and each
' Set stores its own private field with no validation, conversion or side effect. No property is
' derived from another: quantities, prices, discounts, VAT and total are all stored independently,
' so the code that fills an instance must compute them and keep them consistent. Strings start as
' empty strings and numbers start at zero, except f_Convert, which starts at 1. No constructor is
' declared, so VB supplies a public parameterless one, and properties can be set in any order with
' the same result.
Imports System
''' <summary>
''' Every member is an instance member, so separate lines of the same order share no state and can
''' be filled independently.
''' </summary>
Public Class MPR_PurchaseOrderDetail

#Region "Private variables"
    ''' <summary>
    ''' String fields start as an empty string, so getters return a non-null value until a caller
    ''' explicitly assigns Nothing.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_s_OrderID As String = ""
    Private m_s_Product_ID As String = ""
    Private m_s_Product_IDchar As String = ""
    Private m_s_Product_Name As String = ""
    ''' <summary>
    ''' The ordered and sent quantities are stored separately and are never compared here, so a send
    ''' quantity larger than f_Quantity is accepted unchanged.
    ''' </summary>
    Private m_f_Quantity As Double = 0
    Private m_f_QuantitySend As Double = 0
    ''' <summary>
    ''' m_Price and m_OriPrice are separate Decimal fields, and changing one leaves the other
    ''' untouched.
    ''' </summary>
    Private m_m_Price As Decimal = 0
    Private m_m_OriPrice As Decimal = 0
    ''' <summary>
    ''' The Double percentage-style f_Discount and the Decimal m_Discount are not linked: setting
    ''' f_Discount = 10 leaves m_Discount at 0 until a caller assigns it.
    ''' </summary>
    Private m_f_Discount As Double = 0
    Private m_m_Discount As Decimal = 0
    Private m_f_VAT As Double = 0
    ''' <summary>
    ''' m_Total is never computed from quantity, price, discount or VAT; with f_Quantity = 3 and
    ''' m_Price = 2.5 it still reads 0 until a caller sets it.
    ''' </summary>
    Private m_m_Total As Decimal = 0
    Private m_s_Store_ID As String = ""
    Private m_s_Unit As String = ""
    ''' <summary>
    ''' f_Convert starts at 1 rather than 0, so a quantity multiplied by it keeps its value when no
    ''' conversion was set, and dividing by it cannot hit zero by default.
    ''' </summary>
    Private m_f_Convert As Double = 1
    Private m_s_Note As String = ""
    Private m_i_nDaySend As Int32 = 0
    ''' <summary>
    ''' This field is a Decimal, not an integer, so i_Ordinal can carry fractional values such as
    ''' 1.5, and callers that need an Int32 must convert it.
    ''' </summary>
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' The discount flag and the three discount ID strings are stored side by side with no check
    ''' that they agree, so b_isDiscountProduct = True with empty IDs is accepted.
    ''' </summary>
    Private m_b_isDiscountProduct As Boolean = False
    Private m_s_DiscountDetail_ID As String = ""
    Private m_s_DiscountProductDetail_ID As String = ""
    Private m_s_DiscountProductDetail_Level_ID As String = ""
    Private m_b_isEnclose As Boolean = False
    Private m_s_Unit_ID As String = ""
    ''' <summary>
    ''' The five QD values are separate Double slots, and no relation among them or to f_Quantity is
    ''' enforced.
    ''' </summary>
    Private m_f_QD1 As Double = 0
    Private m_f_QD2 As Double = 0
    Private m_f_QD3 As Double = 0
    Private m_f_QD4 As Double = 0
    Private m_f_QD5 As Double = 0

    Private m_Note2 As String = ""

    Private m_s_Specification As String = ""
    Private m_s_Quantification As String = ""
    Private m_s_Color As String = ""
    ''' <summary>
    ''' Both weights are Double fields despite the i_ prefix, so fractional weights are kept as
    ''' given.
    ''' </summary>
    Private m_i_Grossweight As Double = 0
    Private m_i_Netweight As Double = 0

    ''' <summary>
    ''' These underscore-prefixed fields back properties whose names differ from the field names,
    ''' for example f_Discount2 over _Dis2, so trace a value by its property name.
    ''' </summary>
    Private _Dis2 As Double = 0
    Private _GiasauCK As Double = 0
    ''' <summary>
    ''' _dtNear is kept as a String rather than a date, so no parsing or format check happens when
    ''' it is set.
    ''' </summary>
    Private _dtNear As String = ""
    Private _QtyNear As Double = 0
    Private _PriceNear As Double = 0
    Private _DisNear As Double = 0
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

    Public Property Note2() As String
        Get
            Return m_Note2
        End Get
        Set(ByVal Value As String)
            m_Note2 = Value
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

    Public Property s_OrderID() As String
        Get
            Return m_s_OrderID
        End Get
        Set(ByVal Value As String)
            m_s_OrderID = Value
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

    ''' <summary>
    ''' Product_IDchar and Product_Name carry no s_ prefix here, while MPR_TranDetail exposes
    ''' ProductIDchar and s_Product_Name, so code that copies between the two classes must pair the
    ''' names by hand.
    ''' </summary>
    Public Property Product_IDchar() As String
        Get
            Return m_s_Product_IDchar
        End Get
        Set(ByVal Value As String)
            m_s_Product_IDchar = Value
        End Set
    End Property

    Public Property Product_Name() As String
        Get
            Return m_s_Product_Name
        End Get
        Set(ByVal Value As String)
            m_s_Product_Name = Value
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

    Public Property f_QuantitySend() As Double
        Get
            Return m_f_QuantitySend
        End Get
        Set(ByVal Value As Double)
            m_f_QuantitySend = Value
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

    Public Property m_OriPrice() As Decimal
        Get
            Return m_m_OriPrice
        End Get
        Set(ByVal Value As Decimal)
            m_m_OriPrice = Value
        End Set
    End Property

    Public Property f_Discount() As Double
        Get
            Return m_f_Discount
        End Get
        Set(ByVal Value As Double)
            m_f_Discount = Value
        End Set
    End Property

    ''' <summary>
    ''' f_Discount2 reads and writes _Dis2 and stays independent of both f_Discount and m_Discount.
    ''' </summary>
    Public Property f_Discount2() As Double
        Get
            Return _Dis2
        End Get
        Set(ByVal Value As Double)
            _Dis2 = Value
        End Set
    End Property

    Public Property m_Discount() As Decimal
        Get
            Return m_m_Discount
        End Get
        Set(ByVal Value As Decimal)
            m_m_Discount = Value
        End Set
    End Property

    Public Property GiasauCK() As Double
        Get
            Return _GiasauCK
        End Get
        Set(ByVal value As Double)
            _GiasauCK = value
        End Set
    End Property

    Public Property f_VAT() As Double
        Get
            Return m_f_VAT
        End Get
        Set(ByVal Value As Double)
            m_f_VAT = Value
        End Set
    End Property

    Public Property m_Total() As Decimal
        Get
            Return m_m_Total
        End Get
        Set(ByVal Value As Decimal)
            m_m_Total = Value
        End Set
    End Property

    Public Property s_Store_ID() As String
        Get
            Return m_s_Store_ID
        End Get
        Set(ByVal Value As String)
            m_s_Store_ID = Value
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

    ''' <summary>
    ''' s_Unit_ID is stored next to the text s_Unit, and neither is checked against the other or
    ''' against f_Convert.
    ''' </summary>
    Public Property s_Unit_ID() As String
        Get
            Return m_s_Unit_ID
        End Get
        Set(ByVal Value As String)
            m_s_Unit_ID = Value
        End Set
    End Property

    Public Property f_Convert() As Double
        Get
            Return m_f_Convert
        End Get
        Set(ByVal Value As Double)
            m_f_Convert = Value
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

    ''' <summary>
    ''' i_nDaySend is a plain Int32, so zero and negative values are accepted unchanged.
    ''' </summary>
    Public Property i_nDaySend() As Int32
        Get
            Return m_i_nDaySend
        End Get
        Set(ByVal Value As Int32)
            m_i_nDaySend = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes a Decimal, so a caller that assigns an Integer gets an implicit widening
    ''' conversion and reads back a Decimal.
    ''' </summary>
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Decimal)
            m_i_Ordinal = Value
        End Set
    End Property

    Public Property b_isDiscountProduct() As Boolean
        Get
            Return m_b_isDiscountProduct
        End Get
        Set(ByVal Value As Boolean)
            m_b_isDiscountProduct = Value
        End Set
    End Property

    Public Property s_DiscountDetail_ID() As String
        Get
            Return m_s_DiscountDetail_ID
        End Get
        Set(ByVal Value As String)
            m_s_DiscountDetail_ID = Value
        End Set
    End Property

    Public Property s_DiscountProductDetail_ID() As String
        Get
            Return m_s_DiscountProductDetail_ID
        End Get
        Set(ByVal Value As String)
            m_s_DiscountProductDetail_ID = Value
        End Set
    End Property

    Public Property s_DiscountProductDetail_Level_ID() As String
        Get
            Return m_s_DiscountProductDetail_Level_ID
        End Get
        Set(ByVal Value As String)
            m_s_DiscountProductDetail_Level_ID = Value
        End Set
    End Property

    Public Property b_isEnclose() As Boolean
        Get
            Return m_b_isEnclose
        End Get
        Set(ByVal Value As Boolean)
            m_b_isEnclose = Value
        End Set
    End Property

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

    Public Property dtNear() As String
        Get
            Return _dtNear
        End Get
        Set(ByVal value As String)
            _dtNear = value
        End Set
    End Property

    Public Property QtyNear() As Double
        Get
            Return _QtyNear
        End Get
        Set(ByVal value As Double)
            _QtyNear = value
        End Set
    End Property

    Public Property PriceNear() As Double
        Get
            Return _PriceNear
        End Get
        Set(ByVal value As Double)
            _PriceNear = value
        End Set
    End Property

    Public Property DisNear() As Double
        Get
            Return _DisNear
        End Get
        Set(ByVal value As Double)
            _DisNear = value
        End Set
    End Property

    ''' <summary>
    ''' QuidoiDVT is plain text with no link to s_Unit, s_Unit_ID or f_Convert, and setting it
    ''' changes none of them.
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
