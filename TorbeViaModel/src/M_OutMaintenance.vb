''' <summary>
''' Models a header record with two detail lists of the same row type, MPr_OutMaintenance_Detail:
''' arrDetail and arrDetailRep. Each is its own new list per instance, so rows added to one never
''' appear in the other. The header keeps an InMaintenanceId string but does not push it, or its own
''' s_ID, into the rows. Total is Decimal and only stores what is assigned. The date fields default
''' to construction time, and IsCash defaults to False.
''' </summary>
Public Class M_OutMaintenance
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    Private m_NumberId As String = ""
    Public Property NumberId() As String
        Get
            Return Me.m_NumberId
        End Get
        Set(ByVal Value As String)
            Me.m_NumberId = Value
        End Set
    End Property
    ''' <summary>
    ''' Set from Now() when the object is built, so an unset DayMonth is the creation time.
    ''' </summary>
    Private m_DayMonth As DateTime = Now()
    Public Property DayMonth() As DateTime
        Get
            Return Me.m_DayMonth
        End Get
        Set(ByVal Value As DateTime)
            Me.m_DayMonth = Value
        End Set
    End Property
    Private m_ObjectId As String = ""
    Public Property ObjectId() As String
        Get
            Return Me.m_ObjectId
        End Get
        Set(ByVal Value As String)
            Me.m_ObjectId = Value
        End Set
    End Property
    ''' <summary>
    ''' A plain string with no check against any row's InMaintenanceId, so header and rows can
    ''' disagree.
    ''' </summary>
    Private m_InMaintenanceId As String = ""
    Public Property InMaintenanceId() As String
        Get
            Return Me.m_InMaintenanceId
        End Get
        Set(ByVal Value As String)
            Me.m_InMaintenanceId = Value
        End Set
    End Property
    ''' <summary>
    ''' Total is Decimal here, while M_InMaintenance_Supplier.Total is Double. It is not summed from
    ''' the rows, so two rows with totals 40 and 60 leave it at 0 until 100 is assigned.
    ''' </summary>
    Private m_Total As Decimal = 0
    Public Property Total() As Decimal
        Get
            Return Me.m_Total
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Total = Value
        End Set
    End Property
    Private m_EmpId As String = ""
    Public Property EmpId() As String
        Get
            Return Me.m_EmpId
        End Get
        Set(ByVal Value As String)
            Me.m_EmpId = Value
        End Set
    End Property
    Private m_Note As String = ""
    Public Property Note() As String
        Get
            Return Me.m_Note
        End Get
        Set(ByVal Value As String)
            Me.m_Note = Value
        End Set
    End Property
    Private m_Ordinal As Integer = 0
    Public Property Ordinal() As Integer
        Get
            Return Me.m_Ordinal
        End Get
        Set(ByVal Value As Integer)
            Me.m_Ordinal = Value
        End Set
    End Property
    Private m_UCreate As String = ""
    Public Property UCreate() As String
        Get
            Return Me.m_UCreate
        End Get
        Set(ByVal Value As String)
            Me.m_UCreate = Value
        End Set
    End Property
    ''' <summary>
    ''' dtCreate and dtEdit each take their own Now() at construction, so on a new record they may
    ''' differ slightly.
    ''' </summary>
    Private m_dtCreate As DateTime = Now()
    Public Property dtCreate() As DateTime
        Get
            Return Me.m_dtCreate
        End Get
        Set(ByVal Value As DateTime)
            Me.m_dtCreate = Value
        End Set
    End Property
    Private m_UEdit As String = ""
    Public Property UEdit() As String
        Get
            Return Me.m_UEdit
        End Get
        Set(ByVal Value As String)
            Me.m_UEdit = Value
        End Set
    End Property
    Private m_dtEdit As DateTime = Now()
    Public Property dtEdit() As DateTime
        Get
            Return Me.m_dtEdit
        End Get
        Set(ByVal Value As DateTime)
            Me.m_dtEdit = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts as a fresh empty List for each instance. The getter returns that list itself, and the
    ''' setter keeps the given reference without copying it, so it accepts Nothing.
    ''' </summary>
    Private m_arrDetail As IList(Of MPr_OutMaintenance_Detail) = New List(Of MPr_OutMaintenance_Detail)

    Public Property arrDetail() As IList(Of MPr_OutMaintenance_Detail)
        Get
            Return Me.m_arrDetail
        End Get
        Set(ByVal Value As IList(Of MPr_OutMaintenance_Detail))
            Me.m_arrDetail = Value
        End Set
    End Property
    ''' <summary>
    ''' arrDetailRep is a second, independent list of the same row type. Moving a row between the
    ''' two lists means removing it from one and adding it to the other.
    ''' </summary>
    Private m_arrDetailRep As IList(Of MPr_OutMaintenance_Detail) = New List(Of MPr_OutMaintenance_Detail)

    Public Property arrDetailRep() As IList(Of MPr_OutMaintenance_Detail)
        Get
            Return Me.m_arrDetailRep
        End Get
        Set(ByVal Value As IList(Of MPr_OutMaintenance_Detail))
            Me.m_arrDetailRep = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False. It is only stored and never read by any member here.
    ''' </summary>
    Private _IsCash As Boolean = False
    Public Property IsCash() As Boolean
        Get
            Return Me._IsCash
        End Get
        Set(ByVal Value As Boolean)
            Me._IsCash = Value
        End Set
    End Property
    ''' <summary>
    ''' Machinhanh starts at 0, and no range is enforced on assignment.
    ''' </summary>
    Private _Machinhanh As Integer = 0
    Public Property Machinhanh() As Integer
        Get
            Return Me._Machinhanh
        End Get
        Set(ByVal Value As Integer)
            Me._Machinhanh = Value
        End Set
    End Property

End Class
