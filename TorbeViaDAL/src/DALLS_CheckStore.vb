' Handles stock-check data: a running barcode tally in Ls_BarcodeCheckStore, check headers in
' LS_CheckStore with detail rows in PR_CheckStore, and on-hand quantities computed from the
' V_Thekho view as the sum of ExChange*(QImport-QOrder). UPDATEDB saves a header and its details
' in one transaction from CreateTransaction, replacing all detail rows on edit. LoadInfoProduct
' and LoadNewProduct each run one batch that returns three result sets, then rescale stored
' quantities into each row's recorded unit with f_ConvertedQuantity from PR_Product_Units.
' UpdateFromOtherOrder sets or clears the isEditIncrease/isEditDecrease links to other documents,
' and IsDelete refuses deletion while either link is set.
Imports System.Data.SqlClient
Imports TorbeVia.Model

Public Class DALLS_CheckStore
    Inherits DALSQL
    Public Function UpdateCheckStoreBarcode(ByVal Product_ID As String, ByVal Qty As Double) As Boolean
        Dim strSQL As String = ""
        strSQL += " if (Select count(*) from Ls_BarcodeCheckStore where Product_ID=@Product_ID)=0"
        strSQL += " Insert into Ls_BarcodeCheckStore(s_ID,Product_ID,Qty,[Ordinal]) "
        strSQL += " Select newid(),@Product_ID,@Qty,(Select isnull(max([Ordinal]),0)+1 from Ls_BarcodeCheckStore)"
        strSQL += " else "
        strSQL += " Update Ls_BarcodeCheckStore set Qty=isnull(Qty,0)+@Qty where Product_ID=@Product_ID"
        Return execSQL(strSQL, New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@Qty", Qty))
    End Function
    ''' <summary>
    ''' Sets Qty to the given value instead of accumulating it as UpdateCheckStoreBarcode does. A
    ''' product not yet in the tally gets no row from this statement.
    ''' </summary>
    Public Function UpdateQtyCheckStore(ByVal Product_ID As String, ByVal Qty As Double) As Boolean
        Dim strSQL As String = ""
        strSQL += " Update Ls_BarcodeCheckStore set Qty=@Qty where Product_ID=@Product_ID"
        Return execSQL(strSQL, New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@Qty", Qty))
    End Function
    Public Function DeleteCheckStore(ByVal Product_ID As String) As Boolean
        Dim strSQL As String = ""
        strSQL += " Delete from Ls_BarcodeCheckStore where Product_ID=@Product_ID"
        Return execSQL(strSQL, New SqlParameter("@Product_ID", Product_ID))
    End Function
    ''' <summary>
    ''' This overload takes no key and empties the whole tally table.
    ''' </summary>
    Public Function DeleteCheckStore() As Boolean
        Dim strSQL As String = ""
        strSQL += " Delete from Ls_BarcodeCheckStore"
        Return execSQL(strSQL)
    End Function
    ''' <summary>
    ''' The inner join on Ls_Products leaves out tally rows whose Product_ID matches no product.
    ''' IsChange is a constant false bit column for the caller to set.
    ''' </summary>
    Public Function getListCheckStoreBarcode() As DataTable
        Dim strSQL As String = ""
        strSQL = "Select cast(0 as bit) as IsChange, ls.s_Product_ID,ls.s_Name,pr.* from Ls_Products ls,Ls_BarcodeCheckStore pr"
        strSQL += " where ls.s_ID=pr.Product_ID"
        strSQL += " Order by pr.Ordinal asc"
        Return getTableSQL(strSQL)
    End Function
    ''' <summary>
    ''' An empty s_ID means a new check. The new ID is written back into m, so the caller sees it
    ''' after the call and the detail loop can use it. Any failed step rolls back and returns False.
    ''' An exception is shown in a message box and also returns False.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_CheckStore) As Boolean
        Dim cnMF As M_Connection = Me.CreateTransaction()
        If cnMF Is Nothing Then Return False
        Try

            Dim isEdit As Boolean = False
            Dim strSQL As String
            ' Machinhanh is written only by the insert, so an edit keeps the header's existing
            ' value.
            If m.s_ID = "" Then
                m.s_ID = Me.getNewID
                strSQL = "Insert into [LS_CheckStore](Machinhanh,[s_ID], [s_Store_ID], [dt_DayMonth], [s_Note]) values(@Machinhanh,@s_ID, @s_Store_ID, @dt_DayMonth, @s_Note)"
            Else
                strSQL = "Update [LS_CheckStore] set [s_Store_ID]=@s_Store_ID, [dt_DayMonth]=@dt_DayMonth, [s_Note]=@s_Note where [s_ID]=@s_ID"
                isEdit = True
            End If
            Dim arrParam(5) As SqlParameter
            arrParam(0) = New SqlParameter("@s_ID", m.s_ID)
            arrParam(1) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
            arrParam(2) = New SqlParameter("@dt_DayMonth", m.dt_DayMonth)
            arrParam(3) = New SqlParameter("@s_Note", m.s_Note)
            arrParam(4) = New SqlParameter("@i_IDSort", m.i_IDSort)
            arrParam(5) = New SqlParameter("@Machinhanh", m_Machinhanh)
            If Me.execSQL(cnMF, strSQL, arrParam) Then
                ' The old details are deleted after the header update and inside the same
                ' transaction, so a failed reinsert below also undoes this delete.
                If isEdit Then
                    If Not Me.DEL_Detail(m.s_ID, cnMF) Then
                        cnMF.Rollback()
                        Return False
                    End If
                End If

                For Each m1 As MPR_CheckStore In m.ArrProduct
                    ' Each detail row takes the header ID, which for a new check is the one just
                    ' generated.
                    m1.s_IDCheck = m.s_ID
                    If Not Me.UPDATE_Detail(m1, cnMF) Then
                        cnMF.Rollback()
                        Return False
                    End If
                Next
                cnMF.Commit()
                Return True
            Else
                ' The header statement failed, so the transaction is rolled back and control falls
                ' through to Return False.
                cnMF.Rollback()
            End If
        Catch ex As Exception
            If cnMF IsNot Nothing Then
                cnMF.Rollback()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Always inserts and never updates. Replacing existing details depends on UPDATEDB having run
    ''' DEL_Detail first on the same connection.
    ''' </summary>
    Private Function UPDATE_Detail(ByVal m As MPR_CheckStore, ByVal cn As M_Connection) As Boolean
        Dim isSussec As Boolean = False
        Dim strSQL As String = "Insert into [PR_CheckStore]([s_IDCheck], [s_Product_ID],[f_InstockCurrent], [f_Qty], [s_Unit], [s_Note]) values(@s_IDCheck, @s_Product_ID,@f_InstockCurrent, @f_Qty, @s_Unit,@s_Note)"
        Dim arrParam(7) As SqlParameter
        arrParam(0) = New SqlParameter("@s_ID", m.s_ID)
        arrParam(1) = New SqlParameter("@s_IDCheck", m.s_IDCheck)
        arrParam(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        arrParam(3) = New SqlParameter("@f_Qty", m.f_Qty)
        arrParam(4) = New SqlParameter("@s_Unit", m.s_Unit)
        arrParam(5) = New SqlParameter("@i_IDSort", m.i_IDSort)
        arrParam(6) = New SqlParameter("@s_Note", m.s_Note)
        arrParam(7) = New SqlParameter("@f_InstockCurrent", m.f_InstockCurrent)
        Return Me.execSQL(cn, strSQL, arrParam)
    End Function
    Private Function DEL_Detail(ByVal ID As String, ByVal cn As M_Connection) As Boolean
        Dim strSQL As String = "Delete from PR_CheckStore where [s_IDCheck]=@ID"
        Return Me.execSQL(cn, strSQL, New SqlParameter("@ID", ID))
    End Function
    ''' <summary>
    ''' Deletes only the header row. This statement leaves the PR_CheckStore details for that check
    ''' in place.
    ''' </summary>
    Public Function DELDB(ByVal ID As String) As Boolean
        Dim strSQL As String = "Delete from LS_CheckStore where [s_ID]=@ID"
        If Me.execSQL(strSQL, New SqlParameter("@ID", ID)) Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns on-hand stock of one product in one store as of DayMonth. The cutoff is widened by
    ''' one second, so a movement stamped at 10:00:00.5 counts for a DayMonth of 10:00:00. As an
    ''' example, ExChange 12 with QImport 3 and QOrder 1 contributes 24. isnull turns "no movements"
    ''' into 0.
    ''' </summary>
    Public Function Hangtontaithoidiem(ByVal Store As String, ByVal Product_ID As String, ByVal DayMonth As Date) As Double
        DayMonth = DayMonth.AddSeconds(1)
        Dim strSQL As String = ""
        strSQL = "Select  isnull(sum(v.ExChange*(v.QImport-v.QOrder)),0) as Q "
        strSQL += " from V_Thekho v "
        strSQL += " where v.Store_ID=@Store and v.Product_ID=@Product_ID AND v.dayMonth<=@DayMonth"
        Dim p(2) As SqlParameter
        p(0) = New SqlParameter("@Store", Store)
        p(1) = New SqlParameter("@DayMonth", DayMonth)
        p(2) = New SqlParameter("@Product_ID", Product_ID)
        Dim tb As DataTable = Me.getTableSQL(strSQL, p)
        If tb IsNot Nothing Then
            ' An aggregate without GROUP BY always returns exactly one row. When tb is Nothing the
            ' function reaches End Function and returns Double's default, 0.
            Return tb.Rows(0)("Q")
        End If
    End Function
    ''' <summary>
    ''' Gives the same stock figure per product for a whole store. GROUP BY makes Product_ID unique,
    ''' which allows it to be the primary key so callers can look rows up with Rows.Find.
    ''' </summary>
    Public Function Hangtontaithoidiem(ByVal Store As String, ByVal DayMonth As Date) As DataTable
        DayMonth = DayMonth.AddSeconds(1)
        Dim strSQL As String = ""
        strSQL = "Select v.Product_ID,isnull(sum(v.ExChange*(v.QImport-v.QOrder)),0) as Q"
        strSQL += " from V_Thekho v "
        strSQL += " where v.Store_ID=@Store AND v.dayMonth<=@DayMonth"
        strSQL += " Group by v.Product_ID"
        Dim p(1) As SqlParameter
        p(0) = New SqlParameter("@Store", Store)
        p(1) = New SqlParameter("@DayMonth", DayMonth)
        Dim tb As DataTable = Me.getTableSQL(strSQL, p)
        If tb IsNot Nothing Then
            tb.PrimaryKey = New DataColumn() {tb.Columns("Product_ID")}
        End If
        Return tb
    End Function
    Public Function LoadInfoProduct(ByVal ID As String, ByVal s_StoreID As String, ByVal m_strFormatNum As String) As DataTable
        Dim strSQL As String = "exec sp_getInfoProduct_CheckStore @ID,@s_StoreID"
        ' The executed batch returns three sets: this check's detail rows joined to visible
        ' products, the default-instock unit rows, and all unit rows. In the first set, u is '-1'
        ' when the detail stored no unit.
        strSQL = "select ls.s_Product_ID as s_Product_IDChar, ls.s_Name ,ls.m_UnitPrice    "
        strSQL += " , isnull(pr.f_InstockCurrent,0) as f_QtyRecords  "
        strSQL += " , isnull(pr.f_Qty,0) as f_Origin, isnull(pr.s_Unit,'-1') as u, cast(1 as float) as f_Exchange  "
        strSQL += " , isnull(pr.f_InstockCurrent ,0)-isnull(pr.f_Qty,0) as f_LessThan, ls.m_UnitPurchase  "
        strSQL += " , pr.*    "
        strSQL += " from pr_checkstore pr   "
        strSQL += " join ls_products ls on pr.s_product_id=ls.s_ID    "
        strSQL += " where pr.s_IDCheck=@ID and ls.b_Visible=1   "
        strSQL += " Order by ls.s_Name asc  "
        strSQL += " Select pr.* from PR_Product_Units pr where pr.b_DefaultInstock=1    "
        strSQL += " Select u.* from PR_Product_Units u  "
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@ID", ID)
        arr(1) = New SqlParameter("@s_StoreID", s_StoreID)
        Dim ds As DataSet = Me.getDatasetSQL(strSQL, arr)
        If ds Is Nothing Then Return Nothing
        Dim tbProduct As DataTable = ds.Tables(0)
        Dim tbNewProduct As DataTable = ds.Tables(1)
        ' For details with no stored unit, this fills s_Unit and f_Exchange from the product's
        ' default-instock unit, taking the first match. Quotes are doubled so the ID is a valid
        ' DataTable filter literal.
        For Each r As DataRow In tbNewProduct.Rows
            Dim s() As DataRow = tbProduct.Select("u='-1' and s_Product_ID='" & r("s_Product_ID").ToString.Replace("'", "''") & "'")
            If s.Length > 0 Then
                s(0)("s_Unit") = r("s_Unit")
                s(0)("f_Exchange") = r("f_ConvertedQuantity")
            End If
        Next
        tbNewProduct = ds.Tables(2)
        ' Rows changed by the previous loop still have u = '-1', so they are not rescaled here.
        ' Only details saved with an explicit unit are divided down from base quantity.
        Dim dr() As DataRow = tbProduct.Select("u<>'-1'")
        For Each r2 As DataRow In dr
            strSQL = "s_Product_ID='" & r2("s_Product_ID").ToString.Replace("'", "''") & "' and s_ID='" & r2("s_Unit").ToString.Replace("'", "''") & "'"
            Dim dr1() As DataRow = tbNewProduct.Select(strSQL)
            If dr1.Length > 0 Then
                ' A zero factor is skipped to avoid dividing by zero. Worked example: f_Qty 24,
                ' factor 12 and f_QtyRecords 30 give f_Qty 2 and f_LessThan 30/12 - 2 = 0.5, each
                ' formatted with m_strFormatNum.
                If dr1(0)("f_ConvertedQuantity") <> 0 Then
                    r2("f_Qty") = Format(r2("f_Qty") / dr1(0)("f_ConvertedQuantity"), m_strFormatNum)
                    r2("s_unit") = dr1(0)("s_Unit")
                    r2("f_LessThan") = Format(r2("f_QtyRecords") / dr1(0)("f_ConvertedQuantity") - r2("f_Qty"), m_strFormatNum)
                End If
            End If
        Next

        Return tbProduct
    End Function
    Public Function LoadNewProduct(ByVal ID As String, ByVal s_StoreID As String, ByVal m_strFormatNum As String) As DataTable
        Dim strSQL As String = "exec sp_LoadNewInfoProduct_CheckStore @ID,@s_StoreID"
        ' Lists every visible non-service product, left-joined to this check's details. isSelect
        ' marks products already in the check, f_QtyRecords starts at 0, and s_Unit falls back to
        ' the product's own unit.
        strSQL = "Select ls.s_ProductGroupID, ls.s_Product_ID as proID, ls.s_ID as Product_ID,ls.s_Name as Product_Name,ls.s_Object_ID"
        strSQL += " , isnull(pr.s_IDCheck,'') as s_IDCheck"
        strSQL += " , cast(0 as float) as f_QtyRecords"
        strSQL += " , isnull(pr.f_Qty,0) as f_Qty"
        strSQL += " , isnull(pr.f_Qty,0) as f_Origin"
        strSQL += " , isnull(pr.s_Unit,ls.s_Unit) as s_Unit"
        strSQL += " , isnull(pr.s_Unit,'-1') as u"
        strSQL += " , isnull(pr.i_IDSort,0) as i_IDSort"
        strSQL += " , isnull(pr.s_Note,'') as s_Note"
        strSQL += " , cast(1 as float) as f_Exchange"
        strSQL += " , isSelect =case when not pr.s_IDCheck is null then cast(1 as bit) else cast(0 as bit) end"
        strSQL += " , pr.f_InstockCurrent as f_InstockCurrent"
        strSQL += " from ls_Products ls"
        strSQL += " left join PR_CheckStore pr ON ls.s_ID=pr.s_Product_ID AND pr.[s_IDCheck]=@ID"
        strSQL += " where ls.b_Visible=1 and isnull(ls.b_IsService,0)=0"
        strSQL += " Order by ls.s_Name asc"
        strSQL += " Select pr.* from PR_Product_Units pr where pr.b_DefaultInstock=1"
        strSQL += " Select u.* from PR_Product_Units u"
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@ID", ID)
        arr(1) = New SqlParameter("@s_StoreID", s_StoreID)
        Dim ds As DataSet = Me.getDatasetSQL(strSQL, arr)
        If ds Is Nothing Then Return Nothing
        Dim tbProduct As DataTable = ds.Tables(0)
        Try
            ' Duplicate proID values make setting the key throw. The error is logged and the table
            ' is still returned, without a primary key.
            tbProduct.PrimaryKey = New DataColumn() {tbProduct.Columns("proID")}
        Catch ex As Exception
            WriteLog("Trung ma hang(" & ex.Message & ")")
        End Try

        Dim tbNewProduct As DataTable = ds.Tables(1)
        tbNewProduct = ds.Tables(2)
        ' Only f_Qty and s_Unit are rescaled here. f_Origin keeps the stored base quantity, so
        ' f_Qty 24 with factor 12 shows 2 while f_Origin stays 24.
        Dim dr() As DataRow = tbProduct.Select("u<>'-1'")
        For Each r2 As DataRow In dr
            strSQL = "s_Product_ID='" & r2("Product_ID").ToString.Replace("'", "''") & "' and s_ID='" & r2("s_Unit").ToString.Replace("'", "''") & "'"
            Dim dr1() As DataRow = tbNewProduct.Select(strSQL)
            If dr1.Length > 0 Then
                If dr1(0)("f_ConvertedQuantity") <> 0 Then
                    r2("f_Qty") = Format(r2("f_Qty") / dr1(0)("f_ConvertedQuantity"), m_strFormatNum)
                    r2("s_unit") = dr1(0)("s_Unit")
                End If
            End If
        Next

        Return tbProduct
    End Function
    Public Function GetInStock(ByVal Store As String, ByVal DayMonth As Date) As DataTable
        Dim strSQL As String = ""
        ' Counts every movement on or before DayMonth's calendar day, whatever its time, because
        ' DATEDIFF(day) compares whole days. Because the WHERE clause tests v.Store_ID, products
        ' with no movement rows in the store are dropped.
        strSQL = "Select ls.s_ProductGroupID,ls.s_ID, isnull(sum(v.ExChange*(v.QImport-v.QOrder)),0) as Q "
        strSQL += " from ls_Products ls left join V_Thekho v "
        strSQL += " on ls.s_ID=v.Product_ID and Datediff(day,v.dayMonth,isnull(@DayMonth,getdate()))>=0 "
        strSQL += " where v.Store_ID=@Store and isnull(ls.b_IsService,0)=0 Group by ls.s_ProductGroupID,ls.s_ID"
        Dim p(1) As SqlParameter
        p(0) = New SqlParameter("@Store", Store)
        p(1) = New SqlParameter("@DayMonth", DayMonth)
        Dim tb As DataTable = Me.getTableSQL(strSQL, p)
        Return tb
    End Function
    Public Function Update_for_ObjectOld(ByVal s_ID As String, ByVal Daymonth As Date, ByVal Store As String) As Boolean
        Dim strSQL As String = ""
        Dim p(2) As SqlParameter
        ' The first statement zeroes f_InstockCurrent on every detail of the check. The second
        ' overwrites it with computed stock for products that have movements, so details without
        ' movements stay 0.
        strSQL = " update pr_CheckStore set f_InstockCurrent=0 where s_IDCheck=@ID "
        strSQL += " update pr_CheckStore set f_InstockCurrent=t.Q from"
        strSQL += " (Select ls.s_ProductGroupID,ls.s_ID, isnull(sum(v.ExChange*(v.QImport-v.QOrder)),0) as Q "
        strSQL += " from ls_Products ls left join V_Thekho v "
        strSQL += " on ls.s_ID=v.Product_ID and Datediff(day,v.dayMonth,isnull(@DayMonth,getdate()))>=0 "
        strSQL += " where v.Store_ID=@Store and isnull(ls.b_IsService,0)=0 Group by ls.s_ProductGroupID,ls.s_ID"
        strSQL += " ) as t where pr_CheckStore.s_Product_ID=t.s_ID and pr_CheckStore.s_IDCheck=@ID"
        p(0) = New SqlParameter("@Store", Store)
        p(1) = New SqlParameter("@DayMonth", Daymonth)
        p(2) = New SqlParameter("@ID", s_ID)
        Return execSQL(strSQL, p)
    End Function
    Public Function getListUnit() As DataTable
        Dim dal As New DALMPr_Product_Store
        Return dal.getListUnit
    End Function
    Public Function getListStore() As DataTable
        Dim dal As New DALLS_Stores
        Dim tb As DataTable = dal.getList()
        Return tb
    End Function
    Public Function getListGroup() As DataTable
        Dim dal As New DALLS_ProductGroups
        ' A row with s_ID "0" and m_SelectAll as its names is inserted at index 0, ahead of the
        ' real groups.
        Dim tb As DataTable = dal.getList
        Dim dr As DataRow = tb.NewRow
        dr("s_ID") = "0"
        dr("s_ProductGroup_ID") = m_SelectAll
        dr("s_Name") = m_SelectAll
        tb.Rows.InsertAt(dr, 0)
        Return tb
    End Function
    Public Function getList() As DataTable
        ' This overload takes no arguments and returns whatever sp_getListCheckStore selects.
        Return getTableSQL("exec sp_getListCheckStore")

    End Function
    Public Function getList(ByVal Store_ID As String, ByVal isAll As Boolean, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim strSQL As String = " Select * from LS_CheckStore "
        strSQL += " where s_Store_ID=@StoreID"
        If Not isAll Then
            ' Both bounds are whole days and inclusive: the first test keeps checks on or after
            ' fromDate's day, the second keeps checks on or before toDate's day. A check at 23:59
            ' on toDate's day is included. The date parameters are still sent when isAll is True,
            ' but the SQL does not use them.
            strSQL += " AND Datediff(day,dt_dayMonth,@fromDate)<=0 AND Datediff(day,dt_dayMonth,@toDate)>=0"
        End If
        strSQL += " Order by dt_dayMonth desc"
        Dim arrParam(2) As SqlParameter
        arrParam(0) = New SqlParameter("@StoreID", Store_ID)
        arrParam(1) = New SqlParameter("@fromDate", fromDate)
        arrParam(2) = New SqlParameter("@toDate", toDate)
        Return Me.getTableSQL(strSQL, arrParam)
    End Function
    ''' <summary>
    ''' If the query fails or finds no row, a fresh MLS_CheckStore is returned rather than Nothing,
    ''' so callers have to test s_ID for "". Null columns map to defaults, and a null date becomes
    ''' Now.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_CheckStore
        Dim arrParam(0) As SqlParameter
        arrParam(0) = New SqlParameter("@ID", ID)
        Dim m As New MLS_CheckStore
        Dim tb As DataTable = Me.getTableSQL("exec sp_getInfoCheckStore @ID", arrParam)
        If tb IsNot Nothing Then
            If tb.Rows.Count > 0 Then
                m.s_ID = Me.IsNull(tb.Rows(0)("s_ID"), "")
                m.s_Store_ID = Me.IsNull(tb.Rows(0)("s_Store_ID"), "")
                m.dt_DayMonth = Me.IsNull(tb.Rows(0)("dt_DayMonth"), Now)
                m.s_Note = Me.IsNull(tb.Rows(0)("s_Note"), "")
                m.i_IDSort = Me.IsNull(tb.Rows(0)("i_IDSort"), 0)
                m.isEditIncrease = Me.IsNull(tb.Rows(0)("isEditIncrease"), 0)
                m.isEditDecrease = Me.IsNull(tb.Rows(0)("isEditDecrease"), 0)
                m.s_ImportOther_ID = Me.IsNull(tb.Rows(0)("s_ImportOther_ID"), "")
                m.s_OrderOther_ID = Me.IsNull(tb.Rows(0)("s_OrderOther_ID"), "")
                m.Machinhanh = Me.IsNull(tb.Rows(0)("Machinhanh"), 0)
            End If
        End If
        Return m
    End Function
    ''' <summary>
    ''' Returns True when another check for the same store falls in the same minute (DATEDIFF(mi) =
    ''' 0). When s_ID is given, the check itself is excluded. A failed query returns False, and no
    ''' match reaches End Function, which also returns False.
    ''' </summary>
    Public Function CheckUpdate(ByVal s_ID As String, ByVal Store_ID As String, ByVal dayMonth As Date) As Boolean
        Dim strSQL As String = ""
        strSQL = "Select TOP 1 C=1 from LS_CheckStore"
        strSQL += " where s_Store_ID=@Store_ID and Datediff(mi,dt_DayMonth,@dayMonth)=0"
        If s_ID <> "" Then
            strSQL += " AND [s_ID]<>@s_ID"
        End If
        Dim arrParam(2) As SqlParameter
        arrParam(0) = New SqlParameter("@Store_ID", Store_ID)
        arrParam(1) = New SqlParameter("@dayMonth", dayMonth)
        arrParam(2) = New SqlParameter("@s_ID", s_ID)
        Dim tb As DataTable = Me.getTableSQL(strSQL, arrParam)
        If tb Is Nothing Then Return False
        If tb.Rows.Count > 0 Then
            Return True
        End If
    End Function
    Public Function UpdateFromOtherOrder(ByVal s_ID As String, ByVal isEditIncrease As Integer, ByVal isEditDecrease As Integer, ByVal s_IOOther_ID As String, ByVal IsDel As Boolean, ByVal cn As M_Connection) As Boolean
        Dim strSQL As String = ""
        Dim tb As DataTable
        Dim arrParam() As SqlParameter
        ' For a deletion, this finds the check linked to that other document through either link
        ' column. If no check is linked, it returns True with nothing to change. Otherwise the
        ' found ID replaces s_ID.
        If IsDel Then
            strSQL = "select TOP 1 S_ID from LS_CheckStore where s_ImportOther_ID=@s_IOOther_ID or s_OrderOther_ID=@s_IOOther_ID"
            tb = Me.getTableSQL(cn, strSQL, New SqlParameter("@s_IOOther_ID", s_IOOther_ID))
            If tb Is Nothing Then
                Return False
            ElseIf tb.Rows.Count > 0 Then
                s_ID = tb.Rows(0)("s_ID")
            Else
                Return True
            End If
        End If
        ' -1 leaves a flag alone, 1 sets the flag and stores the document ID, and any other value
        ' clears the flag and nulls the link.
        If isEditIncrease <> -1 Then
            If isEditIncrease = 1 Then
                strSQL = "Update [LS_CheckStore]  set  [isEditIncrease]=1 , s_ImportOther_ID=@s_IOOther_ID where [s_ID]=@s_ID"
            Else
                strSQL = "Update [LS_CheckStore]  set  [isEditIncrease]=0 , s_ImportOther_ID=null where [s_ID]=@s_ID"
            End If
        End If
        If isEditDecrease <> -1 Then
            If isEditDecrease = 1 Then
                strSQL = "Update [LS_CheckStore]  set [isEditDecrease]=1 , s_OrderOther_ID=@s_IOOther_ID where [s_ID]=@s_ID "
            Else
                strSQL = "Update [LS_CheckStore]  set [isEditDecrease]=0 , s_OrderOther_ID=null where [s_ID]=@s_ID "
            End If
        End If
        ReDim arrParam(1)
        arrParam(0) = New SqlParameter("@s_ID", s_ID)
        arrParam(1) = New SqlParameter("@s_IOOther_ID", Me.IsNull(s_IOOther_ID, ""))
        ' The statement runs on the caller's cn, so it commits or rolls back with the caller's
        ' work.
        Return execSQL(cn, strSQL, arrParam)
    End Function
    ''' <summary>
    ''' Returns False only when the check row exists and has isEditIncrease or isEditDecrease set. A
    ''' missing row or a failed query gives True, and null flags count as False.
    ''' </summary>
    Public Function IsDelete(ByVal CheckId As String) As Boolean
        Dim canDelete As Boolean = True
        Dim strSQL As String = "SELECT isEditIncrease,isEditDecrease FROM LS_CheckStore WHERE s_ID=@s_ID"
        Dim tb As DataTable = getTableSQL(strSQL, New SqlParameter("@s_ID", CheckId))
        If Not IsNothing(tb) AndAlso tb.Rows.Count > 0 Then
            Dim isEditIncrease As Boolean = IsNull(tb.Rows(0)("isEditIncrease"), False)
            Dim isEditDecrease As Boolean = IsNull(tb.Rows(0)("isEditDecrease"), False)
            If isEditIncrease OrElse isEditDecrease Then
                canDelete = False
            End If
        End If
        Return canDelete
    End Function

End Class
