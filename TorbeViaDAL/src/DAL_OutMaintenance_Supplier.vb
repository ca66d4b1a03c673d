' Reads and writes supplier maintenance-out records: header rows in Ls_OutMaintenance_Supplier and
' detail rows in Pr_OutMaintenance_Supplier_Detail, using the DALSQL query helpers. UPDATEDB and
' DeleteDB each work on one M_Connection from CreateTransaction. A failed step there rolls back
' and returns False, and Commit is reached only after every step succeeds. Both also change iState
' on the linked Ls_InMaintenance_Supplier row. Saving sets it back to 2 before writing, then to 4
' or 3 depending on view v_PhieuTiepNhanBHBT_ChuaTra_Supplier. Reading goes getInfo then
' getInfoDetail, and null columns become fixed defaults such as "" , 0 or 1900-1-1.
Imports TorbeVia.Model
Imports System
Imports System.Data.SqlClient
Imports TorbeVia.Ulti
Public Class DAL_OutMaintenance_Supplier
    Inherits DALSQL
    ''' <summary>
    ''' Returns True when some header already uses NumberId. A non-empty id excludes that row, so an
    ''' edited record does not match itself; with id = "" every row counts. A failed query returns
    ''' False.
    ''' </summary>
    Public Function IsDupplicate(ByVal NumberId As String, ByVal id As String) As Boolean
        Dim v_Query As String = "SELECT COUNT(*)AS C FROM Ls_OutMaintenance_Supplier WHERE NumberId=@NumberId"
        If id <> "" Then
            v_Query += " and s_ID<>@s_ID"
        End If

        Dim arrParam(1) As SqlParameter
        ' Both parameters are always supplied, even when the query has no @s_ID condition.
        arrParam(0) = New SqlParameter("@s_ID", id)
        arrParam(1) = New SqlParameter("@NumberId", NumberId)

        Dim Tb As DataTable = getTableSQL(v_Query, arrParam)
        ' COUNT(*) always yields exactly one row, so row 0 exists whenever a table comes back.
        If Not IsNothing(Tb) AndAlso Tb.Rows(0)(0) > 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Next ordinal is the current maximum plus 1. For example, a maximum of 7 gives 8, and an
    ''' empty table gives 0+1 = 1. It reads on the caller's connection so it runs inside the save
    ''' transaction. A failed query returns 0.
    ''' </summary>
    Public Function getOrdinal(ByVal cn As M_Connection) As Integer
        Dim re As Integer = 0
        Dim v_Query As String = "select isnull(max(ordinal),0)+1 as t from Ls_OutMaintenance_Supplier"
        Dim Tb As DataTable = Me.getTableSQL(cn, v_Query, New SqlParameter() {})
        If Not IsNothing(Tb) Then
            re = Tb.Rows(0)(0)
        End If
        Return re
    End Function
    ''' <summary>
    ''' A header with an empty s_ID is inserted; otherwise it is updated. Details are always
    ''' rewritten and the linked in-record's iState is always recomputed. Returns True only after
    ''' Commit.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As M_OutMaintenance_Supplier) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then
            Return False
        End If
        Try
            Dim v_Query As String = ""
            Dim IsUpdate As Boolean = False
            If m.s_ID <> "" Then
                IsUpdate = True
                ' Update batch, in order: reset the in-record currently linked to this header to
                ' iState 2, update the header, then delete all its details so the loop below can
                ' reinsert them. The subquery runs before the header update, so when
                ' InMaintenance_SupplierId changes, the previously linked in-record is the one
                ' reset. Ordinal, Machinhanh and UCreate are not changed on update.
                v_Query = "Update Ls_InMaintenance_Supplier set iState=2 where s_ID in(select InMaintenance_SupplierId from Ls_OutMaintenance_Supplier where s_ID=@s_ID) "
                v_Query += "Update [Ls_OutMaintenance_Supplier] set [s_ID]=@s_ID, [NumberId]=@NumberId, [DayMonth]=@DayMonth, [ObjectId]=@ObjectId, [InMaintenance_SupplierId]=@InMaintenance_SupplierId, [Total]=@Total, [EmpId]=@EmpId, [Note]=@Note,  [UEdit]=@UEdit, [dtEdit]=GETDATE() WHERE [s_ID]=@s_ID"
                v_Query += " DELETE FROM Pr_OutMaintenance_Supplier_Detail WHERE OutMaintenance_SupplierId=@s_ID"
            Else
                ' New header gets a fresh ID and the next ordinal, read within the same
                ' transaction.
                m.s_ID = getNewID()
                m.Ordinal = getOrdinal(cn)
                v_Query = "Insert into [Ls_OutMaintenance_Supplier](Machinhanh,[s_ID], [NumberId], [DayMonth], [ObjectId], [InMaintenance_SupplierId], [Total], [EmpId], [Note], [Ordinal], [UCreate], [dtCreate]) values(@Machinhanh,@s_ID, @NumberId, @DayMonth, @ObjectId, @InMaintenance_SupplierId, @Total, @EmpId, @Note, @Ordinal, @UCreate, getdate())"
            End If


            ' All twelve parameters are passed in both branches. Each statement references only
            ' the names it contains: the update does not use @Ordinal, @UCreate or @Machinhanh,
            ' and the insert does not use @UEdit.
            Dim arrParam(11) As SqlParameter
            arrParam(0) = New SqlParameter("@s_ID", m.s_ID)
            arrParam(1) = New SqlParameter("@NumberId", m.NumberId)
            arrParam(2) = New SqlParameter("@DayMonth", m.DayMonth)
            arrParam(3) = New SqlParameter("@ObjectId", m.ObjectId)
            arrParam(4) = New SqlParameter("@InMaintenance_SupplierId", m.InMaintenance_SupplierId)
            arrParam(5) = New SqlParameter("@Total", m.Total)
            arrParam(6) = New SqlParameter("@EmpId", m.EmpId)
            arrParam(7) = New SqlParameter("@Note", m.Note)
            arrParam(8) = New SqlParameter("@Ordinal", m.Ordinal)
            arrParam(9) = New SqlParameter("@UCreate", m.UCreate)
            arrParam(10) = New SqlParameter("@UEdit", m.UEdit)
            arrParam(11) = New SqlParameter("@Machinhanh", m.Machinhanh)
            If Not execSQL(cn, v_Query, arrParam) Then
                cn.Rollback()
                Return False
            End If
            Dim i As Integer = 0
            ' Each detail gets a new s_ID and a zero-based Ordinal in list order, so after an
            ' update every detail ID differs from before. getInfoDetail sorts by this Ordinal. An
            ' empty arrDetail saves the header with no details.
            For Each mDetailInfo As MPr_OutMaintenance_Supplier_Detail In m.arrDetail
                mDetailInfo.s_ID = getNewID()
                mDetailInfo.OutMaintenance_SupplierId = m.s_ID
                mDetailInfo.Ordinal = i
                If Not UpdateDetail(cn, mDetailInfo) Then
                    cn.Rollback()
                    Return False
                End If
                i += 1
            Next
            '------------CHECK TRANG THAI CUA PHIEU NHAP TIEP NHAN----------------------
            v_Query = "SELECT TOP 1 1  AS C FROM v_PhieuTiepNhanBHBT_ChuaTra_Supplier WHERE InMaintenance_SupplierId=@InMaintenance_SupplierId"
            ' Runs after the details are inserted, so the view is evaluated against the rows just
            ' written in this transaction. A Nothing result means the query itself failed.
            Dim tb As DataTable = Me.getTableSQL(cn, v_Query, New SqlParameter() {New SqlParameter("@InMaintenance_SupplierId", m.InMaintenance_SupplierId)})
            If tb Is Nothing Then
                cn.Rollback()
                Return False
            End If
            ' If the linked in-record still appears in the view it gets iState 4; otherwise it
            ' gets 3.
            If Not IsNothing(tb) AndAlso tb.Rows.Count > 0 Then
                v_Query = "Update Ls_InMaintenance_Supplier set iState=4 where s_ID=@InMaintenance_SupplierId"
            Else
                v_Query = "Update Ls_InMaintenance_Supplier set iState=3 where s_ID=@InMaintenance_SupplierId"
            End If
            If Not Me.execSQL(cn, v_Query, New SqlParameter() {New SqlParameter("@InMaintenance_SupplierId", m.InMaintenance_SupplierId)}) Then
                cn.Rollback()
                Return False
            End If
            cn.Commit()
            Return True
        Catch ex As Exception
            If Not cn Is Nothing Then
                cn.Rollback()
            End If
            WriteLog(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Always inserts one detail row and never updates. It uses the caller's connection so the
    ''' insert joins that transaction, and returns execSQL's result. The model field sError maps to
    ''' column Error.
    ''' </summary>
    Private Function UpdateDetail(ByVal cn As M_Connection, ByVal m As MPr_OutMaintenance_Supplier_Detail) As Boolean
        Dim v_Query As String = ""
        v_Query = "Insert into [Pr_OutMaintenance_Supplier_Detail]([s_ID], [OutMaintenance_SupplierId], [InMaintenance_SupplierId], [ProductId], [Unit], [Exchange], [Qty], [Price], [Note], [Ordinal],[SerialNo],[Imei],[DVSC],[Error],[tinhphi],[ngaytra],[nhanviensua],[phukien]) "
        v_Query += " values(@s_ID, @OutMaintenance_SupplierId, @InMaintenance_SupplierId, @ProductId, @Unit, @Exchange, @Qty, @Price, @Note, @Ordinal,@SerialNo,@Imei,@DVSC,@Error,@tinhphi,@ngaytra,@nhanviensua,@phukien)"
        Dim arrParam(17) As SqlParameter
        arrParam(0) = New SqlParameter("@s_ID", m.s_ID)
        arrParam(1) = New SqlParameter("@InMaintenance_SupplierId", m.InMaintenance_SupplierId)
        arrParam(2) = New SqlParameter("@ProductId", m.ProductId)
        arrParam(3) = New SqlParameter("@Unit", m.Unit)
        arrParam(4) = New SqlParameter("@Exchange", m.Exchange)
        arrParam(5) = New SqlParameter("@Qty", m.Qty)
        arrParam(6) = New SqlParameter("@Price", m.Price)
        arrParam(7) = New SqlParameter("@Note", m.Note)
        arrParam(8) = New SqlParameter("@Ordinal", m.Ordinal)
        arrParam(9) = New SqlParameter("@SerialNo", m.SerialNo)

        arrParam(10) = New SqlParameter("@Imei", m.Imei)
        arrParam(11) = New SqlParameter("@DVSC", m.DVSC)
        arrParam(12) = New SqlParameter("@Error", m.sError)
        arrParam(13) = New SqlParameter("@tinhphi", m.tinhphi)
        arrParam(14) = New SqlParameter("@ngaytra", m.ngaytra)
        arrParam(15) = New SqlParameter("@nhanviensua", m.nhanviensua)
        arrParam(16) = New SqlParameter("@phukien", m.phukien)
        arrParam(17) = New SqlParameter("@OutMaintenance_SupplierId", m.OutMaintenance_SupplierId)
        Return execSQL(cn, v_Query, arrParam)
    End Function

    ''' <summary>
    ''' Loads a header's details ordered by Ordinal. The inner join with ls_Products drops any
    ''' detail whose ProductId has no product row. Returns an empty list when nothing matches or the
    ''' query fails.
    ''' </summary>
    Public Function getInfoDetail(ByVal id As String) As IList(Of MPr_OutMaintenance_Supplier_Detail)
        Dim Ls As IList(Of MPr_OutMaintenance_Supplier_Detail) = New List(Of MPr_OutMaintenance_Supplier_Detail)
        Dim v_Query As String = "SELECT pr.*,p.s_product_ID as ProCode,p.s_name as ProName from Pr_OutMaintenance_Supplier_Detail pr INNER JOIN ls_Products p ON pr.ProductId=p.s_ID"
        v_Query += " WHERE pr.OutMaintenance_SupplierId=@s_ID ORDER BY pr.Ordinal"
        Dim Tb As DataTable = Me.getTableSQL(v_Query, New SqlParameter() {New SqlParameter("@s_ID", id)})
        If Not IsNothing(Tb) AndAlso Tb.Rows.Count > 0 Then
            For Each R As Object In Tb.Rows
                Dim m As New MPr_OutMaintenance_Supplier_Detail
                m.s_ID = IsNull(R("s_ID"), "")
                m.OutMaintenance_SupplierId = IsNull(R("OutMaintenance_SupplierId"), "")
                m.InMaintenance_SupplierId = IsNull(R("InMaintenance_SupplierId"), "")
                m.ProductId = IsNull(R("ProductId"), "")
                m.Unit = IsNull(R("Unit"), "")
                m.Exchange = IsNull(R("Exchange"), 0)
                m.Qty = IsNull(R("Qty"), 0)
                m.Price = IsNull(R("Price"), 0)
                m.Note = IsNull(R("Note"), "")
                m.Ordinal = IsNull(R("Ordinal"), 0)
                m.ProCode = IsNull(R("ProCode"), "")
                m.ProName = IsNull(R("ProName"), "")
                m.SerialNo = IsNull(R("SerialNo"), "")

                m.Imei = IsNull(R("Imei"), "")
                m.DVSC = IsNull(R("DVSC"), "")
                m.sError = IsNull(R("Error"), "")
                m.tinhphi = IsNull(R("tinhphi"), False)
                ' A null return date becomes 1900-1-1, the same placeholder used for header dates.
                m.ngaytra = IsNull(R("ngaytra"), CDate("1900-1-1"))
                m.nhanviensua = IsNull(R("nhanviensua"), "")
                m.phukien = IsNull(R("phukien"), "")

                ' Total is computed only for rows with tinhphi set. For example, Qty 2 and Price
                ' 150 give Total 300. Other rows keep the model's default Total.
                If m.tinhphi Then
                    m.Total = m.Qty * m.Price
                End If
                Ls.Add(m)
            Next
        End If
        Return Ls
    End Function
    ''' <summary>
    ''' Never returns Nothing. An unknown id gives a freshly constructed M_OutMaintenance_Supplier
    ''' with no fields loaded and no details.
    ''' </summary>
    Public Function getInfo(ByVal id As String) As M_OutMaintenance_Supplier
        Dim v_Query As String = "SELECT TOP 1 * FROM Ls_OutMaintenance_Supplier WHERE s_ID=@s_ID"
        Dim Tb As DataTable = Me.getTableSQL(v_Query, New SqlParameter() {New SqlParameter("@s_ID", id)})
        Dim m As New M_OutMaintenance_Supplier
        If Not IsNothing(Tb) AndAlso Tb.Rows.Count > 0 Then
            m.Machinhanh = IsNull(Tb.Rows(0)("Machinhanh"), 0)
            m.s_ID = IsNull(Tb.Rows(0)("s_ID"), "")
            m.NumberId = IsNull(Tb.Rows(0)("NumberId"), "")
            m.DayMonth = IsNull(Tb.Rows(0)("DayMonth"), CDate("1900-1-1"))
            m.ObjectId = IsNull(Tb.Rows(0)("ObjectId"), "")
            m.InMaintenance_SupplierId = IsNull(Tb.Rows(0)("InMaintenance_SupplierId"), "")
            m.Total = IsNull(Tb.Rows(0)("Total"), 0)
            m.EmpId = IsNull(Tb.Rows(0)("EmpId"), "")
            m.Note = IsNull(Tb.Rows(0)("Note"), "")
            m.Ordinal = IsNull(Tb.Rows(0)("Ordinal"), 0)
            m.UCreate = IsNull(Tb.Rows(0)("UCreate"), "")
            m.dtCreate = IsNull(Tb.Rows(0)("dtCreate"), CDate("1900-1-1"))
            m.UEdit = IsNull(Tb.Rows(0)("UEdit"), "")
            m.dtEdit = IsNull(Tb.Rows(0)("dtEdit"), CDate("1900-1-1"))
            ' Details are loaded with the stored s_ID, so the header and its lines come back
            ' together.
            m.arrDetail = getInfoDetail(m.s_ID)
        End If
        Return m
    End Function
    ''' <summary>
    ''' Lists headers for the date range chosen by iCase, dtFrom and dtTo, filtered on ls.daymonth.
    ''' CN = 0 means all branches.
    ''' </summary>
    Public Function getList(ByVal iCase As Integer, ByVal dtFrom As DateTime, ByVal dtTo As DateTime, ByVal CN As Integer) As DataTable
        Dim v_Query As String = "SELECT ls.*,o.s_Name as ObjectName,e1.s_name as EmpName"
        v_Query += " ,cn.Name as TenChinhanh"
        v_Query += " FROM Ls_OutMaintenance_Supplier ls "
        ' Inner join: headers whose ObjectId has no ls_Objects row are left out. Employee and
        ' branch use left joins, so when they are missing EmpName and TenChinhanh come back null.
        v_Query += " join ls_Objects o ON ls.ObjectId=o.s_ID"
        v_Query += " LEFT JOIN ls_employees e1 ON ls.EmpId=e1.s_ID"
        v_Query += " Left JOIN Ls_Chinhanh cn ON ls.Machinhanh=cn.ID"
        ' "1=1" gives the date clause from getQueryDate and the optional branch clause a fixed
        ' WHERE to append to.
        v_Query += " where 1=1 " & getQueryDate(iCase, dtFrom, dtTo, "ls.daymonth")
        If CN <> 0 Then
            v_Query += " AND ls.Machinhanh=@CN"
        End If
        v_Query += " ORDER BY ls.Ordinal ASC"
        ' @CN is always passed, even when the branch condition was not added.
        Return Me.getTableSQL(v_Query, New SqlParameter() {New SqlParameter("@CN", CN)})
    End Function
    ''' <summary>
    ''' Deletes a header inside one transaction and returns False on any failure. As in UPDATEDB,
    ''' the Catch path logs the error and yields False.
    ''' </summary>
    Public Function DeleteDB(ByVal id As String) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then
            Return False
        End If
        Try
            Dim v_Query As String = ""
            ' Must run before the DELETE: the subquery finds the linked in-record through the
            ' header row, so after deletion nothing would be reset to iState 2.
            v_Query = "Update Ls_InMaintenance_Supplier set iState=2 where s_ID in(select InMaintenance_SupplierId from Ls_OutMaintenance_Supplier where s_ID=@s_ID)"
            If Not execSQL(cn, v_Query, New SqlParameter() {New SqlParameter("@s_ID", id)}) Then
                cn.Rollback()
                Return False
            End If
            v_Query = "DELETE FROM Ls_OutMaintenance_Supplier WHERE s_ID=@s_ID"
            If Not execSQL(cn, v_Query, New SqlParameter() {New SqlParameter("@s_ID", id)}) Then
                cn.Rollback()
                Return False
            End If
            cn.Commit()
            Return True
        Catch ex As Exception
            If Not cn Is Nothing Then
                cn.Rollback()
            End If
            WriteLog(ex.Message)
        End Try
    End Function


End Class
