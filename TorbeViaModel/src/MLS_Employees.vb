''' <summary>
''' Employee record (Ls_Employees). Dates default to 1900-1-1, as the sync code fills them.
''' </summary>
Public Class MLS_Employees
    Public Property s_ID As String = ""
    Public Property s_Employee_ID As String = ""
    Public Property s_Name As String = ""
    Public Property s_Address As String = ""
    Public Property s_Phone1 As String = ""
    Public Property s_Phone2 As String = ""
    Public Property s_Email As String = ""
    Public Property s_Note As String = ""
    Public Property i_Ordinal As Integer = 0
    Public Property i_Position As Integer = 0
    Public Property b_Sex As Boolean = False
    ''' <summary>
    ''' The photo defaults to Nothing, not an empty array, so code that reads the image must check
    ''' for Nothing before using its bytes.
    ''' </summary>
    Public Property im_Photo As Byte() = Nothing
    Public Property dt_DOB As Date = CDate("1900-1-1")
    Public Property dt_DaysToWork As Date = CDate("1900-1-1")
    Public Property dt_Holidays As Date = CDate("1900-1-1")
    Public Property s_Reason As String = ""
    ''' <summary>
    ''' The salary amounts are Decimal, so sums and products of them keep exact decimal values.
    ''' </summary>
    Public Property m_BasicSalary As Decimal = 0
    Public Property i_NofDay As Integer = 0
    Public Property m_SalaryOf As Decimal = 0
    Public Property s_Currency1 As String = ""
    Public Property s_Currency2 As String = ""
    ''' <summary>
    ''' A new instance is neither active nor a sales employee until one of these flags is set.
    ''' </summary>
    Public Property b_IsActive As Boolean = False
    Public Property b_IsSales As Boolean = False
    Public Property s_UserCreate As String = ""
    Public Property dt_Create As Date = CDate("1900-1-1")
    Public Property s_UserEdit As String = ""
    Public Property dt_LastUpdate As Date = CDate("1900-1-1")
End Class
