''' <summary>
''' Describes one line of an outbound record as pass-through properties. It carries both its own
''' parent key (OutMaintenanceId) and an inbound key (InMaintenanceId), along with product,
''' quantity, price and the same text, flag and date fields as the inbound detail. It adds BH and
''' ChiphiNV. M_OutMaintenance keeps instances of this class in two separate lists, arrDetail and
''' arrDetailRep, and nothing on a row records which list holds it. No member derives a value:
''' Total, ProCode, ProName and ChiphiNV hold only what callers assign.
''' </summary>
Public Class MPr_OutMaintenance_Detail
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return Me.m_s_ID
        End Get
        Set(ByVal Value As String)
            Me.m_s_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' OutMaintenanceId and InMaintenanceId are independent strings. Setting one never fills the
    ''' other, and neither is checked against M_OutMaintenance.s_ID or
    ''' M_OutMaintenance.InMaintenanceId.
    ''' </summary>
    Private m_OutMaintenanceId As String = ""
    Public Property OutMaintenanceId() As String
        Get
            Return Me.m_OutMaintenanceId
        End Get
        Set(ByVal Value As String)
            Me.m_OutMaintenanceId = Value
        End Set
    End Property
    Private m_InMaintenanceId As String = ""
    Public Property InMaintenanceId() As String
        Get
            Return Me.m_InMaintenanceId
        End Get
        Set(ByVal Value As String)
            Me.m_InMaintenanceId = Value
        End Set
    End Property
    Private m_ProductId As String = ""
    Public Property ProductId() As String
        Get
            Return Me.m_ProductId
        End Get
        Set(ByVal Value As String)
            Me.m_ProductId = Value
        End Set
    End Property
    Private m_Unit As String = ""
    Public Property Unit() As String
        Get
            Return Me.m_Unit
        End Get
        Set(ByVal Value As String)
            Me.m_Unit = Value
        End Set
    End Property
    ''' <summary>
    ''' Exchange defaults to 0, as in MPr_InMaintenance_Detail, so an unset row multiplies any
    ''' quantity to 0.
    ''' </summary>
    Private m_Exchange As Double = 0
    Public Property Exchange() As Double
        Get
            Return Me.m_Exchange
        End Get
        Set(ByVal Value As Double)
            Me.m_Exchange = Value
        End Set
    End Property
    Private m_Qty As Double = 0
    Public Property Qty() As Double
        Get
            Return Me.m_Qty
        End Get
        Set(ByVal Value As Double)
            Me.m_Qty = Value
        End Set
    End Property
    ''' <summary>
    ''' Price is Double here, while MPr_InMaintenance_Detail.Price is Decimal. Copying a price from
    ''' an inbound row converts the value.
    ''' </summary>
    Private m_Price As Double = 0
    Public Property Price() As Double
        Get
            Return Me.m_Price
        End Get
        Set(ByVal Value As Double)
            Me.m_Price = Value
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

    ''' <summary>
    ''' These fields back ProCode, ProName and Total, which are declared below them. None of the
    ''' three is filled from ProductId.
    ''' </summary>
    Private m_ProCode As String = ""
    Private m_ProName As String = ""
    Private _Total As Double = 0

    ''' <summary>
    ''' Stored as assigned, never computed. Qty 2 with Price 50 leaves Total at 0 until a caller
    ''' sets 100.
    ''' </summary>
    Public Property Total() As Double
        Get
            Return Me._Total
        End Get
        Set(ByVal Value As Double)
            _Total = Value
        End Set
    End Property
    Public Property ProName() As String
        Get
            Return Me.m_ProName
        End Get
        Set(ByVal Value As String)
            Me.m_ProName = Value
        End Set
    End Property

    Public Property ProCode() As String
        Get
            Return Me.m_ProCode
        End Get
        Set(ByVal Value As String)
            Me.m_ProCode = Value
        End Set
    End Property
    Private m_SerialNo As String = ""
    Public Property SerialNo() As String
        Get
            Return Me.m_SerialNo
        End Get
        Set(ByVal Value As String)
            Me.m_SerialNo = Value
        End Set
    End Property
    Private m_Imei As String = ""
    Public Property Imei() As String
        Get
            Return Me.m_Imei
        End Get
        Set(ByVal Value As String)
            Me.m_Imei = Value
        End Set
    End Property
    Private m_DVSC As String = ""
    Public Property DVSC() As String
        Get
            Return Me.m_DVSC
        End Get
        Set(ByVal Value As String)
            Me.m_DVSC = Value
        End Set
    End Property
    ''' <summary>
    ''' The property is named sError, but it is backed by m_Error.
    ''' </summary>
    Private m_Error As String = ""
    Public Property sError() As String
        Get
            Return Me.m_Error
        End Get
        Set(ByVal Value As String)
            Me.m_Error = Value
        End Set
    End Property
    Private m_tinhphi As Boolean = False
    Public Property tinhphi() As Boolean
        Get
            Return Me.m_tinhphi
        End Get
        Set(ByVal Value As Boolean)
            Me.m_tinhphi = Value
        End Set
    End Property
    ''' <summary>
    ''' Takes Now() at construction, so a fresh row reports its creation time here.
    ''' </summary>
    Private m_ngaytra As DateTime = Now()
    Public Property ngaytra() As DateTime
        Get
            Return Me.m_ngaytra
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ngaytra = Value
        End Set
    End Property
    Private m_nhanviensua As String = ""
    Public Property nhanviensua() As String
        Get
            Return Me.m_nhanviensua
        End Get
        Set(ByVal Value As String)
            Me.m_nhanviensua = Value
        End Set
    End Property
    Private m_phukien As String = ""
    Public Property phukien() As String
        Get
            Return Me.m_phukien
        End Get
        Set(ByVal Value As String)
            Me.m_phukien = Value
        End Set
    End Property
    ''' <summary>
    ''' Stores a plain string, empty by default, with no checking.
    ''' </summary>
    Private _BH As String = ""
    Public Property BH() As String
        Get
            Return Me._BH
        End Get
        Set(ByVal Value As String)
            Me._BH = Value
        End Set
    End Property
    ''' <summary>
    ''' ChiphiNV is a Double independent of Total and Price. Nothing adds it into Total, so a row
    ''' with Total 100 and ChiphiNV 20 still reads Total 100.
    ''' </summary>
    Private _ChiphiNV As Double = 0
    Public Property ChiphiNV() As Double
        Get
            Return Me._ChiphiNV
        End Get
        Set(ByVal Value As Double)
            Me._ChiphiNV = Value
        End Set
    End Property


End Class
