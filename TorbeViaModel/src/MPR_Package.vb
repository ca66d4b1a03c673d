''' <summary>
''' Stores one record of width, height, length and two weight values together with its own ID, a
''' product ID, a package string, a note and a sort key, all as independent properties. No unit,
''' bound or relation between the values is enforced, so gross weight below net weight is stored as
''' given. Zero is both the default and a valid stored value, so callers cannot tell an unset
''' measurement from a measured zero.
''' </summary>
Public Class MPR_Package
    Private m_s_ID As String = ""
    Private m_s_Product_ID As String = ""
    Private m_s_package As String = ""
    ''' <summary>
    ''' All five measurements default to 0 and accept any Double, including negatives and NaN,
    ''' because the setters copy the value unchanged.
    ''' </summary>
    Private m_i_Width As Double = 0
    Private m_i_Height As Double = 0
    Private m_i_Length As Double = 0
    Private m_i_Netweight As Double = 0
    Private m_i_Grossweight As Double = 0
    Private m_s_Note As String = ""
    ''' <summary>
    ''' A Decimal assigned Nothing starts at 0, so records never given an explicit i_IDSort all
    ''' share that value and tie with each other if sorted on it.
    ''' </summary>
    Private m_i_IDSort As Decimal = Nothing

    'Declare Get and Set 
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
    Public Property s_package() As String
        Get
            Return Me.m_s_package
        End Get
        Set(ByVal Value As String)
            Me.m_s_package = Value
        End Set
    End Property
    Public Property i_Width() As Double
        Get
            Return Me.m_i_Width
        End Get
        Set(ByVal Value As Double)
            Me.m_i_Width = Value
        End Set
    End Property
    Public Property i_Height() As Double
        Get
            Return Me.m_i_Height
        End Get
        Set(ByVal Value As Double)
            Me.m_i_Height = Value
        End Set
    End Property
    Public Property i_Length() As Double
        Get
            Return Me.m_i_Length
        End Get
        Set(ByVal Value As Double)
            Me.m_i_Length = Value
        End Set
    End Property
    Public Property i_Netweight() As Double
        Get
            Return Me.m_i_Netweight
        End Get
        Set(ByVal Value As Double)
            Me.m_i_Netweight = Value
        End Set
    End Property
    Public Property i_Grossweight() As Double
        Get
            Return Me.m_i_Grossweight
        End Get
        Set(ByVal Value As Double)
            Me.m_i_Grossweight = Value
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
