' group  groupDetail  giam gia

Public Class MPR_EDiscountGroup_Detail
    ''' <summary>
    ''' Each detail row pairs the string identifiers s_DisGroupID and s_ProGroupID with an Integer
    ''' sort key. All fields start empty or at 0, and the properties below store any value
    ''' unchanged.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_s_DisGroupID As String = ""
    Private m_s_ProGroupID As String = ""
    ''' <summary>
    ''' i_IDSort is only stored. Nothing here orders rows by it or keeps it unique.
    ''' </summary>
    Private m_i_IDSort As Integer = 0

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property
    Public Property s_DisGroupID() As String
        Get
            Return m_s_DisGroupID
        End Get
        Set(ByVal Value As String)
            m_s_DisGroupID = Value
        End Set
    End Property
    Public Property s_ProGroupID() As String
        Get
            Return m_s_ProGroupID
        End Get
        Set(ByVal Value As String)
            m_s_ProGroupID = Value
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
End Class
