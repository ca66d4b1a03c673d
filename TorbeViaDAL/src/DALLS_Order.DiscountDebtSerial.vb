' Serves as the order data layer's entry point for discount lookups, customer debts, prices,
' serial-numbered stock, gift vouchers and last-sale details. Discount calls are forwarded to new
' DALLS_Discount or DALLS_Discount_Product instances, and everything else runs SQL through the
' inherited getTableSQL, getDatasetSQL and execSQL helpers with SqlParameters. Where a table name
' or DATEDIFF part has to be concatenated into SQL, a regex limits its characters first. The
' serial methods use CheckSerialNO as a per-row filter, so a serial appears only when its net
' stock in the store is exactly one.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Public Class DALLS_Order
    Inherits DALSQL
    ''' <summary>
    ''' Each forwarding method creates a fresh helper object per call and returns its result
    ''' unchanged.
    ''' </summary>
    Public Function getDiscount_PX(ByVal m_Revenue As Double, ByVal dt_Date As Date) As DataTable
        Dim dal As New DALLS_Discount
        Return dal.getDiscount_PX(m_Revenue, dt_Date)
    End Function
    Public Function getDiscountProduct(ByVal m_Revenue As Double, ByVal dt_Date As Date) As DataTable
        Dim dal As New DALLS_Discount
        Return dal.getDiscountProduct(m_Revenue, dt_Date)
    End Function
    ''' <summary>
    ''' fExists is passed ByRef straight through, so whatever the product-discount layer assigns
    ''' reaches this method's caller.
    ''' </summary>
    Public Function getProductDiscount_DM(ByVal s_Product_ID As String, ByVal m_MinRevenue As Double, ByVal dt_Date As DateTime, ByVal isSale As Boolean, ByRef fExists As Boolean) As DataTable
        Dim dal As New DALLS_Discount_Product
        Return dal.getProductDiscount_DM(s_Product_ID, m_MinRevenue, dt_Date, isSale, fExists)
    End Function

    Public Function getProductDiscount_Enclose(ByVal s_Product_ID As String, ByVal f_Quantity As Double, ByVal dt_Date As DateTime, ByVal f_Norm As Boolean, ByVal isSale As Boolean) As DataTable
        Dim dal As New DALLS_Discount_Product
        Return dal.getProductDiscount_Enclose(s_Product_ID, f_Quantity, dt_Date, f_Norm, isSale)
    End Function
    ''' <summary>
    ''' The general discount check runs first, and product discounts are queried only when it
    ''' returns False.
    ''' </summary>
    Public Function checkDiscount(ByVal dt_Date As Date) As Boolean
        Dim dal As New DALLS_Discount
        If dal.checkDiscount(dt_Date) Then Return True
        Dim dalP As New DALLS_Discount_Product
        Return dalP.checkDiscountProduct(dt_Date, True)
    End Function
    ''' <summary>
    ''' Always returns a one-column table of exactly two rows: row 0 holds the supplier prepayment
    ''' and row 1 the customer prepayment. Callers read them by index, so the order matters. An
    ''' unknown object yields two zero rows instead of an empty table.
    ''' </summary>
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Dim sql As String = ""
        sql = "Select isnull(m_PrepayCus,0) as Income,isnull(m_PrepaySup,0) as Outcome from Ls_Objects where s_ID=@s_Object_ID"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@s_Object_ID", s_Object_ID))
        Dim dtReturn As New DataTable
        dtReturn.Columns.Add("Debt", GetType(Double))
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            dtReturn.Rows.Add(dt.Rows(0)("Outcome"))
            dtReturn.Rows.Add(dt.Rows(0)("Income"))
        Else
            dtReturn.Rows.Add(0)
            dtReturn.Rows.Add(0)
        End If
        Return dtReturn
    End Function
    ''' <summary>
    ''' The stored procedure computes the per-currency debt, so the shape of the result is whatever
    ''' it returns.
    ''' </summary>
    Public Function getDebt(ByVal s_Object_ID As String, ByVal Curr As String) As DataTable
        Return getTableSQL("exec sp_GetDebtCurr @s_Object_ID,@Curr", New SqlParameter("@s_Object_ID", s_Object_ID), New SqlParameter("@Curr", Curr))
    End Function

    ''' <summary>
    ''' Returns two rows of unpaid amounts (Total minus what was paid) for the object, leaving out
    ''' document s_ID itself. Row 0 covers documents on earlier days. Row 1 covers documents on the
    ''' same day whose i_IDSort is below IDSort. For example, with IDSort 5, same-day documents
    ''' sorted 3 and 4 count, but 6 does not. Only row 1 is wrapped in isnull, so row 0 can be
    ''' DBNull when nothing matches.
    ''' </summary>
    Public Function getDebt(ByVal s_ID As String, ByVal s_Object_ID As String, ByVal dayMonth As Date, ByVal IDSort As Integer) As DataTable
        Dim sql As String = ""
        sql += " select sum(v.Total-ISNULL(pr.m_totalpay,0)) as Debt"
        sql += " from v_NumberIncomeIDSort v left outer join V_OrderImportReturnPay pr on v.numberid=pr.OrderID"
        ' A positive DATEDIFF means the document's day is strictly before @dayMonth. A missing
        ' dayMonth is treated as 1900-01-01, so such documents always count as earlier.
        sql += " where datediff(day,isnull(v.dayMonth,'1900-01-01'),@dayMonth)>0"
        sql += " and v.[Object_ID]=@s_Object_ID and v.NumberID <> @s_ID "
        sql += " union all"
        sql += " select isnull(sum(v.Total-ISNULL(pr.m_totalpay,0)),0) as Debt"
        sql += " from v_NumberIncomeIDSort v left outer join V_OrderImportReturnPay pr on v.numberid=pr.OrderID"
        sql += " where datediff(day,isnull(v.dayMonth,'1900-01-01'),@dayMonth)=0"
        sql += " and v.[Object_ID]=@s_Object_ID and v.NumberID <> @s_ID and i_IDSort < @IDSort "
        Return getTableSQL(sql, New SqlParameter("@s_Object_ID", s_Object_ID), New SqlParameter("@dayMonth", dayMonth), New SqlParameter("@IDSort", IDSort), New SqlParameter("@s_ID", s_ID))

    End Function
    ''' <summary>
    ''' Overwrites phaithu on every PR_OrderDebt row carrying this OrderID and returns execSQL's
    ''' result.
    ''' </summary>
    Public Function UpdateDebtOld(ByVal OrderID As String, ByVal Phaithu As Double) As Boolean
        Return execSQL("Update PR_OrderDebt set phaithu=@Phaithu where OrderID=@OrderID", New SqlParameter("@OrderID", OrderID), New SqlParameter("@Phaithu", Phaithu))

    End Function
    ''' <summary>
    ''' Sorting on b_isSys descending puts system currencies ahead of the others.
    ''' </summary>
    Public Function getListCurr() As DataTable
        Return getTableSQL("Select * from LS_Currency Order by b_isSys desc")
    End Function
    ''' <summary>
    ''' Follows the Pr_NumberIncome link from a document number to its LS_Income receipt and returns
    ''' the receipt's s_NumberID, or an empty string when no receipt is linked.
    ''' </summary>
    Public Function LaySophieuthu(ByVal ID As String) As String
        Dim sql As String = ""
        sql = "select TOP 1 VI.s_NumberID from LS_Income VI,Pr_NumberIncome PrI where PrI.s_IncomeID=VI.S_ID and PrI.s_NumberID=@ID"

        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@ID", ID))
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)(0).ToString
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Returns the outstanding TotalNew for the document, or 0 when the row is absent or the value
    ''' is null.
    ''' </summary>
    Public Function TienconlaiChuathu(ByVal NumberID As String) As Double
        Dim sql As String = "select TotalNew from V_NumberIncomeNew where NumberID=@NumberID"

        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@NumberID", NumberID))
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Return IsNull(dt.Rows(0)("TotalNew"), 0)
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Part is spliced into the SQL as the DATEDIFF date part, so anything other than letters is
    ''' rejected with -1 before the query runs. With Part "day" and a dayMonth of yesterday, the
    ''' server returns 1.
    ''' </summary>
    Public Function DateDiffSrv(ByVal Part As String, ByVal dayMonth As Date) As Integer
        If Part Is Nothing OrElse Not Regex.IsMatch(Part, "^[A-Za-z]+$") Then Return -1
        Dim sql As String = "Select Datediff(" & Part & ",@dayMonth,getDate()) as nD"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@dayMonth", dayMonth))
        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)("nD")
        End If
        Return -1
    End Function
    ''' <summary>
    ''' buy=True reads the selling price m_UnitPrice, and False reads the purchase price
    ''' m_UnitPurchase. When no row comes back, Return Nothing becomes 0 for a Double.
    ''' </summary>
    Public Function GetPrice(ByVal ID_Pro As String, ByVal buy As Boolean) As Double
        Dim sql As String = ""
        Dim dtPrice As DataTable

        Select Case buy
            Case True

                sql = "SELECT p.s_ID as Product_ID,p.m_UnitPrice as Price,cast(1 as int)as sort FROM LS_Products p   "

                sql += " where p.s_ID=@ID_Pro"
            Case Else
                sql = "SELECT p.s_ID as Product_ID,m_UnitPurchase as Price,cast(2 as int)as sort FROM LS_Products p "

                sql += " where p.s_ID=@ID_Pro"
        End Select
        dtPrice = getTableSQL(sql, New SqlParameter("@ID_Pro", ID_Pro))
        If Not dtPrice Is Nothing Then
            If dtPrice.Rows.Count > 0 Then
                Return IsNull(dtPrice.Rows(0)("Price"), 0)
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Loads the store's serial rows with nonzero QImport, then marks each row Deleted when
    ''' CheckSerialNO rejects it. Passing NumberID means the current document's own allocation is
    ''' not counted against availability. Deleted rows stay in dt.Rows with RowState Deleted until
    ''' AcceptChanges, which is why deleting inside the For Each does not break the loop.
    ''' </summary>
    Public Function GetSerialInstock(ByVal NumberID As String, ByVal Product_ID As String, ByVal Store_ID As String) As DataTable
        Dim sql As String = ""
        sql = " Select * from V_SerialNO where Product_ID=@Product_ID and QImport<>0 and Store_ID=@Store_ID"
        Dim dt As DataTable = getTableSQL(sql, New SqlClient.SqlParameter("@NumberID", NumberID), New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@Store_ID", Store_ID))
        For Each r As DataRow In dt.Rows
            If Not CheckSerialNO(NumberID, r("Product_ID"), r("SerialNO"), Store_ID) Then r.Delete()
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Builds two tables from one batch. Table 0 holds serial-tracked products, and table 1 holds
    ''' in-stock serial rows with their store name. An empty Store_ID or Product_ID means no filter
    ''' on that field. The steps after the query must run in this order: drop unavailable serials,
    ''' total the remaining stock per product, drop products with nothing left, drop orphaned
    ''' serials, and only then add the REF relation.
    ''' </summary>
    Public Function GetListInstockProductIsSerial(ByVal Store_ID As String, ByVal Product_ID As String) As DataSet
        Dim sql As String = ""
        sql = " Select * from ls_Products where isnull(isSerial,0)=1"
        If Product_ID <> "" Then
            sql += " and s_ID=@Product_ID"
        End If
        sql += " Select st.s_Name,v.* from V_SerialNO v,"
        sql += " Ls_Stores st,ls_Products ls where v.Product_ID=ls.s_ID and isnull(isSerial,0)=1 and v.Store_ID=st.s_ID and v.QImport<>0 "
        If Store_ID <> "" Then
            sql += " and v.Store_ID=@Store_ID"
        End If
        If Product_ID <> "" Then
            sql += " and v.Product_ID=@Product_ID"
        End If
        sql += " Order by v.dayMonth asc"

        Dim ds As DataSet = getDatasetSQL(sql, New SqlClient.SqlParameter("@Store_ID", Store_ID), New SqlParameter("@Product_ID", Product_ID))
        If ds Is Nothing Then Return Nothing
        For Each r As DataRow In ds.Tables(1).Rows
            ' An empty NumberID means no document is excluded, so this checks pure stock
            ' availability.
            If Not CheckSerialNO("", r("Product_ID"), r("SerialNO"), r("Store_ID")) Then r.Delete()
        Next
        If Not ds.Tables(0).Columns.Contains("Total") Then
            ds.Tables(0).Columns.Add("Total", GetType(Double))
        End If
        For Each r As DataRow In ds.Tables(0).Rows
            ' Apostrophes are doubled for the DataTable filter syntax. DataTable.Select skips rows
            ' already marked Deleted. For example, three serials with QImport 1 where one failed
            ' CheckSerialNO give a Total of 2.
            Dim rs() As DataRow = ds.Tables(1).Select("Product_ID='" & r("s_ID").ToString.Replace("'", "''") & "'")
            Dim Total As Double = 0
            If rs.Length = 0 Then
                ' A product with no remaining serials is marked Deleted rather than kept with a
                ' zero Total.
                r.Delete()
            Else
                For Each r1 As DataRow In rs
                    Total += r1("QImport")
                Next
                r("Total") = Total
            End If
        Next
        For Each r1 As DataRow In ds.Tables(1).Rows
            If Not r1.RowState = DataRowState.Deleted Then
                ' Select here ignores products deleted above, so their serial rows are removed
                ' too, leaving table 1 consistent with table 0 before the relation is created.
                Dim rs() As DataRow = ds.Tables(0).Select("s_ID='" & r1("Product_ID").ToString.Replace("'", "''") & "'")
                If rs.Length = 0 Then
                    r1.Delete()
                End If
            End If
        Next
        ds.Relations.Add("REF", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("Product_ID"))
        Return ds
    End Function
    ''' <summary>
    ''' Returns True only when the serial exists in the store with nonzero QImport and the sum of
    ''' QImport minus QOrder over rows other than NumberID equals exactly 1. If it was imported once
    ''' and ordered by no other document the sum is 1 and it is available. If another document has
    ''' ordered it, the sum is 0 and the result is False.
    ''' </summary>
    Public Function CheckSerialNO(ByVal NumberID As String, ByVal Product_ID As String, ByVal SerialNO As String, ByVal Store_ID As String) As Boolean
        Dim sql As String = ""
        sql = " Select count(*) as C from V_SerialNO where Product_ID=@Product_ID and SerialNO=@SerialNO and QImport<>0 and Store_ID=@Store_ID"
        sql += " Select Sum(QImport-QOrder) as Q from V_SerialNO where Product_ID=@Product_ID and SerialNO=@SerialNO and [ID]<>@NumberID and Store_ID=@Store_ID"
        Dim ds As DataSet = getDatasetSQL(sql, New SqlClient.SqlParameter("@NumberID", NumberID), New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@SerialNO", SerialNO), New SqlParameter("@Store_ID", Store_ID))
        If Not ds Is Nothing Then
            ' The query aliases the column as C. DataRow column lookup is case-insensitive, so "c"
            ' finds it.
            If ds.Tables(0).Rows(0)("c") = 0 Then Return False
            If ds.Tables(1).Rows(0)("Q") <> 1 Then Return False
        Else
            Return False
        End If
        Return True
    End Function
    Public Function getProduct(ByVal SerialNo As String) As DataTable
        Return getTableSQL("Select * from V_SerialNO where SerialNO=@SerialNO", New SqlParameter("@SerialNO", SerialNo))
    End Function
    ''' <summary>
    ''' Finds a gift voucher, by detail number, whose dtTo is today or later. When isValue is false
    ''' or null, it subtracts the v3 amounts of other orders that used the voucher and returns the
    ''' remaining balance. For example, an m_Value of 500000 with 200000 already used gives 300000.
    ''' Otherwise m_Value is returned unchanged and isPer is set True. isPer is never set False
    ''' here, so the caller must initialise it. A result of -1 means no current voucher was found.
    ''' </summary>
    Public Function getValueGift(ByVal OrderID As String, ByVal GiftID As String, ByRef isPer As Boolean) As Double
        Dim sql As String = "select ls.* from ls_gift ls join pr_giftdetail pr on ls.s_ID=pr.s_GiftID "
        sql += " where pr.s_NumberID=@GiftID and datediff(day,ls.dtTo,getdate())<=0 "
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@GiftID", GiftID), Nothing)
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            Dim val As Double = dt.Rows(0)("m_Value")
            If IsNull(dt.Rows(0)("isValue"), False) = False Then
                sql = "select sum(v3)as total  from v_fullOrder where isnull(s3,'')=@GiftID "
                ' Excluding the current order keeps an edited order from consuming its own voucher
                ' balance twice.
                If OrderID <> "" Then sql += " and s_ID<>@OrderID "
                Dim dt1 As DataTable = getTableSQL(sql, New SqlParameter("@GiftID", GiftID), New SqlParameter("@OrderID", OrderID))
                If Not IsNothing(dt1) AndAlso dt1.Rows.Count > 0 Then
                    val -= IsNull(dt1.Rows(0)("total"), 0)
                End If
            Else
                isPer = True
            End If
            Return val
        End If
        Return -1
    End Function
    Public Function LoadChiTietHangXuat(ByVal dtFrom As Date, ByVal dtTo As Date) As DataTable
        Dim sql As String = "select pr.*,ls.s_Order_ID,ls.dt_OrderDate from v_fullorder ls join v_OrderDetail pr on ls.s_ID=pr.s_OrderID "
        sql += " where datediff(day,ls.dt_OrderDate,@dtFrom)<=0 and datediff(day,ls.dt_OrderDate,@dtTo)>=0 "
        sql += " order by ls.dt_OrderDate desc "
        Return getTableSQL(sql, New SqlParameter("@dtFrom", dtFrom), New SqlParameter("@dtTo", dtTo))
    End Function
    ''' <summary>
    ''' Lists orders in the date range flagged b1=1, adding counter and shift names. The display
    ''' name comes from LS_Objects when s_ObjectID is set, and otherwise from the order's own
    ''' ObjectName.
    ''' </summary>
    Public Function LoadDanhSachGiaoSau(ByVal dtFrom As Date, ByVal dtTo As Date) As DataTable
        Dim sql As String = "select c.name as CounterName,s.s_Name as CaLV,"
        sql += " case when isnull(s_ObjectID,'')<>'' then o.s_Name else ls.ObjectName end as ObjName,ls.* from v_fullorder ls "
        sql += " left outer join LS_Objects o ON ls.s_ObjectID = o.s_ID"
        sql += " left outer join ls_counter c on ls.s_Col1=c.s_ID"
        sql += " left outer join ls_shift s on ls.s2=s.s_ID"
        sql += " where datediff(day,dt_OrderDate,@dtFrom)<=0 and datediff(day,dt_OrderDate,@dtTo)>=0 and isnull(b1,0)=1 "
        sql += " order by dt_OrderDate desc "
        Return getTableSQL(sql, New SqlParameter("@dtFrom", dtFrom), New SqlParameter("@dtTo", dtTo))
    End Function
    ''' <summary>
    ''' Orders live in tables named Ls_Orders_ plus a suffix that getIndexTable derives from the
    ''' order date. An empty suffix means there is no table for that date, so False is returned
    ''' without running SQL.
    ''' </summary>
    Public Function UpdateDelivery2(ByVal s_ID As String, ByVal dt_OrderDate As Date, ByVal Delivery As Boolean) As Boolean
        Dim part As String = getIndexTable(dt_OrderDate)
        If part = "" Then Return False
        Dim tbName As String = "Ls_Orders_" & part
        Dim sql As String = " Update " & tbName & " set b2=@Delivery where s_ID=@s_ID "
        Return execSQL(sql, New SqlParameter("@s_ID", s_ID), New SqlParameter("@Delivery", Delivery))

    End Function
    ''' <summary>
    ''' The table name is concatenated into the UPDATE, so only letters, digits, underscore, dot and
    ''' square brackets are allowed; any other name returns False.
    ''' </summary>
    Public Function UpdateNvGiao(ByVal s_ID As String, ByVal tbName As String, ByVal Emp As String) As Boolean
        If tbName Is Nothing OrElse Not Regex.IsMatch(tbName, "^[A-Za-z0-9_\.\[\]]+$") Then Return False
        Dim sql As String = " Update " & tbName & " set s_Col2=@Emp where s_ID=@s_ID"
        Return execSQL(sql, New SqlParameter("@s_ID", s_ID), New SqlParameter("@Emp", Emp))
    End Function
    ''' <summary>
    ''' Reports the most recent sale of a product to an object. Every ByRef output is reset first,
    ''' so the early returns leave zeros and empty strings. Lookup is skipped when either id is
    ''' empty or when tblConfig.ViewPriceNear is false. With no config row, the lookup still runs.
    ''' </summary>
    Public Function Load_PriceNear(ByVal IDProduct As String, ByVal IDObject As String, ByVal fomatCus As String, ByVal sysCus As String, Optional ByRef dtNear As String = "", Optional ByRef PriceNear As Double = 0, Optional ByRef DisNear As Double = 0, Optional ByRef QtyNear As Double = 0, Optional ByRef DisNear2 As Double = 0) As String
        dtNear = ""
        PriceNear = 0
        DisNear = 0
        DisNear2 = 0
        QtyNear = 0
        If IDProduct = "" OrElse IDObject = "" Then Return ""

        Dim dtConfig As DataTable = getTableSQL("Select ViewPriceNear from tblConfig")
        If Not dtConfig Is Nothing AndAlso dtConfig.Rows.Count > 0 Then
            If Not dtConfig.Rows(0)("ViewPriceNear") Then
                Return ""
            End If
        End If

        Dim sqlstring As String = ""
        Dim dt As DataTable = Nothing

        Dim sql As String = ""
        sql = "Select TOP 1 ls.dt_OrderDate,m_price=ISNULL(dt.m_price,0), isnull(u.s_Unit,dt.s_Unit) as s_Unit,dt.f_Discount,dt.f_Discount2,dt.m_Discount,ls.f_Per,dt.f_Quantity"
        sql += " from V_FullOrder ls"
        sql += " JOIN V_FullOrderDetails dt ON dt.s_OrderID=ls.s_ID"
        sql += " LEFT JOIN PR_Product_Units u ON dt.s_Unit = u.s_ID "
        sql += " where dt.s_Product_ID=@s_Product_ID"
        sql += " AND ls.s_ObjectID=@IDObject"
        sql += " Order by ls.dt_OrderDate desc"
        dt = getTableSQL(sql, New SqlParameter("@IDObject", IDObject), New SqlParameter("@s_Product_ID", IDProduct))
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            ' The date is formatted day-first both for dtNear and at the start of the summary
            ' text.
            dtNear = Format(dt.Rows(0)("dt_OrderDate"), "dd/MM/yyyy")
            QtyNear = dt.Rows(0)("f_Quantity")
            PriceNear = dt.Rows(0)("m_price")
            DisNear = dt.Rows(0)("f_Discount")
            DisNear2 = IsNull(dt.Rows(0)("f_Discount2"), 0)
            ' When the line has no percentage discount, DisNear falls back to the order-level
            ' percentage f_Per.
            If DisNear = 0 Then DisNear = IsNull(dt.Rows(0)("f_Per"), 0)
            sqlstring = Format(dt.Rows(0)("dt_OrderDate"), "dd/MM/yyyy") & " - SL:" & Format(IsNull(dt.Rows(0)("f_Quantity"), 0), "#,###0") & " Giá: " & _
             Format(IsNull(dt.Rows(0)("m_price"), 0), fomatCus) & sysCus & "/" & dt.Rows(0)("s_Unit").ToString
            ' Only one discount is appended, in this priority: line percentage, then line amount,
            ' then order-level f_Per. For example, f_Discount 0 with m_Discount 5000 appends " -
            ' CK 5,000" followed by the currency symbol.
            If dt.Rows(0)("f_Discount") <> 0 Then
                sqlstring = sqlstring & " - CK " & dt.Rows(0)("f_Discount").ToString & "%"
            Else
                If dt.Rows(0)("m_Discount") <> 0 Then
                    sqlstring = sqlstring & " - CK " & Format(dt.Rows(0)("m_Discount"), "#,##0.##") & sysCus
                Else
                    If dt.Rows(0)("f_Per") <> 0 Then
                        sqlstring = sqlstring & " - CK " & dt.Rows(0)("f_Per").ToString & "%"
                    End If
                End If
            End If
        End If
        Return sqlstring
    End Function

End Class
