' Builds tax-invoice reports from the invoice header table ls_DanhsachHD, its detail lines in
' pr_ChiTietHoaDon, and the related object and order tables. Each of the four rptThongKeHD methods
' sends one SQL batch in three steps. It deletes the caller's rows from the scratch table
' rptProductOrder, inserts the filtered invoices or invoice lines, then reads those rows back, so
' the rows keyed by CPUID are a per-caller working set that every call rebuilds. The two Hoadon
' methods query ls_DanhsachHD directly and do not use the scratch table. All SQL runs through the
' inherited getTableSQL with named parameters.
Imports TorbeVia.DAL
''' <summary>
''' The reports store values in rptProductOrder columns with other names: Store_Name receives the
''' invoice's SoHieuHD and s_Store_ID receives its SoHD. Read the returned columns by where each
''' insert places them.
''' </summary>
Public Class DAL_ReportOfTax
    Inherits DAL.DALSQL
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Returns one row per non-deleted invoice in the date range, optionally narrowed to an object
    ''' group or a single object. Calling again with the same CPUID replaces that caller's rows
    ''' instead of appending, because the batch starts with the delete.
    ''' </summary>
    Public Function rptThongKeHD_KH(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sql = ""
        sql = "Delete from rptProductOrder where ID=@ID"
        sql += " insert into rptProductOrder (ID,s_ID,Store_Name,s_Store_ID,[Object_ID],dt_OrderDate,f_VAT,Total,TotalOrder)"
        sql += " select @ID,hd.s_ID,hd.SoHieuHD,hd.SoHD,hd.[Object_ID],hd.NgayHoaDon,hd.VAT,hd.TotalNoneTax,hd.TotalTax"
        sql += " from ls_DanhsachHD hd left join ls_Objects ls on hd.[Object_ID]=ls.s_ID"
        ' DATEDIFF counts day boundaries, so the time of day is ignored and both ends are
        ' inclusive. An invoice at 23:59 on the toDate day gives 0 and is kept, while one on the
        ' day before fromDate gives 1 and is dropped.
        sql += " where isnull(hd.IsDel,0)=0 and Datediff(day,hd.NgayHoaDon,@fromDate)<=0 and Datediff(day,hd.NgayHoaDon,@toDate)>=0"
        ' An empty value or -1 means all groups. When the filter is applied, invoices with no
        ' matching ls_Objects row are excluded, because a null group never equals the parameter.
        If ObjectGroup <> "" AndAlso ObjectGroup <> "-1" Then
            sql += " and ls.s_ObjectGroup_ID=@ObjectGroup"
        End If
        If ObjectID <> "" AndAlso ObjectID <> "-1" Then
            sql += " and hd.[Object_ID]=@ObjectID"
        End If
        sql += " order by hd.STT asc"
        ' Both filter parameters are bound even when their clause was not appended; the statement
        ' refers only to the ones it uses.
        Dim param(4) As SqlClient.SqlParameter
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        param(1) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(2) = New SqlClient.SqlParameter("@toDate", toDate)
        param(3) = New SqlClient.SqlParameter("@ObjectGroup", ObjectGroup)
        param(4) = New SqlClient.SqlParameter("@ObjectID", ObjectID)

        ' The read-back has no ORDER BY of its own.
        sql += " select s_ID,Store_Name,s_Store_ID,[Object_ID],dt_OrderDate,f_VAT,Total,TotalOrder "
        sql += " from rptProductOrder where ID=@ID"

        Return Me.getTableSQL(sql, param)

    End Function
    ''' <summary>
    ''' Returns one row per invoice detail line, with the line's untaxed amount and its tax computed
    ''' from the invoice-level VAT rate.
    ''' </summary>
    Public Function rptThongKeHD_HH(ByVal CPUID As String, ByVal ProductGroup As String, ByVal ProductID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sql = ""
        sql = "Delete from rptProductOrder where ID=@ID"
        sql += " insert into rptProductOrder (ID,Store_Name,s_Store_ID,dt_OrderDate,[Object_ID],s_ItemName,MaNghiepvu,Product_ID,Product_Name,Total,f_VAT,TotalOrder,s_Note)"
        sql += " select @ID,ls.SoHieuHD,ls.SoHD,ls.NgayHoaDon,ob.s_ID as ObjectID,ls.[Object_Name],"
        ' The columns s1 to s14 are joined with + into MaNghiepvu. Under SQL Server's default null
        ' handling, a single null among them makes the whole value null.
        sql += " (ls.s1+ls.s2+ls.s3+ls.s4+ls.s5+ls.s6+ls.s7+ls.s8+ls.s9+ls.s10+ls.s11+ls.s12+ls.s13+ls.s14)as MasoThueNguoiMua,"
        sql += " pr.Product_ID,pr.Product_Name,pr.Qty*pr.Price as TienChuaThue,ls.VAT,"
        ' Tax is the rate times Qty*Price divided by 100. For example, Qty 3 at Price 200 with VAT
        ' 10 gives 600 untaxed and 60 tax. A null VAT gives 0 tax.
        sql += " case  when isnull(ls.VAT,'')='' then 0 else ls.VAT*(pr.Qty*pr.Price)/100 end as TienThueGTGT,pr.Note"
        ' With a left join, invoices that have no detail lines still appear, with null product
        ' columns, unless a product or product-group filter below is applied.
        sql += " from ls_DanhsachHD ls left join pr_ChiTietHoaDon pr on ls.s_ID=pr.MaHD"
        sql += " left join ls_Objects ob on ls.[Object_ID]=ob.s_ID"
        sql += " where isnull(ls.IsDel,0)=0 and Datediff(day,ls.NgayHoaDon,@fromDate)<=0 and Datediff(day,ls.NgayHoaDon,@toDate)>=0"

        ' ToLower on both sides lets the text "Tất cả" match in any letter case, and that value
        ' means no product filter. Any other value is compared with the product name column, not
        ' with the product code.
        If ProductID <> "" AndAlso ProductID.ToLower <> "Tất cả".ToLower Then
            sql += " and pr.Product_Name=@ProductID"
        End If
        ' An empty group means no filter. Invoice lines hold the product code, not its s_ID.
        If ProductGroup <> "" AndAlso ProductGroup <> "-1" Then
            sql += " and pr.Product_ID in (select s_Product_ID from ls_Products where s_ProductGroupID=@ProductGroup)"
        End If
        sql += " order by ls.STT asc"
        Dim param(4) As SqlClient.SqlParameter
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        param(1) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(2) = New SqlClient.SqlParameter("@toDate", toDate)
        param(3) = New SqlClient.SqlParameter("@ProductGroup", ProductGroup)
        param(4) = New SqlClient.SqlParameter("@ProductID", ProductID)

        sql += " select ID,Store_Name,s_Store_ID,dt_OrderDate,[Object_ID],s_ItemName,MaNghiepvu,Product_ID,Product_Name,Total,f_VAT,TotalOrder,s_Note"
        ' Rows come back sorted by tax rate ascending, so lines with the same VAT are adjacent.
        sql += " from rptProductOrder where ID=@ID order by f_VAT asc"
        Return Me.getTableSQL(sql, param)

    End Function
    ''' <summary>
    ''' Follows the shape of rptThongKeHD_KH but keeps only invoices linked to an order. It adds the
    ''' invoice's OrderID as s_Order_ID and the matching v_Orders s_Order_ID as Store_Des.
    ''' </summary>
    Public Function rptThongKeHD_PX_TH(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sql = ""
        sql = "Delete from rptProductOrder where ID=@ID"
        sql += " insert into rptProductOrder (ID,s_ID,Store_Name,s_Store_ID,[Object_ID],dt_OrderDate,f_VAT,Total,TotalOrder,s_Order_ID,Store_Des)"
        sql += " select @ID,hd.s_ID,hd.SoHieuHD,hd.SoHD,hd.[Object_ID],hd.NgayHoaDon,hd.VAT,hd.TotalNoneTax,hd.TotalTax,hd.OrderID,v.s_Order_ID"
        ' The left join keeps an invoice even when no v_Orders row matches; Store_Des is then
        ' null.
        sql += " from ls_DanhsachHD hd left join v_Orders v on hd.OrderID=v.s_ID"
        sql += " left join ls_Objects ls on hd.[Object_ID]=ls.s_ID"
        ' The isnull test drops invoices whose OrderID is null or blank.
        sql += " where isnull(hd.IsDel,0)=0 and isnull(hd.OrderID,'')<>'' and Datediff(day,hd.NgayHoaDon,@fromDate)<=0 and Datediff(day,hd.NgayHoaDon,@toDate)>=0"
        If ObjectGroup <> "" AndAlso ObjectGroup <> "-1" Then
            sql += " and ls.s_ObjectGroup_ID=@ObjectGroup"
        End If
        If ObjectID <> "" AndAlso ObjectID <> "-1" Then
            sql += " and hd.[Object_ID]=@ObjectID"
        End If
        sql += " order by STT asc"
        Dim param(4) As SqlClient.SqlParameter
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        param(1) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(2) = New SqlClient.SqlParameter("@toDate", toDate)
        param(3) = New SqlClient.SqlParameter("@ObjectGroup", ObjectGroup)
        param(4) = New SqlClient.SqlParameter("@ObjectID", ObjectID)

        sql += " select s_ID,Store_Name,s_Store_ID,[Object_ID],dt_OrderDate,f_VAT,Total,TotalOrder,s_Order_ID,Store_Des"
        sql += " from rptProductOrder where ID=@ID"
        Return Me.getTableSQL(sql, param)

    End Function
    ''' <summary>
    ''' Works like rptThongKeHD_HH but filters by object group and object instead of product. It
    ''' writes MST into s_EmployeeID on every inserted row.
    ''' </summary>
    Public Function rptThongKeHD_PX_CT(ByVal MST As String, ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sql = ""
        sql = "Delete from rptProductOrder where ID=@ID"
        sql += " insert into rptProductOrder (ID,Store_Name,s_Store_ID,dt_OrderDate,[Object_ID],s_ItemName,MaNghiepvu,Product_ID,Product_Name,Total,f_VAT,TotalOrder,s_Note,s_EmployeeID)"
        sql += " select @ID,ls.SoHieuHD,ls.SoHD,ls.NgayHoaDon,ob.s_ID as ObjectID,ls.[Object_Name],"
        sql += " (ls.s1+ls.s2+ls.s3+ls.s4+ls.s5+ls.s6+ls.s7+ls.s8+ls.s9+ls.s10+ls.s11+ls.s12+ls.s13+ls.s14)as MasoThueNguoiMua,"
        sql += " pr.Product_ID,pr.Product_Name,pr.Qty*pr.Price as TienChuaThue,ls.VAT,"
        ' A null VAT is detected by substituting -1, so a null rate gives 0 tax. A stored rate of
        ' -1 would also give 0.
        sql += " case  when isnull(ls.VAT,-1)=-1 then 0 else ls.VAT*(pr.Qty*pr.Price)/100 end as TienThueGTGT,pr.Note,@MST"
        ' The inner join drops invoices that have no detail lines, unlike the left join in
        ' rptThongKeHD_HH.
        sql += " from ls_DanhsachHD ls join pr_ChiTietHoaDon pr on ls.s_ID=pr.MaHD"
        sql += " left join ls_Objects ob on ls.[Object_ID]=ob.s_ID"
        sql += " where isnull(ls.IsDel,0)=0 and Datediff(day,ls.NgayHoaDon,@fromDate)<=0 and Datediff(day,ls.NgayHoaDon,@toDate)>=0"
        If ObjectGroup <> "" AndAlso ObjectGroup <> "-1" Then
            sql += " and ob.s_ObjectGroup_ID=@ObjectGroup"
        End If
        If ObjectID <> "" AndAlso ObjectID <> "-1" Then
            sql += " and ls.[Object_ID]=@ObjectID"
        End If
        sql += " order by ls.STT asc"
        Dim param(5) As SqlClient.SqlParameter
        param(0) = New SqlClient.SqlParameter("@ID", CPUID)
        param(1) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(2) = New SqlClient.SqlParameter("@toDate", toDate)
        param(3) = New SqlClient.SqlParameter("@ObjectGroup", ObjectGroup)
        param(4) = New SqlClient.SqlParameter("@ObjectID", ObjectID)
        param(5) = New SqlClient.SqlParameter("@MST", MST)

        sql += " select ID,Store_Name,s_Store_ID,dt_OrderDate,[Object_ID],s_ItemName,MaNghiepvu,Product_ID,Product_Name,Total,f_VAT,TotalOrder,s_Note"
        sql += " from rptProductOrder where ID=@ID order by f_VAT asc"
        Return Me.getTableSQL(sql, param)

    End Function

    ''' <summary>
    ''' Returns all columns of invoices marked deleted (IsDel = 1) in the date range, oldest first.
    ''' The parameters are filled in reverse index order, which does not matter because SqlClient
    ''' binds them by name.
    ''' </summary>
    Public Function HoadonHuy(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim param(1) As SqlClient.SqlParameter

        param(1) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(0) = New SqlClient.SqlParameter("@toDate", toDate)

        Dim sSQL As String = "Select * from ls_DanhsachHD ls where isnull(ls.IsDel,0)=1 AND Datediff(day,ls.NgayHoaDon,@fromDate)<=0 AND  Datediff(day,ls.NgayHoaDon,@toDate)>=0"
        sSQL += " Order by ls.NgayHoaDon"

        Return Me.getTableSQL(sSQL, param)
    End Function
    Public Function HoadonInNhieuLan(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim param(1) As SqlClient.SqlParameter

        param(1) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(0) = New SqlClient.SqlParameter("@toDate", toDate)

        ' nPrint above 1 selects invoices printed more than once; a null count is treated as 0 and
        ' excluded.
        Dim sSQL As String = "Select * from ls_DanhsachHD ls where isnull(nPrint,0)>1 AND Datediff(day,ls.NgayHoaDon,@fromDate)<=0 AND  Datediff(day,ls.NgayHoaDon,@toDate)>=0"
        sSQL += " Order by ls.NgayHoaDon"

        Return Me.getTableSQL(sSQL, param)
    End Function


End Class
