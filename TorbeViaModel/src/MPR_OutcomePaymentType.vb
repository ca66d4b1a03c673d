''' <summary>
''' Carries one record's values through plain pass-through properties, keeping the amount and
''' exchange figures in Decimal fields with no arithmetic between them. Nothing here derives
''' m_EndTotal from m_Total and m_Exchange, so that value must be set explicitly.
''' </summary>
Public Class MPR_OutcomePaymentType
    Dim m_s_ID As String = ""
    Dim m_s_Outcome_ID As String = ""
    ''' <summary>
    ''' Nothing on a Decimal field means 0, so m_Total, m_Exchange, m_EndTotal and i_IDSort all
    ''' start at zero.
    ''' </summary>
    Dim m_m_Total As Decimal = Nothing
    Dim m_i_Currency As String = ""
    Dim m_s_CurName As String = ""
    Dim m_m_Exchange As Decimal = Nothing
    Dim m_m_EndTotal As Decimal = Nothing
    Dim m_s_Note As String = ""
    Dim m_i_IDSort As Decimal = Nothing
    ''' <summary>
    ''' Unlike the other string fields this one has no initializer, so Tool returns Nothing rather
    ''' than an empty string until something assigns it.
    ''' </summary>
    Dim m_Xoa As String
    Public Property Tool() As String
        Get
            Return m_Xoa
        End Get
        Set(ByVal Value As String)
            m_Xoa = Value
        End Set
    End Property

    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    Public Property s_Outcome_ID() As String
        Get
            Return Me.m_s_Outcome_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Outcome_ID = Value
        End Set
    End Property
    Public Property m_Total() As Decimal
        Get
            Return Me.m_m_Total
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_Total = Value
        End Set
    End Property
    Public Property i_Currency() As String
        Get
            Return Me.m_i_Currency
        End Get
        Set(ByVal Value As String)
            Me.m_i_Currency = Value
        End Set
    End Property
    Public Property s_CurName() As String
        Get
            Return Me.m_s_CurName
        End Get
        Set(ByVal Value As String)
            Me.m_s_CurName = Value
        End Set
    End Property
    Public Property m_Exchange() As Decimal
        Get
            Return Me.m_m_Exchange
        End Get
        Set(ByVal Value As Decimal)
            Me.m_m_Exchange = Value
        End Set
    End Property
    ''' <summary>
    ''' The property is Double while its backing field is Decimal, so each get widens and each set
    ''' narrows implicitly; setting NaN, infinity or a magnitude beyond Decimal's range throws
    ''' OverflowException, and excess digits are rounded away.
    ''' </summary>
    Public Property m_EndTotal() As Double
        Get
            Return Me.m_m_EndTotal
        End Get
        Set(ByVal Value As Double)
            Me.m_m_EndTotal = Value
        End Set
    End Property

    Public Property s_Note() As String
        Get
            Return Me.m_s_Note
        End Get
        Set(ByVal Value As String)
            Me.m_s_Note = Value
        End Set
    End Property
    Public Property i_IDSort() As Decimal
        Get
            Return Me.m_i_IDSort
        End Get
        Set(ByVal Value As Decimal)
            Me.m_i_IDSort = Value
        End Set
    End Property
End Class
