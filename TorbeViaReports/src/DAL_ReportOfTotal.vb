' Builds a cost-of-goods-sold report by matching each sale against earlier import batches of the
' same product and store. TinhGiaGocHangBan fills the product list for a session key (CPUID), and
' Tinhgiavon then walks that session's sales and splits each one across import rows. It writes one
' detail row per split and one total row per sale, all tagged with the same key.
' rptChitietHangxuat_NCC needs that step to succeed first. It then swaps the per-sale totals for
' per-supplier, per-product sums with margins and returns them with supplier names.
' TongGiagocHangbanDenThoiDiem runs the same kind of matching for one product in memory and writes
' nothing.
Imports TorbeVia.DAL
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Public Class DAL_ReportOfTotal
    Inherits DALSQL
#Region "Biến nội bộ"
    ''' <summary>
    ''' Stays False until the property is set, so the object filter in the aggregation uses the
    ''' single ObjectID argument rather than the chosen-customer list.
    ''' </summary>
    Private b_IsObjSelectOption As Boolean = False
    Private b_IsProSelectOption As Boolean = False
    Private Group_IDOLD As String = ""
    Private fromDate_OLD As String = ""
    Private toDate_OLD As String = ""
#End Region
#Region "Các thuộc tính dữ liệu của lớp Báo cáo nhập, xuất, tồn"

    Public Property IsProSelectOption() As Boolean
        Get
            Return b_IsProSelectOption
        End Get
        Set(ByVal value As Boolean)
            b_IsProSelectOption = value
        End Set
    End Property
    ''' <summary>
    ''' When True, rptChitietHangxuat_NCC filters suppliers by the list from
    ''' DanhSachChonKhachHang(CPUID) and ignores the ObjectID argument.
    ''' </summary>
    Public Property IsObjSelectOption() As Boolean
        Get
            Return b_IsObjSelectOption
        End Get
        Set(ByVal value As Boolean)
            b_IsObjSelectOption = value
        End Set
    End Property
#End Region
#Region "Báo cáo chi tiết nhập xuất tồn theo sản phẩm, với thẻ kho"
    ''' <summary>
    ''' Hands the call to a new DAL_ReportOfStore instance and returns its table unchanged.
    ''' </summary>
    Public Function getListReport() As DataTable
        Dim rptKho As New DAL_ReportOfStore
        Return rptKho.getListReport()
    End Function
    ''' <summary>
    ''' Maps the unit choice to the view that supplies Product_Key, Unit and Exchange in the
    ''' aggregation; values outside 0–3 keep the default order-unit view.
    ''' </summary>
    Private Function getTableNameUnit(ByVal Unit As String) As String
        Dim sTable As String = "V_DefaultUnitOrder"

        Select Case Unit
            Case 0
                sTable = "V_DefaultUnitOrder"
            Case 1
                sTable = "V_DefaultUnitImport"
            Case 2
                sTable = "V_DefaultUnitInstock"
            Case 3
                sTable = "V_UnitMain"
        End Select
        Return sTable
    End Function
#End Region
    ''' <summary>
    ''' Prices Qty units of a product at import cost as of dayMonth, optionally for one store.
    ''' Returns 0 if either query yields no table.
    ''' </summary>
    Public Function TongGiagocHangbanDenThoiDiem(ByVal Product_ID As String, ByVal Qty As Double, ByVal dayMonth As DateTime, Optional ByVal maChiNhanh As String = "") As Double
        Dim sSQL As String = "", strOrderBy As String = ""
        Dim sParam(2) As SqlParameter
        sParam(0) = New SqlParameter("@Product_ID", Product_ID)
        sParam(1) = New SqlParameter("@fromDate", dayMonth)
        sParam(2) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ' On-hand stock up to the date in base units, from every movement kind. Because isnull
        ' wraps the sum, this aggregate always returns exactly one row.
        sSQL = "Select isnull(sum(Exchange*(QImport-QOrder)),0) as Instock from v_thekho where Datediff(day,dayMonth,@fromDate)>=0 "
        sSQL &= " and Product_ID=@Product_ID"
        If maChiNhanh <> "" Then sSQL &= " And Store_ID=@MaChiNhanh"

        ' Import rows as base-unit quantity and unit price. Rows coded NHCK and rows without an
        ' import quantity are left out.
        strOrderBy = "Select DayMonth,QImport*Exchange as QImport,Price/Exchange as Price from v_thekho "
        strOrderBy &= " where Datediff(day,dayMonth,@fromDate)>=0 and Manghiepvu<>'NHCK' and QImport<>0 and Product_ID=@Product_ID "
        If maChiNhanh <> "" Then strOrderBy &= " And Store_ID=@MaChiNhanh"
        ' A larger day difference means a later date, so the newest imports come first; Ordinal
        ' and i_IDSort order rows that fall on the same day.
        strOrderBy &= " Order by Datediff(day,'2009-1-1',DayMonth) desc,Ordinal asc,i_IDSort desc"

        Dim tbKho As DataTable = getTableSQL(sSQL, sParam)
        ' New SqlParameter objects are built for the second query, reusing the same values as the
        ' first.
        sParam(0) = New SqlParameter("@Product_ID", Product_ID)
        sParam(1) = New SqlParameter("@fromDate", dayMonth)
        sParam(2) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        Dim tbImport As DataTable = getTableSQL(strOrderBy, sParam)
        If tbKho Is Nothing Or tbImport Is Nothing Then
            Return 0
        End If
        Dim iQImportInDebt As Double
        ' Current stock is matched first against the newest imports, so whatever imports are left
        ' over are treated as the stock already sold.
        iQImportInDebt = tbKho.Rows(0)("Instock")
        Dim i As Integer = 0
        ' A row that stock fully covers is set to zero and skipped. A partly covered row is
        ' reduced and i stays on it, so the pricing loop starts there. Example: newest-first
        ' imports 10@5 and 20@4 with stock 12 leave row 0 at 0 and row 1 at 18, with i=1.
        While iQImportInDebt > 0 And i < tbImport.Rows.Count
            If iQImportInDebt > tbImport.Rows(i)("QImport") Then
                iQImportInDebt -= tbImport.Rows(i)("QImport")
                tbImport.Rows(i)("QImport") = 0
                i += 1
            Else
                tbImport.Rows(i)("QImport") -= iQImportInDebt
                iQImportInDebt = 0
            End If
        End While
        If iQImportInDebt > 0 Then
            Dim s1 As String = "Xem lai gia thuat ? khong phan bo het hang ton ?"
        End If
        ' Prices the requested quantity from older rows onward. Continuing the example with Qty 5:
        ' 5 ≤ 18, so TotalPrice = 5×4 = 20 and row 1 drops to 13.
        Dim iQtyTemp As Double = Qty, TotalPrice As Double = 0
        While iQtyTemp > 0 And i < tbImport.Rows.Count
            If iQtyTemp > tbImport.Rows(i)("QImport") Then
                TotalPrice += tbImport.Rows(i)("Price") * tbImport.Rows(i)("QImport")
                iQtyTemp -= tbImport.Rows(i)("QImport")
                tbImport.Rows(i)("QImport") = 0
            Else
                TotalPrice += tbImport.Rows(i)("Price") * iQtyTemp
                tbImport.Rows(i)("QImport") -= iQtyTemp
                iQtyTemp = 0
            End If
            i += 1
        End While
        ' When imports run out, the quantity still left over adds nothing to TotalPrice.
        If iQtyTemp > 0 Then
            Dim s As String = "Xuat hang bi Am, ko phan bo het so luong ban tren cac phieu nhap"
        End If
        Return TotalPrice
    End Function
    ''' <summary>
    ''' ObjectGroup_ID, Object_ID, Group_ID, Product_ID and isOther only shape the product list
    ''' built for CPUID. Allocation then uses just the session key and the dates.
    ''' </summary>
    Public Function TinhGiaGocHangBan(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isOther As Boolean) As Boolean
        FillProduct_Object(CPUID, fromDate, toDate, ObjectGroup_ID, Object_ID, Group_ID, Product_ID, isOther)
        Return Tinhgiavon(CPUID, fromDate, toDate)
    End Function
    Private Function Tinhgiavon(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime) As Boolean
        Dim sSQL As String = ""
        Dim sParam(2) As SqlParameter
        sParam(0) = New SqlParameter("@ID", CPUID)
        sParam(1) = New SqlParameter("@fromDate", fromDate)
        sParam(2) = New SqlParameter("@toDate", toDate)
        ' Clears this session's rows from all three report tables in the same batch as the SELECT,
        ' so every rerun starts empty.
        sSQL = "Delete from rptProductOrder where [ID]=@ID"
        sSQL &= " Delete from rptTotalOrderProduct where [ID]=@ID"
        sSQL &= " Delete from rptProduct_Order_ImportDetail where [ID]=@ID"
        ' Each non-zero sale movement for the session's products in the date range, converted to
        ' base quantity and unit price; TotalImport is a placeholder that is filled in per row
        ' below.
        sSQL &= " Select v.IDDetail, v.Store_ID, v.Manghiepvu, v.IDDetail, v.Product_ID, v.dayMonth, v.ID, v.Ordinal"
        sSQL &= " ,v.i_IDSort, v.QOrder*v.Exchange as Qty, v.OriPrice/v.Exchange as Price"
        sSQL &= " ,cast(0 as money) as TotalImport "
        sSQL &= " from V_thekho v,rptListProduct p"
        sSQL &= " where v.Product_ID=p.Product_ID and p.[ID]=@ID"
        sSQL &= " AND " & getQueryDate(fromDate, toDate, "v.dayMonth")
        sSQL &= " and v.QOrder<>0"
        ' Grouped by store and product with the newest sales first, matching the newest-first
        ' order of the import rows.
        sSQL &= " Order by v.Store_ID,v.Product_ID asc, Datediff(day,'2009-1-1',v.DayMonth) desc,v.Ordinal asc,v.i_IDSort desc"
        Dim tb As DataTable = getTableSQL(sSQL, sParam)
        ' Loaded once and shared across all sales. DataTable.Select returns the table's own rows,
        ' so cuts to QImport carry over to later sales of the same store and product.
        Dim tbImportInStore As DataTable = getDataImport(CPUID, toDate)
        If tb Is Nothing Then
            Return False
        End If
        For Each r1 As DataRow In tb.Rows
            ' Doubling single quotes keeps store and product codes valid inside the Select filter
            ' literals.
            Dim rImport() As DataRow = tbImportInStore.Select("QImport>0 and Store_ID='" & r1("Store_ID").ToString.Replace("'", "''") _
            & "' and Product_ID='" & r1("Product_ID").ToString.Replace("'", "''") & "'", "nDay desc,Ordinal asc,i_IDSort desc")
            Dim i As Integer = 0, iQty As Double = r1("Qty"), TotalPrice As Double = 0, s As String
            If rImport.Length = 0 Then
                s = r1("Product_ID") & " " & r1("Store_ID")
            End If
            ' Example: a sale of 15 against imports 10@3 and 20@4 writes splits of 10@3 and 5@4,
            ' gives TotalPrice 30+20 = 50, and leaves 15 on the second import.
            While iQty > 0 And i < rImport.Length
                If iQty > rImport(i)("QImport") Then
                    ' XHCK movements still use up import stock and build TotalImport, but they get
                    ' no detail or total rows.
                    If Not r1("Manghiepvu").ToString.Trim.ToLower = "xhck" Then
                        ' Any failed insert ends the method with False at once. Rows already
                        ' written for this session stay in place.
                        If Not InsertRptProductOrder_DetailImport(CPUID, r1("Product_ID"), rImport(i)("QImport"), r1("Price"), rImport(i)("Price"), rImport(i)("IDDetail"), r1("Manghiepvu"), r1("ID"), r1("IDDetail")) Then
                            Return False
                        End If
                    End If
                    TotalPrice += rImport(i)("QImport") * rImport(i)("Price")
                    iQty -= rImport(i)("QImport")
                    rImport(i)("QImport") = 0
                    i += 1
                Else
                    If Not r1("Manghiepvu").ToString.Trim.ToLower = "xhck" Then
                        If Not InsertRptProductOrder_DetailImport(CPUID, r1("Product_ID"), iQty, r1("Price"), rImport(i)("Price"), rImport(i)("IDDetail"), r1("Manghiepvu"), r1("ID"), r1("IDDetail")) Then
                            Return False
                        End If
                    End If
                    TotalPrice += iQty * rImport(i)("Price")
                    rImport(i)("QImport") -= iQty
                    iQty = 0
                End If
            End While
            r1("TotalImport") = TotalPrice
            ' Quantity that no import could cover is recorded with an import price of 0 and an
            ' empty import detail ID.
            If iQty > 0 Then
                If Not r1("Manghiepvu").ToString.Trim.ToLower = "xhck" Then
                    If Not InsertRptProductOrder_DetailImport(CPUID, r1("Product_ID"), iQty, r1("Price"), 0, "", r1("Manghiepvu"), r1("ID"), r1("IDDetail")) Then
                        Return False
                    End If
                End If
            End If
            If Not r1("Manghiepvu").ToString.Trim.ToLower = "xhck" Then
                ' One total row per sale, keyed by the sale's detail ID, with its allocated import
                ' cost.
                sSQL = "Insert into rptProductOrder([ID],s_ID,TotalImport,Manghiepvu,Product_ID,Qty)" _
            & "values(@ID,@s_ID,@TotalImport,@Manghiepvu,@Product_ID,@Qty)"
                Dim sParamInsert(5) As SqlParameter
                sParamInsert(0) = New SqlParameter("@ID", CPUID)
                sParamInsert(1) = New SqlParameter("@s_ID", r1("IDDetail"))
                sParamInsert(2) = New SqlParameter("@TotalImport", r1("TotalImport"))
                sParamInsert(3) = New SqlParameter("@Manghiepvu", r1("Manghiepvu"))
                sParamInsert(4) = New SqlParameter("@Product_ID", r1("Product_ID"))
                sParamInsert(5) = New SqlParameter("@Qty", r1("Qty"))
                If Not execSQL(sSQL, sParamInsert) Then Return False
            End If
        Next
        Return True
    End Function
    ''Des: Báo cáo tính giá vốn hàng đã bán
    Public Function rptChitietHangxuat_NCC(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal ObjectID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal isOther As Boolean, ByVal uid As String, Optional ByVal maChiNhanh As String = "") As DataTable
        ' The object filter is not passed to allocation; it is applied only in the queries below,
        ' against each import's supplier.
        If Not TinhGiaGocHangBan(CPUID, ObjectGroup_ID, "", fromDate, toDate, Group_ID, Product_ID, isOther) Then
            Return Nothing
        End If
        Dim sParam(4) As SqlParameter
        sParam(0) = New SqlParameter("@ID", CPUID)
        sParam(1) = New SqlParameter("@sUnit", sUnit)
        sParam(2) = New SqlParameter("@Exchange", Exchange)
        sParam(3) = New SqlParameter("@ObjectID", ObjectID)
        sParam(4) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ' One parameter array serves the whole batch; @sUnit and @Exchange matter only when
        ' isUnitDefault is False.
        Dim sSQL As String = "", sTable As String = getTableNameUnit(Unit)
        '----------------Xuat nhap tồn ko gồm NCC khác--------------------
        sSQL = " Delete from rptProductOrder where [ID]=@ID"
        ' Replaces the per-sale totals from Tinhgiavon with one row per supplier and product,
        ' drawn from regular import documents.
        sSQL &= " Insert into rptProductOrder(ID,Object_ID,Product_ID,Product_Name,Unit,Qty,TotalOrder,TotalImport,m_Balance,f_Per)"
        ' In the default unit, Qty is divided by the unit view's own Exchange and labelled with
        ' its Unit. Otherwise the caller's Exchange and sUnit are used, and grouping leaves out
        ' Unit.
        If isUnitDefault Then
            sSQL &= " Select @ID,i.s_Object_ID,ls.Product_ID,ls.Product_Name,ls.Unit,"
            sSQL &= " Sum(rpt.Qty/ls.Exchange) as Qty,Sum(rpt.Qty*rpt.PriceOrder) as TotalOrder,sum(rpt.Qty*rpt.PriceImport) as TotalImport,"
            sSQL &= " sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport)) as m_Balance,"
            ' Margin as a percent of cost, for example sold 10 at 6 with cost 4 gives TotalOrder
            ' 60, TotalImport 40, m_Balance 20, f_Per 50; a cost sum of zero or less yields 100.
            sSQL &= " f_Per=Case when sum(rpt.Qty*rpt.PriceImport)>0 then 100*sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport))/sum(rpt.Qty*rpt.PriceImport) "
            sSQL &= " Else 100 end"
            sSQL &= " from [" & sTable & "] ls ,rptProduct_Order_ImportDetail rpt,Pr_ImportDetail dt,Ls_Imports i "
            sSQL &= " where  ls.Product_Key=rpt.Product_ID and rpt.[ID]=@ID "
            sSQL &= " and rpt.ImportDetailID=dt.s_ID and dt.s_Import_ID=i.s_ID"
            ' A given branch code restricts to that branch. Otherwise, in multi-branch mode,
            ' PhanQuyenChinhanh adds a clause on alias i.
            If maChiNhanh <> "" Then
                sSQL &= " And i.MaChiNhanh=@MaChiNhanh"
            ElseIf IsMultichinhanh Then
                sSQL &= PhanQuyenChinhanh("", "i")
            End If
            If Not IsObjSelectOption Then
                If ObjectID <> "" Then sSQL &= " and i.s_Object_ID=@ObjectID"
            Else
                sSQL &= " AND i.s_Object_ID in " & DanhSachChonKhachHang(CPUID)
            End If
            ' isOther also counts movements coded XK; otherwise only XH sales are summed.
            If isOther Then
                sSQL &= " and rpt.MaNghiepvu in ('XH','XK')"
            Else
                ' Receipts from Ls_Imports are filtered by ObjectID above, in the same way as the
                ' Ls_Import_Other block below.
                sSQL &= " and rpt.MaNghiepvu in ('XH')"
            End If
            sSQL &= " Group by i.s_Object_ID,ls.Product_ID,ls.Product_Name,ls.Unit"
            sSQL &= " Order by ls.Product_Name"
        Else
            sSQL &= " Select @ID,i.s_Object_ID,ls.Product_ID,ls.Product_Name,@sUnit,"
            sSQL &= " Sum(rpt.Qty/@Exchange) as Qty,Sum(rpt.Qty*rpt.PriceOrder) as TotalOrder,sum(rpt.Qty*rpt.PriceImport) as TotalImport,"
            sSQL &= " sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport)) as m_Balance,"
            sSQL &= " f_Per=Case when sum(rpt.Qty*rpt.PriceImport)>0 then 100*sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport))/sum(rpt.Qty*rpt.PriceImport) "
            sSQL &= " Else 100 end"
            sSQL &= " from [" & sTable & "] ls ,rptProduct_Order_ImportDetail rpt,Pr_ImportDetail dt,Ls_Imports i "
            sSQL &= " where  ls.Product_Key=rpt.Product_ID and rpt.[ID]=@ID "
            sSQL &= " and rpt.ImportDetailID=dt.s_ID and dt.s_Import_ID=i.s_ID"
            If maChiNhanh <> "" Then
                sSQL &= " And i.MaChiNhanh=@MaChiNhanh "
            ElseIf IsMultichinhanh Then
                sSQL &= PhanQuyenChinhanh("", "i")
            End If
            If isOther Then
                sSQL &= " and rpt.MaNghiepvu in ('XH','XK')"
            Else
                sSQL &= " and rpt.MaNghiepvu in ('XH')"
            End If
            If Not IsObjSelectOption Then
                If ObjectID <> "" Then sSQL &= " and i.s_Object_ID=@ObjectID"
            Else
                sSQL &= " AND i.s_Object_ID in " & DanhSachChonKhachHang(CPUID)
            End If
            sSQL &= " Group by i.s_Object_ID,ls.Product_ID,ls.Product_Name"
            sSQL &= " Order by ls.Product_Name"
        End If
        '----------------Xuat nhap tồn ko gồm mã ref_code--------------------
        sSQL &= " Insert into rptProductOrder(ID,Object_ID,Product_ID,Product_Name,Unit,Qty,TotalOrder,TotalImport,m_Balance,f_Per)"
        ' The same aggregation over the other import documents, keeping only those with a
        ' non-empty supplier. Both inserts can add rows for the same supplier and product.
        If isUnitDefault Then
            sSQL &= " Select @ID,i.s_Object_ID,ls.Product_ID,ls.Product_Name,ls.Unit,"
            sSQL &= " Sum(rpt.Qty/ls.Exchange) as Qty,Sum(rpt.Qty*rpt.PriceOrder) as TotalOrder,sum(rpt.Qty*rpt.PriceImport) as TotalImport,"
            sSQL &= " sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport)) as m_Balance,"
            sSQL &= " f_Per=Case when sum(rpt.Qty*rpt.PriceImport)>0 then 100*sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport))/sum(rpt.Qty*rpt.PriceImport) "
            sSQL &= " Else 100 end"
            sSQL &= " from [" & sTable & "] ls ,rptProduct_Order_ImportDetail rpt,Pr_ImportDetail_Other dt,Ls_Import_Other i "
            sSQL &= " where isnull(i.s_Object_ID,'')<>'' and ls.Product_Key=rpt.Product_ID and rpt.[ID]=@ID "
            sSQL &= " and rpt.ImportDetailID=dt.s_ID and dt.s_Import_ID=i.s_ID"
            If maChiNhanh <> "" Then
                sSQL &= " And i.MaChiNhanh=@MaChiNhanh "
            ElseIf IsMultichinhanh Then
                sSQL &= PhanQuyenChinhanh("", "i")
            End If
            If Not IsObjSelectOption Then
                If ObjectID <> "" Then sSQL &= " and i.s_Object_ID=@ObjectID"
            Else
                sSQL &= " AND i.s_Object_ID in " & DanhSachChonKhachHang(CPUID)
            End If
            If isOther Then
                sSQL &= " and rpt.MaNghiepvu in ('XH','XK')"
            Else
                sSQL &= " and rpt.MaNghiepvu in ('XH')"
            End If
            sSQL &= " Group by i.s_Object_ID,ls.Product_ID,ls.Product_Name,ls.Unit"
            sSQL &= " Order by ls.Product_Name"
        Else
            sSQL &= " Select @ID,i.s_Object_ID,ls.Product_ID,ls.Product_Name,@sUnit,"
            sSQL &= " Sum(rpt.Qty/@Exchange) as Qty,Sum(rpt.Qty*rpt.PriceOrder) as TotalOrder,sum(rpt.Qty*rpt.PriceImport) as TotalImport,"
            sSQL &= " sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport)) as m_Balance,"
            sSQL &= " f_Per=Case when sum(rpt.Qty*rpt.PriceImport)>0 then 100*sum(rpt.Qty*(rpt.PriceOrder-rpt.PriceImport))/sum(rpt.Qty*rpt.PriceImport) "
            sSQL &= " Else 100 end"
            sSQL &= " from [" & sTable & "] ls ,rptProduct_Order_ImportDetail rpt,Pr_ImportDetail_Other dt,Ls_Import_Other i "
            sSQL &= " where isnull(i.s_Object_ID,'')<>'' and ls.Product_Key=rpt.Product_ID and rpt.[ID]=@ID "
            sSQL &= " and rpt.ImportDetailID=dt.s_ID and dt.s_Import_ID=i.s_ID"
            If maChiNhanh <> "" Then
                sSQL &= " And i.MaChiNhanh=@MaChiNhanh "
            ElseIf IsMultichinhanh Then
                sSQL &= PhanQuyenChinhanh("", "i")
            End If
            If Not IsObjSelectOption Then
                If ObjectID <> "" Then sSQL &= " and i.s_Object_ID=@ObjectID"
            Else
                sSQL &= " AND i.s_Object_ID in " & DanhSachChonKhachHang(CPUID)
            End If
            If isOther Then
                sSQL &= " and rpt.MaNghiepvu in ('XH','XK')"
            Else
                sSQL &= " and rpt.MaNghiepvu in ('XH')"
            End If
            sSQL &= " Group by i.s_Object_ID,ls.Product_ID,ls.Product_Name"
            sSQL &= " Order by ls.Product_Name"

        End If
        ' Inside the batch, only this final SELECT returns a result set. It joins supplier names
        ' through Ls_Objects and sorts by supplier name, then by product.
        sSQL &= " Select ls.s_Object_ID,ls.s_Name as Object_Name,r.Product_ID,r.Product_Name,r.Unit,r.Qty,r.TotalOrder,r.TotalImport,r.m_Balance,r.f_Per"
        sSQL &= " from Ls_Objects ls ,rptProductOrder r where ls.s_ID=r.Object_ID and r.[ID]=@ID Order by ls.s_Name asc,r.Product_Name asc"


        Return getTableSQL(sSQL, sParam)
    End Function
End Class
