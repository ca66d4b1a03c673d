' Builds a one-day sales and cash-fund summary for a given date and stores it as rows in the
' rptFund table keyed by CPUID. The summary can be narrowed to one object, an object group and an
' employee. It first runs one SQL batch that deletes earlier rows for that CPUID and returns nine
' result sets, which are read by position, so the order of the SELECT statements must stay as it
' is. It then writes summary lines with STT 1 to 8, one line per income method, one line per
' payment method and a closing cash line with STT 10. Finally it reads back every row for that
' CPUID, ordered by STT and i_Type, and returns them.
Imports TorbeVia.DAL
Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL
#Region "Doanh thu"
    ''' <summary>
    ''' CPUID scopes the delete and tags every inserted row, so a second call with the same CPUID
    ''' replaces the first call's rows. ObjectID, ObjectGroup and EmpID use "" or "-1" to mean no
    ''' filter. When b_EmpLogin is True, the employee is matched through the user who created the
    ''' record (ls_User.s_Employee_ID); when False, through the record's own employee column.
    ''' m_SysCur goes to s_Currency, and Nothing is stored as an empty string.
    ''' </summary>
    Public Function rptBaoCaoDoanhThuTheoNgay_xemsau(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, ByVal EmpID As String, ByVal dtDate As DateTime, ByVal b_EmpLogin As Boolean, ByVal m_SysCur As String) As DataTable
        Dim SQLQuery As String = "", strWhere As String = ""
        Dim strJoin As String = ""
        ' Datediff(day, ..., @dt_OrderDate)=0 keeps rows dated on the same calendar day as dtDate,
        ' whatever the time of day. strWhere is shared by the order-based result sets: tables 0,
        ' 1, 2 and 5.
        strWhere = " and Datediff(day,v.dt_OrderDate,@dt_OrderDate)=0"
        Dim blnObjGroup As Integer
        Dim blnObjectID As Integer
        ' ObjectID takes precedence. When a specific object is given, blnObjGroup stays 0, so this
        ' query and every later section skip the group condition.
        If ObjectID = "" OrElse ObjectID = "-1" Then
            blnObjectID = 0
        Else
            blnObjectID = 1
        End If
        If blnObjectID <> 0 Then
            strWhere = strWhere + " and v.s_ObjectID=@ObjectID"
        Else
            If ObjectGroup = "" OrElse ObjectGroup = "-1" Then
                blnObjGroup = 0
            Else
                blnObjGroup = 1
            End If
            If blnObjGroup <> 0 Then
                strWhere = strWhere + " and ob.s_ObjectGroup_ID=@ObjectGroup"
            End If
        End If
        Dim blnEmployeeID As Integer
        If EmpID = "" OrElse EmpID = "-1" Then
            blnEmployeeID = 0
        Else
            blnEmployeeID = 1
        End If
        If blnEmployeeID <> 0 Then
            If b_EmpLogin Then
                strWhere &= " and us.s_Employee_ID=@s_EmployeeID"
            Else
                strWhere &= " and v.s_EmployeeID=@s_EmployeeID"

            End If
        End If
        ' strJoin adds alias us to the order queries only when b_EmpLogin is True, which is
        ' exactly when the employee condition above refers to us. The two must stay in step.
        If b_EmpLogin Then
            strJoin = " left join ls_User us on v.s_Creator=us.s_UID"
        End If
        ' The DELETE returns no result set, so the first SELECT below becomes ds.Tables(0) and
        ' every later SELECT is numbered after it.
        SQLQuery = " Delete from rptFund where ID=@CPUID"
        SQLQuery &= vbCrLf
        ' Table 0 holds the latest order of the day, sorted by date and then by i_IDSort.
        SQLQuery &= " select top 1 v.s_Order_ID from v_FullOrder v left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        SQLQuery &= strJoin + " where 1=1 " + strWhere + " Order by v.dt_OrderDate desc,v.i_IDSort desc"
        'Tong doanh thu
        SQLQuery &= " select count(*) as num,isnull(sum(v.m_Ordertotal),0) as Total,isnull(sum(v.m_Cash+v.Cash),0) as Cash,isnull(sum(m_Per),0) as Per"
        ' Table 1 holds the number of orders, their total, the summed cash columns and m_Per.
        ' isnull turns an empty day into 0 rather than NULL.
        SQLQuery &= " from v_FullOrder v left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        SQLQuery &= strJoin + " where 1=1 " + strWhere
        'Giam gia
        SQLQuery &= " select isnull(sum(dt.f_Quantity*dt.m_Price),0) as TotalNoDis,"
        ' Table 2 computes the discount per detail line. It is the absolute m_Discount per unit
        ' when that is non-zero, otherwise f_Discount percent of the price. For example, quantity
        ' 2, price 50 and f_Discount 10 give 2*(10*50)/100 = 10.
        SQLQuery &= " isnull(sum(case when isnull(dt.m_Discount,0)<>0 then dt.f_Quantity*dt.m_Discount else dt.f_Quantity*(dt.f_Discount*dt.m_Price)/100 end),0) as Dis"
        SQLQuery &= " from v_FullOrder v left join v_FullOrderDetails dt on v.s_ID=dt.s_OrderID"
        SQLQuery &= " left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        SQLQuery &= strJoin + " where 1=1 " + strWhere

        'Tra hang
        SQLQuery &= " select isnull(sum(ls.m_ImportTotal),0) as Total "
        ' Table 3 holds the day's returned-goods total, excluding rows flagged b_IsDebt. It
        ' repeats the object and employee filters by hand because its columns have other names
        ' (s_Object_ID, dt_ImportDate, s_UserCreate).
        SQLQuery &= " from ls_ImportReturns ls left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        If b_EmpLogin Then
            SQLQuery &= " left join ls_User us on ls.s_UserCreate=us.s_UID"
        End If
        SQLQuery &= " Where isnull(ls.b_IsDebt,0)=0 AND Datediff(day,ls.dt_ImportDate,@dt_OrderDate)=0"
        If blnObjectID <> 0 Then
            SQLQuery &= " and ls.s_Object_ID=@ObjectID"
        Else
            If blnObjGroup <> 0 Then
                SQLQuery &= " and ob.s_ObjectGroup_ID=@ObjectGroup"
            End If
        End If
        If blnEmployeeID <> 0 Then
            If b_EmpLogin Then
                SQLQuery &= " and us.s_Employee_ID=@s_EmployeeID"
            Else
                SQLQuery &= " and ls.s_EmployeeID=@s_EmployeeID"

            End If
        End If
        'select SO		
        SQLQuery &= " Select iType,NameBank,SUM(m_Total) as Toatl"
        ' Table 4 holds the day's income receipts grouped by payment method. The column alias is
        ' spelled Toatl, and the reading loop uses that same spelling.
        SQLQuery &= " From"
        SQLQuery &= " ("
        ' Cash receipts get a fixed label and iType 0. Other receipts take the card type name,
        ' falling back to the bank name, with iType 1, so grouping and ordering put the cash line
        ' first.
        SQLQuery &= " Select NameBank=Case when ls.b_isCash=1 then N'Tiền mặt' Else isnull(c.s_Name,b.s_Name) END"
        SQLQuery &= " ,iType=Case when ls.b_isCash=1 then Cast(0 as int) Else Cast(1 as int) END"
        SQLQuery &= " ,ls.m_Total"
        SQLQuery &= " from LS_Income ls"
        SQLQuery &= " Left JOIN ls_Banks b ON ls.s_Bank_ID=b.s_ID"
        SQLQuery &= " Left JOIN ls_TypeCard c ON ls.s_CardType=c.s_ID"
        SQLQuery &= " left join ls_User us on ls.s_Creator=us.s_UID"
        SQLQuery &= " left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        SQLQuery &= " where datediff(day,ls.dt_daymonth,@dt_OrderDate)=0"
        If blnEmployeeID <> 0 Then
            If b_EmpLogin Then
                SQLQuery &= " and us.s_Employee_ID=@s_EmployeeID"
            Else
                SQLQuery &= " and ls.s_EmployeeID=@s_EmployeeID"

            End If
        End If
        If blnObjectID <> 0 Then
            ' Receipts with no matching object (ob.s_ID null) are kept even when an object or
            ' group filter is set.
            SQLQuery &= " and (ob.s_ID is null OR ls.s_Object_ID=@ObjectID)"
        Else
            If blnObjGroup <> 0 Then
                SQLQuery &= " and (ob.s_ID is null OR  ob.s_ObjectGroup_ID=@ObjectGroup)"
            End If
        End If
        SQLQuery &= " ) as kq"
        SQLQuery &= " Group by iType,NameBank"
        SQLQuery &= " Order by iType,NameBank"

        'Cong no cuoi ngay
        SQLQuery &= " Select sum(v.m_OrderTotal -isnull(ct.Total,0)) as Debt from V_FullOrder v"
        ' Table 5 computes remaining debt per order as the order total minus the receipts linked
        ' to it through pr_NumberIncome. For example, an order of 1000 with 400 received that day
        ' adds 600. The inner join drops orders without a matching object.
        SQLQuery &= " inner join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        SQLQuery &= " left join (Select pr.s_NumberID,sum(pr.m_Total) as Total "
        ' Only receipts dated on the report day are subtracted, so payments made on other days do
        ' not reduce the debt shown.
        SQLQuery &= " from ls_Income c join pr_NumberIncome pr on c.s_ID=pr.s_IncomeID"
        SQLQuery &= " where Datediff(day,dt_Daymonth,@dt_OrderDate)=0"
        SQLQuery &= " group by pr.s_NumberID) as ct On v.s_ID=ct.s_NumberID "
        SQLQuery &= strJoin + " where 1=1 " + strWhere
        'hết cong no
        'Chi cong no + chi khac
        SQLQuery &= " select isnull(SUM(t),0)as t,isnull(SUM(TM),0)as tt from("
        ' Table 6 sums the day's debt payments ("Chi công nợ") and other payments ("Chi khác")
        ' separately, then adds them through UNION ALL. t is the full amount and TM the part with
        ' no bank, meaning paid in cash.
        SQLQuery &= " SELECT isnull(SUM(m_Total),0)as t"
        SQLQuery &= " ,TM=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')='' then m_Total Else 0 END),0)"
        SQLQuery &= " FROM ls_outcome ls"
        SQLQuery &= " left join ls_User us on ls.s_Creator=us.s_UID"
        SQLQuery &= " left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        SQLQuery &= "  WHERE Datediff(day,dt_DayMonth,@dt_OrderDate)=0 and ls.s_PaymentReason =N'Chi công nợ'"
        If blnEmployeeID <> 0 Then
            If b_EmpLogin Then
                SQLQuery &= " and us.s_Employee_ID=@s_EmployeeID"
            Else
                SQLQuery &= " and ls.s_EmployeeID=@s_EmployeeID"

            End If
        End If
        If blnObjectID <> 0 Then
            SQLQuery &= " and ls.s_Object_ID=@ObjectID"
        Else
            If blnObjGroup <> 0 Then
                SQLQuery &= " and ob.s_ObjectGroup_ID=@ObjectGroup"
            End If
        End If
        SQLQuery &= " Union all"
        SQLQuery &= " SELECT isnull(SUM(m_Total),0)as t"
        SQLQuery &= " ,TM=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')='' then m_Total Else 0 END),0)"
        SQLQuery &= " FROM ls_outcome ls"
        SQLQuery &= " left join ls_User us on ls.s_Creator=us.s_UID"
        ' This branch has no Ls_Objects join, so the object and group filters never restrict other
        ' payments; only the employee filter applies.
        SQLQuery &= "  WHERE Datediff(day,dt_DayMonth,@dt_OrderDate)=0 and ls.s_PaymentReason =N'Chi khác'"
        If blnEmployeeID <> 0 Then
            If b_EmpLogin Then
                SQLQuery &= " and us.s_Employee_ID=@s_EmployeeID"
            Else
                SQLQuery &= " and ls.s_EmployeeID=@s_EmployeeID"

            End If
        End If
        SQLQuery &= " )as tb"
        'thu cong no
        SQLQuery &= " select isnull(SUM(t),0) as t,TT=isnull(SUM(TM),0),CaThe=isnull(SUM(CaThe),0),ChuyenKhoan=isnull(SUM(ChuyenKhoan),0)"
        SQLQuery &= " from("
        ' Table 7 splits debt receipts and other receipts into cash (no bank), card (bank and card
        ' type set) and transfer (bank set, no card type). A row with a bank therefore lands in
        ' exactly one of card or transfer.
        SQLQuery &= " SELECT isnull(SUM(m_Total),0)as t"
        SQLQuery &= "    ,TM=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')='' then m_Total Else 0 END),0)"
        SQLQuery &= "    ,CaThe=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')<>'' and isnull(ls.s_CardType,'')<>'' then m_Total Else 0 END),0)"
        SQLQuery &= "    ,ChuyenKhoan=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')<>'' and isnull(ls.s_CardType,'')='' then m_Total Else 0 END),0)"
        SQLQuery &= " FROM ls_Income ls"
        SQLQuery &= " left join ls_User us on ls.s_Creator=us.s_UID"
        SQLQuery &= " left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        SQLQuery &= "  WHERE Datediff(day,dt_DayMonth,@dt_OrderDate)=0 and ls.s_PaymentReason =N'Thu công nợ'"
        If blnEmployeeID <> 0 Then
            If b_EmpLogin Then
                SQLQuery &= " and us.s_Employee_ID=@s_EmployeeID"
            Else
                SQLQuery &= " and ls.s_EmployeeID=@s_EmployeeID"

            End If
        End If
        If blnObjectID <> 0 Then
            SQLQuery &= " and ls.s_Object_ID=@ObjectID"
        Else
            If blnObjGroup <> 0 Then
                SQLQuery &= " and ob.s_ObjectGroup_ID=@ObjectGroup"
            End If
        End If
        SQLQuery &= " Union all"
        SQLQuery &= " SELECT isnull(SUM(m_Total),0)as t"
        SQLQuery &= "    ,TM=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')='' then m_Total Else 0 END),0)"
        SQLQuery &= "    ,CaThe=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')<>'' and isnull(ls.s_CardType,'')<>'' then m_Total Else 0 END),0)"
        SQLQuery &= "    ,ChuyenKhoan=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')<>'' and isnull(ls.s_CardType,'')='' then m_Total Else 0 END),0)"
        SQLQuery &= " FROM ls_Income ls"
        SQLQuery &= " left join ls_User us on ls.s_Creator=us.s_UID"
        ' Like the payments query, this other-receipts branch has no object or group filter.
        SQLQuery &= "  WHERE Datediff(day,dt_DayMonth,@dt_OrderDate)=0 and ls.s_PaymentReason =N'Thu khác'"
        If blnEmployeeID <> 0 Then
            If b_EmpLogin Then
                SQLQuery &= " and us.s_Employee_ID=@s_EmployeeID"
            Else
                SQLQuery &= " and ls.s_EmployeeID=@s_EmployeeID"

            End If
        End If
        SQLQuery &= " )as tb"
        'Chi tiet quy
        SQLQuery &= " Select iType,NameBank,SUM(m_Total) as Toatl"
        ' Table 8 mirrors table 4 on the payment side, grouping LS_Outcome by method with the same
        ' cash-first labelling and the same allowance for rows without an object.
        SQLQuery &= " From"
        SQLQuery &= " ("
        SQLQuery &= " Select NameBank=Case when ls.b_isCash=1 then N'Tiền mặt' Else isnull(c.s_Name,b.s_Name) END"
        SQLQuery &= " ,iType=Case when ls.b_isCash=1 then Cast(0 as int) Else Cast(1 as int) END"
        SQLQuery &= " ,ls.m_Total"
        SQLQuery &= " from LS_Outcome ls"
        SQLQuery &= " Left JOIN ls_Banks b ON ls.s_Bank_ID=b.s_ID"
        SQLQuery &= " Left JOIN ls_TypeCard c ON ls.s_CardType=c.s_ID"
        SQLQuery &= " left join ls_User us on ls.s_Creator=us.s_UID"
        SQLQuery &= " left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        SQLQuery &= " where datediff(day,ls.dt_daymonth,@dt_OrderDate)=0"
        If blnEmployeeID <> 0 Then
            If b_EmpLogin Then
                SQLQuery &= " and us.s_Employee_ID=@s_EmployeeID"
            Else
                SQLQuery &= " and ls.s_EmployeeID=@s_EmployeeID"

            End If
        End If
        If blnObjectID <> 0 Then
            SQLQuery &= " and (ob.s_ID is null OR ls.s_Object_ID=@ObjectID)"
        Else
            If blnObjGroup <> 0 Then
                SQLQuery &= " and (ob.s_ID is null OR  ob.s_ObjectGroup_ID=@ObjectGroup)"
            End If
        End If
        SQLQuery &= " ) as kq"
        SQLQuery &= " Group by iType,NameBank"
        SQLQuery &= " Order by iType,NameBank"

        ' Six slots are allocated so the detail inserts can reuse the array with a sixth parameter
        ' for @Cur. For the batch, the last slot is Nothing.
        Dim params(5) As SqlClient.SqlParameter
        params(0) = New SqlClient.SqlParameter("@ObjectGroup", ObjectGroup)
        params(1) = New SqlClient.SqlParameter("@ObjectID", ObjectID)
        params(2) = New SqlClient.SqlParameter("@s_EmployeeID", EmpID)
        params(3) = New SqlClient.SqlParameter("@dt_OrderDate", dtDate)
        params(4) = New SqlClient.SqlParameter("@CPUID", CPUID)
        params(5) = Nothing
        Dim ds As DataSet = getDatasetSQL(SQLQuery, params)
        If Not ds Is Nothing Then

            Dim strFirstNumber As String = ""
            ' Each table's row count is checked before reading row 0, so a table with no rows
            ' leaves its local values at their defaults.
            If ds.Tables(0).Rows.Count > 0 Then
                strFirstNumber = IsNull(ds.Tables(0).Rows(0).Item("s_Order_ID"), "")
            End If
            Dim TotalIncome As Double = 0, numOrder As Integer = 0 'Tổng thu tiền-- tiền bán hàng
            Dim Per As Double = 0
            If ds.Tables(1).Rows.Count > 0 Then
                TotalIncome = IsNull(ds.Tables(1).Rows(0).Item("Total"), 0)
                numOrder = IsNull(ds.Tables(1).Rows(0).Item("num"), 0)
                Per = IsNull(ds.Tables(1).Rows(0).Item("Per"), 0)
            End If

            Dim TotalNoDis As Double = 0, TotalDis As Double = 0 'giam gia
            If ds.Tables(2).Rows.Count > 0 Then
                TotalNoDis = IsNull(ds.Tables(2).Rows(0).Item("TotalNoDis"), 0)
                TotalDis = IsNull(ds.Tables(2).Rows(0).Item("Dis"), 0)
            End If
            Dim TotalImport As Double = 0 'Tra hang
            If ds.Tables(3).Rows.Count > 0 Then
                ' Sales revenue is reported net of returns. A Total of 1000 with returns of 150
                ' gives TotalIncome 850, while TotalImport keeps the 150 for its own line.
                TotalIncome = TotalIncome - CDbl(IsNull(ds.Tables(3).Rows(0).Item("Total"), 0))
                TotalImport = IsNull(ds.Tables(3).Rows(0).Item("Total"), 0)
            End If
            Dim TotalDebt As Double = 0 ' tong cong no
            If ds.Tables(5).Rows.Count > 0 Then
                TotalDebt = IsNull(ds.Tables(5).Rows(0).Item(0), 0)
            End If

            Dim TotalCash As Double = 0, m_TotalThe As Double = 0, m_TotalCK As Double = 0, TotalOut As Double = 0
            If ds.Tables(6).Rows.Count > 0 Then
                TotalOut = IsNull(ds.Tables(6).Rows(0).Item("t"), 0)
                ' TotalCash starts as the negative of cash paid out; the cash taken in from table
                ' 7 is then added. For example, 200 paid and 500 received in cash give 300.
                TotalCash = -CDbl(IsNull(ds.Tables(6).Rows(0).Item("tt"), 0))
            End If
            'thu
            Dim TotalIn As Double = 0
            If ds.Tables(7).Rows.Count > 0 Then
                TotalIn = IsNull(ds.Tables(7).Rows(0).Item("t"), 0)
                TotalCash += CDbl(IsNull(ds.Tables(7).Rows(0).Item("tt"), 0))
                m_TotalThe = IsNull(ds.Tables(7).Rows(0).Item("CaThe"), 0)
                m_TotalCK = IsNull(ds.Tables(7).Rows(0).Item("ChuyenKhoan"), 0)
            End If
            ' Numbers are concatenated into the SQL text. InvariantCulture forces a dot as the
            ' decimal separator, so the statement parses the same under any regional setting.
            SQLQuery = "insert into rptFund(ID,STT,NumberID,Note,Income) values (@CPUID,1,'',N'Tổng số phiếu xuất'," & numOrder.ToString & ")"
            SQLQuery &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@CPUID,2,'',N'Tổng doanh thu bán hàng'," & TotalIncome.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
            SQLQuery &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@CPUID,3,'',N'Tổng tiền trả hàng'," & TotalImport.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
            SQLQuery &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@CPUID,4,'',N'Tổng tiền công nợ còn lại'," & TotalDebt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
            SQLQuery &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@CPUID,5,'',N'Tổng tiền thu'," & TotalIn.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
            SQLQuery &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@CPUID,6,'',N'Tiền mặt'," & TotalCash.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
            SQLQuery &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@CPUID,7,'',N'Chuyển khoản'," & m_TotalCK.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
            SQLQuery &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@CPUID,8,'',N'Cà thẻ'," & m_TotalThe.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
            ' Detail rows are written only after the batch of eight summary rows succeeds.
            If execSQL(SQLQuery, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@CPUID", CPUID), New SqlClient.SqlParameter("@Cur", If(m_SysCur, ""))}) Then
                'chi tiet thu
                Dim IndexRow As Integer = 1
                Dim tblData As DataTable = ds.Tables(4)
                Dim sumNum As Double = 0, total As Double = 0
                Dim num As Double = 0
                If tblData.Rows.Count > 0 Then
                    ' The value list maps @STT to i_Type, @ID to ID and the literal 7 to STT.
                    ' Every income detail line therefore carries STT 7, with its running IndexRow
                    ' in i_Type.
                    SQLQuery = "insert into rptFund(i_Type,ID,STT,NumberID,s_MethodName,Income,s_Currency) values(@STT,@ID,7,@NumberID,@Note,@Income,@Cur)"
                    For Each dr As DataRow In tblData.Rows
                        num = IsNull(dr("Toatl"), 0)
                        ' Only cash lines (iType 0) feed total, while sumNum accumulates every
                        ' line. For example, cash 700 and a bank line of 300 give total 700 and
                        ' sumNum 1000.
                        If dr("iType") = 0 Then
                            total += num
                        End If
                        params(0) = New SqlClient.SqlParameter("@ID", CPUID)
                        params(1) = New SqlClient.SqlParameter("@NumberID", "")
                        params(2) = New SqlClient.SqlParameter("@Note", dr("NameBank").ToString)
                        params(3) = New SqlClient.SqlParameter("@Income", num)
                        params(4) = New SqlClient.SqlParameter("@STT", IndexRow)
                        params(5) = New SqlClient.SqlParameter("@Cur", If(m_SysCur, ""))
                        ' Returning Nothing here leaves the rows already inserted for this CPUID
                        ' in rptFund. The next call with the same CPUID removes them with its
                        ' DELETE.
                        If Not execSQL(SQLQuery, params) Then
                            Return Nothing
                        End If
                        sumNum += num
                        IndexRow += 1
                    Next
                End If
                ' IndexRow restarts at 1, so payment details are numbered on their own. They go
                ' under STT 9 with the same column mapping.
                tblData = ds.Tables(8)
                IndexRow = 1
                If tblData.Rows.Count > 0 Then
                    SQLQuery = "insert into rptFund(i_Type,ID,STT,NumberID,s_MethodName,Income,s_Currency) values(@STT,@ID,9,@NumberID,@Note,@Income,@Cur)"
                    For Each dr As DataRow In tblData.Rows
                        num = IsNull(dr("Toatl"), 0)
                        ' Cash paid out is subtracted. With 700 cash in and 120 cash out, total
                        ' becomes 580, the amount written as the closing cash line.
                        If dr("iType") = 0 Then
                            total -= num
                        End If
                        params(0) = New SqlClient.SqlParameter("@ID", CPUID)
                        params(1) = New SqlClient.SqlParameter("@NumberID", "")
                        params(2) = New SqlClient.SqlParameter("@Note", dr("NameBank").ToString)
                        params(3) = New SqlClient.SqlParameter("@Income", num)
                        params(4) = New SqlClient.SqlParameter("@STT", IndexRow)
                        params(5) = New SqlClient.SqlParameter("@Cur", If(m_SysCur, ""))
                        If Not execSQL(SQLQuery, params) Then
                            Return Nothing
                        End If
                        IndexRow += 1
                    Next
                End If
                ' STT 10 sorts after both detail groups (STT 7 and 9).
                SQLQuery = "insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@CPUID,10,'',N'Tổng tiền mặt phải nộp'," & total.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
                If Not execSQL(SQLQuery, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@CPUID", CPUID), New SqlClient.SqlParameter("@Cur", If(m_SysCur, ""))}) Then
                    Return Nothing
                End If
                ' Ordering by STT and then i_Type places each group's detail lines in insert order
                ' under their STT.
                SQLQuery = "select * from rptFund where ID=@CPUID Order by STT,i_Type"
                Return getTableSQL(SQLQuery, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@CPUID", CPUID)})
            End If
        End If
        ' Reached when the dataset is Nothing or the summary-row insert reports failure.
        Return Nothing
    End Function

#End Region

End Class
