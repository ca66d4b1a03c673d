''' <summary>
''' Record with empty-string defaults. i_Ordinal is Decimal, not Integer, so fractional sort values
''' are accepted and an Integer reader must convert.
''' </summary>
Public Class MBranchProduct
    Private m_s_ID As String = ""
    Private m_s_BranchProduct_ID As String = ""
    Private m_s_Name As String = ""
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0

    ''' <summary>
    ''' Each setter stores the value unchanged, with no trimming or validation; assigning Nothing
    ''' replaces the empty default, and the getter then returns Nothing.
    ''' </summary>
    Public Property s_ID() As String
        Set(ByVal value As String)
            m_s_ID = value
        End Set
        Get
            Return m_s_ID
        End Get
    End Property
    ''' <summary>
    ''' Held apart from s_ID; nothing here links the two identifiers or requires them to differ.
    ''' </summary>
    Public Property s_BranchProduct_ID() As String
        Set(ByVal value As String)
            m_s_BranchProduct_ID = value
        End Set
        Get
            Return m_s_BranchProduct_ID
        End Get
    End Property
    Public Property s_Name() As String
        Set(ByVal value As String)
            m_s_Name = value
        End Set
        Get
            Return m_s_Name
        End Get
    End Property
    Public Property s_Note() As String
        Set(ByVal value As String)
            m_s_Note = value
        End Set
        Get
            Return m_s_Note
        End Get
    End Property
    ''' <summary>
    ''' Stored without rounding; a reader converting 2.5 with CInt gets 2, because Visual Basic
    ''' rounds halves to even.
    ''' </summary>
    Public Property i_Ordinal() As Decimal
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
        Get
            Return m_i_Ordinal
        End Get
    End Property
End Class
