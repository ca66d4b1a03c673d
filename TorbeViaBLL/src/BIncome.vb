' Business-layer facade for receipt (income) vouchers that forwards each call to a single
' DALLS_Income instance and returns its result. Several wrappers fill extra data-layer parameters
' with fixed values: Nothing for the second argument of save and delete, and True plus Nothing for
' reading one record. Errors from the data layer reach callers only through the _errorRaise event,
' so a caller wanting the message text must subscribe to it. One wrapper converts its amount from
' Double to Decimal before forwarding.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports TorbeVia.Model
Imports TorbeVia.DAL
Public Class BIncome
    Private WithEvents cls As DALLS_Income = New DALLS_Income()
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' Bound through WithEvents on cls; relays the message text unchanged.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        Return cls.UpdateDuyet(ID, trangthai)
    End Function
    Public Function UPDATEDB(ByVal m As MLS_Income) As Boolean
        ' The second data-layer argument is always Nothing here, so callers of this class cannot
        ' supply it.
        Return cls.UPDATEDB(m, Nothing)
    End Function
    Public Function Repair(ByVal Curr_ID As String) As Boolean
        Return cls.Repair(Curr_ID)
    End Function
    Public Function CheckDulicate(ByVal s_NumberID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(s_NumberID, s_ID)
    End Function
    Public Function CheckDupMoney(ByVal s_ID As String, ByVal Object_ID As String, ByVal Total As Double) As String
        Return cls.CheckDupMoney(s_ID, Object_ID, Total)
    End Function
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Return cls.CheckDelete(ID)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        ' As with UPDATEDB, the second argument is fixed to Nothing.
        Return cls.DELETEDB(ID, Nothing)
    End Function
    Public Function getMoneyBank(ByVal s_ID As String, ByVal s_Bank_ID As String) As Double
        Return cls.getMoneyBank(s_ID, s_Bank_ID)
    End Function
    ''' <summary>
    ''' conlai is ByRef, so the amount the data layer writes into it is passed back to the caller
    ''' alongside the return value.
    ''' </summary>
    Public Function nophieucu(ByVal Order_ID As String, ByRef conlai As Double) As Double
        Return cls.nophieucu(Order_ID, conlai)
    End Function
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
        Return cls.getList(cseTime, fromDate, toDate, uid)
    End Function
    Public Function getListDetail(ByVal s_Income_ID As String) As DataTable
        Return cls.getListDetail(s_Income_ID)
    End Function
    Public Function getSIDDebt(ByVal SID As String) As DataTable
        Return cls.getSIDDebt(SID)
    End Function
    Public Function getInfo(ByVal ID As String) As MLS_Income
        ' Always calls the data layer with True and Nothing as the extra arguments.
        Return cls.getInfo(ID, True, Nothing)
    End Function
    Public Function getDate_InCome(ByVal ID As String) As Date
        Return cls.getDate_InCome(ID)
    End Function
    Public Function getTienGoiDau(ByVal s_ID As String, ByVal s_Object_ID As String) As Double
        Return cls.getTienGoiDau(s_ID, s_Object_ID)
    End Function
    Public Function getPaymentNearest(ByVal object_id As String) As DataTable
        Return cls.getPaymentNearest(object_id)
    End Function
    Public Function Kiemtratiengoidau(ByVal s_ID As String, ByVal m_Total As Double) As Boolean
        ' CDec turns the Double into Decimal, so 1234.5 becomes 1234.5D; NaN, infinity, or a value
        ' beyond Decimal's range (about 7.9E+28) throws OverflowException.
        Return cls.Kiemtratiengoidau(s_ID, CDec(m_Total))
    End Function
    Public Function getIncomPaymentTypeInfo(ByVal s_Income_ID As String) As List(Of MPR_IncomePaymentType)
        Return cls.getIncomPaymentTypeInfo(s_Income_ID)
    End Function
    Public Function getListObject() As DataTable
        Return cls.getListObject()
    End Function
    Public Function getListObject(ByVal GroupObject As String, ByVal typeObj As Integer) As DataTable
        Return cls.getListObject(GroupObject, typeObj)
    End Function
    'Nhập thu khác và lấy thu
    Public Function getListOtherIncome() As DataSet
        Return cls.getListOtherIncome()
    End Function
    Public Function getListOtherIncome(ByVal s_ID As String, ByVal s_ID_Other As String, ByVal IsType As Integer, ByVal IsNew As Boolean) As DataTable
        Return cls.getListOtherIncome(s_ID, s_ID_Other, IsType, IsNew)
    End Function
    ''' <summary>
    ''' Both optional parameters default to an empty string and False and are forwarded unchanged.
    ''' </summary>
    Public Function getListMethodOtherInc(ByVal s_Uplevel As String, Optional ByVal ThuLuanChuyen As String = "", Optional ByVal isReport As Boolean = False) As DataTable
        Return cls.getListMethodOtherInc(s_Uplevel, ThuLuanChuyen, isReport)
    End Function
    Public Function getListMethodOtherIncome(Optional ByVal isReport As Boolean = False) As DataTable
        Return cls.getListMethodOtherIncome(isReport)
    End Function
    Public Function getListCurrency() As DataTable
        Return cls.getListCurrency()
    End Function
    Public Function getListBank() As DataTable
        Return cls.getListBank()
    End Function
    Public Function getListOrder(ByVal s_Number_ID As String, ByVal s_Object_ID As String) As DataTable
        Return cls.getListOrder(s_Number_ID, s_Object_ID)
    End Function
    Public Function countMaxSophieu(ByVal d_Date As Date) As Double
        Return cls.countMaxSophieu(d_Date)
    End Function
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Return cls.getIDItem(IDSort, nCase)
    End Function
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Return cls.getDebt(s_Object_ID)
    End Function
    Public Function getIDObject(ByVal Order As String) As String
        Return cls.getIDObject(Order)
    End Function
    Public Function getInfoIncomeDetailPayment(ByVal s_NumberID As String) As DataTable
        Return cls.getInfoIncomeDetailPayment(s_NumberID)
    End Function
End Class
