''' <summary>
''' Holds one product group: its own id, a separate group id, a name, a note, a branch id and a
''' Decimal ordinal, each as a plain get/set property. The constructor sets every string to empty
''' and the ordinal to 0, so no property returns Nothing on a new instance.
''' </summary>
Public Class MLS_ProductGroups
    Private m_s_ID, m_s_ProductGroup_ID, m_s_Name, m_s_Note, m_s_BranchID As String
    ''' <summary>
    ''' The ordinal is a Decimal, so fractional values such as 1.5 are kept as given.
    ''' </summary>
    Private m_i_Ordinal As Decimal
    Sub New()
        m_s_ID = ""
        m_s_ProductGroup_ID = ""
        m_s_Name = ""
        m_s_Note = ""
        m_s_BranchID = ""
        m_i_Ordinal = 0
    End Sub
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property


    ''' <summary>
    ''' Stored separately from s_ID, and nothing here checks that the two differ or refer to each
    ''' other.
    ''' </summary>
    Public Property s_ProductGroup_ID() As String
        Get
            Return m_s_ProductGroup_ID
        End Get
        Set(ByVal Value As String)
            m_s_ProductGroup_ID = Value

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


    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property


    Public Property s_BranchID() As String
        Get
            Return m_s_BranchID
        End Get
        Set(ByVal Value As String)
            m_s_BranchID = Value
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
