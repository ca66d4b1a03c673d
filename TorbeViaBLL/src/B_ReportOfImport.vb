' Provides import, supplier debt, purchase order and related outcome reports by delegating each
' call to a single private DAL_ReportOfImport instance and returning its DataTable or DataSet
' unchanged. DAL errors surface only through the relayed _errorRaise event. The two selection
' flags, IsObjSelectOption and IsProSelectOption, live on that shared DAL instance, so values set
' through this class persist across all later report calls on the same object. Report methods
' forward arguments in their declared order except rptThongkeNoquaHan. Image storage goes through
' a new B_Report on each call.
Imports System.Data
Imports TorbeVia.Reports

Public Class B_ReportOfImport

   Public Event _errorRaise(ByVal messege As String)

   ''' <summary>
   ''' Created with this object and shared by both properties and every report method. WithEvents
   ''' lets cls__error pick up its _error event.
   ''' </summary>
   Private WithEvents cls As New DAL_ReportOfImport

   ''' <summary>
   ''' Relays the DAL message text unchanged. The DAL object is private, so this event is the
   ''' caller's only route to it.
   ''' </summary>
   Private Sub cls__error(ByVal message As String) Handles cls._error
       RaiseEvent _errorRaise(message)
   End Sub

   ''' <summary>
   ''' Stores nothing locally: the flag is read from and written to the DAL instance and remains set
   ''' for later calls.
   ''' </summary>
   Public Property IsObjSelectOption() As Boolean
       Get
           Return cls.IsObjSelectOption
       End Get
       Set(ByVal Value As Boolean)
           cls.IsObjSelectOption = Value
       End Set
   End Property

   ''' <summary>
   ''' Works the same way as IsObjSelectOption, for the product flag.
   ''' </summary>
   Public Property IsProSelectOption() As Boolean
       Get
           Return cls.IsProSelectOption
       End Get
       Set(ByVal Value As Boolean)
           cls.IsProSelectOption = Value
       End Set
   End Property

   ''' <summary>
   ''' Each call builds its own B_Report and attaches no handler, so any event it raises bypasses
   ''' _errorRaise.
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
   ''' Unlike most other reports here, this takes no uid or branch number, and iType is passed
   ''' through without any check.
   ''' </summary>
   Public Function rptDetailOutcome(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal iType As Integer) As DataTable
       Return cls.rptDetailOutcome(CPUID, Object_ID, fromDate, toDate, iType)
   End Function


   Public Function rptTotalOutcome(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal iType As Integer) As DataTable
       Return cls.rptTotalOutcome(CPUID, ObjectGroup, Object_ID, fromDate, toDate, uid, iType)
   End Function

   ''' <summary>
   ''' The DAL call receives toDate before Emp_ID, which is the reverse of this method's own
   ''' parameter order. A change to either signature has to keep that mapping consistent.
   ''' </summary>
   Public Function rptThongkeNoquaHan(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal Emp_ID As String, ByVal toDate As Date, ByVal uid As String) As DataTable
       Return cls.rptThongkeNoquaHan(CPUID, ObjectGroup_ID, Object_ID, toDate, Emp_ID, uid)
   End Function

   ''' <summary>
   ''' The unit arguments (isUnitDefault, Unit, sUnit, Exchange) and IsDefault travel untouched to
   ''' the DAL. No conversion happens at this layer, so an Exchange of zero is passed on as zero.
   ''' </summary>
   Public Function rptDetailProductImport(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
       Return cls.rptDetailProductImport(CPUID, ObjectGroup, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, maChiNhanh, Branch_ID, IsDefault)
   End Function

   ''' <summary>
   ''' Shares the exact fifteen-parameter list of rptDetailProductImport, so one set of filter
   ''' values can drive both the detail report and the total report.
   ''' </summary>
   Public Function rptTotalProductImport(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
       Return cls.rptTotalProductImport(CPUID, ObjectGroup, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, maChiNhanh, Branch_ID, IsDefault)
   End Function

   ''' <summary>
   ''' Uses the same parameter list again, routed to the DAL's order-return report.
   ''' </summary>
   Public Function rptDetailProductOrderReturn(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
       Return cls.rptDetailProductOrderReturn(CPUID, ObjectGroup, Object_ID, fromDate, toDate, Group_ID, Product_ID, isUnitDefault, Unit, sUnit, Exchange, uid, maChiNhanh, Branch_ID, IsDefault)
   End Function

   Public Function rptChitietChitien(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptChitietChitien(CPUID, ObjectGroup, Object_ID, fromDate, toDate, uid, maChiNhanh)
   End Function

   ''' <summary>
   ''' No range check is applied to nDay or Comp here; both go to the DAL exactly as received.
   ''' </summary>
   Public Function rptDebtOutcomeOver(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal toDate As Date, ByVal nDay As Integer, ByVal Comp As Integer, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptDebtOutcomeOver(CPUID, ObjectGroup_ID, Object_ID, toDate, nDay, Comp, uid, maChiNhanh)
   End Function

   ''' <summary>
   ''' Returns a DataSet rather than a DataTable, so callers may receive several tables.
   ''' </summary>
   Public Function rptDetailDebt_Import(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataSet
       Return cls.rptDetailDebt_Import(CPUID, ObjectGroup, Object_ID, fromDate, toDate, uid, maChiNhanh)
   End Function

   Public Function rptThongkechigoidau(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptThongkechigoidau(CPUID, ObjectGroup, Object_ID, fromDate, toDate, uid, maChiNhanh)
   End Function

   Public Function rptChitietHoachToanTienGoidau(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataSet
       Return cls.rptChitietHoachToanTienGoidau(CPUID, ObjectGroup, Object_ID, fromDate, toDate, uid, maChiNhanh)
   End Function


   ''' <summary>
   ''' Filters by supplier and dates only, with no CPUID, user or branch. isFinish and isLack are
   ''' forwarded as separate flags.
   ''' </summary>
   Public Function rptPurchaseImport_isFinish(ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isFinish As Boolean, ByVal isLack As Boolean) As DataSet
       Return cls.rptPurchaseImport_isFinish(s_Object_ID, fromDate, toDate, isFinish, isLack)
   End Function

   ''' <summary>
   ''' isCancel comes first here, before the supplier ID, matching the DAL's order.
   ''' </summary>
   Public Function rptPurchaseImport_Cancel(ByVal isCancel As Boolean, ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
       Return cls.rptPurchaseImport_Cancel(isCancel, s_Object_ID, fromDate, toDate)
   End Function

   Public Function rptThongkeDathang(ByVal CPUID As String, ByVal s_ObjectGroup_ID As String, ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal iStat As Integer, ByVal machinhanh As Integer) As DataSet
       Return cls.rptThongkeDathang(CPUID, s_ObjectGroup_ID, s_Object_ID, fromDate, toDate, uid, iStat, machinhanh)
   End Function

   ''' <summary>
   ''' Adds CPUID, group and product filters, unit conversion values and uid to what
   ''' rptPurchaseImport_Cancel takes, with isCancel now second after CPUID.
   ''' </summary>
   Public Function rptPurchaseImport_Cancel123(ByVal CPUID As String, ByVal isCancel As Boolean, ByVal s_ObjectGroup_ID As String, ByVal s_Object_ID As String, ByVal s_ProductGroup_ID As String, ByVal s_Product_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String) As DataSet
       Return cls.rptPurchaseImport_Cancel123(CPUID, isCancel, s_ObjectGroup_ID, s_Object_ID, s_ProductGroup_ID, s_Product_ID, fromDate, toDate, isUnitDefault, Unit, sUnit, Exchange, uid)
   End Function

   Public Function rptPhieuNhapGiamgia(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptPhieuNhapGiamgia(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, maChiNhanh)
   End Function

   Public Function rptThongkeHangKM(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
       Return cls.rptThongkeHangKM(CPUID, Object_ID, fromDate, toDate, maChiNhanh)
   End Function

   ''' <summary>
   ''' m_SysCurChar and iForm are passed through unchanged alongside the usual supplier and date
   ''' filters.
   ''' </summary>
   Public Function rptDoiChieuCongNoNCC_Multi(ByVal CPUID As String, ByVal s_ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal m_SysCurChar As String, ByVal iForm As Integer) As DataTable
       Return cls.rptDoiChieuCongNoNCC_Multi(CPUID, s_ObjectGroup, Object_ID, fromDate, toDate, uid, m_SysCurChar, iForm)
   End Function
End Class
