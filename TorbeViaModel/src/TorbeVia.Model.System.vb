''' <summary>
''' Defines four plain record holders: a row with a currency name and exchange figure, a row pairing
''' two product identifiers with a quantity, and two rows tying a number identifier to an income or
''' outcome identifier with a Decimal total. Every property reads and writes one private field that
''' starts as an empty string or 0. No member validates input or computes one value from another.
''' </summary>
Public Class MPR_IncomePaymentType

    Private m_s_ID As String = ""
    Private m_s_Income_ID As String = ""
    Private m_m_Total As Decimal = 0
    ''' <summary>
    ''' i_Currency holds a String despite its i_ prefix, and s_CurName is stored separately, so
    ''' setting one does not fill the other.
    ''' </summary>
    Private m_i_Currency As String = ""
    Private m_s_CurName As String = ""
    ''' <summary>
    ''' m_Exchange starts at 0, and m_EndTotal is not computed from m_Total and m_Exchange. With
    ''' m_Total 100 and m_Exchange 25, m_EndTotal still reads 0 until assigned.
    ''' </summary>
    Private m_m_Exchange As Decimal = 0
    Private m_m_EndTotal As Decimal = 0
    Private m_s_Note As String = ""
    Private m_i_IDSort As Decimal = 0

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    Public Property s_Income_ID() As String
        Get
            Return m_s_Income_ID
        End Get
        Set(ByVal Value As String)
            m_s_Income_ID = Value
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

    Public Property i_Currency() As String
        Get
            Return m_i_Currency
        End Get
        Set(ByVal Value As String)
            m_i_Currency = Value
        End Set
    End Property

    Public Property s_CurName() As String
        Get
            Return m_s_CurName
        End Get
        Set(ByVal Value As String)
            m_s_CurName = Value
        End Set
    End Property

    Public Property m_Exchange() As Decimal
        Get
            Return m_m_Exchange
        End Get
        Set(ByVal Value As Decimal)
            m_m_Exchange = Value
        End Set
    End Property

    ''' <summary>
    ''' The property is Double but its field is Decimal. Each set converts to Decimal, keeping at
    ''' most 15 significant digits, so 1/3 is stored as 0.333333333333333. A value beyond Decimal's
    ''' range, or NaN or Infinity, raises OverflowException, and each get widens the Decimal back to
    ''' Double.
    ''' </summary>
    Public Property m_EndTotal() As Double
        Get
            Return m_m_EndTotal
        End Get
        Set(ByVal Value As Double)
            m_m_EndTotal = Value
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
End Class
''' <summary>
''' Stores two product identifiers, s_Product_ID and s_Product_ID_1, with a Double quantity f_Qty.
''' Nothing here checks that the two identifiers differ or that the quantity is positive.
''' </summary>
Public Class MPR_MakeProduct

    Private m_s_ID As String = ""
    Private m_s_Product_ID As String = ""
    Private m_s_Product_ID_1 As String = ""
    Private m_f_Qty As Double = 0
    Private m_s_Note As String = ""
    Private m_i_IDSort As Decimal = 0
    ''' <summary>
    ''' s_Name and s_NameProductID are strings held apart from the identifiers, so changing
    ''' s_Product_ID does not refresh them.
    ''' </summary>
    Private m_s_Name As String = ""
    Private m_s_NameProductID As String = ""
    Public Property s_NameProductID() As String
        Get
            Return m_s_NameProductID
        End Get
        Set(ByVal Value As String)
            m_s_NameProductID = Value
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

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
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

    Public Property s_Product_ID_1() As String
        Get
            Return m_s_Product_ID_1
        End Get
        Set(ByVal Value As String)
            m_s_Product_ID_1 = Value
        End Set
    End Property

    Public Property f_Qty() As Double
        Get
            Return m_f_Qty
        End Get
        Set(ByVal Value As Double)
            m_f_Qty = Value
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
End Class
''' <summary>
''' Ties an income identifier and a number identifier to a Decimal total. i_IDSort starts at 0, so
''' rows never given a sort value tie with each other.
''' </summary>
Public Class MPR_NumberIncome

    Private m_s_ID As String = ""
    Private m_s_IncomeID As String = ""
    Private m_s_NumberID As String = ""
    Private m_m_Total As Decimal = 0
    Private m_s_Note As String = ""
    Private m_i_IDSort As Decimal = 0

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    Public Property s_IncomeID() As String
        Get
            Return m_s_IncomeID
        End Get
        Set(ByVal Value As String)
            m_s_IncomeID = Value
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

    Public Property m_Total() As Decimal
        Get
            Return m_m_Total
        End Get
        Set(ByVal Value As Decimal)
            m_m_Total = Value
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
End Class
''' <summary>
''' Same shape as MPR_NumberIncome, with s_OutcomeID in place of s_IncomeID. The two classes share
''' no base type, so a change to one must be repeated in the other by hand.
''' </summary>
Public Class MPR_NumberOutcome

    Private m_s_ID As String = ""
    Private m_s_OutcomeID As String = ""
    Private m_s_NumberID As String = ""
    Private m_m_Total As Decimal = 0
    Private m_s_Note As String = ""
    Private m_i_IDSort As Decimal = 0

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    Public Property s_OutcomeID() As String
        Get
            Return m_s_OutcomeID
        End Get
        Set(ByVal Value As String)
            m_s_OutcomeID = Value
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

    Public Property m_Total() As Decimal
        Get
            Return m_m_Total
        End Get
        Set(ByVal Value As Decimal)
            m_m_Total = Value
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
End Class
