' Reads, lists and saves purchase orders through the inherited `getTableSQL`, `getDatasetSQL` and
' `execSQL` helpers, using parameterised SQL or stored procedure calls. `UPDATEDB` inserts or
' updates an order header. In the same transaction it renumbers a duplicate order code, replaces
' the detail and service rows, updates linked quotes and can delete a linked income row. Delivery
' state is recomputed in a chain: `CapNhatTrangThai` compares ordered and sent quantities,
' `CheckOutputEnough` classifies the totals, and `UpdateStateFinish` writes the resulting state
' columns. Methods that take an `M_Connection` run inside the caller's transaction and leave
' commit to the caller, while `UPDATEDB` and `DELETEDB` open and commit their own. Other members
' map a quote or sales order into a new purchase order model, or prepend placeholder rows to
' lookup tables for pickers.
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DALLS_PurchaseOrder
    Inherits DALSQL
    ''' <summary>
    ''' Builds a multi-line notification text for one order, joined to its customer and employee
    ''' names. It returns an empty string when the query fails or finds no row. Because both joins
    ''' are LEFT JOINs, a missing customer or employee only leaves that line's name empty, since
    ''' `DBNull.ToString` yields an empty string.
    ''' </summary>
    Public Function getInfoNotify(ByVal ID As String) As String
        Dim strNotify As String = ""
        Dim query As String = ""
        query = "Select ls.dt_OrderDate ,ls.s_Order_ID ,ls.m_Ordertotal,ls.b_inspect "
        query &= " ,ObjName=obj.s_Name ,EmpName=e.s_Name"
        query &= " from Ls_PurchaseOrders ls"
        query &= " Left JOIN Ls_Objects obj ON ls.s_Object_ID=obj.s_ID"
        query &= " Left JOIN LS_Employees e ON ls.s_EmployeeID=e.s_ID"
        query &= " where ls.s_ID=@ID"
        Dim tb As DataTable = getTableSQL(query, New SqlParameter("@ID", ID))
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then Return ""
        ' A null approval flag counts as not approved, so the pending suffix is appended for it as
        ' well.
        Dim b_inspect As Boolean = isNull(tb.Rows(0)("b_inspect"), False)
        strNotify = ""
        strNotify = "Có đơn hàng mới phát sinh: " & tb.Rows(0)("s_Order_ID").ToString
        strNotify &= vbCrLf & "Ngày: " & Format(tb.Rows(0)("dt_OrderDate"), "dd/MM/yyyy HH:mm")
        If b_inspect = False Then
            strNotify &= ", chờ duyệt"
        End If
        ' The `#,##0` pattern adds group separators and rounds away decimals; under an en-US
        ' culture, 1234567.6 prints as 1,234,568.
        strNotify &= vbCrLf & "Tổng số tiền: " & Format(tb.Rows(0)("m_Ordertotal"), "#,##0")
        strNotify &= vbCrLf & "Khách hàng: " & tb.Rows(0)("ObjName").ToString
        strNotify &= vbCrLf & "NV phụ trách: " & tb.Rows(0)("EmpName").ToString
        Return strNotify
    End Function
    ''' <summary>
    ''' Returns the image bytes of the first photo row for the order. The result is Nothing when
    ''' there is no row or the query fails, and `isNull` maps a null `Img` to Nothing.
    ''' </summary>
    Public Function getPhotoOrderByOrderId(ByVal orderId As String) As Byte()
        Dim r As Byte() = Nothing
        Dim query As String = "select TOP 1 Img from Pr_Order_Photo where OrderId=@orderId"
        Dim tbl As DataTable = getTableSQL(query, New SqlParameter("@orderId", orderId))
        If Not IsNothing(tbl) AndAlso tbl.Rows.Count > 0 Then
            r = isNull(tbl.Rows(0)(0), Nothing)
        End If
        Return r
    End Function
    ''' <summary>
    ''' Counts orders that are unfinished, not in state 2 and dated after the day three days before
    ''' the server's current date. It returns 0 when the query fails or yields no row.
    ''' </summary>
    Public Function CountAlert() As Integer
        Dim nDay As Date = getDateSrv()
        nDay = nDay.AddDays(-3)
        ' The cutoff is formatted as a date-only literal, so its time of day is dropped. If the
        ' server time is any moment of day D, orders dated after midnight at the start of day D-3
        ' are counted.
        Dim strSQL As String = "Select nItem=Count(*) from LS_PurchaseOrders where b_isFinish=0 AND s_StateID<>2 AND dt_OrderDate>'" & Format(nDay, "yyyy-MM-dd") & "'"
        Dim tbl As DataTable = getTableSQL(strSQL)
        If tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
            Return isNull(tbl.Rows(0)("nItem"), 0)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns full order rows from `V_FullInfoPurchaseOrder` in one of two modes. With an empty
    ''' `lst`, rows are filtered by the `getQueryDate` clause and, for non-admin users, by customer
    ''' group. With a non-empty `lst`, only the listed order IDs are returned, and the date and
    ''' permission filters are not applied.
    ''' </summary>
    Public Function getListExport(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, uid As String, lst As String) As DataTable
        Dim query As String = ""
        Dim strDate As String = getQueryDate(cseTime, fromDate, toDate, "v.dt_OrderDate")
        query = "Select *"
        query &= " from V_FullInfoPurchaseOrder as v"
        Dim tbl As DataTable
        Dim lstPara As New List(Of SqlParameter)
        If lst = "" Then
            query &= " where 1=1"
            If strDate <> "" Then
                query &= strDate
            End If
            ' The user name is compared case-insensitively, so any casing of admin bypasses the
            ' group restriction.
            If uid.ToLower <> "admin" Then
                query &= " AND v.s_ObjectGroup_ID IN " & Me.DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            Dim names As New List(Of String)
            ' Each comma-separated item is trimmed, an `N` prefix is dropped and surrounding
            ' single quotes are stripped with doubled quotes unescaped. The value is then bound as
            ' its own parameter. For example, the items N'A1' and 'O''B' become `@lst0`="A1" and
            ' `@lst1`="O'B".
            For Each item As String In lst.Split(","c)
                Dim v As String = item.Trim()
                If v.StartsWith("N'", StringComparison.OrdinalIgnoreCase) Then
                    v = v.Substring(1)
                End If
                If v.Length >= 2 AndAlso v.StartsWith("'") AndAlso v.EndsWith("'") Then
                    v = v.Substring(1, v.Length - 2).Replace("''", "'")
                End If
                ' The name is taken from `names.Count` before the Add, so numbering starts at 0
                ' and each item gets a distinct `@lstN` placeholder.
                Dim pName As String = "@lst" & names.Count
                names.Add(pName)
                lstPara.Add(New SqlParameter(pName, v))
            Next
            query &= " where v.s_ID IN (" & String.Join(",", names) & ")"
        End If
        ' Sorting by date, then order code, then line ordinal keeps each order's lines together
        ' and in their entry order.
        query &= " Order by v.dt_OrderDate asc,v.s_Order_ID asc,v.i_Ordinal asc"
        Dim arrPara(3) As SqlParameter
        arrPara(0) = New SqlParameter("@fromDate", fromDate)
        arrPara(1) = New SqlParameter("@toDate", toDate)
        arrPara(2) = New SqlParameter("@caseTime", cseTime)
        arrPara(3) = New SqlParameter("@uid", uid)
        ' The four fixed parameters are passed in both modes and go in front of the list
        ' parameters. SqlClient binds parameters by name, so their position in the array does not
        ' matter.
        lstPara.InsertRange(0, arrPara)
        tbl = getTableSQL(query, lstPara.ToArray())
        Return tbl
    End Function
    ''' <summary>
    ''' Lists the open quantity of one product across approved, unfinished orders that are not in
    ''' state 2, ordered by customer name and order date. `QRemain` is ordered minus sent quantity,
    ''' and `Chuaxuat` scales it by `f_Convert`. For example, 10 ordered, 4 sent and `f_Convert` 12
    ''' give `QRemain` 6 and `Chuaxuat` 72.
    ''' </summary>
    Public Function getDetailPurchase(Product_ID As String) As DataTable
        Dim strSQL As String = ""
        strSQL = "Select ls.s_Order_ID,ls.dt_OrderDate"
        strSQL &= " ,obj.s_Object_ID,obj.s_Name,obj.s_Address,obj.s_Phone1,obj.s_Phone2"
        strSQL &= " ,p.s_Product_ID as ProID,p.s_Name as ProName"
        strSQL &= " ,dt.m_Price"
        ' When the detail's unit row is missing, the product's own unit is shown instead.
        strSQL &= " ,Unit=isnull(u.s_Unit,p.s_Unit)"
        strSQL &= " ,Dat=dt.f_Quantity,Xuat=dt.f_QuantitySend"
        strSQL &= " ,QRemain=(dt.f_Quantity-dt.f_QuantitySend)  "
        strSQL &= " ,Chuaxuat=(dt.f_Convert*(dt.f_Quantity-dt.f_QuantitySend))"
        strSQL &= " from PR_PurchaseOrderDetails dt"
        strSQL &= " JOIN Ls_Products p ON dt.s_Product_ID=p.s_ID"
        strSQL &= " JOIN LS_PurchaseOrders ls ON dt.s_OrderID=ls.s_ID  "
        strSQL &= " Left JOIN Ls_Objects obj ON ls.s_Object_ID=obj.s_ID"
        strSQL &= " Left JOIN PR_Product_Units u ON dt.s_Unit=u.s_ID"
        strSQL &= " where ls.b_inspect=1 AND ls.b_IsFinish=0  "
        strSQL &= " AND ls.s_StateID<>2  "
        strSQL &= " AND dt.s_Product_ID=@Product_ID"
        ' Lines already sent in full, or sent beyond the ordered quantity, are left out.
        strSQL &= " AND (dt.f_Quantity>dt.f_QuantitySend) "
        strSQL &= " Order by obj.s_Name,ls.dt_OrderDate"
        Dim tbl As DataTable = getTableSQL(strSQL, New SqlParameter("@Product_ID", Product_ID))
        Return tbl
    End Function
    ''' <summary>
    ''' Looks up the first `V_FullOrder` row that references this purchase order and returns True
    ''' with its code in `s_Order_ID`. On False the ByRef argument is left as the caller passed it.
    ''' </summary>
    Function CheckInput(ID As String, ByRef s_Order_ID As String) As Boolean
        Dim tbl As DataTable = getTableSQL("Select Top 1 s_Order_ID from V_FullOrder where s_PurchaseID=@ID", New SqlParameter("@ID", ID))
        If tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
            s_Order_ID = tbl.Rows(0)("s_Order_ID").ToString
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same pattern against `Ls_Income`: it returns True and hands back the income document number
    ''' when an income row references this order ID.
    ''' </summary>
    Function CheckIncome(ID As String, ByRef s_Order_ID As String) As Boolean
        Dim tbl As DataTable = getTableSQL("Select Top 1 s_NumberID from Ls_Income where s_Order_ID=@ID", New SqlParameter("@ID", ID))
        If tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
            s_Order_ID = tbl.Rows(0)("s_NumberID").ToString
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Recomputes an order's delivery state inside the caller's connection and does not commit. If
    ''' every detail line has sent at least its ordered quantity, it reads the order's tracking flag
    ''' and delegates to `CheckOutputEnough` and `UpdateStateFinish`. Otherwise it clears the finish
    ''' columns and writes state 0, or state 1 if any line has sent something. An order with no
    ''' detail lines keeps `isEnough` True and so takes the finishing path.
    ''' </summary>
    Function CapNhatTrangThai(ID As String, cn As M_Connection) As Boolean
        Dim strSQL As String = ""
        Dim s_State As String = "Đang đặt hàng"
        Dim s_StateID As Integer = 0
        'Kiểm tra có xuất chưa
        strSQL = " Select [f_Quantity] as Qty,isnull([f_QuantitySend],0) as QtyRec "
        strSQL &= " From [PR_PurchaseOrderDetails] where s_OrderID=@ID"
        Dim tbl As DataTable = getTableSQL(cn, strSQL, New SqlParameter("@ID", ID))
        Dim b_IsOK As Boolean = False
        Dim isEnough As Boolean = True
        If tbl Is Nothing Then Return False
        ' The loop stops as soon as both facts are known. For lines (Qty 5, Rec 0) and (Qty 3, Rec
        ' 3), the first row marks the order short and the second marks something as sent, so the
        ' loop exits and state 1 is written through the short branch.
        For Each dr As DataRow In tbl.Rows
            If dr("QtyRec") > 0 Then
                s_State = "Đang xuất"
                s_StateID = 1
                b_IsOK = True
            End If
            ' Only a line with less sent than ordered breaks `isEnough`, so over-sent lines still
            ' count as enough here.
            If dr("Qty") > dr("QtyRec") Then
                isEnough = False
            End If
            If b_IsOK AndAlso Not isEnough Then
                Exit For
            End If
        Next
        If isEnough Then
            Dim b_isTrackOrder As Boolean = False
            tbl = getTableSQL(cn, "Select isnull(b_isTrackOrder,0) as b_isTrackOrder from Ls_PurchaseOrders where s_ID=@ID", New SqlParameter("@ID", ID))
            If tbl Is Nothing Then Return False
            If tbl.Rows.Count > 0 Then
                ' The stored flag becomes `oldTrack`. Passing True as `newTrack` below means
                ' `UpdateStateFinish` also sets `b_isTrackOrder`=1 when it was off.
                b_isTrackOrder = tbl.Rows(0)("b_isTrackOrder")
            End If
            ' A return of -1 means the detail query failed, and the state update is abandoned with
            ' False.
            Dim q As Integer = CheckOutputEnough(ID, cn) '0: thiếu, 1: đủ, 2: vượt
            If q = -1 Then Return False
            If UpdateStateFinish(ID, q, b_isTrackOrder, True, cn) Then
                Return True
            Else
                Return False
            End If
        Else
            'Xuất thiếu - Cập nhật [LS_PurchaseOrders] trả về trạng thái chưa xuất
            strSQL = "Update LS_PurchaseOrders Set b_IsFinish=0, s_StateFinish='', s_StateFinishID=-1,s_State=@s_State,s_StateID=@s_StateID Where s_ID=@ID"
            ' The statement writes the state text and ID computed by the loop above, so a partly
            ' sent order lands in state 1 and an untouched one in state 0.
            If Not execSQL(cn, strSQL, New SqlParameter("@s_State", s_State), New SqlParameter("@s_StateID", s_StateID), New SqlParameter("@ID", ID)) Then Return False
            Return True
        End If
    End Function
    ''' <summary>
    ''' Returns the order's approval flag, treating null as not approved.
    ''' </summary>
    Function CheckDuyet(ID As String) As Boolean
        Dim tbl As DataTable = getTableSQL("Select b_inspect from LS_PurchaseOrders where s_ID=@ID", New SqlParameter("@ID", ID))
        If tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
            Return isNull(tbl.Rows(0)("b_inspect"), False)
        Else
        End If
    End Function
    ''' <summary>
    ''' Saves one order in a single transaction. An empty `s_ID` means insert: a new ID is generated
    ''' and the state is forced to initial values. Any other value means update, and the stored
    ''' detail rows are then replaced. Header, quote and detail changes either commit together or,
    ''' when an exception is caught, roll back. In that case the function falls to its end and
    ''' returns the Boolean default, False.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_PurchaseOrder) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Dim strSQL As String = ""
        Dim arrPara() As SqlParameter
        Dim iAddress As String
        Dim strSQL_D As String = ""
        Dim isChangeTabDetail As Boolean = False
        Try
            ' Insert branch: the model itself is updated with the new ID and initial state, so the
            ' caller sees them after the call.
            If m.s_ID = "" Then
                m.s_ID = getNewID()
                '--trang thai dat hang
                m.s_State = "Đang đặt hàng"
                m.s_StateID = 0
                m.b_isFinish = False
                m.s_StateFinish = ""
                strSQL = "INSERT INTO [LS_PurchaseOrders]"
                ' The column list and the value list are built in parallel and must stay in the
                ' same order. `s_FullOrderDate` and `dt_Create` take `GETDATE()` on the server
                ' rather than model values.
                iAddress = " Machinhanh,[s_ID], [s_Order_ID], [s_Char],[dt_OrderDate], [s_EmployeeID], [s_Object_ID],"
                iAddress &= "[s_DeliverableAddress], [s_PayableAddress], [s_ContactID], [m_Ordertotal], [s_Note],"
                iAddress &= "[f_VAT], [m_VAT], [m_OrderTotalDiscount], [m_per], [f_Per], [s_Word], [s_GroupProduct],"
                iAddress &= "[s_FullOrderDate], [s_SymbolInvoice], [s_Invoice], [m_Exchange], [b_isFinish],"
                iAddress &= "[s_Quote_ID], [b_isPartially], [b_isEnough], [b_isOver], [s_State], [d_EndDate],"
                iAddress &= "[s_DiscountDetail_ID], [i_TermID], [s_Creator], [dt_Create],"
                iAddress &= "[s_StateID], [b_isTrackOrder], [s_StateFinish], [s_StateFinishID],[b_inspect],[s_IDFromHQ]"
                strSQL_D = " @Machinhanh,@s_ID, @s_Order_ID, @s_Char, @dt_OrderDate, @s_EmployeeID, @s_Object_ID,"
                strSQL_D &= "@s_DeliverableAddress, @s_PayableAddress, @s_ContactID, @m_Ordertotal, @s_Note,"
                strSQL_D &= "@f_VAT, @m_VAT, @m_OrderTotalDiscount, @m_per, @f_Per, @s_Word, @s_GroupProduct,"
                strSQL_D &= "GETDATE(), @s_SymbolInvoice, @s_Invoice, @m_Exchange, @b_isFinish, @s_Quote_ID,"
                strSQL_D &= "@b_isPartially, @b_isEnough, @b_isOver, @s_State, @d_EndDate, @s_DiscountDetail_ID,"
                strSQL_D &= "@i_TermID, @s_Creator, GETDATE(),@s_StateID, @b_isTrackOrder, @s_StateFinish, @s_StateFinishID,@b_inspect,@s_IDFromHQ"
                ' An `i_ItemID` of 0 counts as not supplied, so the column is left out of the
                ' statement entirely instead of being written as 0.
                If m.i_ItemID <> 0 Then
                    iAddress &= ",[i_ItemID]"
                    strSQL_D &= ",@i_ItemID"
                End If
                strSQL = strSQL & "(" & iAddress & ")values(" & strSQL_D & ")" & vbCrLf
            Else
                'set lại trạng thái mới
                isChangeTabDetail = True
                strSQL = " UPDATE [LS_PurchaseOrders] SET [s_Order_ID]=@s_Order_ID, [s_Char]=@s_Char,"
                strSQL &= "[dt_OrderDate]=@dt_OrderDate, [s_EmployeeID]=@s_EmployeeID,"
                strSQL &= "[s_Object_ID]=@s_Object_ID, [s_DeliverableAddress]=@s_DeliverableAddress,"
                strSQL &= "[s_PayableAddress]=@s_PayableAddress, [s_ContactID]=@s_ContactID,"
                strSQL &= "[m_Ordertotal]=@m_Ordertotal, [s_Note]=@s_Note, [f_VAT]=@f_VAT, [m_VAT]=@m_VAT,"
                strSQL &= "[m_OrderTotalDiscount]=@m_OrderTotalDiscount, [m_per]=@m_per, [f_Per]=@f_Per,"
                strSQL &= "[s_Word]=@s_Word, [s_GroupProduct]=@s_GroupProduct,"
                strSQL &= "[s_SymbolInvoice]=@s_SymbolInvoice,"
                strSQL &= "[s_Invoice]=@s_Invoice, [m_Exchange]=@m_Exchange, [b_isFinish]=@b_isFinish,"
                strSQL &= "[s_Quote_ID]=@s_Quote_ID, [b_isPartially]=@b_isPartially, [b_isEnough]=@b_isEnough,"
                strSQL &= "[b_isOver]=@b_isOver, [s_State]=@s_State, [d_EndDate]=@d_EndDate,"
                strSQL &= "[s_DiscountDetail_ID]=@s_DiscountDetail_ID, [i_TermID]=@i_TermID,"
                strSQL &= "[s_Editor]=@s_Editor, [dt_Edit]=GETDATE(),"
                strSQL &= "[s_StateID]=@s_StateID ,[b_inspect]=@b_inspect"

                If m.i_ItemID <> 0 Then strSQL &= ",[i_ItemID]=@i_ItemID"
                ' For a tracked order that is not finished and whose stored finish state is 2, the
                ' finish state is cleared to -1 and the state set to 1. Only in that case are the
                ' finish columns added to the UPDATE; otherwise they keep their stored values.
                If m.b_isTrackOrder Then
                    If m.b_isFinish Then
                    Else
                        If m.s_StateFinishID = 2 Then
                            m.s_StateFinish = ""
                            m.s_StateFinishID = -1
                            m.s_State = "Đang xuất"
                            m.s_StateID = 1

                            strSQL &= " , [s_StateFinish]=@s_StateFinish, [s_StateFinishID]=@s_StateFinishID "
                        End If
                    End If
                End If
                strSQL &= " Where [s_ID]=@s_ID" & vbCrLf
                ' When the order is re-linked to a different quote, the previously linked quote is
                ' first returned to pending status with `i_Status` 0.
                If Not m.s_Quote_IDold = "" Then
                    If Not m.s_Quote_IDold = m.s_Quote_ID Then
                        strSQL &= " Update LS_Quote Set s_Status=N'Đang báo giá',i_Status=0 Where s_ID=@s_Quote_IDold" & vbCrLf
                    End If
                End If
            End If
            ' This runs for inserts and updates alike and marks the currently linked quote with
            ' `i_Status` 1. It runs in the same batch, after any release of the old quote.
            If Not m.s_Quote_ID = "" Then
                strSQL &= " Update LS_Quote Set s_Status=N'Thành công',i_Status=1 Where s_ID=@s_Quote_ID "
            End If

            ' One 43-entry array serves both the INSERT and the UPDATE. Each statement references
            ' only the names it contains, so entries such as `@i_IDSort` or `@s_FullOrderDate` are
            ' passed without being used.
            arrPara = New SqlParameter(42) {}
            arrPara(0) = New SqlParameter("@s_ID", m.s_ID)
            arrPara(1) = New SqlParameter("@s_Order_ID", m.s_Order_ID)
            arrPara(2) = New SqlParameter("@s_Char", m.s_Char)
            arrPara(3) = New SqlParameter("@i_ItemID", m.i_ItemID)
            arrPara(4) = New SqlParameter("@dt_OrderDate", m.dt_OrderDate)
            arrPara(5) = New SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            arrPara(6) = New SqlParameter("@s_Object_ID", m.s_Object_ID)
            arrPara(7) = New SqlParameter("@s_DeliverableAddress", m.s_DeliverableAddress)
            arrPara(8) = New SqlParameter("@s_PayableAddress", m.s_PayableAddress)
            arrPara(9) = New SqlParameter("@s_ContactID", m.s_ContactID)
            arrPara(10) = New SqlParameter("@m_Ordertotal", m.m_Ordertotal)
            arrPara(11) = New SqlParameter("@s_Note", m.s_Note)
            arrPara(12) = New SqlParameter("@f_VAT", m.f_VAT)
            arrPara(13) = New SqlParameter("@m_VAT", m.m_VAT)
            arrPara(14) = New SqlParameter("@m_OrderTotalDiscount", m.m_OrderTotal_Discount)
            arrPara(15) = New SqlParameter("@m_per", m.m_Per)
            arrPara(16) = New SqlParameter("@f_Per", m.f_Per)
            arrPara(17) = New SqlParameter("@i_IDSort", m.i_IDSort)
            arrPara(18) = New SqlParameter("@s_Word", m.s_Word)
            arrPara(19) = New SqlParameter("@s_GroupProduct", m.s_GroupProduct)
            arrPara(20) = New SqlParameter("@s_FullOrderDate", m.s_FullOrderDate)
            arrPara(21) = New SqlParameter("@s_SymbolInvoice", m.s_SymbolInvoice)
            arrPara(22) = New SqlParameter("@s_Invoice", m.s_Invoice)
            ' The model's `Datcoc` value is stored in the `m_Exchange` column, and `setInfo` reads
            ' it back the same way.
            arrPara(23) = New SqlParameter("@m_Exchange", m.Datcoc)
            arrPara(24) = New SqlParameter("@b_isFinish", m.b_isFinish)
            arrPara(25) = New SqlParameter("@s_Quote_ID", m.s_Quote_ID)
            arrPara(26) = New SqlParameter("@b_isPartially", m.b_isPartially)
            arrPara(27) = New SqlParameter("@b_isEnough", m.b_isEnough)
            arrPara(28) = New SqlParameter("@b_isOver", m.b_isOver)
            arrPara(29) = New SqlParameter("@s_State", m.s_State)
            arrPara(30) = New SqlParameter("@d_EndDate", m.d_EndDate)
            arrPara(31) = New SqlParameter("@s_DiscountDetail_ID", m.s_DiscountDetail_ID)
            arrPara(32) = New SqlParameter("@i_TermID", m.i_TermID)
            arrPara(33) = New SqlParameter("@s_Creator", m.s_Creator)
            arrPara(34) = New SqlParameter("@s_Editor", m.s_Editor)
            arrPara(35) = New SqlParameter("@s_StateID", m.s_StateID)
            arrPara(36) = New SqlParameter("@b_isTrackOrder", m.b_isTrackOrder)
            arrPara(37) = New SqlParameter("@s_StateFinish", m.s_StateFinish)
            arrPara(38) = New SqlParameter("@s_StateFinishID", m.s_StateFinishID)
            arrPara(39) = New SqlParameter("@b_inspect", m.b_inspect)
            arrPara(40) = New SqlParameter("@s_IDFromHQ", m.s_IDFromHQ)
            arrPara(41) = New SqlParameter("@Machinhanh", ModFunction.m_Machinhanh)
            ' A Nothing old quote ID is turned into an empty string before it becomes a parameter
            ' value.
            arrPara(42) = New SqlParameter("@s_Quote_IDold", If(m.s_Quote_IDold, ""))

            ' All statements built above go to the server as one batch on the transaction
            ' connection. If that batch fails, nothing is committed and the function returns
            ' False.
            If execSQL(cn, strSQL, arrPara) Then
                'Cập nhật lại số phiếu
                If CheckDulicate(cn, m.s_Order_ID, m.s_ID) Then
                    Dim cls2 As New DAL_Public
                    Dim arr() As String = cls2.getNumberID(5, m.dt_OrderDate, cn)
                    ' If either part of the generated number is empty, the whole save is rolled
                    ' back rather than stored without a code.
                    If arr(0) = "" OrElse arr(1) = "" Then
                        cn.Rollback()
                        Return False
                    End If
                    Dim sCode As String = arr(0) & "-" & arr(1)
                    'Cập nhật lại
                    strSQL = "Update LS_PurchaseOrders set s_Order_ID=@s_Order_ID where s_ID=@s_ID"
                    If Not execSQL(cn, strSQL, New SqlParameter("@s_ID", m.s_ID), New SqlParameter("@s_Order_ID", sCode)) Then
                        Return False
                    End If
                    Me.WriteLog("Xảy ra trùng phiếu: Phiếu trùng [" & m.s_Order_ID & "], phiếu thay thế: [" & sCode & "] , KeyNumber: " & m.s_ID)
                    ' The model is given the replacement code so the caller shows the number that
                    ' was actually stored.
                    m.s_Order_ID = sCode
                End If

                Dim clsLsDt As New DALPR_PurchaseOrderDetail
                If isChangeTabDetail Then
                    ' On update, all existing detail rows are deleted before the model's rows are
                    ' written again, so the model's lists are the complete new set.
                    If Not clsLsDt.DELETEDB(m.s_ID, cn) Then Return False
                End If
                If Not (m.arrDetail Is Nothing) Then
                    ' Each row is stamped with the header ID, which for a new order exists only
                    ' after the insert branch above has assigned it.
                    For Each d As MPR_PurchaseOrderDetail In m.arrDetail
                        d.s_OrderID = m.s_ID
                    Next
                    If Not clsLsDt.UPDATEDB(m.arrDetail, cn) Then Return False
                End If
                If Not (m.arrService Is Nothing) Then
                    For Each d2 As MPR_PurchaseOrderDetail In m.arrService
                        d2.s_OrderID = m.s_ID
                    Next
                    If Not clsLsDt.UPDATEDB(m.arrService, cn) Then Return False
                End If

                ' When an existing order's `ChangeTiencoc` flag is set, the first income row
                ' linked to the order is deleted inside the same transaction.
                If isChangeTabDetail AndAlso m.ChangeTiencoc Then
                    'Cập nhật lại thu chi
                    strSQL = "Select top 1 s_ID from Ls_Income where s_Order_ID=@s_ID"
                    Dim tbl As DataTable = getTableSQL(cn, strSQL, New SqlParameter("@s_ID", m.s_ID))
                    If tbl Is Nothing Then
                        Return False
                    ElseIf tbl.Rows.Count > 0 Then
                        Dim keyID As String = tbl.Rows(0)("s_ID").ToString
                        'Delete
                        Dim cls2 As New DALLS_Income
                        If Not cls2.DELETEDB(keyID, cn) Then Return False
                    End If
                End If
                ' The commit happens only after the header, any renumbering, details, services and
                ' income cleanup have all succeeded.
                cn.Commit()
                Return True
            End If
        Catch ex As Exception
            ' The rollback runs before the message is logged, so nothing from the partial save is
            ' committed.
            If Not cn Is Nothing Then cn.Rollback()
            WriteLog(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Returns valid counters sorted by `Ordinal`, with a select-all row prepended. Callers can
    ''' recognise that row by `s_ID` "-1". On query failure the result is Nothing.
    ''' </summary>
    Public Function getListCounter() As DataTable
        Dim query As String = "select *From ls_Counter where validity=1 order by Ordinal"
        Dim tbl As DataTable = getTableSQL(query)
        If tbl IsNot Nothing Then
            Dim dr As DataRow = tbl.NewRow
            dr("s_ID") = "-1"
            dr("ID") = m_SelectAll
            dr("name") = m_SelectAll
            tbl.Rows.InsertAt(dr, 0)
        End If
        Return tbl
    End Function
    ''' <summary>
    ''' Delegates the state change to a stored procedure and runs it outside any transaction.
    ''' </summary>
    Public Function UpdateStatePurchaseOrder(ByVal s_ID As String, ByVal s_State As String, ByVal s_StateID As Integer) As Boolean
        Dim arr(2) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        arr(1) = New SqlParameter("@s_State", s_State)
        arr(2) = New SqlParameter("@s_StateID", s_StateID)
        Dim strSQL As String = "Exec sp_UpdateState_PurchaseOrder @s_ID, @s_State, @s_StateID "
        Return execSQL(strSQL, arr)
    End Function

    ''' <summary>
    ''' Sets or clears the approval flag outside any transaction.
    ''' </summary>
    Public Function Updateinspect(ByVal s_ID As String, ByVal inspect As Boolean) As Boolean
        Dim querry As String = "UPDATE LS_PurchaseOrders SET b_inspect=@b_inspect WHERE s_ID=@s_ID "
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        arr(1) = New SqlParameter("@b_inspect", inspect)
        Return execSQL(querry, arr)
    End Function
    ''' <summary>
    ''' Builds one UPDATE that always sets `s_StateID` to 1 with its state text. `iState` 0, 1 or 2
    ''' becomes finish ID 0, 1 or 2 with `b_IsFinish`=1 when tracking is on (either flag); any other
    ''' value leaves the order unfinished with finish ID -1. When both flags are off, the finish
    ''' text is blank and the ID -1 whatever `iState` is. For example, oldTrack False, newTrack True
    ''' and `iState` 2 write `b_IsFinish`=1, finish ID 2 and `b_isTrackOrder`=1.
    ''' </summary>
    Public Function UpdateStateFinish(ByVal s_ID As String, ByVal iState As Integer, oldTrack As Boolean, newTrack As Boolean, cn As M_Connection) As Boolean
        Dim strSQL As String = "Update Ls_PurchaseOrders set s_StateID=1,s_State=N'Đã xuất hàng',"
        If newTrack Then
            If oldTrack Then
                Select Case iState
                    Case 0
                        ' B1:
                        strSQL &= " b_IsFinish=1, s_StateFinish=N'Xuất thiếu', s_StateFinishID=0 "
                    Case 1
                        strSQL &= " b_IsFinish=1, s_StateFinish=N'Xuất đủ', s_StateFinishID=1 "
                    Case 2
                        strSQL &= " b_IsFinish=1, s_StateFinish=N'Xuất vượt', s_StateFinishID=2"

                    Case Else
                        'trường hợp b_isTrackOrder=1 và chưa xuất
                        strSQL &= " b_IsFinish=0, s_StateFinish='', s_StateFinishID=-1 "
                End Select
            Else
                ' B2:
                Select Case iState
                    Case 0
                        strSQL &= " b_IsFinish=1, s_StateFinish=N'Xuất thiếu', s_StateFinishID=0, b_isTrackOrder=1 "
                    Case 1
                        strSQL &= " b_IsFinish=1, s_StateFinish=N'Xuất đủ', s_StateFinishID=1, b_isTrackOrder=1 "
                    Case 2
                        strSQL &= " b_IsFinish=1, s_StateFinish=N'Xuất vượt', s_StateFinishID=2, b_isTrackOrder=1 "
                    Case Else
                        'trường hợp b_isTrackOrder=1 và chưa xuất
                        strSQL &= " b_IsFinish=0, s_StateFinish='', s_StateFinishID=-1, b_isTrackOrder=1 "
                End Select
            End If
        Else
            ' With `newTrack` off, the `b_isTrackOrder` column is never written, so a stored True
            ' stays True.
            If oldTrack Then
                Select Case iState
                    Case 0
                        ' B1:
                        strSQL &= " b_IsFinish=1, s_StateFinish=N'Xuất thiếu', s_StateFinishID=0"
                    Case 1
                        strSQL &= " b_IsFinish=1, s_StateFinish=N'Xuất đủ', s_StateFinishID=1"
                    Case 2
                        strSQL &= " b_IsFinish=1, s_StateFinish=N'Xuất vượt', s_StateFinishID=2"
                    Case Else
                        'trường hợp b_isTrackOrder=1 và chưa xuất
                        strSQL &= " b_IsFinish=0, s_StateFinish='', s_StateFinishID=-1 "
                End Select
            Else
                ' Without tracking, a completed delivery still sets `b_IsFinish`=1 but records no
                ' finish classification.
                Select Case iState
                    Case 0
                        strSQL &= " b_IsFinish=1, s_StateFinish='', s_StateFinishID=-1 "
                    Case 1
                        strSQL &= " b_IsFinish=1, s_StateFinish='', s_StateFinishID=-1"
                    Case 2
                        strSQL &= " b_IsFinish=1, s_StateFinish='', s_StateFinishID=-1"

                    Case Else
                        'trường hợp b_isTrackOrder=1 và chưa xuất
                        strSQL &= " b_IsFinish=0, s_StateFinish='', s_StateFinishID=-1 "
                End Select
            End If
        End If
        strSQL &= " where s_ID=@s_ID"
        ' A Nothing connection runs the update on its own connection, outside any transaction.
        If Not cn Is Nothing Then
            Return execSQL(cn, strSQL, New SqlParameter("@s_ID", s_ID))
        Else
            Return execSQL(strSQL, New SqlParameter("@s_ID", s_ID))
        End If
    End Function

    ''' <summary>
    ''' Runs the POS duplicate-check procedure and reports True when its `c` count in the first row
    ''' is above 0.
    ''' </summary>
    Public Function CheckDulicate_POS(ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@s_Order_ID", s_Order_ID)
        arr(1) = New SqlParameter("@s_ID", s_ID)
        Dim strSQL As String = "Exec sp_CheckDulicate_PurchaseOrder_POS @s_Order_ID, @s_ID"
        Dim tblDulicate As DataTable = getTableSQL(strSQL, arr)
        If tblDulicate IsNot Nothing Then
            If tblDulicate.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Looks for another order with the same code. With an empty `s_ID`, every row with that code
    ''' matches, which fits a record not yet saved. A failed query returns True, so `UPDATEDB`
    ''' renumbers in that case. No matching row falls to the end and returns False.
    ''' </summary>
    Public Function CheckDulicate(ByVal cn As M_Connection, ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Dim arr(1) As SqlParameter
        Dim strSQL As String = "Select TOP 1 s_Order_ID from LS_PurchaseOrders where s_Order_ID=@s_Order_ID"
        If s_ID <> "" Then
            strSQL &= " and s_ID<>@s_ID"
        End If
        arr(0) = New SqlParameter("@s_Order_ID", s_Order_ID)
        arr(1) = New SqlParameter("@s_ID", s_ID)
        Dim tblDulicate As DataTable = getTableSQL(cn, strSQL, arr)
        If tblDulicate Is Nothing Then Return True
        If tblDulicate.Rows.Count > 0 Then
            Return True
        Else

        End If
    End Function
    ''' <summary>
    ''' Runs the delete-check procedure and reports True when its `c` count in the first row is
    ''' above 0.
    ''' </summary>
    Public Function checkDelete(ByVal s_ID As String) As Boolean
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        Dim strSQL As String = "Exec sp_CheckDelete_PurchaseOrder @s_ID"
        Dim tblDulicate As DataTable = getTableSQL(strSQL, arr)
        If tblDulicate IsNot Nothing Then
            If tblDulicate.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Runs the delete procedure in its own transaction and commits only when it succeeds.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Dim strSQL As String
        strSQL = "Update Ls_Quote set Ls_Quote.s_Status=N'Đang báo giá',Ls_Quote.i_Status=0"
        strSQL &= " From LS_PurchaseOrders ls where ls.s_ID=@s_ID AND Ls_Quote.s_ID=ls.s_Quote_ID"
        strSQL = " exec sp_Delete_PurchaseOrder @s_ID"
        If execSQL(cn, strSQL, New SqlParameter("@s_ID", ID)) Then
            cn.Commit()
            Return True
        Else

        End If
    End Function
    ''' <summary>
    ''' Deletes the order's row from `Ls_CheckOrders` outside any transaction.
    ''' </summary>
    Public Function DELETEDB_POS(ByVal ID As String) As Boolean
        Dim strSQL As String
        strSQL = "Delete from Ls_CheckOrders where [s_ID]=@s_ID"
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", ID)
        Return execSQL(strSQL, arr)
    End Function
    ''' <summary>
    ''' Classifies delivery by each line's remainder, ordered minus sent. It returns 1 when every
    ''' remainder is 0. It returns 2 when any line is over-sent, which wins over short lines, and 0
    ''' when some line is short and none is over-sent. A failed query gives -1. For example,
    ''' remainders {0,-2,3} give 2, {0,0} give 1 and {0,4} give 0.
    ''' </summary>
    Public Function CheckOutputEnough(s_ID As String, cn As M_Connection) As Integer
        Dim strSQL As String = "select f_Quantity-f_QuantitySend as f_QuantityOrder, * from [V_PurchaseOrderDetail]"
        strSQL &= " where s_OrderID=@s_ID"
        Dim tbl As DataTable
        If Not (cn Is Nothing) Then
            tbl = getTableSQL(cn, strSQL, New SqlParameter("@s_ID", s_ID))
        Else
            tbl = getTableSQL(strSQL, New SqlParameter("@s_ID", s_ID))
        End If
        If tbl Is Nothing Then Return -1
        If tbl.Rows.Count > 0 Then
            ' `DataTable.Select` filters the rows already loaded, so these three checks run in
            ' memory without further queries.
            Dim r1() As DataRow = tbl.Select("f_QuantityOrder<0 or f_QuantityOrder>0 ")
            If r1.Length = 0 Then Return 1

            Dim r2() As DataRow = tbl.Select("f_QuantityOrder<0")
            If r2.Length > 0 Then Return 2

            Dim r3() As DataRow = tbl.Select("f_QuantityOrder>0")
            If r3.Length > 0 Then Return 0
        Else

        End If
    End Function

    ''' <summary>
    ''' Maps one order row onto a model, filling nulls with defaults. Text defaults to empty,
    ''' numbers and flags to 0 or False, the finish ID to -1, the two dates to Now and the audit
    ''' dates to a fixed sentinel date. The row must contain every column read here, including
    ''' `QuoteID` and `Machinhanh`, because the `DataRow` indexer throws on a missing column. A
    ''' non-Nothing row also triggers two more queries to load the detail and service lines.
    ''' </summary>
    Private Function setInfo(ByVal dr As DataRow) As MLS_PurchaseOrder
        Dim m As New MLS_PurchaseOrder
        If Not dr Is Nothing Then

            m.s_ID = isNull(dr("s_ID"), "")
            m.s_Order_ID = isNull(dr("s_Order_ID"), "")
            m.s_Char = isNull(dr("s_Char"), "")
            m.i_ItemID = isNull(dr("i_ItemID"), 0)
            m.dt_OrderDate = isNull(dr("dt_OrderDate"), Now)
            m.s_EmployeeID = isNull(dr("s_EmployeeID"), "")
            m.s_Object_ID = isNull(dr("s_Object_ID"), "")
            m.s_DeliverableAddress = isNull(dr("s_DeliverableAddress"), "")
            m.s_PayableAddress = isNull(dr("s_PayableAddress"), "")
            m.s_ContactID = isNull(dr("s_ContactID"), "")
            m.m_Ordertotal = isNull(dr("m_Ordertotal"), 0)
            m.s_Note = isNull(dr("s_Note"), "")
            m.f_VAT = isNull(dr("f_VAT"), 0)
            m.m_VAT = isNull(dr("m_VAT"), 0)
            m.m_OrderTotal_Discount = isNull(dr("m_OrderTotalDiscount"), 0)
            m.m_Per = isNull(dr("m_Per"), 0)
            m.f_Per = isNull(dr("f_Per"), 0)
            m.i_IDSort = isNull(dr("i_IDSort"), 0)
            m.s_Word = isNull(dr("s_Word"), "")
            m.s_GroupProduct = isNull(dr("s_GroupProduct"), "")
            m.s_FullOrderDate = isNull(dr("s_FullOrderDate"), Now)
            m.s_SymbolInvoice = isNull(dr("s_SymbolInvoice"), "")
            m.s_Invoice = isNull(dr("s_Invoice"), "")
            ' The `m_Exchange` column is mapped to `Datcoc`, the same pairing `UPDATEDB` uses when
            ' saving.
            m.Datcoc = isNull(dr("m_Exchange"), 0)
            m.b_isFinish = isNull(dr("b_isFinish"), False)
            m.s_Quote_ID = isNull(dr("s_Quote_ID"), "")
            m.s_Quote_IDchar = isNull(dr("QuoteID"), "")
            m.b_isPartially = isNull(dr("b_isPartially"), False)
            m.b_isEnough = isNull(dr("b_isEnough"), False)
            m.b_isOver = isNull(dr("b_isOver"), False)
            m.s_State = isNull(dr("s_State"), "")
            m.d_EndDate = isNull(dr("d_EndDate"), Now)
            m.s_DiscountDetail_ID = isNull(dr("s_DiscountDetail_ID"), "")
            m.i_TermID = isNull(dr("i_TermID"), 0)
            m.s_Creator = isNull(dr("s_Creator"), "")
            m.s_Editor = isNull(dr("s_Editor"), "")
            m.dt_Create = isNull(dr("dt_Create"), CDate("1900-1-1"))
            m.dt_Edit = isNull(dr("dt_Edit"), CDate("1900-1-1"))
            m.s_StateID = isNull(dr("s_StateID"), 0)
            m.b_isTrackOrder = isNull(dr("b_isTrackOrder"), 0)
            m.s_StateFinish = isNull(dr("s_StateFinish"), "")
            m.s_StateFinishID = isNull(dr("s_StateFinishID"), -1)
            m.b_inspect = isNull(dr("b_inspect"), 0)
            m.s_IDFromHQ = isNull(dr("s_IDFromHQ"), "")
            m.Machinhanh = isNull(dr("Machinhanh"), 0)
            Dim cls As New DALPR_PurchaseOrderDetail
            m.arrDetail = cls.getInfo(m.s_ID)
            m.arrService = cls.getInfoService(m.s_ID)
        End If
        Return m
    End Function
    ''' <summary>
    ''' Returns the stored order date. It falls back to the current client time when the query fails
    ''' or the order is not found.
    ''' </summary>
    Public Function getDate_Purchase(ID As String) As Date
        Dim tbl As DataTable = getTableSQL("select dt_OrderDate from LS_PurchaseOrders where s_ID=@s_ID", New SqlParameter("@s_ID", ID))
        If tbl Is Nothing Then
            Return Now
        ElseIf tbl.Rows.Count > 0 Then
            Return tbl.Rows(0)("dt_OrderDate")
        Else
            Return Now
        End If
    End Function
    ''' <summary>
    ''' There are three outcomes for the caller to tell apart: Nothing when the query failed, an
    ''' empty model when no row matched, and a filled model otherwise.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_PurchaseOrder
        Dim strSQL As String = "Exec sp_getInfo_PurchaseOrder @s_ID"
        Dim tbl As DataTable = getTableSQL(strSQL, New SqlParameter("@s_ID", ID))
        If tbl Is Nothing Then
            Return Nothing
        End If
        Dim m As New MLS_PurchaseOrder
        If tbl.Rows.Count > 0 Then
            m = setInfo(tbl.Rows(0))
        End If
        Return m
    End Function
    ''' <summary>
    ''' Finds the order by its document code instead of its key. TOP 1 picks a single row if several
    ''' orders share a code.
    ''' </summary>
    Public Function getInfoByCode(ByVal ID As String) As MLS_PurchaseOrder
        Dim strSQL As String = "Select TOP 1* from V_PurchaseOrders where s_Order_ID=@s_ID  "
        Dim tbl As DataTable = getTableSQL(strSQL, New SqlParameter("@s_ID", ID))
        If tbl Is Nothing Then
            Return Nothing
        End If
        Dim m As New MLS_PurchaseOrder
        If tbl.Rows.Count > 0 Then
            m = setInfo(tbl.Rows(0))
        End If
        Return m
    End Function
    ''' <summary>
    ''' Returns the procedure's rows for one product as of a date, or Nothing on failure.
    ''' </summary>
    Function getLatestPurchaseOrder(ByVal s_Product_ID As String, ByVal d_OrderDate As Date) As DataTable
        Dim strSQL As String = ""
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@s_Product_ID", s_Product_ID)
        arr(1) = New SqlParameter("@dt_OrderDate", d_OrderDate)
        strSQL = "Exec sp_getLatest_PurchaseOrder @s_Product_ID,@dt_OrderDate"
        Dim tblList As DataTable = getTableSQL(strSQL, arr)
        If tblList Is Nothing Then
            Return Nothing
        Else
            Return tblList
        End If
    End Function
    ''' <summary>
    ''' Lists approved, unfinished orders not in state 2 that were placed up to the end of the given
    ''' day and have at least one line with quantity left to send. `Trangthai` labels state IDs 0, 1
    ''' and 2, with N/A for anything else. An empty customer ID, "0" or "-1" means all customers.
    ''' Non-admin users see only customer groups on which they hold read right in `PR_FunRight_EXT`.
    ''' </summary>
    Function getListForTransform(ByVal s_Object_ID As String, dt_OrderDate As Date, ByVal uid As String) As DataTable
        Dim strSQL As String = "exec sp_getList_Case_PurchaseOrder @caseTime,@fromDate,@toDate,@uid "
        strSQL = "Select btnShowImg='',v.*,og.s_Name as TenNhomKH,og.s_ObjectGroup_ID as MaNhomKH"
        strSQL &= " ,Trangthai=case when v.s_StateID=0 then N'Đang đặt hàng' when v.s_StateID=1 then N'Đã xuất hàng' when v.s_StateID=2 then N'Đã hủy' else N'N/A' end"
        strSQL &= " from V_PurchaseOrders v"
        strSQL &= " LEFT JOIN Ls_ObjectGroups og ON v.s_ObjectGroup_ID=og.s_ID"
        ' Adding one day and comparing with a date-only literal makes the cutoff midnight after
        ' the chosen day, so every time within that day is included.
        strSQL &= " where v.b_inspect=1 AND v.b_isFinish=0 AND v.s_StateID<>2 AND v.dt_OrderDate<'" & Format(dt_OrderDate.AddDays(1), "yyyy-MM-dd") & "'"
        If s_Object_ID <> "" AndAlso s_Object_ID <> "0" AndAlso s_Object_ID <> "-1" Then
            strSQL &= " AND s_Object_ID=@s_Object_ID"
        End If
        strSQL &= " AND Exists(Select TOP 1 1 from Pr_PurchaseOrderDetails pr where pr.s_OrderID=v.s_ID AND pr.f_Quantity>pr.f_QuantitySend) "
        'Phân quyền theo nhóm khách hàng
        If uid.ToLower <> "admin" Then
            strSQL &= " AND Exists(Select TOP 1 1 from PR_FunRight_EXT where v.s_ObjectGroup_ID=FuncID AND [R]=1 AND UID=@uid)"
        End If

        strSQL &= " order by v.dt_orderdate desc, i_IDSort  desc"
        ' `@s_Object_ID` is always supplied, with Nothing turned into an empty string, even when
        ' the customer filter is not in the text.
        Return getTableSQL(strSQL, New SqlParameter("@uid", uid), New SqlParameter("@s_Object_ID", If(s_Object_ID, "")))
    End Function
    ''' <summary>
    ''' Lists orders newest first, with a state label, customer group columns and any extra customer
    ''' columns returned by `getlistColumnShow`. `LS_Objects` is joined only when such columns
    ''' exist, because the extra columns refer to alias `o`. The date clause comes from
    ''' `getQueryDate`. Non-admin users are limited to permitted customer groups and employees, and
    ''' a branch filter is added when the multi-branch setting is on.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
        Dim strSQL As String = "exec sp_getList_Case_PurchaseOrder @caseTime,@fromDate,@toDate,@uid "
        Dim strGroup As String = getlistColumnShow("PurchaseOrder", "Ls_Objects", "o")
        strSQL = "Select btnShowImg=N'',v.m_Exchange as Datcoc"
        strSQL &= ", v.*"
        If strGroup <> "" Then
            strSQL &= "," & strGroup
        End If

        strSQL &= ",og.s_Name as TenNhomKH,og.s_ObjectGroup_ID as MaNhomKH"
        strSQL &= " ,Trangthai=case when v.s_StateID=0 then N'Đang đặt hàng' when v.s_StateID=1 then N'Đã xuất hàng' when v.s_StateID=2 then N'Đã hủy' else N'N/A' end"
        strSQL &= " from V_PurchaseOrders v"
        strSQL &= " LEFT JOIN Ls_ObjectGroups og ON v.s_ObjectGroup_ID=og.s_ID"
        If strGroup <> "" Then
            strSQL &= " LEFT JOIN LS_Objects o ON v.s_Object_ID = o.s_ID"
        End If
        strSQL &= " where 1=1"
        Dim strField As String = "dt_orderdate"
        Dim strDate As String = getQueryDate(cseTime, fromDate, toDate, strField)
        If strDate <> "" Then
            strSQL &= strDate
        End If
        'Phân quyền theo nhóm khách hàng
        If uid.ToLower <> "admin" Then
            strSQL &= " AND v.s_ObjectGroup_ID IN " & Me.DanhsachPhanquyenNhomKH(uid)
            strSQL &= " AND v.s_EmployeeID IN " & Me.DanhsachPhanquyenNhanvien(uid)
        End If
        If m_Multichinhanh Then
            strSQL &= PhanQuyenChinhanh(uid, "v")
        End If
        strSQL &= " order by v.dt_orderdate desc, i_IDSort  desc"
        Return getTableSQL(strSQL, New SqlParameter("@uid", uid))
    End Function
    ''' <summary>
    ''' Passes the case and range to the POS list procedure and returns its rows unchanged.
    ''' </summary>
    Public Function getList_POS(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim strSQL As String = "exec [sp_getList_Case_PurchaseOrder_POS] @caseTime,@fromDate,@toDate "
        Dim arr(2) As SqlParameter
        arr(0) = New SqlParameter("@fromDate", fromDate)
        arr(1) = New SqlParameter("@toDate", toDate)
        arr(2) = New SqlParameter("@caseTime", cseTime)
        Return getTableSQL(strSQL, arr)
    End Function
    Public Function getListPurchaseOrderDetail(ByVal s_ID As String) As DataTable
        Dim strSQL As String = "Exec sp_getListDetail_PurchaseOrder @s_ID"
        Dim tblList As DataTable = getTableSQL(strSQL, New SqlParameter("@s_ID", s_ID))
        Return tblList
    End Function
    ''' <summary>
    ''' This and the following detail readers pass their arguments to a stored procedure and return
    ''' its table, or Nothing when the query fails.
    ''' </summary>
    Public Function getListPurchaseOrderDetail_POS(ByVal s_ID As String) As DataTable
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        Dim strSQL As String = "Exec [sp_getListDetail_PurchaseOrder_POS] @s_ID"
        Dim tblList As DataTable = getTableSQL(strSQL, arr)
        If tblList Is Nothing Then
            Return Nothing
        Else
            Return tblList
        End If
    End Function
    ''' <summary>
    ''' `isCopy` is passed straight through, so the procedure alone decides how copied detail
    ''' differs from transferred detail.
    ''' </summary>
    Public Function getListPurchaseOrderDetail_Transfer(ByVal s_ID As String, ByVal isCopy As Boolean) As DataTable
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        arr(1) = New SqlParameter("@isCopy", isCopy)
        Dim strSQL As String = "Exec [sp_getListDetail_PurchaseOrder_Transfer] @s_ID,@isCopy"
        Dim tblList As DataTable = getTableSQL(strSQL, arr)
        If tblList Is Nothing Then
            Return Nothing
        Else
            Return tblList
        End If
    End Function
    Public Function getListPurchaseOrderDetail_Transfer_POS(ByVal s_ID As String, ByVal isCopy As Boolean) As DataTable
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        arr(1) = New SqlParameter("@isCopy", isCopy)
        Dim strSQL As String = "Exec [sp_getListDetail_PurchaseOrder_Transfer_POS] @s_ID,@isCopy"
        Dim tblList As DataTable = getTableSQL(strSQL, arr)
        If tblList Is Nothing Then
            Return Nothing
        Else
            Return tblList
        End If
    End Function
    Public Function getListPurchaseOrderDetail_GroupedTransfer(ByVal s_ID As String) As DataTable
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        Dim strSQL As String = "Exec [sp_getListDetail_PurchaseOrder_GroupedTransfer] @s_ID"
        Dim tblList As DataTable = getTableSQL(strSQL, arr)
        If tblList Is Nothing Then
            Return Nothing
        Else
            Return tblList
        End If
    End Function
    ''' <summary>
    ''' Prepends an add-new placeholder row with `s_ID` "-1" to the payment terms, or returns
    ''' Nothing if the list fails to load.
    ''' </summary>
    Function getListPaymentTerm() As DataTable
        Dim cls As New DALLS_PaymentTerm
        Dim tblList As DataTable = cls.getList
        If tblList Is Nothing Then Return Nothing
        Dim dr = tblList.NewRow
        dr("s_ID") = "-1"
        dr("IDKH_s") = m_AddNew
        dr("s_Name") = ""
        tblList.Rows.InsertAt(dr, 0)
        Return tblList
    End Function
    ''' <summary>
    ''' Prepends a select-all row with `s_ID` "-1" to the product groups for a filter picker.
    ''' </summary>
    Function getListGroup() As DataTable
        Dim cls As New DALLS_ProductGroups
        Dim tblList As DataTable = cls.getList
        Dim dr = tblList.NewRow
        dr("s_ID") = "-1"
        dr("s_ProductGroup_ID") = m_SelectAll
        dr("s_Name") = m_SelectAll
        tblList.Rows.InsertAt(dr, 0)
        Return tblList
    End Function
    ''' <summary>
    ''' The add-new placeholder is flagged as a valid customer so it passes the `b_Valid` row
    ''' filter. That filter limits the `DefaultView` only, and all rows stay in the table itself.
    ''' </summary>
    Function getListObject() As DataTable
        Dim cls As New DALLS_Objects
        Dim tblList As DataTable = cls.getList(True, False)
        If tblList Is Nothing Then Return Nothing
        Dim dr = tblList.NewRow
        dr("s_ID") = "-1"
        dr("s_Object_ID") = m_AddNew
        dr("s_Name") = m_AddNew
        dr("b_Customer") = True
        dr("b_Valid") = True
        tblList.Rows.InsertAt(dr, 0)
        tblList.DefaultView.RowFilter = "b_Valid=True"
        Return tblList
    End Function
    ''' <summary>
    ''' Returns the sale units table from `DALPR_Product_Units` as is.
    ''' </summary>
    Function getListUnitSale() As DataTable
        Dim cls As New DALPR_Product_Units
        Dim tblList As DataTable = cls.getListUnitSale
        Return tblList
    End Function
    ''' <summary>
    ''' Returns the unit prices for one product. The overload below returns the unfiltered price
    ''' list.
    ''' </summary>
    Function getListPrice(ByVal s_Product_ID As String) As DataTable
        Dim cls As New DALPR_Product_UnitPrices
        Dim tblList As DataTable = cls.getListPrice(s_Product_ID)
        If tblList Is Nothing Then Return Nothing

        Return tblList
    End Function
    Function getListPrice() As DataTable
        Dim cls As New DALPR_Product_UnitPrices
        Dim tblList As DataTable = cls.getListPrice()
        If tblList Is Nothing Then Return Nothing

        Return tblList
    End Function
    ''' <summary>
    ''' Returns the currency list from `DALLS_Currency` as is.
    ''' </summary>
    Function getListCurrency() As DataTable
        Dim cls As New DALLS_Currency
        Dim tblList As DataTable = cls.getList
        Return tblList
    End Function
    ''' <summary>
    ''' Returns the quotes the procedure lists for the given order date, or Nothing on failure.
    ''' </summary>
    Function getListQuote(ByVal dt_OrderDate As Date) As DataTable
        Dim strSQL As String = ""
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@dt_OrderDate", dt_OrderDate)
        strSQL = "Exec sp_getListQuote_PurchaseOrder @dt_OrderDate"
        Dim tblList As DataTable = getTableSQL(strSQL, arr)
        If tblList Is Nothing Then
            Return Nothing
        Else
            Return tblList
        End If
    End Function
    ''' <summary>
    ''' Builds an unsaved purchase order model from a quote. Totals, tax, deduction and terms are
    ''' copied, and the state is set to initial values. `m_Total2` becomes the order total and
    ''' `m_Total1` the discount total. `s_ID` carries the quote's ID, and `UPDATEDB` inserts only
    ''' when `s_ID` is empty. Detail lines come from the quote's lines, and the service list is left
    ''' Nothing.
    ''' </summary>
    Function getQuoteInfo(ByVal s_Quote_ID As String) As MLS_PurchaseOrder
        Dim cls As New DALLS_Quote
        Dim mQuote As MLS_Quote = cls.getInfo(s_Quote_ID)

        Dim mPurchase As New MLS_PurchaseOrder
        mPurchase.s_ID = mQuote.s_ID
        mPurchase.s_Order_ID = mQuote.s_Order_ID
        mPurchase.s_Char = ""
        mPurchase.i_ItemID = 0
        mPurchase.dt_OrderDate = mQuote.dt_CreateDate
        mPurchase.s_EmployeeID = mQuote.s_Employee_ID
        mPurchase.s_Object_ID = mQuote.s_Object_ID
        mPurchase.s_DeliverableAddress = ""
        mPurchase.s_PayableAddress = ""
        mPurchase.s_ContactID = ""
        mPurchase.m_Ordertotal = mQuote.m_Total2
        mPurchase.s_Note = mQuote.s_Note
        mPurchase.f_VAT = mQuote.f_VAT
        mPurchase.m_VAT = mQuote.m_VAT
        mPurchase.m_OrderTotal_Discount = mQuote.m_Total1
        mPurchase.m_Per = mQuote.m_Deduction
        mPurchase.f_Per = mQuote.f_Deduction
        mPurchase.i_IDSort = mQuote.i_IDSort
        mPurchase.s_Word = mQuote.s_Word
        mPurchase.s_GroupProduct = ""
        mPurchase.s_FullOrderDate = ""
        mPurchase.s_SymbolInvoice = ""
        mPurchase.i_TermID = mQuote.i_TermID
        mPurchase.s_Invoice = ""
        mPurchase.b_isFinish = False
        mPurchase.s_Quote_ID = mQuote.s_ID
        mPurchase.s_Quote_IDchar = mQuote.s_Order_ID
        mPurchase.b_isPartially = False
        mPurchase.b_isEnough = False
        mPurchase.b_isOver = False
        mPurchase.s_State = "Đang đặt hàng"
        mPurchase.s_StateID = 0
        mPurchase.d_EndDate = mQuote.dt_CreateDate
        mPurchase.s_DiscountDetail_ID = ""
        Dim clsDt As New DALPR_PurchaseOrderDetail
        mPurchase.arrDetail = clsDt.getInfoQuoteDetail(s_Quote_ID)
        mPurchase.arrService = Nothing
        Return mPurchase
    End Function
    ''' <summary>
    ''' Returns the quote's document code for its key, or an empty string when the query fails or
    ''' finds no quote.
    ''' </summary>
    Public Function getQuoteID(ByVal s_ID As String) As String
        Dim strSQL As String = ""
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        strSQL = "Select * from LS_Quote Where s_ID=@s_ID"
        Dim tbl As DataTable = getTableSQL(strSQL, arr)
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                Return isNull(tbl.Rows(0)("s_Order_ID"), "")
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Builds an unsaved purchase order model from a sales order in the same shape as
    ''' `getQuoteInfo`. The source order's ID and code are placed in `s_Quote_ID` and
    ''' `s_Quote_IDchar`, and its detail lines come from `getInfoOrderDetail`.
    ''' </summary>
    Function getOrderInfo(ByVal s_Order_ID As String) As MLS_PurchaseOrder
        Dim cls As New DALLS_Order
        Dim mOrder As MLS_Order = cls.getInfo(s_Order_ID, False, False)
        Dim mPurchase As New MLS_PurchaseOrder
        mPurchase.s_ID = mOrder.s_ID
        mPurchase.s_Order_ID = mOrder.s_Order_ID
        mPurchase.s_Char = ""
        mPurchase.i_ItemID = 0
        mPurchase.dt_OrderDate = mOrder.dt_OrderDate
        mPurchase.s_EmployeeID = mOrder.s_EmployeeID
        mPurchase.s_Object_ID = mOrder.s_ObjectID
        mPurchase.s_DeliverableAddress = ""
        mPurchase.s_PayableAddress = ""
        mPurchase.s_ContactID = ""
        mPurchase.m_Ordertotal = mOrder.m_Ordertotal
        mPurchase.s_Note = mOrder.s_Note
        mPurchase.f_VAT = mOrder.f_VAT
        mPurchase.m_VAT = mOrder.m_VAT
        mPurchase.m_OrderTotal_Discount = mOrder.m_OrderTotalDiscount
        mPurchase.m_Per = mOrder.m_Per
        mPurchase.f_Per = mOrder.f_Per
        mPurchase.i_IDSort = mOrder.i_IDSort
        mPurchase.s_Word = mOrder.s_Word
        mPurchase.s_GroupProduct = ""
        mPurchase.s_FullOrderDate = ""
        mPurchase.s_SymbolInvoice = ""
        mPurchase.s_Invoice = ""
        mPurchase.b_isFinish = False
        mPurchase.s_Quote_ID = mOrder.s_ID
        mPurchase.s_Quote_IDchar = mOrder.s_Order_ID
        mPurchase.b_isPartially = False
        mPurchase.b_isEnough = False
        mPurchase.b_isOver = False
        mPurchase.s_State = "Đang đặt hàng"
        mPurchase.s_StateID = 0
        mPurchase.d_EndDate = mOrder.dt_OrderDate
        mPurchase.s_DiscountDetail_ID = ""
        Dim clsDt As New DALPR_PurchaseOrderDetail
        mPurchase.arrDetail = clsDt.getInfoOrderDetail(s_Order_ID)
        mPurchase.arrService = Nothing
        Return mPurchase
    End Function
    ''' <summary>
    ''' Asks the procedure for the ID of an order relative to a sort value, according to `nCase`. It
    ''' returns the first row's `s_ID`, or an empty string when there is none.
    ''' </summary>
    Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim id As String = ""
        Dim strSQL As String = ""
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@IDSort", IDSort)
        arr(1) = New SqlParameter("@nCase", nCase)
        strSQL = "Exec sp_getItemID_PurchaseOrder @nCase,@IDSort"
        Dim tblList As DataTable = getTableSQL(strSQL, arr)
        If Not tblList Is Nothing Then
            If tblList.Rows.Count > 0 Then
                id = tblList.Rows(0)("s_ID")
            End If
        End If
        Return id
    End Function
    ''' <summary>
    ''' Rebuilds a document code as the number, a hyphen and the date as two-digit day, month and
    ''' year. For example, 15 on day 3 of month 7 in a year ending 25 gives 15-030725. The result is
    ''' True when the check procedure returns any row for that code with the given `s_ID`.
    ''' </summary>
    Function checkSophieu(ByVal s_Num As Double, ByVal d_Date As Date, ByVal s_ID As String) As Boolean
        Dim strSQL As String = ""
        Dim arr(2) As SqlParameter
        strSQL = "Exec sp_CheckNumber_PurchaseOrder @s_Order_ID, @s_ID"
        arr(0) = New SqlParameter("@s_Order_ID", s_Num & "-" & Format(d_Date, "ddMMyy"))
        arr(1) = New SqlParameter("@s_ID", s_ID)
        Dim tblList As DataTable = getTableSQL(strSQL, arr)
        If Not tblList Is Nothing Then
            If tblList.Rows.Count > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns the numeric part of the order's code from the procedure, or 0 when the query fails,
    ''' finds no row or the value is null.
    ''' </summary>
    Function getNumID(ByVal s_ID As String) As Double
        Dim strSQL As String = ""
        Dim arr(0) As SqlParameter
        strSQL = "Exec sp_getNumID_PurchaseOrder @s_ID"
        arr(0) = New SqlParameter("@s_ID", s_ID)
        Dim tblList As DataTable = getTableSQL(strSQL, arr)
        If Not tblList Is Nothing Then
            If tblList.Rows.Count > 0 Then
                Return isNull(tblList.Rows(0)("s_Num"), 0)
            End If
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Returns the procedure's debt rows for one customer without post-processing.
    ''' </summary>
    Function getDebt(ByVal s_Object_ID As String) As DataTable
        Dim strSQL As String = ""
        strSQL = "exec sp_getDebt @s_Object_ID"
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_Object_ID", s_Object_ID)

        Dim tblList As DataTable = getTableSQL(strSQL, arr)
        Return tblList
    End Function
    ''' <summary>
    ''' Returns the quote key stored on the order, or an empty string when there is none.
    ''' </summary>
    Function getIDQuote(ByVal s_ID As String) As String
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        Dim strSQL As String = "Select TOP 1 s_Quote_ID from LS_PurchaseOrders Where s_ID=@s_ID"
        Dim tbl As DataTable = getTableSQL(strSQL, arr)
        If Not tbl Is Nothing Then
            If tbl.Rows.Count > 0 Then
                Return isNull(tbl.Rows(0)("s_Quote_ID"), "")
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Returns the quote to pending status text only. Unlike `UPDATEDB`, which also sets
    ''' `i_Status`, this leaves `i_Status` unchanged.
    ''' </summary>
    Function UpdateStateQuote(ByVal ID As String) As Boolean
        Dim strSQL As String = ""
        If ID <> "" Then
            strSQL = " Update LS_Quote Set s_Status=N'Đang báo giá' Where s_ID=@s_ID"
        End If
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", ID)
        Return execSQL(strSQL, arr)

    End Function
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim strSQL As String = ""
        Select Case nCase
            Case 0 'Lay tat
                strSQL = "Select * from Ls_PurchaseOrders"
                strSQL &= " Select dt.* from Pr_PurchaseOrderDetails dt"
            Case 1 'Lay mới
                strSQL = "Select * from Ls_PurchaseOrders WHERE isnull(b_isSend,0)=0"
                strSQL &= " Select dt.* from Pr_PurchaseOrderDetails dt,Ls_PurchaseOrders ls WHERE dt.s_OrderID=ls.s_ID AND isnull(ls.b_isSend,0)=0"
            Case 2 'Lay theo ID
                strSQL = "Select * from Ls_PurchaseOrders WHERE s_ID=@ID"
                strSQL &= " Select dt.* from Pr_PurchaseOrderDetails dt WHERE dt.s_OrderID=@ID"
        End Select
        Dim arr() As SqlParameter = {New SqlParameter("@ID", ID)}
        Return getDatasetSQL(strSQL, arr)
    End Function
    ''' <summary>
    ''' Marks the order as sent and stamps the send time, which removes it from the `nCase` 1
    ''' selection in `GetlistUpload`.
    ''' </summary>
    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        Dim strSQL As String = "UPDATE [Ls_PurchaseOrders] SET b_isSend=1,dt_DateSend=getdate() WHERE s_ID=@ID"
        Dim arr() As SqlParameter = {New SqlParameter("@ID", ID)}
        Return execSQL(strSQL, arr)
    End Function
End Class
