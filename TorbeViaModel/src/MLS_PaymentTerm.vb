''' <summary>
''' Holds one payment term: a name, a note, two day counts, a discount rate, an order number and a
''' string key, each as a plain get/set property.
''' </summary>
Public Class MLS_PaymentTerm
    Private m_IDKH_s As String
    Private m_s_ID, m_s_Name, m_s_Note As String
    Private m_i_DayNum, m_i_PrepaidDay As Integer
    Private m_f_Discount As Double
    Private m_OrderNo_i As Integer

    ''' <summary>
    ''' Only the name, note, day counts and discount are initialised. m_IDKH_s and m_s_ID stay
    ''' Nothing and m_OrderNo_i stays 0 until a caller sets them, so code that reads s_ID or IDKH_s
    ''' on a new instance must allow for Nothing.
    ''' </summary>
    Sub New()
        m_s_Name = ""
        m_s_Note = ""
        m_i_DayNum = 0
        m_i_PrepaidDay = 0
        m_f_Discount = 0
    End Sub
    Public Property IDKH_s() As String

        Get

            Return m_IDKH_s

        End Get

        Set(ByVal Value As String)

            m_IDKH_s = Value

        End Set

    End Property


    Public Property s_ID() As String

        Get

            Return m_s_ID

        End Get

        Set(ByVal Value As String)

            m_s_ID = Value

        End Set

    End Property


    Public Property s_Name() As String

        Get

            Return m_s_Name

        End Get

        Set(ByVal Value As String)

            m_s_Name = Value

        End Set

    End Property


    Public Property s_Note() As String

        Get

            Return m_s_Note

        End Get

        Set(ByVal Value As String)

            m_s_Note = Value

        End Set

    End Property


    Public Property i_DayNum() As Integer

        Get

            Return m_i_DayNum

        End Get

        Set(ByVal Value As Integer)

            m_i_DayNum = Value

        End Set

    End Property


    Public Property i_PrepaidDay() As Integer

        Get

            Return m_i_PrepaidDay

        End Get

        Set(ByVal Value As Integer)

            m_i_PrepaidDay = Value

        End Set

    End Property


    ''' <summary>
    ''' Stored as a Double with no range check, so any value, negative included, is kept as given.
    ''' </summary>
    Public Property f_Discount() As Double

        Get

            Return m_f_Discount

        End Get

        Set(ByVal Value As Double)

            m_f_Discount = Value

        End Set

    End Property
    ''' <summary>
    ''' Backed by m_OrderNo_i, which the constructor does not set, so a new instance reports 0.
    ''' </summary>
    Public Property OrderNO_i() As Integer
        Get

            Return m_OrderNo_i

        End Get

        Set(ByVal Value As Integer)

            m_OrderNo_i = Value

        End Set
    End Property
End Class
