' Saves, deletes and reads finished-product import vouchers. Each voucher has a header in
' Ls_Import_EndProduct, product lines in PR_ImportDetail_EndProduct, and material lines in
' PR_DetailMaterials that link to a product line through ImportDetail_ID. UpdateDB and DeleteDB
' run on one M_Connection from CreateTransaction. Saving an existing voucher first calls
' DeleteDetail, which reverses the voucher's stock effects and removes its lines. UpdateTP and
' UpdateNVL then reinsert the lines: product lines add Quantity×Exchange to
' PR_Product_Store.f_CurInstock, and material lines subtract Qty×Exchange. getInfoDetail returns
' both line tables in the DataSet shape that UpdateDB reads back.
Imports System.Data.SqlClient
Imports TorbeVia.Model

Public Class DAL_Ls_Import_EndProduct
    Inherits DALSQL
    Public Function getNew_ID() As String
        Return getNewID()
    End Function
    ''' <summary>
    ''' Returns the next sort number, max plus one, from the product-line table when isEndPro is set
    ''' and from the material table otherwise. For example, a maximum of 7 gives 8. An empty table
    ''' makes MAX return NULL, so the IsNull fallback of 0 gives 1. A missing result table gives 0.
    ''' </summary>
    Public Function getIDSort(ByVal isEndPro As Boolean) As Double
        Dim sSQL As String = ""
        If isEndPro Then
            ' The two tables name their sort column differently: i_IDSort here and IDSort in
            ' PR_DetailMaterials.
            sSQL = "select max(i_IDSort)as t from PR_ImportDetail_EndProduct"
        Else : sSQL = "select max(IDSort)as t from PR_DetailMaterials"
        End If
        Dim db As DataTable = getTableSQL(sSQL)
        If Not db Is Nothing AndAlso db.Rows.Count > 0 Then
            Return IsNull(db.Rows(0)("t"), 0) + 1
        Else : Return 0
        End If
    End Function
    ''' <summary>
    ''' True when another voucher already uses s_Number_ID. When s_ID is given, that voucher is
    ''' excluded, so re-saving a voucher with its own number does not count as a duplicate.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_Number_ID As String, ByVal s_ID As String) As Boolean
        Dim sSQL As String = ""
        If s_ID <> "" Then
            sSQL = "Select count(*) as c from Ls_Import_EndProduct where s_Number_ID=@s_Number_ID and s_ID<>@s_ID    "
        Else : sSQL = "Select count(*) as c from Ls_Import_EndProduct where s_Number_ID=@s_Number_ID"
        End If
        ' Both parameters are passed in both cases; the query without s_ID simply leaves @s_ID
        ' unreferenced.
        Dim arrPara(1) As SqlParameter
        arrPara(0) = New SqlParameter("@s_Number_ID", s_Number_ID)
        arrPara(1) = New SqlParameter("@s_ID", s_ID)
        Dim db As DataTable = getTableSQL(sSQL, arrPara)
        If Not db Is Nothing Then
            ' COUNT(*) always yields exactly one row, so Rows(0) exists whenever a table comes
            ' back.
            If db.Rows(0)("c") > 0 Then
                Return True
            End If
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes the header, then rewrites all detail lines and their stock effects inside one
    ''' transaction. Every failing step returns False before reaching Commit, and Commit runs only
    ''' after every line and stock check has passed.
    ''' </summary>
    Public Function UpdateDB(ByVal m As MLs_Import_EndProduct, ByVal ds As DataSet) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try
            Dim sSQL As String = ""
            Dim b_Export As Boolean = False
            ' A non-empty s_ID means the voucher already exists. b_Export records this so its old
            ' lines are removed before the new ones are inserted.
            If m.s_ID <> "" Then
                b_Export = True
                sSQL = "Update [Ls_Import_EndProduct] set [s_Number_ID]=@s_Number_ID, [dt_DayMonth]=@dt_DayMonth,"
                sSQL += " [s_Employee_ID]=@s_Employee_ID, [m_Total]=@m_Total, [s_Note]=@s_Note,"
                sSQL += " [s_Editor]=@s_Editor, [dt_Edit]=getdate() where [s_ID]=@s_ID "
            Else
                ' The new ID is stored back on m, so the caller sees it and the detail lines below
                ' use it as their s_Number_ID.
                m.s_ID = getNewID()
                sSQL = "Insert into [Ls_Import_EndProduct](Machinhanh,[s_ID], [s_Number_ID], [dt_DayMonth], [s_Employee_ID], [m_Total], [s_Note], "
                sSQL += " [s_Creator], [s_Editor], [dt_Create], [dt_Edit]) "
                sSQL += " values(@Machinhanh,@s_ID, @s_Number_ID, @dt_DayMonth, @s_Employee_ID, @m_Total, @s_Note,@s_Creator, @s_Editor, @dt_Create, @dt_Edit)"
            End If
            ' Both statements share one array. The UPDATE leaves @s_Creator, @dt_Create, @dt_Edit
            ' and @Machinhanh unreferenced and stamps dt_Edit with getdate() instead.
            Dim arrPara(10) As SqlParameter
            arrPara(0) = New SqlParameter("@s_ID", m.s_ID)
            arrPara(1) = New SqlParameter("@s_Number_ID", m.s_Number_ID)
            arrPara(2) = New SqlParameter("@dt_DayMonth", m.dt_DayMonth)
            arrPara(3) = New SqlParameter("@s_Employee_ID", m.s_Employee_ID)
            arrPara(4) = New SqlParameter("@m_Total", m.m_Total)
            arrPara(5) = New SqlParameter("@s_Note", m.s_Note)
            arrPara(6) = New SqlParameter("@s_Creator", m.s_Creator)
            arrPara(7) = New SqlParameter("@s_Editor", m.s_Editor)
            arrPara(8) = New SqlParameter("@dt_Create", m.dt_Create)
            arrPara(9) = New SqlParameter("@dt_Edit", m.dt_Edit)
            ' The branch value comes from the inherited m_Machinhanh, not from the model's own
            ' Machinhanh.
            arrPara(10) = New SqlParameter("@Machinhanh", m_Machinhanh)
            If execSQL(cn, sSQL, arrPara) Then
                ' b_Adm decides whether the Kiemtratonkho checks run, both for the old lines and
                ' for each material line.
                Dim b_Adm As Boolean = KiemtraXuatAm(m_UIDLogin)
                ' Lines are rewritten only when ds holds at least two tables: product lines at
                ' index 0 and materials at index 1. Otherwise only the header is saved and
                ' committed.
                If Not ds Is Nothing AndAlso ds.Tables.Count > 1 Then
                    Dim db As DataTable = Nothing
                    '-Kiểm tra những sản phẩm trong phiếu nhập đã bị xuất bán hết chưa
                    If b_Export Then
                        If b_Adm Then
                            ' The product/store pairs of the old lines must be read before
                            ' DeleteDetail removes those rows. They are checked again after the
                            ' new lines are in place.
                            db = getTableSQL(cn, "Select Distinct s_Product_ID,s_Store_ID from PR_ImportDetail_EndProduct where s_Number_ID=@s_ID", _
                                             New SqlParameter("@s_ID", m.s_ID))
                            If db Is Nothing Then Return False
                        End If
                        '------------------------------------------------------------------
                        If Not DeleteDetail(m.s_ID, cn) Then Return False
                    End If
                    '-Cập nhật bảng chi tiết thành phẩm
                    Dim IDSort As Integer = 1
                    Dim tp As MPR_Import_EndProduct
                    ' Rows marked Deleted in the grid are skipped. Sort numbers are renumbered 1,
                    ' 2, 3… in row order, so gaps left by removed rows close up.
                    For Each r As DataRow In ds.Tables(0).Rows
                        If r.RowState <> DataRowState.Deleted Then
                            tp = New MPR_Import_EndProduct
                            ' The line keeps the s_ID it had in the grid, so the ImportDetail_ID
                            ' values on the material rows still point to it after reinsertion.
                            tp.s_ID = r("s_ID").ToString
                            tp.s_Number_ID = m.s_ID
                            tp.s_Product_ID = r("s_Product_ID").ToString
                            tp.s_Store_ID = r("s_Store_ID").ToString
                            tp.s_Unit = r("s_Unit").ToString
                            tp.f_Quantity = IsNull(r("f_Quantity"), 0)
                            ' A missing InitQty defaults to the line quantity, and a missing
                            ' Exchange defaults to 1, a one-to-one unit factor.
                            tp.InitQty = IsNull(r("InitQty"), tp.f_Quantity)
                            tp.m_Cost = IsNull(r("m_Cost"), 0)
                            tp.f_Exchange = IsNull(r("Exchange"), 1)
                            tp.m_Price = IsNull(r("m_Price"), 0)
                            tp.s_Note = r("s_Note").ToString
                            tp.i_IDSort = IDSort
                            IDSort += 1
                            If Not UpdateTP(tp, cn) Then Return False
                        End If
                    Next
                    '----------------------------------------------------------------------
                    '-Kiểm tra tồn kho của phiếu nhập có vượt quá Tồn đầu kÌ hay không?
                    If b_Adm AndAlso b_Export AndAlso Not db Is Nothing Then
                        For Each r As DataRow In db.Rows
                            If Not Kiemtratonkho(cn, r("s_Product_ID").ToString, r("s_Store_ID").ToString) Then Return False
                        Next
                    End If
                    '---------------------------------------------------------------------------
                    '-Cập nhật bảng vật tư chi tiết
                    IDSort = 1
                    Dim nvl As MPR_DetailMaterials
                    ' Material rows use the column aliases from getInfoDetail (s_Product_ID,
                    ' s_Unit). The s_ID set below is replaced by UpdateNVL, which assigns its own
                    ' new ID.
                    For Each r As DataRow In ds.Tables(1).Rows
                        If r.RowState <> DataRowState.Deleted Then
                            nvl = New MPR_DetailMaterials
                            nvl.s_ID = getNewID()
                            nvl.ImportDetail_ID = r("ImportDetail_ID").ToString
                            nvl.Product_ID = r("s_Product_ID").ToString
                            nvl.s_Store_ID = r("s_Store_ID").ToString
                            nvl.m_Price = IsNull(r("m_Price"), 0)
                            nvl.Unit = r("s_Unit").ToString
                            nvl.Qty = IsNull(r("Qty"), 0)
                            nvl.InitQty = IsNull(r("InitQty"), nvl.Qty)
                            nvl.Exchange = IsNull(r("Exchange"), 1)
                            nvl.Note = r("Note").ToString
                            nvl.IDSort = IDSort
                            IDSort += 1
                            If Not UpdateNVL(nvl, cn) Then Return False
                            ' Each material is checked right after its quantity is subtracted, so
                            ' a shortage stops the save at the first failing line.
                            If b_Adm Then
                                If Not Kiemtratonkho(cn, nvl.Product_ID, nvl.s_Store_ID) Then Return False
                            End If
                        End If
                    Next
                    '----------------------------------------------------------------------
                End If

                cn.Commit()
                Return True
            End If
        Catch ex As Exception
            ' Any exception rolls back the transaction and shows the message. The function then
            ' ends without a Return and yields False.
            If Not cn Is Nothing Then cn.Rollback()
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sums (Qimport−QOrder)×Exchange from v_thekho in one store for each product on voucher ID.
    ''' Rows belonging to the voucher itself are excluded, and only products whose total is below
    ''' zero are returned, with their names.
    ''' </summary>
    Private Function CheckProductInStock(ByVal Store_ID As String, ByVal ID As String) As DataTable
        Dim arrPara(1) As SqlParameter
        arrPara(0) = New SqlParameter("@ID", ID)
        arrPara(1) = New SqlParameter("@Store_ID", Store_ID)
        Dim sSQL As String = "Select ls.s_Name ,v.Product_ID,  isnull(sum((v.Qimport-v.QOrder)*v.Exchange),0) as t "
        sSQL += " from v_thekho v,ls_Products ls where v.Product_ID in "
        sSQL += " (Select s_Product_ID from PR_ImportDetail_EndProduct where s_Number_ID=@ID) "
        sSQL += " and v.Store_ID=@Store_ID and v.Product_ID=ls.s_ID and v.[ID]<>@ID "
        sSQL += " group by ls.s_Name,v.Product_ID having isnull(sum((v.Qimport-v.QOrder)*v.Exchange),0)<0"
        Return getTableSQL(sSQL, arrPara)
    End Function
    ''' <summary>
    ''' Returns one row per product line, not distinct, so a store used by several lines appears
    ''' several times.
    ''' </summary>
    Private Function getStoreOfEndPro(ByVal s_Number_ID As String) As DataTable
        Dim sSQL As String = "select s_Store_ID from PR_ImportDetail_EndProduct where s_Number_ID=@s_Number_ID"
        Dim arrPara(0) As SqlParameter
        arrPara(0) = New SqlParameter("@s_Number_ID", s_Number_ID)
        Return getTableSQL(sSQL, arrPara)
    End Function
    ''' <summary>
    ''' Deletes a voucher in one transaction. The product/store pairs are captured first,
    ''' DeleteDetail reverses the stock and removes the lines, the header is deleted, and the
    ''' captured pairs are then checked before Commit.
    ''' </summary>
    Public Function DeleteDB(ByVal s_ID As String) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try
            Dim db As DataTable = Nothing
            Dim b_Adm As Boolean = KiemtraXuatAm(m_UIDLogin)
            If b_Adm Then
                db = getTableSQL(cn, "Select Distinct s_Product_ID,s_Store_ID from PR_ImportDetail_EndProduct where s_Number_ID=@s_ID", _
                                 New SqlParameter("@s_ID", s_ID))
                If db Is Nothing Then Return False
            End If
            Dim sSQL As String = ""
            ' Lines go before the header, and the reversal inside DeleteDetail needs the line rows
            ' that still exist at this point.
            If Not DeleteDetail(s_ID, cn) Then Return False
            sSQL = "Delete from Ls_Import_EndProduct where s_ID=@s_ID"
            If execSQL(cn, sSQL, New SqlParameter("@s_ID", s_ID)) Then
                If b_Adm Then
                    '-Kiểm tra tồn kho
                    For Each r As DataRow In db.Rows
                        ' db was filled above whenever b_Adm is set, so the loop always has a
                        ' table to read.
                        If Not Kiemtratonkho(cn, r("s_Product_ID").ToString, r("s_Store_ID").ToString) Then Return False
                    Next
                    '-----------------------------------------------------
                End If

                cn.Commit()
                Return True
            End If
        Catch ex As Exception
            If Not cn Is Nothing Then cn.Rollback()
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads one header into a new model. When no row matches, the model is returned without any
    ''' fields set from the database. Null dates become 1900-1-1, and a null branch becomes 0.
    ''' </summary>
    Public Function getInfo(ByVal s_ID As String) As MLs_Import_EndProduct
        Dim sSQL As String = "select * from Ls_Import_EndProduct where s_ID=@s_ID"
        Dim arrPara(0) As SqlParameter
        arrPara(0) = New SqlParameter("@s_ID", s_ID)
        Dim db As DataTable = getTableSQL(sSQL, arrPara)
        Dim m As New MLs_Import_EndProduct
        If Not db Is Nothing AndAlso db.Rows.Count > 0 Then
            m.s_ID = IsNull(db.Rows(0)("s_ID"), "")
            m.s_Number_ID = IsNull(db.Rows(0)("s_Number_ID"), "")
            m.dt_DayMonth = IsNull(db.Rows(0)("dt_DayMonth"), "")
            m.s_Employee_ID = IsNull(db.Rows(0)("s_Employee_ID"), "")
            m.m_Total = IsNull(db.Rows(0)("m_Total"), 0)
            m.s_Note = IsNull(db.Rows(0)("s_Note"), "")
            m.i_IDSort = IsNull(db.Rows(0)("i_IDSort"), 0)
            m.s_Creator = IsNull(db.Rows(0)("s_Creator"), "")
            m.s_Editor = IsNull(db.Rows(0)("s_Editor"), "")
            m.dt_Create = IsNull(db.Rows(0)("dt_Create"), CDate("1900-1-1"))
            m.dt_Edit = IsNull(db.Rows(0)("dt_Edit"), CDate("1900-1-1"))
            m.Machinhanh = IsNull(db.Rows(0)("Machinhanh"), 0)
        End If
        Return m
    End Function
    ''' <summary>
    ''' Builds the voucher list with employee and branch names. The date condition comes from
    ''' getQueryDate on i.dt_DayMonth. Rows are sorted by day, newest first, and by i_IDSort
    ''' descending within a day.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sSQL As String = "exec sp_getList_Import_EndProduct @caseTime,@fromDate,@toDate "
        sSQL = "Select i.*,e.s_Name"
        sSQL += " ,cn.Name as Chinhanh"
        sSQL += " from Ls_Import_EndProduct i"
        sSQL += " left join Ls_Employees e on i.s_Employee_ID=e.s_ID"
        sSQL += " LEFT JOIN Ls_Chinhanh cn ON i.Machinhanh=cn.ID"
        sSQL += " where 1=1 " & getQueryDate(cseTime, fromDate, toDate, "i.dt_DayMonth")
        ' Users other than admin, compared case-insensitively, see only vouchers of the employees
        ' returned by DanhsachPhanquyenNhanvien. That function returns SQL text appended after IN.
        If m_UIDLogin.ToLower <> "admin" Then sSQL += " AND i.s_Employee_ID IN " & DanhsachPhanquyenNhanvien(m_UIDLogin)
        ' With multiple branches enabled, PhanQuyenChinhanh appends a further condition against
        ' the alias i.
        If m_Multichinhanh Then sSQL += PhanQuyenChinhanh(m_UIDLogin, "i")
        sSQL += " order by i.dt_DayMonth desc, i.i_IDSort  desc"
        Dim arrPara(2) As SqlParameter
        arrPara(0) = New SqlParameter("@fromDate", fromDate)
        arrPara(1) = New SqlParameter("@toDate", toDate)
        arrPara(2) = New SqlParameter("@caseTime", cseTime)
        Return getTableSQL(sSQL, arrPara)
    End Function
    Public Function getListStore() As DataTable
        Dim dal As New DALLS_Stores
        Dim db As DataTable = dal.getList
        If db Is Nothing Then Return Nothing
        Return db
    End Function
    Public Function getListUnitImport() As DataTable
        Dim dal As New DALPR_Product_Units
        Return dal.getListUnitImport
    End Function
    ''' <summary>
    ''' When isInstall is True, returns finished products (b_isEndProduct=1); otherwise it returns
    ''' materials (b_isMaterial=1).
    ''' </summary>
    Public Function getListEndPro(ByVal isInstall As Boolean) As DataTable
        Dim sSQL As String = "select *From ls_products "
        If isInstall Then
            sSQL += " where b_isEndProduct=1"
        Else
            sSQL += " where  b_isMaterial=1"
        End If
        Return getTableSQL(sSQL)
    End Function
    ''' <summary>
    ''' Returns visible products with an unchecked IsSelect flag and a Qty of 0, ready for a
    ''' selection grid. With CheckInstock, only products holding positive stock in s_StoreID are
    ''' included.
    ''' </summary>
    Public Function getListMaterial(ByVal s_StoreID As String, ByVal CheckInstock As Boolean) As DataTable
        Dim sSQL As String = ""
        If CheckInstock Then
            sSQL = " Select cast(0 as bit) as IsSelect, ls.*,cast(0 as float)as Qty "
            sSQL += " from ls_products ls "
            sSQL += " join pr_product_store pr on ls.s_id=pr.s_product_id"
            sSQL += " Where pr.s_store_id=@s_StoreID and pr.f_curinstock>0  "
        Else
            sSQL = " Select cast(0 as bit) as IsSelect, ls.*,cast(0 as float)as Qty "
            sSQL += " from ls_products ls "
            ' This condition is always true for keyed rows. It gives the shared "and
            ' ls.b_Visible=1" clause a WHERE to attach to.
            sSQL += " Where not ls.s_ID is null "
        End If
        sSQL += " and ls.b_Visible=1"
        sSQL += " Order by ls.s_Name asc"
        Dim fArr(0) As SqlParameter
        fArr(0) = New SqlParameter("@s_StoreID", s_StoreID)
        Return getTableSQL(sSQL, fArr)
    End Function
    ''' <summary>
    ''' Runs TinhGiavonTrungBinh for the product and date, and only if it returns True reads the
    ''' product's GiavonBQGQ. A failed calculation or a missing product yields 0.
    ''' </summary>
    Public Function getProPrice(ByVal CPUID As String, ByVal s_StoreID As String, ByVal s_ProductID As String, ByVal Qty As Double, ByVal dt_Date As Date) As Double
        If TinhGiavonTrungBinh(CPUID, dt_Date, s_ProductID, "") Then
            Dim db As DataTable = getTableSQL("Select isnull(GiavonBQGQ,0) as GiavonBQGQ from Ls_Products where s_ID=@s_ProductID", New SqlParameter("@s_ProductID", s_ProductID))
            If Not db Is Nothing AndAlso db.Rows.Count > 0 Then
                Return CDbl(db.Rows(0)("GiavonBQGQ"))
            Else : Return 0
            End If
        Else : Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the bill of materials for s_Product_ID in i_IDSort order. Alias p is the component
    ''' (s_Product_ID_1) and supplies its code, name, unit and purchase price. Alias p1 is the
    ''' finished product and supplies f_TemplNum. InitQty duplicates f_Qty.
    ''' </summary>
    Public Function getListMakeProduct(ByVal s_Product_ID As String) As DataTable
        Dim sSQL As String = "select m.*,p.s_Product_ID as ProID,p.s_name as ProName,p.s_Unit,m.f_Qty as InitQty,p1.f_TemplNum,p.m_UnitPurchase "
        sSQL += " from Pr_MakeProduct m "
        sSQL += " left join ls_Products p on p.s_ID=m.s_Product_ID_1 "
        sSQL += " left join ls_Products p1 on m.s_Product_ID=p1.s_ID "
        sSQL += " where m.s_Product_ID=@s_Product_ID order by m.i_IDSort asc"
        Dim arrPara(0) As SqlParameter
        arrPara(0) = New SqlParameter("@s_Product_ID", s_Product_ID)
        Return getTableSQL(sSQL, arrPara)
    End Function
    Public Function UpdateTP(ByVal m As MPR_Import_EndProduct, ByVal cn As M_Connection) As Boolean
        ' Runs before the batch. The UPDATE that follows changes nothing unless a PR_Product_Store
        ' row exists for this product and store.
        If Not ADDProductStore(cn, m.s_Product_ID, m.s_Store_ID, "") Then Return False
        Dim sSQL As String = ""
        sSQL = "Insert into [PR_ImportDetail_EndProduct](i_IDSort,[s_ID], [s_Product_ID], [s_Number_ID], [s_Store_ID], [s_Unit], [f_Quantity], [m_Price], [f_Exchange], [s_Note],[m_Cost],[InitQty]) "
        sSQL += " values(@i_IDSort,@s_ID, @s_Product_ID, @s_Number_ID, @s_Store_ID, @s_Unit, @f_Quantity, @m_Price, @f_Exchange, @s_Note, @m_Cost,@InitQty)"
        ' Stock rises in base units: 5 units with an Exchange of 12 add 60 to f_CurInstock.
        sSQL += " Update PR_Product_Store  set f_CurInstock=f_CurInstock+ @f_Quantity*@f_Exchange"
        sSQL += " Where s_Product_ID=@s_Product_ID  and s_Store_ID=@s_Store_ID"
        Dim arrPara(11) As SqlParameter
        arrPara(0) = New SqlParameter("@s_ID", m.s_ID)
        arrPara(1) = New SqlParameter("@s_Number_ID", m.s_Number_ID)
        arrPara(2) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        arrPara(3) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        arrPara(4) = New SqlParameter("@s_Unit", m.s_Unit)
        arrPara(5) = New SqlParameter("@f_Quantity", m.f_Quantity)
        arrPara(6) = New SqlParameter("@m_Price", m.m_Price)
        arrPara(7) = New SqlParameter("@f_Exchange", m.f_Exchange)
        arrPara(8) = New SqlParameter("@s_Note", m.s_Note)
        arrPara(9) = New SqlParameter("@m_Cost", m.m_Cost)
        arrPara(10) = New SqlParameter("@InitQty", m.InitQty)
        arrPara(11) = New SqlParameter("@i_IDSort", m.i_IDSort)
        Return execSQL(cn, sSQL, arrPara)
    End Function
    ''' <summary>
    ''' Undoes a voucher's stock effects and deletes its lines in one batch. Product quantities,
    ''' grouped per product and store, are subtracted: lines of 3×1 and 2×10 for the same pair
    ''' remove 23. Material quantities are then added back. The order matters. Both reversals read
    ''' the detail rows, so they must run before the deletes. Materials are deleted before product
    ''' lines because they are found through the product lines' s_ID.
    ''' </summary>
    Public Function DeleteDetail(ByVal s_Number_ID As String, ByVal cn As M_Connection) As Boolean
        Dim sSQL As String = ""
        sSQL = "Update PR_Product_Store  set f_CurInstock=f_CurInstock- pro.Qty "
        sSQL += " from ( Select s_Product_ID,s_Store_ID,sum(f_Quantity*f_Exchange) as Qty from PR_ImportDetail_EndProduct "
        sSQL += "        where s_Number_ID=@s_ID  group by s_Product_ID,s_Store_ID) as pro "
        sSQL += " Where PR_Product_Store.s_Product_ID=pro.s_Product_ID  and PR_Product_Store.s_Store_ID=pro.s_Store_ID "

        ' Returns stock consumed by the materials. The join limits this to materials under this
        ' voucher's product lines.
        sSQL += " Update PR_Product_Store  set f_CurInstock=f_CurInstock+ pro.Qty "
        sSQL += " from ( Select dt.Product_ID,dt.s_Store_ID,sum(dt.Qty*dt.Exchange) as Qty"
        sSQL += "        from PR_DetailMaterials dt"
        sSQL += "        JOIN PR_ImportDetail_EndProduct pr ON dt.ImportDetail_ID=pr.s_ID"
        sSQL += "        where s_Number_ID=@s_ID"
        sSQL += "        group by dt.Product_ID,dt.s_Store_ID ) as pro "
        sSQL += " Where PR_Product_Store.s_Product_ID=pro.Product_ID  and PR_Product_Store.s_Store_ID=pro.s_Store_ID"
        sSQL += " Delete from PR_DetailMaterials where ImportDetail_ID in (Select s_ID from PR_ImportDetail_EndProduct where s_Number_ID=@s_ID)"
        sSQL += " Delete from PR_ImportDetail_EndProduct where s_Number_ID=@s_ID"
        Return execSQL(cn, sSQL, New SqlParameter("@s_ID", s_Number_ID))
    End Function
    ''' <summary>
    ''' Returns tbEndPro (product lines) and tbMaterial (their materials) with product and store
    ''' names. An empty s_Number_ID produces WHERE 1=0, giving empty tables that carry only the
    ''' columns, as for a new voucher.
    ''' </summary>
    Public Function getInfoDetail(ByVal s_Number_ID As String) As DataSet
        Dim ds As New DataSet
        Dim sSQL As String = "select E.s_ID,E.s_product_ID,E.s_Store_ID,E.s_Unit,E.f_Quantity,E.m_Price,E.s_Note,E.i_IDSort,E.m_Cost,E.InitQty,"
        sSQL += " p.s_Product_ID as EndProID,p.s_Name as EndProName,s.s_name as StoreName,f_Exchange as Exchange"
        sSQL += " from PR_ImportDetail_EndProduct E"
        sSQL += " left join Ls_Products p on E.s_Product_ID=p.s_ID"
        sSQL += " left join ls_stores s on E.s_Store_ID=s.s_ID"
        If s_Number_ID <> "" Then
            sSQL += " where s_Number_ID=@s_Number_ID"
            sSQL += " Order by E.i_IDSort"
        Else
            sSQL += " where 1=0"
        End If
        Dim db As DataTable = getTableSQL(sSQL, New SqlParameter("@s_Number_ID", s_Number_ID))
        db.TableName = "tbEndPro"
        ' A copy is added because db is reused for the second query, and a DataTable can belong to
        ' only one DataSet.
        ds.Tables.Add(db.Copy)

        sSQL = "select M.s_ID,M.ImportDetail_ID,M.Product_ID as s_Product_ID,M.Unit as s_Unit,M.Qty,M.Note,M.IDSort,M.s_Store_ID,"
        sSQL += " M.m_Price,M.InitQty,M.Exchange,p.s_Product_ID as MaterialID,p.s_Name as MaterialName,s.s_name as StoreName  "
        sSQL += " from PR_DetailMaterials M"
        ' The inner join keeps only materials whose ImportDetail_ID matches a product line on this
        ' voucher. The relation below depends on that.
        sSQL += " JOIN PR_ImportDetail_EndProduct pr ON M.ImportDetail_ID=pr.s_ID"
        sSQL += " left join Ls_Products p on M.Product_ID=p.s_ID"
        sSQL += " left join ls_stores s on M.s_Store_ID=s.s_ID "
        If s_Number_ID <> "" Then
            sSQL += " where pr.s_Number_ID=@s_Number_ID"
            sSQL += " Order by pr.i_IDSort,M.IDSort"
        Else
            sSQL += " where 1=0"
        End If
        db = getTableSQL(sSQL, New SqlParameter("@s_Number_ID", s_Number_ID))
        db.TableName = "tbMaterial"
        ds.Tables.Add(db.Copy)

        ' The Ref relation ties each material to its product line. By default it also adds a
        ' unique constraint on tbEndPro.s_ID and a foreign key on ImportDetail_ID, so an orphan
        ' material or a repeated line ID raises an error.
        ds.Relations.Add("Ref", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("ImportDetail_ID"))
        Return ds
    End Function
    ''' <summary>
    ''' Inserts one material line under a fresh ID, overwriting m.s_ID, and subtracts Exchange×Qty
    ''' from stock: Qty 2 with Exchange 1000 removes 2000.
    ''' </summary>
    Public Function UpdateNVL(ByVal m As MPR_DetailMaterials, ByVal cn As M_Connection) As Boolean
        ' As in UpdateTP, the stock UPDATE affects nothing unless a PR_Product_Store row matches
        ' the product and store.
        If Not ADDProductStore(cn, m.Product_ID, m.s_Store_ID, "") Then Return False
        Dim sSQL As String = ""
        m.s_ID = getNewID()
        sSQL += "Insert into [PR_DetailMaterials]([s_ID], [ImportDetail_ID], [Product_ID], [Unit], [Qty],[InitQty], [Exchange], [Note], [IDSort], [s_Store_ID],[m_Price])"
        sSQL += " values(@s_ID, @ImportDetail_ID, @Product_ID, @Unit, @Qty, @InitQty, @Exchange, @Note, @IDSort, @s_Store_ID,@m_Price)"

        sSQL += " UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock-@Exchange*@Qty "
        sSQL += " WHERE s_Product_ID=@Product_ID and s_Store_ID=@s_Store_ID"
        Dim arrPara(10) As SqlParameter
        arrPara(0) = New SqlParameter("@s_ID", m.s_ID)
        arrPara(1) = New SqlParameter("@ImportDetail_ID", m.ImportDetail_ID)
        arrPara(2) = New SqlParameter("@Product_ID", m.Product_ID)
        arrPara(3) = New SqlParameter("@Unit", m.Unit)
        arrPara(4) = New SqlParameter("@Qty", m.Qty)
        arrPara(5) = New SqlParameter("@InitQty", m.InitQty)
        arrPara(6) = New SqlParameter("@Exchange", m.Exchange)
        arrPara(7) = New SqlParameter("@Note", m.Note)
        arrPara(8) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        arrPara(9) = New SqlParameter("@IDSort", m.IDSort)
        arrPara(10) = New SqlParameter("@m_Price", m.m_Price)
        Return execSQL(cn, sSQL, arrPara)
    End Function
End Class
