' Data access for orders, running parameterized SQL through the inherited getTableSQL, execSQL and
' getDatasetSQL helpers. Order headers are stored in date-indexed tables named Ls_Orders_ plus a
' suffix, and the stored procedure sp_GetIndexOrder maps a date to that suffix. getIndexOrder,
' getIndexTable and UpdateMoneyBack form that lookup path: order date, then suffix, then table
' name. The insert builders only return SQL text with parameter placeholders, so the caller must
' supply a parameter for every name they emit. Lookups return fallback values ("", 0 or 1) when no
' row is found.
Imports System.Data.SqlClient
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Partial Public Class DALLS_Order
    Inherits DALSQL
    ''' <summary>
    ''' Combines price-history rows from PR_HisPriceNear with order detail rows from
    ''' V_FullOrder/V_FullOrderDetails for one object, with both parts limited to the same date
    ''' range by getQueryDate. UNION ALL matches columns by position, so both SELECT lists must keep
    ''' the same order and count.
    ''' </summary>
    Public Function getHisSale(ByVal fromDate As Date, ByVal toDate As Date, ByVal Object_ID As String) As DataTable
        Dim sql As String = ""
        sql = "Select "
        sql += " ProID=p.s_Product_ID"
        sql += " ,ProName=p.s_Name"
        sql += " ,pr.dt_OrderDate"
        sql += " ,pr.s_Unit"
        sql += " ,pr.m_price"
        sql += " ,pr.f_Discount"
        sql += " ,pr.m_Discount"
        sql += " ,pr.f_Per"
        sql += " ,pr.f_Quantity"
        ' Discounts apply in sequence: quantity 2, price 100, m_Discount 10, f_Discount 10 and
        ' f_Per 5 give 2*90*0.9*0.95 = 153.9.
        sql += " ,Total=pr.f_Quantity*(pr.m_price-pr.m_Discount)*(1-pr.f_Discount/100)*(1-pr.f_Per/100)"
        sql += " from PR_HisPriceNear pr"
        sql += " JOIN LS_Products p ON pr.s_Product_ID =p.s_ID"
        sql += " where pr.s_ObjectID=@Object_ID"
        sql += " AND " & getQueryDate(fromDate, toDate, "pr.dt_OrderDate")
        sql += " UNION ALL"
        sql += " Select"
        sql += " ProID=p.s_Product_ID"
        sql += " ,ProName=p.s_Name"
        sql += " ,ls.dt_OrderDate"
        ' When the LEFT JOIN finds no PR_Product_Units row, the detail's own s_Unit value is shown
        ' instead.
        sql += " ,s_Unit=isnull(u.s_Unit,pr.s_Unit)"
        sql += " ,pr.m_price"
        sql += " ,pr.f_Discount"
        sql += " ,pr.m_Discount"
        sql += " ,ls.f_Per"
        sql += " ,pr.f_Quantity"
        ' In this branch f_Per comes from the order header (ls), not from the detail row.
        sql += " ,Total=pr.f_Quantity*(pr.m_price-pr.m_Discount)*(1-pr.f_Discount/100)*(1-ls.f_Per/100)"
        sql += " from V_FullOrder ls  "
        sql += " JOIN V_FullOrderDetails pr ON pr.s_OrderID=ls.s_ID"
        sql += " JOIN LS_Products p ON pr.s_Product_ID =p.s_ID"
        sql += " LEFT JOIN PR_Product_Units u ON pr.s_Unit = u.s_ID"
        sql += " where ls.s_ObjectID=@Object_ID"
        sql += " AND " & getQueryDate(fromDate, toDate, "ls.dt_OrderDate")
        ' The ORDER BY sorts the whole UNION result, so it refers to the output column names
        ' dt_OrderDate and ProName.
        sql += " Order by dt_OrderDate desc,ProName asc"
        Return getTableSQL(sql, New SqlParameter("@Object_ID", Object_ID))
    End Function
    Public Function getUserCreate(ByVal s_ID As String) As String
        Dim dt As DataTable = getTableSQL("Select top 1 s_Creator from V_FullOrder where s_ID=@s_ID", New SqlParameter("@s_ID", s_ID))
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)("s_Creator").ToString
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Returns the remaining base-unit quantity of a purchase detail line: its f_Quantity*f_Convert
    ''' minus the same product on order details that reference it. For example, 10 boxes of 12 gives
    ''' 120, and if 50 are already ordered the result is 70. A non-empty ID excludes that order's
    ''' own lines, so an order that is being edited is not counted against itself. The result can be
    ''' negative, and it is 0 when either query returns Nothing.
    ''' </summary>
    Public Function slgDatchuaxuat(ByVal Purchase_ID As String, ByVal ID As String) As Double
        Dim Qty As Double
        Dim Qty2 As Double
        Dim sql As String = "select Qty=f_Quantity*f_Convert from [PR_PurchaseOrderDetails]"
        sql += " where s_ID=@Purchase_ID"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@Purchase_ID", Purchase_ID))
        If dt Is Nothing Then
            Return 0
        End If
        Qty = 0
        If dt.Rows.Count > 0 Then
            Qty = IsNull(dt.Rows(0)("Qty"), 0)
        End If
        ' SUM gives NULL when no detail rows match, and IsNull turns that into 0.
        sql = "select Qty=SUM(f_Quantity*f_Convert) from [V_FullOrderDetails]"
        sql += " where s_Purchase_ID=@Purchase_ID"
        If ID <> "" Then
            sql += " AND s_OrderID<>@ID"
        End If
        ' The @ID parameter is always passed, but the SQL refers to it only when ID is non-empty.
        dt = getTableSQL(sql, New SqlParameter("@ID", ID), New SqlParameter("@Purchase_ID", Purchase_ID))
        If dt Is Nothing Then
            Return 0
        End If
        Qty2 = 0
        If dt.Rows.Count > 0 Then
            Qty2 = IsNull(dt.Rows(0)("Qty"), 0)
        End If
        Qty = Qty - Qty2
        Return Qty
    End Function
    Public Function UpdateDuyet(ByVal s_TableName As String, ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        ' The table name is inserted into the text between brackets; only the row ID and the new
        ' b_Col1 value are sent as parameters.
        Dim strSQL As String = "Update [" + s_TableName + "] set b_Col1=@trangthai where s_ID=@ID"
        Return execSQL(strSQL, New SqlParameter("@ID", ID), New SqlParameter("@trangthai", trangthai))
    End Function
    ''' <summary>
    ''' The result is True only when a V_NumberIncomeNew row exists for the order and its TotalNew
    ''' is null, zero or negative. In every other case the return variable is never assigned, so the
    ''' function returns False.
    ''' </summary>
    Public Function KiemtraphieuDathuDuTien(ByVal Order_ID As String) As Boolean
        Dim dt As DataTable = getTableSQL("Select TotalNew from V_NumberIncomeNew where NumberID=@Order_ID", New SqlParameter("@Order_ID", Order_ID))
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            If IsNull(dt.Rows(0)("TotalNew"), 0) <= 0 Then
                KiemtraphieuDathuDuTien = True
            End If
        End If
    End Function
    Public Function getInfoIncomeDetailPayment(ByVal Order_ID As String) As DataTable
        Dim sql As String = "select i.s_Order_ID,o.s_NumberID, o.dt_DayMonth ,p.m_Total,o.s_ID "
        sql += " from Pr_NumberIncome p left join LS_Income o on p.s_IncomeID=o.s_ID"
        sql += " left join V_FullOrder i on p.s_NumberID=i.s_ID"
        ' Empty, "0" and "-1" are treated as no order. The query then uses where 1=0, which
        ' returns an empty table that still has the same columns.
        If Order_ID <> "" AndAlso Order_ID <> "0" AndAlso Order_ID <> "-1" Then
            sql += " where p.s_NumberID=@Order_ID"
        Else
            sql += " where 1=0"
        End If
        Return getTableSQL(sql, New SqlParameter("@Order_ID", Order_ID))
    End Function
    ''' <summary>
    ''' Returns the first column of the first row that sp_GetIndexOrder gives for the date, or ""
    ''' when there is no row.
    ''' </summary>
    Function getIndexTable(ByVal dayMonth As Date) As String
        Dim dt As DataTable = getTableSQL("Exec sp_GetIndexOrder @dayMonth", New SqlParameter("@dayMonth", dayMonth))
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            Return CStr(dt.Rows(0)(0))
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Reads the order's dt_OrderDate from V_FullOrder and passes it to getIndexTable, so the
    ''' result is the table suffix for the period of that order.
    ''' </summary>
    Public Function getIndexOrder(ByVal s_Order_ID As String) As String
        Dim strSQL As String = "Select TOP 1 dt_OrderDate from [V_FullOrder] where [s_ID]=@s_Order_ID"


        Dim dt As DataTable = Me.getTableSQL(strSQL, New SqlParameter("@s_Order_ID", s_Order_ID))
        If dt.Rows.Count > 0 Then
            Return getIndexTable(CDate(dt.Rows(0)("dt_OrderDate")))
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Lay danh sach don hang de upload len HQ
    ''' </summary>
    ''' <param name="nCase">0: Tat ca, 1: Chua upload, 2: Theo ID</param>
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ID As String = "") As DataSet
        Dim strSQL As String = ""
        ' Each case sends two SELECTs in one batch, so the DataSet holds the order headers first
        ' and their details second.
        Select Case nCase
            Case 0
                strSQL = "Select * from V_Fullorder"
                strSQL += " Select dt.* from V_FullorderDetails dt"
            Case 1
                strSQL = "Select * from V_Fullorder where isnull(i_ItemID,'')=''"
                ' "Not uploaded" means i_ItemID is null or empty. Details are filtered by joining
                ' to headers that meet the same condition.
                strSQL += " Select dt.* from V_FullorderDetails dt,V_Fullorder ls where dt.s_OrderID=ls.s_ID and isnull(i_ItemID,'')=''"
            Case 2
                strSQL = "Select * from V_Fullorder where s_ID=@ID"
                strSQL += " Select dt.* from V_FullorderDetails dt where dt.s_OrderID=@ID"
        End Select
        Return getDatasetSQL(strSQL, New SqlParameter("@ID", ID))
    End Function
    Public Function GetlistNonUpload(ByVal nCase As Integer) As DataTable
        Dim strSQL As String = ""
        ' A constant false isSelect bit column is added in front of every order column.
        strSQL = "Select cast(0 as bit) as isSelect, * from V_Fullorder where isnull(i_ItemID,'')=''"
        Return getTableSQL(strSQL)
    End Function
    Public Function UpdateIsSendHQ(ByVal ID As String, ByVal sTable As String) As Boolean
        ' Setting i_ItemID to 'x' removes the order from the i_ItemID-empty filters used by
        ' GetlistUpload case 1 and GetlistNonUpload. d3 records the server time.
        Dim strSQL As String = "Update [" + sTable + "] set i_ItemID='x',d3=getdate() where s_ID=@ID"
        Return execSQL(strSQL, New SqlParameter("@ID", ID))
    End Function

    Private Function getSQLInsert(ByVal m As MLS_Order, ByVal sOrder As String) As String
        Dim strSQL As String = ""
        Dim strColumn As String = ""
        Dim strValue As String = ""
        strSQL = " Insert into [" & sOrder & "]"
        strColumn = "v4,v5,NationID,s_Col2,Machinhanh,MaThe,Diem,b2,b3,[s_ID], [s_Order_ID],[s_IDFromHQ], [s_Char], [dt_OrderDate], [s_EmployeeID]"
        If m.s_ObjectID <> "" Then
            strColumn += ",[s_ObjectID]"
        End If
        If m.i_TermID <> "" Then
            strColumn += ",[i_TermID]"
        End If
        strColumn += ",[s_DeliverableAddresss], [s_PayabbleAddress], [s_ContactID]"
        strColumn += ",[m_Ordertotal], [s_Note], [f_VAT], [m_VAT], [f_Discount], [m_OrderTotalDiscount], [f_Per]"
        strColumn += ",[m_Per], [s_Word], [s_GroupProduct], [s_FullOrderDate], [s_SymbolInvoice], [s_Invoice]"
        strColumn += ",[m_Exchange], [s_PurchaseID], [s_Quote_ID], [b_isDiscount], [b_isDiscountProduct]"
        strColumn += ",[s_Creator], [dt_Create], [f_Commission],[m_Commission],[b_isDept], [b_isCash]"
        strColumn += ", [b_isCashAll], [b_isCashPart], [b_isCashPrepay], [m_Cash],[s_Col1],[b1]"
        strColumn += ",[Cash], [Transfer], [Bank_ID], [ScandCard], [CardNumber], [s_Col5], [s3], [v3]"
        strColumn += ",[ObjectName], [Address], [s1], [s2], [MST], [Company],s_Col4,v2,s_Col3"
        strValue = "@TotalProduct,@Num,@Store_ID,@s_Col2,@Machinhanh,@MaThe,@Diem,0,@IsFromDeposit,@s_ID, @s_Order_ID, @s_IDFromHQ, @s_Char, @dt_OrderDate, @s_EmployeeID"
        If m.s_ObjectID <> "" Then
            strValue += ",@s_ObjectID"
        End If
        If m.i_TermID <> "" Then
            strValue += ",@i_TermID"
        End If
        strValue += ",@s_DeliverableAddresss, @s_PayabbleAddress, @s_ContactID"
        strValue += ",@m_Ordertotal, @s_Note, @f_VAT, @m_VAT, @f_Discount, @m_OrderTotalDiscount, @f_Per"
        ' s_FullOrderDate takes the server time from GETDATE() rather than from a parameter;
        ' dt_Create does the same further on.
        strValue += ",@m_Per, @s_Word, @s_GroupProduct, GETDATE(), @s_SymbolInvoice, @s_Invoice"
        strValue += ",@m_Exchange, @s_PurchaseID, @s_Quote_ID, @b_isDiscount, @b_isDiscountProduct"
        strValue += ",@s_Creator, GETDATE(), @f_Commission,@m_Commission,@b_isDept, @b_isCash"
        strValue += ",@b_isCashAll, @b_isCashPart, @b_isCashPrepay, @m_Cash, @Counter_ID, @AfterDelivery"
        strValue += ",@Cash,@Transfer,@Bank_ID,@ScandCard,@CardNumber,@CardType,@GiftID,@m_ValueGift"
        strValue += ",@ObjectName, @Address, @Phone, @ShiftID, @TaxNo, @Company,@CurrPayment,@CashPay,@CurrTransfer"
        If m.i_ItemID <> "" Then
            strColumn += ",[i_ItemID]"
            strValue += ",@i_ItemID"
        End If
        ' v1 is filled from @m_MoneyBack, the same column that UpdateMoneyBack later overwrites.
        strColumn += ",[v1],ObjIDVAT "
        strValue += ",@m_MoneyBack,@ObjIDVAT"
        strSQL &= "(" & strColumn & ")values(" & strValue & ")" & vbCrLf
        Return strSQL
    End Function
    ''' <summary>
    ''' A shorter header insert that uses the same alignment rule as getSQLInsert, with s_ObjectID
    ''' as its only optional column.
    ''' </summary>
    Private Function getSQLInsertTemp(ByVal m As MLS_Order, ByVal sOrder As String) As String
        Dim strSQL As String = ""
        Dim strColumn As String = ""
        Dim strValue As String = ""
        strSQL = " Insert into [" & sOrder & "]"
        strColumn = "[s_ID], [s_Order_ID], [dt_OrderDate], [s_EmployeeID]"
        If m.s_ObjectID <> "" Then
            strColumn += ",[s_ObjectID]"
        End If
        strColumn += ",[m_Ordertotal], [s_Note], [f_VAT], [m_VAT], [m_OrderTotalDiscount], [f_Per]"
        strColumn += ",[m_Per], [s_Word], [s_GroupProduct], [s_FullOrderDate],[s_Creator], [dt_Create]"

        strValue = "@s_ID, @s_Order_ID, @dt_OrderDate, @s_EmployeeID"
        If m.s_ObjectID <> "" Then
            strValue += ",@s_ObjectID"
        End If
        strValue += ",@m_Ordertotal, @s_Note, @f_VAT, @m_VAT, @m_OrderTotalDiscount, @f_Per"
        strValue += ",@m_Per, @s_Word, @s_GroupProduct, GETDATE(), @s_Creator, GETDATE()"

        strSQL &= "(" & strColumn & ")values(" & strValue & ")" & vbCrLf
        Return strSQL
    End Function
    
    Public Function UpdateExchangeCurr(ByVal Curr As String, ByVal Exchange As Double) As Boolean
        Dim sqlQuery As String = ""
        ' Overwrites the stored exchange rate of the currency whose i_ID matches Curr.
        sqlQuery = "Update Ls_Currency set m_Exchange=@Ext where i_ID=@Curr"
        Return execSQL(sqlQuery, New SqlParameter("@Ext", Exchange), New SqlParameter("@Curr", Curr))
    End Function
    ''' <summary>
    ''' Returns 1 when the currency is not found, so multiplying an amount by the result leaves it
    ''' unchanged. A row whose m_Exchange is null gives 0 because of isnull.
    ''' </summary>
    Public Function getExchangeCurr(ByVal Curr As String) As Double
        Dim strSQL As String = "Select isnull(m_Exchange,0) as m_Exchange from Ls_Currency where i_ID=@Curr"
        Dim dt As DataTable = getTableSQL(strSQL, New SqlParameter("@Curr", Curr))
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            Return CDbl(dt.Rows(0)("m_Exchange"))
        Else
            Return 1
        End If
    End Function
    ''' <summary>
    ''' Finds the table suffix from the order date and returns False without updating anything when
    ''' there is none. Otherwise it writes Money into v1 of the Ls_Orders_ table for that suffix.
    ''' </summary>
    Public Function UpdateMoneyBack(ByVal dt_OrderDate As Date, ByVal s_ID As String, ByVal Money As Double) As Boolean
        Dim strSQLUpdate As String = ""
        Dim strIndexName As String = getIndexTable(dt_OrderDate)
        If strIndexName = "" Then
            Return False
        End If
        Dim sOrder As String = "Ls_Orders_" & strIndexName
        strSQLUpdate = "Update " & sOrder.ToString & " set [v1]=@Money where s_ID=@s_ID"
        Return execSQL(strSQLUpdate, New SqlParameter("@s_ID", s_ID), New SqlParameter("@Money", Money))
    End Function
End Class
