' Builds a one-day sales and cash report for a caller key (CPUID). It clears that key's rows in
' rptFund, then runs one batched query of nine SELECTs over orders, order details, returns, income
' vouchers and outcome vouchers. It then writes summary rows and per-payment-method rows back into
' rptFund and reads them out in STT order. The object, group and employee filters are appended
' separately to each sub-query, so a change to the filter rules has to be repeated in every block.
' A private helper drops three scratch tables named after a given ID.
Imports System.Data.SqlClient
Imports TorbeVia.DAL

Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL

#Region "bao cao ke toan theo ngay"
    ''' <summary>
    ''' Returns the rebuilt rptFund rows for CPUID and dtDate, or Nothing as soon as a delete, the
    ''' batch query or any insert fails. ObjectID, ObjectGroup and EmpID count as "no filter" when
    ''' empty or "-1". b_EmpLogin decides whether the employee filter matches the employee of the
    ''' user who created a record or the employee stored on the record. m_SysCur is stored as the
    ''' currency of the money rows.
    ''' </summary>
    Public Function rptBaoCaoDoanhThuTheoNgay(ByVal CPUID As String, ByVal ObjectGroup As String, _
                                              ByVal ObjectID As String, _
                                              ByVal EmpID As String, ByVal dtDate As Date, _
                                              ByVal b_EmpLogin As Boolean, ByVal m_SysCur As String) As DataTable
        Dim ds As DataSet
        Dim prs() As SqlParameter

        Dim StrSQL As String = ""
        Dim strWhl As String = ""
        Dim str As String = ""

        Dim nSObject As Integer
        Dim TotalCurr As Double
        Dim TotalDis As Double
        Dim NumF As Integer
        Dim NumDeb As Double = 0
        Dim lastNumber As String
        Dim Total As Double
        Dim Per As Double
        Dim TotalNoDis As Double
        Dim TotalReturn As Double
        Dim eachuser As DataRow
        Dim TotalInCome As Double
        Dim eachbank As DataRow
        Dim TotalIn As Double
        Dim TotalOC As Double
        Dim outcome As Double

        ' DATEDIFF by day equals 0 when the record falls on the same calendar date as
        ' @dt_OrderDate, whatever its time of day.
        strWhl = " and Datediff(day,v.dt_OrderDate,@dt_OrderDate)=0"
        ' A specific object takes precedence over the group, so the group filter is added only
        ' when ObjectID is empty or "-1".
        If ObjectID <> "" AndAlso ObjectID <> "-1" Then
            nSObject = 1
        Else
            nSObject = 0
        End If

        If nSObject = 1 Then
            strWhl += " and v.s_ObjectID=@ObjectID"
        ElseIf ObjectGroup <> "" AndAlso ObjectGroup <> "-1" Then
            strWhl += " and ob.s_ObjectGroup_ID=@ObjectGroup"
        End If

        'Nhóm nhân viên
        If EmpID <> "" AndAlso EmpID <> "-1" Then
            ' With b_EmpLogin the employee is found through ls_User from the order's creator,
            ' which needs the join held in str. Otherwise the order's own s_EmployeeID is
            ' compared.
            If b_EmpLogin = True Then
                strWhl += " and us.s_Employee_ID=@s_EmployeeID"
            Else
                strWhl += " and v.s_EmployeeID=@s_EmployeeID"
            End If
        End If

        ' str is non-empty only when b_EmpLogin is set, so the us alias exists in the order
        ' queries exactly when the employee clause refers to it.
        If b_EmpLogin = True Then
            str = " left join ls_User us on v.s_Creator=us.s_UID"
        End If

        ' Removes this caller's earlier rows so that rerunning the report for the same CPUID does
        ' not duplicate lines. A failed delete aborts with Nothing.
        StrSQL = "Delete from rptFund where ID=@ID"
        If execSQL(StrSQL, New SqlParameter("@ID", CPUID.ToString)) = False Then
            Return Nothing
        End If

        '0 So luong phieu, Tien
        'Last number
        StrSQL = "select top 1 v.s_Order_ID from v_FullOrder v" & _
                                   " left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        ' Result table 0 holds the ID of the latest matching order of the day, ordered by date and
        ' then by i_IDSort descending; it becomes the "last voucher" row.
        StrSQL += str
        StrSQL += " where 1=1 " & strWhl & _
                                   " Order by v.dt_OrderDate desc,v.i_IDSort desc"

        'So luong, Tien
        StrSQL += " select count(*) as num,isnull(sum(v.m_Ordertotal),0) as Total,isnull(sum(v.m_Cash+v.Cash),0) as Cash,isnull(sum(m_Per),0) as Per" & _
                        " from v_FullOrder v" & _
                        " left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        ' Result table 1 holds the order count, the sum of order totals and the sum of m_Per.
        ' isnull yields zeros when no order matches.
        StrSQL += str
        StrSQL += " where 1=1 " & strWhl


        'tong tien chua giam gia
        StrSQL += " select isnull(sum(dt.f_Quantity*dt.m_Price),0) as TotalNoDis," & _
                    " Dis=isnull(SUM(dt.f_Quantity*dt.m_Price-dt.f_Quantity*(dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)),0)" & _
                    " from v_FullOrder v" & _
              " join v_FullOrderDetails dt on v.s_ID=dt.s_OrderID" & _
              " left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        ' Result table 2 holds the gross line value and the line discount over order details. For
        ' example, quantity 2, price 100, m_Discount 10, f_Discount 10 and f_Discount2 0 give a
        ' gross of 200, a net of 2×90×0.9×1=162 and a discount of 38.
        StrSQL += str
        StrSQL += " where 1=1 " & strWhl


        'So tien tra lai
        StrSQL += " select isnull(sum(ls.m_ImportTotal),0) as Total " & _
                    " from ls_ImportReturns ls" & _
                    " left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        ' Result table 3 totals the same-day returns whose b_IsDebt is null or 0. The ls_User join
        ' is added only when the employee clause may refer to us.
        If b_EmpLogin = True Then
            StrSQL += " left join ls_User us on ls.s_UserCreate=us.s_UID"
        End If
        StrSQL += " Where isnull(ls.b_IsDebt,0)=0"
        StrSQL += " AND Datediff(day,ls.dt_ImportDate,@dt_OrderDate)=0"

        'Doi tuong
        If ObjectID <> "" AndAlso ObjectID <> "-1" Then
            ' Returns are filtered on their own object column, with the same precedence of object
            ' over group.
            StrSQL += " and ls.s_Object_ID=@ObjectID"
        ElseIf ObjectGroup <> "" AndAlso ObjectGroup <> "-1" Then
            StrSQL += " and ob.s_ObjectGroup_ID=@ObjectGroup"
        End If

        'Nhóm nhân viên
        If EmpID <> "" AndAlso EmpID <> "-1" Then
            If b_EmpLogin = True Then
                StrSQL += " and us.s_Employee_ID=@s_EmployeeID"
            Else
                StrSQL += " and ls.s_EmployeeID=@s_EmployeeID"
            End If
        End If

        'get Income from order
        StrSQL += " Select iType,NameBank,SUM(m_Total) as Toatl"
        StrSQL += " From"
        StrSQL += " ("
        ' Result table 4 groups the day's income vouchers by payment method. Cash rows
        ' (b_isCash=1) get iType 0 and a fixed label. Other rows get iType 1 and the card-type
        ' name, or the bank name when there is no card type.
        StrSQL += " Select NameBank=Case when ls.b_isCash=1 then N'Tiền mặt' Else isnull(c.s_Name,b.s_Name) END"
        StrSQL += " ,iType=Case when ls.b_isCash=1 then Cast(0 as int) Else Cast(1 as int) END"
        StrSQL += " ,ls.m_Total"
        StrSQL += " from LS_Income ls"
        StrSQL += " Left JOIN ls_Banks b ON ls.s_Bank_ID=b.s_ID"
        StrSQL += " Left JOIN ls_TypeCard c ON ls.s_CardType=c.s_ID"
        ' ls_User and Ls_Objects are joined here whatever the filters, so the employee and object
        ' clauses can always use us and ob.
        StrSQL += " left join ls_User us on ls.s_Creator=us.s_UID"
        StrSQL += " left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        StrSQL += " where datediff(day,ls.dt_daymonth,@dt_OrderDate)=0"
        StrSQL += " AND ls.i_PaymentDebt<>1"

        'Nhóm nhân viên
        If EmpID <> "" AndAlso EmpID <> "-1" Then
            If b_EmpLogin = True Then
                StrSQL += " and us.s_Employee_ID=@s_EmployeeID"
            Else
                StrSQL += " and ls.s_EmployeeID=@s_EmployeeID"
            End If
        End If

        'Doi tuong
        If ObjectID <> "" AndAlso ObjectID <> "-1" Then
            ' The "ob.s_ID is null" branch keeps vouchers with no matching object, so income not
            ' tied to an object still counts when an object or group is chosen.
            StrSQL += " and (ob.s_ID is null OR ls.s_Object_ID=@ObjectID)"
        ElseIf ObjectGroup <> "" AndAlso ObjectGroup <> "-1" Then
            StrSQL += " and (ob.s_ID is null OR  ob.s_ObjectGroup_ID=@ObjectGroup)"
        End If

        StrSQL += " ) as kq"
        ' Ordering by iType lists cash first and then the bank and card names. The insert loop
        ' numbers the rows in this order.
        StrSQL += " Group by iType,NameBank"
        StrSQL += " Order by iType,NameBank"

        'Tien no cuoi ngay-no dau ngay,so theo he thong tra
        StrSQL += " Select sum(v.m_OrderTotal -isnull(ct.Total,0)) as Debt from V_FullOrder v"
        StrSQL += " join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        StrSQL += " left join (Select pr.s_NumberID,sum(pr.m_Total) as Total "
        StrSQL += " from ls_Income c join pr_NumberIncome pr on c.s_ID=pr.s_IncomeID"
        StrSQL += " group by pr.s_NumberID) as ct On v.s_ID=ct.s_NumberID "
        StrSQL += str
        StrSQL += " where 1=1 " & strWhl

        'Get Expend in db
        StrSQL += " select isnull(SUM(t),0)as t,isnull(SUM(TM),0)as tt from("
        StrSQL += " SELECT isnull(SUM(m_Total),0)as t"
        StrSQL += " ,TM=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')='' then m_Total Else 0 END),0)"
        StrSQL += " FROM ls_outcome ls"
        StrSQL += " left join ls_User us on ls.s_Creator=us.s_UID"
        StrSQL += " left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        StrSQL += "  WHERE Datediff(day,dt_DayMonth,@dt_OrderDate)=0 and ls.s_PaymentReason =N'Chi công nợ'"
        StrSQL += " AND ls.i_PaymentDebt<>1"

        'Nhóm nhân viên
        If EmpID <> "" AndAlso EmpID <> "-1" Then
            If b_EmpLogin = True Then
                StrSQL += " and us.s_Employee_ID=@s_EmployeeID"
            Else
                StrSQL += " and ls.s_EmployeeID=@s_EmployeeID"
            End If
        End If

        'Doi tuong
        If ObjectID <> "" AndAlso ObjectID <> "-1" Then
            ' Here vouchers are matched on their own object column, so, unlike tables 4 and 8,
            ' vouchers without an object drop out when a filter is set.
            StrSQL += " and ls.s_Object_ID=@ObjectID"
        ElseIf ObjectGroup <> "" AndAlso ObjectGroup <> "-1" Then
            StrSQL += " and ob.s_ObjectGroup_ID=@ObjectGroup"
        End If

        StrSQL += " Union all"
        StrSQL += " SELECT isnull(SUM(m_Total),0)as t"
        StrSQL += " ,TM=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')='' then m_Total Else 0 END),0)"
        StrSQL += " FROM ls_outcome ls"
        StrSQL += " left join ls_User us on ls.s_Creator=us.s_UID"
        ' This branch gets no object or group clause, only the employee clause, so vouchers with
        ' this reason count for any object.
        StrSQL += "  WHERE Datediff(day,dt_DayMonth,@dt_OrderDate)=0 and ls.s_PaymentReason =N'Chi khác'"
        StrSQL += " AND ls.i_PaymentDebt<>1"

        'Nhóm nhân viên
        If EmpID <> "" AndAlso EmpID <> "-1" Then
            If b_EmpLogin = True Then
                StrSQL += " and us.s_Employee_ID=@s_EmployeeID"
            Else
                StrSQL += " and ls.s_EmployeeID=@s_EmployeeID"
            End If
        End If
        StrSQL += " )as tb"

        'GET Income in debt
        StrSQL += " select isnull(SUM(t),0) as t,TT=isnull(SUM(TM),0) from("
        StrSQL += " SELECT isnull(SUM(m_Total),0)as t"
        StrSQL += " ,TM=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')='' then m_Total Else 0 END),0)"
        StrSQL += " FROM ls_Income ls"
        StrSQL += " left join ls_User us on ls.s_Creator=us.s_UID"
        StrSQL += " left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        StrSQL += "  WHERE Datediff(day,dt_DayMonth,@dt_OrderDate)=0 and ls.s_PaymentReason =N'Thu công nợ'"
        StrSQL += " AND ls.i_PaymentDebt<>1"

        'Nhóm nhân viên
        If EmpID <> "" AndAlso EmpID <> "-1" Then
            If b_EmpLogin = True Then
                StrSQL += " and us.s_Employee_ID=@s_EmployeeID"
            Else
                StrSQL += " and ls.s_EmployeeID=@s_EmployeeID"
            End If
        End If

        'Doi tuong
        If ObjectID <> "" AndAlso ObjectID <> "-1" Then
            StrSQL += " and ls.s_Object_ID=@ObjectID"
        ElseIf ObjectGroup <> "" AndAlso ObjectGroup <> "-1" Then
            StrSQL += " and ob.s_ObjectGroup_ID=@ObjectGroup"
        End If

        StrSQL += " Union all"
        StrSQL += " SELECT isnull(SUM(m_Total),0)as t"
        StrSQL += " ,TM=isnull(SUM(Case when isnull(ls.s_Bank_ID,'')='' then m_Total Else 0 END),0)"
        StrSQL += " FROM ls_Income ls"
        StrSQL += " left join ls_User us on ls.s_Creator=us.s_UID"
        StrSQL += "  WHERE Datediff(day,dt_DayMonth,@dt_OrderDate)=0 and ls.s_PaymentReason =N'Thu khác'"
        StrSQL += " AND ls.i_PaymentDebt<>1"

        'Nhóm nhân viên
        If EmpID <> "" AndAlso EmpID <> "-1" Then
            If b_EmpLogin = True Then
                StrSQL += " and us.s_Employee_ID=@s_EmployeeID"
            Else
                StrSQL += " and ls.s_EmployeeID=@s_EmployeeID"
            End If
        End If
        StrSQL += " )as tb"

        'get Outcome
        StrSQL += " Select iType,NameBank,SUM(m_Total) as Toatl"
        StrSQL += " From"
        StrSQL += " ("
        ' Result table 8 groups the day's outcome vouchers by payment method, with the same
        ' cash/bank labelling and nullable-object rule as table 4.
        StrSQL += " Select NameBank=Case when ls.b_isCash=1 then N'Tiền mặt' Else isnull(c.s_Name,b.s_Name) END"
        StrSQL += " ,iType=Case when ls.b_isCash=1 then Cast(0 as int) Else Cast(1 as int) END"
        StrSQL += " ,ls.m_Total"
        StrSQL += " from LS_Outcome ls"
        StrSQL += " Left JOIN ls_Banks b ON ls.s_Bank_ID=b.s_ID"
        StrSQL += " Left JOIN ls_TypeCard c ON ls.s_CardType=c.s_ID"
        StrSQL += " left join ls_User us on ls.s_Creator=us.s_UID"
        StrSQL += " left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        StrSQL += " where datediff(day,ls.dt_daymonth,@dt_OrderDate)=0"
        StrSQL += " AND ls.i_PaymentDebt<>1"

        'Nhóm nhân viên
        If EmpID <> "" AndAlso EmpID <> "-1" Then
            If b_EmpLogin = True Then
                StrSQL += " and us.s_Employee_ID=@s_EmployeeID"
            Else
                StrSQL += " and ls.s_EmployeeID=@s_EmployeeID"
            End If
        End If

        'Doi tuong
        If ObjectID <> "" AndAlso ObjectID <> "-1" Then
            StrSQL += " and (ob.s_ID is null OR ls.s_Object_ID=@ObjectID)"
        ElseIf ObjectGroup <> "" AndAlso ObjectGroup <> "-1" Then
            StrSQL += " and (ob.s_ID is null OR  ob.s_ObjectGroup_ID=@ObjectGroup)"
        End If

        StrSQL += " ) as kq"
        StrSQL += " Group by iType,NameBank"
        StrSQL += " Order by iType,NameBank"

        ' All four filter parameters are passed even when the batch does not reference them. Slot
        ' 4 is left Nothing.
        ReDim prs(4)
        prs(0) = New SqlParameter("@ObjectGroup", ObjectGroup)
        prs(1) = New SqlParameter("@ObjectID", ObjectID)
        prs(2) = New SqlParameter("@s_EmployeeID", EmpID)
        prs(3) = New SqlParameter("@dt_OrderDate", dtDate)
        prs(4) = Nothing

        'fill data
        ds = getDatasetSQL(StrSQL, prs)

        ' When the batch fails, ds is Nothing and control falls through to Return Nothing.
        If ds IsNot Nothing Then

            lastNumber = ""
            ' Tables are read by position in the order of the SELECTs above, so adding or removing
            ' a SELECT shifts every later index.
            If ds.Tables(0).Rows.Count > 0 Then
                lastNumber = IsNull(ds.Tables(0).Rows(0)("s_Order_ID"), "")
            End If

            Total = 0
            NumF = 0
            Per = 0
            If ds.Tables(1).Rows.Count > 0 Then
                Total = IsNull(ds.Tables(1).Rows(0)("Total"), 0)
                NumF = IsNull(ds.Tables(1).Rows(0)("num"), 0)
                Per = IsNull(ds.Tables(1).Rows(0)("Per"), 0)
            End If

            TotalNoDis = 0 : TotalDis = 0
            If ds.Tables(2).Rows.Count > 0 Then
                TotalNoDis = IsNull(ds.Tables(2).Rows(0)("TotalNoDis"), 0)
                TotalDis = IsNull(ds.Tables(2).Rows(0)("Dis"), 0)
            End If

            TotalReturn = 0
            If ds.Tables(3).Rows.Count > 0 Then
                ' Total becomes net sales, order totals minus returns. For example, 1000 of orders
                ' and 150 of returns give Total 850 and TotalReturn 150.
                Total = Total - IsNull(ds.Tables(3).Rows(0)("Total"), 0)
                TotalReturn = IsNull(ds.Tables(3).Rows(0)("Total"), 0)
            End If

            NumDeb = 0
            If ds.Tables(5).Rows.Count > 0 Then
                ' Item(0) is the Debt column. SUM over no rows gives NULL, so the fallback of 0
                ' applies.
                NumDeb = IsNull(ds.Tables(5).Rows(0).Item(0), 0)
            End If

            TotalOC = 0 : TotalIn = 0
            If ds.Tables(6).Rows.Count > 0 Then
                ' TotalIn takes the outcome total from table 6 and is written as row 9, while
                ' TotalInCome from table 7 becomes row 7.
                TotalIn = IsNull(ds.Tables(6).Rows(0)("t"), 0)
                TotalOC = -IsNull(ds.Tables(6).Rows(0)("tt"), 0)
            End If
            TotalInCome = 0
            If ds.Tables(7).Rows.Count > 0 Then
                TotalInCome = IsNull(ds.Tables(7).Rows(0)("t"), 0)
                TotalOC = TotalOC + IsNull(ds.Tables(7).Rows(0)("tt"), 0)
            End If

            ' The fixed summary rows STT 1 to 9 go in as one batch. Row 1 stores the order count
            ' in Income, and row 2 stores the last order ID in NumberID with an Income of 0.
            StrSQL = "insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,1,'',N'Tổng số phiếu',@NumF)"
            StrSQL += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,2,@LastNumber,N'Số phiếu cuối',0)"
            StrSQL += " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,3,'',N'Tổng tiền bán hàng',@TotalNoDis,@Currency)"
            StrSQL += " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,4,'',N'Tổng giảm giá',@Dis,@Currency)"
            StrSQL += " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,5,'',N'Tổng tiền trả hàng',@TotalReturn,@Currency)"
            StrSQL += " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,6,'',N'Tổng tiền',@Total,@Currency)"
            StrSQL += " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,7,'',N'Tổng thu',@TotalInCome,@Currency)"
            StrSQL += " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,8,'',N'Tổng công nợ',@NumDeb,@Currency)"
            StrSQL += " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,9,'',N'Tổng chi',@TotalIn,@Currency)"

            ' @Dis adds the m_Per sum to the line-level discount, so row 4 covers both.
            If execSQL(StrSQL, New SqlParameter("@ID", CPUID.ToString), _
                               New SqlParameter("@NumF", NumF), _
                               New SqlParameter("@LastNumber", If(lastNumber, "")), _
                               New SqlParameter("@TotalNoDis", TotalNoDis), _
                               New SqlParameter("@Dis", Per + TotalDis), _
                               New SqlParameter("@TotalReturn", TotalReturn), _
                               New SqlParameter("@Total", Total), _
                               New SqlParameter("@TotalInCome", TotalInCome), _
                               New SqlParameter("@NumDeb", NumDeb), _
                               New SqlParameter("@TotalIn", TotalIn), _
                               New SqlParameter("@Currency", If(m_SysCur, ""))) = False Then
                Return Nothing
            End If

            Dim num As Integer = 1
            Dim dt As DataTable
            Dim income As Double
            Dim totalDeb As Double
            Dim totalBank As Double
            ' prs is resized to six slots, and every slot is overwritten for each row, so no
            ' parameter carries over between rows.
            ReDim prs(5)
            'income
            dt = ds.Tables(4)
            totalBank = 0 : totalDeb = 0
            If dt.Rows.Count > 0 Then
                ' Each method row is stored with STT 7 so it sits under the income total. The
                ' running num goes into i_Type and orders these rows among themselves.
                StrSQL = "insert into rptFund(i_Type,ID,STT,NumberID,s_MethodName,Income,s_Currency) values(@STT,@ID,7,@NumberID,@Note,@Income,@Currency)"

                For Each eachbank In dt.Rows
                    income = IsNull(eachbank("Toatl"), 0)
                    ' Only cash rows (iType 0) feed totalDeb, the cash to be handed in. Bank and
                    ' card amounts are listed but not added.
                    If eachbank("iType") = 0 Then
                        totalDeb += income
                    End If
                    prs(0) = New SqlParameter("@ID", CPUID)
                    prs(1) = New SqlParameter("@NumberID", "")
                    prs(2) = New SqlParameter("@Note", eachbank("NameBank").ToString)
                    prs(3) = New SqlParameter("@Income", income)
                    prs(4) = New SqlParameter("@STT", num)
                    prs(5) = New SqlParameter("@Currency", If(m_SysCur, ""))
                    If execSQL(StrSQL, prs) = False Then
                        Return Nothing
                    Else
                        totalBank += income
                        num += 1
                    End If
                Next
            End If

            'OC
            dt = ds.Tables(8)
            ' num restarts at 1, so the outcome method rows under STT 9 are numbered independently
            ' of the income rows.
            num = 1
            If dt.Rows.Count > 0 Then
                StrSQL = "insert into rptFund(i_Type,ID,STT,NumberID,s_MethodName,Income,s_Currency) values(@STT,@ID,9,@NumberID,@Note,@Income,@Currency)"
                For Each eachuser In dt.Rows
                    outcome = IsNull(eachuser("Toatl"), 0)
                    If eachuser("iType") = 0 Then
                        ' Cash outcome is subtracted, so totalDeb ends as cash in minus cash out.
                        ' For example, cash income of 500 and cash outcome of 120 give 380 for row
                        ' 10.
                        totalDeb -= outcome
                    End If
                    prs(0) = New SqlParameter("@ID", CPUID)
                    prs(1) = New SqlParameter("@NumberID", "")
                    prs(2) = New SqlParameter("@Note", eachuser("NameBank").ToString)
                    prs(3) = New SqlParameter("@Income", outcome)
                    prs(4) = New SqlParameter("@STT", num)
                    prs(5) = New SqlParameter("@Currency", If(m_SysCur, ""))
                    If execSQL(StrSQL, prs) = False Then
                        Return Nothing
                    Else
                        num += 1
                    End If
                Next

            End If

            ' Row 10 carries the cash balance built from tables 4 and 8 in the two loops.
            StrSQL = "insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,10,'',N'Tổng tiền mặt phải nộp',@TotalDeb,@Currency)"
            If execSQL(StrSQL, New SqlParameter("@ID", CPUID.ToString), _
                               New SqlParameter("@TotalDeb", totalDeb), _
                               New SqlParameter("@Currency", If(m_SysCur, ""))) = False Then
                Return Nothing
            End If

            ' Sorting by STT and then i_Type returns the summary rows in order, with the method
            ' rows grouped under STT 7 and 9 in their numbered order.
            StrSQL = "select * from rptFund where ID=@ID Order by STT,i_Type"
            Return getTableSQL(StrSQL, New SqlParameter("@ID", CPUID.ToString))
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Drops the tables Ls_Orders_, Pr_NumberIncome_ and LS_Income_ suffixed with ID when they
    ''' exist, and returns False at the first failed step. ID is concatenated into the SQL text, so
    ''' a non-Nothing ID with any character other than a letter, digit or underscore is refused
    ''' before any statement runs.
    ''' </summary>
    Private Function DropTmpData(ByVal ID As String) As Boolean
        Dim StrSQL As String = ""
        If ID IsNot Nothing AndAlso Not ID.All(Function(ch) Char.IsLetterOrDigit(ch) OrElse ch = "_"c) Then
            Return False
        End If

        ' Checking sysobjects for xtype 'U' limits the test to user tables, so an absent table is
        ' skipped and DROP is not attempted on it.
        StrSQL = "if Exists(Select top 1 1 from sysobjects where xtype='U' and name ='Ls_Orders_" & ID & "')"
        StrSQL += " DROP TABLE Ls_Orders_" & ID
        If execSQL(StrSQL) = False Then
            Return False
        End If

        StrSQL = "if Exists(Select top 1 1 from sysobjects where xtype='U' and name ='Pr_NumberIncome_" & ID & "')"
        StrSQL += " DROP TABLE Pr_NumberIncome_" & ID
        If execSQL(StrSQL) = False Then
            Return False
        End If

        StrSQL = "if Exists(Select top 1 1 from sysobjects where xtype='U' and name ='LS_Income_" & ID & "')"
        StrSQL += " DROP TABLE LS_Income_" & ID
        If execSQL(StrSQL) = False Then
            Return False
        End If

        Return True
    End Function

#End Region

End Class
