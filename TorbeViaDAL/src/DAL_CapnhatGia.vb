' Reads and writes product price data: branch and product-group pick lists, the type-1 price
' levels, a product grid with one price column and two discount columns per chosen price level,
' and each product's latest import prices. The grid from DanhsachHanghoa_00 and the level list
' from getListApply have the shape UpdateChangePrice reads. It takes a level's price from the grid
' column named by that level's s_ID, and its discounts from the f_ and f2_ columns.
' UpdateChangePrice does all its writes in one transaction and returns False without committing at
' the first failed step.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DAL_CapnhatGia
    Inherits DALSQL
    ''' <summary>
    ''' Returns the branch-product list sorted by name with an extra first row whose ID and name are
    ''' m_SelectAll and whose s_ID is empty; a Nothing result from the query is returned unchanged.
    ''' </summary>
    Public Function getBranch() As DataTable
        Dim dt As DataTable = getTableSQL("Select * from LS_BranchProduct Order by s_Name")
        If dt IsNot Nothing Then
            Dim dr As DataRow = dt.NewRow
            dr("s_ID") = ""
            dr("s_BranchProduct_ID") = m_SelectAll
            dr("s_Name") = m_SelectAll
            dt.Rows.InsertAt(dr, 0)
        End If
        Return dt
    End Function
    Public Function getListGroup(ByVal AddAll As Boolean) As DataTable
        Dim k As New DALLS_ProductGroups
        Dim dt As DataTable = k.getList
        If dt IsNot Nothing Then
            ' Adds an empty Double column Dis only when the loaded groups lack one, so a table
            ' that already has it is left as is.
            If Not dt.Columns.Contains("Dis") Then
                dt.Columns.Add("Dis", GetType(Double))
            End If
            ' With AddAll the same select-all row as in getBranch is placed at index 0.
            If AddAll Then
                Dim dr As DataRow = dt.NewRow
                dr("s_ID") = ""
                dr("s_ProductGroup_ID") = m_SelectAll
                dr("s_Name") = m_SelectAll
                dt.Rows.InsertAt(dr, 0)
            End If
        End If
        Return dt
    End Function
    'Cập nhật giá nhóm hàng
    Public Function UpdateGroupDiscount(ByVal s_ID As String, ByVal CK As Double) As Boolean
        ' Parameterised update of the CK value on one product group; the result is whatever
        ' execSQL reports.
        Return execSQL("Update Ls_ProductGroups set CK=@CK where s_ID=@s_ID", _
                       New SqlParameter("@s_ID", s_ID), _
                       New SqlParameter("@CK", CK))
    End Function

    Public Function getListApply() As DataTable
        Dim s As String = ""
        ' Each type-1 price level comes back ticked (IsSelect true), with a NULL float CK and
        ' fixed Apply/Apply2 texts; UpdateChangePrice later reads s_ID and s_Name from rows of
        ' this shape.
        s = "Select IsSelect=cast(1 as bit), s_ID,s_Name,CK=Cast(NULL as float),Apply=N'All',Apply2=N'Selected' From Ls_PriceLevel where b_Type=1 Order by s_Name"
        Return getTableSQL(s)
    End Function
    ''' <summary>
    ''' Loads visible products with base sale and purchase prices, keys the table by s_ID while
    ''' AddMucGia works on it with lstPrice, then tries to re-key it by s_Product_ID.
    ''' </summary>
    Public Function DanhsachHanghoa(ByVal lstPrice As String) As DataTable
        Dim s As String = ""
        s = "Select X=cast(0 as bit),Lo=cast(0 as bit),isSelect=cast(0 as bit)"
        s &= ",p.s_ID,p.s_ProductGroupID,p.s_Product_ID,p.s_Name,p.s_Unit"
        s &= ",m_UnitPrice=Cast(p.m_UnitPrice as float),p.f_Discount,m_UnitPurchase=Cast(p.m_UnitPurchase as float),p.f_DiscountBuy"
        s &= " from Ls_Products p"
        s &= " where p.b_Visible=1"
        s &= " Order by p.s_Name asc,p.s_Product_ID asc"
        Dim dt As DataTable = getTableSQL(s)
        If dt Is Nothing Then Return Nothing
        dt.PrimaryKey = New DataColumn() {dt.Columns("s_ID")}
        AddMucGia(dt, lstPrice)
        ' A duplicated or empty s_Product_ID makes the key change throw; the exception is
        ' swallowed and the table is still returned.
        Try
            dt.PrimaryKey = New DataColumn() {dt.Columns("s_Product_ID")}
        Catch ex As Exception

        End Try
        Return dt
    End Function

    
    ''' <summary>
    ''' Builds the price-editing grid in two steps: the chosen price levels are read first, then one
    ''' query joins each level's detail row onto every visible product.
    ''' </summary>
    Public Function DanhsachHanghoa_00(ByVal lstPrice As String) As DataTable
        Dim s As String = ""
        s = "Select s_ID,s_Name from Ls_PriceLevel where b_Type=1"
        Dim lstFilter As New List(Of SqlParameter)
        ' An empty lstPrice selects every type-1 level; a non-empty list that yields no IDs adds
        ' 1=0, so no level is selected rather than all of them.
        If lstPrice <> "" Then
            Dim ids As List(Of String) = SplitIdList(lstPrice)
            If ids.Count = 0 Then
                s &= " AND 1=0"
            Else
                ' Each ID is bound as its own parameter: "('A','B')" gives s_ID IN (@lp0,@lp1)
                ' with values A and B.
                Dim names As New List(Of String)
                For k As Integer = 0 To ids.Count - 1
                    names.Add("@lp" & k.ToString)
                    lstFilter.Add(New SqlParameter("@lp" & k.ToString, ids(k)))
                Next
                s &= " AND s_ID IN (" & String.Join(",", names.ToArray) & ")"
            End If
        End If
        Dim dt_price As DataTable = getTableSQL(s, lstFilter.ToArray)
        If dt_price Is Nothing Then Return Nothing
        Dim joinPrice As String = ""
        Dim Caption As String = ""
        Dim lstParam As New List(Of SqlParameter)
        Dim i As Integer = 1
        ' For level number i, counted from 1, alias pr i joins PR_PriceLevel_Detail filtered by
        ' parameter @pr i and adds three columns: [levelID] for the custom price, and [f_levelID]
        ' and [f2_levelID] for the discounts. Example: levels X then Y give
        ' [X],[f_X],[f2_X],[Y],[f_Y],[f2_Y] from joins pr1 and pr2.
        For Each r As DataRow In dt_price.Rows
            Dim Price_ID As String = r("s_ID").ToString
            Dim DisName As String = "f_" & r("s_ID").ToString
            Dim Dis2Name As String = "f2_" & r("s_ID").ToString
            Dim pr As String = "pr" & i.ToString
            If joinPrice = "" Then
                joinPrice = ",[" & Price_ID & "]=Cast(pr" & i.ToString & ".m_CustomPrice as float),[" & DisName & "]=pr" & i.ToString & ".f_Discount,[" & Dis2Name & "]=pr" & i.ToString & ".f_Discount2"
            Else
                joinPrice = joinPrice & ",[" & Price_ID & "]=Cast(pr" & i.ToString & ".m_CustomPrice as float),[" & DisName & "]=pr" & i.ToString & ".f_Discount,[" & Dis2Name & "]=pr" & i.ToString & ".f_Discount2"
            End If
            If Caption = "" Then
                ' LEFT JOIN keeps products that have no detail row for the level; their price and
                ' discount columns come back NULL.
                Caption = " LEFT JOIN PR_PriceLevel_Detail " & pr & " ON " & pr & ".s_Product_ID=p.s_ID AND " & pr & ".s_PriceLevel_ID=@" & pr
            Else
                Caption = Caption & vbNewLine & " LEFT JOIN PR_PriceLevel_Detail " & pr & " ON " & pr & ".s_Product_ID=p.s_ID AND " & pr & ".s_PriceLevel_ID=@" & pr
            End If
            lstParam.Add(New SqlParameter("@" & pr, r("s_ID").ToString))
            i += 1
        Next
        ' X, Lo and isSelect start as false bits, and the group code and name fall back to empty
        ' strings when a product has no group.
        s = "Select X=cast(0 as bit),Lo=cast(0 as bit),isSelect=cast(0 as bit)"
        s &= ",p.s_ID,p.s_ProductGroupID,isnull(gr.s_ProductGroup_ID,'') as ProductGroup_IDchar,isnull(gr.s_Name,'') as ProductGroup_Name,p.s_Product_ID,p.s_Name,p.s_Unit"
        s &= ",m_UnitPrice=Cast(p.m_UnitPrice as float),p.f_Discount,m_UnitPurchase=Cast(p.m_UnitPurchase as float),p.f_DiscountBuy"
        If joinPrice <> "" Then
            s &= joinPrice
        End If
        s &= " from Ls_Products p"
        If Caption <> "" Then
            s &= Caption
        End If
        s &= " Left join Ls_ProductGroups gr ON p.s_ProductGroupID=gr.s_ID"
        s &= " where p.b_Visible=1"
        s &= " Order by p.s_Name asc,p.s_Product_ID asc"
        Dim dt As DataTable = getTableSQL(s, lstParam.ToArray)
        If dt Is Nothing Then Return Nothing
        ' Captions show the level name, and the two discount columns add a second line, CK(%) or
        ' CK2(%). Lookup by column name works because the query aliased the columns with these
        ' same IDs.
        For Each r As DataRow In dt_price.Rows
            Dim Price_ID As String = r("s_ID").ToString
            Dim DisName As String = "f_" & r("s_ID").ToString
            Dim Dis2Name As String = "f2_" & r("s_ID").ToString
            dt.Columns(Price_ID).Caption = r("s_Name").ToString
            dt.Columns(DisName).Caption = r("s_Name").ToString & vbNewLine & "CK(%)"
            dt.Columns(Dis2Name).Caption = r("s_Name").ToString & vbNewLine & "CK2(%)"
        Next
        ' Same swallowed re-key as in DanhsachHanghoa.
        Try
            dt.PrimaryKey = New DataColumn() {dt.Columns("s_Product_ID")}
        Catch ex As Exception

        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Turns an ID list written as SQL literals into plain values. It removes the outer
    ''' parentheses, splits on commas, strips an N prefix and the enclosing single quotes, unescapes
    ''' doubled quotes and drops blank items. Example: "(N'A','B''C', )" gives A and B'C.
    ''' </summary>
    Private Shared Function SplitIdList(ByVal lst As String) As List(Of String)
        Dim result As New List(Of String)
        Dim body As String = lst.Trim
        If body.StartsWith("(") AndAlso body.EndsWith(")") AndAlso body.Length >= 2 Then
            body = body.Substring(1, body.Length - 2)
        End If
        For Each part As String In body.Split(","c)
            Dim v As String = part.Trim
            ' The N test ignores case, so n'A' is handled too; only the N is removed here, leaving
            ' the quoted form for the next step.
            If v.StartsWith("N'", StringComparison.OrdinalIgnoreCase) Then v = v.Substring(1)
            If v.Length >= 2 AndAlso v.StartsWith("'") AndAlso v.EndsWith("'") Then
                v = v.Substring(1, v.Length - 2).Replace("''", "'")
            End If
            If v <> "" Then result.Add(v)
        Next
        Return result
    End Function
    ''' <summary>
    ''' For each product, returns the import lines dated on its latest import date, with m_Price
    ''' divided by f_Convert as a per-unit price.
    ''' </summary>
    Public Function getMaxImport() As DataTable
        Dim s As String = ""
        s = "Select distinct dt.s_Product_ID,dt.f_Discount,dt.m_Discount,m_Price=dt.m_Price/dt.f_Convert"
        s &= " ,ls.dt_ImportDate"
        s &= " From PR_ImportDetail dt"
        s &= " JOIN Ls_Imports ls ON dt.s_Import_ID=ls.s_ID"
        s &= " JOIN"
        s &= " ("
        ' The inner query finds each product's latest import date; the outer condition keeps only
        ' lines from that date.
        s &= " " & vbTab & "Select dt.s_Product_ID,dMax=max(ls.dt_ImportDate)"
        s &= " " & vbTab & "From PR_ImportDetail dt"
        s &= " " & vbTab & "JOIN Ls_Imports ls ON dt.s_Import_ID=ls.s_ID"
        s &= " " & vbTab & "Group by dt.s_Product_ID"
        s &= " ) as kq ON dt.s_Product_ID=kq.s_Product_ID "
        s &= " Where kq.dMax=ls.dt_ImportDate"
        ' Several lines on that date can give several rows per product; DISTINCT drops exact
        ' repeats, and the ordering puts the lowest per-unit price first within each product.
        s &= " Order by s_Product_ID asc,dt.m_Price/dt.f_Convert asc"
        Return getTableSQL(s)
    End Function
    ''' <summary>
    ''' tbSelect holds the price levels to write (s_ID, s_Name) and tb the grid; only tb rows with
    ''' IsSelect true are processed.
    ''' </summary>
    Public Function UpdateChangePrice(ByVal tbSelect As DataTable, ByVal tb As DataTable, ByVal UID As String) As Boolean
        Dim cnn As M_Connection = CreateTransaction()
        If cnn Is Nothing Then Return False
        Try
            ' OnOffTrigerPriceLevel is called with True before any write and with False after the
            ' last one, both on the same transaction; if either call fails the method returns
            ' False.
            If Not OnOffTrigerPriceLevel(cnn, True) Then
                Return False
            End If
            Dim sUpdate As String = ""
            Dim r() As DataRow = tb.Select("IsSelect=True")
            Dim dNow As DateTime = getDateSrv()
            ' With levels chosen, the work runs once for each level and each selected product, so
            ' a product's base prices are rewritten once per level.
            If tbSelect.Rows.Count > 0 Then
                For Each riup As DataRow In tbSelect.Rows
                    Dim PID As String = riup("s_ID").ToString
                    Dim FieldName As String = "f_" & riup("s_ID").ToString
                    Dim FieldName2 As String = "f2_" & riup("s_ID").ToString
                    Dim PName As String = riup("s_Name").ToString
                    For Each ri As DataRow In r
                        Dim UnitPrice As Double = IsNull(ri("m_UnitPrice"), 0)
                        Dim Discount As Double = IsNull(ri("f_Discount"), 0)
                        Dim UnitPurchase As Double = IsNull(ri("m_UnitPurchase"), 0)
                        Dim DiscountBuy As Double = IsNull(ri("f_DiscountBuy"), 0)
                        Dim Product_ID As String = ri("s_ID").ToString
                        ' Missing or NULL grid values count as 0 through IsNull.
                        Dim vPrice As Double = IsNull(ri(PID), 0)
                        Dim vDiscount As Double = IsNull(ri(FieldName), 0)
                        Dim vDiscount2 As Double = IsNull(ri(FieldName2), 0)
                        Dim ins As New MPR_PriceLevel_Detail
                        ins.s_PriceLevel_ID = PID
                        ins.s_Product_ID = Product_ID
                        ins.m_CustomPrice = vPrice
                        ins.f_Discount = vDiscount
                        ins.f_Discount2 = vDiscount2
                        ' A history row is written through WriteHisChangePrice before the detail
                        ' row changes; if that fails nothing else runs.
                        If Not WriteHisChangePrice(cnn, "Cập nhật giá", UID, ins) Then
                            Return False
                        End If
                        ' If price, discount or second discount is nonzero, the detail row is
                        ' kept: it is inserted when the lookup finds none and updated otherwise.
                        ' If all three are zero, the row is deleted. Example: price 0 with
                        ' discount 5 stores a row holding 0 and 5.
                        If vPrice <> 0 OrElse vDiscount <> 0 OrElse vDiscount2 <> 0 Then
                            Dim orgPrice As Double = -1
                            Dim dt As DataTable = getTableSQL(cnn, "Select top 1 m_CustomPrice,f_Discount,f_Discount2 from PR_PriceLevel_Detail where s_PriceLevel_ID=@Banggia_ID AND s_Product_ID=@s_Product_ID", _
                                                                New SqlParameter("@Banggia_ID", PID), _
                                                                New SqlParameter("@s_Product_ID", Product_ID))
                            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                                orgPrice = dt.Rows(0)("m_CustomPrice")
                            End If
                            ' A failed lookup (Nothing) falls to the Update branch, which changes
                            ' no row when none exists.
                            If dt IsNot Nothing AndAlso dt.Rows.Count = 0 Then
                                sUpdate = "INSERT INTO [PR_PriceLevel_Detail]([s_ID],[s_PriceLevel_ID],[s_Product_ID],[m_CustomPrice],[isSelect],[f_Discount],f_Discount2)"
                                sUpdate &= " Values(NewID(),@Banggia_ID,@s_Product_ID,@vPrice,1,@vDiscount,@vDiscount2)"
                            Else
                                sUpdate = "Update PR_PriceLevel_Detail set m_CustomPrice=@vPrice,f_Discount=@vDiscount,f_Discount2=@vDiscount2 where s_PriceLevel_ID=@Banggia_ID AND s_Product_ID=@s_Product_ID"
                            End If
                        Else
                            sUpdate = "Delete from PR_PriceLevel_Detail where s_PriceLevel_ID=@Banggia_ID AND s_Product_ID=@s_Product_ID"
                        End If
                        ' The base-price update is appended to the same batch, so both statements
                        ' run in one execSQL call.
                        sUpdate &= " Update Ls_Products set m_UnitPrice=@m_UnitPrice,f_Discount=@f_Discount,m_UnitPurchase=@m_UnitPurchase,f_DiscountBuy=@f_DiscountBuy"
                        sUpdate &= " where s_ID=@s_Product_ID"
                        If Not execSQL(cnn, sUpdate, _
                                New SqlParameter("@Banggia_ID", PID), _
                                New SqlParameter("@s_Product_ID", Product_ID), _
                                New SqlParameter("@vPrice", vPrice), _
                                New SqlParameter("@m_UnitPrice", UnitPrice), _
                                New SqlParameter("@f_Discount", Discount), _
                                New SqlParameter("@m_UnitPurchase", UnitPurchase), _
                                New SqlParameter("@f_DiscountBuy", DiscountBuy), _
                                New SqlParameter("@UID", UID), _
                                New SqlParameter("@dNow", dNow), _
                                New SqlParameter("@vDiscount", vDiscount), _
                                New SqlParameter("@vDiscount2", vDiscount2)) Then
                            Return False
                        End If
                    Next
                Next
            Else
                ' With no levels chosen, only the base sale and purchase prices of the selected
                ' products are updated.
                sUpdate = "Update Ls_Products set m_UnitPrice=@m_UnitPrice,f_Discount=@f_Discount,m_UnitPurchase=@m_UnitPurchase,f_DiscountBuy=@f_DiscountBuy"
                sUpdate &= " where s_ID=@s_Product_ID"
                For Each ri As DataRow In r
                    Dim UnitPrice As Double = IsNull(ri("m_UnitPrice"), 0)
                    Dim Discount As Double = IsNull(ri("f_Discount"), 0)
                    Dim UnitPurchase As Double = IsNull(ri("m_UnitPurchase"), 0)
                    Dim DiscountBuy As Double = IsNull(ri("f_DiscountBuy"), 0)
                    Dim Product_ID As String = ri("s_ID").ToString
                    If Not execSQL(cnn, sUpdate,
                            New SqlParameter("@s_Product_ID", Product_ID),
                            New SqlParameter("@f_DiscountBuy", DiscountBuy),
                            New SqlParameter("@m_UnitPurchase", UnitPurchase),
                            New SqlParameter("@m_UnitPrice", UnitPrice),
                            New SqlParameter("@f_Discount", Discount)) Then
                        Return False
                    End If
                Next
            End If
            If Not OnOffTrigerPriceLevel(cnn, False) Then
                Return False
            End If

            ' Commit happens only after every write and the switch back through
            ' OnOffTrigerPriceLevel have succeeded.
            cnn.Commit()
            Return True
        Catch ex As Exception
            ' An exception rolls back and logs the message, and the function then ends returning
            ' False.
            If cnn IsNot Nothing Then
                cnn.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            ' Each early Return False leaves without committing; this block rolls back whenever
            ' the connection still holds its transaction object.
            If cnn IsNot Nothing AndAlso cnn.cnn IsNot Nothing AndAlso cnn.m_Transaction IsNot Nothing Then
                cnn.Rollback()
            End If
        End Try
    End Function
End Class
