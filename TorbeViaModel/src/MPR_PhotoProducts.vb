''' <summary>
''' Holds three byte arrays with an ID, a product ID, a sort key and a note, plus a Del string that
''' every new instance starts with. Every accessor passes values straight through, so stored arrays
''' are shared by reference with callers and unassigned arrays stay Nothing.
''' </summary>
Public Class MPR_PhotoProducts
    Private m_s_ID As String = ""
    Private m_s_Product_ID As String = ""
    Private m_im_Photo As Byte()
    Private m_im_Photo2 As Byte()
    Private m_im_Photo3 As Byte()
    ''' <summary>
    ''' Nothing on a Decimal gives 0, so i_IDsort starts at zero; the byte array fields above have
    ''' no initializer and start as Nothing.
    ''' </summary>
    Private m_i_IDsort As Decimal = Nothing
    Private m_s_Note As String = ""

    ''' <summary>
    ''' Each new instance starts with this text; assigning Del on one object affects only that
    ''' object, not other instances or ones created later.
    ''' </summary>
    Private _Del As String = "Xóa"
    Public Property Del() As String
        Get
            Return Me._Del
        End Get
        Set(ByVal Value As String)
            Me._Del = Value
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
    Public Property s_Product_ID() As String
        Get
            Return Me.m_s_Product_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Product_ID = Value
        End Set
    End Property
    Public Property im_Photo() As Byte()
        Get
            Return Me.m_im_Photo
        End Get
        Set(ByVal Value As Byte())
            Me.m_im_Photo = Value
        End Set
    End Property
    Public Property im_Photo2() As Byte()
        Get
            Return Me.m_im_Photo2
        End Get
        Set(ByVal Value As Byte())
            Me.m_im_Photo2 = Value
        End Set
    End Property
    Public Property im_Photo3() As Byte()
        Get
            Return Me.m_im_Photo3
        End Get
        Set(ByVal Value As Byte())
            Me.m_im_Photo3 = Value
        End Set
    End Property
    Public Property i_IDsort() As Decimal
        Get
            Return Me.m_i_IDsort
        End Get
        Set(ByVal Value As Decimal)
            Me.m_i_IDsort = Value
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
End Class
