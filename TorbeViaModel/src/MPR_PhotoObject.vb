''' <summary>
''' Holds up to three byte arrays together with an ID, an owner object ID, a sort key and a note,
''' all as plain pass-through properties with no checks.
''' </summary>
Public Class MPR_PhotoObject
    Private m_s_ID As String = ""
    Private m_s_Object_ID As String = ""
    ''' <summary>
    ''' The three arrays have no initializer, so each is Nothing until assigned; readers must check
    ''' for Nothing before taking Length or decoding the bytes.
    ''' </summary>
    Private m_im_Photo As Byte()
    Private m_im_Photo2 As Byte()
    Private m_im_Photo3 As Byte()
    ''' <summary>
    ''' i_IDsort starts at 0 because Nothing on a Decimal means its default value.
    ''' </summary>
    Private m_i_IDsort As Decimal = Nothing
    Private m_s_Note As String = ""

    'Declare Get and Set
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    Public Property s_Object_ID() As String
        Get
            Return Me.m_s_Object_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_Object_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter hands back the stored array reference itself, not a copy, so changing the
    ''' returned array's bytes changes what this object holds; the same holds for the setter and for
    ''' im_Photo2 and im_Photo3.
    ''' </summary>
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
