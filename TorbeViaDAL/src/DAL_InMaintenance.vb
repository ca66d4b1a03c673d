' Reads and writes repair-intake tickets: a header row in Ls_InMaintenance plus its item lines in
' Pr_InMaintenance_Detail, with lookups, filtered lists and small single-column updates. UPDATEDB
' saves a header and all its lines inside one transaction from CreateTransaction. It takes the
' next Ordinal from getOrdinal on that same connection and writes each line through UpdateDetail,
' rolling back if any step fails. getInfo loads a header and then its lines through getInfoDetail.
' In out mode, getInfoDetail subtracts the quantities already recorded in
' Pr_OutMaintenance_Detail. IsDelete and IsPay are read-only checks that other code can call
' before acting on a ticket.
Imports TorbeVia.Model
Imports System.Data.SqlClient
Public Partial Class DAL_InMaintenance
    Inherits DALSQL

#Region "Function"

    ''' <summary>
    ''' iCase picks which table's Note column is set for the row whose s_ID matches. Cases 0 to 7
    ''' each map to one table, except case 3, which sends two UPDATE statements in one batch so the
    ''' note lands in both out-detail tables. Any other iCase returns False without touching the
    ''' database.
    ''' </summary>
    Public Function UpdateNote(ByVal iCase As Integer, ByVal s_ID As String, ByVal Note As String) As Boolean
        Dim sql As String = ""
        Select Case iCase
            Case 0
                sql = "Update Ls_InMaintenance set Note=@Note where s_ID=@ID"
            Case 1
                sql = "Update Pr_InMaintenance_Detail set Note=@Note where s_ID=@ID"
            Case 2
                sql = "Update Ls_OutMaintenance set Note=@Note where s_ID=@ID"
            Case 3
                sql = "Update Pr_OutMaintenance_Detail set Note=@Note where s_ID=@ID"
                sql += " Update Pr_OutMaintenance_Detail_Rep set Note=@Note where s_ID=@ID"
            Case 4
                sql = "Update Ls_InMaintenance_Supplier set Note=@Note where s_ID=@ID"
            Case 5
                sql = "Update Pr_InMaintenance_Supplier_Detail set Note=@Note where s_ID=@ID"
            Case 6
                sql = "Update Ls_OutMaintenance_Supplier set Note=@Note where s_ID=@ID"
            Case 7
                sql = "Update Pr_OutMaintenance_Supplier_Detail set Note=@Note where s_ID=@ID"
            Case Else
                Return False
        End Select
        ' Both parameters are sent for every case, because each statement uses both @ID and @Note.
        Dim arrPara(1) As SqlParameter
        arrPara(0) = New SqlParameter("@ID", s_ID)
        arrPara(1) = New SqlParameter("@Note", Note)
        Return execSQL(sql, arrPara)
    End Function

    Public Function IsDupplicate(ByVal NumberId As String, ByVal id As String) As Boolean
        Dim sql As String = "SELECT TOP 1 1 AS C FROM Ls_InMaintenance WHERE NumberId=@NumberId"
        If id <> "" Then sql += " and s_ID<>@s_ID"
        Dim arrPara(1) As SqlParameter
        arrPara(0) = New SqlParameter("@s_ID", id)
        arrPara(1) = New SqlParameter("@NumberId", NumberId)
        Dim dt As DataTable = getTableSQL(sql, arrPara)
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Next header ordinal is the current maximum plus one, and ISNULL makes an empty table start
    ''' at 1. It runs on the caller's connection so it sees the same transaction as the insert that
    ''' follows. It returns 0 only when the query yields no table.
    ''' </summary>
    Public Function getOrdinal(ByVal cn As M_Connection) As Integer
        Dim Ordinal As Integer = 0
        Dim sql As String
        sql = "select isnull(max(ordinal),0)+1 as t from Ls_InMaintenance"
        Dim dt As DataTable = Me.getTableSQL(cn, sql, New SqlParameter() {})
        If Not IsNothing(dt) Then Ordinal = CType(dt.Rows(0).Item(0), Integer)
        Return Ordinal
    End Function
    ''' <summary>
    ''' Any s_ID that is not empty means an update. That path rewrites the header and deletes every
    ''' existing line, and the loop below then re-inserts the lines. An empty s_ID means an insert
    ''' with a new ID and Ordinal. The result is True only after Commit. On any failure the
    ''' transaction is rolled back and m.s_ID goes back to its value on entry, so an unsaved new
    ''' ticket still has an empty s_ID.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As M_InMaintenance) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        ' No transaction could be opened, so nothing has been written and m is unchanged.
        If cn Is Nothing Then Return False
        ' Kept so that every failure path can put the caller's model back to its original
        ' identity.
        Dim sOldID As String = m.s_ID
        Try
            Dim bUpdate As Boolean = False
            'Khai báo các parameter
            Dim x As String = ""
            If m.s_ID <> "" Then
                bUpdate = True
                ' The UPDATE and the DELETE of old lines run as one batch. Lines removed in the UI
                ' therefore vanish, and the remaining ones come back only through UpdateDetail
                ' inside the same transaction.
                x = "Update [Ls_InMaintenance] set Total=@Total,[NumberId]=@NumberId, [DayMonth]=@DayMonth, [DatePay]=@DatePay, [ObjectId]=@ObjectId, [iState]=@iState, [isFree]=@isFree, [EmpId_Receive]=@EmpId_Receive, [EmpId_Repair]=@EmpId_Repair, [Note]=@Note, [UEdit]=@UEdit, [dtEdit]=GETDATE() WHERE [s_ID]=@s_ID"
                x &= " DELETE FROM Pr_InMaintenance_Detail WHERE InMaintenanceId=@s_ID"
            Else
                ' Both values are assigned to the model before the SQL runs. If the save fails,
                ' s_ID is restored but Ordinal keeps the value just computed.
                m.s_ID = getNewID()
                m.Ordinal = getOrdinal(cn)
                x = "Insert into [Ls_InMaintenance](Machinhanh,Total,[s_ID], [NumberId], [DayMonth], [DatePay], [ObjectId], [iState], [isFree], [EmpId_Receive], [EmpId_Repair], [Note], [Ordinal], [UCreate], [dtCreate])"
                x &= " values(@Machinhanh,@Total,@s_ID, @NumberId, @DayMonth, @DatePay, @ObjectId, @iState, @isFree, @EmpId_Receive, @EmpId_Repair, @Note, @Ordinal, @UCreate, GETDATE())"
            End If
            ' All 17 parameters are sent on both paths, even though each statement only uses some
            ' of them. Update never sets Ordinal or the creation fields, and insert never sets the
            ' edit fields. Both statements take their timestamp from GETDATE, so @dtCreate and
            ' @dtEdit are never referenced.
            Dim arr(16) As SqlParameter
            arr(0) = New SqlParameter("@s_ID", m.s_ID)
            arr(1) = New SqlParameter("@NumberId", m.NumberId)
            arr(2) = New SqlParameter("@DayMonth", m.DayMonth)
            arr(3) = New SqlParameter("@DatePay", m.DatePay)
            arr(4) = New SqlParameter("@ObjectId", m.ObjectId)
            arr(5) = New SqlParameter("@iState", m.iState)
            arr(6) = New SqlParameter("@isFree", m.isFree)
            arr(7) = New SqlParameter("@EmpId_Receive", m.EmpId_Receive)
            arr(8) = New SqlParameter("@EmpId_Repair", m.EmpId_Repair)
            arr(9) = New SqlParameter("@Note", m.Note)
            arr(10) = New SqlParameter("@Ordinal", m.Ordinal)
            arr(11) = New SqlParameter("@UCreate", m.UCreate)
            arr(12) = New SqlParameter("@dtCreate", m.dtCreate)
            arr(13) = New SqlParameter("@UEdit", m.UEdit)
            arr(14) = New SqlParameter("@dtEdit", m.dtEdit)
            arr(15) = New SqlParameter("@Total", m.Total)
            arr(16) = New SqlParameter("@Machinhanh", m.Machinhanh)

            If execSQL(cn, x, arr) Then
                Dim idx As Integer = 1
                For Each mDetail As MPr_InMaintenance_Detail In m.arrDetail
                    ' A new ticket gives every line a fresh s_ID, an update keeps each stored line's
                    ' s_ID, and each save renumbers Ordinal 1..n in list
                    ' order. For example, three lines become 1, 2, 3 even if they were stored as
                    ' 2, 5, 7.
                    If Not bUpdate OrElse mDetail.s_ID = "" Then mDetail.s_ID = getNewID()
                    ' Each line is linked to the header ID, which for a new ticket was generated
                    ' just above.
                    mDetail.InMaintenanceId = m.s_ID
                    mDetail.Ordinal = idx
                    ' One failing line undoes the header write and every line written so far, and
                    ' the caller's s_ID is put back.
                    If Not UpdateDetail(cn, mDetail) Then
                        cn.Rollback()
                        m.s_ID = sOldID
                        Return False
                    End If
                    idx += 1
                Next
                cn.Commit()
                Return True
            Else
                ' The header statement itself reported failure, so the transaction is dropped and
                ' control falls through to restore s_ID.
                cn.Rollback()
            End If
        Catch ex As Exception
            ' Exceptions are logged by message only and are reported to the caller as False.
            If Not cn Is Nothing Then cn.Rollback()
            WriteLog(ex.Message)
        End Try
        m.s_ID = sOldID
        Return False
    End Function
    ''' <summary>
    ''' Inserts one line on the caller's transaction; it never updates a row, because UPDATEDB
    ''' deletes old lines first. When DVSC is non-empty, it also calls UpdateDanhmucDVSC on the same
    ''' connection with the line's price, and a False from that call fails the whole save. CInt
    ''' rounds the price to the nearest even number at .5, so 150.5 becomes 150 and 151.5 becomes
    ''' 152.
    ''' </summary>
    Private Function UpdateDetail(ByVal cn As M_Connection, ByVal m As MPr_InMaintenance_Detail) As Boolean
        Dim sql As String = ""
        sql = "Insert into [Pr_InMaintenance_Detail]([s_ID], [InMaintenanceId], [ProductId], [Unit], [Exchange], [Qty], [Price], [Note], [Ordinal], [SerialNo], [Imei], [DVSC], [Error], [tinhphi], [ngaytra], [nhanviensua], [phukien]) values(@s_ID, @InMaintenanceId, @ProductId, @Unit, @Exchange, @Qty, @Price, @Note, @Ordinal, @SerialNo, @Imei, @DVSC, @Error, @tinhphi, @ngaytra, @nhanviensua, @phukien)"
        Dim arr(16) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", m.s_ID)
        arr(1) = New SqlParameter("@InMaintenanceId", m.InMaintenanceId)
        arr(2) = New SqlParameter("@ProductId", m.ProductId)
        arr(3) = New SqlParameter("@Unit", m.Unit)
        arr(4) = New SqlParameter("@Exchange", m.Exchange)
        arr(5) = New SqlParameter("@Qty", m.Qty)
        arr(6) = New SqlParameter("@Price", m.Price)
        arr(7) = New SqlParameter("@Note", m.Note)
        arr(8) = New SqlParameter("@Ordinal", m.Ordinal)
        arr(9) = New SqlParameter("@SerialNo", m.SerialNo)
        arr(10) = New SqlParameter("@Imei", m.Imei)
        arr(11) = New SqlParameter("@DVSC", m.DVSC)
        ' The model property sError maps to the table column named Error.
        arr(12) = New SqlParameter("@Error", m.sError)
        arr(13) = New SqlParameter("@tinhphi", m.tinhphi)
        arr(14) = New SqlParameter("@ngaytra", m.ngaytra)
        arr(15) = New SqlParameter("@nhanviensua", m.nhanviensua)
        arr(16) = New SqlParameter("@phukien", m.phukien)
        If execSQL(cn, sql, arr) Then
            Dim da As New DALLS_Products
            If m.DVSC <> "" Then
                If da.UpdateDanhmucDVSC(cn, CInt(m.Price), m.DVSC, 0) = False Then
                    Return False
                End If
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' With IsOut False, each line's Qty is the stored quantity. With IsOut True, the query
    ''' left-joins the summed Qty of out-detail rows whose InMaintenanceId equals this line's s_ID,
    ''' and keeps only lines with quantity still left. For example, Qty 5 with out rows of 2 and 1
    ''' gives QtyEnd 2, while Qty 3 with 3 already out drops the line. An unmatched line counts as
    ''' nothing out. The inner join on ls_Products drops lines whose product is missing.
    ''' </summary>
    Public Function getInfoDetail(ByVal id As String, ByVal IsOut As Boolean) As IList(Of MPr_InMaintenance_Detail)
        Dim lst As IList(Of MPr_InMaintenance_Detail) = New List(Of MPr_InMaintenance_Detail)
        Dim sql As String = "SELECT pr.*"
        If IsOut Then
            sql += " ,(pr.Qty-isnull(t.Qty,0))as QtyEnd"
        Else
            sql += " ,pr.Qty as QtyEnd"
        End If
        sql += " ,p.s_product_ID as ProCode,p.s_name as ProName "
        sql += " from Pr_InMaintenance_Detail pr "
        sql += " JOIN ls_Products p ON pr.ProductId=p.s_ID"
        If IsOut Then
            sql += " LEFT JOIN (SELECT InMaintenanceId,sum(Qty)as Qty from Pr_OutMaintenance_Detail group by InMaintenanceId)as t ON pr.s_ID=t.InMaintenanceId"
        End If
        sql += " WHERE pr.InMaintenanceId=@s_ID"
        If IsOut Then
            sql += "  and (pr.Qty-isnull(t.Qty,0))>0"
        End If
        sql += " ORDER BY pr.Ordinal"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter() {New SqlParameter("@s_ID", id)})
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            For Each row In dt.Rows
                Dim m As New MPr_InMaintenance_Detail
                m.s_ID = row("s_ID").ToString
                m.InMaintenanceId = row("InMaintenanceId").ToString
                m.ProductId = IsNull(row("ProductId"), "")
                m.Unit = IsNull(row("Unit"), "")
                m.Exchange = IsNull(row("Exchange"), 0)
                If IsOut = True Then
                    ' In out mode the model's Qty holds the remaining quantity, not the original
                    ' one, and Total is computed from it further down.
                    m.Qty = IsNull(row("QtyEnd"), 0)
                Else
                    m.Qty = IsNull(row("Qty"), 0)
                End If
                m.Price = IsNull(row("Price"), 0)
                m.Note = IsNull(row("Note"), "")
                m.Ordinal = IsNull(row("Ordinal"), 0)
                m.SerialNo = IsNull(row("SerialNo"), "")
                m.Imei = IsNull(row("Imei"), "")
                m.DVSC = IsNull(row("DVSC"), "")
                m.sError = IsNull(row("Error"), "")
                m.tinhphi = IsNull(row("tinhphi"), False)
                ' A null return date becomes the 1900-01-01 sentinel, matching the header fields
                ' in getInfo.
                m.ngaytra = IsNull(row("ngaytra"), CType("1900-1-1", Date))
                m.nhanviensua = IsNull(row("nhanviensua"), "")
                m.phukien = IsNull(row("phukien"), "")
                m.ProCode = IsNull(row("ProCode"), "")
                m.ProName = IsNull(row("ProName"), "")
                ' Total is set only for chargeable lines. Other lines keep the model's default, so
                ' Qty 2 at Price 50 gives 100 only when tinhphi is True.
                If m.tinhphi = True Then
                    m.Total = m.Qty * m.Price
                End If
                lst.Add(m)
            Next
        End If
        Return lst
    End Function
    ''' <summary>
    ''' Same mapping as getInfoDetail with IsOut False. It always uses the full stored Qty, because
    ''' QtyEnd here is simply pr.Qty, and it also drops lines whose product row is missing.
    ''' </summary>
    Public Function getInfoDetail2(ByVal id As String) As IList(Of MPr_InMaintenance_Detail)
        Dim lst As IList(Of MPr_InMaintenance_Detail) = New List(Of MPr_InMaintenance_Detail)
        Dim sql As String = "SELECT pr.*,(pr.Qty)as QtyEnd,p.s_product_ID as ProCode,p.s_name as ProName from Pr_InMaintenance_Detail pr INNER JOIN ls_Products p ON pr.ProductId=p.s_ID"
        sql += " WHERE pr.InMaintenanceId=@s_ID ORDER BY pr.Ordinal"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter() {New SqlParameter("@s_ID", id)})
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            For Each row In dt.Rows
                Dim m As New MPr_InMaintenance_Detail
                m.s_ID = Me.IsNull(row("s_ID"), "")
                m.InMaintenanceId = Me.IsNull(row("InMaintenanceId"), "")
                m.ProductId = Me.IsNull(row("ProductId"), "")
                m.Unit = Me.IsNull(row("Unit"), "")
                m.Exchange = Me.IsNull(row("Exchange"), 0)
                m.Qty = Me.IsNull(row("QtyEnd"), 0)
                m.Price = Me.IsNull(row("Price"), 0)
                m.Note = Me.IsNull(row("Note"), "")
                m.Ordinal = Me.IsNull(row("Ordinal"), 0)
                m.ProCode = Me.IsNull(row("ProCode"), "")
                m.ProName = Me.IsNull(row("ProName"), "")
                m.tinhphi = Me.IsNull(row("tinhphi"), False)
                If m.tinhphi = True Then
                    m.Total = m.Qty * m.Price
                End If
                m.SerialNo = IsNull(row("SerialNo"), "")
                m.Imei = IsNull(row("Imei"), "")
                m.DVSC = IsNull(row("DVSC"), "")
                m.sError = IsNull(row("Error"), "")
                m.ngaytra = IsNull(row("ngaytra"), CType("1900-1-1", Date))
                m.nhanviensua = IsNull(row("nhanviensua"), "")
                m.phukien = IsNull(row("phukien"), "")
                lst.Add(m)
            Next
        End If
        Return lst
    End Function
    ''' <summary>
    ''' Loads one header by s_ID and its lines through getInfoDetail, passing IsOut on. If no row is
    ''' found, or the query fails, a fresh M_InMaintenance is returned with none of these fields
    ''' filled, so callers can test s_ID to see whether it was found. Null dates become the
    ''' 1900-01-01 sentinel.
    ''' </summary>
    Public Function getInfo(ByVal id As String, ByVal IsOut As Boolean) As M_InMaintenance
        Dim sql As String = "SELECT TOP 1 * FROM Ls_InMaintenance WHERE s_ID=@s_ID"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter() {New SqlParameter("@s_ID", id)})
        'Format lại kết quả
        Dim m As New M_InMaintenance
        'Nếu có dữ liệu
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            'Đẩy dữ liệu vào các biến
            m.Machinhanh = IsNull(dt.Rows(0)("Machinhanh"), 0)
            m.s_ID = IsNull(dt.Rows(0)("s_ID"), "")
            m.NumberId = IsNull(dt.Rows(0)("NumberId"), "")
            m.DayMonth = IsNull(dt.Rows(0)("DayMonth"), CType("1900-1-1", Date))
            m.DatePay = IsNull(dt.Rows(0)("DatePay"), CType("1900-1-1", Date))
            m.ObjectId = IsNull(dt.Rows(0)("ObjectId"), "")
            m.iState = IsNull(dt.Rows(0)("iState"), 0)
            m.isFree = IsNull(dt.Rows(0)("isFree"), False)
            m.EmpId_Receive = IsNull(dt.Rows(0)("EmpId_Receive"), "")
            m.EmpId_Repair = IsNull(dt.Rows(0)("EmpId_Repair"), "")
            m.Note = IsNull(dt.Rows(0)("Note"), "")
            m.Ordinal = IsNull(dt.Rows(0)("Ordinal"), 0)
            m.Total = IsNull(dt.Rows(0)("Total"), 0)
            m.UCreate = IsNull(dt.Rows(0)("UCreate"), "")
            m.dtCreate = IsNull(dt.Rows(0)("dtCreate"), CType("1900-1-1", Date))
            m.UEdit = IsNull(dt.Rows(0)("UEdit"), "")
            m.dtEdit = IsNull(dt.Rows(0)("dtEdit"), CType("1900-1-1", Date))
            ' The line list is loaded only when the header exists, and it uses the ID read back
            ' from the row.
            m.arrDetail = getInfoDetail(m.s_ID, IsOut)
        End If
        Return m
    End Function
    ''' <summary>
    ''' Builds a filtered ticket list with customer, receiving employee and branch names, plus text
    ''' labels for iState and isFree. Serial and Imei are substring matches on any line, and
    ''' DISTINCT in each subquery keeps a ticket to one row even when several lines match. Phone
    ''' must equal either customer phone exactly. CN 0 means all branches, and an iState outside 0
    ''' to 4 adds no state filter.
    ''' </summary>
    Public Function getList(ByVal iCase As Integer, ByVal iState As Integer, ByVal dtFrom As DateTime, ByVal dtTo As DateTime, ByVal phone As String, ByVal Serial As String, ByVal Imei As String, ByVal CN As Integer) As DataTable
        Dim sql As String = "SELECT ls.*,o.s_Name as ObjectName,o.s_Phone1,o.s_Phone2,e1.s_name as EmpReceice"
        ' States 0 through 4 each get a fixed label; any other value yields NULL for StateName.
        sql += " ,StateName=case"
        sql += " when ls.iState=0 then N'Đã tiếp nhận'"
        sql += " when ls.iState=1 then N'Đang sửa chữa'"
        sql += " when ls.iState=2 then N'Hoàn thành'"
        sql += " when ls.iState=3 then N'Đã trả hàng'"
        sql += " when ls.iState=4 then N'Chưa trả hết' end"
        sql += " ,Payment=case when ls.isFree=0 then N'Có phí' else N'Không phí' end"
        sql += " ,cn.Name as TenChinhanh"
        sql += " FROM Ls_InMaintenance ls "
        ' An inner join, so tickets whose ObjectId has no ls_Objects row never appear in the list.
        sql += " join ls_Objects o ON ls.ObjectId=o.s_ID"
        If Serial <> "" Then
            sql += " JOIN (Select Distinct InMaintenanceId  from Pr_InMaintenance_Detail where SerialNo LIKE N'%' + @Serial + N'%') as dt1 ON ls.s_ID=dt1.InMaintenanceId"
        End If
        If Imei <> "" Then
            sql += " JOIN (Select Distinct InMaintenanceId  from Pr_InMaintenance_Detail where Imei LIKE N'%' + @Imei + N'%') as dt2 ON ls.s_ID=dt2.InMaintenanceId"
        End If
        sql += " LEFT JOIN ls_employees e1 ON ls.EmpId_Receive=e1.s_ID"
        sql += " Left JOIN Ls_Chinhanh cn ON ls.Machinhanh=cn.ID"
        If phone <> "" Then
            sql += " where (o.s_Phone1=@phone OR o.s_Phone2=@phone)"
        Else
            ' A neutral condition, so the later fragments can always start with AND.
            sql += " where 1=1"
        End If
        If CN <> 0 Then
            sql += " AND ls.Machinhanh=@CN"
        End If
        ' getQueryDate turns iCase and the range into a condition on daymonth. An empty result
        ' means no date filter.
        Dim x As String = getQueryDate(iCase, dtFrom, dtTo, "daymonth")
        If x <> "" Then
            sql += x
        End If
        Select Case iState
            Case 0
                sql += " and iState=0"
            Case 1
                sql += " and iState=1"
            Case 2
                sql += " and iState=2"
            Case 3
                sql += " and iState=3"
            Case 4
                sql += " and iState=4"
        End Select
        sql += " ORDER BY ls.Ordinal ASC"
        ' Every parameter is supplied whether or not its filter was added. Parameters the SQL does
        ' not reference do no harm here.
        Return getTableSQL(sql, New SqlParameter() {New SqlParameter("@phone", phone), New SqlParameter("@Serial", Serial), New SqlParameter("@Imei", Imei), New SqlParameter("@CN", CN)})
    End Function
    ''' <summary>
    ''' True only when no out-ticket references this intake ticket. A failed query (dt Nothing)
    ''' returns False, so a read error never reports the ticket as deletable.
    ''' </summary>
    Public Function IsDelete(ByVal id As String) As Boolean
        Dim sql As String = "select TOP 1 1 as c FROM Ls_OutMaintenance WHERE InMaintenanceId=@id"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter() {New SqlParameter("@id", id)})
        If Not IsNothing(dt) AndAlso dt.Rows.Count = 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Sends a single DELETE on the header table, outside any transaction, and does not make the
    ''' IsDelete check itself.
    ''' </summary>
    Public Function DeleteDB(ByVal id As String) As Boolean
        Dim sql As String = "DELETE FROM Ls_InMaintenance WHERE s_ID=@s_ID"
        If execSQL(sql, New SqlParameter() {New SqlParameter("@s_ID", id)}) Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Writes iState directly with no range check. The labels in getList cover values 0 to 4.
    ''' </summary>
    Public Function UpdateState(ByVal id As String, ByVal iState As Integer) As Boolean
        Dim sql As String = "Update Ls_InMaintenance set iState=@iState where s_ID=@s_ID"
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", id)
        arr(1) = New SqlParameter("@iState", iState)
        Return execSQL(sql, arr)
    End Function
    'IdLoaiTru:loại tr
    Public Function getListByObjectId(ByVal ObjectId As String, ByVal IdLoaiTru As String) As DataTable
        ' When IdLoaiTru is empty, the join keeps only tickets with at least one line whose
        ' quantity exceeds its summed out quantity, using the same rule as getInfoDetail in out
        ' mode. When it is non-empty, the join is skipped and every ticket of the customer is
        ' returned. Rows are ordered by Ordinal, then by date.
        Dim sql As String = "SELECT ls.s_ID,ls.NumberId FROM Ls_InMaintenance ls"
        If IdLoaiTru = "" Then
            sql += " JOIN(select Distinct pr.InMaintenanceId"
            sql += " from Pr_InMaintenance_Detail  pr"
            sql += " Left JOIN (Select InMaintenanceId,sum(Qty)as Qty From Pr_OutMaintenance_Detail Group by InMaintenanceId) as t ON pr.s_ID=t.InMaintenanceId "
            sql += " where pr.Qty>ISNULL(t.Qty,0)) as tmp On ls.s_ID=tmp.InMaintenanceId"
        End If
        sql += " WHERE ls.ObjectId=@ObjectId"
        sql += " ORDER BY ls.Ordinal ASC,ls.daymonth ASC"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter() {New SqlParameter("@ObjectId", ObjectId), New SqlParameter("@IdLoaiTru", IdLoaiTru)})
        Return dt
    End Function
    ''' <summary>
    ''' True when the view v_PhieuTiepNhanBHBT_ChuaTra has any row for this ticket. False covers
    ''' both no row and a failed query.
    ''' </summary>
    Public Function IsPay(ByVal InMaintenanceId As String) As Boolean
        Dim sql As String = "SELECT TOP 1 1 AS C FROM v_PhieuTiepNhanBHBT_ChuaTra WHERE InMaintenanceId=@InMaintenanceId"
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter() {New SqlParameter("@InMaintenanceId", InMaintenanceId)})
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then Return True
        Return False
    End Function
#End Region

End Class
