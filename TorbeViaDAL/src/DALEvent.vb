' Stores business events in PR_EVents and keeps snapshot copies of the documents an event
' concerns, so a document can later be shown as it was beside how it is now. One group of methods
' maintains the event rows themselves: save, soft delete, list, type list and single read. Each
' WriteHis method copies one kind of source document into that kind's history tables under a fresh
' GUID, tagged with the caller's Event_ID; most kinds copy a header and its lines, and a few copy
' only a header. The matching getHisInfo method finds that snapshot by Event_ID and loads the live
' document and the snapshot together into one DataSet, so the write must happen before the read
' can return anything. All database work goes through execSQL, getTableSQL, getDatasetSQL and
' getQueryDate inherited from DALSQL.
Imports System.Data.SqlClient
Imports TorbeVia.Model
''' <summary>
''' Inherits all SQL execution from DALSQL and declares no fields of its own, so every method builds
''' its SQL text and parameter array afresh on each call and keeps no state between calls.
''' </summary>
Public Class DALEvent
    Inherits DALSQL
#Region "Event"
    ''' <summary>
    ''' Saves one event: an empty m.ID inserts a new row and any other ID updates the row with that
    ''' s_ID. The Boolean is whatever execSQL reports. m is modified before the statement runs: its
    ''' Note gets the machine and Windows user name appended, and on insert it receives the new ID,
    ''' so after the call the caller can read the key the row was stored under.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As TorbeVia.Model.MEvent) As Boolean
        Dim ParamArr As SqlParameter()
        Dim sSQL As String
        Dim sGuid As Guid
        ' The machine and user stamp is added on every call, so saving the same object twice
        ' stamps the note twice. Example: Note "Checked" on machine PC1 for user u becomes
        ' "Checked(PC1 - u)", while an empty note becomes just "PC1 - u" without parentheses. VB
        ' compares a Nothing string as equal to "", so a Nothing note also takes the Else branch.
        If m.Note <> "" Then
            m.Note += "(" & My.Computer.Name & " - " & Environment.UserName & ")"
        Else
            m.Note = My.Computer.Name & " - " & Environment.UserName
        End If
        sSQL = ""
        ' The same emptiness test picks insert or update; since VB treats a Nothing ID as equal to
        ' "", a freshly created model object is inserted rather than updated.
        If m.ID = "" Then
            sGuid = Guid.NewGuid
            m.ID = sGuid.ToString
            ' On insert the event date comes from the server's getdate(), and sTask is written
            ' only on this branch; the update branch leaves dt_DayMonth and sTask as they are and
            ' rewrites s_UID, i_TypeID, s_Desc and s_Note.
            sSQL = "Insert into PR_EVents(dt_DayMonth,sTask,s_ID,s_UID,i_TypeID,s_Desc,s_Note) values(getdate(),@sTask,@ID,@UID,@TypeID,@Desc,@Note)"
        Else
            ' The update matches on s_ID alone; when no row has that ID nothing is changed and no
            ' row is added.
            sSQL = "Update PR_EVents set s_UID=@UID,i_TypeID=@TypeID,s_Desc=@Desc,s_Note=@Note where s_ID=@ID"
        End If
        ' ReDim with upper bound 7 gives eight slots, one for each parameter below; both statement
        ' texts share this one array and each refers to the names it uses.
        ReDim ParamArr(7)
        ParamArr(0) = New SqlParameter("@ID", m.ID)
        ParamArr(1) = New SqlParameter("@DayMonth", m.DayMonth)
        ParamArr(2) = New SqlParameter("@Note", m.Note)
        ParamArr(3) = New SqlParameter("@Desc", m.Desc)
        ParamArr(4) = New SqlParameter("@IDSort", m.IDSort)
        ParamArr(5) = New SqlParameter("@TypeID", m.TypeID)
        ParamArr(6) = New SqlParameter("@UID", m.UID)
        ParamArr(7) = New SqlParameter("@sTask", m.sTask)
        Return Me.execSQL(sSQL, ParamArr)
    End Function
    ''' <summary>
    ''' Soft delete: the row stays in PR_EVents and is flagged with b_isDelete=1, with the deleting
    ''' user in UDel and the server time in dtDel. getList with IsAll False hides such rows. Calling
    ''' this again on the same ID just rewrites the user and time.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String, ByVal UID As String) As Boolean
        Dim sSQL As String
        Dim ParamArr(1) As SqlParameter
        sSQL = "Update PR_EVents set b_isDelete=1,UDel=@UID,dtDel=getdate() where [s_ID]=@ID"
        ParamArr(0) = New SqlParameter("@ID", ID)
        ParamArr(1) = New SqlParameter("@UID", UID)
        Return Me.execSQL(sSQL, ParamArr)
    End Function
    ''' <summary>
    ''' Returns events for display, newest first. IsAll True includes soft-deleted rows; False keeps
    ''' only rows whose b_isDelete is 0 or NULL. cseTime, fromDate and toDate are handed to
    ''' getQueryDate unchanged, and its result filters on dt_DayMonth.
    ''' </summary>
    Public Function getList(ByVal IsAll As Boolean, ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
        Dim dt As DataTable
        Dim sSQL As String = ""
        ' Xem is a computed label column: the detail text when sTask holds a non-empty value, and
        ' an empty string when sTask is NULL or ''. Because the ,* follows it, Xem comes before
        ' all of PR_Events' own columns in the result.
        sSQL = "Select Xem=case when sTask<>'' and not sTask is null then N'Xem chi tiết' else N'' end"
        sSQL &= " ,* from PR_Events"
        If IsAll = True Then
            ' where 1=1 gives this branch a complete condition just like the other branch, so the
            ' date fragment can be appended the same way whichever branch ran.
            sSQL &= " where 1=1"
        Else
            sSQL &= " where isnull(b_isDelete,0)=0"
        End If
        Dim Str As String
        Str = Me.getQueryDate(cseTime, fromDate, toDate, "dt_DayMonth")
        ' An empty fragment means no date filter; a non-empty one is appended verbatim right after
        ' the where condition.
        If Str <> "" Then
            sSQL &= Str
        End If
        ' i_IDSort, also descending, orders events that share the same dt_DayMonth.
        sSQL &= " order by dt_DayMonth desc, i_IDSort  desc"

        dt = getTableSQL(sSQL)
        Return dt
    End Function
    ''' <summary>
    ''' Returns the event types for a selection list, with an extra first row, i_ID 0, standing for
    ''' all types. The query leaves out types 3, 5, 8 and 9. getTableSQL must return a table that
    ''' has i_ID, s_Name and s_Note columns, since the extra row sets all three.
    ''' </summary>
    Public Function getListType() As DataTable
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sSQL As String = ""
        sSQL = "Select * from Ls_TypeEvents where i_ID not in (3,5,8,9) Order by i_ID asc"
        dt = Me.getTableSQL(sSQL)
        ' NewRow only builds a row with the table's schema; the row becomes part of the table
        ' through InsertAt below.
        dr = dt.NewRow
        dr.Item("i_ID") = 0
        dr.Item("s_Name") = "Tất cả"
        dr.Item("s_Note") = ""
        ' InsertAt 0 places the all-types row ahead of the query rows, which keep their ascending
        ' i_ID order after it.
        dt.Rows.InsertAt(dr, 0)
        Return dt
    End Function
    ''' <summary>
    ''' Loads one event through the stored procedure sp_getInfoEvent. A new MEvent is always
    ''' returned: when the result is Nothing or has no rows none of its fields are set, so callers
    ''' get a default object rather than Nothing and must check its fields to tell.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As TorbeVia.Model.MEvent
        Dim dt As DataTable
        Dim m As TorbeVia.Model.MEvent
        Dim ParamArr(0) As SqlParameter
        ParamArr(0) = New SqlParameter("@ID", ID)
        Dim sSQL As String = "Exec sp_getInfoEvent @ID"
        dt = getTableSQL(sSQL, ParamArr)
        m = New TorbeVia.Model.MEvent
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                ' Only the first row is read. i_ID, s_Name and s_Desc are converted without a
                ' fallback, so a DBNull in any of them makes CStr or CDate throw; the other four
                ' go through IsNull with a default of 0 or "".
                m.ID = CStr(dt.Rows(0)("i_ID"))
                m.DayMonth = CDate(dt.Rows(0)("s_Name"))
                m.Desc = CStr(dt.Rows(0)("s_Desc"))
                m.IDSort = CDbl(IsNull(dt.Rows(0)("i_IDSort"), 0))
                m.Note = CStr(IsNull(dt.Rows(0)("s_Note"), ""))
                m.TypeID = CInt(IsNull(dt.Rows(0)("i_TypeID"), 0))
                m.UID = CStr(IsNull(dt.Rows(0)("s_UID"), ""))
            End If
        End If
        Return m
    End Function
    ''' <summary>
    ''' Snapshots a sales order: copies the header from V_FullOrder with s_ID=ID and its lines from
    ''' V_FullOrderDetails into HisEvent_Orders and PR_HisEvent_OrderDetails, tagged with Event_ID.
    ''' Both INSERT ... SELECT statements are sent in one execSQL call, header statement first.
    ''' getHisInfoOrder reads the result back by Event_ID.
    ''' </summary>
    Public Function WriteHisOrder(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        ' sGuid becomes the snapshot header's s_ID through @s_ID, and every copied line points to
        ' it, so the copy stays apart from the live order, whose s_ID is kept in His_ID. A new
        ' GUID is made on each call.
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = " Insert into [HisEvent_Orders]"
        sSQL += "(Event_ID,His_ID,[s_ID], [s_Order_ID],[s_IDFromHQ], [s_Char], [dt_OrderDate], [s_EmployeeID],[s_ObjectID], "
        sSQL += "    [s_DeliverableAddresss], [s_PayabbleAddress], [s_ContactID],"
        sSQL += "    [m_Ordertotal], [s_Note], [f_VAT], [m_VAT], [f_Discount], [m_OrderTotalDiscount], [f_Per], "
        sSQL += "    [m_Per], [s_Word], [s_GroupProduct], [s_FullOrderDate], [s_SymbolInvoice], [s_Invoice], "
        sSQL += "    [m_Exchange], [s_PurchaseID], [s_Quote_ID], [b_isDiscount], [b_isDiscountProduct], "
        sSQL += "    [i_TermID], [s_Creator], [s_Editor], [dt_Create], [dt_Edit], [f_Commission],[m_Commission], "
        sSQL += "    [b_isDept], [b_isCash], [b_isCashAll], [b_isCashPart], [b_isCashPrepay], [m_Cash],[s_Col1],[b1],"
        sSQL += "    [Cash], [Transfer], [Bank_ID], [ScandCard], [CardNumber], [s_Col5], [s3], [v3],"
        sSQL += "    [ObjectName], [Address], [s1], [s2], [MST], [Company],s_Col4,v2,s_Col3)"
        ' Column pairing: @Event_ID fills Event_ID, the source s_ID fills His_ID and @s_ID fills
        ' s_ID; every later column copies position for position. Top 1 limits the header to a
        ' single row even if the view yields more than one for this s_ID.
        sSQL += " Select Top 1 @Event_ID,[s_ID],@s_ID, [s_Order_ID],[s_IDFromHQ], [s_Char], [dt_OrderDate], [s_EmployeeID],[s_ObjectID], "
        sSQL += "    [s_DeliverableAddresss], [s_PayabbleAddress], [s_ContactID],"
        sSQL += "    [m_Ordertotal], [s_Note], [f_VAT], [m_VAT], [f_Discount], [m_OrderTotalDiscount], [f_Per], "
        sSQL += "    [m_Per], [s_Word], [s_GroupProduct], [s_FullOrderDate], [s_SymbolInvoice], [s_Invoice], "
        sSQL += "    [m_Exchange], [s_PurchaseID], [s_Quote_ID], [b_isDiscount], [b_isDiscountProduct], "
        sSQL += "    [i_TermID], [s_Creator], [s_Editor], [dt_Create], [dt_Edit], [f_Commission],[m_Commission], "
        sSQL += "    [b_isDept], [b_isCash], [b_isCashAll], [b_isCashPart], [b_isCashPrepay], [m_Cash],[s_Col1],[b1],"
        sSQL += "    [Cash], [Transfer], [Bank_ID], [ScandCard], [CardNumber], [s_Col5], [s3], [v3],"
        sSQL += "    [ObjectName], [Address], [s1], [s2], [MST], [Company],s_Col4,v2,s_Col3"
        sSQL += " From V_FullOrder where s_ID=@ID"
        ' Each copied line keeps its source line ID in His_ID, gets a new NewID() as s_ID, and has
        ' s_OrderID set to the snapshot header's @s_ID instead of the live order. The line
        ' statement filters on s_OrderID=@ID on its own and does not depend on the header
        ' statement having matched a row.
        sSQL += " INSERT INTO [PR_HisEvent_OrderDetails](s_Col2,[s_Purchase_ID],His_ID,[s_ID], [s_OrderID], [s_Product_ID], [f_Quantity], "
        sSQL += "    [m_Price], [f_Discount],[m_Discount],  [f_VAT], [s_Store_ID], [s_Unit], [f_Convert], [s_Note], "
        sSQL += "    [b_isPromotion], [b_isFix],[f_Col1],[f_Col2],[f_Col3],[f_Col4],[f_Col5],f_Discount2)"
        sSQL += " Select s_Col2,[s_Purchase_ID],[s_ID],NewID(), @s_ID, [s_Product_ID], [f_Quantity], "
        sSQL += "    [m_Price], [f_Discount],[m_Discount],  [f_VAT], [s_Store_ID], [s_Unit], [f_Convert], [s_Note], "
        sSQL += "    [b_isPromotion], [b_isFix],[f_Col1],[f_Col2],[f_Col3],[f_Col4],[f_Col5],f_Discount2"
        sSQL += " From V_FullOrderDetails where s_OrderID=@ID"
        sSQL += " Order by i_ordinal"
        ' The three named parameters are shared by both statements: @s_ID is the new snapshot key,
        ' @ID the live order key and @Event_ID the owning event. The Boolean is execSQL's result.
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Returns Nothing when no order snapshot exists for Event_ID; otherwise a DataSet with four
    ''' tables in this order: live header, live lines, snapshot header, snapshot lines. The live
    ''' side is read from V_Orders and V_OrderDetail, so it shows the order as it is now, while the
    ''' snapshot side shows it as copied at the event.
    ''' </summary>
    Public Function getHisInfoOrder(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        ' Top 1 has no ORDER BY, so if one event owns several order snapshots, which one is read
        ' is not fixed by this query.
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from HisEvent_Orders where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        ' The two columns swap roles here: the snapshot row's own s_ID is the history key, and its
        ' His_ID holds the live order's s_ID, as WriteHisOrder wrote them.
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        ' The four SELECTs are concatenated into one batch; the code below indexes the results as
        ' Tables(0) to Tables(3) in statement order, so adding or reordering a SELECT shifts every
        ' index.
        sSQL = "Select top 1 v.* from V_Orders v where v.s_ID=@BasicID"
        sSQL &= " Select dt.* from V_OrderDetail dt where dt.s_OrderID=@BasicID order by dt.i_ordinal"
        sSQL &= " Select top 1 h.* from V_HisEventOrder h where h.s_ID=@HisID"
        sSQL &= " Select dt.* from V_HisEvent_OrderDetail dt where dt.s_OrderID=@HisID order by dt.i_ordinal"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        If Not ds Is Nothing Then
            ' Relations.Add with columns also creates constraints by default: a unique constraint
            ' on the header's s_ID and a foreign key on the lines, so each line must match a
            ' header row in its table pair or the call throws. "Curr" joins tables 0 and 1, "His"
            ' joins 2 and 3, letting a caller get child rows from either header.
            ds.Relations.Add("Curr", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_OrderID"))
            ds.Relations.Add("His", ds.Tables(2).Columns("s_ID"), ds.Tables(3).Columns("s_OrderID"))
        End If
        Return ds
    End Function

    ''' <summary>
    ''' Same snapshot scheme as WriteHisOrder for purchase orders, but reading the tables
    ''' LS_PurchaseOrders and PR_PurchaseOrderDetails directly instead of views; lines are selected
    ''' by i_ordinal.
    ''' </summary>
    Public Function WriteHisPurchaseOrder(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = " INSERT INTO [HisEvent_PurchaseOrders]("
        sSQL &= "Event_ID,His_ID,[s_ID], [s_Order_ID], [s_Char],[dt_OrderDate], [s_EmployeeID], [s_Object_ID], "
        sSQL &= "[s_DeliverableAddress], [s_PayableAddress], [s_ContactID], [m_Ordertotal], [s_Note], "
        sSQL &= "[f_VAT], [m_VAT], [m_OrderTotalDiscount], [m_per], [f_Per], [s_Word], [s_GroupProduct], "
        sSQL &= "[s_FullOrderDate], [s_SymbolInvoice], [s_Invoice], [m_Exchange], [b_isFinish], "
        sSQL &= "[s_Quote_ID], [b_isPartially], [b_isEnough], [b_isOver], [s_State], [d_EndDate], "
        sSQL &= "[s_DiscountDetail_ID], [i_TermID], [s_Creator], [s_Editor], [dt_Create], [dt_Edit], "
        sSQL &= "[s_StateID], [b_isTrackOrder], [s_StateFinish], [s_StateFinishID],[b_inspect],[s_IDFromHQ]"
        sSQL &= ")"
        sSQL &= " Select "
        ' Here His_ID is filled from the @ID parameter rather than from the source column; the
        ' where clause s_ID=@ID makes the two the same value.
        sSQL &= " top 1 @Event_ID,@ID,@s_ID, [s_Order_ID], [s_Char],[dt_OrderDate], [s_EmployeeID], [s_Object_ID], "
        sSQL &= "[s_DeliverableAddress], [s_PayableAddress], [s_ContactID], [m_Ordertotal], [s_Note], "
        sSQL &= "[f_VAT], [m_VAT], [m_OrderTotalDiscount], [m_per], [f_Per], [s_Word], [s_GroupProduct], "
        sSQL &= "[s_FullOrderDate], [s_SymbolInvoice], [s_Invoice], [m_Exchange], [b_isFinish], "
        sSQL &= "[s_Quote_ID], [b_isPartially], [b_isEnough], [b_isOver], [s_State], [d_EndDate], "
        sSQL &= "[s_DiscountDetail_ID], [i_TermID], [s_Creator], [s_Editor], [dt_Create], [dt_Edit], "
        sSQL &= "[s_StateID], [b_isTrackOrder], [s_StateFinish], [s_StateFinishID],[b_inspect],[s_IDFromHQ]"
        sSQL &= " From LS_PurchaseOrders where s_ID=@ID"
        ' Line pairing: the source line s_ID goes to His_ID, NewID() to s_ID and @s_ID to
        ' s_OrderID; quantities, sent quantities, prices and discounts copy unchanged.
        sSQL &= " INSERT INTO [PR_HisEventPurchaseOrderDetails]("
        sSQL &= " His_ID,[s_ID], [s_OrderID], [s_Product_ID], [f_Quantity], "
        sSQL &= " [f_QuantitySend], [m_Price], [f_Discount], [m_Discount], [f_VAT], [s_Store_ID], [s_Unit], "
        sSQL &= " [f_Convert], [s_Note], [i_nDaySend],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],f_Discount2) "
        sSQL &= " Select "
        sSQL &= " s_ID,NewID(), @s_ID, [s_Product_ID], [f_Quantity], "
        sSQL &= " [f_QuantitySend], [m_Price], [f_Discount], [m_Discount], [f_VAT], [s_Store_ID], [s_Unit], "
        sSQL &= " [f_Convert], [s_Note], [i_nDaySend],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],f_Discount2"
        sSQL &= " From [PR_PurchaseOrderDetails] where s_OrderID=@ID"
        sSQL &= " Order by i_ordinal"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Purchase-order counterpart of getHisInfoOrder with the same four-table layout and Curr/His
    ''' relations from s_ID to s_OrderID; returns Nothing when the event has no purchase-order
    ''' snapshot.
    ''' </summary>
    Public Function getHisInfoPurchaseOrder(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_PurchaseOrders] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        ' The live header and lines come from V_PurchaseOrders and V_PurchaseOrderDetail, the
        ' snapshot ones from the matching V_HisEvent views, each filtered by one of the two IDs
        ' read above.
        sSQL = "Select top 1 v.* from V_PurchaseOrders v where v.s_ID=@BasicID"
        sSQL &= " Select dt.* from V_PurchaseOrderDetail dt where dt.s_OrderID=@BasicID order by dt.i_ordinal"
        sSQL &= " Select top 1 h.* from V_HisEventPurchaseOrders h where h.s_ID=@HisID"
        sSQL &= " Select dt.* from V_HisEventPurchaseOrderDetail dt where dt.s_OrderID=@HisID order by dt.i_ordinal"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        If Not ds Is Nothing Then
            ds.Relations.Add("Curr", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_OrderID"))
            ds.Relations.Add("His", ds.Tables(2).Columns("s_ID"), ds.Tables(3).Columns("s_OrderID"))
        End If
        Return ds
    End Function
    ''' <summary>
    ''' Snapshot of an import return: the header from Ls_ImportReturns and the lines from
    ''' PR_ImportDetailReturn. Lines link through s_Import_ID rather than s_OrderID and are selected
    ''' in i_IDsort order.
    ''' </summary>
    Public Function WriteHisImportReturn(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = "Insert into [HisEvent_ImportReturns]("
        sSQL &= " Event_ID,His_ID,[s_ID], [s_Import_ID], [dt_ImportDate], [s_Object_ID], [s_Contact_ID], "
        sSQL &= " [s_EmployeeID], [f_VAT], [f_Discount], [m_ImportTotal], [s_Store_ID], [s_Note], [s_InfoProduct], [s_SymbolInvoice],"
        sSQL &= " [s_Invoice], [s_Word], [m_Cost], [m_Exchange], [OrderID],[s_UserCreate],[dt_Create],[s_UserEdit],[dt_LastUpdate],"
        sSQL &= " [m_Cash],[m_CashPay],[m_Transfer],[m_ScandCard],[s_CurrPayment],[s_CurrTransfer],[s_CardNumber],[s_CardType],[s_Bank_ID],"
        sSQL &= " [b_IsDebt],[m_VAT],[m_Discount],[m_TotalDiscount])"
        sSQL &= " Select top 1"
        sSQL &= " @Event_ID,@ID,@s_ID, [s_Import_ID], [dt_ImportDate], [s_Object_ID], [s_Contact_ID],"
        sSQL &= " [s_EmployeeID], [f_VAT], [f_Discount], [m_ImportTotal], [s_Store_ID], [s_Note], [s_InfoProduct], [s_SymbolInvoice],"
        sSQL &= " [s_Invoice], [s_Word], [m_Cost], [m_Exchange], [OrderID],[s_UserCreate],[dt_Create],[s_UserEdit],[dt_LastUpdate],"
        sSQL &= " [m_Cash],[m_CashPay],[m_Transfer],[m_ScandCard],[s_CurrPayment],[s_CurrTransfer],[s_CardNumber],[s_CardType],[s_Bank_ID],"
        sSQL &= " [b_IsDebt],[m_VAT],[m_Discount],[m_TotalDiscount]"
        sSQL &= " From Ls_ImportReturns where s_ID=@ID"
        ' Each copied line's s_Import_ID is set to @s_ID so it hangs off the snapshot header;
        ' OrderID is copied as plain data and not remapped.
        sSQL &= " Insert into [HisEvent_ImportDetailReturn]("
        sSQL &= " His_ID,[s_ID], [s_Import_ID], [s_Product_ID], [f_Quantity], [m_PriceImport], "
        sSQL &= " [m_PriceOrder], [s_Store_ID], [s_Unit], [f_Convert], [f_QuantityOrder],[m_PriceUSD], [dt_OverDate],"
        sSQL &= " [OrderID], [s_Note],[f_Discount],[m_Discount],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],f_Discount2) "
        sSQL &= " Select"
        sSQL &= " [s_ID],NewID(),@s_ID, [s_Product_ID], [f_Quantity], [m_PriceImport],"
        sSQL &= " [m_PriceOrder], [s_Store_ID], [s_Unit], [f_Convert], [f_QuantityOrder],[m_PriceUSD], [dt_OverDate],"
        sSQL &= " [OrderID], [s_Note],[f_Discount],[m_Discount],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],f_Discount2"
        sSQL &= " From PR_ImportDetailReturn where s_Import_ID=@ID"
        sSQL &= " Order by [i_IDsort]"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Unlike the order readers, both line queries are written out with joins on the raw detail
    ''' tables, so live and snapshot lines carry the same computed columns: product code and name, a
    ''' resolved unit and m_Total. Headers come from V_ImportReturns and V_HisEventImportReturns.
    ''' </summary>
    Public Function getHisInfoImportReturn(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_ImportReturns] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        sSQL = "Select top 1 v.* from V_ImportReturns v where v.s_ID=@BasicID"
        sSQL &= " Select ls.s_Product_ID as Product_IDchar, ls.s_Name as Product_Name,dt.[s_ID],dt.[s_Import_ID],dt.[s_Product_ID],  "
        ' ISNULL falls back to the line's stored s_Unit when it has no match in PR_Product_Units,
        ' so the column is never NULL just because the unit lookup failed.
        sSQL &= " dt.[f_Quantity],dt.[m_PriceImport],dt.[m_PriceOrder],dt.[s_Store_ID],ISNULL(pr.s_Unit, dt.s_Unit) AS s_Unit,  "
        sSQL &= " dt.[f_Convert],dt.[f_QuantityOrder],dt.[i_IDsort],dt.[m_PriceUSD],dt.[dt_OverDate],dt.[OrderID],dt.[s_Note],   "
        ' m_Total is quantity times import price with no discount applied: 4 units at 25 give 100
        ' even when f_Discount or m_Discount are set on the line.
        sSQL &= " dt.f_Quantity*m_PriceImport as m_Total,dt.m_PriceImport as m_PriceImport,dt.f_Discount,dt.m_Discount,  "
        sSQL &= " dt.f_QD1,dt.f_QD2,dt.f_QD3,dt.f_QD4,dt.f_QD5,dt.f_Discount2"
        sSQL &= " from Pr_ImportDetailReturn dt "
        ' Inner join: a line whose product has no row in ls_Products is left out of the result, on
        ' the live and snapshot side alike.
        sSQL &= " JOIN ls_Products ls ON  dt.s_Product_ID=ls.s_ID  "
        sSQL &= " LEFT JOIN PR_Product_Units pr ON dt.s_Unit = pr.s_ID  "
        sSQL &= " where  dt.s_Import_ID=@BasicID"
        sSQL &= " Order by dt.[i_IDsort]"

        sSQL &= " Select top 1 h.* from V_HisEventImportReturns h where h.s_ID=@HisID"
        sSQL &= " Select ls.s_Product_ID as Product_IDchar, ls.s_Name as Product_Name,dt.[s_ID],dt.[s_Import_ID],dt.[s_Product_ID],  "
        sSQL &= " dt.[f_Quantity],dt.[m_PriceImport],dt.[m_PriceOrder],dt.[s_Store_ID],ISNULL(pr.s_Unit, dt.s_Unit) AS s_Unit,  "
        sSQL &= " dt.[f_Convert],dt.[f_QuantityOrder],dt.[i_IDsort],dt.[m_PriceUSD],dt.[dt_OverDate],dt.[OrderID],dt.[s_Note],   "
        sSQL &= " dt.f_Quantity*m_PriceImport as m_Total,dt.m_PriceImport as m_PriceImport,dt.f_Discount,dt.m_Discount,  "
        sSQL &= " dt.f_QD1,dt.f_QD2,dt.f_QD3,dt.f_QD4,dt.f_QD5,dt.f_Discount2"
        sSQL &= " from [HisEvent_ImportDetailReturn] dt "
        sSQL &= " JOIN ls_Products ls ON  dt.s_Product_ID=ls.s_ID  "
        sSQL &= " LEFT JOIN PR_Product_Units pr ON dt.s_Unit = pr.s_ID  "
        sSQL &= " where  dt.s_Import_ID=@HisID"
        sSQL &= " Order by dt.[i_IDsort]"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        If Not ds Is Nothing Then
            ' The relations link header s_ID to the lines' s_Import_ID, the same column the line
            ' queries filter on.
            ds.Relations.Add("Curr", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_Import_ID"))
            ds.Relations.Add("His", ds.Tables(2).Columns("s_ID"), ds.Tables(3).Columns("s_Import_ID"))
        End If
        Return ds
    End Function

    ''' <summary>
    ''' Snapshot of a stock transfer from Ls_Trans with lines from PR_TransDetails. Here lines hang
    ''' off s_NumberID rather than an order ID, and each line's b_IsUpdate flag is copied along with
    ''' quantities and prices.
    ''' </summary>
    Public Function WriteHisTrans(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = " Insert into [HisEvent_Trans]("
        sSQL &= " Event_ID,His_ID,[s_ID], [s_NumberID], [dt_DayMonth], [s_StoreSource], "
        sSQL &= " [s_StoreDes], [m_Total], [s_Note], [s_Creator], [s_Editor], [dt_Create], [dt_Edit], "
        sSQL &= " [s_EmpSource], [s_EmpDes]) "
        sSQL &= " Select Top 1"
        sSQL &= " @Event_ID,[s_ID],@s_ID, [s_NumberID], [dt_DayMonth], [s_StoreSource], "
        sSQL &= " [s_StoreDes], [m_Total], [s_Note], [s_Creator], [s_Editor], [dt_Create], [dt_Edit], "
        sSQL &= " [s_EmpSource], [s_EmpDes]"
        sSQL &= " From Ls_Trans where s_ID=@ID"
        sSQL &= " Insert into [PR_HisEventTransDetails]("
        sSQL &= " His_ID,b_IsUpdate, [s_ID], [s_NumberID], [s_Product_ID], [s_Unit], [f_Exchange], "
        sSQL &= " [s_StoreSource], [s_StoreDes], [f_Quantity], [m_Price], [s_ImportID], [s_Note], "
        sSQL &= " [f_QuantityOrder],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5]) "
        sSQL &= " Select "
        ' The first two select columns feed His_ID and b_IsUpdate with the source line's s_ID and
        ' flag; NewID() and @s_ID then fill s_ID and s_NumberID, the link to the snapshot header.
        sSQL &= " s_ID,b_IsUpdate, NewID(), @s_ID, [s_Product_ID], [s_Unit], [f_Exchange], "
        sSQL &= " [s_StoreSource], [s_StoreDes], [f_Quantity], [m_Price], [s_ImportID], [s_Note], "
        sSQL &= " [f_QuantityOrder],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5]"
        sSQL &= " From PR_TransDetails where s_NumberID=@ID"
        sSQL &= " Order by [i_IDsort]"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Same four-table layout as getHisInfoOrder, with lines keyed by s_NumberID and sorted by
    ''' i_IDsort; the relations use s_NumberID as the child key on both halves.
    ''' </summary>
    Public Function getHisInfoTrans(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_Trans] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString

        sSQL = "Select top 1 v.* from V_Trans v where v.s_ID=@BasicID"
        sSQL &= " Select dt.* from v_trandetail dt where dt.s_NumberID=@BasicID order by dt.i_IDsort"
        sSQL &= " Select top 1 h.* from V_HisEventTrans h where h.s_ID=@HisID"
        sSQL &= " Select dt.* from V_HisEventTranDetail dt where dt.s_NumberID=@HisID order by dt.i_IDsort"

        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        If Not ds Is Nothing Then
            ds.Relations.Add("Curr", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_NumberID"))
            ds.Relations.Add("His", ds.Tables(2).Columns("s_ID"), ds.Tables(3).Columns("s_NumberID"))
        End If
        Return ds
    End Function

    ''' <summary>
    ''' Snapshot for documents in Ls_Order_Other and PR_OrderDetail_Other, linking lines through
    ''' s_OrderID and selecting them by i_Ordinal; the header also copies i_ItemID and
    ''' s_NumberDownload.
    ''' </summary>
    Public Function WriteHisOtherOrder(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = "Insert into [HisEvent_Order_Other]("
        sSQL &= " Event_ID,His_ID,[s_ID], [s_Order_ID],[s_ObjectID], [s_Char], [dt_OrderDate], "
        sSQL &= " [s_EmployeeID],[m_Ordertotal], [s_Note],[s_Word],[s_Invoice],"
        sSQL &= " [i_ItemID], [s_Creator], [s_Editor], [dt_Create], [dt_Edit],[s_NumberDownload])"
        sSQL &= " Select Top 1"
        sSQL &= " @Event_ID,[s_ID],@s_ID, [s_Order_ID],[s_ObjectID], [s_Char], [dt_OrderDate], "
        sSQL &= " [s_EmployeeID],[m_Ordertotal], [s_Note],[s_Word],[s_Invoice],"
        sSQL &= " [i_ItemID], [s_Creator], [s_Editor], [dt_Create], [dt_Edit],[s_NumberDownload]"
        sSQL &= " From Ls_Order_Other where s_ID=@ID"
        sSQL &= " INSERT INTO [PR_HisEventOrderDetail_Other]("
        sSQL &= " His_ID,[s_ID], [s_OrderID], [s_Product_ID], [f_Quantity], "
        sSQL &= " [m_Price], [s_Store_ID], [s_Unit], [f_Convert], [s_Note],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5]) "
        sSQL &= " Select "
        sSQL &= " [s_ID],NewID(), @s_ID, [s_Product_ID], [f_Quantity], "
        sSQL &= " [m_Price], [s_Store_ID], [s_Unit], [f_Convert], [s_Note],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5]"
        sSQL &= " From PR_OrderDetail_Other where s_OrderID=@ID"
        sSQL &= " Order by [i_Ordinal]"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Reader for WriteHisOtherOrder snapshots; the snapshot header comes from V_HisOrder_Other and
    ''' the snapshot lines from V_HisEventOrderDetail_Other, related on s_ID to s_OrderID.
    ''' </summary>
    Public Function getHisInfoOtherOrder(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_Order_Other] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString

        sSQL = "Select top 1 v.* from V_Order_Other v where v.s_ID=@BasicID"
        sSQL &= " Select dt.* from V_OrderDetail_Other dt where dt.s_OrderID=@BasicID order by dt.i_ordinal"
        sSQL &= " Select top 1 h.* from V_HisOrder_Other h where h.s_ID=@HisID"
        sSQL &= " Select dt.* from V_HisEventOrderDetail_Other dt where dt.s_OrderID=@HisID order by dt.i_ordinal"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        If Not ds Is Nothing Then
            ds.Relations.Add("Curr", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_OrderID"))
            ds.Relations.Add("His", ds.Tables(2).Columns("s_ID"), ds.Tables(3).Columns("s_OrderID"))
        End If
        Return ds
    End Function
    ''' <summary>
    ''' Snapshot for Ls_Import_Other and PR_ImportDetail_Other; lines link through s_Import_ID and
    ''' are selected by i_IDsort.
    ''' </summary>
    Public Function WriteHisOtherImport(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = "Insert into HisEvent_Import_Other("
        sSQL &= " Event_ID,His_ID,[s_ID], [s_Import_ID],s_Object_ID, [s_Char], [dt_ImportDate], "
        sSQL &= " [s_EmployeeID],[m_ImportTotal], [s_Note],[s_Word],[s_Invoice],"
        sSQL &= " [i_Item_ID], [s_UserCreate], [s_UserEdit], [dt_Create], [dt_LastUpdate],[s_Store_ID],s_NumberDownload)"
        sSQL &= " Select Top 1"
        sSQL &= " @Event_ID,[s_ID],@s_ID, [s_Import_ID],s_Object_ID, [s_Char], [dt_ImportDate], "
        sSQL &= " [s_EmployeeID],[m_ImportTotal], [s_Note],[s_Word],[s_Invoice],"
        sSQL &= " [i_Item_ID], [s_UserCreate], [s_UserEdit], [dt_Create], [dt_LastUpdate],[s_Store_ID],s_NumberDownload"
        sSQL &= " From Ls_Import_Other where s_ID=@ID"
        sSQL &= " INSERT INTO [PR_HisEventImportDetail_Other]("
        sSQL &= " His_ID,s_ID,[s_Import_ID], [s_Product_ID], [f_Quantity], [m_Price], [s_Store_ID], [s_Unit],"
        sSQL &= " [f_Convert], [m_PriceUSD], [dt_OverDate],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],[s_Note]) "
        sSQL &= " Select "
        ' The source line s_ID lands in His_ID and @s_ID in s_Import_ID, the column
        ' getHisInfoOtherImport later filters the snapshot lines on.
        sSQL &= "  s_ID,Newid(),@s_ID, [s_Product_ID], [f_Quantity], [m_Price], [s_Store_ID], [s_Unit],"
        sSQL &= " [f_Convert], [m_PriceUSD], [dt_OverDate],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],[s_Note]"
        sSQL &= " From PR_ImportDetail_Other where s_Import_ID=@ID"
        sSQL &= " Order by [i_IDsort]"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Four tables with relations from s_ID to s_Import_ID, lines ordered by i_IDsort; returns
    ''' Nothing when the event has no snapshot of this kind.
    ''' </summary>
    Public Function getHisInfoOtherImport(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_Import_Other] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        sSQL = "Select top 1 v.* from V_Import_Other v where v.s_ID=@BasicID"
        sSQL &= " Select dt.* from v_ImportDetail_Other dt where dt.s_Import_ID=@BasicID order by dt.i_IDsort"
        sSQL &= " Select top 1 h.* from V_HisEventImport_Other h where h.s_ID=@HisID"
        sSQL &= " Select dt.* from V_HisEventImportDetail_Other dt where dt.s_Import_ID=@HisID order by dt.i_IDsort"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        If Not ds Is Nothing Then
            ds.Relations.Add("Curr", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_Import_ID"))
            ds.Relations.Add("His", ds.Tables(2).Columns("s_ID"), ds.Tables(3).Columns("s_Import_ID"))
        End If
        Return ds
    End Function

    ''' <summary>
    ''' Header-only snapshot: a receipt is copied from Ls_Income into HisEvent_Income by a single
    ''' INSERT ... SELECT, with no line statement.
    ''' </summary>
    Public Function WriteHisIncome(ByVal ID As String, ByVal Event_ID As String) As Boolean

        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = "Insert into [HisEvent_Income]("
        sSQL &= " Event_ID,His_ID,[s_ID],[s_NumberID],[dt_DayMonth],[s_Object_ID],[i_Item_ID]"
        sSQL &= " ,[m_Total],[m_Discount],[s_PaymentReason],[i_PaymentDebt]"
        sSQL &= " ,[s_Bank_ID],[b_isCash],[s_Note],[s_Word],[s_Payer]"
        sSQL &= " ,[s_ConfirmConsignID],[s_Creator],[s_Editor],[dt_Create]"
        sSQL &= " ,[dt_Edit],[b_isCashFromOrder],[s_IDDebt],[m_PrepayNext]"
        sSQL &= " ,[s_Order_ID],[m_Diff],[s_TransCurr],[i_GroupItem_ID]"
        sSQL &= " ,[b_isSend],[dt_DateSend],[s_CardType],[s_CardNumber]"
        sSQL &= " ,[f_PerCard],[s_EmployeeID])"
        sSQL &= " Select Top 1"
        ' Same key pairing as the other writers: the live s_ID goes to His_ID and the new GUID to
        ' s_ID, tying the copy to Event_ID.
        sSQL &= " @Event_ID,s_ID,@s_ID,[s_NumberID],[dt_DayMonth],[s_Object_ID],[i_Item_ID]"
        sSQL &= " ,[m_Total],[m_Discount],[s_PaymentReason],[i_PaymentDebt]"
        sSQL &= " ,[s_Bank_ID],[b_isCash],[s_Note],[s_Word],[s_Payer]"
        sSQL &= " ,[s_ConfirmConsignID],[s_Creator],[s_Editor],[dt_Create]"
        sSQL &= " ,[dt_Edit],[b_isCashFromOrder],[s_IDDebt],[m_PrepayNext]"
        sSQL &= " ,[s_Order_ID],[m_Diff],[s_TransCurr],[i_GroupItem_ID]"
        sSQL &= " ,[b_isSend],[dt_DateSend],[s_CardType],[s_CardNumber]"
        sSQL &= " ,[f_PerCard],[s_EmployeeID]"
        sSQL &= " From Ls_Income where s_ID=@ID"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Returns two tables, the live receipt from V_Income and the snapshot from V_HisEventIncome,
    ''' and adds no relations since there are no lines. Nothing when no snapshot exists for the
    ''' event; either table can still come back empty if its row is not found.
    ''' </summary>
    Public Function getHisInfoIncome(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_Income] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        sSQL = "Select top 1 v.* from V_Income v where v.s_ID=@BasicID"
        sSQL &= " Select top 1 h.* from V_HisEventIncome h where h.s_ID=@HisID"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        Return ds
    End Function

    ''' <summary>
    ''' Header-only snapshot of a payment from Ls_Outcome, the counterpart of WriteHisIncome;
    ''' besides the shared columns it also copies i_Payment, s_Receiver, b_isCashFromImport and
    ''' s_Import_ID.
    ''' </summary>
    Public Function WriteHisOutcome(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = "Insert into [HisEvent_Outcome]("
        sSQL &= " Event_ID,His_ID,[s_ID],[s_NumberID],[dt_DayMonth],[s_Object_ID],[i_Item_ID],[m_Total]"
        sSQL &= " ,[m_Discount],[s_PaymentReason],[i_PaymentDebt],[i_Payment]"
        sSQL &= " ,[s_Bank_ID],[b_isCash],[s_Note],[s_Word],[s_Receiver]"
        sSQL &= " ,[s_Payer],[s_ConfirmConsignID],[s_Creator],[s_Editor]"
        sSQL &= " ,[dt_Create],[dt_Edit],[b_isCashFromImport],[s_IDDebt]"
        sSQL &= " ,[m_PrepayNext],[s_Import_ID],[m_Diff],[s_TransCurr]"
        sSQL &= " ,[i_GroupItem_ID],[b_isSend],[dt_DateSend],[s_CardType]"
        sSQL &= " ,[s_CardNumber],[f_PerCard],[s_EmployeeID])"
        sSQL &= " Select Top 1"
        sSQL &= " @Event_ID,s_ID,@s_ID,[s_NumberID],[dt_DayMonth],[s_Object_ID],[i_Item_ID],[m_Total]"
        sSQL &= " ,[m_Discount],[s_PaymentReason],[i_PaymentDebt],[i_Payment]"
        sSQL &= " ,[s_Bank_ID],[b_isCash],[s_Note],[s_Word],[s_Receiver]"
        sSQL &= " ,[s_Payer],[s_ConfirmConsignID],[s_Creator],[s_Editor]"
        sSQL &= " ,[dt_Create],[dt_Edit],[b_isCashFromImport],[s_IDDebt]"
        sSQL &= " ,[m_PrepayNext],[s_Import_ID],[m_Diff],[s_TransCurr]"
        sSQL &= " ,[i_GroupItem_ID],[b_isSend],[dt_DateSend],[s_CardType]"
        sSQL &= " ,[s_CardNumber],[f_PerCard],[s_EmployeeID]"
        sSQL &= " From Ls_Outcome where s_ID=@ID"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Two-table result like getHisInfoIncome: the live row from V_Outcome in table 0 and the
    ''' snapshot from V_HisEventOutcome in table 1.
    ''' </summary>
    Public Function getHisInfoOutcome(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_Outcome] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        sSQL = "Select top 1 v.* from V_Outcome v where v.s_ID=@BasicID"
        sSQL &= " Select top 1 h.* from [V_HisEventOutcome] h where h.s_ID=@HisID"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        Return ds
    End Function

    ''' <summary>
    ''' Header-only snapshot of a transfer row from Ls_TransCurr, with its source and destination
    ''' bank and employee references, into HisEvent_TransCurr.
    ''' </summary>
    Public Function WriteHisTransCurr(ByVal ID As String, ByVal Event_ID As String) As Boolean

        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = "Insert into [HisEvent_TransCurr]("
        sSQL &= " Event_ID,His_ID,[s_ID], [s_NumberID], [dt_DayMonth], [i_Type], [s_BankSource], [s_BankDes], "
        sSQL &= " [s_EmpSource], [s_EmpDes], [m_Total], [f_Exchange], [s_Note], [s_Creator], [s_Editor], [dt_Create], [dt_Edit]) "
        sSQL &= " Select Top 1"
        sSQL &= " @Event_ID,s_ID,@s_ID, [s_NumberID], [dt_DayMonth], [i_Type], [s_BankSource], [s_BankDes], "
        sSQL &= " [s_EmpSource], [s_EmpDes], [m_Total], [f_Exchange], [s_Note], [s_Creator], [s_Editor], [dt_Create], [dt_Edit]"
        sSQL &= " From Ls_TransCurr where s_ID=@ID"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Instead of views, both SELECTs join the raw row to ls_banks twice and ls_Employees twice,
    ''' adding bank numbers, bank names and employee names for source and destination ahead of the
    ''' row's own columns. Both tables have the same shape, so a caller can compare them column by
    ''' column.
    ''' </summary>
    Public Function getHisInfoTransCurr(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_TransCurr] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        sSQL = "Select Top 1 b1.s_Bank_ID as NumberBankSource,b1.s_Name as BankSource,"
        sSQL &= " b2.s_Bank_ID as NumberBankDes,b2.s_Name as BankDes,"
        sSQL &= " e1.s_Name as EmpNameSource,e2.s_Name as EmpNameDes "
        sSQL &= " , t.*"
        sSQL &= " from Ls_TransCurr t "
        ' Left joins keep the transfer row when a bank or employee reference is empty or
        ' unmatched; the added name columns are then NULL.
        sSQL &= " left  join ls_banks b1 on t.s_BankSource=b1.s_ID "
        sSQL &= " left  join ls_banks b2 on t.s_BankDes=b2.s_ID "
        sSQL &= " left  join ls_Employees e1 on t.s_EmpSource=e1.s_ID "
        sSQL &= " left  join ls_Employees e2 on t.s_EmpDes=e2.s_ID "
        sSQL &= " where t.s_ID=@BasicID"

        sSQL &= " Select Top 1 b1.s_Bank_ID as NumberBankSource,b1.s_Name as BankSource,"
        sSQL &= " b2.s_Bank_ID as NumberBankDes,b2.s_Name as BankDes,"
        sSQL &= " e1.s_Name as EmpNameSource,e2.s_Name as EmpNameDes "
        sSQL &= " , t.*"
        sSQL &= " from [HisEvent_TransCurr] t "
        sSQL &= " left  join ls_banks b1 on t.s_BankSource=b1.s_ID "
        sSQL &= " left  join ls_banks b2 on t.s_BankDes=b2.s_ID "
        sSQL &= " left  join ls_Employees e1 on t.s_EmpSource=e1.s_ID "
        sSQL &= " left  join ls_Employees e2 on t.s_EmpDes=e2.s_ID "
        sSQL &= " where t.s_ID=@HisID"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        Return ds
    End Function

    ''' <summary>
    ''' Snapshot of a goods import: the header from Ls_Imports and the lines from PR_ImportDetail,
    ''' linked through s_Import_ID, including each line's SerialNO, b_isPromotion and s_Purchase_ID.
    ''' </summary>
    Public Function WriteHisImport(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = "Insert into HisEvent_Imports("
        sSQL &= " Event_ID,His_ID, [s_ID], [s_Import_ID],[dt_ImportDate], [s_Object_ID],[s_EmployeeID],"
        sSQL &= " [f_VAT],[f_Discount],[m_Discount],[m_ImportTotal],[b_is_Cash],[s_Store_ID],[s_Note],[s_InfoProduct], "
        sSQL &= " [s_SymbolInvoice],[s_Invoice], [s_Word],[m_Cost],[m_Exchange],[s_Name], "
        sSQL &= " [s_Purchase_ID], [dt_Create], [dt_LastUpdate], [s_UserCreate], [s_UserEdit],[PaymentTermID_s],"
        sSQL &= " [b_isDept],[b_isCash], [b_isCashAll], [b_isCashPart], [b_isCashPrepay], [m_Cash] ,[f_Per],[m_Per],[s_Char],[m_IncDebt],[m_OutDebt],[m_VAT],[m_TotalDiscount],[s_IDFromHQ]) "
        sSQL &= " Select Top 1"
        sSQL &= " @Event_ID,s_ID, @s_ID, [s_Import_ID],[dt_ImportDate], [s_Object_ID],[s_EmployeeID],"
        sSQL &= " [f_VAT],[f_Discount],[m_Discount],[m_ImportTotal],[b_is_Cash],[s_Store_ID],[s_Note],[s_InfoProduct], "
        sSQL &= " [s_SymbolInvoice],[s_Invoice], [s_Word],[m_Cost],[m_Exchange],[s_Name], "
        sSQL &= " [s_Purchase_ID], [dt_Create], [dt_LastUpdate], [s_UserCreate], [s_UserEdit],[PaymentTermID_s],"
        sSQL &= " [b_isDept],[b_isCash], [b_isCashAll], [b_isCashPart], [b_isCashPrepay], [m_Cash] ,[f_Per],[m_Per],[s_Char],[m_IncDebt],[m_OutDebt],[m_VAT],[m_TotalDiscount],[s_IDFromHQ]"
        sSQL &= " From Ls_Imports where s_ID=@ID"
        sSQL &= " INSERT INTO [PR_HisEventImportDetail]("
        sSQL &= "  His_ID,s_ID,b_isPromotion,SerialNO,[s_Purchase_ID],[s_Note],[f_Discount],[m_Discount],[s_Import_ID], [s_Product_ID], [f_Quantity], [m_Price], [s_Store_ID], [s_Unit],"
        sSQL &= " [f_Convert], [f_QuantityOrder], [m_PriceUSD], [dt_OverDate],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],f_Discount2)"
        sSQL &= " Select "
        ' Column order differs from the other writers: His_ID and s_ID come first, then several
        ' line attributes, and @s_ID sits in the s_Import_ID slot ninth in the list, so edits must
        ' keep both lists aligned position by position.
        sSQL &= "  s_ID,NewID(),b_isPromotion,SerialNO,[s_Purchase_ID],[s_Note],[f_Discount],[m_Discount],@s_ID, [s_Product_ID], [f_Quantity], [m_Price], [s_Store_ID], [s_Unit],"
        sSQL &= " [f_Convert], [f_QuantityOrder], [m_PriceUSD], [dt_OverDate],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],f_Discount2"
        sSQL &= " From PR_ImportDetail where s_Import_ID=@ID"
        sSQL &= " Order by [i_IDSort]"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Four-table result built with joins on the raw detail tables, so live and snapshot lines
    ''' share the computed columns; the relations use s_Import_ID.
    ''' </summary>
    Public Function getHisInfoImport(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_Imports] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        sSQL = "Select top 1 v.* from V_Imports v where v.s_ID=@BasicID"
        sSQL &= " Select ls.s_Product_ID as Product_IDchar, ls.s_Name as Product_Name,dt.s_ID, dt.s_Import_ID, dt.s_Product_ID, dt.f_Quantity, dt.m_Price, dt.s_Store_ID,           "
        sSQL &= " ISNULL(u.s_Unit, dt.s_Unit) AS s_Unit,dt.f_Convert, dt.f_QuantityOrder, dt.i_IDsort, dt.m_PriceUSD, dt.dt_OverDate, dt.f_Discount,           "
        ' m_Total treats m_Discount as an amount per unit and f_Discount as a percent of the unit
        ' price: 3 units at 100 with m_Discount 10 and f_Discount 5 give 3 × (90 − 5) = 255.
        ' m_OriPrice repeats m_Price unchanged.
        sSQL &= " dt.m_Discount, dt.s_Note, dt.f_Quantity * ((dt.m_Price - dt.m_Discount) - dt.m_Price * dt.f_Discount / 100) AS m_Total, dt.m_Price AS m_OriPrice"
        sSQL &= " , dt.s_Purchase_ID ,dt.f_QD1,dt.f_QD2,dt.f_QD3,dt.f_QD4,dt.f_QD5,dt.SerialNO,dt.b_isPromotion,dt.f_Discount2"
        sSQL &= " FROM dbo.PR_ImportDetail dt "
        ' Left joins keep lines with no matching product or unit; Product_IDchar and Product_Name
        ' are then NULL and s_Unit falls back to the stored value.
        sSQL &= " left JOIN dbo.LS_Products ls ON dt.s_Product_ID = ls.s_ID"
        sSQL &= " LEFT JOIN dbo.PR_Product_Units u ON dt.s_Unit = u.s_ID"
        sSQL &= " where dt.s_Import_ID=@BasicID"
        sSQL &= " order by dt.i_IDsort asc"


        sSQL &= " Select top 1 h.* from V_HisEventImports h where h.s_ID=@HisID"
        sSQL &= " Select ls.s_Product_ID as Product_IDchar, ls.s_Name as Product_Name,dt.s_ID, dt.s_Import_ID, dt.s_Product_ID, dt.f_Quantity, dt.m_Price, dt.s_Store_ID,           "
        sSQL &= " ISNULL(u.s_Unit, dt.s_Unit) AS s_Unit,dt.f_Convert, dt.f_QuantityOrder, dt.i_IDsort, dt.m_PriceUSD, dt.dt_OverDate, dt.f_Discount,           "
        sSQL &= " dt.m_Discount, dt.s_Note, dt.f_Quantity * ((dt.m_Price - dt.m_Discount) - dt.m_Price * dt.f_Discount / 100) AS m_Total, dt.m_Price AS m_OriPrice"
        sSQL &= " , dt.s_Purchase_ID ,dt.f_QD1,dt.f_QD2,dt.f_QD3,dt.f_QD4,dt.f_QD5,dt.SerialNO,dt.b_isPromotion,dt.f_Discount2"
        sSQL &= " FROM dbo.PR_HisEventImportDetail dt "
        sSQL &= " left JOIN dbo.LS_Products ls ON dt.s_Product_ID = ls.s_ID"
        sSQL &= " LEFT JOIN dbo.PR_Product_Units u ON dt.s_Unit = u.s_ID"
        sSQL &= " where dt.s_Import_ID=@HisID"
        sSQL &= " order by dt.i_IDsort asc"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        If Not ds Is Nothing Then
            ds.Relations.Add("Curr", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_Import_ID"))
            ds.Relations.Add("His", ds.Tables(2).Columns("s_ID"), ds.Tables(3).Columns("s_Import_ID"))
        End If
        Return ds
    End Function

    ''' <summary>
    ''' Snapshot of LS_PurchaseImports with lines from PR_PurchaseImportDetails, linked through
    ''' s_OrderID; the header also carries m_Total1, f_Expense and m_Expense, and lines carry f_Tax
    ''' and f_QuantityReceive.
    ''' </summary>
    Public Function WriteHisPurchaseImport(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = "Insert into HisEvent_PurchaseImports("
        sSQL &= " Event_ID,His_ID,[s_ID], [s_Order_ID], [s_Char], [dt_CreateDate], [dt_OrderDate], [s_EmployeeID]"
        sSQL &= " , [s_Object_ID], [s_ContactID], m_Total1, f_Expense, m_Expense, [f_VAT], [m_VAT], [f_Discount]"
        sSQL &= " , [m_Discount], [f_Commission], [m_Commission], [m_Ordertotal], [s_Note], [s_Status], [s_Word]"
        sSQL &= " , [b_isFinish], [PaymentTermID], [s_Creator], [s_Editor], [dt_Create], [dt_Edit], [s_StateID]"
        sSQL &= " , [s_StateFinishID], [b_inspect],[s_IDFromHQ]) "
        sSQL &= " Select Top 1"
        sSQL &= " @Event_ID,s_ID,@s_ID, [s_Order_ID], [s_Char], [dt_CreateDate], [dt_OrderDate], [s_EmployeeID]"
        sSQL &= " , [s_Object_ID], [s_ContactID], m_Total1, f_Expense, m_Expense, [f_VAT], [m_VAT], [f_Discount]"
        sSQL &= " , [m_Discount], [f_Commission], [m_Commission], [m_Ordertotal], [s_Note], [s_Status], [s_Word]"
        sSQL &= " , [b_isFinish], [PaymentTermID], [s_Creator], [s_Editor], [dt_Create], [dt_Edit], [s_StateID]"
        sSQL &= " , [s_StateFinishID], [b_inspect],[s_IDFromHQ]"
        sSQL &= " From LS_PurchaseImports where s_ID=@ID"
        sSQL &= " INSERT INTO [PR_HisEventPurchaseImportDetails]("
        sSQL &= " His_ID,[s_ID], [s_OrderID], [s_Product_ID], [s_Unit], [f_Convert], [f_Quantity],"
        sSQL &= " [f_QuantityReceive], [m_Price], [f_Discount], [m_Discount], [s_Store_ID], [s_Note]"
        sSQL &= " , f_Tax,f_QD1,f_QD2,f_QD3,f_QD4,f_QD5) "
        sSQL &= " Select "
        sSQL &= " s_ID,NewID(), @s_ID, [s_Product_ID], [s_Unit], [f_Convert], [f_Quantity],"
        sSQL &= " [f_QuantityReceive], [m_Price], [f_Discount], [m_Discount], [s_Store_ID], [s_Note]"
        sSQL &= " , f_Tax,f_QD1,f_QD2,f_QD3,f_QD4,f_QD5"
        sSQL &= " From PR_PurchaseImportDetails where s_OrderID=@ID"
        sSQL &= " Order by [i_IDSort]"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Reads the snapshot back with joins on the raw tables on both sides, adding supplier code and
    ''' name, contact, employee and payment-term names to each header and unit, product and computed
    ''' totals to each line.
    ''' </summary>
    Public Function getHisInfoPurchaseImport(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_PurchaseImports] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        ' f_VAT1 turns a stored -1 into 0 and passes any other f_VAT through, so -1 becomes 0 and
        ' 10 stays 10.
        sSQL = "SELECT TOP 1 p.*,case when p.f_VAT=-1 then 0 else p.f_VAT end as f_VAT1,O.s_Object_ID as MANCC"
        sSQL &= " ,TenNCC=O.s_Name, TenLienHeNCC=c.s_Name, TenNV=E.s_Name, ThanhToan=pay.s_Name  "
        sSQL &= " FROM LS_PurchaseImports p "
        ' Objects, employees and payment terms are inner-joined, so a header whose supplier,
        ' employee or payment term has no matching row gives an empty header table; only the
        ' contact is optional.
        sSQL &= " JOIN Ls_Objects O ON p.s_Object_ID=o.s_ID  "
        sSQL &= " LEFT JOIN LS_Contacts c ON p.s_ContactID=c.s_ID "
        sSQL &= " JOIN LS_Employees e ON p.s_EmployeeID=e.s_ID"
        sSQL &= " JOIN LS_PaymentTerm pay ON p.PaymentTermID=pay.s_ID"
        sSQL &= " where p.s_ID=@BasicID"
        sSQL &= " SELECT p.s_ID, p.s_OrderID, p.s_Product_ID, p.f_Convert, p.f_Quantity, p.f_QuantityReceive, p.m_Price, p.f_Discount,  "
        sSQL &= " p.m_Discount, p.i_IDSort, p.s_Note, p.f_Tax , s_Unit=IsNull(proUnit.s_Unit,lsPro.s_Unit),   "
        ' Here m_Discount is an amount for the whole line, not per unit: 2 units at 100 with
        ' m_Discount 10 and f_Discount 5 give 200 − 10 − 10 = 180. OriginalPrice divides by
        ' f_Convert, e.g. 120 / 12 = 10; an f_Convert of 0 makes SQL Server raise a divide-by-zero
        ' error under default settings.
        sSQL &= " ProTotal=(p.f_Quantity * p.m_Price) - p.m_Discount - ((p.f_Quantity * p.m_Price) * p.f_Discount / 100),  "
        sSQL &= " ProductName=pro.s_Name, ProductID=pro.s_Product_ID, OriginalPrice=p.m_Price/p.f_Convert,p.s_Store_ID,p.f_QD1,p.f_QD2,p.f_QD3,  "
        sSQL &= " p.f_QD4,p.f_QD5  "
        sSQL &= " FROM PR_PurchaseImportDetails p JOIN Ls_Products pro ON p.s_Product_ID=pro.s_ID  "
        sSQL &= " LEFT JOIN Pr_Product_Units proUnit ON p.s_Unit=proUnit.s_ID  "
        ' Ls_Products is joined a second time as lsPro only to supply the fallback unit when the
        ' line's unit has no match in Pr_Product_Units.
        sSQL &= " LEFT JOIN Ls_Products lsPro ON p.s_Product_ID=lsPro.s_ID  "
        sSQL &= " WHERE p.s_OrderID=@BasicID"
        sSQL &= " Order by p.i_IDSort"

        sSQL &= " SELECT TOP 1 p.*,case when p.f_VAT=-1 then 0 else p.f_VAT end as f_VAT1,O.s_Object_ID as MANCC"
        sSQL &= " ,TenNCC=O.s_Name, TenLienHeNCC=c.s_Name, TenNV=E.s_Name, ThanhToan=pay.s_Name  "
        sSQL &= " FROM HisEvent_PurchaseImports p "
        sSQL &= " JOIN Ls_Objects O ON p.s_Object_ID=o.s_ID  "
        sSQL &= " LEFT JOIN LS_Contacts c ON p.s_ContactID=c.s_ID "
        sSQL &= " JOIN LS_Employees e ON p.s_EmployeeID=e.s_ID"
        sSQL &= " JOIN LS_PaymentTerm pay ON p.PaymentTermID=pay.s_ID"
        sSQL &= " where p.s_ID=@HisID"
        sSQL &= " SELECT p.s_ID, p.s_OrderID, p.s_Product_ID, p.f_Convert, p.f_Quantity, p.f_QuantityReceive, p.m_Price, p.f_Discount,  "
        sSQL &= " p.m_Discount, p.i_IDSort, p.s_Note, p.f_Tax , s_Unit=IsNull(proUnit.s_Unit,lsPro.s_Unit),   "
        sSQL &= " ProTotal=(p.f_Quantity * p.m_Price) - p.m_Discount - ((p.f_Quantity * p.m_Price) * p.f_Discount / 100),  "
        sSQL &= " ProductName=pro.s_Name, ProductID=pro.s_Product_ID, OriginalPrice=p.m_Price/p.f_Convert,p.s_Store_ID,p.f_QD1,p.f_QD2,p.f_QD3,  "
        sSQL &= " p.f_QD4,p.f_QD5  "
        sSQL &= " FROM PR_HisEventPurchaseImportDetails p JOIN Ls_Products pro ON p.s_Product_ID=pro.s_ID  "
        sSQL &= " LEFT JOIN Pr_Product_Units proUnit ON p.s_Unit=proUnit.s_ID  "
        sSQL &= " LEFT JOIN Ls_Products lsPro ON p.s_Product_ID=lsPro.s_ID  "
        sSQL &= " WHERE p.s_OrderID=@HisID"
        sSQL &= " Order by p.i_IDSort"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        If Not ds Is Nothing Then
            ds.Relations.Add("Curr", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_OrderID"))
            ds.Relations.Add("His", ds.Tables(2).Columns("s_ID"), ds.Tables(3).Columns("s_OrderID"))
        End If
        Return ds
    End Function

    ''' <summary>
    ''' Snapshot of a sales return from LS_OrderReturns with lines from PR_OrderDetailReturns; the
    ''' line link column is s_Order_ID with an underscore, unlike s_OrderID in WriteHisOrder.
    ''' </summary>
    Public Function WriteHisOrderReturn(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = "Insert into HisEvent_OrderReturns("
        sSQL &= " Event_ID,His_ID,[s_ID], [s_Order_ID], [s_Store_ID], [dt_OrderDate], [s_EmployeeID],"
        sSQL &= " [s_Object_ID], [m_Ordertotal], [s_Note], [i_VAT], [f_Discount],[f_Per],"
        sSQL &= " [s_Word], [s_GroupProduct], [s_FullOrderDate], [s_SymbolInvoice], [s_Invoice], [m_Exchange],[ImportID],"
        sSQL &= " [s_UserCreate],[dt_Create],[s_UserEdit],[dt_LastUpdate],[s_IDFromHQ],[m_VAT],[m_Discount],[m_TotalDiscount])"
        sSQL &= " Select Top 1"
        sSQL &= " @Event_ID,s_ID,@s_ID, [s_Order_ID], [s_Store_ID], [dt_OrderDate], [s_EmployeeID],"
        sSQL &= " [s_Object_ID], [m_Ordertotal], [s_Note], [i_VAT], [f_Discount],[f_Per],"
        sSQL &= " [s_Word], [s_GroupProduct], [s_FullOrderDate], [s_SymbolInvoice], [s_Invoice], [m_Exchange],[ImportID],"
        sSQL &= " [s_UserCreate],[dt_Create],[s_UserEdit],[dt_LastUpdate],[s_IDFromHQ],[m_VAT],[m_Discount],[m_TotalDiscount]"
        sSQL &= " From LS_OrderReturns where s_ID=@ID"
        sSQL &= " INSERT INTO [PR_HisEventOrderDetailReturns]("
        sSQL &= " His_ID,[s_ID], [s_Order_ID], [s_Product_ID],[f_Quantity], [m_Price],[f_Discount],[f_Discount2],"
        sSQL &= " [s_Store_ID], [s_Unit],[f_Convert], [b_isPromotion], [b_isFix], [ImportID],[s_Note],[m_Discount],"
        sSQL &= " [f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5])"
        sSQL &= " Select "
        sSQL &= " s_ID,NewID(), @s_ID, [s_Product_ID],[f_Quantity], [m_Price],[f_Discount],[f_Discount2],"
        sSQL &= " [s_Store_ID], [s_Unit],[f_Convert], [b_isPromotion], [b_isFix], [ImportID],[s_Note],[m_Discount],"
        sSQL &= " [f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5]"
        sSQL &= " From [PR_OrderDetailReturns] where s_Order_ID=@ID"
        sSQL &= " Order by [i_IDSort]"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Four tables with relations from s_ID to s_Order_ID; the snapshot line query also returns
    ''' His_ID, so table 3 has one more column than table 1.
    ''' </summary>
    Public Function getHisInfoOrderReturn(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_OrderReturns] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        sSQL = "Select top 1 v.* from V_OrderReturns v where v.s_ID=@BasicID"
        sSQL &= " Select ls.s_Product_ID as Product_IDchar, ls.s_Name as Product_Name,dt.[s_ID],dt.[s_Order_ID],"
        sSQL &= " dt.[s_Product_ID],dt.[f_Quantity],dt.[m_Price],dt.[f_Discount],dt.[m_Discount],dt.[s_Store_ID],"
        sSQL &= " ISNULL(pr.s_Unit, dt.s_Unit) AS s_Unit,dt.[f_Convert],dt.[b_isPromotion],dt.[b_isFix],dt.[i_IDSort],"
        ' m_Total applies only the percentage discount: 2 units at 50 with f_Discount 10 give 2 ×
        ' (50 − 5) = 90; m_Discount is returned as its own column but is not subtracted here.
        sSQL &= " dt.[ImportID],dt.[s_Note],dt.f_Quantity*(dt.m_Price-m_Price*dt.f_Discount/100) as m_Total ,"
        sSQL &= " dt.m_Price as m_OriPrice,dt.f_QD1,dt.f_QD2,dt.f_QD3,dt.f_QD4,dt.f_QD5"
        sSQL &= " from Pr_OrderDetailReturns dt"
        sSQL &= " Left Join ls_Products ls ON dt.s_Product_ID=ls.s_ID   "
        sSQL &= " LEFT JOIN PR_Product_Units pr ON dt.s_Unit = pr.s_ID  "
        sSQL &= " where  dt.s_Order_ID=@BasicID"
        sSQL &= " Order by dt.[i_IDSort]"

        sSQL &= " Select top 1 h.* from V_HisEventOrderReturns h where h.s_ID=@HisID"
        sSQL &= " Select ls.s_Product_ID as Product_IDchar, ls.s_Name as Product_Name,dt.[s_ID],dt.[s_Order_ID],"
        sSQL &= " dt.[s_Product_ID],dt.[f_Quantity],dt.[m_Price],dt.[f_Discount],dt.[m_Discount],dt.[s_Store_ID],"
        sSQL &= " ISNULL(pr.s_Unit, dt.s_Unit) AS s_Unit,dt.[f_Convert],dt.[b_isPromotion],dt.[b_isFix],dt.[i_IDSort],"
        sSQL &= " dt.[ImportID],dt.[s_Note],dt.f_Quantity*(dt.m_Price-m_Price*dt.f_Discount/100) as m_Total ,"
        sSQL &= " dt.m_Price as m_OriPrice,dt.f_QD1,dt.f_QD2,dt.f_QD3,dt.f_QD4,dt.f_QD5,dt.His_ID"
        sSQL &= " from PR_HisEventOrderDetailReturns dt"
        sSQL &= " Left Join ls_Products ls ON dt.s_Product_ID=ls.s_ID   "
        sSQL &= " LEFT JOIN PR_Product_Units pr ON dt.s_Unit = pr.s_ID  "
        sSQL &= " where  dt.s_Order_ID=@HisID"
        sSQL &= " Order by dt.[i_IDSort]"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        If Not ds Is Nothing Then
            ds.Relations.Add("Curr", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_Order_ID"))
            ds.Relations.Add("His", ds.Tables(2).Columns("s_ID"), ds.Tables(3).Columns("s_Order_ID"))
        End If
        Return ds
    End Function

    ''' <summary>
    ''' Snapshot of a quotation from Ls_Quote with lines from PR_Quote, both linked through
    ''' s_Order_ID; lines are selected by i_IDSort.
    ''' </summary>
    Public Function WriteHisQuote(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Dim sSQL As String = ""
        Dim sGuid As String = Guid.NewGuid.ToString
        sSQL = "Insert into [HisEvent_Quote](Event_ID,His_ID,[s_ID]"
        sSQL &= " ,i_Status, [s_Order_ID], [dt_CreateDate], [dt_ValidDate], [b_Valid], [s_Object_ID], [s_Employee_ID]"
        sSQL &= " , [s_Currency], [s_Word], f_VAT, [m_VAT], [m_Total1], [m_Discount], f_Deduction, m_Deduction"
        sSQL &= " , [m_Total2], [s_Note], [s_Status],i_TermID,s_Creator,s_Editor,dt_Create,dt_Edit,[s_IDFromHQ],s_ContactID)"
        ' @Event_ID, the live s_ID and @s_ID fill Event_ID, His_ID and s_ID, the first three names
        ' of the insert list above.
        sSQL &= " Select TOP 1 @Event_ID,s_ID,@s_ID"
        sSQL &= " ,i_Status, [s_Order_ID], [dt_CreateDate], [dt_ValidDate], [b_Valid], [s_Object_ID], [s_Employee_ID]"
        sSQL &= " , [s_Currency], [s_Word], f_VAT, [m_VAT], [m_Total1], [m_Discount], f_Deduction, m_Deduction"
        sSQL &= " , [m_Total2], [s_Note], [s_Status],i_TermID,s_Creator,s_Editor,dt_Create,dt_Edit,[s_IDFromHQ],s_ContactID"
        sSQL &= " From Ls_Quote where s_ID=@ID"
        sSQL &= " Insert into [PR_HisEventQuote](His_ID,[s_ID], s_Order_ID, [s_Product_ID], [s_Unit], [f_Exchange], [f_Quantity], "
        sSQL &= " [m_Price], [f_Discount], m_Discount, s_Note, f_VAT,f_QD1,f_QD2,f_QD3,f_QD4,f_QD5,f_Discount2) "
        sSQL &= " Select s_ID,NewID(), @s_ID, [s_Product_ID], [s_Unit], [f_Exchange], [f_Quantity], "
        sSQL &= " [m_Price], [f_Discount], m_Discount, s_Note, f_VAT,f_QD1,f_QD2,f_QD3,f_QD4,f_QD5,f_Discount2"
        sSQL &= " From PR_Quote where s_Order_ID=@ID"
        sSQL &= " Order by i_IDSort"
        Return execSQL(sSQL, New SqlParameter() {New SqlParameter("@s_ID", sGuid), New SqlParameter("@ID", ID), New SqlParameter("@Event_ID", Event_ID)})
    End Function
    ''' <summary>
    ''' Builds the same four-table DataSet as the other readers, adding a status text and
    ''' customer-group code and name to each header, and product details and computed totals to each
    ''' line.
    ''' </summary>
    Public Function getHisInfoQuote(ByVal Event_ID As String) As DataSet
        Dim sBasicID As String
        Dim sHisID As String
        Dim sSQL As String = ""
        Dim dtcheck As DataTable
        dtcheck = getTableSQL("Select top 1 s_ID,His_ID from [HisEvent_Quote] where Event_ID=@Event_ID", New SqlParameter() {New SqlParameter("@Event_ID", Event_ID)})
        If dtcheck Is Nothing OrElse dtcheck.Rows.Count = 0 Then
            Return Nothing
        End If
        sHisID = dtcheck.Rows(0).Item("s_ID").ToString
        sBasicID = dtcheck.Rows(0).Item("His_ID").ToString
        sSQL = "Select"
        ' The CASE tests b_Valid=0 first, so an invalid quote gets that label whatever its
        ' i_Status; otherwise i_Status 0, 1 or 2 picks one of three labels, and any other value
        ' leaves s_trangthai NULL because there is no ELSE.
        sSQL &= " s_trangthai=case "
        sSQL &= " when v.b_Valid=0 then N'Hết hiệu lực' "
        sSQL &= " when v.i_Status=0 then N'Đang báo giá'"
        sSQL &= " when v.i_Status=1 then N'Thành công'"
        sSQL &= " when v.i_Status=2 then N'Thất bại'"
        sSQL &= " End"
        sSQL &= " , v.*"
        sSQL &= " ,og.s_Name as TenNhomKH,og.s_ObjectGroup_ID as MaNhomKH"
        sSQL &= " from V_Quote v"
        ' Left join: a quote whose s_ObjectGroup_ID is empty or unmatched still returns, with
        ' TenNhomKH and MaNhomKH NULL.
        sSQL &= " LEFT JOIN Ls_ObjectGroups og ON v.s_ObjectGroup_ID=og.s_ID"
        sSQL &= "  Where v.s_ID=@BasicID"
        sSQL &= " SELECT q.s_ID, q.s_Order_ID, q.s_Product_ID, s_Unit=ISNULL(pro.s_Unit,lspro.s_Unit), q.f_Exchange,"
        sSQL &= " q.f_Quantity, q.m_Price, q.f_Discount, q.m_Discount, q.i_IDSort, q.s_Note, q.f_VAT ,"
        ' Same line-amount formula as purchase imports, with f_Exchange as the divisor for
        ' OriginalPrice: 5 units at 40 with m_Discount 20 and f_Discount 10 give 200 − 20 − 20 =
        ' 160.
        sSQL &= " ProTotal=(q.f_Quantity * q.m_Price) - q.m_Discount - ((q.f_Quantity * q.m_Price) * q.f_Discount /100) ,"
        sSQL &= " ProductName=p.s_Name,ProductID=p.s_Product_ID ,OriginalPrice=q.m_Price/q.f_Exchange,"
        sSQL &= " q.f_QD1,q.f_QD2,q.f_QD3,q.f_QD4,q.f_QD5,q.f_Discount2"
        sSQL &= " FROM PR_Quote q "
        ' The inner join on Ls_Products drops lines whose product is missing; the second join as
        ' lspro only feeds the unit fallback.
        sSQL &= " JOIN Ls_Products p ON q.s_Product_ID=p.s_ID"
        sSQL &= " LEFT JOIN Pr_Product_Units pro ON q.s_Unit=pro.s_ID"
        sSQL &= " LEFT JOIN Ls_Products lspro ON q.s_Product_ID=lspro.s_ID"
        sSQL &= " WHERE q.s_Order_ID=@BasicID"
        sSQL &= " Order by q.i_IDSort"

        sSQL &= " Select"
        sSQL &= " s_trangthai=case "
        sSQL &= " when v.b_Valid=0 then N'Hết hiệu lực' "
        sSQL &= " when v.i_Status=0 then N'Đang báo giá'"
        sSQL &= " when v.i_Status=1 then N'Thành công'"
        sSQL &= " when v.i_Status=2 then N'Thất bại'"
        sSQL &= " End"
        sSQL &= " , v.*"
        sSQL &= " ,og.s_Name as TenNhomKH,og.s_ObjectGroup_ID as MaNhomKH"
        sSQL &= " from V_HisEventQuote v"
        sSQL &= " LEFT JOIN Ls_ObjectGroups og ON v.s_ObjectGroup_ID=og.s_ID"
        sSQL &= " Where v.s_ID=@HisID"
        sSQL &= " SELECT q.s_ID, q.s_Order_ID, q.s_Product_ID, s_Unit=ISNULL(pro.s_Unit,lspro.s_Unit), q.f_Exchange,"
        sSQL &= " q.f_Quantity, q.m_Price, q.f_Discount, q.m_Discount, q.i_IDSort, q.s_Note, q.f_VAT ,"
        sSQL &= " ProTotal=(q.f_Quantity * q.m_Price) - q.m_Discount - ((q.f_Quantity * q.m_Price) * q.f_Discount /100) ,"
        sSQL &= " ProductName=p.s_Name,ProductID=p.s_Product_ID ,OriginalPrice=q.m_Price/q.f_Exchange,"
        sSQL &= " q.f_QD1,q.f_QD2,q.f_QD3,q.f_QD4,q.f_QD5,q.f_Discount2"
        sSQL &= " FROM PR_HisEventQuote q "
        sSQL &= " JOIN Ls_Products p ON q.s_Product_ID=p.s_ID"
        sSQL &= " LEFT JOIN Pr_Product_Units pro ON q.s_Unit=pro.s_ID"
        sSQL &= " LEFT JOIN Ls_Products lspro ON q.s_Product_ID=lspro.s_ID"
        sSQL &= " WHERE q.s_Order_ID=@HisID"
        sSQL &= " Order by q.i_IDSort"
        Dim ds As DataSet
        ds = getDatasetSQL(sSQL, New SqlParameter() {New SqlParameter("@BasicID", sBasicID), New SqlParameter("@HisID", sHisID)})
        If Not ds Is Nothing Then
            ' The relations pair header s_ID with line s_Order_ID for the live ("Curr") and
            ' snapshot ("His") halves, under the same constraint rules as the other readers.
            ds.Relations.Add("Curr", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_Order_ID"))
            ds.Relations.Add("His", ds.Tables(2).Columns("s_ID"), ds.Tables(3).Columns("s_Order_ID"))
        End If
        Return ds
    End Function

#End Region
End Class
