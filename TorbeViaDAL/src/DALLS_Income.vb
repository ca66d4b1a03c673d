' Data access for income receipts. A receipt's header lives in LS_Income, its per-currency payment
' rows in PR_IncomePaymentType, and its allocations against outstanding documents in
' PR_NumberIncome. Saving runs through UPDATEDB, all on one M_Connection transaction: it checks
' the currency split, deletes any previous version through DELETEDB, inserts the header, adjusts
' customer balances in Ls_Objects, then inserts child rows through UPDATE_PaymentType and
' UPDATE_Number. DELETEDB applies the opposite balance adjustments, so an edit is a reversal
' followed by a fresh posting. Repair rebuilds mismatched receipts by deleting them and
' reallocating their totals, oldest first, across the documents returned by getListOrder. The
' other methods are lookups for screens, often with a placeholder row inserted at the top.
Imports TorbeVia.Model
Imports TorbeVia.Ulti

''' <summary>
''' Builds on DALSQL's query helpers (getTableSQL, getDatasetSQL, execSQL, CreateTransaction,
''' getNewID); callers here treat a Nothing result from those helpers as a failed query.
''' </summary>
Public Class DALLS_Income
    Inherits DALSQL

    ''' <summary>
    ''' Looks up receipt Order_ID and sums its customer's V_DebtSale balance ([331] minus [Pay331])
    ''' dated strictly before the receipt's dt_DayMonth. That sum is returned, and conlai receives
    ''' it minus the receipt's m_Total. Example: a prior balance of 5,000 and a receipt total of
    ''' 1,200 return 5,000 and set conlai to 3,800. A missing receipt or a blank object gives 0 and
    ''' leaves conlai untouched; if the second query fails, conlai keeps the raw receipt total.
    ''' </summary>
    Public Function nophieucu(ByVal Order_ID As String, ByRef conlai As Double) As Double
        Dim Dt_polong As Date
        Dim sql As String = ""
        sql = "Select ls.dt_DayMonth,ls.s_Object_ID,ls.m_Total from LS_Income ls"
        sql &= " where ls.s_ID=@ID"
        Dim dt As DataSet = getDatasetSQL(sql, New SqlClient.SqlParameter() _
        {New SqlClient.SqlParameter("@ID", Order_ID)})
        If (dt Is Nothing OrElse dt.Tables(0).Rows.Count = 0) Then Return 0
        Dim tb As DataTable = dt.Tables(0)
        Dt_polong = CDate(tb.Rows(0)("dt_DayMonth"))
        Dim D_ID As String = tb.Rows(0)("s_Object_ID").ToString
        If D_ID = "" Then Return 0
        conlai = CDbl(tb.Rows(0)("m_Total"))
        ' ISNULL around SUM makes the query yield one row holding 0 when the customer has no
        ' earlier rows, so Rows(0) below exists whenever the table itself does.
        sql = "Select isnull(sum([331]-[Pay331]),0) as T from V_DebtSale where Object_ID=@ObjID AND DayMonth<@d"
        tb = getTableSQL(sql, New SqlClient.SqlParameter() _
        {New SqlClient.SqlParameter("@d", Dt_polong),
        New SqlClient.SqlParameter("@ObjID", D_ID)})
        If tb Is Nothing Then Return 0
        Dim polong As Double = CDbl(tb.Rows(0)("T"))
        conlai = polong - conlai
        Return polong
    End Function
    ''' <summary>
    ''' Sets or clears the IsDuyet flag on one receipt and returns execSQL's result; it takes no
    ''' M_Connection, so it cannot join a caller's transaction.
    ''' </summary>
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        Return Me.execSQL("Update Ls_Income set IsDuyet=@trangthai where s_ID=@ID", _
                                       New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@trangthai", trangthai), _
                                                                     New SqlClient.SqlParameter("@ID", ID)})
    End Function
    ''' <summary>
    ''' Delegates to DALLS_Order for the suffix that selects the dated Ls_Orders_ table for a date;
    ''' UpdateOrder appends it to the table name.
    ''' </summary>
    Private Function getIndexTable(ByVal dayMonth As Date) As String
        Dim B_Ls As New DALLS_Order
        Return B_Ls.getIndexTable(dayMonth)
    End Function


    ''' <summary>
    ''' Marks a receipt as sent or unsent through b_IsSend, the flag that getListUpload type 1
    ''' filters on.
    ''' </summary>
    Public Function UpdateStateUpload(ByVal ID As String, ByVal State As Boolean) As Boolean
        Dim sql As String = "Update Ls_Income set b_IsSend=@State where s_ID=@ID"
        Return execSQL(sql, New SqlClient.SqlParameter() _
        {New SqlClient.SqlParameter("ID", ID), New SqlClient.SqlParameter("State", State)})
    End Function

    ''' <summary>
    ''' Builds one batch of three SELECT statements, so the DataSet holds three result sets, renamed
    ''' Number (receipt headers), PaymentType and NumberIncome. A non-empty ID restricts all three
    ''' to that receipt, with no ordering. Otherwise Type 0 returns every receipt in date order plus
    ''' all child rows. Type 1 returns only receipts whose b_IsSend is NULL or 0, plus the child
    ''' rows joined to those receipts.
    ''' </summary>
    Public Function getListUpload(ByVal ID As String, ByVal Type As Integer) As DataSet
        Dim sql As String = ""
        sql &= " Select * from Ls_Income ls"
        If ID <> "" Then
            sql &= " where s_ID=@ID"
            sql &= " Select * from PR_IncomePaymentType where s_Income_ID=@ID"
            sql &= " Select * from PR_NumberIncome where s_IncomeID=@ID"
        Else
            Select Case Type
                Case 0
                    sql &= " Order by ls.dt_DayMonth asc"
                    sql &= " Select pr.* from PR_IncomePaymentType pr"
                    sql &= " Select pr.* from PR_NumberIncome pr"
                Case 1
                    sql &= " where Isnull(b_IsSend,0)=0 Order by ls.dt_DayMonth asc"
                    sql &= " Select pr.* from PR_IncomePaymentType pr,Ls_Income ls where pr.s_Income_ID=ls.s_ID AND Isnull(ls.b_IsSend,0)=0"
                    sql &= " Select pr.* from PR_NumberIncome pr,Ls_Income ls where pr.s_IncomeID=ls.s_ID AND Isnull(ls.b_IsSend,0)=0"
            End Select

        End If
        ' @ID is supplied on every path, whether or not the built text refers to it.
        Dim tbl As DataSet = getDatasetSQL(sql, New SqlClient.SqlParameter() _
               {New SqlClient.SqlParameter("ID", ID)})
        If Not tbl Is Nothing Then
            tbl.Tables(0).TableName = "Number"
            tbl.Tables(1).TableName = "PaymentType"
            tbl.Tables(2).TableName = "NumberIncome"
        End If
        Return tbl
    End Function


    ''' <summary>
    ''' Rebuilds inconsistent records: import returns whose payments do not add up, and debt
    ''' receipts whose allocations do not match their totals or point at over-allocated documents.
    ''' Affected rows are deleted and import returns are saved again with blank IDs. Each receipt is
    ''' then re-created oldest first with a fresh first-in-first-out allocation, and Curr_ID becomes
    ''' its single payment currency. Every delete and save runs in its own transaction, so a False
    ''' return part way leaves the earlier steps in place.
    ''' </summary>
    Public Function Repair(ByVal Curr_ID As String) As Boolean
        Dim sql As String
        Try
            sql = ""
            ' Selects import returns not marked b_IsDebt whose m_ImportTotal differs from the sum
            ' of their Pr_OrderImportReturnPay rows; the LEFT JOIN with ISNULL counts a return
            ' with no payments as paid 0.
            sql = "Select ls.*"
            sql &= " from Ls_ImportReturns ls"
            sql &= " Left JOIN"
            sql &= " ("
            sql &= " Select OrderImportID,sum(m_Pay) as T from Pr_OrderImportReturnPay"
            sql &= " Group by OrderImportID"
            sql &= " ) as pr ON ls.s_ID=pr.OrderImportID"
            sql &= " where ls.b_IsDebt=0"
            sql &= " AND ls.m_ImportTotal<>isnull(pr.T,0)"
            Dim tbladd As DataTable = getTableSQL(sql)
            If tbladd Is Nothing Then Return False
            ' Selects debt receipts (i_PaymentReason 0, i_PaymentDebt 0 or 1) whose m_Total +
            ' m_Discount - m_Diff differs from the amount allocated in PR_NumberIncome. Example:
            ' total 1,000, discount 50 and diff 0 against allocations of 900 qualifies, since
            ' 1,050 is not 900.
            sql = "Select "
            sql &= " ls.*"
            sql &= " from LS_Income ls"
            sql &= " Left JOIN ("
            sql &= " Select s_IncomeID,Sum(m_Total) as t"
            sql &= " from PR_NumberIncome"
            sql &= " Group by s_IncomeID"
            sql &= " ) as pr ON ls.s_ID=pr.s_INcomeID"
            sql &= " where ls.i_PaymentReason=0"
            sql &= " AND ls.i_PaymentDebt IN(0,1)"
            sql &= " AND ls.m_total+ls.m_Discount-ls.m_Diff<>isnull(pr.t,0)"
            sql &= " Order by ls.dt_DayMonth"
            Dim tblIncome As DataTable = getTableSQL(sql)
            If tblIncome Is Nothing Then Return False

            ' Selects receipts that allocate to any document whose remaining TotalNew in
            ' V_NumberIncomeNew has gone below zero.
            sql = "Select ic.* from ls_Income ic"
            sql &= " Where Exists"
            sql &= " (Select 1 from PR_NumberIncome pr "
            sql &= " JOIN V_NumberIncomeNew v On pr.s_NumberID=v.NumberID"
            sql &= " where v.TotalNew<0"
            sql &= " AND ic.s_ID=pr.s_IncomeID"
            sql &= " )"
            sql &= " Order by ic.dt_DayMonth"
            Dim tbl = getTableSQL(sql)
            If tbl Is Nothing Then Return False
            ' Merges the second set into the first, skipping receipts already listed so each s_ID
            ' is rebuilt only once. It then re-sorts by date, because imported rows were appended
            ' at the end.
            For Each dr As DataRow In tbl.Rows
                If tblIncome.Select("s_ID='" & dr("s_ID").ToString & "'").Length = 0 Then
                    tblIncome.ImportRow(dr)
                End If
            Next
            tblIncome.DefaultView.Sort = "dt_DayMonth"
            tblIncome = tblIncome.DefaultView.ToTable()

            ' Each import return is captured as a model with s_ID cleared before the row is
            ' deleted, so it can be written back after the receipts are gone.
            Dim B_import As New DALLS_ImportReturns
            Dim listIm As New List(Of MLS_ImportReturns)
            For Each drAdd As DataRow In tbladd.Rows
                Dim mImport As MLS_ImportReturns = B_import.setInfo(drAdd, True)
                mImport.s_ID = ""
                listIm.Add(mImport)
                If Not B_import.DELETEDB(drAdd("s_ID").ToString, Nothing) Then Return False
            Next
            ' Collects the distinct customers of the receipts being rebuilt, doubling single
            ' quotes for the filter text, while deleting each receipt. DELETEDB also reverses the
            ' receipt's effect on Ls_Objects and removes its allocations, which frees the
            ' documents' balances before they are read again below.
            Dim tbldoituongxoa As New DataTable
            tbldoituongxoa.Columns.Add("s_ID")
            For Each dr As DataRow In tblIncome.Rows
                If tbldoituongxoa.Select("s_ID='" & dr("s_Object_ID").ToString.Replace("'", "''") & "'").Length = 0 Then
                    tbldoituongxoa.Rows.Add(dr("s_Object_ID").ToString)
                End If
                If Not DELETEDB(dr("s_ID").ToString, Nothing) Then Return False
            Next
            For Each add As MLS_ImportReturns In listIm
                If Not B_import.UPDATEDB(add) Then Return False
            Next
            ' After the deletions, loads every collected customer's outstanding documents into one
            ' table whose TotalPay column acts as a running balance shared by all rebuilt
            ' receipts. It stays Nothing only when no receipts were found, and then the loop below
            ' does not run.
            Dim tableOrder As DataTable = Nothing
            For Each dr As DataRow In tbldoituongxoa.Rows
                If tableOrder Is Nothing Then
                    tableOrder = getListOrder("", dr("s_ID").ToString)
                Else
                    Dim tb As DataTable = getListOrder("", dr("s_ID").ToString)
                    For Each row As DataRow In tb.Rows
                        tableOrder.ImportRow(row)
                    Next
                End If
            Next
            ' Re-creates each receipt in date order as a new approved debt receipt of branch 1,
            ' keeping the other fields read from the old row.
            For Each dr As DataRow In tblIncome.Rows
                Dim minc As MLS_Income = setInfo(dr, False, Nothing)
                minc.i_PaymentReason = 0
                minc.s_PaymentReason = "Thu công nợ"
                minc.Machinhanh = 1
                minc.IsDuyet = True
                minc.s_ID = ""
                ' Allocates the receipt total to the customer's documents with TotalPay above
                ' zero, oldest daymonth first. Example: a total of 700 against documents owing 300
                ' and 500 assigns 300 to the first (300 < 700, so 400 is left) and 400 to the
                ' second (500 >= 400). The loop stops when the money or the documents run out.
                Dim tienthanhtoan As Double = CDbl(minc.m_Total)
                Dim rowDebtArr() As DataRow = tableOrder.Select("TotalPay>0 AND Object_ID='" & minc.s_Object_ID & "'", "daymonth asc")
                Dim i As Integer = 0, numDebt As Double = rowDebtArr.Length, tongthuphieu As Double = 0
                Dim listNumber As New List(Of MPR_NumberIncome)
                While tienthanhtoan > 0 And i < numDebt
                    Dim nbI As New MPR_NumberIncome
                    nbI.s_NumberID = IsNull(rowDebtArr(i)("NumberID"), "")
                    If rowDebtArr(i)("TotalPay") < tienthanhtoan Then
                        rowDebtArr(i)("PayMoney") = rowDebtArr(i)("TotalPay")
                        tienthanhtoan -= rowDebtArr(i)("TotalPay")
                    Else
                        rowDebtArr(i)("PayMoney") = tienthanhtoan
                        tienthanhtoan = 0
                    End If
                    ' Rounds the remaining amount to one decimal through the format string after
                    ' each step, so a leftover below 0.05 becomes 0 and ends the loop.
                    tienthanhtoan = CDbl(Format(tienthanhtoan, "#,##0.#"))
                    nbI.m_Total = CDec(rowDebtArr(i)("PayMoney"))
                    listNumber.Add(nbI)
                    tongthuphieu += rowDebtArr(i)("PayMoney")
                    i += 1
                End While
                ' Lowers each matched document's shared TotalPay by what this receipt took and
                ' clears PayMoney, so a later receipt from the same customer only sees what is
                ' still owed.
                For Each row As DataRow In rowDebtArr
                    row("TotalPay") -= row("PayMoney")
                    row("PayMoney") = 0
                Next
                minc.arrNumberIncome = listNumber
                ' Any part of total plus discount that found no document is stored as m_Diff.
                ' Example: total 700 and discount 0 with only 650 allocated gives m_Diff 50.
                If tongthuphieu < minc.m_Total + minc.m_Discount Then
                    minc.m_Diff = CDbl(Format(minc.m_Total + minc.m_Discount - tongthuphieu, "#,##0.##"))
                End If
                ' A single payment row equal to m_Total at exchange 1 makes UPDATEDB's
                ' currency-sum check match exactly.
                Dim pt As New MPR_IncomePaymentType
                pt.m_Total = minc.m_Total
                pt.i_Currency = Curr_ID
                pt.m_Exchange = 1
                minc.arrIncomePaymentType.Add(pt)
                If Not UPDATEDB(minc, Nothing) Then Return False
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Saves a receipt with all its child rows. With cnn Nothing it opens and owns a transaction,
    ''' committing only after every step succeeds; a passed-in connection is left for the caller to
    ''' commit. A blank s_ID means an insert under a new ID. Otherwise the stored version is first
    ''' removed through DELETEDB, which reverses its balance effect, and the receipt is inserted
    ''' again under the same s_ID. Returns False on any validation or SQL failure.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_Income, ByVal cnn As M_Connection) As Boolean
        Dim bResult As Boolean = False
        Dim bTran As Boolean = False
        If cnn Is Nothing Then
            cnn = Me.CreateTransaction
            If cnn Is Nothing Then Return False
            bTran = True ' tao Transaction thanh cong
        End If
        Try
            Dim isUpdate As Boolean, sql As String = ""
            Dim sqlInsert As String = "", sqlValues As String = ""
            'Kiem tra tong tien
            If m.arrIncomePaymentType Is Nothing Then
                WriteLog("arrIncomePaymentType is nothing")
                Return False
            End If
            ' The payment rows, converted at their exchange rates, must add up to m_Total within
            ' 1. Example: rows of 500 at rate 1 and 20 at rate 25 sum to 1,000, so a receipt total
            ' of 1,000.5 passes and 1,002 is rejected.
            Dim Ttung As Decimal = 0
            For Each item As MPR_IncomePaymentType In m.arrIncomePaymentType
                Ttung += (item.m_Total * item.m_Exchange)      'xet nhieu loai tien
            Next
            Dim T_hieu As Decimal = Math.Abs(m.m_Total - Ttung)       'xet nhieu loai tien
            If T_hieu > 1 Then
                WriteLog("Tổng số tiền theo đơn vị tiền tệ: " & Format(Ttung, "#,##0.##") & " không bằng tổng tiền của phiếu: " & Format(m.m_Total, "#,##0.##")) 'xet nhieu loai tien
                Return False
            End If
            isUpdate = True
            ' New receipts take the branch from ModFunction.m_Machinhanh; edits keep the branch
            ' stored on the old row, read before that row is deleted.
            Dim CNV As Integer = ModFunction.m_Machinhanh
            sql = ""
            If m.s_ID = "" Then
                ' Them
                isUpdate = False
                m.s_ID = Me.getNewID() ' Lay ID phieu
            Else
                Dim minc As MLS_Income = getInfo(m.s_ID, False, cnn)
                CNV = minc.Machinhanh
                If Not DELETEDB(m.s_ID, cnn) Then Return False
            End If
            ' Column and value lists are built in step. s_Object_ID, i_GroupItem_ID and i_Item_ID
            ' each add either their parameter or an explicit NULL, while s_Order_ID, s_Bank_ID,
            ' s_ConfirmConsignID, s_TransCurr and s_EmployeeID are left out entirely when blank.
            sqlInsert = "INSERT INTO [LS_Income]"
            sqlValues = " Total_ID,Machinhanh,IsDuyet,i_PaymentReason,s_CardType,s_CardNumber,f_PerCard,m_Diff,[s_ID], [s_NumberID], [dt_DayMonth], [m_Total], [m_Discount], [s_PaymentReason], "
            sqlValues &= "[i_PaymentDebt], [b_isCash], [s_Note], [s_Word], [s_Payer], [s_Creator], [s_Editor], "
            sqlValues &= "[dt_Create], [dt_Edit], [b_isCashFromOrder], [s_IDDebt], [m_PrepayNext] "
            sql &= " @Total_ID,@Machinhanh,@IsDuyet,@i_PaymentReason,@s_CardType,@s_CardNumber,@f_PerCard,@m_Diff,@s_ID, @s_NumberID, @dt_DayMonth, @m_Total, @m_Discount, @s_PaymentReason, "
            sql &= "@i_PaymentDebt, @b_isCash, @s_Note, @s_Word, @s_Payer,@s_Creator,  "
            ' On an edit, the caller's s_Editor and dt_Create are written and dt_Edit becomes the
            ' server time. On an insert, s_Editor and dt_Edit are NULL and dt_Create is the server
            ' time.
            If isUpdate Then
                'Sua
                sql &= " @s_Editor,@dt_Create, GETDATE(), "
            Else
                sql &= " NULL,GETDATE(), Null, "
            End If
            sql &= "   @b_isCashFromOrder, @s_IDDebt, @m_PrepayNext"

            If m.s_Object_ID <> "" Then
                sqlValues &= ", [s_Object_ID]"
                sql &= ", @s_Object_ID"
            Else
                sqlValues &= ", [s_Object_ID]"
                sql &= ", null"
            End If
            If m.s_Order_ID <> "" Then
                sqlValues &= ", [s_Order_ID]"
                sql &= ", @s_Order_ID"
            Else
            End If
            If m.i_GroupItem_ID <> "" Then
                sqlValues &= ",[i_GroupItem_ID]"
                sql &= ",@i_GroupItem_ID"
            Else
                sqlValues &= ",[i_GroupItem_ID]"
                sql &= ",null"
            End If
            If m.i_Item_ID <> "" Then
                sqlValues &= ",[i_Item_ID]"
                sql &= ",@i_Item_ID"
            Else
                sqlValues &= ",[i_Item_ID]"
                sql &= ",null"
            End If
            If m.s_Bank_ID <> "" Then
                sqlValues &= ",[s_Bank_ID]"
                sql &= ",@s_Bank_ID"
            Else
            End If

            If m.s_ConfirmConsignID <> "" Then
                sqlValues &= ",[s_ConfirmConsignID]"
                sql &= ",@s_ConfirmConsignID"
            Else
            End If
            If m.s_TransCurr <> "" Then
                sqlValues &= ",[s_TransCurr]"
                sql &= ",@s_TransCurr"
            Else
            End If
            If m.s_EmployeeID <> "" Then
                sqlValues &= ",[s_EmployeeID]"
                sql &= ",@s_EmployeeID"
            Else
            End If
            sql = sqlInsert & "(" & sqlValues & ") VALUES (" & sql & ")"

            ' T is the amount taken off m_PrepayCus in cases 0 and 1: total plus discount, minus
            ' difference, minus the m_PrepayNext part. Example: 1,000 + 50 - 20 - 30 = 1,000.
            Dim T As Double = CDbl(m.m_Total + m.m_Discount - m.m_Diff - m.m_PrepayNext)
            ' Only receipts with i_PaymentReason 0 move Ls_Objects balances, and DELETEDB mirrors
            ' each case with the opposite sign so a delete undoes a save. Case 0 lowers
            ' m_PrepayCus by T and raises Instock_Deposit_Income by m_PrepayNext. Case 1 lowers
            ' m_PrepayCus by T and Instock_Deposit_Income by m_Total. Case 2 raises
            ' Instock_Deposit_Income by m_Total. Case 3 lowers Instock_Deposit_Outcome by m_Total.
            If m.i_PaymentReason = 0 Then
                Select Case m.i_PaymentDebt
                    Case 0  'DaTra
                        sql &= " Update Ls_Objects set m_PrepayCus=isnull(m_PrepayCus,0)-@T where s_ID=@s_Object_ID"
                        If Not m.m_PrepayNext = 0 Then
                            sql &= " Update Ls_Objects set Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)+@m_PrepayNext where s_ID=@s_Object_ID"
                        End If
                    Case 1 'goidauthem
                        sql &= " Update Ls_Objects set m_PrepayCus=isnull(m_PrepayCus,0)-@T where s_ID=@s_Object_ID"
                        sql &= " Update Ls_Objects set Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)-@m_Total where s_ID=@s_Object_ID"
                    Case 2   'rutgoidauthem
                        sql &= " Update Ls_Objects set Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)+@m_Total where s_ID=@s_Object_ID"
                    Case 3   'nobaokhachle
                        sql &= " Update Ls_Objects set Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)-@m_Total where s_ID=@s_Object_ID"
                End Select
            End If
            ' The array always carries all 38 parameters, whichever optional columns the statement
            ' ended up including.
            Dim arrPara(37) As SqlClient.SqlParameter
            arrPara(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
            arrPara(1) = New SqlClient.SqlParameter("@s_NumberID", m.s_NumberID)
            arrPara(2) = New SqlClient.SqlParameter("@dt_DayMonth", m.dt_DayMonth)
            arrPara(3) = New SqlClient.SqlParameter("@s_Object_ID", m.s_Object_ID)
            arrPara(4) = New SqlClient.SqlParameter("@i_Item_ID", m.i_Item_ID)
            arrPara(5) = New SqlClient.SqlParameter("@m_Total", m.m_Total)
            arrPara(6) = New SqlClient.SqlParameter("@m_Discount", m.m_Discount)
            arrPara(7) = New SqlClient.SqlParameter("@s_PaymentReason", m.s_PaymentReason)
            arrPara(8) = New SqlClient.SqlParameter("@i_PaymentDebt", m.i_PaymentDebt)
            arrPara(9) = New SqlClient.SqlParameter("@s_Bank_ID", m.s_Bank_ID)
            arrPara(10) = New SqlClient.SqlParameter("@b_isCash", m.b_isCash)
            arrPara(11) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
            arrPara(12) = New SqlClient.SqlParameter("@s_Word", m.s_Word)
            arrPara(13) = New SqlClient.SqlParameter("@s_Payer", m.s_Payer)
            arrPara(14) = New SqlClient.SqlParameter("@s_ConfirmConsignID", m.s_ConfirmConsignID)
            arrPara(15) = New SqlClient.SqlParameter("@s_Creator", m.s_Creator)
            arrPara(16) = New SqlClient.SqlParameter("@s_Editor", m.s_Editor)
            arrPara(17) = New SqlClient.SqlParameter("@dt_Create", m.dt_Create)
            arrPara(18) = New SqlClient.SqlParameter("@dt_Edit", m.dt_Edit)
            arrPara(19) = New SqlClient.SqlParameter("@b_isCashFromOrder", m.b_isCashFromOrder)
            arrPara(20) = New SqlClient.SqlParameter("@m_OldPrepay", m.m_OldPrepay)
            arrPara(21) = New SqlClient.SqlParameter("@m_BankMoney", m.m_BankMoney)
            arrPara(22) = New SqlClient.SqlParameter("@m_OldBankMoney", m.m_OldBankMoney)
            arrPara(23) = New SqlClient.SqlParameter("@s_IDDebt", m.s_IDDebt)
            arrPara(24) = New SqlClient.SqlParameter("@m_PrepayNext", m.m_PrepayNext)
            arrPara(25) = New SqlClient.SqlParameter("@s_Order_ID", m.s_Order_ID)
            arrPara(26) = New SqlClient.SqlParameter("@i_GroupItem_ID", m.i_GroupItem_ID)
            arrPara(27) = New SqlClient.SqlParameter("@s_TransCurr", m.s_TransCurr)
            arrPara(28) = New SqlClient.SqlParameter("@m_Diff", m.m_Diff)
            arrPara(29) = New SqlClient.SqlParameter("@s_CardType", m.s_CardType)
            arrPara(30) = New SqlClient.SqlParameter("@s_CardNumber", m.s_CardNumber)
            arrPara(31) = New SqlClient.SqlParameter("@f_PerCard", m.f_PerCard)
            arrPara(32) = New SqlClient.SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            arrPara(33) = New SqlClient.SqlParameter("@i_PaymentReason", m.i_PaymentReason)
            arrPara(34) = New SqlClient.SqlParameter("@IsDuyet", m.IsDuyet)
            arrPara(35) = New SqlClient.SqlParameter("@T", T)
            arrPara(36) = New SqlClient.SqlParameter("@Machinhanh", CNV)
            arrPara(37) = New SqlClient.SqlParameter("@Total_ID", m.Total_ID)
            ' The header insert and the balance updates go in one batch; child rows are inserted
            ' only after that batch succeeds.
            If Me.execSQL(cnn, sql, arrPara) Then
                ' Cap nhat thanh toan
                If Not m.arrIncomePaymentType Is Nothing Then
                    ' Each payment row is linked to the final s_ID, which for a new receipt was
                    ' only generated above.
                    For Each itemPr As MPR_IncomePaymentType In m.arrIncomePaymentType
                        ' Asign key cha 
                        itemPr.s_Income_ID = m.s_ID
                        If Not UPDATE_PaymentType(itemPr, cnn) Then Return False
                    Next
                End If
                ' Cap nhat thanh toan phieu
                If Not m.arrNumberIncome Is Nothing Then
                    ' Before each allocation row is written, the document's current TotalNew is
                    ' read inside the same transaction; on an edit, DELETEDB has already released
                    ' this receipt's old allocation. An allocation more than 0.001 above that
                    ' remainder rolls back the connection, even one passed in by a caller, and
                    ' shows a message asking for a refresh.
                    For Each itemPr As MPR_NumberIncome In m.arrNumberIncome
                        sql = "Select top 1 TotalNew,s_Order_ID from V_NumberIncomeNew where NumberID=@ID"
                        Dim tb As DataTable = getTableSQL(cnn, sql, New SqlClient.SqlParameter() _
                        {New SqlClient.SqlParameter("@ID", itemPr.s_NumberID)})
                        If tb Is Nothing Then Return False
                        If tb.Rows.Count = 0 Then Return False
                        Dim TotalConlai As Double
                        Dim orderID_Fix As String = tb.Rows(0)("s_Order_ID").ToString
                        TotalConlai = IsNull(tb.Rows(0)("TotalNew"), 0)
                        Dim LechTotal As Double = itemPr.m_Total - TotalConlai
                        If (LechTotal > 0.001) Then 'Nếu tiền hoạch toán lấy lệch quá 0,001 số tiền còn lại thì bảo lỗi
                            cnn.Rollback()
                            MsgBox("Chứng từ [" & orderID_Fix & "] tiền nợ còn lại(" & Format(TotalConlai, "#,##0.###") & ") nhở hơn tiền hoạch toán(" & Format(itemPr.m_Total, "#,##0.###") & vbNewLine & "Vui lòng refresh lại dữ liệu", MsgBoxStyle.Critical)
                            Return False
                        End If
                        ' UPDATE_Number checks the remainder again, this time with a strict
                        ' comparison, before inserting.
                        itemPr.s_IncomeID = m.s_ID
                        If Not UPDATE_Number(itemPr, cnn) Then
                            Return False
                        End If
                    Next

                End If
                ' Only an owned transaction is committed here; with a caller's connection, bResult
                ' just reports success.
                If bTran Then cnn.Commit()
                bResult = True
            End If
        Catch ex As Exception
            ' Exceptions are rolled back, logged and reported as a False result rather than
            ' rethrown.
            If Not cnn Is Nothing Then cnn.Rollback()
            WriteLog(ex.Message)
        Finally
            ' Rolls back an owned transaction that is still open, which covers every early Return
            ' False above.
            If bTran AndAlso Not cnn.m_Transaction Is Nothing Then
                cnn.Rollback()
            End If
        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Inserts one allocation row under a new ID after confirming the document exists in
    ''' V_NumberIncomeNew and its TotalNew covers m_Total. Example: a remainder of 300 accepts 300
    ''' but rejects 300.01. Every failure rolls back the given connection and shows a message box
    ''' before returning False.
    ''' </summary>
    Private Function UPDATE_Number(ByVal m As MPR_NumberIncome, ByVal cn As M_Connection) As Boolean
        Dim orderID_Fix As String = ""
        Dim tbl As DataTable = Me.getTableSQL(cn, "Select top 1 s_Order_ID,TotalNew from V_NumberIncomeNew where NumberID=@ID", New SqlClient.SqlParameter() _
        {New SqlClient.SqlParameter("@ID", m.s_NumberID)})
        If tbl Is Nothing Then
            cn.Rollback()
            MsgBox("Lỗi kiểm tra chứng từ", MsgBoxStyle.Critical)
            Return False
        ElseIf tbl.Rows.Count = 0 Then
            cn.Rollback()
            MsgBox("Chứng từ không tồn tại", MsgBoxStyle.Critical)
            Return False
        End If
        orderID_Fix = tbl.Rows(0)("s_Order_ID").ToString
        Dim Tsodu As Double = IsNull(tbl.Rows(0)("TotalNew"), 0)
        If Tsodu < m.m_Total Then
            cn.Rollback()
            MsgBox("Tiền còn nợ của chứng từ [" & orderID_Fix & "] (" & Format(Tsodu, "#,##0.##") & ") nhỏ hơn tiền thu(" & Format(m.m_Total, "#,##0.##") & ")", MsgBoxStyle.Critical)
            Return False
        End If

        Dim sql As String = ""
        m.s_ID = Me.getNewID()
        sql = "INSERT INTO [Pr_NumberIncome]([s_ID], [s_IncomeID], [s_NumberID], [m_Total], [s_Note]) "
        sql &= " VALUES (@s_ID, @s_IncomeID, @s_NumberID, @m_Total, @s_Note)"
        Dim arrPara(4) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        arrPara(1) = New SqlClient.SqlParameter("@s_IncomeID", m.s_IncomeID)
        arrPara(2) = New SqlClient.SqlParameter("@s_NumberID", m.s_NumberID)
        arrPara(3) = New SqlClient.SqlParameter("@m_Total", m.m_Total)
        arrPara(4) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        Return Me.execSQL(cn, sql, arrPara)
    End Function
    ''' <summary>
    ''' Maps the rows that sp_getInfo_NumberIncome returns for a document into allocation models,
    ''' turning NULLs into empty strings or 0; a failed query gives an empty list rather than
    ''' Nothing.
    ''' </summary>
    Public Function getInfo_Number(ByVal s_NumberID As String) As IList(Of MPR_NumberIncome)
        Dim tbl As DataTable = Me.getTableSQL("Exec [sp_getInfo_NumberIncome] @s_NumberID", New SqlClient.SqlParameter() _
           {New SqlClient.SqlParameter("@s_NumberID", s_NumberID)})
        Dim listRe As New List(Of MPR_NumberIncome)
        If Not tbl Is Nothing Then
            For Each dr As DataRow In tbl.Rows
                Dim minfo As New MPR_NumberIncome
                minfo.s_ID = IsNull(dr("s_ID"), "")
                minfo.s_IncomeID = IsNull(dr("s_IncomeID"), "")
                minfo.s_NumberID = IsNull(dr("s_NumberID"), "")
                minfo.m_Total = CDec(IsNull(dr("m_Total"), 0))
                minfo.s_Note = IsNull(dr("s_Note"), "")
                minfo.i_IDSort = CDec(IsNull(dr("i_IDSort"), 0))
                listRe.Add(minfo)
            Next
        End If
        Return listRe
    End Function

    ''' <summary>
    ''' Inserts one payment row on the caller's connection under a freshly generated s_ID,
    ''' overwriting whatever ID the model carried.
    ''' </summary>
    Private Function UPDATE_PaymentType(ByVal m As MPR_IncomePaymentType, ByVal cn As M_Connection) As Boolean
        ' Tao ID
        m.s_ID = Me.getNewID()
        Dim sql As String = " INSERT INTO [PR_IncomePaymentType]([s_ID], [s_Income_ID], [m_Total], [i_Currency], "
        sql &= "    [m_Exchange], [s_Note]) "
        sql &= " VALUES (@s_ID, @s_Income_ID, @m_Total, @i_Currency, @m_Exchange, @s_Note)"
        Dim arrPara(5) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        arrPara(1) = New SqlClient.SqlParameter("@s_Income_ID", m.s_Income_ID)
        arrPara(2) = New SqlClient.SqlParameter("@m_Total", m.m_Total)
        arrPara(3) = New SqlClient.SqlParameter("@i_Currency", m.i_Currency)
        arrPara(4) = New SqlClient.SqlParameter("@m_Exchange", m.m_Exchange)
        arrPara(5) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        Return Me.execSQL(cn, sql, arrPara)
    End Function

    ''' <summary>
    ''' Loads a receipt's payment rows through sp_getInfo_IncomePaymentType on the given connection;
    ''' Nothing is allowed, as getIncomPaymentTypeInfo passes it. m_EndTotal is precomputed as total
    ''' times exchange, so 20 at rate 25 gives 500. Returns an empty list when nothing is found or
    ''' the query fails.
    ''' </summary>
    Public Function getInfo_PaymentType(ByVal s_IncomeID As String, ByVal cn As M_Connection) As IList(Of MPR_IncomePaymentType)
        Dim tbl As DataTable = Me.getTableSQL(cn, "Exec [sp_getInfo_IncomePaymentType] @s_Income_ID", New SqlClient.SqlParameter() _
           {New SqlClient.SqlParameter("@s_Income_ID", s_IncomeID)})
        Dim listInfo As New List(Of MPR_IncomePaymentType)
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                For i As Integer = 0 To tbl.Rows.Count - 1
                    Dim m As New MPR_IncomePaymentType
                    m.s_ID = IsNull(tbl.Rows(i)("s_ID"), "")
                    m.s_Income_ID = IsNull(tbl.Rows(i)("s_Income_ID"), "")
                    m.m_Total = CDec(IsNull(tbl.Rows(i)("m_Total"), 0))
                    m.i_Currency = IsNull(tbl.Rows(i)("i_Currency"), 0)
                    m.s_CurName = IsNull(tbl.Rows(i)("curName"), "")
                    m.m_Exchange = CDec(IsNull(tbl.Rows(i)("m_Exchange"), 0))
                    m.m_EndTotal = CDbl(m.m_Total * m.m_Exchange)
                    m.s_Note = IsNull(tbl.Rows(i)("s_Note"), "")
                    m.i_IDSort = CDec(IsNull(tbl.Rows(i)("i_IDSort"), 0))
                    listInfo.Add(m)
                Next
            End If
        End If
        Return listInfo
    End Function

    ''' <summary>
    ''' Flags one order in its dated Ls_Orders_ table as debt and clears its cash flags and m_Cash.
    ''' With isDebt, the order is the first document allocated to the receipt, used only when
    ''' getOrderIDDebt finds the receipt total below that order's total. Otherwise it is s_Order_ID,
    ''' loaded through DALLS_Order. Returns False when no order is found or the update fails.
    ''' </summary>
    Public Function UpdateOrder(ByVal s_Income_ID As String, ByVal m_Total As String, ByVal s_Order_ID As String, ByVal isDebt As Boolean) As Boolean 'nếu true là thu công nợ.
        Dim sql As String = ""
        Dim Result As Boolean
        If isDebt Then
            'Tim NumberID dua trên tổng lượng tiền thu và mã chứng từ.
            Dim Tbl As DataTable = getOrderIDDebt(s_Income_ID, m_Total)
            If Not Tbl Is Nothing Then
                If Tbl.Rows.Count > 0 Then
                    Dim arrPara(0) As SqlClient.SqlParameter
                    arrPara(0) = New SqlClient.SqlParameter("@s_Order_ID", IsNull(Tbl.Rows(0)("NumberID"), ""))
                    ' The dated table is chosen from the order date, falling back to the current
                    ' date when that date is NULL.
                    Dim index As String = Me.getIndexTable(IsNull(Tbl.Rows(0)("dt_OrderDate"), Now))
                    Dim tableName As String = "Ls_Orders_" & index
                    sql = "UPDATE [" & tableName & "] SET b_isDept=1, b_isCash=0, b_isCashAll=0, b_isCashPart=0, "
                    sql &= "    b_isCashPrepay=0, m_Cash=0 "
                    sql &= " Where s_ID=@s_Order_ID"
                    Result = Me.execSQL(sql, arrPara)
                Else

                End If
            Else

            End If
        Else
            Dim ObjOrder As New DALLS_Order
            Dim Item As MLS_Order = ObjOrder.getInfo(s_Order_ID, False, False)
            If Not Item Is Nothing Then
                Dim arrPara(0) As SqlClient.SqlParameter
                arrPara(0) = New SqlClient.SqlParameter("@s_Order_ID", s_Order_ID)
                Dim index As String = Me.getIndexTable(Item.dt_OrderDate)
                Dim tableName As String = "Ls_Orders_" & index
                sql = "UPDATE [" & tableName & "] SET b_isDept=1, b_isCash=0, b_isCashAll=0, b_isCashPart=0, "
                sql &= "    b_isCashPrepay=0, m_Cash=0 "
                sql &= " Where s_ID=@s_Order_ID"
                Result = Me.execSQL(sql, arrPara)
            Else

            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' True only when sp_CheckDulicate_Income reports a count c above zero for the document and
    ''' receipt pair; a failed query counts as no duplicate.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_NumberID As String, ByVal s_ID As String) As Boolean
        ' Kiem tra chong tranh lap trong [Pr_NumberIncome]
        Dim tbl As DataTable = getTableSQL("Exec [sp_CheckDulicate_Income] @s_NumberID, @s_ID", New SqlClient.SqlParameter() _
        {New SqlClient.SqlParameter("@s_NumberID", s_NumberID), _
         New SqlClient.SqlParameter("@s_ID", s_ID)})
        If tbl Is Nothing Then Return False
        If tbl.Rows(0)("c") > 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Compares Total with the newest other receipt of the same customer and returns that receipt's
    ''' s_NumberID when the amounts are exactly equal, else an empty string. Example: a last receipt
    ''' of 500 and a Total of 500 return its number, while 500.01 returns empty. A blank s_ID
    ''' excludes no receipt.
    ''' </summary>
    Public Function CheckDupMoney(ByVal s_ID As String, ByVal Object_ID As String, ByVal Total As Double) As String
        'Kiem tra PHieu gan nhat
        Dim sql As String = "Select TOP 1 m_Total,s_NumberID from LS_Income where s_Object_ID=@Object_ID"

        If Not s_ID = "" Then
            sql &= " AND s_ID<>@s_ID"
        End If

        sql &= " Order by dt_DayMonth desc"
        Dim tbl As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() _
        {New SqlClient.SqlParameter("@Object_ID", Object_ID), _
         New SqlClient.SqlParameter("@s_ID", s_ID)})
        If (Not tbl Is Nothing AndAlso tbl.Rows.Count > 0) Then

            Dim SoTien_PhieuTruoc As Double = IsNull(tbl.Rows(0)("m_Total"), 0)
            Dim Sophieu_PhieuTruoc As String = tbl.Rows(0)("s_NumberID").ToString
            If Total = SoTien_PhieuTruoc Then
                Return Sophieu_PhieuTruoc
            End If
        End If
        Return ""
    End Function

    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim result As Boolean

        Return result
    End Function
    ''' <summary>
    ''' Resolves the system currency by matching tblconfig.s_SysCur to LS_Currency.IDKH_s and
    ''' returns its i_ID, or an empty string when none matches or the query fails.
    ''' </summary>
    Public Function getCurSys() As String
        Dim tbl As DataTable = getTableSQL("Select c.i_ID from tblconfig t,ls_currency c where t.s_SysCur=c.IDKH_s")
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                Return tbl.Rows(0)("i_ID")
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Deletes a receipt, its payment rows and its allocations in one batch after reversing its
    ''' balance effect, using the same T formula as UPDATEDB. Example: with T of 1,000, a case 0
    ''' receipt adds 1,000 back to m_PrepayCus. With cn Nothing it owns and commits its own
    ''' transaction; UPDATEDB passes its own connection, so the delete and the re-insert share one
    ''' transaction.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String, ByVal cn As M_Connection) As Boolean
        Dim result As Boolean
        Dim bTran As Boolean = False
        If cn Is Nothing Then
            cn = Me.CreateTransaction
            If cn Is Nothing Then Return False
            bTran = True
        End If
        Dim sql As String = ""
        Try
        Dim minc As MLS_Income = getInfo(ID, False, cn)
        ' getInfo yields Nothing only when the query fails; for an unknown ID it returns an empty
        ' model, and the delete statements then match no rows.
        If minc Is Nothing Then Return False
        Dim T As Double = CDbl(minc.m_Total + minc.m_Discount - minc.m_Diff - minc.m_PrepayNext)
        If minc.i_PaymentReason = 0 Then
            Select Case minc.i_PaymentDebt
                Case 0 'DaTra
                    sql = "Update Ls_Objects set m_PrepayCus=isnull(m_PrepayCus,0)+@T where s_ID=@s_Object_ID"
                    If Not minc.m_PrepayNext = 0 Then
                        sql &= " Update Ls_Objects set Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)-@m_PrepayNext where s_ID=@s_Object_ID"
                    End If
                Case 1 'goidauthem
                    sql = "Update Ls_Objects set m_PrepayCus=isnull(m_PrepayCus,0)+@T where s_ID=@s_Object_ID"
                    sql &= " Update Ls_Objects set Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)+@m_Total where s_ID=@s_Object_ID"
                Case 2   'rutgoidauthem
                    sql = "Update Ls_Objects set Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)-@m_Total where s_ID=@s_Object_ID"
                Case 3    'nobaokhachle
                    sql = "Update Ls_Objects set Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)+@m_Total where s_ID=@s_Object_ID"
            End Select
        End If
        ' Child rows are removed before the header row, within the same batch.
        sql &= " Delete from PR_IncomePaymentType where s_Income_ID=@s_ID"
        sql &= " Delete from PR_NumberIncome where s_IncomeID=@s_ID"
        sql &= " Delete from LS_Income where [s_ID]=@s_ID"
        Dim arrPara(4) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@s_ID", ID)
        arrPara(1) = New SqlClient.SqlParameter("@T", T)
        arrPara(2) = New SqlClient.SqlParameter("@m_PrepayNext", minc.m_PrepayNext)
        arrPara(3) = New SqlClient.SqlParameter("@m_Total", minc.m_Total)
        arrPara(4) = New SqlClient.SqlParameter("@s_Object_ID", minc.s_Object_ID)
        If Me.execSQL(cn, sql, arrPara) Then
            If bTran Then cn.Commit()
            result = True
        Else

        End If
        Finally
            ' There is no Catch here, so an exception reaches the caller after this block has
            ' rolled back an owned transaction that is still open.
            If bTran AndAlso Not cn.m_Transaction Is Nothing Then
                cn.Rollback()
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Lists receipts from V_Income for a period chosen by cseTime through getQueryDate, newest
    ''' first. When m_Multichinhanh is set, the branch filter from PhanQuyenChinhanh is appended.
    ''' Any user other than admin (case-insensitive) only sees rows whose customer group and
    ''' employee are NULL or in that user's permitted lists.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
        Dim isSolnolor As Boolean = False
        ' A file named ICO.txt in the working directory switches on an extra SoPhieuXuat column
        ' holding the s_Order_ID of each document the receipt is allocated to.
        If IO.File.Exists("ICO.txt") Then
            isSolnolor = True
        End If
        Dim sql As String = ""
        sql = "Select v.*"
        If isSolnolor Then
            sql &= ",SoPhieuXuat=o.s_Order_ID"
        End If
        sql &= " from V_Income v"
        If isSolnolor Then
            sql &= " Left JOIN("
            sql &= " Select pr.s_IncomeID,v.s_Order_ID"
            sql &= " from Pr_NumberIncome pr"
            sql &= " JOIN V_FullOrder v ON v.s_ID=pr.s_NumberID"
            sql &= ") as o ON v.s_ID=o.s_IncomeID"
        End If
        sql &= " where 1=1 "
        If m_Multichinhanh Then sql &= PhanQuyenChinhanh(uid, "v")
        Dim sDate As String = Me.getQueryDate(cseTime, fromDate, toDate, "v.dt_DayMonth")
        If sDate <> "" Then sql &= sDate
        If uid.ToLower <> "admin" Then
            sql &= " AND (v.s_ObjectGroup_ID is null OR v.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid) & ")"
            sql &= " AND (v.s_EmployeeID is null OR v.s_EmployeeID in " & DanhsachPhanquyenNhanvien(uid) & ")"
        End If
        If m_Multichinhanh Then sql &= PhanQuyenChinhanh(uid, "v")
        sql &= " order by v.DayMonth desc,v.Sophieu desc"
        Dim tbl As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() _
        {New SqlClient.SqlParameter("@fromDate", fromDate), _
         New SqlClient.SqlParameter("@toDate", toDate), _
         New SqlClient.SqlParameter("@uid", uid)})
        ' The join gives one row per allocated document, so rows are folded into one per s_ID with
        ' the numbers joined by commas, using an empty V_Income schema keyed on s_ID. Example: a
        ' receipt allocated to A and B comes back as one row with SoPhieuXuat "A, B".
        If isSolnolor AndAlso (Not tbl Is Nothing AndAlso tbl.Rows.Count > 0) Then
            Dim tableXuat As DataTable = getTableSQL("Select *,SoPhieuXuat=N'' from V_Income where 1=0")
            tableXuat.PrimaryKey = New DataColumn() {tableXuat.Columns("s_ID")}
            For Each row As DataRow In tbl.Rows
                Dim rows() As DataRow = tableXuat.Select("s_ID='" & row("s_ID") & "'")
                If rows.Length = 0 Then
                    tableXuat.ImportRow(row)
                Else
                    If rows(0)("SoPhieuXuat").ToString = "" Then
                        rows(0)("SoPhieuXuat") = row("SoPhieuXuat").ToString
                    Else
                        rows(0)("SoPhieuXuat") &= ", " & row("SoPhieuXuat").ToString
                    End If
                End If
            Next
            tbl = tableXuat
        End If
        Return tbl
    End Function

    ''' <summary>
    ''' Returns the receipts whose s_IDDebt points at SID, or Nothing when the query fails.
    ''' </summary>
    Public Function getSIDDebt(ByVal SID As String) As DataTable
        Dim sql As String = ""
        sql = "Select * from LS_Income Where s_IDDebt=@SID"
        Dim tbl As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() _
        {New SqlClient.SqlParameter("@SID", SID)})
        If tbl Is Nothing Then
            Return Nothing
        Else
            Return tbl
        End If
    End Function
    ''' <summary>
    ''' Takes the first allocation of receipt s_Income_ID and returns that document's V_NumberIncome
    ''' row with its order total and date. This happens only when m_Total, text parsed by CDbl, is
    ''' below the order total. Example: a receipt of 400 on an order of 1,000 returns the row, while
    ''' 1,000 returns Nothing.
    ''' </summary>
    Public Function getOrderIDDebt(ByVal s_Income_ID As String, ByVal m_Total As String) As DataTable
        Dim arrPara(0) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@s_Income_ID", s_Income_ID)
        Dim sql As String = ""
        sql = "Select * From PR_NumberIncome Where s_IncomeID=@s_Income_ID"

        Dim Tbl As DataTable = getTableSQL(sql, arrPara)
        If Not Tbl Is Nothing Then
            If Tbl.Rows.Count > 0 Then ' Co tra ve du lieu
                Dim NumberID As String = IsNull(Tbl.Rows(0)("s_NumberID"), "")
                If NumberID <> "" Then
                    sql = "Select vo.m_OrderTotal, vo.dt_OrderDate, v.* "
                    sql &= " From V_NumberIncome v LEFT OUTER JOIN V_FullOrder vo ON v.NumberID=vo.s_ID "
                    sql &= " Where NumberID=@NumberID"
                    Tbl = getTableSQL(sql, New SqlClient.SqlParameter() _
                    {New SqlClient.SqlParameter("@NumberID", NumberID)})
                    If Not Tbl Is Nothing Then
                        If Tbl.Rows.Count > 0 Then
                            ' Kiem tra
                            If CDbl(m_Total) < CDbl(IsNull(Tbl.Rows(0)("m_OrderTotal"), 0)) Then
                                Return Tbl
                            End If
                        End If
                    End If
                End If

            Else
            End If
        End If
        Return Nothing
    End Function


    ''' <summary>
    ''' Copies a LS_Income or V_Income row into a model, replacing NULLs with defaults: empty
    ''' strings, 0, b_isCash 1, dt_Create now and dt_Edit 1900-01-01. m_Diff, IsDuyet and Total_ID
    ''' are read only when the row has those columns, so rows from queries lacking them still map.
    ''' </summary>
    Private Function setInfo(ByVal dr As DataRow, ByVal fullInfo As Boolean, ByVal cn As M_Connection) As MLS_Income
        Dim m As New MLS_Income
        If Not dr Is Nothing Then
            m.s_ID = IsNull(dr("s_ID"), "")
            m.s_NumberID = IsNull(dr("s_NumberID"), "")
            m.s_TransCurr = IsNull(dr("s_TransCurr"), "")
            m.dt_DayMonth = IsNull(dr("dt_DayMonth"), "")
            m.s_Object_ID = IsNull(dr("s_Object_ID"), "")
            m.i_Item_ID = IsNull(dr("i_Item_ID"), "")
            m.m_Total = CDec(IsNull(dr("m_Total"), 0))
            m.m_Discount = CDec(IsNull(dr("m_Discount"), 0))
            m.s_PaymentReason = IsNull(dr("s_PaymentReason"), "")
            m.i_PaymentDebt = IsNull(dr("i_PaymentDebt"), 0)
            m.s_Bank_ID = IsNull(dr("s_Bank_ID"), "")
            m.b_isCash = IsNull(dr("b_isCash"), 1)
            m.s_Note = IsNull(dr("s_Note"), "")
            m.i_IDSort = CDec(IsNull(dr("i_IDSort"), 0))
            m.s_Word = IsNull(dr("s_Word"), "")
            m.s_Payer = IsNull(dr("s_Payer"), "")
            m.s_ConfirmConsignID = IsNull(dr("s_ConfirmConsignID"), "")
            m.s_Creator = IsNull(dr("s_Creator"), "")
            m.s_Editor = IsNull(dr("s_Editor"), "")
            m.dt_Create = IsNull(dr("dt_Create"), Now)
            m.dt_Edit = IsNull((dr("dt_Edit")), CDate("1900-1-1"))
            m.b_isCashFromOrder = IsNull(dr("b_isCashFromOrder"), 0)
            m.s_IDDebt = IsNull(dr("s_IDDebt"), "")
            m.m_PrepayNext = CDec(IsNull(dr("m_PrepayNext"), 0))
            m.s_Order_ID = IsNull(dr("s_Order_ID"), "")
            m.i_GroupItem_ID = IsNull(dr("i_GroupItem_ID"), "")
            m.s_CardType = IsNull(dr("s_CardType"), "")
            m.s_CardNumber = IsNull(dr("s_CardNumber"), "")
            m.f_PerCard = IsNull(dr("f_PerCard"), 0)
            m.s_EmployeeID = IsNull(dr("s_EmployeeID"), "")
            m.Machinhanh = IsNull(dr("Machinhanh"), 0)
            If dr.Table.Columns.Contains("m_Diff") Then
                m.m_Diff = CDec(IsNull(dr("m_Diff"), 0))
            End If
            If dr.Table.Columns.Contains("IsDuyet") Then
                m.IsDuyet = CBool(IsNull(dr("IsDuyet"), False))
            End If
            If dr.Table.Columns.Contains("Total_ID") Then
                m.Total_ID = CStr(IsNull(dr("Total_ID"), ""))
            End If
            ' A NULL i_PaymentReason becomes 1 unless s_PaymentReason is exactly "Thu công nợ",
            ' the text Repair writes together with reason 0; in that case the model's own default
            ' is kept.
            If Not IsDBNull(dr("i_PaymentReason")) Then
                m.i_PaymentReason = dr("i_PaymentReason")
            ElseIf m.s_PaymentReason <> "Thu công nợ" Then
                m.i_PaymentReason = 1
            End If
            ' Payment rows are loaded only with fullInfo, on the same connection cn.
            If fullInfo Then
                m.arrIncomePaymentType = Me.getInfo_PaymentType(m.s_ID, cn)
            End If
        End If
        Return m
    End Function

    ''' <summary>
    ''' Returns the receipt date, or the current time when the receipt is missing or the query
    ''' fails.
    ''' </summary>
    Public Function getDate_InCome(ByVal ID As String) As Date
        Dim tbl As DataTable = getTableSQL("select dt_DayMonth from LS_Income where s_ID=@s_ID", _
           New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then Return CDate(tbl.Rows(0)("dt_DayMonth"))
        End If
        Return Now

    End Function

    ''' <summary>
    ''' Reads the first V_Income row for the ID. Returns Nothing only on query failure; an unknown
    ''' ID gives a new empty MLS_Income, which callers tell apart by testing s_ID against an empty
    ''' string.
    ''' </summary>
    Public Function getInfo(ByVal ID As String, ByVal fullInfo As Boolean, ByVal cn As M_Connection) As MLS_Income
        Dim tbl As DataTable = Me.getTableSQL(cn, "Select TOP 1 * from V_Income where [s_ID]=@s_ID", New SqlClient.SqlParameter() _
            {New SqlClient.SqlParameter("@s_ID", ID)})
        If tbl Is Nothing Then Return Nothing
        Dim m As New MLS_Income
        If tbl.Rows.Count > 0 Then
            m = setInfo(tbl.Rows(0), fullInfo, cn)
        End If
        Return m
    End Function

    ' Lay so tien goi thanh toan gan nhat
    Public Function getPaymentNearest(ByVal object_id As String) As DataTable
        ' Reads the latest debt receipt (i_PaymentReason 0) of the customer, with its total and
        ' date; the result has one row at most.
        Dim sql As String = ""
        sql = "SELECT TOP 1 m_total,dt_daymonth FROM Ls_Income WHERE i_PaymentReason=0 AND s_Object_ID=@object_id ORDER BY dt_daymonth DESC"
        Dim arrPara(0) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@object_id", object_id)
        Return getTableSQL(sql, arrPara)
    End Function

    ''' <summary>
    ''' Sums thu minus tra in V_DepositIncome for the customer over rows dated before DayMonth. The
    ''' date is written into the SQL text as yyyy-MM-dd, so any time of day is dropped. Returns 0
    ''' when nothing is found.
    ''' </summary>
    Public Function getMoneyPaymentDebt(ByVal s_ID As String, ByVal s_Object_ID As String, ByVal DayMonth As Date) As Double ' Lay so tien no truoc thoi diem day'
        Dim T As Double = 0.0
        Dim sql As String = ""
        sql = "Select isnull(Sum(thu-tra),0) as T from V_DepositIncome where s_Object_ID=@s_Object_ID AND dt_DayMonth<'" & Format(DayMonth, "yyyy-MM-dd") & "'"
        Dim tbl As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() _
           {New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID), _
            New SqlClient.SqlParameter("@DayMonth", DayMonth)})
        If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
            T = CDbl(IsNull(tbl.Rows(0)("T"), 0))
        End If
        Return T
    End Function

    ''' <summary>
    ''' Checks whether the deposit part of receipt s_ID can still be covered. m_PrepayNext, plus
    ''' m_Total for an i_PaymentDebt 2 receipt, must not exceed TotalNew plus the customer's current
    ''' Instock_Deposit_Income. Example: 200 + 300 = 500 against 100 + 350 = 450 returns False. A
    ''' missing customer row also returns False.
    ''' </summary>
    Public Function Kiemtratiengoidau(ByVal s_ID As String, ByVal TotalNew As Decimal) As Boolean ' Trả về TRUE là được, FALSE là ko được
        Dim m As MLS_Income = getInfo(s_ID, False, Nothing)
        Dim sql As String = ""
        sql = "Select TOP 1 Instock_Deposit_Income from Ls_Objects where s_ID=@s_Object_ID"
        Dim tbl As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() _
      {New SqlClient.SqlParameter("@s_Object_ID", m.s_Object_ID)})
        If (tbl Is Nothing OrElse tbl.Rows.Count = 0) Then Return False
        Dim goidauKH As Decimal = IsNull(tbl.Rows(0)("Instock_Deposit_Income"), False)
        Dim goidauThu As Decimal = m.m_PrepayNext
        If m.i_PaymentDebt = 2 Then
            goidauThu += m.m_Total
        End If
        If goidauThu > (TotalNew + goidauKH) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the customer's current Instock_Deposit_Income with the effect of receipt s_ID taken
    ''' back out, as if that receipt were not posted. The signs undo UPDATEDB: case 0 subtracts
    ''' m_PrepayNext, case 1 adds m_Total back, case 2 subtracts m_Total, and case 3 changes nothing
    ''' because it posts to Instock_Deposit_Outcome. Example: a balance of 800 with a case 1 receipt
    ''' of 300 gives 1,100.
    ''' </summary>
    Public Function getTienGoiDau(ByVal s_ID As String, ByVal s_Object_ID As String) As Double  'Lay tien goi dau thoi diem hien tai
        Dim T As Double = 0.0
        Dim sql As String = ""
        sql = "Select TOP 1 Instock_Deposit_Income as m_total" & _
        " from Ls_Objects WHERE s_ID=@s_Object_ID"

        Dim tbl As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() _
       {New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)})
        If (Not tbl Is Nothing AndAlso tbl.Rows.Count > 0) Then
            T = CDbl(IsNull(tbl.Rows(0)("m_total"), 0))
        End If
        If s_ID <> "" Then
            Dim m0 As MLS_Income = getInfo(s_ID, False, Nothing)
            If Not m0 Is Nothing AndAlso m0.s_ID <> "" Then
                Dim m_Total As Double = m0.m_Total
                If m0.i_PaymentReason = 0 Then
                    Select Case m0.i_PaymentDebt
                        Case 0    'DaTra
                            T -= m0.m_PrepayNext
                        Case 1    'goidauthem
                            T += m_Total
                        Case 2   'rutgoidauthem
                            T -= m_Total
                        Case 3  'nobaokhachle
                    End Select
                End If
            End If
        End If
        Return T
    End Function

    Public Function getIncomPaymentTypeInfo(ByVal s_Income_ID As String) As List(Of MPR_IncomePaymentType)
        Dim lstPayType As List(Of MPR_IncomePaymentType) = getInfo_PaymentType(s_Income_ID, Nothing)
        Return lstPayType
    End Function

    ''' <summary>
    ''' Returns valid customers (b_Customer and b_Valid both 1), sorted by name and then code.
    ''' </summary>
    Public Function getListObject() As DataTable  ' Lay danh sach khach hang (khach goi hang)
        Dim tbl As DataTable = Me.getTableSQL("Select * from LS_Objects where b_Customer=1 and b_Valid=1 Order by s_Name, s_Object_ID asc")
        Return tbl
    End Function
    Public Function getListObject(ByVal GroupObject As String, ByVal typeObj As Integer) As DataTable  ' Lay danh sach doi tuong theo nhom va loai
        Dim sql As String = "Select * from LS_Objects where b_Valid=1 "
        Select Case typeObj
            Case 0
            Case 1
                sql &= " AND b_Customer=1"
            Case 2
                sql &= " AND b_Supplier=1"
        End Select

        If GroupObject <> "" AndAlso GroupObject <> "-1" AndAlso GroupObject <> "0" Then
            sql &= " AND s_ObjectGroup_ID=@GroupObject"
        End If
        sql &= " Order by s_Name, s_Object_ID asc"
        Dim tbl As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@GroupObject", GroupObject)})
        Return tbl
    End Function
    ''' <summary>
    ''' Returns the DataSet from DALLS_OtherIncome.getListDS unchanged.
    ''' </summary>
    Public Function getListOtherIncome() As DataSet
        Dim B_OI As New DALLS_OtherIncome
        Dim ds As DataSet = B_OI.getListDS
        Return ds
    End Function
    ''' <summary>
    ''' Wraps DALLS_OtherIncome.getList with a placeholder row at index 0 whose i_ID is -1. With
    ''' IsNew its IDKH carries m_AddNew; otherwise its s_Name carries m_SelectAll.
    ''' </summary>
    Public Function getListOtherIncome(ByVal s_ID As String, ByVal s_ID_Other As String, ByVal IsType As Integer, ByVal IsNew As Boolean) As DataTable
        Dim B_OI As New DALLS_OtherIncome
        Dim tbl As DataTable = B_OI.getList(s_ID, s_ID_Other, IsType)
        If tbl Is Nothing Then Return Nothing
        Dim nrow As DataRow = tbl.NewRow
        nrow("i_ID") = "-1"
        If IsNew Then
            nrow("IDKH") = m_AddNew
            nrow("s_Name") = ""
        Else
            nrow("IDKH") = ""
            nrow("s_Name") = m_SelectAll
        End If
        tbl.Rows.InsertAt(nrow, 0)
        Return tbl
    End Function

    ''' <summary>
    ''' Only in report mode is an m_SelectAll placeholder row with i_ID -1 put first.
    ''' </summary>
    Public Function getListMethodOtherIncome(Optional ByVal isReport As Boolean = False) As DataTable  ' Lấy ds hình thức thu khác
        Dim table As DataTable
        Dim B_OI As New DALLS_OtherIncome
        table = B_OI.getList
        If table Is Nothing Then Return Nothing
        If isReport Then
            Dim nrow As DataRow = table.NewRow
            nrow("IDKH") = m_SelectAll
            nrow("s_Name") = m_SelectAll
            nrow("i_ID") = "-1"
            nrow("s_Uplevel") = ""
            table.Rows.InsertAt(nrow, 0)
        End If
        Return table
    End Function

    ''' <summary>
    ''' Puts a placeholder row first, then filters the DefaultView to entries whose s_Uplevel equals
    ''' the given parent (NULL counts as empty) and whose i_ID differs from ThuLuanChuyen, with
    ''' single quotes doubled for the filter expression. Because the placeholder's s_Uplevel is
    ''' empty, it stays visible only when s_Uplevel is blank.
    ''' </summary>
    Public Function getListMethodOtherInc(ByVal s_Uplevel As String, Optional ByVal ThuLuanChuyen As String = "", Optional ByVal isReport As Boolean = False) As DataTable  ' Lấy ds hình thức thu khác
        Dim B_OI As New DALLS_OtherIncome
        Dim table As DataTable = B_OI.getList
        If table Is Nothing Then Return Nothing
        Dim nrow As DataRow = table.NewRow
        If Not isReport Then
            nrow("IDKH") = m_AddNew
            nrow("s_Name") = ""
        Else
            nrow("IDKH") = m_SelectAll
            nrow("s_Name") = m_SelectAll
        End If
        nrow("i_ID") = "-1"
        nrow("s_Uplevel") = ""
        table.Rows.InsertAt(nrow, 0)
        If Not s_Uplevel = "" Then

            table.DefaultView.RowFilter = "isnull(s_Uplevel,'')='" & s_Uplevel.Replace("'", "''") & "' and i_ID<>'" & ThuLuanChuyen.Replace("'", "''") & "'"
        Else

            table.DefaultView.RowFilter = "isnull(s_Uplevel,'')='' and i_ID<>'" & ThuLuanChuyen.Replace("'", "''") & "'"
        End If

        Return table
    End Function


    ''' <summary>
    ''' Returns the currency list from DALLS_Currency with an m_AddNew row of i_ID -1 placed first.
    ''' </summary>
    Public Function getListCurrency() As DataTable  ' Lay danh sach don vi tien te
        Dim B As New DALLS_Currency
        Dim tbl As DataTable = B.getList
        If tbl Is Nothing Then Return Nothing
        Dim nrow As DataRow = tbl.NewRow
        nrow("i_ID") = "-1"
        nrow("IDKH_s") = m_AddNew
        tbl.Rows.InsertAt(nrow, 0)
        Return tbl
    End Function

    ''' <summary>
    ''' Returns bank accounts with their currency name and exchange rate; the LEFT JOIN keeps
    ''' accounts without a currency. A placeholder with s_ID -1 is inserted first.
    ''' </summary>
    Public Function getListBank() As DataTable  ' Lay danh sách tài khoản thanh toán khách hàng 
        Dim sql As String = ""
        sql = " Select lsc.s_Name as curName, lsc.m_Exchange, ls.* from [LS_Banks] ls  "
        sql &= " left join  LS_Currency lsc  on ls.i_Currency=lsc.i_ID"
        sql &= " Order by s_Name asc"

        Dim tbl As DataTable = Me.getTableSQL(sql)
        If Not tbl Is Nothing Then
            Dim nrow As DataRow = tbl.NewRow
            nrow("s_ID") = "-1"
            nrow("s_Bank_ID") = m_AddNew
            tbl.Rows.InsertAt(nrow, 0)
        End If
        Return tbl
    End Function

    ''' <summary>
    ''' Lists the documents already allocated to receipt s_Income_ID, for editing it. TotalPay adds
    ''' the receipt's own allocation back to the remainder, PayMoney is the current allocation, and
    ''' DayNum counts days from the document date to the receipt date. Example: TotalNew 200 with an
    ''' allocation of 300 gives TotalPay 500 and PayMoney 300.
    ''' </summary>
    Public Function getListDetail(ByVal s_Income_ID As String) As DataTable  ' Lay danh sach chi tiet thanh toan theo khach hang
        Dim arrPara(0) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@s_Income_ID", s_Income_ID)
        Dim sql As String = ""
        sql = " SELECT  v.*, "
        sql &= " v.TotalNew + isnull(pr.m_Total,0) AS TotalPay, ISNULL(pr.m_Total,0) AS PayMoney, "
        sql &= " ISNULL(DATEDIFF(day,v.DayMonth,lsi.dt_DayMonth),0) as DayNum, "
        sql &= " CAST(0 as money) as m_Discount"
        sql &= " FROM V_NumberIncomeNew v "
        sql &= " JOIN PR_NumberIncome pr ON pr.s_IncomeID=@s_Income_ID AND v.NumberID=pr.s_NumberID and pr.s_IncomeId=@s_Income_ID"
        sql &= " JOIN LS_Income lsi ON pr.s_IncomeId=lsi.s_ID"
        sql &= " WHERE v.TotalNew + isnull(pr.m_Total,0)>0 "
        sql &= " ORDER BY v.daymonth asc"
        Dim tb As DataTable = Me.getTableSQL(sql, arrPara)
        Return tb
    End Function

    ''' <summary>
    ''' Lists a customer's documents with money owed, in the allocation column shape (TotalPay,
    ''' PayMoney, DayNum, m_Discount). With s_Number_ID blank, TotalPay is TotalNew and PayMoney 0,
    ''' which Repair relies on. Otherwise s_Number_ID is a receipt whose allocations are added back,
    ''' as in getListDetail. A customer of "", "0" or "-1" returns the empty column set through
    ''' WHERE 1=0. DayNum counts days up to today.
    ''' </summary>
    Public Function getListOrder(ByVal s_Number_ID As String, ByVal s_Object_ID As String) As DataTable  ' Lay danh sach nhung chung tu khach hang con no theo tung khach hang (tu van dong)
        Dim arrPara(1) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)
        arrPara(1) = New SqlClient.SqlParameter("@s_Income_ID", s_Number_ID)
        Dim sql As String = ""
        If s_Number_ID = "" Then
            sql = "SELECT  v.*, v.TotalNew as TotalPay, "
            sql &= " CAST(0 as money) as PayMoney,  "
            sql &= " ISNULL(DATEDIFF(day,v.DayMonth,GETDATE()),0) as DayNum, "
            sql &= " CAST(0 as money) as m_Discount"
            sql &= " FROM V_NumberIncomeNew v"
            If s_Object_ID <> "" AndAlso s_Object_ID <> "0" AndAlso s_Object_ID <> "-1" Then
                sql &= " WHERE v.TotalNew>0 and v.Object_ID=@s_Object_ID"
            Else
                sql &= " WHERE 1=0"

            End If
        Else
            sql = "SELECT v.*, v.TotalNew + isnull(pr.m_Total,0) as TotalPay, "
            sql &= " isnull(pr.m_Total,0) as PayMoney, "
            sql &= " ISNULL(DATEDIFF(day,v.DayMonth,GETDATE()),0) as DayNum, "
            sql &= " CAST(0 as money) as m_Discount"
            sql &= " FROM V_NumberIncomeNew v "
            sql &= " LEFT OUTER JOIN PR_NumberIncome pr ON v.NumberID=pr.s_NumberID and pr.s_IncomeID=@s_Income_ID"
            If s_Object_ID <> "" AndAlso s_Object_ID <> "0" AndAlso s_Object_ID <> "-1" Then
                sql &= " WHERE v.TotalNew + isnull(pr.m_Total,0)>0 and v.Object_ID=@s_Object_ID"
            Else
                sql &= " WHERE 1=0"

            End If
        End If
        Dim tb As DataTable = getTableSQL(sql, arrPara)
        If Not tb Is Nothing Then
            Dim isSolnolor As Boolean = False
            If IO.File.Exists("ICO.txt") Then
                isSolnolor = True
            End If
            ' With ICO.txt present, a TileCK text column lists the non-zero discount rates of each
            ' document's order lines, joined by "; ". Example: a line with f_Discount 5 and
            ' f_Discount2 2 gives "5; 2".
            If isSolnolor Then
                tb.Columns.Add("TileCK")
                If tb.Rows.Count > 0 Then
                    sql = "Select Distinct dt.s_OrderID,dt.f_Discount,dt.f_Discount2"
                    sql &= " from V_FullOrderDetails dt"
                    sql &= " JOIN V_FullOrder v ON dt.s_OrderID=v.s_ID"
                    sql &= " where v.s_ObjectID=@s_Object_ID and (dt.f_Discount<>0 Or dt.f_Discount2<>0)"

                    Dim tb1 As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)})
                    If Not tb1 Is Nothing AndAlso tb1.Rows.Count > 0 Then
                        tb1.DefaultView.Sort = "s_OrderID"
                        For Each row As DataRow In tb.Rows
                            Dim rowTL() As DataRow = tb1.Select("s_OrderID='" & row("NumberID").ToString & "'")
                            Dim s_Tile As String = ""
                            For Each rowTL1 As DataRow In rowTL
                                If rowTL1("f_Discount") <> 0 Then
                                    If s_Tile = "" Then
                                        s_Tile = rowTL1("f_Discount").ToString
                                    Else
                                        s_Tile &= "; " & rowTL1("f_Discount").ToString
                                    End If
                                End If
                                If rowTL1("f_Discount2") <> 0 Then
                                    If s_Tile = "" Then
                                        s_Tile = rowTL1("f_Discount2").ToString
                                    Else
                                        s_Tile &= "; " & rowTL1("f_Discount2").ToString
                                    End If
                                End If
                            Next
                            row("TileCK") = s_Tile
                        Next
                    End If
                End If

            End If
            ' Rebuilds the table in ascending daymonth order by copying the schema and
            ' re-importing the sorted rows, so callers get a physically ordered table rather than
            ' a sorted view.
            If tb.Rows.Count > 0 Then
                Dim tableTemp As DataTable = tb.Copy
                tableTemp.Clear()
                Dim drArr() As DataRow = tb.Select("1=1", "daymonth asc")
                For Each dr As DataRow In drArr
                    tableTemp.ImportRow(dr)
                Next
                tb = tableTemp
            End If
        End If
        Return tb
    End Function


    ''' <summary>
    ''' Returns s_Num from sp_countMaxNumber_Income for the date: 1 when it is NULL, and 0 when the
    ''' query fails.
    ''' </summary>
    Public Function countMaxSophieu(ByVal d_Date As Date) As Double
        Dim T As Double
        Dim tbl As DataTable = getTableSQL("Exec [sp_countMaxNumber_Income] @d_Date", New SqlClient.SqlParameter() _
            {New SqlClient.SqlParameter("@d_Date", d_Date)})
        T = 0
        If Not tbl Is Nothing Then
            T = CDbl(IsNull(tbl.Rows(0)("s_Num"), 1))
        End If
        Return T
    End Function

    ''' <summary>
    ''' Returns s_ID from sp_getItemID_Income for the given nCase and IDSort, or an empty string
    ''' when there is no row or the query fails.
    ''' </summary>
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String ' ID mat hang con
        Dim sID As String = ""
        Dim arrPara(1) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@IDSort", IDSort)
        arrPara(1) = New SqlClient.SqlParameter("@nCase", nCase)
        Dim tbl As DataTable = Me.getTableSQL("Exec [sp_getItemID_Income] @nCase,@IDSort", arrPara)
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                sID = tbl.Rows(0)("s_ID")
            End If
        End If
        Return sID
    End Function

    ''' <summary>
    ''' Runs sp_getDebt for one customer and returns its table unchanged.
    ''' </summary>
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Dim sql As String = ""
        sql = "exec sp_getDebt @s_Object_ID"
        Dim arrPara(0) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)
        Return getTableSQL(sql, arrPara)
    End Function

    ''' <summary>
    ''' Finds an order's customer in V_Orders by s_Order_ID; returns an empty string when no row
    ''' matches.
    ''' </summary>
    Public Function getIDObject(ByVal Order As String) As String
        Dim sql As String = "select s_objectID as ID from V_Orders where s_Order_ID =@Order"
        Dim arPara(0) As SqlClient.SqlParameter
        arPara(0) = New SqlClient.SqlParameter("@Order", Order)
        Dim table As DataTable = getTableSQL(sql, arPara)
        Dim ID As String = ""
        If table.Rows.Count < 1 Then Return ID
        ID = IsNull(table.Rows(0)("ID"), "")
        Return ID
    End Function

    ''' <summary>
    ''' Runs sp_IncomeDetailPayMent for a document and returns the table unchanged.
    ''' </summary>
    Public Function getInfoIncomeDetailPayment(ByVal s_NumberID As String) As DataTable
        Dim sql As String = "exec sp_IncomeDetailPayMent @s_NumberID"
        Return getTableSQL(sql, New SqlClient.SqlParameter() _
        {New SqlClient.SqlParameter("@s_NumberID", s_NumberID)})
    End Function


End Class
