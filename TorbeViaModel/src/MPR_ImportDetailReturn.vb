''' <summary>
''' Holds one returned import line that keeps import-side and order-side values on the same row:
''' m_PriceImport beside m_PriceOrder, NoteImport beside NoteOrder, and OrderID beside s_Import_ID.
''' Every property is declared without an access modifier, which Visual Basic treats as Public, and
''' each one only reads or writes its backing field, so totals, discounts and tax are never computed
''' here. f_Convert starts at 0, unlike MPR_ImportDetail where it starts at 1, and dt_OverDate takes
''' the moment the object is created. f_Discount2 is backed by _fDis2, so a search for its field by
''' the property name will not find it.
''' </summary>
Public Class MPR_ImportDetailReturn

    Private m_s_ID As String = ""
    Private m_s_Import_ID As String = ""
    Private m_s_Product_ID As String = ""
    Private m_f_Quantity As Double = 0
    ''' <summary>
    ''' Nothing here picks between this and m_PriceOrder or checks that they agree.
    ''' </summary>
    Private m_m_PriceImport As Decimal = 0
    Private m_m_PriceOrder As Decimal = 0
    Private m_s_Store_ID As String = ""
    Private m_s_Unit As String = ""
    ''' <summary>
    ''' An unassigned value cannot be told apart from an explicit zero, and the setter accepts any
    ''' Double.
    ''' </summary>
    Private m_f_Convert As Double = 0
    Private m_f_QuantityOrder As Double = 0
    Private m_i_IDsort As Decimal = 0
    Private m_m_PriceUSD As Decimal = 0
    Private m_dt_OverDate As Date = Now
    ''' <summary>
    ''' An order key with no s_ prefix, held apart from s_Import_ID, and neither is checked here.
    ''' </summary>
    Private m_OrderID As String = ""
    Private m_s_Note As String = ""
    Private m_s_Product_IDchar As String = ""
    Private m_s_Product_Name As String = ""
    ''' <summary>
    ''' Holds an ordinal in addition to i_IDsort. The two Decimals are independent, and the class
    ''' does not sort by either.
    ''' </summary>
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' A stored total that is not derived from quantity, prices, discounts or f_taxVAT.
    ''' </summary>
    Private m_m_Total As Decimal = 0
    Private m_f_Discount As Double = 0
    Private m_m_Discount As Decimal = 0
    ''' <summary>
    ''' A VAT rate as a Double starting at 0. It is not applied to m_Total or to either price here.
    ''' </summary>
    Private m_f_taxVAT As Double = 0
    Private m_f_QD1 As Double = 0
    Private m_f_QD2 As Double = 0
    Private m_f_QD3 As Double = 0
    Private m_f_QD4 As Double = 0
    Private m_f_QD5 As Double = 0
    Private m_s_Specification As String = ""
    Private m_s_Quantification As String = ""
    Private m_s_Color As String = ""
    Private m_i_Grossweight As Double = 0
    Private m_i_Netweight As Double = 0
    Private _fDis2 As Double = 0
    Private _QuidoiDVT As String = ""
    ''' <summary>
    ''' NoteImport and NoteOrder are separate from s_Note, and the class never merges them or copies
    ''' between the three.
    ''' </summary>
    Private _NoteImport As String = ""
    Private _NoteOrder As String = ""

    Property f_taxVAT As Double
        Get
            Return m_f_taxVAT
        End Get
        Set(value As Double)
            m_f_taxVAT = value
        End Set
    End Property

    ''' <summary>
    ''' Double despite the i_ prefix, like i_Grossweight, and neither weight is checked against the
    ''' other.
    ''' </summary>
    Property i_Netweight As Double
        Get
            Return m_i_Netweight
        End Get
        Set(value As Double)
            m_i_Netweight = value
        End Set
    End Property

    Property i_Grossweight As Double
        Get
            Return m_i_Grossweight
        End Get
        Set(value As Double)
            m_i_Grossweight = value
        End Set
    End Property

    Property s_Color As String
        Get
            Return m_s_Color
        End Get
        Set(value As String)
            m_s_Color = value
        End Set
    End Property

    Property s_Quantification As String
        Get
            Return m_s_Quantification
        End Get
        Set(value As String)
            m_s_Quantification = value
        End Set
    End Property

    Property s_Specification As String
        Get
            Return m_s_Specification
        End Get
        Set(value As String)
            m_s_Specification = value
        End Set
    End Property

    Property s_ID As String
        Get
            Return m_s_ID
        End Get
        Set(value As String)
            m_s_ID = value
        End Set
    End Property


    Property s_Import_ID As String
        Get
            Return m_s_Import_ID
        End Get
        Set(value As String)
            m_s_Import_ID = value
        End Set
    End Property


    Property s_Product_ID As String
        Get
            Return m_s_Product_ID
        End Get
        Set(value As String)
            m_s_Product_ID = value
        End Set
    End Property


    ''' <summary>
    ''' The returned quantity as a Double with no range check. f_QuantityOrder is kept separately
    ''' and not compared with it.
    ''' </summary>
    Property f_Quantity As Double
        Get
            Return m_f_Quantity
        End Get
        Set(value As Double)
            m_f_Quantity = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes only m_m_PriceImport, so setting it leaves m_PriceOrder unchanged.
    ''' </summary>
    Property m_PriceImport As Decimal
        Get
            Return m_m_PriceImport
        End Get
        Set(value As Decimal)
            m_m_PriceImport = value
        End Set
    End Property

    Property m_PriceOrder As Decimal
        Get
            Return m_m_PriceOrder
        End Get
        Set(value As Decimal)
            m_m_PriceOrder = value
        End Set
    End Property

    Property s_Store_ID As String
        Get
            Return m_s_Store_ID
        End Get
        Set(value As String)
            m_s_Store_ID = value
        End Set
    End Property

    Property s_Unit As String
        Get
            Return m_s_Unit
        End Get
        Set(value As String)
            m_s_Unit = value
        End Set
    End Property

    ''' <summary>
    ''' Has no check for zero or negative values, so whatever is assigned is returned unchanged.
    ''' </summary>
    Property f_Convert As Double
        Get
            Return m_f_Convert
        End Get
        Set(value As Double)
            m_f_Convert = value
        End Set
    End Property

    Property f_QuantityOrder As Double
        Get
            Return m_f_QuantityOrder
        End Get
        Set(value As Double)
            m_f_QuantityOrder = value
        End Set
    End Property

    Property i_IDsort As Decimal
        Get
            Return m_i_IDsort
        End Get
        Set(value As Decimal)
            m_i_IDsort = value
        End Set
    End Property

    Property m_PriceUSD As Decimal
        Get
            Return m_m_PriceUSD
        End Get
        Set(value As Decimal)
            m_m_PriceUSD = value
        End Set
    End Property

    Property dt_OverDate As Date
        Get
            Return m_dt_OverDate
        End Get
        Set(value As Date)
            m_dt_OverDate = value
        End Set
    End Property

    ''' <summary>
    ''' The public name has no s_ prefix, matching its field m_OrderID.
    ''' </summary>
    Property OrderID As String
        Get
            Return m_OrderID
        End Get
        Set(value As String)
            m_OrderID = value
        End Set
    End Property

    Property s_Note As String
        Get
            Return m_s_Note
        End Get
        Set(value As String)
            m_s_Note = value
        End Set
    End Property

    Property Product_IDchar As String
        Get
            Return m_s_Product_IDchar
        End Get
        Set(value As String)
            m_s_Product_IDchar = value
        End Set
    End Property

    Property Product_Name As String
        Get
            Return m_s_Product_Name
        End Get
        Set(value As String)
            m_s_Product_Name = value
        End Set
    End Property

    Property i_Ordinal As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property

    Property m_Total As Decimal
        Get
            Return m_m_Total
        End Get
        Set(value As Decimal)
            m_m_Total = value
        End Set
    End Property

    Property f_Discount As Double
        Get
            Return m_f_Discount
        End Get
        Set(value As Double)
            m_f_Discount = value
        End Set
    End Property

    ''' <summary>
    ''' A Double like f_Discount. The two discount rates and m_Discount are stored independently of
    ''' one another.
    ''' </summary>
    Property f_Discount2 As Double
        Get
            Return _fDis2
        End Get
        Set(value As Double)
            _fDis2 = value
        End Set
    End Property

    Property m_Discount As Decimal
        Get
            Return m_m_Discount
        End Get
        Set(value As Decimal)
            m_m_Discount = value
        End Set
    End Property

    ''' <summary>
    ''' Five independent Double slots, f_QD1 to f_QD5, each starting at 0 and matching the QD
    ''' properties of MPR_ImportDetail by name and type.
    ''' </summary>
    Property f_QD1 As Double
        Get
            Return m_f_QD1
        End Get
        Set(value As Double)
            m_f_QD1 = value
        End Set
    End Property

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

    Property QuidoiDVT As String
        Get
            Return _QuidoiDVT
        End Get
        Set(value As String)
            _QuidoiDVT = value
        End Set
    End Property
    Property NoteImport As String
        Get
            Return _NoteImport
        End Get
        Set(value As String)
            _NoteImport = value
        End Set
    End Property
    Property NoteOrder As String
        Get
            Return _NoteOrder
        End Get
        Set(value As String)
            _NoteOrder = value
        End Set
    End Property

End Class
