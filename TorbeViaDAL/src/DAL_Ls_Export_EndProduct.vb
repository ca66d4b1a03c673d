' Handles the end-product export vouchers in SQL Server and keeps per-store stock in
' PR_Product_Store in step with them. A header row in Ls_Export_EndProduct owns end-product detail
' rows in Pr_ExportDetail_EndProduct, matched by s_Number_ID. Each end-product detail owns
' material rows in Pr_ExportDetail_Materials, matched by ExportDetail_ID. Saving an end-product
' line lowers its store stock, saving a material line raises its store stock, and DeleteDetail
' undoes both before it removes the rows. UpdateDB and DeleteDB run each whole change in one
' transaction from CreateTransaction, passing the same connection to every helper. The loaders
' build two-table DataSets, joined by a relation named "Ref", in the shape UpdateDB reads back.
Imports TorbeVia.Model
Imports System.Data.SqlClient

Public Class DAL_Ls_Export_EndProduct
    Inherits DALSQL

    Public Function getNew_ID() As String
        Return getNewID()
    End Function
    ''' <summary>
    ''' Returns the next sort value: the current maximum plus one, taken from the end-product detail
    ''' table or from the materials table. If the maximum is 7, the result is 8. On an empty table
    ''' MAX gives NULL, which IsNull turns into 0, so the result is 1. The result is 0 only when no
    ''' table comes back.
    ''' </summary>
    Public Function getIDSort(ByVal isEndPro As Boolean) As Double
        Dim sql As String = ""
        If isEndPro Then
            sql = "select max(i_IDSort)as t from Pr_ExportDetail_EndProduct"
        Else
            sql = "select max(IDSort)as t from Pr_ExportDetail_Materials"

        End If
        Dim tblMaster As DataTable = Me.getTableSQL(sql)
        If Not tblMaster Is Nothing AndAlso tblMaster.Rows.Count > 0 Then
            Return IsNull(tblMaster.Rows(0)("t"), 0) + 1
        Else
            Return 0
        End If
    End Function
    Public Function CheckDulicate(ByVal s_Number_ID As String, ByVal s_ID As String) As Boolean
        Dim sql As String = ""
        If s_ID <> "" Then
            sql = "Select count(*) as c from Ls_Export_EndProduct where s_Number_ID=@s_Number_ID and s_ID<>@s_ID    "
        Else
            sql = "Select count(*) as c from Ls_Export_EndProduct where s_Number_ID=@s_Number_ID"
        End If
        Dim arrParam(1) As SqlParameter
        arrParam(0) = New SqlParameter("@s_Number_ID", s_Number_ID)
        arrParam(1) = New SqlParameter("@s_ID", s_ID)
        Dim tblSatffType As DataTable = getTableSQL(sql, arrParam)
        If Not tblSatffType Is Nothing Then
            If tblSatffType.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Saves a header and, when ds has at least two tables, replaces its details. Both detail sets
    ''' are deleted and then inserted again, rather than updated row by row. With ds Nothing, or
    ''' with fewer than two tables, only the header is written and committed. Any failing step rolls
    ''' back the transaction and returns False. An exception also shows a message box.
    ''' </summary>
    Public Function UpdateDB(ByVal m As MLs_Export_EndProduct, ByVal ds As DataSet) As Boolean
        Dim cn As M_Connection
        cn = Me.CreateTransaction
        If cn Is Nothing Then Return False
        Try
            Dim sql As String = ""
            Dim bUpdate As Boolean = False
            ' A non-empty s_ID means the header already exists. An empty one gets a new ID here,
            ' so the caller's model holds the key once this returns.
            If m.s_ID <> "" Then
                bUpdate = True
                sql = "Update [Ls_Export_EndProduct] set [s_Number_ID]=@s_Number_ID, [dt_DayMonth]=@dt_DayMonth, "
                sql &= " [s_Employee_ID]=@s_Employee_ID, [s_Note]=@s_Note,"
                sql &= " [s_Editor]=@s_Editor,[dt_Edit]=getdate() where [s_ID]=@s_ID "
            Else
                m.s_ID = getNewID()
                sql = "Insert into [Ls_Export_EndProduct](Machinhanh,[s_ID], [s_Number_ID], [dt_DayMonth], [s_Employee_ID], "
                sql &= " [s_Note], [s_Creator], [s_Editor], [dt_Create], [dt_Edit]) "
                sql &= " values(@Machinhanh,@s_ID, @s_Number_ID, @dt_DayMonth, @s_Employee_ID, @s_Note, @s_Creator, @s_Editor, @dt_Create, @dt_Edit)"
            End If
            Dim arrParam(10) As SqlParameter
            arrParam(0) = New SqlParameter("@s_ID", m.s_ID)
            arrParam(1) = New SqlParameter("@s_Number_ID", m.s_Number_ID)
            arrParam(2) = New SqlParameter("@dt_DayMonth", m.dt_DayMonth)
            arrParam(3) = New SqlParameter("@s_Employee_ID", m.s_Employee_ID)
            arrParam(4) = New SqlParameter("@m_Total", m.m_Total)
            arrParam(5) = New SqlParameter("@s_Note", m.s_Note)
            arrParam(6) = New SqlParameter("@s_Creator", m.s_Creator)
            arrParam(7) = New SqlParameter("@s_Editor", m.s_Editor)
            arrParam(8) = New SqlParameter("@dt_Create", m.dt_Create)
            arrParam(9) = New SqlParameter("@dt_Edit", m.dt_Edit)
            ' The branch comes from the inherited m_Machinhanh, not from the model, and only the
            ' insert uses it, so an update keeps the stored branch.
            arrParam(10) = New SqlParameter("@Machinhanh", m_Machinhanh)
            If Me.execSQL(cn, sql, arrParam) Then
                If Not ds Is Nothing AndAlso ds.Tables.Count > 1 Then
                    Dim IsXuatAm As Boolean = KiemtraXuatAm(m_UIDLogin)
                    Dim tbl As DataTable = Nothing
                    If bUpdate Then
                        ' The material product/store pairs of the old details have to be read now,
                        ' while they still exist. DeleteDetail removes them and changes their
                        ' stock, and they are checked again at the end.
                        If IsXuatAm Then
                            sql = "Select Distinct dt.Product_ID,dt.s_Store_ID"
                            sql &= " from Pr_ExportDetail_Materials dt"
                            sql &= " JOIN Pr_ExportDetail_EndProduct pr ON dt.ExportDetail_ID=pr.s_ID"
                            sql &= " where pr.s_Number_ID=@s_ID"
                            tbl = getTableSQL(cn, sql, New SqlParameter("@s_ID", m.s_ID))
                            If tbl Is Nothing Then cn.Rollback() : Return False
                        End If
                        ' DeleteDetail returns the old quantities to stock before the rows are
                        ' removed. Without this step, re-inserting the details would count the
                        ' stock change twice.
                        If Not DeleteDetail(m.s_ID, cn) Then cn.Rollback() : Return False
                    End If
                    Dim i As Integer = 1
                    ' Rows marked Deleted in the grid are skipped. The row keeps its own s_ID,
                    ' because material rows point at it through ExportDetail_ID. Sort order is
                    ' renumbered 1, 2, 3… in grid order.
                    For Each row As DataRow In ds.Tables(0).Rows
                        If row.RowState <> DataRowState.Deleted Then
                            Dim mm As New MPr_ExportDetail_EndProduct
                            mm.s_ID = row("s_ID")
                            mm.s_Number_ID = m.s_ID
                            mm.s_Product_ID = row("s_Product_ID").ToString
                            mm.s_Store_ID = row("s_Store_ID").ToString
                            mm.s_Unit = row("s_Unit").ToString
                            ' Missing quantities and prices default to 0. InitQty and the exchange
                            ' factor default to 1, so a blank factor leaves the quantity as
                            ' entered.
                            mm.f_Quantity = IsNull(row("f_Quantity"), 0)
                            mm.InitQty = IsNull(row("InitQty"), 1)
                            mm.m_Cost = IsNull(row("m_Cost"), 0)
                            mm.f_Exchange = IsNull(row("Exchange"), 1)
                            mm.m_Price = IsNull(row("m_Price"), 0)
                            mm.s_Note = row("s_Note").ToString
                            mm.i_IDSort = i
                            i += 1
                            If Not UpdateTP(mm, cn) Then cn.Rollback() : Return False
                            If IsXuatAm Then
                                ' With the check enabled, each end-product line is checked right
                                ' after its stock is lowered. Kiemtratonkho returning False undoes
                                ' the whole save.
                                If Not Kiemtratonkho(cn, mm.s_Product_ID, mm.s_Store_ID) Then
                                    cn.Rollback()
                                    Return False
                                End If
                            End If
                        End If
                    Next
                    i = 1
                    For Each row As DataRow In ds.Tables(1).Rows
                        If row.RowState <> DataRowState.Deleted Then
                            Dim mm As New MPr_ExportDetail_Materials
                            ' This ID is replaced again inside UpdateNVL. The link to the parent
                            ' line comes from the row's ExportDetail_ID, which must equal one of
                            ' the s_IDs saved in the first loop.
                            mm.s_ID = getNewID()
                            mm.ExportDetail_ID = row("ExportDetail_ID").ToString
                            mm.Product_ID = row("s_Product_ID").ToString
                            mm.s_Store_ID = row("s_Store_ID").ToString
                            mm.m_Price = IsNull(row("m_Price"), 0)
                            mm.Unit = row("s_Unit").ToString
                            mm.Qty = IsNull(row("Qty"), 0)
                            mm.InitQty = IsNull(row("InitQty"), 1)
                            mm.Exchange = IsNull(row("Exchange"), 1)
                            mm.Note = row("Note").ToString
                            mm.IDSort = i
                            i += 1
                            If Not UpdateNVL(mm, cn) Then cn.Rollback() : Return False
                        End If
                    Next
                    ' Materials whose lines were dropped from the new grid are not covered by the
                    ' per-line checks above. Re-checking the pairs captured before the delete
                    ' covers them.
                    If IsXuatAm Then
                        If bUpdate AndAlso Not tbl Is Nothing Then
                            For Each row As DataRow In tbl.Rows
                                If Not Kiemtratonkho(cn, row("Product_ID").ToString, row("s_Store_ID").ToString) Then
                                    cn.Rollback()
                                    Return False
                                End If
                            Next
                        End If
                    End If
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
    ''' Deletes a voucher: first its details, restoring stock, then the header row. When
    ''' KiemtraXuatAm is on, each material product/store pair is checked afterwards. The pairs are
    ''' read before DeleteDetail, because the join that finds them needs the detail rows to still
    ''' exist.
    ''' </summary>
    Public Function DeleteDB(ByVal s_ID As String) As Boolean
        Dim cn As M_Connection
        cn = Me.CreateTransaction
        If cn Is Nothing Then Return False
        Try

            Dim kiemtraXuatAm As Boolean = Me.KiemtraXuatAm(m_UIDLogin)
            Dim sql As String = ""
            Dim tbl As DataTable = Nothing
            If kiemtraXuatAm Then
                sql = "Select Distinct dt.Product_ID,dt.s_Store_ID"
                sql &= " from Pr_ExportDetail_Materials dt"
                sql &= " JOIN Pr_ExportDetail_EndProduct pr ON dt.ExportDetail_ID=pr.s_ID"
                sql &= " where pr.s_Number_ID=@s_ID"
                tbl = getTableSQL(cn, sql, New SqlParameter("@s_ID", s_ID))
                If tbl Is Nothing Then Return False
            End If
            If Not DeleteDetail(s_ID, cn) Then Return False

            sql = "Delete from Ls_Export_EndProduct where s_ID=@s_ID"
            If Me.execSQL(cn, sql, New SqlParameter("@s_ID", s_ID)) Then
                If kiemtraXuatAm Then
                    For Each row As DataRow In tbl.Rows
                        If Not Kiemtratonkho(cn, row("Product_ID"), row("s_Store_ID")) Then
                            cn.Rollback()
                            Return False
                        End If

                    Next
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
    ''' Always returns a model and never Nothing. When no row matches, the result is a new, empty
    ''' MLs_Export_EndProduct. NULL columns become "", 0, or 1900-1-1 for the dates.
    ''' </summary>
    Public Function getInfo(ByVal s_ID As String) As MLs_Export_EndProduct
        Dim sql As String = "select * from Ls_Export_EndProduct where s_ID=@s_ID"
        Dim arrParam(0) As SqlParameter
        arrParam(0) = New SqlParameter("@s_ID", s_ID)
        Dim tbl As DataTable = getTableSQL(sql, arrParam)
        Dim m As New MLs_Export_EndProduct
        If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
            m.s_ID = IsNull(tbl.Rows(0)("s_ID"), "")
            m.s_Number_ID = IsNull(tbl.Rows(0)("s_Number_ID"), "")
            m.dt_DayMonth = IsNull(tbl.Rows(0)("dt_DayMonth"), "")
            m.s_Employee_ID = IsNull(tbl.Rows(0)("s_Employee_ID"), "")
            m.s_Note = IsNull(tbl.Rows(0)("s_Note"), "")
            m.i_IDSort = IsNull(tbl.Rows(0)("i_IDSort"), 0)
            m.s_Creator = IsNull(tbl.Rows(0)("s_Creator"), "")
            m.s_Editor = IsNull(tbl.Rows(0)("s_Editor"), "")
            m.dt_Create = IsNull(tbl.Rows(0)("dt_Create"), CDate("1900-1-1"))
            m.dt_Edit = IsNull(tbl.Rows(0)("dt_Edit"), CDate("1900-1-1"))
            m.Machinhanh = IsNull(tbl.Rows(0)("Machinhanh"), 0)
        End If
        Return m
    End Function

    ''' <summary>
    ''' The query text set on the first line is overwritten at once, so the real query is the joined
    ''' SELECT. getQueryDate adds the date filter on i.dt_DayMonth. Users other than "admin" only
    ''' see vouchers of the employees from DanhsachPhanquyenNhanvien. Branch filtering is added only
    ''' when m_Multichinhanh is set. Newest dates come first, and within a day the higher i_IDSort
    ''' comes first.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sql As String = "exec sp_getList_Export_EndProduct @caseTime,@fromDate,@toDate "
        sql = "Select i.*,e.s_Name"
        sql &= " ,cn.Name as Chinhanh"
        sql &= " from Ls_Export_EndProduct i"
        sql &= " left join Ls_Employees e on i.s_Employee_ID=e.s_ID"
        sql &= " LEFT JOIN Ls_Chinhanh cn ON i.Machinhanh=cn.ID"

        sql &= " where 1=1 " & getQueryDate(cseTime, fromDate, toDate, "i.dt_DayMonth")
        If m_UIDLogin.ToLower <> "admin" Then
            sql &= " AND i.s_Employee_ID IN " & DanhsachPhanquyenNhanvien(m_UIDLogin)
        End If

        If m_Multichinhanh Then
            sql &= Me.PhanQuyenChinhanh(m_UIDLogin, "i")
        End If

        sql &= " order by i.dt_DayMonth desc, i.i_IDSort  desc "
        Dim arrPram(2) As SqlParameter
        arrPram(0) = New SqlParameter("@fromDate", fromDate)
        arrPram(1) = New SqlParameter("@toDate", toDate)
        arrPram(2) = New SqlParameter("@caseTime", cseTime)
        Return getTableSQL(sql, arrPram)
    End Function

    ''' <summary>
    ''' Returns the store list from DALLS_Stores as is; isAll is not read.
    ''' </summary>
    Public Function getListStore(ByVal isAll As Boolean) As DataTable
        Dim dalS As New DALLS_Stores
        Dim tbl As DataTable = dalS.getList()
        If tbl Is Nothing Then Return Nothing
        Return tbl
    End Function

    Public Function getListUnitImport() As DataTable
        Dim dalP As New DALPR_Product_Units
        Return dalP.getListUnitImport()
    End Function
    ''' <summary>
    ''' Lists visible end products by name. With IsCheckStore, the inner join keeps only products
    ''' whose stock in the given store is above 0.
    ''' </summary>
    Public Function getListEndPro(ByVal s_StoreID As String, ByVal IsCheckStore As Boolean) As DataTable
        Dim sql As String = " Select ls.* "
        sql &= " from ls_products ls "
        If IsCheckStore Then
            sql &= " join pr_product_store pr on ls.s_id=pr.s_product_id AND pr.s_store_id=@s_StoreID and pr.f_curinstock>0"
        End If
        sql &= " Where"
        sql &= " ls.b_Visible=1 and b_isEndProduct=1 Order by ls.s_Name asc"
        Dim arrPram(0) As SqlParameter
        arrPram(0) = New SqlParameter("@s_StoreID", s_StoreID)
        Return getTableSQL(sql, arrPram)
    End Function

    ''' <summary>
    ''' Returns the recipe rows for one end product. Component details are joined through
    ''' s_Product_ID_1, and the recipe quantity f_Qty is exposed as InitQty.
    ''' </summary>
    Public Function getListMakeProduct(ByVal s_Product_ID As String) As DataTable
        Dim sql As String = "select m.*,p.s_Product_ID as ProID,p.s_name as ProName,p.s_Unit,p.m_UnitPurchase,m.f_Qty as InitQty,p1.f_TemplNum"
        sql &= " from Pr_MakeProduct m left outer join ls_Products p on p.s_ID=m.s_Product_ID_1 "
        sql &= " left outer join ls_Products p1 on m.s_Product_ID=p1.s_ID "
        sql &= " where m.s_Product_ID=@s_Product_ID "
        Dim arrParam(0) As SqlParameter
        arrParam(0) = New SqlParameter("@s_Product_ID", s_Product_ID)
        Return getTableSQL(sql, arrParam)
    End Function
    ''' <summary>
    ''' Builds a two-table DataSet for grid binding, with computed columns zeroed or blanked in the
    ''' shape UpdateDB expects. iGrid is joined into the WHERE text as "1 = iGrid". With iGrid = 1
    ''' the rows are returned; any other value returns the columns only. In the materials table,
    ''' ExportDetail_ID holds the recipe's end-product ID, so "Ref" ties each recipe line to its end
    ''' product.
    ''' </summary>
    Public Function getListPro(ByVal iGrid As Integer) As DataSet
        Dim ds As New DataSet

        Dim sql As String = "select cast(''as nvarchar(50))as s_store_id,ls.*,ls.s_Product_ID as EndProID,ls.s_Name as EndProName,cast(''as nvarchar(50))as StoreName ,cast(0 as float) as f_Quantity,cast(0 as float) as InitQty,"
        sql &= " m_UnitPurchase as m_Price,cast(0 as Money)as m_Cost,cast(1 as float)as Exchange,cast(0 as int)as i_IDSort from ls_Products ls "
        sql &= " where b_isEndProduct=1 And 1 =  " & iGrid
        Dim tblEndPro As DataTable = getTableSQL(sql)
        tblEndPro.TableName = "EndProduct"

        ds.Tables.Add(tblEndPro.Copy)
        sql = "select m.*,p.s_Product_ID as MaterialID,p.s_Name as MaterialName,cast(''as nvarchar(50))as StoreName,p.s_Unit,cast(0 as float) as InitQty,cast(0 as float) as Qty,cast(0 as money) as m_Price,"
        sql &= " cast(1 as float)as Exchange,m.s_Note as Note,cast(''as nvarchar(50))as s_Store_ID,m.s_Product_ID as ExportDetail_ID,cast(0 as int) as IDSort "
        sql &= " from PR_MakeProduct m left join Ls_Products p on m.s_Product_ID_1=p.s_ID "
        sql &= " where 1=" & iGrid
        Dim tblNVL As DataTable = getTableSQL(sql)
        tblNVL.TableName = "Materials"
        ds.Tables.Add(tblNVL.Copy)

        ' DataRelation needs unique parent values in EndProduct.s_ID. Each
        ' Materials.ExportDetail_ID must match one of them, or the add fails.
        ds.Relations.Add("Ref", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("ExportDetail_ID"))
        Return ds
    End Function

    ''' <summary>
    ''' Inserts one end-product line and lowers its store stock by quantity times exchange. For
    ''' example, 3 at exchange 12 subtracts 36. ADDProductStore runs first; if it returns False,
    ''' nothing is written. Both statements go in one batch on the caller's transaction.
    ''' </summary>
    Public Function UpdateTP(ByVal m As MPr_ExportDetail_EndProduct, ByVal cn As M_Connection) As Boolean
        Dim sMsg As String = ""
        If Not Me.ADDProductStore(cn, m.s_Product_ID, m.s_Store_ID, sMsg) Then Return False
        Dim sql As String = ""
        sql = "Insert into [Pr_ExportDetail_EndProduct]([s_ID], [s_Product_ID], [s_Number_ID], [s_Store_ID], [s_Unit], [f_Quantity], [m_Cost], [m_Price], [f_Exchange], [s_Note], [i_IDSort],[InitQty]) "
        sql &= " values(@s_ID, @s_Product_ID, @s_Number_ID, @s_Store_ID, @s_Unit, @f_Quantity, @m_Cost, @m_Price, @f_Exchange, @s_Note, @i_IDSort,@InitQty)"
        sql &= " Update PR_Product_Store  set f_CurInstock=f_CurInstock-@f_Quantity*@f_Exchange "
        sql &= " Where s_Product_ID=@s_Product_ID  and s_Store_ID=@s_Store_ID"
        Dim arrParam(11) As SqlParameter
        arrParam(0) = New SqlParameter("@s_ID", m.s_ID)
        arrParam(1) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        arrParam(2) = New SqlParameter("@s_Number_ID", m.s_Number_ID)
        arrParam(3) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        arrParam(4) = New SqlParameter("@s_Unit", m.s_Unit)
        arrParam(5) = New SqlParameter("@f_Quantity", m.f_Quantity)
        arrParam(6) = New SqlParameter("@m_Cost", m.m_Cost)
        arrParam(7) = New SqlParameter("@m_Price", m.m_Price)
        arrParam(8) = New SqlParameter("@f_Exchange", m.f_Exchange)
        arrParam(9) = New SqlParameter("@s_Note", m.s_Note)
        arrParam(10) = New SqlParameter("@i_IDSort", m.i_IDSort)
        arrParam(11) = New SqlParameter("@InitQty", m.InitQty)
        Return execSQL(cn, sql, arrParam)
    End Function

    ''' <summary>
    ''' Reverses the stock effect of every detail of a voucher, then deletes those details.
    ''' End-product quantities are added back, grouped by product and store. Two lines of the same
    ''' product, 5×1 and 2×10, return 25 in one update. Material quantities are taken off again in
    ''' the same way. Stock must be fixed before the deletes, because both subqueries read the
    ''' detail rows. Materials are deleted before end products, because they are found through their
    ''' end-product line's s_Number_ID.
    ''' </summary>
    Public Function DeleteDetail(ByVal s_Number_ID As String, ByVal cn As M_Connection) As Boolean
        Dim sql As String = ""
        sql = "Update PR_Product_Store  set f_CurInstock=f_CurInstock+pro.Qty "
        sql &= " from ( Select s_Product_ID,s_Store_ID,sum(f_Quantity*f_Exchange) as Qty from Pr_ExportDetail_EndProduct "
        sql &= " where s_Number_ID=@s_ID  group by s_Product_ID,s_Store_ID ) as pro "
        sql &= " Where PR_Product_Store.s_Product_ID=pro.s_Product_ID  and PR_Product_Store.s_Store_ID=pro.s_Store_ID "
        'nguyen vat lieu
        sql &= " Update PR_Product_Store set f_CurInstock=f_CurInstock- pro.Qty "
        sql &= " from ( Select dt.Product_ID,dt.s_Store_ID,sum(dt.Qty*dt.Exchange) as Qty"
        sql &= "        from Pr_ExportDetail_Materials dt"
        sql &= "        JOIN Pr_ExportDetail_EndProduct pr ON dt.ExportDetail_ID=pr.s_ID"
        sql &= "        where pr.s_Number_ID=@s_ID"
        sql &= "        group by dt.Product_ID,dt.s_Store_ID"
        sql &= " ) as pro "
        sql &= " Where PR_Product_Store.s_Product_ID=pro.Product_ID  and PR_Product_Store.s_Store_ID=pro.s_Store_ID "
        sql &= " Delete from Pr_ExportDetail_Materials where ExportDetail_ID in (Select s_ID from Pr_ExportDetail_EndProduct where s_Number_ID=@s_ID)"
        sql &= " Delete from Pr_ExportDetail_EndProduct where s_Number_ID=@s_ID"

        If Me.execSQL(cn, sql, New SqlParameter("@s_ID", s_Number_ID)) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads a voucher's details in the same two-table, "Ref"-related shape. Material columns are
    ''' aliased to s_Product_ID, s_Unit and s_Note, which is what UpdateDB reads. An empty
    ''' s_Number_ID uses "where 1=0", giving empty tables with full columns for a new voucher.
    ''' </summary>
    Public Function getInfoDetail(ByVal s_Number_ID As String) As DataSet
        Dim ds As New DataSet
        Dim sql As String = "select E.*,E.InitQty,p.s_Product_ID as EndProID,p.s_Name as EndProName,s.s_Name as StoreName,f_Exchange as Exchange"
        sql &= " from Pr_ExportDetail_EndProduct E"
        sql &= " left join Ls_Products p on E.s_Product_ID=p.s_ID"
        sql &= " left join ls_stores s on E.s_Store_ID=s.s_ID"
        If Not s_Number_ID = "" Then
            sql &= " where E.s_Number_ID=@s_Number_ID"
            sql &= " Order by E.i_IDSort"
        Else
            sql &= " where 1=0"
        End If

        Dim tblEndPro As DataTable = getTableSQL(sql, New SqlParameter("@s_Number_ID", s_Number_ID))
        tblEndPro.TableName = "tbEndPro"
        ds.Tables.Add(tblEndPro.Copy)

        sql = "select M.*,M.Product_ID as s_Product_ID,M.Unit as s_Unit,M.Note as s_Note,p.s_Product_ID as MaterialID,p.s_Name as MaterialName,s.s_Name as StoreName"
        sql &= " from Pr_ExportDetail_Materials M"
        sql &= " JOIN Pr_ExportDetail_EndProduct E ON M.ExportDetail_ID=E.s_ID"
        sql &= " left join Ls_Products p on M.Product_ID=p.s_ID"
        sql &= " left join ls_stores s on M.s_Store_ID=s.s_ID"
        If Not s_Number_ID = "" Then
            sql &= " where E.s_Number_ID=@s_Number_ID"
            sql &= " Order by E.i_IDSort,M.IDSort"
        Else
            sql &= " where 1=0"
        End If
        Dim tblNVL As DataTable = getTableSQL(sql, New SqlParameter("@s_Number_ID", s_Number_ID))
        tblNVL.TableName = "tbMaterial"
        ds.Tables.Add(tblNVL.Copy)
        ds.Relations.Add("Ref", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("ExportDetail_ID"))
        Return ds
    End Function

    ''' <summary>
    ''' Inserts one material line under a new ID, whatever s_ID the caller set. It raises the
    ''' material's store stock by Exchange times Qty; 2 at exchange 1000 adds 2000. This mirrors the
    ''' second statement in DeleteDetail. As in UpdateTP, it writes nothing if ADDProductStore
    ''' returns False.
    ''' </summary>
    Public Function UpdateNVL(ByVal m As MPr_ExportDetail_Materials, ByVal cn As M_Connection) As Boolean
        Dim sMsg As String = ""
        If Not Me.ADDProductStore(cn, m.Product_ID, m.s_Store_ID, sMsg) Then Return False
        Dim sql As String = ""
        m.s_ID = getNewID()
        sql &= "Insert into [Pr_ExportDetail_Materials]([s_ID], [ExportDetail_ID], [Product_ID], [Unit], [Qty],[InitQty], [Exchange], [m_Price], [s_Store_ID], [Note], [IDSort]) "
        sql &= " values(@s_ID, @ExportDetail_ID, @Product_ID, @Unit, @Qty,@InitQty, @Exchange, @m_Price, @s_Store_ID, @Note, @IDSort)"
        sql &= " UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock+@Exchange*@Qty "
        sql &= " WHERE s_Product_ID=@Product_ID and s_Store_ID=@s_Store_ID"
        Dim arrParam(10) As SqlParameter
        arrParam(0) = New SqlParameter("@s_ID", m.s_ID)
        arrParam(1) = New SqlParameter("@ExportDetail_ID", m.ExportDetail_ID)
        arrParam(2) = New SqlParameter("@Product_ID", m.Product_ID)
        arrParam(3) = New SqlParameter("@Unit", m.Unit)
        arrParam(4) = New SqlParameter("@Qty", m.Qty)
        arrParam(5) = New SqlParameter("@InitQty", m.InitQty)
        arrParam(6) = New SqlParameter("@Exchange", m.Exchange)
        arrParam(7) = New SqlParameter("@m_Price", m.m_Price)
        arrParam(8) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        arrParam(9) = New SqlParameter("@Note", m.Note)
        arrParam(10) = New SqlParameter("@IDSort", m.IDSort)
        Return execSQL(cn, sql, arrParam)
    End Function

End Class
