''' <summary>
''' Holds one purchase import record: its header (identifiers, order and creation dates, amounts,
''' status and audit fields) and its line items in ArrPRPurchaseImport. Expense, VAT, Discount and
''' Commission each have a Double field prefixed f_ and a Decimal field prefixed m_. The two are
''' stored independently, and nothing converts or computes between them. Every property passes
''' straight through to its backing field, so callers fill the object and nothing is validated or
''' derived. Equals is the only behaviour: it compares a subset of the header fields, then compares
''' the two line-item lists as unordered collections.
''' </summary>
Public Class MLS_PurchaseImport
#Region "Declare Variables"
    Private m_s_ID As String = ""
    Private m_s_Order_ID As String = ""
    Private m_s_Char As String = ""
    ''' <summary>
    ''' Both dates default to the moment of construction. Two instances built at different times are
    ''' therefore unequal under Equals until dt_CreateDate and dt_OrderDate are given the same
    ''' values.
    ''' </summary>
    Private m_dt_CreateDate As DateTime = Now
    Private m_dt_OrderDate As DateTime = Now
    Private m_s_EmployeeID As String = ""
    Private m_s_Object_ID As String = ""
    Private m_s_ContactID As String = ""
    Private m_m_Total1 As Decimal = 0
    Private m_f_Expense As Double = 0
    Private m_m_Expense As Decimal = 0
    Private m_f_VAT As Double = 0
    Private m_m_VAT As Decimal = 0
    Private m_f_Discount As Double = 0
    Private m_m_Discount As Decimal = 0
    Private m_f_Commission As Double = 0
    Private m_m_Commission As Decimal = 0
    Private m_m_Ordertotal As Decimal = 0
    Private m_s_Note As String = ""
    Private m_s_Status As String = ""
    ''' <summary>
    ''' Stored as Decimal even though the prefix reads i_, and the i_IDSort property exposes it as
    ''' Decimal too.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    Private m_s_Word As String = ""
    Private m_b_isFinish As Boolean = False
    Private m_PaymentTermID As String = ""
    Private m_s_Creator As String = ""
    Private m_s_Editor As String = ""
    ''' <summary>
    ''' dt_Create and dt_Edit also default to construction time, but Equals ignores both of them.
    ''' </summary>
    Private m_dt_Create As DateTime = Now
    Private m_dt_Edit As DateTime = Now
    Private m_s_StateID As Integer = 0
    Private m_s_StateFinish As String = ""
    ''' <summary>
    ''' Defaults to -1, while every other numeric field starts at 0.
    ''' </summary>
    Private m_s_StateFinishID As Double = -1
    Private m_b_inspect As Boolean = False
    Private m_s_IDFromHQ As String = ""
    Private _CN As Integer = 0
#End Region
    ''' <summary>
    ''' Reads and writes _CN with no range check, and Equals does not compare this value.
    ''' </summary>
    Public Property Machinhanh() As Integer
        Get
            Return CInt(_CN)
        End Get
        Set(ByVal value As Integer)
            _CN = value
        End Set
    End Property
#Region "Properties"
    Public Property s_IDFromHQ() As String
        Get
            Return m_s_IDFromHQ
        End Get
        Set(ByVal Value As String)
            m_s_IDFromHQ = Value
        End Set
    End Property
    Public Property b_inspect() As Boolean
        Get
            Return m_b_inspect
        End Get
        Set(ByVal Value As Boolean)
            m_b_inspect = Value
        End Set
    End Property
    Public Property s_StateFinish() As String
        Get
            Return m_s_StateFinish
        End Get
        Set(ByVal Value As String)
            m_s_StateFinish = Value
        End Set
    End Property
    Public Property s_StateFinishID() As Double
        Get
            Return m_s_StateFinishID
        End Get
        Set(ByVal Value As Double)
            m_s_StateFinishID = Value
        End Set
    End Property
    Public Property s_StateID() As Integer
        Get
            Return m_s_StateID
        End Get
        Set(ByVal Value As Integer)
            m_s_StateID = Value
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
    Public Property s_Char() As String
        Get
            Return m_s_Char
        End Get
        Set(ByVal Value As String)
            m_s_Char = Value
        End Set
    End Property
    Public Property dt_CreateDate() As DateTime
        Get
            Return m_dt_CreateDate
        End Get
        Set(ByVal Value As DateTime)
            m_dt_CreateDate = Value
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
    Public Property s_EmployeeID() As String
        Get
            Return m_s_EmployeeID
        End Get
        Set(ByVal Value As String)
            m_s_EmployeeID = Value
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
    Public Property s_ContactID() As String
        Get
            Return m_s_ContactID
        End Get
        Set(ByVal Value As String)
            m_s_ContactID = Value
        End Set
    End Property
    Public Property m_Total1() As Decimal
        Get
            Return m_m_Total1
        End Get
        Set(ByVal Value As Decimal)
            m_m_Total1 = Value
        End Set
    End Property
    Public Property f_Expense() As Double
        Get
            Return m_f_Expense
        End Get
        Set(ByVal Value As Double)
            m_f_Expense = Value
        End Set
    End Property
    Public Property m_Expense() As Decimal
        Get
            Return m_m_Expense
        End Get
        Set(ByVal Value As Decimal)
            m_m_Expense = Value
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
    Public Property m_VAT() As Decimal
        Get
            Return m_m_VAT
        End Get
        Set(ByVal Value As Decimal)
            m_m_VAT = Value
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
    Public Property m_Discount() As Decimal
        Get
            Return m_m_Discount
        End Get
        Set(ByVal Value As Decimal)
            m_m_Discount = Value
        End Set
    End Property
    Public Property f_Commission() As Double
        Get
            Return m_f_Commission
        End Get
        Set(ByVal Value As Double)
            m_f_Commission = Value
        End Set
    End Property
    Public Property m_Commission() As Decimal
        Get
            Return m_m_Commission
        End Get
        Set(ByVal Value As Decimal)
            m_m_Commission = Value
        End Set
    End Property
    Public Property m_Ordertotal() As Decimal
        Get
            Return m_m_Ordertotal
        End Get
        Set(ByVal Value As Decimal)
            m_m_Ordertotal = Value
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
    Public Property s_Status() As String
        Get
            Return m_s_Status
        End Get
        Set(ByVal Value As String)
            m_s_Status = Value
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
    Public Property b_isFinish() As Boolean
        Get
            Return m_b_isFinish
        End Get
        Set(ByVal Value As Boolean)
            m_b_isFinish = Value
        End Set
    End Property
    Public Property PaymentTermID() As String
        Get
            Return m_PaymentTermID
        End Get
        Set(ByVal Value As String)
            m_PaymentTermID = Value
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
    ''' <summary>
    ''' Stays Nothing until assigned. Equals iterates this list on both instances, so both need a
    ''' list, even an empty one, or a NullReferenceException is raised.
    ''' </summary>
    Private m_ArrPRPurchaseImport As IList(Of MPR_PurchaseImport)
    Public Property ArrPRPurchaseImport() As IList(Of MPR_PurchaseImport)
        Get
            Return m_ArrPRPurchaseImport
        End Get
        Set(ByVal Value As IList(Of MPR_PurchaseImport))
            m_ArrPRPurchaseImport = Value
        End Set
    End Property
#End Region
        ''' <summary>
        ''' Nothing or an object of any other type returns False.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            ' TryCast yields Nothing for a Nothing argument or an unrelated type, and the next
            ' line turns that into False. An instance of a derived class still passes the cast.
            Dim temp As MLS_PurchaseImport = TryCast(obj, MLS_PurchaseImport)
            If temp Is Nothing Then Return False
            ' Visual Basic string <> treats Nothing and "" as equal, so an unset string on one
            ' side matches an empty string on the other. The same holds for every string
            ' comparison below.
            If Me.s_Order_ID <> temp.s_Order_ID Then Return False
            If Me.s_Char <> temp.s_Char Then Return False
            ' DateTime comparison is exact to the tick and ignores Kind. Two dates on the same day
            ' but a second apart count as different.
            If Me.dt_CreateDate <> temp.dt_CreateDate Then Return False
            If Me.dt_OrderDate <> temp.dt_OrderDate Then Return False
            If Me.b_isFinish <> temp.b_isFinish Then Return False
            If Me.s_Object_ID <> temp.s_Object_ID Then Return False
            If Me.s_EmployeeID <> temp.s_EmployeeID Then Return False
            If Me.s_Word <> temp.s_Word Then Return False
            ' Doubles are compared exactly. A rate computed as 0.1 + 0.2 does not equal one
            ' entered as 0.3, so rounding differences make otherwise identical records unequal.
            If Me.f_VAT <> temp.f_VAT Then Return False
            If Me.m_VAT <> temp.m_VAT Then Return False
            If Me.m_Total1 <> temp.m_Total1 Then Return False
            If Me.m_Discount <> temp.m_Discount Then Return False
            If Me.f_Expense <> temp.f_Expense Then Return False
            If Me.m_Expense <> temp.m_Expense Then Return False
            If Me.m_Ordertotal <> temp.m_Ordertotal Then Return False
            If Me.s_Note <> temp.s_Note Then Return False
            If Me.s_Status <> temp.s_Status Then Return False
            ' Not compared: s_ID, s_ContactID, f_Discount, f_Commission, m_Commission, i_IDSort,
            ' s_Creator, s_Editor, dt_Create, dt_Edit, s_StateID, s_StateFinish, s_StateFinishID,
            ' b_inspect, s_IDFromHQ and Machinhanh. Records that differ only in these fields are
            ' equal.
            If Me.PaymentTermID <> temp.PaymentTermID Then Return False

            ' Checking containment in both directions ignores order and multiplicity. For example,
            ' lists {A, A, B} and {B, A} are equal, because every item of each appears somewhere
            ' in the other. A list {A, C} against {A, B} fails on C in this first pass.
            For Each item As MPR_PurchaseImport In Me.ArrPRPurchaseImport
                ' Contains uses the list implementation's equality. For List(Of T) that is
                ' MPR_PurchaseImport.Equals, which is reference equality unless that type
                ' overrides it, so separately loaded copies of the same line may not match. Each
                ' call scans the other list, so the cost grows with the product of the two list
                ' lengths.
                If temp.ArrPRPurchaseImport.Contains(item) = False Then Return False
            Next

            ' The reverse pass catches items present only in temp's list. Without it, {A} would
            ' equal {A, B}, because the first pass alone only proves that this list is a subset of
            ' temp's.
            For Each item As MPR_PurchaseImport In temp.ArrPRPurchaseImport
                If Me.ArrPRPurchaseImport.Contains(item) = False Then Return False
            Next

            ' Reached only after every header check and both containment passes succeed. Two empty
            ' lists pass trivially, so two records without line items are equal whenever their
            ' compared header fields match.
            Return True
        End Function
End Class
