''' <summary>
''' Holds one line of an import document as a plain property bag: every property reads or writes
''' exactly one private field, with no validation and no derived values, so m_Total, m_Discount and
''' the prices stay whatever the caller assigns. The row refers to other records only through string
''' keys such as s_Import_ID, s_Purchase_ID, s_Store_ID and s_Product_ID. Fields start at neutral
''' defaults except f_Convert, which starts at 1, and dt_OverDate, which takes the moment the object
''' is created. b_isPromotion exposes a Boolean field as a String, so reads and writes pass through
''' Visual Basic's implicit conversions.
''' </summary>
Public Class MPR_ImportDetail

    Private m_s_ID As String = ""
    Private m_s_Import_ID As String = ""
    Private m_s_Product_ID As String = ""
    Private m_s_Product_IDchar As String = ""
    Private m_s_Product_Name As String = ""
    Private m_f_Quantity As Double = 0
    Private m_m_Price As Decimal = 0
    Private m_s_Store_ID As String = ""
    Private m_StoreName As String = ""
    Private m_s_Unit As String = ""
    ''' <summary>
    ''' MPR_ImportDetailReturn starts its f_Convert at 0. Code that copies rows between the two
    ''' classes should therefore set this value rather than rely on either default.
    ''' </summary>
    Private m_f_Convert As Double = 1
    Private m_f_QuantityOrder As Double = 0
    Private m_i_IDsort As Decimal = 0
    Private m_m_PriceUSD As Decimal = 0
    Private m_dt_OverDate As Date = Now
    ''' <summary>
    ''' The rate discount is a Double and the amount discount m_Discount is a Decimal, with
    ''' f_Discount2 below as well. None of them is computed from another or from m_Price here.
    ''' </summary>
    Private m_f_Discount As Double = 0
    Private m_m_Discount As Decimal = 0
    Private m_s_Note As String = ""
    ''' <summary>
    ''' When f_Quantity or m_Price changes, the caller must update this as well, because nothing
    ''' here recomputes it.
    ''' </summary>
    Private m_m_Total As Decimal = 0
    Private m_m_OriPrice As Decimal = 0
    Private m_s_Purchase_ID As String = ""
    ''' <summary>
    ''' Five independent Double conversion slots, each starting at 0.
    ''' </summary>
    Private m_f_QD1 As Double = 0
    Private m_f_QD2 As Double = 0
    Private m_f_QD3 As Double = 0
    Private m_f_QD4 As Double = 0
    Private m_f_QD5 As Double = 0
    Private m_SerialNO As String = ""
    Private m_b_isPromotion As Boolean = False
    Private m_s_Specification As String = ""
    Private m_s_Quantification As String = ""
    Private m_s_Color As String = ""
    ''' <summary>
    ''' Double despite the i_ prefix, as is i_Netweight, and neither is checked against the other.
    ''' </summary>
    Private m_i_Grossweight As Double = 0
    Private m_i_Netweight As Double = 0
    ''' <summary>
    ''' An underscore-style backing field for f_Discount2, unlike the m_ fields around it.
    ''' </summary>
    Private _f_Discount2 As Double = 0
    ''' <summary>
    ''' Backs QuidoiDVT, which is stored as text with no parsing.
    ''' </summary>
    Private _QuidoiDVT As String = ""


    Public Property i_Netweight As Double
        Get
            Return m_i_Netweight
        End Get
        Set(value As Double)
            m_i_Netweight = value
        End Set
    End Property

    Public Property i_Grossweight As Double
        Get
            Return m_i_Grossweight
        End Get
        Set(value As Double)
            m_i_Grossweight = value
        End Set
    End Property


    Public Property s_Color As String
        Get
            Return m_s_Color
        End Get
        Set(value As String)
            m_s_Color = value
        End Set
    End Property


    Public Property s_Quantification As String
        Get
            Return m_s_Quantification
        End Get
        Set(value As String)
            m_s_Quantification = value
        End Set
    End Property


    Public Property s_Specification As String
        Get
            Return m_s_Specification
        End Get
        Set(value As String)
            m_s_Specification = value
        End Set
    End Property


    Public Property StoreName As String
        Get
            Return m_StoreName
        End Get
        Set(value As String)
            m_StoreName = value
        End Set
    End Property


    ''' <summary>
    ''' Declared String over a Boolean field. The getter turns the flag into the text "True" or
    ''' "False", and the setter converts incoming text with Visual Basic's String-to-Boolean rules.
    ''' It accepts "True" or "False" in any letter case, or numeric text where nonzero means True,
    ''' and any other text throws InvalidCastException. For example, assigning "0" stores False, and
    ''' reading it back gives "False".
    ''' </summary>
    Public Property b_isPromotion As String
        Get
            Return (m_b_isPromotion)
        End Get
        Set(value As String)
            m_b_isPromotion = (value)
        End Set
    End Property

    Public Property SerialNO As String
        Get
            Return m_SerialNO
        End Get
        Set(value As String)
            m_SerialNO = value
        End Set
    End Property

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property

    Public Property s_Purchase_ID() As String
        Get
            Return m_s_Purchase_ID
        End Get
        Set(ByVal value As String)
            m_s_Purchase_ID = value
        End Set
    End Property

    Public Property s_Import_ID() As String
        Get
            Return m_s_Import_ID
        End Get
        Set(ByVal value As String)
            m_s_Import_ID = value
        End Set
    End Property

    Public Property s_Product_ID() As String
        Get
            Return m_s_Product_ID
        End Get
        Set(ByVal value As String)
            m_s_Product_ID = value
        End Set
    End Property

    Public Property Product_IDchar() As String
        Get
            Return m_s_Product_IDchar
        End Get
        Set(ByVal value As String)
            m_s_Product_IDchar = value
        End Set
    End Property

    Public Property Product_Name() As String
        Get
            Return m_s_Product_Name
        End Get
        Set(ByVal value As String)
            m_s_Product_Name = value
        End Set
    End Property

    Public Property f_Quantity() As Double
        Get
            Return m_f_Quantity
        End Get
        Set(ByVal value As Double)
            m_f_Quantity = value
        End Set
    End Property

    ''' <summary>
    ''' The public name keeps the m_ prefix, and the field behind it is m_m_Price.
    ''' </summary>
    Public Property m_Price() As Decimal
        Get
            Return m_m_Price
        End Get
        Set(ByVal value As Decimal)
            m_m_Price = value
        End Set
    End Property

    Public Property s_Store_ID() As String
        Get
            Return m_s_Store_ID
        End Get
        Set(ByVal value As String)
            m_s_Store_ID = value
        End Set
    End Property

    Public Property s_Unit() As String
        Get
            Return m_s_Unit
        End Get
        Set(ByVal value As String)
            m_s_Unit = value
        End Set
    End Property

    Public Property f_Convert() As Double
        Get
            Return m_f_Convert
        End Get
        Set(ByVal value As Double)
            m_f_Convert = value
        End Set
    End Property

    ''' <summary>
    ''' Kept separate from f_Quantity, and nothing here compares the two quantities.
    ''' </summary>
    Public Property f_QuantityOrder() As Double
        Get
            Return m_f_QuantityOrder
        End Get
        Set(ByVal value As Double)
            m_f_QuantityOrder = value
        End Set
    End Property

    ''' <summary>
    ''' A Decimal sort key. This class has no i_Ordinal, while MPR_ImportDetailReturn has both.
    ''' </summary>
    Public Property i_IDsort() As Decimal
        Get
            Return m_i_IDsort
        End Get
        Set(ByVal value As Decimal)
            m_i_IDsort = value
        End Set
    End Property

    ''' <summary>
    ''' Held independently of m_Price, and no exchange rate is applied in this class.
    ''' </summary>
    Public Property m_PriceUSD() As Decimal
        Get
            Return m_m_PriceUSD
        End Get
        Set(ByVal value As Decimal)
            m_m_PriceUSD = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores any Date, and nothing here compares it with the current date.
    ''' </summary>
    Public Property dt_OverDate() As Date
        Get
            Return m_dt_OverDate
        End Get
        Set(ByVal value As Date)
            m_dt_OverDate = value
        End Set
    End Property

    Public Property f_Discount() As Double
        Get
            Return m_f_Discount
        End Get
        Set(ByVal value As Double)
            m_f_Discount = value
        End Set
    End Property

    Public Property f_Discount2() As Double
        Get
            Return _f_Discount2
        End Get
        Set(ByVal value As Double)
            _f_Discount2 = value
        End Set
    End Property

    Public Property m_Discount() As Decimal
        Get
            Return m_m_Discount
        End Get
        Set(ByVal value As Decimal)
            m_m_Discount = value
        End Set
    End Property

    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal value As String)
            m_s_Note = value
        End Set
    End Property

    Public Property QuidoiDVT() As String
        Get
            Return _QuidoiDVT
        End Get
        Set(ByVal value As String)
            _QuidoiDVT = value
        End Set
    End Property

    Public Property m_Total() As Decimal
        Get
            Return m_m_Total
        End Get
        Set(ByVal value As Decimal)
            m_m_Total = value
        End Set
    End Property

    ''' <summary>
    ''' Has no access modifier, which Visual Basic treats as Public for a class member, so it is as
    ''' visible as the Public properties above.
    ''' </summary>
    Property m_OriPrice As Decimal
        Get
            Return m_m_OriPrice
        End Get
        Set(value As Decimal)
            m_m_OriPrice = value
        End Set
    End Property

    ''' <Comments>
    ''' cột quy đổi cho cuộc xẻ hàng giữa các kho
    ''' </Comments>
    Property f_QD1 As Double
        Get
            Return m_f_QD1
        End Get
        Set(value As Double)
            m_f_QD1 = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same pass-through pattern as f_QD1, with each QD property reading and writing
    ''' only its own field.
    ''' </summary>
    Property f_QD2 As Double
        Get
            Return m_f_QD2
        End Get
        Set(value As Double)
            m_f_QD2 = value
        End Set
    End Property

    Property f_QD3 As Double
        Get
            Return m_f_QD3
        End Get
        Set(value As Double)
            m_f_QD3 = value
        End Set
    End Property

    Property f_QD4 As Double
        Get
            Return m_f_QD4
        End Get
        Set(value As Double)
            m_f_QD4 = value
        End Set
    End Property

    Property f_QD5 As Double
        Get
            Return m_f_QD5
        End Get
        Set(value As Double)
            m_f_QD5 = value
        End Set
    End Property

End Class
