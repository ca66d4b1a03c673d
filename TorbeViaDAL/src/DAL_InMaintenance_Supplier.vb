' Reads and writes maintenance intake headers in Ls_InMaintenance_Supplier and their lines in
' Pr_InMaintenance_Supplier_Detail through the DALSQL base helpers. UPDATEDB saves a header and
' all its lines in one transaction. It opens the connection, runs the header SQL, then hands the
' same connection to getOrdinal and UpdateDetail, so the header and every line commit or roll back
' together. getInfo loads a header and calls getInfoDetail for its lines. With IsOut set, each
' line's quantity is reduced by what Pr_OutMaintenance_Supplier_Detail records against it, and
' fully covered lines are dropped. IsDupplicate, IsDelete and IsPay are count checks that callers
' run separately; the save and delete methods do not call them.
Imports System.Data
Imports System.Data.SqlClient
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Collections.Generic
Public Class DAL_InMaintenance_Supplier
    Inherits DALSQL

    Public Function IsDupplicate(ByVal NumberId As String, ByVal id As String) As Boolean
        Dim str As String = "SELECT COUNT(*)AS C FROM Ls_InMaintenance_Supplier"
        str += " WHERE NumberId=@NumberId"
        If (id <> "") Then
            str += " and s_ID<>@s_ID"
        End If
        Dim dt As DataTable = getTableSQL(str, New SqlParameter("@s_ID", id), New SqlParameter("@NumberId", NumberId))
        ' COUNT without GROUP BY yields exactly one row, so Rows(0).Item(0) is the count, and
        ' anything above zero means a duplicate.
        If Not IsNothing(dt) AndAlso dt.Rows(0).Item(0) > 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns the next ordinal as the current maximum plus one. On an empty table MAX is NULL, so
    ''' ISNULL gives 0 + 1 = 1. If no table comes back, it returns 0. It runs on the connection
    ''' UPDATEDB passes in, the same one used for the insert that stores the value.
    ''' </summary>
    Public Function getOrdinal(ByVal cn As M_Connection) As Integer
        Dim id As Integer = 0
        Dim str As String = "select isnull(max(ordinal),0)+1 as t from Ls_InMaintenance_Supplier"
        Dim dt As DataTable = getTableSQL(cn, str)
        If Not IsNothing(dt) Then
            id = dt.Rows(0).Item(0)
        End If
        Return id
    End Function

    ''' <summary>
    ''' Saves header m and its arrDetail lines. A non-empty m.s_ID means edit, and an empty one
    ''' means a new record. Returns True only after Commit; every earlier exit returns False.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As M_InMaintenance_Supplier) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try
            Dim str As String = ""
            Dim exist As Boolean = False
            ' exist remembers edit versus new for the line loop below, because m.s_ID is filled in
            ' for new records too.
            If m.s_ID <> "" Then
                exist = True
                str += "Update [Ls_InMaintenance_Supplier] set Total=@Total,[NumberId]=@NumberId, [DayMonth]=@DayMonth, [DatePay]=@DatePay, [ObjectId]=@ObjectId, [iState]=@iState, [isFree]=@isFree, [EmpId_Receive]=@EmpId_Receive, [EmpId_Repair]=@EmpId_Repair, [Note]=@Note, [UEdit]=@UEdit, [dtEdit]=GETDATE() WHERE [s_ID]=@s_ID"
                ' On edit every existing line is deleted and the lines are inserted again below.
                ' A line that already has an s_ID keeps it, and a new line gets a new one.
                str += " DELETE FROM Pr_InMaintenance_Supplier_Detail WHERE InMaintenance_SupplierId=@s_ID"
            Else
                ' A new record gets its key and ordinal here, written back onto m, so the caller
                ' sees both after the save and the lines below can reference the key.
                m.s_ID = getNewID()
                m.Ordinal = getOrdinal(cn)
                str += "Insert into [Ls_InMaintenance_Supplier](Machinhanh,Total,[s_ID], [NumberId], [DayMonth], [DatePay], [ObjectId], [iState], [isFree], [EmpId_Receive], [EmpId_Repair], [Note], [Ordinal], [UCreate], [dtCreate]) values(@Machinhanh,@Total,@s_ID, @NumberId, @DayMonth, @DatePay, @ObjectId, @iState, @isFree, @EmpId_Receive, @EmpId_Repair, @Note, @Ordinal, @UCreate, GETDATE())"
            End If
            ' Seventeen parameters (indices 0 to 16) are built for either statement. The insert
            ' alone uses @Machinhanh, @Ordinal and @UCreate, the update alone uses @UEdit, and
            ' neither uses @dtCreate or @dtEdit, since both stamp the time with GETDATE().
            Dim para(16) As SqlParameter
            para(0) = New SqlParameter("@s_ID", m.s_ID)
            para(1) = New SqlParameter("@NumberId", m.NumberId)
            para(2) = New SqlParameter("@DayMonth", m.DayMonth)
            para(3) = New SqlParameter("@DatePay", m.DatePay)
            para(4) = New SqlParameter("@ObjectId", m.ObjectId)
            para(5) = New SqlParameter("@iState", m.iState)
            para(6) = New SqlParameter("@isFree", m.isFree)
            para(7) = New SqlParameter("@EmpId_Receive", m.EmpId_Receive)
            para(8) = New SqlParameter("@EmpId_Repair", m.EmpId_Repair)
            para(9) = New SqlParameter("@Note", m.Note)
            para(10) = New SqlParameter("@Ordinal", m.Ordinal)
            para(11) = New SqlParameter("@UCreate", m.UCreate)
            para(12) = New SqlParameter("@dtCreate", m.dtCreate)
            para(13) = New SqlParameter("@UEdit", m.UEdit)
            para(14) = New SqlParameter("@dtEdit", m.dtEdit)
            para(15) = New SqlParameter("@Total", m.Total)
            para(16) = New SqlParameter("@Machinhanh", m.Machinhanh)
            ' Header SQL failing returns False here, before any line is written.
            If (Not execSQL(cn, str, para)) Then
                Return False
            End If
            ' Lines are renumbered from their position in arrDetail, not from their stored
            ' Ordinal: three lines get 1, 2 and 3 in list order.
            Dim n As Integer = 1
            Dim mp As MPr_InMaintenance_Supplier_Detail
            For Each mp In m.arrDetail
                ' On a new header, every line gets a fresh key, even one that already carries an
                ' s_ID, so lines copied from another record do not reuse its keys.
                If Not exist OrElse mp.s_ID = "" Then
                    mp.s_ID = getNewID()
                End If
                ' Each line is tied to the header key, which for a new record was only assigned
                ' above.
                mp.InMaintenance_SupplierId = m.s_ID
                mp.Ordinal = n
                ' The first line that fails to insert returns False, so Commit is never reached.
                If (Not UpdateDetail(cn, mp)) Then
                    Return False
                End If
                n += 1
            Next
            ' Commit happens only after the header and every line succeeded.
            cn.Commit()
            Return True
        Catch ex As Exception
            ' Rollback undoes the header write and any lines already inserted. The message is then
            ' logged and False returned.
            If cn IsNot Nothing Then cn.Rollback()
            Me.WriteLog(ex.Message)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Inserts one line on the caller's connection, so it is part of UPDATEDB's transaction. It
    ''' only ever inserts, because UPDATEDB has already deleted an edited header's lines. Model
    ''' field sError is stored in column Error.
    ''' </summary>
    Private Function UpdateDetail(ByVal cn As M_Connection, ByVal m As MPr_InMaintenance_Supplier_Detail) As Boolean
        Dim str As String = ""
        str = "Insert into [Pr_InMaintenance_Supplier_Detail]([s_ID], [InMaintenance_SupplierId], [ProductId], [Unit], [Exchange], [Qty], [Price], [Note], [Ordinal], [SerialNo], [Imei], [DVSC], [Error], [tinhphi], [ngaytra], [nhanviensua], [phukien]) values(@s_ID, @InMaintenance_SupplierId, @ProductId, @Unit, @Exchange, @Qty, @Price, @Note, @Ordinal, @SerialNo, @Imei, @DVSC, @Error, @tinhphi, @ngaytra, @nhanviensua, @phukien)"
        Dim para(16) As SqlParameter
        para(0) = New SqlParameter("@s_ID", m.s_ID)
        para(1) = New SqlParameter("@InMaintenance_SupplierId", m.InMaintenance_SupplierId)
        para(2) = New SqlParameter("@ProductId", m.ProductId)
        para(3) = New SqlParameter("@Unit", m.Unit)
        para(4) = New SqlParameter("@Exchange", m.Exchange)
        para(5) = New SqlParameter("@Qty", m.Qty)
        para(6) = New SqlParameter("@Price", m.Price)
        para(7) = New SqlParameter("@Note", m.Note)
        para(8) = New SqlParameter("@Ordinal", m.Ordinal)
        para(9) = New SqlParameter("@SerialNo", m.SerialNo)
        para(10) = New SqlParameter("@Imei", m.Imei)
        para(11) = New SqlParameter("@DVSC", m.DVSC)
        para(12) = New SqlParameter("@Error", m.sError)
        para(13) = New SqlParameter("@tinhphi", m.tinhphi)
        para(14) = New SqlParameter("@ngaytra", m.ngaytra)
        para(15) = New SqlParameter("@nhanviensua", m.nhanviensua)
        para(16) = New SqlParameter("@phukien", m.phukien)
        Return execSQL(cn, str, para)
    End Function

    ''' <summary>
    ''' Loads the lines of header id, ordered by Ordinal and joined to ls_Products for code and
    ''' name. With IsOut False, Qty is the stored quantity. With IsOut True, Qty is the stored
    ''' quantity minus the out rows summed for that line, and lines with nothing left are omitted.
    ''' For example, stored 5 with out rows of 2 and 1 gives Qty 2, while stored 3 with out 3 drops
    ''' the line. The INNER JOIN also leaves out any line whose ProductId has no product row.
    ''' </summary>
    Public Function getInfoDetail(ByVal id As String, ByVal IsOut As Boolean) As IList(Of MPr_InMaintenance_Supplier_Detail)
        Dim lst As IList(Of MPr_InMaintenance_Supplier_Detail) = New List(Of MPr_InMaintenance_Supplier_Detail)
        Dim str As String = "SELECT pr.*,p.s_product_ID as ProCode,p.s_name as ProName"
        If (IsOut) Then
            str += ",(pr.Qty-isnull(t.Qty,0))as QtyEnd"
        Else
            str += ",pr.Qty as QtyEnd"
        End If
        str += " from Pr_InMaintenance_Supplier_Detail pr"
        str += " INNER JOIN ls_Products p ON pr.ProductId=p.s_ID"
        If (IsOut) Then
            ' Out rows are summed per line before joining, so several out rows reduce one line
            ' once. The LEFT JOIN plus ISNULL treats a line with no out rows as 0 out.
            str += " LEFT JOIN (SELECT InMaintenance_SupplierId,sum(Qty)as Qty from Pr_OutMaintenance_Supplier_Detail group by InMaintenance_SupplierId)as t ON pr.s_ID=t.InMaintenance_SupplierId"
        End If

        str += " WHERE pr.InMaintenance_SupplierId=@s_ID"
        If (IsOut) Then
            str += " and (pr.Qty-isnull(t.Qty,0))>0"
        End If
        str += " ORDER BY pr.Ordinal"
        Dim dt As DataTable = getTableSQL(str, New SqlParameter("@s_ID", id))
        ' No rows gives an empty list, never Nothing.
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            For Each r In dt.Rows
                Dim mp As New MPr_InMaintenance_Supplier_Detail
                mp.s_ID = IsNull(r("s_ID"), "")
                mp.InMaintenance_SupplierId = IsNull(r("InMaintenance_SupplierId"), "")
                mp.ProductId = IsNull(r("ProductId"), "")
                mp.Unit = IsNull(r("Unit"), "")
                mp.Exchange = IsNull(r("Exchange"), 0)
                ' Qty is read from QtyEnd, so when IsOut is set it holds the remaining quantity,
                ' not the stored one.
                mp.Qty = IsNull(r("QtyEnd"), 0)
                mp.Price = IsNull(r("Price"), 0)
                mp.Note = IsNull(r("Note"), "")
                mp.Ordinal = IsNull(r("Ordinal"), 0)
                mp.ProCode = IsNull(r("ProCode"), "")
                mp.ProName = IsNull(r("ProName"), "")
                mp.SerialNo = IsNull(r("SerialNo"), "")
                mp.Imei = IsNull(r("Imei"), "")
                mp.DVSC = IsNull(r("DVSC"), "")
                mp.sError = IsNull(r("Error"), "")
                mp.tinhphi = IsNull(r("tinhphi"), False)
                mp.ngaytra = IsNull(r("ngaytra"), CDate("1900-1-1"))
                mp.nhanviensua = IsNull(r("nhanviensua"), "")
                mp.phukien = IsNull(r("phukien"), "")
                ' Total is set only for lines with tinhphi True, from the Qty read above: Qty 2 at
                ' Price 50 gives 100. Other lines keep whatever Total a new object starts with.
                If mp.tinhphi = True Then
                    mp.Total = mp.Qty * mp.Price
                End If
                lst.Add(mp)
            Next
        End If
        Return lst
    End Function
    ''' <summary>
    ''' Same row mapping as getInfoDetail with IsOut False: stored Qty, no out subtraction, and
    ''' every line of the header that has a matching product.
    ''' </summary>
    Public Function getInfoDetail2(ByVal id As String) As IList(Of MPr_InMaintenance_Supplier_Detail)
        Dim lst As IList(Of MPr_InMaintenance_Supplier_Detail) = New List(Of MPr_InMaintenance_Supplier_Detail)
        Dim str As String = "SELECT pr.*,(pr.Qty)as QtyEnd,p.s_product_ID as ProCode,p.s_name as ProName from Pr_InMaintenance_Supplier_Detail pr INNER JOIN ls_Products p ON pr.ProductId=p.s_ID"
        str += " WHERE pr.InMaintenance_SupplierId=@s_ID ORDER BY pr.Ordinal"

        Dim dt As DataTable = getTableSQL(str, New SqlParameter("@s_ID", id))
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            For Each r In dt.Rows
                Dim mp As New MPr_InMaintenance_Supplier_Detail
                mp.s_ID = IsNull(r("s_ID"), "")
                mp.InMaintenance_SupplierId = IsNull(r("InMaintenance_SupplierId"), "")
                mp.ProductId = IsNull(r("ProductId"), "")
                mp.Unit = IsNull(r("Unit"), "")
                mp.Exchange = IsNull(r("Exchange"), 0)
                mp.Qty = IsNull(r("QtyEnd"), 0)
                mp.Price = IsNull(r("Price"), 0)
                mp.Note = IsNull(r("Note"), "")
                mp.Ordinal = IsNull(r("Ordinal"), 0)
                mp.ProCode = IsNull(r("ProCode"), "")
                mp.ProName = IsNull(r("ProName"), "")
                mp.SerialNo = IsNull(r("SerialNo"), "")
                mp.Imei = IsNull(r("Imei"), "")
                mp.DVSC = IsNull(r("DVSC"), "")
                mp.sError = IsNull(r("Error"), "")
                mp.tinhphi = IsNull(r("tinhphi"), False)
                mp.ngaytra = IsNull(r("ngaytra"), CDate("1900-1-1"))
                mp.nhanviensua = IsNull(r("nhanviensua"), "")
                mp.phukien = IsNull(r("phukien"), "")
                If mp.tinhphi = True Then
                    mp.Total = mp.Qty * mp.Price
                End If
                lst.Add(mp)
            Next
        End If
        Return lst
    End Function
    ''' <summary>
    ''' When no header matches, it returns a newly created M_InMaintenance_Supplier with nothing
    ''' read into it, rather than Nothing, and arrDetail is not loaded. IsOut is passed through
    ''' unchanged to getInfoDetail.
    ''' </summary>
    Public Function getInfo(ByVal id As String, ByVal IsOut As Boolean) As M_InMaintenance_Supplier
        Dim str As String = "SELECT * FROM Ls_InMaintenance_Supplier WHERE s_ID=@s_ID"
        Dim dt As DataTable = getTableSQL(str, New SqlParameter("@s_ID", id))
        Dim m As New M_InMaintenance_Supplier
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            m.Machinhanh = IsNull(dt.Rows(0)("Machinhanh"), 0)
            m.s_ID = IsNull(dt.Rows(0)("s_ID"), "")
            m.NumberId = IsNull(dt.Rows(0)("NumberId"), "")
            ' Null dates in the row become 1900-01-01, and null numbers become 0.
            m.DayMonth = IsNull(dt.Rows(0)("DayMonth"), CDate("1900-1-1"))
            m.DatePay = IsNull(dt.Rows(0)("DatePay"), CDate("1900-1-1"))
            m.ObjectId = IsNull(dt.Rows(0)("ObjectId"), "")
            m.iState = IsNull(dt.Rows(0)("iState"), 0)
            m.isFree = IsNull(dt.Rows(0)("isFree"), False)
            m.EmpId_Receive = IsNull(dt.Rows(0)("EmpId_Receive"), "")
            m.EmpId_Repair = IsNull(dt.Rows(0)("EmpId_Repair"), "")
            m.Note = IsNull(dt.Rows(0)("Note"), "")
            m.Ordinal = IsNull(dt.Rows(0)("Ordinal"), 0)
            m.Total = IsNull(dt.Rows(0)("Total"), 0)
            m.UCreate = IsNull(dt.Rows(0)("UCreate"), "")
            m.dtCreate = IsNull(dt.Rows(0)("dtCreate"), CDate("1900-1-1"))
            m.UEdit = IsNull(dt.Rows(0)("UEdit"), "")
            m.dtEdit = IsNull(dt.Rows(0)("dtEdit"), CDate("1900-1-1"))
            m.arrDetail = getInfoDetail(m.s_ID, IsOut)
        End If
        Return m
    End Function

    ''' <summary>
    ''' Returns headers for display, with object, receiving employee, repairing employee and
    ''' Ls_Chinhanh names joined in. StateName maps iState 0 to 4 to fixed texts, and any other
    ''' value gives NULL. Payment gives one text when isFree is 0 and the other otherwise. The INNER
    ''' JOIN to ls_Objects leaves out headers whose ObjectId matches no object.
    ''' </summary>
    Public Function getList(ByVal iCase As Integer, iState As Integer, ByVal dtFrom As Date, ByVal dtTo As Date, ByVal CN As Integer) As DataTable
        Dim s As String = "SELECT ls.*,o.s_Name as ObjectName,e1.s_name as EmpReceice,e2.s_name as EmpRepair"
        s += " ,StateName=case when ls.iState=0 then N'Đã tiếp nhận'"
        s += " when ls.iState=1 then N'Đang sửa chữa'"
        s += " when ls.iState=2 then N'Hoàn thành'"
        s += " when ls.iState=3 then N'Đã trả hàng'"
        s += " when ls.iState=4 then N'Chưa trả hết' end"
        s += " ,Payment=case when ls.isFree=0 then N'Có phí' else N'Không phí' end"
        s += " ,cn.Name as TenChinhanh"
        s += " FROM Ls_InMaintenance_Supplier ls inner join ls_Objects o ON ls.ObjectId=o.s_ID"
        s += " LEFT OUTER JOIN ls_employees e1 ON ls.EmpId_Receive=e1.s_ID"
        s += " LEFT OUTER JOIN ls_employees e2 ON ls.EmpId_Repair=e2.s_ID"
        s += " Left JOIN Ls_Chinhanh cn ON ls.Machinhanh=cn.ID"
        ' getQueryDate adds the date condition on ls.daymonth from iCase, dtFrom and dtTo. The
        ' leading 1=1 lets every condition start with AND.
        s += " where 1=1 " + getQueryDate(iCase, dtFrom, dtTo, "ls.daymonth")
        ' CN 0 means no filter on Machinhanh. @CN is still sent below, unused in that case.
        If (CN <> 0) Then
            s += " AND ls.Machinhanh=@CN"
        End If
        ' iState 0 to 4 restricts the list to that state. Any other value, for example -1, adds no
        ' state condition and lists every state.
        Select Case iState
            Case 0
                s += " and iState=0"
            Case 1
                s += " and iState=1"
            Case 2
                s += " and iState=2"
            Case 3
                s += " and iState=3"
            Case 4
                s += " and iState=4"
        End Select
        s += " ORDER BY ls.Ordinal ASC"
        Return getTableSQL(s, New SqlParameter("@CN", CN))
    End Function
    ''' <summary>
    ''' Returns True when no Ls_OutMaintenance_Supplier header references id. DeleteDB does not run
    ''' this check itself, so callers must call this first.
    ''' </summary>
    Public Function IsDelete(ByVal id As String) As Boolean
        Dim str As String = "select count(*)as c FROM Ls_OutMaintenance_Supplier WHERE InMaintenance_SupplierId=@id"
        Dim dt As DataTable = getTableSQL(str, New SqlParameter("@id", id))
        If Not IsNothing(dt) AndAlso dt.Rows(0)(0) = 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' The statement removes only the header row; it does not name
    ''' Pr_InMaintenance_Supplier_Detail.
    ''' </summary>
    Public Function DeleteDB(ByVal id As String) As Boolean
        Dim str As String = "DELETE FROM Ls_InMaintenance_Supplier WHERE s_ID=@s_ID"
        Return Me.execSQL(str, New SqlParameter("@s_ID", id))
    End Function
    ''' <summary>
    ''' Changes only iState; UEdit and dtEdit keep their previous values.
    ''' </summary>
    Public Function UpdateState(ByVal id As String, ByVal iState As Integer) As Boolean
        Dim str As String = "Update Ls_InMaintenance_Supplier set iState=@iState where s_ID=@s_ID"
        Return execSQL(str, New SqlParameter("@s_ID", id), New SqlParameter("@iState", iState))
    End Function

    ''' <summary>
    ''' Returns s_ID and NumberId of the headers for ObjectId, ordered by Ordinal, then daymonth.
    ''' With IdLoaiTru empty, only headers having a line whose Qty exceeds its summed out quantity
    ''' are kept: Qty 4 with 3 out stays, Qty 4 with 4 out does not. DISTINCT keeps one row per
    ''' header when several lines qualify. With IdLoaiTru non-empty, all headers for the object are
    ''' returned.
    ''' </summary>
    Public Function getListByObjectId(ByVal ObjectId As String, ByVal IdLoaiTru As String) As DataTable
        Dim str As String = "SELECT ls.s_ID,ls.NumberId"
        str += " FROM Ls_InMaintenance_Supplier ls"
        If (IdLoaiTru = "") Then
            str += " JOIN(select Distinct pr.InMaintenance_SupplierId"
            str += " from Pr_InMaintenance_Supplier_Detail  pr"
            str += " Left JOIN (Select InMaintenance_SupplierId,sum(Qty)as Qty From Pr_OutMaintenance_Supplier_Detail Group by InMaintenance_SupplierId) as t ON pr.s_ID=t.InMaintenance_SupplierId "
            str += " where pr.Qty>ISNULL(t.Qty,0)) as tmp On ls.s_ID=tmp.InMaintenance_SupplierId"
        End If
        str += " WHERE ls.ObjectId=@ObjectId"
        str += " ORDER BY ls.Ordinal ASC,ls.daymonth ASC"
        Return getTableSQL(str, New SqlParameter("@ObjectId", ObjectId), New SqlParameter("@IdLoaiTru", IdLoaiTru))
    End Function
    ''' <summary>
    ''' Returns True when v_PhieuTiepNhanBHBT_ChuaTra_Supplier has at least one row for this header,
    ''' and False otherwise or when no table comes back.
    ''' </summary>
    Public Function IsPay(ByVal InMaintenance_SupplierId As String) As Boolean

        Dim str As String = "SELECT COUNT(*)AS C FROM v_PhieuTiepNhanBHBT_ChuaTra_Supplier WHERE InMaintenance_SupplierId=@InMaintenance_SupplierId"
        Dim dt As DataTable = getTableSQL(str, New SqlParameter("@InMaintenance_SupplierId", InMaintenance_SupplierId))
        If Not IsNothing(dt) AndAlso dt.Rows(0).Item(0) > 0 Then
            Return True
        Else
        End If
        Return False
    End Function
End Class
