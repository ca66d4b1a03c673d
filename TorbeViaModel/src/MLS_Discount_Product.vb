' Describes one product discount: a name, a date range, a note, an ordinal, a validity flag, an
' isSale flag and a list of product detail entries. The properties are independent pass-throughs
' with no checks. For example, b_Valid and isSale can both be True or both be False, and neither
' flag changes the list.
Imports Microsoft.VisualBasic
Public Class MLS_Discount_Product
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property
    Private m_s_Name As String = ""
    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal value As String)
            m_s_Name = value
        End Set
    End Property
    ''' <summary>
    ''' Each date initializer calls Now when the object is constructed, so both bounds start at
    ''' roughly the construction time. The range means something only after the caller sets them.
    ''' </summary>
    Private m_d_FromDate As Date = Now
    Public Property d_FromDate() As Date
        Get
            Return m_d_FromDate
        End Get
        Set(ByVal value As Date)
            m_d_FromDate = value
        End Set
    End Property
    Private m_d_ToDate As Date = Now
    Public Property d_ToDate() As Date
        Get
            Return m_d_ToDate
        End Get
        Set(ByVal value As Date)
            m_d_ToDate = value
        End Set
    End Property

    Private m_s_Note As String = ""
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal value As String)
            m_s_Note = value
        End Set
    End Property
    Private m_i_Ordinal As Decimal = Nothing
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property
    Private m_b_Valid As Boolean = False
    Public Property b_Valid() As Boolean
        Get
            Return m_b_Valid
        End Get
        Set(ByVal value As Boolean)
            m_b_Valid = value
        End Set
    End Property
    ''' <summary>
    ''' The list is created empty for each instance and returned by reference, so items added
    ''' through arrProduct stay in this object. Assigning a new list replaces the old one without
    ''' copying.
    ''' </summary>
    Private m_arrProduct As IList(Of MPR_Discount_ProductDetail) = New List(Of MPR_Discount_ProductDetail)

    Public Property arrProduct() As IList(Of MPR_Discount_ProductDetail)
        Get
            Return m_arrProduct
        End Get
        Set(ByVal value As IList(Of MPR_Discount_ProductDetail))
            m_arrProduct = value
        End Set
    End Property
    Private _isSale As Boolean = False
    Public Property isSale() As Boolean
        Get
            Return _isSale
        End Get
        Set(ByVal value As Boolean)
            _isSale = value
        End Set
    End Property
End Class
