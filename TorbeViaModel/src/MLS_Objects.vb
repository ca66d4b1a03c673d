' Holds one party record that can be flagged as customer, supplier or both. It carries contact
' details, group and price-level links, opening and current amounts, prepayments, credit terms,
' discount rates, audit and send-state fields, a photo, and lists of discounts and contacts. Each
' property is a direct get/set pair over one private field, and the class computes and checks
' nothing. Balances such as m_CurIncome are therefore only as current as whoever last assigned
' them. Most fields start empty, zero, False or at construction time, with the exceptions noted on
' the fields below.
Imports System
Imports System.Collections.Generic

''' <summary>
''' No constructor is declared, so New MLS_Objects() applies the initializers below. That is where
''' the customer and supplier defaults, the True valid flag and the 1900 birth date come from.
''' </summary>
Public Class MLS_Objects
    Private m_s_ID As String = ""
    Private m_s_Object_ID As String = ""
    Private m_s_Name As String = ""
    Private m_s_Address As String = ""
    Private m_s_Address1 As String = ""
    Private m_s_District_ID As String = ""
    Private m_s_Phone1 As String = ""
    Private m_s_Phone2 As String = ""
    Private m_s_Fax As String = ""
    Private m_s_Email As String = ""
    Private m_s_Website As String = ""
    Private m_s_TaxNo As String = ""
    Private m_s_ObjectGroup_ID As String = ""
    Private m_s_Employee_ID As String = ""
    ''' <summary>
    ''' A new instance is a customer and not a supplier. A caller building a supplier-only record
    ''' must set b_Supplier True and also b_Customer False, otherwise the record ends up flagged as
    ''' both.
    ''' </summary>
    Private m_b_Customer As Boolean = True
    Private m_b_Supplier As Boolean = False
    ''' <summary>
    ''' Opening and current amounts for both directions are four independent fields. Nothing here
    ''' keeps m_CurIncome in step with m_FirstIncome or with any other record.
    ''' </summary>
    Private m_m_FirstIncome As Decimal = 0
    Private m_m_FirstOutcome As Decimal = 0
    Private m_m_CurIncome As Decimal = 0
    Private m_m_CurOutcome As Decimal = 0
    ''' <summary>
    ''' Customer and supplier prepayments are stored separately and are never netted against each
    ''' other or against the current amounts.
    ''' </summary>
    Private m_m_PrepayCus As Decimal = 0
    Private m_m_PrepaySup As Decimal = 0
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' Starts True, so a record counts as valid until a caller sets b_valid to False.
    ''' </summary>
    Private m_b_valid As Boolean = True
    Private m_s_Currency As String = ""
    ''' <summary>
    ''' The Integer i_Payment and the string s_PaymentTerm are stored independently, and neither is
    ''' derived from the other.
    ''' </summary>
    Private m_i_Payment As Integer = 0
    Private m_s_PaymentTerm As String = ""
    ''' <summary>
    ''' Defaults to 0, and no property compares it with m_CurIncome or any other balance; enforcing
    ''' the limit is up to the callers.
    ''' </summary>
    Private m_m_DebtLimit As Decimal = 0
    ''' <summary>
    ''' Discount rates are Double while money fields are Decimal, so mixing them in arithmetic
    ''' changes the type. For example, a Decimal 100 times a Double 0.1 gives a Double.
    ''' </summary>
    Private m_f_Discount As Double = 0
    Private m_s_PriceLevel_ID As String = ""
    Private m_s_UserCreate As String = ""
    Private m_dt_Create As Date = Now
    Private m_s_UserEdit As String = ""
    Private m_dt_LastUpdate As Date = Now
    Private m_b_isSend As Boolean = False
    ''' <summary>
    ''' Set to the construction time even though b_isSend starts False, so this date alone does not
    ''' show whether a send happened.
    ''' </summary>
    Private m_dt_DateSend As Date = Now
    ''' <summary>
    ''' Has no initializer, so Photos returns Nothing until assigned, unlike the two lists below.
    ''' </summary>
    Private m_Photos As MPR_PhotoObject
    ''' <summary>
    ''' Each list is created empty per instance, so the getters return a usable list unless a caller
    ''' has assigned Nothing.
    ''' </summary>
    Private m_arrDiscount As IList(Of MPR_Object_Discount) = New List(Of MPR_Object_Discount)
    Private m_arrContact As IList(Of MLS_Contacts) = New List(Of MLS_Contacts)
    Private m_f_DiscountProduct As Double = 0
    ''' <summary>
    ''' An unset birth date reads as 1 January 1900 rather than Date's default value, so a check
    ''' against Nothing or Date.MinValue will not detect it.
    ''' </summary>
    Private m_DOB As Date = CDate("1900-1-1")

    Private _Mathe As String = ""
    Private _BeginCommision As Double = 0
    ''' <summary>
    ''' Both deposit amounts are Double, unlike the Decimal balances above, and are stored without
    ''' any link to them.
    ''' </summary>
    Private _Instock_Deposit_Outcome As Double = 0
    Private _Instock_Deposit_Income As Double = 0
#Region "API EIP"
    ''' <summary>
    ''' These three strings start empty; their properties are declared outside the region, further
    ''' down the class.
    ''' </summary>
    Private _CCCD As String = ""
    Private _Company As String = ""
    Private _NameEng As String = ""
#End Region

    Public Property BeginCommision() As Double
        Get
            Return _BeginCommision
        End Get
        Set(ByVal Value As Double)
            _BeginCommision = Value
        End Set
    End Property

    Public Property Mathe() As String
        Get
            Return _Mathe
        End Get
        Set(ByVal Value As String)
            _Mathe = Value
        End Set
    End Property
    Public Property DOB() As Date
        Get
            Return m_DOB
        End Get
        Set(ByVal Value As Date)
            m_DOB = Value
        End Set
    End Property
    Public Property b_isSend() As Boolean
        Get
            Return m_b_isSend
        End Get
        Set(ByVal Value As Boolean)
            m_b_isSend = Value
        End Set
    End Property
    Public Property dt_DateSend() As Date
        Get
            Return m_dt_DateSend
        End Get
        Set(ByVal Value As Date)
            m_dt_DateSend = Value
        End Set
    End Property
    Public Property f_DiscountProduct() As Double
        Get
            Return m_f_DiscountProduct
        End Get
        Set(ByVal Value As Double)
            m_f_DiscountProduct = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored list, not a copy, so changes made through the result show up in this
    ''' object. The setter swaps in a whole new list.
    ''' </summary>
    Public Property arrContact() As IList(Of MLS_Contacts)
        Get
            Return m_arrContact
        End Get

        Set(ByVal value As IList(Of MLS_Contacts))
            m_arrContact = value
        End Set
    End Property
    Public Property arrDiscount() As IList(Of MPR_Object_Discount)
        Get
            Return m_arrDiscount
        End Get

        Set(ByVal value As IList(Of MPR_Object_Discount))
            m_arrDiscount = value
        End Set
    End Property
    ''' <summary>
    ''' Can return Nothing, because m_Photos has no default, so check for Nothing before using its
    ''' members.
    ''' </summary>
    Public Property Photos() As MPR_PhotoObject
        Get
            Return m_Photos
        End Get
        Set(ByVal Value As MPR_PhotoObject)
            m_Photos = Value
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
    Public Property s_Object_ID() As String
        Get
            Return m_s_Object_ID
        End Get
        Set(ByVal Value As String)
            m_s_Object_ID = Value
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
    Public Property s_Address() As String
        Get
            Return m_s_Address
        End Get
        Set(ByVal Value As String)
            m_s_Address = Value
        End Set
    End Property
    Public Property s_Address1() As String
        Get
            Return m_s_Address1
        End Get
        Set(ByVal Value As String)
            m_s_Address1 = Value
        End Set
    End Property
    Public Property s_District_ID() As String
        Get
            Return m_s_District_ID
        End Get
        Set(ByVal Value As String)
            m_s_District_ID = Value
        End Set
    End Property
    Public Property s_Phone1() As String
        Get
            Return m_s_Phone1
        End Get
        Set(ByVal Value As String)
            m_s_Phone1 = Value
        End Set
    End Property
    Public Property s_Phone2() As String
        Get
            Return m_s_Phone2
        End Get
        Set(ByVal Value As String)
            m_s_Phone2 = Value
        End Set
    End Property
    Public Property s_Fax() As String
        Get
            Return m_s_Fax
        End Get
        Set(ByVal Value As String)
            m_s_Fax = Value
        End Set
    End Property
    Public Property s_Email() As String
        Get
            Return m_s_Email
        End Get
        Set(ByVal Value As String)
            m_s_Email = Value
        End Set
    End Property
    Public Property s_Website() As String
        Get
            Return m_s_Website
        End Get
        Set(ByVal Value As String)
            m_s_Website = Value
        End Set
    End Property
    Public Property s_TaxNo() As String
        Get
            Return m_s_TaxNo
        End Get
        Set(ByVal Value As String)
            m_s_TaxNo = Value
        End Set
    End Property
    Public Property s_ObjectGroup_ID() As String
        Get
            Return m_s_ObjectGroup_ID
        End Get
        Set(ByVal Value As String)
            m_s_ObjectGroup_ID = Value
        End Set
    End Property
    Public Property s_Employee_ID() As String
        Get
            Return m_s_Employee_ID
        End Get
        Set(ByVal Value As String)
            m_s_Employee_ID = Value
        End Set
    End Property
    Public Property b_Customer() As Boolean
        Get
            Return m_b_Customer
        End Get
        Set(ByVal Value As Boolean)
            m_b_Customer = Value
        End Set
    End Property
    Public Property b_Supplier() As Boolean
        Get
            Return m_b_Supplier
        End Get
        Set(ByVal Value As Boolean)
            m_b_Supplier = Value
        End Set
    End Property
    Public Property m_FirstIncome() As Decimal
        Get
            Return m_m_FirstIncome
        End Get
        Set(ByVal Value As Decimal)
            m_m_FirstIncome = Value
        End Set
    End Property
    Public Property m_FirstOutcome() As Decimal
        Get
            Return m_m_FirstOutcome
        End Get
        Set(ByVal Value As Decimal)
            m_m_FirstOutcome = Value
        End Set
    End Property
    Public Property m_CurIncome() As Decimal
        Get
            Return m_m_CurIncome
        End Get
        Set(ByVal Value As Decimal)
            m_m_CurIncome = Value
        End Set
    End Property
    Public Property m_CurOutcome() As Decimal
        Get
            Return m_m_CurOutcome
        End Get
        Set(ByVal Value As Decimal)
            m_m_CurOutcome = Value
        End Set
    End Property
    Public Property m_PrepayCus() As Decimal
        Get
            Return m_m_PrepayCus
        End Get
        Set(ByVal Value As Decimal)
            m_m_PrepayCus = Value
        End Set
    End Property
    Public Property Instock_Deposit_Outcome() As Double
        Get
            Return _Instock_Deposit_Outcome
        End Get
        Set(ByVal Value As Double)
            _Instock_Deposit_Outcome = Value
        End Set
    End Property
    Public Property Instock_Deposit_Income() As Double
        Get
            Return _Instock_Deposit_Income
        End Get
        Set(ByVal Value As Double)
            _Instock_Deposit_Income = Value
        End Set
    End Property
    Public Property m_PrepaySup() As Decimal
        Get
            Return m_m_PrepaySup
        End Get
        Set(ByVal Value As Decimal)
            m_m_PrepaySup = Value
        End Set
    End Property

    Public Property CCCD() As String
        Get
            Return _CCCD
        End Get
        Set(ByVal Value As String)
            _CCCD = Value
        End Set
    End Property
    Public Property Company() As String
        Get
            Return _Company
        End Get
        Set(ByVal Value As String)
            _Company = Value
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
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal Value As Decimal)
            m_i_Ordinal = Value
        End Set
    End Property

    Public Property b_valid() As Boolean
        Get
            Return m_b_valid
        End Get

        Set(ByVal value As Boolean)
            m_b_valid = value
        End Set
    End Property
    Public Property s_Currency() As String
        Get
            Return m_s_Currency
        End Get
        Set(ByVal Value As String)
            m_s_Currency = Value
        End Set
    End Property
    Public Property i_Payment() As Integer
        Get
            Return m_i_Payment
        End Get
        Set(ByVal Value As Integer)
            m_i_Payment = Value
        End Set
    End Property
    Public Property s_PaymentTerm() As String
        Get
            Return m_s_PaymentTerm
        End Get
        Set(ByVal Value As String)
            m_s_PaymentTerm = Value
        End Set
    End Property
    ''' <summary>
    ''' Stores the limit only; nothing in this class refuses a balance above it.
    ''' </summary>
    Public Property m_DebtLimit() As Decimal
        Get
            Return m_m_DebtLimit
        End Get
        Set(ByVal Value As Decimal)
            m_m_DebtLimit = Value
        End Set
    End Property
    ''' <summary>
    ''' f_Discount and f_DiscountProduct are separate Double fields, and setting one never changes
    ''' the other.
    ''' </summary>
    Public Property f_Discount() As Double
        Get
            Return m_f_Discount
        End Get
        Set(ByVal Value As Double)
            m_f_Discount = Value
        End Set
    End Property
    Public Property s_PriceLevel_ID() As String
        Get
            Return m_s_PriceLevel_ID
        End Get
        Set(ByVal Value As String)
            m_s_PriceLevel_ID = Value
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
    ''' <summary>
    ''' No setter in this class refreshes dt_LastUpdate or s_UserEdit, so callers that change a
    ''' record must update the audit fields themselves.
    ''' </summary>
    Public Property dt_Create() As Date
        Get
            Return m_dt_Create
        End Get
        Set(ByVal Value As Date)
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
    ''' <summary>
    ''' Holds whatever was last assigned, or the construction time if nothing was.
    ''' </summary>
    Public Property dt_LastUpdate() As Date
        Get
            Return m_dt_LastUpdate
        End Get
        Set(ByVal Value As Date)
            m_dt_LastUpdate = Value
        End Set
    End Property

    ''' <summary>
    ''' Backed by _NameEng in the API EIP region; it starts empty and is stored apart from s_Name.
    ''' </summary>
    Public Property NameEng() As String
        Get
            Return _NameEng
        End Get
        Set(ByVal Value As String)
            _NameEng = Value
        End Set
    End Property

End Class
