' Holds one record's values in private fields, each exposed through a property: identifiers, a
' date, an object and an item, amounts such as total, discount, prepayments and bank money, cash
' flags, audit fields and two child lists. Every property reads or writes a single field with no
' checks or calculations. Any rule linking the amounts, such as how a discount relates to the
' total, has to be kept by the code that fills and reads the object. Defaults are set only when an
' instance is built: strings are empty, numbers zero, flags False, the lists empty and the dates
' set to the moment of construction.
Imports System
Imports System.Collections.Generic


''' <summary>
''' No constructor is declared, so New MLS_Income() takes every default from the field initializers
''' below, and nothing in the class resets them later.
''' </summary>
Public Class MLS_Income
    Private m_s_ID As String = ""
    Private m_s_NumberID As String = ""
    ''' <summary>
    ''' Now is read separately for each instance and for each of the three date fields. A fresh
    ''' object therefore carries its construction time, and dt_DayMonth, dt_Create and dt_Edit need
    ''' not be exactly equal.
    ''' </summary>
    Private m_dt_DayMonth As Date = Now
    Private m_s_Object_ID As String = ""
    ''' <summary>
    ''' Despite the i_ prefix this field is a String, so an unset item reads as an empty string, not
    ''' zero.
    ''' </summary>
    Private m_i_Item_ID As String = ""
    Private m_m_Total As Decimal = 0
    Private m_m_Discount As Decimal = 0
    ''' <summary>
    ''' Stored as Double even though the m_OldPrepay property exposes it as Decimal; see that
    ''' property for the conversion on each get and set.
    ''' </summary>
    Private m_m_OldPrepay As Double = 0
    Private m_s_PaymentReason As String = ""
    Private m_i_PaymentDebt As Integer = 0
    Private m_s_Bank_ID As String = ""
    Private m_m_BankMoney As Double = 0
    Private m_m_OldBankMoney As Double = 0
    Private m_b_isCash As Boolean = False
    Private m_s_Note As String = ""
    ''' <summary>
    ''' The i_ prefix notwithstanding, this is a Decimal, so a sort value such as 2.5 keeps its
    ''' fraction.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    Private m_s_Word As String = ""
    Private m_s_Payer As String = ""
    Private m_s_ConfirmConsignID As String = ""
    Private m_s_Creator As String = ""
    Private m_s_Editor As String = ""
    Private m_dt_Create As Date = Now
    Private m_dt_Edit As Date = Now
    ''' <summary>
    ''' Independent of m_b_isCash; the class never derives one flag from the other, so callers must
    ''' set each one themselves.
    ''' </summary>
    Private m_b_isCashFromOrder As Boolean = False ' nếu mà 1 thì bằng tiền mặt
    Private m_s_IDDebt As String = ""
    Private m_m_PrepayNext As Decimal = 0
    Private m_s_NumberIDDebt As String = ""
    Private m_m_OldPrepayNext As Double = 0
    Private m_s_Order_ID As String = ""
    Private m_s_Order_IDchar As String = ""
    ''' <summary>
    ''' Both lists are created empty for each instance, so their getters never return Nothing unless
    ''' a caller assigns Nothing through the setter.
    ''' </summary>
    Private m_arrNumberIncome As IList(Of MPR_NumberIncome) = New List(Of MPR_NumberIncome)
    Private m_arrIncomePaymentType As IList(Of MPR_IncomePaymentType) = New List(Of MPR_IncomePaymentType)
    Private m_i_GroupItem_ID As String = ""
    Private m_s_TransCurr As String = ""
    Private m_m_Diff As Decimal = 0
    Private m_CardType As String = ""
    Private m_CardNumber As String = ""
    Private m_PerCard As Double = 0

    Private m_s_EmployeeID As String = ""
    ''' <summary>
    ''' Integer counterpart of m_s_PaymentReason; the two are stored separately, and setting one
    ''' leaves the other unchanged.
    ''' </summary>
    Private m_PaymentReason As Integer = 0
    Private _IsDuyet As Boolean = False
    Private _CN As Integer = 0

    Public Property s_EmployeeID() As String
        Get
            Return m_s_EmployeeID
        End Get
        Set(ByVal Value As String)
            m_s_EmployeeID = Value
        End Set
    End Property

    Public Property s_CardType() As String
        Get
            Return m_CardType
        End Get
        Set(ByVal Value As String)
            m_CardType = Value
        End Set
    End Property

    Public Property s_CardNumber() As String
        Get
            Return m_CardNumber
        End Get
        Set(ByVal Value As String)
            m_CardNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a Double exactly as given; no range is enforced, so negative values or values
    ''' above 100 are kept as they are.
    ''' </summary>
    Public Property f_PerCard() As Double
        Get
            Return m_PerCard
        End Get
        Set(ByVal Value As Double)
            m_PerCard = Value
        End Set
    End Property

    Public Property s_TransCurr() As String
        Get
            Return m_s_TransCurr
        End Get
        Set(ByVal Value As String)
            m_s_TransCurr = Value
        End Set
    End Property
    Public Property m_Diff() As Decimal
        Get
            Return m_m_Diff
        End Get
        Set(ByVal Value As Decimal)
            m_m_Diff = Value
        End Set
    End Property

    Public Property i_GroupItem_ID() As String
        Get
            Return m_i_GroupItem_ID
        End Get
        Set(ByVal Value As String)
            m_i_GroupItem_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored list itself, not a copy, so an Add or Remove on the result changes this
    ''' object. The setter replaces the whole list and also accepts Nothing.
    ''' </summary>
    Public Property arrIncomePaymentType() As IList(Of MPR_IncomePaymentType)
        Get
            Return m_arrIncomePaymentType
        End Get
        Set(ByVal Value As IList(Of MPR_IncomePaymentType))
            m_arrIncomePaymentType = Value
        End Set
    End Property
    ''' <summary>
    ''' Shares its list the same way as arrIncomePaymentType, so a caller holding the returned
    ''' reference sees every later change.
    ''' </summary>
    Public Property arrNumberIncome() As IList(Of MPR_NumberIncome)
        Get
            Return m_arrNumberIncome
        End Get
        Set(ByVal Value As IList(Of MPR_NumberIncome))
            m_arrNumberIncome = Value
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
    Public Property dt_DayMonth() As Date
        Get
            Return m_dt_DayMonth
        End Get
        Set(ByVal Value As Date)
            m_dt_DayMonth = Value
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
    Public Property i_Item_ID() As String
        Get
            Return m_i_Item_ID
        End Get
        Set(ByVal Value As String)
            m_i_Item_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the Integer field m_PaymentReason, not the string behind s_PaymentReason,
    ''' so the two properties can hold unrelated values.
    ''' </summary>
    Public Property i_PaymentReason() As Integer
        Get
            Return m_PaymentReason
        End Get
        Set(ByVal value As Integer)
            m_PaymentReason = value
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
    Public Property m_Discount() As Decimal
        Get
            Return m_m_Discount
        End Get
        Set(ByVal Value As Decimal)
            m_m_Discount = Value
        End Set
    End Property
    ''' <summary>
    ''' Links a Double field to a Decimal property: the getter converts Double to Decimal and the
    ''' setter converts Decimal to Double. An amount such as 1500.25 round-trips unchanged. A value
    ''' with more digits than a Double holds, such as 12345678901234567.89, reads back rounded.
    ''' </summary>
    Public Property m_OldPrepay() As Decimal
        Get
            Return m_m_OldPrepay
        End Get
        Set(ByVal Value As Decimal)
            m_m_OldPrepay = Value
        End Set
    End Property
    Public Property s_PaymentReason() As String
        Get
            Return m_s_PaymentReason
        End Get
        Set(ByVal Value As String)
            m_s_PaymentReason = Value
        End Set
    End Property
    Public Property i_PaymentDebt() As Integer
        Get
            Return m_i_PaymentDebt
        End Get
        Set(ByVal Value As Integer)
            m_i_PaymentDebt = Value
        End Set
    End Property
    Public Property s_Bank_ID() As String
        Get
            Return m_s_Bank_ID
        End Get
        Set(ByVal Value As String)
            m_s_Bank_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Double on both the field and the property, so no conversion happens here, unlike
    ''' m_OldPrepay.
    ''' </summary>
    Public Property m_BankMoney() As Double
        Get
            Return m_m_BankMoney
        End Get
        Set(ByVal Value As Double)
            m_m_BankMoney = Value
        End Set
    End Property
    Public Property m_OldBankMoney() As Double
        Get
            Return m_m_OldBankMoney
        End Get
        Set(ByVal Value As Double)
            m_m_OldBankMoney = Value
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
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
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
    Public Property s_Word() As String
        Get
            Return m_s_Word
        End Get
        Set(ByVal Value As String)
            m_s_Word = Value
        End Set
    End Property
    Public Property s_Payer() As String
        Get
            Return m_s_Payer
        End Get
        Set(ByVal Value As String)
            m_s_Payer = Value
        End Set
    End Property
    Public Property s_ConfirmConsignID() As String
        Get
            Return m_s_ConfirmConsignID
        End Get
        Set(ByVal Value As String)
            m_s_ConfirmConsignID = Value
        End Set
    End Property
    Public Property s_Creator() As String
        Get
            Return m_s_Creator
        End Get
        Set(ByVal Value As String)
            m_s_Creator = Value
        End Set
    End Property
    Public Property s_Editor() As String
        Get
            Return m_s_Editor
        End Get
        Set(ByVal Value As String)
            m_s_Editor = Value
        End Set
    End Property
    Public Property dt_Create() As Date
        Get
            Return m_dt_Create
        End Get
        Set(ByVal Value As Date)
            m_dt_Create = Value
        End Set
    End Property
    Public Property dt_Edit() As Date
        Get
            Return m_dt_Edit
        End Get
        Set(ByVal Value As Date)
            m_dt_Edit = Value
        End Set
    End Property
    Public Property b_isCashFromOrder() As Boolean
        Get
            Return m_b_isCashFromOrder
        End Get
        Set(ByVal Value As Boolean)
            m_b_isCashFromOrder = Value
        End Set
    End Property
    Public Property s_IDDebt() As String
        Get
            Return m_s_IDDebt
        End Get
        Set(ByVal Value As String)
            m_s_IDDebt = Value
        End Set
    End Property
    Public Property s_NumberIDDebt() As String
        Get
            Return m_s_NumberIDDebt
        End Get
        Set(ByVal Value As String)
            m_s_NumberIDDebt = Value
        End Set
    End Property
    ''' <summary>
    ''' m_PrepayNext is Decimal throughout, while m_OldPrepayNext is Double throughout. Copying one
    ''' into the other goes through an implicit conversion with the rounding described at
    ''' m_OldPrepay.
    ''' </summary>
    Public Property m_PrepayNext() As Decimal
        Get
            Return m_m_PrepayNext
        End Get
        Set(ByVal Value As Decimal)
            m_m_PrepayNext = Value
        End Set
    End Property
    Public Property m_OldPrepayNext() As Double
        Get
            Return m_m_OldPrepayNext
        End Get
        Set(ByVal Value As Double)
            m_m_OldPrepayNext = Value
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
    Public Property s_Order_IDchar() As String
        Get
            Return m_s_Order_IDchar
        End Get
        Set(ByVal Value As String)
            m_s_Order_IDchar = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and only changes when a caller sets it.
    ''' </summary>
    Public Property IsDuyet As Boolean
        Get
            Return _IsDuyet
        End Get
        Set(ByVal Value As Boolean)
            _IsDuyet = Value
        End Set
    End Property


    ''' <summary>
    ''' Machinhanh reads and writes _CN, so the property and field names differ and both need
    ''' searching when tracing it. Defaults to 0.
    ''' </summary>
    Public Property Machinhanh As Integer
        Get
            Return _CN
        End Get
        Set(ByVal Value As Integer)
            _CN = Value
        End Set
    End Property
    ''' <summary>
    ''' Declared beside its property rather than with the other fields, but it is still initialised
    ''' to an empty string for each new instance.
    ''' </summary>
    Private _Total_ID As String = ""
    Public Property Total_ID As String
        Get
            Return _Total_ID
        End Get
        Set(ByVal Value As String)
            _Total_ID = Value
        End Set
    End Property
End Class
