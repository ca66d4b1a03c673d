''' <Comments>
''' Class bậc chiết khấu theo doanh số của nhân viên bán hàng
''' </Comments>
Public Class MPR_Employee_DiscountLevel

    Private m_s_ID As String = ""
    ''' <summary>
    ''' A text link to an MPR_Employee_Discount that is not checked against its s_ID.
    ''' </summary>
    Private m_s_Discount_ID As String = ""
    ''' <summary>
    ''' A Decimal threshold with a Double f_Percentage beside it. The class neither sorts levels nor
    ''' checks that thresholds rise.
    ''' </summary>
    Private m_m_MinRevenue As Decimal = 0
    Private m_f_Percentage As Double = 0
    ''' <summary>
    ''' Levels here are ordered by i_IDSort, a Decimal, instead of the i_Ordinal used by the other
    ''' discount classes, so sorting code must use this name for this class.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    Private m_s_Note As String = ""

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property

    Public Property s_Discount_ID() As String
        Get
            Return m_s_Discount_ID
        End Get
        Set(ByVal value As String)
            m_s_Discount_ID = value
        End Set
    End Property

    ''' <summary>
    ''' The public name keeps the m_ prefix over the doubled m_m_ field.
    ''' </summary>
    Public Property m_MinRevenue() As Decimal
        Get
            Return m_m_MinRevenue
        End Get
        Set(ByVal value As Decimal)
            m_m_MinRevenue = value
        End Set
    End Property

    Public Property f_Percentage() As Double
        Get
            Return m_f_Percentage
        End Get
        Set(ByVal value As Double)
            m_f_Percentage = value
        End Set
    End Property

    Public Property i_IDSort() As Decimal
        Get
            Return m_i_IDSort
        End Get
        Set(ByVal value As Decimal)
            m_i_IDSort = value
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

End Class
