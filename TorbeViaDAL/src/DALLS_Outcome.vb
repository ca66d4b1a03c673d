' Reads and writes rows of LS_Outcome together with their child rows in PR_OutcomePaymentType,
' PR_NumberOutcome and PR_NumberOutcome_Commission, and keeps balance columns on Ls_Objects in
' step with them. UPDATEDB is the save path. It checks that the currency split adds up to the
' header total. On an edit it first calls DELETEDB on the same transaction, which reverses the
' earlier balance changes and removes the old rows. It then inserts the header and its balance
' updates in one batch, adds the child rows, and commits only at the end. getInfo and setInfo turn
' a row into an MLS_Outcome, and the remaining methods are mostly read-only list queries, many of
' which put a placeholder row at index 0.
Imports TorbeVia.Model
Imports System.Data.SqlClient
''' <summary>
''' Data access for LS_Outcome and its related tables; SQL runs through the inherited execSQL,
''' getTableSQL and getDatasetSQL helpers, either on their own or on an M_Connection transaction.
''' </summary>
Public Class DALLS_Outcome
    Inherits DALSQL
    ''' <summary>
    ''' Sets the IsDuyet flag of the one row whose s_ID matches and returns the execSQL result; no
    ''' other column or balance is touched.
    ''' </summary>
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        Return execSQL("Update Ls_Outcome set IsDuyet=@trangthai where s_ID=@ID", New SqlParameter() {New SqlParameter("@trangthai", trangthai), New SqlParameter("@ID", ID)})
    End Function
    ''' <summary>
    ''' Hands the date to DALLs_Imports and returns its result unchanged.
    ''' </summary>
    Private Function getIndexTable(ByVal dayMonth As Date) As String
        Dim dal As New DALLs_Imports
        Return dal.getIndexTable(dayMonth)
    End Function
    ''' <summary>
    ''' Writes b_IsSend for one row. getListUpload with Type 1 treats a null or 0 b_IsSend as
    ''' pending, so setting State to True takes the row out of that pending set.
    ''' </summary>
    Public Function UpdateStateUpload(ByVal ID As String, ByVal State As Boolean) As Boolean
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("ID", ID)
        arr(1) = New SqlParameter("State", State)
        Dim sSQL As String = "Update Ls_Outcome set b_IsSend=@State where s_ID=@ID"
        Return execSQL(sSQL, arr)
    End Function
    ''' <summary>
    ''' Builds a single batch of three SELECTs so that one round trip returns the headers, their
    ''' payment-type rows and their document links. A non-empty ID filters all three by that id.
    ''' Otherwise Type 0 returns everything ordered by date, and Type 1 returns only headers still
    ''' pending (b_IsSend null or 0) plus the child rows of those headers.
    ''' </summary>
    Public Function getListUpload(ByVal ID As String, ByVal Type As Integer) As DataSet
        Dim sSQL As String = ""
        sSQL &= " Select * from Ls_Outcome ls"
        If ID <> "" Then
            sSQL &= " where s_ID=@ID"
            sSQL &= " Select * from PR_OutcomePaymentType where s_Outcome_ID=@ID"
            sSQL &= " Select * from PR_NumberOutcome where s_OutcomeID=@ID"
        Else
            Select Case Type
                Case 0
                    sSQL &= " Order by ls.dt_DayMonth asc"
                    sSQL &= " Select pr.* from PR_OutcomePaymentType pr"
                    sSQL &= " Select pr.* from PR_NumberOutcome pr"
                Case 1
                    sSQL &= " where Isnull(b_IsSend,0)=0 Order by ls.dt_DayMonth asc"
                    sSQL &= " Select pr.* from PR_OutcomePaymentType pr,Ls_Outcome ls where pr.s_Outcome_ID=ls.s_ID AND Isnull(ls.b_IsSend,0)=0"
                    sSQL &= " Select pr.* from PR_NumberOutcome pr,Ls_Outcome ls where pr.s_OutcomeID=ls.s_ID AND Isnull(ls.b_IsSend,0)=0"
            End Select
        End If
        ' The ID parameter is always supplied, even when the chosen SELECTs never reference @ID.
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("ID", ID)
        Dim ds As DataSet = getDatasetSQL(sSQL, arr)
        If ds IsNot Nothing Then
            ' Tables are named by position in the batch: header, then payment types, then document
            ' links. Callers look them up by these names, so the SELECT order above must stay the
            ' same.
            ds.Tables(0).TableName = "Number"
            ds.Tables(1).TableName = "PaymentType"
            ds.Tables(2).TableName = "NumberOutcome"
        End If
        Return ds
    End Function
    ''' <summary>
    ''' Saves a whole record and its children in one transaction. It returns True only after Commit;
    ''' every other path ends in False with the transaction rolled back.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_Outcome) As Boolean
        Dim cnn As M_Connection = CreateTransaction()
        If cnn Is Nothing Then Return False
        Try
            ' A payment-type list is mandatory. Without it the total check below has nothing to
            ' compare, so the save stops and a log line is written.
            If m.arrOutcomePaymentType Is Nothing Then WriteLog("arrOutcomePaymentType is nothing") : Return False
            Dim Total As Decimal = 0
            ' Converts each currency line to the base amount and sums them. For example, 100 at
            ' rate 23,000 plus 700,000 at rate 1 gives 3,000,000.
            For Each o As MPR_OutcomePaymentType In m.arrOutcomePaymentType
                Total += o.m_Total * o.m_Exchange
            Next
            ' Allows a rounding gap of at most 1 unit. A header of 3,000,000.5 against lines of
            ' 3,000,000 passes; 3,000,002 fails, is logged and returns False, and the Finally
            ' block rolls back the open transaction.
            Dim delta As Decimal = Math.Abs(m.m_Total - Total)
            If delta > 1 Then WriteLog("Tổng số tiền theo đơn vị tiền tệ: " & Format(Total, "#,##0.##") & " không bằng tổng tiền của phiếu: " & Format(m.m_Total, "#,##0.##")) : Return False

            Dim sSQL As String = ""
            Dim sPhanTram, s_Group, sFields, sValue, sIndex As String
            sSQL = "" : sValue = "" : sFields = "" : sPhanTram = "" : s_Group = ""
            Dim isEdit As Boolean = False
            Dim dtNow As DateTime = Now
            ' New rows take m_Machinhanh; edits replace it below with the value already stored on
            ' the row, so saving never moves an existing row.
            Dim Machinhanh As Integer = m_Machinhanh
            ' An empty s_ID means insert. The new id is assigned here because the header insert
            ' and every child row below need it.
            If m.s_ID = "" Then
                'thêm mới
                m.s_ID = getNewID()
            Else
                'sửa
                Dim os As MLS_Outcome = getInfo(m.s_ID, , cnn)
                Machinhanh = os.Machinhanh
                If Not DELETEDB(m.s_ID, cnn) Then Return False
                isEdit = True
            End If
            sSQL = "INSERT INTO [LS_Outcome]"
            ' The column list and the sValue list are positional pairs. Any field added to one
            ' must be added to the other at the same place, including the optional columns
            ' appended below.
            sFields = "Machinhanh,IsDuyet,i_PaymentReason,s_CardType,s_CardNumber,f_PerCard,m_Diff,[s_ID], [s_NumberID], [dt_DayMonth], [m_Total], [m_Discount], [s_PaymentReason], "
            sFields &= "   [i_PaymentDebt], [b_isCash], [s_Note], [s_Word], [s_Payer], [s_Creator], [s_Editor], "
            sFields &= "   [dt_Create], [dt_Edit], [b_isCashFromImport], [s_IDDebt], [m_PrepayNext], [s_Import_ID] "
            sValue = "@Machinhanh,@IsDuyet,@i_PaymentReason,@s_CardType,@s_CardNumber,@f_PerCard,@m_Diff,@s_ID, @s_NumberID, @dt_DayMonth, @m_Total, @m_Discount, @s_PaymentReason, "
            sValue &= " @i_PaymentDebt, @b_isCash, @s_Note, @s_Word, @s_Payer, @s_Creator,  "
            ' On edit the original @dt_Create is kept and the server clock stamps dt_Edit with
            ' GETDATE(). On insert GETDATE() stamps creation, and s_Editor and dt_Edit are written
            ' as NULL.
            If isEdit Then
                sValue &= " @s_Editor,@dt_Create, GETDATE(), "
            Else
                sValue &= " NULL,GETDATE(), NULL, "
            End If
            sValue &= " @b_isCashFromImport, @s_IDDebt, @m_PrepayNext, @s_Import_ID"
            ' Empty optional keys are written as SQL null instead of an empty string.
            ' s_ConfirmConsignID and s_TransCurr differ: when empty they are left out of the
            ' insert entirely, so the column gets its default.
            If m.s_Object_ID <> "" Then
                sFields &= ", [s_Object_ID]"
                sValue &= ", @s_Object_ID"
            Else
                sFields &= ", [s_Object_ID]"
                sValue &= ", null"
            End If
            If m.i_GroupItem_ID <> "" Then
                sFields &= ",[i_GroupItem_ID]"
                sValue &= ",@i_GroupItem_ID"
            Else
                sFields &= ",[i_GroupItem_ID]"
                sValue &= ",null"
            End If
            If m.i_Item_ID <> "" Then
                sFields &= ",[i_Item_ID]"
                sValue &= ",@i_Item_ID"
            Else
                sFields &= ",[i_Item_ID]"
                sValue &= ",null"
            End If
            If m.s_Bank_ID <> "" Then
                sFields &= ",[s_Bank_ID]"
                sValue &= ",@s_Bank_ID"
            Else
                sFields &= ",[s_Bank_ID]"
                sValue &= ",null"
            End If
            If m.s_ConfirmConsignID <> "" Then
                sFields &= ",[s_ConfirmConsignID]"
                sValue &= ",@s_ConfirmConsignID"
            End If
            If m.s_TransCurr <> "" Then
                sFields &= ",[s_TransCurr]"
                sValue &= ",@s_TransCurr"
            End If
            If m.s_EmployeeID <> "" Then
                sFields &= ",[s_EmployeeID]"
                sValue &= ",@s_EmployeeID"
            Else
                sFields &= ",[s_EmployeeID]"
                sValue &= ",null"
            End If
            sSQL &= "(" & sFields & ") VALUES (" & sValue & ")"
            Dim So_T1 As Double
            ' Net amount used against m_PrepaySup: total plus discount minus difference minus
            ' prepay-next. For example, 1,000 + 50 − 10 − 200 = 840. DELETEDB uses the same
            ' formula, so the same @T is added back on delete.
            So_T1 = m.m_Total + m.m_Discount - m.m_Diff - m.m_PrepayNext
            ' Balance changes happen only when i_PaymentReason is 0. They are appended to the
            ' insert batch, so they succeed or fail together with it. Each i_PaymentDebt case has
            ' an exact mirror with opposite signs in DELETEDB, and any change here must be
            ' mirrored there.
            If (m.i_PaymentReason = 0) Then
                Select Case m.i_PaymentDebt
                    Case 0
                        'Nợ trả trước
                        sSQL &= " Update Ls_Objects set m_PrepaySup=isnull(m_PrepaySup,0)-@T where s_ID=@s_Object_ID"
                        ' The prepay-next movement is skipped when it is zero, since adding 0
                        ' would change nothing.
                        If Not m.m_PrepayNext = 0 Then
                            sSQL &= " Update Ls_Objects set Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)+@m_PrepayNext where s_ID=@s_Object_ID"
                        End If
                    Case 1
                        'Nợ trả sau 
                        sSQL &= " Update Ls_Objects set m_PrepaySup=isnull(m_PrepaySup,0)-@T where s_ID=@s_Object_ID"
                        sSQL &= " Update Ls_Objects set Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)-@m_Total where s_ID=@s_Object_ID"
                    Case 2 ' Tra no
                        sSQL &= " Update Ls_Objects set Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)+@m_Total where s_ID=@s_Object_ID"
                    Case 3 ' Nợ giữ
                        sSQL &= " Update Ls_Objects set Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)-@m_Total where s_ID=@s_Object_ID"
                End Select
            End If
            ' Parameters are at indexes 0 to 36. Only the names that appear in the built SQL are
            ' bound by the server, so the order in this array does not matter.
            Dim arr(36) As SqlParameter
            arr(0) = New SqlParameter("@s_ID", m.s_ID)
            arr(1) = New SqlParameter("@s_NumberID", m.s_NumberID)
            arr(2) = New SqlParameter("@dt_DayMonth", m.dt_DayMonth)
            arr(3) = New SqlParameter("@s_Object_ID", m.s_Object_ID)
            arr(4) = New SqlParameter("@i_Item_ID", m.i_Item_ID)
            arr(5) = New SqlParameter("@m_Total", m.m_Total)
            arr(6) = New SqlParameter("@m_Discount", m.m_Discount)
            arr(7) = New SqlParameter("@s_PaymentReason", m.s_PaymentReason)
            arr(8) = New SqlParameter("@i_PaymentDebt", m.i_PaymentDebt)
            arr(9) = New SqlParameter("@s_Bank_ID", m.s_Bank_ID)
            arr(10) = New SqlParameter("@b_isCash", m.b_isCash)
            arr(11) = New SqlParameter("@s_Note", m.s_Note)
            arr(12) = New SqlParameter("@s_Word", m.s_Word)
            arr(13) = New SqlParameter("@s_Payer", m.s_Payer)
            arr(14) = New SqlParameter("@s_ConfirmConsignID", m.s_ConfirmConsignID)
            arr(15) = New SqlParameter("@s_Creator", m.s_Creator)
            arr(16) = New SqlParameter("@s_Editor", m.s_Editor)
            arr(17) = New SqlParameter("@dt_Create", m.dt_Create)
            arr(18) = New SqlParameter("@dt_Edit", m.dt_Edit)
            arr(19) = New SqlParameter("@b_isCashFromImport", m.b_isCashFromỊmport)
            arr(20) = New SqlParameter("@m_OldPrepay", m.m_OldPrepay)
            arr(21) = New SqlParameter("@m_BankMoney", m.m_BankMoney)
            arr(22) = New SqlParameter("@m_OldBankMoney", m.m_OldBankMoney)
            arr(23) = New SqlParameter("@s_IDDebt", m.s_IDDebt)
            arr(24) = New SqlParameter("@m_PrepayNext", m.m_PrepayNext)
            arr(25) = New SqlParameter("@s_Import_ID", m.s_Import_ID)
            arr(26) = New SqlParameter("@i_GroupItem_ID", m.i_GroupItem_ID)
            arr(27) = New SqlParameter("@s_TransCurr", m.s_TransCurr)
            arr(28) = New SqlParameter("@m_Diff", m.m_Diff)
            arr(29) = New SqlParameter("@s_CardType", m.s_CardType)
            arr(30) = New SqlParameter("@s_CardNumber", m.s_CardNumber)
            arr(31) = New SqlParameter("@f_PerCard", m.f_PerCard)
            arr(32) = New SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            arr(33) = New SqlParameter("@i_PaymentReason", m.i_PaymentReason)
            arr(34) = New SqlParameter("@IsDuyet", m.IsDuyet)
            arr(35) = New SqlParameter("@T", So_T1)
            arr(36) = New SqlParameter("@Machinhanh", Machinhanh)
            ' Child rows are written only after the header batch succeeds. If execSQL fails,
            ' control falls to the final Return False and the Finally block rolls back.
            If execSQL(cnn, sSQL, arr) Then
                '-----------------------
                If m.arrOutcomePaymentType IsNot Nothing Then

                    ' Each payment-type line is linked to the header id; UPDATE_PaymentType then
                    ' gives it a fresh id of its own.
                    For Each obj As MPR_OutcomePaymentType In m.arrOutcomePaymentType
                        obj.s_Outcome_ID = m.s_ID
                        If Not UPDATE_PaymentType(obj, cnn) Then Return False
                    Next
                End If
                '-------
                If m.arrNumberOutcome IsNot Nothing Then
                    For Each obj As MPR_NumberOutcome In m.arrNumberOutcome
                        obj.s_OutcomeID = m.s_ID
                        ' For reason 0, each linked document's remaining amount is read through
                        ' cnn, so the query sees changes made earlier in this transaction,
                        ' including the DELETEDB of an edit.
                        If m.i_PaymentReason = 0 Then
                            sSQL = "Select top 1 TotalNew,s_Import_ID from V_NumberOutcomeNew where NumberID=@ID"
                            Dim tbl As DataTable = getTableSQL(cnn, sSQL, New SqlParameter() {New SqlParameter("@ID", obj.s_NumberID)})
                            If tbl Is Nothing Then Return False
                            If tbl.Rows.Count = 0 Then Return False
                            Dim s_Import_ID As String = tbl.Rows(0)("s_Import_ID").ToString
                            Dim TotalNew As Double = IsNull(tbl.Rows(0)("TotalNew"), 0)
                            ' Allocation may exceed the remaining amount by at most 0.001. With
                            ' 500 remaining, 500.0005 passes and 500.01 rolls back and shows a
                            ' message.
                            Dim cha As Double = obj.m_Total - TotalNew
                            If cha > 0.001 Then
                                cnn.Rollback()
                                MsgBox("Chứng từ [" & s_Import_ID & "] tiền nợ còn lại(" & Format(TotalNew, "#,##0.###") & ") nhở hơn tiền hoạch toán(" & Format(obj.m_Total, "#,##0.###") & vbCrLf & _
                                         "Vui lòng refresh lại dữ liệu", MsgBoxStyle.Critical)
                                Return False
                            End If

                            '-----

                            If Not UPDATE_Number(obj, cnn) Then
                                cnn.Rollback() : Return False
                            End If
                        Else
                            ' For any other reason the allocation goes to the commission table,
                            ' with no remaining-amount check and no balance change.
                            If Not UPDATE_Commission(obj, cnn) Then Return False
                        End If

                    Next
                End If

                cnn.Commit()
                Return True
            End If
        Catch ex As Exception
            ' Any exception rolls back, logs the message and falls through to Return False.
            If cnn IsNot Nothing Then
                cnn.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            ' A final guard: any transaction still held when the method leaves is rolled back,
            ' which covers the early Return False paths inside the Try.
            If cnn IsNot Nothing AndAlso cnn.m_Transaction IsNot Nothing Then cnn.Rollback()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Checks that the document still exists and that its remaining TotalNew covers m_Total, then
    ''' inserts the link row on cn. The comparison here is strict: 500 remaining against 500.0005 is
    ''' refused, although the caller's 0.001 tolerance let it through. It rolls back cn itself for a
    ''' missing row or a short balance, but not when the query fails.
    ''' </summary>
    Private Function UPDATE_Number(ByVal m As MPR_NumberOutcome, ByVal cn As M_Connection) As Boolean
        Dim tbl As DataTable = getTableSQL(cn, "Select top 1 s_Import_ID,TotalNew from V_NumberOutcomeNew where NumberID=@ID", New SqlParameter() {New SqlParameter("@ID", m.s_NumberID)})
        If tbl Is Nothing Then
            MsgBox("Lỗi kiểm tra chứng từ", MsgBoxStyle.Critical)
            Return False
        End If
        If tbl.Rows.Count = 0 Then cn.Rollback() : MsgBox("Chứng từ không tồn tại", MsgBoxStyle.Critical) : Return False
        Dim s_Import_ID As String = tbl.Rows(0)("s_Import_ID").ToString
        Dim TotalNew As Double = IsNull(tbl.Rows(0)("TotalNew"), 0)
        If TotalNew < m.m_Total Then cn.Rollback() : MsgBox("Tiền còn nợ của chứng từ [" & s_Import_ID & "] (" & Format(TotalNew, "#,##0.##") & ") nhỏ hơn tiền chi(" & Format(m.m_Total, "#,##0.##") & ")", MsgBoxStyle.Critical) : Return False
        ' Every save writes a new id, because edits delete and re-insert the links instead of
        ' updating them.
        m.s_ID = getNewID()
        Dim sSQL As String = "INSERT INTO [PR_NumberOutcome]([s_ID], [s_OutcomeID], [s_NumberID], [m_Total], [s_Note]) "
        sSQL &= " VALUES (@s_ID, @s_OutcomeID, @s_NumberID, @m_Total, @s_Note)"
        Dim arr(4) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", m.s_ID)
        arr(1) = New SqlParameter("@s_OutcomeID", m.s_OutcomeID)
        arr(2) = New SqlParameter("@s_NumberID", m.s_NumberID)
        arr(3) = New SqlParameter("@m_Total", m.m_Total)
        arr(4) = New SqlParameter("@s_Note", m.s_Note)
        Return execSQL(cn, sSQL, arr)
    End Function
    ''' <summary>
    ''' Inserts a commission link on cn with a fresh id. No balance or remaining-amount check is
    ''' made at this level.
    ''' </summary>
    Private Function UPDATE_Commission(ByVal m As MPR_NumberOutcome, ByVal cn As M_Connection) As Boolean
        m.s_ID = getNewID()
        Dim sSQL As String = " INSERT INTO [PR_NumberOutcome_Commission]([s_ID], [s_OutcomeID], [s_NumberID], [m_Total], [s_Note]) "
        sSQL &= " VALUES (@s_ID, @s_OutcomeID, @s_NumberID, @m_Total, @s_Note)"
        Dim arr(4) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", m.s_ID)
        arr(1) = New SqlParameter("@s_OutcomeID", m.s_OutcomeID)
        arr(2) = New SqlParameter("@s_NumberID", m.s_NumberID)
        arr(3) = New SqlParameter("@m_Total", m.m_Total)
        arr(4) = New SqlParameter("@s_Note", m.s_Note)
        Return execSQL(cn, sSQL, arr)
    End Function
    ''' <summary>
    ''' Maps the stored procedure's rows into models, turning null columns into "" or 0. It returns
    ''' an empty list, not Nothing, when the query fails.
    ''' </summary>
    Public Function getInfoNumber(ByVal s_NumberID As String) As IList(Of MPR_NumberOutcome)
        Dim sSQL As String = "Exec [sp_getInfo_NumberOutcome] @s_NumberID"
        Dim tbl As DataTable = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@s_NumberID", s_NumberID)})
        Dim lst As New List(Of MPR_NumberOutcome)
        If tbl IsNot Nothing Then
            For Each dr As DataRow In tbl.Rows
                Dim o As New MPR_NumberOutcome
                o.s_ID = IsNull(dr("s_ID"), "")
                o.s_OutcomeID = IsNull(dr("s_OutcomeID"), "")
                o.s_NumberID = IsNull(dr("s_NumberID"), "")
                o.m_Total = IsNull(dr("m_Total"), 0)
                o.s_Note = IsNull(dr("s_Note"), "")
                o.i_IDSort = IsNull(dr("i_IDSort"), 0)
                lst.Add(o)
            Next
        End If
        Return lst
    End Function

    ''' <summary>
    ''' Inserts one currency line on cn with a fresh id; s_Outcome_ID must already be set by the
    ''' caller.
    ''' </summary>
    Private Function UPDATE_PaymentType(ByVal m As MPR_OutcomePaymentType, ByVal cn As M_Connection) As Boolean
        m.s_ID = getNewID()
        Dim sSQL As String = "INSERT INTO [PR_OutcomePaymentType]([s_ID], [s_Outcome_ID], [m_Total], [i_Currency],[m_Exchange], [s_Note]) "
        sSQL &= " VALUES (@s_ID, @s_Outcome_ID, @m_Total, @i_Currency, @m_Exchange, @s_Note)"
        Dim arr(5) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", m.s_ID)
        arr(1) = New SqlParameter("@s_Outcome_ID", m.s_Outcome_ID)
        arr(2) = New SqlParameter("@m_Total", m.m_Total)
        arr(3) = New SqlParameter("@i_Currency", m.i_Currency)
        arr(4) = New SqlParameter("@m_Exchange", m.m_Exchange)
        arr(5) = New SqlParameter("@s_Note", m.s_Note)
        Return execSQL(cn, sSQL, arr)
    End Function
    ''' <summary>
    ''' Loads currency lines for one header, on cn when it is given. A failed query or no rows gives
    ''' an empty list.
    ''' </summary>
    Private Function getInfoPaymentType(ByVal s_Outcome_ID As String, ByVal cn As M_Connection) As IList(Of MPR_OutcomePaymentType)

        Dim sSQL As String = "Exec [sp_getInfo_OutcomePaymentType] @s_Outcome_ID"
        Dim tbl As DataTable = getTableSQL(cn, sSQL, New SqlParameter() {New SqlParameter("@s_Outcome_ID", s_Outcome_ID)})
        Dim lst As New List(Of MPR_OutcomePaymentType)
        Dim i As Integer
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then

                For i = 0 To tbl.Rows.Count - 1
                    Dim o As New MPR_OutcomePaymentType
                    o.s_ID = IsNull(tbl.Rows(i)("s_ID"), "")
                    o.s_Outcome_ID = IsNull(tbl.Rows(i)("s_Outcome_ID"), "")
                    o.m_Total = IsNull(tbl.Rows(i)("m_Total"), 0)
                    o.i_Currency = IsNull(tbl.Rows(i)("i_Currency"), 0)
                    o.s_CurName = IsNull(tbl.Rows(i)("curName"), "")
                    o.m_Exchange = IsNull(tbl.Rows(i)("m_Exchange"), 0)
                    ' m_EndTotal is computed here, not read from the database. For example, 100 at
                    ' an exchange of 23,000 gives 2,300,000, the same product UPDATEDB sums.
                    o.m_EndTotal = o.m_Total * o.m_Exchange
                    o.s_Note = IsNull(tbl.Rows(i)("s_Note"), "")
                    o.i_IDSort = IsNull(tbl.Rows(i)("i_IDSort"), 0)
                    lst.Add(o)

                Next
            End If
        End If
        Return lst
    End Function
    ''' <summary>
    ''' Returns True when column c of the procedure's first row is above zero. It returns False when
    ''' the query itself fails.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_NumberID As String, ByVal s_ID As String) As Boolean
        Dim sSQL As String = "Exec [sp_CheckDulicate_Outcome] @s_NumberID, @s_ID"
        Dim tbl As DataTable = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@s_NumberID", s_NumberID), New SqlParameter("@s_ID", s_ID)})
        If tbl Is Nothing Then Return False
        If tbl.Rows(0)("c") > 0 Then Return True
        Return False
    End Function
    Public Function CheckDelete(ByVal ID As String) As Boolean

    End Function
    ''' <summary>
    ''' Checks whether the object's money is enough to cover this record. Required amount =
    ''' m_PrepayNext, plus m_Total when i_PaymentDebt is 2. Available amount = TotalNew + the stored
    ''' Instock_Deposit_Outcome. For example, with prepay-next 200 and case 2 total 1,000, 1,200 is
    ''' needed; 300 + 800 = 1,100 falls short, so the result is False. A missing object row also
    ''' gives False.
    ''' </summary>
    Public Function Kiemtratiengoidau(ByVal s_ID As String, ByVal TotalNew As Decimal) As Boolean
        Dim Instock_Deposit_Outcome As Decimal
        Dim info As MLS_Outcome = getInfo(s_ID)
        Dim t_sSQL As String = ""
        t_sSQL = "Select TOP 1 Instock_Deposit_Outcome from Ls_Objects where s_ID=@s_Object_ID"
        Dim t_dtb As DataTable = getTableSQL(t_sSQL, New SqlParameter() {New SqlParameter("@s_Object_ID", info.s_Object_ID)})
        If t_dtb Is Nothing OrElse t_dtb.Rows.Count = 0 Then Return False
        Instock_Deposit_Outcome = IsNull(t_dtb.Rows(0)("Instock_Deposit_Outcome"), False)
        Dim m_total As Decimal = info.m_PrepayNext
        If info.i_PaymentDebt = 2 Then
            m_total += info.m_Total
        End If
        If m_total > (TotalNew + Instock_Deposit_Outcome) Then Return False

        Return True
    End Function
    ''' <summary>
    ''' Starts from the object's stored Instock_Deposit_Outcome. When s_ID is given, it removes this
    ''' record's own effect the way DELETEDB would, giving the balance as if the record were not
    ''' saved. For example, 5,000 stored and a case 2 record of 1,000 gives 4,000. Case 3 changes
    ''' Instock_Deposit_Income instead, so it leaves this figure alone.
    ''' </summary>
    Public Function getTienGoiDau(ByVal s_ID As String, ByVal s_Object_ID As String) As Double
        Dim money As Double = 0
        Dim t_sSQL As String = ""
        t_sSQL = "Select Instock_Deposit_Outcome as m_total from Ls_Objects WHERE s_ID=@s_Object_ID"
        Dim t_dtb As DataTable = getTableSQL(t_sSQL, New SqlParameter() {New SqlParameter("@s_Object_ID", s_Object_ID)})
        If t_dtb IsNot Nothing AndAlso t_dtb.Rows.Count > 0 Then
            money = IsNull(t_dtb.Rows(0)("m_total"), 0)
        End If
        If s_ID <> "" Then
            Dim muahang As MLS_Outcome = getInfo(s_ID)
            If muahang IsNot Nothing AndAlso muahang.s_ID <> "" Then
                Dim Total As Double = muahang.m_Total
                If muahang.i_PaymentReason = 0 Then
                    Select Case muahang.i_PaymentDebt
                        Case 0
                            'Nợ trả trước
                            money -= muahang.m_PrepayNext
                        Case 1
                            'Nợ trả sau 
                            money += Total
                        Case 2 ' Tra no
                            money -= Total
                        Case 3 ' Nợ giữ
                    End Select
                End If
            End If
        End If
        Return money
    End Function
    ''' <summary>
    ''' Sums thu − tra from V_DepositOutcome for the object over days strictly before DayMonth. Only
    ''' the date part is put in the query, so any time of day is ignored. No rows give 0 through
    ''' isnull.
    ''' </summary>
    Public Function getMoneyPaymentDebt(ByVal s_ID As String, ByVal s_Object_ID As String, ByVal DayMonth As DateTime) As Double

        Dim money As Double = 0
        Dim t_sSQL As String = ""
        t_sSQL = "Select isnull(Sum(thu-tra),0) as T from V_DepositOutcome where s_Object_ID=@s_Object_ID AND dt_DayMonth<'" & Format(DayMonth, "yyyy-MM-dd") & "'"
        Dim t_dtb As DataTable = getTableSQL(t_sSQL, New SqlParameter() {New SqlParameter("@s_Object_ID", s_Object_ID), New SqlParameter("@DayMonth", DayMonth)})
        If t_dtb IsNot Nothing AndAlso t_dtb.Rows.Count > 0 Then
            money = IsNull(t_dtb.Rows(0)("T"), 0)
        End If
        Return money
    End Function
    ''' <summary>
    ''' Removes a record and undoes its balance effects. When cnn is Nothing it opens, commits or
    ''' rolls back its own transaction. When a caller's transaction is passed in, it neither commits
    ''' nor rolls back, and the caller owns the outcome.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String, ByVal cnn As M_Connection) As Boolean
        Dim blnNewCnn As Boolean = False
        If cnn Is Nothing Then
            cnn = CreateTransaction() : If cnn Is Nothing Then Return False
            blnNewCnn = True
        End If
        'xóa số phiếu                                       
        Dim sSQL As String = ""
        ' getInfo returns Nothing only when the query fails; a missing row comes back as an empty
        ' model.
        Dim Oj As MLS_Outcome = getInfo(ID, , cnn)
        If Oj Is Nothing Then
            If blnNewCnn AndAlso cnn.m_Transaction IsNot Nothing Then cnn.Rollback()
            Return False
        End If
        Dim So_T1 As Double
        So_T1 = Oj.m_Total + Oj.m_Discount - Oj.m_Diff - Oj.m_PrepayNext

        ' Opposite signs to the UPDATEDB batch for each i_PaymentDebt case, using the stored row's
        ' values so the exact amounts applied at save time are reversed.
        If Oj.i_PaymentReason = 0 Then
            Select Case Oj.i_PaymentDebt
                Case 0
                    'Nợ trả trước
                    sSQL = "Update Ls_Objects set m_PrepaySup=isnull(m_PrepaySup,0)+@T where s_ID=@s_Object_ID"
                    If Not Oj.m_PrepayNext = 0 Then
                        sSQL &= " Update Ls_Objects set Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)-@m_PrepayNext where s_ID=@s_Object_ID"
                    End If
                Case 1
                    'Nợ trả sau 
                    sSQL = "Update Ls_Objects set m_PrepaySup=isnull(m_PrepaySup,0)+@T where s_ID=@s_Object_ID"
                    sSQL &= " Update Ls_Objects set Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)+@m_Total where s_ID=@s_Object_ID"
                Case 2 ' Tra no
                    sSQL = "Update Ls_Objects set Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)-@m_Total where s_ID=@s_Object_ID"
                Case 3 ' Nợ giữ
                    sSQL = "Update Ls_Objects set Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)+@m_Total where s_ID=@s_Object_ID"
            End Select
        End If
        ' The separator keeps the batch valid whether or not a balance statement came first.
        ' Children are deleted before the header row.
        sSQL &= vbCrLf
        sSQL &= " Delete from Pr_NumberOutcome_Commission where s_OutcomeID=@s_ID" & vbCrLf
        sSQL &= " Delete from PR_OutcomePaymentType where s_Outcome_ID=@s_ID" & vbCrLf
        sSQL &= " Delete from PR_NumberOutcome where s_OutcomeID=@s_ID" & vbCrLf
        sSQL &= " Delete from LS_Outcome where [s_ID]=@s_ID"
        Dim arr(4) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", ID)
        arr(1) = New SqlParameter("@T", So_T1)
        arr(2) = New SqlParameter("@m_PrepayNext", Oj.m_PrepayNext)
        arr(3) = New SqlParameter("@m_Total", Oj.m_Total)
        arr(4) = New SqlParameter("@s_Object_ID", Oj.s_Object_ID)
        If execSQL(cnn, sSQL, arr) Then
            If blnNewCnn Then cnn.Commit()
            Return True
        End If
        If blnNewCnn AndAlso cnn.m_Transaction IsNot Nothing Then cnn.Rollback()
        Return False
    End Function

    ''' <summary>
    ''' Returns rows for a date range, limited by the user's permissions. Non-admin users, compared
    ''' without regard to case, see only rows whose group and employee are null or in their allowed
    ''' lists. When ICO.txt exists in the working directory, each row also gets the import numbers
    ''' linked through Pr_NumberOutcome.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String) As DataTable
        Dim IsICO As Boolean = False

        If IO.File.Exists("ICO.txt") Then
            IsICO = True
        End If
        Dim sSQL As String = ""
        sSQL = "Select v.*"
        If IsICO Then sSQL &= ",SoPhieuNhap=o.s_Import_ID"
        sSQL &= " from V_Outcome v"
        If IsICO Then
            sSQL &= " Left JOIN("
            sSQL &= " Select pr.s_OutcomeID,v.s_Import_ID"
            sSQL &= " from Pr_NumberOutcome pr"
            sSQL &= " JOIN Ls_Imports v ON v.s_ID=pr.s_NumberID"
            sSQL &= ") as o ON v.s_ID=o.s_OutcomeID"
        End If
        sSQL &= " where 1=1"
        If m_Multichinhanh Then sSQL &= PhanQuyenChinhanh(uid, "v")
        Dim s_date As String = getQueryDate(cseTime, fromDate, toDate, "v.dt_DayMonth")
        If s_date <> "" Then sSQL &= s_date
        If uid.ToLower <> "admin" Then
            sSQL &= " AND (v.s_ObjectGroup_ID is null OR v.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid) & ")"
            sSQL &= " AND (v.s_EmployeeID is null OR v.s_EmployeeID in " & DanhsachPhanquyenNhanvien(uid) & ")"
        End If
        If m_Multichinhanh Then sSQL &= PhanQuyenChinhanh(uid, "v")
        sSQL &= " order by v.DayMonth desc,v.Sophieu desc"
        Dim arr(2) As SqlParameter
        arr(0) = New SqlParameter("@fromDate", fromDate)
        arr(1) = New SqlParameter("@toDate", toDate)
        arr(2) = New SqlParameter("@uid", uid)
        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        ' The ICO join returns one row per linked import, so rows are merged by s_ID into an empty
        ' table with the V_Outcome schema. The first occurrence is copied and later ones append
        ' their number. For example, a record linked to N1 and N2 becomes one row with "N1, N2",
        ' at the position of its first occurrence.
        If IsICO AndAlso tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
            Dim tblN As DataTable = getTableSQL("Select *,SoPhieuNhap=N'' from V_Outcome where 1=0")
            tblN.PrimaryKey = New DataColumn() {tblN.Columns("s_ID")}
            For Each dr As DataRow In tbl.Rows
                Dim drs() As DataRow = tblN.Select("s_ID='" & dr("s_ID") & "'")
                If drs.Length = 0 Then
                    tblN.ImportRow(dr)
                Else
                    If drs(0)("SoPhieuNhap").ToString = "" Then
                        drs(0)("SoPhieuNhap") = dr("SoPhieuNhap").ToString
                    Else
                        drs(0)("SoPhieuNhap") &= ", " & dr("SoPhieuNhap").ToString
                    End If
                End If
            Next
            tbl = tblN
        End If
        Return tbl
    End Function
    ''' <summary>
    ''' Lists commission allocations of one record with their order data. DayNum is the number of
    ''' days from the document date to the record date, and rows with no order are excluded.
    ''' </summary>
    Public Function getListDetailCommission(ByVal s_Outcome_ID As String) As DataTable
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_Outcome_ID", s_Outcome_ID)
        Dim sSQL As String = ""
        sSQL = " SELECT vo.s_Order_ID, v.*, vo.m_OrderTotal, " & _
                " v.Total as TotalPay, ISNULL(pr.m_Total,0) AS PayMoney, " & _
                " vo.s_Note," & _
                " ISNULL(DATEDIFF(day,v.DayMonth,lsi.dt_DayMonth),0) as DayNum, " & _
                " CAST(0 as money) as m_Discount,vo.f_Commission,vo.m_Commission " & _
                " FROM V_NumberIncomeNew v LEFT OUTER JOIN PR_NumberOutcome_Commission pr ON v.NumberID=pr.s_NumberID " & _
                " LEFT OUTER JOIN LS_Outcome lsi ON pr.s_OutcomeId=lsi.s_ID " & _
                " LEFT OUTER JOIN V_FullOrder vo ON v.NumberID=vo.s_ID " & _
                " WHERE vo.s_Order_ID is not null and pr.s_OutcomeID=@s_Outcome_ID " & _
                " "
        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        Return tbl
    End Function
    ''' <summary>
    ''' Returns every LS_Outcome row whose s_IDDebt points at the given id.
    ''' </summary>
    Public Function getSIDDebt(ByVal SID As String) As DataTable
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@SID", SID)
        Dim sSQL As String = ""
        sSQL = "Select * from LS_Outcome Where s_IDDebt=@SID"
        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        Return tbl
    End Function
    ''' <summary>
    ''' Takes the first document linked to the record and returns its details only when m_Total,
    ''' converted from string to a number, is below that document's m_ImportTotal. For example,
    ''' "400" against 1,000 returns the table. In every other case, including no link, it returns
    ''' Nothing.
    ''' </summary>
    Public Function getImportIDDebt(ByVal s_Outcome_ID As String, ByVal m_Total As String) As DataTable
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_Outcome_ID", s_Outcome_ID)
        Dim sSQL As String = ""

        sSQL = "Select * From PR_NumberOutcome Where s_OutcomeID=@s_Outcome_ID"
        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                Dim s_Number_ID As String = IsNull(tbl.Rows(0)("s_NumberID"), "")
                If s_Number_ID <> "" Then
                    sSQL = "Select vo.m_ImportTotal, vo.dt_ImportDate,vo.s_Import_ID, v.* "
                    sSQL &= " From V_NumberOutcome v LEFT OUTER JOIN LS_Imports vo ON v.NumberID=vo.s_ID "
                    sSQL &= " Where v.NumberID='" & s_Number_ID.Replace("'", "''") & "'"
                    tbl = getTableSQL(sSQL)
                    If Not tbl Is Nothing Then
                        If tbl.Rows.Count > 0 Then
                            If (m_Total < CDbl(IsNull(tbl.Rows(0)("m_ImportTotal"), 0))) Then
                                Return tbl
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Copies one row into a new model; a Nothing row gives an empty model. dt_Edit defaults to
    ''' 1900-01-01 when null. With fullInfo, the currency lines are loaded on the same connection.
    ''' </summary>
    Private Function setInfo(ByVal dr As DataRow, ByVal fullInfo As Boolean, ByVal cn As M_Connection) As MLS_Outcome
        Dim o As New MLS_Outcome
        If Not dr Is Nothing Then
            o.s_ID = IsNull(dr("s_ID"), "")
            o.s_NumberID = IsNull(dr("s_NumberID"), "")
            o.s_TransCurr = IsNull(dr("s_TransCurr"), "")
            o.dt_DayMonth = IsNull(dr("dt_DayMonth"), "")
            o.s_Object_ID = IsNull(dr("s_Object_ID"), "")
            o.i_Item_ID = IsNull(dr("i_Item_ID"), "")
            o.m_Total = IsNull(dr("m_Total"), 0)
            o.m_Discount = IsNull(dr("m_Discount"), 0)
            o.s_PaymentReason = IsNull(dr("s_PaymentReason"), "")
            o.i_PaymentDebt = CInt(IsNull(dr("i_PaymentDebt"), 0))
            o.s_Bank_ID = IsNull(dr("s_Bank_ID"), "")
            o.b_isCash = IsNull(dr("b_isCash"), False)
            o.s_Note = IsNull(dr("s_Note"), "")
            o.i_IDSort = IsNull(dr("i_IDSort"), 0)
            o.s_Word = IsNull(dr("s_Word"), "")
            o.s_Payer = IsNull(dr("s_Payer"), "")
            o.s_ConfirmConsignID = IsNull(dr("s_ConfirmConsignID"), "")
            o.s_Creator = IsNull(dr("s_Creator"), "")
            o.s_Editor = IsNull(dr("s_Editor"), "")
            o.dt_Create = IsNull(dr("dt_Create"), Now)
            o.dt_Edit = IsNull(dr("dt_Edit"), CDate("1900-1-1"))
            o.b_isCashFromỊmport = IsNull(dr("b_isCashFromImport"), False)
            o.s_IDDebt = IsNull(dr("s_IDDebt"), "")
            o.m_PrepayNext = IsNull(dr("m_PrepayNext"), 0)
            o.s_Import_ID = IsNull(dr("s_Import_ID"), "")
            o.i_GroupItem_ID = IsNull(dr("i_GroupItem_ID"), "")
            o.s_CardType = IsNull(dr("s_CardType"), "")
            o.s_CardNumber = IsNull(dr("s_CardNumber"), "")
            o.f_PerCard = IsNull(dr("f_PerCard"), 0)
            o.s_EmployeeID = IsNull(dr("s_EmployeeID"), "")
            o.Machinhanh = IsNull(dr("Machinhanh"), 0)
            ' When i_PaymentReason is null, the reason is taken from the text: any s_PaymentReason
            ' other than the quoted one becomes 1. That text leaves the model's default value,
            ' which is the reason-0 path that changes balances.
            If Not IsDBNull(dr("i_PaymentReason")) Then
                o.i_PaymentReason = dr("i_PaymentReason")
            Else
                If o.s_PaymentReason <> "Chi công nợ" Then
                    o.i_PaymentReason = 1
                End If
            End If
            ' IsDuyet is read only when the column exists, so rows from a source without it still
            ' map.
            If dr.Table.Columns.Contains("IsDuyet") Then
                o.IsDuyet = IsNull(dr("IsDuyet"), False)
            End If
            If fullInfo Then
                o.arrOutcomePaymentType = getInfoPaymentType(o.s_ID, cn)
            End If

        End If
        Return o
    End Function
    ''' <summary>
    ''' Returns the stored date, or the current time when the row is missing or the query fails.
    ''' </summary>
    Public Function getDate_OutCome(ByVal ID As String) As DateTime
        Dim sSQL As String = "select dt_DayMonth from LS_Outcome where s_ID=@s_ID"
        Dim tbl As DataTable = getTableSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", ID)})
        If tbl IsNot Nothing Then
            If tbl.Rows.Count > 0 Then Return tbl.Rows(0)("dt_DayMonth")
        End If
        Return Now
    End Function
    ''' <summary>
    ''' Loads one record, on cn when it is given, so that it can run inside a transaction. It
    ''' returns Nothing only when the query fails and an empty model when no row matches. m_Diff is
    ''' set here, after setInfo, only if the column exists.
    ''' </summary>
    Public Function getInfo(ByVal ID As String, Optional ByVal fullInfo As Boolean = False, Optional ByVal cn As M_Connection = Nothing) As MLS_Outcome
        Dim tbl As DataTable = getTableSQL(cn, "Select TOP 1 * from LS_Outcome where [s_ID]=@s_ID", New SqlParameter() {New SqlParameter("@s_ID", ID)})
        If tbl Is Nothing Then Return Nothing
        Dim md As New MLS_Outcome
        If tbl.Rows.Count > 0 Then
            md = setInfo(tbl.Rows(0), fullInfo, cn)
            If tbl.Columns.Contains("m_Diff") Then md.m_Diff = IsNull(tbl.Rows(0)("m_Diff"), 0)
        End If
        Return md
    End Function
    ''' <summary>
    ''' Same as getInfoPaymentType, but outside any transaction.
    ''' </summary>
    Public Function getOutcomPaymentTypeInfo(ByVal s_Outcome_ID As String) As List(Of MPR_OutcomePaymentType)
        Dim lst As IList(Of MPR_OutcomePaymentType) = getInfoPaymentType(s_Outcome_ID, Nothing)
        Return lst
    End Function

    ''' <summary>
    ''' Valid objects flagged as suppliers, ordered by name and then code.
    ''' </summary>
    Public Function getListObject() As DataTable
        Dim sSQL As String = "Select * from LS_Objects where b_supplier=1 and b_Valid=1 Order by s_Name, s_Object_ID asc"
        Return getTableSQL(sSQL)
    End Function
    ''' <summary>
    ''' Valid objects flagged as customers, in the same order.
    ''' </summary>
    Public Function getListCustomer() As DataTable
        Dim sSQL As String = "Select * from LS_Objects where b_Customer=1 and b_Valid=1 Order by s_Name, s_Object_ID asc"
        Dim tbl As DataTable = getTableSQL(sSQL)
        Return tbl
    End Function
    Public Function getListOtherOutcome() As DataSet
        Dim dal As New DALLS_OtherOutcome
        Dim ds As DataSet = dal.getListDS
        Return ds
    End Function

    ''' <summary>
    ''' Puts a placeholder row with s_ID "-1" at index 0. IsNew chooses the add-new label, otherwise
    ''' the select-all label.
    ''' </summary>
    Public Function getListOtherOutcome(s_ID As String, ByVal s_ID_Other As String, ByVal IsType As Integer, Optional ByVal IsNew As Boolean = True) As DataTable
        Dim dal As New DALLS_OtherOutcome
        Dim tbl As DataTable = dal.getList(s_ID, s_ID_Other, IsType)
        If tbl Is Nothing Then Return Nothing
        Dim dr As DataRow = tbl.NewRow
        dr("s_ID") = "-1"
        If IsNew Then
            dr("s_IDKH") = ModFunction.m_AddNew
            dr("s_Name") = ""
        Else
            dr("s_IDKH") = ""
            dr("s_Name") = ModFunction.m_SelectAll
        End If
        tbl.Rows.InsertAt(dr, 0)
        Return tbl
    End Function

    ''' <summary>
    ''' Adds a placeholder row with s_ID "-1", then filters the view. The view keeps rows whose
    ''' s_Uplevel, with null read as empty, equals the given value and whose s_ID differs from
    ''' ChiLuanChuyen. The placeholder has an empty s_Uplevel, so it shows only when s_Uplevel is
    ''' empty. Quotes are doubled so that values containing an apostrophe keep the filter valid.
    ''' </summary>
    Public Function getListMethodOtherOut(ByVal s_Uplevel As String, Optional ByVal ChiLuanChuyen As String = "", Optional ByVal isReport As Boolean = False) As DataTable
        Dim dal As New DALLS_OtherOutcome
        Dim tbl As DataTable = dal.getList()
        If tbl Is Nothing Then Return Nothing
        Dim dr As DataRow = tbl.NewRow
        If Not isReport Then
            dr("s_IDKH") = ModFunction.m_AddNew
            dr("s_Name") = ""
        Else
            dr("s_IDKH") = ModFunction.m_SelectAll
            dr("s_Name") = ModFunction.m_SelectAll
        End If
        dr("s_ID") = "-1"
        dr("s_Uplevel") = ""
        tbl.Rows.InsertAt(dr, 0)
        If s_Uplevel <> "" Then
            tbl.DefaultView.RowFilter = "isnull(s_Uplevel,'')='" & s_Uplevel.Replace("'", "''") & "' and s_ID<>'" & ChiLuanChuyen.Replace("'", "''") & "'"
        Else
            tbl.DefaultView.RowFilter = "isnull(s_Uplevel,'')='' and s_ID<>'" & ChiLuanChuyen.Replace("'", "''") & "'"
        End If
        Return tbl
    End Function

    ''' <summary>
    ''' The select-all placeholder is added only for reports; otherwise the list is returned as
    ''' loaded.
    ''' </summary>
    Public Function getListMethodOtherOutcome(Optional ByVal isReport As Boolean = False) As DataTable
        Dim dal As New DALLS_OtherOutcome
        Dim tbl As DataTable = dal.getList()
        If tbl Is Nothing Then Return Nothing
        If isReport Then
            Dim dr As DataRow = tbl.NewRow
            dr("s_IDKH") = ModFunction.m_SelectAll
            dr("s_Name") = ModFunction.m_SelectAll
            dr("s_ID") = "-1"
            dr("s_Uplevel") = ""
            tbl.Rows.InsertAt(dr, 0)
        End If
        Return tbl
    End Function

    ''' <summary>
    ''' Placeholder currency with i_ID 0 at index 0, carrying the add-new label.
    ''' </summary>
    Public Function getListCurrency() As DataTable
        Dim dal As New DALLS_Currency
        Dim tbl As DataTable = dal.getList()
        If tbl Is Nothing Then Return Nothing
        Dim dr As DataRow = tbl.NewRow
        dr("i_ID") = 0
        dr("s_Name") = ModFunction.m_AddNew
        tbl.Rows.InsertAt(dr, 0)
        Return tbl
    End Function
    ''' <summary>
    ''' The left join keeps banks that have no matching currency, with curName and m_Exchange null.
    ''' A "-1" add-new placeholder is then put first.
    ''' </summary>
    Public Function getListBank() As DataTable
        Dim sSQL As String = ""
        sSQL = " Select lsc.s_Name as curName, lsc.m_Exchange, ls.* from [LS_Banks] ls  "
        sSQL &= " left join  LS_Currency lsc  on ls.i_Currency=lsc.i_ID"
        sSQL &= " Order by s_Name asc"
        Dim tbl As DataTable = getTableSQL(sSQL)

        If tbl Is Nothing Then Return Nothing
        Dim dr As DataRow = tbl.NewRow
        dr("s_ID") = "-1"
        dr("s_Bank_ID") = ModFunction.m_AddNew
        dr("s_Name") = ""
        tbl.Rows.InsertAt(dr, 0)
        Return tbl
    End Function

    ''' <summary>
    ''' TotalPay = remaining amount + what this record already allocated, which is the most it could
    ''' allocate when edited. For example, 300 remaining and 200 already paid gives 500. DayNum is
    ''' the document's age in days as of today.
    ''' </summary>
    Public Function getListDetail(ByVal s_Outcome_ID As String) As DataTable
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_Outcome_ID", s_Outcome_ID)
        Dim sSQL As String = ""
        sSQL = " SELECT  v.*, v.TotalNew + isnull(pr.m_Total,0) as TotalPay,"
        sSQL &= " isnull(pr.m_Total,0) as PayMoney,  "
        sSQL &= " ISNULL(DATEDIFF(day,v.DayMonth,GETDATE()),0) as DayNum,"
        sSQL &= " CAST(0 as money) as m_Discount "
        sSQL &= " FROM V_NumberOutcomeNew v "
        sSQL &= " JOIN PR_NumberOutcome pr ON v.NumberID=pr.s_NumberID and pr.s_OutcomeID=@s_Outcome_ID "
        sSQL &= " ORDER BY v.daymonth asc"
        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        Return tbl
    End Function
    Public Function getListImport(ByVal s_Number_ID As String, ByVal s_Object_ID As String) As DataTable
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@s_Object_ID", s_Object_ID)
        arr(1) = New SqlParameter("@s_Outcome_ID", s_Number_ID)
        Dim sSQL As String = ""
        If s_Number_ID = "" Then
            sSQL = "SELECT v.*, v.TotalNew as TotalPay,"
            sSQL &= " CAST(0 as money) as PayMoney,  "
            sSQL &= " ISNULL(DATEDIFF(day,v.DayMonth,GETDATE()),0) as DayNum,  "
            sSQL &= " CAST(0 as money) as m_Discount "
            sSQL &= " FROM V_NumberOutcomeNew v"
            If Not (s_Object_ID = "" Or s_Object_ID = "0" Or s_Object_ID = "-1") Then
                sSQL &= " WHERE v.TotalNew>0 and v.Object_ID=@s_Object_ID"
            Else
                sSQL &= " WHERE 1=0"
            End If

        Else
            sSQL = " SELECT  v.*, v.TotalNew + isnull(pr.m_Total,0) as TotalPay,"
            sSQL &= " isnull(pr.m_Total,0) as PayMoney,  "
            sSQL &= " ISNULL(DATEDIFF(day,v.DayMonth,GETDATE()),0) as DayNum,  "
            sSQL &= " CAST(0 as money) as m_Discount "
            sSQL &= " FROM V_NumberOutcomeNew v "
            sSQL &= " LEFT JOIN PR_NumberOutcome pr ON v.NumberID=pr.s_NumberID and pr.s_OutcomeID=@s_Outcome_ID "
            If Not (s_Object_ID = "" Or s_Object_ID = "0" Or s_Object_ID = "-1") Then
                sSQL &= " WHERE v.TotalNew + isnull(pr.m_Total,0)>0 and v.Object_ID=@s_Object_ID"
            Else
                sSQL &= " WHERE 1=0"
            End If

        End If

        sSQL &= " ORDER BY v.daymonth asc"

        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        Return tbl
    End Function
    ''' <summary>
    ''' Same pattern as getListImport, for commissions. After loading, m_Commission is overwritten
    ''' with TotalPay, so that column shows the amount available, including this record's own share.
    ''' </summary>
    Public Function getListOrderCommission(ByVal s_Number_ID As String, ByVal s_Object_ID As String) As DataTable
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@s_Object_ID", s_Object_ID)
        arr(1) = New SqlParameter("@s_Outcome_ID", s_Number_ID)
        Dim sSQL As String = ""
        If s_Number_ID = "" Then
            sSQL = "SELECT v.*"
            sSQL &= " ,v.m_Commission as TotalPay, "
            sSQL &= " CAST(0 as money) as PayMoney"
            sSQL &= " ,CAST(0 as money) as m_Discount"
            sSQL &= " FROM v_NumberOutcome_Commission v"
            sSQL &= " WHERE v.m_Commission > 0"
            sSQL &= " and v.Object_ID=@s_Object_ID"
            sSQL &= " ORDER BY v.daymonth, s_Order_ID"

        Else
            sSQL = "SELECT v.*"
            sSQL &= ", v.m_Commission+ isnull(pr.m_Total,0) as TotalPay, isnull(pr.m_Total,0) as PayMoney"
            sSQL &= ", CAST(0 as money) as m_Discount"
            sSQL &= " FROM v_NumberOutcome_Commission v"
            sSQL &= " LEFT JOIN PR_NumberOutcome_Commission pr ON v.NumberID=pr.s_NumberID and pr.s_OutcomeID=@s_Outcome_ID"
            sSQL &= " WHERE v.m_Commission + isnull(pr.m_Total,0)>0"
            sSQL &= " and v.Object_ID=@s_Object_ID"
            sSQL &= " ORDER BY v.daymonth, v.s_Order_ID"
        End If
        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        If Not tbl Is Nothing Then
            For Each dr As DataRow In tbl.Rows
                dr("m_Commission") = dr("TotalPay")
            Next
        End If
        Return tbl

    End Function
    ''' <summary>
    ''' Returns the procedure's s_Num: 1 when that value is null, and 0 when the query fails or
    ''' returns no rows.
    ''' </summary>
    Public Function countMaxSophieu(ByVal d_Date As Date) As Double
        Dim sSQL As String = "Exec [sp_countMaxNumber_Outcome] @d_Date"
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@d_Date", d_Date)
        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        Dim s_Num As Double = 0
        If tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
            s_Num = IsNull(tbl.Rows(0)("s_Num"), 1)
        End If
        Return s_Num
    End Function
    ''' <summary>
    ''' Looks up an id through the procedure by nCase and IDSort; returns an empty string when
    ''' nothing is found.
    ''' </summary>
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim ID As String = ""
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@IDSort", IDSort)
        arr(1) = New SqlParameter("@nCase", nCase)
        Dim sSQL As String = "Exec [sp_getItemID_Outcome] @nCase,@IDSort"
        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        If tbl IsNot Nothing Then
            If tbl.Rows.Count > 0 Then ID = tbl.Rows(0)("s_ID")
        End If
        Return ID
    End Function
    ''' <summary>
    ''' Updates every row with this s_NumberID. The Boolean result is converted to the declared
    ''' String return type.
    ''' </summary>
    Public Function UpdatePrePayNext(ByVal s_NumberID As String, ByVal m_PrepayNext As Double) As String
        Dim jsonstr As String = ""
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@s_NumberID", s_NumberID)
        arr(1) = New SqlParameter("@m_PrepayNext", m_PrepayNext)
        Dim sSQL As String = "Update ls_Outcome set m_PrepayNext=@m_PrepayNext where s_NumberID=@s_NumberID"
        If execSQL(sSQL, arr) = False Then
            Return False
        End If
        Return True
    End Function


    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Dim dal As New DALLS_Income
        Return dal.getDebt(s_Object_ID)
    End Function
    ''' <summary>
    ''' Adds m_Balance to the bank's current balance as a delta; a negative value lowers it.
    ''' </summary>
    Public Function UpdateBank(ByVal s_Bank_ID As String, ByVal m_Balance As Double) As Boolean
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@s_Bank_ID", s_Bank_ID)
        arr(1) = New SqlParameter("@m_Balance", m_Balance)
        Dim sSQL As String = "UPDATE [LS_Banks] SET m_Balance=m_Balance + @m_Balance where s_ID=@s_Bank_ID"
        Return execSQL(sSQL, arr)
    End Function
    ''' <summary>
    ''' Follows record to bank to currency with inner joins; returns 0 when the record has no bank
    ''' or the bank has no currency.
    ''' </summary>
    Public Function GetRate(ByVal s_ID As String) As Double
        Dim m_rate As Double = 0
        Dim sSQL As String = "select c.m_Exchange from ls_outcome o,ls_Banks b,ls_Currency c "
        sSQL &= " where o.s_Bank_ID = b.s_ID And b.i_Currency = c.i_ID"
        sSQL &= " and o.s_ID=@s_ID "
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        If tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
            m_rate = IsNull(tbl.Rows(0)("m_Exchange"), 0)
        End If
        Return m_rate
    End Function

    ''' <summary>
    ''' Returns the object id of the first import row with this number, or an empty string when none
    ''' matches.
    ''' </summary>
    Public Function getIDObject(ByVal Import As String) As String
        Dim sSQL As String = "select s_object_ID as ID from V_Imports where s_Import_ID =@Import"
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@Import", Import)
        Dim tblOj As DataTable = getTableSQL(sSQL, arr)
        Dim ID As String = ""
        If tblOj.Rows.Count < 1 Then Return ID
        ID = IsNull(tblOj.Rows(0)("ID"), "")
        Return ID
    End Function


    ''' <summary>
    ''' Returns the sp_DetailPayMent result for one document number unchanged.
    ''' </summary>
    Public Function getInfoDetailPayment(ByVal s_NumberID As String) As DataTable
        Dim sSQL As String = ""
        sSQL = "exec sp_DetailPayMent @s_NumberID"
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_NumberID", s_NumberID)
        Dim tbl As DataTable = getTableSQL(sSQL, arr)
        Return tbl
    End Function
End Class
