''' <summary>
''' One line of a stock check. Both quantities are Doubles starting at 0, so a difference such as
''' 0.3 - 0.1 comes out as 0.19999999999999998, not 0.2. Round before comparing such results.
''' </summary>
Public Class MPR_CheckStore
    ''' <summary>
    ''' Every String field starts as "" and there is no Date field, so two freshly built instances
    ''' hold identical values, yet with no Equals override they still compare by reference and are
    ''' not equal.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_s_IDCheck As String = ""
    Private m_s_Product_ID As String = ""
    ''' <summary>
    ''' The setter stores any value unchecked, so a negative or NaN quantity is kept as given.
    ''' </summary>
    Private m_f_Qty As Double = 0
    Private m_s_Unit As String = ""
    ''' <summary>
    ''' A Decimal despite the prefix.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    Private m_s_Note As String = ""
    ''' <summary>
    ''' Nothing in this class links this value to f_Qty, so callers work out any difference between
    ''' them themselves.
    ''' </summary>
    Private m_f_InstockCurrent As Double = 0

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            ' Assigning Nothing replaces the "" default, so readers of the string properties may
            ' get Nothing back.
            m_s_ID = Value
        End Set
    End Property

    Public Property s_IDCheck() As String
        Get
            Return m_s_IDCheck
        End Get
        Set(ByVal Value As String)
            m_s_IDCheck = Value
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

    Public Property f_Qty() As Double
        Get
            Return m_f_Qty
        End Get
        Set(ByVal Value As Double)
            m_f_Qty = Value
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

    Public Property i_IDSort() As Decimal
        Get
            Return m_i_IDSort
        End Get
        Set(ByVal Value As Decimal)
            m_i_IDSort = Value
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

    Public Property f_InstockCurrent() As Double
        Get
            Return m_f_InstockCurrent
        End Get
        Set(ByVal Value As Double)
            m_f_InstockCurrent = Value
        End Set
    End Property

End Class
