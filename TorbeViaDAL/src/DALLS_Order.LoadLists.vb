' Builds and runs the read queries of the order data layer, returning DataTables or model objects
' to callers. getList is the heavy path: it picks a source view, appends customer, group,
' employee, store, date and branch filters to the query from strQuery, and then fills in row
' marks. Those marks come from the payment columns and from a second two-table query of return
' payments and receipts. Most other methods wrap one query, stored procedure or other DAL class,
' and several insert a placeholder row carrying m_SelectAll or m_AddNew at index 0. getQuoteInfo
' and getPurchaseInfo copy a quote or purchase order onto a fresh MLS_Order with debt-style
' payment defaults.
Imports System.Data.SqlClient
Imports TorbeVia.Ulti
Imports TorbeVia.Model

Partial Public Class DALLS_Order
    Inherits DALSQL
    ''' <summary>
    ''' Returns the order list for a date window, narrowed by customer, group and the user's rights,
    ''' with payment, return and receipt marks written into each row.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal sFilter As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String) As DataTable
        Dim tbl As DataTable = Nothing
        '//Biến chứ tablename
        Dim isOpen As Boolean = False
        ' V_fullOrder is the default source. getTableData replaces it only when sFilter is empty,
        ' so a non-empty filter always reads the full view.
        Dim viewName As String = "V_fullOrder"
        Try
            ' isOpen is handed to getTableData here, and nothing else in this method changes it.
            ' The Finally block drops viewName only when isOpen is True afterwards.
            If sFilter = "" Then viewName = getTableData(cseTime, fromDate, toDate, isOpen)
            Dim sql As String = ""
            ' queryDate is a SQL fragment on v.dt_OrderDate built from cseTime and the two dates.
            ' It is reused later in the receipts query, so it must stay valid against an alias
            ' named v there too.
            Dim queryDate As String = getQueryDate(cseTime, fromDate, toDate, "v.dt_OrderDate")
            sql = strQuery(viewName)
            ' where 1=1 lets every later filter start with AND, whichever filters apply.
            sql += " where 1=1 "
            ' The filters nest by precedence: a specific object ID wins, then a group ID other
            ' than "0", then, for non-admins only, the groups DanhsachPhanquyenNhomKH returns. An
            ' admin with object "0" and group "0" gets no customer filter at all.
            If Object_ID <> "0" AndAlso Object_ID <> "" Then
                ' Single quotes are doubled inside the literal, so an ID A'B is sent as N'A''B'.
                sql += " AND v.s_ObjectID=N'" + Object_ID.Replace("'", "''") + "'"
            Else
                If ObjectGroup_ID <> "0" Then
                    sql += " AND o.s_ObjectGroup_ID=N'" + ObjectGroup_ID.Replace("'", "''") + "'"
                Else
                    ' The admin check trims and lowercases uid, so " Admin " also counts as admin.
                    If uid.Trim.ToLower <> "admin" Then
                        sql += " AND o.s_ObjectGroup_ID IN " + DanhsachPhanquyenNhomKH(uid)
                    End If
                End If
            End If
            'Phiếu của NV có quyền xem và "Admin" sao lưu( t=Admin và c=NV)
            If uid.Trim.ToLower <> "admin" Then
                ' Non-admins see only orders whose employee is in DanhsachPhanquyenNhanvien's
                ' list, even when an object or group filter is already set.
                sql += " AND v.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(uid)
            End If

            If uid.Trim.ToLower <> "admin" Then
                ' Orders with a null or empty NationID pass for everyone; any other NationID must
                ' be in DanhSachKhoPhanQuyen's list.
                sql += " AND(isnull(v.NationID,'')='' OR v.NationID IN " + DanhSachKhoPhanQuyen(uid) + ")"
            End If
            If queryDate <> "" Then
                sql += queryDate
            End If
            '//Phân quyền chi nhánh
            If m_Multichinhanh = True Then
                ' The branch filter is added only when m_Multichinhanh is True. "v" is the alias
                ' of the order view in this query.
                sql += PhanQuyenChinhanh(uid, "v")
            End If
            ' The view from strQuery must expose NgayPhieu and Num. Rows are sorted newest first,
            ' and Num descending orders rows that share a date.
            sql &= " Order by NgayPhieu desc"
            sql &= " ,Num desc"
            ' New SqlParameter(3) allocates indices 0 to 3, so four parameters are sent whether or
            ' not the built SQL names them.
            Dim arrSQLparam() As SqlParameter = New SqlParameter(3) {}
            arrSQLparam(0) = New SqlParameter("@fromDate", fromDate)
            arrSQLparam(1) = New SqlParameter("@toDate", toDate)
            arrSQLparam(2) = New SqlParameter("@caseTime", cseTime)
            arrSQLparam(3) = New SqlParameter("@uid", uid)
            tbl = getTableSQL(sql, arrSQLparam)
            ' All row marking below is skipped when the query returns Nothing or no rows. The view
            ' must supply IsTM, IsCK, m_TotalReturn, Tienchuathu, NumberReturn, NumberIncome and
            ' the other columns written here.
            If Not tbl Is Nothing Then
                If tbl.Rows.Count > 0 Then
                    '//Nếu trả bằng thẻ thì chi hiển thị cột trả tiền mặt.
                    For Each rowData As DataRow In tbl.Rows
                        ' A null Cash or Transfer counts as 0.
                        If IsNull(rowData("Cash"), 0) > 0 Then
                            rowData("IsTM") = "x"
                        End If
                        ' Transfer is checked separately from Cash, so a split payment marks both
                        ' IsTM and IsCK.
                        If IsNull(rowData("Transfer"), 0) > 0 Then
                            rowData("IsCK") = "x"
                        End If
                    Next


                    Dim checkShow As Boolean = False
                    Dim tblX As DataTable
                    ' ShowIncomeOnOrder counts as 1 when it is null. checkShow stays False when
                    ' tblConfig has no row, so return and receipt data are merged only when a
                    ' config row exists.
                    tblX = getTableSQL("Select isnull(ShowIncomeOnOrder,1) as ShowIncomeOnOrder from tblConfig")
                    If Not tblX Is Nothing AndAlso tblX.Rows.Count > 0 Then
                        checkShow = tblX.Rows(0)("ShowIncomeOnOrder")
                    End If
                    If checkShow Then
                        ' The primary key requires s_ID to be unique and non-null in the result.
                        ' Otherwise this line throws and the Catch ends the marking.
                        tbl.PrimaryKey = New DataColumn() {tbl.Columns("s_ID")}
                        '//Lấy số tiền trả hàng
                        sql = "select ls.s_Import_ID,ls.dt_ImportDate,pr.OrderID ,pr.m_Pay"
                        ' The two SELECT statements run as one batch, so getDatasetSQL returns two
                        ' tables: index 0 holds return payments per order and index 1 holds
                        ' receipt totals per receipt and order.
                        sql &= " from Pr_OrderImportReturnPay pr"
                        sql &= " JOIN Ls_ImportReturns ls ON pr.OrderImportID=ls.s_ID"
                        '//lay danh sach phieu thu
                        sql &= " select PhieuThu=ic.s_NumberID,OrderID=pr.s_NumberID,sum(pr.m_Total)as m_Total"
                        sql &= " from Pr_NumberIncome pr"
                        sql &= " JOIN LS_Income ic ON pr.s_IncomeID=ic.s_ID"
                        ' Receipts are limited to orders in the same view and date window only
                        ' when a date fragment exists. Otherwise every receipt is read and rows
                        ' with no matching order are skipped below. The returns query has no such
                        ' limit.
                        If queryDate <> "" Then
                            sql += " JOIN " & viewName & " as v ON pr.s_NumberID=v.s_ID"
                            sql += " where 1=1 " & queryDate
                        End If
                        ' Grouping by receipt and order gives an order paid through two receipts
                        ' two rows, and each row is appended to NumberIncome.
                        sql &= " group by ic.s_NumberID,pr.s_NumberID"
                        Dim dts As DataSet = getDatasetSQL(sql)
                        If Not dts Is Nothing Then
                            '//tim danh sachthu tien tra hang
                            Dim tbReturns As DataTable
                            tbReturns = dts.Tables(0)
                            Dim r() As DataRow = Nothing

                            For Each rw As DataRow In tbReturns.Rows
                                ' tbl.Select with the escaped, quoted s_ID finds the order row.
                                ' Returns for orders outside the loaded list match nothing and are
                                ' ignored.
                                r = tbl.Select("s_ID='" + rw("OrderID").ToString.Replace("'", "''") + "'")
                                If r.Length > 0 Then
                                    ' Each return adds m_Pay to m_TotalReturn and subtracts it
                                    ' from Tienchuathu. For example, returns of 100 and 50 on one
                                    ' order raise m_TotalReturn by 150 and lower Tienchuathu by
                                    ' 150.
                                    r(0)("m_TotalReturn") += rw("m_Pay")
                                    r(0)("Tienchuathu") -= rw("m_Pay")
                                    r(0)("statNew") = "Trả hàng"
                                    ' The first return sets NumberReturn and dtReturn. Each later
                                    ' one appends ", " plus its import ID and its dd/MM/yyyy date
                                    ' and sets IsMultiReturn, giving NumberReturn such as "R1,
                                    ' R2".
                                    If r(0)("NumberReturn").ToString() = "" Then
                                        r(0)("NumberReturn") = rw("s_Import_ID").ToString
                                        r(0)("dtReturn") = Format(rw("dt_ImportDate"), "dd/MM/yyyy")
                                    Else
                                        r(0)("IsMultiReturn") = True
                                        r(0)("NumberReturn") = r(0)("NumberReturn").ToString + ", " + rw("s_Import_ID").ToString
                                        r(0)("dtReturn") = r(0)("dtReturn").ToString + ", " + Format(rw("dt_ImportDate"), "dd/MM/yyyy")
                                    End If
                                End If
                            Next
                            '//tim danh sach phieu thu
                            Dim tbReceipts As DataTable
                            tbReceipts = dts.Tables(1)
                            If tbReceipts.Rows.Count > 0 Then
                                For Each rw As DataRow In tbReceipts.Rows
                                    r = tbl.Select("s_ID='" + rw("OrderID").ToString.Replace("'", "''") + "'")
                                    If r.Length > 0 Then
                                        Dim dtR As DataRow = r(0)
                                        ' IsIncome marks any order that has at least one receipt
                                        ' row, whatever the amount.
                                        dtR("IsIncome") = "x"
                                        If dtR("NumberIncome").ToString() = "" Then
                                            dtR("NumberIncome") = rw("PhieuThu").ToString
                                        Else
                                            dtR("NumberIncome") = dtR("NumberIncome") & ", " & rw("PhieuThu").ToString
                                        End If
                                        ' Receipts lower Tienchuathu the same way returns do. The
                                        ' returns were applied first, so m_TotalReturn is already
                                        ' final when the status below is computed.
                                        dtR("Tienchuathu") -= rw("m_Total")
                                        dtR("m_TotalIncome") += rw("m_Total")
                                        '//Caculator 
                                        If dtR("m_OrderTotal") <= dtR("m_TotalIncome") + dtR("m_TotalReturn") Then
                                            dtR("isDebt") = "Đã thu"
                                        ElseIf dtR("m_TotalIncome") > 0 Then
                                            dtR("isDebt") = "Thu 1 phần"
                                        End If
                                    End If
                                Next
                            End If
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception is logged and swallowed. tbl is then returned with whatever marks
            ' were applied so far.
            WriteLog(ex.Message)
        Finally
            ' The Finally block runs on every exit path, including after a caught exception, so a
            ' view flagged through isOpen is always dropped.
            If isOpen = True Then
                DropViewOrderTmp(viewName)
            End If
        End Try
        Return tbl
    End Function
    Public Function getListPOS(ByVal fromDate As Date, ByVal toDate As Date, ByVal CounterID As String) As DataTable
        Dim strCheckCounterID As String = ""
        If CounterID <> "" Then
            strCheckCounterID = " and s_Col1=@CounterID "
        End If
        Dim sql As String = "Select *  from V_Orders   "
        sql += " where Datediff(day,dt_OrderDate,@fromDate)<=0 and Datediff(day,dt_OrderDate,@toDate)>=0  " + strCheckCounterID
        sql &= " order by dt_orderdate desc, i_IDSort desc  "
        Dim arrSQLparam() As SqlParameter = New SqlParameter(2) {}
        arrSQLparam(0) = New SqlParameter("@fromDate", fromDate)
        arrSQLparam(1) = New SqlParameter("@toDate", toDate)
        arrSQLparam(2) = New SqlParameter("@CounterID", CounterID)
        Return getTableSQL(sql, arrSQLparam)
    End Function
    ''' <summary>
    ''' Returns valid counters by Ordinal with two rows added on top. Both are inserted at index 0,
    ''' so the final order is "-1" (m_SelectAll), then "-2" Server, then the counters.
    ''' </summary>
    Public Function getListCounter() As DataTable
        Dim tbl As DataTable
        tbl = getTableSQL("select *From ls_Counter where validity=1 order by Ordinal")
        If Not tbl Is Nothing Then
            Dim r As DataRow = tbl.NewRow
            r("s_ID") = "-2"
            r("ID") = "Server"
            r("name") = "Server"
            tbl.Rows.InsertAt(r, 0)
            r = tbl.NewRow
            r("s_ID") = "-1"
            r("ID") = m_SelectAll
            r("name") = m_SelectAll
            tbl.Rows.InsertAt(r, 0)
        End If
        Return tbl
    End Function


    ''' <summary>
    ''' Sums quantity per product and unit for one order, multiplying f_quantity by f_convert so
    ''' lines in different units add up. For example, 2 lines of f_convert 12 plus 5 of f_convert 1
    ''' give 29.
    ''' </summary>
    Public Function getListGroupOrderDetail(ByVal s_Order_ID As String) As DataTable
        Dim arrParam() As SqlParameter = New SqlParameter(0) {}
        arrParam(0) = New SqlParameter("@s_Order_ID", s_Order_ID)
        Dim strSQL As String = ""
        strSQL = " select v.s_Product_ID, ls.s_unit, sum(v.f_quantity*v.f_convert) as f_quantity"
        strSQL &= " from v_fullorderdetails v, ls_products ls"
        strSQL &= " where v.s_Product_id=ls.s_id and s_OrderID=@s_Order_ID"
        strSQL &= " group by v.s_Product_ID, ls.s_unit"
        Dim tbl As DataTable
        tbl = getTableSQL(strSQL, arrParam)
        If tbl Is Nothing Then
            Return Nothing
        End If
        Return tbl
    End Function

    Public Function getListOldOrderDetail(ByVal s_ID As String) As DataTable
        Dim sql As String = "Exec [sp_getListDetail_OldOrder] @s_ID"
        Dim tblData As DataTable = getTableSQL(sql, New SqlParameter("@s_ID", s_ID))
        Return tblData
    End Function
    Public Function getListOrderDetail(ByVal s_ID As String) As DataTable
        Dim sql As String = "Exec sp_getListDetail_Order @s_ID"
        Dim tblData As DataTable = getTableSQL(sql, New SqlParameter("@s_ID", s_ID))
        If tblData Is Nothing Then
            Return Nothing
        End If
        Return tblData
    End Function

    Public Function getLatestOrder(ByVal s_Product_ID As String, ByVal d_OrderDate As Date) As DataTable
        Dim sql As String = ""
        Dim arrParam() As SqlParameter
        arrParam = New SqlParameter(1) {}
        arrParam(0) = New SqlParameter("@s_Product_ID", s_Product_ID)
        arrParam(1) = New SqlParameter("@dt_OrderDate", d_OrderDate)
        sql = "Exec sp_getLatest_Order @s_Product_ID,@dt_OrderDate"
        Dim tbl As DataTable = getTableSQL(sql, arrParam)
        If tbl Is Nothing Then
            Return Nothing
        End If
        Return tbl
    End Function
    ''' <summary>
    ''' Payment terms with a "-1" m_AddNew row at index 0, so DALLS_PaymentTerm.getList must return
    ''' the s_ID, IDKH_s and s_Name columns.
    ''' </summary>
    Public Function getListPaymentTerm() As DataTable
        Dim objData As DALLS_PaymentTerm = New DALLS_PaymentTerm
        Dim tbl As DataTable = objData.getList
        If tbl Is Nothing Then
            Return Nothing
        End If
        Dim r As DataRow = tbl.NewRow
        r("s_ID") = "-1"
        r("IDKH_s") = m_AddNew
        r("s_Name") = ""
        tbl.Rows.InsertAt(r, 0)
        Return tbl
    End Function

    Public Function getListStore() As DataTable
        Dim objData As New DALLS_Stores
        Dim tbl As DataTable = objData.getList
        If tbl Is Nothing Then
            Return Nothing
        End If
        Return tbl
    End Function
    ''' <summary>
    ''' Product groups sorted by name, with a "-1" m_SelectAll row at index 0.
    ''' </summary>
    Public Function getListGroup() As DataTable
        Dim tbl As DataTable = getTableSQL("select s_ID,s_ProductGroup_ID,s_Name from LS_ProductGroups order by s_Name asc")
        Dim r As DataRow = tbl.NewRow
        r("s_ID") = "-1"
        r("s_ProductGroup_ID") = m_SelectAll
        r("s_Name") = m_SelectAll
        tbl.Rows.InsertAt(r, 0)
        Return tbl
    End Function

    Public Function getListObject(ByVal GroupObject As String, ByVal b_Valid As Boolean) As DataTable
        Dim sql As String = "Select s_ID, s_Object_ID, s_Name, s_Address, s_Phone1, s_ObjectGroup_ID, s_Employee_ID, b_Customer, b_Supplier, s_PriceLevel_ID,f_DiscountProduct,s_PaymentTerm,f_Discount,s_Currency,m_DebtLimit,b_Valid"
        sql &= " from Ls_Objects where  b_Customer=1 "
        ' The group filter applies only for a value other than "", "0" and "-1", so each of those
        ' three selects customers of every group. @GroupObject is sent either way.
        If GroupObject <> "" And GroupObject <> "0" And GroupObject <> "-1" Then sql &= " AND s_ObjectGroup_ID=@GroupObject "
        If b_Valid Then sql &= " AND b_Valid=1"
        sql &= " Order by s_Name asc"
        Dim tbl As DataTable = getTableSQL(sql, New SqlParameter("@GroupObject", GroupObject))
        ' The "-1" m_AddNew row is added after the query and has b_Customer and b_Valid set True,
        ' matching the rows the WHERE clause kept.
        Dim r As DataRow = tbl.NewRow
        r("s_ID") = "-1"
        r("s_Object_ID") = m_AddNew
        r("s_Name") = m_AddNew
        r("b_Customer") = True
        r("b_Valid") = True
        tbl.Rows.InsertAt(r, 0)
        Return tbl
    End Function

    ''' <summary>
    ''' The RowFilter hides employees with a dt_Holidays value through DefaultView only, and
    ''' tbl.Rows still holds them. The inserted "-1" row has a null dt_Holidays, so it stays
    ''' visible.
    ''' </summary>
    Public Function getListEmployee() As DataTable
        Dim tbl As DataTable = getTableSQL("select s_ID,s_Employee_ID,s_Name,dt_Holidays from ls_employees order by s_Name asc")
        Dim r As DataRow = tbl.NewRow
        r("s_ID") = "-1"
        r("s_Employee_ID") = m_AddNew
        r("s_Name") = " "
        tbl.Rows.InsertAt(r, 0)
        tbl.DefaultView.RowFilter = "dt_Holidays is null"
        Return tbl
    End Function
    ''' <summary>
    ''' Runs the same query as getListEmployee but adds no row and sets no view filter, so every
    ''' employee stays visible.
    ''' </summary>
    Public Function getListEmploye2e() As DataTable
        Dim tbl As DataTable = getTableSQL("select s_ID,s_Employee_ID,s_Name,dt_Holidays from ls_employees order by s_Name asc")
        Return tbl
    End Function
    ''' <summary>
    ''' Payment methods from getList(False), with an m_AddNew row whose i_ID is "0" rather than
    ''' "-1".
    ''' </summary>
    Public Function getListOrderMethod() As DataTable
        Dim objData As New DALLs_PaymentOrder
        Dim tbl As DataTable = objData.getList(False)
        Dim r As DataRow = tbl.NewRow
        r("i_ID") = "0"
        r("IDKH_s") = m_AddNew
        r("s_Name") = ""
        tbl.Rows.InsertAt(r, 0)
        Return tbl
    End Function
    Public Function getListCurrency() As DataTable
        Dim objData As New DALLS_Currency
        Dim tbl As DataTable = objData.getList
        Return tbl
    End Function
    ''' <summary>
    ''' Customer groups with a "-1" m_SelectAll row at index 0.
    ''' </summary>
    Public Function getListGroupObject() As DataTable
        Dim objData As New DALLS_ObjectGroups
        Dim tbl As DataTable = objData.getList
        Dim r As DataRow = tbl.NewRow
        r("s_ID") = "-1"
        r("s_ObjectGroup_ID") = m_SelectAll
        r("s_Name") = m_SelectAll
        tbl.Rows.InsertAt(r, 0)
        Return tbl
    End Function
    Public Function getListUnitSale() As DataTable
        Dim obj As New DALPR_Product_Units
        Return obj.getListUnitSale
    End Function
    ''' <summary>
    ''' One overload of getListPrice takes a product ID and one takes no ID; both pass straight to
    ''' DALPR_Product_UnitPrices.
    ''' </summary>
    Public Function getListPrice(ByVal s_Product_ID As String) As DataTable
        Dim objData As New DALPR_Product_UnitPrices
        Dim tbl As DataTable = objData.getListPrice(s_Product_ID)
        If tbl Is Nothing Then
            Return Nothing
        End If
        Return tbl
    End Function
    Public Function getListPrice() As DataTable
        Dim objData As New DALPR_Product_UnitPrices
        Dim tbl As DataTable = objData.getListPrice()
        If tbl Is Nothing Then
            Return Nothing
        End If
        Return tbl
    End Function

    ''' <summary>
    ''' Returns "" when no counter matches or its name is null.
    ''' </summary>
    Public Function getCounterName(ByVal CounterID As String) As String
        Dim sql As String = "Select name from ls_counter where s_ID=@s_ID"
        Dim arrSQLparam() As SqlParameter = New SqlParameter(0) {}
        arrSQLparam(0) = New SqlParameter("@s_ID", CounterID)
        Dim tbl As DataTable = getTableSQL(sql, arrSQLparam)
        If Not IsNothing(tbl) AndAlso tbl.Rows.Count > 0 Then
            Return CStr(IsNull(tbl.Rows(0)("name"), ""))
        End If
        Return ""
    End Function
    Public Function getListQuote(ByVal dt_OrderDate As Date) As DataTable
        Dim strSQL As String
        Dim arrSQLParam() As SqlParameter = New SqlParameter(0) {}
        arrSQLParam(0) = New SqlParameter("@dt_OrderDate", dt_OrderDate)
        strSQL = "Exec sp_getListQuote_PurchaseOrder @dt_OrderDate"
        Dim tbl As DataTable = getTableSQL(strSQL, arrSQLParam)
        If tbl Is Nothing Then
            Return Nothing
        End If
        Return tbl
    End Function
    ''' <summary>
    ''' Builds an order from a quote. The quote's s_ID and s_Order_ID become the order's own IDs and
    ''' are also kept in s_Quote_ID and s_Quote_IDchar. m_Total2 becomes m_Ordertotal and m_Total1
    ''' becomes m_OrderTotalDiscount. Payment is set to debt: b_isDept True, all four cash flags
    ''' False and m_Cash 0.
    ''' </summary>
    Public Function getQuoteInfo(ByVal s_Quote_ID As String) As MLS_Order
        Dim obj As New DALLS_Quote
        Dim objQuote As MLS_Quote = obj.getInfo(s_Quote_ID)
        Dim objInfo As New MLS_Order
        objInfo.s_ID = objQuote.s_ID
        objInfo.s_Order_ID = objQuote.s_Order_ID
        objInfo.s_Char = ""
        objInfo.i_ItemID = 0
        ' The quote's creation date becomes the order date, while dt_Create and dt_Edit take the
        ' current time.
        objInfo.dt_OrderDate = objQuote.dt_CreateDate
        objInfo.s_EmployeeID = objQuote.s_Employee_ID
        objInfo.s_ObjectID = objQuote.s_Object_ID
        objInfo.s_DeliverableAddresss = ""
        objInfo.s_PayabbleAddress = ""
        objInfo.s_ContactID = ""
        objInfo.m_Ordertotal = objQuote.m_Total2
        objInfo.s_Note = ""
        objInfo.f_VAT = objQuote.f_VAT
        objInfo.m_VAT = objQuote.m_VAT
        objInfo.f_Discount = 0
        objInfo.m_OrderTotalDiscount = objQuote.m_Total1
        objInfo.f_Per = objQuote.f_Deduction
        objInfo.m_Per = objQuote.m_Deduction
        objInfo.i_IDSort = objQuote.i_IDSort
        objInfo.s_Word = objQuote.s_Word
        objInfo.s_GroupProduct = ""
        objInfo.s_FullOrderDate = ""
        objInfo.s_SymbolInvoice = ""
        objInfo.s_Invoice = ""
        objInfo.m_Exchange = 0
        objInfo.s_PurchaseID = ""
        objInfo.s_Quote_ID = objQuote.s_ID
        objInfo.s_Quote_IDchar = objQuote.s_Order_ID
        objInfo.b_isDiscount = False
        objInfo.b_isDiscountProduct = False
        objInfo.i_TermID = objQuote.i_TermID
        objInfo.s_Creator = ""
        objInfo.s_Editor = ""
        objInfo.dt_Create = Now()
        objInfo.dt_Edit = Now()
        objInfo.f_Commission = 0
        objInfo.b_isDept = True
        objInfo.b_isCash = False
        objInfo.b_isCashAll = False
        objInfo.b_isCashPart = False
        objInfo.b_isCashPrepay = False
        objInfo.m_Cash = 0
        Dim objOrderDTO As New DALPR_OrderDetail
        ' Detail lines come from the quote's s_ID, and arrService is filled by the same call with
        ' "-1" as the ID.
        objInfo.arrDetail = objOrderDTO.getInfoQuoteDetail(objInfo.s_ID)
        objInfo.arrService = objOrderDTO.getInfoQuoteDetail("-1")
        Return objInfo
    End Function

    ''' <summary>
    ''' Returns the s_Order_ID of the quote with this s_ID, or "" when no row matches or the value
    ''' is null.
    ''' </summary>
    Public Function getQuoteID(ByVal s_ID As String) As String
        Dim arrParam() As SqlParameter = New SqlParameter(0) {}
        arrParam(0) = New SqlParameter("@s_ID", s_ID)

        Dim sql As String = "Select * from LS_Quote Where s_ID=@s_ID"
        Dim tbl As DataTable = getTableSQL(sql, arrParam)
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                Return IsNull(tbl.Rows(0)("s_Order_ID"), "")
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Maps a purchase order onto a new MLS_Order field by field. s_PurchaseID and s_PurchaseIDchar
    ''' keep its IDs and s_Quote_ID is cleared. The same debt-style payment defaults as getQuoteInfo
    ''' apply, and isCopy is only passed on to getInfoPurchaseDetail.
    ''' </summary>
    Public Function getPurchaseInfo(ByVal s_Purchase_ID As String, ByVal isCopy As Boolean) As MLS_Order
        Dim obj As New DALLS_PurchaseOrder
        Dim objPurchase As MLS_PurchaseOrder = obj.getInfo(s_Purchase_ID)
        Dim objInfo As New MLS_Order
        objInfo.s_ID = objPurchase.s_ID
        objInfo.s_Order_ID = objPurchase.s_Order_ID
        objInfo.s_Char = ""
        objInfo.i_ItemID = objPurchase.i_ItemID
        objInfo.dt_OrderDate = objPurchase.dt_OrderDate
        objInfo.s_EmployeeID = objPurchase.s_EmployeeID
        objInfo.s_ObjectID = objPurchase.s_Object_ID
        objInfo.s_DeliverableAddresss = objPurchase.s_DeliverableAddress
        objInfo.s_PayabbleAddress = objPurchase.s_PayableAddress
        objInfo.s_ContactID = objPurchase.s_ContactID
        objInfo.m_Ordertotal = objPurchase.m_Ordertotal
        objInfo.s_Note = objPurchase.s_Note
        objInfo.f_VAT = objPurchase.f_VAT
        objInfo.m_VAT = objPurchase.m_VAT
        objInfo.f_Discount = 0
        objInfo.m_OrderTotalDiscount = objPurchase.m_OrderTotal_Discount
        objInfo.f_Per = objPurchase.f_Per
        objInfo.m_Per = objPurchase.m_Per
        objInfo.i_IDSort = objPurchase.i_IDSort
        objInfo.s_Word = objPurchase.s_Word
        objInfo.s_GroupProduct = objPurchase.s_GroupProduct
        objInfo.s_FullOrderDate = objPurchase.s_FullOrderDate
        objInfo.s_SymbolInvoice = objPurchase.s_SymbolInvoice
        objInfo.s_Invoice = objPurchase.s_Invoice
        objInfo.s_PurchaseID = objPurchase.s_ID
        objInfo.s_PurchaseIDchar = objPurchase.s_Order_ID
        objInfo.s_Quote_ID = ""
        objInfo.b_isDiscount = False
        objInfo.b_isDiscountProduct = False
        objInfo.i_TermID = objPurchase.i_TermID
        objInfo.s_Creator = ""
        objInfo.s_Editor = ""
        objInfo.dt_Create = Now()
        objInfo.dt_Edit = Now()
        objInfo.f_Commission = 0
        objInfo.b_isDept = True
        objInfo.b_isCash = False
        objInfo.b_isCashAll = False
        objInfo.b_isCashPart = False
        objInfo.b_isCashPrepay = False
        objInfo.m_Cash = 0
        Dim objOrderDTO As New DALPR_OrderDetail
        objInfo.arrDetail = objOrderDTO.getInfoPurchaseDetail(objPurchase.s_ID, isCopy)
        Return objInfo
    End Function
    '//Chuyen chi tiet PN thanh PX
    Public Function getPurchaseInfo_Detail(ByVal s_Purchase_ID As String, ByVal isCopy As Boolean) As DataTable
        ' Passes the purchase ID and isCopy unchanged to DALLS_PurchaseOrder for the flat transfer
        ' detail.
        Dim obj As New DALLS_PurchaseOrder
        Dim tbl As DataTable = obj.getListPurchaseOrderDetail_Transfer(s_Purchase_ID, isCopy)
        Return tbl
    End Function
    '//Chuyen chi tiet dinh dang gom nhom PN thanh PX
    Public Function getPurchaseInfo_GroupDetail(ByVal s_Purchase_ID As String) As DataTable
        ' The grouped variant takes no isCopy flag.
        Dim obj As New DALLS_PurchaseOrder
        Dim tbl As DataTable = obj.getListPurchaseOrderDetail_GroupedTransfer(s_Purchase_ID)
        Return tbl
    End Function

    '//Chuyển qua
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        ' sp_getItemID_Order_1 receives @nCase first, then @IDSort. The s_ID of its first row is
        ' returned, or "" when no table or no row comes back.
        Dim arrParam() As SqlParameter = New SqlParameter(1) {}
        arrParam(0) = New SqlParameter("@IDSort", IDSort)
        arrParam(1) = New SqlParameter("@nCase", nCase)
        Dim sql As String = "Exec sp_getItemID_Order_1 @nCase,@IDSort"
        Dim tbl As DataTable = getTableSQL(sql, arrParam)

        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                Return tbl.Rows(0)("s_ID")
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Steps through today's orders with s_Col1 'BL' by i_IDSort: case 0 gives the first, 1 the
    ''' nearest below IDSort, 2 the nearest above it, and 3 the last. Any other nCase builds no SQL
    ''' and returns "". For example, with today's i_IDSort values 3, 7 and 9 and IDSort 7, case 1
    ''' gives the row with 3 and case 2 the row with 9.
    ''' </summary>
    Public Function getIDItemPOS(ByVal IDSort As Integer, ByVal nCase As Integer) As String
        Dim strID As String = ""
        Dim strSQL As String = ""
        Select Case nCase
            Case 0
                strSQL &= "SELECT s_ID FROM V_FullOrder "
                strSQL &= " WHERE (datediff(day,dt_Orderdate,getdate())=0 and s_Col1='BL')"
                strSQL &= " AND i_IDSort=(Select min(i_IDSort) from V_FullOrder where datediff(day,dt_Orderdate,getdate())=0 and s_Col1='BL')"
            Case 1
                strSQL &= "SELECT top 1 s_ID,i_IDSort FROM V_FullOrder "
                strSQL &= " WHERE datediff(day,dt_Orderdate,getdate())=0 and i_IDSort<@IDSort  and s_Col1='BL'"
                strSQL &= "  order by i_IDSort desc"
            Case 2
                strSQL &= "SELECT top 1 s_ID,i_IDSort FROM V_FullOrder "
                strSQL &= " WHERE datediff(day,dt_Orderdate,getdate())=0 and i_IDSort>@IDSort  and s_Col1='BL'"
                strSQL &= "  order by i_IDSort asc"
            Case 3
                strSQL &= "SELECT s_ID FROM V_FullOrder "
                strSQL &= " WHERE (datediff(day,dt_Orderdate,getdate())=0 and s_Col1='BL')"
                strSQL &= " AND i_IDSort=(Select max(i_IDSort) from V_FullOrder where datediff(day,dt_Orderdate,getdate())=0 and s_Col1='BL')"
        End Select
        If strSQL <> "" Then
            Dim arrParam() As SqlParameter = New SqlParameter(1) {}
            arrParam(0) = New SqlParameter("@IDSort", IDSort)
            arrParam(1) = New SqlParameter("@nCase", nCase)
            Dim tbl As DataTable = getTableSQL(strSQL, arrParam)
            If Not tbl Is Nothing Then
                If tbl.Rows.Count > 0 Then
                    ' Column 0 is s_ID in every case, because each SELECT lists s_ID first.
                    strID = tbl.Rows(0)(0)
                End If
            End If
        End If
        Return strID
    End Function
    '//Đếm số phiếu trong ngày
    Public Function countMaxSophieu(ByVal d_Date As Date) As Double
        ' Returns the procedure's s_Num for the date, or 1 when that value is null. It returns 0
        ' only when getTableSQL gives back Nothing.
        Dim arrSQLparam() As SqlParameter = New SqlParameter(0) {}
        arrSQLparam(0) = New SqlParameter("@d_Date", d_Date)
        Dim tbl As DataTable = getTableSQL("Exec sp_countMaxNumber_Order @d_Date", arrSQLparam)
        If Not tbl Is Nothing Then
            Return IsNull(tbl.Rows(0)("s_Num"), 1)
        End If
        Return 0
    End Function
    '//Kiem tra chuong trinh khuyen mai san pham giam %
    Public Function checkProductDiscount(ByVal s_Product_ID As String, ByVal f_Quantity As Double, ByVal dt_Date As DateTime) As Boolean
        ' Hands the product, quantity and date unchanged to DALLS_Discount_Product for the
        ' percentage discount check.
        Dim objData As New DALLS_Discount_Product
        Return objData.checkProductDiscount(s_Product_ID, f_Quantity, dt_Date)
    End Function
End Class
