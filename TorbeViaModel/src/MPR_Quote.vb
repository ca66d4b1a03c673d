Imports System
''' <summary>
''' Data holder for one sales-quote line, with an Equals override that compares only a fixed subset
''' of its fields.
''' </summary>
Public Class MPR_Quote

#Region "Private variables"
    ''' <summary>
    ''' The string fields start as "" rather than Nothing, so a new quote compares equal to another
    ''' new quote on these fields. A setter can still store Nothing, and Equals then treats it as
    ''' "".
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_s_Order_ID As String = ""
    Private m_s_Product_ID As String = ""
    Private m_s_Unit As String = ""
    ''' <summary>
    ''' This starts at 0, unlike the purchase-order conversion factor, which starts at 1.
    ''' </summary>
    Private m_f_Exchange As Double = 0
    Private m_f_Quantity As Double = 0
    ''' <summary>
    ''' Price is a Decimal, so Equals compares it without binary rounding. Decimal equality also
    ''' ignores scale, so 1.5 and 1.50 count as the same price.
    ''' </summary>
    Private m_m_Price As Decimal = 0
    ''' <summary>
    ''' Two discount values are kept side by side: this Double and the Decimal m_m_Discount. Equals
    ''' checks both of them but not f_Discount2.
    ''' </summary>
    Private m_f_Discount As Double = 0
    ''' <summary>
    ''' The sort key is a Decimal, not an integer. It is part of equality, so the same line at two
    ''' different sort positions does not compare equal.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    ''' <summary>
    ''' This field has no initializer, so s_Note is Nothing until it is set. Equals still treats
    ''' Nothing and an empty note as equal, because VB string comparison counts Nothing as "".
    ''' </summary>
    Private m_s_Note As String
    Private m_f_VAT As Double = 0
    Private m_s_IDFromHQ As String = ""
    ''' <summary>
    ''' The five QD values default to 0 and play no part in Equals.
    ''' </summary>
    Private m_f_QD1 As Double = 0
    Private m_f_QD2 As Double = 0
    Private m_f_QD3 As Double = 0
    Private m_f_QD4 As Double = 0
    Private m_f_QD5 As Double = 0


    Private m_s_Specification As String = ""
    Private m_s_Quantification As String = ""
    Private m_s_Color As String = ""
    ''' <summary>
    ''' Both weights are Doubles starting at 0, and Equals does not compare them.
    ''' </summary>
    Private m_i_Grossweight As Double = 0
    Private m_i_Netweight As Double = 0

    ''' <summary>
    ''' The slots s1 to s5 are free strings that Equals does not compare.
    ''' </summary>
    Private _s1 As String = ""
    Private _s2 As String = ""
    Private _s3 As String = ""
    Private _s4 As String = ""
    Private _s5 As String = ""

    Private m_m_Discount As Decimal = 0
    Private _f_Discount2 As Double = 0

    ''' <summary>
    ''' This string starts as "" and is excluded from equality.
    ''' </summary>
    Private _QuidoiDVT As String = ""


#End Region

    ''' <summary>
    ''' The s1 to s5 properties pass values straight through with no validation, so they can hold
    ''' Nothing.
    ''' </summary>
    Public Property s1() As String
        Get
            Return _s1
        End Get
        Set(ByVal value As String)
            _s1 = value
        End Set
    End Property
    Public Property s2() As String
        Get
            Return _s2
        End Get
        Set(ByVal value As String)
            _s2 = value
        End Set
    End Property
    Public Property s3() As String
        Get
            Return _s3
        End Get
        Set(ByVal value As String)
            _s3 = value
        End Set
    End Property
    Public Property s4() As String
        Get
            Return _s4
        End Get
        Set(ByVal value As String)
            _s4 = value
        End Set
    End Property
    Public Property s5() As String
        Get
            Return _s5
        End Get
        Set(ByVal value As String)
            _s5 = value
        End Set
    End Property

    ''' <summary>
    ''' The weight setters store any Double as given, including negative values or NaN, with no
    ''' range check.
    ''' </summary>
    Public Property i_Netweight() As Double
        Get
            Return m_i_Netweight
        End Get
        Set(ByVal Value As Double)
            m_i_Netweight = Value
        End Set
    End Property

    Public Property i_Grossweight() As Double
        Get
            Return m_i_Grossweight
        End Get
        Set(ByVal Value As Double)
            m_i_Grossweight = Value
        End Set
    End Property

    Public Property s_Color() As String
        Get
            Return m_s_Color
        End Get
        Set(ByVal Value As String)
            m_s_Color = Value
        End Set
    End Property

    Public Property s_Quantification() As String
        Get
            Return m_s_Quantification
        End Get
        Set(ByVal Value As String)
            m_s_Quantification = Value
        End Set
    End Property

    Public Property s_Specification() As String
        Get
            Return m_s_Specification
        End Get
        Set(ByVal Value As String)
            m_s_Specification = Value
        End Set
    End Property

    Public Property s_IDFromHQ() As String
        Get
            Return m_s_IDFromHQ
        End Get
        Set(ByVal Value As String)
            m_s_IDFromHQ = Value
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

    Public Property s_Unit() As String
        Get
            Return m_s_Unit
        End Get
        Set(ByVal Value As String)
            m_s_Unit = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores any value with no check. A quote never assigned an exchange value keeps 0,
    ''' which Equals compares like any other number.
    ''' </summary>
    Public Property f_Exchange() As Double
        Get
            Return m_f_Exchange
        End Get
        Set(ByVal Value As Double)
            m_f_Exchange = Value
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

    ''' <summary>
    ''' The setter is a plain pass-through, so nothing here ties this Double discount to the Decimal
    ''' m_Discount. Keeping them consistent is up to the caller.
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
            Return _f_Discount2
        End Get
        Set(ByVal value As Double)
            _f_Discount2 = value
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
    ''' The getter returns Nothing for a quote whose note was never set. Callers that use members of
    ''' the returned string directly need to check for Nothing first.
    ''' </summary>
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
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

    Public Property m_Discount() As Decimal
        Get
            Return m_m_Discount
        End Get
        Set(ByVal Value As Decimal)
            m_m_Discount = Value
        End Set
    End Property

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

    ''' <summary>
    ''' Nothing or an object of any other type returns False.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        ' TryCast gives Nothing instead of throwing when obj is some other type. An instance of a
        ' class derived from MPR_Quote still passes the cast and is compared on these same fields.
        Dim tmp As MPR_Quote = TryCast(obj, MPR_Quote)
        If tmp Is Nothing Then Return False

        ' Only these twelve fields decide equality. s_IDFromHQ, f_Discount2, the QD values, s1 to
        ' s5, specification, quantification, color, weights and QuidoiDVT are ignored, so two
        ' quotes that differ only there compare equal.
        If s_ID <> tmp.s_ID Then Return False
        ' VB's <> on strings treats Nothing and "" as equal, so an order ID of Nothing matches an
        ' empty one.
        If s_Order_ID <> tmp.s_Order_ID Then Return False
        If s_Product_ID <> tmp.s_Product_ID Then Return False
        If s_Unit <> tmp.s_Unit Then Return False
        ' Double fields are compared exactly, so a quantity computed as 0.1 + 0.2 does not equal
        ' one stored as 0.3.
        If f_Exchange <> tmp.f_Exchange Then Return False

        ' If either quantity is NaN, <> yields True and the method returns False. A quote holding
        ' a NaN quantity therefore does not equal even itself.
        If f_Quantity <> tmp.f_Quantity Then Return False
        ' Decimal comparison is by value, for example 2.00 against 2 gives no difference and the
        ' check falls through to the next field.
        If m_Price <> tmp.m_Price Then Return False
        If f_Discount <> tmp.f_Discount Then Return False
        If m_Discount <> tmp.m_Discount Then Return False

        ' The sort key is compared exactly, so reordering the lines of an order changes which
        ' quotes count as equal.
        If i_IDSort <> tmp.i_IDSort Then Return False
        ' Whether this comparison is case-sensitive follows the file's Option Compare setting.
        If s_Note <> tmp.s_Note Then Return False
        ' VAT is the last field compared. Checks stop at the first mismatch, so the cost depends
        ' on how early two quotes differ.
        If f_VAT <> tmp.f_VAT Then Return False

        ' Reaching here means all twelve compared fields matched. Any differences in the remaining
        ' fields are not reflected in the result.
        Return True
    End Function
End Class
