Imports System.Collections.Generic
''' <summary>
''' Mutable holder for one returned import: plain fields with matching properties, a live list of
''' MPR_ImportDetailReturn lines, and a payment block. Nothing here computes or checks totals, so
''' any agreement between header amounts and detail lines is left to the code that fills the object.
''' </summary>
Public Class MLS_ImportReturns
#Region "Properties"
    ''' <summary>
    ''' String fields start as "" rather than Nothing, so a new instance can be read, concatenated
    ''' or compared without a null check until a caller assigns Nothing.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_s_Import_ID As String = ""
    Private m_i_ItemID As Int32 = 0
    ''' <summary>
    ''' Now is evaluated once per instance when the field initializers run, so two objects built a
    ''' moment apart get different import dates; because Equals compares this date, such objects
    ''' stay unequal until the date is set explicitly.
    ''' </summary>
    Private m_dt_ImportDate As Date = Now
    Private m_s_Object_ID As String = ""
    Private m_s_Contact_ID As String = ""
    Private m_s_EmployeeID As String = ""
    ''' <summary>
    ''' The VAT and discount pairs are Double while totals, cost and exchange are Decimal; VB
    ''' arithmetic mixing a Decimal with a Double yields a Double, so results written back to the
    ''' Decimal fields need an explicit conversion.
    ''' </summary>
    Private m_f_VAT As Double = 0.0
    Private m_m_VAT As Double = 0.0
    Private m_f_Discount As Double = 0.0
    Private m_m_Discount As Double = 0.0
    ''' <summary>
    ''' New Decimal is zero, the same starting value as the other numeric fields.
    ''' </summary>
    Private m_m_TotalDiscount As Decimal = New Decimal
    Private m_m_ImportTotal As Decimal = New Decimal
    Private m_s_Store_ID As String = ""
    Private m_s_Note As String = ""
    Private m_s_InfoProduct As String = ""
    Private m_s_SymbolInvoice As String = ""
    Private m_s_Invoice As String = ""
    Private m_s_Word As String = ""
    ''' <summary>
    ''' Declared as Decimal, so the sort value accepts fractions such as 1.5 and starts at zero.
    ''' </summary>
    Private m_i_IDSort As Decimal = New Decimal
    Private m_m_Cost As Decimal = New Decimal
    Private m_m_Exchange As Decimal = New Decimal
    Private m_s_Name As String = ""
    ''' <summary>
    ''' Backs OrderID, which is independent of m_s_Order_ID further down; setting one never updates
    ''' the other, and only OrderID takes part in Equals.
    ''' </summary>
    Private m_OrderID As String = ""
    Private m_s_UserCreate As String = ""
    ''' <summary>
    ''' Like the import date, the creation and last-update stamps default to the construction
    ''' moment, so they hold a time even when no caller sets them.
    ''' </summary>
    Private m_dt_Create As Date = Now
    Private m_s_UserEdit As String = ""
    Private m_dt_LastUpdate As Date = Now
    ''' <summary>
    ''' Payment amounts are Double and start at zero; none of them is read by Equals, so two returns
    ''' differing only in payment still compare equal.
    ''' </summary>
    Private m_mCash As Double = 0
    Private m_CashPay As Double = 0
    Private s_CurrPayment As String = ""
    Private s_CurrTransfer As String = ""
    Private m_Transfer As Double = 0
    Private m_ScandCard As Double = 0.0
    Private s_CardNumber As String = ""
    Private s_CardType As String = ""
    Private s_Bank_ID As String = ""
    Private m_b_IsDebt As Boolean = False
    ''' <summary>
    ''' Backs s_Order_ID and pairs with m_dt_OrderDate below; both are separate from OrderID and
    ''' neither is compared in Equals.
    ''' </summary>
    Private m_s_Order_ID As String = ""
    Private m_dt_OrderDate As Date = Now

    ''' <summary>
    ''' Starts as an empty list, so callers can Add detail lines at once; the arrDetail setter may
    ''' later replace it, including with Nothing.
    ''' </summary>
    Private m_arrDetail As IList(Of MPR_ImportDetailReturn) = New List(Of MPR_ImportDetailReturn)
    ''' <summary>
    ''' These underscore fields back IsDuyet, MaThe, Machinhanh, tiencoc and Diem; the property
    ''' names differ from the field names, so look up the getter to find which field a property
    ''' uses.
    ''' </summary>
    Private _IsDuyet As Boolean = False
    Private _MaThe As String = ""
    Private _CN As Int32 = 0
    Private _tiencoc As Double = 0.0
    Private _Diem As Double = 0.0
    ''' <summary>
    ''' Reads and writes _CN; it is an Int32 with default 0, unlike the string identifiers elsewhere
    ''' in the class.
    ''' </summary>
    Public Property Machinhanh() As Int32
        Get
            Return Me._CN
        End Get
        Set(ByVal Value As Int32)
            Me._CN = Value
        End Set
    End Property
    Public Property tiencoc() As Double
        Get
            Return Me._tiencoc
        End Get
        Set(ByVal value As Double)
            Me._tiencoc = value
        End Set
    End Property
    Public Property MaThe() As String
        Get
            Return Me._MaThe
        End Get
        Set(ByVal Value As String)
            Me._MaThe = Value
        End Set
    End Property
    Public Property Diem() As Double
        Get
            Return Me._Diem
        End Get
        Set(ByVal Value As Double)
            Me._Diem = Value
        End Set
    End Property
    Public Property IsDuyet() As Boolean
        Get
            Return Me._IsDuyet
        End Get
        Set(ByVal Value As Boolean)
            Me._IsDuyet = Value
        End Set
    End Property
    Public Property b_IsDebt() As Boolean
        Get
            Return m_b_IsDebt
        End Get
        Set(ByVal Value As Boolean)
            m_b_IsDebt = Value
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
    Public Property s_Import_ID() As String
        Get
            Return m_s_Import_ID
        End Get
        Set(ByVal Value As String)
            m_s_Import_ID = Value
        End Set
    End Property
    Public Property i_ItemID() As Int32
        Get
            Return m_i_ItemID
        End Get
        Set(ByVal Value As Int32)
            m_i_ItemID = Value
        End Set
    End Property
    ''' <summary>
    ''' Date and DateTime are the same type in VB, so this property returns the Date field without
    ''' any conversion.
    ''' </summary>
    Public Property dt_ImportDate() As DateTime
        Get
            Return m_dt_ImportDate
        End Get
        Set(ByVal Value As DateTime)
            m_dt_ImportDate = Value
        End Set
    End Property

    Public Property s_Object_ID() As String
        Get
            Return m_s_Object_ID
        End Get
        Set(ByVal Value As String)
            m_s_Object_ID = Value
        End Set
    End Property
    Public Property s_Contact_ID() As String
        Get
            Return m_s_Contact_ID
        End Get
        Set(ByVal Value As String)
            m_s_Contact_ID = Value
        End Set
    End Property
    Public Property s_EmployeeID() As String
        Get
            Return m_s_EmployeeID
        End Get
        Set(ByVal Value As String)
            m_s_EmployeeID = Value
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
    ''' Properties whose names begin with m_ sit beside fields beginning with m_m_; m_VAT the
    ''' property reads m_m_VAT the field, so mind the extra prefix when editing.
    ''' </summary>
    Public Property m_VAT() As Double
        Get
            Return m_m_VAT
        End Get
        Set(ByVal value As Double)
            m_m_VAT = value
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
    Public Property m_Discount() As Double
        Get
            Return m_m_Discount
        End Get
        Set(ByVal value As Double)
            m_m_Discount = value
        End Set
    End Property
    ''' <summary>
    ''' Stores whatever the caller assigns; no code here derives it from m_Discount or from the
    ''' detail lines.
    ''' </summary>
    Public Property m_TotalDiscount() As Decimal
        Get
            Return m_m_TotalDiscount
        End Get
        Set(ByVal value As Decimal)
            m_m_TotalDiscount = value
        End Set
    End Property
    ''' <summary>
    ''' Part of Equals, so two returns with totals of 100 and 100.00 compare equal, since Decimal
    ''' equality is by value and ignores trailing zeros.
    ''' </summary>
    Public Property m_ImportTotal() As Decimal
        Get
            Return m_m_ImportTotal
        End Get
        Set(ByVal value As Decimal)
            m_m_ImportTotal = value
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
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property
    Public Property s_InfoProduct() As String
        Get
            Return m_s_InfoProduct
        End Get
        Set(ByVal Value As String)
            m_s_InfoProduct = Value
        End Set
    End Property
    Public Property s_SymbolInvoice() As String
        Get
            Return m_s_SymbolInvoice
        End Get
        Set(ByVal Value As String)
            m_s_SymbolInvoice = Value
        End Set
    End Property
    Public Property s_Invoice() As String
        Get
            Return m_s_Invoice
        End Get
        Set(ByVal Value As String)
            m_s_Invoice = Value
        End Set
    End Property
    Public Property s_Word() As String
        Get
            Return m_s_Word
        End Get
        Set(ByVal Value As String)
            m_s_Word = Value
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
    ''' <summary>
    ''' Stored independently of the detail lines; nothing in this class recomputes it.
    ''' </summary>
    Public Property m_Cost() As Decimal
        Get
            Return m_m_Cost
        End Get
        Set(ByVal value As Decimal)
            m_m_Cost = value
        End Set
    End Property
    Public Property m_Exchange() As Decimal
        Get
            Return m_m_Exchange
        End Get
        Set(ByVal value As Decimal)
            m_m_Exchange = value
        End Set
    End Property
    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal Value As String)
            m_s_Name = Value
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
    Public Property s_Order_ID() As String
        Get
            Return m_s_Order_ID
        End Get
        Set(ByVal Value As String)
            m_s_Order_ID = Value
        End Set
    End Property
    Public Property dt_OrderDate() As DateTime
        Get
            Return m_dt_OrderDate
        End Get
        Set(ByVal Value As DateTime)
            m_dt_OrderDate = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter hands out the stored list itself, so items added through the returned reference
    ''' change this object's details; the setter swaps the reference, and a caller still holding the
    ''' old list no longer affects this object.
    ''' </summary>
    Public Property arrDetail() As IList(Of MPR_ImportDetailReturn)
        Get
            Return m_arrDetail
        End Get
        Set(ByVal value As IList(Of MPR_ImportDetailReturn))
            m_arrDetail = value
        End Set
    End Property
#End Region
    Public Property s_UserCreate() As String
        Get
            Return m_s_UserCreate
        End Get
        Set(ByVal Value As String)
            m_s_UserCreate = Value
        End Set
    End Property
    Public Property dt_Create() As DateTime
        Get
            Return m_dt_Create
        End Get
        Set(ByVal Value As DateTime)
            m_dt_Create = Value
        End Set
    End Property
    Public Property s_UserEdit() As String
        Get
            Return m_s_UserEdit
        End Get
        Set(ByVal Value As String)
            m_s_UserEdit = Value
        End Set
    End Property
    Public Property dt_LastUpdate() As DateTime
        Get
            Return m_dt_LastUpdate
        End Get
        Set(ByVal Value As DateTime)
            m_dt_LastUpdate = Value
        End Set
    End Property
    ''' <summary>
    ''' Equality rests on 14 header fields only: the two IDs, store, import date, object, employee,
    ''' import total, note, f_VAT, f_Discount, invoice symbol, invoice, exchange and OrderID;
    ''' details, payment, audit and the remaining fields are ignored, and the first mismatch returns
    ''' False.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        ' TryCast yields Nothing when obj is Nothing or any other type, and such a value
        ' compares unequal.
        Dim Temp As MLS_ImportReturns = TryCast(obj, MLS_ImportReturns)
        If Temp Is Nothing Then
            Return (False)
        End If

        ' VB's = on strings treats Nothing and "" as equal, so an ID set to Nothing still matches
        ' another left at its "" default.
        If (Not Me.s_ID = Temp.s_ID) Then
            Return (False)
        End If


        If (Not Me.s_Import_ID = Temp.s_Import_ID) Then
            Return (False)
        End If

        If (Not Me.s_Store_ID = Temp.s_Store_ID) Then
            Return (False)
        End If

        ' DateTime equality compares ticks, so 10:00:00.000 and 10:00:00.001 on the same day count
        ' as different imports.
        If (Not Me.dt_ImportDate = Temp.dt_ImportDate) Then
            Return (False)
        End If

        If (Not Me.s_Object_ID = Temp.s_Object_ID) Then
            Return (False)
        End If

        If (Not Me.s_EmployeeID = Temp.s_EmployeeID) Then
            Return (False)
        End If
        If (Not Me.m_ImportTotal = Temp.m_ImportTotal) Then
            Return (False)
        End If
        If (Not Me.s_Note = Temp.s_Note) Then
            Return (False)
        End If
        ' Doubles are compared exactly, so a rate reached as 0.1 + 0.2 does not equal one stored
        ' as 0.3 even though both print alike.
        If (Not Me.f_VAT = Temp.f_VAT) Then
            Return (False)
        End If
        If (Not Me.f_Discount = Temp.f_Discount) Then
            Return (False)
        End If
        If (Not Me.s_SymbolInvoice = Temp.s_SymbolInvoice) Then
            Return (False)
        End If
        If (Not Me.s_Invoice = Temp.s_Invoice) Then
            Return (False)
        End If


        If (Not Me.m_Exchange = Temp.m_Exchange) Then
            Return (False)
        End If
        ' OrderID is the order field compared here; s_Order_ID and dt_OrderDate can differ between
        ' two objects that still compare equal.
        If (Not Me.OrderID = Temp.OrderID) Then
            Return (False)
        End If

        Return (True)
    End Function
#Region "Thanh toán"
    Public Property Cash() As Double
        Get
            Return m_mCash
        End Get
        Set(ByVal value As Double)
            m_mCash = value
        End Set
    End Property
    Public Property CashPay() As Double
        Get
            Return m_CashPay
        End Get
        Set(ByVal value As Double)
            m_CashPay = value
        End Set
    End Property
    ''' <summary>
    ''' Currency codes are kept as free strings alongside the amounts; nothing here ties an amount
    ''' to its currency or converts between them.
    ''' </summary>
    Public Property CurrPayment() As String
        Get
            Return s_CurrPayment
        End Get
        Set(ByVal value As String)
            s_CurrPayment = value
        End Set
    End Property
    Public Property CurrTransfer() As String
        Get
            Return s_CurrTransfer
        End Get
        Set(ByVal value As String)
            s_CurrTransfer = value
        End Set
    End Property
    Public Property Transfer() As Double
        Get
            Return m_Transfer
        End Get
        Set(ByVal value As Double)
            m_Transfer = value
        End Set
    End Property
    Public Property Bank_ID() As String
        Get
            Return s_Bank_ID
        End Get
        Set(ByVal value As String)
            s_Bank_ID = value
        End Set
    End Property
    Public Property ScandCard() As Double
        Get
            Return m_ScandCard
        End Get
        Set(ByVal value As Double)
            m_ScandCard = value
        End Set
    End Property
    Public Property CardNumber() As String
        Get
            Return s_CardNumber
        End Get
        Set(ByVal value As String)
            s_CardNumber = value
        End Set
    End Property
    Public Property CardType() As String
        Get
            Return s_CardType
        End Get
        Set(ByVal value As String)
            s_CardType = value
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Mutable holder for one import: header fields, payment-mode flags, quote and purchase references,
''' and two separate live lists of MPR_ImportDetail, one for products and one for services. Equals
''' covers a different set of fields from the returns class above.
''' </summary>
Public Class MLs_Imports
#Region "Properties"
    Private m_s_ID As String = ""
    Private m_s_Import_ID As String = ""
    ''' <summary>
    ''' Here the item ID is a String, while MLS_ImportReturns keeps it as Int32, so copying between
    ''' the two classes needs a conversion.
    ''' </summary>
    Private m_i_Item_ID As String = ""
    Private m_dt_ImportDate As Date = Now
    Private m_s_Object_ID As String = ""
    Private m_s_EmployeeID As String = ""
    Private m_f_VAT As Double = 0.0
    Private m_m_VAT As Double = 0.0
    Private m_f_Discount As Double = 0.0
    Private m_m_Discount As Double = 0.0
    ''' <summary>
    ''' m_b_is_Cash and m_b_isCash further down are two distinct flags behind b_is_Cash and
    ''' b_isCash; only m_b_is_Cash is compared in Equals.
    ''' </summary>
    Private m_b_is_Cash As Boolean = False
    Private m_m_TotalDiscount As Decimal = New Decimal
    Private m_m_ImportTotal As Decimal = New Decimal
    Private m_s_Store_ID As String = ""
    Private m_s_Note As String = ""
    Private m_s_InfoProduct As String = ""
    Private m_s_SymbolInvoice As String = ""
    Private m_s_Invoice As String = ""
    Private m_s_Char As String = ""
    Private m_s_Word As String = ""
    Private m_i_IDSort As Decimal = New Decimal
    Private m_m_Cost As Decimal = New Decimal
    Private m_m_Exchange As Decimal = New Decimal
    Private m_s_Name As String = ""
    Private m_s_Purchase_ID As String = ""
    Private m_dt_Create As Date = Now
    Private m_dt_LastUpdate As Date = Now
    Private m_s_UserCreate As String = ""
    Private m_s_UserEdit As String = ""
    Private m_PaymentTermID As String = ""
    ''' <summary>
    ''' Starts empty, so products can be added without a null check; like arrService, the getter
    ''' returns this same list rather than a copy.
    ''' </summary>
    Private m_ArrProduct As IList(Of MPR_ImportDetail) = New List(Of MPR_ImportDetail)

    ''' <summary>
    ''' These payment-mode flags are independent Booleans; nothing in the class keeps them mutually
    ''' exclusive, so several can be True at once.
    ''' </summary>
    Private m_b_isDept As Boolean = False
    Private m_b_isCash As Boolean = False
    Private m_b_isCashAll As Boolean = False
    Private m_b_isCashPart As Boolean = False
    Private m_b_isCashPrepay As Boolean = False
    ''' <summary>
    ''' A Decimal here, whereas the returns class keeps its cash amount as a Double.
    ''' </summary>
    Private m_m_Cash As Decimal = 0
    Private m_s_Quote_IDold As String = ""
    Private m_s_Quote_ID As String = ""
    Private m_s_Quote_IDchar As String = ""
    Private m_s_PurchaseIDold As String = ""
    Private m_s_PurchaseIDchar As String = ""
    ''' <summary>
    ''' The f_Per and m_Per pair splits across Double and Decimal, like the VAT and discount pairs;
    ''' neither is set from the other and neither is compared in Equals.
    ''' </summary>
    Private m_f_Per As Double = 0.0
    Private m_m_Per As Decimal = 0
    Private m_s_NumberDownload As String = ""
    ''' <summary>
    ''' Kept apart from m_ArrProduct; the two lists share the MPR_ImportDetail type but are never
    ''' merged or compared by this class.
    ''' </summary>
    Private m_arrService As IList(Of MPR_ImportDetail) = New List(Of MPR_ImportDetail)
    ''' <summary>
    ''' Debt amounts are Double, start at zero and are only stored.
    ''' </summary>
    Private m_m_IncDebt As Double = 0
    Private m_m_OutDebt As Double = 0
    Private m_s_IDFromHQ As String = ""
    Private m_IsFromDeposit As Boolean = False
    ''' <summary>
    ''' Backs Machinhanh, as in the returns class; it is not compared in Equals.
    ''' </summary>
    Private _CN As Int32 = 0
    Public Property Machinhanh() As Int32
        Get
            Return Me._CN
        End Get
        Set(ByVal Value As Int32)
            Me._CN = Value
        End Set
    End Property
    Public Property IsFromDeposit() As Boolean
        Get
            Return m_IsFromDeposit
        End Get
        Set(ByVal value As Boolean)
            m_IsFromDeposit = value
        End Set
    End Property
    Public Property s_IDFromHQ() As String
        Get
            Return m_s_IDFromHQ
        End Get
        Set(ByVal value As String)
            m_s_IDFromHQ = value
        End Set
    End Property
    Public Property m_IncDebt() As Double
        Get
            Return m_m_IncDebt
        End Get
        Set(ByVal value As Double)
            m_m_IncDebt = value
        End Set
    End Property
    Public Property m_OutDebt() As Double
        Get
            Return m_m_OutDebt
        End Get
        Set(ByVal value As Double)
            m_m_OutDebt = value
        End Set
    End Property

    Public Property s_NumberDownload() As String
        Get
            Return m_s_NumberDownload
        End Get
        Set(ByVal Value As String)
            m_s_NumberDownload = Value
        End Set
    End Property
    Public Property b_is_Cash() As Boolean
        Get
            Return m_b_is_Cash
        End Get
        Set(ByVal Value As Boolean)
            m_b_is_Cash = Value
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
    Public Property s_Import_ID() As String
        Get
            Return m_s_Import_ID
        End Get
        Set(ByVal Value As String)
            m_s_Import_ID = Value
        End Set
    End Property
    Public Property i_Item_ID() As String
        Get
            Return m_i_Item_ID
        End Get
        Set(ByVal Value As String)
            m_i_Item_ID = Value
        End Set
    End Property
    Public Property dt_ImportDate() As DateTime
        Get
            Return m_dt_ImportDate
        End Get
        Set(ByVal Value As DateTime)
            m_dt_ImportDate = Value
        End Set
    End Property

    Public Property s_Object_ID() As String
        Get
            Return m_s_Object_ID
        End Get
        Set(ByVal Value As String)
            m_s_Object_ID = Value
        End Set
    End Property
    Public Property s_EmployeeID() As String
        Get
            Return m_s_EmployeeID
        End Get
        Set(ByVal Value As String)
            m_s_EmployeeID = Value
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
    Public Property m_VAT() As Double
        Get
            Return m_m_VAT
        End Get
        Set(ByVal value As Double)
            m_m_VAT = value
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
    Public Property m_Discount() As Double
        Get
            Return m_m_Discount
        End Get
        Set(ByVal value As Double)
            m_m_Discount = value
        End Set
    End Property
    Public Property m_TotalDiscount() As Decimal
        Get
            Return m_m_TotalDiscount
        End Get
        Set(ByVal value As Decimal)
            m_m_TotalDiscount = value
        End Set
    End Property
    Public Property m_ImportTotal() As Decimal
        Get
            Return m_m_ImportTotal
        End Get
        Set(ByVal value As Decimal)
            m_m_ImportTotal = value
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
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property
    Public Property s_InfoProduct() As String
        Get
            Return m_s_InfoProduct
        End Get
        Set(ByVal Value As String)
            m_s_InfoProduct = Value
        End Set
    End Property
    Public Property s_SymbolInvoice() As String
        Get
            Return m_s_SymbolInvoice
        End Get
        Set(ByVal Value As String)
            m_s_SymbolInvoice = Value
        End Set
    End Property
    Public Property s_Invoice() As String
        Get
            Return m_s_Invoice
        End Get
        Set(ByVal Value As String)
            m_s_Invoice = Value
        End Set
    End Property
    Public Property s_Char() As String
        Get
            Return m_s_Char
        End Get
        Set(ByVal Value As String)
            m_s_Char = Value
        End Set
    End Property
    Public Property s_Word() As String
        Get
            Return m_s_Word
        End Get
        Set(ByVal Value As String)
            m_s_Word = Value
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
    Public Property m_Cost() As Decimal
        Get
            Return m_m_Cost
        End Get
        Set(ByVal value As Decimal)
            m_m_Cost = value
        End Set
    End Property
    Public Property m_Exchange() As Decimal
        Get
            Return m_m_Exchange
        End Get
        Set(ByVal value As Decimal)
            m_m_Exchange = value
        End Set
    End Property
    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal Value As String)
            m_s_Name = Value
        End Set
    End Property
    Public Property s_Purchase_ID() As String
        Get
            Return m_s_Purchase_ID
        End Get
        Set(ByVal Value As String)
            m_s_Purchase_ID = Value
        End Set
    End Property

    Public Property dt_Create() As DateTime
        Get
            Return m_dt_Create
        End Get
        Set(ByVal Value As DateTime)
            m_dt_Create = Value
        End Set
    End Property
    Public Property dt_LastUpdate() As DateTime
        Get
            Return m_dt_LastUpdate
        End Get
        Set(ByVal Value As DateTime)
            m_dt_LastUpdate = Value
        End Set
    End Property
    Public Property s_UserCreate() As String
        Get
            Return m_s_UserCreate
        End Get
        Set(ByVal Value As String)
            m_s_UserCreate = Value
        End Set
    End Property
    Public Property s_UserEdit() As String
        Get
            Return m_s_UserEdit
        End Get
        Set(ByVal Value As String)
            m_s_UserEdit = Value
        End Set
    End Property
    Public Property b_isDept() As Boolean
        Get
            Return m_b_isDept
        End Get
        Set(ByVal Value As Boolean)
            m_b_isDept = Value
        End Set
    End Property
    Public Property b_isCash() As Boolean
        Get
            Return m_b_isCash
        End Get
        Set(ByVal Value As Boolean)
            m_b_isCash = Value
        End Set
    End Property
    Public Property b_isCashAll() As Boolean
        Get
            Return m_b_isCashAll
        End Get
        Set(ByVal Value As Boolean)
            m_b_isCashAll = Value
        End Set
    End Property
    Public Property b_isCashPart() As Boolean
        Get
            Return m_b_isCashPart
        End Get
        Set(ByVal Value As Boolean)
            m_b_isCashPart = Value
        End Set
    End Property

    Public Property b_isCashPrepay() As Boolean
        Get
            Return m_b_isCashPrepay
        End Get
        Set(ByVal Value As Boolean)
            m_b_isCashPrepay = Value
        End Set
    End Property
    Public Property m_Cash() As Decimal
        Get
            Return m_m_Cash
        End Get
        Set(ByVal Value As Decimal)
            m_m_Cash = Value
        End Set
    End Property
    Public Property s_Quote_IDold() As String
        Get
            Return m_s_Quote_IDold
        End Get
        Set(ByVal Value As String)
            m_s_Quote_IDold = Value
        End Set
    End Property
    Public Property s_Quote_ID() As String
        Get
            Return m_s_Quote_ID
        End Get
        Set(ByVal Value As String)
            m_s_Quote_ID = Value
        End Set
    End Property
    Public Property s_Quote_IDchar() As String
        Get
            Return m_s_Quote_IDchar
        End Get
        Set(ByVal Value As String)
            m_s_Quote_IDchar = Value
        End Set
    End Property
    Public Property s_PurchaseIDold() As String
        Get
            Return m_s_PurchaseIDold
        End Get
        Set(ByVal Value As String)
            m_s_PurchaseIDold = Value
        End Set
    End Property
    Public Property s_PurchaseIDchar() As String
        Get
            Return m_s_PurchaseIDchar
        End Get
        Set(ByVal Value As String)
            m_s_PurchaseIDchar = Value
        End Set
    End Property
    ''' <summary>
    ''' The property is named PaymentTermID_s while its field is m_PaymentTermID, so searching for
    ''' the field name alone misses callers.
    ''' </summary>
    Public Property PaymentTermID_s() As String
        Get
            Return m_PaymentTermID
        End Get
        Set(ByVal Value As String)
            m_PaymentTermID = Value
        End Set
    End Property
    Public Property ArrProduct() As IList(Of MPR_ImportDetail)
        Get
            Return m_ArrProduct
        End Get
        Set(ByVal value As IList(Of MPR_ImportDetail))
            m_ArrProduct = value
        End Set
    End Property
    ''' <summary>
    ''' Same sharing rule as ArrProduct: the getter exposes the stored list and the setter may
    ''' replace it, including with Nothing.
    ''' </summary>
    Public Property arrService() As IList(Of MPR_ImportDetail)
        Get
            Return m_arrService
        End Get
        Set(ByVal Value As IList(Of MPR_ImportDetail))
            m_arrService = Value
        End Set
    End Property
    Public Property f_Per() As Double
        Get
            Return m_f_Per
        End Get
        Set(ByVal Value As Double)
            m_f_Per = Value
        End Set
    End Property
    Public Property m_Per() As Decimal
        Get
            Return m_m_Per
        End Get
        Set(ByVal Value As Decimal)
            m_m_Per = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Equality rests on 20 fields, starting with the m_b_is_Cash flag, then the IDs, item, date,
    ''' object, employee, VAT, both discounts, total, product info, invoice, word, sort value, cost,
    ''' exchange, note, name and purchase ID; store, invoice symbol, the payment flags and both
    ''' lists are ignored.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        ' Same cast rule as the returns class: Nothing or another type compares unequal.
        Dim Temp As MLs_Imports = TryCast(obj, MLs_Imports)
        If Temp Is Nothing Then
            Return (False)
        End If
        ' Private fields of another instance of the same class are reachable in VB, so this reads
        ' Temp's flag directly; b_isCash is not compared at all.
        If (Not Me.m_b_is_Cash = Temp.m_b_is_Cash) Then
            Return (False)
        End If
        If (Not Me.s_ID = Temp.s_ID) Then
            Return (False)
        End If


        If (Not Me.s_Import_ID = Temp.s_Import_ID) Then
            Return (False)
        End If
        ' i_Item_ID is a String here, so VB's string = applies: Nothing equals "", and "07"
        ' differs from "7".
        If (Not Me.i_Item_ID = Temp.i_Item_ID) Then
            Return (False)
        End If
        If (Not Me.dt_ImportDate = Temp.dt_ImportDate) Then
            Return (False)
        End If
        If (Not Me.s_Object_ID = Temp.s_Object_ID) Then
            Return (False)
        End If
        If (Not Me.s_EmployeeID = Temp.s_EmployeeID) Then
            Return (False)
        End If
        ' Reads the field behind f_VAT directly, so it gives the same result as comparing the
        ' property, with exact Double equality.
        If (Not Me.m_f_VAT = Temp.m_f_VAT) Then
            Return (False)
        End If
        If (Not Me.f_Discount = Temp.f_Discount) Then
            Return (False)
        End If
        ' Unlike the returns class, this Equals also compares the discount amount, so two imports
        ' with the same f_Discount but different m_Discount are unequal.
        If (Not Me.m_Discount = Temp.m_Discount) Then
            Return (False)
        End If
        If (Not Me.m_ImportTotal = Temp.m_ImportTotal) Then
            Return (False)
        End If
        If (Not Me.s_InfoProduct = Temp.s_InfoProduct) Then
            Return (False)
        End If

        If (Not Me.s_Invoice = Temp.s_Invoice) Then
            Return (False)
        End If
        If (Not Me.s_Word = Temp.s_Word) Then
            Return (False)
        End If
        ' Decimal comparison by value, so sort values of 2 and 2.0 are equal.
        If (Not Me.i_IDSort = Temp.i_IDSort) Then
            Return (False)
        End If
        If (Not Me.m_Cost = Temp.m_Cost) Then
            Return (False)
        End If
        If (Not Me.m_Exchange = Temp.m_Exchange) Then
            Return (False)
        End If
        If (Not Me.s_Note = Temp.s_Note) Then
            Return (False)
        End If
        If (Not Me.s_Name = Temp.s_Name) Then
            Return (False)
        End If
        ' s_Purchase_ID is the last check; the older and char variants of the purchase and quote
        ' IDs are not compared.
        If (Not Me.s_Purchase_ID = Temp.s_Purchase_ID) Then
            Return (False)
        End If
        Return (True)
    End Function
End Class
