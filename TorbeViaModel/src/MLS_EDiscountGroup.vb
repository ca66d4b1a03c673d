    ' group  groupDetail  giam gia

Public Class MLS_EDiscountGroup
    ''' <summary>
    ''' All three fields are declared up front and start as empty strings or 0. Their properties
    ''' below pass values through unchanged.
    ''' </summary>
    Private m_s_ID As String = ""
    ''' <summary>
    ''' Held as an Integer, while MPR_EDiscountGroup_Detail keeps s_DisGroupID as a String, so
    ''' matching the two needs a conversion.
    ''' </summary>
    Private m_i_DisGroupID As Integer = 0
    Private m_s_Note As String = ""

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property
    Public Property i_DisGroupID() As Integer
        Get
            Return m_i_DisGroupID
        End Get
        Set(ByVal value As Integer)
            m_i_DisGroupID = value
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
