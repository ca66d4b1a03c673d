''' <summary>
''' Holds one price level with a name, a percent stored as text, type, increase and active flags, a
''' cost and a detail list. Equals chooses its rule from the argument's s_ID. With a non-empty id it
''' compares seven scalar members; with an empty id it compares only five, leaving out f_Percent and
''' isActive. The detail list never takes part in equality.
''' </summary>
Public Class MLS_PriceLevel
    ''' <summary>
    ''' m_f_Percent is a String, so Equals compares percents as text, and "5" and "5.0" count as
    ''' different.
    ''' </summary>
    Private m_s_ID, m_s_Name, m_f_Percent As String
    Private m_b_Type, m_b_Increase As Boolean
    Private m_i_Cost As Integer
    Private m_isActive As Boolean
    ''' <summary>
    ''' Starts as an empty List. The setter replaces the reference and may store Nothing.
    ''' </summary>
    Private m_arrDetail As IList(Of MPR_PriceLevel_Detail)
#Region "Constructor"
    Sub New()
        m_s_ID = ""
        m_s_Name = ""
        m_b_Type = False
        m_f_Percent = ""
        m_b_Increase = False
        m_i_Cost = 0
        m_isActive = False
        m_arrDetail = New List(Of MPR_PriceLevel_Detail)
    End Sub
#End Region

#Region " Get set property"

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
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


    Public Property b_Type() As Boolean
        Get
            Return m_b_Type
        End Get
        Set(ByVal Value As Boolean)
            m_b_Type = Value
        End Set
    End Property


    Public Property f_Percent() As String
        Get
            Return m_f_Percent
        End Get
        Set(ByVal Value As String)
            m_f_Percent = Value
        End Set
    End Property


    Public Property b_Increase() As Boolean
        Get
            Return m_b_Increase
        End Get
        Set(ByVal Value As Boolean)
            m_b_Increase = Value
        End Set
    End Property


    Public Property i_Cost() As Integer
        Get
            Return m_i_Cost
        End Get
        Set(ByVal Value As Integer)
            m_i_Cost = Value
        End Set
    End Property
    Public Property isActive() As Boolean
        Get
            Return m_isActive
        End Get
        Set(ByVal Value As Boolean)
            m_isActive = Value
        End Set
    End Property
    Public Property arrDetail() As IList(Of MPR_PriceLevel_Detail)
        Get
            Return m_arrDetail
        End Get
        Set(ByVal Value As IList(Of MPR_PriceLevel_Detail))
            m_arrDetail = Value
        End Set
    End Property
#End Region

#Region " EQUEAL "
    ''' <summary>
    ''' Both branches require equal s_ID values. The empty-id branch therefore matches only two
    ''' levels whose ids are both empty, or Nothing, which VB's &lt;&gt; treats as empty.
    ''' </summary>
    Public Overloads Overrides Function Equals(ByVal obj As Object) As Boolean
        Dim TK As MLS_PriceLevel
        ' Nothing or an argument of any other type returns False.
        TK = TryCast(obj, MLS_PriceLevel)
        If TK Is Nothing Then Return False
        If TK.s_ID <> "" Then
            If s_ID <> TK.s_ID Then Return False
            If s_Name <> TK.s_Name Then Return False
            If b_Type <> TK.b_Type Then Return False
            If f_Percent <> TK.f_Percent Then Return False
            If b_Increase <> TK.b_Increase Then Return False
            If i_Cost <> TK.i_Cost Then Return False
            If isActive <> TK.isActive Then Return False
        Else
            If s_ID <> TK.s_ID Then Return False
            If s_Name <> TK.s_Name Then Return False
            If b_Type <> TK.b_Type Then Return False
            If b_Increase <> TK.b_Increase Then Return False
            If i_Cost <> TK.i_Cost Then Return False
        End If
        Return True
    End Function
#End Region

End Class
