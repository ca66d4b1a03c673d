''' <summary>
''' Holds one bank record as plain fields behind get/set properties, with no logic between them.
''' Strings start empty and numbers start at zero, and every setter stores its value unchanged, so
''' no field gets a range, format or null check.
''' </summary>
Public Class MBank
    Private m_s_ID As String = ""
    Private m_s_Bank_ID As String = ""
    Private m_s_Name As String = ""
    Private m_s_Address As String = ""
    ''' <summary>
    ''' Balance and opening amount are separate fields: setting one leaves the other untouched, so
    ''' any difference between them has to be worked out by the caller.
    ''' </summary>
    Private m_m_Balance As Decimal = 0
    Private m_m_Begin As Decimal = 0
    ''' <summary>
    ''' Held as a String, so the currency is stored and compared as text and any value is accepted.
    ''' </summary>
    Private m_i_Currency As String = ""
    Private m_s_Note As String = ""
    Private m_i_Ordinal As Decimal = 0

    Public Property s_ID() As String
        Set(ByVal value As String)
            m_s_ID = value
        End Set
        Get
            Return m_s_ID
        End Get
    End Property
    Public Property s_Bank_ID() As String
        Set(ByVal value As String)
            m_s_Bank_ID = value
        End Set
        Get
            Return m_s_Bank_ID
        End Get
    End Property
    Public Property s_Name() As String
        Set(ByVal value As String)
            m_s_Name = value
        End Set
        Get
            Return m_s_Name
        End Get
    End Property
    Public Property s_Address() As String
        Set(ByVal value As String)
            m_s_Address = value
        End Set
        Get
            Return m_s_Address
        End Get
    End Property
    ''' <summary>
    ''' The public name keeps an m_ prefix while its backing field uses m_m_, so m_Balance here is
    ''' the property, not the field.
    ''' </summary>
    Public Property m_Balance() As Decimal
        Set(ByVal value As Decimal)
            m_m_Balance = value
        End Set
        Get
            Return m_m_Balance
        End Get
    End Property
    Public Property m_Begin() As Decimal
        Set(ByVal value As Decimal)
            m_m_Begin = value
        End Set
        Get
            Return m_m_Begin
        End Get
    End Property
    Public Property i_Currency() As String
        Set(ByVal value As String)
            m_i_Currency = value
        End Set
        Get
            Return m_i_Currency
        End Get
    End Property
    Public Property s_Note() As String
        Set(ByVal value As String)
            m_s_Note = value
        End Set
        Get
            Return m_s_Note
        End Get
    End Property
    Public Property i_Ordinal() As Decimal
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
        Get
            Return m_i_Ordinal
        End Get
    End Property
End Class
