' Reads and writes return documents kept in Ls_ImportReturns, their lines in
' PR_ImportDetailReturn, and the PR_OrderImportReturnPay rows that tie a return's amount to the
' order documents it offsets. UPDATEDB is the main write path. Inside one transaction it first
' removes any stored copy through DELETEDB, which reverses stock, Ls_Objects balances and Ls_The
' totals before deleting rows. It then reinserts the header, calls UPDATE_Detail for each line to
' add stock back, and calls UPDATE_Pay to spread the amount over open documents. getInfo, setInfo
' and getInfoDetail rebuild the model that both write paths need for the stored copy. The
' remaining methods are read-side lists and quantity or amount checks that callers run before
' saving.
Imports TorbeVia.Model
''' <summary>
''' All SQL goes through getTableSQL, getDatasetSQL and execSQL inherited from DALSQL. The overloads
''' that take an M_Connection are the ones used between CreateTransaction and Commit/Rollback, so
''' writes that must stand or fall together are sent through them.
''' </summary>
Public Class DALLS_ImportReturns
    Inherits DALSQL

    ''' <summary>
    ''' Lists rows of V_FullInfoImportReturn in two modes. When lst is empty, the rows are filtered
    ''' by the date fragment from getQueryDate and, for non-admin users, by customer group. When lst
    ''' holds IDs, only those documents are returned and the date and rights filters are not
    ''' applied. Rows are ordered by date, document and i_IDsort, so each document's lines stay
    ''' together in their stored order.
    ''' </summary>
    Public Function getListExport(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String, ByVal lst As String) As DataTable
        Dim sql As String = ""
        ' getQueryDate builds its fragment against v.dt_ImportDate. It may return an empty string,
        ' in which case no date condition is added.
        Dim sqlDate As String = getQueryDate(cseTime, fromDate, toDate, "v.dt_ImportDate")
        sql = "Select *"
        sql &= " from V_FullInfoImportReturn as v"
        ' The four base parameters are sent in both branches. The list branch copies them into
        ' lstPara before appending its own parameters.
        Dim listp As SqlClient.SqlParameter() = New SqlClient.SqlParameter(3) {}
        listp(0) = New SqlClient.SqlParameter("@fromDate", fromDate)
        listp(1) = New SqlClient.SqlParameter("@toDate", toDate)
        listp(2) = New SqlClient.SqlParameter("@caseTime", cseTime)
        listp(3) = New SqlClient.SqlParameter("@uid", uid)
        Dim dt As DataTable
        If lst = "" Then
            ' where 1=1 lets every optional condition below start with AND, whether or not the
            ' date fragment was added.
            sql &= " where 1=1"
            If sqlDate <> "" Then sql &= sqlDate
            ' The comparison is case-insensitive, so any spelling of admin skips the group
            ' restriction. Every other user is limited to the IN list string returned by
            ' DanhsachPhanquyenNhomKH.
            If uid.ToLower <> "admin" Then
                sql &= " AND v.s_ObjectGroup_ID IN " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
            sql &= " Order by v.dt_ImportDate asc,v.s_Import_ID asc,v.i_IDsort asc"
            dt = Me.getTableSQL(sql, listp)
        Else
            Dim lstPara As New List(Of SqlClient.SqlParameter)(listp)
            Dim lstNames As New List(Of String)
            ' Each comma-separated ID becomes its own parameter, named by position. Spaces are
            ' trimmed and then single quotes, so "'A1', 'B2'" binds @lst0=A1 and @lst1=B2 and
            ' yields where v.s_ID IN (@lst0,@lst1).
            For Each item As String In lst.Split(","c)
                Dim pName As String = "@lst" & lstNames.Count
                lstNames.Add(pName)
                lstPara.Add(New SqlClient.SqlParameter(pName, item.Trim().Trim("'"c)))
            Next
            sql &= " where v.s_ID IN (" & String.Join(",", lstNames) & ")"
            sql &= " Order by v.dt_ImportDate asc,v.s_Import_ID asc,v.i_IDsort asc"
            dt = Me.getTableSQL(sql, lstPara.ToArray())
        End If
        Return dt
    End Function
    ''' <summary>
    ''' Returns the sum of [331]-[Pay331] in V_DebtSale for the return's object, taken over rows
    ''' dated strictly before the return's dt_ImportDate. For example, earlier rows 500-200 and
    ''' 300-300 give 300. If the return is not found, the result is 0.
    ''' </summary>
    Public Function nophieucu(ByVal Order_ID As String) As Double
        Dim sql As String = ""
        sql = "Select TOP 1 dt_ImportDate,s_Object_ID from Ls_ImportReturns where s_ID=@Order_ID"
        Dim dt As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Order_ID", Order_ID)})
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return 0
        Dim dayMonth As Date = dt.Rows(0)("dt_ImportDate")
        Dim s_Object_ID As String = dt.Rows(0)("s_Object_ID")
        ' isnull around the sum turns "no earlier rows" into 0 instead of NULL, so the Double
        ' conversion below always has a number.
        sql = "Select isnull(sum([331]-[Pay331]),0) as T from V_DebtSale where Object_ID=@ObjID AND DayMonth<@d"
        Dim listp As SqlClient.SqlParameter() = New SqlClient.SqlParameter(1) {}
        listp(0) = New SqlClient.SqlParameter("@d", dayMonth)
        listp(1) = New SqlClient.SqlParameter("@ObjID", s_Object_ID)
        dt = Me.getTableSQL(sql, listp)
        If dt Is Nothing Then Return 0
        Dim nophieu As Double = dt.Rows(0)("T")
        Return nophieu
    End Function

    ''' <summary>
    ''' Sets the IsDuyet flag of one return to trangthai and passes back execSQL's success flag.
    ''' Nothing else on the document changes.
    ''' </summary>
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        Dim sql As String = "Update Ls_ImportReturns set IsDuyet=@trangthai where s_ID=@ID"
        Return Me.execSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@trangthai", trangthai), New SqlClient.SqlParameter("@ID", ID)})
    End Function
    ''' <summary>
    ''' Passes the inherited getDateSrv result through unchanged.
    ''' </summary>
    Public Function getSrvDate() As Date
        Return Me.getDateSrv()
    End Function

    ''' <summary>
    ''' Returns a DataSet whose first table holds return headers and whose second holds their lines,
    ''' because each case sends two SELECT statements in one batch. Case 0 returns everything. Case
    ''' 1 returns only headers with b_isSend null or 0, plus their lines. Case 2 returns one
    ''' document by ID.
    ''' </summary>
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim sql As String = ""
        Select Case nCase
            Case 0
                sql = "Select * from Ls_ImportReturns"
                sql &= " Select dt.* from [PR_ImportDetailReturn] dt"
            Case 1
                sql = "Select * from Ls_ImportReturns where isnull(b_isSend,0)=0"
                ' The line query joins back to Ls_ImportReturns with the same b_isSend test, so
                ' table 1 contains exactly the lines of the headers in table 0.
                sql &= " Select dt.* from [PR_ImportDetailReturn] dt,Ls_ImportReturns ls where dt.s_Import_ID=ls.s_ID and isnull(ls.b_isSend,0)=0"
            Case 2
                sql = "Select * from Ls_ImportReturns where s_ID=@ID"
                sql &= " Select dt.* from [PR_ImportDetailReturn] dt where dt.s_Import_ID=@ID"
        End Select

        ' @ID is always bound, even for cases 0 and 1 whose SQL does not use it. Its default of an
        ' empty string keeps the parameter value non-null.
        Dim listPara(0) As SqlClient.SqlParameter

        listPara(0) = New SqlClient.SqlParameter("@ID", ID)

        Dim _ds As DataSet = Me.getDatasetSQL(sql, listPara)
        Return _ds
    End Function

    ''' <summary>
    ''' Returns headers not yet marked sent (b_isSend null or 0). A constant false isSelect bit
    ''' column is placed in front of them, so each row carries its own writable flag.
    ''' </summary>
    Public Function GetlistNonUpload(ByVal nCase As Integer) As DataTable
        Dim sql As String = ""
        sql = "Select cast(0 as bit) as isSelect, * from Ls_ImportReturns where isnull(b_isSend,0)=0"
        Dim _Dt As DataTable = Me.getTableSQL(sql)
        Return _Dt
    End Function

    ''' <summary>
    ''' Sets b_isSend to 1 and stamps dt_DateSend with the database server's getdate(). After this
    ''' the document no longer appears in GetlistNonUpload or in case 1 of GetlistUpload.
    ''' </summary>
    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        Dim sql As String = "Update Ls_ImportReturns set b_isSend=1,dt_DateSend=getdate() where s_ID=@ID"
        Dim listPara(0) As SqlClient.SqlParameter
        listPara(0) = New SqlClient.SqlParameter("@ID", ID)
        Dim R As Boolean = Me.execSQL(sql, listPara)
        Return R
    End Function

    ''' <summary>
    ''' Saves a return atomically and returns True only after Commit. A new document gets an ID. An
    ''' existing one is first deleted through DELETEDB on the same transaction, which reverses all
    ''' of its effects. Then the header, balances, card totals, lines, stock and pay rows are
    ''' written again. Each failing step rolls back and returns False. Exceptions are rolled back
    ''' and shown in a message box.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_ImportReturns) As Boolean
        Dim cn As M_Connection = Me.CreateTransaction
        If cn Is Nothing Then Return False
        Try
            ' New documents take the current m_Machinhanh. Edits keep the Machinhanh value already
            ' stored on the document, so re-saving does not move it.
            Dim machinhanh As Integer = m_Machinhanh
            Dim minfoImportOld As MLS_ImportReturns = Nothing
            If m.s_ID = "" Then
                m.s_ID = Me.getNewID
            Else
                ' The stored copy is loaded with its lines before DELETEDB removes them. Those
                ' lines are needed later for the stock check on the old product and store pairs.
                ' This read is not passed cn.
                minfoImportOld = Me.getInfo(m.s_ID, True)
                machinhanh = minfoImportOld.Machinhanh
                ' Passing cn tells DELETEDB to use this transaction. DELETEDB then neither commits
                ' nor runs its own stock check; UPDATEDB runs that check after reinserting.
                If Not Me.DELETEDB(m.s_ID, cn) Then
                    cn.Rollback()
                    Return False
                End If
            End If

            Dim sql As String = ""

            ' The header insert and the balance updates below are sent as one batch. They succeed
            ' or fail together in the single execSQL call.
            sql = "Insert into [Ls_ImportReturns](tiencoc,Machinhanh,Diem,MaThe,IsDuyet,[s_ID], [s_Import_ID], [dt_ImportDate], [s_Object_ID], [s_Contact_ID],  "
            sql &= " [s_EmployeeID], [f_VAT], [f_Discount], [m_ImportTotal], [s_Store_ID], [s_Note], [s_InfoProduct], [s_SymbolInvoice],  "
            sql &= " [s_Invoice], [s_Word], [m_Cost], [m_Exchange], [OrderID],[s_UserCreate],[dt_Create],[s_UserEdit],[dt_LastUpdate],  "
            sql &= " [m_Cash],[m_CashPay],[m_Transfer],[m_ScandCard],[s_CurrPayment],[s_CurrTransfer],[s_CardNumber],[s_CardType],[s_Bank_ID],  "
            sql &= " [b_IsDebt],[m_VAT],[m_Discount],[m_TotalDiscount])  "
            sql &= " values(@tiencoc,@Machinhanh,@Diem,@MaThe,@IsDuyet,@s_ID, @s_Import_ID, @dt_ImportDate, @s_Object_ID, @s_Contact_ID,  "
            sql &= " @s_EmployeeID, @f_VAT, @f_Discount, @m_ImportTotal, @s_Store_ID, @s_Note, @s_InfoProduct, @s_SymbolInvoice,  "
            sql &= " @s_Invoice, @s_Word, @m_Cost, @m_Exchange,@OrderID,@s_UserCreate,@dt_Create,@s_UserEdit,@dt_LastUpdate,  "
            sql &= " @m_Cash,@m_CashPay,@m_Transfer,@m_ScandCard,@m_CurrPayment,@m_CurrTransfer,@m_CardNumber,@m_CardType,@m_Bank_ID,  "
            sql &= " @b_IsDebt,@m_VAT,@m_Discount,@m_TotalDiscount) "
            ' A b_IsDebt return adds m_ImportTotal to m_PrepaySup and sets b_Supplier=1. Otherwise
            ' m_PrepayCus drops by m_ImportTotal-tiencoc and Instock_Deposit_Income rises by
            ' tiencoc. Example: total 1,000 and tiencoc 200 lower m_PrepayCus by 800 and raise
            ' Instock_Deposit_Income by 200. DELETEDB applies the exact inverse.
            If m.b_IsDebt = True Then
                sql &= " update ls_Objects set m_PrepaySup=m_PrepaySup+@m_ImportTotal,b_Supplier=1 where s_ID=@s_Object_ID"
            Else
                sql &= " Update Ls_Objects set m_PrepayCus=m_PrepayCus-@m_ImportTotal+@tiencoc,Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)+@tiencoc where s_ID=@s_Object_ID"
            End If
            ' With a card code, Diem and m_ImportTotal are subtracted from that Ls_The row's Diem
            ' and Doanhso. DELETEDB adds the same amounts back from the stored header.
            If m.MaThe <> "" Then sql &= " update Ls_The set Diem=Diem-@Diem,Doanhso=Doanhso-@m_ImportTotal where ID=@MaThe"
            ' There are forty parameters, indexes 0 to 39. Some parameter names (@m_CurrPayment,
            ' @m_CardNumber and others) differ from their s_ column names, so they must match the
            ' values text, not the column list.
            Dim listPara(39) As SqlClient.SqlParameter
            listPara(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
            listPara(1) = New SqlClient.SqlParameter("@s_Import_ID", m.s_Import_ID)
            listPara(2) = New SqlClient.SqlParameter("@s_Store_ID", m.s_Store_ID)
            listPara(3) = New SqlClient.SqlParameter("@dt_ImportDate", m.dt_ImportDate)
            listPara(4) = New SqlClient.SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            listPara(5) = New SqlClient.SqlParameter("@s_Object_ID", m.s_Object_ID)
            listPara(6) = New SqlClient.SqlParameter("@s_Contact_ID", m.s_Contact_ID)
            listPara(7) = New SqlClient.SqlParameter("@m_ImportTotal", m.m_ImportTotal)
            listPara(8) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
            listPara(9) = New SqlClient.SqlParameter("@f_VAT", m.f_VAT)
            listPara(10) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
            listPara(11) = New SqlClient.SqlParameter("@s_Word", m.s_Word)
            listPara(12) = New SqlClient.SqlParameter("@s_InfoProduct", m.s_InfoProduct)
            listPara(13) = New SqlClient.SqlParameter("@s_SymbolInvoice", m.s_SymbolInvoice)
            listPara(14) = New SqlClient.SqlParameter("@s_Invoice", m.s_Invoice)
            listPara(15) = New SqlClient.SqlParameter("@m_Exchange", m.m_Exchange)
            listPara(16) = New SqlClient.SqlParameter("@OrderID", m.OrderID)
            listPara(17) = New SqlClient.SqlParameter("@m_Cost", m.m_Cost)
            listPara(18) = New SqlClient.SqlParameter("@s_UserCreate", m.s_UserCreate)
            listPara(19) = New SqlClient.SqlParameter("@dt_Create", m.dt_Create)
            listPara(20) = New SqlClient.SqlParameter("@s_UserEdit", m.s_UserEdit)
            listPara(21) = New SqlClient.SqlParameter("@dt_LastUpdate", m.dt_LastUpdate)
            listPara(22) = New SqlClient.SqlParameter("@m_Cash", m.Cash)
            listPara(23) = New SqlClient.SqlParameter("@m_CashPay", m.CashPay)
            listPara(24) = New SqlClient.SqlParameter("@m_Transfer", m.Transfer)
            listPara(25) = New SqlClient.SqlParameter("@m_ScandCard", m.ScandCard)
            listPara(26) = New SqlClient.SqlParameter("@m_CurrPayment", m.CurrPayment)
            listPara(27) = New SqlClient.SqlParameter("@m_CurrTransfer", m.CurrTransfer)
            listPara(28) = New SqlClient.SqlParameter("@m_CardNumber", m.CardNumber)
            listPara(29) = New SqlClient.SqlParameter("@m_CardType", m.CardType)
            listPara(30) = New SqlClient.SqlParameter("@m_Bank_ID", m.Bank_ID)
            listPara(31) = New SqlClient.SqlParameter("@b_IsDebt", m.b_IsDebt)
            listPara(32) = New SqlClient.SqlParameter("@m_VAT", m.m_VAT)
            listPara(33) = New SqlClient.SqlParameter("@m_Discount", m.m_Discount)
            listPara(34) = New SqlClient.SqlParameter("@m_TotalDiscount", m.m_TotalDiscount)
            listPara(35) = New SqlClient.SqlParameter("@IsDuyet", m.IsDuyet)
            listPara(36) = New SqlClient.SqlParameter("@Diem", m.Diem)
            listPara(37) = New SqlClient.SqlParameter("@MaThe", m.MaThe)
            listPara(38) = New SqlClient.SqlParameter("@Machinhanh", machinhanh)
            listPara(39) = New SqlClient.SqlParameter("@tiencoc", m.tiencoc)
            If Me.execSQL(cn, sql, listPara) Then
                'create list insert into DetailImport
                If m.arrDetail IsNot Nothing Then
                    ' Every line gets a fresh s_ID and the header's ID. The old line rows were
                    ' already deleted by DELETEDB, so no old line IDs are kept. UPDATE_Detail also
                    ' adds each line's quantity to stock.
                    For Each Pr As MPR_ImportDetailReturn In m.arrDetail
                        Pr.s_ID = Me.getNewID
                        Pr.s_Import_ID = m.s_ID
                        If Me.UPDATE_Detail(cn, Pr) = False Then
                            cn.Rollback()
                            Return False
                        End If
                    Next
                End If
                ' This runs only when editing. If KiemtraXuatAm is True for the creating user,
                ' each product and store pair from the stored lines is checked with Kiemtratonkho
                ' inside the transaction, after the new lines are in. Any False undoes the whole
                ' save. Pairs that occur only in the new lines are not checked here.
                If minfoImportOld IsNot Nothing Then
                    Dim IsNhaphangxuatam As Boolean = Me.KiemtraXuatAm(m.s_UserCreate)
                    If IsNhaphangxuatam Then
                        For Each Pr As MPR_ImportDetailReturn In minfoImportOld.arrDetail
                            If Me.Kiemtratonkho(cn, Pr.s_Product_ID, Pr.s_Store_ID) = False Then
                                cn.Rollback()
                                Return False
                            End If
                        Next
                    End If
                End If
                'create list insert into PayTable
                If m.b_IsDebt = False Then
                    Dim pay As Double = CDbl(m.m_ImportTotal) - m.tiencoc
                    Dim _Pay As New MPR_OrderImportReturnPay
                    ' When the return names one order document, that document's TotalNew must
                    ' cover the whole amount. A missing row counts as 0. Example: TotalNew 500
                    ' against pay 800 is rejected with a message; TotalNew 900 produces one pay
                    ' row of 800.
                    If Not m.OrderID = "" Then
                        Dim dt As DataTable = Me.getTableSQL(cn, "Select TOP 1 TotalNEW from V_NumberIncomeNew  where NumberID=@OrderID", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@OrderID", m.OrderID)})
                        If dt Is Nothing Then cn.Rollback() : Return False
                        Dim Total As Double = 0
                        If dt.Rows.Count > 0 Then Total = IsNull(dt.Rows(0)("TotalNew"), 0)
                        If Total < pay Then
                            cn.Rollback()
                            MsgBox("Tiền còn nợ chứng từ nhỏ hơn tiền trả hàng", MsgBoxStyle.Critical)
                            Return False
                        End If
                        _Pay.m_Pay = pay
                        _Pay.OrderID = m.OrderID
                        _Pay.OrderImportID = m.s_ID
                        _Pay.s_ID = Me.getNewID
                        If Me.UPDATE_Pay(cn, _Pay) = False Then
                            cn.Rollback()
                            Return False
                        End If
                    Else
                        ' Without an order document, the amount is spread over the rows from
                        ' getListPhaiThu in the order they are returned. Each row takes the
                        ' smaller of the remaining pay and its TotalNew. Example: pay 800 over
                        ' rows of 300 and 600 writes pay rows of 300 and 500 and leaves nothing.
                        Dim dtPhaithu As DataTable = Me.getListPhaiThu(cn, m.s_Object_ID)
                        If dtPhaithu Is Nothing Then cn.Rollback() : Return False
                        ' The same _Pay object is reused for every row. A new s_ID is set on each
                        ' pass before UPDATE_Pay inserts it.
                        For Each rowThu As DataRow In dtPhaithu.Rows
                            If pay > 0 Then
                                If pay > rowThu("TotalNew") Then
                                    pay -= rowThu("TotalNew")
                                    _Pay.m_Pay = rowThu("TotalNew")
                                Else
                                    _Pay.m_Pay = pay
                                    pay = 0
                                End If
                                _Pay.OrderID = IsNull(rowThu("NumberID"), "")
                                _Pay.OrderImportID = m.s_ID
                                _Pay.s_ID = Me.getNewID
                                If Me.UPDATE_Pay(cn, _Pay) = False Then
                                    cn.Rollback()
                                    Return False
                                End If
                            Else
                                Exit For
                            End If
                        Next
                        ' Any amount left after the last open row means the return could not be
                        ' fully offset. The save is undone and a message is shown.
                        If pay > 0 Then
                            cn.Rollback()
                            MsgBox("Không hoạch toán hết nợ trả hàng", MsgBoxStyle.Critical)
                            Return False
                        End If
                    End If
                End If
                ' UpgradeCard runs last on the same transaction, after the Ls_The totals were
                ' changed in the header batch.
                If Not m.MaThe = "" Then
                    If Not Me.UpgradeCard(m.MaThe, cn) Then
                        cn.Rollback()
                        Return False
                    End If
                End If
                cn.Commit()
                Return True
            End If

        Catch ex As Exception
            ' Rolls back whatever this transaction has written so far, so none of the header,
            ' line, stock or pay changes persist.
            If Not cn Is Nothing Then cn.Rollback()
            MsgBox(ex.Message, 16)
        End Try
        Return False

    End Function
    ''' <summary>
    ''' Recomputes m_PriceOrder on return lines from DALLS_Products.Laygiavon, using the product,
    ''' the return's date and the return's ID. An empty Number_ID processes every return in
    ''' dt_ImportDate order; otherwise only one return is processed. Each update is a separate
    ''' execSQL with no transaction, so a failure returns False and leaves earlier lines updated.
    ''' </summary>
    Public Function CapnhatGiavonNhapkho(ByVal Number_ID As String) As Boolean
        Try
            Dim sql As String = ""
            sql = "Select dt.s_ID ,dt.s_Product_ID,dt.s_Store_ID,ls.dt_ImportDate,NumberID=ls.s_ID"
            sql &= " from PR_ImportDetailReturn dt "
            sql &= " join Ls_ImportReturns ls on dt.s_Import_ID=ls.s_ID"
            If Not Number_ID = "" Then sql &= " Where ls.s_ID=@Number_ID"
            sql &= " Order by ls.dt_ImportDate"
            ' @Number_ID is bound even when the WHERE clause was left out for an empty Number_ID.
            Dim dt As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Number_ID", Number_ID)})
            If dt Is Nothing Then Return False
            Dim objProduct As New DALLS_Products
            sql = "Update PR_ImportDetailReturn set m_PriceOrder=@Prce where s_ID=@s_ID"
            For Each _row As DataRow In dt.Rows
                Dim Prce As Double = objProduct.Laygiavon(_row("s_Product_ID"), _row("dt_ImportDate"), _row("NumberID").ToString)
                If Not Me.execSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Prce", Prce), New SqlClient.SqlParameter("@s_ID", _row("s_ID"))}) Then
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, 16)
        End Try
        ' Reached only after an exception. Nothing converted to Boolean is False.
        Return Nothing
    End Function

    ''' <summary>
    ''' Inserts one return line and adds its quantity to stock, all in the caller's transaction.
    ''' ADDProductStore runs first for the product and store; if it fails, nothing is inserted. The
    ''' stock increase is f_Quantity*f_Convert, so 3 units with f_Convert 12 add 36 to f_CurInstock.
    ''' A null f_CurInstock counts as 0. DELETEDB subtracts the same products per store.
    ''' </summary>
    Public Function UPDATE_Detail(ByVal cn As M_Connection, ByVal m As MPR_ImportDetailReturn) As Boolean
        'create Price
        If Not Me.ADDProductStore(cn, m.s_Product_ID, m.s_Store_ID, "") Then Return False
        Dim sql As String = ""
        sql = "Insert into [PR_ImportDetailReturn](QuidoiDVT,[s_ID], [s_Import_ID], [s_Product_ID], [f_Quantity], [m_PriceImport],[m_PriceOrder], [s_Store_ID]"
        sql &= " ,[s_Unit], [f_Convert], [f_QuantityOrder],[m_PriceUSD], [dt_OverDate]"
        sql &= " ,[OrderID], [s_Note],[f_Discount],[m_Discount],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],f_Discount2)"
        sql &= " values(@QuidoiDVT,@s_ID, @s_Import_ID, @s_Product_ID, @f_Quantity, @m_PriceImport,@m_PriceOrder,@s_Store_ID"
        sql &= " ,@s_Unit, @f_Convert, @f_QuantityOrder,@m_PriceUSD, @dt_OverDate"
        sql &= " ,@OrderID, @s_Note,@f_Discount,@m_Discount,@f_QD1,@f_QD2,@f_QD3,@f_QD4,@f_QD5,@f_Discount2) "
        sql &= " Update PR_Product_Store  set f_CurInstock=isnull(f_CurInstock,0)+@f_Quantity*@f_Convert where s_Product_ID=@s_Product_ID and s_Store_ID=@s_Store_ID"
        ' There are twenty-three parameters, indexes 0 to 22, and each name must match the values
        ' list above.
        Dim listPara(22) As SqlClient.SqlParameter
        listPara(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        listPara(1) = New SqlClient.SqlParameter("@s_Import_ID", m.s_Import_ID)
        listPara(2) = New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)
        listPara(3) = New SqlClient.SqlParameter("@f_Quantity", m.f_Quantity)
        listPara(4) = New SqlClient.SqlParameter("@m_PriceImport", m.m_PriceImport)
        listPara(5) = New SqlClient.SqlParameter("@m_PriceOrder", m.m_PriceOrder)
        listPara(6) = New SqlClient.SqlParameter("@s_Store_ID", m.s_Store_ID)
        listPara(7) = New SqlClient.SqlParameter("@s_Unit", m.s_Unit)
        listPara(8) = New SqlClient.SqlParameter("@f_Convert", m.f_Convert)
        listPara(9) = New SqlClient.SqlParameter("@f_QuantityOrder", m.f_QuantityOrder)
        listPara(10) = New SqlClient.SqlParameter("@m_PriceUSD", m.m_PriceUSD)
        listPara(11) = New SqlClient.SqlParameter("@dt_OverDate", m.dt_OverDate)
        listPara(12) = New SqlClient.SqlParameter("@OrderID", m.OrderID)
        listPara(13) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        listPara(14) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
        listPara(15) = New SqlClient.SqlParameter("@m_Discount", m.m_Discount)
        listPara(16) = New SqlClient.SqlParameter("@f_QD1", m.f_QD1)
        listPara(17) = New SqlClient.SqlParameter("@f_QD2", m.f_QD2)
        listPara(18) = New SqlClient.SqlParameter("@f_QD3", m.f_QD3)
        listPara(19) = New SqlClient.SqlParameter("@f_QD4", m.f_QD4)
        listPara(20) = New SqlClient.SqlParameter("@f_QD5", m.f_QD5)
        listPara(21) = New SqlClient.SqlParameter("@f_Discount2", m.f_Discount2)
        listPara(22) = New SqlClient.SqlParameter("@QuidoiDVT", m.QuidoiDVT)
        Return Me.execSQL(cn, sql, listPara)

    End Function

    ''' <summary>
    ''' Loads a return's lines through sp_getListImportDetailReturn. Null columns are mapped to
    ''' empty strings or 0. The result is an empty list, never Nothing, when there are no rows or
    ''' the query returns no table.
    ''' </summary>
    Public Function getInfoDetail(ByVal s_Import_ID As String) As IList(Of MPR_ImportDetailReturn)
        Dim _ListDetail As IList(Of MPR_ImportDetailReturn) = New List(Of MPR_ImportDetailReturn)

        Dim sql As String = "Exec [sp_getListImportDetailReturn] @s_ID"
        Dim dt As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", s_Import_ID)})
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim Item As MPR_ImportDetailReturn = New MPR_ImportDetailReturn
                Item.Product_IDchar = IsNull(dt.Rows(i).Item("PRoduct_IDchar"), "")
                Item.Product_Name = IsNull(dt.Rows(i).Item("PRoduct_Name"), "")
                Item.s_ID = IsNull(dt.Rows(i).Item("s_ID"), "")
                Item.s_Import_ID = IsNull(dt.Rows(i).Item("s_Import_ID"), "")
                Item.s_Product_ID = IsNull(dt.Rows(i).Item("s_Product_ID"), "")
                Item.f_Quantity = IsNull(dt.Rows(i).Item("f_Quantity"), 0)
                Item.m_PriceImport = IsNull(dt.Rows(i).Item("m_PriceImport"), 0)
                Item.s_Store_ID = IsNull(dt.Rows(i).Item("s_Store_ID"), "")
                Item.s_Unit = IsNull(dt.Rows(i).Item("s_Unit"), "")
                Item.f_Convert = IsNull(dt.Rows(i).Item("f_Convert"), 0)
                Item.OrderID = IsNull(dt.Rows(i).Item("OrderID"), "")
                Item.s_Note = IsNull(dt.Rows(i).Item("s_Note"), "")
                Item.i_IDsort = IsNull(dt.Rows(i).Item("i_IDSort"), 0)
                Item.f_Discount = IsNull(dt.Rows(i).Item("f_Discount"), 0)
                Item.m_Discount = IsNull(dt.Rows(i).Item("m_Discount"), 0)
                Item.f_QD1 = IsNull(dt.Rows(i).Item("f_QD1"), 0)
                Item.f_QD2 = IsNull(dt.Rows(i).Item("f_QD2"), 0)
                Item.f_QD3 = IsNull(dt.Rows(i).Item("f_QD3"), 0)
                Item.f_QD4 = IsNull(dt.Rows(i).Item("f_QD4"), 0)
                Item.f_QD5 = IsNull(dt.Rows(i).Item("f_QD5"), 0)
                Item.f_taxVAT = IsNull(dt.Rows(i).Item("f_taxVAT"), 0)
                Item.s_Specification = IsNull(dt.Rows(i).Item("s_Specification"), "")
                Item.s_Quantification = IsNull(dt.Rows(i).Item("s_Quantification"), "")
                Item.s_Color = IsNull(dt.Rows(i).Item("s_Color"), "")
                Item.i_Grossweight = IsNull(dt.Rows(i).Item("i_Grossweight"), 0)
                Item.i_Netweight = IsNull(dt.Rows(i).Item("i_Netweight"), 0)
                ' These three columns are read only when the result set contains them. Otherwise
                ' the properties keep the defaults of a new MPR_ImportDetailReturn.
                If dt.Columns.Contains("f_Discount2") Then Item.f_Discount2 = IsNull(dt.Rows(i).Item("f_Discount2"), 0)
                If dt.Columns.Contains("s_NoteImport") Then Item.NoteImport = IsNull(dt.Rows(i).Item("s_NoteImport"), "")
                If dt.Columns.Contains("s_NoteOrder") Then Item.NoteOrder = IsNull(dt.Rows(i).Item("s_NoteOrder"), "")
                _ListDetail.Add(Item)
            Next
        End If
        Return _ListDetail
    End Function


    ''' <summary>
    ''' Inserts one PR_OrderImportReturnPay row that links the return (OrderImportID) to an order
    ''' document (OrderID) with the amount m_Pay. It uses the caller's transaction and returns
    ''' execSQL's result.
    ''' </summary>
    Public Function UPDATE_Pay(ByVal cn As M_Connection, ByVal m As MPR_OrderImportReturnPay) As Boolean
        Dim sql As String = ""
        sql = "Insert into [PR_OrderImportReturnPay]([s_ID], [OrderImportID], [OrderID], [m_Pay], [Note]) values(@s_ID, @OrderImportID, @OrderID, @m_Pay, @Note)"
        Dim listPara(4) As SqlClient.SqlParameter
        listPara(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        listPara(1) = New SqlClient.SqlParameter("@OrderImportID", m.OrderImportID)
        listPara(2) = New SqlClient.SqlParameter("@OrderID", m.OrderID)
        listPara(3) = New SqlClient.SqlParameter("@m_Pay", m.m_Pay)
        listPara(4) = New SqlClient.SqlParameter("@Note", m.Note)

        Return Me.execSQL(cn, sql, listPara)

    End Function
    Public Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Dim sql As String = "Exec sp_CheckDulicate_ImportReturns @s_Import_ID , @s_ID"
        Dim listPara(1) As SqlClient.SqlParameter
        listPara(0) = New SqlClient.SqlParameter("@s_Import_ID", s_Order_ID)

        listPara(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim dt As DataTable = Me.getTableSQL(sql, listPara)

        If Not dt Is Nothing Then
            If dt.Rows(0)("c") > 0 Then
                CheckDulicate = True
            Else
                CheckDulicate = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Removes a return and reverses its stock, balance and card effects. With cn Nothing it opens
    ''' its own transaction, runs the stock check and commits. With a caller's cn it leaves commit
    ''' and the stock check to the caller, as UPDATEDB does.
    ''' </summary>
    Public Function DELETEDB(ByVal s_ID As String, ByVal cn As M_Connection) As Boolean
        Try
            Dim xIsTrans As Boolean = False
            If cn Is Nothing Then
                cn = Me.CreateTransaction
                xIsTrans = True
            End If

            ' The full document is loaded first, because its lines, creating user and card code
            ' are needed after the delete batch has removed them.
            Dim minfoImport As MLS_ImportReturns = Me.getInfo(s_ID, True)
            ' getInfo returns an empty model instead of Nothing when no row exists, so the empty
            ' s_ID marks a missing document. Only a transaction opened here is rolled back.
            If minfoImport Is Nothing OrElse minfoImport.s_ID = "" Then
                If xIsTrans AndAlso cn IsNot Nothing Then cn.Rollback()
                Return False
            End If

            'update ton truoc khi xoa
            Dim sql As String = ""

            ' The batch order matters. The stock reduction and both Ls_Objects updates read
            ' PR_ImportDetailReturn and Ls_ImportReturns, so they must run before those rows are
            ' deleted. Quantities are summed per store and product in base units. For example,
            ' lines of 2×12 and 1×6 for one pair subtract 30.
            sql = "UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock-dt.Qty "
            sql &= " from (Select s_Store_ID,s_Product_ID, Sum(f_Convert*f_Quantity) as Qty From PR_ImportDetailReturn where s_Import_ID=@s_ID Group by s_Store_ID,s_Product_ID) as dt "
            sql &= " Where PR_PRODUCT_STORE.s_Product_ID=dt.s_Product_ID and PR_PRODUCT_STORE.s_Store_ID=dt.s_Store_ID"
            sql &= " Delete from PR_OrderImportReturnPay where OrderImportID=@s_ID"
            sql &= vbCrLf
            sql &= " Delete from PR_ImportDetailReturn where s_Import_ID=@s_ID"
            sql &= vbCrLf
            ' Exactly one of these two updates matches, chosen by b_IsDebt. A non-debt return with
            ' total 1,000 and tiencoc 200 adds 800 back to m_PrepayCus and removes 200 from
            ' Instock_Deposit_Income, undoing what UPDATEDB applied.
            sql &= " Update Ls_Objects set m_PrepayCus=m_PrepayCus+ls.m_ImportTotal-ls.tiencoc,Instock_Deposit_Income=isnull(Instock_Deposit_Income,0)-ls.tiencoc From Ls_ImportReturns ls where ls.s_ID=@s_ID AND isnull(b_IsDebt,0)=0 AND Ls_Objects.s_ID=ls.s_Object_ID"
            sql &= " Update Ls_Objects set m_PrepaySup=m_PrepaySup-ls.m_ImportTotal From Ls_ImportReturns ls where ls.s_ID=@s_ID AND isnull(b_IsDebt,0)=1 AND Ls_Objects.s_ID=ls.s_Object_ID"
            sql &= vbCrLf
            ' The join on MaThe matches no card row when the return had no card code, so this
            ' update then changes nothing.
            sql &= " Update Ls_The set Ls_The.Diem=Ls_The.Diem+ls.Diem,Ls_The.Doanhso=Ls_The.Doanhso+ls.m_ImportTotal From Ls_ImportReturns ls where ls.s_ID=@s_ID AND Ls_The.ID=ls.MaThe"
            sql &= vbCrLf
            sql &= " Delete from Ls_ImportReturns where s_ID= @s_ID"

            If Me.execSQL(cn, sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", s_ID)}) Then
                ' The stock check runs only in a self-owned transaction. Under UPDATEDB the same
                ' check runs after the new lines are inserted, when stock reflects the final
                ' state.
                If xIsTrans Then
                    Dim IsNhaphangxuatam As Boolean = Me.KiemtraXuatAm(minfoImport.s_UserCreate)
                    If IsNhaphangxuatam Then
                        For Each Pr As MPR_ImportDetailReturn In minfoImport.arrDetail
                            If Me.Kiemtratonkho(cn, Pr.s_Product_ID, Pr.s_Store_ID) = False Then
                                cn.Rollback()
                                Return False
                            End If
                        Next
                    End If
                End If
                If Not minfoImport.MaThe = "" Then
                    If Not Me.UpgradeCard(minfoImport.MaThe, cn) Then
                        cn.Rollback()
                        Return False
                    End If
                End If
                If xIsTrans Then cn.Commit()
                Return True
            End If

        Catch ex As Exception
            If Not cn Is Nothing Then cn.Rollback()
            MsgBox(ex.Message, 16)
        End Try
        ' Reached when the delete batch fails or an exception was caught. Nothing converted to
        ' Boolean is False.
        Return Nothing

    End Function

    ''' <summary>
    ''' Loads objects through DALLS_Objects.getList(True, False) and filters only DefaultView to
    ''' b_Valid=True. The table itself still holds every row, so consumers that read Rows rather
    ''' than the view see invalid entries too.
    ''' </summary>
    Public Function getListObject() As DataTable
        Dim Obj As New DALLS_Objects
        Dim dt As DataTable = Obj.getList(True, False)
        If Not dt Is Nothing Then
            dt.DefaultView.RowFilter = "b_Valid=True"
        End If
        Return dt
    End Function

    ''' <summary>
    ''' Returns the product group list with an extra first row whose s_ID is -1 and whose code and
    ''' name are m_SelectAll. The row is only added to the in-memory table, not saved.
    ''' </summary>
    Public Function getListGroup() As DataTable
        Dim objGroup As New DALLS_ProductGroups
        Dim dtGroup As DataTable = objGroup.getList
        Dim row As DataRow = dtGroup.NewRow
        row("s_ID") = "-1"
        row("s_ProductGroup_ID") = m_SelectAll
        row("s_Name") = m_SelectAll
        dtGroup.Rows.InsertAt(row, 0)
        Return dtGroup
    End Function

    Public Function getListStore() As DataTable
        Dim objstore As New DALLS_Stores
        Dim dt As DataTable = objstore.getList
        If dt Is Nothing Then
            Return Nothing
        Else
            Return dt
        End If

    End Function

    Public Function getListUnitSale() As DataTable
        Dim obj As New DALPR_Product_Units
        Return obj.getListUnitSale

    End Function

    ''' <summary>
    ''' Lists orders of one object by date. With an empty Number_ID, the inner join keeps only
    ''' orders that have at least one line whose base quantity exceeds the total returned against it
    ''' across all returns. A line of 10 units with 10 returned is excluded; one with 4 returned is
    ''' kept. A non-empty Number_ID only switches that filter off.
    ''' </summary>
    Public Function getListOrder(ByVal s_Object_ID As String, ByVal Number_ID As String) As DataTable
        Dim listPara(1) As SqlClient.SqlParameter
        listPara(0) = New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)
        listPara(1) = New SqlClient.SqlParameter("@Number_ID", Number_ID)

        Dim sql As String = ""
        sql = "Select v.s_Order_ID,v.s_ID,v.dt_OrderDate as DayMonth,v.s_EmployeeID,v.f_Per"
        sql &= " from v_fullOrder v"
        If Number_ID = "" Then
            sql &= " JOIN"
            sql &= " (SELECT Distinct dt.s_OrderID"
            sql &= " FROM V_FullOrderDetails dt"
            sql &= " LEFT JOIN "
            sql &= " (SELECT OrderID,sum(f_Quantity*f_convert)as QtyReturn "
            ' Returned quantity is grouped by PR_ImportDetailReturn.OrderID, which holds the order
            ' line's s_ID. That is why it joins to dt.s_ID and not to the order header.
            sql &= " from PR_ImportDetailReturn group by OrderID) as t ON dt.s_ID=t.OrderID"
            sql &= " where dt.f_Quantity*dt.f_Convert>isnull(t.QtyReturn,0)"
            sql &= ") as pr ON v.s_ID=pr.s_OrderID"
        End If
        sql &= " where v.s_ObjectID=@s_Object_ID"
        sql &= " Order by v.dt_OrderDate asc"

        Dim dt As DataTable = Me.getTableSQL(sql, listPara)

        Return dt

    End Function

    ''' <summary>
    ''' Loads an order's lines through sp_getListDetail_Order and reshapes them as return lines.
    ''' s_OrderID goes into s_Import_ID and m_Price into m_PriceImport, so they can be edited like
    ''' return lines.
    ''' </summary>
    Public Function getListOrderDetail(ByVal ID As String) As IList(Of MPR_ImportDetailReturn)
        Dim _ListDetail As IList(Of MPR_ImportDetailReturn) = New List(Of MPR_ImportDetailReturn)

        Dim sql As String = "Exec [sp_getListDetail_Order] @ID"

        Dim dt As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", ID)})
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim Item As MPR_ImportDetailReturn = New MPR_ImportDetailReturn()
                Item.Product_IDchar = IsNull(dt.Rows(i).Item("PRoduct_IDchar"), "")
                Item.Product_Name = IsNull(dt.Rows(i).Item("PRoduct_Name"), "")
                Item.s_ID = IsNull(dt.Rows(i).Item("s_ID"), "")
                Item.s_Import_ID = IsNull(dt.Rows(i).Item("s_OrderID"), "")
                Item.s_Product_ID = IsNull(dt.Rows(i).Item("s_Product_ID"), "")
                Item.f_Quantity = IsNull(dt.Rows(i).Item("f_Quantity"), 0)
                Item.m_PriceImport = IsNull(dt.Rows(i).Item("m_Price"), 0)
                Item.s_Store_ID = IsNull(dt.Rows(i).Item("s_Store_ID"), "")
                Item.s_Unit = IsNull(dt.Rows(i).Item("s_Unit"), "")
                Item.f_Convert = IsNull(dt.Rows(i).Item("f_Convert"), 0)
                Item.s_Note = IsNull(dt.Rows(i).Item("s_Note"), "")

                _ListDetail.Add(Item)
            Next
        End If
        Return _ListDetail
    End Function

    ''' <summary>
    ''' Returns how much of one order line is still unreturned, in base units: ordered quantity
    ''' times f_convert minus the quantity on all other returns. Returns with s_ID equal to the
    ''' given ID are excluded, so editing a return does not count its own lines. Example: 5×12
    ''' ordered and 24 returned elsewhere gives 36. A missing order line gives 0.
    ''' </summary>
    Public Function SlgChuatra(ByVal s_ID As String, ByVal OrderDetail_ID As String) As Double
        Dim sql As String = ""
        sql = "select TOP 1"
        sql &= " Qty=v.f_Quantity*v.f_convert-isnull(t.QtyReturn,0)"
        sql &= " from V_OrderDetail v"
        sql &= " left join"
        sql &= " (select dt.OrderID,sum(dt.f_Quantity*dt.f_convert)as QtyReturn"
        sql &= " from PR_ImportDetailReturn dt where dt.s_Import_ID<>@s_ID group by dt.OrderID)as t ON v.s_ID=t.OrderID"
        sql &= " where v.s_ID=@OrderDetail_ID"

        Dim dt As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@OrderDetail_ID", OrderDetail_ID), New SqlClient.SqlParameter("@s_ID", s_ID)})
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)("Qty")
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Builds return lines for an order from the quantities still open per order line. Only lines
    ''' with a positive remainder are included, sorted by i_ordinal.
    ''' </summary>
    Public Function DanhSachMatHangConLaiPhaiThu(ByVal ID As String) As IList(Of MPR_ImportDetailReturn)
        Dim _ListDetail As IList(Of MPR_ImportDetailReturn) = New List(Of MPR_ImportDetailReturn)

        Dim sql As String = "Exec [sp_DanhSachMatHangConLaiPhaiThu] @s_ID"
        sql = "select v.Product_IDchar, v.Product_Name, v.s_ID,v.s_OrderID, v.s_product_ID,v.m_Price, v.s_Store_ID"
        sql &= " ,ISNULL(pr.s_Unit, v.s_Unit) AS s_Unit, v.f_convert, v.f_Discount, v.f_Discount2, v.m_Discount,v.s_Note , v.m_Price as m_OriPrice"
        ' m_Total applies the fixed discount per unit, then the two percentage discounts, to the
        ' full ordered quantity rather than the remaining one. Example: 2 units at 100 with
        ' m_Discount 10, f_Discount 10 and f_Discount2 5 give 2×90×0.9×0.95 = 153.9.
        sql &= " ,m_Total=v.f_Quantity*(v.m_Price-v.m_Discount)*(1-v.f_Discount/100)*(1-v.f_Discount2/100)"
        ' The remainder is in order units: returned base units are divided by f_convert. An order
        ' of 5 boxes of 12 with 24 units returned leaves 5-24/12 = 3 boxes.
        sql &= " ,f_Quantity=(v.f_Quantity-isnull(t.QtyReturn,0)/v.f_convert)"
        sql &= " ,v.f_taxVAT"
        sql &= " from V_OrderDetail v"
        sql &= " left join"
        sql &= " (select dt.OrderID,sum(dt.f_Quantity*dt.f_convert)as QtyReturn"
        sql &= " from PR_ImportDetailReturn dt  group by dt.OrderID)as t ON v.s_ID=t.OrderID"
        ' The unit text comes from PR_Product_Units when v.s_Unit matches a unit ID there.
        ' Otherwise the order line's own s_Unit is kept.
        sql &= " Left join PR_Product_Units pr ON v.s_Unit = pr.s_ID"
        sql &= " where v.s_OrderID=@s_ID and (v.f_Quantity-isnull(t.QtyReturn,0)/v.f_convert)>0"
        sql &= " order by v.i_ordinal"
        Dim dt As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim Item As MPR_ImportDetailReturn = New MPR_ImportDetailReturn()
                Item.Product_IDchar = IsNull(dt.Rows(i).Item("PRoduct_IDchar"), "")
                Item.Product_Name = IsNull(dt.Rows(i).Item("PRoduct_Name"), "")
                ' The line ID is left empty because UPDATE_Detail assigns a fresh one when the
                ' return is saved.
                Item.s_ID = ""
                Item.s_Import_ID = IsNull(dt.Rows(i).Item("s_OrderID"), "")
                Item.s_Product_ID = IsNull(dt.Rows(i).Item("s_Product_ID"), "")
                Item.f_Quantity = IsNull(dt.Rows(i).Item("f_Quantity"), 0)

                Item.f_Discount = IsNull(dt.Rows(i).Item("f_Discount"), 0)
                Item.f_Discount2 = IsNull(dt.Rows(i).Item("f_Discount2"), 0)
                Item.m_Discount = IsNull(dt.Rows(i).Item("m_Discount"), 0)
                Item.f_taxVAT = IsNull(dt.Rows(i).Item("f_taxVAT"), 0)

                Item.m_PriceImport = IsNull(dt.Rows(i).Item("m_Price"), 0)
                Item.s_Store_ID = IsNull(dt.Rows(i).Item("s_Store_ID"), "")
                Item.s_Unit = IsNull(dt.Rows(i).Item("s_Unit"), "")
                Item.f_Convert = IsNull(dt.Rows(i).Item("f_Convert"), 0)
                Item.s_Note = IsNull(dt.Rows(i).Item("s_Note"), "")
                ' OrderID receives the order line's s_ID. That is the key that getListOrder,
                ' SlgChuatra and this query use to total returned quantity against the line.
                Item.OrderID = IsNull(dt.Rows(i).Item("s_ID"), "")
                _ListDetail.Add(Item)
            Next
        End If
        Return _ListDetail
    End Function

    ''' <summary>
    ''' Returns the first matching order line's m_Price less its f_Discount percentage. A price of
    ''' 200 with f_Discount 10 returns 180. It returns 0 when the order has no line for the product,
    ''' and when several lines match only the first row is used.
    ''' </summary>
    Public Function LayGiaHangTra(ByVal s_OrderID As String, ByVal s_ProductID As String) As Decimal
        Dim Gia As Decimal = 0
        Dim sql As String = "Select * From v_FullOrderDetails Where s_OrderID=@s_OrderID and s_Product_ID=@s_ProductID"
        Dim listPara(1) As SqlClient.SqlParameter
        listPara(0) = New SqlClient.SqlParameter("@s_OrderID", s_OrderID)
        listPara(1) = New SqlClient.SqlParameter("@s_ProductID", s_ProductID)
        Dim dt As DataTable = Me.getTableSQL(sql, listPara)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Gia = IsNull(dt.Rows(0)("m_Price"), 0) - (IsNull(dt.Rows(0)("m_Price"), 0) * IsNull(dt.Rows(0)("f_Discount"), 0) / 100)
        End If
        Return Gia
    End Function
    ''' <summary>
    ''' Runs sp_getDebt for one object and returns its table unchanged.
    ''' </summary>
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Return Me.getTableSQL("exec sp_getDebt @s_Object_ID", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)})
    End Function

    ''' <summary>
    ''' Returns the stored dt_ImportDate of a return. If the query fails or no row exists, it
    ''' returns the client's Now instead.
    ''' </summary>
    Public Function getDate_ImportReturns(ByVal ID As String) As Date
        Dim dt As DataTable = Me.getTableSQL("select dt_ImportDate from LS_ImportReturns where s_ID=@s_ID", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
        If dt Is Nothing Then Return Now
        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)("dt_ImportDate")
        Else
            Return Now
        End If
    End Function

    ''' <summary>
    ''' Loads one return through sp_getInfo_ImportReturns and maps it with setInfo. fullInfo also
    ''' loads its lines. When no row comes back, the freshly constructed MLS_ImportReturns is
    ''' returned instead of Nothing.
    ''' </summary>
    Public Function getInfo(ByVal s_ID As String, ByVal fullInfo As Boolean) As MLS_ImportReturns
        Dim _Info As New MLS_ImportReturns
        Dim sql As String = "Exec sp_getInfo_ImportReturns @s_ID"
        Dim _Table As DataTable = Me.getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", s_ID)})

        If Not _Table Is Nothing AndAlso _Table.Rows.Count > 0 Then
            _Info = setInfo(_Table.Rows(0), fullInfo)
        End If
        Return _Info
    End Function

    ''' <summary>
    ''' Maps one row to MLS_ImportReturns. Null values become "", 0, False or Nothing. Columns read
    ''' without a Columns.Contains guard must exist in the row's table, or the DataRow indexer
    ''' throws. The guarded ones let rows of other shapes be mapped, and those properties keep their
    ''' defaults when absent. fullInfo adds one getInfoDetail query per call.
    ''' </summary>
    Public Function setInfo(ByVal dr As DataRow, ByVal fullInfo As Boolean) As MLS_ImportReturns
        Dim _info As MLS_ImportReturns = New MLS_ImportReturns

        If dr.Table.Columns.Contains("MaThe") Then
            _info.MaThe = IsNull(dr("MaThe"), "")
        End If
        If dr.Table.Columns.Contains("Diem") Then
            _info.Diem = IsNull(dr("Diem"), 0)
        End If
        If dr.Table.Columns.Contains("tiencoc") Then
            _info.tiencoc = IsNull(dr("tiencoc"), 0)
        End If
        _info.s_ID = IsNull(dr("s_ID"), "")
        _info.s_Import_ID = IsNull(dr("s_Import_ID"), "")
        _info.s_Store_ID = IsNull(dr("s_Store_ID"), "")
        _info.dt_ImportDate = IsNull(dr("dt_ImportDate"), Nothing)
        _info.s_EmployeeID = IsNull(dr("s_EmployeeID"), "")
        _info.s_Object_ID = IsNull(dr("s_Object_ID"), "")
        _info.s_Contact_ID = IsNull(dr("s_Contact_ID"), "")
        _info.m_ImportTotal = IsNull(dr("m_ImportTotal"), 0)
        _info.s_Note = IsNull(dr("s_Note"), "")
        _info.f_VAT = IsNull(dr("f_VAT"), 0)
        _info.f_Discount = IsNull(dr("f_Discount"), 0)
        _info.i_IDSort = IsNull(dr("i_IDSort"), 0)
        _info.s_Word = IsNull(dr("s_Word"), "")
        _info.s_InfoProduct = IsNull(dr("s_InfoProduct"), "")
        _info.s_SymbolInvoice = IsNull(dr("s_SymbolInvoice"), "")
        _info.s_Invoice = IsNull(dr("s_Invoice"), "")
        _info.m_Exchange = IsNull(dr("m_Exchange"), 0)
        If dr.Table.Columns.Contains("OrderID") Then
            _info.OrderID = IsNull(dr("OrderID"), "")
        End If
        If dr.Table.Columns.Contains("s_Order_ID") Then
            _info.s_Order_ID = IsNull(dr("s_Order_ID"), "")
        End If
        If dr.Table.Columns.Contains("dt_OrderDate") Then
            _info.dt_OrderDate = IsNull(dr("dt_OrderDate"), Nothing)
        End If
        _info.s_UserCreate = IsNull(dr("s_UserCreate"), "")
        _info.dt_Create = IsNull(dr("dt_Create"), Nothing)
        _info.s_UserEdit = IsNull(dr("s_UserEdit"), "")
        _info.dt_LastUpdate = IsNull(dr("dt_LastUpdate"), Nothing)
        _info.Cash = IsNull(dr("m_Cash"), 0)
        _info.CashPay = IsNull(dr("m_CashPay"), 0)
        _info.Transfer = IsNull(dr("m_Transfer"), 0)
        _info.ScandCard = IsNull(dr("m_ScandCard"), 0)
        _info.CurrPayment = IsNull(dr("s_CurrPayment"), "")
        _info.CurrTransfer = IsNull(dr("s_CurrTransfer"), "")
        _info.CardNumber = IsNull(dr("s_CardNumber"), "")
        _info.CardType = IsNull(dr("s_CardType"), "")
        _info.Bank_ID = IsNull(dr("s_Bank_ID"), "")
        _info.b_IsDebt = IsNull(dr("b_IsDebt"), False)
        _info.m_VAT = IsNull(dr("m_VAT"), 0)
        _info.m_Discount = IsNull(dr("m_Discount"), 0)
        _info.m_TotalDiscount = IsNull(dr("m_TotalDiscount"), 0)
        _info.Machinhanh = IsNull(dr("Machinhanh"), 0)
        If dr.Table.Columns.Contains("IsDuyet") Then
            _info.IsDuyet = IsNull(dr("IsDuyet"), False)
        End If
        If fullInfo = True Then
            _info.arrDetail = Me.getInfoDetail(_info.s_ID)
        End If
        Return _info
    End Function

    ''' <summary>
    ''' Lists returns for a date range with the current user's rights applied. It adds NgayLap
    ''' (style 103, dd/mm/yyyy) and any extra Ls_Objects columns that getlistColumnShow names. Each
    ''' row then gets a ChungtuCantru text that lists the order documents and amounts its pay rows
    ''' offset.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String) As DataTable
        Dim colum As String = Me.getlistColumnShow("ImportReturn", "Ls_Objects", "o")

        Dim sql As String = ""
        sql = "Select *,convert(nvarchar,dt_ImportDate,103)as NgayLap"
        If colum <> "" Then
            sql &= "," & colum
        End If
        sql &= " from V_ImportReturns v"
        ' The Ls_Objects join is added only when extra columns were requested, because those
        ' columns are selected through alias o.
        If colum <> "" Then sql &= " LEFT JOIN LS_Objects o ON v.s_Object_ID = o.s_ID"
        sql &= " where 1=1"
        Dim sqlDate As String = getQueryDate(cseTime, fromDate, toDate, "v.dt_ImportDate")
        If sqlDate <> "" Then sql &= sqlDate
        ' Non-admin users are restricted by customer group and by employee. When m_Multichinhanh
        ' is set, PhanQuyenChinhanh appends a branch condition on alias v as well.
        If uid.ToLower <> "admin" Then
            sql &= " AND v.s_ObjectGroup_ID IN " & Me.DanhsachPhanquyenNhomKH(uid)
            sql &= " AND v.s_EmployeeID IN " & Me.DanhsachPhanquyenNhanvien(uid)
        End If

        If m_Multichinhanh Then sql &= Me.PhanQuyenChinhanh(uid, "v")
        sql &= " order by v.dt_ImportDate desc"
        Dim listp As SqlClient.SqlParameter() = New SqlClient.SqlParameter(3) {}
        listp(0) = New SqlClient.SqlParameter("@fromDate", fromDate)
        listp(1) = New SqlClient.SqlParameter("@toDate", toDate)
        listp(2) = New SqlClient.SqlParameter("@caseTime", cseTime)
        listp(3) = New SqlClient.SqlParameter("@uid", uid)
        Dim dt As DataTable = Me.getTableSQL(sql, listp)
        If Not dt Is Nothing Then
            sql = "Select pr.OrderImportID,ic.s_Order_ID,ic.dayMonth,pr.m_Pay "
            ' Ls_ImportReturns is aliased v here so that the same date fragment built for
            ' v.dt_ImportDate applies to this second query unchanged.
            sql &= " from Ls_ImportReturns v"
            sql &= " JOIN Pr_OrderImportReturnPay pr ON v.s_ID=pr.OrderImportID"
            sql &= " JOIN V_NumberIncome ic ON pr.OrderID=ic.NumberID"
            sql &= " where 1=1"
            If sqlDate <> "" Then sql &= sqlDate
            sql &= " Order by ic.dayMonth"
            ' The column is added before filling so that every row, including those without pay
            ' rows, ends up with a ChungtuCantru value, possibly empty.
            dt.Columns.Add("ChungtuCantru")
            Dim dt1 As DataTable = Me.getTableSQL(sql)
            If Not dt1 Is Nothing Then
                dt1.DefaultView.Sort = "OrderImportID"
                For Each Row As DataRow In dt.Rows
                    ' Rows of the second query are matched to each return through its s_ID.
                    ' Matches are joined with "; ", and each amount is formatted with #,##0.##, so
                    ' pays of 1500 and 250.5 read "X: 1,500; Y: 250.5".
                    Dim rowTemp As DataRow() = dt1.Select("OrderImportID='" & Row("s_ID").ToString & "'")
                    Dim ChungtuCantru As String = ""
                    For Each r As DataRow In rowTemp
                        If ChungtuCantru = "" Then
                            ChungtuCantru = r("s_Order_ID").ToString & ": " & Format(r("m_Pay"), "#,##0.##")
                        Else
                            ChungtuCantru &= "; " & r("s_Order_ID").ToString & ": " & Format(r("m_Pay"), "#,##0.##")
                        End If
                    Next
                    Row("ChungtuCantru") = ChungtuCantru
                Next
            End If
        End If
        Return dt
    End Function



    ''' <summary>
    ''' Returns a return's lines from V_ImportDetailReturn as a DataTable, in i_IDSort order.
    ''' </summary>
    Public Function getListImportDetailReturn(ByVal ID As String) As DataTable
        Dim sql As String = "Exec [sp_getListImportDetailReturn] @ID"
        sql = "Select * from V_ImportDetailReturn where s_Import_ID=@ID"
        sql &= " Order by i_IDSort asc"
        Dim listp As SqlClient.SqlParameter() = New SqlClient.SqlParameter(0) {}
        listp(0) = New SqlClient.SqlParameter("@ID", ID)
        Return Me.getTableSQL(sql, listp)
    End Function

    ''' <summary>
    ''' Runs sp_getItemID_ImportReturns with nCase and IDSort. It returns the s_ID of the first row,
    ''' or an empty string when there is no row or no table.
    ''' </summary>
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim s_ID As String = ""
        Dim listp As SqlClient.SqlParameter() = New SqlClient.SqlParameter(1) {}
        listp(0) = New SqlClient.SqlParameter("@IDSort", IDSort)
        listp(1) = New SqlClient.SqlParameter("@nCase", nCase)

        Dim sql As String = "Exec [sp_getItemID_ImportReturns] @nCase,@IDSort"
        Dim dt As DataTable = Me.getTableSQL(sql, listp)
        If dt IsNot Nothing Then
            If dt.Rows.Count > 0 Then
                s_ID = dt.Rows(0)("s_ID")
            End If
        End If
        Return s_ID
    End Function

    ''' <summary>
    ''' Checks a quantity against what the object bought and already returned, both summed in base
    ''' units. Qty is compared with sums of f_Quantity*f_Convert, so it must be given in those
    ''' units. The test is enforced only when m_b_isCheckBeforeTurnOut is True; otherwise the
    ''' function returns True once the data is read. Failures put the reason in sMsg.
    ''' </summary>
    Public Function CheckProductReturn(ByRef sMsg As String, ByVal Number_ID As String, ByVal Product_ID As String, ByVal Qty As Double, ByVal Object_ID As String, ByVal dayMonth As DateTime, ByVal Store_ID As String, Optional ByVal m_b_isCheckBeforeTurnOut As Boolean = False) As Boolean
        Dim objProduct As New DALLS_Products
        Dim obj As New DALLS_Objects
        ' Product and object names are fetched before the query only to build the messages below.
        Dim sProduct_Name As String = objProduct.getInfo(Product_ID, False).s_Name
        Dim sObject_Name As String = obj.getInfo(Object_ID, False).s_Name
        Dim listP(4) As SqlClient.SqlParameter
        listP(0) = New SqlClient.SqlParameter("@Product_ID", Product_ID)
        listP(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        listP(2) = New SqlClient.SqlParameter("@dayMonth", dayMonth)
        listP(3) = New SqlClient.SqlParameter("@Number_ID", Number_ID)
        listP(4) = New SqlClient.SqlParameter("@Store_ID", Store_ID)
        ' DateDiff(day, ...)>=0 compares whole days, so every order or return dated on dayMonth
        ' itself counts, whatever its time. The second sum excludes Number_ID, so a return being
        ' edited is not counted against itself.
        Dim sql As String = "Select isnull(Sum(dt.f_Quantity*dt.f_Convert),0) as Q from v_fullorder i, v_fullorderDetails dt "
        sql &= " where i.s_ID=dt.s_OrderID and i.s_ObjectID=@Object_ID and dt.s_Product_ID=@Product_ID "
        sql &= " and Datediff(day,i.dt_OrderDate,@dayMonth)>=0"

        sql &= " Select isnull(Sum(dt.f_Quantity*dt.f_Convert),0) as Q from "
        sql &= " PR_ImportDetailReturn dt,Ls_ImportReturns o where o.s_ID<>@Number_ID and dt.s_Import_ID=o.s_ID"
        sql &= " and o.s_Object_ID=@Object_ID and dt.s_Product_ID=@Product_ID and Datediff(day,o.dt_ImportDate,@dayMonth)>=0"
        Dim _DS As DataSet = Me.getDatasetSQL(sql, listP)
        If _DS Is Nothing Then
            sMsg = ""
            sMsg = "Lỗi truy xuất dữ liệu !"
            Return False
        Else

            Dim Sohangdatra As Double = _DS.Tables(0).Rows(0)("Q")
            Dim SohangTra As Double = _DS.Tables(1).Rows(0)("Q")
            ' Example: 50 bought and 30 returned elsewhere fails for Qty 25, because 50 is below
            ' 25+30. Zero purchases fail earlier with their own message.
            If m_b_isCheckBeforeTurnOut Then
                If Sohangdatra = 0 Then
                    sMsg = ""
                    sMsg = "Đến ngày " & Format(dayMonth, "dd/MM/yyyy") & " khách hàng " & sObject_Name & " chưa có mua mặt hàng " & sProduct_Name & "!"
                    Return False
                End If
                If CDbl(Format(Sohangdatra, sMsg)) < Qty + SohangTra Then
                    sMsg = ""
                    sMsg = "Đến ngày " & Format(dayMonth, "dd/MM/yyyy") & " Mặt hàng " & sProduct_Name & " đã được trả hết !"
                    Return False
                End If
            End If
            Return True
        End If

    End Function
    ''' <summary>
    ''' Checks whether open order amounts cover a return total. Any shortfall is written to tiencoc
    ''' and the function returns False. That is the figure UPDATEDB subtracts from m_ImportTotal
    ''' before allocating pay rows, so a return saved with it allocates exactly the amount found
    ''' here.
    ''' </summary>
    Public Function CheckDebtReturn(ByVal Number_ID As String, ByVal s_Order_ID As String, ByVal Object_ID As String, ByVal TotalReturn As Double, ByRef tiencoc As Double) As Boolean
        Dim listp(2) As SqlClient.SqlParameter
        listp(0) = New SqlClient.SqlParameter("@s_Order_ID", s_Order_ID)
        listp(1) = New SqlClient.SqlParameter("@Number_ID", Number_ID)
        listp(2) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        Dim sql As String = ""
        ' With an order document, only that document's TotalNew is summed; otherwise TotalNew is
        ' summed over all documents of the object.
        If Not s_Order_ID = "" Then
            sql = "Select isnull(Sum(TotalNew),0) as T from V_NumberIncomeNew where NumberID=@s_Order_ID"
        Else
            sql = "Select isnull(Sum(TotalNew),0) as T from V_NumberIncomeNew where [Object_ID]=@Object_ID"
        End If
        ' Adds this return's own stored m_ImportTotal-tiencoc when it is non-debt, and, with an
        ' order document, when it is linked to that document. For a new return, no row matches and
        ' this sum is 0.
        sql &= " Select isnull(Sum(m_ImportTotal-tiencoc),0) as T from Ls_ImportReturns where s_ID=@Number_ID AND isnull(b_IsDebt,0)=0"
        If Not s_Order_ID = "" Then
            sql &= " and OrderID=@s_Order_ID"
        End If

        Dim _ds As DataSet = Me.getDatasetSQL(sql, listp)
        If _ds Is Nothing Then
            Return False
        Else
            Dim Nothu As Double = _ds.Tables(0).Rows(0)("T")
            Dim tienTraHangDachiVaApThanhToan As Double = _ds.Tables(1).Rows(0)("T")
            tiencoc = 0
            ' Example: open total 600, nothing already stored, TotalReturn 1,000 sets tiencoc to
            ' 400 and returns False. An open total of 1,200 leaves tiencoc at 0 and returns True.
            If Nothu + tienTraHangDachiVaApThanhToan < TotalReturn Then
                tiencoc = TotalReturn - (Nothu + tienTraHangDachiVaApThanhToan)
                Return False
            Else
                Return True
            End If
        End If
    End Function

End Class
