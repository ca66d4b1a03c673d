' Stores one currency record as property pairs over private fields: a name, an exchange figure,
' begin and in-stock amounts, a system flag, a sort number and a note. Nothing relates m_Exchange
' to m_Begin or m_Instock, and each holds only what a caller assigns.
Imports System

Public Class M_Currency
    ''' <summary>
    ''' i_ID is a String that starts empty, while OrderNo_i is an Integer that starts at 0. Code
    ''' that looks up or sorts by either must use the matching type.
    ''' </summary>
    Private m_i_ID As String = ""
    Public Property i_ID() As String
        Get
            Return m_i_ID
        End Get
        Set(ByVal Value As String)
            m_i_ID = Value
        End Set
    End Property
    Private m_IDKH_s As String = ""
    Public Property IDKH_s() As String
        Get
            Return m_IDKH_s
        End Get
        Set(ByVal Value As String)
            m_IDKH_s = Value
        End Set
    End Property
    Private m_s_Name As String = ""
    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal Value As String)
            m_s_Name = Value
        End Set
    End Property
    ''' <summary>
    ''' The public property m_Exchange is backed by m_m_Exchange and starts at 0. Dividing by an
    ''' unset exchange value in Double arithmetic gives Infinity, or NaN for 0/0, instead of raising
    ''' an exception.
    ''' </summary>
    Private m_m_Exchange As Double = 0
    Public Property m_Exchange() As Double
        Get
            Return m_m_Exchange
        End Get
        Set(ByVal Value As Double)
            m_m_Exchange = Value
        End Set
    End Property
    Private m_s_Note As String = ""
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal Value As String)
            m_s_Note = Value
        End Set
    End Property
    Private m_isSys As Boolean = False
    Public Property isSys() As Boolean
        Get
            Return m_isSys
        End Get
        Set(ByVal Value As Boolean)
            m_isSys = Value
        End Set
    End Property
    Private m_OrderNo_i As Integer = 0
    Public Property OrderNo_i() As Integer
        Get
            Return m_OrderNo_i
        End Get
        Set(ByVal Value As Integer)
            m_OrderNo_i = Value
        End Set
    End Property
    Private m_m_Begin As Double = 0
    Public Property m_Begin() As Double
        Get
            Return m_m_Begin
        End Get
        Set(ByVal Value As Double)
            m_m_Begin = Value
        End Set
    End Property
    Private m_m_Instock As Double = 0
    Public Property m_Instock() As Double
        Get
            Return m_m_Instock
        End Get
        Set(ByVal Value As Double)
            m_m_Instock = Value
        End Set
    End Property
End Class
