''' <summary>
''' Holds one discount setting keyed by s_EmployeeID, i_cycleID and s_DiscountGroup_ID, with three
''' Double values and an Integer sort key. All fields are declared together at the top, and each
''' property simply reads or writes one of them. No rule ties the numbers together.
''' </summary>
Public Class MPR_EDiscount
    Private m_s_ID As String = ""
    Private m_s_EmployeeID As String = ""
    Private m_i_cycleID As Integer = 0
    ''' <summary>
    ''' This is a String, so it compares directly with MPR_EDiscountGroup_Detail.s_DisGroupID but
    ''' needs a conversion against the Integer MLS_EDiscountGroup.i_DisGroupID.
    ''' </summary>
    Private m_s_DiscountGroup_ID As String = ""
    ''' <summary>
    ''' f_MinDis starts at 1 while f_MaxDis and f_PerDis start at 0, so on a new instance f_MinDis
    ''' is greater than f_MaxDis. No setter orders or clamps the three values.
    ''' </summary>
    Private m_f_MinDis As Double = 1
    Private m_f_MaxDis As Double = 0
    Private m_f_PerDis As Double = 0
    Private m_i_IDSort As Integer = 0
    Private m_s_Note As String = ""

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property
    Public Property s_EmployeeID() As String
        Get
            Return m_s_EmployeeID
        End Get
        Set(ByVal Value As String)
            m_s_EmployeeID = Value
        End Set
    End Property
    Public Property i_cycleID() As Integer
        Get
            Return m_i_cycleID
        End Get
        Set(ByVal Value As Integer)
            m_i_cycleID = Value
        End Set
    End Property
    Public Property s_DiscountGroup_ID() As String
        Get
            Return m_s_DiscountGroup_ID
        End Get
        Set(ByVal Value As String)
            m_s_DiscountGroup_ID = Value
        End Set
    End Property
    Public Property f_MinDis() As Double
        Get
            Return m_f_MinDis
        End Get
        Set(ByVal Value As Double)
            m_f_MinDis = Value
        End Set
    End Property
    Public Property f_MaxDis() As Double
        Get
            Return m_f_MaxDis
        End Get
        Set(ByVal Value As Double)
            m_f_MaxDis = Value
        End Set
    End Property
    Public Property f_PerDis() As Double
        Get
            Return m_f_PerDis
        End Get
        Set(ByVal Value As Double)
            m_f_PerDis = Value
        End Set
    End Property
    Public Property i_IDSort() As Integer
        Get
            Return m_i_IDSort
        End Get
        Set(ByVal Value As Integer)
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

End Class
