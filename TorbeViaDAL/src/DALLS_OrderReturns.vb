' Stores, reverses and reads order-return documents: a header row in LS_OrderReturns, its lines in
' PR_OrderDetailReturns, and allocation rows in PR_ImportOrderReturnPay, all through the inherited
' execSQL/getTableSQL/getDatasetSQL helpers. Saving goes through UPDATEDB, which in one
' transaction first reverses any stored version with DELETEDB, then inserts the header with a
' balance update on Ls_Objects, inserts each line with UPDATE_Detail (which lowers
' PR_Product_Store stock), and for non-debt returns spreads the amount over import documents with
' UPDATE_Pay. The transaction object cn is passed down to these helpers, and only the method that
' created it commits or rolls back. Read methods rebuild model objects from views and stored
' procedures, with getInfo loading lines through getInfoDetail. The CheckProductReturn overloads
' and CheckDebtReturn compare a planned return against imported quantities and outstanding
' amounts, without writing anything.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DALLS_OrderReturns
    Inherits DALSQL
    ''' <summary>
    ''' Delegates to the inherited getDateSrv; CheckProductReturn uses it as the fallback date for a
    ''' return that has no stored row yet.
    ''' </summary>
    Public Function getSrvDate() As DateTime
        Return getDateSrv()
    End Function
    ''' <summary>
    ''' Sets IsDuyet on the one header whose s_ID matches and returns execSQL's success flag; no
    ''' lines, stock or balances are touched.
    ''' </summary>
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        Dim sSQL As String = "Update LS_OrderReturns set IsDuyet=@trangthai where s_ID=@ID"
        Dim cls(1) As SqlParameter
        cls(0) = New SqlParameter("@trangthai", trangthai)
        cls(1) = New SqlParameter("@ID", ID)
        Return execSQL(sSQL, cls)
    End Function
#Region "LS_OrderReturns"
    ''' <summary>
    ''' Both SELECTs go in one batch, so the DataSet holds headers in Tables(0) and lines in
    ''' Tables(1). nCase 0 returns everything, 1 only headers whose b_isSend is 0 or NULL (with
    ''' their lines through the join), and 2 the single return with s_ID = ID. Any other nCase
    ''' leaves the command text empty.
    ''' </summary>
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim sSQL As String = ""
        Select Case nCase
            Case 0
                sSQL = "Select * from [LS_OrderReturns]"
                sSQL &= " Select dt.* from PR_OrderDetailReturns dt"
            Case 1
                sSQL = "Select * from [LS_OrderReturns] where isnull(b_isSend,0)=0"
                sSQL &= " Select dt.* from PR_OrderDetailReturns dt,[LS_OrderReturns] ls where dt.s_Order_ID=ls.s_ID and isnull(ls.b_isSend,0)=0"
            Case 2
                sSQL = "Select * from [LS_OrderReturns] where s_ID=@ID"
                sSQL &= " Select dt.* from PR_OrderDetailReturns dt where dt.s_Order_ID=@ID"
        End Select
        ' @ID is always supplied, defaulting to an empty string, although only case 2 references
        ' it.
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@ID", ID)
        Dim ds As DataSet = getDatasetSQL(sSQL, cls)
        Return ds
    End Function
    ''' <summary>
    ''' Returns the same not-yet-sent headers as GetlistUpload case 1, with an extra leading
    ''' isSelect bit column set to 0 on every row; nCase plays no part in the query.
    ''' </summary>
    Public Function GetlistNonUpload(ByVal nCase As Integer) As DataTable
        Dim sSQL As String = ""
        sSQL = "Select cast(0 as bit) as isSelect, * from [LS_OrderReturns] where isnull(b_isSend,0)=0"


        Dim tb As DataTable = getTableSQL(sSQL)
        Return tb
    End Function
    ''' <summary>
    ''' Marks one return as sent and stamps dt_DateSend with the database server's clock
    ''' (getdate()), so the row stops appearing in GetlistUpload case 1 and GetlistNonUpload.
    ''' </summary>
    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        Dim sSQL As String = "Update LS_OrderReturns set b_isSend=1,dt_DateSend=getdate() where s_ID=@ID"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@ID", ID)
        Return execSQL(sSQL, cls)
    End Function
    ''' <summary>
    ''' Saves a whole return as delete-then-reinsert inside one transaction from CreateTransaction,
    ''' returning False when no transaction can be opened. Each failure path rolls back and returns
    ''' False. For a new return, m.s_ID and every line's s_ID and s_Order_ID are written back into
    ''' the caller's objects, so the caller can read the new keys after a successful call.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLs_OrderReturns) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try
            Dim sSQL As String = ""
            ' New returns take the inherited m_Machinhanh; when an existing return is edited, the
            ' Machinhanh stored on it is read back and kept, so re-saving never moves a return to
            ' another value.
            Dim Machinhanh As Integer = m_Machinhanh
            If m.s_ID = "" Then
                m.s_ID = getNewID()
            Else
                ' getInfo must run before DELETEDB, because DELETEDB removes the header row it
                ' reads. It uses getTableSQL without cn, so it reads outside the transaction. If
                ' no row exists, getInfo returns a fresh MLs_OrderReturns and its default
                ' Machinhanh is used.
                Dim objInfo As MLs_OrderReturns = getInfo(m.s_ID)
                Machinhanh = objInfo.Machinhanh
                ' DELETEDB runs on this cn, so it adds stock back, removes old pay and line rows,
                ' reverses the object balance and deletes the header without committing. The
                ' insert below then starts from a state with no trace of the previous version.
                If Not DELETEDB(m.s_ID, cn) Then
                    cn.Rollback() : Return False
                End If
            End If

            sSQL = "INSERT INTO [LS_OrderReturns](tiencoc,Machinhanh,IsDuyet,b_IsDebt,m_Cash,m_CashPay,m_Transfer,m_ScandCard,s_CurrPayment,s_CurrTransfer,s_CardNumber,s_CardType,s_Bank_ID,"
            sSQL &= " [s_ID], [s_Order_ID], [s_Store_ID], [dt_OrderDate], [s_EmployeeID], "
            sSQL &= " [s_Object_ID], [m_Ordertotal], [s_Note], [i_VAT], [f_Discount],[f_Per],"
            sSQL &= " [s_Word], [s_GroupProduct], [s_FullOrderDate], [s_SymbolInvoice], [s_Invoice], [m_Exchange],[ImportID],"
            sSQL &= " [s_UserCreate],[dt_Create],[s_UserEdit],[dt_LastUpdate],[s_IDFromHQ],[m_VAT],[m_Discount],[m_TotalDiscount])"
            sSQL &= " VALUES(@tiencoc,@Machinhanh,@IsDuyet,@b_IsDebt,@m_Cash,@m_CashPay,@m_Transfer,@m_ScandCard,@s_CurrPayment,@s_CurrTransfer,@s_CardNumber,@s_CardType,@s_Bank_ID,"
            sSQL &= " @s_ID, @s_Order_ID, @s_Store_ID, @dt_OrderDate, @s_EmployeeID,"
            sSQL &= " @s_Object_ID, @m_Ordertotal, @s_Note, @i_VAT, @f_Discount, @f_Per,"
            sSQL &= " @s_Word, @s_GroupProduct, @s_FullOrderDate, @s_SymbolInvoice, @s_Invoice, @m_Exchange,@ImportID,"
            sSQL &= " @s_UserCreate,@dt_Create,@s_UserEdit,@dt_LastUpdate,@s_IDFromHQ,@m_VAT,@m_Discount,@m_TotalDiscount)"
            ' The balance update mirrors the reversal in DELETEDB. For a debt return, m_Ordertotal
            ' is added to m_PrepayCus and b_Customer is set to 1. Otherwise m_PrepaySup drops by
            ' m_Ordertotal minus tiencoc and Instock_Deposit_Outcome grows by tiencoc. Example:
            ' total 1,000 with tiencoc 200 lowers m_PrepaySup by 800 and raises
            ' Instock_Deposit_Outcome by 200.
            If m.b_IsDebt Then
                sSQL &= " Update ls_Objects set m_PrepayCus=m_PrepayCus+@m_Ordertotal,b_Customer=1 where s_ID=@s_Object_ID"
            Else
                sSQL &= " Update Ls_Objects set m_PrepaySup=m_PrepaySup-@m_Ordertotal+@tiencoc,Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)+@tiencoc where s_ID=@s_Object_ID"
            End If
            ' Dim cls(38) gives 39 slots, indexes 0 through 38. Every slot must be filled, because
            ' the parameters are matched by name, not by their position in the array.
            Dim cls(38) As SqlParameter
            cls(0) = New SqlParameter("@s_ID", m.s_ID)
            cls(1) = New SqlParameter("@s_Order_ID", m.s_Order_ID)
            cls(2) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
            cls(3) = New SqlParameter("@dt_OrderDate", m.dt_OrderDate)
            cls(4) = New SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            cls(5) = New SqlParameter("@s_Object_ID", m.s_Object_ID)
            cls(6) = New SqlParameter("@m_Ordertotal", m.m_OrderTotal)
            cls(7) = New SqlParameter("@s_Note", m.s_Note)
            cls(8) = New SqlParameter("@i_VAT", m.i_VAT)
            cls(9) = New SqlParameter("@f_Discount", m.f_Discount)
            cls(10) = New SqlParameter("@f_Per", m.f_Per)
            cls(11) = New SqlParameter("@ImportID", m.ImportID)

            cls(12) = New SqlParameter("@s_Word", m.s_Word)
            cls(13) = New SqlParameter("@s_GroupProduct", m.s_GroupProduct)
            cls(14) = New SqlParameter("@s_FullOrderDate", m.s_FullOrderDate)
            cls(15) = New SqlParameter("@s_SymbolInvoice", m.s_SymbolInvoice)
            cls(16) = New SqlParameter("@s_Invoice", m.s_Invoice)
            cls(17) = New SqlParameter("@m_Exchange", m.m_Exchange)

            cls(18) = New SqlParameter("@s_UserCreate", m.s_UserCreate)
            cls(19) = New SqlParameter("@dt_Create", m.dt_Create)
            cls(20) = New SqlParameter("@s_UserEdit", m.s_UserEdit)
            cls(21) = New SqlParameter("@dt_LastUpdate", m.dt_LastUpdate)
            cls(22) = New SqlParameter("@s_IDFromHQ", m.s_IDFromHQ)
            cls(23) = New SqlParameter("@m_VAT", m.m_VAT)
            cls(24) = New SqlParameter("@m_Discount", m.m_Discount)
            cls(25) = New SqlParameter("@m_TotalDiscount", m.m_TotalDiscount)
            cls(26) = New SqlParameter("@b_IsDebt", m.b_IsDebt)
            cls(27) = New SqlParameter("@m_Cash", m.Cash)
            cls(28) = New SqlParameter("@m_CashPay", m.CashPay)
            cls(29) = New SqlParameter("@m_Transfer", m.Transfer)
            cls(30) = New SqlParameter("@m_ScandCard", m.ScandCard)
            cls(31) = New SqlParameter("@s_CurrPayment", m.CurrPayment)
            cls(32) = New SqlParameter("@s_CurrTransfer", m.CurrTransfer)
            cls(33) = New SqlParameter("@s_CardNumber", m.CardNumber)
            cls(34) = New SqlParameter("@s_CardType", m.CardType)
            cls(35) = New SqlParameter("@s_Bank_ID", m.Bank_ID)
            cls(36) = New SqlParameter("@IsDuyet", m.IsDuyet)
            cls(37) = New SqlParameter("@Machinhanh", Machinhanh)
            cls(38) = New SqlParameter("@tiencoc", m.tiencoc)
            ' The header insert and the Ls_Objects update run as one batch on cn, so they succeed
            ' or fail together.
            If execSQL(cn, sSQL, cls) Then
                If Not m.arrDetail Is Nothing Then
                    ' KiemtraXuatAm is evaluated once per save for the creating user. When it is
                    ' true, each line is checked with Kiemtratonkho right after UPDATE_Detail has
                    ' lowered that product's stock in the same transaction, so the check sees the
                    ' reduced figure. A failed check rolls back the entire save, including the
                    ' lines already inserted.
                    Dim IsCheckStock As Boolean = KiemtraXuatAm(m.s_UserCreate)
                    For Each obj As MPR_OrderDetailReturns In m.arrDetail
                        ' Every line gets a fresh s_ID even when editing; the old line rows were
                        ' already deleted by DELETEDB.
                        obj.s_ID = getNewID()
                        obj.s_Order_ID = m.s_ID
                        If Not UPDATE_Detail(obj, cn) Then
                            cn.Rollback() : Return False
                        End If
                        If IsCheckStock Then
                            If Not Kiemtratonkho(cn, obj.s_Product_ID, obj.s_Store_ID) Then
                                cn.Rollback() : Return False
                            End If
                        End If
                    Next
                End If
                ' Only non-debt returns are allocated to import documents, and the amount to
                ' allocate is m_OrderTotal minus tiencoc. Debt returns create no
                ' PR_ImportOrderReturnPay rows.
                If Not m.b_IsDebt Then
                    Dim Total As Double = CDbl(m.m_OrderTotal) - m.tiencoc
                    Dim objPay As New MPR_ImportOrderReturnPay
                    ' A return tied to a single import books the whole Total against that import
                    ' in one row, without comparing it with what that import still has
                    ' outstanding.
                    If m.ImportID <> "" Then
                        objPay.m_Pay = Total
                        objPay.ImportID = m.ImportID
                        objPay.ImportOrdeID = m.s_ID
                        objPay.s_ID = getNewID()
                        If Not UPDATE_Pay(objPay, cn) Then
                            cn.Rollback() : Return False
                        End If
                    Else
                        ' Without an ImportID, the amount is spread over the object's outstanding
                        ' documents from getListPhaichi, read on the same cn. A failed query
                        ' (Nothing) rolls back the save.
                        Dim tbPhaiChi As DataTable = getListPhaichi(m.s_Object_ID, cn)
                        If tbPhaiChi Is Nothing Then
                            cn.Rollback() : Return False
                        End If

                        ' The allocation is greedy, oldest document first. Example: Total 1,500
                        ' against rows with TotalNew 1,000 and 800 writes pays of 1,000 and then
                        ' 500, after which Total is 0 and the loop exits at the next row. objPay
                        ' is reused, but each insert gets a new s_ID, so each one is a separate
                        ' row.
                        For Each r As DataRow In tbPhaiChi.Rows
                            If Total > 0 Then
                                ' When Total equals TotalNew, the Else branch pays the whole
                                ' remainder and sets Total to 0.
                                If Total > r("TotalNew") Then
                                    objPay.m_Pay = r("TotalNew")
                                    Total = Total - r("TotalNew")
                                Else
                                    objPay.m_Pay = Total
                                    Total = 0
                                End If
                                objPay.ImportID = IsNull(r("NumberID"), "")
                                objPay.ImportOrdeID = m.s_ID
                                objPay.s_ID = getNewID()
                                If Not UPDATE_Pay(objPay, cn) Then
                                    cn.Rollback() : Return False
                                End If
                            Else
                                Exit For
                            End If
                        Next r
                        ' Money left over means the outstanding documents did not cover the
                        ' return. Example: Total 1,500 against a single 1,000 row leaves 500, so
                        ' the save is rolled back and a critical message box shows 500 formatted
                        ' as #,##0.##. The box appears from this layer, before False is returned.
                        If Total > 0 Then
                            cn.Rollback() : MsgBox("Không hoạch toán hêt tiền xuất trả(" & Format(Total, "#,##0.##") & ")", MsgBoxStyle.Critical) : Return False
                        End If
                    End If


                End If
                ' The commit happens only after the header, every line, every stock check and
                ' every allocation row have succeeded.
                cn.Commit() : Return True
            Else
                ' When the header batch fails, control falls to the end of the function, which
                ' returns the Boolean default, False.
                cn.Rollback()
            End If
        Catch ex As Exception
            ' Any exception is rolled back and its message passed to WriteLog, and the function
            ' then returns False, so the caller never sees the exception itself.
            If Not cn Is Nothing Then cn.Rollback()
            WriteLog(ex.Message)
        End Try
    End Function
#End Region
#Region "Ls_OrderReturnDetail"
    ''' <summary>
    ''' Must be called with an open transaction and never commits. ADDProductStore runs first so
    ''' that a PR_Product_Store row for the product and store exists for the UPDATE below. Stock
    ''' falls by quantity times f_Convert: 3 units with f_Convert 12 lower f_CurInstock by 36. A
    ''' NULL stock counts as 0, so the result can go below zero; UPDATEDB's Kiemtratonkho step
    ''' checks this only when it is enabled.
    ''' </summary>
    Public Function UPDATE_Detail(ByVal m As MPR_OrderDetailReturns, ByVal cn As M_Connection) As Boolean
        If Not ADDProductStore(cn, m.s_Product_ID, m.s_Store_ID, "") Then Return False
        Dim sSQL As String = ""
        sSQL = ""
        sSQL = "Insert into [PR_OrderDetailReturns](QuidoiDVT,[s_ID], [s_Order_ID], [s_Product_ID],[f_Quantity], [m_Price],[f_Discount],  "
        sSQL &= " [s_Store_ID], [s_Unit],[f_Convert], [b_isPromotion], [b_isFix], [ImportID],[s_Note],[m_Discount],"
        sSQL &= " [f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],f_Discount2)"
        sSQL &= " values(@QuidoiDVT,@s_ID, @s_Order_ID, @s_Product_ID,@f_Quantity, @m_Price, @f_Discount, @s_Store_ID, @s_Unit,@f_Convert,  "
        sSQL &= " @b_isPromotion, @b_isFix,@ImportID,@s_Note,@m_Discount,@f_QD1,@f_QD2,@f_QD3,@f_QD4,@f_QD5,@f_Discount2)"
        sSQL &= " Update PR_Product_Store  set f_CurInstock=isnull(f_CurInstock,0)-@f_Quantity*@f_Convert where s_Product_ID=@s_Product_ID and s_Store_ID=@s_Store_ID"
        Dim cls(20) As SqlParameter
        cls(0) = New SqlParameter("@s_ID", m.s_ID)
        cls(1) = New SqlParameter("@s_Order_ID", m.s_Order_ID)
        cls(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        cls(3) = New SqlParameter("@f_Quantity", m.f_Quantity)
        cls(4) = New SqlParameter("@m_Price", m.m_Price)
        cls(5) = New SqlParameter("@f_Discount", m.f_Discount)
        cls(6) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        cls(7) = New SqlParameter("@s_Unit", m.s_Unit)
        cls(8) = New SqlParameter("@f_Convert", m.f_Convert)
        cls(9) = New SqlParameter("@b_isPromotion", m.b_isPromotion)
        cls(10) = New SqlParameter("@b_isFix", m.b_isFix)
        cls(11) = New SqlParameter("@ImportID", m.ImportID)
        cls(12) = New SqlParameter("@s_Note", m.s_Note)
        cls(13) = New SqlParameter("@m_Discount", m.m_Discount)
        cls(14) = New SqlParameter("@f_QD1", m.f_QD1)
        cls(15) = New SqlParameter("@f_QD2", m.f_QD2)
        cls(16) = New SqlParameter("@f_QD3", m.f_QD3)
        cls(17) = New SqlParameter("@f_QD4", m.f_QD4)
        cls(18) = New SqlParameter("@f_QD5", m.f_QD5)
        cls(19) = New SqlParameter("@f_Discount2", m.f_Discount2)
        cls(20) = New SqlParameter("@QuidoiDVT", m.QuidoiDVT)
        Return execSQL(cn, sSQL, cls)
    End Function
    ''' <summary>
    ''' Reads lines from V_OrderDetailReturn in i_IDSort order and replaces NULL columns with
    ''' ""/0/False. The result is always a list, empty when there are no rows or the query returns
    ''' Nothing.
    ''' </summary>
    Public Function getInfoDetail(ByVal s_Order_ID As String) As IList(Of MPR_OrderDetailReturns)
        Dim arrList As IList(Of MPR_OrderDetailReturns) = New List(Of MPR_OrderDetailReturns)
        Dim sSQL As String = "Select * from V_OrderDetailReturn where s_Order_ID=@s_ID Order by i_IDSort"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@s_ID", s_Order_ID)
        Dim tb As DataTable = getTableSQL(sSQL, cls)
        If Not tb Is Nothing AndAlso tb.Rows.Count > 0 Then
            For i As Integer = 0 To tb.Rows.Count - 1
                Dim obj As New MPR_OrderDetailReturns
                obj.Product_IDchar = IsNull(tb.Rows(i)("Product_IDchar"), "")
                obj.Product_Name = IsNull(tb.Rows(i)("Product_Name"), "")

                obj.s_ID = IsNull(tb.Rows(i)("s_ID"), "")
                obj.s_Order_ID = IsNull(tb.Rows(i)("s_Order_ID"), "")
                obj.s_Product_ID = IsNull(tb.Rows(i)("s_Product_ID"), "")
                obj.f_Quantity = IsNull(tb.Rows(i)("f_Quantity"), 0)
                obj.m_Price = IsNull(tb.Rows(i)("m_Price"), 0)
                obj.f_Discount = IsNull(tb.Rows(i)("f_Discount"), 0)
                obj.f_Discount2 = IsNull(tb.Rows(i)("f_Discount2"), 0)
                obj.m_Discount = IsNull(tb.Rows(i)("m_Discount"), 0)
                obj.s_Store_ID = IsNull(tb.Rows(i)("s_Store_ID"), "")
                obj.s_Unit = IsNull(tb.Rows(i)("s_Unit"), "")
                obj.f_Convert = IsNull(tb.Rows(i)("f_Convert"), 0)
                obj.b_isPromotion = IsNull(tb.Rows(i)("b_isPromotion"), False)
                obj.b_isFix = IsNull(tb.Rows(i)("b_isFix"), False)
                obj.ImportID = IsNull(tb.Rows(i)("ImportID"), "")
                obj.s_Note = IsNull(tb.Rows(i)("s_Note"), "")
                obj.i_IDSort = IsNull(tb.Rows(i)("i_IDSort"), 0)
                obj.f_QD1 = IsNull(tb.Rows(i)("f_QD1"), 0)
                obj.f_QD2 = IsNull(tb.Rows(i)("f_QD2"), 0)
                obj.f_QD3 = IsNull(tb.Rows(i)("f_QD3"), 0)
                obj.f_QD4 = IsNull(tb.Rows(i)("f_QD4"), 0)
                obj.f_QD5 = IsNull(tb.Rows(i)("f_QD5"), 0)
                obj.f_taxVAT = IsNull(tb.Rows(i)("f_taxVAT"), 0)
                obj.s_Specification = IsNull(tb.Rows(i)("s_Specification"), "")
                obj.s_Quantification = IsNull(tb.Rows(i)("s_Quantification"), "")
                obj.s_Color = IsNull(tb.Rows(i)("s_Color"), "")
                obj.i_Grossweight = IsNull(tb.Rows(i)("i_Grossweight"), 0)
                obj.i_Netweight = IsNull(tb.Rows(i)("i_Netweight"), 0)
                arrList.Add(obj)
            Next i
        End If
        Return arrList
    End Function
#End Region
#Region "PR_ImportOrderReturnPay"
    ''' <summary>
    ''' Inserts one allocation row on the caller's transaction. The model's ImportOrdeID is written
    ''' to the ImportOrderID column, which DELETEDB uses to remove all of a return's allocations.
    ''' </summary>
    Public Function UPDATE_Pay(ByVal m As MPR_ImportOrderReturnPay, ByVal cn As M_Connection) As Boolean
        Dim sSQL As String = ""
        sSQL = "Insert into [PR_ImportOrderReturnPay]([s_ID], [ImportOrderID], [ImportID], [m_Pay], [Note]) values(@s_ID, @ImportOrderID, @ImportID, @m_Pay, @Note)"
        Dim cls(4) As SqlParameter
        cls(0) = New SqlParameter("@s_ID", m.s_ID)
        cls(1) = New SqlParameter("@ImportOrderID", m.ImportOrdeID)
        cls(2) = New SqlParameter("@ImportID", m.ImportID)
        cls(3) = New SqlParameter("@m_Pay", m.m_Pay)
        cls(4) = New SqlParameter("@Note", m.Note)
        Return execSQL(cn, sSQL, cls)
    End Function
    ''' <summary>
    ''' Runs on the caller's transaction connection, so it reads within the same transaction as the
    ''' save. It returns only documents with TotalNew above 0, oldest dayMonth first; a NULL
    ''' dayMonth sorts as 1900-1-1 and therefore comes first.
    ''' </summary>
    Public Function getListPhaichi(ByVal ObjectID As String, ByVal cn As M_Connection) As DataTable
        Dim sSQL As String = " Select NumberID,TotalNew,dayMonth from V_NumberOutcomeNew Where TotalNew >0 and Object_ID=@ObjectID Order by isnull(dayMonth,'1900-1-1') asc"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@ObjectID", ObjectID)
        Return getTableSQL(cn, sSQL, cls)
    End Function
#End Region
    ''' <summary>
    ''' The stored procedure must return a row with a count column c. The result is True when c is
    ''' above 0, and False when c is 0 or the query returns Nothing.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Dim sSQL As String = "Exec sp_CheckDulicate_OrderReturns @s_Order_ID , @s_ID"
        Dim cls(1) As SqlParameter
        cls(0) = New SqlParameter("@s_Order_ID", s_Order_ID)
        cls(1) = New SqlParameter("@s_ID", s_ID)

        Dim tb As DataTable = getTableSQL(sSQL, cls)
        If tb IsNot Nothing AndAlso tb.Rows(0)("c") > 0 Then
            Return True
        End If
        Return False


    End Function
    ''' <summary>
    ''' Returns False and puts the matching Ls_Income s_NumberID into pChiTien when an income
    ''' document is linked to SID through PR_NumberIncome. Otherwise it returns True, including when
    ''' the query returns Nothing, and pChiTien is left unchanged.
    ''' </summary>
    Public Function checkDelete_Edit(ByVal SID As String, ByRef pChiTien As String) As Boolean
        Dim sSQL As String = ""
        sSQL = "Select TOP 1 ls.s_NumberID From PR_NumberIncome pr,Ls_Income ls  Where ls.s_ID=pr.s_IncomeID and  pr.s_NumberID=@SID"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@SID", SID)
        Dim tb As DataTable = getTableSQL(sSQL, cls)
        If Not tb Is Nothing Then
            If tb.Rows.Count > 0 Then
                pChiTien = CStr(tb.Rows(0)("s_NumberID"))
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Works inside the caller's transaction when cn is given, or opens its own when cn is Nothing.
    ''' bFlat records ownership, so it commits or rolls back only a transaction it created, leaving
    ''' control of a shared cn with UPDATEDB. On failure it returns the Boolean default, False.
    ''' </summary>
    Public Function DELETEDB(ByVal s_ID As String, ByVal cn As M_Connection) As Boolean
        Dim bFlat As Boolean = False
        If cn Is Nothing Then cn = CreateTransaction() : bFlat = True
        If cn Is Nothing Then Return False
        Dim sSQL As String = ""
        ' The order of statements matters. Stock is restored from the line rows before they are
        ' deleted, and the balance reversals read the header before it is deleted. Quantities are
        ' summed per product and store: lines of 2×12 and 1×1 for the same product add 25.
        ' Products with no PR_PRODUCT_STORE row are not matched by the join and stay untouched.
        sSQL = "UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock+dt.Qty "
        sSQL &= " from (Select s_Product_ID,s_Store_ID,Sum(f_Quantity*f_Convert) as Qty from PR_OrderDetailReturns where s_Order_ID=@s_ID Group by s_Product_ID,s_Store_ID) as dt "
        sSQL &= " Where PR_PRODUCT_STORE.s_Product_ID=dt.s_Product_ID and PR_PRODUCT_STORE.s_Store_ID=dt.s_Store_ID"

        sSQL &= " Delete from PR_ImportOrderReturnPay where ImportOrderID=@s_ID"
        sSQL &= " Delete from PR_OrderDetailReturns where s_Order_ID=@s_ID"
        ' Only one of these two updates matches, chosen by the stored b_IsDebt, with NULL treated
        ' as non-debt. The non-debt one adds back m_Ordertotal minus tiencoc and takes tiencoc off
        ' Instock_Deposit_Outcome, which is the exact reverse of UPDATEDB's Else branch. The debt
        ' one subtracts m_Ordertotal from m_PrepayCus.
        sSQL &= " Update Ls_Objects set m_PrepaySup=m_PrepaySup+ls.m_Ordertotal-ls.tiencoc,Instock_Deposit_Outcome=isnull(Instock_Deposit_Outcome,0)-ls.tiencoc From ls_OrderReturns ls where ls.s_ID=@s_ID AND isnull(b_IsDebt,0)=0 AND Ls_Objects.s_ID=ls.s_Object_ID"
        sSQL &= " Update Ls_Objects set m_PrepayCus=m_PrepayCus-ls.m_Ordertotal From ls_OrderReturns ls where ls.s_ID=@s_ID AND isnull(b_IsDebt,0)=1 AND Ls_Objects.s_ID=ls.s_Object_ID"
        sSQL &= " Delete from ls_OrderReturns where s_ID= @s_ID"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@s_ID", s_ID)

        If execSQL(cn, sSQL, cls) Then

            If bFlat Then cn.Commit()

            Return True
        Else
            If bFlat Then cn.Rollback()
        End If
    End Function
#Region "get"
    Public Function getListObject() As DataTable
        Dim obj As New DALLS_Objects
        Dim tbList As DataTable = obj.getList(False, False)
        Return tbList
    End Function
    ''' <summary>
    ''' A synthetic first row, with s_ID "-1" and m_SelectAll as both code and name, is inserted at
    ''' index 0 of the group list returned by DALLS_ProductGroups.
    ''' </summary>
    Public Function getListGroup() As DataTable
        Dim obj As New DALLS_ProductGroups
        Dim tbList As DataTable = obj.getList
        Dim r As DataRow
        r = tbList.NewRow
        r("s_ID") = "-1"
        r("s_ProductGroup_ID") = m_SelectAll
        r("s_Name") = m_SelectAll
        tbList.Rows.InsertAt(r, 0)
        Return tbList
    End Function
    Public Function getListStore() As DataTable
        Dim obj As New DALLS_Stores
        Dim tblist As DataTable = obj.getList
        If tblist Is Nothing Then Return Nothing Else Return tblist
    End Function
    Public Function getListUnitImport() As DataTable
        Dim obj As New DALPR_Product_Units
        Return obj.getListUnitImport
    End Function
    Public Function getListImport(ByVal s_Object_ID As String, ByVal NumberID As String) As DataTable
        Dim cls(1) As SqlParameter
        cls(0) = New SqlParameter("@s_Object_ID", s_Object_ID)
        cls(1) = New SqlParameter("@NumberID", NumberID)

        Dim sSQL As String = ""
        sSQL = "Select s_Import_ID=case when ls.s_Invoice<>'' then ls.s_Invoice else ls.s_Import_ID END"
        sSQL &= ",s_ID,ls.dt_ImportDate as dayMonth"
        sSQL &= " from Ls_Imports ls "
        ' With no NumberID, an import is kept only if at least one of its detail lines has more
        ' base units than have been returned against it, where PR_OrderDetailReturns.ImportID
        ' matches the detail s_ID. Example: a line of 10×1 with returns summing to 10 is excluded,
        ' while returns summing to 7 keep it. With a NumberID, all imports of the object are
        ' listed.
        If NumberID = "" Then

            sSQL &= " JOIN "
            sSQL &= " (SELECT Distinct dt.s_Import_ID"
            sSQL &= " FROM PR_ImportDetail dt "
            sSQL &= " LEFT JOIN "
            sSQL &= " (select pr.ImportID,sum(pr.f_Quantity*pr.f_convert)as QtyReturn from PR_OrderDetailReturns pr"
            sSQL &= "  group by pr.ImportID)as t on dt.s_ID=t.ImportID"
            sSQL &= " where dt.f_Quantity*dt.f_Convert>isnull(t.QtyReturn,0)) as pr On ls.s_ID=pr.s_Import_ID"
        End If
        ' An object of "", "0" or "-1" gets where 1=0, which returns the column layout with no
        ' rows.
        If s_Object_ID = "" OrElse s_Object_ID = "0" Then
            sSQL &= " where 1=0"
        ElseIf s_Object_ID <> "-1" Then
            sSQL &= " where ls.s_Object_ID=@s_Object_ID"
        Else
            sSQL &= " where 1=0"
        End If
        sSQL &= " Order by ls.dt_ImportDate "
        Dim tb As DataTable = getTableSQL(sSQL, cls)
        Return tb
    End Function
    ''' <summary>
    ''' Maps rows from sp_getListImportDetail into return-line objects. s_Order_ID takes the source
    ''' s_Import_ID, and b_isPromotion and b_isFix are always False. The result is an empty list
    ''' when there are no rows.
    ''' </summary>
    Public Function getListImportDetail(ByVal ID As String) As IList(Of MPR_OrderDetailReturns)
        Dim arrList As IList(Of MPR_OrderDetailReturns) = New List(Of MPR_OrderDetailReturns)
        Dim sSQL As String = "Exec [sp_getListImportDetail] @ID"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@ID", ID)
        Dim tb As DataTable = getTableSQL(sSQL, cls)
        If Not tb Is Nothing AndAlso tb.Rows.Count > 0 Then
            For i As Integer = 0 To tb.Rows.Count - 1
                Dim obj As New MPR_OrderDetailReturns
                obj.Product_IDchar = IsNull(tb.Rows(i)("PRoduct_IDchar"), "")
                obj.Product_Name = IsNull(tb.Rows(i)("PRoduct_Name"), "")

                obj.s_ID = IsNull(tb.Rows(i)("s_ID"), "")
                obj.s_Order_ID = IsNull(tb.Rows(i)("s_Import_ID"), "")
                obj.s_Product_ID = IsNull(tb.Rows(i)("s_Product_ID"), "")
                obj.f_Quantity = IsNull(tb.Rows(i)("f_Quantity"), 0)
                obj.m_Price = IsNull(tb.Rows(i)("m_Price"), 0)
                obj.f_Discount = IsNull(tb.Rows(i)("f_Discount"), 0)
                obj.m_Discount = IsNull(tb.Rows(i)("m_Discount"), 0)
                obj.s_Store_ID = IsNull(tb.Rows(i)("s_Store_ID"), "")
                obj.s_Unit = IsNull(tb.Rows(i)("s_Unit"), "")
                obj.f_Convert = IsNull(tb.Rows(i)("f_Convert"), 0)
                obj.b_isPromotion = False
                obj.b_isFix = False
                obj.s_Note = IsNull(tb.Rows(i)("s_Note"), "")
                arrList.Add(obj)
            Next
        End If
        Return arrList
    End Function
    ''' <summary>
    ''' Builds new return lines from what sp_getListImportDetail's sibling procedure
    ''' sp_DanhSachMatHangConLaiPhaiTra returns. s_ID is left empty for UPDATEDB to assign, and
    ''' ImportID takes the source row's s_ID, so each line records which import row it came from.
    ''' </summary>
    Public Function DanhSachMatHangConLaiPhaiTra(ByVal ID As String) As IList(Of MPR_OrderDetailReturns)
        Dim arrList As IList(Of MPR_OrderDetailReturns) = New List(Of MPR_OrderDetailReturns)
        Dim sSQL As String = "Exec [sp_DanhSachMatHangConLaiPhaiTra] @ID"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@ID", ID)
        Dim tb As DataTable = getTableSQL(sSQL, cls)
        If Not tb Is Nothing AndAlso tb.Rows.Count > 0 Then
            For i As Integer = 0 To tb.Rows.Count - 1
                Dim obj As New MPR_OrderDetailReturns
                obj.Product_IDchar = IsNull(tb.Rows(i)("PRoduct_IDchar"), "")
                obj.Product_Name = IsNull(tb.Rows(i)("PRoduct_Name"), "")

                obj.s_ID = ""
                obj.s_Order_ID = IsNull(tb.Rows(i)("s_Import_ID"), "")
                obj.s_Product_ID = IsNull(tb.Rows(i)("s_Product_ID"), "")
                obj.f_Quantity = IsNull(tb.Rows(i)("f_Quantity"), 0)
                obj.m_Price = IsNull(tb.Rows(i)("m_Price"), 0)
                obj.f_Discount = IsNull(tb.Rows(i)("f_Discount"), 0)
                obj.f_Discount2 = IsNull(tb.Rows(i)("f_Discount2"), 0)
                obj.m_Discount = IsNull(tb.Rows(i)("m_Discount"), 0)
                obj.s_Store_ID = IsNull(tb.Rows(i)("s_Store_ID"), "")
                obj.s_Unit = IsNull(tb.Rows(i)("s_Unit"), "")
                obj.f_Convert = IsNull(tb.Rows(i)("f_Convert"), 0)
                obj.b_isPromotion = False
                obj.b_isFix = False
                obj.s_Note = IsNull(tb.Rows(i)("s_Note"), "")
                obj.ImportID = IsNull(tb.Rows(i)("s_ID"), "")
                obj.f_taxVAT = IsNull(tb.Rows(i)("f_taxVAT"), 0)
                arrList.Add(obj)
            Next
        End If
        Return arrList
    End Function
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Dim sSQL As String = "exec sp_getDebt @s_Object_ID"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@s_Object_ID", s_Object_ID)
        Return getTableSQL(sSQL, cls)
    End Function
    ''' <summary>
    ''' Returns the stored dt_OrderDate, or the client's Now when the query returns Nothing or finds
    ''' no row.
    ''' </summary>
    Public Function getDate_OrderReturn(ByVal ID As String) As Date
        Dim sSQL As String = "select dt_OrderDate from LS_OrderReturns where s_ID=@s_ID"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@s_ID", ID)
        Dim tb As DataTable = getTableSQL(sSQL, cls)
        If tb Is Nothing Then Return Now
        If tb.Rows.Count > 0 Then Return CDate(tb.Rows(0)("dt_OrderDate")) Else Return Now
    End Function
    ''' <summary>
    ''' Fills the model from the first row of sp_getInfo_OrderReturns. tiencoc and IsDuyet are read
    ''' only when those columns exist; every other column must be present. NULL dates become
    ''' 1900-01-01, and a NULL order date becomes Now. When no row is found, a fresh object is
    ''' returned with its default values and no lines.
    ''' </summary>
    Public Function getInfo(ByVal s_ID As String) As MLs_OrderReturns
        Dim obj As New MLs_OrderReturns
        Dim sSQL As String = "Exec sp_getInfo_OrderReturns @s_ID"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@s_ID", s_ID)
        Dim tb As DataTable = getTableSQL(sSQL, cls)
        If Not tb Is Nothing AndAlso tb.Rows.Count > 0 Then
            If tb.Columns.Contains("tiencoc") Then
                obj.tiencoc = IsNull(tb.Rows(0)("tiencoc"), 0)
            End If
            ' s_ID is read without the IsNull fallback, so this column is expected to be non-NULL.
            obj.s_ID = tb.Rows(0)("s_ID")
            obj.s_Order_ID = IsNull(tb.Rows(0)("s_Order_ID"), "")
            obj.s_Store_ID = IsNull(tb.Rows(0)("s_Store_ID"), "")
            obj.dt_OrderDate = IsNull(tb.Rows(0)("dt_OrderDate"), Now)
            obj.s_EmployeeID = IsNull(tb.Rows(0)("s_EmployeeID"), "")
            obj.s_Object_ID = IsNull(tb.Rows(0)("s_Object_ID"), "")
            obj.m_TotalDiscount = IsNull(tb.Rows(0)("m_TotalDiscount"), 0)
            obj.m_OrderTotal = IsNull(tb.Rows(0)("m_OrderTotal"), 0)
            obj.s_Note = IsNull(tb.Rows(0)("s_Note"), "")
            obj.i_VAT = IsNull(tb.Rows(0)("i_VAT"), 0)
            obj.m_VAT = IsNull(tb.Rows(0)("m_VAT"), 0)
            obj.f_Discount = IsNull(tb.Rows(0)("f_Discount"), 0)
            obj.m_Discount = IsNull(tb.Rows(0)("m_Discount"), 0)
            obj.f_Per = IsNull(tb.Rows(0)("f_Per"), 0)
            obj.i_IDSort = IsNull(tb.Rows(0)("i_IDSort"), 1)
            obj.s_Word = IsNull(tb.Rows(0)("s_Word"), "")
            obj.s_GroupProduct = IsNull(tb.Rows(0)("s_GroupProduct"), "")
            obj.s_FullOrderDate = IsNull(tb.Rows(0)("s_FullOrderDate"), "")
            obj.s_SymbolInvoice = IsNull(tb.Rows(0)("s_SymbolInvoice"), "")
            obj.s_Invoice = IsNull(tb.Rows(0)("s_Invoice"), "")
            obj.m_Exchange = IsNull(tb.Rows(0)("m_Exchange"), 0)
            obj.ImportID = IsNull(tb.Rows(0)("ImportID"), "")
            obj.s_Import_ID = IsNull(tb.Rows(0)("s_Import_ID"), "")
            obj.dt_ImportDate = IsNull(tb.Rows(0)("dt_ImportDate"), CDate("1900-01-01"))
            obj.s_UserCreate = IsNull(tb.Rows(0)("s_UserCreate"), "")
            obj.dt_Create = IsNull(tb.Rows(0)("dt_Create"), CDate("1900-01-01"))
            obj.s_UserEdit = IsNull(tb.Rows(0)("s_UserEdit"), "")
            obj.dt_LastUpdate = IsNull(tb.Rows(0)("dt_LastUpdate"), CDate("1900-01-01"))
            obj.s_IDFromHQ = IsNull(tb.Rows(0)("s_IDFromHQ"), "")
            obj.b_IsDebt = IsNull(tb.Rows(0)("b_IsDebt"), False)
            obj.Cash = IsNull(tb.Rows(0)("m_Cash"), 0)
            obj.CashPay = IsNull(tb.Rows(0)("m_CashPay"), 0)
            obj.Transfer = IsNull(tb.Rows(0)("m_Transfer"), 0)
            obj.ScandCard = IsNull(tb.Rows(0)("m_ScandCard"), 0)
            obj.CurrPayment = IsNull(tb.Rows(0)("s_CurrPayment"), "")
            obj.CurrTransfer = IsNull(tb.Rows(0)("s_CurrTransfer"), "")
            obj.CardNumber = IsNull(tb.Rows(0)("s_CardNumber"), "")
            obj.CardType = IsNull(tb.Rows(0)("s_CardType"), "")
            obj.Bank_ID = IsNull(tb.Rows(0)("s_Bank_ID"), "")
            obj.Machinhanh = IsNull(tb.Rows(0)("Machinhanh"), 0)
            If tb.Columns.Contains("IsDuyet") Then
                obj.IsDuyet = IsNull(tb.Rows(0)("IsDuyet"), False)
            End If
            ' Lines are loaded with a separate query through getInfoDetail, keyed on the s_ID just
            ' read.
            obj.arrDetail = getInfoDetail(obj.s_ID)
        End If
        Return obj
    End Function
    ''' <summary>
    ''' Builds a SELECT over V_OrderReturns. Extra Ls_Objects columns from getlistColumnShow are
    ''' added under alias o, with the LEFT JOIN added only when there are such columns. getQueryDate
    ''' supplies the date filter on v.dt_OrderDate. Users other than "admin" (compared
    ''' case-insensitively) are limited to the object groups and employees from the permission
    ''' helpers, and a branch filter is added when m_Multichinhanh is set. Rows come newest first.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
        Dim sSQL As String = "exec [sp_getList_Case_OrderReturns] @caseTime,@fromDate,@toDate,@uid "
        Dim sLeft As String = Me.getlistColumnShow("OrderReturn", "Ls_Objects", "o")
        sSQL = "Select v.*"
        If sLeft <> "" Then
            sSQL &= "," & sLeft
        End If
        sSQL &= " from V_OrderReturns v"
        If sLeft <> "" Then
            sSQL &= " LEFT JOIN LS_Objects o ON v.s_Object_ID = o.s_ID"
        End If
        sSQL &= " Where 1=1 " & getQueryDate(cseTime, fromDate, toDate, "v.dt_OrderDate")
        If uid.ToLower <> "admin" Then
            sSQL &= " AND v.s_ObjectGroup_ID IN " & Me.DanhsachPhanquyenNhomKH(uid)
            sSQL &= " AND v.s_EmployeeID IN " & Me.DanhsachPhanquyenNhanvien(uid)
        End If
        If m_Multichinhanh Then
            sSQL &= PhanQuyenChinhanh(uid, "v")
        End If
        sSQL &= " Order by v.dt_OrderDate desc"
        Dim cls(3) As SqlParameter
        cls(0) = New SqlParameter("@fromDate", fromDate)
        cls(1) = New SqlParameter("@toDate", toDate)
        cls(2) = New SqlParameter("@caseTime", cseTime)
        cls(3) = New SqlParameter("@uid", uid)
        Return getTableSQL(sSQL, cls)
    End Function
    Public Function getListOrderDetailReturn(ByVal ID As String) As DataTable
        Dim sSQL As String = "Exec [sp_getListOrderDetailReturn] @ID"
        Dim cls(0) As SqlParameter
        cls(0) = New SqlParameter("@ID", ID)
        Return getTableSQL(sSQL, cls)
    End Function

    ''' <summary>
    ''' Returns the s_ID from the first row of sp_getItemID_LS_OrderReturns, or "" when the query
    ''' returns Nothing or no rows.
    ''' </summary>
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim sRet As String = ""
        Dim cls(1) As SqlParameter
        cls(0) = New SqlParameter("@IDSort", IDSort)
        cls(1) = New SqlParameter("@nCase", nCase)
        Dim sSQL As String = "Exec [sp_getItemID_LS_OrderReturns] @nCase,@IDSort"
        Dim tb As DataTable = getTableSQL(sSQL, cls)
        If Not tb Is Nothing Then
            If tb.Rows.Count > 0 Then
                sRet = CType(tb.Rows(0)("s_ID"), String)
            End If
        End If
        Return sRet
    End Function
    ''' <summary>
    ''' Checks against the object's whole history up to dayMonth, counting a day as on or before
    ''' when Datediff(day, ...) is at least 0. SLIn is the base units of the product imported from
    ''' the object, and SLOut is the base units already returned to the object on other returns.
    ''' Both comparisons apply only when m_b_isCheckBeforeTurnOut is true. Example: imported 100,
    ''' returned 70 elsewhere, Qty 40 gives 100 &lt; 110 and fails, while Qty 30 passes.
    ''' </summary>
    Public Function CheckProductReturn(ByRef sMsg As String, ByVal Number_ID As String, ByVal Product_ID As String, ByVal Qty As Double, ByVal Object_ID As String, ByVal dayMonth As Date, ByVal Store_ID As String, ByVal m_b_isCheckBeforeTurnOut As Boolean) As Boolean
        Dim obj As New DALLS_Products
        Dim Product_Name As String = obj.getInfo(Product_ID, False).s_Name
        Dim objO As New DALLS_Objects
        Dim Object_Name As String = objO.getInfo(Object_ID, False).s_Name
        Dim cls(4) As SqlParameter
        cls(0) = New SqlParameter("@Product_ID", Product_ID)
        cls(1) = New SqlParameter("@Object_ID", Object_ID)
        cls(2) = New SqlParameter("@dayMonth", dayMonth)
        cls(3) = New SqlParameter("@Number_ID", Number_ID)
        cls(4) = New SqlParameter("@Store_ID", Store_ID)
        Dim sSQL As String = ""
        sSQL = "Select isnull(Sum(dt.f_Quantity*dt.f_Convert),0) as Q from ls_Imports i, PR_Importdetail dt "
        sSQL &= " where i.s_ID=dt.s_Import_ID and i.s_Object_ID=@Object_ID and dt.s_Product_ID=@Product_ID "
        sSQL &= " and Datediff(day,i.dt_ImportDate,@dayMonth)>=0"
        sSQL &= " Select isnull(Sum(dt.f_Quantity*dt.f_Convert),0) as Q from "
        sSQL &= " PR_OrderDetailReturns dt,LS_OrderReturns o where o.s_ID<>@Number_ID and dt.s_Order_ID=o.s_ID"
        sSQL &= " and o.s_Object_ID=@Object_ID and dt.s_Product_ID=@Product_ID and Datediff(day,o.dt_OrderDate,@dayMonth)>=0"
        Dim ds As DataSet = getDatasetSQL(sSQL, cls)
        ' A failed query reports an error message and returns False before any quantity is
        ' compared.
        If ds Is Nothing Then sMsg = "" : sMsg = "Lỗi truy xuất dữ liệu !" : Return False
        Dim SLIn As Double = ds.Tables(0).Rows(0)("Q")
        Dim SLOut As Double = ds.Tables(1).Rows(0)("Q")
        If m_b_isCheckBeforeTurnOut Then
            If SLIn = 0 Then
                sMsg = "" : sMsg = "Đến ngày :" & Format(dayMonth, "dd/MM/yyyy") & " khách hàng : " & Object_Name & " chưa có nhập mặt hàng : " & Product_Name & "!" : Return False
            End If
            If SLIn < Qty + SLOut Then
                sMsg = "" : sMsg = "Đến ngày :" & Format(dayMonth, "dd/MM/yyyy") & " Mặt hàng ' " & Product_Name & " ' đã được trả hết hàng !" : Return False
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Checks against a single import. SLIn is the product's base units in s_Import_ID, and SLOut
    ''' is the base units returned on other returns whose ImportID equals s_Import_ID. The third
    ''' query supplies the return's stored date; the server date is used when the return has not
    ''' been saved yet.
    ''' </summary>
    Public Function CheckProductReturn(ByRef sMsg As String, ByVal s_Import_ID As String, ByVal Product_ID As String, ByVal Number_ID As String, ByVal Qty As Double, ByVal Store_ID As String) As Boolean
        Dim cls(3) As SqlParameter
        cls(0) = New SqlParameter("@Product_ID", Product_ID)
        cls(1) = New SqlParameter("@s_Import_ID", s_Import_ID)
        cls(2) = New SqlParameter("@Number_ID", Number_ID)
        cls(3) = New SqlParameter("@Store_ID", Store_ID)
        sMsg = ""
        Dim oProduct As DALLS_Products
        Dim sSQL As String = ""
        sSQL = "Select isnull(Sum(dt.f_Quantity*dt.f_Convert),0)  as Q from PR_Importdetail dt where dt.s_Product_ID=@Product_ID and dt.s_Import_ID=@s_Import_ID"
        sSQL &= " Select isnull(Sum(dt.f_Quantity*dt.f_Convert),0) as Q from "
        sSQL &= " PR_OrderDetailReturns dt where s_Product_ID=@Product_ID and s_Order_ID<>@Number_ID and isnull(ImportID,'')=@s_Import_ID"
        sSQL &= " Select dt_OrderDate from Ls_OrderReturns where s_ID=@Number_ID"
        Dim ds As DataSet = getDatasetSQL(sSQL, cls)
        If ds Is Nothing Then sMsg = "Lỗi truy xuất dữ liệu !" : Return False
        Dim SLIn As Double = ds.Tables(0).Rows(0)("Q")
        Dim SLOut As Double = ds.Tables(1).Rows(0)("Q")
        Dim dayMonth As Date = getSrvDate()
        If ds.Tables(2).Rows.Count > 0 Then dayMonth = ds.Tables(2).Rows(0)("dt_OrderDate")

        oProduct = New DALLS_Products
        Dim m As MProduct = oProduct.getInfo(Product_ID, False)
        Dim Product_Name As String = m.s_Name

        ' On a shortage, the message shows SLIn minus SLOut. Example: imported 50, others returned
        ' 35, Qty 20 gives 50 < 55 and fails, with 15 reported as remaining.
        If SLIn < Qty + SLOut Then : SLIn -= SLOut : sMsg = "Mặt hàng : " & Product_Name & " số lượng còn lại (" & SLIn.ToString & ") không đủ số lượng để trả!" : Return False
        Else
            ' Services pass once the import quantity is sufficient, so no stock check is made for
            ' them.
            If m.b_IsService Then Return True
            Dim tb As DataTable = getTableSQL("Select b_CheckInstock from tblConfig")

            ' The stock check runs only when tblConfig has a row and its first b_CheckInstock is
            ' true. AndAlso keeps Rows(0) from being read on an empty table. getProInstock then
            ' receives the store, product, Number_ID and date, and the check fails when the value
            ' it returns is below Qty.
            If CBool(IIf(CBool(IIf(tb IsNot Nothing AndAlso tb.Rows.Count > 0, True, False)) AndAlso CBool(tb.Rows(0)("b_CheckInstock")), True, False)) Then
                Dim oA As New DALMPr_Product_Store
                Dim pStoni As Double = oA.getProInstock(Store_ID, Product_ID, Number_ID, dayMonth)
                If pStoni < Qty Then
                    sMsg = "Mặt hàng : " & Product_Name & " số lượng tồn nhỏ hơn số lượng xuất trả!"
                    Return False
                End If
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' tiencoc is reset to 0 first, so a True result always leaves it at 0. TotalOut is the
    ''' outstanding TotalNew of the given import, or the sum for the whole object when no import is
    ''' given. TotalIn is the stored non-debt amount (m_OrderTotal minus tiencoc) of this same
    ''' return, limited to the same ImportID when one is given.
    ''' </summary>
    Public Function CheckDebtReturn(ByVal Number_ID As String, ByVal s_Import_ID As String, ByVal Object_ID As String, ByVal TotalReturn As Double, ByRef tiencoc As Double) As Boolean
        tiencoc = 0
        Dim cls(2) As SqlParameter
        cls(0) = New SqlParameter("@s_Import_ID", s_Import_ID)
        cls(1) = New SqlParameter("@Number_ID", Number_ID)
        cls(2) = New SqlParameter("@Object_ID", Object_ID)
        Dim sSQL As String = ""
        If s_Import_ID <> "" Then
            sSQL = "Select TotalNew as T from V_NumberOutcomeNew where NumberID=@s_Import_ID"
        Else
            sSQL = "Select isnull(Sum(TotalNew),0) as T from V_NumberOutcomeNew where [Object_ID]=@Object_ID"
        End If
        sSQL &= " Select isnull(Sum(m_OrderTotal-tiencoc),0) as T from Ls_OrderReturns where s_ID=@Number_ID AND isnull(b_IsDebt,0)=0"
        If s_Import_ID <> "" Then
            sSQL &= " and ImportID=@s_Import_ID"
        End If
        Dim ds As DataSet = getDatasetSQL(sSQL, cls)
        If ds Is Nothing Then Return False
        Dim TotalOut As Double = ds.Tables(0).Rows(0)("T")
        Dim TotalIn As Double = ds.Tables(1).Rows(0)("T")
        ' When TotalOut plus TotalIn falls short of TotalReturn, the shortfall goes into tiencoc
        ' and the result is False. Example: outstanding 600, stored 300, TotalReturn 1,000 gives
        ' tiencoc 100.
        If TotalOut + TotalIn < TotalReturn Then : tiencoc = TotalReturn - (TotalOut + TotalIn) : Return False
        End If
        Return True

    End Function
#End Region
End Class
