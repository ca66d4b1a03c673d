' Reads and writes "other" stock imports: a header row in Ls_Import_Other and its line rows in
' PR_ImportDetail_Other, using the SQL helpers inherited from DALSQL. UPDATEDB saves a header and
' all of its lines inside one transaction from CreateTransaction. It inserts or updates the
' header, and on update it clears the old lines with DELETE_Detail. It then writes each line
' through UPDATE_Detail, which also raises f_CurInstock in PR_PRODUCT_STORE. DELETEDB removes an
' import in its own transaction and calls DALLS_CheckStore.UpdateFromOtherOrder before committing.
' getInfo and getInfoDetail load an import into MLs_Imports and MPR_ImportDetail objects. Every
' write in a save must go through the same M_Connection so that one commit or rollback covers all
' of them.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Data.SqlClient
Public Class DALLS_OtherImport
    Inherits TorbeVia.DAL.DALSQL
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        ' Sets IsDuyet on the single header whose s_ID matches and returns whatever execSQL
        ' reports.
        Return execSQL("Update Ls_Import_Other set IsDuyet=@trangthai where s_ID=@ID", _
                   New SqlParameter("@trangthai", trangthai), New SqlParameter("@ID", ID))
    End Function
    Public Function CheckDulicate(ByVal s_ID As String, ByVal ImportID As String) As Boolean
        ' The procedure is expected to return a row with a count column c, and a value above zero
        ' counts as a duplicate. Parameters bind by name, so their order in the array need not
        ' match the call text.
        Dim str As String = "Exec sp_CheckDulicate_Import_Other @s_ID,@ImportID"
        Dim param(1) As SqlParameter
        param(0) = New SqlParameter("@ImportID", ImportID)
        param(1) = New SqlParameter("@s_ID", s_ID)
        ' A Nothing result reports no duplicate. Otherwise dt.Rows(0) requires the procedure to
        ' return at least one row.
        Dim dt As DataTable = getTableSQL(str, param)
        If dt Is Nothing Then Return False
        If dt.Rows(0)("c") > 0 Then Return True
    End Function
    ''' <summary>
    ''' Each case sends two SELECTs in one batch, so the DataSet holds headers in table 0 and their
    ''' detail rows in table 1. Case 0 returns every import. Case 1 returns only those with b_isSend
    ''' null or 0. Case 2 returns only the import whose s_ID equals ID.
    ''' </summary>
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim sql As String = ""
        Select Case nCase
            Case 0
                sql = "Select * from Ls_Import_Other"
                sql &= " Select dt.* from PR_ImportDetail_Other dt,Ls_Import_Other ls where dt.s_Import_ID=ls.s_ID"
            Case 1
                sql = "Select * from Ls_Import_Other where isnull(b_isSend,0)=0"
                sql &= " Select dt.* from PR_ImportDetail_Other dt,Ls_Import_Other ls where dt.s_Import_ID=ls.s_ID and isnull(ls.b_isSend,0)=0"
            Case 2
                sql = "Select * from Ls_Import_Other where s_ID=@ID "
                sql &= " Select dt.* from PR_ImportDetail_Other dt,Ls_Import_Other ls where dt.s_Import_ID=ls.s_ID and dt.s_Import_ID=@ID"
        End Select
        ' @ID is added on every call, although only case 2 refers to it. ID defaults to an empty
        ' string.
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@ID", ID)
        Dim ds As DataSet = getDatasetSQL(sql, param)
        Return ds
    End Function
    Public Function GetlistNonUpload(ByVal nCase As Integer) As DataTable
        Dim sql As String = ""
        ' Adds a constant false bit column isSelect in front of each header that has not been
        ' sent.
        sql = "Select cast(0 as bit) as isSelect, * from Ls_Import_Other where isnull(b_isSend,0)=0"
        Dim dt As DataTable = getTableSQL(sql)
        Return dt
    End Function
    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        ' Marks the header as sent and stamps dt_DateSend with server time. UPDATEDB sets b_isSend
        ' back to 0 on every edit, so an edited import appears again in the unsent lists.
        Dim sql As String = "Update Ls_Import_Other set b_isSend=1,dt_DateSend=getdate() where s_ID=@ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@ID", ID)
        Return execSQL(sql, param)
    End Function
    ''' <summary>
    ''' ID is ByRef. On success the caller's variable is overwritten with the stored
    ''' s_NumberDownload, replacing the import key. When no row has a non-empty value, the method
    ''' returns False and ID keeps its original value.
    ''' </summary>
    Public Function CheckNumberIsDownLoad(ByRef ID As String) As Boolean
        Dim sql As String = "Select isnull(s_NumberDownload,'') as ID from Ls_Import_Other where s_ID=@ID and isnull(s_NumberDownload,'')<>''"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@ID", ID)
        Dim dt As DataTable = getTableSQL(sql, param)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                ID = dt.Rows(0)("ID")
                Return True
            End If
        End If
        Return False
    End Function
    Public Function getinfoPrint(ByVal ID As String, ByVal Xemgiamua As Boolean) As DataSet
        Dim str As String = ""

        ' One batch returns three result sets: the object row linked through the header's
        ' s_Object_ID, the header from V_Import_Other, and its lines from v_ImportDetail_Other.
        str &= " Select v.* from V_FullObjects v"
        str &= " Left JOIN Ls_Import_Other i ON i.s_Object_ID=v.s_ID"
        str &= " where i.s_ID=@ID"

        str &= " Select v.* from V_Import_Other v"
        str &= " where v.s_ID=@ID"


        str &= " Select dt.* from v_ImportDetail_Other dt"
        str &= " where dt.s_Import_ID=@ID"

        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@ID", ID)
        Dim ds As DataSet = getDatasetSQL(str, param)
        If Not ds Is Nothing Then
            ' Renaming the tables by position lets callers and the loops below look them up by
            ' view name. This relies on the three SELECTs staying in this order.
            ds.Tables(0).TableName = "V_FullObjects"
            ds.Tables(1).TableName = "V_Import_Other"


            ds.Tables(2).TableName = "v_ImportDetail_Other"
            ' When Xemgiamua is False, the price, discount and total fields of each line, plus
            ' m_ImportTotal and s_Word on the header, are blanked in the returned DataSet only.
            ' The database rows are left untouched.
            If Not Xemgiamua Then
                For Each dr As DataRow In ds.Tables("v_ImportDetail_Other").Rows
                    dr("m_Price") = 0
                    dr("m_Discount") = 0
                    dr("f_Discount") = 0
                    dr("m_Total") = 0
                Next
                For Each dr As DataRow In ds.Tables("V_Import_Other").Rows
                    dr("m_ImportTotal") = 0
                    dr("s_Word") = ""
                Next
            End If
        End If
        Return ds
    End Function


    Public Function UPDATEDB(ByVal m As MLs_Imports) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try

            Dim sql As String = ""
            Dim sql1 As String = ""
            Dim sql2 As String = ""
            Dim update As Boolean = False

            ' An empty s_ID means a new import. getNewID's key is written back into m.s_ID, so the
            ' caller holds the new key after the save.
            If m.s_ID = "" Then
                m.s_ID = getNewID()
                sql = "Insert into Ls_Import_Other"
                ' New headers start with IsDuyet = 0, and dt_Create and dt_LastUpdate take the
                ' server's GETDATE() rather than the model's values.
                sql1 = "Machinhanh,IsDuyet,s_NumberDownload,[s_ID], [s_Import_ID], [s_Char], [dt_ImportDate], "
                sql1 &= " [s_EmployeeID],[m_ImportTotal], [s_Note],[s_Word],[s_Invoice],"
                sql1 &= " [i_Item_ID], [s_UserCreate], [s_UserEdit], [dt_Create], [dt_LastUpdate],[s_Store_ID]"
                sql2 = "@Machinhanh,0,@s_NumberDownload,@s_ID, @s_Import_ID, @s_Char, @dt_ImportDate, "
                sql2 &= " @s_EmployeeID, @m_ImportTotal, @s_Note,@s_Word, @s_Invoice,"
                sql2 &= " @i_Item_ID, @s_UserCreate, @s_UserEdit, GETDATE(), GETDATE(), @s_Store_ID "

                ' On insert, s_Object_ID is listed only when set, so an empty object leaves the
                ' column to its table default. On update, an empty object writes NULL explicitly.
                If m.s_Object_ID <> "" Then
                    sql1 &= ", [s_Object_ID]"
                    sql2 &= ", @s_Object_ID"
                End If

                sql &= "(" & sql1 & ")values(" & sql2 & ")"
            Else
                update = True
                ' An edit resets b_isSend to 0. It leaves s_UserCreate, dt_Create, IsDuyet,
                ' Machinhanh and s_NumberDownload as stored.
                sql = "Update Ls_Import_Other set b_isSend=0, [s_Import_ID]=@s_Import_ID, [s_Char]=@s_Char, "
                sql &= " [dt_ImportDate]=@dt_ImportDate, [s_EmployeeID]=@s_EmployeeID,"
                sql &= " [m_ImportTotal]=@m_ImportTotal, [s_Note]=@s_Note,[s_Word]=@s_Word,[s_Invoice]=@s_Invoice, "
                sql &= " [i_Item_ID]=@i_Item_ID,[s_UserEdit]=@s_UserEdit, [dt_LastUpdate]=GETDATE(), [s_Store_ID]=@s_Store_ID "
                If m.s_Object_ID <> "" Then
                    sql &= ",[s_Object_ID]=@s_Object_ID"
                Else
                    sql &= ",[s_Object_ID]=NULL"
                End If
                sql &= " Where [s_ID]=@s_ID"
            End If
            ' The same 18 parameters are sent for both statements. @Machinhanh is taken from
            ' m_Machinhanh, not from the model.
            Dim param(17) As SqlParameter
            param(0) = New SqlParameter("@s_ID", m.s_ID)
            param(1) = New SqlParameter("@s_Import_ID", m.s_Import_ID)
            param(2) = New SqlParameter("@s_Char", m.s_Char)
            param(3) = New SqlParameter("@i_Item_ID", m.i_Item_ID)
            param(4) = New SqlParameter("@dt_ImportDate", m.dt_ImportDate)
            param(5) = New SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            param(6) = New SqlParameter("@s_Object_ID", m.s_Object_ID)
            param(7) = New SqlParameter("@m_ImportTotal", m.m_ImportTotal)
            param(8) = New SqlParameter("@s_Note", m.s_Note)
            param(9) = New SqlParameter("@s_Word", m.s_Word)
            param(10) = New SqlParameter("@s_Invoice", m.s_Invoice)
            param(11) = New SqlParameter("@s_UserCreate", m.s_UserCreate)
            param(12) = New SqlParameter("@s_UserEdit", m.s_UserEdit)
            param(13) = New SqlParameter("@dt_Create", m.dt_Create)
            param(14) = New SqlParameter("@dt_LastUpdate", m.dt_LastUpdate)
            param(15) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
            param(16) = New SqlParameter("@s_NumberDownload", m.s_NumberDownload)
            param(17) = New SqlParameter("@Machinhanh", m_Machinhanh)

            If execSQL(cn, sql, param) Then
                Dim dt As DataTable = Nothing
                ' KiemtraXuatAm is evaluated for m.s_UserCreate. When it is true on an update, the
                ' old lines are read before deletion, because once DELETE_Detail runs their
                ' product and store pairs cannot be read back.
                Dim isXuatam As Boolean = KiemtraXuatAm(m.s_UserCreate)
                If update = True Then
                    If isXuatam Then
                        dt = getDetail(m.s_ID, cn)
                        If dt Is Nothing Then
                            Return False
                        End If
                    End If
                    ' Old lines are removed before the new ones are inserted, so a save replaces
                    ' the whole line set rather than merging it.
                    If DELETE_Detail(m.s_ID, cn) = False Then
                        Return False
                    End If
                End If

                ' Each line is tied to the header key and inherits the header's store when it has
                ' none. A failing line returns False before any commit.
                For Each p As MPR_ImportDetail In m.ArrProduct
                    p.s_Import_ID = m.s_ID
                    If p.s_Store_ID = "" Then p.s_Store_ID = m.s_Store_ID
                    If UPDATE_Detail(p, cn) = False Then
                        Return False
                    End If
                Next
                ' Only the pairs from the old lines are passed to Kiemtratonkho. One failure rolls
                ' back the header and all lines together.
                If isXuatam AndAlso Not dt Is Nothing Then
                    For Each r As DataRow In dt.Rows
                        If Kiemtratonkho(cn, r("s_Product_ID").ToString, r("s_Store_ID").ToString) = False Then
                            cn.Rollback()
                            Return False
                        End If
                    Next
                End If
                cn.Commit()
                Return True
            End If
        Catch ex As Exception
            If Not cn Is Nothing Then
                cn.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            ' Runs on every exit, including the early Return False paths that call no Rollback,
            ' and rolls back whenever cn.m_Transaction is still set.
            If cn.m_Transaction IsNot Nothing Then
                cn.Rollback()
            End If
        End Try
        Return False
    End Function

    ''' <summary>
    ''' ADDProductStore runs first on the same transaction connection, and if it fails nothing is
    ''' inserted. A fresh s_ID is then generated into m.s_ID.
    ''' </summary>
    Private Function UPDATE_Detail(ByVal m As MPR_ImportDetail, ByVal cn As M_Connection) As Boolean
        Dim s As String = ""
        If ADDProductStore(cn, m.s_Product_ID, m.s_Store_ID, s) = False Then
            Return False
        End If
        m.s_ID = getNewID()
        Dim sql As String = "Insert into [PR_ImportDetail_Other](QuidoiDVT,[s_Note],[s_Import_ID], [s_Product_ID], [f_Quantity], [m_Price], [s_Store_ID], [s_Unit],"
        sql &= " [f_Convert], [m_PriceUSD], [dt_OverDate],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],f_Discount,m_Discount) "
        sql &= vbCrLf
        sql &= " values(@QuidoiDVT,@s_Note,@s_Import_ID, @s_Product_ID, @f_Quantity, "
        sql &= " @m_Price, @s_Store_ID, @s_Unit, @f_Convert, @m_PriceUSD, @dt_OverDate,@f_QD1,@f_QD2,@f_QD3,@f_QD4,@f_QD5,@f_Discount,@m_Discount)"
        sql &= vbCrLf
        ' The insert and the stock update go in one batch, so stock rises by f_Convert ×
        ' f_Quantity. For example, 3 units with f_Convert 12 add 36 to f_CurInstock for that
        ' product and store.
        sql &= " UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock + (@f_Convert*@f_Quantity)"
        sql &= " WHERE s_Product_ID=@s_Product_ID and s_Store_ID=@s_Store_ID"

        Dim param(19) As SqlParameter
        param(0) = New SqlParameter("@s_ID", m.s_ID)
        param(1) = New SqlParameter("@s_Import_ID", m.s_Import_ID)
        param(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        param(3) = New SqlParameter("@f_Quantity", m.f_Quantity)
        param(4) = New SqlParameter("@m_Price", m.m_Price)
        param(5) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        param(6) = New SqlParameter("@s_Unit", m.s_Unit)
        param(7) = New SqlParameter("@f_Convert", m.f_Convert)
        param(8) = New SqlParameter("@i_IDsort", m.i_IDsort)
        param(9) = New SqlParameter("@m_PriceUSD", m.m_PriceUSD)
        param(10) = New SqlParameter("@dt_OverDate", m.dt_OverDate)
        param(11) = New SqlParameter("@s_Note", m.s_Note)
        param(12) = New SqlParameter("@f_QD1", m.f_QD1)
        param(13) = New SqlParameter("@f_QD2", m.f_QD2)
        param(14) = New SqlParameter("@f_QD3", m.f_QD3)
        param(15) = New SqlParameter("@f_QD4", m.f_QD4)
        param(16) = New SqlParameter("@f_QD5", m.f_QD5)
        param(17) = New SqlParameter("@QuidoiDVT", m.QuidoiDVT)
        param(18) = New SqlParameter("@f_Discount", m.f_Discount)
        param(19) = New SqlParameter("@m_Discount", m.m_Discount)
        Return execSQL(cn, sql, param)
    End Function

    Public Function DELETE_Detail(ByVal s_Import_ID As String, ByVal cn As M_Connection) As Boolean
        ' Runs on the caller's connection so the deletion joins UPDATEDB's transaction and is
        ' undone with it.
        Dim str As String = "Exec [sp_Delete_ImportDetails_Other] @s_Import_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_Import_ID", s_Import_ID)
        Return execSQL(cn, str, param)
    End Function
    Public Function getInfoDetail(ByVal s_Import_ID As String) As IList(Of MPR_ImportDetail)
        Dim sql As String = "Exec [sp_getListImportDetail_Other] @ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@ID", s_Import_ID)

        Dim dt As DataTable = getTableSQL(sql, param)
        ' Returns an empty list, not Nothing, when the query fails or finds no lines.
        Dim list As IList(Of MPR_ImportDetail) = New List(Of MPR_ImportDetail)
        If dt IsNot Nothing Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim p As MPR_ImportDetail = New MPR_ImportDetail()
                ' Each null column falls back to an empty string or 0.
                p.Product_IDchar = IsNull(dt.Rows(i)("PRoduct_IDchar"), "")
                p.Product_Name = IsNull(dt.Rows(i)("PRoduct_Name"), "")

                p.s_ID = IsNull(dt.Rows(i)("s_ID"), "")
                p.s_Import_ID = IsNull(dt.Rows(i)("s_Import_ID"), "")
                p.s_Product_ID = IsNull(dt.Rows(i)("s_Product_ID"), "")
                p.f_QD1 = IsNull(dt.Rows(i)("f_QD1"), 0)
                p.f_QD2 = IsNull(dt.Rows(i)("f_QD2"), 0)
                p.f_QD3 = IsNull(dt.Rows(i)("f_QD3"), 0)
                p.f_QD4 = IsNull(dt.Rows(i)("f_QD4"), 0)
                p.f_QD5 = IsNull(dt.Rows(i)("f_QD5"), 0)
                p.f_Quantity = IsNull(dt.Rows(i)("f_Quantity"), 0)
                p.m_Price = IsNull(dt.Rows(i)("m_Price"), 0)
                p.s_Store_ID = IsNull(dt.Rows(i)("s_Store_ID"), "")
                p.s_Unit = IsNull(dt.Rows(i)("s_Unit"), "")
                ' A null f_Convert falls back to 1, so quantity × f_Convert leaves the quantity
                ' unchanged.
                p.f_Convert = IsNull(dt.Rows(i)("f_Convert"), 1)
                ' i_IDsort is renumbered from 1 by row position instead of being read from the
                ' result.
                p.i_IDsort = i + 1
                p.s_Note = IsNull(dt.Rows(i)("s_Note"), "")
                p.m_Total = IsNull(dt.Rows(i)("m_Total"), 0)
                p.f_Discount = IsNull(dt.Rows(i)("f_Discount"), 0)
                p.m_Discount = IsNull(dt.Rows(i)("m_Discount"), 0)
                p.s_Specification = IsNull(dt.Rows(i)("s_Specification"), "")
                p.s_Quantification = IsNull(dt.Rows(i)("s_Quantification"), "")
                p.s_Color = IsNull(dt.Rows(i)("s_Color"), "")
                p.i_Grossweight = IsNull(dt.Rows(i)("i_Grossweight"), 0)
                p.i_Netweight = IsNull(dt.Rows(i)("i_Netweight"), 0)
                list.Add(p)
            Next
        End If
        Return list
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try
            Dim str As String = "Exec sp_Delete_Import_Other @s_ID"
            Dim dt As DataTable = Nothing
            ' Here KiemtraXuatAm is evaluated for m_UIDLogin. The distinct product and store pairs
            ' are read before sp_Delete_Import_Other removes the lines.
            Dim isXuatam As Boolean = KiemtraXuatAm(m_UIDLogin)
            If isXuatam Then
                dt = getTableSQL(cn, "Select Distinct s_Product_ID,s_Store_ID from PR_ImportDetail_Other where s_Import_ID=@ID", New SqlParameter("@ID", ID))
                If dt Is Nothing Then Return False
            End If
            If execSQL(cn, str, New SqlParameter("@s_ID", ID)) Then
                If isXuatam Then
                    For Each r As DataRow In dt.Rows
                        If Kiemtratonkho(cn, r("s_Product_ID").ToString, r("s_Store_ID").ToString) = False Then
                            ' This Return False has no explicit Rollback; the Finally block rolls
                            ' the transaction back.
                            Return False
                        End If
                    Next
                End If
                ' UpdateFromOtherOrder receives the import ID and the same connection, so its work
                ' commits or rolls back with the deletion.
                Dim c As New DALLS_CheckStore
                If c.UpdateFromOtherOrder("", 0, -1, ID, True, cn) = False Then
                    cn.Rollback()
                    Return False
                End If
                cn.Commit()
                Return True
            End If
        Catch ex As Exception
            If Not cn Is Nothing Then
                cn.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            If cn.m_Transaction IsNot Nothing Then
                cn.Rollback()
            End If
        End Try
        Return False
    End Function
    Public Function getDate_OtherImport(ByVal ID As String) As DateTime
        Dim s As String = "select dt_ImportDate from Ls_Import_Other where s_ID=@s_ID"
        Dim dt As DataTable = getTableSQL(s, New SqlParameter("@s_ID", ID))
        ' Falls back to the current local time when the query fails or the import does not exist.
        If dt Is Nothing Then Return Now
        If dt.Rows.Count > 0 Then Return dt.Rows(0)("dt_ImportDate")
        Return Now
    End Function

    Public Function getInfo(ByVal ID As String) As MLs_Imports
        ' Returns this new MLs_Imports with no fields filled when the procedure fails or finds no
        ' row.
        Dim m As MLs_Imports = New MLs_Imports()

        Dim dt As DataTable = getTableSQL("Exec sp_getInfo_Import_Other @s_ID", New SqlParameter("@s_ID", ID))
        If dt IsNot Nothing Then
            If dt.Rows.Count > 0 Then
                m.s_ID = IsNull(dt.Rows(0)("s_ID"), "")
                m.s_Import_ID = IsNull(dt.Rows(0)("s_Import_ID"), "")
                m.i_Item_ID = IsNull(dt.Rows(0)("i_Item_ID"), "")
                ' Null dates become 1900-01-01, and other nulls become an empty string or 0.
                m.dt_ImportDate = IsNull(dt.Rows(0)("dt_ImportDate"), CDate("1900-1-1"))

                m.s_Object_ID = IsNull(dt.Rows(0)("s_Object_ID"), "")
                m.s_EmployeeID = IsNull(dt.Rows(0)("s_EmployeeID"), "")
                m.m_ImportTotal = IsNull(dt.Rows(0)("m_ImportTotal"), 0)
                m.s_Store_ID = IsNull(dt.Rows(0)("s_Store_ID"), "")
                m.s_Note = IsNull(dt.Rows(0)("s_Note"), "")
                m.s_InfoProduct = IsNull(dt.Rows(0)("s_InfoProduct"), "")
                m.s_Invoice = IsNull(dt.Rows(0)("s_Invoice"), "")
                m.s_Word = IsNull(dt.Rows(0)("s_Word"), "")
                m.i_IDSort = IsNull(dt.Rows(0)("i_IDSort"), 0)

                m.s_Name = IsNull(dt.Rows(0)("s_Name"), "")
                m.Machinhanh = IsNull(dt.Rows(0)("Machinhanh"), 0)
                m.dt_Create = IsNull(dt.Rows(0)("dt_Create"), CDate("1900-1-1"))
                m.dt_LastUpdate = IsNull(dt.Rows(0)("dt_LastUpdate"), CDate("1900-1-1"))
                m.s_UserCreate = IsNull(dt.Rows(0)("s_UserCreate"), "")
                m.s_UserEdit = IsNull(dt.Rows(0)("s_UserEdit"), "")
                ' s_NumberDownload is read only when the procedure returns that column.
                If dt.Columns.Contains("s_NumberDownload") Then
                    m.s_NumberDownload = IsNull(dt.Rows(0)("s_NumberDownload"), "")
                End If
                m.s_Char = IsNull(dt.Rows(0)("s_Char"), "")

                ' The lines are loaded through getInfoDetail, so their i_IDsort follows row order.
                m.ArrProduct = getInfoDetail(m.s_ID)
            End If
        End If
        Return m
    End Function
    Public Function Check_cus_Sup(ByVal ID As String) As Integer
        Dim s As String = ""
        s = "select b_Customer,b_supplier from Ls_PaymentImport where i_ID=@i_ID"
        Dim dt As DataTable = getTableSQL(s, New SqlParameter("@i_ID", ID))
        ' Returns -1 when the query fails. With no row, Exit Function returns the Integer default
        ' 0.
        If dt Is Nothing Then Return -1
        If dt.Rows.Count = 0 Then Exit Function
        ' Evaluates to 2 when both flags are true, 0 for customer only, 1 for supplier only, and 3
        ' for neither. And evaluates both comparisons.
        If dt.Rows(0)("b_Customer") = True And dt.Rows(0)("b_supplier") = True Then
            Return 2
        ElseIf dt.Rows(0)("b_Customer") = True Then
            Return 0
        ElseIf dt.Rows(0)("b_supplier") = True Then
            Return 1
        Else
            Return 3
        End If
    End Function
    Public Function getListObject() As DataTable
        Dim oObjects As DALLS_Objects = New DALLS_Objects()
        ' Lists supplier objects by name and returns Nothing when the query fails.
        Dim dt As DataTable = getTableSQL("Select * from [V_FullObjects] where b_Supplier=1 Order by s_Name asc")
        If dt Is Nothing Then Return Nothing
        ' A placeholder row goes in at index 0 with s_ID "-1", s_Object_ID m_AddNew and a
        ' single-space name. Its b_Valid is set to True so the view filter below keeps it.
        Dim dr As DataRow = dt.NewRow()
        dr("s_ID") = "-1"
        dr("s_Object_ID") = m_AddNew
        dr("s_Name") = " "
        dr("b_Customer") = True
        dr("b_Valid") = True
        dt.Rows.InsertAt(dr, 0)
        ' The filter applies only to DefaultView. The table itself still holds invalid rows.
        dt.DefaultView.RowFilter = "b_Valid=True"
        Return dt
    End Function

    Public Function getDetail(ByVal ID As String, ByVal cn As M_Connection) As DataTable

        ' Reads through the given connection, so inside UPDATEDB it sees the rows as they stand
        ' within the open transaction.
        Return getTableSQL(cn, "Exec [sp_getListImportDetail_Other] @ID", New SqlParameter("@ID", ID))

    End Function
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim s As String = ""
        Dim param(1) As SqlParameter
        param(0) = New SqlParameter("@IDSort", IDSort)
        param(1) = New SqlParameter("@nCase", nCase)

        ' Returns s_ID from the first row the procedure gives for nCase and IDSort, or an empty
        ' string when nothing comes back.
        Dim dt As DataTable = getTableSQL("Exec sp_getItemID_Import_Other @nCase,@IDSort", param)
        If dt IsNot Nothing Then
            If dt.Rows.Count > 0 Then s = dt.Rows(0)("s_ID")
        End If
        Return s
    End Function

    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable

        Dim sql As String = ""
        ' where 1=1 lets every later filter be appended as an " and ..." fragment, whether or not
        ' the date filter is present.
        sql &= "Select v.*  from V_Import_Other v where 1=1"
        Dim str As String = getQueryDate(cseTime, fromDate, toDate, "v.dt_ImportDate")


        If str <> "" Then
            sql &= str
        End If

        ' Users other than admin, compared case-insensitively, see only rows with no object group
        ' or an allowed one, and only allowed employees. Both lists are concatenated into the text
        ' straight after IN.
        If uid.ToLower <> "admin" Then
            sql &= " and (v.s_ObjectGroup_ID is null OR v.s_ObjectGroup_ID in" & DanhsachPhanquyenNhomKH(uid) & ")"
            sql &= " AND v.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(uid)
        End If
        ' When m_Multichinhanh is set, PhanQuyenChinhanh appends a further fragment against alias
        ' v.
        If m_Multichinhanh Then
            sql &= PhanQuyenChinhanh(uid, "v")
        End If
        ' @fromDate, @toDate and @uid are always sent for whichever appended fragments refer to
        ' them.
        Dim param(2) As SqlParameter
        param(0) = New SqlParameter("@fromDate", fromDate)
        param(1) = New SqlParameter("@toDate", toDate)
        param(2) = New SqlParameter("@uid", uid)

        Return getTableSQL(sql, param)
    End Function

    Public Function ProductInstock(ByVal s_Import_ID As String) As DataTable
        Dim sql As String = ""
        ' With no import ID, stock, minimum and maximum are summed over all stores for each
        ' product.
        If s_Import_ID = "" Then
            sql = " Select ls.s_ProductGroupID,sum(pr.f_CurInstock) as f_CurInstock, sum(pr.f_MininStock)as f_MininStock,sum(pr.f_MaxinStock)as f_MaxinStock, ls.s_ID,ls.s_product_ID,ls.s_Name,ls.s_SName,ls.s_Unit,ls.m_UnitPurchase,ls.m_UnitPrice,ls.s_Color, ls.s_Note, ls.i_Ordinal, ls.s_ProductGroupID, ls.f_taxVAT, ls.b_isTax from ls_Products ls LEFT OUTER JOIN [Pr_Product_Store] pr ON pr.s_Product_ID=ls.s_ID " & _
            " Group by ls.s_ProductGroupID,ls.s_ID, ls.s_ID,ls.s_product_ID,ls.s_Name,ls.s_SName,ls.s_Unit,ls.m_UnitPurchase,ls.m_UnitPrice,ls.s_Color, ls.s_Note, ls.i_Ordinal, ls.s_ProductGroupID, ls.f_taxVAT, ls.b_isTax Order by ls.s_Name asc "
        Else
            ' With an import ID, that import's converted quantity is subtracted from the summed
            ' stock. For example, 100 in stock minus lines of 2 × f_Convert 5 gives 90, the level
            ' before the import.
            sql = " Select ls.s_ProductGroupID,(sum(pr.f_CurInstock)- isnull(t.Qty,0)) as f_CurInstock, sum(pr.f_MininStock)as f_MininStock,sum(pr.f_MaxinStock)as f_MaxinStock, ls.s_ID,ls.s_product_ID,ls.s_Name,ls.s_SName,ls.s_Unit,ls.m_UnitPurchase,ls.m_UnitPrice,ls.s_Color, ls.s_Note, ls.i_Ordinal, ls.s_ProductGroupID, ls.f_taxVAT, ls.b_isTax from ls_Products ls LEFT OUTER JOIN [Pr_Product_Store] pr ON pr.s_Product_ID=ls.s_ID " & _
                " left join (Select s_Product_ID,sum(f_Convert*f_Quantity) as Qty from PR_ImportDetail_Other where s_Import_ID=@s_Import_ID " & _
                " Group by s_Product_ID) as t  On pr.s_Product_ID=t.s_Product_ID  " & _
                " Group by ls.s_ProductGroupID,ls.s_ID, ls.s_ID,ls.s_product_ID,ls.s_Name,ls.s_SName,ls.s_Unit,ls.m_UnitPurchase,ls.m_UnitPrice,ls.s_Color, ls.s_Note, ls.i_Ordinal, ls.s_ProductGroupID, ls.f_taxVAT, ls.b_isTax, t.Qty Order by ls.s_Name asc "
        End If

        ' @s_Import_ID is sent in both cases, even though only the second query uses it.
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_Import_ID", s_Import_ID)
        Dim dt As DataTable = getTableSQL(sql, param)

        Return dt
    End Function
End Class
