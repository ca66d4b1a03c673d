' Holds one quote as a mutable set of header values plus a list of MPR_Quote lines, and defines
' value equality between two quotes. Every property reads or writes its backing field directly,
' with no validation and no derived values. Amounts such as the two VAT forms, the totals,
' discount and deduction stay consistent only if the caller sets them that way. Equals checks the
' compared header fields in order and returns False at the first mismatch. Only when all of them
' match does it compare the two line lists as sets.
Imports System
Public Class MLS_Quote
    Private m_s_ID As String = ""
    Private m_s_Order_ID As String = ""
    ''' <summary>
    ''' This field and dt_ValidDate below start at the moment of construction. Two quotes built at
    ''' different instants therefore differ in both dates, and fail Equals, until both dates are
    ''' assigned explicitly.
    ''' </summary>
    Private m_dt_CreateDate As Date = Now
    Private m_dt_ValidDate As Date = Now
    Private m_b_Valid As Boolean = False
    Private m_s_Object_ID As String = ""
    Private m_s_Employee_ID As String = ""
    Private m_s_Currency As String = ""
    Private m_s_Word As String = ""
    ''' <summary>
    ''' VAT is kept twice: as a Double here and as a Decimal in m_m_VAT. Nothing ties the two
    ''' together, and Equals checks both, so two quotes must match in each form to be equal.
    ''' </summary>
    Private m_f_VAT As Double = 0
    Private m_m_VAT As Decimal = 0
    ''' <summary>
    ''' m_m_Total1, m_m_Discount and m_m_Total2 are stored independently; the class never computes
    ''' one from the others.
    ''' </summary>
    Private m_m_Total1 As Decimal = 0
    Private m_m_Discount As Decimal = 0
    Private m_m_Total2 As Decimal = 0
    Private m_s_Note As String = ""
    ''' <summary>
    ''' This is a Decimal despite its i_ prefix, and Equals leaves it out; i_TermID further down is
    ''' a String and is compared.
    ''' </summary>
    Private m_i_IDSort As Decimal = 0
    Private m_s_Status As String = ""
    ''' <summary>
    ''' Deduction, like VAT, is held as both a Decimal and a Double (m_f_Deduction). The two are set
    ''' independently and both are checked by Equals.
    ''' </summary>
    Private m_m_Deduction As Decimal = 0
    Private m_f_Deduction As Double = 0
    Private m_i_TermID As String = ""
    Private m_s_Creator As String = ""
    Private m_s_Editor As String = ""
    Private m_dt_Create As Date = Now
    Private m_dt_Edit As Date = Now
    Private m_s_ContactID As String = ""
    ''' <summary>
    ''' This field starts as Nothing, not as an empty list. A quote must receive a list through
    ''' ArrPRQuote before Equals is called on it or with it as the argument, because For Each over
    ''' Nothing throws NullReferenceException.
    ''' </summary>
    Private m_ArrPRQuote As IList(Of MPR_Quote)
    Private m_s_IDFromHQ As String = ""
    ''' <summary>
    ''' This integer status, exposed as i_Status, is separate from the string s_Status, and Equals
    ''' compares only the string one.
    ''' </summary>
    Private m_Status As Integer = 0
    Private _CN As Integer = 0

    Public Property Machinhanh As Integer
        Get
            Return _CN
        End Get
        Set(ByVal value As Integer)
            _CN = value
        End Set
    End Property

    Public Property i_Status() As Integer
        Get
            Return m_Status
        End Get
        Set(ByVal Value As Integer)
            m_Status = Value
        End Set
    End Property

    Public Property s_IDFromHQ() As String
        Get
            Return m_s_IDFromHQ
        End Get
        Set(ByVal Value As String)
            m_s_IDFromHQ = Value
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

    Public Property s_Order_ID() As String
        Get
            Return m_s_Order_ID
        End Get
        Set(ByVal Value As String)
            m_s_Order_ID = Value
        End Set
    End Property

    Public Property dt_CreateDate() As Date
        Get
            Return m_dt_CreateDate
        End Get
        Set(ByVal Value As Date)
            m_dt_CreateDate = Value
        End Set
    End Property

    Public Property dt_ValidDate() As Date
        Get
            Return m_dt_ValidDate
        End Get
        Set(ByVal Value As Date)
            m_dt_ValidDate = Value
        End Set
    End Property

    Public Property b_Valid() As Boolean
        Get
            Return m_b_Valid
        End Get
        Set(ByVal Value As Boolean)
            m_b_Valid = Value
        End Set
    End Property

    Public Property s_Object_ID() As String
        Get
            Return m_s_Object_ID
        End Get
        Set(ByVal Value As String)
            m_s_Object_ID = Value
        End Set
    End Property

    Public Property s_Employee_ID() As String
        Get
            Return m_s_Employee_ID
        End Get
        Set(ByVal Value As String)
            m_s_Employee_ID = Value
        End Set
    End Property

    Public Property s_Currency() As String
        Get
            Return m_s_Currency
        End Get
        Set(ByVal Value As String)
            m_s_Currency = Value
        End Set
    End Property

    Public Property s_Word() As String
        Get
            Return m_s_Word
        End Get
        Set(ByVal Value As String)
            m_s_Word = Value
        End Set
    End Property

    Public Property m_VAT() As Decimal
        Get
            Return m_m_VAT
        End Get
        Set(ByVal Value As Decimal)
            m_m_VAT = Value
        End Set
    End Property

    Public Property m_Total1() As Decimal
        Get
            Return m_m_Total1
        End Get
        Set(ByVal Value As Decimal)
            m_m_Total1 = Value
        End Set
    End Property

    Public Property m_Discount() As Decimal
        Get
            Return m_m_Discount
        End Get
        Set(ByVal Value As Decimal)
            m_m_Discount = Value
        End Set
    End Property

    Public Property m_Total2() As Decimal
        Get
            Return m_m_Total2
        End Get
        Set(ByVal Value As Decimal)
            m_m_Total2 = Value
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

    Public Property i_IDSort() As Decimal
        Get
            Return m_i_IDSort
        End Get
        Set(ByVal Value As Decimal)
            m_i_IDSort = Value
        End Set
    End Property

    Public Property s_Status() As String
        Get
            Return m_s_Status
        End Get
        Set(ByVal Value As String)
            m_s_Status = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the caller's list object itself, not a copy. Later changes made through
    ''' either reference are therefore seen by this quote and by its Equals.
    ''' </summary>
    Public Property ArrPRQuote() As IList(Of MPR_Quote)
        Get
            Return m_ArrPRQuote
        End Get
        Set(ByVal Value As IList(Of MPR_Quote))
            m_ArrPRQuote = Value
        End Set
    End Property

    Public Property m_Deduction() As Decimal
        Get
            Return m_m_Deduction
        End Get
        Set(ByVal Value As Decimal)
            m_m_Deduction = Value
        End Set
    End Property

    Public Property f_VAT() As Double
        Get
            Return m_f_VAT
        End Get
        Set(ByVal Value As Double)
            m_f_VAT = Value
        End Set
    End Property

    Public Property f_Deduction() As Double
        Get
            Return m_f_Deduction
        End Get
        Set(ByVal Value As Double)
            m_f_Deduction = Value
        End Set
    End Property

    Public Property i_TermID() As String
        Get
            Return m_i_TermID
        End Get
        Set(ByVal Value As String)
            m_i_TermID = Value
        End Set
    End Property

    Public Property s_Creator() As String
        Get
            Return m_s_Creator
        End Get
        Set(ByVal Value As String)
            m_s_Creator = Value
        End Set
    End Property

    Public Property s_Editor() As String
        Get
            Return m_s_Editor
        End Get
        Set(ByVal Value As String)
            m_s_Editor = Value
        End Set
    End Property

    Public Property dt_Create() As Date
        Get
            Return m_dt_Create
        End Get
        Set(ByVal Value As Date)
            m_dt_Create = Value
        End Set
    End Property

    Public Property dt_Edit() As Date
        Get
            Return m_dt_Edit
        End Get
        Set(ByVal Value As Date)
            m_dt_Edit = Value
        End Set
    End Property

    ''' <summary>
    ''' Value equality over the header fields and the set of lines. Machinhanh, i_Status,
    ''' s_IDFromHQ, i_IDSort, s_ContactID, s_Creator, s_Editor, dt_Create and dt_Edit are not
    ''' compared, so quotes that differ only there are equal. Nothing or an object of any other
    ''' type returns False.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        ' TryCast yields Nothing both for a null argument and for an object of an unrelated type,
        ' and the next line turns that into False. An instance of a subclass still casts and is
        ' compared field by field.
        Dim q As MLS_Quote = TryCast(obj, MLS_Quote)
        If q Is Nothing Then Return False
        ' Strings use the VB = operator, which treats Nothing and an empty string as equal. A
        ' quote whose s_ID is Nothing therefore equals one whose s_ID is empty. Case handling
        ' follows the project's Option Compare setting.
        If Not s_ID = q.s_ID Then
            Return False
        End If
        If Not s_Order_ID = q.s_Order_ID Then
            Return False
        End If
        ' Dates must match to the tick, including the time of day, so 10:00:00 and 10:00:01 on the
        ' same day are unequal.
        If Not dt_CreateDate = q.dt_CreateDate Then
            Return False
        End If
        If Not dt_ValidDate = q.dt_ValidDate Then
            Return False
        End If
        If Not b_Valid = q.b_Valid Then
            Return False
        End If
        If Not s_Object_ID = q.s_Object_ID Then
            Return False
        End If
        If Not s_Employee_ID = q.s_Employee_ID Then
            Return False
        End If
        If Not s_Currency = q.s_Currency Then
            Return False
        End If
        If Not s_Word = q.s_Word Then
            Return False
        End If
        ' Double values are compared exactly, so a rate computed as 0.1 + 0.2 does not equal a
        ' stored 0.3.
        If Not f_VAT = q.f_VAT Then
            Return False
        End If
        If Not m_VAT = q.m_VAT Then
            Return False
        End If
        If Not m_Total1 = q.m_Total1 Then
            Return False
        End If
        If Not m_Discount = q.m_Discount Then
            Return False
        End If
        If Not f_Deduction = q.f_Deduction Then
            Return False
        End If
        If Not m_Deduction = q.m_Deduction Then
            Return False
        End If
        If Not m_Total2 = q.m_Total2 Then
            Return False
        End If
        If Not s_Note = q.s_Note Then
            Return False
        End If
        If Not s_Status = q.s_Status Then
            Return False
        End If
        If Not i_TermID = q.i_TermID Then
            Return False
        End If
        ' The two passes compare the line lists as sets. Each line must be found in the other list
        ' by that list's Contains, which relies on MPR_Quote's own equality. Order and repeats are
        ' ignored: lines {A, B} and {B, A, A} are equal, while {A} and {A, B} fail on B in the
        ' second pass.
        For Each item As MPR_Quote In ArrPRQuote
            If Not q.ArrPRQuote.Contains(item) Then
                Return False
            End If
        Next
        For Each item As MPR_Quote In q.ArrPRQuote
            If Not ArrPRQuote.Contains(item) Then
                Return False
            End If
        Next
        Return True
    End Function

    Public Property s_ContactID() As String
        Get
            Return m_s_ContactID
        End Get
        Set(ByVal Value As String)
            m_s_ContactID = Value
        End Set
    End Property

End Class
