' Manages documents that move stock from one store to another, with headers in LS_Trans, lines in
' PR_TransDetails and per-store balances in PR_PRODUCT_STORE. Each saved line takes
' f_Exchange*f_Quantity off the source store and adds it to the destination store, and
' DELETE_Detail applies the exact reverse before lines are removed. UPDATEDB and DELETEDB each run
' in one M_Connection transaction: duplicate check, header write, stock reversal of old lines, new
' lines, optional Kiemtratonkho checks, then commit. Any False step returns early, and the Finally
' block rolls back. getProductPriceAtMove prices a move from stock-card receipts and fills
' tbNumber, and UPDATEDB later writes those rows to PR_TransImport.
Imports System.Data.SqlClient
Imports TorbeVia.Model

Public Class DALLS_Trans
    Inherits DALSQL
    ''' <summary>
    ''' Returns every header when isAll is True; otherwise only headers whose dt_DayMonth falls on a
    ''' calendar day from dtFrom to dtTo, both ends included, oldest first.
    ''' </summary>
    Public Function getListRepair(ByVal isAll As Boolean, ByVal dtFrom As Date, ByVal dtTo As Date) As DataTable
        Dim sql As String = "Select * from Ls_Trans"
        If isAll = False Then
            ' DATEDIFF counts day boundaries, so time parts are ignored: a row at 15:00 on the
            ' dtFrom day gives 0 for the first test and passes it.
            sql += " where Datediff(day,dt_DayMonth,@dtFrom)<=0 AND Datediff(day,dt_DayMonth,@dtTo)>=0"
        End If
        sql += " Order by dt_DayMonth asc"
        ' Both parameters are sent even when isAll is True; the unfiltered SQL simply does not
        ' reference them.
        Return getTableSQL(sql, New SqlParameter("@dtFrom", dtFrom), New SqlParameter("@dtTo", dtTo))
    End Function
    ''' <summary>
    ''' Returns True only after a commit. A failed transaction, a duplicate, a failed step, or an
    ''' exception (logged, then rolled back) all give False, the last one through the Boolean
    ''' default.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_Trans, ByVal tbNumber As DataTable) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then
            Return False

        Else
            Try
                Dim KT As Double = 0
                Dim ck As String = ""
                ' CheckDulicate gets the current s_ID along with the document number. A True
                ' result aborts before anything is written, and the Finally block rolls back the
                ' open transaction.
                Dim kq As Boolean = CheckDulicate(m.s_NumberID, m.s_ID)
                If kq = True Then
                    Return False

                End If

                Dim IsEdit As Boolean = False
                Dim sql As String
                ' An empty s_ID means a new document. The new id is stored in m before any SQL
                ' runs, so the lines below can point at it.
                If m.s_ID = "" Then
                    m.s_ID = getNewID()
                    ' The insert stamps dt_Create and dt_Edit with server time and takes
                    ' Machinhanh from the inherited m_Machinhanh, not from m.
                    sql = "Insert into [LS_Trans](Machinhanh,[s_ID], [s_NumberID], [dt_DayMonth], [s_StoreSource], "
                    sql += " [s_StoreDes], [m_Total], [s_Note], [s_Creator], [s_Editor], [dt_Create], [dt_Edit], "
                    sql += " [s_EmpSource], [s_EmpDes]) "
                    sql += " values(@Machinhanh,@s_ID, @s_NumberID, @dt_DayMonth, @s_StoreSource, @s_StoreDes, @m_Total, "
                    sql += " @s_Note, @s_Creator, @s_Editor, GETDATE(), GETDATE(), @s_EmpSource, @s_EmpDes)"
                Else
                    IsEdit = True
                    ' The update leaves s_Creator, dt_Create and Machinhanh as they were and only
                    ' refreshes dt_Edit.
                    sql = "Update [LS_Trans] set [s_NumberID]=@s_NumberID, [dt_DayMonth]=@dt_DayMonth, "
                    sql += " [s_StoreSource]=@s_StoreSource, [s_StoreDes]=@s_StoreDes, [m_Total]=@m_Total, "
                    sql += " [s_Note]=@s_Note, [s_Editor]=@s_Editor, [dt_Edit]=GETDATE(), "
                    sql += " [s_EmpSource]=@s_EmpSource, [s_EmpDes]=@s_EmpDes Where [s_ID]=@s_ID"
                End If
                ' One twelve-entry parameter set serves both statements; @s_Creator and
                ' @Machinhanh are simply unused by the UPDATE text.
                Dim arr(11) As SqlParameter
                arr(0) = New SqlParameter("@s_ID", m.s_ID)
                arr(1) = New SqlParameter("@s_NumberID", m.s_NumberID)
                arr(2) = New SqlParameter("@dt_DayMonth", m.dt_DayMonth)
                arr(3) = New SqlParameter("@s_StoreSource", m.s_StoreSource)
                arr(4) = New SqlParameter("@s_StoreDes", m.s_StoreDes)
                arr(5) = New SqlParameter("@m_Total", m.m_Total)
                arr(6) = New SqlParameter("@s_Note", m.s_Note)
                arr(7) = New SqlParameter("@s_Creator", m.s_Creator)
                arr(8) = New SqlParameter("@s_Editor", m.s_Editor)
                arr(9) = New SqlParameter("@s_EmpSource", m.s_EmpSource)
                arr(10) = New SqlParameter("@s_EmpDes", m.s_EmpDes)
                arr(11) = New SqlParameter("@Machinhanh", m_Machinhanh)
                Dim n As Boolean = execSQL(cn, sql, arr)

                If n = True Then
                    ' KiemtraXuatAm on the creator decides whether stock checks run. When it does,
                    ' the old lines are captured first so their products and stores can be
                    ' re-checked after the new lines are applied.
                    Dim isAm As Boolean = KiemtraXuatAm(m.s_Creator)
                    Dim tbOld As DataTable = Nothing
                    If IsEdit = True Then
                        If isAm = True Then
                            ' This read must happen before DELETE_Detail removes the rows, inside
                            ' the same transaction.
                            tbOld = getListDetail(cn, m.s_ID)
                        End If
                        ' Reverses the old lines' stock movement before the new lines are applied,
                        ' so an edited document is not counted twice. Example: an old line moved 5
                        ' from A to B and the new line moves 7. A gets +5 then −7, and B gets −5
                        ' then +7, so the net result is 7 moved.
                        If DELETE_Detail(cn, m.s_ID) = False Then
                            Return False
                        End If
                    End If
                    If m.arrDetail IsNot Nothing Then
                        For Each dd As MPR_TranDetail In m.arrDetail
                            ' Each line is linked to the header's s_ID, not to the visible
                            ' document number s_NumberID.
                            dd.s_NumberID = m.s_ID
                            If UPDATE_Detail(cn, dd) = False Then
                                Return False
                            End If
                        Next
                        ' Rows are expected in the shape getProductPriceAtMove builds: Product_ID,
                        ' NumberID, Qty and Price. Each row gets a fresh s_ID. These rows are only
                        ' saved when arrDetail is present.
                        If tbNumber IsNot Nothing Then
                            For Each dr As DataRow In tbNumber.Rows
                                Dim arrT(4) As SqlParameter
                                Dim NewID As String = ""
                                NewID = getNewID()
                                arrT(0) = New SqlParameter("@IDDetail", dr("Product_ID"))
                                arrT(1) = New SqlParameter("@NumberID", dr("NumberID"))
                                arrT(2) = New SqlParameter("@Qty", dr("Qty"))
                                arrT(3) = New SqlParameter("@Price", dr("Price"))
                                arrT(4) = New SqlParameter("@s_ID", NewID)
                                sql = "Insert into PR_TransImport(s_ID,IDDetail,NumberID,f_Qty,m_Price)values(@s_ID,@IDDetail,@NumberID,@Qty,@Price)"
                                If execSQL(cn, sql, arrT) = False Then
                                    Return False
                                End If
                            Next
                        End If
                        ' Runs after every line has moved stock, so each product is checked
                        ' against the source store's final balance; a False rolls back the whole
                        ' save.
                        If isAm = True Then
                            For Each dd As MPR_TranDetail In m.arrDetail
                                If Kiemtratonkho(cn, dd.s_Product_ID, m.s_StoreSource) = False Then
                                    Return False
                                End If
                            Next
                        End If
                    End If
                    If isAm = True Then

                        ' Reversing the old lines changed balances in both of their stores, so
                        ' each product is re-checked in its old source store and its old
                        ' destination store. tbOld must therefore carry s_Product_ID,
                        ' s_StoreSource and s_StoreDes.
                        If tbOld IsNot Nothing Then
                            For Each dr As DataRow In tbOld.Rows

                                If Kiemtratonkho(cn, dr("s_Product_ID").ToString, dr("s_StoreSource").ToString) = False Then
                                    Return False

                                End If
                                If Kiemtratonkho(cn, dr("s_Product_ID").ToString, dr("s_StoreDes").ToString) = False Then
                                    Return False
                                End If
                            Next
                        End If
                    End If

                    ' This is the only point where the header, lines and stock changes become
                    ' permanent.
                    cn.Commit()
                    Return True

                End If
            Catch ex As Exception
                If cn IsNot Nothing Then
                    cn.Rollback()
                End If
                WriteLog(ex.Message)
            Finally
                If cn.m_Transaction IsNot Nothing Then
                    cn.Rollback()
                End If
            End Try
        End If
    End Function
    ''' <summary>
    ''' Inserts one line and moves its stock in a single batch. ADDProductStore must succeed for
    ''' both the source and the destination store first, otherwise the method returns False before
    ''' any insert.
    ''' </summary>
    Private Function UPDATE_Detail(ByVal cn As M_Connection, ByVal m As MPR_TranDetail) As Boolean
        Dim ck As String = ""
        If ADDProductStore(cn, m.s_Product_ID, m.s_StoreSource, ck) = False Then
            Return False
        End If
        If ADDProductStore(cn, m.s_Product_ID, m.s_StoreDes, "") = False Then
            Return False
        End If
        ' An existing line id is kept, so ids survive the delete-and-reinsert done on edit.
        If m.s_ID = "" Then
            m.s_ID = getNewID()
        End If
        Dim sql As String
        ' The batch inserts the line with b_IsUpdate fixed to 1, then adjusts the two store rows.
        ' Example: f_Exchange 12 and f_Quantity 3 take 36 off the source store and add 36 to the
        ' destination store.
        sql = "Insert into [PR_TransDetails](QuidoiDVT,b_IsUpdate,[s_ID], [s_NumberID], [s_Product_ID], [s_Unit], [f_Exchange], "
        sql += " [s_StoreSource], [s_StoreDes], [f_Quantity], [m_Price], [s_ImportID], [s_Note], "
        sql += " [f_QuantityOrder],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5]) "
        sql += " values(@QuidoiDVT,1,@s_ID, @s_NumberID, @s_Product_ID, @s_Unit, @f_Exchange, @s_StoreSource, "
        sql += " @s_StoreDes, @f_Quantity, @m_Price, @s_ImportID, @s_Note, @f_QuantityOrder,@f_QD1,@f_QD2,@f_QD3,@f_QD4,@f_QD5)" & vbCrLf
        ' If no PR_PRODUCT_STORE row matches a product and store, the UPDATE touches zero rows and
        ' that balance is not changed.
        sql += " UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock-(@f_Exchange*@f_Quantity) "
        sql += " WHERE s_Product_ID=@s_Product_ID and s_Store_ID=@s_StoreSource" & vbCrLf
        sql += " UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock+(@f_Exchange*@f_Quantity) "
        sql += " WHERE s_Product_ID=@s_Product_ID and s_Store_ID=@s_StoreDes"
        ' @s_Unit is filled from s_UnitID, which getInfoDetail copies from s_Unit when loading.
        Dim arr(17) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", m.s_ID)
        arr(1) = New SqlParameter("@s_NumberID", m.s_NumberID)
        arr(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        arr(3) = New SqlParameter("@s_Unit", m.s_UnitID)
        arr(4) = New SqlParameter("@f_Exchange", m.f_Exchange)
        arr(5) = New SqlParameter("@s_StoreSource", m.s_StoreSource)
        arr(6) = New SqlParameter("@s_StoreDes", m.s_StoreDes)
        arr(7) = New SqlParameter("@f_Quantity", m.f_Quantity)
        arr(8) = New SqlParameter("@m_Price", m.m_Price)
        arr(9) = New SqlParameter("@s_ImportID", m.s_ImportID)
        arr(10) = New SqlParameter("@s_Note", m.s_Note)
        arr(11) = New SqlParameter("@f_QuantityOrder", m.f_QuantityOrder)
        arr(12) = New SqlParameter("@f_QD1", m.f_QD1)
        arr(13) = New SqlParameter("@f_QD2", m.f_QD2)
        arr(14) = New SqlParameter("@f_QD3", m.f_QD3)
        arr(15) = New SqlParameter("@f_QD4", m.f_QD4)
        arr(16) = New SqlParameter("@f_QD5", m.f_QD5)
        arr(17) = New SqlParameter("@QuidoiDVT", m.QuidoiDVT)
        Return execSQL(cn, sql, arr)
    End Function
    ''' <summary>
    ''' Undoes the stock effect of every line of the document, then deletes the lines. It returns
    ''' False if the grouped read fails or any reversal fails. A document with no lines skips the
    ''' loop and returns the result of the delete.
    ''' </summary>
    Public Function DELETE_Detail(ByVal cn As M_Connection, ByVal s_Trans_ID As String) As Boolean
        Dim sql As String
        Dim ck As String = ""
        ' Grouping gives one reversal per product and store pair. Example: two A→B lines for one
        ' product, 2×6 and 1×4, give Qty 16, so A gets +16 and B gets −16.
        sql = "Select s_Product_ID, s_StoreSource, s_StoreDes,Sum(f_ExChange*f_Quantity) as Qty from pr_transdetails where s_NumberID=@s_ID Group by s_Product_ID, s_StoreSource, s_StoreDes"
        Dim tb As DataTable = getTableSQL(cn, sql, New SqlParameter("@s_ID", s_Trans_ID))
        If tb Is Nothing Then
            Return False
        End If
        For Each dr As DataRow In tb.Rows

            Dim arr(3) As SqlParameter
            arr(0) = New SqlParameter("@s_Product_ID", dr("s_Product_ID"))
            arr(1) = New SqlParameter("@s_StoreSource", dr("s_StoreSource"))
            arr(2) = New SqlParameter("@s_StoreDes", dr("s_StoreDes"))
            arr(3) = New SqlParameter("@Qty", dr("Qty"))
            ck = "UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock+@Qty "
            ck += " WHERE s_Product_ID=@s_Product_ID and s_Store_ID=@s_StoreSource" & vbCrLf
            ck += " UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock-@Qty"
            ck += " WHERE s_Product_ID=@s_Product_ID and s_Store_ID=@s_StoreDes"
            If execSQL(cn, ck, arr) = False Then
                Return False
            End If
        Next
        ' The delete comes last because the reversal above reads these same rows.
        sql = "Delete from PR_TransDetails where [s_NumberID]=@s_ID"
        Return execSQL(cn, sql, New SqlParameter("@s_ID", s_Trans_ID))
    End Function
    ''' <summary>
    ''' Loads the lines in i_IDsort order from V_TranDetail and hands the raw table back through
    ''' tbOld, which is Nothing if the query failed. It returns an empty list, never Nothing. This
    ''' read uses no transaction.
    ''' </summary>
    Public Function getInfoDetail(ByVal s_Trans_ID As String, Optional ByRef tbOld As DataTable = Nothing) As IList(Of MPR_TranDetail)
        Dim sql As String = "Select * from V_TranDetail Where s_NumberID=@s_Trans_ID Order by i_IDsort"
        Dim tb As DataTable = getTableSQL(sql, New SqlParameter("@s_Trans_ID", s_Trans_ID))
        tbOld = tb
        Dim arr As IList(Of MPR_TranDetail) = New List(Of MPR_TranDetail)
        Dim i As Integer
        If tb Is Nothing Then
            Return arr
        End If
        For i = 0 To tb.Rows.Count - 1
            Dim dti As MPR_TranDetail
            If tb IsNot Nothing Then
                If tb.Rows.Count > 0 Then
                    dti = New MPR_TranDetail
                    dti.s_ID = IsNull(tb.Rows(i)("s_ID"), "")
                    dti.s_NumberID = IsNull(tb.Rows(i)("s_NumberID"), "")
                    dti.s_Product_ID = IsNull(tb.Rows(i)("s_Product_ID"), "")
                    dti.ProductIDchar = IsNull(tb.Rows(i)("Product_IDchar"), "")
                    dti.s_Product_Name = IsNull(tb.Rows(i)("Product_Name"), "")
                    dti.s_Unit = IsNull(tb.Rows(i)("s_Unit"), "")
                    ' s_UnitID mirrors s_Unit, so re-saving an unchanged list through
                    ' UPDATE_Detail writes the same unit back.
                    dti.s_UnitID = dti.s_Unit
                    ' OriginUnit is read only when the view supplies that column; otherwise it
                    ' falls back to the line's unit.
                    If tb.Columns.Contains("OriginUnit") Then
                        dti.OriginUnit = IsNull(tb.Rows(i)("OriginUnit"), "")
                    Else
                        dti.OriginUnit = dti.s_Unit
                    End If

                    dti.f_Exchange = IsNull(tb.Rows(i)("f_Exchange"), 0)
                    dti.s_StoreSource = IsNull(tb.Rows(i)("s_StoreSource"), "")
                    dti.s_StoreDes = IsNull(tb.Rows(i)("s_StoreDes"), "")
                    dti.f_Quantity = IsNull(tb.Rows(i)("f_Quantity"), 0)
                    dti.m_Price = IsNull(tb.Rows(i)("m_Price"), 0)
                    dti.s_ImportID = IsNull(tb.Rows(i)("s_ImportID"), "")
                    dti.s_Note = IsNull(tb.Rows(i)("s_Note"), "")
                    dti.f_QuantityOrder = IsNull(tb.Rows(i)("f_QuantityOrder"), 0)
                    dti.i_IDsort = IsNull(tb.Rows(i)("i_IDsort"), 0)
                    dti.f_QD1 = IsNull(tb.Rows(i)("f_QD1"), 0)
                    dti.f_QD2 = IsNull(tb.Rows(i)("f_QD2"), 0)
                    dti.f_QD3 = IsNull(tb.Rows(i)("f_QD3"), 0)
                    dti.f_QD4 = IsNull(tb.Rows(i)("f_QD4"), 0)
                    dti.f_QD5 = IsNull(tb.Rows(i)("f_QD5"), 0)
                    dti.s_Specification = IsNull(tb.Rows(i)("s_Specification"), "")
                    dti.s_Quantification = IsNull(tb.Rows(i)("s_Quantification"), "")
                    dti.s_Color = IsNull(tb.Rows(i)("s_Color"), "")
                    dti.i_Grossweight = IsNull(tb.Rows(i)("i_Grossweight"), 0)
                    dti.i_Netweight = IsNull(tb.Rows(i)("i_Netweight"), 0)
                    arr.Add(dti)
                End If
            End If
        Next
        Return arr
    End Function

    ''' <summary>
    ''' True when column c of the procedure's first row is above zero. If the query returns Nothing,
    ''' no branch returns a value, so the result is the Boolean default, False.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_NumberID As String, ByVal s_ID As String) As Boolean
        Dim s As String = "Exec [sp_CheckDulicate_Trans] @s_NumberID , @s_ID"
        Dim tb As DataTable = getTableSQL(s, New SqlParameter("@s_NumberID", s_NumberID), New SqlParameter("@s_ID", s_ID))
        If tb IsNot Nothing Then
            If tb.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        Else
        End If
    End Function
    ''' <summary>
    ''' Returns False when any v_thekho row for this store_ID has a MaNghiepVu starting with XH. It
    ''' returns True when there are no such rows, and also when the query returns Nothing.
    ''' </summary>
    Public Function checkDelete(ByVal id As String) As Boolean

        Dim sql As String = "select * from v_thekho where store_ID=@id  AND MaNghiepVu LIKE 'XH%' "
        Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@id", id))
        If Not (dt Is Nothing) AndAlso dt.Rows.Count > 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Deletes a document in one transaction: capture the old lines if checks apply, reverse their
    ''' stock and delete them, delete the header, re-check, then commit. The check flag comes from
    ''' the logged-in user m_UIDLogin, unlike UPDATEDB, which uses the document creator.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then
            Return False

        Else
            Try
                Dim sql As String = ""
                Dim sqlupdate As String = ""
                Dim tbOld As DataTable = Nothing
                Dim isAm As Boolean = KiemtraXuatAm(m_UIDLogin)
                If isAm = True Then
                    ' The old lines are needed after the delete, so a failed read aborts the whole
                    ' delete.
                    tbOld = getListDetail(cn, ID)
                    If tbOld Is Nothing Then
                        Return False
                    End If
                End If

                If Not DELETE_Detail(cn, ID) Then
                    Return False
                End If
                sql = "Delete from LS_Trans where [s_ID]=@s_ID  "
                If execSQL(cn, sql, New SqlParameter("@s_ID", ID)) = True Then
                    If isAm = True Then
                        For Each dr As DataRow In tbOld.Rows
                            ' Reversal adds stock back to the source store and removes it only
                            ' from the destination store, so only destination balances are
                            ' re-checked.
                            If Kiemtratonkho(cn, dr("s_Product_ID").ToString, dr("s_StoreDes").ToString) = False Then
                                Return False
                            End If

                        Next
                    End If

                    cn.Commit()
                    Return True
                End If
            Catch ex As Exception
                If cn IsNot Nothing Then
                    cn.Rollback()
                End If
                WriteLog(ex.Message)
            Finally
                If cn.m_Transaction IsNot Nothing Then
                    cn.Rollback()
                End If
            End Try

        End If
    End Function

    ''' <summary>
    ''' Maps one header row to MLS_Trans, with null dates defaulting to Now and null text to empty.
    ''' It also loads the lines, passing tbOld through to getInfoDetail. A Nothing row yields an
    ''' empty MLS_Trans.
    ''' </summary>
    Private Function setInfo(ByVal dr As DataRow, Optional ByRef tbOld As DataTable = Nothing) As MLS_Trans
        Dim s As New MLS_Trans
        If dr IsNot Nothing Then
            s.s_ID = IsNull(dr("s_ID"), "")
            s.s_NumberID = IsNull(dr("s_NumberID"), "")
            s.dt_DayMonth = IsNull(dr("dt_DayMonth"), Now)
            s.s_StoreSource = IsNull(dr("s_StoreSource"), "")
            s.s_StoreDes = IsNull(dr("s_StoreDes"), "")
            s.m_Total = IsNull(dr("m_Total"), 0)
            s.s_Note = IsNull(dr("s_Note"), "")
            s.i_IDSort = IsNull(dr("i_IDSort"), 0)
            s.s_Creator = IsNull(dr("s_Creator"), "")
            s.s_Editor = IsNull(dr("s_Editor"), "")
            s.dt_Create = IsNull(dr("dt_Create"), Now)
            s.dt_Edit = IsNull(dr("dt_Edit"), Now)
            s.s_EmpSource = IsNull(dr("s_EmpSource"), "")
            s.s_EmpDes = IsNull(dr("s_EmpDes"), "")
            s.Machinhanh = IsNull(dr("Machinhanh"), 0)
            s.arrDetail = getInfoDetail(s.s_ID, tbOld)
        End If
        Return s
    End Function

    ''' <summary>
    ''' Returns Nothing when the query fails, an empty MLS_Trans when no row matches, and otherwise
    ''' the first row mapped with its lines.
    ''' </summary>
    Public Function getInfo(ByVal ID As String, Optional ByRef tbOld As DataTable = Nothing) As MLS_Trans
        Dim sql As String = "Exec [sp_getInfo_Trans] @s_ID"
        Dim tb As DataTable = getTableSQL(sql, New SqlParameter("@s_ID", ID))
        If tb Is Nothing Then
            Return Nothing
        End If
        Dim m As New MLS_Trans
        If tb.Rows.Count > 0 Then
            m = setInfo(tb.Rows(0), tbOld)
        End If

        Return m
    End Function

    ''' <summary>
    ''' Builds the list from V_Trans with a date condition from getQueryDate for cseTime. A branch
    ''' filter from PhanQuyenChinhanh is added when m_Multichinhanh is set. Rows are ordered newest
    ''' day first, then by i_IDSort descending.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
        Dim sql As String = "exec [sp_getList_Case_Trans] @caseTime,@fromDate,@toDate "
        sql = "Select v.* from V_Trans v where 1=1 " + getQueryDate(cseTime, fromDate, toDate, "v.dt_DayMonth")
        If m_Multichinhanh Then
            sql += PhanQuyenChinhanh(uid, "v")
        End If
        sql += " order by v.dt_DayMonth desc, v.i_IDSort desc"
        Return getTableSQL(sql, New SqlParameter("@fromDate", fromDate), New SqlParameter("@toDate", toDate), New SqlParameter("@caseTime", cseTime))
    End Function

    ''' <summary>
    ''' Runs on the caller's transaction connection, so it sees the lines as they are inside that
    ''' transaction, before DELETE_Detail removes them. It may return Nothing.
    ''' </summary>
    Public Function getListDetail(ByVal cn As M_Connection, ByVal s_ID As String) As DataTable
        Dim sql As String = "Exec [sp_getListDetail_Trans] @s_ID"
        Dim tb As DataTable = getTableSQL(cn, sql, New SqlParameter("@s_ID", s_ID))

        Return tb

    End Function

    ''' <summary>
    ''' Totals each product's base quantity (f_Quantity*f_exchange) across all lines of the
    ''' document, whatever their stores.
    ''' </summary>
    Public Function getListDetail_group(ByVal s_ID) As DataTable
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", s_ID)
        Dim sql As String = ""
        sql = " select s_product_id, sum(f_Quantity*f_exchange) as qty "
        sql += " from pr_transdetails where s_Numberid=@s_ID group by s_product_id"
        Return getTableSQL(sql, arr)
    End Function

    Public Function getListStore() As DataTable
        Dim dls As New DALLS_Stores
        Dim tb As DataTable = dls.getList()
        If tb Is Nothing Then
            Return Nothing
        End If
        Return tb
    End Function


    ''' <summary>
    ''' Puts a select-all row at index 0 with s_ID "-1" and both name columns set to m_SelectAll, so
    ''' a list built from this table starts with that choice.
    ''' </summary>
    Public Function getListGroup() As DataTable
        Dim dls As New DALLS_ProductGroups
        Dim tb As DataTable = dls.getList()
        Dim r As DataRow = tb.NewRow
        r("s_ID") = "-1"
        r("s_ProductGroup_ID") = m_SelectAll
        r("s_Name") = m_SelectAll
        tb.Rows.InsertAt(r, 0)
        Return tb

    End Function

    ''' <summary>
    ''' Picks products for a move in one of three modes. With isCheckInstock False, it lists all
    ''' visible non-service products with stock shown as 0. With isCheckInstock True and an empty
    ''' s_ID, it lists only products with positive stock in the store. With isCheckInstock True and
    ''' an existing document, it first adds back what this document already took from the store.
    ''' </summary>
    Public Function getListProductInstock(ByVal isCheckInstock As Boolean, ByVal s_ID As String, ByVal s_Store_ID As String, ByVal GroupID As String) As DataTable
        Dim arr(2) As SqlParameter
        arr(0) = New SqlParameter("@s_NumberID", s_ID)
        arr(1) = New SqlParameter("@s_Store_ID", s_Store_ID)
        arr(2) = New SqlParameter("@GroupID", GroupID)
        Dim sql As String = ""
        Dim ck As String = ""

        If isCheckInstock = True Then

            'Edit theo tồn kho thực tế khi lưu
            If s_ID = "" Then
                sql = " select pr.s_store_id, pr.f_curinstock, ls.*  "
                sql += " from ls_products ls join pr_product_store pr on ls.s_id=pr.s_product_id   "
                sql += " Where pr.s_store_id=@s_Store_ID and pr.f_curinstock>0 and ls.b_Visible=1 "
                If GroupID <> "" Then
                    sql += "    and ls.s_ProductGroupID=@GroupID"

                End If
                sql += " Order by ls.s_Product_ID, ls.s_Name asc  "
            Else
                ' Adding the document's own outflow back shows stock as it stood before this
                ' document. Example: 4 left in the store and 6 already moved out by the document
                ' show as 10.
                sql = " select pr.s_store_id, (pr.f_curinstock + isnull(t.Qty,0)) as  f_curinstock, ls.*  "
                sql += " from ls_products ls join pr_product_store pr on ls.s_id=pr.s_product_id   "
                ' The subquery counts only lines whose source is this store, grouped by product.
                sql += " left join (Select s_Product_ID,sum(f_Exchange*f_Quantity) as Qty from PR_TransDetails where s_NumberID=@s_NumberID and s_StoreSource=@s_Store_ID Group by s_Product_ID) as t "
                sql += " On pr.s_Product_ID=t.s_Product_ID"
                sql += " Where pr.s_store_id=@s_Store_ID and (pr.f_curinstock + isnull(t.Qty,0))>0 and ls.b_Visible=1"
                If GroupID <> "" Then
                    sql += "    and ls.s_ProductGroupID=@GroupID"
                End If
                sql += " Order by ls.s_Product_ID, ls.s_Name asc  "
            End If
        Else
            ' The store id is echoed and stock is cast to float, so the result keeps the same
            ' columns and types as the stock-checked branches.
            sql = " select @s_Store_ID as s_store_id, cast(0 as float) as f_curinstock, ls.*  "
            sql += " from ls_products ls  "
            sql += " Where ls.b_Visible=1 and isnull(ls.b_IsService,0)=0"
            If GroupID <> "" Then
                sql += "    and ls.s_ProductGroupID=@GroupID"

            End If
            sql += " Order by ls.s_Product_ID, ls.s_Name asc  "
        End If

        Dim tbInstore As DataTable
        tbInstore = getTableSQL(sql, arr)

        Return tbInstore
    End Function
    ''' <summary>
    ''' Prices a quantity taken from a store at a date. It allocates the on-hand stock to receipts
    ''' newest first, then consumes Qty from the oldest of those layers, appends each slice to
    ''' tbNumber and returns the weighted average price. Example: on hand 10, receipts newest first
    ''' R1 6@5 and R2 8@4. Layers are R1 6 and R2 4. Qty 7 takes 4@4 and 3@5, so 31/7 ≈ 4.43.
    ''' </summary>
    Public Function getProductPriceAtMove(ByRef tbNumber As DataTable, ByVal s_NumberID As String, ByVal s_StoreID As String, ByVal s_ProductID As String, ByVal Qty As Double, ByVal dt_Date As Date) As Double
        Dim s As String = ""

        Dim arr(3) As SqlParameter
        arr(0) = New SqlParameter("@store_ID", s_StoreID)
        arr(1) = New SqlParameter("@Product_ID", s_ProductID)
        arr(2) = New SqlParameter("@dayMonth", dt_Date)
        arr(3) = New SqlParameter("@s_NumberID", s_NumberID)
        s = "Select v.QImport*v.Exchange as QBegin,"
        s += " v.[IDDetail],v.[ID],v.NumberID,v.Product_ID ,v.Store_ID,v.DayMonth ,v.OriPrice/Exchange as Price ,v.MaNghiepvu,v.QImport*v.Exchange as QImport,v.Ordinal,v.i_IDSort "
        s += " from v_thekho v"
        ' DATEADD(day,1,DATEDIFF(day,0,@dayMonth)) is midnight at the start of the next day, so
        ' the whole dt_Date day is included whatever its time part.
        s += " where v.QImport>0 and v.DayMonth<DATEADD(day,1,DATEDIFF(day,0,@dayMonth))"
        s += " and Store_ID=@store_ID and Product_ID=@Product_ID"
        If s_NumberID <> "" Then
            s += " and [ID]<>@s_NumberID"
        End If
        ' Style 111 drops the time, so receipts are ordered by day descending, then by Ordinal
        ' ascending and i_IDSort descending within a day.
        s += " Order by CAST(Convert(nvarchar(10),v.DayMonth, 111) as smalldatetime) desc,v.Ordinal asc,v.i_IDSort desc"
        Dim dtThekho As DataTable = getTableSQL(s, arr)

        ' Fresh parameter objects with the same values are built for the on-hand query.
        arr(0) = New SqlParameter("@store_ID", s_StoreID)
        arr(1) = New SqlParameter("@Product_ID", s_ProductID)
        arr(2) = New SqlParameter("@dayMonth", dt_Date)
        arr(3) = New SqlParameter("@s_NumberID", s_NumberID)
        ' On-hand quantity at the date is total receipts minus total issues in base units, with
        ' the document itself excluded when s_NumberID is given. isnull makes it 0 when there are
        ' no rows.
        s = "Select isnull(sum((v.QImport-v.QOrder)*v.Exchange),0) as QInstock"
        s += " from v_thekho v"
        s += " where v.DayMonth<DATEADD(day,1,DATEDIFF(day,0,@dayMonth))"
        s += " and Store_ID=@store_ID and Product_ID=@Product_ID"
        If s_NumberID <> "" Then
            s += " and [ID]<>@s_NumberID"
        End If

        Dim tbTong As DataTable = getTableSQL(s, arr)
        Dim Qinstock As Double = tbTong.Rows(0)("QInstock")
        Dim pos As Integer = 0
        Dim dt As New DataTable
        dt.Columns.Add("ID")
        dt.Columns.Add("Qty", GetType(Double))
        dt.Columns.Add("Price", GetType(Double))
        dt.Columns.Add("DayMonth", GetType(Date))
        dt.Columns.Add("Ordinal", GetType(Integer))
        dt.Columns.Add("i_IDSort", GetType(Integer))
        dt.Columns.Add("STT", GetType(Integer))
        While Qinstock > 0 And pos < dtThekho.Rows.Count
            ' The test is strict, so a receipt exactly equal to the remaining stock falls to the
            ' else branch, which takes the whole remainder and ends allocation.
            If Qinstock > dtThekho.Rows(pos)("QImport") Then
                Dim r As DataRow = dt.NewRow
                r("STT") = pos
                r("ID") = dtThekho.Rows(pos)("IDDetail")
                r("Qty") = dtThekho.Rows(pos)("QImport")
                r("DayMonth") = dtThekho.Rows(pos)("DayMonth")
                r("Ordinal") = dtThekho.Rows(pos)("Ordinal")
                r("i_IDSort") = dtThekho.Rows(pos)("i_IDSort")
                r("Price") = dtThekho.Rows(pos)("Price")
                dt.Rows.Add(r)
                Qinstock = Qinstock - dtThekho.Rows(pos)("QImport")
            Else
                If Qinstock > 0 Then
                    Dim r As DataRow = dt.NewRow
                    r("STT") = pos
                    r("ID") = dtThekho.Rows(pos)("IDDetail")
                    r("Qty") = Qinstock
                    r("Price") = dtThekho.Rows(pos)("Price")
                    r("DayMonth") = dtThekho.Rows(pos)("DayMonth")
                    r("Ordinal") = dtThekho.Rows(pos)("Ordinal")
                    r("i_IDSort") = dtThekho.Rows(pos)("i_IDSort")
                    dt.Rows.Add(r)
                    Qinstock = 0
                End If
            End If
            pos = pos + 1
        End While
        ' Zero slices are dropped, and sorting STT descending reverses the allocation, so the
        ' oldest receipt still holding stock is consumed first.
        Dim rows As DataRow() = dt.Select("Qty>0", "STT desc")
        pos = 0
        Dim TotalMoney As Double = 0
        Dim Qtys As Double = Qty
        While Qty > 0 And pos < rows.Length
            Dim row As DataRow = tbNumber.NewRow

            row("Price") = rows(pos)("Price")
            ' Each slice records the receipt line id in NumberID. UPDATEDB later writes these rows
            ' to PR_TransImport.
            row("Product_ID") = ""
            row("NumberID") = rows(pos)("ID")
            ' If stock runs out before Qty is covered, the uncovered part adds nothing to
            ' TotalMoney, but the divisor below is still the full requested quantity.
            If Qty >= rows(pos)("Qty") Then
                TotalMoney = TotalMoney + rows(pos)("Qty") * rows(pos)("Price")
                row("Qty") = rows(pos)("Qty")
                Qty = Qty - rows(pos)("Qty")
            Else
                TotalMoney = TotalMoney + Qty * rows(pos)("Price")
                row("Qty") = Qty
                Qty = 0
            End If
            tbNumber.Rows.Add(row)
            pos = pos + 1
        End While
        ' A zero or negative request returns 0 instead of dividing by zero.
        If Qtys > 0 Then
            Return TotalMoney / Qtys
        End If
        Return 0
    End Function

    Public Function getListUnitImport() As DataTable
        Dim dalunit As New DALPR_Product_Units
        Return dalunit.getListUnitImport
    End Function

    ''' <summary>
    ''' Returns the s_ID of the first row from sp_getItemID_Trans for the given nCase and IDSort, or
    ''' an empty string when the query fails or finds nothing.
    ''' </summary>
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim s As String = ""
        Dim arr(1) As SqlParameter
        arr(0) = New SqlParameter("@IDSort", IDSort)
        arr(1) = New SqlParameter("@nCase", nCase)
        Dim sql As String = "Exec [sp_getItemID_Trans] @nCase,@IDSort"
        Dim tb As DataTable = getTableSQL(sql, arr)
        If tb IsNot Nothing Then
            If tb.Rows.Count > 0 Then
                s = tb.Rows(0)("s_ID")
            End If
        End If
        Return s
    End Function
    ''' <summary>
    ''' Records the confirm flag, the user and the server time, whether isOk is True or False. It
    ''' runs outside any transaction and returns the execSQL result.
    ''' </summary>
    Public Function Confirm(ByVal id As String, ByVal uid As String, ByVal isOk As Boolean) As Boolean
        Dim sql As String = "Update ls_trans set isConfirm=@isOk,uConfirm=@uConfirm,dtConfirm=getdate() where s_ID=@id"
        Return execSQL(sql, New SqlParameter("@id", id), New SqlParameter("@isOk", isOk), New SqlParameter("@uConfirm", uid))
    End Function
    ''' <summary>
    ''' A NULL isConfirm counts as not confirmed, the same as 0.
    ''' </summary>
    Public Function countNotConfirm() As Integer
        Dim sql As String = "select count(*)as c from ls_trans where isnull(isconfirm,0)=0"
        Dim tb As DataTable = getTableSQL(sql)
        Return CInt(tb.Rows(0)(0))
    End Function
End Class
