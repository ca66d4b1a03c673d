' Reads and writes the product catalogue and its related tables on SQL Server by building SQL text
' and running it through the inherited getTableSQL, getDatasetSQL and execSQL helpers. Most list
' queries take optional group, branch or product filters, where "", "0" and "-1" mean no filter.
' Purchase cost is derived from import history, and helper tables for units, service items, photos
' and upload batches are kept here too. UPDATEDB and DELETEDB open one transaction with
' CreateTransaction, pass the same M_Connection to each step, toggle the price-level trigger
' around the writes, and commit at the end. Any early exit falls through to a rollback.
Imports TorbeVia.Model
Imports TorbeVia.Ulti

''' <summary>
''' The class holds no fields of its own, so no state survives between calls; the only shared state
''' is the M_Connection that some methods take as a parameter to join a caller's transaction.
''' </summary>
Public Class DALLS_Products : Inherits DALSQL
    ''' <summary>
    ''' Returns a new MProduct in which only m_UnitPrice and m_UnitPurchase are filled from the
    ''' Ls_DVSC row with the given Name. With no match or a failed query, the object keeps its
    ''' default values. Without an ORDER BY, the server decides which row TOP 1 returns when several
    ''' rows share the name.
    ''' </summary>
    Public Function DonGiaDVSC(ByVal Name As String) As MProduct
        Dim sSQL As String = "Select top 1 Price,ChiphiNV from Ls_DVSC where Name=@Name"
        Dim m As New MProduct
        Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Name", Name)})
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            ' IsNull replaces a database null with 0, so a row with empty Price still yields a
            ' numeric price.
            m.m_UnitPrice = IsNull(tb.Rows(0)("Price"), 0)
            m.m_UnitPurchase = IsNull(tb.Rows(0)("ChiphiNV"), 0)
        End If
        Return m
    End Function
    ''' <summary>
    ''' Returns the product columns used by the report, sorted by name. The group filter and the
    ''' branch filter exclude each other: a real group ID filters by group only and ignores
    ''' Brach_ID. The branch join is used only when no group is chosen. For example, Nhom "-1" with
    ''' Brach_ID "B1" gives the products of every group in branch B1, while Nhom "G5" gives group G5
    ''' whatever the branch.
    ''' </summary>
    Public Function GetList4Report(ByVal Nhom As String, ByVal Brach_ID As String) As DataTable
        Dim sSQL As String = "Select ls.s_ID,ls.s_ProductGroupID,ls.s_Product_ID,ls.s_Name,ls.s_Unit"
        sSQL += ",ls.b_IsService,ls.ItemCode,ls.b_Visible,ls.b_isEndProduct"
        sSQL += " From Ls_Products ls"
        '---------------------
        Dim bJion As Boolean = (Nhom = "" OrElse Nhom = "0" OrElse Nhom = "-1") AndAlso _
                                (Brach_ID <> "")
        If bJion Then
            sSQL += " JOIN Ls_ProductGroups gr ON ls.s_ProductGroupID=gr.s_ID AND gr.s_BranchID=@Brach_ID"
        End If
        ' The constant condition lets each optional filter be appended as " AND ..." without
        ' tracking whether a WHERE already exists.
        sSQL += " where 1=1"
        If Nhom <> "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then
            sSQL += " AND ls.s_ProductGroupID=@Nhom"
        End If
        sSQL += " Order by ls.s_Name"
        ' Both parameters are sent on every call, whether or not the built text references them,
        ' so the filter branches above only need to change the SQL text.
        Dim tb As DataTable = getTableSQL(sSQL, _
                            New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Nhom", Nhom),
                            New SqlClient.SqlParameter("@Brach_ID", Brach_ID)
                            })
        Return tb
    End Function
    ''' <summary>
    ''' Estimates the average purchase cost of the stock on hand by walking imports from newest to
    ''' oldest until the stocked quantity is covered. m_Price gets the result for the given store
    ''' and m_Total the result across all stores. Example: 10 units in stock and newest imports of 6
    ''' at 100 and then 8 at 90 take 6 at 100 and 4 at 90, so (600+360)/10 = 96.
    ''' </summary>
    Public Function GiaMuaBQ(ByVal Product_ID As String, ByVal Store_ID As String) As MPR_OrderDetail
        Dim m As New MPR_OrderDetail
        Try
            Dim sql As String = ""
            ' The two SELECTs run as one batch and come back as two tables: Tables(0) holds the
            ' stock summed for the store and Tables(1) the stock summed over all stores.
            sql = "Select Qty=SUM(f_CurInstock)"
            sql += " from Pr_Product_Store dt"
            ' Values are put into the text inside N'...' literals with each single quote doubled,
            ' so a name such as O'Brien becomes O''Brien inside the literal.
            sql += " where dt.s_Product_ID=N'" & Product_ID.Replace("'", "''") & "'"
            sql += " AND dt.s_Store_ID=N'" & Store_ID.Replace("'", "''") & "'"
            '-------
            sql += " Select Qty=SUM(f_CurInstock)"
            sql += " from Pr_Product_Store dt"
            sql += " where dt.s_Product_ID=N'" & Product_ID.Replace("'", "''") & "'"
            '---------
            Dim ds As DataSet = getDatasetSQL(sql)
            If ds Is Nothing Then
                Return m
            End If
            ' SUM without GROUP BY always returns one row, so Rows(0) exists; when no store rows
            ' match, that SUM is NULL and IsNull turns it into 0.
            Dim QtyInstore As Double = IsNull(ds.Tables(0).Rows(0)("Qty"), 0)
            Dim QtyTotal As Double = IsNull(ds.Tables(1).Rows(0)("Qty"), 0)
            ' With no stock anywhere the method returns m untouched, so both m_Price and m_Total
            ' keep their defaults.
            If QtyInstore = 0 AndAlso QtyTotal = 0 Then
                Return m
            End If
            '=================
            If QtyInstore > 0 Then
                ' Qty converts the line quantity into the base unit with f_Convert. Price takes
                ' the amount discount off first, then the two line percentages, then the import
                ' header percentage. Example: m_Price 100, m_Discount 10, f_Discount 10,
                ' f_Discount2 0 and header discount 5 give 90 * 0.9 * 1 * 0.95 = 76.95.
                sql = "Select dtDate=ls.dt_ImportDate,Qty=(dt.f_Quantity*dt.f_Convert)"
                sql += " ,Price=((dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-ls.f_Discount/100))"
                sql += " from PR_ImportDetail dt"
                sql += " JOIN Ls_Imports ls ON dt.s_Import_ID=ls.s_ID"
                sql += " where dt.s_Product_ID=N'" & Product_ID.Replace("'", "''") & "'"
                sql += " AND dt.s_Store_ID=N'" & Store_ID.Replace("'", "''") & "'"
                ' Newest first, so the stock on hand is assumed to come from the most recent
                ' receipts.
                sql += " Order by dtDate desc"
                Dim tb As DataTable = getTableSQL(sql)
                If tb Is Nothing Then
                    Return m
                End If
                Dim iRow As Integer = 0
                Dim qtyWork As Double = QtyInstore
                Dim TotalQty As Double = 0
                Dim TotalPrice As Double = 0
                Dim Qty As Double = 0
                Dim Price As Double = 0
                ' The walk stops once the stock is covered or the rows run out. If all imports
                ' together hold less than the stock, the average is taken over the quantity
                ' actually found.
                While qtyWork > 0 AndAlso iRow < tb.Rows.Count
                    Qty = IsNull(tb.Rows(iRow)("Qty"), 0)
                    Price = IsNull(tb.Rows(iRow)("Price"), 0)
                    ' A row that fits entirely is consumed whole; otherwise only the remaining
                    ' quantity is taken at that row's price and the walk ends.
                    If qtyWork >= Qty Then
                        qtyWork -= Qty
                        TotalQty += Qty
                        TotalPrice += Qty * Price
                    Else
                        TotalQty += qtyWork
                        TotalPrice += qtyWork * Price
                        qtyWork = 0
                    End If
                    iRow += 1
                End While
                ' Guards the division when the import rows held zero quantity; m_Price then keeps
                ' its default.
                If TotalQty <> 0 Then
                    m.m_Price = TotalPrice / TotalQty
                End If
            End If
            ' Same newest-first walk as above, but over the imports of every store and the total
            ' stock, with the result stored in m_Total.
            If QtyTotal > 0 Then
                sql = "Select dtDate=ls.dt_ImportDate,Qty=(dt.f_Quantity*dt.f_Convert)"
                sql += " ,Price=((dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-ls.f_Discount/100))"
                sql += " from PR_ImportDetail dt"
                sql += " JOIN Ls_Imports ls ON dt.s_Import_ID=ls.s_ID"
                sql += " where dt.s_Product_ID=N'" & Product_ID.Replace("'", "''") & "'"
                sql += " Order by dtDate desc"
                Dim tb As DataTable = getTableSQL(sql)
                If tb Is Nothing Then
                    Return m
                End If
                Dim iRow As Integer = 0
                Dim qtyWork As Double = QtyTotal
                Dim TotalQty As Double = 0
                Dim TotalPrice As Double = 0
                Dim Qty As Double = 0
                Dim Price As Double = 0
                While qtyWork > 0 AndAlso iRow < tb.Rows.Count
                    Qty = IsNull(tb.Rows(iRow)("Qty"), 0)
                    Price = IsNull(tb.Rows(iRow)("Price"), 0)
                    If qtyWork >= Qty Then
                        qtyWork -= Qty
                        TotalQty += Qty
                        TotalPrice += Qty * Price
                    Else
                        TotalQty += qtyWork
                        TotalPrice += qtyWork * Price
                        qtyWork = 0
                    End If
                    iRow += 1
                End While
                If TotalQty <> 0 Then
                    m.m_Total = TotalPrice / TotalQty
                End If
            End If
        Catch ex As Exception
            WriteLog(ex.Message)
        End Try
        Return m
    End Function
    ''' <summary>
    ''' Computes plain weighted averages over all import lines, without regard to stock. m_Price
    ''' uses the lines of the given store and m_Total all lines. Total sums f_Quantity times the net
    ''' price, Qty sums f_Quantity times f_Convert, and the stored value is Total/Qty. Example:
    ''' lines of 2 at 50 and 3 at 60 with f_Convert 1 give 280/5 = 56.
    ''' </summary>
    Private Function GiaMuaBQ00(ByVal Product_ID As String, ByVal Store_ID As String) As MPR_OrderDetail
        '------------------------
        Dim sql As String = ""
        sql = "Select Qty=SUM(dt.f_Quantity*dt.f_Convert)"
        sql += " ,Total=SUM(dt.f_Quantity*(dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-ls.f_Discount/100))"
        sql += " from PR_ImportDetail dt"
        sql += " JOIN Ls_Imports ls ON dt.s_Import_ID=ls.s_ID"
        sql += " where dt.s_Product_ID=N'" & Product_ID.Replace("'", "''") & "'"
        sql += " AND dt.s_Store_ID=N'" & Store_ID.Replace("'", "''") & "'"
        '-------
        sql += " Select Qty=SUM(dt.f_Quantity*dt.f_Convert)"
        sql += " ,Total=SUM(dt.f_Quantity*(dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-ls.f_Discount/100))"
        sql += " from PR_ImportDetail dt"
        sql += " JOIN Ls_Imports ls ON dt.s_Import_ID=ls.s_ID"
        sql += " where dt.s_Product_ID=N'" & Product_ID.Replace("'", "''") & "'"
        '---------
        Dim ds As DataSet = getDatasetSQL(sql)
        Dim m As New MPR_OrderDetail
        Dim Qty As Double
        Dim Tot As Double
        ' When the dataset is Nothing both prices keep their defaults; a zero quantity also leaves
        ' that price unset, which avoids dividing by zero.
        If ds IsNot Nothing Then
            Qty = IsNull(ds.Tables(0).Rows(0)("Qty"), 0)
            Tot = IsNull(ds.Tables(0).Rows(0)("Total"), 0)
            If Qty <> 0 Then
                m.m_Price = Tot / Qty
            End If
            '-----------
            Qty = IsNull(ds.Tables(1).Rows(0)("Qty"), 0)
            Tot = IsNull(ds.Tables(1).Rows(0)("Total"), 0)
            If Qty <> 0 Then
                m.m_Total = Tot / Qty
            End If
        End If
        Return m
    End Function
    ''' <summary>
    ''' Full Ls_DVSC list with name, price and ChiphiNV, sorted by name.
    ''' </summary>
    Public Function DanhmucDVSC() As DataTable
        Return getTableSQL("Select Name,Price,ChiphiNV from Ls_DVSC Order by Name")
    End Function
    ''' <summary>
    ''' Returns every Ls_DVSC column plus an IsChange bit set to 0 on each row, sorted by ID.
    ''' </summary>
    Public Function DanhmucDVSC2() As DataTable
        Return getTableSQL("Select cast(0 as bit) as IsChange, * from Ls_DVSC Order by ID")
    End Function
    ''' <summary>
    ''' Deletes one Ls_DVSC row by ID and returns what execSQL reports.
    ''' </summary>
    Public Function DelDanhmucDVSC(ByVal ID As Integer) As Boolean
        Return execSQL("Delete from Ls_DVSC where ID=@ID", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", ID)})
    End Function
    ''' <summary>
    ''' Adds a service row with this Name only if none exists, running on the caller's connection
    ''' cn. An existing name returns True without changing its price. A failed lookup returns False.
    ''' The lookup is sent the price parameters as well, which its text does not reference.
    ''' </summary>
    Public Function UpdateDanhmucDVSC(ByVal cn As M_Connection, ByVal Price As Integer, ByVal Name As String, ByVal ChiphiNV As Double) As Boolean
        Dim tbLoop As DataTable = getTableSQL(cn, "Select TOP 1 [ID] from Ls_DVSC where Name=@Name", _
                                                        New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Name", Name), _
                                                                                    New SqlClient.SqlParameter("@Price", Price), _
                                                                                    New SqlClient.SqlParameter("@ChiphiNV", ChiphiNV)})
        If tbLoop Is Nothing Then Return False
        ' TOP 1 caps the result at one row, so a count of 1 means the name already exists.
        If tbLoop.Rows.Count = 1 Then Return True


        ' Column order and parameter order differ, but SqlClient matches parameters by name, so
        ' the array order does not matter.
        Return execSQL(cn, "Insert into Ls_DVSC(ChiphiNV,Price,Name)values(@ChiphiNV,@Price,@Name)", _
                      New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Name", Name), _
                                                    New SqlClient.SqlParameter("@Price", Price), _
                                                    New SqlClient.SqlParameter("@ChiphiNV", ChiphiNV)})
    End Function
    ''' <summary>
    ''' ID 0 means a new row and inserts it; any other ID updates Name, Price and ChiphiNV of that
    ''' row. An ID that matches nothing updates zero rows.
    ''' </summary>
    Public Function UpdateDanhmucDVSC2(ByVal ID As Integer, ByVal Price As Integer, ByVal Name As String, ByVal ChiphiNV As Double) As Boolean
        If ID = 0 Then
            Return execSQL("Insert into Ls_DVSC(ChiphiNV,Price,Name)values(@ChiphiNV,@Price,@Name)", _
                       New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Name", Name), _
                                                     New SqlClient.SqlParameter("@ChiphiNV", ChiphiNV), _
                                                     New SqlClient.SqlParameter("@Price", Price)})
        Else
            Return execSQL("Update Ls_DVSC set Name=@Name,Price=@Price,ChiphiNV=@ChiphiNV where ID=@ID", _
                     New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Price", Price), _
                                                     New SqlClient.SqlParameter("@ChiphiNV", ChiphiNV), _
                                                    New SqlClient.SqlParameter("@Name", Name), _
                                                    New SqlClient.SqlParameter("@ID", ID)})
        End If

    End Function
    ''' <summary>
    ''' Returns the latest import containing the product, by dt_ImportDate, with the import ID, its
    ''' dates and the supplier code. The supplier is left-joined, so an import without a supplier
    ''' still returns a row with a null s_Object_ID.
    ''' </summary>
    Public Function getMaxImport(ByVal Product_ID As String) As DataTable
        Dim sSQL As String = ""
        sSQL = "Select TOP 1 ls.s_Import_ID,ls.dt_ImportDate,ls.dt_Create,obj.s_Object_ID"
        sSQL += " from Ls_Imports ls"
        sSQL += " JOIN PR_ImportDetail dt ON dt.s_Import_ID=ls.s_ID"
        sSQL += " Left JOIN Ls_Objects obj ON ls.s_Object_ID=obj.s_ID"
        sSQL += " Where dt.s_Product_ID=@Product_ID"
        sSQL += " Order by ls.dt_ImportDate desc"
        Return getTableSQL(sSQL, _
                           New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Product_ID", Product_ID)})
    End Function
    ''' <summary>
    ''' Lists each s_Product_ID that appears on more than one product, with its count in column c.
    ''' </summary>
    Public Function getListDuplicate() As DataTable
        Dim sSQL As String = ""
        sSQL = "Select s_Product_id ,COUNT(*) as c"
        sSQL += " From LS_Products"
        sSQL += " Group by s_Product_id"
        sSQL += " having COUNT(*)>1"
        Return getTableSQL(sSQL)
    End Function
    ''' <summary>
    ''' Moves one product to another group. If an exception is caught, the function ends without a
    ''' Return and VB gives the default Boolean, False.
    ''' </summary>
    Public Function UpdateGroup(ByVal s_ID As String, ByVal s_ProductGroupID As String) As Boolean
        Try
            Dim sSQL As String = "Update Ls_Products set s_ProductGroupID=@s_ProductGroupID"
            sSQL += " where s_ID=@s_ID"
            Return execSQL(sSQL, _
                           New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ProductGroupID", s_ProductGroupID), _
                                                         New SqlClient.SqlParameter("@s_ID", s_ID)})
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Writes one column for a batch of products. Each row of tb carries the product code in column
    ''' 0 and the new value in column 1. sCol is put into the SQL text as the column name. For
    ''' s_Name, NameEng is also recalculated; for s_Specification, the PR_Package row is updated in
    ''' the same batch. Rows run one by one with no transaction, so a failure returns False and
    ''' leaves earlier rows already changed.
    ''' </summary>
    Public Function UpdateInfo(ByVal tb As DataTable, ByVal sCol As String) As Boolean
        Try
            Dim s As String = "Update Ls_Products set " & sCol & "=@v"
            If sCol.Trim.ToLower = "s_name" Then
                s += " ,NameEng=@NameEng"
            End If
            s += " where s_Product_ID=@ID"
            ' Both sides are lowered, so the comparison ignores case, matching the check for
            ' s_name above.
            If sCol.Trim.ToLower = "s_Specification".ToLower Then
                s += " Update [PR_Package] set s_package=@v where [s_Product_ID]=@ID"
            End If
            For Each rw As DataRow In tb.Rows
                ' Reading values from a deleted DataRow throws, so such rows are skipped.
                If rw.RowState = DataRowState.Deleted Then Continue For
                Dim ID As String = rw(0).ToString

                ' Rows with an empty code or a DBNull value are skipped and do not count as
                ' failures.
                If ID <> "" Then
                    If Not IsDBNull(rw(1)) Then
                        Dim NameEng As String = ""
                        If sCol.Trim.ToLower = "s_name" Then
                            NameEng = ConvertUniocode2None(rw(1).ToString)
                        End If
                        ' @NameEng is always passed but only appears in the text when sCol is
                        ' s_name; for other columns it stays an empty string and is ignored.
                        If Not execSQL(s, _
                                   New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@v", rw(1)), _
                                                                 New SqlClient.SqlParameter("@NameEng", NameEng), _
                                                                 New SqlClient.SqlParameter("@ID", ID)}) Then
                            Return False
                        End If
                    End If
                End If
            Next

            Return True
        Catch ex As Exception
            WriteLog(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills NameEng from s_Name for every product where NameEng is null or empty. The first failed
    ''' update returns False, and earlier rows stay written. A failed query returns False, while an
    ''' empty result returns True.
    ''' </summary>
    Public Function UpdateNameEng() As Boolean
        Dim sSQL As String = "Select s_ID,s_Name from Ls_Products"
        sSQL += " where isnull(NameEng,'')=''"
        Dim tb As DataTable = getTableSQL(sSQL)
        If tb IsNot Nothing Then
            sSQL = "Update Ls_Products set NameEng=@NameEng where s_ID=@s_ID"
            For Each rw As DataRow In tb.Rows
                Dim ID As String = rw("s_ID").ToString
                Dim NameEng As String = ConvertUniocode2None(rw("s_Name").ToString)
                If Not execSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@NameEng", NameEng), _
                                                                   New SqlClient.SqlParameter("@s_ID", ID)}) Then
                    Return False
                End If
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Matches the ID against either the internal s_ID or the code s_Product_ID and returns
    ''' s_SName, or "" when nothing matches.
    ''' </summary>
    Public Function getName2(ByVal ID As String) As String
        Dim sSQL As String = "Select top 1 s_SName from Ls_Products where s_ID=@ID OR s_Product_ID=@ID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", ID)})
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Return tb.Rows(0)("s_SName").ToString
        End If
        Return ""
    End Function


    ''' <summary>
    ''' Returns GiavonBQGQ of the product only after TinhGiavonTrungBinh reports True; otherwise it
    ''' returns 0.
    ''' </summary>
    Public Function Laygiavon(ByVal Product_ID As String, ByVal toDate As Date, ByVal Number_ID As String) As Double
        Dim giavon As Double = 0.0
        If TinhGiavonTrungBinh("", toDate, Product_ID, Number_ID) Then
            Dim sSQL As String = "Select GiavonBQGQ as Gia from Ls_Products where s_ID=@Product_ID"
            Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Product_ID", Product_ID)})
            If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
                ' The value goes through a formatted string before becoming a Double again, so it
                ' is rounded to at most two decimals, e.g. 12.3456 becomes "12.35" and then 12.35.
                giavon = Format(tb.Rows(0)("Gia"), "#,##0.##")
            End If
        End If
        Return giavon
    End Function
    ''' <summary>
    ''' Builds the main product grid: group, branch, supplier, package and photo count through left
    ''' joins, so products without a group or package still appear. f_CurInstock holds the summed
    ''' store stock when ViewInstock is set and a constant 0 otherwise, so the column exists either
    ''' way. Secondary units are then added as numbered columns, and s_Product_ID becomes the
    ''' primary key.
    ''' </summary>
    Public Function LayDanhSach(ByVal Nhom As String _
                          , ByVal ViewInstock As Boolean _
                          , ByVal ShowPriceLevel As Boolean _
                          , ByVal ShowOrder As Boolean _
                          , ByVal s_ID As String) As DataTable
        Dim sql As String = "Select cast(0 as bit) as IsSelect,BranchName=br.s_Name, g.s_ProductGroup_ID as GroupID,g.s_Name as GroupName"
        sql += ",ls.*"
        ' STT is numbered in s_ID order while the rows are sorted by s_Name, so STT follows
        ' creation order rather than the displayed order.
        sql += ",ROW_NUMBER() Over(Order by ls.s_ID asc)as STT"
        ' FullName joins code and NameEng with +; under SQL Server's default null handling, a null
        ' NameEng makes FullName null too.
        sql += ",FullName=ls.s_Product_ID+' '+ls.NameEng,FullNameEn=ls.NameEng"
        If ViewInstock Then
            sql += " ,pr.Qty as f_CurInstock"
        Else
            sql += " ,cast(0 as float) as f_CurInstock"
        End If
        sql += " ,obj.s_Object_ID as MaNCC,obj.s_Name as TenNCC,isnull(pa.s_package,'') as s_package"
        sql += " ,isnull(pa.i_Grossweight,'') as i_Grossweight,isnull(pa.i_Netweight,'') as i_Netweight"
        sql += " ,ViewIMG=pt.Note"
        sql += " From Ls_Products ls"
        sql += " Left join Ls_ProductGroups g ON ls.s_ProductGroupID=g.s_ID"
        sql += " LEFT JOIN LS_BranchProduct br On g.s_BranchID=br.s_ID"
        sql += " Left JOIN Ls_Objects obj ON ls.s_Object_ID=obj.s_ID"
        sql += " Left join PR_Package pa ON ls.s_ID=pa.s_Product_ID"
        ' ViewIMG is the count of photo rows for the product, and is null when it has none.
        sql += " Left join (Select s_Product_ID,Note=Count(s_Product_ID) from [PR_PhotoProducts] Group by s_Product_ID) as pt ON ls.s_ID=pt.s_Product_ID"
        If ViewInstock Then
            ' The stock subquery is joined only when ViewInstock is set, because the pr alias is
            ' referenced only in that case.
            sql += " Left JOIN (Select s_Product_ID,Sum(f_CurInstock) as Qty From PR_Product_Store Group by s_Product_ID) as pr On pr.s_Product_ID=ls.s_ID"
        End If
        sql += " where 1=1"
        If Nhom <> "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then
            sql += " AND ls.s_ProductGroupID=@Nhom"
        End If
        If s_ID <> "" AndAlso s_ID <> "0" AndAlso s_ID <> "-1" Then
            sql += " AND ls.s_ID=@s_ID"
        End If
        sql += " Order by ls.s_Name"
        Dim tb As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", s_ID), _
                                                                             New SqlClient.SqlParameter("@Nhom", Nhom)})
        ' A failed main query returns Nothing before any enrichment is attempted.
        If tb Is Nothing Then Return Nothing
        ' Any error from the optional enrichments or the key setting is swallowed, and the table
        ' is returned as far as it was built.
        Try
            If ShowPriceLevel Then
                AddMucGia(tb, "")
            End If
            If ShowOrder Then
                AddQtySale(tb, Nhom)
            End If
            Dim tbPrice As DataTable
            ' Units are read for all products at once and ordered by i_Ordinal, which fixes their
            ' numbering below.
            sql = "Select Giaban,Giamua,[s_Product_ID], [s_Unit],f_ConvertedQuantity From PR_Product_Units Order by i_Ordinal"
            tbPrice = getTableSQL(sql)
            If tbPrice IsNot Nothing AndAlso tbPrice.Rows.Count > 0 Then
                Dim rws As DataRow()
                Dim stTT As String
                Dim stNG As String
                Dim nCount As Integer
                Dim rw As DataRow
                Dim rwPrice As DataRow
                Dim sUnit As String
                ' Each product's secondary units become the column triples DVT_n,
                ' f_ConvertedQuantity_n and Giaban_n, with n counting from 1 per product. Columns
                ' are added the first time a number is reached, so the table is as wide as the
                ' product with the most units. Example: product A with 2 units and B with 3 give
                ' columns up to _3, and A's _3 columns stay DBNull.
                For Each rw In tb.Rows
                    rws = tbPrice.Select("s_Product_ID='" & rw.Item("s_ID").ToString & "'")
                    nCount = 1
                    For Each rwPrice In rws
                        sUnit = "DVT_" & nCount.ToString
                        stTT = "f_ConvertedQuantity_" & nCount.ToString
                        stNG = "Giaban_" & nCount.ToString
                        ' The existence test checks only the unit column, since the three columns
                        ' of one number are always added together.
                        If Not tb.Columns.Contains(sUnit) Then
                            tb.Columns.Add(sUnit)
                            tb.Columns(sUnit).Caption = "ĐVT phụ " & nCount.ToString
                            tb.Columns.Add(stTT, GetType(Double))
                            tb.Columns(stTT).Caption = "Qui đổi đvt " & nCount.ToString
                            tb.Columns.Add(stNG, GetType(Double))
                            tb.Columns(stNG).Caption = "Giá bán theo đvt " & nCount.ToString
                        End If
                        rw.Item(sUnit) = rwPrice.Item("s_Unit")
                        rw.Item(stTT) = rwPrice.Item("f_ConvertedQuantity")
                        rw.Item(stNG) = rwPrice.Item("Giaban")
                        nCount += 1
                    Next
                Next
            End If
            ' Setting the primary key fails when two rows share s_Product_ID; the catch below then
            ' hides the error and the table is returned without a key.
            tb.PrimaryKey = New DataColumn() {tb.Columns("s_Product_ID")}
        Catch ex As Exception
        End Try
        Return tb
    End Function
    ''' <summary>
    ''' Products with their group code and name, optionally filtered to one group; a plain WHERE
    ''' suffices because this is the only condition.
    ''' </summary>
    Public Function getList(ByVal Nhom As String) As DataTable
        Dim sql As String = "Select g.s_ProductGroup_ID as GroupID,g.s_Name as GroupName,ls.*"
        sql += " From Ls_Products ls"
        sql += " Left join Ls_ProductGroups g ON ls.s_ProductGroupID=g.s_ID"
        If Nhom <> "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then
            sql += " where ls.s_ProductGroupID=@Nhom"
        End If
        sql += " Order by ls.s_Name"
        Dim tb As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Nhom", Nhom)})
        Return tb
    End Function
    Public Function getList2() As DataTable
        ' IsSelect starts at 0 on every row.
        Return getTableSQL("Select IsSelect=cast(0 as bit), s_ID,s_Product_ID,s_Name,s_ProductGroupID from [Ls_Products] Order by s_Name asc")
    End Function

    ''' <summary>
    ''' Returns a unit name that is known to Ls_Units. An unknown name is inserted with the next
    ''' ordinal and returned as given. A known name is returned as stored, which may differ in
    ''' letter case from the input under a case-insensitive collation. A failed insert or lookup
    ''' returns "".
    ''' </summary>
    Public Function GetUnit(ByVal s_Name As String) As String
        Dim Result As String = ""
        If Not CheckDupUnit("", s_Name) Then
            ' getOrdinal returns -1 when its query fails, so in that case the new unit gets
            ' ordinal 0.
            If InserUnit("", s_Name, getOrdinal() + 1, "") Then
                Return s_Name
            End If
        Else
            Dim sSQL As String = "select s_Name from Ls_Units where s_Name = @Name"
            Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Name", s_Name)})
            If tb IsNot Nothing Then
                If tb.Rows.Count > 0 Then
                    Result = IsNull(tb.Rows(0)("s_Name"), s_Name)
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Deletes one unit by s_ID with no check of whether products still use it.
    ''' </summary>
    Public Function DelUnit(ByVal ID As String) As Boolean
        Dim sql As String = "delete from ls_Units where s_ID=@s_ID"
        Return execSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
    End Function
    ''' <summary>
    ''' A non-empty ID updates that unit; an empty ID gets a new value from getNewID and inserts.
    ''' One parameter array serves both statements.
    ''' </summary>
    Public Function InserUnit(ByVal ID As String, ByVal Name As String, ByVal Ordinal As Integer, ByVal Note As String) As Boolean
        Dim sql As String = ""
        If ID <> "" Then
            sql = "Update ls_Units set s_Name=@Name,Ordinal=@Ordinal,Note=@Note where s_ID=@ID"
        Else
            ID = getNewID()
            sql = "Insert into ls_Units(s_ID,s_Name,Ordinal,Note) values(@ID,@Name,@Ordinal,@Note)"
        End If
        Return execSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", ID), _
                                                             New SqlClient.SqlParameter("@Name", Name), _
                                                             New SqlClient.SqlParameter("@Ordinal", Ordinal), _
                                                             New SqlClient.SqlParameter("@Note", Note)
                                                             })
    End Function
    ''' <summary>
    ''' True when another unit already has this name; a non-empty s_ID leaves that row out so a unit
    ''' being edited does not count against itself. A failed query counts as no duplicate.
    ''' </summary>
    Public Function CheckDupUnit(ByVal s_ID As String, ByVal Name As String) As Boolean
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", s_ID), _
                                                             New SqlClient.SqlParameter("@Name", Name)}
        Dim sql As String = ""
        If s_ID = "" Then
            sql = "select * from Ls_Units where s_Name = @Name"
        Else
            sql = "select * from Ls_Units where s_Name = @Name and s_ID <> @s_ID"
        End If
        Dim tb As DataTable = getTableSQL(sql, par)
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Copies each distinct s_Unit used by products into Ls_Units when it is not there yet. The
    ''' first failed insert returns False, and units inserted before it remain.
    ''' </summary>
    Public Function InserUnitfromProducts() As Boolean
        Dim tb As DataTable = GetOnlyListUnit()
        ' The four-slot array is reused; each insert overwrites all four slots before execSQL
        ' runs.
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter(3) {}
        For Each rwSource As DataRow In tb.Rows
            If IsDBNull(rwSource("s_Unit")) Then Continue For
            If Not CheckDupUnit("", rwSource("s_Unit")) Then
                Dim sql As String = "Insert into ls_Units(s_ID,s_Name,Ordinal,Note) values(@ID,@Name,@Ordinal,@Note)"
                Dim ID As String = Guid.NewGuid.ToString
                par(0) = New SqlClient.SqlParameter("@ID", ID)
                par(1) = New SqlClient.SqlParameter("@Name", rwSource("s_Unit"))
                ' getOrdinal is queried again before each insert, so new units get consecutive
                ' ordinals, e.g. 7, 8, 9 after an existing maximum of 6.
                par(2) = New SqlClient.SqlParameter("@Ordinal", getOrdinal() + 1)
                par(3) = New SqlClient.SqlParameter("@Note", "")
                If Not execSQL(sql, par) Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Returns the highest ordinal, 0 for an empty table thanks to isnull, or -1 when the query
    ''' fails.
    ''' </summary>
    Public Function getOrdinal() As Integer
        Dim sql As String = "select isnull(max(Ordinal),0) from ls_Units"
        Dim tb As DataTable = getTableSQL(sql)
        If tb Is Nothing OrElse tb.Rows.Count <= 0 Then
            Return -1
        End If
        Return tb.Rows(0)(0)
    End Function
    Public Function getListUnits() As DataTable
        Dim sql As String = "select * from ls_Units Order by Ordinal asc"
        Return getTableSQL(sql)
    End Function
    '------Upload ---------------------------
    Public Function UpdateStateUpload(ByVal ID As String, ByVal State As Boolean) As Boolean
        ' Sets b_IsSend for one product. GetListProductUpload case 1 and GetListLevelPrice case 1
        ' pick products where this flag is 0 or null, so setting it True drops the product from
        ' the next pending batch.
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter() {New SqlClient.SqlParameter("ID", ID), _
                                                            New SqlClient.SqlParameter("State", State)}
        Dim sql As String = "Update ls_Products set b_IsSend=@State where s_ID=@ID"
        Return execSQL(sql, par)
    End Function
    ''' <summary>
    ''' Returns thirteen tables in one dataset for transfer elsewhere. nCase 0 takes everything, 1
    ''' takes products not yet sent and their child rows, and 2 takes a single product by ID with
    ''' its group and branch. Photo, package and price-level tables come back empty with only their
    ''' columns. LS_LevelProduct and LS_Color are sent whole in every case.
    ''' </summary>
    Public Function GetListProductUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim sql As String = ""
        Select Case nCase
            Case 0
                sql = " Select * from ls_Products"
                sql += " Select * from LS_ProductGroups"
                sql += " Select * from LS_BranchProduct"
                sql += " Select * from PR_Product_Units"
                ' WHERE 1=0 returns no rows but keeps the column layout, so the receiving side
                ' still gets a table of the right shape.
                sql += " Select * from PR_PhotoProducts where 1=0"
                sql += " Select * from PR_Product_UnitPrices"
                sql += " Select * from PR_PacKage where 1=0"
                sql += " Select * from LS_LevelProduct"
                sql += " Select * from Ls_PriceLevel where 1=0 "
                sql += " Select * from PR_PriceLevel_Detail where 1=0"
                sql += " Select * from PR_MakeProduct"
                sql += " Select * from LS_Color"
                sql += " Select * from PR_Product_Color"

            Case 1
                sql = " Select ls.* from ls_Products ls where isnull(ls.b_IsSend,0)=0"
                sql += " Select * from LS_ProductGroups"
                sql += " Select * from LS_BranchProduct"
                ' Product units are limited to products whose b_IsSend is 0 or null, the same rule
                ' as the product table above.
                sql += " Select pr.* from PR_Product_Units pr,ls_Products ls where pr.s_Product_ID=ls.s_ID and isnull(ls.b_IsSend,0)=0"
                sql += " Select * from PR_PhotoProducts where 1=0"
                sql += " Select pr.* from PR_Product_UnitPrices pr,ls_Products ls where pr.s_Product_ID=ls.s_ID and isnull(ls.b_IsSend,0)=0"
                sql += " Select * from PR_PacKage where 1=0"
                sql += " Select * from LS_LevelProduct"
                sql += " Select * from Ls_PriceLevel where 1=0  "
                sql += " Select * from PR_PriceLevel_Detail  where 1=0 "
                sql += " Select pr.* from PR_MakeProduct  pr,ls_Products ls where pr.s_Product_ID=ls.s_ID and isnull(ls.b_IsSend,0)=0"
                sql += " Select pr.* from LS_Color pr"
                ' PR_Product_Color links products through Product_ID rather than s_Product_ID.
                sql += " Select pr.* from PR_Product_Color  pr,ls_Products ls where pr.Product_ID=ls.s_ID and isnull(ls.b_IsSend,0)=0"
            Case 2
                sql = " Select ls.* from ls_Products ls where ls.s_ID=@ID"
                sql += " Select * from LS_ProductGroups where s_ID in (Select s_ProductGroupID from ls_Products ls where ls.s_ID=@ID)"
                sql += " Select * from LS_BranchProduct where s_ID IN (Select gr.s_BranchID from Ls_Products ls ,Ls_ProductGroups gr where ls.s_ProductGroupID=gr.s_ID AND ls.s_ID=@ID)"
                sql += " Select pr.* from PR_Product_Units pr,ls_Products ls where pr.s_Product_ID=ls.s_ID and ls.s_ID=@ID"
                sql += " Select * from PR_PhotoProducts where 1=0"
                sql += " Select pr.* from PR_Product_UnitPrices pr,ls_Products ls where pr.s_Product_ID=ls.s_ID and ls.s_ID=@ID"
                sql += " Select * from PR_PacKage where 1=0"
                sql += " Select * from LS_LevelProduct"
                sql += " Select * from Ls_PriceLevel  where 1=0  "
                sql += " Select * from PR_PriceLevel_Detail  where 1=0 "
                sql += " Select pr.* from PR_MakeProduct  pr,ls_Products ls where pr.s_Product_ID=ls.s_ID and ls.s_ID=@ID"
                sql += " Select pr.* from LS_Color pr"
                sql += " Select pr.* from PR_Product_Color  pr,ls_Products ls where pr.Product_ID=ls.s_ID and ls.s_ID=@ID"
        End Select
        ' ID is passed in every case, but only case 2 references it.
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter() {New SqlClient.SqlParameter("ID", ID)}
        Dim ds As DataSet = getDatasetSQL(sql, par)
        If ds IsNot Nothing Then
            ' Tables are named by position, so this order must match the order of the SELECT
            ' statements above; any added or reordered SELECT shifts every name after it.
            ds.Tables(0).TableName = "ls_Products"
            ds.Tables(1).TableName = "LS_ProductGroups"
            ds.Tables(2).TableName = "LS_BranchProduct"
            ds.Tables(3).TableName = "PR_Product_Units"
            ds.Tables(4).TableName = "PR_PhotoProducts"
            ds.Tables(5).TableName = "PR_Product_UnitPrices"
            ds.Tables(6).TableName = "PR_PacKage"
            ds.Tables(7).TableName = "LS_LevelProduct"
            ds.Tables(8).TableName = "Ls_PriceLevel"
            ds.Tables(9).TableName = "PR_PriceLevel_Detail"
            ds.Tables(10).TableName = "PR_MakeProduct"
            ds.Tables(11).TableName = "LS_Color"
            ds.Tables(12).TableName = "PR_Product_Color"

        End If
        Return ds
    End Function

    ''' <summary>
    ''' Same pattern as GetListProductUpload, limited to the four price tables. Case 0 takes all
    ''' rows, case 1 takes prices of products not yet sent, and case 2 takes one product.
    ''' Ls_PriceLevel and LS_LevelProduct are always sent whole.
    ''' </summary>
    Public Function GetListLevelPrice(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim sql As String = ""
        Select Case nCase
            Case 0
                sql += " Select * from PR_Product_UnitPrices"
                sql += " Select * from LS_LevelProduct"
                sql += " Select * from Ls_PriceLevel"
                sql += " Select * from PR_PriceLevel_Detail "
            Case 1
                sql += " Select pr.* from PR_Product_UnitPrices pr,ls_Products ls where pr.s_Product_ID=ls.s_ID and isnull(ls.b_IsSend,0)=0"
                sql += " Select * from LS_LevelProduct"
                sql += " Select * from Ls_PriceLevel"
                sql += " Select * from PR_PriceLevel_Detail where s_Product_ID in(select s_ID from Ls_Products where isnull(b_isSend,0)=0) "

            Case 2
                sql += " Select pr.* from PR_Product_UnitPrices pr,ls_Products ls where pr.s_Product_ID=ls.s_ID and ls.s_ID=@ID"
                sql += " Select * from LS_LevelProduct"
                sql += " Select * from Ls_PriceLevel "
                sql += " Select * from PR_PriceLevel_Detail where s_Product_ID=@ID "
        End Select
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter() {New SqlClient.SqlParameter("ID", ID)}
        Dim ds As DataSet = getDatasetSQL(sql, par)
        If ds IsNot Nothing Then
            ' As above, the names follow the SELECT order.
            ds.Tables(0).TableName = "PR_Product_UnitPrices"
            ds.Tables(1).TableName = "LS_LevelProduct"
            ds.Tables(2).TableName = "Ls_PriceLevel"
            ds.Tables(3).TableName = "PR_PriceLevel_Detail"

        End If
        Return ds
    End Function

    Public Function GetOnlyListUnit() As DataTable
        ' One row for each distinct s_Unit across products, including a null row when some product
        ' has no unit.
        Dim sql As String = "select distinct s_Unit from ls_products"
        Return getTableSQL(sql)
    End Function

    '----------------
    Private Function CheckExistColor(ByVal ID As String) As Boolean
        ' Used by UPDATEDB so that s_Color_ID is written only when it refers to an existing color.
        Dim sSQL As String = "Select TOP 1 1 as c from Ls_Color where s_ID=@s_ID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Used by UPDATEDB so that s_Level_ID is written only when it refers to an existing level.
    ''' </summary>
    Private Function CheckExistLevel(ByVal ID As String) As Boolean
        Dim sSQL As String = "Select TOP 1 1 as c from Ls_LevelProduct where s_ID=@s_ID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' True when a product group with this s_ID exists; a failed query returns False.
    ''' </summary>
    Public Function CheckExistGroup(ByVal ID As String) As Boolean
        Dim sSQL As String = "Select TOP 1 1 as c from Ls_ProductGroups where s_ID=@s_ID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' isCode True looks the value up as the product code, False as the internal s_ID. An empty ID
    ''' returns False without querying.
    ''' </summary>
    Public Function CheckExist(ByVal ID As String, ByVal isCode As Boolean) As Boolean
        If ID = "" Then Return False
        Dim sSQL As String
        sSQL = "Select TOP 1 1 as c from LS_Products where s_Product_ID=@ID"
        If Not isCode Then
            sSQL = "Select TOP 1 1 as c from LS_Products where s_ID=@ID"
        End If
        Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", ID)})
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Return True
        End If
        Return False
    End Function
    '-------------------------

    Private Function getProID2() As String
        ' Produces the next six-digit ItemCode: the largest numeric ItemCode of length 6 plus one,
        ' or "100001" when none exists. Example: a maximum of 100245 gives "100246". After 999999
        ' the result has seven characters, which this query no longer counts, so later calls
        ' return "1000000" again. A failed query returns "".
        Dim Result As String = ""
        Dim sSQL As String = "Select isnull(max(cast(ItemCode as float)),0) as m"
        sSQL += " from Ls_Products where len(ItemCode)=6 AND isnumeric(ItemCode)=1"
        Dim tb As DataTable = getTableSQL(sSQL)
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Result = tb.Rows(0)("m").ToString
            If Result = "0" OrElse Result = "" Then
                Result = "100001"
            Else
                Dim d As Double = CDbl(Result) + 1
                Result = d.ToString
            End If
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Gives every product with a blank ItemCode its own code, one row at a time. getProID2 runs
    ''' again after each update and sees the code just written. Example: with 100010 as the current
    ''' maximum, three blank products get 100011, 100012 and 100013. The first failed update returns
    ''' False.
    ''' </summary>
    Public Function UpdateProID2() As Boolean
        Dim sSQL As String = "Select s_ID from Ls_Products where isnull(ItemCode,'')=''"
        Dim tb As DataTable = getTableSQL(sSQL)
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Dim s_ID As String
            Dim ItemCode As String
            For Each rw As DataRow In tb.Rows
                s_ID = rw("s_ID").ToString
                ItemCode = getProID2()
                If Not execSQL("Update Ls_Products set ItemCode=@ItemCode where s_ID=@ID", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ItemCode", ItemCode),
                                                                                                            New SqlClient.SqlParameter("@ID", s_ID)}) Then
                    Return False
                End If
            Next
        End If
        Return True
    End Function
    ''' <summary>
    ''' Renames a product's s_ID in Ls_Products, both return tables and every order detail table
    ''' listed in tblIndexOrders, as one batch on the caller's connection cn. The batch's success is
    ''' returned. A failed read of the index table returns False before anything is written.
    ''' </summary>
    Public Function UpdateSID(ByVal SID_OLD As String, ByVal SID_New As String, ByVal cn As M_Connection) As Boolean
        Dim sql As String = ""
        sql = "Update Ls_Products set s_ID=@SID_New where s_ID=@SID_OLD"
        sql += " Update PR_ImportDetailReturn set s_Product_ID=@SID_New where s_Product_ID=@SID_OLD"
        sql += " Update PR_OrderDetailReturns set s_Product_ID=@SID_New where s_Product_ID=@SID_OLD"
        ' Each s_Ind value names one detail table, e.g. s_Ind "2" gives PR_OrderDetails_2.
        Dim tb As DataTable = getTableSQL(cn, "Select 'PR_OrderDetails_'+ s_Ind as tbName from tblIndexOrders")
        If tb Is Nothing Then Return False
        For Each rw As DataRow In tb.Rows
            sql += " Update [" & rw("tbName").ToString & "] set s_Product_ID=@SID_New where s_Product_ID=@SID_OLD"
        Next
        If execSQL(cn, sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@SID_OLD", SID_OLD), New SqlClient.SqlParameter("@SID_New", SID_New)}) Then
            Return True
        End If
        Return False
    End Function
    Private Function getNextID() As String
        ' Proposes "P_" plus the table's current identity value plus one, e.g. 57 gives "P_58";
        ' "-1" is returned when the query fails.
        Dim tb As DataTable = getTableSQL("Select isnull(IDENT_CURRENT('Ls_Products'),0)+1 as M")
        If tb IsNot Nothing Then
            Return "P_" & tb.Rows(0)("M").ToString
        End If
        Return "-1"
    End Function

    ''' <summary>
    ''' Saves a product and its child lists inside one transaction. The product is inserted or
    ''' updated, and the price levels, unit prices, units, colors, packages and optionally the bill
    ''' of materials are rewritten. Each failing step returns False, and the Finally block then
    ''' rolls everything back. True is returned only after commit.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MProduct _
                             , ByVal IsDownload As Boolean _
                             ) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then
            Return False
        End If
        Try
            ' The duplicate check runs before any write. Because CheckDulicate returns True when
            ' its query fails, a failed check also refuses the save.
            If CheckDulicate(cn, m.s_Product_ID, m.s_ID) Then
                WriteLog("Trùng mã hàng: " & m.s_Product_ID & "( " & m.s_ID & ")")
                Return False
            End If
            ' The price-level trigger is switched with True before the first write and with False
            ' just before commit; a failure of either switch aborts the save.
            If Not OnOffTrigerPriceLevel(cn, True) Then
                Return False
            End If
            ' NameEng is always recalculated from s_Name, so a value set by the caller is
            ' replaced.
            m.NameEng = ConvertUniocode2None(m.s_Name)
            Dim sql As String = ""
            Dim tbCodeID As DataTable
            Dim iIsUpdate As Boolean = False
            ' An s_ID is treated as an update only when that row exists; an s_ID given but not
            ' found is inserted under that same ID.
            If m.s_ID <> "" Then
                sql = "Select top 1 s_Product_ID from Ls_Products where s_ID=@s_ID"
                tbCodeID = getTableSQL(cn, sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", m.s_ID)})
                If tbCodeID Is Nothing Then Return False
                If tbCodeID.Rows.Count > 0 Then iIsUpdate = True
            End If
            If Not iIsUpdate Then
                If m.s_ID = "" Then
                    ' A blank s_ID gets the identity-based ID from getNextID.
                    m.s_ID = getNextID()
                End If
                Dim tb As DataTable = getTableSQL(cn, "Select 1 as c from Ls_Products where s_ID=@ID" _
                                                  , New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", m.s_ID)})
                If tb Is Nothing Then
                    Return False
                End If
                ' If the proposed ID is already taken, e.g. "P_58" exists although the identity
                ' says 57, a GUID string is used instead.
                If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
                    m.s_ID = Guid.NewGuid.ToString
                End If
                ' A blank ItemCode gets the next six-digit code; a given one is kept.
                If m.ItemCode = "" Then
                    m.ItemCode = getProID2()
                End If
                sql = "Insert into [LS_Products](DisEmp,NameEng,IsMobi,[b_isSend],[f_Discount],[s_ID], [s_Product_ID],[ItemCode], [s_Name], [s_SName], [s_Unit],"
                ' Color and level columns are added only for non-blank IDs that exist in their
                ' lookup tables. The values list below repeats the same tests so that columns and
                ' values stay aligned.
                If m.s_Color_ID <> "" AndAlso CheckExistColor(m.s_Color_ID) Then
                    sql += "s_Color_ID,"
                End If
                If m.s_Level_ID <> "" AndAlso CheckExistLevel(m.s_Level_ID) Then
                    sql += "s_Level_ID,"
                End If
                sql += "[m_UnitPurchase], [m_UnitPrice],[f_UnitPrice], [s_Specification], [s_Quantification], [s_Color],"
                sql += "[f_MinInstock], [f_MaxInstock], [s_Note],  [s_ProductGroupID], [i_nOrverDate], [b_IsMaterial],"
                sql += "[b_IsEndProduct], [b_IsService],[f_taxImport], [f_taxExcise], [f_taxVAT], [b_isTax],"
                sql += "[s_NoteImport], [s_NoteOrder],[b_Visible],[f_TemplNum],[f_NumEndPro],[s_Object_ID],[b_Stock],"
                sql += "[s_UserCreate], [dt_Create], [isSerial], [s_NoteTemp],f_DiscountBuy)"
                sql += " values(@DisEmp,@NameEng,@IsMobi,@b_isSend,@f_Discount,@s_ID,@s_Product_ID, @ItemCode, @s_Name, @s_SName, @s_Unit,"
                If m.s_Color_ID <> "" AndAlso CheckExistColor(m.s_Color_ID) Then
                    sql += "@s_Color_ID,"
                End If
                If m.s_Level_ID <> "" AndAlso CheckExistLevel(m.s_Level_ID) Then
                    sql += "@s_Level_ID,"
                End If
                sql += "@m_UnitPurchase, @m_UnitPrice,@f_UnitPrice, "
                sql += "@s_Specification, @s_Quantification, @s_Color, @f_MinInstock, @f_MaxInstock, @s_Note,"
                sql += "@s_ProductGroupID, @i_nOrverDate, @b_IsMaterial, @b_IsEndProduct, @b_IsService,"
                sql += "@f_taxImport, @f_taxExcise, @f_taxVAT, @b_isTax, @s_NoteImport, @s_NoteOrder,@b_Visible,@f_TemplNum,@f_NumEndPro,@s_Object_ID,@b_Stock,"
                ' dt_Create is set by the server's getdate(), not from the @dt_Create parameter.
                sql += "@s_UserCreate, getdate(), @isSerial, @s_NoteTemp,@f_DiscountBuy)"
            Else
                ' IsUpdate on the model tells the caller that the save updated an existing row.
                m.IsUpdate = True
                sql = "Update [LS_Products] set DisEmp=@DisEmp,NameEng=@NameEng,IsMobi=@IsMobi,f_Discount=@f_Discount,[b_Visible]=@b_Visible, [s_Product_ID]=@s_Product_ID, [ItemCode]=@ItemCode"
                sql += ", [s_Name]=@s_Name, [s_SName]=@s_SName, "
                If m.s_Color_ID <> "" AndAlso CheckExistColor(m.s_Color_ID) Then
                    sql += "s_Color_ID=@s_Color_ID,"
                End If
                If m.s_Level_ID <> "" AndAlso CheckExistLevel(m.s_Level_ID) Then
                    sql += "s_Level_ID=@s_Level_ID,"
                End If
                sql += "[s_Unit]=@s_Unit, [m_UnitPurchase]=@m_UnitPurchase, [m_UnitPrice]=@m_UnitPrice,"
                sql += "[f_UnitPrice]=@f_UnitPrice, [s_Specification]=@s_Specification,"
                sql += "[s_Quantification]=@s_Quantification, [s_Color]=@s_Color, [f_MinInstock]=@f_MinInstock,"
                sql += "[f_MaxInstock]=@f_MaxInstock, [s_Note]=@s_Note, [s_ProductGroupID]=@s_ProductGroupID,"
                sql += "[i_nOrverDate]=@i_nOrverDate, [b_IsMaterial]=@b_IsMaterial,"
                sql += "[b_IsEndProduct]=@b_IsEndProduct, [b_IsService]=@b_IsService,"
                sql += "[f_taxImport]=@f_taxImport, [f_taxExcise]=@f_taxExcise, [f_taxVAT]=@f_taxVAT,"
                sql += "[b_isTax]=@b_isTax, [s_NoteImport]=@s_NoteImport, [s_NoteOrder]=@s_NoteOrder,"
                sql += "[f_TemplNum]=@f_TemplNum, [f_NumEndPro]=@f_NumEndPro, [s_Object_ID]=@s_Object_ID,"
                sql += "[b_Stock]=@b_Stock, [s_UserEdit]=@s_UserEdit,[dt_LastUpdate]=getDate(),"
                sql += "[isSerial]=@isSerial, [s_NoteTemp]=@s_NoteTemp, f_DiscountBuy=@f_DiscountBuy"
                ' The update keeps s_UserCreate and dt_Create as stored and sets s_UserEdit and
                ' dt_LastUpdate instead.
                sql += " where [s_ID]=@s_ID " & vbCr
            End If
            ' Added to both the insert and the update, so an unknown unit name is registered in
            ' Ls_Units with ordinal 0 in the same batch.
            sql += " If not exists(Select s_ID from Ls_Units where s_Name=@s_Unit)"
            sql += " Insert into Ls_Units(s_ID,s_Name,Ordinal,Note)values(Newid(),@s_Unit,0,N'')"
            ' One array of 46 parameters serves both statements; a few of them, such as
            ' @i_Ordinal, are not referenced by either text.
            Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter(45) {}
            par(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
            par(1) = New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)
            par(2) = New SqlClient.SqlParameter("@s_Name", m.s_Name)
            par(3) = New SqlClient.SqlParameter("@s_SName", m.s_SName)
            par(4) = New SqlClient.SqlParameter("@s_Unit", m.s_Unit)
            par(5) = New SqlClient.SqlParameter("@m_UnitPurchase", m.m_UnitPurchase)
            par(6) = New SqlClient.SqlParameter("@m_UnitPrice", m.m_UnitPrice)
            par(7) = New SqlClient.SqlParameter("@s_Specification", m.s_Specification)
            par(8) = New SqlClient.SqlParameter("@s_Quantification", m.s_Quantification)
            par(9) = New SqlClient.SqlParameter("@s_Color", m.s_Color)
            par(10) = New SqlClient.SqlParameter("@f_MinInstock", m.f_MinInstock)
            par(11) = New SqlClient.SqlParameter("@f_MaxInstock", m.f_MaxInstock)
            par(12) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
            par(13) = New SqlClient.SqlParameter("@i_Ordinal", m.i_Ordinal)
            par(14) = New SqlClient.SqlParameter("@s_ProductGroupID", m.s_ProductGroupID)
            par(15) = New SqlClient.SqlParameter("@i_nOrverDate", m.i_nOrverDate)
            par(16) = New SqlClient.SqlParameter("@b_IsMaterial", m.b_IsMaterial)
            par(17) = New SqlClient.SqlParameter("@b_IsEndProduct", m.b_IsEndProduct)
            par(18) = New SqlClient.SqlParameter("@b_IsService", m.b_IsService)
            par(19) = New SqlClient.SqlParameter("@f_taxImport", m.f_taxImport)
            par(20) = New SqlClient.SqlParameter("@f_taxExcise", m.f_taxExcise)
            par(21) = New SqlClient.SqlParameter("@f_taxVAT", m.f_taxVAT)
            par(22) = New SqlClient.SqlParameter("@b_isTax", m.b_isTax)
            par(23) = New SqlClient.SqlParameter("@s_NoteImport", m.s_NoteImport)
            par(24) = New SqlClient.SqlParameter("@s_NoteOrder", m.s_NoteOrder)
            par(25) = New SqlClient.SqlParameter("@b_Visible", m.b_Visible)
            par(26) = New SqlClient.SqlParameter("@f_TemplNum", m.f_TemplNum)
            par(27) = New SqlClient.SqlParameter("@f_NumEndPro", m.f_NumEndPro)
            par(28) = New SqlClient.SqlParameter("@s_Object_ID", m.s_Object_ID)
            par(29) = New SqlClient.SqlParameter("@b_Stock", m.b_Stock)
            par(30) = New SqlClient.SqlParameter("@f_UnitPrice", m.f_UnitPrice)
            par(31) = New SqlClient.SqlParameter("@s_UserCreate", m.s_UserCreate)
            par(32) = New SqlClient.SqlParameter("@s_UserEdit", m.s_UserEdit)
            par(33) = New SqlClient.SqlParameter("@dt_Create", m.dt_Create)
            par(34) = New SqlClient.SqlParameter("@dt_LastUpdate", m.dt_LastUpdate)
            par(35) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
            par(36) = New SqlClient.SqlParameter("@isSerial", m.isSerial)
            ' The color and level slots are filled only when the model values are not Nothing; the
            ' SQL text refers to them only when they are non-blank and exist.
            If m.s_Color_ID IsNot Nothing Then par(37) = New SqlClient.SqlParameter("@s_Color_ID", m.s_Color_ID)
            If m.s_Level_ID IsNot Nothing Then par(38) = New SqlClient.SqlParameter("@s_Level_ID", m.s_Level_ID)
            par(39) = New SqlClient.SqlParameter("@s_NoteTemp", m.s_NoteTemp)
            par(40) = New SqlClient.SqlParameter("@ItemCode", m.ItemCode)
            par(41) = New SqlClient.SqlParameter("@b_isSend", m.b_isSend)
            par(42) = New SqlClient.SqlParameter("@f_DiscountBuy", m.f_DiscountBuy)
            par(43) = New SqlClient.SqlParameter("@IsMobi", m.IsMobi)
            par(44) = New SqlClient.SqlParameter("@NameEng", m.NameEng)
            par(45) = New SqlClient.SqlParameter("@DisEmp", m.DisEmp)
            If Not execSQL(cn, sql, par) Then
                Return False
            End If


            '--- Kiem tra trung ma --------
            sql = "Select top 1 s_ID from Ls_Products where s_Product_ID=@s_Product_ID AND s_ID<>@s_ID"
            ' This runs on the transaction's connection after the write, so it sees the row just
            ' saved. Another product with the same code ends the save with False, and the Finally
            ' block rolls it back.
            tbCodeID = getTableSQL(cn, sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", m.s_ID), _
                                                                          New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)})
            If tbCodeID Is Nothing Then Return False
            If tbCodeID.Rows.Count > 0 Then
                WriteLog("Xảy ra trùng mã với mã hàng: " & tbCodeID.Rows(0)("s_ID").ToString)
                Return False
            End If
            ' Rows marked as imported from Excel skip the price-level and unit-price steps but
            ' still run the unit, color, package and bill-of-materials steps.
            If Not m.IsFromImportExcel Then

                '---------------------- Xử Lý Cập nhật cho Các đơn vị xuất bán -------------------
                If Not m.ArrPrice Is Nothing AndAlso m.ArrPrice.Count > 0 Then
                    If iIsUpdate Then
                        sql = "Select pr.s_ID,pr.s_PriceLevel_ID, ls.s_Name, pr.m_CustomPrice,pr.f_Discount,pr.f_Discount2"
                        sql += " from PR_PriceLevel_Detail pr"
                        sql += " JOIN Ls_PriceLevel ls ON ls.s_ID=pr.s_PriceLevel_ID"
                        sql += " where pr.s_Product_ID=@ID"
                        Dim tb As DataTable = getTableSQL(cn, sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", m.s_ID)})
                        If tb Is Nothing Then Return False
                        For Each rw As DataRow In tb.Rows
                            ' bFind stays True when no selected entry in ArrPrice has this level,
                            ' meaning the stored row must go.
                            Dim bFind As Boolean = True
                            For Each rwprice As MPR_PriceLevel_Detail In m.ArrPrice
                                If rwprice.isSelect AndAlso rwprice.s_PriceLevel_ID = rw("s_PriceLevel_ID").ToString Then
                                    bFind = False
                                    Exit For
                                End If
                            Next
                            If bFind Then
                                Dim stLog As String = ""
                                Dim Price As Double = IsNull(rw("m_CustomPrice"), 0)
                                Dim ck1 As Double = IsNull(rw("f_Discount"), 0)
                                Dim ck2 As Double = IsNull(rw("f_Discount2"), 0)
                                Dim kf As String = "#,##0.######"
                                stLog = "Hiệu chỉnh mặt hàng: " & m.s_Product_ID & " | " & m.s_Name & "(" & m.s_ID & ")"
                                stLog += vbCrLf & " -> bỏ mức giá " & rw("s_Name").ToString
                                stLog += " , giá điều chỉnh: " & Format(Price, kf)
                                stLog += " , ck1: " & Format(ck1, kf)
                                stLog += " , ck2: " & Format(ck2, kf)
                                ' The row's s_ID is written into the text with single quotes
                                ' doubled.
                                sql = "Delete from PR_PriceLevel_Detail where s_ID=N'" & rw("s_ID").ToString.Replace("'", "''") & "'"
                                sql += " INSERT INTO [PR_Events]([s_ID],[s_UID],[i_TypeID],[s_Desc],[dt_DayMonth],[s_Note])"
                                sql += " values(NewID(),@UID,1,@s_Desc,getdate(),@Note)"
                                ' The event note records the machine name and the logged-on OS
                                ' user, joined by a dash.
                                Dim Note As String = My.Computer.Name & "-" & Environment.UserName
                                If Not execSQL(cn, sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_Desc", stLog),
                                                                                      New SqlClient.SqlParameter("@Note", Note),
                                                                                      New SqlClient.SqlParameter("@UID", m.s_UserCreate)}) Then
                                    Return False
                                End If
                            End If
                        Next

                    End If
                    ' Only selected entries are written; unselected ones were handled by the
                    ' deletion above.
                    For Each rwprice As MPR_PriceLevel_Detail In m.ArrPrice
                        If rwprice.isSelect Then
                            rwprice.s_Product_ID = m.s_ID
                            If Not UpdatePriceLevel(rwprice, cn, m.s_UserCreate) Then
                                Return False
                            End If
                        End If
                    Next
                End If
                ' Unit prices are replaced as a whole: all rows of the product are deleted and the
                ' list is inserted again. A list of Nothing leaves the stored rows alone, while an
                ' empty list still clears them.
                Dim Pricelv As New DALPR_Product_UnitPrices()
                If Not m.ArrUnitPrice Is Nothing Then
                    '-Delete
                    If Not Pricelv.DELETEDB(m.s_ID, cn) Then
                        Return False
                    End If
                    For Each Price As MPR_Product_UnitPrices In m.ArrUnitPrice
                        If Not Price Is Nothing Then
                            Price.s_Product_ID = m.s_ID
                        End If
                    Next
                    '-UpDateDB
                    If Not Pricelv.UPDATEDB(m.ArrUnitPrice, cn) Then
                        Return False
                    End If
                End If
            End If
            '-----
            Dim Unit As New DALPR_Product_Units()
            ' For an update, each incoming unit takes the s_ID of the stored unit with the same
            ' name before the delete-and-insert, so unit rows keep their IDs. Example: stored
            ' "box" with ID U1 and incoming "box" gets U1, while incoming "pack" keeps whatever ID
            ' it had.
            If Not m.ArrUnit Is Nothing Then
                If iIsUpdate Then
                    Dim tbUnit As DataTable
                    tbUnit = getTableSQL(cn, "Select s_ID,s_Unit,f_ConvertedQuantity from PR_Product_Units where s_Product_ID=@s_ID" _
                                         , New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", m.s_ID)})
                    If tbUnit Is Nothing Then Return False
                    Dim rwFinds() As DataRow
                    For Each UnitNew As MPR_Product_Units In m.ArrUnit
                        If Not UnitNew Is Nothing Then
                            ' The unit name is quoted for DataTable.Select by doubling single
                            ' quotes.
                            rwFinds = tbUnit.Select("s_Unit='" & UnitNew.s_Unit.Replace("'", "''") & "'")
                            If rwFinds.Length > 0 Then
                                UnitNew.s_ID = rwFinds(0)("s_ID").ToString
                            End If
                            UnitNew.s_Product_ID = m.s_ID
                        End If
                    Next
                End If

                '-Delete
                If Not Unit.DELETEDB(m.s_ID, cn) Then
                    Return False
                End If
                For Each UnitNew As MPR_Product_Units In m.ArrUnit
                    If Not UnitNew Is Nothing Then
                        UnitNew.s_Product_ID = m.s_ID
                    End If
                Next

                '-UpDateDB
                If Not Unit.UPDATEDB(m.ArrUnit, cn) Then
                    Return False
                End If

            End If
            '----
            Dim color As New DALPR_Product_Color()
            ' Colors are replaced the same way: delete the product's rows, stamp Product_ID on
            ' each entry, insert the list again.
            If Not m.ArrColor Is Nothing Then
                '-Delete
                If Not color.DELETEDB(m.s_ID, cn) Then
                    Return False
                End If
                For Each colorNew As MPR_Product_Color In m.ArrColor
                    If Not colorNew Is Nothing Then
                        colorNew.Product_ID = m.s_ID
                    End If
                Next
                '-UpDateDB
                If Not color.UPDATEDB(m.ArrColor, cn) Then
                    Return False
                End If
            End If
            '-----
            Dim package As New DALPR_Package()
            ' Packages are replaced the same way as colors.
            If Not m.ArrPackage Is Nothing Then
                '-Delete
                If Not package.DELETEDB(m.s_ID, cn) Then
                    Return False
                End If
                For Each PackageNew As MPR_Package In m.ArrPackage
                    If Not PackageNew Is Nothing Then
                        PackageNew.s_Product_ID = m.s_ID
                    End If
                Next
                '-UpDateDB
                If Not package.UPDATEDB(m.ArrPackage, cn) Then
                    Return False
                End If

            End If
            '-------------
            If m.UpdateMakeProduct Then
                ' The bill of materials is rewritten only when UpdateMakeProduct is set on the
                ' model; each entry's s_ID is blanked before the list is saved again.
                Dim dalMake As New DALPR_MakeProduct()
                If Not m.ArrMakeProduct Is Nothing Then
                    '-Delete
                    If Not dalMake.DELETEDB(m.s_ID, cn) Then
                        Return False
                    End If
                    For Each PackageNew As MPR_MakeProduct In m.ArrMakeProduct
                        PackageNew.s_ID = ""
                        If Not PackageNew Is Nothing Then
                            PackageNew.s_Product_ID = m.s_ID
                        End If
                    Next
                    '-UpDateDB
                    If Not dalMake.UPDATEDB(m.ArrMakeProduct, cn) Then
                        Return False
                    End If

                End If
            End If
            If Not OnOffTrigerPriceLevel(cn, False) Then
                Return False
            End If
            ' Commit is reached only when every step above succeeded.
            cn.Commit()
            Return True
        Catch ex As Exception
            ' On an exception the transaction is rolled back and the message logged; the function
            ' then returns False by default.
            If Not cn Is Nothing Then
                cn.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            ' Runs after each Return inside the Try as well. Whenever the connection still holds a
            ' transaction, it is rolled back, which is how each early Return False discards the
            ' writes made before it.
            If Not cn Is Nothing AndAlso Not cn.cnn Is Nothing AndAlso Not cn.m_Transaction Is Nothing Then
                cn.Rollback()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Writes one price-level row for a product on the caller's connection. A change record is
    ''' written first, and its failure returns False before anything else. Unselected entries get a
    ''' custom price of 0. An entry with s_ID updates that row; one without s_ID is inserted only
    ''' when the product has no row for that level yet. Saving the same new entry twice therefore
    ''' adds it once.
    ''' </summary>
    Public Function UpdatePriceLevel(ByVal m As MPR_PriceLevel_Detail, ByVal cn As M_Connection, ByVal UID As String) As Boolean

        If Not WriteHisChangePrice(cn, "Danh mục hàng hóa", UID, m) Then
            Return False
        End If

        Dim sql As String = ""
        If Not m.isSelect Then
            m.m_CustomPrice = 0
        End If
        If m.s_ID <> "" Then
            sql = "Update [PR_PriceLevel_Detail] set [m_CustomPrice]=@m_CustomPrice , f_Discount=@f_Discount, f_Discount2=@f_Discount2"
            sql += " where s_ID=@s_ID"
        Else
            sql = "If not exists(Select top 1 1 from PR_PriceLevel_Detail where s_PriceLevel_ID=@s_PriceLevel_ID AND s_Product_ID=@s_Product_ID)"
            sql += " Insert into [PR_PriceLevel_Detail](f_Discount2,f_Discount,[s_ID], [s_PriceLevel_ID], [s_Product_ID],[m_CustomPrice], [isSelect])"
            sql += " values(@f_Discount2,@f_Discount,Newid(), @s_PriceLevel_ID, @s_Product_ID,@m_CustomPrice, 1)"
        End If
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter(5) {}
        par(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        par(1) = New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)
        par(2) = New SqlClient.SqlParameter("@m_CustomPrice", m.m_CustomPrice)
        par(3) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
        par(4) = New SqlClient.SqlParameter("@s_PriceLevel_ID", m.s_PriceLevel_ID)
        par(5) = New SqlClient.SqlParameter("@f_Discount2", m.f_Discount2)
        Return execSQL(cn, sql, par)
    End Function
    ''' <summary>
    ''' For each unit, looks up the stored row by product and unit name. A match updates its
    ''' conversion, note, default flags and prices by s_ID; no match hands the item to
    ''' DALPR_Product_Units.UPDATE with no connection. There is no transaction, so the first failure
    ''' returns False and earlier units stay changed.
    ''' </summary>
    Public Function UpdateUnit(ByVal arrUnit As IList(Of MPR_Product_Units)) As Boolean
        Dim dalUnit As New DALPR_Product_Units
        '---------
        Dim sql As String = "Update PR_Product_Units set f_ConvertedQuantity=@f_ConvertedQuantity,s_Note=@s_Note"
        sql += ",b_DefaultOrders=@b_DefaultOrders,b_DefaultImport=@b_DefaultImport,b_DefaultInstock=@b_DefaultInstock"
        sql += ",Giaban=@Giaban,Giamua=@Giamua"
        sql += " Where s_ID=@s_ID"
        '----------
        For Each item As MPR_Product_Units In arrUnit
            Dim tb As DataTable = getTableSQL("Select top 1 s_ID from PR_Product_Units where s_Product_ID=@s_Product_ID AND s_Unit=@s_Unit",
                                              New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_Product_ID", item.s_Product_ID),
                                                                            New SqlClient.SqlParameter("@s_Unit", item.s_Unit)})
            If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
                item.s_ID = tb.Rows(0)("s_ID").ToString
                ' Parameters @s_Product_ID, @s_Unit and @i_Ordinal are sent but not used by the
                ' update text, so the unit's name, product and ordinal are left as stored.
                Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter(10) {}
                par(0) = New SqlClient.SqlParameter("@s_ID", item.s_ID)
                par(1) = New SqlClient.SqlParameter("@s_Product_ID", item.s_Product_ID)
                par(2) = New SqlClient.SqlParameter("@s_Unit", item.s_Unit)
                par(3) = New SqlClient.SqlParameter("@f_ConvertedQuantity", item.f_ConvertedQuantity)
                par(4) = New SqlClient.SqlParameter("@s_Note", item.s_Note)
                par(5) = New SqlClient.SqlParameter("@i_Ordinal", item.i_Ordinal)
                par(6) = New SqlClient.SqlParameter("@b_DefaultOrders", item.b_DefaultOrders)
                par(7) = New SqlClient.SqlParameter("@b_DefaultImport", item.b_DefaultImport)
                par(8) = New SqlClient.SqlParameter("@b_DefaultInstock", item.b_DefaultInstock)
                par(9) = New SqlClient.SqlParameter("@Giamua", item.Giamua)
                par(10) = New SqlClient.SqlParameter("@Giaban", item.Giaban)
                If Not execSQL(sql, par) Then
                    Return False
                End If
            Else
                If Not dalUnit.UPDATE(item, Nothing) Then
                    Return False
                End If
            End If

        Next
        Return True
    End Function

    ''' <summary>
    ''' Updates the product's f_TemplNum and f_NumEndPro, deletes its bill-of-materials rows, and
    ''' saves ArrMakeProduct again. A blank s_ID returns True without doing anything. If the first
    ''' UPDATEDB call fails, s_Product_ID is set on each entry and UPDATEDB is tried once more;
    ''' failing again returns False. A failed header update ends with no Return and so returns
    ''' False.
    ''' </summary>
    Public Function UpdateMakeProduct(ByVal m As MProduct) As Boolean
        Dim sql As String = ""
        Dim iIsUpdate As Boolean = False
        If m.s_ID <> "" Then
            sql = "Update [LS_Products] set "
            sql += "[f_TemplNum]=@f_TemplNum, [f_NumEndPro]=@f_NumEndPro where [s_ID]=@s_ID "
        Else
            Return True
        End If
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter(2) {}
        par(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        par(1) = New SqlClient.SqlParameter("@f_TemplNum", m.f_TemplNum)
        par(2) = New SqlClient.SqlParameter("@f_NumEndPro", m.f_NumEndPro)
        If execSQL(sql, par) Then
            Dim MakeProduct As New DALPR_MakeProduct()

            '-Delete
            If Not MakeProduct.DELETEDB(m.s_ID, Nothing) Then
                Return False
            End If
            If Not m.ArrMakeProduct Is Nothing Then
                If Not MakeProduct.UPDATEDB(m.ArrMakeProduct, Nothing) Then
                    For Each PackageNew As MPR_MakeProduct In m.ArrMakeProduct
                        If Not PackageNew Is Nothing Then
                            PackageNew.s_Product_ID = m.s_ID
                        End If
                    Next
                    '-UpDateDB
                    If Not MakeProduct.UPDATEDB(m.ArrMakeProduct, Nothing) Then
                        Return False
                    End If
                End If
            End If
            Return True
        End If
    End Function
    ''' <summary>
    ''' Saves a single bill-of-materials entry through DALPR_MakeProduct with no connection.
    ''' </summary>
    Public Function UpdateMake(ByVal m As MPR_MakeProduct) As Boolean
        Dim package As New DALPR_MakeProduct()
        Return package.UPDATE(m, Nothing)
    End Function

    ''' <summary>
    ''' Treats any row returned by sp_CheckDulicate_Products as a duplicate. A failed query also
    ''' returns True, so callers such as UPDATEDB refuse the save rather than risk one.
    ''' </summary>
    Public Function CheckDulicate(ByVal cn As M_Connection, ByVal Product_IDNew As String, ByVal s_ID As String) As Boolean
        Dim sql As String = "Exec sp_CheckDulicate_Products @s_ID ,@Product_ID"
        Dim tb As DataTable = getTableSQL(cn, sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Product_ID", Product_IDNew),
                                                                                New SqlClient.SqlParameter("@s_ID", s_ID)})
        If tb Is Nothing Then Return True
        If tb.Rows.Count > 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' True when another product already uses the value as either its code or its ItemCode.
    ''' Example: ItemCode "100020" clashes with a product whose s_Product_ID is "100020". A
    ''' non-empty s_ID leaves that product out, and an empty or Nothing ItemCode returns False.
    ''' </summary>
    Public Function CheckExistItemCode(ByVal ItemCode As String, ByVal s_ID As String) As Boolean
        If ItemCode Is Nothing OrElse ItemCode = "" Then
            Return False
        End If
        Dim sql As String = ""
        If s_ID <> "" Then
            sql = "Select * from LS_Products where (s_Product_ID=@ItemCode or ItemCode=@ItemCode) and s_ID<>@s_ID  "
        Else
            sql = "Select * from LS_Products where s_Product_ID=@ItemCode or ItemCode=@ItemCode"
        End If
        Dim tb As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ItemCode", ItemCode),
                                                                             New SqlClient.SqlParameter("@s_ID", s_ID)})
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' True when sp_CheckMakeProduct returns any row for the pair of IDs.
    ''' </summary>
    Public Function CheckMakeproduct(ByVal IDNL As String, ByVal IDTP As String) As Boolean
        Dim sql As String = "Exec sp_CheckMakeProduct @IDNL,@IDTP"
        Dim tb As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@IDNL", IDNL),
                                                                             New SqlClient.SqlParameter("@IDTP", IDTP)})
        If tb.Rows.Count > 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns True only when none of the thirteen transaction tables references the product. Each
    ''' check runs as its own query on cn, and the first hit returns False. A failed query also
    ''' returns False, so deletion is refused when the check cannot finish. The first string
    ''' assigned is replaced before it is used.
    ''' </summary>
    Public Function CheckDel(ByVal cn As M_Connection, ByVal ID As String) As Boolean
        Dim sql As String = "Exec sp_CheckDelete_Products @s_ID"
        sql = "Select TOP 1 1 as C from PR_ImportDetail where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from PR_ImportDetailReturn where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from PR_PurchaseImportDetails where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from V_FullOrderDetails where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from PR_PurchaseOrderDetails where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from PR_Quote where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from PR_TransDetails where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from PR_ImportDetail_Other where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from PR_OrderDetail_Other where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from PR_ImportDetail_EndProduct where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from PR_DetailMaterials where Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from Pr_ExportDetail_EndProduct where s_Product_ID=@s_ID;"
        sql += "Select TOP 1 1 as C from Pr_ExportDetail_Materials where Product_ID=@s_ID"
        ' Splitting on ";" turns the batch into single statements so each can be tested on its
        ' own; the trim skips empty pieces.
        Dim sCheck As String() = sql.Split(";"c)
        Dim tb As DataTable
        For Each sql In sCheck
            If sql.Trim <> "" Then
                tb = getTableSQL(cn, sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
                If tb Is Nothing Then Return False
                If tb.Rows.Count > 0 Then Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Counts products with this s_ID. Zero returns False, and a failed query returns True, so
    ''' callers see the ID as taken when unsure.
    ''' </summary>
    Public Function CheckExist(ByVal s_ID As String) As Boolean
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter(0) {}
        par(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim sql As String = "Select count(*) as c from LS_Products where s_ID=@s_ID"
        Dim tb As DataTable = getTableSQL(sql, par)
        If tb Is Nothing Then Return True
        If tb.Rows(0)("c") = 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Deletes a product inside one transaction. The product must pass CheckDel; the price-level
    ''' trigger is switched with True, sp_Delete_Products runs, and the trigger is switched with
    ''' False before commit. Any False along the way returns early, and the Finally block rolls
    ''' back.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim cn As M_Connection = CreateTransaction()

        If cn Is Nothing Then
            Return False
        End If
        Try
            If Not CheckDel(cn, ID) Then
                Return False
            End If
            If Not OnOffTrigerPriceLevel(cn, True) Then
                Return False
            End If
            Dim sql As String = "Exec sp_Delete_Products @s_ID"
            If Not execSQL(cn, sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)}) Then
                Return False
            End If
            If Not OnOffTrigerPriceLevel(cn, False) Then
                Return False
            End If
            cn.Commit()
            Return True
        Catch ex As Exception
            If Not cn Is Nothing Then
                cn.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            If Not cn Is Nothing AndAlso Not cn.cnn Is Nothing AndAlso Not cn.m_Transaction Is Nothing Then
                cn.Rollback()
            End If
        End Try
    End Function

    Public Function getListIsMaterial() As DataTable
        ' The implicit inner join leaves out products without a matching group; isSelect and Qty
        ' start at 0 on each row.
        Dim sql As String = "Select ls.*, lsg.s_Name as GroupName,cast(0 as bit) as isSelect,cast(0 as float) as Qty from [LS_Products] ls, LS_ProductGroups lsg where ls.b_Visible=1 and ls.s_ProductGroupID=lsg.s_ID Order by ls.s_Name asc"
        Return getTableSQL(sql)

    End Function
    Public Function getListProductStock(ByVal ProductID As String) As DataTable
        ' Stock per store for one product, with the store name, sorted by store name.
        Return getTableSQL("Select st.s_Name, f_CurInstock from PR_Product_Store pr JOIN Ls_Stores st ON pr.s_Store_ID=st.s_ID where s_Product_ID=@ProductID Order by st.s_Name asc" _
                           , New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ProductID", ProductID)})
    End Function
    Public Function getListImport(ByVal ProductID As String) As DataTable
        Dim sql As String = "Exec sp_getListImportOfProduct @s_ID"
        Return getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ProductID)})

    End Function
    Public Function getListOrder(ByVal ProductID As String) As DataTable
        Dim sql As String = "Exec sp_getListOrderOfProduct @s_ID"
        Return getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ProductID)})

    End Function
    ''' <summary>
    ''' Builds a dataset of end products (parent) and all bill-of-materials rows (child), related by
    ''' s_ID to s_Product_ID. Copies are added because a DataTable can belong to only one DataSet.
    ''' Relations.Add also creates a foreign-key constraint, so a child row whose s_Product_ID has
    ''' no end-product parent makes it throw.
    ''' </summary>
    Public Function getimports() As DataSet
        Dim tbParent As DataTable
        Dim tbChild As DataTable
        tbParent = getTableSQL("Select * from Ls_Products where b_isEndProduct=1 Order by s_Name")
        tbParent.TableName = "tbParent"
        Dim dalMake As New DALPR_MakeProduct()
        tbChild = dalMake.getListMakeProductAll()
        tbChild.TableName = "tbChild"
        Dim ds As DataSet

        ds = New DataSet
        ds.Tables.Add(tbParent.Copy)
        ds.Tables.Add(tbChild.Copy)
        ds.Relations.Add("Parent_Child", ds.Tables("tbParent").Columns("s_ID"), ds.Tables("tbChild").Columns("s_Product_ID"))

        Return ds


    End Function
    Public Function getListCode() As DataTable
        ' Code, name and unit of every product, unsorted.
        Dim sql As String = "Select s_ID,s_Product_ID,s_Name,s_Unit from ls_Products"
        Return getTableSQL(sql)

    End Function
    '------------------------------------------------------------------
    Public Function UpdateImage(ByVal m As MPR_PhotoProducts, ByVal isAdd As Boolean) As Boolean
        ' When not adding, the first photo by i_IDsort is deleted so that the new one takes its
        ' place; when that delete fails, False is returned and nothing is inserted.
        If Not isAdd Then
            Dim tb As DataTable = getTableSQL("Select top 1 s_ID from [PR_PhotoProducts] where [s_Product_ID]=@Product_ID Order by i_IDsort",
                                               New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Product_ID", m.s_Product_ID)})
            If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
                If Not DELETEDB_Photo(tb.Rows(0)("s_ID").ToString) Then Return False

            End If
        End If
        Return UPDATEDB_Photo(m)
    End Function
    Public Function UPDATEDB_Photo(ByVal m As MPR_PhotoProducts) As Boolean
        Dim sql As String = ""
        Dim sql1 As String = ""
        Dim par(6) As SqlClient.SqlParameter

        sql = "Insert into [PR_PhotoProducts](s_ID,[s_Product_ID], [s_Note]"
        sql1 += " values(@s_ID,@s_Product_ID, @s_Note"

        ' A Nothing model leaves through Exit Function, which returns False.
        If m Is Nothing Then Exit Function

        If Not m.im_Photo Is Nothing Then
            Dim buf As Byte() = ResizeImage(m.im_Photo)
            sql += ", [im_Photo]"
            sql1 += ", @im_Photo"
            If Not buf Is Nothing Then
                par(2) = New SqlClient.SqlParameter("@im_Photo", buf)
            Else
                par(2) = New SqlClient.SqlParameter("@im_Photo", m.im_Photo)
            End If
        End If
        If Not m.im_Photo2 Is Nothing Then
            Dim buf2 As Byte() = ResizeImage(m.im_Photo2)
            sql += ", [im_Photo2]"
            sql1 += ", @im_Photo2"
            If Not buf2 Is Nothing Then
                par(3) = New SqlClient.SqlParameter("@im_Photo2", buf2)
            Else
                par(3) = New SqlClient.SqlParameter("@im_Photo2", m.im_Photo2)
            End If
        End If
        If Not m.im_Photo3 Is Nothing Then
            Dim buf3 As Byte() = ResizeImage(m.im_Photo3)
            sql += ", [im_Photo3]"
            sql1 += ", @im_Photo3"
            If Not buf3 Is Nothing Then
                par(4) = New SqlClient.SqlParameter("@im_Photo3", buf3)
            Else
                par(4) = New SqlClient.SqlParameter("@im_Photo3", m.im_Photo3)
            End If
        End If
        ' Closes both lists; with only the first photo the text becomes Insert into
        ' [PR_PhotoProducts](s_ID,[s_Product_ID], [s_Note], [im_Photo])
        ' values(@s_ID,@s_Product_ID, @s_Note, @im_Photo).
        sql += ")" & sql1 & ")"

        par(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        par(1) = New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)
        par(5) = New SqlClient.SqlParameter("@i_IDsort", m.i_IDsort)
        par(6) = New SqlClient.SqlParameter("@s_Note", m.s_Note)

        Return execSQL(sql, par)

    End Function
    Public Function DELETEDB_Photo(ByVal ID As String) As Boolean
        Dim sql As String
        ' Deletes one photo row by its s_ID.
        sql = "Delete from [PR_PhotoProducts] where [s_ID]=@ID"
        Return execSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", ID)})
    End Function
    ''' <summary>
    ''' Loads a product's photos in i_IDsort order. Rows whose first image is missing or shorter
    ''' than 50 bytes are skipped, and i_IDsort is renumbered from 0 over the rows kept. Example:
    ''' rows A, B with 20 bytes and C give A with 0 and C with 1. A failed query returns an empty
    ''' list.
    ''' </summary>
    Public Function getProductPhoto(ByVal Product_ID As String) As List(Of MPR_PhotoProducts)
        Dim arrPhoto As List(Of MPR_PhotoProducts) = New List(Of MPR_PhotoProducts)()
        Dim sql As String = "Select * from [PR_PhotoProducts] where [s_Product_ID]=@Product_ID Order by i_IDsort"
        Dim tb As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Product_ID", Product_ID)})
        If Not tb Is Nothing Then
            Dim itemPhotoRead As MPR_PhotoProducts
            Dim iCount As Integer = 0
            For Each rwPhoto As DataRow In tb.Rows
                itemPhotoRead = New MPR_PhotoProducts()
                itemPhotoRead.s_ID = rwPhoto("s_ID").ToString
                itemPhotoRead.s_Product_ID = rwPhoto("s_Product_ID").ToString
                itemPhotoRead.im_Photo = IsNull(rwPhoto("im_Photo"), Nothing)
                If itemPhotoRead.im_Photo Is Nothing OrElse itemPhotoRead.im_Photo.Length < 50 Then
                    Continue For
                End If
                itemPhotoRead.im_Photo2 = IsNull(rwPhoto("im_Photo2"), Nothing)
                itemPhotoRead.im_Photo3 = IsNull(rwPhoto("im_Photo3"), Nothing)
                itemPhotoRead.i_IDsort = iCount
                itemPhotoRead.s_Note = rwPhoto("s_Note").ToString
                itemPhotoRead.Del = ""
                arrPhoto.Add(itemPhotoRead)
                iCount += 1
            Next
        End If
        Return arrPhoto
    End Function
    ''' <summary>
    ''' Finds a product by code or by ItemCode and returns its s_ID, passing its unit back through
    ''' the ByRef Unit; "" is returned when nothing matches, and Unit is then left unchanged.
    ''' </summary>
    Public Function getCode(ByVal CodeID As String, Optional ByRef Unit As String = "") As String
        Dim sSQL As String = "Select TOP 1 s_ID,s_Unit from ls_Products where s_Product_ID=@CodeID OR isnull(itemCode,'')=@CodeID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@CodeID", CodeID)})
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Unit = tb.Rows(0)("s_Unit").ToString
            Return tb.Rows(0)("s_ID").ToString
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Same as getCode but matches the code s_Product_ID only.
    ''' </summary>
    Public Function getID(ByVal CodeID As String, Optional ByRef Unit As String = "") As String
        Dim sSQL As String = "Select TOP 1 s_ID,s_Unit from ls_Products where s_Product_ID=@CodeID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@CodeID", CodeID)})
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Unit = tb.Rows(0)("s_Unit").ToString
            Return tb.Rows(0)("s_ID").ToString
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Visible products filtered by a node of the hierarchy: iLevel -2 is a branch, -1 a group, and
    ''' 0, 1 or 2 a level in V_Level. Level 0 includes the L1 node and its L2 and L3 descendants,
    ''' level 1 the L2 node and its L3 children, and level 2 only the L3 node. Any other iLevel
    ''' applies no node filter. A failed query returns Nothing.
    ''' </summary>
    Public Function getListPro_Level(ByVal s_Level As String, ByVal iLevel As Integer) As DataTable
        Dim sql As String = ""
        sql += "Select cast(0 as bit) as isSelect,"
        sql += " ls.*,lsg.s_ProductGroup_ID as GroupID, lsg.s_Name as GroupName,pr.f_CurInstock"
        sql += " from [LS_Products] ls left JOIN"
        sql += " LS_ProductGroups lsg on ls.s_ProductGroupID=lsg.s_ID LEFT JOIN "
        sql += " [V_TotalInstock] pr ON pr.s_Product_ID=ls.s_ID"
        sql += " left join LS_BranchProduct LB on lsg.s_BranchID=LB.s_ID"
        sql += " where ls.b_Visible=1"
        Select Case iLevel
            Case -2
                sql += " and LB.s_ID=@s_Level"
            Case -1
                sql += " and lsg.s_ID=@s_Level"
            Case 0
                sql += " and ls.s_Level_ID  IN"
                sql += " (Select L1 from V_Level where L1=@s_Level"
                sql += " Union ALL Select L2 from V_Level where L1=@s_Level and L2<>''"
                sql += " Union ALL Select L3 from V_Level where L1=@s_Level and L3<>'')"
            Case 1
                sql += " and ls.s_Level_ID  IN"
                sql += " (Select L2 from V_Level where L2=@s_Level"
                sql += " Union ALL Select L3 from V_Level where L2=@s_Level and L3<>'')"
            Case 2
                sql += " and ls.s_Level_ID  IN"
                sql += " (Select L3 from V_Level where L3=@s_Level)"
        End Select
        sql += " Order by ls.s_Name asc "

        Dim ds As DataSet = getDatasetSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_Level", s_Level)})
        If ds Is Nothing Then Return Nothing
        Dim tb As DataTable = ds.Tables(0)
        If tb Is Nothing Then Return Nothing
        Return tb
    End Function
    ''' <summary>
    ''' Builds a fixed two-column table of thirteen column IDs with their captions from "ID,caption"
    ''' pairs separated by ";". Several IDs match columns produced elsewhere: GroupID, GroupName and
    ''' MaNCC come from LayDanhSach, and s_Import_ID, dt_ImportDate and dt_Create from getMaxImport.
    ''' </summary>
    Public Function getListCol_InBarcode() As DataTable
        Dim tb As New DataTable
        tb.Columns.Add("ID")
        tb.Columns.Add("s_Name")
        Dim sList As String = ""
        sList = "ItemCode,Mã hàng 2;s_SName,Tên viết tắt;s_Unit,Đơn vị tính;s_Specification,Qui cách;s_Quantification,Định lượng;s_Color,Màu sắc;"
        sList += "s_Note,Ghi chú;GroupID,Mã nhóm;GroupName,Tên nhóm;s_Import_ID,Số phiếu;MaNCC,Mã nhà cung cấp;dt_ImportDate,Ngày nhập;dt_Create,Ngày tạo"
        Dim ListCol() As String = sList.Split(";"c)
        Dim rw As DataRow
        Dim s As String
        Dim arr() As String
        For Each s In ListCol
            arr = s.Split(","c)
            rw = tb.NewRow
            rw(0) = arr(0)
            rw(1) = arr(1)
            tb.Rows.Add(rw)
        Next
        Return tb
    End Function
    ''' <summary>
    ''' Looks the product up by s_ID first and, if that finds nothing, by code or ItemCode. When
    ''' nothing matches, an empty MProduct is returned. FullInfo also loads the unit prices, units,
    ''' packages, bill of materials, price levels and colors.
    ''' </summary>
    Public Function getInfo(ByVal ID As String, ByVal FullInfo As Boolean) As MProduct
        Dim m As New MProduct()
        Dim sql As String = ""
        sql = "Select pro.*,isnull(pa.i_Grossweight,0) as i_Grossweight,isnull(pa.i_Netweight,0) as i_Netweight"
        sql += " From [LS_Products] pro"
        sql += " Left join  [PR_Package] pa ON pro.s_ID=pa.[s_Product_ID]"
        sql += " Where pro.[s_ID]=@s_ID"
        Dim tb As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then
            sql = "Select TOP 1 pro.*,isnull(pa.i_Grossweight,0) as i_Grossweight,isnull(pa.i_Netweight,0) as i_Netweight"
            sql += " From [LS_Products] pro"
            sql += " Left join  [PR_Package] pa ON pro.s_ID=pa.[s_Product_ID]"
            sql += " Where pro.[s_Product_ID]=@s_ID or pro.[ItemCode]=@s_ID"
            tb = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
        End If
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            m = SetInfo(tb.Rows(0))
            If FullInfo Then
                Dim UnitPrice As New DALPR_Product_UnitPrices
                m.ArrUnitPrice = UnitPrice.getInfo(m.s_ID)
                Dim Unit As New DALPR_Product_Units
                m.ArrUnit = Unit.getInfo(m.s_ID)
                Dim Package As New DALPR_Package
                m.ArrPackage = Package.getInfo(m.s_ID)
                Dim MakeProduct As New DALPR_MakeProduct
                m.ArrMakeProduct = MakeProduct.getInfo(m.s_ID)
                m.ArrPrice = GetPriceLevel(m.s_ID)
                ' Each price-level entry is given the product's unit, s_ID and both base prices,
                ' so the entries can be shown and saved without the product.
                For Each rwPrice As MPR_PriceLevel_Detail In m.ArrPrice
                    rwPrice.s_Unit = m.s_Unit
                    rwPrice.s_Product_ID = m.s_ID
                    rwPrice.m_UnitPrice = m.m_UnitPrice
                    rwPrice.m_UnitPurchase = m.m_UnitPurchase
                Next
                Dim Color As New DALPR_Product_Color
                m.ArrColor = Color.getInfo(m.s_ID)
            End If
        End If
        Return m
    End Function
    ''' <summary>
    ''' Returns one unselected entry with a blank s_ID for each price level of b_Type 1, sorted by
    ''' name, as the starting list for a product that has no price rows yet.
    ''' </summary>
    Public Function GetLevelDefault() As IList(Of MPR_PriceLevel_Detail)
        Dim arr As IList(Of MPR_PriceLevel_Detail) = New List(Of MPR_PriceLevel_Detail)
        Dim sql As String = "select lp.*"
        sql += " from Ls_PriceLevel lp"
        sql += " where lp.b_Type=1"
        sql += " Order by lp.s_Name"
        Dim tb As DataTable = getTableSQL(sql)

        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Dim m As MPR_PriceLevel_Detail
            For Each rw As DataRow In tb.Rows
                m = New MPR_PriceLevel_Detail()
                m.s_ID = ""
                m.isSelect = False
                m.s_Name = IsNull(rw("s_Name"), "")
                m.s_PriceLevel_ID = rw("s_ID").ToString()
                arr.Add(m)
            Next

        End If
        Return arr
    End Function
    ''' <summary>
    ''' The left join returns every b_Type 1 price level whether or not this product has a row for
    ''' it. isSelect is true only where a detail row exists. Example: levels Retail and Wholesale,
    ''' with a row only for Retail, give Retail selected with its price and Wholesale unselected
    ''' with a blank s_ID and price 0.
    ''' </summary>
    Public Function GetPriceLevel(ByVal ID As String) As IList(Of MPR_PriceLevel_Detail)
        Dim arr As IList(Of MPR_PriceLevel_Detail) = New List(Of MPR_PriceLevel_Detail)
        Dim sql As String = "select pr.s_ID,ls.s_Name, pr.m_CustomPrice,ls.s_ID as s_PriceLevel_ID,pr.f_Discount,pr.f_Discount2"
        sql += " ,isSelect=Case when not pr.s_ID is null then Cast(1 as bit) else cast(0 as bit) END"
        sql += " from Ls_PriceLevel ls"
        sql += " Left join PR_PriceLevel_Detail pr ON ls.s_ID=pr.s_PriceLevel_ID AND pr.s_Product_ID=@s_ID"
        sql += " where  ls.b_Type=1"
        sql += " Order by ls.s_Name"
        Dim tb As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})

        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Dim m As MPR_PriceLevel_Detail
            For Each rw As DataRow In tb.Rows
                m = New MPR_PriceLevel_Detail()
                m.s_ID = rw("s_ID").ToString()
                m.isSelect = IsNull(rw("isSelect"), False)
                m.s_Name = IsNull(rw("s_Name"), "")
                m.f_Discount = IsNull(rw("f_Discount"), 0)
                m.f_Discount2 = IsNull(rw("f_Discount2"), 0)
                m.m_CustomPrice = IsNull(rw("m_CustomPrice"), 0)
                m.s_PriceLevel_ID = rw("s_PriceLevel_ID").ToString()
                arr.Add(m)
            Next

        End If
        Return arr
    End Function
    ''' <summary>
    ''' Maps a product row to MProduct. Columns checked with Columns.Contains are optional; the
    ''' others must exist, or reading them throws. Null values become "", 0, False, True or 1
    ''' depending on the field.
    ''' </summary>
    Public Function SetInfo(ByVal dr As DataRow) As MProduct
        Dim m As New MProduct
        If dr.Table.Columns.Contains("DisEmp") Then m.DisEmp = IsNull(dr("DisEmp"), False)
        If dr.Table.Columns.Contains("IsMobi") Then m.IsMobi = IsNull(dr("IsMobi"), False)
        If dr.Table.Columns.Contains("s_Color_ID") Then m.s_Color_ID = IsNull(dr("s_Color_ID"), "")
        If dr.Table.Columns.Contains("s_Level_ID") Then m.s_Level_ID = IsNull(dr("s_Level_ID"), "")
        If dr.Table.Columns.Contains("NameEng") Then m.NameEng = IsNull(dr("NameEng"), "")

        m.s_ID = IsNull(dr("s_ID"), "")
        m.s_Product_ID = IsNull(dr("s_Product_ID"), "")
        m.ItemCode = IsNull(dr("ItemCode"), "")
        m.s_Name = IsNull(dr("s_Name"), "")
        m.s_SName = IsNull(dr("s_SName"), "")
        m.s_Unit = IsNull(dr("s_Unit"), "")
        m.m_UnitPurchase = IsNull(dr("m_UnitPurchase"), 0)
        m.m_UnitPrice = IsNull(dr("m_UnitPrice"), 0)
        m.f_UnitPrice = IsNull(dr("f_UnitPrice"), 0)
        m.s_Specification = IsNull(dr("s_Specification"), "")
        m.s_Quantification = IsNull(dr("s_Quantification"), "")
        m.s_Color = IsNull(dr("s_Color"), "")
        m.f_MinInstock = IsNull(dr("f_MinInstock"), 0)
        m.f_MaxInstock = IsNull(dr("f_MaxInstock"), 0)
        m.s_Note = IsNull(dr("s_Note"), "")
        m.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
        m.s_ProductGroupID = IsNull(dr("s_ProductGroupID"), "")

        m.i_nOrverDate = IsNull(dr("i_nOrverDate"), 0)
        m.b_IsMaterial = IsNull(dr("b_IsMaterial"), False)
        m.b_IsEndProduct = IsNull(dr("b_IsEndProduct"), False)
        m.b_IsService = IsNull(dr("b_IsService"), False)
        m.f_Discount = IsNull(dr("f_Discount"), 0)
        m.f_taxImport = IsNull(dr("f_taxImport"), 0)
        m.f_taxExcise = IsNull(dr("f_taxExcise"), 0)
        m.f_taxVAT = IsNull(dr("f_taxVAT"), 0)
        m.b_isTax = IsNull(dr("b_isTax"), True)
        m.s_NoteImport = IsNull(dr("s_NoteImport"), "")
        m.s_NoteOrder = IsNull(dr("s_NoteOrder"), "")
        m.b_Visible = IsNull(dr("b_Visible"), True)
        m.f_TemplNum = IsNull(dr("f_TemplNum"), 1)
        m.f_NumEndPro = IsNull(dr("f_NumEndPro"), 1)
        m.s_Object_ID = IsNull(dr("s_Object_ID"), "")
        m.b_Stock = IsNull(dr("b_Stock"), True)
        m.s_UserCreate = IsNull(dr("s_UserCreate"), "")
        m.dt_Create = IsNull(dr("dt_Create"), CDate("1900-1-1"))
        m.s_UserEdit = IsNull(dr("s_UserEdit"), "")
        m.dt_LastUpdate = IsNull(dr("dt_LastUpdate"), CDate("1900-1-1"))
        If dr.Table.Columns.Contains("f_DiscountBuy") Then m.f_DiscountBuy = IsNull(dr("f_DiscountBuy"), 0)
        m.s_Specification = IsNull(dr("s_Specification"), "")
        m.s_Quantification = IsNull(dr("s_Quantification"), "")
        m.s_Color = IsNull(dr("s_Color"), "")
        If dr.Table.Columns.Contains("i_Grossweight") Then
            m.i_Grossweight = IsNull(dr("i_Grossweight"), 0)
        End If
        If dr.Table.Columns.Contains("i_Netweight") Then
            m.i_Netweight = IsNull(dr("i_Netweight"), 0)
        End If
        m.isSerial = IsNull(dr("isSerial"), False)
        If dr.Table.Columns.Contains("s_NoteTemp") Then m.s_NoteTemp = IsNull(dr("s_NoteTemp"), "")
        Return m
    End Function
    Public Function getListGroup() As DataTable
        ' Puts a placeholder row at the top with s_ID "-1", the code ModFunction.m_AddNew and a
        ' blank name.
        Dim dal As New DALLS_ProductGroups
        Dim tb As DataTable = dal.getList()
        Dim rw As DataRow = tb.NewRow()
        rw("s_ID") = "-1"
        rw("s_ProductGroup_ID") = ModFunction.m_AddNew
        rw("s_Name") = " "
        tb.Rows.InsertAt(rw, 0)

        Return tb
    End Function
    Public Function getListGroupSERIAL() As DataTable
        ' Groups that contain at least one serial-tracked product, with a top row whose s_ID is ""
        ' and whose code and name are ModFunction.m_SelectAll.
        Dim sql As String = "Select * from ls_ProductGroups where s_ID in (Select s_ProductGroupID from ls_Products where isnull(isSerial,0)=1) Order by s_Name asc"
        Dim tb As DataTable = getTableSQL(sql)
        Dim rw As DataRow = tb.NewRow()
        rw("s_ID") = ""
        rw("s_ProductGroup_ID") = ModFunction.m_SelectAll
        rw("s_Name") = ModFunction.m_SelectAll
        tb.Rows.InsertAt(rw, 0)
        Return tb
    End Function

    Public Function getListProductSerial() As DataTable
        ' Serial-tracked products, with the same kind of select-all placeholder at the top.
        Dim sql As String = "Select * from ls_Products where isnull(isSerial,0)=1 Order by s_Name asc"
        Dim tb As DataTable = getTableSQL(sql)
        Dim rw As DataRow = tb.NewRow()
        rw("s_ID") = ""
        rw("s_Product_ID") = ModFunction.m_SelectAll
        rw("s_Name") = ModFunction.m_SelectAll
        tb.Rows.InsertAt(rw, 0)
        Return tb
    End Function


    Public Function getListObject() As DataTable
        ' Object list with a top placeholder row of s_ID "-1" and b_Customer True; a failed load
        ' returns Nothing.
        Dim dal As New DALLS_Objects
        Dim tb As DataTable = dal.getList(False, False)
        If tb Is Nothing Then Return Nothing
        Dim rw As DataRow = tb.NewRow()
        rw("s_ID") = "-1"
        rw("s_Object_ID") = ModFunction.m_AddNew
        rw("s_Name") = " "
        rw("b_Customer") = True
        tb.Rows.InsertAt(rw, 0)

        Return tb
    End Function

    Public Function getListColor() As DataTable
        ' Color list with a top placeholder row of s_ID "-1" named ModFunction.m_AddNew.
        Dim dal As New DALLS_color
        Dim tb As DataTable = dal.getList()
        If tb Is Nothing Then Return Nothing
        Dim rw As DataRow = tb.NewRow()
        rw("s_ID") = "-1"
        rw("s_Name") = ModFunction.m_AddNew
        tb.Rows.InsertAt(rw, 0)
        Return tb
    End Function

    Public Function getListLevel(ByVal ID As String) As DataSet
        ' Returns whatever DAL_LevelProduct.getContent returns for the ID.
        Dim dal As New DAL_LevelProduct
        Dim ds As DataSet = dal.getContent(ID)
        Return ds
    End Function

    ''' <summary>
    ''' Returns the s_ID found by sp_getIDItem_Products for the sort value and case, or "" when no
    ''' row comes back.
    ''' </summary>
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim Result As String = ""
        Dim par(1) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@IDSort", IDSort)
        par(1) = New SqlClient.SqlParameter("@nCase", nCase)
        Dim sSQL As String = "Exec sp_getIDItem_Products @IDSort,@nCase"
        Dim tb As DataTable = getTableSQL(sSQL, par)
        If tb IsNot Nothing Then
            If tb.Rows.Count > 0 Then
                Result = tb.Rows(0)("s_ID")
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Runs sp_UpdateChangePrice_Products for each row with isSelect true. Each call's result is
    ''' ignored, so True is returned for any non-empty table even if some updates failed. A Nothing
    ''' or empty table ends with no Return and gives False.
    ''' </summary>
    Public Function UpdateChangePrice(ByVal tbProduct As DataTable) As Boolean
        If tbProduct IsNot Nothing Then
            If tbProduct.Rows.Count > 0 Then
                Dim sql As String = ""
                sql = "Exec sp_UpdateChangePrice_Products @s_ID,@m_UnitPrice,@m_UnitPurchase"
                Dim rws() As DataRow = tbProduct.Select("isSelect=true")
                For Each rw As DataRow In rws
                    If rw.RowState <> DataRowState.Deleted Then
                        Dim par(2) As SqlClient.SqlParameter
                        par(0) = New SqlClient.SqlParameter("@s_ID", rw("s_ID"))
                        par(1) = New SqlClient.SqlParameter("@m_UnitPrice", rw("m_UnitPrice"))
                        par(2) = New SqlClient.SqlParameter("@m_UnitPurchase", rw("m_UnitPurchase"))
                        execSQL(sql, par)
                    End If
                Next
                Return True
            End If
        End If
    End Function
    Public Function getListMakeProduct(ByVal ProductID As String) As DataTable
        Dim dalMake As New DALPR_MakeProduct
        Return dalMake.getListMakeProduct(ProductID)
    End Function
    ''' <summary>
    ''' Adds sltp to the stored f_NumEndPro in one SQL statement rather than writing a value read
    ''' earlier, e.g. 5 plus 3 gives 8.
    ''' </summary>
    Public Function UpdateMTP(ByVal ID As String, ByVal sltp As Double) As Boolean
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter(1) {}

        Dim sql As String = ""
        sql = "Update [LS_Products] set "
        sql += "f_NumEndPro=f_NumEndPro+ @f_NumEndPro where [s_ID]=@s_ID "
        par(0) = New SqlClient.SqlParameter("@s_ID", ID)
        par(1) = New SqlClient.SqlParameter("@f_NumEndPro", sltp)
        Return execSQL(sql, par)
    End Function
    Public Function UpdateProMake(ByVal ID As String, ByVal sotp As Double) As Boolean
        ' Passes the call on to DALPR_MakeProduct.UpdateProMake.
        Dim dalMake As New DALPR_MakeProduct

        Return dalMake.UpdateProMake(ID, sotp)
    End Function
    Public Function getListUnit() As DataTable
        ' Every row of V_FullUnitProduct; the overload below limits it to one product.
        Dim sql As String = " Select * from V_FullUnitProduct"
        Return getTableSQL(sql)
    End Function
    Public Function getListUnit(ByVal Product_ID As String) As DataTable
        Dim sql As String = "Select * from V_FullUnitProduct where s_Product_ID=@s_ID"
        Return getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", Product_ID)})
    End Function
    Public Function CheckUnit(ByVal ProductID As String, ByVal s_Unit As String) As Boolean
        Dim sql As String = ""
        sql = "Select TOP 1 1 as C from PR_ImportDetail where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_ImportDetailReturn where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_OrderConsignDetail where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_OrderDetailReturns where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_ImportConsignDetail where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_PurchaseImportDetails where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from V_FullOrderDetails where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_PurchaseOrderDetails where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_Quote where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_TransDetails where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_ImportDetail_Other where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_OrderDetail_Other where s_Unit=@s_Unit;"
        sql += "Select TOP 1 1 as C from PR_ImportDetail_Other where s_Unit=@s_Unit"

        Dim sCheck As String() = sql.Split(";"c)
        For Each sql In sCheck
            If sql <> "" Then
                Dim tb As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ProductID),
                                                                                     New SqlClient.SqlParameter("@s_Unit", s_Unit)})
                If tb Is Nothing Then Return False
                If tb.Rows.Count > 0 Then Return False
            End If
        Next
        Return True
    End Function
    Public Function CheckIsSerial(ByVal Product_ID As String) As Boolean
        ' True when the product exists and has isSerial set; a failed query returns False.
        Dim sSQL As String = "Select count(*) as C from ls_Products where s_ID=@Product_ID and isnull(isSerial,0)=1"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Product_ID", Product_ID)})
        If tb IsNot Nothing Then
            If tb.Rows(0)("C") > 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Runs the given SQL text as-is through execSQL and returns its result.
    ''' </summary>
    Public Function executeSQL(ByVal sql As String) As Boolean
        Return execSQL(sql)
    End Function
    Public Function getSecTemp() As DataTable
        ' Returns tblSecTemp rows whose ProductID1 is '-1', with the columns renamed and a Qty
        ' column set to 0.
        Dim sql As String = "select ProductID1 as ProductID, ProductName1 as ProductName, "
        sql += "        NoteTemp1 as NoteTemp, cast(0 as int) as Qty"
        sql += " From tblSecTemp Where ProductID1='-1'"
        Return getTableSQL(sql)
    End Function
    ''' <summary>
    ''' Lists the product's base unit with factor 1 followed by its secondary units with their
    ''' conversion factors, largest factor first. Example: base "can" and secondary "box" of 24 give
    ''' box 24, then can 1.
    ''' </summary>
    Public Function DanhsachDVT(ByVal Product_ID As String) As DataTable
        Dim sql As String = ""
        sql = "Select s_Unit,CAST(1 as float) as Ex from Ls_Products where s_ID=@Product_ID"
        sql += " UNION ALL"
        sql += " Select s_Unit,f_ConvertedQuantity as Ex from PR_Product_Units where s_Product_ID=@Product_ID"
        sql += " Order by Ex desc"
        Return getTableSQL(sql, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Product_ID", Product_ID)})
    End Function
    ''' <summary>
    ''' Returns the units a product can be sold in: one base-unit row per product (nCase 0, s_ID set
    ''' to the unit name, factor 1) and one row per secondary unit (nCase 1). ProID, when given,
    ''' overrides the branch and group filters. Rows are ordered per product with the default sales
    ''' unit first.
    ''' </summary>
    Public Function getListUnitSale(ByVal BranchID As String, ByVal GroupID As String, ByVal ProID As String) As DataTable
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@GroupID", GroupID), _
                                                                            New SqlClient.SqlParameter("@BranchID", BranchID), _
                                                                            New SqlClient.SqlParameter("@ProID", ProID)
                                                                            }

        Dim sql As String = ""
        sql = "SELECT kq.s_ID,kq.s_Product_ID,kq.s_Unit,kq.f_ConvertedQuantity, kq.b_DefaultOrders,kq.b_DefaultInstock,kq.m_UnitPrice,kq.nCase,kq.Giaban"
        sql += " FROM ("
        sql += " SELECT s_ID=ls.s_Unit, s_Product_ID=ls.s_ID, ls.s_Unit, f_ConvertedQuantity=cast(1 as Float)"
        sql += " ,b_DefaultOrders=cast(0 as bit), ls.m_UnitPrice,cast(0 as int) as nCase"
        sql += " ,ls.m_UnitPrice as Giaban"
        sql += " ,b_DefaultInstock=cast(0 as bit)"
        sql += " FROM LS_Products  ls "
        ' And does not short-circuit, but all three operands are plain string comparisons, so
        ' every one of them can be evaluated without harm.
        If ProID <> "" And ProID <> "0" And ProID <> "-1" Then
            sql += " Where ls.s_ID=@ProID "
        Else
            If BranchID <> "" And BranchID <> "0" And BranchID <> "-1" Then
                sql += " JOIN Ls_ProductGroups gr ON ls.s_ProductGroupID=gr.s_ID AND gr.s_BranchID=@BranchID"
            End If
            ' The s_ID<>'' condition lets the optional group filter always start with AND.
            sql += " Where ls.s_ID<>''"
            If GroupID <> "" And GroupID <> "0" And GroupID <> "-1" Then
                sql += " AND ls.s_ProductGroupID=@GroupID "
            End If
        End If


        sql += " UNION ALL"
        sql += " SELECT s_ID=pr.s_ID, s_Product_ID=pr.s_Product_ID, s_Unit=pr.s_Unit, f_ConvertedQuantity=pr.f_ConvertedQuantity"
        ' A secondary unit's list price is the base price times the factor, e.g. 10000 times 12
        ' gives 120000 for a box of 12.
        sql += " ,b_DefaultOrders, m_UnitPrice=ls.m_UnitPrice * f_ConvertedQuantity,cast(1 as int) as nCase"
        ' Giaban uses the stored unit price when it is non-zero, otherwise the scaled base price,
        ' so a box of 12 with Giaban 110000 sells at 110000 rather than 120000.
        sql += " ,Giaban=Case when isnull(pr.Giaban,0)<>0 then isnull(pr.Giaban,0) Else ls.m_UnitPrice * f_ConvertedQuantity END"
        sql += " ,b_DefaultInstock"
        sql += " FROM PR_Product_Units pr"
        sql += " JOIN Ls_Products ls ON pr.s_Product_ID=ls.s_ID"
        If ProID <> "" And ProID <> "0" And ProID <> "-1" Then
            sql += " where ls.s_ID=@ProID "
        Else
            If BranchID <> "" And BranchID <> "0" And BranchID <> "-1" Then
                sql += " JOIN Ls_ProductGroups gr ON ls.s_ProductGroupID=gr.s_ID AND gr.s_BranchID=@BranchID"
            End If
            sql += " Where ls.s_ID<>''"
            If GroupID <> "" And GroupID <> "0" And GroupID <> "-1" Then
                sql += " AND ls.s_ProductGroupID=@GroupID "
            End If
        End If
        sql += " ) as kq"
        sql += " ORDER BY kq.s_Product_ID asc,kq.b_DefaultOrders desc,kq.nCase asc,f_ConvertedQuantity asc"
        Return getTableSQL(sql, par)
    End Function

    ''' <summary>
    ''' Same union as getListUnitSale but for purchasing: the default import unit is ordered first.
    ''' Giamua is the product's m_UnitPurchase for the base row and the stored Giamua, or 0, for
    ''' secondary units, without scaling by the factor.
    ''' </summary>
    Public Function getListUnitImport(ByVal BranchID As String, ByVal GroupID As String, Optional ByVal ProID As String = "") As DataTable
        Dim par() As SqlClient.SqlParameter = New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@GroupID", GroupID), _
                                                                            New SqlClient.SqlParameter("@BranchID", BranchID), _
                                                                            New SqlClient.SqlParameter("@ProID", ProID)
                                                                            }

        Dim sql As String = ""
        sql = "SELECT kq.s_ID,kq.s_Product_ID,kq.s_Unit,kq.f_ConvertedQuantity, kq.b_DefaultImport,kq.m_UnitPrice,kq.nCase,kq.Giamua"
        sql += " FROM ("
        sql += " SELECT s_ID=ls.s_Unit, s_Product_ID=ls.s_ID, ls.s_Unit, f_ConvertedQuantity=cast(1 as Float)"
        sql += " ,b_DefaultImport=cast(0 as bit), ls.m_UnitPrice,cast(0 as int) as nCase, ls.m_UnitPrice as Giaban,ls.m_UnitPurchase as Giamua"
        sql += " FROM LS_Products ls "
        If ProID <> "" And ProID <> "0" And ProID <> "-1" Then
            sql += " Where ls.s_ID=@ProID "
        Else
            If BranchID <> "" And BranchID <> "0" And BranchID <> "-1" Then
                sql += " JOIN Ls_ProductGroups gr ON ls.s_ProductGroupID=gr.s_ID AND gr.s_BranchID=@BranchID"
            End If
            sql += " Where ls.s_ID<>''"
            If GroupID <> "" And GroupID <> "0" And GroupID <> "-1" Then
                sql += " AND ls.s_ProductGroupID=@GroupID "
            End If
        End If


        sql += " UNION ALL"
        sql += " SELECT s_ID=pr.s_ID, s_Product_ID=pr.s_Product_ID, s_Unit=pr.s_Unit, f_ConvertedQuantity=pr.f_ConvertedQuantity"
        sql += " ,b_DefaultImport, m_UnitPrice=ls.m_UnitPrice * f_ConvertedQuantity,cast(1 as int) as nCase,isnull(pr.Giaban,0) as Giaban,Giamua=isnull(pr.Giamua,0)"
        sql += " FROM PR_Product_Units pr JOIN Ls_Products ls ON pr.s_Product_ID=ls.s_ID"
        If ProID <> "" And ProID <> "0" And ProID <> "-1" Then
            sql += " where ls.s_ID=@ProID "
        Else
            If BranchID <> "" And BranchID <> "0" And BranchID <> "-1" Then
                sql += " JOIN Ls_ProductGroups gr ON ls.s_ProductGroupID=gr.s_ID AND gr.s_BranchID=@BranchID"
            End If
            sql += " Where ls.s_ID<>''"
            If GroupID <> "" And GroupID <> "0" And GroupID <> "-1" Then
                sql += " AND ls.s_ProductGroupID=@GroupID "
            End If
        End If
        sql += " ) as kq"
        sql += " ORDER BY kq.s_Product_ID asc,kq.b_DefaultImport desc,kq.nCase asc,f_ConvertedQuantity asc"
        Return getTableSQL(sql, par)
    End Function
    Public Function countItem() As Integer
        ' Returns the number of products, or 0 when the query fails.
        Dim sql As String = "SELECT count(*) as c FROM LS_Products  "
        Dim tb As DataTable = getTableSQL(sql)
        If IsNothing(tb) OrElse tb.Rows.Count <= 0 Then
            Return 0
        End If
        Return tb.Rows(0)(0)
    End Function

    ''' <summary>
    ''' Renames product codes: in each row, column 0 is the old code and column 1 the new one. Rows
    ''' are numbered from 2; a row with an empty value adds "n-" and a failed update adds "n ". The
    ''' last character is then cut off. Example: rows OK, blank, failing give "3-4". An empty or
    ''' Nothing table returns False, which VB turns into the string "False".
    ''' </summary>
    Public Function ChangeIDProduct(ByVal tb As DataTable) As String
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then
            Return False
        End If
        Dim i As Integer
        Dim sResult As String = ""
        Dim sSQL As String = ""
        i = 2
        For Each rw As DataRow In tb.Rows
            If IsDBNull(rw(0).ToString.Trim) OrElse IsDBNull(rw(1).ToString.Trim) OrElse _
                IsNull(rw(0).ToString.Trim, "") = "" OrElse IsNull(rw(1).ToString.Trim, "") = "" Then
                sResult += i & "-"
                i += 1
                Continue For
            End If
            Dim par(1) As SqlClient.SqlParameter
            par(0) = New SqlClient.SqlParameter("@s_Product_ID", rw(0).ToString.Trim)
            par(1) = New SqlClient.SqlParameter("@NewID", rw(1).ToString.Trim)
            sSQL = " Update ls_Products set s_Product_ID=@NewID where s_Product_ID=@s_Product_ID"
            If Not execSQL(sSQL, par) Then
                sResult += i & " "
                i += 1
            Else
                i += 1
            End If
        Next
        If sResult <> "" Then
            ' Removes the trailing "-" or space left by the last entry.
            sResult = sResult.Substring(0, Len(sResult) - 1)
        End If
        Return sResult
    End Function
    Public Function getSIDFirst() As String
        Dim Result As String = ""
        ' Returns the s_ID of the first product by name, or "" when there are none.
        Dim sSQL As String = "select top 1 s_ID from ls_products Order by s_Name"
        Dim tb As DataTable = getTableSQL(sSQL)
        If Not IsNothing(tb) AndAlso tb.Rows.Count > 0 Then Result = tb.Rows(0)(0)
        Return Result
    End Function

    ''' <summary>
    ''' Returns visible products with positive stock, summed over all stores or over storeId alone
    ''' when one is given. strFilter matches anywhere in the code when isFileByCode is set,
    ''' otherwise anywhere in the name. The inner join leaves out products that have no stock rows.
    ''' IsSelect is a fixed text column rather than a bit.
    ''' </summary>
    Public Function getListByCounterId(ByVal strFilter As String, ByVal isFileByCode As Boolean, Optional ByVal storeId As String = "") As DataTable
        Dim sql As String = "select N'Chọn' as IsSelect,p.s_ID,p.s_Product_ID,p.s_Name,p.s_Unit,p.m_UnitPrice,isnull(pr.Ton,0)as Ton"
        sql += "  from LS_ProductGroups g join ls_products p on g.s_ID=p.s_ProductGroupID"
        sql += " inner join (select s_Product_ID,sum(f_CurInstock)as Ton from pr_Product_Store"
        If storeId <> "" Then sql += " where s_Store_ID=@storeId"
        sql += " group by s_Product_ID)as pr on p.s_ID=pr.s_Product_ID"
        sql += " where p.b_Visible=1 and isnull(pr.Ton,0)>0"
        If strFilter <> "" Then
            If isFileByCode Then sql += " and p.s_Product_ID like '%' + @strFilter + '%'" Else sql += " and p.s_Name like '%' + @strFilter + '%'"
        End If
        sql += " Order by p.s_Name asc"
        Dim par(1) As SqlClient.SqlParameter
        par(0) = New SqlClient.SqlParameter("@storeId", storeId)
        ' If(strFilter, "") turns a Nothing filter into "", so the parameter always has a value.
        par(1) = New SqlClient.SqlParameter("@strFilter", If(strFilter, ""))
        Dim tb As DataTable = getTableSQL(sql, par)
        Return tb
    End Function

    ''' <summary>
    ''' Refills rptProductOrder for CPUID with visible products two per row: Pro1 is product i, Pro2
    ''' product i+1, and Exchange is i. An odd last product gets its own row with Pro2 set to "".
    ''' Example: five products give rows at 0 (p0,p1), 2 (p2,p3) and 4 (p4,""). The first failed
    ''' insert returns False.
    ''' </summary>
    Public Function rptInMau2(ByVal CPUID As String, ByVal NhomHangID As String) As Boolean
        ' The delete and the product query run as one batch, so the old rows are cleared before
        ' the new list is read.
        Dim sSQL As String = "Delete from rptProductOrder where ID=@ID"
        sSQL += " Select s_ID from ls_Products where b_Visible=1"
        ' "-1" means all groups; any other value limits the list to that group.
        If NhomHangID <> "-1" Then sSQL += " and s_ProductGroupID=@NhomHangID"
        sSQL += " order by s_ProductGroupID asc, s_Name asc"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", CPUID), _
                                                                              New SqlClient.SqlParameter("@NhomHangID", NhomHangID)
                                                                             })
        If tb Is Nothing Then Return False
        Dim i As Integer = 0
        Dim nc As Integer = tb.Rows.Count
        sSQL = "Insert into rptProductOrder(ID,Product_ID,ProductKey,Exchange)"
        sSQL += " Values(@ID,@Pro1,@Pro2,@STT)"
        Dim par(3) As SqlClient.SqlParameter
        While i < (nc - 1)
            par(0) = New SqlClient.SqlParameter("@ID", CPUID)
            par(1) = New SqlClient.SqlParameter("@Pro1", tb.Rows(i)("s_ID"))
            par(2) = New SqlClient.SqlParameter("@Pro2", tb.Rows(i + 1)("s_ID"))
            par(3) = New SqlClient.SqlParameter("@STT", i)
            If Not execSQL(sSQL, par) Then Return False
            i += 2
        End While
        ' For an odd count the two divisions differ, e.g. 5/2 = 2.5 against 5\2 = 2, so the last
        ' product is inserted alone.
        If nc / 2 <> nc \ 2 Then
            par(0) = New SqlClient.SqlParameter("@ID", CPUID)
            par(1) = New SqlClient.SqlParameter("@Pro1", tb.Rows(nc - 1)("s_ID"))
            par(2) = New SqlClient.SqlParameter("@Pro2", "")
            par(3) = New SqlClient.SqlParameter("@STT", nc - 1)
            If Not execSQL(sSQL, par) Then Return False
        End If
        Return True
    End Function
End Class
