' Builds per-employee reports on SQL Server: sales and returns by product, customer debts, cash
' receipts and sales discounts. Each report first writes scratch rows into a report table
' (rptProductOrder, rptNumber or rptInstock) keyed by the caller's CPUID, then reads them back
' grouped and joined to customers, products and employees. Because later reads depend on those
' rows, the write step must run first, and each run under one CPUID works on the same scratch
' rows. Many methods return a DataSet with a "Parent" employee table and a "Child" detail table
' linked by the relation "Ref" on s_EmployeeID, so a caller can print one section per employee.
' When no explicit customer, group, employee or branch is given, filters often fall back to
' permission lists from inherited helpers, skipped for the user ID admin.
Imports System.Data.SqlClient
Imports TorbeVia.DAL

Public Class DAL_ReportOfEmployeeSale
   Inherits TorbeVia.DAL.DALSQL
   ''' <summary>
   ''' When True, rptDetailProductOrder_Emp filters employees by the list from
   ''' DanhSachChonEmployee(CPUID) instead of Employee_ID or the permission list. The flag is also
   ''' copied to the DAL_ReportOfOrder instance that report creates.
   ''' </summary>
   Private b_EmpSelectOption As Boolean = False

   Public Property IsEmpSelectOption() As Boolean
      Get
         Return b_EmpSelectOption
      End Get
      Set(ByVal value As Boolean)
         b_EmpSelectOption = value
      End Set
   End Property
   'Chi tiết đặt hàng theo nhân viên
   Public Function rptDetailProductOrder_Emp(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal GroupProduct As String, ByVal UID As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet

      ' Builds the per-employee product order report. Sales rows come through
      ' DAL_ReportOfOrder.rptDetailProductOrder, return lines are added to rptProductOrder here,
      ' and both are summed per employee, customer and product. Returns Nothing when the return
      ' insert or either read fails, and a DataSet without tables when no employee is found.
      Dim GroupID As String = ""
      If GroupProduct <> "" Then
         GroupID = GroupProduct
      Else
         GroupID = ""
      End If
      ' Fixed options handed to the shared order report: view mode, show order 3, no customer type
      ' and a percent of 1.
      Dim isView As Boolean = True
      Dim showOrder As Integer = 3
      Dim CustomerType As String = ""
      Dim Percent As Double = 1
      Dim dal As New DAL_ReportOfOrder
      ' Copied before the call so both halves of the report use the same employee selection mode.
      dal.IsEmpSelectOption = b_EmpSelectOption
      Dim sSQL As String = ""
      ' Runs before the return insert and the reads below, which all work on rptProductOrder rows
      ' under CPUID.
      Dim dtReportProductOrder As DataTable = dal.rptDetailProductOrder(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, GroupID, Product_ID, isView, showOrder, CustomerType, Percent, UID, maChiNhanh, Employee_ID, Branch_ID, True)

      Dim fromDay As String = Format(fromDate, "yyyy-MM-dd")
      ' The upper bound is the day after toDate and is compared with <, so any time on the last
      ' day is included. For example, a toDate on the 10th gives a bound of midnight on the 11th.
      Dim toDay As String = Format(toDate.AddDays(1), "yyyy-MM-dd")
      ' Return lines go in with Total and Qty set to 0, so they add nothing to sold quantity or
      ' sales. Values match the column list by position, which puts dt.f_Quantity in QtyReturn,
      ' o.s_Import_ID in s_Order_ID, the computed net amount (aliased Total) in m_Return and the
      ' header o.f_Discount in f_Per.
      sSQL = "Insert into rptProductOrder(Total,Qty,Productkey,[Object_ID],[ID], Group_ID, Product_ID, Product_Name, "
      sSQL &= " Unit, Exchange, Price, QtyReturn, s_Order_ID, dt_OrderDate, f_Discount, m_Discount, m_Return,f_VAT,f_Per, s_EmployeeID,s_Note)"
      sSQL &= " Select 0,0,v.Product_key,o.s_Object_ID,N'" & CPUID.Replace("'", "''") & "' as ID, v.Group_ID, v.Product_ID, v.Product_Name, "
      sSQL &= " isnull(u.s_Unit,dt.s_Unit), dt.f_Convert, dt.m_PriceImport, "
      sSQL &= " dt.f_Quantity, o.s_Import_ID, o.dt_ImportDate, dt.f_Discount,"
      sSQL &= " dt.m_Discount,"
      ' Net return amount: the unit price less the per-unit discount, times the quantity, then
      ' each percent discount applied in turn. For example, price 100, m_Discount 10, quantity 2,
      ' line discounts 10% and 0% and header 5% give 90*2*0.9*1*0.95 = 153.9.
      sSQL &= " (dt.m_PriceImport-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-o.f_Discount/100) as Total,"
      sSQL &= " o.f_Vat,o.f_Discount, o.s_EmployeeID,dt.s_Note"
      sSQL &= " FROM PR_ImportDetailReturn dt"
      sSQL &= " JOIN Ls_ImportReturns o ON dt.s_Import_ID=o.s_ID"
      sSQL &= " LEFT JOIN V_UnitMain v ON v.Product_key=dt.s_Product_ID"
      sSQL &= " LEFT JOIN Ls_Objects ls ON o.s_Object_ID=ls.s_ID"
      sSQL &= " LEFT JOIN PR_Product_Units u ON dt.s_Unit=u.s_ID"
      sSQL &= " WHERE o.dt_ImportDate>='" & fromDay & "' and o.dt_ImportDate<'" & toDay & "'"
      ' Customer filter precedence: a single customer wins over a customer group. With neither,
      ' non-admin users are limited to the groups from DanhsachPhanquyenNhomKH, and admin sees
      ' every customer.
      If Object_ID <> "" Then
         sSQL &= " and o.s_Object_ID=N'" & Object_ID.Replace("'", "''") & "'"
      ElseIf ObjectGroup_ID <> "" Then
         sSQL &= " AND ls.s_ObjectGroup_ID=N'" & ObjectGroup_ID.Replace("'", "''") & "'"
      Else
         If UID.ToLower() <> "admin" Then
            sSQL &= " AND ls.s_ObjectGroup_ID IN" & DanhsachPhanquyenNhomKH(UID)
         End If
      End If

      ' Product filter precedence: a product, else a product group, else the group list from
      ' DanhsachNhomhang(Branch_ID). With none of these, products are not filtered.
      If Product_ID <> "" Then
         sSQL &= " and dt.s_Product_ID=N'" & Product_ID.Replace("'", "''") & "'"
      ElseIf GroupID <> "" Then
         sSQL &= " and v.Group_ID=N'" & GroupID.Replace("'", "''") & "'"
      ElseIf Branch_ID <> "" Then
         sSQL &= " and v.Group_ID IN " & DanhsachNhomhang(Branch_ID)
      End If
      ' Employee_ID values "", "0" and "-1" all mean no single employee. In that case a non-admin
      ' user is limited to DanhsachPhanquyenNhanvien(UID).
      If b_EmpSelectOption = False Then
         If Employee_ID <> "" AndAlso Employee_ID <> "0" AndAlso Employee_ID <> "-1" Then
            sSQL &= " AND o.s_EmployeeID=N'" & Employee_ID.Replace("'", "''") & "'"
         ElseIf UID.Trim().ToLower() <> "admin" Then
            sSQL &= " AND o.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(UID)
         End If
      Else
         sSQL &= " AND o.s_EmployeeID IN  " & DanhSachChonEmployee(CPUID)
      End If
      ' A nonzero branch number filters exactly. With 0, the clause from PhanQuyenChinhanh is
      ' added only when IsMultichinhanh is set; otherwise no branch filter is applied.
      If maChiNhanh <> 0 Then
         sSQL &= " and o.maChiNhanh=" & maChiNhanh
      ElseIf IsMultichinhanh Then
         sSQL &= PhanQuyenChinhanh("", "o")
      End If

      If Not execSQL(sSQL) Then Return Nothing

      ' Sums sales and return rows per employee, customer, product, unit and employee discount
      ' rate. Total is gross (Price*Qty), DoanhSo is net sales, and DoanhsoThucban is net sales
      ' less returns.
      sSQL = "Select r.s_EmployeeID,ls.s_Object_ID,ls.s_Name as s_Object_Name,r.Product_ID, g.s_Name,r.Product_Name,r.unit,p.DisEmp"
      sSQL &= " ,Sum(r.Qty) as Qty"
      sSQL &= " ,Sum(r.Price*r.Qty) as Total"
      ' TienCK is gross minus net. For example, Price 100, Qty 3 and a net Total of 270 give 30.
      sSQL &= " ,Sum(r.Price*r.Qty-r.Total) as TienCK"
      sSQL &= " ,Sum(r.Total) as DoanhSo"
      sSQL &= " ,Sum(r.QtyReturn) as SlgTrahang"
      sSQL &= " ,sum(r.m_Return) as TienTrahang"
      sSQL &= " ,Sum(r.Qty-r.QtyReturn) as SlgThucban"
      sSQL &= " ,sum(r.Total-r.m_Return) as DoanhsoThucban"
      ' Commission is rounded to whole units per group. For example, net 1000, returns 200 and
      ' DisEmp 5 give (1000-200)*5/100 = 40.
      sSQL &= " ,sum(Round((r.Total-r.m_Return)*p.DisEmp/100,0)) as ckNV"
      sSQL &= " from rptProductOrder r "
      sSQL &= " Left JOIN ls_Objects ls ON r.[Object_ID]=ls.s_ID"
      sSQL &= " Left JOIN ls_ProductGroups g ON r.Group_ID=g.s_ID"
      sSQL &= " Left JOIN Ls_Products p ON p.s_ID=r.Productkey"
      sSQL &= " where r.[ID]=@ID"
      sSQL &= " Group by r.s_EmployeeID,ls.s_Object_ID,ls.s_Name,r.Product_ID, g.s_Name,r.Product_Name,r.unit,p.DisEmp"
      sSQL &= " Order by ls.s_Name asc,r.Product_Name asc"

      ' CPUID is passed as a parameter here while the insert above embeds it as an escaped
      ' literal; both address the same scratch rows.
      Dim tbl As DataTable = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)})
      If tbl Is Nothing Then Return Nothing

      ' Parent rows: one per employee found in the scratch rows, with code and name from
      ' LS_Employees. Employees missing from LS_Employees get no parent row.
      sSQL = "Select distinct r.s_EmployeeID, ls.s_Employee_ID, ls.s_Name "
      sSQL &= " from LS_Employees ls,rptProductOrder r"
      sSQL &= " where r.[ID]=@ID and r.s_EmployeeID=ls.s_ID"
      Dim tblEmployee As DataTable = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)})
      If tblEmployee Is Nothing Then Return Nothing
      Dim dstMain As New DataSet
      If Not tblEmployee Is Nothing Then
         ' With no employees the DataSet is returned without tables. Adding the relation creates a
         ' unique constraint on the parent s_EmployeeID and a foreign key on the child, so every
         ' non-null child s_EmployeeID must have a parent row or Relations.Add throws.
         If tblEmployee.Rows.Count > 0 Then
            tblEmployee.TableName = "Parent"
            ' Copies are added because a DataTable can belong to only one DataSet.
            dstMain.Tables.Add(tblEmployee.Copy)
            tbl.TableName = "Child"
            dstMain.Tables.Add(tbl.Copy)
            dstMain.Relations.Add("Ref", dstMain.Tables(0).Columns("s_EmployeeID"), dstMain.Tables(1).Columns("s_EmployeeID"))
         End If
      End If
      Return dstMain
   End Function
   Public Function rptDetailDebt_Order_Emp(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataSet
      ' Called with an empty customer group and employee. The employee and group filters are
      ' applied instead in the reads of rptNumber under CPUID below.
      Dim dal As New DAL_ReportOfOrder
      Dim tbl As DataSet = dal.rptDetailDebt_Order(CPUID, "", Object_ID, fromDate, toDate, uid, maChiNhanh, "")
      Dim thamSo() As SqlParameter = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Employee_ID", Employee_ID), New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID), New SqlParameter("@uid", uid)}
      Dim strSQL As String = ""
      ' Child rows: one per rptNumber row, with customer code and name. They are filtered by
      ' employee and by customer group or, for non-admin users, by the permitted groups.
      strSQL = "SELECT ls.s_Object_ID, ls.s_Name,  r.[NumberID], r.[DayMonth], r.[Debt],[Pay], r.[PayReturn], r.s_EmployeeID "
      strSQL &= " FROM rptNumber r, ls_Objects ls  WHERE r.[Object_ID]=ls.s_ID and r.[ID]=@ID "
      If Employee_ID <> "" Then
         strSQL &= " and r.s_EmployeeID=@Employee_ID"
      End If
      If ObjectGroup_ID <> "" Then
         strSQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
      Else
         If uid.ToLower <> "admin" Then
            strSQL &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
         End If
      End If
      strSQL &= " Order by ls.s_Name asc"

      Dim tblChild As DataTable = getTableSQL(strSQL, thamSo)
      ' New SqlParameter objects are built because one already held by a command's parameter
      ' collection cannot be added to another.
      thamSo = New SqlParameter() {New SqlParameter("@Employee_ID", Employee_ID), New SqlParameter("@ID", CPUID), New SqlParameter("@toDate", toDate), New SqlParameter("@Object_ID", Object_ID)}
      ' CountOrder counts rptNumber rows per employee with only the employee filter. It can
      ' therefore include rows of customer groups that the child query left out.
      strSQL = " Select o.s_EmployeeID, ls.s_Employee_ID, ls.s_Name,count(*) as CountOrder "
      strSQL &= " from rptNumber o join LS_Employees ls on o.s_EmployeeID=ls.s_ID where o.[ID]=@ID"
      If Employee_ID <> "" Then
         strSQL &= " and o.s_EmployeeID=@Employee_ID"
      End If
      strSQL &= " group by o.s_EmployeeID, ls.s_Employee_ID, ls.s_Name"
      Dim tblMain As DataTable = getTableSQL(strSQL, thamSo)
      Dim dstMain As New DataSet
      ' An empty parent table leaves the DataSet without tables, so callers must handle that case.
      If tblMain.Rows.Count > 0 Then
         tblMain.TableName = "Parent"
         dstMain.Tables.Add(tblMain.Copy)
         tblChild.TableName = "Child"
         dstMain.Tables.Add(tblChild.Copy)
         dstMain.Relations.Add("Ref", dstMain.Tables(0).Columns("s_EmployeeID"), dstMain.Tables(1).Columns("s_EmployeeID"))
      End If
      Return dstMain
   End Function
   Public Function rptDetailDebt_Order_Emp_TH(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataSet

      Dim dal As New DAL_ReportOfOrder
      ' Unlike rptDetailDebt_Order_Emp, this passes the customer group and employee on to the
      ' shared report.
      Dim tbl As DataSet = dal.rptDetailDebt_Order(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, uid, maChiNhanh, Employee_ID)
      Dim thamSo() As SqlParameter = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Employee_ID", Employee_ID), New SqlParameter("@Object_ID", Object_ID), New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)}
      Dim strSQL As String = ""
      ' Sums debt, payments and return payments per customer and employee, giving one child row
      ' per customer for each employee. Address and phone are carried along for the listing.
      strSQL = "SELECT ls.s_Object_ID, ls.s_Name,ls.s_Address,ls.s_Phone1,  sum(r.[Debt]) as Debt, sum([Pay]) as Pay, "
      strSQL &= "sum(r.[PayReturn]) as PayReturn, r.s_EmployeeID "
      strSQL &= " FROM rptNumber r, ls_Objects ls "
      strSQL &= " WHERE r.[Object_ID]=ls.s_ID and r.[ID]=@ID "
      If Employee_ID <> "" Then
         strSQL &= " and r.s_EmployeeID=@Employee_ID"
      End If
      If Object_ID <> "" Then
         strSQL &= " and r.Object_ID=@Object_ID"
      End If
      strSQL &= " GROUP BY ls.s_Object_ID, ls.s_Name,ls.s_Address,ls.s_Phone1, r.s_EmployeeID"
      strSQL &= " ORDER BY ls.s_Name asc"


      Dim tblChild As DataTable = getTableSQL(strSQL, thamSo)
      thamSo = New SqlParameter() {New SqlParameter("@Employee_ID", Employee_ID), New SqlParameter("@ID", CPUID), New SqlParameter("@Object_ID", Object_ID), Nothing}
      ' CountObject is the number of distinct customers per employee, under the same employee and
      ' customer filters as the child query.
      strSQL = " Select r.s_EmployeeID, ls.s_Employee_ID, ls.s_Name,count(Distinct Object_ID) as CountObject "
      strSQL &= " From rptNumber r join LS_Employees ls on r.s_EmployeeID=ls.s_ID Where r.ID=@ID"
      If Employee_ID <> "" Then
         strSQL &= " and r.s_EmployeeID=@Employee_ID"
      End If
      If Object_ID <> "" Then
         strSQL &= " and r.Object_ID=@Object_ID"
      End If
      strSQL &= " Group by r.s_EmployeeID, ls.s_Employee_ID, ls.s_Name"

      Dim tblMain As DataTable = getTableSQL(strSQL, thamSo)
      Dim dstMain As New DataSet
      ' The block always runs, so the DataSet holds Parent and Child tables even when both are
      ' empty.
      If True Then
         tblMain.TableName = "Parent"
         dstMain.Tables.Add(tblMain.Copy)
         tblChild.TableName = "Child"
         dstMain.Tables.Add(tblChild.Copy)
         dstMain.Relations.Add("Ref", dstMain.Tables(0).Columns("s_EmployeeID"), dstMain.Tables(1).Columns("s_EmployeeID"))
      End If
      Return dstMain
   End Function
   Public Function rptDetailGroupProductOrder_emp(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
      ' Forwards to rptDetailProductOrder_Emp, passing Group_ID as the product group.
      Return rptDetailProductOrder_Emp(CPUID, Employee_ID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, uid, maChiNhanh, Branch_ID, Product_ID)
   End Function
   Public Function rptDetailGroupProductOrder_empDiary(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
      ' Same forwarding as rptDetailGroupProductOrder_emp.
      Return rptDetailProductOrder_Emp(CPUID, Employee_ID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, uid, maChiNhanh, Branch_ID, Product_ID)
   End Function
   Public Function rptDetailGroupProductOrder_emp_obj(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal Product_ID As String) As DataSet
      ' Same forwarding as rptDetailGroupProductOrder_emp.
      Return rptDetailProductOrder_Emp(CPUID, Employee_ID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, uid, maChiNhanh, Branch_ID, Product_ID)
   End Function
   Public Function getListReport() As DataTable
      ' Delegates to DAL_ReportOfStore, so the list is shared with that class.
      Dim objStore As New DAL_ReportOfStore
      Return objStore.getListReport()
   End Function
   Public Function rptDebtIncome(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal machinhanh As Integer) As DataSet
      Dim strSQL As String = ""
      ' One parameter array serves the delete-and-insert batch; each statement uses only the names
      ' it contains.
      Dim tham_so() As SqlParameter = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Object_ID", Object_ID), New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate), New SqlParameter("@Employee_ID", Employee_ID), New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID), New SqlParameter("@uid", uid)}
      Dim listID As String = DanhsachPhanquyenNhanvien(uid)
      ' Delete and insert run as one batch, replacing earlier rptNumber rows under this CPUID.
      ' Only receipts with i_PaymentReason 0 and i_PaymentDebt 0 or 2 are taken. The Note text is
      ' chosen by that i_PaymentDebt value, and Pay holds the receipt's m_Total.
      strSQL = "Delete from rptNumber where [ID]=@ID"
      strSQL &= " Insert into rptNumber([ID], [Object_ID], [DayMonth], [NumberID]"
      strSQL &= " , [Note]"
      strSQL &= " , [Pay]"
      strSQL &= " ,[s_EmployeeID]) "
      strSQL &= " Select @ID, ls.s_Object_ID, ls.dt_dayMonth, ls.s_NumberID"
      strSQL &= " , Note=Case when ls.i_PaymentDebt=0 then N'Thu tiền trực tiếp' when ls.i_PaymentDebt=2 then N'Thu tiền đặt cọc' END"
      strSQL &= " , ls.m_Total"
      strSQL &= " ,ls.s_EmployeeID"
      strSQL &= " from Ls_Income ls "
      strSQL &= " LEFT JOIN ls_Objects obj ON ls.s_Object_ID=obj.s_ID"
      strSQL &= " where ls.i_PaymentReason=0 AND ls.i_PaymentDebt IN (0,2) AND " & getQueryDate(fromDate, toDate, "ls.dt_dayMonth")
      ' Here only an empty Employee_ID means all employees; "0" and "-1" are matched literally.
      ' With no employee given, non-admin users are limited to the list computed into listID.
      If Employee_ID <> "" Then
         strSQL &= " and ls.s_EmployeeID=@Employee_ID"
      Else
         If uid.ToLower() <> "admin" Then
            strSQL &= " AND ls.s_EmployeeID IN " & listID
         End If
      End If
      If Object_ID <> "" Then
         strSQL &= " and ls.s_Object_ID=@Object_ID"
      End If
      If ObjectGroup_ID <> "" Then
         strSQL &= " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
      Else
         If uid.ToLower <> "admin" Then
            strSQL &= " and obj.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
         End If
      End If

      If machinhanh <> 0 Then
         strSQL &= " and ls.maChiNhanh=" & machinhanh
      ElseIf IsMultichinhanh Then
         strSQL &= PhanQuyenChinhanh("", "ls")
      End If
      If Not execSQL(strSQL, tham_so) Then Return Nothing

      ' Child rows list each receipt with the customer's contact details.
      strSQL = "Select ls.s_Object_ID, ls.s_Name,ls.s_Address,ls.s_Phone1,ls.s_Phone2,ls.s_Email, r.[DayMonth],r.[NumberID],r.[Note],r.[Pay], s_EmployeeID"
      strSQL &= " from rptNumber r,ls_Objects ls where r.Object_ID=ls.s_ID and r.[ID]=@ID "
      strSQL &= " Order by ls.s_Name asc"
      Dim tblChild As DataTable = getTableSQL(strSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)})
      ' CountNumber is the number of receipts per employee, filtered by employee and customer as
      ' given.
      strSQL = " Select distinct r.s_EmployeeID, ls.s_Employee_ID, ls.s_Name,count(*) as CountNumber "
      strSQL &= " From rptNumber r join LS_Employees ls on r.s_EmployeeID=ls.s_ID Where r.ID=@ID"
      If Employee_ID <> "" Then
         strSQL &= " and r.s_EmployeeID=@Employee_ID"
      End If
      If Object_ID <> "" Then
         strSQL &= " and r.Object_ID=@Object_ID"
      End If
      strSQL &= " Group by r.s_EmployeeID, ls.s_Employee_ID, ls.s_Name"

      Dim tblMain As DataTable = getTableSQL(strSQL, New SqlParameter() {New SqlParameter("@Employee_ID", Employee_ID), New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate), New SqlParameter("@Object_ID", Object_ID), New SqlParameter("@ID", CPUID)})
      Dim dstMain As New DataSet
      ' An empty parent table leaves the DataSet without tables.
      If tblMain.Rows.Count > 0 Then
         tblMain.TableName = "Parent"
         dstMain.Tables.Add(tblMain.Copy)
         tblChild.TableName = "Child"
         dstMain.Tables.Add(tblChild.Copy)
         dstMain.Relations.Add("Ref", dstMain.Tables(0).Columns("s_EmployeeID"), dstMain.Tables(1).Columns("s_EmployeeID"))
      End If
      Return dstMain

   End Function
   ''' <summary>
   ''' Computes employee sales discounts for one cycle. It totals each employee's non-promotion
   ''' sales per discount group over the month, quarter or year of fromDate, and prices them against
   ''' the tiers in pr_ediscount with a flat or progressive rule. The results are stored in
   ''' rptInstock under CPUID and returned with employee names.
   ''' </summary>
   Public Function rptEDiscount(ByVal CPUID As String, ByVal iCycleID As Integer, ByVal isEDiscount As Boolean, ByVal isEProcessive As Boolean, ByVal fromDate As Date) As DataTable
      Dim thang As Integer = fromDate.Month
      Dim Nam As Integer = fromDate.Year
      ' The delete and the tier select run as one batch. The returned table is the tier list,
      ' ordered by employee, discount group and minimum, and rptInstock is cleared for CPUID
      ' before the calculators insert new rows.
      Dim strSQL As String = "Delete from rptInstock where ID=@ID "
      strSQL &= " Select * From pr_ediscount "
      strSQL &= " where i_cycleID=@i_cycleID order by s_EmployeeID,s_DiscountGroup_ID,f_MinDis "
      Dim tblEDiscount As DataTable = getTableSQL(strSQL, New SqlParameter() {New SqlParameter("@i_cycleID", iCycleID), New SqlParameter("@ID", CPUID)})
      If tblEDiscount Is Nothing Then Return Nothing
      ' Qty here is the summed order amount (m_total), not a count; the tier bounds f_MinDis and
      ' f_MaxDis are compared against it.
      strSQL = " select v.s_EmployeeID as EmpID ,v.s_DisGroupID as DisGroup , isnull(sum(v.m_total),0)as Qty, @i_cycleID as i_CycleID  "
      strSQL &= " From V_Order_Dis_Group v"

      ' iCycleID 0 takes the month of fromDate, 1 its quarter and 2 its year. For a fromDate in
      ' August, thang-1 is 7, which falls in Case 6, 7, 8, so months 7, 8 and 9 of that year are
      ' summed.
      Select Case iCycleID
         Case 0
            strSQL &= " Where YEAR(dt_OrderDate)=" & Nam & " and MONTH(dt_OrderDate)=" & thang
         Case 1
            Select Case thang - 1
               Case 0, 1, 2
                  strSQL &= " Where YEAR(dt_OrderDate)=" & Nam & " and MONTH(dt_OrderDate) in (1,2,3)"
               Case 3, 4, 5
                  strSQL &= " Where YEAR(dt_OrderDate)=" & Nam & " and MONTH(dt_OrderDate) in (4,5,6)"
               Case 6, 7, 8
                  strSQL &= " Where YEAR(dt_OrderDate)=" & Nam & " and MONTH(dt_OrderDate) in (7,8,9)"
               Case Else
                  strSQL &= " Where YEAR(dt_OrderDate)=" & Nam & " and MONTH(dt_OrderDate) in (10,11,12)"
            End Select
         Case 2
            strSQL &= " Where YEAR(dt_OrderDate)=" & Nam
      End Select
      strSQL &= " and isnull(v.b_isPromotion,0)=0 group by v.s_EmployeeID ,s_DisGroupID "

      Dim tblOrder As DataTable = getTableSQL(strSQL, New SqlParameter() {New SqlParameter("@i_cycleID", iCycleID), Nothing})
      ' isEProcessive picks the calculator. Both insert one rptInstock row per employee and
      ' discount group, and a failed insert makes this method return Nothing.
      If Not isEProcessive Then
         If Not Cal_Default(CPUID, tblOrder, tblEDiscount) Then Return Nothing
      Else
         If Not Cal_Progressive(CPUID, tblOrder, tblEDiscount) Then Return Nothing
      End If
      ' rptInstock columns are reused: Product_ID holds the employee, Store_ID the discount group,
      ' QBegin the sales amount, QOrder the discount and QImport the rate (written only by
      ' Cal_Default). The inner join drops rows whose employee is not in LS_Employees.
      strSQL = " SELECT  e.s_Name,ls.i_DisGroupID , r.QBegin ,r.QImport ,r.QOrder "
      strSQL &= "  from rptInstock r join LS_Employees e on e.s_ID =r.Product_ID "
      strSQL &= " Left join LS_EDiscountGroup ls on r.Store_ID =ls.s_ID"
      strSQL &= "  where ID=@ID order by e.s_Name asc,ls.i_DisGroupID asc, r.QBegin asc "
      Return getTableSQL(strSQL, New SqlParameter() {Nothing, New SqlParameter("@ID", CPUID)})
   End Function
   ''' <summary>
   ''' Flat rule: the whole amount earns the rate of the one tier it falls in. A bounded tier with
   ''' f_MinDis &lt;= Qty &lt;= f_MaxDis is tried first, then an open tier whose f_MaxDis is 0. With
   ''' tiers 0–1000 at 2% and 1001–open at 3%, an amount of 800 earns 16 and 5000 earns 150. With no
   ''' matching tier, a row with rate and discount 0 is still inserted.
   ''' </summary>
   Private Function Cal_Default(ByVal CPUID As String, ByVal dtOrder As DataTable, ByVal tbDis As DataTable) As Boolean
      Dim sSQL As String = ""
      For Each row As DataRow In dtOrder.Rows
         Dim Pvalue As Decimal = 0
         Dim Per As Double = 0
         sSQL = "Insert into [rptInstock]([ID],[Product_ID],[Store_ID],[QBegin],[QOrder],QImport)"
         sSQL &= " values(@ID,@Product_ID,@Store_ID,@QBegin,@QOrder,@QImport)"

         ' Employee and group values are quoted with doubled apostrophes for the DataTable filter
         ' expression, and Qty is inserted as text. When several tiers match, the first returned
         ' row is used.
         Dim rows() As DataRow = tbDis.Select("s_EmployeeID='" & row("EmpID").ToString.Replace("'", "''") & "' and s_DiscountGroup_ID='" & row("DisGroup").ToString.Replace("'", "''") & "' and f_MinDis<=" & row("Qty") & " and f_MaxDis>=" & row("Qty"))
         If rows.Length > 0 Then
            Per = rows(0)("f_PerDis")
            Pvalue = Per * row("Qty") / 100
         Else
            Dim rows2() As DataRow = tbDis.Select("s_EmployeeID='" & row("EmpID").ToString.Replace("'", "''") & "' and s_DiscountGroup_ID='" & row("DisGroup").ToString.Replace("'", "''") & "' and f_MinDis<=" & row("Qty") & " and f_MaxDis=0")
            If rows2.Length > 0 Then
               Per = rows2(0)("f_PerDis")
               Pvalue = Per * row("Qty") / 100
            End If
         End If
         Dim sqlParam() As SqlParameter = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Product_ID", row("EmpID")), New SqlParameter("@QOrder", Pvalue), New SqlParameter("@Store_ID", row("DisGroup")), New SqlParameter("@QBegin", row("Qty")), New SqlParameter("@QImport", Per)}
         If Not execSQL(sSQL, sqlParam) Then Return False
      Next

      Return True
   End Function
   ''' <summary>
   ''' For each order row whose employee and GroupKey match an entry in tbDis, stores its Total with
   ''' that entry's EmpName, i_DisGroupID and i_CycleID in rptInstock under CPUID. Returns Nothing
   ''' if any insert fails.
   ''' </summary>
   Private Function getListFilterDisGroup(ByVal CPUID As String, ByVal dtOrder As DataTable, ByVal tbDis As DataTable) As DataTable
      Dim sSQL As String = ""
      For Each row As DataRow In dtOrder.Rows

         Dim rows() As DataRow = tbDis.Select("s_EmployeeID='" & row("s_EmployeeID").ToString.Replace("'", "''") & "' and s_ProGroupID='" & row("GroupKey").ToString.Replace("'", "''") & "'")
         If rows.Length > 0 Then
            sSQL = "Insert into [rptInstock]([ID],[Product_ID], [Note],[Store_ID],[QBegin],[Unit])"
            sSQL &= " values(@ID,@Product_ID,@Note,@Store_ID,@QBegin,@Unit)"
            Dim sqlParam() As SqlParameter = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Product_ID", row("s_EmployeeID")), New SqlParameter("@Note", rows(0)("EmpName")), New SqlParameter("@Store_ID", rows(0)("i_DisGroupID")), New SqlParameter("@QBegin", row("Total")), New SqlParameter("@Unit", rows(0)("i_CycleID"))}
            If Not execSQL(sSQL, sqlParam) Then Return Nothing
         End If
      Next
      ' The sum runs before the delete in the same batch, so the totals per employee, name,
      ' discount group and cycle are read before rptInstock is emptied for CPUID.
      sSQL = "select sum(QBegin)as Qty,Product_ID as EmpID,Note as EmpName,Store_ID as DisGroup,Unit as i_CycleID "
      sSQL &= "  from rptInstock  where ID=@ID group by Product_ID,Note,Store_ID,Unit  "
      sSQL &= " delete from rptInstock where ID=@ID"
      Dim tbl As DataTable = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)})
      If tbl Is Nothing Then
         Return Nothing
      Else
         Return tbl

      End If
   End Function
   ''' <summary>
   ''' Progressive rule: each tier of the employee and discount group pays its rate only on the part
   ''' of the amount inside it, and the parts are added. With tiers 1–1000 at 2% and 1001–open
   ''' (f_MaxDis 0) at 3%, an amount of 1500 earns (1000-1+1)*2/100 = 20 plus (1500-1001+1)*3/100 =
   ''' 15, so 35 in all. QImport is not written.
   ''' </summary>
   Private Function Cal_Progressive(ByVal CPUID As String, ByVal dtOrder As DataTable, ByVal tbDis As DataTable) As Boolean
      Dim sSQL As String = ""
      For Each row As DataRow In dtOrder.Rows
         Dim Pvalue As Decimal = 0
         sSQL = "Insert into [rptInstock]([ID],[Product_ID],[Store_ID],[QBegin],[QOrder])"
         sSQL &= " values(@ID,@Product_ID,@Store_ID,@QBegin,@QOrder)"
         For Each rowDis As DataRow In tbDis.Rows
            ' Every tier row is scanned and matched by equality on employee and discount group,
            ' using late-bound comparisons on the column values.
            If row("EmpID") = rowDis("s_EmployeeID") And row("DisGroup") = rowDis("s_DiscountGroup_ID") Then
               ' A bounded tier wholly below the amount pays its full width. An open tier
               ' (f_MaxDis 0) pays from its minimum up to the amount, and a bounded tier
               ' containing the amount does the same. Widths count both ends, hence the +1.
               If row("Qty") > rowDis("f_MaxDis") And rowDis("f_MaxDis") > rowDis("f_MinDis") Then
                  Pvalue += ((rowDis("f_MaxDis") - rowDis("f_MinDis") + 1) * rowDis("f_PerDis") / 100)
               ElseIf row("Qty") > rowDis("f_MaxDis") And row("Qty") > rowDis("f_MinDis") And rowDis("f_MaxDis") = 0 Then
                  Pvalue += ((row("Qty") - rowDis("f_MinDis") + 1) * rowDis("f_PerDis") / 100)
               ElseIf row("Qty") >= rowDis("f_MinDis") And row("Qty") <= rowDis("f_MaxDis") And rowDis("f_MaxDis") > rowDis("f_MinDis") Then
                  Pvalue += ((row("Qty") - rowDis("f_MinDis") + 1) * rowDis("f_PerDis") / 100)
               End If
            End If
         Next
         Dim sqlParam() As SqlParameter = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Product_ID", row("EmpID")), New SqlParameter("@QOrder", Pvalue), New SqlParameter("@Store_ID", row("DisGroup")), New SqlParameter("@QBegin", row("Qty"))}
         If Not execSQL(sSQL, sqlParam) Then Return False
      Next
      Return True
   End Function
   ''' <summary>
   ''' Lists one employee's order lines with product and group names. The employee filter is always
   ''' applied, so an empty empID matches only orders with that value. Dates are compared as passed,
   ''' time part included.
   ''' </summary>
   Public Function rptTotalSaleOfEmployee(ByVal empID As String, ByVal groupID As String, ByVal dtFrom As Date, ByVal dtTo As Date, ByVal machinhanh As Integer) As DataTable
      Dim thamso() As SqlParameter = New SqlParameter() {New SqlParameter("@s_EmployeeID", empID), New SqlParameter("@groupID", groupID), New SqlParameter("@dtFrom", dtFrom), New SqlParameter("@dtTo", dtTo)}
      Dim strSQL As String = ""
      strSQL = "SELECT vo.s_Order_ID, ls.s_Product_ID, ls.s_Name, vd.f_Quantity, vd.s_Unit,  pg.s_Name as GroupName"
      strSQL &= " FROM dbo.V_OrderDetail AS vd INNER JOIN"
      strSQL &= " dbo.V_FullOrder AS vo ON vd.s_OrderID = vo.s_ID INNER JOIN"
      strSQL &= " dbo.LS_Products AS ls ON vd.s_Product_ID = ls.s_ID INNER JOIN"
      strSQL &= " dbo.LS_ProductGroups AS pg ON ls.s_ProductGroupID = pg.s_ID"
      strSQL &= " where vo.s_EmployeeID=@s_EmployeeID and  vo.dt_OrderDate>=@dtFrom and  vo.dt_OrderDate<=@dtTo"
      If machinhanh <> 0 Then
         strSQL &= " AND vo.machinhanh=" & machinhanh.ToString
      ElseIf IsMultichinhanh Then
         strSQL &= PhanQuyenChinhanh("", "vo")
      End If
      If groupID <> "" Then
         strSQL &= " and ls.s_ProductGroupID=@groupID"
      End If
      Return getTableSQL(strSQL, thamso)
   End Function
   Public Function rptSaleOfEmployee(ByVal m_CPUID As String, ByVal empID As String, ByVal groupID As String, ByVal dtFrom As Date, ByVal dtTo As Date, ByVal UID As String, ByVal machinhanh As Integer) As DataTable


      ' Format gives a date-only string that converts back to Date, dropping the time. dtTo
      ' becomes the start of the next day, and the queries use < dtTo so the whole last day
      ' counts.
      dtFrom = Format(dtFrom, "yyyy-MM-dd") : dtTo = Format(dtTo.AddDays(1), "yyyy-MM-dd")
      Dim thamso() As SqlParameter = New SqlParameter() {New SqlParameter("@empID", empID),
                                                         New SqlParameter("@dtFrom", dtFrom),
                                                         New SqlParameter("@dtTo", dtTo),
                                                         New SqlParameter("@groupID", groupID),
                                                         New SqlParameter("@ID", m_CPUID)}
      Dim sSQL As String = ""
      ' One row per order goes into rptProductOrder, with columns reused by position: Store_Name
      ' holds the order number, Product_Name the employee name, Total the order's
      ' m_OrderTotalDiscount, m_Discount its m_Per, TotalOrder the payments and m_Return the
      ' returns.
      sSQL = "Delete from rptProductOrder where [ID]=@ID"
      sSQL &= " Insert into rptProductOrder([ID],s_Order_ID,Store_Name,Product_Name,s_EmployeeID,Object_ID,Total,m_Discount,TotalOrder,m_Return)"
      sSQL &= " select @ID,v.s_ID,v.s_Order_ID,lse.s_Name,v.s_EmployeeID,v.s_ObjectID,v.m_OrderTotalDiscount,v.m_Per"
      sSQL &= " ,sum(isnull(pr.m_Total,0)) as m_Total,sum(isnull(th.T,0)) as m_Return"
      sSQL &= " from V_FullOrder v"
      ' Payments are summed per order inside the subquery, so the join keeps one row per order.
      sSQL &= " Left join ("
      sSQL &= "    select s_NumberID,isnull(Sum([m_Total]),0) as m_Total"
      sSQL &= "    from Pr_NumberIncome "
      sSQL &= "    group by s_NumberID"
      sSQL &= " ) as  pr on pr.s_NumberID=v.s_ID "
      ' Returns come from V_DebtSale rows with TypeDebt 3 in the date range, summed per customer,
      ' so every order of a customer carries that customer's whole return amount.
      sSQL &= " Left join ("
      sSQL &= " 	Select Object_ID, isnull(Sum([pay331]),0) as T "
      sSQL &= " 	From V_DebtSale ls"
      sSQL &= " 	Where TypeDebt=3 and dayMonth>=@dtFrom and dayMonth<@dtTo"
      sSQL &= " 	Group by Object_ID) as th  ON v.s_ObjectID=th.Object_ID"
      sSQL &= " Inner join LS_Employees lse on lse.s_ID=v.s_EmployeeID"
      sSQL &= " Where v.dt_OrderDate>=@dtFrom and v.dt_OrderDate<@dtTo"
      If machinhanh <> 0 Then
         sSQL &= " AND v.machinhanh=" & machinhanh.ToString
      ElseIf IsMultichinhanh Then
         sSQL &= PhanQuyenChinhanh("", "v")
      End If
      ' Without a single employee, the permission list is applied for every user, admin included.
      If empID <> "" AndAlso empID <> "0" AndAlso empID <> "-1" Then
         sSQL &= " AND v.s_EmployeeID=@empID"
      Else
         sSQL &= " AND v.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(UID)
      End If
      sSQL &= " group by v.s_ID,v.s_Order_ID,lse.s_Name,v.s_EmployeeID,v.s_ObjectID,v.m_OrderTotalDiscount,v.m_Per"


      ' Reads back the per-order rows with the customer name, renaming Product_Name to employee.
      sSQL &= " select rpt.Store_Name,rpt.Product_Name as employee,lsb.s_name,rpt.Total ,rpt.m_Discount,rpt.TotalOrder,rpt.m_Return"
      sSQL &= " From rptProductOrder rpt LEFT JOIN LS_Objects lsb ON rpt.Object_ID=lsb.s_ID "
      sSQL &= "  where rpt.ID=@ID"

      Return getTableSQL(sSQL, thamso)

   End Function
   Public Function rptSaleOfEmployee_OLD05012020(ByVal m_CPUID As String, ByVal empID As String, ByVal groupID As String, ByVal dtFrom As Date, ByVal dtTo As Date, ByVal UID As String, ByVal machinhanh As Integer) As DataTable


      dtFrom = Format(dtFrom, "yyyy-MM-dd") : dtTo = Format(dtTo.AddDays(1), "yyyy-MM-dd")
      Dim thamso() As SqlParameter = New SqlParameter() {New SqlParameter("@empID", empID),
                                                         New SqlParameter("@dtFrom", dtFrom),
                                                         New SqlParameter("@dtTo", dtTo),
                                                         New SqlParameter("@groupID", groupID),
                                                         New SqlParameter("@ID", m_CPUID)}
      Dim sSQL As String = ""
      ' Builds the same per-order report without returns. Pr_NumberIncome is joined row by row, so
      ' TotalOrder is the sum of all payment rows for the order, and m_Return is not filled.
      sSQL = "Delete from rptProductOrder where [ID]=@ID"
      sSQL &= " Insert into rptProductOrder([ID],s_Order_ID,Store_Name,Product_Name,s_EmployeeID,Object_ID,Total,m_Discount,TotalOrder)"
      sSQL &= " select @ID,v.s_ID,v.s_Order_ID,lse.s_Name,v.s_EmployeeID,v.s_ObjectID,v.m_OrderTotalDiscount,v.m_Per"
      sSQL &= " ,sum(isnull(pr.m_Total,0)) as m_Total"
      sSQL &= " from V_FullOrder v"
      sSQL &= " Left join Pr_NumberIncome pr on pr.s_NumberID=v.s_ID "
      sSQL &= " Inner join LS_Employees lse on lse.s_ID=v.s_EmployeeID"
      sSQL &= " Where v.dt_OrderDate>=@dtFrom and v.dt_OrderDate<@dtTo"
      If machinhanh <> 0 Then
         sSQL &= " AND v.machinhanh=" & machinhanh.ToString
      ElseIf IsMultichinhanh Then
         sSQL &= PhanQuyenChinhanh("", "v")
      End If
      If empID <> "" AndAlso empID <> "0" AndAlso empID <> "-1" Then
         sSQL &= " AND v.s_EmployeeID=@empID"
      Else
         sSQL &= " AND v.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(UID)
      End If
      sSQL &= " group by v.s_ID,v.s_Order_ID,lse.s_Name,v.s_EmployeeID,v.s_ObjectID,v.m_OrderTotalDiscount,v.m_Per"


      sSQL &= " select rpt.Store_Name,rpt.Product_Name as employee,lsb.s_name,rpt.Total ,rpt.m_Discount,rpt.TotalOrder"
      sSQL &= " From rptProductOrder rpt LEFT JOIN LS_Objects lsb ON rpt.Object_ID=lsb.s_ID "
      sSQL &= "  where rpt.ID=@ID"

      Return getTableSQL(sSQL, thamso)

   End Function
   ''' <summary>
   ''' Fills rptProductOrder through this class's rptDetailProductOrder (sales plus returns per
   ''' employee and product, with no product filter), then returns product rows and employees as
   ''' Parent and Child. DoanhSo is Total minus returns. The inner join drops rows whose Group_ID
   ''' has no ls_ProductGroups entry.
   ''' </summary>
   Public Function rptDetailGroupProductOrder_emp1(ByVal CPUID As String, ByVal Employee_ID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataSet
      Dim GroupID As String = ""
      Dim isView As Boolean = True
      Dim CustomerType As String = "0"
      Dim CustomerGroupID As String = ""
      Dim Percent As Double = 1
      Dim dal As New DAL_ReportOfOrder
      Dim sSQL As String = ""
      rptDetailProductOrder(CPUID, ObjectGroup_ID, Object_ID, fromDate, toDate, Group_ID, "", Employee_ID)
      sSQL = " select r.Productkey,r.[ID], r.Group_ID,g.s_ProductGroup_ID,g.s_Name, r.Product_ID, r.Product_Name,r.Qty, r.Total,r.s_EmployeeID,r.QtyReturn,r.m_Return ,r.Total-r.m_Return as DoanhSo"
      sSQL &= " from rptProductOrder r,ls_ProductGroups g where r.Group_ID=g.s_ID and ID=@ID "
      Dim tbl As DataTable = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)})
      sSQL = " select distinct r.s_EmployeeID, ls.s_Name "
      sSQL &= " From rptProductOrder r ,LS_Employees ls where r.s_EmployeeID=ls.s_ID"
      sSQL &= " and r.[ID]=@ID "
      Dim tblEmployee As DataTable = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)})
      Dim dstMain As New DataSet
      ' An empty employee table leaves the DataSet without tables.
      If tblEmployee.Rows.Count > 0 Then
         tblEmployee.TableName = "Parent"
         dstMain.Tables.Add(tblEmployee.Copy)
         tbl.TableName = "Child"
         dstMain.Tables.Add(tbl.Copy)
         dstMain.Relations.Add("Ref", dstMain.Tables(0).Columns("s_EmployeeID"), dstMain.Tables(1).Columns("s_EmployeeID"))
      End If
      Return dstMain
   End Function
   ''' <summary>
   ''' Merges return lines into the rptProductOrder rows under CPUID. It first sets QtyReturn and
   ''' m_Return on matching employee and product rows, then inserts rows for returns that had no
   ''' sale. Quantities are in base units (f_Quantity*f_Convert). The Boolean result reflects the
   ''' insert only.
   ''' </summary>
   Public Function UpdateImportReturn(ByVal CPUID As String, ByVal s_EmployeeID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal Group_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As Boolean
      Dim sSQL As String = ""
      Dim thamSo() As SqlParameter = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Object_ID", Object_ID), New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate), New SqlParameter("@Group_ID", Group_ID), New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID), New SqlParameter("@s_EmployeeID", s_EmployeeID)}
      sSQL = "update rptProductOrder set rptProductOrder.QtyReturn=t.Qty,rptProductOrder.m_Return=t.Total"
      sSQL &= " from ("
      sSQL &= " select ls.s_EmployeeID,pr.s_Product_ID,isnull(sum(pr.f_Quantity*pr.f_Convert),0) as Qty,isnull(sum(pr.m_Total),0) as Total"
      sSQL &= " from V_ImportReturns ls,V_ImportDetailReturn pr where ls.s_ID = pr.s_Import_ID "
      ' DATEDIFF by day keeps both ends inclusive at day level. A return dated on fromDate gives 0
      ' and is kept; one on the day after toDate gives -1 against toDate and is dropped.
      sSQL &= " and Datediff(day,ls.dt_ImportDate,@fromDate)<=0 and Datediff(day,ls.dt_ImportDate,@toDate)>=0"
      If ObjectGroup_ID <> "" Then sSQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
      If Object_ID <> "" Then sSQL &= " and ls.s_Object_ID=@Object_ID"
      If Group_ID <> "" Then sSQL &= " and pr.GroupKey=@Group_ID"
      ' An empty Employee_ID or "-1" means every employee; no permission list is applied in this
      ' method.
      If s_EmployeeID <> "" AndAlso s_EmployeeID <> "-1" Then sSQL &= " and ls.s_EmployeeID=@s_EmployeeID"
      sSQL &= " group by ls.s_EmployeeID,pr.s_Product_ID"
      sSQL &= " ) as t"
      ' Matching is by employee and Productkey. Rows with no return in the range keep their
      ' existing QtyReturn and m_Return.
      sSQL &= " where rptProductOrder.ID=@ID and rptProductOrder.s_EmployeeID=t.s_EmployeeID and rptProductOrder.Productkey=t.s_Product_ID"
      execSQL(sSQL, thamSo)
      ' Fresh SqlParameter objects are built because one already held by a command's collection
      ' cannot be added to another.
      thamSo = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Object_ID", Object_ID), New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate), New SqlParameter("@Group_ID", Group_ID), New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID), New SqlParameter("@s_EmployeeID", s_EmployeeID)}
      sSQL = " Insert into rptProductOrder(Productkey,[ID], Group_ID, Product_ID, Product_Name, "
      sSQL &= " Qty, Total,f_Per, s_EmployeeID,QtyReturn,m_Return)"
      ' Rows inserted here have Qty, Total and f_Per set to 0, with the return quantity and amount
      ' landing in QtyReturn and m_Return by position.
      sSQL &= " select pr.s_Product_ID,@ID,pr.GroupKey,pr.Product_IDchar,pr.s_Name,0,0,0,ls.s_EmployeeID,"
      sSQL &= " isnull(sum(pr.f_Quantity*pr.f_Convert),0) as Qty,isnull(sum(pr.m_Total),0) as Total"
      sSQL &= " from V_ImportReturns ls,V_ImportDetailReturn pr where ls.s_ID = pr.s_Import_ID "
      sSQL &= " and Datediff(day,ls.dt_ImportDate,@fromDate)<=0 and Datediff(day,ls.dt_ImportDate,@toDate)>=0"
      If ObjectGroup_ID <> "" Then sSQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
      If Object_ID <> "" Then sSQL &= " and ls.s_Object_ID=@Object_ID"
      If Group_ID <> "" Then sSQL &= " and pr.GroupKey=@Group_ID"
      If s_EmployeeID <> "" AndAlso s_EmployeeID <> "-1" Then sSQL &= " and ls.s_EmployeeID=@s_EmployeeID"
      ' The NOT EXISTS test is by employee and product key. A return is not inserted when that
      ' employee already has a row for its product under this ID.
      sSQL &= " and not exists (select 1 from rptProductOrder r2 where r2.ID=@ID and r2.Productkey=pr.s_Product_ID and r2.s_EmployeeID=ls.s_EmployeeID)"
      sSQL &= " group by pr.s_Product_ID,pr.GroupKey,pr.Product_IDchar,pr.s_Name,ls.s_EmployeeID"
      Return execSQL(sSQL, thamSo)
   End Function
   ''' <summary>
   ''' Replaces rptProductOrder rows under CPUID with sales per employee and product. Each row holds
   ''' the base-unit quantity (f_Quantity*f_Convert), the line totals and the sum of o.m_Per over
   ''' the lines, with returns starting at 0. After a successful insert, returns are merged through
   ''' UpdateImportReturn.
   ''' </summary>
   Public Function rptDetailProductOrder(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal s_EmployeeID As String) As Boolean
      Dim sSQL As String = ""
      Dim thamSo() As SqlParameter = New SqlParameter() {New SqlParameter("@ID", CPUID), New SqlParameter("@Object_ID", Object_ID), New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate), New SqlParameter("@Group_ID", Group_ID), New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID), New SqlParameter("@s_EmployeeID", s_EmployeeID)}
      sSQL = " Delete from rptProductOrder where [ID]=@ID"
      sSQL &= " Insert into rptProductOrder(Productkey,[ID], Group_ID, Product_ID, Product_Name, "
      sSQL &= " Qty, Total,f_Per, s_EmployeeID,QtyReturn,m_Return)"
      sSQL &= " Select v.Product_key,@ID, v.Group_ID, v.Product_ID, v.Product_Name, "
      sSQL &= " isnull(sum(dt.f_Quantity*dt.f_Convert),0) as Qty,isnull(sum(dt.m_Total),0),"
      sSQL &= " isnull(sum(o.m_Per),0), o.s_EmployeeID,0,0"
      ' Inner joins leave out detail lines whose product has no V_UnitMain entry or whose order's
      ' customer is not in Ls_Objects.
      sSQL &= " FROM v_orderDetail dt, v_fullorder o, [V_UnitMain] v,Ls_Objects ls "
      sSQL &= " WHERE dt.s_OrderID=o.s_ID and v.Product_key=dt.s_Product_ID and o.s_ObjectID=ls.s_ID "
      ' Day-level DATEDIFF keeps orders from the whole of fromDate through the whole of toDate.
      sSQL &= " and Datediff(day,o.dt_OrderDate,@fromDate)<=0 and Datediff(day,o.dt_OrderDate,@toDate)>=0"
      If Object_ID <> "" Then sSQL &= " and o.s_ObjectID=@Object_ID"
      If ObjectGroup_ID <> "" Then sSQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
      If Group_ID <> "" Then sSQL &= " and v.Group_ID=@Group_ID"
      If Product_ID <> "" Then sSQL &= " and dt.s_Product_ID=@Product_ID"
      ' An empty s_EmployeeID or "-1" means all employees, with no permission list applied.
      If s_EmployeeID <> "" AndAlso s_EmployeeID <> "-1" Then sSQL &= " and o.s_EmployeeID=@s_EmployeeID"
      sSQL &= " Group by o.s_EmployeeID,v.Product_key, v.Group_ID, v.Product_ID, v.Product_Name"
      Dim kq As Boolean = execSQL(sSQL, thamSo)
      If kq Then
         UpdateImportReturn(CPUID, s_EmployeeID, ObjectGroup_ID, Object_ID, Group_ID, fromDate, toDate)
         Return True
      Else
         Return False
      End If
   End Function

End Class
