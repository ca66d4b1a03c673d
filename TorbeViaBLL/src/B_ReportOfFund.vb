' Serves fund, cash income and outcome, and bank report queries by forwarding each request to a
' private DAL_ReportofFund instance and returning its DataTable as produced. Errors the DAL raises
' through _error are relayed as _errorRaise. Two kinds of method do more than pass arguments
' straight through in the same order: rptDetailFund adds a fixed True flag, and the _giaPhuc entry
' points call differently named DAL methods. Report images are handled by a new B_Report per call
' rather than by the DAL.
Imports System.Data
Imports TorbeVia.Reports

Public Class B_ReportOfFund

   Public Event _errorRaise(ByVal messege As String)

   ''' <summary>
   ''' One DAL instance exists per object and is shared by all report methods. It is declared
   ''' WithEvents so that cls__error can relay its messages.
   ''' </summary>
   Private WithEvents cls As New DAL_ReportofFund

   Private Sub cls__error(ByVal message As String) Handles cls._error
       RaiseEvent _errorRaise(message)
   End Sub

   ''' <summary>
   ''' No handler is attached to this B_Report, so its events do not reach _errorRaise.
   ''' </summary>
   Public Function UpdateImageReport(ByVal ID As String, ByVal ArrIM() As Byte) As Boolean
       Dim b_rpf As New B_Report
       Return b_rpf.UpdateImageReport(ID, ArrIM)
   End Function

   Public Function LoadImageReport(ByVal ID As String) As Byte()
       Dim b_rpf As New B_Report
       Return b_rpf.LoadImageReport(ID)
   End Function

   Public Function AddReportFunc() As System.Data.DataTable
       Return cls.getListReport()
   End Function

   ''' <summary>
   ''' The DAL's sixth argument is always True here, so callers of this class cannot select the
   ''' other setting.
   ''' </summary>
   Public Function rptDetailFund(ByVal CPUID As String, ByVal Curr_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptDetailFund(CPUID, Curr_ID, fromDate, toDate, maChiNhanh, True)
   End Function

   Public Function rptTotalCurrency(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal sCur As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptTotalCurrency(CPUID, fromDate, toDate, sCur, maChiNhanh)
   End Function

   ''' <summary>
   ''' DateTime and Date are the same type in VB, so these parameters accept the same values as the
   ''' Date ones elsewhere in this class.
   ''' </summary>
   Public Function rptDetailOtherOutcome(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal MethodID As String, ByVal MethodGroup As String, ByVal i_Type As Integer, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptDetailOtherOutcome(CPUID, fromDate, toDate, MethodID, MethodGroup, i_Type, maChiNhanh)
   End Function

   Public Function rptThuChiTamUng(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal Emp_ID As String) As DataTable
       Return cls.rptThuChiTamUng(CPUID, fromDate, toDate, Emp_ID)
   End Function

   ''' <summary>
   ''' Forwards to the DAL's _priviRio method. Unlike rptDetailOtherOutcome, it sends no i_Type or
   ''' branch number.
   ''' </summary>
   Public Function rptDetailOtherOutcome_giaPhuc(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal MethodID As String, ByVal MethodGroup As String) As DataTable
       Return cls.rptDetailOtherOutcome_priviRio(CPUID, fromDate, toDate, MethodID, MethodGroup)
   End Function

   ''' <summary>
   ''' Has the same shape as the outcome variant above and is forwarded to
   ''' rptDetailOtherIncome_priviRio.
   ''' </summary>
   Public Function rptDetailOtherIncome_giaPhuc(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal MethodID As String, ByVal MethodGroup As String) As DataTable
       Return cls.rptDetailOtherIncome_priviRio(CPUID, fromDate, toDate, MethodID, MethodGroup)
   End Function

   Public Function rptDetailOtherIncome(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal MethodID As String, ByVal MethodGroup As String, ByVal i_Type As Integer, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptDetailOtherIncome(CPUID, fromDate, toDate, MethodID, MethodGroup, i_Type, maChiNhanh)
   End Function

   Public Function rptListIncome(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptListIncome(CPUID, fromDate, toDate, uid, maChiNhanh)
   End Function

   Public Function rptListOutcome(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptListOutcome(CPUID, fromDate, toDate, uid, maChiNhanh)
   End Function

   ''' <summary>
   ''' Adds a PaymentID filter to the arguments that rptListOutcome takes.
   ''' </summary>
   Public Function rptListOutcomeCommission(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal PaymentID As String, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptListOutcomeCommission(CPUID, fromDate, toDate, PaymentID, uid, maChiNhanh)
   End Function

   Public Function rptDetailBank(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal sBankID As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptDetailBank(CPUID, fromDate, toDate, sBankID, maChiNhanh)
   End Function


   Public Function rptTotallBank(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal sBankID As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptTotallBank(CPUID, fromDate, toDate, sBankID, maChiNhanh)
   End Function


   ''' <summary>
   ''' Takes Number_ID in addition to the bank filter used by rptDetailBank and rptTotallBank.
   ''' </summary>
   Public Function rptRotationBank(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal sBankID As String, ByVal Number_ID As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptRotationBank(CPUID, fromDate, toDate, sBankID, Number_ID, maChiNhanh)
   End Function
End Class
