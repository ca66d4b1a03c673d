''' <Comments>
''' Class chiết khấu CTV
''' </Comments>
Public Class MPR_Employee_Discount

    Private m_s_ID As String = ""
    Private m_s_Employee_ID As String = ""
    Private m_s_Name As String = ""
    ''' <summary>
    ''' Now is read once for each new instance, so FromDate and ToDate both start at the
    ''' construction time, time of day included. Nothing here enforces that FromDate comes before
    ''' ToDate.
    ''' </summary>
    Private m_d_FromDate As Date = Now
    Private m_d_ToDate As Date = Now
    Private m_s_Note As String = ""
    ''' <summary>
    ''' Decimal despite the i_ prefix.
    ''' </summary>
    Private m_i_Ordinal As Decimal = 0
    ''' <summary>
    ''' Starts False and changes only through b_Valid. The class does not derive it from the date
    ''' range.
    ''' </summary>
    Private m_b_Valid As Boolean = False
    ''' <summary>
    ''' Has no initializer, unlike the list fields in the MPR_Discount classes. It stays Nothing
    ''' until assigned, so Add or For Each on ArrDiscountLevel before that throws
    ''' NullReferenceException.
    ''' </summary>
    Private m_ArrDiscountLevel As IList(Of MPR_Employee_DiscountLevel)
    ''' <summary>
    ''' Also Nothing until assigned, so a list must be assigned before MPR_Employee_DiscountDetail
    ''' rows are added.
    ''' </summary>
    Private m_ArrDiscountDetail As IList(Of MPR_Employee_DiscountDetail)

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property

    ''' <summary>
    ''' A plain text employee key that is not checked against any employee record here.
    ''' </summary>
    Public Property s_Employee_ID() As String
        Get
            Return m_s_Employee_ID
        End Get
        Set(ByVal value As String)
            m_s_Employee_ID = value
        End Set
    End Property

    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal value As String)
            m_s_Name = value
        End Set
    End Property

    Public Property d_FromDate() As Date
        Get
            Return m_d_FromDate
        End Get
        Set(ByVal value As Date)
            m_d_FromDate = value
        End Set
    End Property

    Public Property d_ToDate() As Date
        Get
            Return m_d_ToDate
        End Get
        Set(ByVal value As Date)
            m_d_ToDate = value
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

    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property

    Public Property b_Valid() As Boolean
        Get
            Return m_b_Valid
        End Get
        Set(ByVal value As Boolean)
            m_b_Valid = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored list reference itself, so changes made through it show up on
    ''' this object.
    ''' </summary>
    Public Property ArrDiscountLevel() As IList(Of MPR_Employee_DiscountLevel)
        Get
            Return m_ArrDiscountLevel
        End Get
        Set(ByVal value As IList(Of MPR_Employee_DiscountLevel))
            m_ArrDiscountLevel = value
        End Set
    End Property

    Public Property ArrDiscountDetail() As IList(Of MPR_Employee_DiscountDetail)
        Get
            Return m_ArrDiscountDetail
        End Get
        Set(ByVal value As IList(Of MPR_Employee_DiscountDetail))
            m_ArrDiscountDetail = value
        End Set
    End Property

End Class
