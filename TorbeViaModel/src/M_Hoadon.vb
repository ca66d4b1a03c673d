' Holds one document header: identifying numbers, customer details, dates, tax and discount
' figures, totals, an amount in words, upload and deletion flags, audit fields and a list of
' M_ChitietHoadon lines in ArrDetail. Every member is a plain property over a field and none is
' computed. Totals, tax, discount and Inwords therefore stay as callers set them and do not track
' ArrDetail. Fields declared with Dim at class level are private, just like those declared
' Private.
Imports System
Imports System.Collections.Generic

Public Class M_Hoadon
    ''' <summary>
    ''' s_ID, SoHD and SoHieuHD are three separate strings. Setting one never fills the others, so
    ''' each reader depends on whoever set that particular one.
    ''' </summary>
    Private m_s_ID As String = ""
    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal Value As String)
            m_s_ID = Value
        End Set
    End Property

    Dim m_SoHD As String = ""
    Public Property SoHD() As String
        Get
            Return m_SoHD
        End Get
        Set(ByVal value As String)
            m_SoHD = value
        End Set
    End Property
    ''' <summary>
    ''' CCCD, MST, Email and PassportNumber are plain strings with no format or length check.
    ''' </summary>
    Dim _CCCD As String = ""
    Public Property CCCD() As String
        Get
            Return _CCCD
        End Get
        Set(ByVal value As String)
            _CCCD = value
        End Set
    End Property
    Dim m_SoHieuHD As String = ""
    Public Property SoHieuHD() As String
        Get
            Return m_SoHieuHD
        End Get
        Set(ByVal value As String)
            m_SoHieuHD = value
        End Set
    End Property
    Dim _Mauso As String = ""
    Public Property Mauso() As String
        Get
            Return _Mauso
        End Get
        Set(ByVal value As String)
            _Mauso = value
        End Set
    End Property
    ''' <summary>
    ''' Object_ID and ObjID are distinct fields with no link between them, so a value stored through
    ''' one is not visible through the other.
    ''' </summary>
    Dim m_Object_ID As String = ""
    Public Property Object_ID() As String
        Get
            Return m_Object_ID
        End Get
        Set(ByVal value As String)
            m_Object_ID = value
        End Set
    End Property
    Dim _ObjID As String = ""
    Public Property ObjID() As String
        Get
            Return _ObjID
        End Get
        Set(ByVal value As String)
            _ObjID = value
        End Set
    End Property
    ''' <summary>
    ''' PayMent is a String, so the stored choice is free text and is not limited to any set of
    ''' values.
    ''' </summary>
    Dim m_PayMent As String = ""
    Public Property PayMent() As String
        Get
            Return m_PayMent
        End Get
        Set(ByVal Value As String)
            m_PayMent = Value
        End Set
    End Property
    Dim m_Object_Name As String = ""
    Public Property Object_Name() As String
        Get
            Return m_Object_Name
        End Get
        Set(ByVal value As String)
            m_Object_Name = value
        End Set
    End Property
    Dim m_Address As String = ""
    Public Property Address() As String
        Get
            Return m_Address
        End Get
        Set(ByVal value As String)
            m_Address = value
        End Set
    End Property
    Dim m_MST As String = ""
    Public Property MST() As String
        Get
            Return m_MST
        End Get
        Set(ByVal value As String)
            m_MST = value
        End Set
    End Property
    Dim _Email As String = ""
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property
    ''' <summary>
    ''' CreateDate and NgayHoadon each read Now at construction, so a new instance carries the
    ''' current date and time in both until they are assigned.
    ''' </summary>
    Dim m_CreateDate As DateTime = Now
    Public Property CreateDate() As DateTime
        Get
            Return m_CreateDate
        End Get
        Set(ByVal value As DateTime)
            m_CreateDate = value
        End Set
    End Property
    Dim m_NgayHoadon As DateTime = Now
    Public Property NgayHoadon() As DateTime
        Get
            Return m_NgayHoadon
        End Get
        Set(ByVal value As DateTime)
            m_NgayHoadon = value
        End Set
    End Property


    ''' <summary>
    ''' STT starts at 0 and is not kept in step with any position in ArrDetail or elsewhere.
    ''' </summary>
    Private m_STT As Integer = 0
    Public Property STT() As Integer
        Get
            Return m_STT
        End Get
        Set(ByVal Value As Integer)
            m_STT = Value
        End Set
    End Property
    Private m_Note As String = ""
    Public Property Note() As String
        Get
            Return m_Note
        End Get
        Set(ByVal Value As String)
            m_Note = Value
        End Set
    End Property
    Dim _Diengiai As String = ""
    Public Property Diengiai() As String
        Get
            Return _Diengiai
        End Get
        Set(ByVal value As String)
            _Diengiai = value
        End Set
    End Property

    ''' <summary>
    ''' VAT and f_Discount are Doubles stored as given. This class applies neither of them to
    ''' TotalNoneTax to produce TotalTax.
    ''' </summary>
    Private _VAT As Double = 0

    ''' <summary>
    ''' Thuế bằng %
    ''' </summary>
    ''' <value>Thuế theo %</value>
    ''' <returns>Tỷ lệ thuế theo %</returns>
    Public Property VAT() As Double
        Get
            Return _VAT
        End Get
        Set(ByVal Value As Double)
            _VAT = Value
        End Set
    End Property

    ''' <summary>
    ''' m_VAT reads and writes tienthue, while VAT reads and writes _VAT. Changing one never updates
    ''' the other.
    ''' </summary>
    Dim tienthue As Double = 0
    ''' <summary>
    ''' Thuế bằng giá trị
    ''' </summary>
    ''' <value>Tiền thuế</value>
    ''' <returns>Tiền thuế</returns>
    Public Property m_VAT() As Double
        Get
            Return tienthue
        End Get
        Set(ByVal Value As Double)
            tienthue = Value
        End Set
    End Property

    Dim _fDis As Double = 0
    ''' <summary>
    ''' Chiêt khấu theo %
    ''' </summary>
    ''' <value>Chiêt khấu theo %</value>
    ''' <returns>Chiêt khấu theo %</returns>
    Public Property f_Discount() As Double
        Get
            Return _fDis
        End Get
        Set(ByVal Value As Double)
            _fDis = Value
        End Set
    End Property
    ''' <summary>
    ''' m_Discount reads and writes _mDis. Like f_Discount, it is independent of both totals and of
    ''' the other discount field.
    ''' </summary>
    Dim _mDis As Double = 0

    Public Property m_Discount() As Double
        Get
            Return _mDis
        End Get
        Set(ByVal Value As Double)
            _mDis = Value
        End Set
    End Property


    ''' <summary>
    ''' The totals are Decimal while the VAT and discount figures are Double. Combining them in VB
    ''' yields a Double, so results need CDec to go back into TotalNoneTax or TotalTax. For example,
    ''' 100D * 0.5 gives the Double 50.
    ''' </summary>
    Private m_TotalNoneTax As Decimal = 0
    Public Property TotalNoneTax() As Decimal
        Get
            Return m_TotalNoneTax
        End Get
        Set(ByVal Value As Decimal)
            m_TotalNoneTax = Value
        End Set
    End Property
    Private m_TotalTax As Decimal = 0
    Public Property TotalTax() As Decimal
        Get
            Return m_TotalTax
        End Get
        Set(ByVal Value As Decimal)
            m_TotalTax = Value
        End Set
    End Property
    Private m_Phone As String = ""
    Public Property Phone() As String
        Get
            Return m_Phone
        End Get
        Set(ByVal Value As String)
            m_Phone = Value
        End Set
    End Property
    Private m_Fax As String = ""
    Public Property Fax() As String
        Get
            Return m_Fax
        End Get
        Set(ByVal value As String)
            m_Fax = value
        End Set
    End Property
    Private m_Company As String = ""
    Public Property Company() As String
        Get
            Return m_Company
        End Get
        Set(ByVal value As String)
            m_Company = value
        End Set
    End Property
    ''' <summary>
    ''' Inwords is only stored. Nothing here builds it from TotalTax or TotalNoneTax, so it can
    ''' disagree with them if either changes afterwards.
    ''' </summary>
    Private m_Inwords As String = ""
    Public Property Inwords() As String
        Get
            Return m_Inwords
        End Get
        Set(ByVal value As String)
            m_Inwords = value
        End Set
    End Property

    ''' <summary>
    ''' Has no initializer, so a new M_Hoadon has ArrDetail = Nothing. Calling Add or For Each on it
    ''' before a list is assigned throws NullReferenceException, and the setter keeps the caller's
    ''' list reference rather than a copy.
    ''' </summary>
    Private m_ArrDetail As IList(Of M_ChitietHoadon)
    Public Property ArrDetail() As IList(Of M_ChitietHoadon)
        Get
            Return m_ArrDetail
        End Get
        Set(ByVal value As IList(Of M_ChitietHoadon))
            m_ArrDetail = value
        End Set
    End Property

    Private m_OrderID As String = ""
    Public Property OrderID() As String
        Get
            Return m_OrderID
        End Get
        Set(ByVal value As String)
            m_OrderID = value
        End Set
    End Property
    ' Chữ ký số
    Dim _sKey As String = ""
    Public Property sKey() As String
        Get
            Return _sKey
        End Get
        Set(ByVal value As String)
            _sKey = value
        End Set
    End Property
    Dim _RelatedUnitCode As String = ""
    Public Property RelatedUnitCode() As String
        Get
            Return _RelatedUnitCode
        End Get
        Set(ByVal value As String)
            _RelatedUnitCode = value
        End Set
    End Property
    Dim _PassportNumber As String = ""
    Public Property PassportNumber() As String
        Get
            Return _PassportNumber
        End Get
        Set(ByVal value As String)
            _PassportNumber = value
        End Set
    End Property
    ''' <summary>
    ''' HisID and sHisKey read and write _HisID and _HisKey. Nothing here ties them to sKey or s_ID.
    ''' </summary>
    Dim _HisID As String = ""
    Public Property HisID() As String
        Get
            Return _HisID
        End Get
        Set(ByVal value As String)
            _HisID = value
        End Set
    End Property
    Dim _HisKey As String = ""
    Public Property sHisKey() As String
        Get
            Return _HisKey
        End Get
        Set(ByVal value As String)
            _HisKey = value
        End Set
    End Property
    ''' <summary>
    ''' IsUpload and IsDel both start False and are independent, so a record can have both set.
    ''' transactionID and kqUpload are not cleared when either flag changes.
    ''' </summary>
    Dim _IsUpload As Boolean = False
    Public Property IsUpload() As Boolean
        Get
            Return _IsUpload
        End Get
        Set(ByVal value As Boolean)
            _IsUpload = value
        End Set
    End Property
    Dim _IsDel As Boolean = False
    Public Property IsDel() As Boolean
        Get
            Return _IsDel
        End Get
        Set(ByVal value As Boolean)
            _IsDel = value
        End Set
    End Property
    Dim _transactionID As String = ""
    Public Property transactionID() As String
        Get
            Return _transactionID
        End Get
        Set(ByVal value As String)
            _transactionID = value
        End Set
    End Property

    Dim _kqUpload As String = ""
    Public Property kqUpload() As String
        Get
            Return _kqUpload
        End Get
        Set(ByVal value As String)
            _kqUpload = value
        End Set
    End Property
    ''' <summary>
    ''' ArrNumber holds a single String with an empty default; it is not a list like ArrDetail.
    ''' </summary>
    Dim _ArrNumber As String = ""
    Public Property ArrNumber() As String
        Get
            Return _ArrNumber
        End Get
        Set(ByVal value As String)
            _ArrNumber = value
        End Set
    End Property
    Private m_UserCreate As String = ""
    Public Property UserCreate() As String
        Get
            Return m_UserCreate
        End Get
        Set(ByVal Value As String)
            m_UserCreate = Value
        End Set
    End Property
    Private m_UserEdit As String = ""
    Public Property UserEdit() As String
        Get
            Return m_UserEdit
        End Get
        Set(ByVal Value As String)
            m_UserEdit = Value
        End Set
    End Property
    ''' <summary>
    ''' dtEdit starts at a fixed date parsed by CDate, not at Now like CreateDate and NgayHoadon. A
    ''' new instance therefore shows an edit time far earlier than its creation time until one is
    ''' assigned.
    ''' </summary>
    Private m_dtEdit As DateTime = CDate("1900-1-1")
    Public Property dtEdit() As DateTime
        Get
            Return m_dtEdit
        End Get
        Set(ByVal Value As DateTime)
            m_dtEdit = Value
        End Set
    End Property
End Class
