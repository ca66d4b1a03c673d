''' <summary>
''' Models a document header that carries its own list of detail lines, plus the class for those
''' lines. The header starts with an empty detail list, and callers add or replace rows through
''' arrDetail. Nothing here copies header keys into the rows, so each row's
''' OutMaintenance_SupplierId and InMaintenance_SupplierId must be set by the caller. Totals on the
''' header and on each row are stored values, not sums of other fields, and date fields start at the
''' time the object is built.
''' </summary>
Public Class M_OutMaintenance_Supplier
    Private m_s_ID As String = ""
    ''' <summary>
    ''' NumberId and ObjectId are free strings with no uniqueness or format check.
    ''' </summary>
    Private m_NumberId As String = ""
    Private m_DayMonth As DateTime = Now()
    Private m_ObjectId As String = ""
    Private m_InMaintenance_SupplierId As String = ""
    ''' <summary>
    ''' Decimal, while each detail Total is Double, so summing rows into this field needs a
    ''' narrowing conversion; the class does not keep the two in step.
    ''' </summary>
    Private m_Total As Decimal = 0
    Private m_EmpId As String = ""
    Private m_Note As String = ""
    Private m_Ordinal As Integer = 0
    Private m_UCreate As String = ""
    ''' <summary>
    ''' dtCreate and dtEdit each start at Now() when the object is created, so both hold a value on
    ''' a new object even if no edit has happened.
    ''' </summary>
    Private m_dtCreate As DateTime = Now()
    Private m_UEdit As String = ""
    Private m_dtEdit As DateTime = Now()
    ''' <summary>
    ''' Starts as a new empty List, so reading arrDetail on a fresh object gives a list to add to
    ''' rather than Nothing.
    ''' </summary>
    Private m_arrDetail As IList(Of MPr_OutMaintenance_Supplier_Detail) = New List(Of MPr_OutMaintenance_Supplier_Detail)
    ''' <summary>
    ''' Mảng cấu trúc chi tiết 
    ''' </summary>
    ''' <value>IList(Of MPr_OutMaintenance_Supplier_Detail)</value>
    ''' <returns>IList(Of MPr_OutMaintenance_Supplier_Detail)</returns>
    Public Property arrDetail() As IList(Of MPr_OutMaintenance_Supplier_Detail)
        Set(ByVal value As IList(Of MPr_OutMaintenance_Supplier_Detail))
            ' Stores the caller's list reference itself, not a copy, so later changes the caller
            ' makes to that list show here; assigning Nothing makes the getter return Nothing.
            m_arrDetail = value
        End Set
        Get
            Return m_arrDetail
        End Get
    End Property
    ''' <summary>
    ''' Machinhanh keeps its own backing field here, declared beside the property rather than with
    ''' the other fields; it starts at 0.
    ''' </summary>
    Private _Machinhanh As Integer = 0
    Public Property Machinhanh() As Integer
        Get
            Return _Machinhanh
        End Get
        Set(ByVal value As Integer)
            _Machinhanh = value
        End Set
    End Property

    Public Property s_ID() As String
        Set(ByVal value As String)
            m_s_ID = value
        End Set
        Get
            Return m_s_ID
        End Get
    End Property
    Public Property NumberId() As String
        Set(ByVal value As String)
            m_NumberId = value
        End Set
        Get
            Return m_NumberId
        End Get
    End Property
    Public Property DayMonth() As DateTime
        Set(ByVal value As DateTime)
            m_DayMonth = value
        End Set
        Get
            Return m_DayMonth
        End Get
    End Property
    Public Property ObjectId() As String
        Set(ByVal value As String)
            m_ObjectId = value
        End Set
        Get
            Return m_ObjectId
        End Get
    End Property
    ''' <summary>
    ''' Stored independently of any detail row, so the header value and the InMaintenance_SupplierId
    ''' of its rows can differ unless the caller keeps them equal.
    ''' </summary>
    Public Property InMaintenance_SupplierId() As String
        Set(ByVal value As String)
            m_InMaintenance_SupplierId = value
        End Set
        Get
            Return m_InMaintenance_SupplierId
        End Get
    End Property
    Public Property Total() As Decimal
        Set(ByVal value As Decimal)
            m_Total = value
        End Set
        Get
            Return m_Total
        End Get
    End Property
    Public Property EmpId() As String
        Set(ByVal value As String)
            m_EmpId = value
        End Set
        Get
            Return m_EmpId
        End Get
    End Property
    Public Property Note() As String
        Set(ByVal value As String)
            m_Note = value
        End Set
        Get
            Return m_Note
        End Get
    End Property
    Public Property Ordinal() As Integer
        Set(ByVal value As Integer)
            m_Ordinal = value
        End Set
        Get
            Return m_Ordinal
        End Get
    End Property
    Public Property UCreate() As String
        Set(ByVal value As String)
            m_UCreate = value
        End Set
        Get
            Return m_UCreate
        End Get
    End Property
    Public Property dtCreate() As DateTime
        Set(ByVal value As DateTime)
            m_dtCreate = value
        End Set
        Get
            Return m_dtCreate
        End Get
    End Property
    Public Property UEdit() As String
        Set(ByVal value As String)
            m_UEdit = value
        End Set
        Get
            Return m_UEdit
        End Get
    End Property
    Public Property dtEdit() As DateTime
        Set(ByVal value As DateTime)
            m_dtEdit = value
        End Set
        Get
            Return m_dtEdit
        End Get
    End Property

End Class
''' <summary>
''' cấu trúc bảng phụ 
''' </summary>
Public Class MPr_OutMaintenance_Supplier_Detail
    ''' <summary>
    ''' Detail row fields; every amount is stored as given and none is derived from another.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_OutMaintenance_SupplierId As String = ""
    Private m_InMaintenance_SupplierId As String = ""
    Private m_ProductId As String = ""
    Private m_Unit As String = ""
    ''' <summary>
    ''' Defaults to 0, not 1, so an unset exchange value looks the same as an explicit zero.
    ''' </summary>
    Private m_Exchange As Double = 0
    Private m_Qty As Double = 0
    Private m_Price As Double = 0
    Private m_Note As String = ""
    ''' <summary>
    ''' Ordinal starts at 0 for every row, so rows added without one share the same value, and their
    ''' order is then kept only by their position in arrDetail.
    ''' </summary>
    Private m_Ordinal As Integer = 0
    ''' <summary>
    ''' ProCode and ProName are text fields separate from ProductId; setting ProductId does not fill
    ''' them.
    ''' </summary>
    Private m_ProCode As String = ""
    Private m_ProName As String = ""
    ''' <summary>
    ''' Not computed from Qty and Price: with Qty 2 and Price 5, Total stays 0 until it is assigned,
    ''' and later changes to either field leave it unchanged.
    ''' </summary>
    Private _Total As Double = 0
    Public Property Total() As Double
        Get
            Return _Total
        End Get
        Set(ByVal value As Double)
            _Total = value
        End Set
    End Property
    Public Property ProCode() As String
        Get
            Return m_ProCode
        End Get
        Set(ByVal value As String)
            m_ProCode = value
        End Set
    End Property
    Public Property ProName() As String
        Get
            Return m_ProName
        End Get
        Set(ByVal value As String)
            m_ProName = value
        End Set
    End Property
    Public Property s_ID() As String
        Set(ByVal value As String)
            m_s_ID = value
        End Set
        Get
            Return m_s_ID
        End Get
    End Property
    Public Property OutMaintenance_SupplierId() As String
        Set(ByVal value As String)
            m_OutMaintenance_SupplierId = value
        End Set
        Get
            Return m_OutMaintenance_SupplierId
        End Get
    End Property
    Public Property InMaintenance_SupplierId() As String
        Set(ByVal value As String)
            m_InMaintenance_SupplierId = value
        End Set
        Get
            Return m_InMaintenance_SupplierId
        End Get
    End Property

    Public Property ProductId() As String
        Set(ByVal value As String)
            m_ProductId = value
        End Set
        Get
            Return m_ProductId
        End Get
    End Property
    Public Property Unit() As String
        Set(ByVal value As String)
            m_Unit = value
        End Set
        Get
            Return m_Unit
        End Get
    End Property
    Public Property Exchange() As Double
        Set(ByVal value As Double)
            m_Exchange = value
        End Set
        Get
            Return m_Exchange
        End Get
    End Property
    Public Property Qty() As Double
        Set(ByVal value As Double)
            m_Qty = value
        End Set
        Get
            Return m_Qty
        End Get
    End Property
    Public Property Price() As Double
        Set(ByVal value As Double)
            m_Price = value
        End Set
        Get
            Return m_Price
        End Get
    End Property
    Public Property Note() As String
        Set(ByVal value As String)
            m_Note = value
        End Set
        Get
            Return m_Note
        End Get
    End Property
    Public Property Ordinal() As Integer
        Set(ByVal value As Integer)
            m_Ordinal = value
        End Set
        Get
            Return m_Ordinal
        End Get
    End Property

    ''' <summary>
    ''' SerialNo, Imei and DVSC start empty and accept any string, with no format or length check.
    ''' </summary>
    Private m_SerialNo As String = ""
    Private m_Imei As String = ""
    Private m_DVSC As String = ""
    Public Property SerialNo() As String
        Set(ByVal value As String)
            m_SerialNo = value
        End Set
        Get
            Return m_SerialNo
        End Get
    End Property
    Public Property Imei() As String
        Set(ByVal value As String)
            m_Imei = value
        End Set
        Get
            Return m_Imei
        End Get
    End Property
    Public Property DVSC() As String
        Set(ByVal value As String)
            m_DVSC = value
        End Set
        Get
            Return m_DVSC
        End Get
    End Property
    ''' <summary>
    ''' Error text is held per row as a plain string, so an empty value and an unset one look the
    ''' same; nothing in this class sets it.
    ''' </summary>
    Private m_Error As String = ""

    Public Property sError() As String
        Get
            Return m_Error
        End Get
        Set(ByVal value As String)
            m_Error = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as False until the caller assigns tinhphi.
    ''' </summary>
    Private m_tinhphi As Boolean = False

    Public Property tinhphi() As Boolean
        Get
            Return m_tinhphi
        End Get
        Set(ByVal value As Boolean)
            m_tinhphi = value
        End Set
    End Property
    ''' <summary>
    ''' Takes Now() at construction like the header dates, so ngaytra has a value even when it is
    ''' never assigned.
    ''' </summary>
    Private m_ngaytra As DateTime = Now()

    Public Property ngaytra() As DateTime
        Get
            Return m_ngaytra
        End Get
        Set(ByVal value As DateTime)
            m_ngaytra = value
        End Set
    End Property
    ''' <summary>
    ''' nhanviensua and phukien are free text, empty by default, with no check on their content.
    ''' </summary>
    Private m_nhanviensua As String = ""

    Public Property nhanviensua() As String
        Get
            Return m_nhanviensua
        End Get
        Set(ByVal value As String)
            m_nhanviensua = value
        End Set
    End Property
    Private m_phukien As String = ""

    Public Property phukien() As String
        Get
            Return m_phukien
        End Get
        Set(ByVal value As String)
            m_phukien = value
        End Set
    End Property
End Class
