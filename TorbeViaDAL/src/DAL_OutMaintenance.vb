' Saves, loads, lists and deletes Ls_OutMaintenance records together with two sets of detail lines
' (Pr_OutMaintenance_Detail and Pr_OutMaintenance_Detail_Rep). It also keeps related data in step:
' the customer's m_PrepayCus balance in Ls_Objects, the iState of the referenced Ls_InMaintenance
' row, and an Ls_Order_Other document linked back through TraBH_ID. UPDATEDB and DeleteDB do all
' their writes on one M_Connection from CreateTransaction. They pass it to getOrdinal, the detail
' inserts and DALLS_OtherOrder so the whole save commits or rolls back as one unit. getInfo builds
' a header with both detail lists, while getList and rptThongkesuachua return filtered DataTables
' for screens and reports.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Public Class DAL_OutMaintenance
    Inherits DALSQL
    ''' <summary>
    ''' Returns True when another record already uses NumberId. With an empty id every row is
    ''' checked, as for a new record. With an id the record's own row is excluded, so re-saving an
    ''' unchanged number is not reported as a duplicate. A null DataTable counts as no duplicate.
    ''' </summary>
    Public Function IsDupplicate(ByVal NumberId As String, ByVal id As String) As Boolean
        Dim s As String = "SELECT TOP 1 1 AS C FROM Ls_OutMaintenance WHERE NumberId=@NumberId"
        If id <> "" Then
            s += " and s_ID<>@s_ID"
        End If
        Dim arrParam(1) As SqlParameter
        arrParam(0) = New SqlParameter("@s_ID", id)
        arrParam(1) = New SqlParameter("@NumberId", NumberId)
        Dim dt As DataTable = getTableSQL(s, arrParam)
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Next ordinal is the current maximum plus one: an empty table gives 0+1 = 1, and a maximum of
    ''' 7 gives 8. It runs on the caller's transaction connection so it reads the same data the
    ''' insert will be written into. It returns 0 if the query yields no table.
    ''' </summary>
    Public Function getOrdinal(ByVal cn As M_Connection) As Integer
        Dim sTmp As String = ""
        Dim Ordinal As Integer = 0
        sTmp = "select isnull(max(ordinal),0)+1 as t from Ls_OutMaintenance"
        Dim dt As DataTable = getTableSQL(cn, sTmp, New SqlParameter() {})
        If Not IsNothing(dt) Then Ordinal = CInt(dt.Rows(0)(0))
        Return Ordinal
    End Function
    ''' <summary>
    ''' Inserts or edits a record, depending on whether m.s_ID is empty, then rewrites its detail
    ''' lines, the Ls_InMaintenance state and the linked Ls_Order_Other document. Every failure
    ''' rolls back the single transaction and returns False; True is returned only after Commit. The
    ''' method writes the new s_ID and Ordinal into m, and the link fields into mXK.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As M_OutMaintenance, ByVal mXK As MLS_Order) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        Try
            ' True on the edit path. Later it selects between reusing or removing the existing
            ' linked Ls_Order_Other and creating a new one.
            Dim xoaxuatkhotruoc As Boolean = False
            Dim s As String = ""
            If m.s_ID <> "" Then
                xoaxuatkhotruoc = True
                ' The old amount is taken back from the customer before the header is updated,
                ' because this statement reads the stored Total and ObjectId. Example: stored 500
                ' for customer A, new 700 for customer B gives A -500 here and B +700 in the
                ' common statement below.
                s = "Update Ls_Objects set m_PrepayCus=m_PrepayCus-ls.Total From Ls_OutMaintenance ls where ls.s_ID=@s_ID AND Ls_Objects.s_ID=ls.ObjectId"
                s += " Update [Ls_OutMaintenance] set IsCash=@IsCash,[NumberId]=@NumberId, [DayMonth]=@DayMonth, [ObjectId]=@ObjectId, [InMaintenanceId]=@InMaintenanceId, [Total]=@Total, [EmpId]=@EmpId, [Note]=@Note, [UEdit]=@UEdit, [dtEdit]=GETDATE() WHERE [s_ID]=@s_ID"
                ' Both detail tables are cleared so the loops below can re-insert the current
                ' lists with fresh ids.
                s += " DELETE FROM Pr_OutMaintenance_Detail WHERE OutMaintenanceId=@s_ID"
                s += " DELETE FROM Pr_OutMaintenance_Detail_Rep WHERE OutMaintenanceId=@s_ID"
            Else
                ' The id and ordinal are assigned before the parameters are built, so @s_ID and
                ' @Ordinal carry the new values. Datra starts as 0 in the insert.
                m.s_ID = getNewID()
                m.Ordinal = getOrdinal(cn)
                s = "Insert into [Ls_OutMaintenance](Machinhanh,Datra,IsCash,[s_ID], [NumberId], [DayMonth], [ObjectId], [InMaintenanceId], [Total], [EmpId], [Note], [Ordinal], [UCreate], [dtCreate]) values(@Machinhanh,0,@IsCash,@s_ID, @NumberId, @DayMonth, @ObjectId, @InMaintenanceId, @Total, @EmpId, @Note, @Ordinal, @UCreate, getdate())"
            End If
            ' Runs on both paths, adding the new Total to the customer now referenced. On the
            ' insert path it is the only balance change.
            s += " Update Ls_Objects set m_PrepayCus=m_PrepayCus+@Total where s_ID=@ObjectId"
            ' One parameter array serves both SQL batches; parameters the chosen batch does not
            ' reference, such as @Machinhanh on edit, are simply unused.
            Dim arrParam(12) As SqlParameter
            arrParam(0) = New SqlParameter("@s_ID", m.s_ID)
            arrParam(1) = New SqlParameter("@NumberId", m.NumberId)
            arrParam(2) = New SqlParameter("@DayMonth", m.DayMonth)
            arrParam(3) = New SqlParameter("@ObjectId", m.ObjectId)
            arrParam(4) = New SqlParameter("@InMaintenanceId", m.InMaintenanceId)
            arrParam(5) = New SqlParameter("@Total", m.Total)
            arrParam(6) = New SqlParameter("@EmpId", m.EmpId)
            arrParam(7) = New SqlParameter("@Note", m.Note)
            arrParam(8) = New SqlParameter("@Ordinal", m.Ordinal)
            arrParam(9) = New SqlParameter("@UCreate", m.UCreate)
            arrParam(10) = New SqlParameter("@UEdit", m.UEdit)
            arrParam(11) = New SqlParameter("@IsCash", m.IsCash)
            arrParam(12) = New SqlParameter("@Machinhanh", m.Machinhanh)

            ' The detail and follow-up steps only run if the header batch succeeded; otherwise the
            ' Else branch rolls back.
            If execSQL(cn, s, arrParam) Then
                Dim i As Integer = 0
                ' Each line gets a new id and a zero-based Ordinal in list order, which
                ' getInfoDetail later uses for sorting. A single failed insert rolls back the
                ' whole save.
                For Each mD As MPr_OutMaintenance_Detail In m.arrDetail
                    mD.s_ID = getNewID()
                    mD.OutMaintenanceId = m.s_ID
                    mD.Ordinal = i
                    If Not Me.UpdateDetail(cn, mD) Then
                        cn.Rollback()
                        Return False
                    End If
                    i += 1
                Next

                ' The counter restarts so the second list is numbered from 0 independently.
                i = 0
                For Each mD As MPr_OutMaintenance_Detail In m.arrDetailRep
                    mD.s_ID = getNewID()
                    mD.OutMaintenanceId = m.s_ID
                    mD.Ordinal = i
                    If Not Me.UpdateDetail_Rep(cn, mD) Then
                        cn.Rollback()
                        Return False
                    End If
                    i += 1
                Next

                ' Runs inside the transaction, so the view sees the details just written. If any
                ' row is found the intake record gets iState 4, otherwise 3. A null result is
                ' treated as a failure.
                s = "SELECT TOP 1 1 AS C FROM v_PhieuTiepNhanBHBT_ChuaTra WHERE InMaintenanceId=@InMaintenanceId"
                Dim dta As DataTable = getTableSQL(cn, s, New SqlParameter() {New SqlParameter("@InMaintenanceId", m.InMaintenanceId)})
                If dta Is Nothing Then
                    cn.Rollback()
                    Return False
                End If
                If dta.Rows.Count > 0 Then
                    s = "Update Ls_InMaintenance set iState=4 where s_ID=@InMaintenanceId"
                Else
                    s = "Update Ls_InMaintenance set iState=3 where s_ID=@InMaintenanceId"
                End If
                If Not execSQL(cn, s, New SqlParameter() {New SqlParameter("@InMaintenanceId", m.InMaintenanceId)}) Then
                    cn.Rollback()
                    Return False
                End If

                Dim dalXK As New DALLS_OtherOrder
                ' Links the other-order document back to this record; DeleteDB and the edit path
                ' below find it through TraBH_ID.
                mXK.TraBH_ID = m.s_ID
                ' For a new record, an Ls_Order_Other is created only when mXK has detail lines.
                ' Its number comes from getNumberID, and an empty first part aborts the save.
                If xoaxuatkhotruoc = False Then
                    If mXK.arrDetail.Count > 0 Then
                        Dim dal As New DAL_Public
                        Dim id() As String = dal.getNumberID(10, m.DayMonth, cn)
                        If id(0) = "" Then
                            cn.Rollback()
                            Return False
                        Else
                            ' The document number is the two parts joined with a dash, e.g. parts
                            ' "A" and "12" give "A-12".
                            mXK.s_Order_ID = id(0) + "-" + id(1)
                            mXK.sukienphieu = "Tạo phiếu trả BHSC [" & m.NumberId & "]->Thêm mới phiếu xuất khác [" & mXK.s_Order_ID & "]"
                        End If
                        If Not dalXK.UPDATEDB(cn, mXK) Then
                            cn.Rollback()
                            Return False
                        End If
                    End If
                Else
                    ' On edit, an existing linked document keeps its s_ID and number. If there is
                    ' none, a new number is allocated and the event text is set to the
                    ' new-document wording.
                    s = "SELECT TOP 1 s_ID,s_Order_ID FROM Ls_Order_Other WHERE TraBH_ID=@TraBH_ID"
                    dta = getTableSQL(cn, s, New SqlParameter() {New SqlParameter("@TraBH_ID", m.s_ID)})
                    If dta Is Nothing Then
                        cn.Rollback()
                        Return False
                    End If
                    If dta.Rows.Count > 0 Then
                        mXK.s_Order_ID = dta.Rows(0)("s_Order_ID").ToString
                        mXK.s_ID = dta.Rows(0)("s_ID").ToString
                    Else
                        Dim dal As New DAL_Public
                        Dim id() As String = dal.getNumberID(10, m.DayMonth, cn)
                        If id(0) = "" Then
                            cn.Rollback()
                            Return False
                        Else
                            mXK.s_Order_ID = id(0) + "-" + id(1)
                            mXK.sukienphieu = "Hiệu chỉnh phiếu trả BHSC [" & m.NumberId & "]->Thêm mới phiếu xuất khác [" & mXK.s_Order_ID & "]"
                        End If
                    End If
                    If mXK.arrDetail.Count > 0 Then
                        ' The edit wording is used only when the branch above did not already set
                        ' the new-document text, so each case gets its own description.
                        If mXK.sukienphieu = "" Then
                            mXK.sukienphieu = "Hiệu chỉnh phiếu trả BHSC [" & m.NumberId & "]->Hiệu chỉnh phiếu xuất khác [" & mXK.s_Order_ID & "]"
                        End If
                        If Not dalXK.UPDATEDB(cn, mXK) Then
                            cn.Rollback()
                            Return False
                        End If
                    Else
                        ' With no detail lines left, the linked document is deleted, but only when
                        ' mXK carries an s_ID: either taken from the lookup above or as the caller
                        ' supplied it.
                        If mXK.s_ID <> "" Then
                            mXK.sukienphieu = "Hiệu chỉnh phiếu trả BHSC [" & m.NumberId & "]->Xóa phiếu xuất khác [" & mXK.s_Order_ID & "]"
                            If Not dalXK.DELETEDB(cn, mXK.s_ID) Then
                                cn.Rollback()
                                Return False
                            End If
                        End If
                    End If
                End If
                cn.Commit()
                Return True
            Else
                cn.Rollback()
            End If
        Catch ex As Exception
            If Not cn Is Nothing Then cn.Rollback()
            WriteLog(ex.Message)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Inserts one Pr_OutMaintenance_Detail row on the caller's transaction. sError is written to
    ''' the Error column, and ChiphiNV and BH are included. It returns execSQL's result so UPDATEDB
    ''' can roll back on failure.
    ''' </summary>
    Private Function UpdateDetail(ByVal cn As M_Connection, ByVal m As MPr_OutMaintenance_Detail) As Boolean
        Dim s As String = ""
        s = "Insert into [Pr_OutMaintenance_Detail](ChiphiNV,BH,[s_ID], [OutMaintenanceId], [InMaintenanceId], [ProductId], [Unit], [Exchange], [Qty], [Price], [Note], [Ordinal],[SerialNo],[Imei],[DVSC],[Error],[tinhphi],[ngaytra],[nhanviensua],[phukien])"
        s += " values(@ChiphiNV,@BH,@s_ID, @OutMaintenanceId, @InMaintenanceId, @ProductId, @Unit, @Exchange, @Qty, @Price, @Note, @Ordinal,@SerialNo,@Imei,@DVSC,@Error,@tinhphi,@ngaytra,@nhanviensua,@phukien)"
        Dim arrParam(19) As SqlParameter
        arrParam(0) = New SqlParameter("@s_ID", m.s_ID)
        arrParam(1) = New SqlParameter("@InMaintenanceId", m.InMaintenanceId)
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
        arrParam(17) = New SqlParameter("@OutMaintenanceId", m.OutMaintenanceId)
        arrParam(18) = New SqlParameter("@BH", m.BH)
        arrParam(19) = New SqlParameter("@ChiphiNV", m.ChiphiNV)
        Return execSQL(cn, s, arrParam)
    End Function
    ''' <summary>
    ''' Same insert as UpdateDetail but into Pr_OutMaintenance_Detail_Rep, whose column list has no
    ''' ChiphiNV or BH.
    ''' </summary>
    Private Function UpdateDetail_Rep(ByVal cn As M_Connection, ByVal m As MPr_OutMaintenance_Detail) As Boolean
        Dim s As String = ""
        s = "Insert into [Pr_OutMaintenance_Detail_Rep]([s_ID], [OutMaintenanceId], [InMaintenanceId], [ProductId], [Unit], [Exchange], [Qty], [Price], [Note], [Ordinal],[SerialNo],[Imei],[DVSC],[Error],[tinhphi],[ngaytra],[nhanviensua],[phukien])"
        s += " values(@s_ID, @OutMaintenanceId, @InMaintenanceId, @ProductId, @Unit, @Exchange, @Qty, @Price, @Note, @Ordinal,@SerialNo,@Imei,@DVSC,@Error,@tinhphi,@ngaytra,@nhanviensua,@phukien)"
        Dim arrParam(17) As SqlParameter
        arrParam(0) = New SqlParameter("@s_ID", m.s_ID)
        arrParam(1) = New SqlParameter("@InMaintenanceId", m.InMaintenanceId)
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
        arrParam(17) = New SqlParameter("@OutMaintenanceId", m.OutMaintenanceId)

        Return execSQL(cn, s, arrParam)
    End Function

    ''' <summary>
    ''' Loads the detail lines of one record in Ordinal order, with product code and name from
    ''' ls_Products. The inner join returns only lines whose ProductId matches a product. Columns
    ''' pass through IsNull with a fallback value. An unknown id gives an empty list, never Nothing.
    ''' </summary>
    Public Function getInfoDetail(ByVal id As String) As IList(Of MPr_OutMaintenance_Detail)
        Dim vList As IList(Of MPr_OutMaintenance_Detail) = New List(Of MPr_OutMaintenance_Detail)
        Dim sTmp As String = "SELECT pr.*,p.s_product_ID as ProCode,p.s_name as ProName"
        sTmp += " from Pr_OutMaintenance_Detail pr "
        sTmp += " JOIN ls_Products p ON pr.ProductId=p.s_ID"
        sTmp += " WHERE pr.OutMaintenanceId=@s_ID ORDER BY pr.Ordinal"
        Dim dt As DataTable = getTableSQL(sTmp, New SqlParameter() {New SqlParameter("@s_ID", id)})
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            For Each r In dt.Rows
                Dim m As New MPr_OutMaintenance_Detail
                m.s_ID = IsNull(r("s_ID"), "")
                m.OutMaintenanceId = IsNull(r("OutMaintenanceId"), "")
                m.InMaintenanceId = IsNull(r("InMaintenanceId"), "")
                m.ProductId = IsNull(r("ProductId"), "")
                m.Unit = IsNull(r("Unit"), "")
                m.Exchange = IsNull(r("Exchange"), 0)
                m.Qty = IsNull(r("Qty"), 0)
                m.Price = IsNull(r("Price"), 0)
                m.ChiphiNV = IsNull(r("ChiphiNV"), 0)
                m.Note = IsNull(r("Note"), "")
                m.Ordinal = IsNull(r("Ordinal"), 0)
                m.ProCode = IsNull(r("ProCode"), "")
                m.ProName = IsNull(r("ProName"), "")
                m.tinhphi = IsNull(r("tinhphi"), False)
                ' Total is derived, not stored: with tinhphi set, Qty 2 and Price 150000 give
                ' 300000; without it Total is 0.
                If m.tinhphi Then
                    m.Total = m.Qty * m.Price
                Else
                    m.Total = 0
                End If
                m.SerialNo = IsNull(r("SerialNo"), "")
                m.Imei = IsNull(r("Imei"), "")
                m.DVSC = IsNull(r("DVSC"), "")
                m.sError = IsNull(r("Error"), "")
                m.ngaytra = IsNull(r("ngaytra"), CDate("1900-1-1"))
                m.nhanviensua = IsNull(r("nhanviensua"), "")
                m.phukien = IsNull(r("phukien"), "")
                m.BH = IsNull(r("BH"), "")

                vList.Add(m)
            Next
        End If
        Return vList
    End Function

    ''' <summary>
    ''' Loads the second detail list the same way as getInfoDetail. It reads no ChiphiNV or BH, and
    ''' Total is assigned only when tinhphi is set.
    ''' </summary>
    Public Function getInfoDetail_Rep(ByVal id As String) As IList(Of MPr_OutMaintenance_Detail)
        Dim vList As IList(Of MPr_OutMaintenance_Detail) = New List(Of MPr_OutMaintenance_Detail)
        Dim sTmp As String = "SELECT pr.*,p.s_product_ID as ProCode,p.s_name as ProName"
        sTmp += " from Pr_OutMaintenance_Detail_Rep pr "
        sTmp += " JOIN ls_Products p ON pr.ProductId=p.s_ID"
        sTmp += " WHERE pr.OutMaintenanceId=@s_ID ORDER BY pr.Ordinal"
        Dim dt As DataTable = getTableSQL(sTmp, New SqlParameter() {New SqlParameter("@s_ID", id)})
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            For Each r In dt.Rows
                Dim m As New MPr_OutMaintenance_Detail
                m.s_ID = IsNull(r("s_ID"), "")
                m.OutMaintenanceId = IsNull(r("OutMaintenanceId"), "")
                m.InMaintenanceId = IsNull(r("InMaintenanceId"), "")
                m.ProductId = IsNull(r("ProductId"), "")
                m.Unit = IsNull(r("Unit"), "")
                m.Exchange = IsNull(r("Exchange"), 0)
                m.Qty = IsNull(r("Qty"), 0)
                m.Price = IsNull(r("Price"), 0)
                m.Note = IsNull(r("Note"), "")
                m.Ordinal = IsNull(r("Ordinal"), 0)
                m.ProCode = IsNull(r("ProCode"), "")
                m.ProName = IsNull(r("ProName"), "")
                m.tinhphi = IsNull(r("tinhphi"), False)
                If m.tinhphi Then
                    m.Total = m.Qty * m.Price
                End If
                m.SerialNo = IsNull(r("SerialNo"), "")
                m.Imei = IsNull(r("Imei"), "")
                m.DVSC = IsNull(r("DVSC"), "")
                m.sError = IsNull(r("Error"), "")
                m.ngaytra = IsNull(r("ngaytra"), CDate("1900-1-1"))
                m.nhanviensua = IsNull(r("nhanviensua"), "")
                m.phukien = IsNull(r("phukien"), "")
                vList.Add(m)
            Next
        End If
        Return vList
    End Function

    ''' <summary>
    ''' Reads one header by s_ID and both detail lists through two further queries outside any
    ''' transaction. When no row is found, a new M_OutMaintenance is returned and no detail lists
    ''' are loaded.
    ''' </summary>
    Public Function getInfo(ByVal id As String) As M_OutMaintenance
        Dim s As String = "SELECT TOP 1 * FROM Ls_OutMaintenance WHERE s_ID=@s_ID"
        Dim dt As DataTable = getTableSQL(s, New SqlParameter() {New SqlParameter("@s_ID", id)})
        Dim m As New M_OutMaintenance
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            m.Machinhanh = IsNull(dt.Rows(0)("Machinhanh"), 0)
            m.s_ID = IsNull(dt.Rows(0)("s_ID"), "")
            m.NumberId = IsNull(dt.Rows(0)("NumberId"), "")
            m.DayMonth = IsNull(dt.Rows(0)("DayMonth"), CDate("1900-1-1"))
            m.ObjectId = IsNull(dt.Rows(0)("ObjectId"), "")
            m.InMaintenanceId = IsNull(dt.Rows(0)("InMaintenanceId"), "")
            m.Total = IsNull(dt.Rows(0)("Total"), 0)
            m.EmpId = IsNull(dt.Rows(0)("EmpId"), "")
            m.Note = IsNull(dt.Rows(0)("Note"), "")
            m.Ordinal = IsNull(dt.Rows(0)("Ordinal"), 0)
            m.IsCash = IsNull(dt.Rows(0)("IsCash"), False)
            m.UCreate = IsNull(dt.Rows(0)("UCreate"), "")
            m.dtCreate = IsNull(dt.Rows(0)("dtCreate"), CDate("1900-1-1"))
            m.UEdit = IsNull(dt.Rows(0)("UEdit"), "")
            m.dtEdit = IsNull(dt.Rows(0)("dtEdit"), CDate("1900-1-1"))
            m.arrDetail = getInfoDetail(m.s_ID)
            m.arrDetailRep = getInfoDetail_Rep(m.s_ID)
        End If
        Return m
    End Function
    Public Function getList(ByVal iCase As Integer, ByVal dtFrom As DateTime, ByVal dtTo As DateTime, ByVal phone As String, ByVal Serial As String, ByVal Imei As String, ByVal CN As Integer) As DataTable
        ' Ngaysuachua is DayMonth formatted with SQL Server style 103 (dd/mm/yyyy).
        Dim s As String = "SELECT Ngaysuachua=Convert(nvarchar(15),ls.daymonth,103), ls.*,o.s_Name as ObjectName,e1.s_name as EmpName"
        ' Amount paid is the sum of PR_NumberIncome.m_Total whose s_NumberID equals this record's
        ' s_ID. The remainder treats no payments as 0. Example: Total 1000000 and paid 400000
        ' leave 600000 with IsThu 0; once paid reaches 1000000, the remainder is 0 and IsThu is 1.
        s += ",ic.T as TienDaTra,ls.Total-isnull(ic.T,0) as TienConno"
        s += ",IsThu=case when (ls.Total-isnull(ic.T,0))<=0 then cast (1 as bit) else cast(0 as bit) end"
        s += " ,cn.Name as TenChinhanh"
        s += " FROM Ls_OutMaintenance ls "
        ' An inner join, so only records whose ObjectId matches a customer are listed.
        s += " join ls_Objects o ON ls.ObjectId=o.s_ID"
        If Serial <> "" Then
            ' Serial and Imei filter by substring match on detail lines. DISTINCT keeps one row
            ' per record, so several matching lines do not repeat the header.
            s += " JOIN (Select Distinct OutMaintenanceId  from Pr_OutMaintenance_Detail where SerialNo LIKE N'%' + @Serial + N'%') as dt1 ON ls.s_ID=dt1.OutMaintenanceId"
        End If
        If Imei <> "" Then
            s += " JOIN (Select Distinct OutMaintenanceId  from Pr_OutMaintenance_Detail where Imei LIKE N'%' + @Imei + N'%') as dt2 ON ls.s_ID=dt2.OutMaintenanceId"
        End If

        s += " LEFT JOIN ls_employees e1 ON ls.EmpId=e1.s_ID"
        s += " Left JOIN (Select s_NumberID,Sum(m_Total) as T from PR_NumberIncome Group by s_NumberID) ic ON ls.s_ID=ic.s_NumberID"
        s += " Left JOIN Ls_Chinhanh cn ON ls.Machinhanh=cn.ID"
        ' Phone must equal either phone column exactly. The "1=1" keeps the later conditions
        ' appendable as AND clauses either way.
        If phone <> "" Then
            s += " where (o.s_Phone1=@phone OR o.s_Phone2=@phone)"
        Else
            s += " where 1=1"
        End If
        ' CN 0 means no branch filter.
        If CN <> 0 Then s += " AND ls.Machinhanh=@CN"
        Dim sCaseDate As String = getQueryDate(iCase, dtFrom, dtTo, "daymonth")
        If sCaseDate <> "" Then s += sCaseDate
        ' All four parameters are always passed, whether or not their conditions were added to the
        ' query.
        Return getTableSQL(s, New SqlParameter() {New SqlParameter("@phone", phone), New SqlParameter("@Serial", Serial), New SqlParameter("@Imei", Imei), New SqlParameter("@CN", CN)})
    End Function

    ''' <summary>
    ''' Deletes a record and undoes its effects in one transaction. The linked Ls_Order_Other number
    ''' is returned through sophieuxk, which is left unchanged when no document is linked. It
    ''' returns False if no transaction could be created.
    ''' </summary>
    Public Function DeleteDB(ByVal id As String, ByRef sophieuxk As String) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then
            Return False
        End If
        Try
            Dim s As String = ""
            ' The linked document is looked up before anything is deleted, so its s_ID is still
            ' found through TraBH_ID.
            s = "SELECT TOP 1 s_ID,s_Order_ID FROM Ls_Order_Other WHERE TraBH_ID=@TraBH_ID"
            Dim id_xk As String = ""
            Dim dt As DataTable = getTableSQL(cn, s, New SqlParameter() {New SqlParameter("@TraBH_ID", id)})
            If dt Is Nothing Then
                cn.Rollback()
                Return False
            End If
            If dt.Rows.Count > 0 Then
                id_xk = dt.Rows(0)("s_ID").ToString
                sophieuxk = dt.Rows(0)("s_Order_ID").ToString
            End If
            ' Resets the referenced intake record to iState 2. It must run before the delete
            ' because the subquery reads InMaintenanceId from the row being removed.
            s = "Update Ls_InMaintenance set iState=2 where s_ID in(select TOP 1 InMaintenanceId from Ls_OutMaintenance where s_ID=@s_ID)"
            If Not execSQL(cn, s, New SqlParameter() {New SqlParameter("@s_ID", id)}) Then
                cn.Rollback()
                Return False
            End If
            ' The prepay reversal precedes the DELETE in the same batch because it reads the row's
            ' Total and ObjectId.
            s = "Update Ls_Objects set m_PrepayCus=m_PrepayCus-ls.Total From Ls_OutMaintenance ls where ls.s_ID=@s_ID AND Ls_Objects.s_ID=ls.ObjectId"
            s += " DELETE FROM Ls_OutMaintenance WHERE s_ID=@s_ID"
            If execSQL(cn, s, New SqlParameter() {New SqlParameter("@s_ID", id)}) Then
                If id_xk <> "" Then
                    Dim dalXK As New DALLS_OtherOrder
                    ' A failure to delete the linked document undoes the header delete as well.
                    If dalXK.DELETEDB(cn, id_xk) = False Then
                        cn.Rollback()
                        Return False
                    End If
                End If
                cn.Commit()
                Return True
            Else
                cn.Rollback()
            End If
        Catch ex As Exception
            If Not cn Is Nothing Then cn.Rollback()
            WriteLog(ex.Message)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Sets the Datra flag and, for True, stamps ngaygiotra with the server time; for False the
    ''' stamp is cleared to NULL. It runs outside a transaction.
    ''' </summary>
    Public Function Capnhattrahang(ByVal ID As String, ByVal trahang As Boolean) As Boolean
        Dim s As String = ""
        s = "Update Ls_OutMaintenance set Datra=@trahang"
        If trahang Then
            s += ",ngaygiotra=getdate()"
        Else
            s += ",ngaygiotra=NULL"
        End If
        s += " where s_ID=@ID"
        Return execSQL(s, New SqlParameter() {New SqlParameter("@ID", ID), New SqlParameter("@trahang", trahang)})
    End Function
    ''' <summary>
    ''' Returns one row per Pr_OutMaintenance_Detail line with cost and revenue figures, sorted by
    ''' nhanviensua and then date. Tongchiphi is always Qty*ChiphiNV, while Tongtien counts
    ''' Qty*Price only when Tinhphi is 1. An empty nhanvien or a CN of 0 leaves that filter off.
    ''' </summary>
    Public Function rptThongkesuachua(ByVal dtFrom As DateTime, ByVal dtTo As DateTime, ByVal nhanvien As String, ByVal CN As Integer) As DataTable
        Dim s As String = "SELECT ls.NumberId ,ls.DayMonth,o.s_Name as ObjectName"
        s += ",p.s_Product_ID as ProID,p.s_Name as ProName,dt.DVSC,dt.tinhphi"
        s += ",dt.Qty,dt.ChiphiNV,dt.Price,dt.nhanviensua"
        s += ",dt.Qty*dt.ChiphiNV as Tongchiphi"
        s += ",Tongtien=case when dt.Tinhphi=1 then dt.Qty*dt.Price Else 0 END"
        s += " FROM Ls_OutMaintenance ls "
        s += " join ls_Objects o ON ls.ObjectId=o.s_ID"
        s += " JOIN Pr_OutMaintenance_Detail dt ON dt.OutMaintenanceId=ls.s_ID"
        s += " JOIN Ls_Products p ON dt.ProductID=p.s_ID"
        s += " Where ls.DayMonth>=@dtFrom AND ls.DayMonth<@dtTo"
        If nhanvien <> "" Then
            s += " AND dt.nhanviensua=@nhanvien"
        End If
        If CN <> 0 Then s += " AND ls.Machinhanh=@CN"
        s += " Order by dt.nhanviensua asc,ls.DayMonth asc"
        ' The range covers whole days: dtFrom is cut to midnight and included, and dtTo moves to
        ' the next midnight and is excluded. Example: dtTo on the 15th at 14:30 gives DayMonth
        ' earlier than the 16th at 00:00.
        Return getTableSQL(s, New SqlParameter() {New SqlParameter("@CN", CN), New SqlParameter("@nhanvien", nhanvien), New SqlParameter("@dtFrom", dtFrom.Date), New SqlParameter("@dtTo", dtTo.AddDays(1).Date)})
    End Function
End Class
