' Carries one line item: keys, two product names, a unit, quantity, price, several tax figures, a
' total, an ordinal and a note, each a plain property over a private field. No member computes
' another. Total, TotalTax and PriceTax therefore hold only what a caller stored and do not follow
' later changes to Qty or Price. Numeric types are mixed: Price is Decimal, while the quantity,
' tax and total figures are Double.
Imports System

Public Class M_ChitietHoadon
    ''' <summary>
    ''' s_ID, MaHD and Product_ID are strings, so these keys compare as text and start out empty
    ''' rather than as 0.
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
    Private m_MaHD As String = ""
    Public Property MaHD() As String
        Get
            Return m_MaHD
        End Get
        Set(ByVal Value As String)
            m_MaHD = Value
        End Set
    End Property
    Private m_Product_ID As String = ""
    Public Property Product_ID() As String
        Get
            Return m_Product_ID
        End Get
        Set(ByVal Value As String)
            m_Product_ID = Value
        End Set
    End Property
    Private m_Product_Name As String = ""
    Public Property Product_Name() As String
        Get
            Return m_Product_Name
        End Get
        Set(ByVal Value As String)
            m_Product_Name = Value
        End Set
    End Property
    Private m_Product_Name2 As String = ""
    Public Property Product_Name2() As String
        Get
            Return m_Product_Name2
        End Get
        Set(ByVal Value As String)
            m_Product_Name2 = Value
        End Set
    End Property
    Private m_Unit As String = ""
    Public Property Unit() As String
        Get
            Return m_Unit
        End Get
        Set(ByVal Value As String)
            m_Unit = Value
        End Set
    End Property
    ''' <summary>
    ''' Being a Double, Qty keeps fractional quantities. It starts at 0, and no range is enforced,
    ''' so negative values pass through unchanged.
    ''' </summary>
    Private m_Qty As Double = 0
    Public Property Qty() As Double
        Get
            Return m_Qty
        End Get
        Set(ByVal Value As Double)
            m_Qty = Value
        End Set
    End Property
    ''' <summary>
    ''' In VB arithmetic a Decimal combined with a Double yields a Double, so Qty * Price is
    ''' computed in Double. For example, Qty 2 with Price 10.5D gives the Double 21, which needs
    ''' CDec before it can be stored back as a Decimal.
    ''' </summary>
    Private m_Price As Decimal = 0
    Public Property Price() As Decimal
        Get
            Return m_Price
        End Get
        Set(ByVal Value As Decimal)
            m_Price = Value
        End Set
    End Property

    Private m_PriceTax As Double = 0
    Public Property PriceTax() As Double
        Get
            Return m_PriceTax
        End Get
        Set(ByVal Value As Double)
            m_PriceTax = Value
        End Set
    End Property

    ''' <summary>
    ''' The public property m_VAT is backed by _m_VAT. It sits beside f_VAT and TotalTax as three
    ''' independent Double tax values that nothing in this class reconciles.
    ''' </summary>
    Private _m_VAT As Double = 0
    Public Property m_VAT() As Double
        Get
            Return _m_VAT
        End Get
        Set(ByVal Value As Double)
            _m_VAT = Value
        End Set
    End Property

    Private _TotalTax As Double = 0
    Public Property TotalTax() As Double
        Get
            Return _TotalTax
        End Get
        Set(ByVal Value As Double)
            _TotalTax = Value
        End Set
    End Property
    Private _f_VAT As Double = 0
    Public Property f_VAT() As Double
        Get
            Return _f_VAT
        End Get
        Set(ByVal Value As Double)
            _f_VAT = Value
        End Set
    End Property
    Private _chuanloai As String = ""
    Public Property chuanloai() As String
        Get
            Return _chuanloai
        End Get
        Set(ByVal value As String)
            _chuanloai = value
        End Set
    End Property
    Private m_Total As Double = 0
    Public Property Total() As Double
        Get
            Return m_Total
        End Get
        Set(ByVal Value As Double)
            m_Total = Value
        End Set
    End Property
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
End Class
