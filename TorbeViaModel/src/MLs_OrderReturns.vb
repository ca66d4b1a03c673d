''' <summary>
''' Holds one return document as a plain data object: header identifiers, dates, totals, VAT and
''' discount figures, audit stamps, payment amounts and a list of MPR_OrderDetailReturns lines in
''' arrDetail. Each public property reads and writes its own private backing field with no
''' validation, so values stay exactly as callers set them. The one exception is i_VAT, which is
''' rounded to a whole number when set. The only logic is Equals. It compares a fixed chain of
''' header fields in order, returns at the first difference, and then compares the two detail lists
''' in both directions.
''' </summary>
Public Class MLs_OrderReturns
    ''' <summary>
    ''' Strings start as empty rather than Nothing, so callers can read, concatenate and compare
    ''' them on a fresh instance without a null check.
    ''' </summary>
    Private m_s_ID As String = ""

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get

        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from s_ID. Equals compares s_ID but never s_Order_ID, so two returns that differ
    ''' only here count as equal.
    ''' </summary>
    Private m_s_Order_ID As String = ""

    Public Property s_Order_ID() As String
        Get
            Return m_s_Order_ID
        End Get

        Set(ByVal Value As String)
            m_s_Order_ID = Value
        End Set
    End Property

    Private m_s_Store_ID As String = ""

    Public Property s_Store_ID() As String
        Get
            Return m_s_Store_ID
        End Get

        Set(ByVal Value As String)
            m_s_Store_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Now is read as the instance is built, so two fresh instances usually get different order
    ''' dates. Equals compares dt_OrderDate down to the tick, so two new returns are not equal until
    ''' both dates are set to the same value.
    ''' </summary>
    Private m_dt_OrderDate As Date = Now

    Public Property dt_OrderDate() As Date
        Get
            Return m_dt_OrderDate
        End Get

        Set(ByVal Value As Date)
            m_dt_OrderDate = Value
        End Set
    End Property

    Private m_s_EmployeeID As String = ""

    Public Property s_EmployeeID() As String
        Get
            Return m_s_EmployeeID
        End Get

        Set(ByVal Value As String)
            m_s_EmployeeID = Value
        End Set
    End Property

    Private m_s_Object_ID As String = ""

    Public Property s_Object_ID() As String
        Get
            Return m_s_Object_ID
        End Get

        Set(ByVal Value As String)
            m_s_Object_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Compared exactly in Equals as a Decimal. Decimal equality ignores scale, so 100.0 and 100.00
    ''' match.
    ''' </summary>
    Private m_m_OrderTotal As Decimal = 0

    Public Property m_OrderTotal() As Decimal
        Get
            Return m_m_OrderTotal
        End Get

        Set(ByVal Value As Decimal)
            m_m_OrderTotal = Value
        End Set
    End Property

    ''' <summary>
    ''' Equals does not compare m_TotalDiscount, so returns differing only in this total still
    ''' compare equal.
    ''' </summary>
    Private m_m_TotalDiscount As Decimal = 0

    Public Property m_TotalDiscount() As Decimal
        Get
            Return m_m_TotalDiscount
        End Get

        Set(ByVal Value As Decimal)
            m_m_TotalDiscount = Value
        End Set
    End Property

    Private m_s_Note As String = ""

    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get

        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property

    ''' <summary>
    ''' The backing store is an Integer while the property is a Double, so the stored VAT is always
    ''' a whole number.
    ''' </summary>
    Private m_i_VAT As Integer = 0

    Public Property i_VAT() As Double
        Get
            Return m_i_VAT
        End Get

        Set(ByVal Value As Double)
            ' CInt rounds halves to the nearest even number: 10.5 is stored as 10, 11.5 as 12 and
            ' 9.6 as 10. Reading back after setting 9.6 gives 10.0. A value outside the Integer
            ' range makes CInt throw OverflowException, and the old value is kept.
            m_i_VAT = CInt(Value)
        End Set
    End Property

    ''' <summary>
    ''' A separate Double amount that nothing here derives from i_VAT and m_OrderTotal, so a caller
    ''' that changes one must update the other. Equals ignores it.
    ''' </summary>
    Private m_m_VAT As Double = 0

    Public Property m_VAT() As Double
        Get
            Return m_m_VAT
        End Get

        Set(ByVal Value As Double)
            m_m_VAT = Value
        End Set
    End Property

    ''' <summary>
    ''' f_Discount is part of Equals, while the amount in m_Discount below is not. Two returns with
    ''' the same rate but different discount amounts are therefore equal.
    ''' </summary>
    Private m_f_Discount As Double = 0

    Public Property f_Discount() As Double
        Get
            Return m_f_Discount
        End Get

        Set(ByVal Value As Double)
            m_f_Discount = Value
        End Set
    End Property

    Private m_m_Discount As Double = 0

    Public Property m_Discount() As Double
        Get
            Return m_m_Discount
        End Get

        Set(ByVal Value As Double)
            m_m_Discount = Value
        End Set
    End Property

    ''' <summary>
    ''' Compared in Equals with Double &lt;&gt;, which is exact. A value computed as 0.1 + 0.2 does
    ''' not equal one set to 0.3, so two returns built by different arithmetic can differ here.
    ''' </summary>
    Private m_f_Per As Double = 0

    Public Property f_Per() As Double
        Get
            Return m_f_Per
        End Get

        Set(ByVal Value As Double)
            m_f_Per = Value
        End Set
    End Property

    ''' <summary>
    ''' Despite the i_ prefix this is a Decimal. Equals does not compare it.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0

    Public Property i_IDSort() As Decimal
        Get
            Return m_i_IDSort
        End Get

        Set(ByVal Value As Decimal)
            m_i_IDSort = Value
        End Set
    End Property

    Private m_s_Word As String = ""

    Public Property s_Word() As String
        Get
            Return m_s_Word
        End Get

        Set(ByVal Value As String)
            m_s_Word = Value
        End Set
    End Property

    Private m_s_GroupProduct As String = ""

    Public Property s_GroupProduct() As String
        Get
            Return m_s_GroupProduct
        End Get

        Set(ByVal Value As String)
            m_s_GroupProduct = Value
        End Set
    End Property

    Private m_s_FullOrderDate As String = ""

    Public Property s_FullOrderDate() As String
        Get
            Return m_s_FullOrderDate
        End Get

        Set(ByVal Value As String)
            m_s_FullOrderDate = Value
        End Set
    End Property

    Private m_s_SymbolInvoice As String = ""

    Public Property s_SymbolInvoice() As String
        Get
            Return m_s_SymbolInvoice
        End Get

        Set(ByVal Value As String)
            m_s_SymbolInvoice = Value
        End Set
    End Property

    Private m_s_Invoice As String = ""

    Public Property s_Invoice() As String
        Get
            Return m_s_Invoice
        End Get

        Set(ByVal Value As String)
            m_s_Invoice = Value
        End Set
    End Property

    ''' <summary>
    ''' A Decimal compared exactly in Equals, like m_OrderTotal.
    ''' </summary>
    Private m_m_Exchange As Decimal = 0

    Public Property m_Exchange() As Decimal
        Get
            Return m_m_Exchange
        End Get

        Set(ByVal Value As Decimal)
            m_m_Exchange = Value
        End Set
    End Property

    ''' <summary>
    ''' ImportID and s_Import_ID use different backing fields, m_ImportID and m_s_ImportID. Setting
    ''' one never changes the other, and only ImportID takes part in Equals.
    ''' </summary>
    Private m_ImportID As String = ""

    Public Property ImportID() As String
        Get
            Return m_ImportID
        End Get

        Set(ByVal Value As String)
            m_ImportID = Value
        End Set
    End Property

    ''' <summary>
    ''' The creator, creation date, editor and last-update stamps are plain values. Nothing here
    ''' refreshes dt_LastUpdate when another property changes, and Equals ignores all four.
    ''' </summary>
    Private m_s_UserCreate As String = ""

    Public Property s_UserCreate() As String
        Get
            Return m_s_UserCreate
        End Get

        Set(ByVal Value As String)
            m_s_UserCreate = Value
        End Set
    End Property

    Private m_dt_Create As Date = Now

    Public Property dt_Create() As Date
        Get
            Return m_dt_Create
        End Get

        Set(ByVal Value As Date)
            m_dt_Create = Value
        End Set
    End Property

    Private m_s_UserEdit As String = ""

    Public Property s_UserEdit() As String
        Get
            Return m_s_UserEdit
        End Get

        Set(ByVal Value As String)
            m_s_UserEdit = Value
        End Set
    End Property

    Private m_dt_LastUpdate As Date = Now

    Public Property dt_LastUpdate() As Date
        Get
            Return m_dt_LastUpdate
        End Get

        Set(ByVal Value As Date)
            m_dt_LastUpdate = Value
        End Set
    End Property

    Private m_s_ImportID As String = ""

    Public Property s_Import_ID() As String
        Get
            Return m_s_ImportID
        End Get

        Set(ByVal Value As String)
            m_s_ImportID = Value
        End Set
    End Property

    ''' <summary>
    ''' Like the other Date fields, this defaults to the moment of construction, with Now read
    ''' separately for each field.
    ''' </summary>
    Private m_dt_ImportDate As Date = Now

    Public Property dt_ImportDate() As Date
        Get
            Return m_dt_ImportDate
        End Get

        Set(ByVal Value As Date)
            m_dt_ImportDate = Value
        End Set
    End Property

    ''' <summary>
    ''' The list starts empty, not Nothing, so Equals and callers can iterate it at once. The setter
    ''' stores the given list reference rather than a copy, so later changes through the caller's
    ''' reference show up here as well.
    ''' </summary>
    Private m_arrDetail As IList(Of MPR_OrderDetailReturns) = New List(Of MPR_OrderDetailReturns)
    Public Property arrDetail() As IList(Of MPR_OrderDetailReturns)
        Get
            Return m_arrDetail
        End Get

        Set(ByVal Value As IList(Of MPR_OrderDetailReturns))
            m_arrDetail = Value
        End Set
    End Property

    Private m_s_IDFromHQ As String = ""
    Public Property s_IDFromHQ() As String
        Get
            Return m_s_IDFromHQ
        End Get
        Set(ByVal Value As String)
            m_s_IDFromHQ = Value
        End Set
    End Property

    ''' <summary>
    ''' The getters from here down assign to the property's own name. In VB this sets the value
    ''' returned at End Get, with the same effect as Return. Cash, CashPay, Transfer and ScandCard
    ''' are independent amounts that are not summed or checked against m_OrderTotal, and Equals
    ''' ignores all of them.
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

    Private m_CashPay As Double = 0
    Public Property CashPay() As Double
        Get
            CashPay = m_CashPay
        End Get
        Set(ByVal Value As Double)
            m_CashPay = Value
        End Set
    End Property

    ''' <summary>
    ''' CurrPayment and CurrTransfer are free strings with no link to the amounts they sit beside.
    ''' </summary>
    Private s_CurrPayment As String = ""
    Public Property CurrPayment() As String
        Get
            CurrPayment = s_CurrPayment
        End Get
        Set(ByVal Value As String)
            s_CurrPayment = Value
        End Set
    End Property
    Private s_CurrTransfer As String = ""
    Public Property CurrTransfer() As String
        Get
            CurrTransfer = s_CurrTransfer
        End Get
        Set(ByVal Value As String)
            s_CurrTransfer = Value
        End Set
    End Property
    Private m_Transfer As Double = 0
    Public Property Transfer() As Double
        Get
            Transfer = m_Transfer
        End Get
        Set(ByVal Value As Double)
            m_Transfer = Value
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
    Private s_CardNumber As String = ""
    Public Property CardNumber() As String
        Get
            CardNumber = s_CardNumber
        End Get
        Set(ByVal Value As String)
            s_CardNumber = Value
        End Set
    End Property
    Private s_CardType As String = ""
    Public Property CardType() As String
        Get
            CardType = s_CardType
        End Get
        Set(ByVal Value As String)
            s_CardType = Value
        End Set
    End Property
    Private s_Bank_ID As String = ""
    Public Property Bank_ID() As String
        Get
            Bank_ID = s_Bank_ID
        End Get
        Set(ByVal Value As String)
            s_Bank_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' b_IsDebt, IsDuyet, Machinhanh and tiencoc are also left out of Equals.
    ''' </summary>
    Private m_b_IsDebt As Boolean = False
    Public Property b_IsDebt() As Boolean
        Get
            b_IsDebt = m_b_IsDebt
        End Get
        Set(ByVal Value As Boolean)
            m_b_IsDebt = Value
        End Set
    End Property

    Private _IsDuyet As Boolean = False
    Public Property IsDuyet As Boolean
        Get
            Return _IsDuyet
        End Get
        Set(value As Boolean)
            _IsDuyet = value
        End Set
    End Property

    ''' <summary>
    ''' Machinhanh is backed by _CN and defaults to 0, so an unset value cannot be told apart from
    ''' an explicit 0.
    ''' </summary>
    Private _CN As Integer = 0
    Public Property Machinhanh As Integer
        Get
            Return _CN
        End Get
        Set(ByVal value As Integer)
            _CN = value
        End Set
    End Property

    Private _tiencoc As Double = 0
    Public Property tiencoc() As Double
        Get
            Return _tiencoc
        End Get
        Set(ByVal Value As Double)
            _tiencoc = Value
        End Set
    End Property

    ''' <summary>
    ''' The checks run from s_ID through ImportID, and the detail lists are examined only when every
    ''' header field matches. i_VAT is compared after rounding, so returns set with 10.4 and 9.6 are
    ''' equal on that field.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        ' obj must be an MLs_OrderReturns. Nothing or any other type returns False.
        Dim AnotherOrderReturns As MLs_OrderReturns = TryCast(obj, MLs_OrderReturns)
        If AnotherOrderReturns Is Nothing Then Return False
        ' String fields use VB's <> operator, which treats Nothing and an empty string as the same
        ' value. A property set to Nothing therefore matches one left at its default.
        If s_ID <> AnotherOrderReturns.s_ID Then
            Return False
        Else
            If s_Store_ID <> AnotherOrderReturns.s_Store_ID Then
                Return False
            Else
                If dt_OrderDate <> AnotherOrderReturns.dt_OrderDate Then
                    Return False
                Else
                    If s_Object_ID <> AnotherOrderReturns.s_Object_ID Then
                        Return False
                    Else
                        If s_EmployeeID <> AnotherOrderReturns.s_EmployeeID Then
                            Return False
                        Else
                            If m_OrderTotal <> AnotherOrderReturns.m_OrderTotal Then
                                Return False
                            Else
                                If s_Note <> AnotherOrderReturns.s_Note Then
                                    Return False
                                Else
                                    If i_VAT <> AnotherOrderReturns.i_VAT Then
                                        Return False
                                    Else
                                        If f_Discount <> AnotherOrderReturns.f_Discount Then
                                            Return False
                                        Else
                                            If f_Per <> AnotherOrderReturns.f_Per Then
                                                Return False
                                            Else
                                                If s_SymbolInvoice <> AnotherOrderReturns.s_SymbolInvoice Then
                                                    Return False
                                                Else
                                                    If s_Invoice <> AnotherOrderReturns.s_Invoice Then
                                                        Return False
                                                    Else
                                                        If m_Exchange <> AnotherOrderReturns.m_Exchange Then
                                                            Return False
                                                        Else
                                                            If ImportID <> AnotherOrderReturns.ImportID Then
                                                                Return False
                                                            Else
                                                                ' Each line of this return must be found in the
                                                                ' other's list by Contains, which uses the line
                                                                ' type's Equals, and each of the other's lines must
                                                                ' be found in this list. Neither list may be Nothing.
                                                                ' The check runs both ways and ignores counts: a
                                                                ' return with lines {A} does not equal one with
                                                                ' {A, B}, and {A, A} equals {A}.
                                                                For Each OrderDetailReturns As MPR_OrderDetailReturns In arrDetail
                                                                    ' For a List(Of T), Contains scans linearly, so the
                                                                    ' two loops cost time proportional to the product of
                                                                    ' the list lengths. With 100 lines on each side, the
                                                                    ' worst case is 20,000 comparisons on the line type.
                                                                    If Not AnotherOrderReturns.arrDetail.Contains(OrderDetailReturns) Then
                                                                        Return False
                                                                    End If
                                                                Next
                                                                For Each OrderDetailReturns As MPR_OrderDetailReturns In AnotherOrderReturns.arrDetail
                                                                    If Not arrDetail.Contains(OrderDetailReturns) Then
                                                                        Return False
                                                                    End If
                                                                Next
                                                                ' When neither return has lines the loops never run,
                                                                ' so matching header fields alone give True.
                                                                Return True
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
End Class
