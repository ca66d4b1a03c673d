' Builds and runs the SQL behind order exports. It maps a joined order row into an order model
' with its detail and service lines, picks the order table or temporary union view that covers a
' period, and selects VAT and export rows for a caller-supplied list of IDs. getTableData reads
' the period ranges in tblIndexOrders and, when a period spans several of them, creates a
' GUID-named view and reports that through its ByRef flag; DropViewOrderTmp removes a view by
' name. ID lists pass through buildInList, which binds each item as a numbered SqlParameter and
' returns the placeholders for an IN clause.
Imports System.Data.SqlClient
Imports TorbeVia.Ulti
Imports System.IO
Partial Public Class DALLS_Order
    Inherits DALSQL
    ''' <summary>
    ''' Copies one row into an MLS_Order, putting an empty string, 0, False or Now in place of each
    ''' null column. Several fields read aliased or generic columns (QuoteID, PurchaseID, s_Col1,
    ''' b1, ObjName, s1, MST, s_Col5, s3, v3), all of which strQuery's SELECT produces. Any row
    ''' lacking one of these columns makes the DataRow indexer throw. A Nothing row returns a
    ''' default model with no detail or service lines.
    ''' </summary>
    Public Function setInfoOrderDowLoad(ByVal dr As DataRow) As Model.MLS_Order
        Dim obj As New Model.MLS_Order
        If Not dr Is Nothing Then
            obj.s_ID = IsNull(dr("s_ID"), "")
            obj.s_Order_ID = IsNull(dr("s_Order_ID"), "")
            obj.s_Char = IsNull(dr("s_Char"), "")
            obj.i_ItemID = IsNull(dr("i_ItemID"), 0)
            ' A null order date becomes the time of loading, not a blank value.
            obj.dt_OrderDate = IsNull(dr("dt_OrderDate"), Now)
            obj.s_EmployeeID = IsNull(dr("s_EmployeeID"), "")
            obj.s_ObjectID = IsNull(dr("s_ObjectID"), "")
            obj.s_DeliverableAddresss = IsNull(dr("s_DeliverableAddresss"), "")
            obj.s_PayabbleAddress = IsNull(dr("s_PayabbleAddress"), "")
            obj.s_ContactID = IsNull(dr("s_ContactID"), "")
            obj.m_Ordertotal = IsNull(dr("m_Ordertotal"), 0)
            obj.s_Note = IsNull(dr("s_Note"), "")
            obj.f_VAT = IsNull(dr("f_VAT"), 0)
            obj.m_VAT = IsNull(dr("m_VAT"), 0)
            obj.f_Discount = IsNull(dr("f_Discount"), 0)
            obj.m_OrderTotalDiscount = IsNull(dr("m_OrderTotalDiscount"), 0)
            obj.f_Per = IsNull(dr("f_Per"), 0)
            obj.m_Per = IsNull(dr("m_Per"), 0)
            obj.i_IDSort = IsNull(dr("i_IDSort"), 0)
            obj.s_Word = IsNull(dr("s_Word"), "")
            obj.s_GroupProduct = IsNull(dr("s_GroupProduct"), "")
            obj.s_FullOrderDate = IsNull(dr("s_FullOrderDate"), "")
            obj.s_SymbolInvoice = IsNull(dr("s_SymbolInvoice"), "")
            obj.s_Invoice = IsNull(dr("s_Invoice"), "")
            obj.m_Exchange = IsNull(dr("m_Exchange"), 0)
            obj.s_Quote_ID = IsNull(dr("s_Quote_ID"), "")
            obj.s_Quote_IDchar = IsNull(dr("QuoteID"), "")
            obj.s_PurchaseID = IsNull(dr("s_PurchaseID"), "")
            obj.s_PurchaseIDchar = IsNull(dr("PurchaseID"), "")
            obj.b_isDiscount = IsNull(dr("b_isDiscount"), False)
            obj.b_isDiscountProduct = IsNull(dr("b_isDiscountProduct"), False)
            obj.i_TermID = IsNull(dr("i_TermID"), 0)
            obj.s_Creator = IsNull(dr("s_Creator"), "")
            obj.s_Editor = IsNull(dr("s_Editor"), "")
            obj.dt_Create = IsNull(dr("dt_Create"), Now)
            obj.dt_Edit = IsNull(dr("dt_Edit"), Now)
            obj.f_Commission = IsNull(dr("f_Commission"), 0)
            obj.m_Commission = IsNull(dr("m_Commission"), 0)
            obj.b_isDept = IsNull(dr("b_isDept"), False)
            obj.b_isCash = IsNull(dr("b_isCash"), False)
            obj.b_isCashAll = IsNull(dr("b_isCashAll"), False)
            obj.b_isCashPart = IsNull(dr("b_isCashPart"), False)
            obj.b_isCashPrepay = IsNull(dr("b_isCashPrepay"), False)
            obj.m_Cash = IsNull(dr("m_Cash"), 0)
            obj.Counter_ID = IsNull(dr("s_Col1"), "")
            obj.AfterDelivery = IsNull(dr("b1"), False)
            obj.ObjectName = IsNull(dr("ObjName"), "")
            obj.Address = IsNull(dr("Address"), "")
            obj.Phone = IsNull(dr("s1"), "")
            obj.TaxNo = IsNull(dr("MST"), "")
            obj.Company = IsNull(dr("Company"), "")
            obj.Cash = IsNull(dr("Cash"), 0)
            obj.Transfer = IsNull(dr("Transfer"), 0)
            obj.Bank_ID = IsNull(dr("Bank_ID"), "")
            obj.ScandCard = IsNull(dr("ScandCard"), 0)
            obj.CardNumber = IsNull(dr("CardNumber"), "")
            obj.CardType = IsNull(dr("s_Col5"), "")
            obj.GiftID = IsNull(dr("s3"), "")
            obj.m_ValueGift = IsNull(dr("v3"), 0)
            obj.s_IDFromHQ = IsNull(dr("s_IDFromHQ"), "")
            ' Detail and service lines are loaded separately through DALPR_OrderDetail, keyed by
            ' the s_ID read above.
            Dim sql As New DALPR_OrderDetail
            obj.arrDetail = sql.getInfo(obj.s_ID)
            obj.arrService = sql.getInfoService(obj.s_ID)
        End If
        Return obj
    End Function
    ''' <summary>
    ''' Lists the return-import vouchers recorded against one order, with the number as Number and
    ''' the import date as D.
    ''' </summary>
    Public Function getNumberReturn(ByVal ID As String) As DataTable
        Dim cmd As String = "Select s_Import_ID as Number,dt_ImportDate as D from Ls_ImportReturns where OrderID=@ID"
        Return getTableSQL(cmd, New SqlParameter("@ID", ID))
    End Function
    ''' <summary>
    ''' Creates a table named by tbKey with columns Number_ID, n and Total, and returns execSQL's
    ''' result.
    ''' </summary>
    Private Function CreateTmpNumber(ByVal tbKey As String) As Boolean
        Dim cmd As String = ""
        cmd = "Create table [" & tbKey & "]"
        cmd = cmd & " (Number_ID nvarchar(50),n int,Total money)"
        Return execSQL(cmd)
    End Function
    ''' <summary>
    ''' Drops the user table (xtype 'U') only when sysobjects lists one with exactly that name, so
    ''' callers need not check whether it exists. Quotes are doubled so the name fits inside the
    ''' string literal.
    ''' </summary>
    Private Function DropTableTmp(ByVal tbKey As String) As Boolean
        Dim cmd As String = ""
        cmd = " if (Select count(*) as C from sysobjects where xtype='U' AND Name='" & tbKey.Replace("'", "''") & "')<>0"

        cmd = cmd & " Drop table [" & tbKey.Replace("'", "''") & "]"
        Return execSQL(cmd)
    End Function
    ''' <summary>
    ''' Works like DropViewOrderTmp's table counterpart but matches views (xtype 'V'), such as the
    ''' V_Ord_ views that getTableData creates.
    ''' </summary>
    Private Function DropViewOrderTmp(ByVal vKey As String) As Boolean
        Dim cmd As String = ""
        cmd = " if (Select count(*) as C from sysobjects where xtype='V' AND Name='" & vKey.Replace("'", "''") & "')<>0"
        cmd = cmd & " Drop VIEW [" & vKey.Replace("'", "''") & "]"
        Return execSQL(cmd)
    End Function
    ''' <summary>
    ''' Returns the table or view to query for the period chosen by cseTime. The period starts from
    ''' the server date cut to midnight. Case 0 returns V_fullOrder without any lookup. Case 1, and
    ''' any unlisted value, covers today only. Case 2 covers yesterday. Case 7 uses the caller's
    ''' dates cut to the day. IsDropViewTmp comes back True only when a new view was created here.
    ''' </summary>
    Public Function getTableData(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByRef IsDropViewTmp As Boolean) As String
        Dim tableOrders As String = "V_fullOrder"
        IsDropViewTmp = False
        Dim dateTo As Date = getDateSrv()
        ' Format yields a string, and assigning it back to a Date drops the time of day, so later
        ' range checks compare whole days.
        dateTo = Format(dateTo, "yyyy-MM-dd")
        Dim dateFrom As Date = dateTo
        Select Case cseTime
            Case 0

                Return tableOrders
            Case 1
            Case 2
                dateTo = dateTo.AddDays(-1)
                dateFrom = dateTo
            Case 3
                ' DayOfWeek counts from Sunday as 0, so on a Wednesday (3) the range runs from the
                ' past Sunday to today.
                dateFrom = dateTo.AddDays(-dateTo.DayOfWeek)
            Case 4
                ' Covers the whole previous week. On a Wednesday, d is 3, dateTo moves back 7 days
                ' to last Wednesday, dateFrom is 3 days before that (last Sunday), and dateTo
                ' becomes 3 days after it (last Saturday).
                Dim d As Integer = dateTo.DayOfWeek
                dateTo = dateTo.AddDays(-7)
                dateFrom = dateTo.AddDays(-d)
                dateTo = dateTo.AddDays(6 - d)
            Case 5
                ' Covers the current month. Subtracting Day-1 lands on the 1st, and adding a month
                ' then subtracting a day gives the month's last day.
                dateTo = dateTo.AddDays(1 - dateTo.Day)
                dateFrom = dateTo
                dateTo = dateTo.AddMonths(1).AddDays(-1)
            Case 6
                ' Covers the previous month. On the 15th, subtracting 15 days gives the last day
                ' of the prior month, and going back Day-1 more gives its 1st.
                dateTo = dateTo.AddDays(-dateTo.Day)
                dateFrom = dateTo.AddDays(1 - dateTo.Day)

            Case 7
                dateTo = Format(toDate, "yyyy-MM-dd")
                dateFrom = Format(fromDate, "yyyy-MM-dd")

        End Select


        ' Index rows are sorted by start date. The loop records the first row whose inclusive
        ' range holds dateFrom and the first whose range holds dateTo, using i as the row
        ' position.
        Dim cmdIndex As String = "Select s_Ind,dt_FromDate,dt_toDate from tblIndexOrders Order by dt_FromDate"
        Dim tbIndexOrders As DataTable = getTableSQL(cmdIndex)
        Dim isFrom As Boolean = False
        Dim isTo As Boolean = False
        Dim i As Integer = 0
        Dim idxFrom As Integer = -1
        Dim idxTo As Integer = -1
        For Each r As DataRow In tbIndexOrders.Rows
            Dim dF As Date = Format(r("dt_FromDate"), "yyyy-MM-dd")
            Dim dT As Date = Format(r("dt_toDate"), "yyyy-MM-dd")
            If isFrom = False Then
                If dF <= dateFrom And dateFrom <= dT Then
                    idxFrom = i
                    isFrom = True
                End If
            End If
            If isTo = False Then
                If dF <= dateTo And dateTo <= dT Then
                    idxTo = i
                    isTo = True
                End If
            End If
            ' Once both ends are found the scan stops, and i is no longer needed.
            If isFrom = True And isTo = True Then Exit For
            i = i + 1
        Next
        ' When either end falls outside every indexed range, or the start maps to a later row than
        ' the end, the result stays V_fullOrder.
        If idxFrom <> -1 And idxTo <> -1 Then
            If idxFrom = idxTo Then
                ' Both ends fall in one period, so that period's own LS_Orders_ table is used
                ' directly.
                tableOrders = "LS_Orders_" & tbIndexOrders.Rows(idxFrom)("s_Ind")
            ElseIf idxFrom < idxTo Then
                'Create View

                Dim str As String = Guid.NewGuid.ToString
                ' Each call gets a new GUID without hyphens, which gives every temporary view its
                ' own name.
                str = str.Replace("-", String.Empty)

                tableOrders = "V_Ord_" & str
                Dim strUnder As String = ""
                Dim tbOrder As String = ""
                For i = idxFrom To idxTo
                    tbOrder = "LS_Orders_" & tbIndexOrders.Rows(i)("s_Ind")
                    If strUnder = "" Then
                        ' Every period table from idxFrom to idxTo is joined with UNION ALL. Each
                        ' row is tagged with its source table in s_TableName, which strQuery reads
                        ' back as v.s_TableName for any name that does not contain LS_Orders_.
                        strUnder = strUnder & " Select *,N'" & tbOrder & "' as s_TableName from [" & tbOrder & "]" & vbCrLf
                    Else
                        strUnder = strUnder & " UNION ALL" & vbCrLf
                        strUnder = strUnder & " Select *,N'" & tbOrder & "' as s_TableName from [" & tbOrder & "]" & vbCrLf
                    End If

                Next
                Dim cmd As String = " CREATE VIEW [" & tableOrders & "] AS " & vbCrLf
                cmd = cmd & strUnder
                ' If the view cannot be created, the query falls back to V_fullOrder and the drop
                ' flag stays False.
                If execSQL(cmd) = True Then
                    IsDropViewTmp = True
                Else
                    tableOrders = "V_fullOrder"
                End If

            End If

        End If

        Return tableOrders
    End Function
    ''' <summary>
    ''' Returns invoice-content rows for the comma-separated IDs in lstNum. Rows are ordered by
    ''' date, voucher number, xtype and line ordinal, and those sort and key columns are then
    ''' removed. On any exception the message is logged and tb is returned as it stood, which is
    ''' Nothing if the query did not complete.
    ''' </summary>
    Public Function getExportVAT(ByVal lstNum As String) As DataTable
        Dim tb As DataTable = Nothing
        Try
            Dim IsDropViewTmp As Boolean = False
            Dim prms As New List(Of SqlParameter)
            Dim cmd As String = "Select * "
            ' Sophieu is the number before the first '-' in SoCT, so vouchers sort
            ' numerically, with 9 before 10. A SoCT without that prefix gives 0.
            cmd = cmd & ",Sophieu=" & GetSophieu("v.SoCT")
            cmd = cmd & " from V_NoidungHoadon v where s_ID in (" & buildInList(lstNum, "id", prms) & ")"
            cmd = cmd & " Order by NgayCT"
            cmd = cmd & " ,Sophieu,xtype,i_Ordinal"
            tb = getTableSQL(cmd, prms.ToArray())
            If Not tb Is Nothing Then
                tb.Columns.Remove("i_Ordinal")
                tb.Columns.Remove("Sophieu")
                tb.Columns.Remove("xtype")
                tb.Columns.Remove("s_ID")
            End If
        Catch ex As Exception
            WriteLog(ex.Message)

        End Try

        Return tb
    End Function
    ''' <summary>
    ''' Runs in one of two modes. With lst empty, rows are filtered by the period from getQueryDate,
    ''' and users other than admin are also limited to their permitted customer groups. With lst
    ''' given, only the listed order IDs are used, and the date and user filters are ignored. Rows
    ''' are ordered by date, order number and line ordinal.
    ''' </summary>
    Public Function getListExport(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal lst As String) As DataTable
        Dim cmd As String = ""
        Dim strWhere As String = getQueryDate(cseTime, fromDate, toDate, "v.dt_OrderDate")
        Dim prms As New List(Of SqlParameter)
        cmd = "Select *"
        cmd = cmd & " from V_FullInfoOrder as v"
        If lst = "" Then


            cmd = cmd & " where 1=1"
            If strWhere <> "" Then
                cmd = cmd & strWhere

            End If
            ' The admin check ignores case. The group list is added to the command as text from
            ' DanhsachPhanquyenNhomKH.
            If uid.ToLower <> "admin" Then
                cmd = cmd & " AND v.s_ObjectGroup_ID IN " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            cmd = cmd & " where v.s_ID IN (" & buildInList(lst, "id", prms) & ")"
        End If
        cmd = cmd & " Order by v.dt_OrderDate asc,v.s_Order_ID asc,v.i_Ordinal asc"
        ' In VB, Dim arrSql(3) gives four elements. These fixed parameters go ahead of any @id
        ' parameters that buildInList added.
        Dim arrSql(3) As SqlParameter
        arrSql(0) = New SqlParameter("@fromDate", fromDate)
        arrSql(1) = New SqlParameter("@toDate", toDate)
        arrSql(2) = New SqlParameter("@caseTime", cseTime)
        arrSql(3) = New SqlParameter("@uid", uid)
        prms.InsertRange(0, arrSql)


        Dim tb As DataTable = getTableSQL(cmd, prms.ToArray())
        Return tb
    End Function
    Private Function buildInList(ByVal lst As String, ByVal prefix As String, ByVal params As List(Of SqlParameter)) As String
        If lst Is Nothing Then lst = ""
        Dim names As New List(Of String)
        Dim sb As New System.Text.StringBuilder
        Dim quoted As Boolean = False
        Dim inQuote As Boolean = False
        Dim pos As Integer = 0
        Do While pos <= lst.Length
            ' A virtual comma at pos = Length flushes the last item. If a quote is never closed,
            ' that comma is absorbed into the quoted text and the unfinished item is never added.
            Dim ch As Char = If(pos < lst.Length, lst(pos), ","c)
            If inQuote Then
                If ch = "'"c Then
                    ' A doubled quote inside a quoted item is one literal quote, so the extra
                    ' character is skipped.
                    If pos + 1 < lst.Length AndAlso lst(pos + 1) = "'"c Then
                        sb.Append(ch)
                        pos += 1
                    Else
                        inQuote = False
                    End If
                Else
                    sb.Append(ch)
                End If
            ElseIf ch = "'"c Then
                inQuote = True
                quoted = True
                ' Any text before an opening quote in the same item is discarded.
                sb.Clear()
            ElseIf ch = ","c Then
                Dim item As String = If(quoted, sb.ToString(), sb.ToString().Trim())
                If quoted OrElse item <> "" Then
                    Dim name As String = "@" & prefix & names.Count
                    params.Add(New SqlParameter(name, item))
                    names.Add(name)
                End If
                sb.Clear()
                quoted = False
            ElseIf Not quoted Then
                sb.Append(ch)
            End If
            pos += 1
        Loop
        Return String.Join(",", names)
    End Function
    ''' <summary>
    ''' Builds the wide export SELECT over tbOrder, aliased v, joined to terms, purchase orders,
    ''' quotes, contacts, customers, customer groups, employees, branches and stores. It adds
    ''' constant columns (empty flags, the debt label, zero income and return totals) and sets
    ''' Tienchuathu to the order total.
    ''' </summary>
    Private Function strQuery(ByVal tbOrder As String) As String
        Dim str As String = ""
        ' The relative path is resolved against the process's current directory. When the file
        ' exists, its text is added verbatim as extra select columns.
        If File.Exists("showincome.txt") Then
            str = File.ReadAllText("showincome.txt")
        End If

        Dim cmd As String = ""
        cmd = "SELECT v.Mathe,v.Diem,v.s_IDFromHQ,  e.s_Name AS EmployeeName"
        cmd = cmd & " ,q.s_Order_ID AS QuoteID, p.s_Order_ID AS PurchaseID, t.s_Name AS TermName, v.s_ID"
        cmd = cmd & " ,v.s_Order_ID, v.s_Char, v.i_ItemID, v.dt_OrderDate, v.s_EmployeeID, v.s_ObjectID"
        cmd = cmd & " ,v.s_DeliverableAddresss, v.s_PayabbleAddress, v.s_ContactID, v.m_Ordertotal, v.s_Note"
        cmd = cmd & " ,v.f_VAT, v.m_VAT, v.f_Discount, v.m_OrderTotalDiscount, v.f_Per, v.m_Per, v.i_IDSort"
        cmd = cmd & " ,v.s_Word, v.s_GroupProduct, v.s_FullOrderDate, v.s_SymbolInvoice, v.s_Invoice"
        cmd = cmd & " ,v.m_Exchange, v.s_PurchaseID, v.s_Quote_ID, v.b_isDiscount, v.b_isDiscountProduct"
        cmd = cmd & " ,v.i_TermID, v.s_Creator, v.s_Editor, v.dt_Create, v.dt_Edit, v.f_Commission, v.m_Commission"
        cmd = cmd & " ,v.b_isDept, v.b_isCash, v.b_isCashAll, v.b_isCashPart, v.b_isCashPrepay, v.m_Cash"
        cmd = cmd & " ,TotalProduct=v.v4,DiscountPro=v.v4-v.m_OrderTotalDiscount"
        cmd = cmd & " ,IsTM=N'',IsCK=N'',IsIncome=N''"
        cmd = cmd & " ,isDebt =N'Chưa thu'"
        cmd = cmd & " ,cast(0 as money) as m_TotalIncome"
        cmd = cmd & " ,cast(0 as money) as m_TotalReturn"
        cmd = cmd & " ,Tienchuathu=v.m_Ordertotal"
        cmd = cmd & " ,v.s_Col1,NvGiao=v.s_Col2,v.s_Col3,v.s_Col4,v.s_Col5, v.b_Col1,IsMobi=v.b_Col2,v.b1,v.b2,v.b3,v.s1,v.s2,v.s3"
        cmd = cmd & " ,v.d1,v.d2 ,v.d3, isnull(v.v1,0) as m_MoneyBack,v.v2,v.v3,v.Cash,v.Transfer,v.Bank_ID,v.ScandCard,v.CardNumber"
        cmd = cmd & " ,v.NationID,v.ObjID,v.ObjectName as ObjName,v.Address,v.MST,v.Company,v.ObjIDVAT,v.ObjectNameVAT"
        ' An f_VAT of -1 shows as 0 in f_VAT1, while the raw f_VAT is still selected.
        cmd = cmd & " ,v.AddressVAT,v.MSTVAT, case when v.f_VAT=-1 then 0 else v.f_VAT end as f_VAT1"
        ' SQL Server style 103 gives dd/mm/yyyy text. Style 111 gives yyyy/mm/dd, which is then
        ' cast back to smalldatetime so NgayPhieu holds the date with no time.
        cmd = cmd & " ,OrderDate=convert(varchar,v.dt_OrderDate,103)"
        cmd = cmd & " ,NgayPhieu=cast(convert(varchar,v.dt_OrderDate,111) as smalldatetime)"
        cmd = cmd & " ,Num=v.v5"
        cmd = cmd & ",KhoHang=st.s_Name"
        cmd = cmd & " , c.s_Name AS ContactName,og.s_Name as TenNhomKH,og.s_ObjectGroup_ID as MaNhomKH, o.s_ObjectGroup_ID"
        cmd = cmd & " , o.s_Name AS ObjectName,o.s_Object_ID as ObjectID"
        cmd = cmd & " , o.s_Address,o.s_Phone1,o.s_Phone2"
        ' A name containing LS_Orders_ is a single period table and has no s_TableName column, so
        ' its name is written in as a literal. Any other source must provide v.s_TableName itself.
        Dim i As Integer = tbOrder.LastIndexOf("LS_Orders_")
        If i = -1 Then
            cmd = cmd & " ,v.s_TableName"
        Else
            cmd = cmd & " ,N'" & tbOrder & "' as s_TableName"
        End If

        cmd = cmd & " ,v.Machinhanh,cn.Code as MaChiNhanh_IDchar,cn.Name as ChinhanhName"
        If str <> "" Then cmd = cmd & "," & str
        cmd = cmd & " ,statNew=N''"
        cmd = cmd & " ,NumberReturn=N'',dtReturn=N''"
        cmd = cmd & " ,IsMultiReturn =cast(0 as bit)"
        cmd = cmd & ",NumberIncome=N''"
        cmd = cmd & " FROM [" & tbOrder & "]  v"
        cmd = cmd & " LEFT JOIN LS_PaymentTerm t ON v.i_TermID = t.s_ID"
        cmd = cmd & " LEFT JOIN LS_PurchaseOrders p ON v.s_PurchaseID = p.s_ID"
        cmd = cmd & " LEFT JOIN Ls_Quote q ON v.s_Quote_ID = q.s_ID"
        cmd = cmd & " LEFT JOIN LS_Contacts c ON v.s_ContactID = c.s_ID"
        cmd = cmd & " LEFT JOIN LS_Objects o ON v.s_ObjectID = o.s_ID"
        cmd = cmd & " LEFT JOIN Ls_ObjectGroups og ON o.s_ObjectGroup_ID=og.s_ID"
        cmd = cmd & " LEFT JOIN LS_Employees  e ON v.s_EmployeeID = e.s_ID "
        cmd = cmd & " LEFT JOIN Ls_Chinhanh cn ON v.Machinhanh=cn.ID"
        cmd = cmd & " LEFT JOIN Ls_Stores st ON v.NationID=st.s_ID"

        ' The income joins, aliased pric and ic, are added only when showincome.txt supplied extra
        ' columns, so that those columns can refer to them.
        If str <> "" Then
            cmd = cmd & " LEFT JOIN Pr_NumberIncome pric ON v.s_ID=pric.s_NumberID"
            cmd = cmd & " LEFT JOIN Ls_Income ic ON pric.s_IncomeID=ic.s_ID"
        End If

        Return cmd
    End Function

End Class
