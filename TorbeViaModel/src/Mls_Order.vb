''' <summary>
''' Holds one sale order as a plain data object. It covers header identifiers, dates, totals and
''' tax, discount and commission figures, links to purchase and quote records, payment amounts,
''' delivery details and customer contact data. It also holds two line lists, arrDetail and
''' arrService, both of MPR_OrderDetail. Every property reads and writes its own private backing
''' field, with no checks and no computed values. Totals, tax and payment amounts therefore stay
''' exactly as callers set them, and nothing keeps them consistent with each other or with the
''' lines.
''' </summary>
Public Class MLS_Order

    ''' <summary>
    ''' Strings start empty rather than Nothing, numbers at 0 and flags at False, so a fresh order
    ''' reads as a blank, zero-valued header until callers fill it.
    ''' </summary>
    Private m_s_ID As String = ""

    ''' <summary>
    ''' Getters in this class assign to the property's own name. In VB this sets the value returned
    ''' at End Get, with the same effect as Return.
    ''' </summary>
    Public Property s_ID() As String
        Get
            s_ID = m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    Private m_s_Order_ID As String = ""
    Public Property s_Order_ID() As String
        Get
            s_Order_ID = m_s_Order_ID
        End Get
        Set(ByVal Value As String)
            m_s_Order_ID = Value
        End Set
    End Property

    Private _TraBH_ID As String = ""
    Public Property TraBH_ID() As String
        Get
            TraBH_ID = _TraBH_ID
        End Get
        Set(ByVal Value As String)
            _TraBH_ID = Value
        End Set
    End Property

    Private _sukienphieu As String = ""
    Public Property sukienphieu() As String
        Get
            sukienphieu = _sukienphieu
        End Get
        Set(ByVal Value As String)
            _sukienphieu = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. Nothing here sums it from arrDetail or arrService, so callers must
    ''' recompute it after changing the lines.
    ''' </summary>
    Private _TotalProduct As Decimal = 0
    Public Property TotalProduct() As Decimal
        Get
            TotalProduct = _TotalProduct
        End Get
        Set(ByVal Value As Decimal)
            _TotalProduct = Value
        End Set
    End Property

    Private m_s_Char As String = ""
    Public Property s_Char() As String
        Get
            s_Char = m_s_Char
        End Get
        Set(ByVal Value As String)
            m_s_Char = Value
        End Set
    End Property

    ''' <summary>
    ''' Despite the i_ prefix the value is a String that defaults to empty, and the same holds for
    ''' i_TermID. Callers needing a number must parse it themselves and handle the empty default.
    ''' </summary>
    Private m_i_ItemID As String = ""
    Public Property i_ItemID() As String
        Get
            i_ItemID = m_i_ItemID
        End Get
        Set(ByVal Value As String)
            m_i_ItemID = Value
        End Set
    End Property

    ''' <summary>
    ''' Now is read separately for each Date field as the instance is built. On a fresh order,
    ''' dt_OrderDate, dt_Create, dt_Edit, dtNgayHD and dtNgayGiao can therefore differ by a few
    ''' ticks, and none is updated later unless a caller sets it.
    ''' </summary>
    Private m_dt_OrderDate As Date = Now
    Public Property dt_OrderDate() As Date
        Get
            dt_OrderDate = m_dt_OrderDate
        End Get
        Set(ByVal Value As Date)
            m_dt_OrderDate = Value
        End Set
    End Property

    Private m_s_EmployeeID As String = ""
    Public Property s_EmployeeID() As String
        Get
            s_EmployeeID = m_s_EmployeeID
        End Get
        Set(ByVal Value As String)
            m_s_EmployeeID = Value
        End Set
    End Property

    Private m_s_ObjectID As String = ""
    Public Property s_ObjectID() As String
        Get
            s_ObjectID = m_s_ObjectID
        End Get
        Set(ByVal Value As String)
            m_s_ObjectID = Value
        End Set
    End Property

    Private m_s_DeliverableAddresss As String = ""

    ''' <summary>
    ''' s_DeliverableAddresss, s_PayabbleAddress and Address are three separate fields. Setting one
    ''' leaves the others unchanged.
    ''' </summary>
    Public Property s_DeliverableAddresss() As String
        Get
            s_DeliverableAddresss = m_s_DeliverableAddresss
        End Get
        Set(ByVal Value As String)
            m_s_DeliverableAddresss = Value
        End Set
    End Property

    Private m_s_PayabbleAddress As String = ""

    Public Property s_PayabbleAddress() As String
        Get
            s_PayabbleAddress = m_s_PayabbleAddress
        End Get
        Set(ByVal Value As String)
            m_s_PayabbleAddress = Value
        End Set
    End Property

    Private m_s_ContactID As String = ""

    Public Property s_ContactID() As String
        Get
            s_ContactID = m_s_ContactID
        End Get
        Set(ByVal Value As String)
            m_s_ContactID = Value
        End Set
    End Property

    ''' <summary>
    ''' Money amounts mix types: m_Ordertotal, m_VAT, m_Commission, m_OrderTotalDiscount, m_Per and
    ''' m_Cash are Decimal, while Cash, Transfer, ScandCard, CashPay, Phaithu, Phaitra, m_MoneyBack,
    ''' m_ValueGift and mTienConLai are Double. CDec throws OverflowException for Doubles beyond
    ''' about 7.9e28 and for NaN or infinity. Double arithmetic is inexact, so 0.1 + 0.2 gives
    ''' 0.30000000000000004.
    ''' </summary>
    Private m_m_Ordertotal As Decimal = 0
    Public Property m_Ordertotal() As Decimal
        Get
            m_Ordertotal = m_m_Ordertotal
        End Get
        Set(ByVal Value As Decimal)
            m_m_Ordertotal = Value
        End Set
    End Property

    Private m_s_Note As String = ""
    Public Property s_Note() As String
        Get
            s_Note = m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property

    ''' <summary>
    ''' f_VAT is a Double and m_VAT a Decimal, held independently. Nothing computes m_VAT from f_VAT
    ''' and m_Ordertotal, so a caller that changes the rate or the total must update the amount too.
    ''' </summary>
    Private m_f_VAT As Double = 0
    Public Property f_VAT() As Double
        Get
            f_VAT = m_f_VAT
        End Get
        Set(ByVal Value As Double)
            m_f_VAT = Value
        End Set
    End Property

    Private m_m_VAT As Decimal = 0
    Public Property m_VAT() As Decimal
        Get
            m_VAT = m_m_VAT
        End Get
        Set(ByVal Value As Decimal)
            m_m_VAT = Value
        End Set
    End Property

    ''' <summary>
    ''' f_Discount and m_OrderTotalDiscount are set on their own. Neither is derived from the other
    ''' or from b_isDiscount.
    ''' </summary>
    Private m_f_Discount As Double = 0
    Public Property f_Discount() As Double
        Get
            f_Discount = m_f_Discount
        End Get
        Set(ByVal Value As Double)
            m_f_Discount = Value
        End Set
    End Property
    Private m_m_Commission As Decimal = 0

    ''' <summary>
    ''' m_Commission and f_Commission pair the same way as m_VAT and f_VAT, each stored without
    ''' reference to the other.
    ''' </summary>
    Public Property m_Commission() As Decimal
        Get
            m_Commission = m_m_Commission
        End Get
        Set(ByVal Value As Decimal)
            m_m_Commission = Value
        End Set
    End Property
    Private m_m_OrderTotalDiscount As Decimal = 0

    Public Property m_OrderTotalDiscount() As Decimal
        Get
            m_OrderTotalDiscount = m_m_OrderTotalDiscount
        End Get
        Set(ByVal Value As Decimal)
            m_m_OrderTotalDiscount = Value
        End Set
    End Property

    ''' <summary>
    ''' f_Per is a Double and m_Per a Decimal, again independent of each other and of m_Ordertotal.
    ''' </summary>
    Private m_f_Per As Double = 0
    Public Property f_Per() As Double
        Get
            f_Per = m_f_Per
        End Get
        Set(ByVal Value As Double)
            m_f_Per = Value
        End Set
    End Property

    Private m_m_Per As Decimal = 0
    Public Property m_Per() As Decimal
        Get
            m_Per = m_m_Per
        End Get
        Set(ByVal Value As Decimal)
            m_m_Per = Value
        End Set
    End Property

    ''' <summary>
    ''' A Decimal despite the i_ prefix. Fractional values are kept as set and are not rounded.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    Public Property i_IDSort() As Decimal
        Get
            i_IDSort = m_i_IDSort
        End Get
        Set(ByVal Value As Decimal)
            m_i_IDSort = Value
        End Set
    End Property

    Private m_s_Word As String = ""
    Public Property s_Word() As String
        Get
            s_Word = m_s_Word
        End Get
        Set(ByVal Value As String)
            m_s_Word = Value
        End Set
    End Property

    Private m_s_GroupProduct As String = ""
    Public Property s_GroupProduct() As String
        Get
            s_GroupProduct = m_s_GroupProduct
        End Get
        Set(ByVal Value As String)
            m_s_GroupProduct = Value
        End Set
    End Property

    Private m_s_FullOrderDate As String = ""

    Public Property s_FullOrderDate() As String
        Get
            s_FullOrderDate = m_s_FullOrderDate
        End Get
        Set(ByVal Value As String)
            m_s_FullOrderDate = Value
        End Set
    End Property

    Private m_s_SymbolInvoice As String = ""
    Public Property s_SymbolInvoice() As String
        Get
            s_SymbolInvoice = m_s_SymbolInvoice
        End Get
        Set(ByVal Value As String)
            m_s_SymbolInvoice = Value
        End Set
    End Property

    Private m_s_Invoice As String = ""
    Public Property s_Invoice() As String
        Get
            s_Invoice = m_s_Invoice
        End Get
        Set(ByVal Value As String)
            m_s_Invoice = Value
        End Set
    End Property

    Private m_m_Exchange As Decimal = 0
    Public Property m_Exchange() As Decimal
        Get
            m_Exchange = m_m_Exchange
        End Get
        Set(ByVal Value As Decimal)
            m_m_Exchange = Value
        End Set
    End Property

    ''' <summary>
    ''' The three purchase fields are separate strings, and the three quote fields below follow the
    ''' same pattern. Setting s_PurchaseID does not fill s_PurchaseIDold or s_PurchaseIDchar, so a
    ''' caller moving an order to a new purchase must set each one it needs.
    ''' </summary>
    Private m_s_PurchaseIDold As String = ""
    Public Property s_PurchaseIDold() As String
        Get
            s_PurchaseIDold = m_s_PurchaseIDold
        End Get
        Set(ByVal Value As String)
            m_s_PurchaseIDold = Value
        End Set
    End Property

    Private m_s_PurchaseID As String = ""
    Public Property s_PurchaseID() As String
        Get
            s_PurchaseID = m_s_PurchaseID
        End Get
        Set(ByVal Value As String)
            m_s_PurchaseID = Value
        End Set
    End Property

    Private m_s_PurchaseIDchar As String = ""
    Public Property s_PurchaseIDchar() As String
        Get
            s_PurchaseIDchar = m_s_PurchaseIDchar
        End Get
        Set(ByVal Value As String)
            m_s_PurchaseIDchar = Value
        End Set
    End Property

    Private m_s_Quote_IDold As String = ""
    Public Property s_Quote_IDold() As String
        Get
            s_Quote_IDold = m_s_Quote_IDold
        End Get
        Set(ByVal Value As String)
            m_s_Quote_IDold = Value
        End Set
    End Property

    Private m_s_Quote_ID As String = ""
    Public Property s_Quote_ID() As String
        Get
            s_Quote_ID = m_s_Quote_ID
        End Get
        Set(ByVal Value As String)
            m_s_Quote_ID = Value
        End Set
    End Property

    Private m_s_Quote_IDchar As String = ""
    Public Property s_Quote_IDchar() As String
        Get
            s_Quote_IDchar = m_s_Quote_IDchar
        End Get
        Set(ByVal Value As String)
            m_s_Quote_IDchar = Value
        End Set
    End Property

    ''' <summary>
    ''' b_isDiscount and b_isDiscountProduct are independent flags, so both may be True at once.
    ''' Neither changes f_Discount or any amount here.
    ''' </summary>
    Private m_b_isDiscount As Boolean = False
    Public Property b_isDiscount() As Boolean
        Get
            b_isDiscount = m_b_isDiscount
        End Get
        Set(ByVal Value As Boolean)
            m_b_isDiscount = Value
        End Set
    End Property

    Private m_b_isDiscountProduct As Boolean = False
    Public Property b_isDiscountProduct() As Boolean
        Get
            b_isDiscountProduct = m_b_isDiscountProduct
        End Get
        Set(ByVal Value As Boolean)
            m_b_isDiscountProduct = Value
        End Set
    End Property

    ''' <summary>
    ''' s_Company is backed by m_s_Company and Company by m_Company. Because these are two fields,
    ''' the two properties can hold different values.
    ''' </summary>
    Private m_s_Company As String = ""
    Public Property s_Company() As String
        Get
            s_Company = m_s_Company
        End Get
        Set(ByVal Value As String)
            m_s_Company = Value
        End Set
    End Property

    Private m_i_TermID As String = ""

    Public Property i_TermID() As String
        Get
            i_TermID = m_i_TermID
        End Get
        Set(ByVal Value As String)
            m_i_TermID = Value
        End Set
    End Property

    Private m_s_Creator As String = ""

    Public Property s_Creator() As String
        Get
            s_Creator = m_s_Creator
        End Get
        Set(ByVal Value As String)
            m_s_Creator = Value
        End Set
    End Property

    Private m_s_Editor As String = ""

    Public Property s_Editor() As String
        Get
            s_Editor = m_s_Editor
        End Get
        Set(ByVal Value As String)
            m_s_Editor = Value
        End Set
    End Property

    ''' <summary>
    ''' dt_Create and dt_Edit are plain stored dates. Setting other properties does not update
    ''' dt_Edit, so an edit stamp stays at construction time unless set.
    ''' </summary>
    Private m_dt_Create As Date = Now

    Public Property dt_Create() As Date
        Get
            dt_Create = m_dt_Create
        End Get
        Set(ByVal Value As Date)
            m_dt_Create = Value
        End Set
    End Property

    Private m_dt_Edit As Date = Now

    Public Property dt_Edit() As Date
        Get
            dt_Edit = m_dt_Edit
        End Get
        Set(ByVal Value As Date)
            m_dt_Edit = Value
        End Set
    End Property
    Private m_f_Commission As Double = 0

    Public Property f_Commission() As Double
        Get
            f_Commission = m_f_Commission
        End Get
        Set(ByVal Value As Double)
            m_f_Commission = Value
        End Set
    End Property
    Private m_b_isDept As Boolean = False

    ''' <summary>
    ''' b_isDept sits beside the cash flags but is stored on its own, with no rule linking it to
    ''' them or to mTienConLai.
    ''' </summary>
    Public Property b_isDept() As Boolean
        Get
            b_isDept = m_b_isDept
        End Get
        Set(ByVal Value As Boolean)
            m_b_isDept = Value
        End Set
    End Property

    Private m_b_isCash As Boolean = False

    ''' <summary>
    ''' b_isCash, b_isCashAll, b_isCashPart and b_isCashPrepay are four independent flags. Nothing
    ''' here stops several from being True at once or ties them to m_Cash, so reading code must
    ''' decide how to treat combinations.
    ''' </summary>
    Public Property b_isCash() As Boolean
        Get
            b_isCash = m_b_isCash
        End Get
        Set(ByVal Value As Boolean)
            m_b_isCash = Value
        End Set
    End Property

    Private m_b_isCashAll As Boolean = False
    Public Property b_isCashAll() As Boolean
        Get
            b_isCashAll = m_b_isCashAll
        End Get
        Set(ByVal Value As Boolean)
            m_b_isCashAll = Value
        End Set
    End Property

    Private m_b_isCashPart As Boolean = False
    Public Property b_isCashPart() As Boolean
        Get
            b_isCashPart = m_b_isCashPart
        End Get
        Set(ByVal Value As Boolean)
            m_b_isCashPart = Value
        End Set
    End Property

    Private m_b_isCashPrepay As Boolean = False
    Public Property b_isCashPrepay() As Boolean
        Get
            b_isCashPrepay = m_b_isCashPrepay
        End Get
        Set(ByVal Value As Boolean)
            m_b_isCashPrepay = Value
        End Set
    End Property

    Private m_m_Cash As Decimal = 0

    Public Property m_Cash() As Decimal
        Get
            m_Cash = m_m_Cash
        End Get
        Set(ByVal Value As Decimal)
            m_m_Cash = Value
        End Set
    End Property

    Private m_Phaithu As Double = 0
    ''' <summary>
    ''' Phaithu and Phaitra are Doubles defaulting to 0. They are stored as given and not derived
    ''' from any total or payment amount here.
    ''' </summary>
    Public Property Phaithu() As Double
        Get
            Phaithu = m_Phaithu
        End Get
        Set(ByVal value As Double)
            m_Phaithu = value
        End Set
    End Property

    Private m_Phaitra As Double = 0
    Public Property Phaitra() As Double
        Get
            Phaitra = m_Phaitra
        End Get
        Set(ByVal value As Double)
            m_Phaitra = value
        End Set
    End Property

    ''' <summary>
    ''' An unset TypeOrder reads as 0, the same as an explicit 0, so any meaning given to 0 also
    ''' covers orders where it was never set.
    ''' </summary>
    Private m_TypeOrder As Integer = 0

    Public Property TypeOrder() As Integer
        Get
            TypeOrder = m_TypeOrder
        End Get
        Set(ByVal Value As Integer)
            m_TypeOrder = Value
        End Set
    End Property

    Private m_m_MoneyBack As Double = 0
    Public Property m_MoneyBack() As Double
        Get
            m_MoneyBack = m_m_MoneyBack
        End Get
        Set(ByVal Value As Double)
            m_m_MoneyBack = Value
        End Set
    End Property

    Private m_Counter_ID As String = ""
    Public Property Counter_ID() As String
        Get
            Counter_ID = m_Counter_ID
        End Get
        Set(ByVal Value As String)
            m_Counter_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' TotalUnit is a String rather than a number, so a count or total kept here has to be parsed
    ''' by the caller. Me._TotalUnit in the getter is the same field as the bare name.
    ''' </summary>
    Private _TotalUnit As String = ""
    Public Property TotalUnit() As String
        Get
            TotalUnit = Me._TotalUnit
        End Get
        Set(ByVal Value As String)
            _TotalUnit = Value
        End Set
    End Property

    ''' <summary>
    ''' arrDetail and arrService start empty and are separate List instances, so adding to one never
    ''' affects the other. The setters keep the caller's list reference rather than a copy. They
    ''' also accept Nothing, after which code iterating that list throws NullReferenceException.
    ''' </summary>
    Private m_arrDetail As IList(Of MPR_OrderDetail) = New List(Of MPR_OrderDetail)()
    Public Property arrDetail() As IList(Of MPR_OrderDetail)
        Get
            arrDetail = m_arrDetail
        End Get
        Set(ByVal Value As IList(Of MPR_OrderDetail))
            m_arrDetail = Value
        End Set
    End Property

    Private m_arrService As IList(Of MPR_OrderDetail) = New List(Of MPR_OrderDetail)()
    Public Property arrService() As IList(Of MPR_OrderDetail)
        Get
            arrService = m_arrService
        End Get
        Set(ByVal Value As IList(Of MPR_OrderDetail))
            m_arrService = Value
        End Set
    End Property

    Private m_ObjectName As String = ""
    Public Property ObjectName() As String
        Get
            ObjectName = m_ObjectName
        End Get
        Set(ByVal Value As String)
            m_ObjectName = Value
        End Set
    End Property

    Private m_Address As String = ""
    Public Property Address() As String
        Get
            Address = m_Address
        End Get
        Set(ByVal Value As String)
            m_Address = Value
        End Set
    End Property


    ''' <summary>
    ''' Store_ID is backed by _StoreID, so searches for the field and the property need both
    ''' spellings.
    ''' </summary>
    Private _StoreID As String = ""
    Public Property Store_ID() As String
        Get
            Store_ID = _StoreID
        End Get
        Set(ByVal Value As String)
            _StoreID = Value
        End Set
    End Property


    Private m_Company As String = ""
    Public Property Company() As String
        Get
            Company = m_Company
        End Get
        Set(ByVal Value As String)
            m_Company = Value
        End Set
    End Property

    Private m_Phone As String = ""
    Public Property Phone() As String
        Get
            Phone = m_Phone
        End Get
        Set(ByVal Value As String)
            m_Phone = Value
        End Set
    End Property


    Private m_TaxNo As String = "" 'Mã số thuế
    Public Property TaxNo() As String
        Get
            TaxNo = m_TaxNo
        End Get
        Set(ByVal Value As String)
            m_TaxNo = Value
        End Set
    End Property


    'kiểm tra nếu khách hàng lấy hàng trước rồi trả tiền sau
    Private m_AfterDelivery As Boolean = False
    Public Property AfterDelivery() As Boolean
        Get
            Return m_AfterDelivery
        End Get
        Set(ByVal Value As Boolean)
            m_AfterDelivery = Value
        End Set
    End Property

    ''' <summary>
    ''' Cash is backed by m_mCash, a Double, which is separate from the Decimal m_m_Cash behind
    ''' m_Cash. The names differ by one underscore and hold independent values.
    ''' </summary>
    Private m_mCash As Double = 0
    Public Property Cash() As Double
        Get
            Cash = m_mCash
        End Get
        Set(ByVal Value As Double)
            m_mCash = Value
        End Set
    End Property
    ''' <summary>
    ''' Transfer and ScandCard are further separate amounts. They are not summed with Cash into any
    ''' total here, and Bank_ID, CardNumber and CardType are plain strings stored alongside them
    ''' without checks.
    ''' </summary>
    Private m_Transfer As Double = 0
    Public Property Transfer() As Double
        Get
            Transfer = m_Transfer
        End Get
        Set(ByVal Value As Double)
            m_Transfer = Value
        End Set
    End Property
    Private m_Bank_ID As String = ""
    Public Property Bank_ID() As String
        Get
            Bank_ID = m_Bank_ID
        End Get
        Set(ByVal Value As String)
            m_Bank_ID = Value
        End Set
    End Property
    Private m_ScandCard As Double = 0
    Public Property ScandCard() As Double
        Get
            ScandCard = m_ScandCard
        End Get
        Set(ByVal Value As Double)
            m_ScandCard = Value
        End Set
    End Property
    Private m_CardNumber As String = ""
    Public Property CardNumber() As String
        Get
            CardNumber = m_CardNumber
        End Get
        Set(ByVal Value As String)
            m_CardNumber = Value
        End Set
    End Property
    Private m_CardType As String = ""
    Public Property CardType() As String
        Get
            CardType = m_CardType
        End Get
        Set(ByVal Value As String)
            m_CardType = Value
        End Set
    End Property
    Private m_ShiftID As String = ""
    Public Property ShiftID() As String
        Get
            ShiftID = m_ShiftID
        End Get
        Set(ByVal Value As String)
            m_ShiftID = Value
        End Set
    End Property

    Private m_GiftID As String = ""
    Public Property GiftID() As String
        Get
            GiftID = m_GiftID
        End Get
        Set(ByVal Value As String)
            m_GiftID = Value
        End Set
    End Property
    ''' <summary>
    ''' m_ValueGift is a Double set on its own, with no link to GiftID or to m_Ordertotal.
    ''' </summary>
    Private m_m_ValueGift As Double = 0
    Public Property m_ValueGift() As Double
        Get
            m_ValueGift = m_m_ValueGift
        End Get
        Set(ByVal Value As Double)
            m_m_ValueGift = Value
        End Set
    End Property

    Private m_dtNgayHD As Date = Now
    Public Property dtNgayHD() As Date
        Get
            dtNgayHD = m_dtNgayHD
        End Get
        Set(ByVal Value As Date)
            m_dtNgayHD = Value
        End Set
    End Property

    Private m_dtNgayGiao As Date = Now
    Public Property dtNgayGiao() As Date
        Get
            dtNgayGiao = m_dtNgayGiao
        End Get
        Set(ByVal Value As Date)
            m_dtNgayGiao = Value
        End Set
    End Property

    ''' <summary>
    ''' isDaGiao, NVGiao and b_Delivery are stored independently. Setting isDaGiao does not change
    ''' dtNgayGiao, which keeps its construction-time default unless set.
    ''' </summary>
    Private m_isDaGiao As Boolean = False
    Public Property isDaGiao() As Boolean
        Get
            isDaGiao = m_isDaGiao
        End Get
        Set(ByVal Value As Boolean)
            m_isDaGiao = Value
        End Set
    End Property

    Private m_NVGiao As String = ""
    Public Property NVGiao() As String
        Get
            NVGiao = m_NVGiao
        End Get
        Set(ByVal Value As String)
            m_NVGiao = Value
        End Set
    End Property

    ''' <summary>
    ''' mTienConLai is a stored Double, not computed from m_Ordertotal and the payment amounts, so
    ''' callers must keep it in step themselves.
    ''' </summary>
    Private m_mTienConLai As Double = 0
    Public Property mTienConLai() As Double
        Get
            mTienConLai = m_mTienConLai
        End Get
        Set(ByVal Value As Double)
            m_mTienConLai = Value
        End Set
    End Property

    Private m_s_NumberDownload As String = ""
    Public Property s_NumberDownload() As String
        Get
            s_NumberDownload = m_s_NumberDownload
        End Get
        Set(ByVal Value As String)
            m_s_NumberDownload = Value
        End Set
    End Property


    Private m_b_Delivery As Boolean = False
    Public Property b_Delivery() As Boolean
        Get
            b_Delivery = m_b_Delivery
        End Get
        Set(ByVal Value As Boolean)
            m_b_Delivery = Value
        End Set
    End Property

    ''' <summary>
    ''' CurrPayment and CurrTransfer are free strings with no link to the Cash, CashPay or Transfer
    ''' amounts beside them.
    ''' </summary>
    Private m_CurrPayment As String = ""
    Public Property CurrPayment() As String
        Get
            CurrPayment = m_CurrPayment
        End Get
        Set(ByVal Value As String)
            m_CurrPayment = Value
        End Set
    End Property

    Private m_CashPay As Double = 0
    Public Property CashPay() As Double
        Get
            CashPay = m_CashPay
        End Get
        Set(ByVal Value As Double)
            m_CashPay = Value
        End Set
    End Property
    Private m_CurrTransfer As String = ""
    Public Property CurrTransfer() As String
        Get
            CurrTransfer = m_CurrTransfer
        End Get
        Set(ByVal Value As String)
            m_CurrTransfer = Value
        End Set
    End Property

    Private m_s_IDFromHQ As String = ""
    Public Property s_IDFromHQ() As String
        Get
            s_IDFromHQ = m_s_IDFromHQ
        End Get
        Set(ByVal Value As String)
            m_s_IDFromHQ = Value
        End Set
    End Property

    ''' <summary>
    ''' IsFromDeposit is a plain flag that changes no amount here.
    ''' </summary>
    Private m_IsFromDeposit As Boolean = False
    Public Property IsFromDeposit() As Boolean
        Get
            IsFromDeposit = m_IsFromDeposit
        End Get
        Set(ByVal Value As Boolean)
            m_IsFromDeposit = Value
        End Set
    End Property

    Private _CN As Integer = 0
    ''' <summary>
    ''' Machinhanh is backed by _CN, an Integer defaulting to 0.
    ''' </summary>
    Public Property Machinhanh As Integer
        Get
            Return _CN
        End Get
        Set(ByVal value As Integer)
            _CN = value
        End Set
    End Property

    Private _XuatAm As Boolean = False
    ''' <summary>
    ''' rightXuanAm is the public name for the _XuatAm field. The spellings differ, so code and any
    ''' binding by name must use rightXuanAm.
    ''' </summary>
    Public Property rightXuanAm As Boolean
        Get
            Return _XuatAm
        End Get
        Set(value As Boolean)
            _XuatAm = value
        End Set
    End Property

    ''' <summary>
    ''' Num and Diem are Doubles defaulting to 0, and MaThe a String defaulting to empty. None of
    ''' them is derived from other fields here.
    ''' </summary>
    Private _Num As Double = 0
    Public Property Num As Double
        Get
            Return _Num
        End Get
        Set(value As Double)
            _Num = value
        End Set
    End Property

    Private _Diem As Double = 0
    Public Property Diem As Double
        Get
            Return _Diem
        End Get
        Set(value As Double)
            _Diem = value
        End Set
    End Property

    Private _MaThe As String = ""
    Public Property MaThe As String
        Get
            Return _MaThe
        End Get
        Set(value As String)
            _MaThe = value
        End Set
    End Property
    Private m_NhomKhachHang As String = ""
    Public Property NhomKhachHang As String
        Get
            NhomKhachHang = m_NhomKhachHang
        End Get
        Set(ByVal Value As String)
            m_NhomKhachHang = Value
        End Set
    End Property

    ''' <summary>
    ''' isTemp, isPrint and isViewBeforPrint are three independent flags defaulting to False.
    ''' Nothing here stops isViewBeforPrint from being True while isPrint is False.
    ''' </summary>
    Private m_isTemp As Boolean = False
    Public Property isTemp As Boolean
        Get
            isTemp = m_isTemp
        End Get
        Set(ByVal value As Boolean)
            m_isTemp = value
        End Set
    End Property
    Private m_isPrint As Boolean = False
    Public Property isPrint As Boolean
        Get
            isPrint = m_isPrint
        End Get
        Set(ByVal value As Boolean)
            m_isPrint = value
        End Set
    End Property
    Private m_isViewBeforPrint As Boolean = False
    Public Property isViewBeforPrint As Boolean
        Get
            isViewBeforPrint = m_isViewBeforPrint
        End Get
        Set(ByVal value As Boolean)
            m_isViewBeforPrint = value
        End Set
    End Property

End Class
