''' <Comments>
''' Class hàng tặng đi kèm
''' </Comments>
Public Class MPR_Discount_ProductDetail_Enclose

    Private m_s_ID As String = ""
    ''' <summary>
    ''' Named for a discount detail but stored as plain text. Nothing here checks it against the
    ''' s_ID of the MPR_Discount_ProductDetail that holds this row in arrEnclose.
    ''' </summary>
    Private m_s_DiscountDetail_ID As String = ""
    ''' <summary>
    ''' Kept next to s_EncloseProduct_ID. The class stores both product identifiers independently
    ''' and never compares them.
    ''' </summary>
    Private m_s_Product_ID As String = ""
    ''' <summary>
    ''' Set separately from s_EncloseProduct_ID, so the two can disagree unless the caller assigns
    ''' both.
    ''' </summary>
    Private m_s_EncloseProduct_IDchar As String = ""
    Private m_s_EncloseProduct_ID As String = ""
    ''' <summary>
    ''' A Double starting at 0 with no range check, so negative or fractional quantities are stored
    ''' as given.
    ''' </summary>
    Private m_f_EncloseQuantity As Double = 0
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' Lacks the s_ prefix that the other string fields here use. It backs Product_Name.
    ''' </summary>
    Private m_Product_Name As String = ""
    ''' <summary>
    ''' Starts False. Unlike MPR_Discount_ProductDetail, this class has no b_Dul or b_Norms flag.
    ''' </summary>
    Private m_b_isSelect As Boolean = False

    Public Property Product_Name() As String
        Get
            Return m_Product_Name
        End Get
        Set(ByVal value As String)
            m_Product_Name = value
        End Set
    End Property

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property

    Public Property s_DiscountDetail_ID() As String
        Get
            Return m_s_DiscountDetail_ID
        End Get
        Set(ByVal value As String)
            m_s_DiscountDetail_ID = value
        End Set
    End Property

    Public Property s_Product_ID() As String
        Get
            Return m_s_Product_ID
        End Get
        Set(ByVal value As String)
            m_s_Product_ID = value
        End Set
    End Property

    Public Property s_EncloseProduct_IDchar() As String
        Get
            Return m_s_EncloseProduct_IDchar
        End Get
        Set(ByVal value As String)
            m_s_EncloseProduct_IDchar = value
        End Set
    End Property

    Public Property s_EncloseProduct_ID() As String
        Get
            Return m_s_EncloseProduct_ID
        End Get
        Set(ByVal value As String)
            m_s_EncloseProduct_ID = value
        End Set
    End Property

    Public Property f_EncloseQuantity() As Double
        Get
            Return m_f_EncloseQuantity
        End Get
        Set(ByVal value As Double)
            m_f_EncloseQuantity = value
        End Set
    End Property

    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal value As String)
            m_s_Note = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal despite the i_ prefix, as in the other discount classes.
    ''' </summary>
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property

    Public Property b_isSelect() As Boolean
        Get
            Return m_b_isSelect
        End Get
        Set(ByVal value As Boolean)
            m_b_isSelect = value
        End Set
    End Property

End Class
