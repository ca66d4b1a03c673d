''' <summary>
''' Defines four plain data holders: an order line (MPR_OrderDetail), a returned-item line
''' (MPR_OrderDetailReturns) and two payment link records. Each property reads and writes one
''' private field with no validation or calculation. Money amounts are mostly Decimal, while
''' quantities, rates and several discount amounts are Double. The two line types share many
''' property names but differ in defaults and in some names, which matters when copying one into the
''' other.
''' </summary>
Public Class MPR_OrderDetail

    ''' <summary>
    ''' All string fields except m_Xoa start empty, and all numeric fields start at 0 except
    ''' m_f_Convert, which starts at 1.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_s_OrderID As String = ""
    Private m_s_Product_ID As String = ""
    ''' <summary>
    ''' Product_IDchar and Product_Name sit beside s_Product_ID as separate strings. None is looked
    ''' up from another, so the caller must fill all three.
    ''' </summary>
    Private m_s_Product_IDchar As String = ""
    Private m_s_Product_Name As String = ""
    Private m_f_Quantity As Double = 0
    Private m_m_Price As Decimal = 0
    Private m_m_OriPrice As Decimal = 0
    Private m_f_Discount As Double = 0
    Private m_m_Discount As Decimal = 0
    ''' <summary>
    ''' f_VAT is a Double with no range check, so any value, even a negative one, is stored as
    ''' given.
    ''' </summary>
    Private m_f_VAT As Double = 0
    Private m_m_Total As Decimal = 0
    ''' <summary>
    ''' s_Store_ID and StoreName are held apart; setting the identifier never fills or clears the
    ''' name.
    ''' </summary>
    Private m_s_Store_ID As String = ""
    Private m_StoreName As String = ""
    Private m_s_Unit As String = ""
    ''' <summary>
    ''' f_Convert starts at 1 here but at 0 in MPR_OrderDetailReturns, so a new order line and a new
    ''' return line differ here until it is assigned.
    ''' </summary>
    Private m_f_Convert As Double = 1
    Private m_s_Note As String = ""
    ''' <summary>
    ''' b_isPromotion and b_isFix both default to False and are independent flags; nothing stops
    ''' both being True.
    ''' </summary>
    Private m_b_isPromotion As Boolean = False
    Private m_b_isFix As Boolean = False
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' s_Unit and s_Unit_ID are separate strings; changing one does not change the other.
    ''' </summary>
    Private m_s_Unit_ID As String = ""
    Private m_s_PurchaseID As String = ""
    Private m_f_QD1 As Double = 0
    Private m_f_QD2 As Double = 0
    Private m_f_QD3 As Double = 0
    Private m_f_QD4 As Double = 0
    Private m_f_QD5 As Double = 0
    Private m_SerialNO As String = ""
    ''' <summary>
    ''' GiasauCK, TienCK and TongTienCK are Double, while m_Price, m_Discount and m_Total are
    ''' Decimal. Values moved between the groups are converted, and a Double cannot hold every
    ''' Decimal exactly: 0.1 becomes the nearest binary fraction.
    ''' </summary>
    Private _GiasauCK As Double = 0
    Private _QuidoiDVT As String = ""
    Private _sColText3 As String = ""
    ''' <summary>
    ''' s_Specification, s_Quantification and s_Color are free text. i_Grossweight and i_Netweight
    ''' are Double despite the i_ prefix, so weights may be fractional, and no check keeps net at or
    ''' below gross.
    ''' </summary>
    Private m_s_Specification As String = ""
    Private m_s_Quantification As String = ""
    Private m_s_Color As String = ""
    Private m_i_Grossweight As Double = 0
    Private m_i_Netweight As Double = 0
    Private _sColText4 As String = ""
    Private _NoteImport As String = ""
    Private _NoteOrder As String = ""
    ''' <summary>
    ''' dtNear is a String, not a DateTime, so it is stored and returned as text with no parsing or
    ''' format check. QtyNear, PriceNear and DisNear beside it are Double.
    ''' </summary>
    Private _dtNear As String = ""
    Private _QtyNear As Double = 0
    Private _PriceNear As Double = 0
    Private _DisNear As Double = 0
    ''' <summary>
    ''' With no initializer this field is Nothing, so Xoa returns Nothing, not an empty string,
    ''' until assigned. String methods called on it before then throw NullReferenceException.
    ''' </summary>
    Private m_Xoa As String
    Private _tienck As Double = 0
    Private _tongtienck As Double = 0
    ''' <summary>
    ''' _QOld and _OUnit are stored apart from f_Quantity and s_Unit. Assigning the current quantity
    ''' or unit never copies the earlier value here, so callers that need both must fill them.
    ''' </summary>
    Private _QOld As Double = 0
    Private _OUnit As String = ""
    Private _fDis2 As Double = 0

    Public Property i_Netweight() As Double
        Get
            Return m_i_Netweight
        End Get
        Set(ByVal value As Double)
            m_i_Netweight = value
        End Set
    End Property
    Public Property i_Grossweight() As Double
        Get
            Return m_i_Grossweight
        End Get
        Set(ByVal value As Double)
            m_i_Grossweight = value
        End Set
    End Property
    Public Property s_Color() As String
        Get
            Return m_s_Color
        End Get
        Set(ByVal value As String)
            m_s_Color = value
        End Set
    End Property
    Public Property s_Quantification() As String
        Get
            Return m_s_Quantification
        End Get
        Set(ByVal value As String)
            m_s_Quantification = value
        End Set
    End Property

    Public Property s_Specification() As String
        Get
            Return m_s_Specification
        End Get
        Set(ByVal value As String)
            m_s_Specification = value
        End Set
    End Property


    ''' <summary>
    ''' The names s_Col3 and s_Col4 differ from their fields _sColText3 and _sColText4, so a search
    ''' by either name alone finds only half of each pair.
    ''' </summary>
    Public Property s_Col3() As String
        Get
            Return _sColText3
        End Get
        Set(ByVal value As String)
            _sColText3 = value
        End Set
    End Property
    Public Property s_Col4() As String
        Get
            Return _sColText4
        End Get
        Set(ByVal value As String)
            _sColText4 = value
        End Set
    End Property

    Public Property NoteImport() As String
        Get
            Return _NoteImport
        End Get
        Set(ByVal value As String)
            _NoteImport = value
        End Set
    End Property
    Public Property NoteOrder() As String
        Get
            Return _NoteOrder
        End Get
        Set(ByVal value As String)
            _NoteOrder = value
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
    ''' QuidoiDVT is free text held apart from f_Convert and s_Unit; no member keeps it in step with
    ''' them.
    ''' </summary>
    Public Property QuidoiDVT() As String
        Get
            Return _QuidoiDVT
        End Get
        Set(ByVal value As String)
            _QuidoiDVT = value
        End Set
    End Property
    Public Property Xoa() As String
        Get
            Return m_Xoa
        End Get
        Set(ByVal value As String)
            m_Xoa = value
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
    Public Property TienCK() As Double
        Get
            Return _tienck
        End Get
        Set(ByVal value As Double)
            _tienck = value
        End Set
    End Property
    Public Property TongTienCK() As Double
        Get
            Return _tongtienck
        End Get
        Set(ByVal value As Double)
            _tongtienck = value
        End Set
    End Property

    Public Property StoreName() As String
        Get
            Return m_StoreName
        End Get
        Set(ByVal Value As String)
            m_StoreName = Value
        End Set
    End Property
    Public Property SerialNO() As String
        Get
            Return m_SerialNO
        End Get
        Set(ByVal Value As String)
            m_SerialNO = Value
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

    ''' <summary>
    ''' Setting f_Quantity does not update m_Total, TienCK, TongTienCK or GiasauCK; each of these is
    ''' an independent stored value.
    ''' </summary>
    Public Property f_Quantity() As Double
        Get
            Return m_f_Quantity
        End Get
        Set(ByVal Value As Double)
            m_f_Quantity = Value
        End Set
    End Property
    Public Property QOld() As Double
        Get
            Return _QOld
        End Get
        Set(ByVal value As Double)
            _QOld = value
        End Set
    End Property
    Public Property OUnit() As String
        Get
            Return _OUnit
        End Get
        Set(ByVal value As String)
            _OUnit = value
        End Set
    End Property
    ''' <summary>
    ''' m_Price and m_OriPrice are separate Decimals. Changing one leaves the other untouched, and
    ''' neither is linked to the discount fields.
    ''' </summary>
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

    ''' <summary>
    ''' f_Discount and f_Discount2 are Double, while m_Discount is a separate Decimal; none of the
    ''' three is derived from another or from m_Price.
    ''' </summary>
    Public Property f_Discount() As Double
        Get
            Return m_f_Discount
        End Get
        Set(ByVal Value As Double)
            m_f_Discount = Value
        End Set
    End Property
    Public Property f_Discount2() As Double
        Get
            Return _fDis2
        End Get
        Set(ByVal value As Double)
            _fDis2 = value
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

    Public Property f_VAT() As Double
        Get
            Return m_f_VAT
        End Get
        Set(ByVal Value As Double)
            m_f_VAT = Value
        End Set
    End Property

    ''' <summary>
    ''' m_Total is only stored. With f_Quantity 3 and m_Price 10 it stays 0 until a caller assigns
    ''' 30 or some other figure.
    ''' </summary>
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

    Public Property b_isPromotion() As Boolean
        Get
            Return m_b_isPromotion
        End Get
        Set(ByVal Value As Boolean)
            m_b_isPromotion = Value
        End Set
    End Property

    Public Property b_isFix() As Boolean
        Get
            Return m_b_isFix
        End Get
        Set(ByVal Value As Boolean)
            m_b_isFix = Value
        End Set
    End Property

    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Decimal)
            m_i_Ordinal = Value
        End Set
    End Property

    Public Property s_PurchaseID() As String
        Get
            Return m_s_PurchaseID
        End Get
        Set(ByVal Value As String)
            m_s_PurchaseID = Value
        End Set
    End Property

    ''' <summary>
    ''' f_QD1 to f_QD5 are five Double slots that start at 0 and share no logic; each is read and
    ''' written on its own.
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
End Class

''' <summary>
''' Holds one returned-item line that shares many property names with MPR_OrderDetail. The order key
''' is s_Order_ID here, not s_OrderID. Xoa, StoreName and m_OriPrice exist only on the order line,
''' while ImportID and i_IDSort exist only here, so copying between the types must map members by
''' hand.
''' </summary>
Public Class MPR_OrderDetailReturns

    Private m_s_ID As String = ""
    Private m_s_Order_ID As String = ""
    Private m_s_Product_ID As String = ""

    Private m_f_Quantity As Double = 0
    ''' <summary>
    ''' Unit price is Decimal while quantity is Double. Storing f_Quantity 1.5 times m_Price 20 in
    ''' m_Total as 30 needs an explicit conversion first.
    ''' </summary>
    Private m_m_Price As Decimal = 0

    Private m_f_Discount As Double = 0
    Private m_m_Discount As Decimal = 0

    Private m_s_Store_ID As String = ""
    Private m_s_Unit As String = ""
    ''' <summary>
    ''' f_Convert defaults to 0 here, not 1 as on the order line. Multiplying by it on an unassigned
    ''' return line gives 0, and Double division by it gives Infinity, or NaN for 0/0.
    ''' </summary>
    Private m_f_Convert As Double = 0

    Private m_b_isPromotion As Boolean = False
    Private m_b_isFix As Boolean = False
    ''' <summary>
    ''' i_IDSort and i_Ordinal are both Decimal and stored independently; setting one leaves the
    ''' other at its own value.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    ''' <summary>
    ''' ImportID is a plain string with no link to s_Order_ID; either may be empty while the other
    ''' is set.
    ''' </summary>
    Private m_ImportID As String = ""
    Private m_s_Note As String = ""
    Private m_s_Product_IDchar As String = ""
    Private m_s_Product_Name As String = ""
    Private m_i_Ordinal As Decimal = 0
    Private m_m_Total As Decimal = 0

    Private m_f_QD1 As Double = 0
    Private m_f_QD2 As Double = 0
    Private m_f_QD3 As Double = 0
    Private m_f_QD4 As Double = 0
    Private m_f_QD5 As Double = 0
    Private m_f_taxVAT As Double = 0
    Private m_s_Specification As String = ""
    Private m_s_Quantification As String = ""
    Private m_s_Color As String = ""
    Private m_i_Grossweight As Double = 0
    Private m_i_Netweight As Double = 0
    Private _f_Discount2 As Double = 0
    Private _QuidoiDVT As String = ""
    ''' <summary>
    ''' The tax rate here is named f_taxVAT, whereas MPR_OrderDetail names it f_VAT; mapping code
    ''' must pair them explicitly.
    ''' </summary>
    Public Property f_taxVAT() As Double
        Get
            Return m_f_taxVAT
        End Get
        Set(ByVal Value As Double)
            m_f_taxVAT = Value
        End Set
    End Property

    Public Property i_Netweight() As Double
        Get
            Return m_i_Netweight
        End Get
        Set(ByVal value As Double)
            m_i_Netweight = value
        End Set
    End Property
    Public Property i_Grossweight() As Double
        Get
            Return m_i_Grossweight
        End Get
        Set(ByVal value As Double)
            m_i_Grossweight = value
        End Set
    End Property
    Public Property s_Color() As String
        Get
            Return m_s_Color
        End Get
        Set(ByVal value As String)
            m_s_Color = value
        End Set
    End Property
    Public Property s_Quantification() As String
        Get
            Return m_s_Quantification
        End Get
        Set(ByVal value As String)
            m_s_Quantification = value
        End Set
    End Property

    Public Property s_Specification() As String
        Get
            Return m_s_Specification
        End Get
        Set(ByVal value As String)
            m_s_Specification = value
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

    Public Property s_Order_ID() As String
        Get
            Return m_s_Order_ID
        End Get
        Set(ByVal Value As String)
            m_s_Order_ID = Value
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

    Public Property f_Discount() As Double
        Get
            Return m_f_Discount
        End Get
        Set(ByVal Value As Double)
            m_f_Discount = Value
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
        Set(ByVal Value As Decimal)
            m_m_Discount = Value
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

    Public Property f_Convert() As Double
        Get
            Return m_f_Convert
        End Get
        Set(ByVal Value As Double)
            m_f_Convert = Value
        End Set
    End Property

    Public Property b_isPromotion() As Boolean
        Get
            Return m_b_isPromotion
        End Get
        Set(ByVal Value As Boolean)
            m_b_isPromotion = Value
        End Set
    End Property

    Public Property b_isFix() As Boolean
        Get
            Return m_b_isFix
        End Get
        Set(ByVal Value As Boolean)
            m_b_isFix = Value
        End Set
    End Property

    Public Property i_IDSort() As Decimal
        Get
            Return m_i_IDSort
        End Get
        Set(ByVal Value As Decimal)
            m_i_IDSort = Value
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
    Public Property ImportID() As String
        Get
            Return m_ImportID
        End Get
        Set(ByVal Value As String)
            m_ImportID = Value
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
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Decimal)
            m_i_Ordinal = Value
        End Set
    End Property

    ''' <summary>
    ''' As on the order line, m_Total is stored as assigned, not derived from quantity, price or
    ''' discount.
    ''' </summary>
    Public Property m_Total() As Decimal
        Get
            Return m_m_Total
        End Get
        Set(ByVal Value As Decimal)
            m_m_Total = Value
        End Set
    End Property

    ''' <summary>
    ''' As in MPR_OrderDetail, the five f_QD values are independent Doubles starting at 0.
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
    Public Property QuidoiDVT() As String
        Get
            Return _QuidoiDVT
        End Get
        Set(ByVal value As String)
            _QuidoiDVT = value
        End Set
    End Property
End Class
''' <summary>
''' Links an order identifier and an import identifier to a Decimal payment, with a sort key and a
''' note. The property OrderImportID reads and writes the field m_OrdeImportID, whose spelling
''' differs.
''' </summary>
Public Class MPR_OrderImportReturnPay

    Private m_s_ID As String = ""
    Private m_OrdeImportID As String = ""
    Private m_OrderID As String = ""
    ''' <summary>
    ''' m_Pay accepts any Decimal, including 0 and negative values; nothing here checks the amount.
    ''' </summary>
    Private m_m_Pay As Decimal = 0
    Private m_IDSort As Decimal = 0
    Private m_Note As String = ""

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    Public Property OrderImportID() As String
        Get
            Return m_OrdeImportID
        End Get
        Set(ByVal Value As String)
            m_OrdeImportID = Value
        End Set
    End Property

    Public Property OrderID() As String
        Get
            Return m_OrderID
        End Get
        Set(ByVal Value As String)
            m_OrderID = Value
        End Set
    End Property

    Public Property m_Pay() As Decimal
        Get
            Return m_m_Pay
        End Get
        Set(ByVal Value As Decimal)
            m_m_Pay = Value
        End Set
    End Property

    Public Property IDSort() As Decimal
        Get
            Return m_IDSort
        End Get
        Set(ByVal Value As Decimal)
            m_IDSort = Value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return m_Note
        End Get
        Set(ByVal Value As String)
            m_Note = Value
        End Set
    End Property
End Class
'Them vao ngay 2014 07 21
Public Class MPR_ImportOrderReturnPay

    ''' <summary>
    ''' MPR_ImportOrderReturnPay has the same shape as MPR_OrderImportReturnPay. Its identifier
    ''' properties are ImportOrdeID and ImportID rather than OrderImportID and OrderID, so mapping
    ''' code must name them separately.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_ImportOrdeID As String = ""
    Private m_ImportID As String = ""
    Private m_m_Pay As Decimal = 0
    Private m_IDSort As Decimal = 0
    Private m_Note As String = ""

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' The property name ImportOrdeID is spelled as shown, like its field m_ImportOrdeID, and
    ''' callers must use that exact spelling.
    ''' </summary>
    Public Property ImportOrdeID() As String
        Get
            Return m_ImportOrdeID
        End Get
        Set(ByVal Value As String)
            m_ImportOrdeID = Value
        End Set
    End Property

    Public Property ImportID() As String
        Get
            Return m_ImportID
        End Get
        Set(ByVal Value As String)
            m_ImportID = Value
        End Set
    End Property

    Public Property m_Pay() As Decimal
        Get
            Return m_m_Pay
        End Get
        Set(ByVal Value As Decimal)
            m_m_Pay = Value
        End Set
    End Property

    ''' <summary>
    ''' IDSort is a Decimal starting at 0, so records never given one all share the same sort value.
    ''' </summary>
    Public Property IDSort() As Decimal
        Get
            Return m_IDSort
        End Get
        Set(ByVal Value As Decimal)
            m_IDSort = Value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return m_Note
        End Get
        Set(ByVal Value As String)
            m_Note = Value
        End Set
    End Property
End Class
