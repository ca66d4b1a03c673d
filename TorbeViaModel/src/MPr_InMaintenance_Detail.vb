''' <summary>
''' Describes one line of an inbound record as pass-through properties. It holds a parent identifier
''' (InMaintenanceId), product and unit data, quantity, price and exchange, text fields such as
''' SerialNo, Imei and Note, a flag, a date, and display fields ProCode, ProName and Total. No
''' member computes anything, so Total, ProCode and ProName hold only what a caller assigns. The
''' timestamp ngaytra defaults to construction time, and the flag tinhphi to False.
''' </summary>
Public Class MPr_InMaintenance_Detail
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
    ''' A string copy of the parent's identifier. Nothing here checks it, and an empty string is the
    ''' default.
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
    ''' Exchange defaults to 0 here. The matching supplier detail defaults it to 1, so the two
    ''' classes differ on unset rows.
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
    ''' Price is Decimal while Qty and Total are Double. Qty * Price therefore yields a Double, for
    ''' example 2.0 * 150D = 300.0.
    ''' </summary>
    Private m_Price As Decimal = 0
    Public Property Price() As Decimal
        Get
            Return Me.m_Price
        End Get
        Set(ByVal Value As Decimal)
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
    ''' SerialNo and Imei are independent strings. Neither is checked for format or uniqueness, and
    ''' both default to empty.
    ''' </summary>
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
    Private m_Error As String = ""
    ''' <summary>
    ''' The public property is named sError but its field is m_Error.
    ''' </summary>
    Public Property sError() As String
        Get
            Return Me.m_Error
        End Get
        Set(ByVal Value As String)
            Me.m_Error = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False, so a new row reads as not flagged until a caller sets it.
    ''' </summary>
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
    ''' Now() runs at construction, so ngaytra on an unset row is the time the object was created,
    ''' not an empty date.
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
    ''' These three fields sit apart from their properties, below. They back ProCode, ProName and
    ''' Total, which are separate from ProductId and carry no link to it.
    ''' </summary>
    Private _ProCode As String = ""
    Private _ProName As String = ""
    Private _Total As Double = 0

    ''' <summary>
    ''' Total is stored, not computed. A row with Qty 2 and Price 100 still reads Total 0 until a
    ''' caller assigns 200. The setter writes _Total without Me., which is the same field.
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
            Return Me._ProName
        End Get
        Set(ByVal Value As String)
            Me._ProName = Value
        End Set
    End Property
    Public Property ProCode() As String
        Get
            Return Me._ProCode
        End Get
        Set(ByVal Value As String)
            Me._ProCode = Value
        End Set
    End Property
End Class
