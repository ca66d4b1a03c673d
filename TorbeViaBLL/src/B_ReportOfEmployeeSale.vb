' Exposes employee sales, debt and discount report queries by delegating each request to one
' private DAL_ReportOfEmployeeSale instance and returning its DataSet or DataTable unchanged. The
' DAL's _error event is relayed through _errorRaise, which is the only way a caller of this class
' sees those messages. The IsEmpSelectOption flag is kept on that same instance, so it stays in
' effect for every later call made through this object. Storing and loading report images does not
' use the DAL; each such call goes through a new B_Report.
Imports System.Data
Imports TorbeVia.Reports

Public Class B_ReportOfEmployeeSale

   Public Event _errorRaise(ByVal messege As String)

   ''' <summary>
   ''' Created once per instance of this class and shared by every report method and the property.
   ''' WithEvents is what lets cls__error receive its _error event.
   ''' </summary>
   Private WithEvents cls As New DAL_ReportOfEmployeeSale

   ''' <summary>
   ''' Passes the message through unchanged. A caller that wants DAL errors must subscribe to
   ''' _errorRaise, because the DAL object itself is private.
   ''' </summary>
   Private Sub cls__error(ByVal message As String) Handles cls._error
       RaiseEvent _errorRaise(message)
   End Sub

   ''' <summary>
   ''' Holds no value of its own: reads and writes go straight to the DAL instance, so a value set
   ''' here stays in effect for later calls on this object.
   ''' </summary>
   Public Property IsEmpSelectOption() As Boolean
       Get
           Return Me.cls.IsEmpSelectOption
       End Get
       Set(ByVal Value As Boolean)
           Me.cls.IsEmpSelectOption = Value
       End Set
   End Property

   ''' <summary>
   ''' A fresh B_Report is built for each call and no handler is attached to it, so nothing it
   ''' raises reaches _errorRaise.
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
   ''' All eleven arguments are forwarded in the same order. No filtering or date check happens
   ''' here, so a fromDate later than toDate reaches the DAL as given.
   ''' </summary>
   Public Function rptDetailProductOrder_emp(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, _
                                                    ByVal Group As String, ByVal UID As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
       Return cls.rptDetailProductOrder_Emp(CPUID, Employee_ID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group, UID, maChiNhanh, Branch_ID, Product_ID)
   End Function

   Public Function rptDetailDebt_Order_Emp(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataSet
       Return cls.rptDetailDebt_Order_Emp(CPUID, Employee_ID, ObjectGroup, Object_ID, fromDate, toDate, uid, maChiNhanh)
   End Function

   ''' <summary>
   ''' Takes the same parameters as rptDetailDebt_Order_Emp but routes them to the DAL's _TH variant
   ''' instead.
   ''' </summary>
   Public Function rptDetailDebt_Order_Emp_TH(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataSet
       Return cls.rptDetailDebt_Order_Emp_TH(CPUID, Employee_ID, ObjectGroup, Object_ID, fromDate, toDate, uid, maChiNhanh)
   End Function

   Public Function rptDebtIncome(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal machinhanh As Integer) As DataSet
       Return cls.rptDebtIncome(CPUID, Employee_ID, ObjectGroup, Object_ID, fromDate, toDate, uid, machinhanh)
   End Function

   Public Function rptDetailGroupProductOrder_emp(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, _
                                                    ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
       Return cls.rptDetailGroupProductOrder_emp(CPUID, Employee_ID, ObjectGroup, Object_ID, Group_ID, fromDate, toDate, uid, maChiNhanh, Branch_ID, Product_ID)
   End Function

   Public Function rptDetailGroupProductOrder_empDiary(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, _
                                                    ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
       Return cls.rptDetailGroupProductOrder_empDiary(CPUID, Employee_ID, ObjectGroup, Object_ID, Group_ID, fromDate, toDate, uid, maChiNhanh, Branch_ID, Product_ID)
   End Function

   Public Function rptDetailGroupProductOrder_emp_obj(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, _
                                                       ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
       Return cls.rptDetailGroupProductOrder_emp_obj(CPUID, Employee_ID, ObjectGroup, Object_ID, Group_ID, fromDate, toDate, uid, maChiNhanh, Branch_ID, Product_ID)
   End Function

   ''' <summary>
   ''' Filters by a cycle ID and a single start date rather than a from/to range.
   ''' </summary>
   Public Function rptEDiscount(ByVal CPUID As String, ByVal iCycleID As Integer, ByVal isEDiscount As Boolean, ByVal isEProcessive As Boolean, ByVal fromDate As Date) As DataTable
       Return cls.rptEDiscount(CPUID, iCycleID, isEDiscount, isEProcessive, fromDate)
   End Function

   ''' <summary>
   ''' Unlike rptSaleOfEmployee below, this passes no CPUID or UID to the DAL, only the employee,
   ''' group, dates and branch.
   ''' </summary>
   Public Function rptTotalSaleOfEmployee(ByVal empID As String, ByVal groupID As String, ByVal dtFrom As Date, ByVal dtTo As Date, ByVal machinhanh As Integer) As DataTable
       Return cls.rptTotalSaleOfEmployee(empID, groupID, dtFrom, dtTo, machinhanh)
   End Function

   Public Function rptSaleOfEmployee(ByVal m_CPUID As String, ByVal empID As String, ByVal groupID As String, ByVal dtFrom As Date, ByVal dtTo As Date, ByVal UID As String, ByVal machinhanh As Integer) As DataTable
       Return cls.rptSaleOfEmployee(m_CPUID, empID, groupID, dtFrom, dtTo, UID, machinhanh)
   End Function
End Class
