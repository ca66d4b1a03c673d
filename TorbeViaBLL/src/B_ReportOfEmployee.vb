' Serves as the business entry point for employee reports. Most calls forward unchanged to one
' DAL_ReportOfEmployee instance, whose _error event is re-raised as _errorRaise. The two
' report-image methods instead create a fresh B_Report on each call. No handler is attached to
' that B_Report object, so errors it raises do not pass through this class's _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Reports
Imports System.Data

Public Class B_ReportOfEmployee
    Private WithEvents cls As New DAL_ReportOfEmployee

    Public Event _errorRaise(ByVal messege As String)

#Region "Error raise"
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
#End Region

    ''' <summary>
    ''' A new B_Report is built for each call, and its events are not handled here.
    ''' </summary>
    Public Function UpdateImageReport(ByVal ID As String, ByVal ArrIM As Byte()) As Boolean
        Dim obj As New B_Report
        Return obj.UpdateImageReport(ID, ArrIM)
    End Function
    Public Function LoadImageReport(ByVal ID As String) As Byte()
        Dim obj As New B_Report
        Return obj.LoadImageReport(ID)
    End Function
    ''' <summary>
    ''' Despite its name, this adds nothing; it returns the DAL's getListReport table.
    ''' </summary>
    Public Function AddReportFunc() As DataTable
        Return cls.getListReport()
    End Function
    Public Function rptEmployeeCheckInOut(CPUID As String, i_year As Integer, i_Month As Integer, EmployeeID As String) As DataTable
        Return cls.rptEmployeeCheckInOut(CPUID, i_year, i_Month, EmployeeID)
    End Function
    ''' <summary>
    ''' With no access modifier, a Function in a VB class is Public, so this and the next two are as
    ''' reachable as the marked members.
    ''' </summary>
    Function rptPayroll(i_Year As Integer, i_Month As Integer, EmployeeID As String, isTonghop As Boolean) As DataTable
        Return cls.rptPayroll(i_Year, i_Month, EmployeeID, isTonghop)
    End Function
    Function rptTamung(i_Year As Integer, i_Month As Integer, EmployeeID As String, config As String) As DataTable
        Return cls.rptTamung(i_Year, i_Month, EmployeeID, config)
    End Function
    Function rptThuTamUng(i_Year As Integer, i_Month As Integer, EmployeeID As String, config As String) As DataTable
        Return cls.rptThuTamUng(i_Year, i_Month, EmployeeID, config)
    End Function
    Public Function getListEmp(uid As String) As DataTable
        Return cls.getListEmp(uid)
    End Function
#Region "Chi - Tạm Ứng"
    ''' <summary>
    ''' Both advance-payment reports take the same six arguments and hand them to the DAL in the
    ''' same order.
    ''' </summary>
    Public Function rptTongHopThuChiTamUng(ByVal CPUID As String, ByVal Object_ID As String, ByVal ThuTU As String, ByVal ChiTU As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptTongHopThuChiTamUng(CPUID, Object_ID, ThuTU, ChiTU, fromDate, toDate)
    End Function
    Public Function rptChiTietThuChiTamUng(ByVal CPUID As String, ByVal Object_ID As String, ByVal ThuTU As String, ByVal ChiTU As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.rptChiTietThuChiTamUng(CPUID, Object_ID, ThuTU, ChiTU, fromDate, toDate)
    End Function
#End Region
End Class
