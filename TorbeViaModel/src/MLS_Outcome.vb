''' <summary>
''' Holds one outgoing-payment record: amounts, discount, prepayment and bank-money figures, card
''' details, import and debt links, audit fields and two child collections, exposed through get/set
''' properties. The constructor gives every member a definite starting value: empty strings, zero
''' numbers, False flags, the current time for dates and empty lists. The only behaviour is Equals,
''' which treats two records as equal when a fixed set of sixteen properties match. Records that
''' differ only in dates, card data, approval flags or collections therefore still compare equal.
''' </summary>
Public Class MLS_Outcome
    Private m_s_ID, m_s_NumberID As String
    Private m_dt_DayMonth As DateTime
    Private m_s_Object_ID, m_i_Item_ID As String
    Private m_m_Total, m_m_Discount As Decimal
    ''' <summary>
    ''' m_m_OldPrepay is a Double, but its property m_OldPrepay is Decimal, so every get converts
    ''' Double to Decimal and every set converts back.
    ''' </summary>
    Private m_m_OldPrepay As Double
    Private m_s_Bank_ID As String
    Private m_s_PaymentReason As String
    Private m_i_PaymentDebt As Integer
    ''' <summary>
    ''' The bank-money figures are Double, unlike the Decimal totals, so Equals compares m_BankMoney
    ''' with exact floating-point equality.
    ''' </summary>
    Private m_m_BankMoney, m_m_OldBankMoney As Double
    Private m_b_isCash As Boolean
    Private m_s_Note As String
    Private m_i_IDSort As Decimal
    Private m_s_Word, m_s_Payer, m_s_ConfirmConsignID As String
    Private m_s_Creator, m_s_Editor As String
    Private m_dt_Create, m_dt_Edit As DateTime
    Private m_b_isCashFromImport As Boolean
    Private m_s_IDDebt As String
    Private m_m_PrepayNext As Decimal
    ''' <summary>
    ''' m_m_OldPrepayNext is Double while m_m_PrepayNext is Decimal, so the old and current
    ''' next-prepay values use different numeric types. Unlike m_m_OldPrepay, this one stays Double
    ''' through its property.
    ''' </summary>
    Private m_m_OldPrepayNext As Double
    Private m_s_Import_ID, m_s_Import_IDchar As String
    ''' <summary>
    ''' Both collections start empty in the constructor. Their setters replace the reference and
    ''' accept Nothing, after which reads return Nothing.
    ''' </summary>
    Private m_arrNumberOutcome As IList(Of MPR_NumberOutcome)
    Private m_arrOutcomePaymentType As IList(Of MPR_OutcomePaymentType)
    Private m_i_GroupItem_ID, m_s_TransCurr As String
    Private m_m_Diff As Decimal
    Private m_CardType, m_CardNumber As String
    ''' <summary>
    ''' No range is enforced on m_PerCard, so any value the caller sets, negative included, is kept.
    ''' </summary>
    Private m_PerCard As Double
    Private m_s_EmployeeID As String
    ''' <summary>
    ''' m_PaymentReason (Integer, exposed as i_PaymentReason) and m_s_PaymentReason (String, exposed
    ''' as s_PaymentReason) are independent fields. Setting one never updates the other, and neither
    ''' takes part in Equals.
    ''' </summary>
    Private m_PaymentReason As Integer
    Private _IsDuyet As Boolean
    Private _CN As Integer
#Region "Constructor"
    Sub New()
        m_s_ID = ""
        m_s_NumberID = ""
        ' Now is read again for each date field, so dt_DayMonth, dt_Create and dt_Edit may differ
        ' slightly. Callers that need a specific record date must set it.
        m_dt_DayMonth = Now
        m_s_Object_ID = ""
        m_i_Item_ID = ""
        m_m_Total = 0
        m_s_Bank_ID = ""
        m_m_OldPrepay = 0
        m_s_PaymentReason = ""
        m_i_PaymentDebt = 0
        m_m_Discount = 0
        m_m_BankMoney = 0
        m_m_OldBankMoney = 0
        m_b_isCash = False
        m_s_Note = ""
        m_i_IDSort = 0
        m_s_Word = ""
        m_s_Payer = ""
        m_s_ConfirmConsignID = ""
        m_s_Creator = ""
        m_s_Editor = ""
        m_dt_Create = Now
        m_dt_Edit = Now
        m_b_isCashFromImport = False
        Me.m_s_IDDebt = ""
        Me.m_m_PrepayNext = 0
        Me.m_m_OldPrepayNext = 0
        Me.m_s_Import_ID = ""
        Me.m_s_Import_IDchar = ""
        Me.m_arrNumberOutcome = New List(Of MPR_NumberOutcome)
        Me.m_arrOutcomePaymentType = New List(Of Model.MPR_OutcomePaymentType)
        Me.m_i_GroupItem_ID = ""
        Me.m_s_TransCurr = ""
        Me.m_m_Diff = 0
        Me.m_CardType = ""
        Me.m_CardNumber = ""
        Me.m_PerCard = 0
        Me.m_s_EmployeeID = ""
        Me.m_PaymentReason = 0
        _IsDuyet = False
        _CN = 0
    End Sub
#End Region

    Public Property Machinhanh() As Integer
        Get
            Return _CN
        End Get
        Set(ByVal Value As Integer)
            _CN = Value
        End Set
    End Property
    Public Property IsDuyet() As Boolean
        Get
            Return _IsDuyet
        End Get
        Set(ByVal Value As Boolean)
            _IsDuyet = Value
        End Set
    End Property
    Public Property i_PaymentReason() As Integer
        Get
            Return m_PaymentReason
        End Get
        Set(ByVal Value As Integer)
            m_PaymentReason = Value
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
    Public Property f_PerCard() As Double
        Get
            Return m_PerCard
        End Get
        Set(ByVal Value As Double)
            m_PerCard = Value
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
    Public Property s_TransCurr() As String
        Get
            Return m_s_TransCurr
        End Get
        Set(ByVal Value As String)
            m_s_TransCurr = Value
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
    ''' Returns the live list, not a copy, so a caller that adds payment-type items changes this
    ''' record directly.
    ''' </summary>
    Public Property arrOutcomePaymentType() As IList(Of MPR_OutcomePaymentType)
        Get
            Return m_arrOutcomePaymentType
        End Get
        Set(ByVal Value As IList(Of MPR_OutcomePaymentType))
            m_arrOutcomePaymentType = Value
        End Set
    End Property

    Public Property arrNumberOutcome() As IList(Of MPR_NumberOutcome)
        Get
            Return m_arrNumberOutcome
        End Get
        Set(ByVal Value As IList(Of MPR_NumberOutcome))
            m_arrNumberOutcome = Value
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
    Public Property dt_DayMonth() As DateTime
        Get
            Return m_dt_DayMonth
        End Get
        Set(ByVal Value As DateTime)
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
    ''' Exposes the Double field m_m_OldPrepay as Decimal. The getter converts Double to Decimal,
    ''' and the setter converts the incoming Decimal back to Double, both implicitly.
    ''' </summary>
    Public Property m_OldPrepay() As Decimal
        Get
            Return m_m_OldPrepay
        End Get
        Set(ByVal value As Decimal)
            m_m_OldPrepay = value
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
    Public Property dt_Create() As DateTime
        Get
            Return m_dt_Create
        End Get
        Set(ByVal Value As DateTime)
            m_dt_Create = Value
        End Set
    End Property
    Public Property dt_Edit() As DateTime
        Get
            Return m_dt_Edit
        End Get
        Set(ByVal Value As DateTime)
            m_dt_Edit = Value
        End Set
    End Property
    Public Property b_isCashFromỊmport() As Boolean
        Get
            Return m_b_isCashFromImport
        End Get
        Set(ByVal Value As Boolean)
            m_b_isCashFromImport = Value
        End Set
    End Property
    Public Property s_IDDebt() As String
        Get
            Return Me.m_s_IDDebt
        End Get
        Set(ByVal Value As String)
            Me.m_s_IDDebt = Value
        End Set
    End Property
    Public Property m_PrepayNext() As Decimal
        Get
            Return Me.m_m_PrepayNext
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_PrepayNext = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike m_PrepayNext, this property is typed Double from end to end, with no conversion.
    ''' </summary>
    Public Property m_OldPrepayNext() As Double
        Get
            Return Me.m_m_OldPrepayNext
        End Get
        Set(ByVal Value As Double)
            Me.m_m_OldPrepayNext = Value
        End Set
    End Property
    Public Property s_Import_ID() As String
        Get
            Return Me.m_s_Import_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Import_ID = Value
        End Set
    End Property
    Public Property s_Import_IDchar() As String
        Get
            Return Me.m_s_Import_IDchar
        End Get
        Set(ByVal Value As String)
            Me.m_s_Import_IDchar = Value
        End Set
    End Property
    ''' <summary>
    ''' Compares sixteen properties in a fixed order and returns False at the first mismatch. String
    ''' checks use VB's &lt;&gt; operator, which treats Nothing and an empty string as equal, so a
    ''' record whose s_Note is Nothing equals one whose s_Note is empty. Members left out include
    ''' s_NumberID, dt_DayMonth, both payment-reason members, b_isCash, the card fields, the audit
    ''' fields, IsDuyet, Machinhanh and both collections.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        Dim TK As MLS_Outcome
        ' obj must be an MLS_Outcome. Nothing or any other type returns False.
        TK = TryCast(obj, MLS_Outcome)
        If TK Is Nothing Then Return False

        'So sanh lan luot cac thuoc tinh... trong class
        If (i_Item_ID <> TK.i_Item_ID) Then Return False
        ' Numeric members are compared exactly. Decimal amounts compare by value, so 10.0 equals
        ' 10.00. The Double bank-money figure needs identical binary values, so 0.1+0.2 stored
        ' there does not equal 0.3.
        If (i_PaymentDebt <> TK.i_PaymentDebt) Then Return False
        If (m_BankMoney <> TK.m_BankMoney) Then Return False
        If (m_Discount <> TK.m_Discount) Then Return False
        ' Both old-prepay members are read through their properties, so m_OldPrepay is compared
        ' after conversion to Decimal and m_OldPrepayNext as a Double.
        If (m_OldPrepay <> TK.m_OldPrepay) Then Return False
        If (m_OldPrepayNext <> TK.m_OldPrepayNext) Then Return False
        If (m_PrepayNext <> TK.m_PrepayNext) Then Return False
        If (m_Total <> TK.m_Total) Then Return False
        ' The string members follow. Under Option Compare Binary, the VB default, these checks are
        ' case-sensitive, so "abc" and "ABC" differ.
        If (s_Bank_ID <> TK.s_Bank_ID) Then Return False
        If (s_ConfirmConsignID <> TK.s_ConfirmConsignID) Then Return False
        ' s_ID is checked partway through, not first, so two records with the same s_ID still
        ' compare unequal if any earlier amount differs.
        If (s_ID <> TK.s_ID) Then Return False
        If (s_IDDebt <> TK.s_IDDebt) Then Return False
        If (s_Import_ID <> TK.s_Import_ID) Then Return False
        If (s_Import_IDchar <> TK.s_Import_IDchar) Then Return False
        If (s_Note <> TK.s_Note) Then Return False
        If (s_Payer <> TK.s_Payer) Then Return False
        ' Reached only when all sixteen checks have passed.
        Return True
    End Function


End Class
