' Gives the UI one entry point for outcome vouchers and their lookups (banks, currencies, debts,
' imports, commissions), delegating every call to a single DALLS_Outcome created with the object.
' Results come back exactly as the DAL returns them, whether DataTables, DataSets, lists of
' MPR_OutcomePaymentType or numeric totals. A few DAL calls get fixed extra arguments here:
' DELETEDB passes Nothing after the ID, and getInfo passes True and Nothing. Callers of this class
' therefore cannot choose those options. Errors reach callers only as the _errorRaise event.
Imports System.Collections.Generic
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class BOutcome
#Region "PRIVATE MEMBER VARIABLES "
    Private WithEvents cls As New DALLS_Outcome
#End Region
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#Region "METHODs"
    Public Function UpdateDuyet(ID As String, trangthai As Boolean) As Boolean
        Return cls.UpdateDuyet(ID, trangthai)
    End Function
    Function UPDATEDB(ByVal m As MLS_Outcome) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Function CheckDulicate(ByVal s_NumberID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(s_NumberID, s_ID)
    End Function
    Function CheckDelete(ByVal ID As String) As Boolean
        Return cls.CheckDelete(ID)
    End Function
    ''' <summary>
    ''' TotalNew is passed as a Decimal without conversion, while the related getTienGoiDau returns
    ''' a Double.
    ''' </summary>
    Function Kiemtratiengoidau(ByVal s_ID As String, ByVal TotalNew As Decimal) As Boolean
        Return cls.Kiemtratiengoidau(s_ID, TotalNew)
    End Function
    Function getTienGoiDau(ByVal s_ID As String, ByVal s_Object_ID As String) As Double
        Return cls.getTienGoiDau(s_ID, s_Object_ID)
    End Function
    Function getMoneyBank(ByVal s_ID As String, ByVal s_Bank_ID As String) As Double
        Return cls.getMoneyBank(s_ID, s_Bank_ID)
    End Function
    ''' <summary>
    ''' Nothing is always passed as the DAL's second argument.
    ''' </summary>
    Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID, Nothing)
    End Function
    Function getList(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid)
    End Function

    Function getListDetail(ByVal s_Outcome_ID As String) As DataTable
        Return cls.getListDetail(s_Outcome_ID)
    End Function

    Function getListDetailCommission(ByVal s_Outcome_ID As String) As DataTable
        Return cls.getListDetailCommission(s_Outcome_ID)
    End Function


    Function getSIDDebt(ByVal SID As String) As DataTable
        Return cls.getSIDDebt(SID)
    End Function

    ''' <summary>
    ''' Fixes the DAL's second argument to True and its third to Nothing, so every caller of this
    ''' class gets the same options.
    ''' </summary>
    Function getInfo(ByVal ID As String) As MLS_Outcome
        Return cls.getInfo(ID, True, Nothing)
    End Function

    Function getDate_OutCome(ByVal ID As String) As DateTime
        Return cls.getDate_OutCome(ID)
    End Function


    ''' <summary>
    ''' The List(Of) return type depends on the System.Collections.Generic import at the top of the
    ''' file.
    ''' </summary>
    Function getOutcomPaymentTypeInfo(ByVal s_Outcome_ID As String) As List(Of MPR_OutcomePaymentType)
        Return cls.getOutcomPaymentTypeInfo(s_Outcome_ID)
    End Function
    Function getListObject() As DataTable
        Return cls.getListObject()
    End Function

    Function getListCustomer() As DataTable
        Return cls.getListCustomer
    End Function
    ''' <summary>
    ''' With no arguments this overload returns a whole DataSet. The overload below, given IDs, a
    ''' type and the IsNew flag, returns a single DataTable.
    ''' </summary>
    Function getListOtherOutcome() As DataSet
        Return cls.getListOtherOutcome
    End Function
    Function getListOtherOutcome(ByVal s_ID As String, ByVal s_ID_Other As String, ByVal IsType As Integer, ByVal IsNew As Boolean) As DataTable
        Return cls.getListOtherOutcome(s_ID, s_ID_Other, IsType, IsNew)
    End Function
    ''' <summary>
    ''' Omitted optional arguments are forwarded as their defaults, an empty string and False, so
    ''' the DAL always receives all three values.
    ''' </summary>
    Function getListMethodOtherOut(ByVal s_Uplevel As String, Optional ByVal ChiLuanChuyen As String = "", Optional ByVal isReport As Boolean = False) As DataTable
        Return cls.getListMethodOtherOut(s_Uplevel, ChiLuanChuyen, isReport)
    End Function
    Function getListMethodOtherOutcome(Optional ByVal isReport As Boolean = False) As DataTable
        Return cls.getListMethodOtherOutcome(isReport)
    End Function
    Function getListCurrency() As DataTable
        Return cls.getListCurrency()
    End Function
    Function getListBank() As DataTable
        Return cls.getListBank()
    End Function

    Function getListImport(ByVal s_Number_ID As String, ByVal s_Object_ID As String) As DataTable
        Return cls.getListImport(s_Number_ID, s_Object_ID)
    End Function
    Function getListOrderCommission(s_Number_ID As String, ByVal s_Object_ID As String) As DataTable
        Return cls.getListOrderCommission(s_Number_ID, s_Object_ID)

    End Function
    Function countMaxSophieu(ByVal d_Date As Date) As Double
        Return cls.countMaxSophieu(d_Date)
    End Function
    Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function
    ''' <summary>
    ''' Returns the DAL's String result unchanged, unlike the Boolean-returning update methods
    ''' above.
    ''' </summary>
    Function UpdatePrePayNext(ByVal s_NumberID As String, ByVal m_PrepayNext As Double) As String
        Return cls.UpdatePrePayNext(s_NumberID, m_PrepayNext)
    End Function



    Function getDebt(ByVal s_Object_ID As String) As DataTable
        Return cls.getDebt(s_Object_ID)
    End Function

    ''' <summary>
    ''' m_Balance is passed to the DAL as given; this layer does not read or adjust the bank's
    ''' current balance.
    ''' </summary>
    Function UpdateBank(ByVal s_Bank_ID As String, ByVal m_Balance As Double) As String
        Return cls.UpdateBank(s_Bank_ID, m_Balance)
    End Function

    ''' <summary>
    ''' m_Total is taken as a String and forwarded without conversion or validation.
    ''' </summary>
    Function getImportIDDebt(ByVal s_Outcome_ID As String, ByVal m_Total As String) As DataTable
        Return cls.getImportIDDebt(s_Outcome_ID, m_Total)
    End Function

    Function GetRate(ByVal s_ID As String) As Double
        Return cls.GetRate(s_ID)
    End Function
    'Hàm lấy mã khách hàng nhưng dựa theo số chứng từ
    Function getIDObject(ByVal Import As String) As String
        Return cls.getIDObject(Import)
    End Function


#End Region
    ''' <summary>
    ''' Declared after the METHODs region ends, but like every other member it is a direct call to
    ''' the DAL.
    ''' </summary>
    Function getInfoDetailPayment(ByVal s_NumberID As String) As DataTable
        Return cls.getInfoDetailPayment(s_NumberID)
    End Function
End Class
