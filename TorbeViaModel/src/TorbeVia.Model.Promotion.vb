''' <summary>
''' Models a discount header with from/to dates, a flag and a list of detail rows, plus the detail
''' row type. MPR_Object_Discount owns an IList of MPR_Object_DiscountDetail, which the constructor
''' fills with an empty List, and callers add rows through that list. Neither class computes
''' anything: dates, flag, revenue bounds and percentage are stored exactly as assigned. This code
''' never sets a detail's s_Discount_ID to its header's s_ID.
''' </summary>
Public Class MPR_Object_Discount

    Private m_s_ID As String = ""
    Private m_s_Object_ID As String = ""
    Private m_s_Name As String = ""
    ''' <summary>
    ''' Each date is set by its own read of the local clock at construction. An object never given
    ''' dates holds its creation time in both, and the two values may differ by a few ticks.
    ''' </summary>
    Private m_dt_FromDate As DateTime = Now()
    Private m_dt_ToDate As DateTime = Now()
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0
    Private m_b_Valid As Boolean = False
    Private m_ArrDiscountProduct As IList(Of MPR_Object_DiscountDetail)

    ''' <summary>
    ''' Starting with an empty list lets callers add rows at once. The setter can still replace the
    ''' list, even with Nothing, after which ArrDiscountProduct.Add throws NullReferenceException.
    ''' </summary>
    Public Sub New()
        ArrDiscountProduct = New List(Of MPR_Object_DiscountDetail)()
    End Sub

    Public Property ArrDiscountProduct() As IList(Of MPR_Object_DiscountDetail)
        Get
            Return m_ArrDiscountProduct
        End Get
        Set(ByVal Value As IList(Of MPR_Object_DiscountDetail))
            m_ArrDiscountProduct = Value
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

    Public Property dt_FromDate() As DateTime
        Get
            Return m_dt_FromDate
        End Get
        Set(ByVal Value As DateTime)
            m_dt_FromDate = Value
        End Set
    End Property

    Public Property dt_ToDate() As DateTime
        Get
            Return m_dt_ToDate
        End Get
        Set(ByVal Value As DateTime)
            m_dt_ToDate = Value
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
    Public Property b_Valid() As Boolean
        Get
            Return m_b_Valid
        End Get
        Set(ByVal Value As Boolean)
            m_b_Valid = Value
        End Set
    End Property
End Class
Public Class MPR_Object_DiscountDetail

    Private m_s_ID As String = ""
    Private m_s_Discount_ID As String = ""
    Private m_s_Product_ID As String = ""
    ''' <summary>
    ''' Revenue bounds are Decimal while f_Percentage is Double, so code combining them needs an
    ''' explicit conversion. Nothing here checks that the minimum is not above the maximum.
    ''' </summary>
    Private m_m_MinREvenue As Decimal = 0
    Private m_m_MaxREvenue As Decimal = 0
    Private m_f_Percentage As Double = 0
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    Public Property s_Discount_ID() As String
        Get
            Return m_s_Discount_ID
        End Get
        Set(ByVal Value As String)
            m_s_Discount_ID = Value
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

    ''' <summary>
    ''' The property is m_MinREvenue and its field is m_m_MinREvenue, and m_MaxREvenue follows the
    ''' same pattern; mind the extra prefix when editing either.
    ''' </summary>
    Public Property m_MinREvenue() As Decimal
        Get
            Return m_m_MinREvenue
        End Get
        Set(ByVal Value As Decimal)
            m_m_MinREvenue = Value
        End Set
    End Property

    Public Property m_MaxREvenue() As Decimal
        Get
            Return m_m_MaxREvenue
        End Get
        Set(ByVal Value As Decimal)
            m_m_MaxREvenue = Value
        End Set
    End Property

    Public Property f_Percentage() As Double
        Get
            Return m_f_Percentage
        End Get
        Set(ByVal Value As Double)
            m_f_Percentage = Value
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
End Class
