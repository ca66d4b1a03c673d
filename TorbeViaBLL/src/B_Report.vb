Imports TorbeVia.Reports

''' <summary>
''' Business-layer facade for the store and counter reports, the report list with its sample
''' images, and the stock cut-offs. Store reports go to DAL_ReportOfStore, counter reports to
''' DAL_ReportOfCounter; both report failures through _errorRaise.
''' </summary>
Public Class B_Report
    ''' <summary>
    ''' Carries the store reports, the report list and the stock cut-offs. The UID from the
    ''' constructor and the two option properties are set on this instance only, so they shape calls
    ''' routed through cls and never reach clsCounter.
    ''' </summary>
    Private WithEvents cls As New DAL_ReportOfStore
    ''' <summary>
    ''' Serves only the Counter region; it gets no UID and no option flags from this class.
    ''' </summary>
    Private WithEvents clsCounter As New DAL_ReportOfCounter
    ''' <summary>
    ''' One event for both DAL objects, so callers subscribe here instead of to either DAL instance;
    ''' the message is passed on unchanged.
    ''' </summary>
    Public Event _errorRaise(ByVal messege As String)

    ''' <summary>Unit a report is shown in; Box is the unit goods are bought in.</summary>
    Public Enum DefaultUnit
        ''' <summary>
        ''' The only member of the enum, with value 1; the Unit parameters below are declared as
        ''' Integer, not as this enum.
        ''' </summary>
        Box = 1
    End Enum

    ''' <summary>
    ''' Leaves cls.UID at whatever DAL_ReportOfStore starts with, unlike the UID overload below.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>UID limits the store reports to the stores that user may read.</summary>
    Public Sub New(ByVal UID As String)
        ' Set once, at construction; to report for another user, create a new B_Report.
        cls.UID = UID
    End Sub

    ''' <summary>
    ''' The Handles list wires this one handler to both DAL objects, so the forwarded message does
    ''' not say which of them failed.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error, clsCounter._error
        RaiseEvent _errorRaise(message)
    End Sub

    ''' <summary>
    ''' Stored on cls, so the value persists across later store-report calls on the same instance
    ''' until it is set again.
    ''' </summary>
    Public Property IsGroupOption() As Boolean
        Get
            Return cls.IsGroupOption
        End Get
        Set(ByVal value As Boolean)
            cls.IsGroupOption = value
        End Set
    End Property
    ''' <summary>
    ''' Stored on cls like IsGroupOption and kept for later calls; the counter reports do not see
    ''' it.
    ''' </summary>
    Public Property IsStoreSelectOption() As Boolean
        Get
            Return cls.IsStoreSelectOption
        End Get
        Set(ByVal value As Boolean)
            cls.IsStoreSelectOption = value
        End Set
    End Property

#Region "Report list"
    ''' <summary>
    ''' Returns the report list exactly as the store DAL's getListReport gives it.
    ''' </summary>
    Public Function AddReportFunc() As DataTable
        Return cls.getListReport()
    End Function
    ''' <summary>
    ''' Reads the sample image bytes for report ID through the store DAL.
    ''' </summary>
    Public Function LoadImageReport(ByVal ID As String) As Byte()
        Return cls.LoadImageReport(ID)
    End Function
    ''' <summary>
    ''' Saves ArrIM as the image of report ID and returns the store DAL's result.
    ''' </summary>
    Public Function UpdateImageReport(ByVal ID As String, ByVal ArrIM As Byte()) As Boolean
        Return cls.UpdateImageReport(ID, ArrIM)
    End Function
#End Region

#Region "Store"
    ''' <summary>
    ''' This and each store report below forward their arguments in the same order to the same-named
    ''' method on cls; nothing is checked or converted here.
    ''' </summary>
    Public Function rptStoreCard(ByVal CPUID As String, ByVal Store_ID As String, ByVal Product_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Exchange As Double, ByVal sUnit As String) As DataTable
        Return cls.rptStoreCard(CPUID, Store_ID, Product_ID, fromDate, toDate, Exchange, sUnit)
    End Function
    ''' <summary>
    ''' The last three arguments are Partner, Branch_ID, Product_ID, while rptOfNXT_New ends
    ''' Partner, Product_ID, Branch_ID; positional calls copied from one to the other swap branch
    ''' and product.
    ''' </summary>
    Public Function rptInstock_NEW(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal toDate As Date, ByVal Unit As Integer, ByVal isGroup As Boolean, ByVal isShowZero As Boolean, ByVal Partner As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataTable
        Return cls.rptInstock_NEW(CPUID, Store_ID, Group_ID, toDate, Unit, isGroup, isShowZero, Partner, Branch_ID, Product_ID)
    End Function
    ''' <summary>
    ''' The tail order here is Partner, Product_ID, Branch_ID, unlike rptInstock_NEW and the
    ''' Detail/Total reports, which put Branch_ID before Product_ID.
    ''' </summary>
    Public Function rptOfNXT_New(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal isAll As Boolean, ByVal IsFifo As Boolean, ByVal isValue As Boolean, ByVal Partner As String, ByVal Product_ID As String, ByVal Branch_ID As String) As DataTable
        Return cls.rptOfNXT_New(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, isAll, IsFifo, isValue, Partner, Product_ID, Branch_ID)
    End Function
    ''' <summary>
    ''' Takes no CPUID and no Unit, and puts Store_ID first, unlike the other store reports.
    ''' </summary>
    Public Function rptNXT2(ByVal Store_ID As String, ByVal Branch_ID As String, ByVal Group_ID As String, ByVal Product_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal cusNew As Boolean) As DataTable
        Return cls.rptNXT2(Store_ID, Branch_ID, Group_ID, Product_ID, fromDate, toDate, cusNew)
    End Function
    ''' <summary>
    ''' Takes a single date, DayMonth, rather than a from/to range.
    ''' </summary>
    Public Function prtCheckStore(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal DayMonth As Date, ByVal Unit As Integer) As DataTable
        Return cls.prtCheckStore(CPUID, Store_ID, Group_ID, DayMonth, Unit)
    End Function
    ''' <summary>
    ''' Returns a DataSet rather than a DataTable, as does rptInstockOfProductSupplier below.
    ''' </summary>
    Public Function rptInstockOfSupplier(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal DayMonth As Date, ByVal Product_ID As String, ByVal Object_ID As String) As DataSet
        Return cls.rptInstockOfSupplier(CPUID, Store_ID, Group_ID, DayMonth, Product_ID, Object_ID)
    End Function
    Public Function rptInstockOfProductSupplier(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal DayMonth As Date, ByVal Product_ID As String, ByVal Object_ID As String) As DataSet
        Return cls.rptInstockOfProductSupplier(CPUID, Store_ID, Group_ID, DayMonth, Product_ID, Object_ID)
    End Function
    ''' <summary>
    ''' The Detail and Total methods from here to rptTotalOrderReturn share one signature, ending
    ''' Unit, Branch_ID, Product_ID.
    ''' </summary>
    Public Function rptDetailOrder(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptDetailOrder(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptTotalOrder(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptTotalOrder(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptDetailImport(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptDetailImport(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptTotalImport(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptTotalImport(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptDetailOrderChange(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptDetailOrderChange(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptTotalOrderChange(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptTotalOrderChange(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptDetailImportChange(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptDetailImportChange(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptTotalImportChange(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptTotalImportChange(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptDetailImportReturn(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptDetailImportReturn(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptTotalImportReturn(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptTotalImportReturn(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptDetailOrderReturn(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptDetailOrderReturn(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    Public Function rptTotalOrderReturn(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptTotalOrderReturn(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, Branch_ID, Product_ID)
    End Function
    ''' <summary>
    ''' The four "Other" reports add PayMentTerm between Unit and Branch_ID; every other argument
    ''' keeps the Detail/Total order.
    ''' </summary>
    Public Function rptDetailOrderOther(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal PayMentTerm As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptDetailOrderOther(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, PayMentTerm, Branch_ID, Product_ID)
    End Function
    Public Function rptTotalOrderOther(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal PayMentTerm As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptTotalOrderOther(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, PayMentTerm, Branch_ID, Product_ID)
    End Function
    Public Function rptDetailImportOther(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal PayMentTerm As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptDetailImportOther(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, PayMentTerm, Branch_ID, Product_ID)
    End Function
    Public Function rptTotalImportOther(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal PayMentTerm As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
        Return cls.rptTotalImportOther(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, PayMentTerm, Branch_ID, Product_ID)
    End Function
    ''' <summary>
    ''' These three take no Store_ID and no Unit, and put Partner before Group_ID.
    ''' </summary>
    Public Function rptXuatKyGui(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Partner As String, ByVal Group_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataTable
        Return cls.rptXuatKyGui(CPUID, fromDate, toDate, Partner, Group_ID, Branch_ID, Product_ID)
    End Function
    Public Function rptNhapTraKyGui(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Partner As String, ByVal Group_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataTable
        Return cls.rptNhapTraKyGui(CPUID, fromDate, toDate, Partner, Group_ID, Branch_ID, Product_ID)
    End Function
    Public Function rptXuatNhapKyGui(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Partner As String, ByVal Group_ID As String, ByVal Branch_ID As String, ByVal Product_ID As String) As DataTable
        Return cls.rptXuatNhapKyGui(CPUID, fromDate, toDate, Partner, Group_ID, Branch_ID, Product_ID)
    End Function
    ''' <summary>
    ''' Takes only a date range; neither it nor rptUnInstallTotal gets CPUID, store or group
    ''' filters.
    ''' </summary>
    Public Function rptInstallTotal(ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Return cls.rptInstallTotal(fromDate, toDate)
    End Function
    Public Function rptUnInstallTotal(ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Return cls.rptUnInstallTotal(fromDate, toDate)
    End Function
#End Region

#Region "Chot so ton"
    ''' <summary>
    ''' Lists the stock cut-offs through cls; ChitietChotso and XoaChotso take the Integer ID of one
    ''' of them.
    ''' </summary>
    Public Function DanhsachChotso() As DataTable
        Return cls.DanhsachChotso()
    End Function
    Public Function ChitietChotso(ByVal ID As Integer) As DataTable
        Return cls.ChitietChotso(ID)
    End Function
    Public Function KiemTraNgayChotso(ByVal dtDate As Date) As Boolean
        Return cls.KiemTraNgayChotso(dtDate)
    End Function
    ''' <summary>
    ''' Passes the date, note and user ID to cls and returns its success flag unchanged.
    ''' </summary>
    Public Function ThuchienChotso(ByVal dtDate As Date, ByVal Note As String, ByVal UserID As String) As Boolean
        Return cls.ThuchienChotso(dtDate, Note, UserID)
    End Function
    Public Function XoaChotso(ByVal ID As Integer) As Boolean
        Return cls.XoaChotso(ID)
    End Function
#End Region

#Region "Counter"
    ''' <summary>
    ''' Each read calls clsCounter.getListCounter again; this property keeps no copy.
    ''' </summary>
    Public ReadOnly Property getListCounter() As DataTable
        Get
            Return clsCounter.getListCounter()
        End Get
    End Property
    ''' <summary>
    ''' Routed to clsCounter.rptDetailOrder, not to cls, so UID and the option flags do not apply;
    ''' CounterID replaces the Branch_ID and Product_ID filters.
    ''' </summary>
    Public Function rptDetailOrderCounter(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal CounterID As String) As DataSet
        Return clsCounter.rptDetailOrder(CPUID, Store_ID, Group_ID, fromDate, toDate, Unit, CounterID)
    End Function
    ''' <summary>
    ''' Needs no store, group or unit; the result is filtered by CounterID and the date range only.
    ''' </summary>
    Public Function rptTotalOrderCounter(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal CounterID As String) As DataSet
        Return clsCounter.rptTotalOrder(CPUID, fromDate, toDate, CounterID)
    End Function
    Public Function rptTotalCounter(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Return clsCounter.rptTotalCounter(CPUID, fromDate, toDate)
    End Function
    Public Function rptCompareCheck_SALE(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal CounterID As String) As DataTable
        Return clsCounter.rptCompareCheck_SALE(CPUID, fromDate, toDate, CounterID)
    End Function
    ''' <summary>
    ''' Str is handed to the counter DAL as given, and the ParamArray goes on as one array; put
    ''' values in listParameter rather than joining them into Str.
    ''' </summary>
    Public Function CounterTable(ByVal Str As String, ByVal ParamArray listParameter() As SqlClient.SqlParameter) As DataTable
        Return clsCounter.getCounterTable(Str, listParameter)
    End Function
#End Region
End Class
