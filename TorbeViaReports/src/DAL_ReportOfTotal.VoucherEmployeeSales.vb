' Builds sales summary reports for a date range by staging rows in scratch tables keyed by the
' caller's CPUID, then reading them back with customer and employee names. Most report methods
' send one SQL batch. That batch deletes the CPUID's old rows from rptProductOrder, inserts the
' filtered orders from v_fullorder and selects them back, leaving other CPUIDs' rows alone.
' rptTongketBanHang_PhieuxuatDG3 instead lays out totals in memory as numbered rows through
' Creattable, writes them one by one and reads them back in sequence order.
' rptTongketBanHang_Nhanvien relies on rptDetailProductOrder to fill rptTotalOrderProduct before
' grouping it per employee, and CapNhatHangTra_NV adjusts that same table for returned goods.
Imports TorbeVia.DAL.DALSQL
Partial Public Class DAL_ReportOfTotal
    Inherits DAL.DALSQL
    ''' <summary>
    ''' One batch deletes the CPUID's previous rows, inserts the matching orders and returns them
    ''' through its last SELECT. The invoice number and invoice symbol are stored in Product_ID and
    ''' Product_Name, which that final SELECT does not read back.
    ''' </summary>
    Public Function rptTongketBanHang_PhieuxuatDG_old(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Object_ID As String, ByVal ObjectGroup_ID As String, ByVal s_EmployeeID As String, Optional ByVal maChiNhanh As String = "") As DataTable
        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(6) {}
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        param(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        param(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(3) = New SqlClient.SqlParameter("@toDate", toDate)
        param(4) = New SqlClient.SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        param(5) = New SqlClient.SqlParameter("@s_EmployeeID", s_EmployeeID)
        param(6) = New SqlClient.SqlParameter("@MaChiNhanh", maChiNhanh)
        Dim SQL As String = ""

        SQL = " Delete from rptProductOrder where [ID]=@ID"
        SQL &= " Insert into rptProductOrder([ID],[s_ID],[s_Order_ID],[dt_OrderDate],[Object_ID], Total,[s_EmployeeID],[Product_ID],[Product_Name])"

        SQL &= " select @ID,v.s_ID,v.s_Order_ID,v.dt_OrderDate,v.s_ObjectID,v.m_Ordertotal,v.s_EmployeeID,v.s_Invoice,v.s_SymbolInvoice"
        SQL &= " from v_fullorder v left join ls_Objects ls on v.s_ObjectID=ls.s_ID where "
        ' The two DATEDIFF tests compare whole days, so both ends are inclusive whatever the time:
        ' with fromDate on day 1 and toDate on day 3, an order at 23:00 on day 3 gives DATEDIFF 0
        ' against toDate and is kept.
        SQL &= " Datediff(day,v.dt_OrderDate,@fromDate)<=0 and Datediff(day,v.dt_OrderDate,@toDate)>=0"
        ' An empty branch code adds no branch filter; otherwise orders are matched on s_Col4.
        If maChiNhanh <> "" Then
            SQL &= " And v.s_Col4=@MaChiNhanh "
        End If
        ' When IsObjSelectOption is set, the group and single-customer filters are ignored and the
        ' customer restriction is the IN list DanhSachChonKhachHang returns for this CPUID,
        ' appended as SQL text rather than as a parameter.
        If Not IsObjSelectOption Then
            If ObjectGroup_ID <> "" Then
                SQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            End If
            If Object_ID <> "" Then
                SQL &= " and v.s_ObjectID=@Object_ID"
            End If
        Else
            SQL &= " AND v.s_ObjectID in " & DanhSachChonKhachHang(CPUID)
        End If
        If s_EmployeeID <> "" Then
            SQL &= " and v.s_EmployeeID=@s_EmployeeID"
        End If
        ' Reads back only this CPUID's staged rows with customer and employee names; the left
        ' joins keep rows whose customer or employee has no match, giving a null name.
        SQL &= " Select r.[s_ID],r.[s_Order_ID],r.[dt_OrderDate] ,r.[Object_ID],ls.s_Name, r.Total,r.[s_EmployeeID],lse.s_Name"
        SQL &= " from rptProductOrder r left join ls_Objects ls on r.Object_ID=ls.s_ID "
        SQL &= " left join LS_Employees lse on r.s_EmployeeID=lse.s_ID"
        SQL &= " where [ID]=@ID"
        Return getTableSQL(SQL, param)
    End Function
    ''' <summary>
    ''' Same staging pattern as above, but the employee is the one linked to the order's creating
    ''' user (ls_User via s_Creator), blank when no user matches, and i_IDSort is kept in Exchange.
    ''' A branch of 0 means no explicit branch.
    ''' </summary>
    Public Function rptTongketBanHang_PhieuxuatDG(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Object_ID As String, ByVal ObjectGroup_ID As String, ByVal s_EmployeeID As String, _
                                                  ByVal maChiNhanh As Integer) As DataTable  'Báo cáo Tổng Hợp _Thị Trường các đại lý (Excel)
        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(6) {}
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        param(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        param(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(3) = New SqlClient.SqlParameter("@toDate", toDate)
        param(4) = New SqlClient.SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        param(5) = New SqlClient.SqlParameter("@s_EmployeeID", s_EmployeeID)
        param(6) = New SqlClient.SqlParameter("@MaChiNhanh", maChiNhanh)
        Dim SQL As String = ""
        SQL = " Delete from rptProductOrder where [ID]=@ID"
        SQL &= " Insert into rptProductOrder([ID],[s_ID],[s_Order_ID],[dt_OrderDate],[Object_ID], Total,[s_EmployeeID],[Product_ID],[Product_Name],Exchange)"
        SQL &= " select @ID,v.s_ID,v.s_Order_ID,v.dt_OrderDate,v.s_ObjectID,v.m_Ordertotal,isnull(lu.s_Employee_ID,''),v.s_Invoice,v.s_SymbolInvoice,v.i_IDSort"
        SQL &= " from v_fullorder v left join ls_Objects ls on v.s_ObjectID=ls.s_ID left join ls_User lu on v.s_Creator=lu.s_UID "
        SQL &= " where Datediff(day,v.dt_OrderDate,@fromDate)<=0 and Datediff(day,v.dt_OrderDate,@toDate)>=0"
        ' A nonzero branch filters on MaChiNhanh; with 0 and IsMultichinhanh set, the text
        ' returned by PhanQuyenChinhanh for alias v is appended instead, and with neither no
        ' branch filter applies.
        If maChiNhanh <> 0 Then
            SQL &= " And v.MaChiNhanh=@MaChiNhanh "
        Else
            If IsMultichinhanh Then
                SQL &= PhanQuyenChinhanh("", "v")
            End If
        End If
        If Not IsObjSelectOption Then
            If ObjectGroup_ID <> "" Then
                SQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            End If
            If Object_ID <> "" Then
                SQL &= " and v.s_ObjectID=@Object_ID"
            End If
        Else
            SQL &= " AND v.s_ObjectID in " & DanhSachChonKhachHang(CPUID)
        End If
        ' The employee filter matches the creator's employee ID, the same value stored in
        ' s_EmployeeID, so it filters on what the report shows.
        If s_EmployeeID <> "" Then
            SQL &= " and lu.s_Employee_ID=@s_EmployeeID"
        End If
        ' DATEDIFF from the order day to a fixed day shrinks as the order gets later, so ascending
        ' order puts the latest day first, then i_IDSort ascending within a day.
        SQL &= " order by Datediff(day,v.dt_OrderDate,'2010-01-01') asc ,v.i_IDSort asc"
        SQL &= " Select r.[s_ID],r.[s_Order_ID],r.[dt_OrderDate] ,r.[Object_ID],ls.s_Name, r.Total,r.[s_EmployeeID],lse.s_Name"
        SQL &= " from rptProductOrder r left join ls_Objects ls on r.Object_ID=ls.s_ID "
        SQL &= " left join LS_Employees lse on r.s_EmployeeID=lse.s_ID"
        SQL &= " where [ID]=@ID"
        Return getTableSQL(SQL, param)
    End Function

    ''' <summary>
    ''' Stages one row per order with its payment split. Cash goes to m_Discount, Transfer to Total
    ''' and the remainder to TotalOrder. The English payment label goes to Product_Name, the
    ''' creator's employee ID to s_Store_ID, i_IDSort to Exchange and the Vietnamese label to
    ''' Store_Name.
    ''' </summary>
    Public Function rptTongketBanHang_PhieuxuatDG2(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Object_ID As String, ByVal ObjectGroup_ID As String, ByVal s_EmployeeID As String, ByVal s_EmployeeIDLogin As String, _
                                                  ByVal maChiNhanh As Integer) As DataTable  'Báo cáo Tổng Hợp _Thị Trường các đại lý (Excel)
        Dim tb As New DataTable
        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(7) {}
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        param(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        param(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(3) = New SqlClient.SqlParameter("@toDate", toDate)
        param(4) = New SqlClient.SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        param(5) = New SqlClient.SqlParameter("@s_EmployeeID", s_EmployeeID)
        param(6) = New SqlClient.SqlParameter("@s_EmployeeIDLogin", s_EmployeeIDLogin)
        param(7) = New SqlClient.SqlParameter("@MaChiNhanh", maChiNhanh)
        Dim SQL As String = ""
        SQL = " Delete from rptProductOrder where [ID]=@ID"
        SQL &= " INSERT INTO rptProductOrder([ID],s_ID,s_Order_ID,dt_OrderDate,[Object_ID],s_EmployeeID,m_Discount,Total,TotalOrder,Product_Name,s_Store_ID,Exchange,Store_Name)"
        ' Debt is what the order total leaves after cash and transfer: a total of 500 with 200
        ' cash and 100 transfer stores 200.
        SQL &= " select @ID,v.s_ID,v.s_Order_ID,v.dt_OrderDate,v.s_ObjectID,v.s_EmployeeID,v.Cash,v.Transfer,(v.m_Ordertotal-v.cash-v.Transfer) as Debt,"
        ' The label depends only on which of Cash and Transfer are nonzero: cash alone gives Cash,
        ' transfer alone Credit, both Cash/ Credit, neither Debt.
        SQL &= " case when v.Cash<>0 and v.Transfer=0 then N'Cash' else case when v.Cash=0 and v.Transfer<>0 then N'Credit' else case when"
        SQL &= " v.Cash<>0 and v.Transfer<>0 then N'Cash/ Credit' else N'Debt' end end end as A,isnull(lu.s_Employee_ID,''),v.i_IDSort,"
        SQL &= " case when v.Cash<>0 and v.Transfer=0 then N'Tiền mặt' else case when v.Cash=0 and v.Transfer<>0 then N'Chuyển khoản' else case when"
        SQL &= " v.Cash<>0 and v.Transfer<>0 then N'Tiền mặt/Chuyển khoản' else N'Công nợ' end end end as B"
        SQL &= " FROM V_FullOrder v left join ls_Objects ls on v.s_ObjectID=ls.s_ID left join ls_User lu on v.s_Creator=lu.s_UID"
        SQL &= " WHERE Datediff(day,v.dt_OrderDate,@fromDate)<=0 and Datediff(day,v.dt_OrderDate,@toDate)>=0"
        If Not IsObjSelectOption Then
            ' Here "-1" counts the same as an empty string, so either value skips the filter.
            If ObjectGroup_ID <> "" AndAlso ObjectGroup_ID <> "-1" Then
                SQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            End If
            If Object_ID <> "" AndAlso Object_ID <> "-1" Then
                SQL &= " and v.s_ObjectID=@Object_ID"
            End If
        Else
            SQL &= " AND v.s_ObjectID in " & DanhSachChonKhachHang(CPUID)
        End If
        If s_EmployeeIDLogin <> "" AndAlso s_EmployeeIDLogin <> "-1" Then
            SQL &= " and lu.s_Employee_ID=@s_EmployeeIDLogin"
        End If
        ' Branch rules match rptTongketBanHang_PhieuxuatDG, though here the number is concatenated
        ' into the text.
        If maChiNhanh <> 0 Then
            SQL &= " and v.Machinhanh=" & maChiNhanh
        Else
            If IsMultichinhanh Then
                SQL &= PhanQuyenChinhanh("", "v")
            End If
        End If
        SQL &= " ORDER BY Datediff(day,v.dt_OrderDate,'2010-01-01') asc ,v.i_IDSort asc"
        SQL &= " Select r.s_ID,r.s_Order_ID,r.dt_OrderDate,r.[Object_ID],r.s_EmployeeID,r.m_Discount,r.Total,r.TotalOrder,"
        SQL &= " r.Product_Name,r.s_Store_ID,lse.s_Employee_ID as EmpIDSaler,lse.s_Name as Saler,ls.s_Object_ID,ls.s_Name, "
        SQL &= " lsec.s_Employee_ID as EmpIDCashier,lsec.s_Name as Cashier"
        SQL &= " from rptProductOrder r left join ls_Objects ls on r.[Object_ID]=ls.s_ID "
        ' LS_Employees is joined twice: lse for the order's own employee, reported as saler, and
        ' lsec for the creator's employee kept in s_Store_ID, reported as cashier.
        SQL &= " left join LS_Employees lse on r.s_EmployeeID=lse.s_ID left join LS_Employees lsec on r.s_Store_ID=lsec.s_ID"
        SQL &= " where [ID]=@ID"
        tb = getTableSQL(SQL, param)
        Return tb
    End Function
    ''' <summary>
    ''' Appends Qty identical rows whose sort numbers start at k. k advances by one per row: two
    ''' rows from k=5 get 5 and 6, and the next call starts at 7.
    ''' </summary>
    Private Sub Creattable(ByRef tb As DataTable, ByVal Qty As Integer, ByVal s_NameEn As String, ByVal s_NameVN As String, ByVal Total As Double, ByRef k As Integer, ByVal isTotal As Integer)
        ' A Qty of 0 adds no rows and leaves k unchanged. VB names are case-insensitive, so the
        ' CreatTable calls below resolve here.
        For i As Integer = 0 To Qty - 1
            Dim NewRow As DataRow = tb.NewRow
            NewRow.Item("s_Name") = s_NameEn
            NewRow.Item("m_Total") = Total
            NewRow.Item("i_IDSort") = k + i
            NewRow.Item("IsTotal") = isTotal
            NewRow.Item("s_NameVN") = s_NameVN
            tb.Rows.Add(NewRow)
        Next
        k += Qty
    End Sub
    ''' <summary>
    ''' Builds a payment summary rather than order rows. It first gives totals of cash, transfer and
    ''' debt, then one line per order paid by transfer. Each line is a numbered row in tb, saved to
    ''' rptProductOrder under CPUID and returned in that order.
    ''' </summary>
    Public Function rptTongketBanHang_PhieuxuatDG3(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Object_ID As String, ByVal ObjectGroup_ID As String, ByVal s_EmployeeID As String, ByVal s_EmployeeIDLogin As String, _
                                                  ByVal maChiNhanh As Integer) As DataTable  'Báo cáo Tổng Hợp _Thị Trường các đại lý (Excel)

        Dim tb As New DataTable
        tb.Columns.Add("s_Name", GetType(System.String))
        tb.Columns.Add("m_Total", GetType(System.Double))
        tb.Columns.Add("i_IDSort", GetType(System.Int32))
        tb.Columns.Add("IsTotal", GetType(System.Int32))
        tb.Columns.Add("s_NameVN", GetType(System.String))
        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(7) {}
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        param(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        param(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(3) = New SqlClient.SqlParameter("@toDate", toDate)
        param(4) = New SqlClient.SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        param(5) = New SqlClient.SqlParameter("@s_EmployeeID", s_EmployeeID)
        param(6) = New SqlClient.SqlParameter("@s_EmployeeIDLogin", s_EmployeeIDLogin)
        param(7) = New SqlClient.SqlParameter("@MaChiNhanh", maChiNhanh)
        Dim sql As String = ""
        Dim strInsert As String = ""
        ' The DELETE returns no result set, so the aggregate SELECT becomes ds.Tables(0) and the
        ' per-transfer list ds.Tables(1).
        sql = " Delete from rptProductOrder where [ID]=@ID"
        ' Cash counts Cash plus m_Cash minus v1, and Debt subtracts that same amount and the
        ' transfer from the order total; ISNULL makes the sums 0 when no order matches.
        sql &= " select isnull(sum(v.Cash+v.m_Cash-v.v1),0) as Cash,isnull(sum (v.Transfer),0) as Transfer,isnull(sum(v.m_Ordertotal-(v.Cash+v.m_Cash-v.v1)-v.Transfer),0) as Debt"
        sql &= " from v_fullorder v left join ls_Objects ls on v.s_ObjectID=ls.s_ID left join ls_User lu on v.s_Creator=lu.s_UID"
        sql &= " where Datediff(day,v.dt_OrderDate,@fromDate)<=0 and Datediff(day,v.dt_OrderDate,@toDate)>=0"
        ' Unlike PhieuxuatDG2, a specific customer overrides the group: the group filter is added
        ' only when Object_ID is empty or "-1".
        If Not IsObjSelectOption Then
            If Object_ID <> "" AndAlso Object_ID <> "-1" Then
                sql &= " and v.s_ObjectID=@Object_ID"
            Else
                If ObjectGroup_ID <> "" AndAlso ObjectGroup_ID <> "-1" Then
                    sql &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
                End If
            End If
        Else
            sql &= " AND v.s_ObjectID in " & DanhSachChonKhachHang(CPUID)
        End If
        If s_EmployeeIDLogin <> "" AndAlso s_EmployeeIDLogin <> "-1" Then
            sql &= " and lu.s_Employee_ID=@s_EmployeeIDLogin"
        End If
        If maChiNhanh <> 0 Then
            sql &= " and v.Machinhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                sql &= PhanQuyenChinhanh("", "v")
            End If
        End If
        ' Each transfer is labelled with its card type name, falling back to the bank name; here
        ' alias ls is ls_TypeCard and ob is the customer table used for the group filter.
        sql &= " select isnull(ls.s_Name,b.s_Name) as s_Name,isnull(v.Transfer,0) as Transfer"
        sql &= " from v_fullorder v left join ls_Objects ob on v.s_ObjectID=ob.s_ID left join ls_TypeCard ls on v.s_Col5=ls.s_ID left join ls_Banks b on v.Bank_ID=b.s_ID "
        sql &= " left join ls_User lu on v.s_Creator=lu.s_UID"
        sql &= " where v.Transfer<>0 and Datediff(day,v.dt_OrderDate,@fromDate)<=0 and Datediff(day,v.dt_OrderDate,@toDate)>=0"
        ' These filters repeat the first query's so both parts cover the same orders.
        If Not IsObjSelectOption Then
            If Object_ID <> "" AndAlso Object_ID <> "-1" Then
                sql &= " and v.s_ObjectID=@Object_ID"
            Else
                If ObjectGroup_ID <> "" AndAlso ObjectGroup_ID <> "-1" Then
                    sql &= " and ob.s_ObjectGroup_ID=@ObjectGroup_ID"
                End If
            End If
        Else
            sql &= " AND v.s_ObjectID in " & DanhSachChonKhachHang(CPUID)
        End If
        If s_EmployeeIDLogin <> "" AndAlso s_EmployeeIDLogin <> "-1" Then
            sql &= " and lu.s_Employee_ID=@s_EmployeeIDLogin"
        End If
        If maChiNhanh <> 0 Then
            sql &= " and v.Machinhanh=@MaChiNhanh"
        Else
            If IsMultichinhanh Then
                sql &= PhanQuyenChinhanh("", "v")
            End If
        End If
        sql &= " ORDER BY Datediff(day,v.dt_OrderDate,'2010-01-01') asc ,v.i_IDSort asc"
        Dim ds As DataSet = getDatasetSQL(sql, param)
        Dim iSTT As Integer
        ' A null DataSet from getDatasetSQL ends the report with Nothing.
        If ds Is Nothing Then Return Nothing
        iSTT = 1
        Dim Total As Double = 0
        ' An aggregate without GROUP BY returns one row, so this block runs whenever the query
        ' succeeds.
        If ds.Tables(0).Rows.Count > 0 Then
            ' iSTT is passed ByRef and advances per row, giving the sequence that later orders the
            ' output. With Debt zero: 1 cash, 2 credit, 3 blank, 4 grand total, 5 and 6 blank, 7
            ' the detail heading, transfers from 8.
            CreatTable(tb, 1, "Total Cash", "Tổng tiền mặt", CType(ds.Tables(0).Rows(0).Item("Cash"), Double), iSTT, 0)
            CreatTable(tb, 1, "Total Credit", "Tổng chuyển khoản", CType(ds.Tables(0).Rows(0).Item("Transfer"), Double), iSTT, 0)
            ' The debt line appears only when the debt sum is nonzero.
            If CType(ds.Tables(0).Rows(0).Item("Debt"), Double) <> 0 Then
                CreatTable(tb, 1, "Total Debt", "Tổng công nợ", CType(ds.Tables(0).Rows(0).Item("Debt"), Double), iSTT, 0)
            End If
            CreatTable(tb, 1, "", "", 0, iSTT, 0)

            ' Since Debt is the order total minus the same cash and transfer amounts, this equals
            ' the summed order totals when none of those columns is null; 300 cash, 200 transfer
            ' and 100 debt give 600.
            Total = CType(ds.Tables(0).Rows(0).Item("Cash"), Double) + CType(ds.Tables(0).Rows(0).Item("Transfer"), Double) + CType(ds.Tables(0).Rows(0).Item("Debt"), Double)
            ' IsTotal 1 marks total rows; it is stored in the Qty column, which the final SELECT
            ' does not return.
            CreatTable(tb, 1, "Total Cash + Credit " + IIf(CType(ds.Tables(0).Rows(0).Item("Debt"), Double) <> 0, "", ""), "Tổng", Total, iSTT, 1)

        End If
        CreatTable(tb, 2, "", "", 0, iSTT, 0)
        CreatTable(tb, 1, "Detailed Credit Report", "Chi tiết chuyển khoản", 0, iSTT, 0)
        ' Total is reused to sum the transfer lines, added in the order the second query returned
        ' them.
        Total = 0
        If ds.Tables(1).Rows.Count > 0 Then
            For i As Integer = 0 To ds.Tables(1).Rows.Count - 1
                ' The bank or card name fills both the English and Vietnamese labels.
                CreatTable(tb, 1, ds.Tables(1).Rows(i).Item("s_Name").ToString(), ds.Tables(1).Rows(i).Item("s_Name").ToString(), CType(ds.Tables(1).Rows(i).Item("Transfer"), Double), iSTT, 0)
                Total += CType(ds.Tables(1).Rows(i).Item("Transfer"), Double)
            Next
        End If
        CreatTable(tb, 1, "", "", 0, iSTT, 0)
        CreatTable(tb, 1, "Total Credit Cards", "Tổng chuyển khoản", Total, iSTT, 1)
        ' Each in-memory row becomes one rptProductOrder row: Vietnamese label to Store_Name,
        ' English label to Product_Name, amount to Total, sequence number to Exchange and IsTotal
        ' to Qty.
        strInsert = " Insert into rptProductOrder([ID],Store_Name,Product_Name,Total,Exchange,Qty) values(@ID,@s_NameVN,@s_Name,@m_Total,@i_IDSort,@IsTotal)"
        If tb.Rows.Count > 0 Then
            For Each dr As DataRow In tb.Rows
                Dim params() As SqlClient.SqlParameter = New SqlClient.SqlParameter(5) {}
                params(0) = New SqlClient.SqlParameter("@ID", CPUID)
                params(1) = New SqlClient.SqlParameter("@s_Name", dr("s_Name"))
                params(2) = New SqlClient.SqlParameter("@m_Total", dr("m_Total"))
                params(3) = New SqlClient.SqlParameter("@i_IDSort", dr("i_IDSort"))
                params(4) = New SqlClient.SqlParameter("@IsTotal", dr("IsTotal"))
                params(5) = New SqlClient.SqlParameter("@s_NameVN", dr("s_NameVN"))
                ' The first failed insert returns Nothing; rows inserted before it are not removed
                ' here.
                If Not execSQL(strInsert, params) Then Return Nothing
            Next
        End If
        ' Only the English label, amount and sequence number come back, ordered by sequence so the
        ' layout built above is kept.
        sql = " select Product_Name,Total,Exchange from rptProductOrder where ID=@ID order by Exchange asc "
        Return getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", CPUID)})
    End Function

    ''' <summary>
    ''' Fills rptTotalOrderProduct for this CPUID through rptDetailProductOrder, returning Nothing
    ''' if that fails, then groups the rows per employee, whose ID sits in Object_ID.
    ''' </summary>
    Public Function rptTongketBanHang_Nhanvien(ByVal CPUID As String, ByVal EmpID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isOther As Boolean,
                                               ByVal isReturn As Boolean, ByVal IsFiFo As Boolean, ByVal maChiNhanh As Integer) As DataTable
        If Not Me.rptDetailProductOrder(CPUID, "", "", fromDate, toDate, "", "", True, 3, "", 1, isOther, isReturn, IsFiFo, maChiNhanh, EmpID, True, "", "") Then Return Nothing
        Dim sql As String = ""
        sql = "Select ls.s_ID,ls.s_Employee_ID,ls.s_Name"
        sql &= " ,Sum(rpt.Qty) as Qty,Sum(rpt.TotalOrder) as TotalOrder"
        sql &= " ,sum(rpt.m_Discount-rpt.m_DisReturn) as m_Discount"
        sql &= " ,Sum(rpt.QtyReturn) as QtyReturn"
        sql &= " ,Sum(rpt.m_Return) as m_Return"
        sql &= " ,sum(rpt.Total) as Total"
        sql &= " ,sum(rpt.TotalImport) as TotalImport"
        ' Doanhthu, Laigop and Tile are float placeholders filled in the loop below; Tienvon is
        ' the cost of the net quantity, quantity minus returns times m_Balance.
        sql &= " ,Doanhthu=CAST(0 as float)"
        sql &= " ,Tienvon=SUM((rpt.Qty-rpt.QtyReturn)*rpt.m_Balance)"
        sql &= " ,Laigop=CAST(0 as float)"
        sql &= " ,Tile=CAST(0 as float)"
        sql &= " from rptTotalOrderProduct rpt"
        sql &= " LEFT JOIN ls_Employees ls ON ls.s_ID=rpt.[Object_ID]"
        sql &= " where rpt.[ID]=@ID"
        sql &= " Group by ls.s_ID,ls.s_Employee_ID,ls.s_Name"
        sql &= " Order by ls.s_Name"
        Dim param() As SqlClient.SqlParameter = New SqlClient.SqlParameter(0) {}
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        Dim tbTmp As DataTable = getTableSQL(sql, param)
        If Not tbTmp Is Nothing Then
            For Each dr As DataRow In tbTmp.Rows
                Dim tienvon As Double = IsNull(dr("tienvon"), 0)
                'Doanh thu = Tong cong/ - giam gia/ -hang tra =>Lai gop = Doanh thu - Tienvon.
                dr("Doanhthu") = IsNull(dr("TotalOrder"), 0) - IsNull(dr("m_Discount"), 0) - IsNull(dr("m_Return"), 0)
                dr("Laigop") = IsNull(dr("Doanhthu"), 0) - IsNull(dr("Tienvon"), 0)
                ' A zero cost gives a null ratio instead of a division by zero.
                If tienvon = 0 Then
                    dr("Tile") = DBNull.Value
                Else
                    ' The margin percentage is rounded to two decimals by formatting and
                    ' converting back: a gross profit of 100 on a cost of 300 gives 33.333...,
                    ' kept as 33.33.
                    dr("Tile") = CDbl(Format(100 * dr("Laigop") / tienvon, "#,##0.##"))
                End If
            Next
        End If
        Return tbTmp
    End Function

    ''' <summary>
    ''' Records returned goods for one employee and product in this CPUID's rptTotalOrderProduct
    ''' rows, adding a returns-only row when none exists and otherwise updating the existing one.
    ''' </summary>
    Private Function CapNhatHangTra_NV(ByVal ID As String, ByVal Product_ID As String, ByVal empID As String, ByVal Qty As Double, ByVal Total As Double) As Boolean
        Dim Param(6) As SqlClient.SqlParameter
        Param(0) = New SqlClient.SqlParameter("@Product_ID", Product_ID)
        Param(1) = New SqlClient.SqlParameter("@ID", ID)
        Param(2) = New SqlClient.SqlParameter("@empID", empID)
        Dim sql As String = "Select * from rptTotalOrderProduct where Object_ID=@empID and Product_ID=@Product_ID and ID=@ID"
        Dim tb As DataTable = getTableSQL(sql, Param)
        Param(0) = New SqlClient.SqlParameter("@Product_ID", Product_ID)
        Param(1) = New SqlClient.SqlParameter("@ID", ID)
        Param(2) = New SqlClient.SqlParameter("@empID", empID)
        Param(3) = New SqlClient.SqlParameter("@Total", Total)
        Param(4) = New SqlClient.SqlParameter("@Qty", Qty)
        ' A new row carries only the return quantity and value; every sales amount is 0 and Unit
        ' is blank.
        If tb.Rows.Count = 0 Then
            sql = "Insert into rptTotalOrderProduct(QtyReturn,ID,Object_ID,Product_ID,Unit,Qty,TotalOrder,m_Discount,m_Return,Total,TotalImport,m_Balance,f_Per)"
            sql &= " Values(@Qty,@ID,@empID,@Product_ID,'',0,0,0,@Total,0,0,0,0)"
        Else
            ' Import cost drops by the returned quantity at the row's average cost: TotalImport
            ' 1000 over Qty 10 is 100 each, so returning 3 leaves 700.
            Dim TotalImport As Double = CType(tb.Rows(0).Item("TotalImport"), Double)
            Dim Q As Double = CType(tb.Rows(0).Item("Qty"), Double)
            Dim GT As Double = 0
            ' A zero quantity keeps the average at 0, so TotalImport is unchanged.
            If Q <> 0 Then
                GT = TotalImport / Q
            End If
            TotalImport = TotalImport - (Qty * GT)
            ' Returning more than was sold would make the cost negative, so it is clamped to 0.
            If TotalImport < 0 Then TotalImport = 0
            Param(5) = New SqlClient.SqlParameter("@TotalImport", TotalImport)
            Param(6) = New SqlClient.SqlParameter("@s_ID", tb.Rows(0).Item("s_ID"))
            ' QtyReturn and m_Return are overwritten with the passed values rather than added to,
            ' on the row whose s_ID was found above.
            sql = "Update rptTotalOrderProduct set TotalImport=@TotalImport, QtyReturn=@Qty, m_Return=@Total where s_ID=@s_ID"
        End If
        Return execSQL(sql, Param)
    End Function
End Class
