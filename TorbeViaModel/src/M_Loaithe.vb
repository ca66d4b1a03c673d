''' <summary>
''' Holds one record's settings as pass-through properties, with fields kept in the Variable region
''' and properties in the Property region. There are numeric values (fDis, mDis, Ex, doanhso,
''' diemquidoi), boolean switches, a date range, and links to Object_ID and CardID. Nothing here
''' validates ranges or enforces that fromDate precedes toDate. Defaults are zero, empty or False,
''' except ChangeDetail, which starts True, and both dates, which start from the string "1900-1-1".
''' </summary>
Public Class M_Loaithe
#Region "Variable"
    ''' <summary>
    ''' ID is an Integer, unlike the string s_ID keys on the other classes, so it cannot hold text
    ''' identifiers.
    ''' </summary>
    Private m_ID As Integer = 0
    Private m_Name As String = ""

    ''' <summary>
    ''' fDis is Double and mDis is Decimal. They are separate values and neither is derived from the
    ''' other.
    ''' </summary>
    Private m_fDis As Double = 0
    Private m_mDis As Decimal = 0
    Private m_Ex As Double = 0
    Private m_Note As String = ""

    ''' <summary>
    ''' motlan, tichdiem and giamhanghoa all start False.
    ''' </summary>
    Private m_motlan As Boolean = False
    Private m_tichdiem As Boolean = False

    Private m_doanhso As Double = 0
    Private m_diemquidoi As Double = 0
    Private m_giamhanghoa As Boolean = False
    ''' <summary>
    ''' CType converts the string to a Date at construction. fromDate and toDate therefore start
    ''' equal, and a range check on an untouched instance sees a zero-length span.
    ''' </summary>
    Private _fromDate As Date = CType("1900-1-1", Date)
    Private _toDate As Date = CType("1900-1-1", Date)

    ''' <summary>
    ''' ChangeDetail is the only boolean that starts True, so a new instance reports it set until a
    ''' caller clears it.
    ''' </summary>
    Private _ChangeDetail As Boolean = True
    Private _Object_ID As String = ""
    ''' <summary>
    ''' Valid starts False and is only stored. No member here sets it from the date range or other
    ''' fields.
    ''' </summary>
    Private _Valid As Boolean = False
    Private _CardID As String = ""
#End Region


#Region "Property"
    Public Property Valid() As Boolean
        Get
            Return Me._Valid
        End Get
        Set(ByVal Value As Boolean)
            Me._Valid = Value
        End Set
    End Property
    Public Property Object_ID() As String
        Get
            Return Me._Object_ID
        End Get
        Set(ByVal Value As String)
            Me._Object_ID = Value
        End Set
    End Property
    Public Property CardID() As String
        Get
            Return Me._CardID
        End Get
        Set(ByVal Value As String)
            Me._CardID = Value
        End Set
    End Property
    ''' <summary>
    ''' A plain flag that nothing in this class reads or reacts to.
    ''' </summary>
    Public Property ChangeDetail() As Boolean
        Get
            Return Me._ChangeDetail
        End Get
        Set(ByVal Value As Boolean)
            Me._ChangeDetail = Value
        End Set
    End Property
    ''' <summary>
    ''' fromDate is not compared with toDate on assignment, so a caller may set fromDate later than
    ''' toDate.
    ''' </summary>
    Public Property fromDate() As Date
        Get
            Return Me._fromDate
        End Get
        Set(ByVal Value As Date)
            Me._fromDate = Value
        End Set
    End Property
    Public Property toDate() As Date
        Get
            Return Me._toDate
        End Get
        Set(ByVal Value As Date)
            Me._toDate = Value
        End Set
    End Property
    Public Property ID() As Integer
        Get
            Return Me.m_ID
        End Get
        Set(ByVal Value As Integer)
            Me.m_ID = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return Me.m_Name
        End Get
        Set(ByVal Value As String)
            Me.m_Name = Value
        End Set
    End Property

    Public Property fDis() As Double
        Get
            Return Me.m_fDis
        End Get
        Set(ByVal Value As Double)
            Me.m_fDis = Value
        End Set
    End Property
    Public Property mDis() As Decimal
        Get
            Return Me.m_mDis
        End Get
        Set(ByVal Value As Decimal)
            Me.m_mDis = Value
        End Set
    End Property
    Public Property Ex() As Double
        Get
            Return Me.m_Ex
        End Get
        Set(ByVal Value As Double)
            Me.m_Ex = Value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return Me.m_Note
        End Get
        Set(ByVal Value As String)
            Me.m_Note = Value
        End Set
    End Property

    Public Property motlan() As Boolean
        Get
            Return Me.m_motlan
        End Get
        Set(ByVal Value As Boolean)
            Me.m_motlan = Value
        End Set
    End Property
    Public Property tichdiem() As Boolean
        Get
            Return Me.m_tichdiem
        End Get
        Set(ByVal Value As Boolean)
            Me.m_tichdiem = Value
        End Set
    End Property
    ''' <summary>
    ''' doanhso and diemquidoi are independent Doubles. No conversion between them happens here.
    ''' </summary>
    Public Property doanhso() As Double
        Get
            Return Me.m_doanhso
        End Get
        Set(ByVal Value As Double)
            Me.m_doanhso = Value
        End Set
    End Property
    Public Property diemquidoi() As Double
        Get
            Return Me.m_diemquidoi
        End Get
        Set(ByVal Value As Double)
            Me.m_diemquidoi = Value
        End Set
    End Property
    Public Property giamhanghoa() As Boolean
        Get
            Return Me.m_giamhanghoa
        End Get
        Set(ByVal Value As Boolean)
            Me.m_giamhanghoa = Value
        End Set
    End Property
#End Region

End Class
