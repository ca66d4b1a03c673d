' Saves a sales order header and its detail lines in one transaction, and answers yes/no questions
' about whether an order is referenced elsewhere. UPDATEDB takes the table suffix for the order
' date from getIndexTable and draws order numbers from DAL_Public.getNumberID. It then inserts the
' header, updates it in place, or moves it to another period's table through DELETEDB. Around that
' it reverses and re-applies the customer prepay and card balances, and writes detail, purchase
' and card state through other DAL classes on the same M_Connection. Early returns skip Commit,
' and the Finally block rolls back whenever the connection still holds a transaction. The check
' functions run standalone queries without a connection argument, mostly against V_FullOrder.
Imports System.Data.SqlClient
Partial Public Class DALLS_Order
    Inherits DALSQL
#Region " Update DB "
    ''' <summary>
    ''' Mutates the model: it may set s_Order_ID, s_ID, TotalProduct, Num, s_Creator and dt_Create,
    ''' and it sets s_OrderID on every detail and service line. Returns True only after Commit; an
    ''' exception shows a message box and falls through to the default False.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As Model.MLS_Order) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try
            Dim sqlkey As String, s_Table As String
            Dim sqlDetail As String
            Dim prms() As SqlParameter
            Dim delKey As Boolean = False
            ' getIndexTable turns the order date into a table suffix. An empty suffix means no
            ' table exists for that date, so the save is refused before anything is written. With
            ' suffix "T" the header goes to Ls_Orders_T and the lines to PR_OrderDetails_T.
            Dim t As String = getIndexTable(m.dt_OrderDate)
            If t = "" Then
                Return False
            End If
            s_Table = "Ls_Orders_" & t
            sqlDetail = "PR_OrderDetails_" & t
            ' A number is drawn when the order has none, or when another order with a different
            ' s_ID already uses it. Because CheckDulicate excludes the order's own s_ID, re-saving
            ' an order keeps its existing number.
            If m.s_Order_ID = "" OrElse CheckDulicate(cn, m.s_Order_ID, m.s_ID) Then
                Dim DAL As New DAL_Public
                Dim sqlID() As String = DAL.getNumberID(m.TypeOrder, m.dt_OrderDate, cn)
                If sqlID(0) = "" OrElse sqlID(1) = "" Then
                    cn.Rollback()
                    Return False
                End If
                ' The number is built as first part, hyphen, second part, for example "15" and "A"
                ' give "15-A". Further down, Split("-") reads the first part back into Num.
                m.s_Order_ID = sqlID(0) & "-" & sqlID(1)
            End If
            'tính tổng tiền hàng
            m.TotalProduct = 0
            For Each dtOrder As Model.MPR_OrderDetail In m.arrDetail
                m.TotalProduct += CDec(Convert.ToDouble(dtOrder.m_Price) * dtOrder.f_Quantity)
            Next
            ' A new order gets a fresh id and an insert statement; delKey stays False because
            ' there are no old detail rows to clear.
            If m.s_ID = "" Then
                m.s_ID = getNewID()
                sqlkey = getSQLInsert(m, s_Table)
            Else
                ' For an existing order, delKey makes the old detail rows get deleted before the
                ' lines are rewritten.
                delKey = True
                ' When the stored order already sits in the table for the new date, the header is
                ' updated in place; otherwise it is moved between period tables.
                Dim s_OldIndexOrder As String = getIndexOrder(m.s_ID)
                If t = s_OldIndexOrder Then
                    ' These two reversals read the stored m_Ordertotal and Diem, so they must run
                    ' before the header update overwrites them. The additions further down then
                    ' apply the new values, so old total 100 and new total 120 give prepay -100
                    ' then +120, a net +20.
                    sqlkey = "Update Ls_Objects set m_PrepayCus=m_PrepayCus-ls.m_Ordertotal " & _
                    "From [" & s_Table & "] ls where ls.s_ID=@s_ID AND Ls_Objects.s_ID=ls.s_ObjectID"
                    sqlkey &= " Update Ls_The set Ls_The.Diem=Ls_The.Diem-isnull(ls.Diem,0),Ls_The.Doanhso=Ls_The.Doanhso-ls.m_Ordertotal" + _
                    " From [" & s_Table & "] ls where ls.s_ID=@s_ID AND Ls_The.ID=ls.MaThe"
                    sqlkey &= " Update [" & s_Table & "] set v4=@TotalProduct,v5=@Num,NationID=@Store_ID,s_Col2=@s_Col2,MaThe=@MaThe,Diem=@Diem,b3=@IsFromDeposit, [s_Order_ID]=@s_Order_ID, [s_Char]=@s_Char" & _
                    " ,[dt_OrderDate]=@dt_OrderDate, [s_EmployeeID]=@s_EmployeeID"
                    ' s_ObjectID, i_ItemID and i_TermID are written only when non-empty, so an
                    ' empty model value leaves the stored value unchanged.
                    If m.s_ObjectID <> "" Then
                        sqlkey &= ",[s_ObjectID]=@s_ObjectID"
                    End If
                    sqlkey &= " ,[s_DeliverableAddresss]=@s_DeliverableAddresss, [s_PayabbleAddress]=@s_PayabbleAddress" & _
                    " ,[s_ContactID]=@s_ContactID, [m_Ordertotal]=@m_Ordertotal, [s_Note]=@s_Note" & _
                    " ,[f_VAT]=@f_VAT, [m_VAT]=@m_VAT, [f_Discount]=@f_Discount" & _
                    " ,[m_OrderTotalDiscount]=@m_OrderTotalDiscount, [f_Per]=@f_Per, [m_Per]=@m_Per" & _
                    " ,[s_Word]=@s_Word, [s_GroupProduct]=@s_GroupProduct, [s_SymbolInvoice]=@s_SymbolInvoice" & _
                    " ,[s_Invoice]=@s_Invoice, [m_Exchange]=@m_Exchange, [s_PurchaseID]=@s_PurchaseID" & _
                    " ,[s_Quote_ID]=@s_Quote_ID, [b_isDiscount]=@b_isDiscount,[b_isDiscountProduct]=@b_isDiscountProduct" & _
                    " ,[s_Editor]=@s_Editor, [dt_Edit]=GETDATE(), [f_Commission]=@f_Commission,[m_Commission]=@m_Commission" & _
                    " ,[b_isDept]=@b_isDept, [b_isCash]=@b_isCash, [b_isCashAll]=@b_isCashAll" & _
                    " ,[b_isCashPart]=@b_isCashPart, [b_isCashPrepay]=@b_isCashPrepay, [m_Cash]=@m_Cash,[s_Col1]=@Counter_ID,[b1]=@AfterDelivery" & _
                    " ,[Cash]=@Cash, [Transfer]=@Transfer, [Bank_ID]=@Bank_ID, [ScandCard]=@ScandCard, [CardNumber]=@CardNumber" & _
                    " ,[s_Col5]=@CardType, [s3]=@GiftID, [v3]=@m_ValueGift" & _
                    " ,[ObjectName]=@ObjectName, [Address]=@Address, [s1]=@Phone, [s2]=@ShiftID, [MST]=@TaxNo, [Company]=@Company" & _
                    " ,[s_Col4]=@CurrPayment,v2=@CashPay,s_Col3=@CurrTransfer,[v1]=@m_MoneyBack"
                    If m.i_ItemID <> "" Then
                        sqlkey &= ",[i_ItemID]=@i_ItemID"
                    End If
                    If m.i_TermID <> "" Then
                        sqlkey &= ",[i_TermID]=@i_TermID"
                    End If
                    sqlkey &= " ,ObjIDVAT=@ObjIDVAT"
                    sqlkey &= " Where [s_ID]=@s_ID" & vbCrLf
                Else
                    ' When the order moves to another table, the original creator and creation
                    ' time are read first, because DELETEDB removes that row. A Nothing result
                    ' aborts the save; an empty table lets the move go ahead without restoring
                    ' them.
                    Dim dtSource As DataTable = getTableSQL(cn, "Select top 1 s_Creator,dt_Create from V_FullOrder where s_ID=@s_ID", New SqlParameter("@s_ID", m.s_ID))
                    If dtSource Is Nothing Then
                        Return False
                    End If
                    ' DELETEDB receives cn, so the removal belongs to the same transaction, and
                    ' the order is then reinserted into the new table under the same s_ID.
                    If Me.DELETEDB(m.s_ID, s_OldIndexOrder, "", "", True, cn) Then
                        sqlkey = getSQLInsert(m, s_Table)
                    Else
                        Return False
                    End If
                    ' Puts the original creator and creation time back onto the freshly inserted
                    ' row, replacing whatever the insert wrote.
                    If dtSource.Rows.Count > 0 Then
                        m.s_Creator = dtSource.Rows(0)("s_Creator").ToString
                        m.dt_Create = dtSource.Rows(0)("dt_Create")
                        sqlkey &= " Update [" & s_Table & "] set s_Creator=@s_Creator,dt_Create=@dt_Create,[s_Editor]=@s_Editor, [dt_Edit]=GETDATE() where s_ID=@s_ID"
                    End If
                End If
            End If
            ' Adds the new total to the customer's prepay. The subquery takes s_ObjectID from the
            ' row just written, so this must follow the insert or update in the batch. It also
            ' runs for new orders, where nothing was reversed.
            sqlkey &= " Update Ls_Objects set m_PrepayCus=m_PrepayCus+@m_Ordertotal where s_ID=(select top 1 s_ObjectID from [" & s_Table & "] where s_ID=@s_ID)"
            If m.MaThe <> "" Then sqlkey &= " Update Ls_The set Diem=Diem+@Diem,Doanhso=Doanhso+@m_Ordertotal where ID=@MaThe"
            If m.s_Quote_ID <> "" Then
                ' A linked quote is marked successful with i_Status 1.
                sqlkey &= " Update LS_Quote Set s_Status=N'Thành công',i_Status=1 Where s_ID=@s_Quote_ID "
            End If
            ' Num is taken from the part before the first hyphen only when that part is numeric;
            ' otherwise Num keeps its prior value.
            Dim sArr() As String = m.s_Order_ID.Split("-")
            If sArr.Length > 0 AndAlso IsNumeric(sArr(0)) Then
                m.Num = sArr(0)
            End If

            ' The array holds 73 parameters (indexes 0 to 72) and serves every statement in the
            ' batch, so some names go unused by a given branch. A new column needs a larger ReDim
            ' bound and its own parameter.
            ReDim prms(72)
            prms(0) = New SqlParameter("@s_ID", m.s_ID)
            prms(1) = New SqlParameter("@s_Order_ID", m.s_Order_ID)
            prms(2) = New SqlParameter("@s_Char", m.s_Char)
            prms(3) = New SqlParameter("@i_ItemID", m.i_ItemID)
            prms(4) = New SqlParameter("@dt_OrderDate", m.dt_OrderDate)
            prms(5) = New SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            prms(6) = New SqlParameter("@s_ObjectID", m.s_ObjectID)
            prms(7) = New SqlParameter("@s_DeliverableAddresss", m.s_DeliverableAddresss)
            prms(8) = New SqlParameter("@s_PayabbleAddress", m.s_PayabbleAddress)
            prms(9) = New SqlParameter("@s_ContactID", m.s_ContactID)
            prms(10) = New SqlParameter("@m_Ordertotal", m.m_Ordertotal)
            prms(11) = New SqlParameter("@s_Note", m.s_Note)
            prms(12) = New SqlParameter("@f_VAT", m.f_VAT)
            prms(13) = New SqlParameter("@m_VAT", m.m_VAT)
            prms(14) = New SqlParameter("@f_Discount", m.f_Discount)
            prms(15) = New SqlParameter("@m_OrderTotalDiscount", m.m_OrderTotalDiscount)
            prms(16) = New SqlParameter("@f_Per", m.f_Per)
            prms(17) = New SqlParameter("@m_Per", m.m_Per)
            prms(18) = New SqlParameter("@s_Word", m.s_Word)
            prms(19) = New SqlParameter("@s_GroupProduct", m.s_GroupProduct)
            prms(20) = New SqlParameter("@s_FullOrderDate", m.s_FullOrderDate)
            prms(21) = New SqlParameter("@s_SymbolInvoice", m.s_SymbolInvoice)
            prms(22) = New SqlParameter("@s_Invoice", m.s_Invoice)
            prms(23) = New SqlParameter("@m_Exchange", m.m_Exchange)
            prms(24) = New SqlParameter("@s_PurchaseID", m.s_PurchaseID)
            prms(25) = New SqlParameter("@s_Quote_ID", m.s_Quote_ID)
            prms(26) = New SqlParameter("@b_isDiscount", m.b_isDiscount)
            prms(27) = New SqlParameter("@b_isDiscountProduct", m.b_isDiscountProduct)
            prms(28) = New SqlParameter("@i_TermID", m.i_TermID)
            prms(29) = New SqlParameter("@s_Creator", m.s_Creator)
            prms(30) = New SqlParameter("@s_Editor", m.s_Editor)
            prms(31) = New SqlParameter("@dt_Create", m.dt_Create)
            prms(32) = New SqlParameter("@dt_Edit", m.dt_Edit)
            prms(33) = New SqlParameter("@f_Commission", m.f_Commission)
            prms(34) = New SqlParameter("@b_isDept", m.b_isDept)
            prms(35) = New SqlParameter("@b_isCash", m.b_isCash)
            prms(36) = New SqlParameter("@b_isCashAll", m.b_isCashAll)
            prms(37) = New SqlParameter("@b_isCashPart", m.b_isCashPart)
            prms(38) = New SqlParameter("@b_isCashPrepay", m.b_isCashPrepay)
            prms(39) = New SqlParameter("@m_Cash", m.m_Cash)
            prms(40) = New SqlParameter("@m_Commission", m.m_Commission)
            prms(41) = New SqlParameter("@Phaithu", m.Phaithu)
            prms(42) = New SqlParameter("@Phaitra", m.Phaitra)
            prms(43) = New SqlParameter("@Counter_ID", m.Counter_ID)
            prms(44) = New SqlParameter("@AfterDelivery", m.AfterDelivery)
            prms(45) = New SqlParameter("@ObjectName", m.ObjectName)
            prms(46) = New SqlParameter("@Address", m.Address)
            prms(47) = New SqlParameter("@Phone", m.Phone)
            prms(48) = New SqlParameter("@TaxNo", m.TaxNo)
            prms(49) = New SqlParameter("@Company", m.Company)
            prms(50) = New SqlParameter("@ShiftID", m.ShiftID)
            prms(51) = New SqlParameter("@Cash", m.Cash)
            prms(52) = New SqlParameter("@Transfer", m.Transfer)
            prms(53) = New SqlParameter("@Bank_ID", m.Bank_ID)
            prms(54) = New SqlParameter("@ScandCard", m.ScandCard)
            prms(55) = New SqlParameter("@CardType", m.CardType)
            prms(56) = New SqlParameter("@CardNumber", m.CardNumber)
            prms(57) = New SqlParameter("@GiftID", m.GiftID)
            prms(58) = New SqlParameter("@m_ValueGift", m.m_ValueGift)
            prms(59) = New SqlParameter("@m_MoneyBack", m.m_MoneyBack)
            prms(60) = New SqlParameter("@CurrPayment", m.CurrPayment)
            prms(61) = New SqlParameter("@CashPay", m.CashPay)
            prms(62) = New SqlParameter("@CurrTransfer", m.CurrTransfer)
            prms(63) = New SqlParameter("@s_IDFromHQ", m.s_IDFromHQ)
            prms(64) = New SqlParameter("@IsFromDeposit", m.IsFromDeposit)
            ' The @ObjIDVAT parameter takes its value from m.TotalUnit.
            prms(65) = New SqlParameter("@ObjIDVAT", m.TotalUnit)
            prms(66) = New SqlParameter("@Diem", m.Diem)
            prms(67) = New SqlParameter("@MaThe", m.MaThe)
            prms(68) = New SqlParameter("@Machinhanh", m_Machinhanh)
            prms(69) = New SqlParameter("@s_Col2", m.NVGiao)
            prms(70) = New SqlParameter("@Store_ID", m.Store_ID)
            prms(71) = New SqlParameter("@Num", m.Num)
            prms(72) = New SqlParameter("@TotalProduct", m.TotalProduct)
            ' The whole batch runs as one command inside the transaction.
            If Not execSQL(cn, sqlkey, prms) Then
                Return False
            End If
            ' Checked again after writing, inside the transaction, in case another order took the
            ' same number meanwhile. The row then gets a fresh number and v5, the clash is logged
            ' and the model is updated. A non-numeric first part makes CInt throw, which lands in
            ' the Catch and rolls back.
            If CheckDulicate(cn, m.s_Order_ID, m.s_ID) Then
                Dim DAL As New DAL_Public
                Dim sqlID() As String = DAL.getNumberID(m.TypeOrder, m.dt_OrderDate, cn)
                If sqlID(0) = "" OrElse sqlID(1) = "" Then
                    cn.Rollback()
                    Return False
                End If
                Dim sNewSoDDH As String = sqlID(0) & "-" & sqlID(1)
                sqlkey = "Update " & s_Table & " set s_Order_ID=@s_Order_ID,v5=@num where s_ID=@s_ID"
                If execSQL(cn, sqlkey, New SqlParameter("@s_ID", m.s_ID),
                                    New SqlParameter("@s_Order_ID", sNewSoDDH),
                                    New SqlParameter("@num", CInt(sqlID(0)))) = False Then
                    Return False
                End If
                WriteLog("Xảy ra trùng phiếu: Phiếu trùng [" & m.s_Order_ID & "], phiếu thay thế: [" & sNewSoDDH & "] , KeyNumber: " & m.s_ID)
                m.s_Order_ID = sNewSoDDH
            End If

            ' Old lines are deleted from the detail table for the new date, sqlDetail, inside the
            ' same transaction.
            Dim det As New DALPR_OrderDetail
            If delKey Then
                If det.DELETEDB(m.s_ID, sqlDetail, cn) = False Then
                    cn.Rollback()
                    Return False
                End If
            End If
            ' Each line is pointed at the header's s_ID before it is written. Details and services
            ' go to the same detail table through the same writer.
            If m.arrDetail IsNot Nothing Then
                For Each dtOrder As Model.MPR_OrderDetail In m.arrDetail
                    dtOrder.s_OrderID = m.s_ID
                Next

                If det.UPDATEDB(sqlDetail, m.arrDetail, m.rightXuanAm, cn) = False Then
                    cn.Rollback()
                    Return False
                End If
            End If

            If m.arrService IsNot Nothing Then
                For Each dtOrder As Model.MPR_OrderDetail In m.arrService
                    dtOrder.s_OrderID = m.s_ID
                Next
                If det.UPDATEDB(sqlDetail, m.arrService, m.rightXuanAm, cn) = False Then
                    cn.Rollback()
                    Return False
                End If
            End If

            ' Refreshes the status of the linked purchase order in the same transaction.
            If m.s_PurchaseID <> "" Then
                Dim ls_Purchase As New DALLS_PurchaseOrder
                If ls_Purchase.CapNhatTrangThai(m.s_PurchaseID, cn) = False Then
                    cn.Rollback()
                    Return False
                End If
            End If

            ' UpgradeCard runs only after the batch has added the new points and sales to the
            ' card.
            If m.MaThe <> "" Then
                If UpgradeCard(m.MaThe, cn) = False Then
                    cn.Rollback()
                    Return False
                End If
            End If

            cn.Commit()
            Return True
        Catch ex As Exception
            ' Rolls back, shows the error, and the function returns False.
            If cn IsNot Nothing Then cn.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Rolls back whenever the connection still holds a transaction, which covers the early
            ' returns that skipped Commit.
            If cn IsNot Nothing AndAlso cn.cnn IsNot Nothing AndAlso cn.m_Transaction IsNot Nothing Then
                cn.Rollback()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Returns every debt row recorded for the order; Nothing when the query fails.
    ''' </summary>
    Public Function getOrderDebt(ByVal OrderID As String) As DataTable
        Return getTableSQL("Select * From PR_OrderDebt Where OrderID=@OrderID", New SqlParameter("@OrderID", OrderID))
    End Function
    ''' <summary>
    ''' True when some other order, matched on s_ID, already references the purchase order, and also
    ''' when the query returns Nothing. False only for a count of 0.
    ''' </summary>
    Public Function checkOrder_Purchase(ByVal s_Order_ID As String, ByVal s_PurchaseID As String) As Boolean
        Dim dt As DataTable = getTableSQL("Select count(*) as c from V_FullOrder Where s_ID<>@s_Order_ID and s_PurchaseID=@s_PurchaseID", _
                                          New SqlParameter("@s_Order_ID", s_Order_ID), _
                                          New SqlParameter("@s_PurchaseID", s_PurchaseID))
        If dt IsNot Nothing Then
            If dt.Rows(0)("c") = 0 Then Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Uses the caller's connection, so rows written earlier in the same transaction count, which
    ''' the second check in UPDATEDB relies on. A Nothing result reads as no duplicate.
    ''' </summary>
    Public Function CheckDulicate(ByVal cn As M_Connection, ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Dim dt As DataTable = getTableSQL(cn, "Select Top 1 1 as c from V_FullOrder where s_Order_ID=@s_Order_ID and s_ID<>@s_ID", _
                New SqlParameter("@s_Order_ID", s_Order_ID), _
                New SqlParameter("@s_ID", s_ID))
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' The return value is inverted from the name: False means the invoice is already used and
    ''' s_Order_ID receives that order's number. True means no match or a failed query.
    ''' </summary>
    Public Function CheckDulicateInvoice_MultiImportExcel(s_Invoice As String, ByRef s_Order_ID As String) As Boolean
        Dim sSQL As String = ""
        sSQL = "Select Top 1 s_Order_ID from V_FullOrder where s_Invoice=@s_Invoice"
        Dim dt As DataTable = getTableSQL(sSQL, _
                New SqlParameter("@s_Invoice", s_Invoice))
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            s_Order_ID = IsNull(dt.Rows(0)("s_Order_ID"), "")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Looks for an income voucher with i_PaymentDebt 2 tied to the order. On a match it returns
    ''' True and fills s_Number; with no row or a failed query it returns False and leaves s_Number
    ''' unchanged.
    ''' </summary>
    Public Function checkPrepay(ByVal SID As String, ByRef s_Number As String) As Boolean
        Dim dt As DataTable = getTableSQL("Select TOP 1 s_NumberID from ls_Income where s_Order_ID=@SID and i_PaymentDebt=2", _
            New SqlParameter("@SID", SID))
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            Return False
        Else
            s_Number = dt.Rows(0)("s_NumberID").ToString
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns the counter's isDelOrder and isUpdateOrder flags as a table for the caller to read.
    ''' </summary>
    Public Function CheckDelete_couter(ByVal SID As String) As DataTable
        Return getTableSQL("select TOP 1 isDelOrder,isUpdateOrder from Ls_Counter where s_ID=@SID", New SqlParameter("@SID", SID))
    End Function

    ''' <summary>
    ''' False only when the query succeeds with no rows in Pr_OrderTotalDetail; a Nothing result
    ''' reads as referenced (True).
    ''' </summary>
    Public Function checkDel_OrderTotal(ByVal SID As String) As Boolean
        Dim dt As DataTable = getTableSQL("select TOP 1 1 as c from Pr_OrderTotalDetail where s_Order_ID=@SID", _
            New SqlParameter("@SID", SID))
        If dt IsNot Nothing AndAlso dt.Rows.Count = 0 Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Counts the commission links for the order; a Nothing result or a nonzero count gives True.
    ''' </summary>
    Public Function checkDelete2(ByVal SID As String) As Boolean
        Dim dt As DataTable = getTableSQL("Select count(*) as c From Pr_NumberOutcome_Commission Where s_NumberID=@SID", _
                                          New SqlParameter("@SID", SID))
        If dt IsNot Nothing Then
            If dt.Rows(0)("c") = 0 Then Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Two checks run in order: first a return receipt linked directly or through its import, then
    ''' a points-for-debt offset. A Nothing result from either query returns True at once. On a
    ''' match, pnhapTra receives a message with the receipt number or the date as dd/MM/yyyy.
    ''' </summary>
    Public Function CheckTraHang(ByVal SID As String, ByRef pnhapTra As String) As Boolean
        Dim sSQL As String = "select top 1 ls.s_Import_ID from PR_OrderImportReturnPay dt join Ls_ImportReturns ls on ls.s_ID=dt.OrderImportID"
        sSQL &= " where dt.OrderID=@ID or ls.OrderID=@ID"
        Dim dt As DataTable = getTableSQL(sSQL, New SqlParameter("@ID", SID))
        If dt Is Nothing Then Return True

        If dt.Rows.Count > 0 Then
            pnhapTra = " phiếu nhập hàng trả: " & dt.Rows(0)("s_Import_ID").ToString
            Return True
        End If

        sSQL = "select top 1 ls.dtDate from PR_ChungtuCantru dt join Ls_DotTangqua ls on ls.ID=dt.Dot_ID"
        sSQL &= " where dt.OrderID=@ID"
        dt = getTableSQL(sSQL, New SqlParameter("@ID", SID))
        If dt Is Nothing Then Return True

        If dt.Rows.Count > 0 Then
            pnhapTra = " Đổi điểm cấn trừ nợ ngày(" & Format(dt.Rows(0)("dtDate"), "dd/MM/yyyy") & ")"
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Finds a payout voucher whose commission link points at this order. On a match it returns
    ''' True with the voucher number in Phieuchi; otherwise, including a failed query, it returns
    ''' False.
    ''' </summary>
    Public Function checkChiHH(ByVal SID As String, ByRef Phieuchi As String) As Boolean
        Dim dt As DataTable = getTableSQL("Select TOP 1 ls.s_NumberID from ls_outcome ls, [PR_NumberOutcome_Commission] pr where ls.s_ID=pr.[s_OutcomeID] and pr.[s_NumberID]=@SID", _
                New SqlParameter("@SID", SID))
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            Phieuchi = dt.Rows(0)("s_NumberID")
            Return True
        End If
        Return False
    End Function

    Public Function DeleteIncome(ByVal OrderID As String, ByVal isDelPrePay As Boolean) As Boolean
        Return True
    End Function
#End Region
End Class
