' Data-access class for purchase-order headers in LS_PurchaseImports and their detail lines in
' PR_PurchaseImportDetails, built on DALSQL's getTableSQL, getDatasetSQL and execSQL helpers. Read
' methods build SQL text, narrow it by date range, status, customer group, employee or branch for
' any user other than "admin", and return DataTables or DataSets. UPDATEDB writes a header and
' rewrites its detail lines inside one transaction, and CapNhatTrangThai, CheckOutputEnough and
' UpdateStateFinish recompute the order's receive status from the detail quantities on a
' caller-supplied connection. GetlistUpload and UpdateIsSendHQ work as a pair: rows are read while
' b_isSend is 0 and are then flagged as sent.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Public Class DALLS_PurchaseImport
    Inherits DALSQL

    ''' <summary>
    ''' Returns rows of V_FullInfoPurchseImport for export. With an empty lst it filters by date
    ''' and, for non-admin users, by customer group. With a non-empty lst it filters only by the
    ''' listed s_ID values, and the date and group filters are not applied.
    ''' </summary>
    Public Function getListExportAll(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal lst As String) As DataTable
        Dim strSQL As String = ""
        ' getQueryDate gives either an empty string or text that is appended directly after "where
        ' 1=1", so it must start with its own AND.
        Dim query As String = getQueryDate(cseTime, fromDate, toDate, "v.dt_ImportDate")
        strSQL = "Select *"
        strSQL &= " from V_FullInfoPurchseImport as v"
        Dim lstArgs As New System.Collections.Generic.List(Of SqlClient.SqlParameter)

        If lst = "" Then
            strSQL &= " where 1=1"
            If query <> "" Then
                strSQL &= query
            End If

            If uid.ToLower <> "admin" Then
                strSQL &= " AND v.s_ObjectGroup_ID IN " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            Dim lstNames As New System.Collections.Generic.List(Of String)
            ' Each comma-separated item may be bare, quoted as 'x', or N-quoted as N'x'. Example:
            ' "N'A1', 'B''2',," yields @lst0 = A1 and @lst1 = B'2, and the empty items are
            ' skipped.
            For Each item As String In lst.Split(","c)
                Dim v As String = item.Trim()
                If v.Length >= 3 AndAlso v.StartsWith("N'", StringComparison.OrdinalIgnoreCase) AndAlso v.EndsWith("'") Then
                    ' Drops only the N, leaving a 'x' form for the next step to unquote.
                    v = v.Substring(1)
                End If
                If v.Length >= 2 AndAlso v.StartsWith("'") AndAlso v.EndsWith("'") Then
                    ' Removes the outer quotes and turns doubled quotes back into single ones, so
                    ' the value matches the stored ID.
                    v = v.Substring(1, v.Length - 2).Replace("''", "'")
                End If
                If v = "" Then Continue For
                ' Parameter names are numbered from the current count, so each kept value gets a
                ' distinct @lstN name in order.
                Dim pName As String = "@lst" & lstArgs.Count.ToString
                lstArgs.Add(New SqlClient.SqlParameter(pName, v))
                lstNames.Add(pName)
            Next
            ' If every item was empty, the clause becomes IN (NULL), which matches no row, instead
            ' of leaving the parentheses empty.
            If lstNames.Count = 0 Then lstNames.Add("NULL")
            strSQL &= " where v.s_ID IN (" & String.Join(",", lstNames.ToArray()) & ")"
        End If
        strSQL &= " Order by v.ImportDate asc,v.s_Order_ID asc,v.i_IDsort asc"
        Dim args(3) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@fromDate", fromDate)
        args(1) = New SqlClient.SqlParameter("@toDate", toDate)
        args(2) = New SqlClient.SqlParameter("@caseTime", cseTime)
        args(3) = New SqlClient.SqlParameter("@uid", uid)
        ' The four fixed parameters come first and the @lstN parameters follow. All of them are
        ' sent in every branch.
        Dim allArgs As New System.Collections.Generic.List(Of SqlClient.SqlParameter)(args)
        allArgs.AddRange(lstArgs)
        Dim dt As DataTable = getTableSQL(strSQL, allArgs.ToArray())
        Return dt
    End Function

    ''' <summary>
    ''' Reports whether any Ls_Imports row points at this purchase order and passes its s_import_ID
    ''' back through sImportID. With no row, the function ends without a Return, so it yields False
    ''' and sImportID keeps the caller's value.
    ''' </summary>
    Public Function CheckIsInput(ByVal ID As String, ByRef sImportID As String) As Boolean
        Dim strSQL As String = "Select Top 1 s_import_ID from Ls_Imports where s_Purchase_ID=@ID"
        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@ID", ID)
        Dim dt As DataTable = getTableSQL(strSQL, args)
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            sImportID = dt.Rows(0)("s_import_ID").ToString
            Return True
        Else
        End If
    End Function
    ''' <summary>
    ''' Recomputes an order's status from its detail lines on connection cn. Any line with a
    ''' received quantity marks the order as imported (state 1). If every line has received at least
    ''' its ordered quantity, the finish state is delegated to CheckOutputEnough and
    ''' UpdateStateFinish. Otherwise the finish fields are cleared. Example: lines (Qty 10, Rec 10)
    ''' and (Qty 5, Rec 3) take the else branch with state 1 and b_IsFinish = 0.
    ''' </summary>
    Public Function CapNhatTrangThai(ByVal ID As String, ByVal cn As M_Connection) As Boolean
        Dim strSQL As String = ""
        Dim strStatus As String = "Đang đặt hàng"
        Dim nStateID As Integer = 0
        strSQL = "Select [f_Quantity] as Qty,isnull([f_QuantityReceive],0) as QtyRec "
        strSQL &= " From [PR_PurchaseImportDetails] where s_OrderID=@ID"

        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@ID", ID)
        ' The read goes through cn, so inside a transaction it sees that transaction's uncommitted
        ' detail changes.
        Dim dt As DataTable = getTableSQL(cn, strSQL, args)
        If dt Is Nothing Then
            Return False
        End If
        Dim hasImport As Boolean = False
        ' Starts as True, so an order with no detail lines counts as fully received.
        ' CheckOutputEnough then returns -1 for it, and the method returns False.
        Dim isReceiveFinish As Boolean = True
        For Each row As DataRow In dt.Rows
            If row("QtyRec") > 0 Then
                strStatus = "Đã nhập hàng"
                nStateID = 1
                hasImport = True
            End If
            If row("Qty") > row("QtyRec") Then
                isReceiveFinish = False
            End If
            ' Once a received line and a short line have both been seen, later rows cannot change
            ' either flag.
            If hasImport AndAlso Not isReceiveFinish Then Exit For
        Next
        If isReceiveFinish Then
            Dim check As Integer = CheckOutputEnough(ID, cn)
            If (check = -1) Then
                Return False
            Else
                ' If the update fails, the function ends without a Return, which yields False.
                If UpdateStateFinish(ID, check, cn) Then
                    Return True
                Else
                End If
            End If
        Else
            ' Besides setting the status text and state, this clears the finish flag and sets
            ' s_StateFinishID to -1 for an order that is still partly open. This is the same reset
            ' UpdateStateFinish applies for an unknown iState.
            strSQL = "Update Ls_PurchaseImports Set b_IsFinish=0, s_StateFinish='', s_StateFinishID=-1,s_Status=@s_State,s_StateID=@s_StateID Where s_ID=@ID"
            ReDim args(2)
            args(0) = New SqlClient.SqlParameter("@s_State", strStatus)
            args(1) = New SqlClient.SqlParameter("@s_StateID", nStateID)
            args(2) = New SqlClient.SqlParameter("@ID", ID)
            If Not execSQL(cn, strSQL, args) Then
                Return False
            Else
                Return True
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns the stored b_inspect flag, with NULL read as False. When no row matches, the
    ''' function ends without a Return and yields False.
    ''' </summary>
    Public Function CheckDuyet(ByVal ID As String) As Boolean
        Dim strSQL As String = "Select b_inspect from LS_PurchaseImports where s_ID=@ID"
        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@ID", ID)
        Dim dt As DataTable = getTableSQL(strSQL, args)
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            Return IsNull(dt.Rows(0)("b_inspect"), False)
        Else
        End If
    End Function
    ''' <summary>
    ''' Saves the header and its detail lines in one transaction. An empty s_ID means a new order:
    ''' the model object itself is given a new ID and the initial state values, so the caller sees
    ''' them after the call.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_PurchaseImport) As Boolean
        Dim cnDB As M_Connection = CreateTransaction()
        If cnDB Is Nothing Then Return False
        Try
            Dim bIsUpdate As Boolean = False
            Dim strSQL As String
            If m.s_ID = "" Then
                m.s_ID = getNewID()
                m.s_StateID = 0
                m.s_Status = "Đang đặt hàng"
                m.b_isFinish = False
                m.s_StateFinish = ""
                m.s_StateFinishID = 0
                ' The insert sets s_Editor and dt_Edit to NULL and dt_Create to the server time.
                ' s_StateFinish is not among its columns.
                strSQL = "Insert into [LS_PurchaseImports](Machinhanh,[s_ID], [s_Order_ID], [s_Char], [dt_CreateDate], [dt_OrderDate], [s_EmployeeID], [s_Object_ID], [s_ContactID], m_Total1, f_Expense, m_Expense, [f_VAT], [m_VAT], [f_Discount], [m_Discount], [f_Commission], [m_Commission], [m_Ordertotal], [s_Note], [s_Status], [s_Word], [b_isFinish], [PaymentTermID], [s_Creator], [s_Editor], [dt_Create], [dt_Edit], [s_StateID], [s_StateFinishID], [b_inspect],[s_IDFromHQ]) "
                strSQL &= " values(@Machinhanh,@s_ID, @s_Order_ID, @s_Char, @dt_CreateDate, @dt_OrderDate, @s_EmployeeID, @s_Object_ID, @s_ContactID, @m_Total1, @f_Expense, @m_Expense, @f_VAT, @m_VAT, @f_Discount, @m_Discount, @f_Commission, @m_Commission, @m_Ordertotal, @s_Note, @s_Status, @s_Word, @b_isFinish, @PaymentTermID, @s_Creator, NULL, getdate(), NULL, @s_StateID, @s_StateFinishID, @b_inspect,@s_IDFromHQ)"
            Else
                bIsUpdate = True
                ' The update leaves s_Creator, dt_Create, the finish-state columns, s_IDFromHQ and
                ' Machinhanh as they are.
                strSQL = "Update [LS_PurchaseImports] set  "
                strSQL &= " [s_Order_ID]=@s_Order_ID, [s_Char]=@s_Char"
                strSQL &= ", [dt_CreateDate]=@dt_CreateDate, [dt_OrderDate]=@dt_OrderDate"
                strSQL &= ", [s_EmployeeID]=@s_EmployeeID, [s_Object_ID]=@s_Object_ID"
                strSQL &= ", [s_ContactID]=@s_ContactID, m_Total1=@m_Total1"
                strSQL &= ", [f_Expense]=@f_Expense, [m_Expense]=@m_Expense"
                strSQL &= ", [f_VAT]=@f_VAT, [m_VAT]=@m_VAT"
                strSQL &= ", [f_Discount]=@f_Discount, [m_Discount]=@m_Discount"
                strSQL &= ", [f_Commission]=@f_Commission, [m_Commission]=@m_Commission"
                strSQL &= ", [m_Ordertotal]=@m_Ordertotal, [s_Note]=@s_Note"
                strSQL &= ", [s_Status]=@s_Status, [s_Word]=@s_Word"
                strSQL &= ", [b_isFinish]=@b_isFinish, [PaymentTermID]=@PaymentTermID"
                strSQL &= ", [s_Editor]=@s_Editor, [dt_Edit]=getdate()"
                strSQL &= ", [s_StateID]=@s_StateID, [b_inspect]=@b_inspect"
                strSQL &= " WHERE [s_ID]=@s_ID"
            End If
            ' One parameter array serves both the insert and the update text. Each statement picks
            ' the names it references.
            Dim args(33) As SqlClient.SqlParameter
            args(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
            args(1) = New SqlClient.SqlParameter("@s_Order_ID", m.s_Order_ID)
            args(2) = New SqlClient.SqlParameter("@s_Char", m.s_Char)
            args(3) = New SqlClient.SqlParameter("@dt_CreateDate", m.dt_CreateDate)
            args(4) = New SqlClient.SqlParameter("@dt_OrderDate", m.dt_OrderDate)
            args(5) = New SqlClient.SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            args(6) = New SqlClient.SqlParameter("@s_Object_ID", m.s_Object_ID)
            args(7) = New SqlClient.SqlParameter("@s_ContactID", m.s_ContactID)
            args(8) = New SqlClient.SqlParameter("@f_VAT", m.f_VAT)
            args(9) = New SqlClient.SqlParameter("@m_VAT", m.m_VAT)
            args(10) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
            args(11) = New SqlClient.SqlParameter("@m_Discount", m.m_Discount)
            args(12) = New SqlClient.SqlParameter("@f_Commission", m.f_Commission)
            args(13) = New SqlClient.SqlParameter("@m_Commission", m.m_Commission)
            args(14) = New SqlClient.SqlParameter("@m_Ordertotal", m.m_Ordertotal)
            args(15) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
            args(16) = New SqlClient.SqlParameter("@s_Status", m.s_Status)
            args(17) = New SqlClient.SqlParameter("@i_IDSort", m.i_IDSort)
            args(18) = New SqlClient.SqlParameter("@s_Word", m.s_Word)
            args(19) = New SqlClient.SqlParameter("@b_isFinish", m.b_isFinish)
            args(20) = New SqlClient.SqlParameter("@PaymentTermID", m.PaymentTermID)
            args(21) = New SqlClient.SqlParameter("@s_Creator", m.s_Creator)
            args(22) = New SqlClient.SqlParameter("@s_Editor", m.s_Editor)
            args(23) = New SqlClient.SqlParameter("@dt_Create", m.dt_Create)
            args(24) = New SqlClient.SqlParameter("@dt_Edit", m.dt_Edit)
            args(25) = New SqlClient.SqlParameter("@f_Expense", m.f_Expense)
            args(26) = New SqlClient.SqlParameter("@m_Expense", m.m_Expense)
            args(27) = New SqlClient.SqlParameter("@m_Total1", m.m_Total1)
            args(28) = New SqlClient.SqlParameter("@s_StateID", m.s_StateID)
            args(29) = New SqlClient.SqlParameter("@s_StateFinishID", m.s_StateFinishID)
            args(30) = New SqlClient.SqlParameter("@s_StateFinish", m.s_StateFinish)
            args(31) = New SqlClient.SqlParameter("@b_inspect", m.b_inspect)
            args(32) = New SqlClient.SqlParameter("@s_IDFromHQ", m.s_IDFromHQ)
            ' The branch code comes from the inherited m_Machinhanh field, not from the model's
            ' Machinhanh.
            args(33) = New SqlClient.SqlParameter("@Machinhanh", m_Machinhanh)
            ' When the header statement fails, the function ends without committing and returns
            ' False.
            If execSQL(cnDB, strSQL, args) Then
                Dim daPRPurchaseImport As New DALPR_PurchaseImport
                If bIsUpdate Then
                    ' On update, all existing detail lines are deleted on the same transaction and
                    ' then reinserted from the model, so the stored lines end up exactly as the
                    ' array holds them.
                    If Not daPRPurchaseImport.DELETEDB(m.s_ID, cnDB) Then
                        Return False
                    End If
                End If
                If m.ArrPRPurchaseImport IsNot Nothing Then

                    For Each objPRPurchaseImport As MPR_PurchaseImport In m.ArrPRPurchaseImport
                        If Not objPRPurchaseImport Is Nothing Then
                            ' Ties every detail to the header ID, which matters for a new order
                            ' whose ID was generated above.
                            objPRPurchaseImport.s_OrderID = m.s_ID
                        End If
                    Next
                    If Not daPRPurchaseImport.UPDATEDB(m.ArrPRPurchaseImport, cnDB) Then
                        Return False
                    End If
                End If

                ' The commit happens only after the header and all details succeed.
                cnDB.Commit()
                Return True
            End If
        Catch ex As Exception
            ' Any exception rolls back the transaction, logs the message and falls through to
            ' return False.
            If cnDB IsNot Nothing Then cnDB.Rollback()
            WriteLog(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes through the stored procedure sp_DELETE_PurchaseImport. As shown, CheckDel returns
    ''' True for every ID, so only the procedure's execution decides the result, and a failure
    ''' yields False.
    ''' </summary>
    Public Function DELETEDB(ByVal s_ID As String) As Boolean
        If Not CheckDel(s_ID) Then Return False
        Dim strSQL As String = "exec sp_DELETE_PurchaseImport @s_ID"
        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        If execSQL(strSQL, args) Then
            Return True
        Else
        End If
    End Function
    Public Function CheckDel(ByVal ID As String) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Returns True when the procedure's first row has a column c greater than zero. A Nothing
    ''' result ends the function without a Return, which yields False.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim strSQL As String
        strSQL = "Exec sp_CheckDelete_PurchaseImport @s_ID"
        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL(strSQL, args)
        If dt Is Nothing Then
        Else
            If dt.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' An empty ID counts as a duplicate. Otherwise any row returned by the procedure means a
    ''' duplicate.
    ''' </summary>
    Public Function CheckDuplicate(ByVal s_ID As String) As Boolean
        If s_ID = "" Then Return True
        Dim strSQL As String = "Exec sp_CheckDuplicate_PurchaseImport @s_ID" & vbCr
        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@s_ID", s_ID)

        Dim dt As DataTable = getTableSQL(strSQL, args)
        If dt.Rows.Count > 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Classifies how much has been received, using ordered minus received quantity per line. A
    ''' negative difference on any line gives 2 (over), even if other lines are short. Otherwise a
    ''' positive difference gives 0 (short), and all zeros give 1 (exact). Example: differences (-1,
    ''' 3) give 2, and (0, 0) give 1. A failed read or an order with no lines gives -1.
    ''' </summary>
    Public Function CheckOutputEnough(ByVal s_ID As String, ByVal cn As M_Connection) As Integer
        Dim strSQL As String = "select f_Quantity-f_QuantityReceive as f_QuantityImport, * from [pr_purchaseimportdetails]"
        strSQL &= " where s_OrderID=@s_ID"
        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim dt As DataTable = getTableSQL(cn, strSQL, args)
        If dt Is Nothing Then Return -1
        If dt.Rows.Count > 0 Then
            Dim drs() As DataRow = dt.Select("f_QuantityImport<0 or f_QuantityImport>0 ")
            If drs.Length = 0 Then Return 1 '0: nhập thiếu, 1: nhập đủ, 2: nhập vượt
            drs = dt.Select("f_QuantityImport<0")
            If drs.Length > 0 Then Return 2
            drs = dt.Select("f_QuantityImport>0")
            If drs.Length > 0 Then Return 0
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Always sets the order to state 1 with the imported status. iState 0, 1 or 2 marks it
    ''' finished with the matching finish label and ID. Any other value clears the finish flag and
    ''' sets s_StateFinishID to -1.
    ''' </summary>
    Public Function UpdateStateFinish(ByVal s_ID As String, ByVal iState As Integer, ByVal cn As M_Connection) As Boolean
        Dim strSQL As String = "Update LS_PurchaseImports set s_StateID=1,s_Status=N'Đã nhập hàng',"
        Select Case iState
            Case 0
                strSQL &= " b_isFinish=1, s_StateFinish=N'Nhập thiếu', s_StateFinishID=0 "
            Case 1
                strSQL &= " b_isFinish=1, s_StateFinish=N'Nhập đủ', s_StateFinishID=1 "
            Case 2
                strSQL &= " b_isFinish=1, s_StateFinish=N'Nhập vượt', s_StateFinishID=2"
            Case Else
                strSQL &= " b_isFinish=0, s_StateFinish='', s_StateFinishID=-1 "
        End Select

        strSQL &= " where s_ID=@s_ID"
        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Return execSQL(cn, strSQL, args)

    End Function
    ''' <summary>
    ''' Sets only the b_inspect flag. CheckDuyet reads this flag, and getListForTransform requires
    ''' it to be 1.
    ''' </summary>
    Public Function Updateinspect(ByVal s_ID As String, ByVal inspect As Boolean) As Boolean
        Dim strSQL As String
        strSQL = "UPDATE LS_PurchaseImports SET b_inspect=@b_inspect WHERE s_ID=@s_ID "
        Dim args(1) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        args(1) = New SqlClient.SqlParameter("@b_inspect", inspect)
        Return execSQL(strSQL, args)
    End Function

    ''' <summary>
    ''' As in CheckDuplicate, an empty order number is reported as existing, so callers will reject
    ''' it.
    ''' </summary>
    Public Function isExistOrderID(ByVal OrderID As String) As Boolean
        If OrderID = "" Then Return True
        Dim strSQL As String = "Exec sp_isExistOrderID_PurchaseImport @s_Order_ID" & vbCr
        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@s_Order_ID", OrderID)

        Dim dt As DataTable = getTableSQL(strSQL, args)
        If dt.Rows.Count > 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Runs six SELECT statements as one batch and names the result tables by position, so the
    ''' SELECT order here must match the index-to-name mapping below.
    ''' </summary>
    Public Function getinfoPrint(ByVal ID As String, ByVal Xemgiamua As Boolean) As DataSet
        Dim strSQL As String = ""

        ' The employee and supplier queries use LEFT JOIN, but their WHERE on i.s_ID keeps only
        ' rows linked to this order.
        strSQL &= " Select * from Ls_Districts"
        strSQL &= " Select e.* from LS_Employees e"
        strSQL &= " Left JOIN LS_PurchaseImports i ON i.s_EmployeeID=e.s_ID"
        strSQL &= " where i.s_ID=@ID"
        strSQL &= " Select v.* from Ls_Objects v"
        strSQL &= " Left JOIN LS_PurchaseImports i ON i.s_Object_ID=v.s_ID"
        strSQL &= " where i.s_ID=@ID"
        strSQL &= " Select * from LS_PaymentTerm"
        strSQL &= " Select v.* from LS_PurchaseImports v"
        strSQL &= " where v.s_ID=@ID"
        strSQL &= " Select dt.* from V_PurchaseImportDetails dt"
        strSQL &= " where dt.s_OrderID=@ID"

        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@ID", ID)
        Dim ds As DataSet = getDatasetSQL(strSQL, args)
        If Not ds Is Nothing Then

            ds.Tables(0).TableName = "Ls_Districts"
            ds.Tables(1).TableName = "LS_Employees"
            ds.Tables(2).TableName = "Ls_Objects"
            ds.Tables(3).TableName = "LS_PaymentTerm"
            ds.Tables(4).TableName = "LS_PurchaseImports"
            ds.Tables(5).TableName = "V_PurchaseImportDetails"
            'Xu ly xem gia mua
            If Xemgiamua = False Then
                For Each row As DataRow In ds.Tables("V_PurchaseImportDetails").Rows
                    row("m_Price") = 0
                    row("OriginalPrice") = 0
                    row("m_Discount") = 0
                    row("f_Discount") = 0
                    row("ProTotal") = 0
                Next
                For Each row As DataRow In ds.Tables("LS_PurchaseImports").Rows
                    row("m_Total1") = 0
                    row("m_OrderTotal") = 0
                    row("s_Word") = ""
                Next
            End If
        End If
        Return ds
    End Function
    ''' <summary>
    ''' Lists orders with supplier, contact, employee, payment term and branch names. TinhTrang 0
    ''' means any state; any other value selects state TinhTrang - 1. For example, 2 selects
    ''' s_StateID = 1.
    ''' </summary>
    Public Function getList(ByVal thoiGian As Integer, ByVal TinhTrang As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
        Dim strSQL As String = ""
        ' A non-empty column list from getlistColumnShow replaces the default supplier columns, so
        ' the result's columns depend on that configuration.
        Dim listColumnShow As String = getlistColumnShow("PurchaseImport", "Ls_Objects", "o")
        strSQL = "SELECT p.*,f_VAT1=case when p.f_VAT=-1 then 0 else p.f_VAT end"
        strSQL &= " ,isnull(cn.Code,'') as ChiNhanh_IDchar,isnull(cn.Name,'') as ChinhanhName"
        If listColumnShow = "" Then
            strSQL &= " ,TenNCC=o.s_Name,o.s_Object_ID as MANCC,o.s_Address,o.s_Phone1,o.s_Phone2"
        Else
            strSQL &= " ," & listColumnShow
        End If
        strSQL &= " , TenLienHeNCC=c.s_Name, TenNV=E.s_Name, ThanhToan=pay.s_Name,isnull(ts.Note,'') as strStatus"
        strSQL &= " ,Trangthai=case when p.s_StateID=0 then N'Đang đặt hàng' when p.s_StateID=1 then N'Đã nhập hàng'  when p.s_StateID=2 then N'Đã hủy' else N'N/A' end"
        strSQL &= " FROM LS_PurchaseImports p"
        strSQL &= " Left JOIN Ls_Objects o ON p.s_Object_ID=o.s_ID"
        strSQL &= " LEFT JOIN LS_Contacts c ON p.s_ContactID=c.s_ID"
        strSQL &= " LEFT JOIN LS_Employees e ON p.s_EmployeeID=e.s_ID"
        strSQL &= " LEFT JOIN LS_PaymentTerm pay ON p.PaymentTermID=pay.s_ID"
        strSQL &= " Left Join tbStatPurchaseImport ts On p.s_StateID=ts.ID"
        strSQL &= " LEFT JOIN Ls_Chinhanh cn ON p.Machinhanh=cn.ID"
        strSQL &= " where 1=1"
        Dim query As String = getQueryDate(thoiGian, fromDate, toDate, "p.dt_CreateDate")
        If query <> "" Then
            strSQL &= query
        End If
        If TinhTrang <> 0 Then
            ' The state filter is built from an integer, not a parameter.
            strSQL &= " and s_StateID=" & (TinhTrang - 1).ToString
        End If
        If uid.ToLower <> "admin" Then
            ' Non-admin users see only orders whose supplier is in an allowed group and whose
            ' employee is in an allowed list. The two filters are combined with AND.
            strSQL &= " AND o.s_ObjectGroup_ID IN" & DanhsachPhanquyenNhomKH(uid)
            strSQL &= " AND p.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(uid)
        End If
        ' With multiple branches enabled, PhanQuyenChinhanh appends a branch filter on alias p.
        If m_Multichinhanh Then
            strSQL &= PhanQuyenChinhanh(uid, "p")
        End If
        strSQL &= " ORDER BY p.dt_CreateDate DESC, p.i_IDSort DESC"
        Dim arg(2) As SqlClient.SqlParameter
        arg(0) = New SqlClient.SqlParameter("@dt_fromDate", fromDate)
        arg(1) = New SqlClient.SqlParameter("@dt_toDate", toDate)
        arg(2) = New SqlClient.SqlParameter("@uid", uid)

        Return getTableSQL(strSQL, arg)
    End Function
    ''' <summary>
    ''' Returns the order date, or the current time when the read fails or no order has this ID.
    ''' </summary>
    Public Function getDate_PurchaseImport(ByVal ID As String) As Date
        Dim argsID(0) As SqlClient.SqlParameter
        argsID(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Dim dtt As DataTable = getTableSQL("select dt_OrderDate from LS_PurchaseImports where s_ID=@s_ID", argsID)
        If dtt Is Nothing Then
            Return Now()
        ElseIf dtt.Rows.Count > 0 Then
            Return dtt.Rows(0)("dt_OrderDate")
        Else
            Return Now()
        End If
    End Function
    ''' <summary>
    ''' Loads one order through sp_getInfo_PurchaseImport together with its detail lines. When
    ''' nothing is found, a new, unfilled model is returned rather than Nothing.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_PurchaseImport
        Dim strSQL As String = "Exec sp_getInfo_PurchaseImport @s_ID"
        Dim args(0) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@s_ID", ID)

        Dim dt As DataTable = getTableSQL(strSQL, args)
        Dim m As New MLS_PurchaseImport
        If dt Is Nothing Then
        Else
            If dt.Rows.Count > 0 Then
                m.s_ID = dt.Rows(0)("s_ID").ToString
                m.s_Order_ID = dt.Rows(0)("s_Order_ID").ToString
                m.s_Char = dt.Rows(0)("s_Char").ToString
                ' NULL dates become 1900-01-01, and NULL numbers become 0.
                m.dt_CreateDate = IsNull(dt.Rows(0)("dt_CreateDate"), CDate("1900-1-1"))
                m.dt_OrderDate = IsNull(dt.Rows(0)("dt_OrderDate"), CDate("1900-1-1"))
                m.s_EmployeeID = dt.Rows(0)("s_EmployeeID").ToString
                m.s_Object_ID = dt.Rows(0)("s_Object_ID").ToString
                m.s_ContactID = dt.Rows(0)("s_ContactID").ToString
                m.m_Total1 = IsNull(dt.Rows(0)("m_Total1"), 0)
                m.f_Expense = IsNull(dt.Rows(0)("f_Expense"), 0)
                m.m_Expense = IsNull(dt.Rows(0)("m_Expense"), 0)
                m.f_VAT = IsNull(dt.Rows(0)("f_VAT"), 0)
                m.m_VAT = IsNull(dt.Rows(0)("m_VAT"), 0)
                m.f_Discount = IsNull(dt.Rows(0)("f_Discount"), 0)
                m.m_Discount = IsNull(dt.Rows(0)("m_Discount"), 0)
                m.f_Commission = IsNull(dt.Rows(0)("f_Commission"), 0)
                m.m_Commission = IsNull(dt.Rows(0)("m_Commission"), 0)
                m.m_Ordertotal = IsNull(dt.Rows(0)("m_Ordertotal"), 0)
                m.s_Note = dt.Rows(0)("s_Note").ToString
                m.s_Status = dt.Rows(0)("s_Status").ToString
                m.i_IDSort = IsNull(dt.Rows(0)("i_IDSort"), 0)
                m.s_Word = dt.Rows(0)("s_Word").ToString
                m.b_isFinish = IsNull(dt.Rows(0)("b_isFinish"), False)
                m.PaymentTermID = dt.Rows(0)("PaymentTermID").ToString
                m.s_Creator = dt.Rows(0)("s_Creator").ToString
                m.s_Editor = dt.Rows(0)("s_Editor").ToString
                m.dt_Create = IsNull(dt.Rows(0)("dt_Create"), CDate("1900-1-1"))
                m.dt_Edit = IsNull(dt.Rows(0)("dt_Edit"), CDate("1900-1-1"))
                m.s_StateID = IsNull(dt.Rows(0)("s_StateID"), 0)
                ' A NULL s_StateFinishID becomes -1, the same value the status methods write for
                ' an unfinished order.
                m.s_StateFinishID = IsNull(dt.Rows(0)("s_StateFinishID"), -1)
                m.s_StateFinish = IsNull(dt.Rows(0)("s_StateFinish"), "")
                m.b_inspect = IsNull(dt.Rows(0)("b_inspect"), False)
                m.s_IDFromHQ = IsNull(dt.Rows(0)("s_IDFromHQ"), "")
                m.Machinhanh = IsNull(dt.Rows(0)("Machinhanh"), 0)
                '.............................load DS..................................
                Dim daPRPurchaseImport As New DALPR_PurchaseImport
                ' Detail lines are read separately through DALPR_PurchaseImport after the header
                ' is filled.
                m.ArrPRPurchaseImport = daPRPurchaseImport.getList(m.s_ID)
            End If
        End If
        Return m
    End Function
    ''' <summary>
    ''' Returns the next order number for the creation date: PreOrderID plus 1, or 1 when the
    ''' procedure returns no row. Example: PreOrderID 41 gives 42.
    ''' </summary>
    Public Function getNewOrderID(ByVal CreateDate As Date) As Double
        Dim strSQL As String = "Exec sp_getNewOrderID_ByCreateDate_PurchaseImport @CreateDate"
        Dim args(0) As SqlClient.SqlParameter
        ' The date goes to the procedure as an MM/dd/yyyy string, so any time of day is dropped.
        args(0) = New SqlClient.SqlParameter("@CreateDate", Format(CreateDate, "MM/dd/yyyy"))
        Dim dt As DataTable = getTableSQL(strSQL, args)
        If dt Is Nothing OrElse dt.Rows Is Nothing OrElse dt.Rows.Count = 0 Then
            Return 1
        Else
            Return dt.Rows(0)("PreOrderID") + 1
        End If
    End Function
    ''' <summary>
    ''' Delegates to DALLs_Imports.getListObject.
    ''' </summary>
    Public Function getListObject() As DataTable

        Dim daLs_Imports As New DALLs_Imports
        Dim dt As DataTable = daLs_Imports.getListObject
        Return dt
    End Function
    ''' <summary>
    ''' Sets the status text and state ID together. The caller must pass values that agree, since
    ''' getList labels rows by s_StateID.
    ''' </summary>
    Public Function UpdateStatus(ByVal s_ID As String, ByVal Status As String, ByVal s_StateID As Integer) As Boolean
        Dim strSQL As String = " UPDATE LS_PurchaseImports SET s_Status=@Status, s_StateID=@s_StateID "
        strSQL &= " WHERE s_ID=@s_ID "
        Dim args(2) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@Status", Status)
        args(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        args(2) = New SqlClient.SqlParameter("@s_StateID", s_StateID)
        Return execSQL(strSQL, args)
    End Function
    ''' <summary>
    ''' Calls sp_getListDetail_PurchaseImports, the plural procedure name, while
    ''' getListPurchaseImportDetail calls the singular one.
    ''' </summary>
    Public Function getListPurchaseImportDetails(ByVal s_ID As String) As DataTable
        Dim args(0) As System.Data.SqlClient.SqlParameter
        args(0) = New System.Data.SqlClient.SqlParameter("@s_ID", s_ID)
        Dim strSQL As String = "Exec sp_getListDetail_PurchaseImports @s_ID"
        Dim dt As DataTable = getTableSQL(strSQL, args)
        If dt Is Nothing Then Return Nothing
        Return dt
    End Function
    ''' <summary>
    ''' Lists orders that can still be received against: approved, not finished, in state 0 or 1,
    ''' and having at least one line with ordered quantity above received quantity. Only orders
    ''' dated up to the given day are included, optionally for one supplier.
    ''' </summary>
    Public Function getListForTransform(ByVal uid As String, ByVal s_Object_ID As String, dt_OrderDate As Date) As DataTable
        Dim strSQL As String = ""
        strSQL = "SELECT p.*,case when p.f_VAT=-1 then 0 else p.f_VAT end as f_VAT1,o.s_Object_ID as MANCC,o.s_Address,o.s_Phone1,o.s_Phone2, "
        strSQL &= " TenNCC=O.s_Name, TenLienHeNCC=c.s_Name, TenNV=E.s_Name, ThanhToan=pay.s_Name,isnull(ts.Note,'') as strStatus"
        strSQL &= " ,Trangthai=case when p.s_StateID=0 then N'Đang đặt hàng' when p.s_StateID=1 then N'Đã nhập hàng'  when p.s_StateID=2 then N'Đã hủy' else N'N/A' end"
        strSQL &= " FROM LS_PurchaseImports p"
        strSQL &= " JOIN (Select Distinct s_OrderID from PR_PurchaseImportDetails where f_Quantity>f_QuantityReceive) dt ON p.s_ID=dt.s_OrderID"
        strSQL &= " LEFT JOIN Ls_Objects o ON p.s_Object_ID=o.s_ID"
        strSQL &= " LEFT JOIN LS_Contacts c ON p.s_ContactID=c.s_ID"
        strSQL &= " LEFT JOIN LS_Employees e ON p.s_EmployeeID=e.s_ID"
        strSQL &= " LEFT JOIN LS_PaymentTerm pay ON p.PaymentTermID=pay.s_ID"
        strSQL &= " Left Join tbStatPurchaseImport ts On p.s_StateID=ts.ID"
        ' The upper bound is midnight of the day after dt_OrderDate, so orders at any time on that
        ' day itself are included.
        strSQL &= " where p.b_inspect=1 AND p.b_isFinish=0 AND p.s_StateID<>2 AND p.dt_OrderDate<'" & Format(dt_OrderDate.AddDays(1), "yyyy-MM-dd") & "'"
        strSQL &= " and p.s_StateID IN (0,1)"
        If s_Object_ID <> "" Then
            strSQL &= " AND p.s_Object_ID=@s_Object_ID"
        End If
        If uid.ToLower <> "admin" Then
            strSQL &= " and o.s_ObjectGroup_ID in  " & DanhsachPhanquyenNhomKH(uid)
        End If
        strSQL &= " ORDER BY p.dt_CreateDate DESC, p.i_IDSort DESC"
        Dim args(1) As SqlClient.SqlParameter
        args(0) = New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)
        args(1) = New SqlClient.SqlParameter("@uid", uid)
        Return getTableSQL(strSQL, args)
    End Function
    Public Function getListPurchaseImportDetail(ByVal s_ID As String) As DataTable
        Dim args(0) As System.Data.SqlClient.SqlParameter
        args(0) = New System.Data.SqlClient.SqlParameter("@s_ID", s_ID)
        Dim strSQL As String = "Exec sp_getListDetail_PurchaseImport @s_ID"
        Dim dt As DataTable = getTableSQL(strSQL, args)
        If dt Is Nothing Then Return Nothing
        Return dt
    End Function
    ''' <summary>
    ''' Reads lines for transfer. When isCopy is False, each returned row's f_Quantity is replaced
    ''' in memory by its f_QuantityOrder.
    ''' </summary>
    Public Function getListPurchaseImportDetail_Transfer(ByVal s_ID As String, ByVal isCopy As Boolean) As DataTable
        Dim args(1) As System.Data.SqlClient.SqlParameter
        args(0) = New System.Data.SqlClient.SqlParameter("@s_ID", s_ID)
        args(1) = New System.Data.SqlClient.SqlParameter("@isCopy", isCopy)
        Dim strSQL As String = "Exec [sp_getListDetail_PurchaseImport_Transfer] @s_ID, @isCopy"
        Dim dt As DataTable = getTableSQL(strSQL, args)
        If Not isCopy Then
            For Each row As DataRow In dt.Rows
                row("f_Quantity") = row("f_QuantityOrder")
            Next
        End If

        Return dt
    End Function
    ''' <summary>
    ''' Returns every s_ID with this order number as a table, since order numbers are not assumed to
    ''' be unique here.
    ''' </summary>
    Public Function getID(ByVal s_Order_ID As String) As DataTable
        Dim args(0) As System.Data.SqlClient.SqlParameter
        args(0) = New System.Data.SqlClient.SqlParameter("@s_Order_ID ", s_Order_ID)
        Dim strSQL As String = "select s_ID from LS_PurchaseImports where s_Order_ID=@s_Order_ID"
        Dim dt As DataTable = getTableSQL(strSQL, args)
        If dt Is Nothing Then Return Nothing
        Return dt
    End Function
    '----------------Update len Server---------------
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim strSQL As String = ""
        Select Case nCase
            Case 0
                strSQL = "Select * from LS_PurchaseImports"
                strSQL &= " Select dt.* from pr_PurchaseImportDetails dt"
            Case 1
                strSQL = "Select * from LS_PurchaseImports WHERE isnull(b_isSend,0)=0"
                strSQL &= " Select dt.* from pr_PurchaseImportDetails dt,LS_PurchaseImports ls WHERE dt.s_OrderID=ls.s_ID AND isnull(ls.b_isSend,0)=0"
            Case 2
                strSQL = "Select * from LS_PurchaseImports WHERE s_ID=@ID"
                strSQL &= " Select dt.* from pr_PurchaseImportDetails dt WHERE dt.s_OrderID=@ID"
        End Select
        Dim arg(0) As SqlClient.SqlParameter
        arg(0) = New SqlClient.SqlParameter("@ID", ID)
        Return getDatasetSQL(strSQL, arg)
    End Function
    ''' <summary>
    ''' Marks an order as sent and stamps the send time, which removes it from GetlistUpload case 1.
    ''' </summary>
    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        Dim strSQL As String = "UPDATE [LS_PurchaseImports] SET b_isSend=1,dt_DateSend=getdate() WHERE s_ID=@ID"
        Dim arg(0) As SqlClient.SqlParameter
        arg(0) = New SqlClient.SqlParameter("@ID", ID)
        Return execSQL(strSQL, arg)
    End Function
End Class
