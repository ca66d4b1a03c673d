' Loads, saves and deletes orders kept in Ls_Order_Other and their lines in PR_OrderDetail_Other,
' changing stock in PR_Product_Store to match. A save never edits lines in place: DELETEDB_Detail
' adds the old quantities back to f_CurInstock and deletes the old lines, then UPDATE_Detail
' inserts each new line and takes its quantity times f_Convert off stock. UPDATEDB and DELETEDB
' run on one M_Connection. When the caller passes Nothing they open their own transaction and
' commit it; otherwise they join the caller's transaction and never commit it. Reads map rows to
' MLS_Order and MPR_OrderDetail, and setInfo fills the detail list through getInfo_Detail.
Imports TorbeVia.Model
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports TorbeVia.Ulti

''' <summary>
''' Methods build SQL text with SqlParameter values and run it through helpers inherited from DALSQL
''' (execSQL, getTableSQL, getDatasetSQL, CreateTransaction). The class keeps no fields of its own.
''' </summary>
Public Class DALLS_OtherOrder
    Inherits DALSQL
    ''' <summary>
    ''' Sets IsDuyet on one order, matched by s_ID, outside any transaction and returns the execSQL
    ''' result. UPDATEDB inserts new orders with IsDuyet 0 and never changes it on update.
    ''' </summary>
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        Return execSQL("Update Ls_Order_Other set IsDuyet=@trangthai where s_ID=@ID", New SqlParameter() {New SqlParameter("@trangthai", trangthai), New SqlParameter("@ID", ID)})
    End Function

    ''' <summary>
    ''' Both SELECTs run as one batch, so the DataSet holds headers in its first table and detail
    ''' lines in its second. In case 1 the header query also requires an empty s_NumberDownload,
    ''' while the detail query checks only b_isSend. Any other nCase leaves the SQL text empty.
    ''' </summary>
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim strSQL As String = ""
        Select Case nCase
            Case 0 'Tải Nhiều
                strSQL = "Select * from Ls_Order_Other"
                strSQL += " Select dt.* from PR_OrderDetail_Other dt,Ls_Order_Other ls where dt.s_OrderID=ls.s_ID"
            Case 1 'Tải Nhiều, Ko tồn tại số download và chưa gửi HQ
                strSQL = "Select * from Ls_Order_Other where isnull(b_isSend,0)=0 and isnull(s_NumberDownload,'')=''"
                strSQL += " Select dt.* from PR_OrderDetail_Other dt,Ls_Order_Other ls where dt.s_OrderID=ls.s_ID and isnull(ls.b_isSend,0)=0"
            Case 2 'Tải Đơn Lẽ, Ko tồn tại số download
                strSQL = "Select * from Ls_Order_Other where s_ID=@ID and isnull(s_NumberDownload,'')=''"
                strSQL += " Select dt.* from PR_OrderDetail_Other dt,Ls_Order_Other ls where dt.s_OrderID=ls.s_ID and dt.s_OrderID=@ID"
        End Select
        ' @ID is added for every case, but only case 2 refers to it; the default "" is harmless
        ' for cases 0 and 1.
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@ID", ID)
        Dim ds As DataSet = getDatasetSQL(strSQL, param)
        Return ds
    End Function
    Public Function GetlistNonUpload(ByVal nCase As Integer) As DataTable
        Dim strSQL As String = ""
        ' Returns every order not yet sent (NULL b_isSend counts as 0), led by an isSelect bit
        ' column that is false on every row for callers to toggle.
        strSQL = "Select cast(0 as bit) as isSelect, * from Ls_Order_Other where isnull(b_isSend,0)=0"
        Dim dt As DataTable = getTableSQL(strSQL)
        Return dt


    End Function
    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        ' dt_DateSend uses the database server's clock. UPDATEDB resets b_isSend to 0 on every
        ' edit, so an edited order appears again in GetlistNonUpload and in case 1 of
        ' GetlistUpload.
        Dim strSQL As String = "Update Ls_Order_Other set b_isSend=1,dt_DateSend=getdate() where s_ID=@ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@ID", ID)
        Return execSQL(strSQL, param)
    End Function
    ''' <summary>
    ''' ID is ByRef. When the order has a non-empty s_NumberDownload, ID is overwritten with that
    ''' number and the result is True. Otherwise ID is left as passed and the result is False; NULL
    ''' and '' both count as empty.
    ''' </summary>
    Public Function CheckNumberIsDownLoad(ByRef ID As String) As Boolean
        Dim strSQL As String = "Select isnull(s_NumberDownload,'') as ID from Ls_Order_Other where s_ID=@ID and isnull(s_NumberDownload,'')<>''"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@ID", ID)
        Dim db As DataTable = getTableSQL(strSQL, param)
        If db IsNot Nothing Then
            If db.Rows.Count > 0 Then
                ID = db.Rows(0)("ID")
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' True when another order (a different s_ID) already uses s_Order_ID. It is also True when the
    ''' query returns Nothing, so a failed lookup is treated as a clash. An unsaved order has s_ID
    ''' "", so any existing row with the same s_Order_ID matches.
    ''' </summary>
    Public Function CheckDulicate(ByVal cn As M_Connection, ByVal s_Order_ID As String, ByVal s_ID As String) As Boolean
        Dim strSQL As String = "Select TOP 1 s_ID from Ls_Order_Other where s_Order_ID=@s_Order_ID"
        strSQL += " and s_ID<>@s_ID"
        Dim param(1) As SqlParameter
        param(0) = New SqlParameter("@s_Order_ID", s_Order_ID)
        param(1) = New SqlParameter("@s_ID", s_ID)
        Dim db As DataTable = getTableSQL(cn, strSQL, param)
        If db Is Nothing Then
            Return True
        Else
            If db.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Saves the header and replaces all of its lines in one transaction. It returns True only
    ''' after every step succeeds, and it commits only a transaction it opened itself.
    ''' </summary>
    Public Function UPDATEDB(ByVal cn As M_Connection, ByVal m As MLS_Order) As Boolean
        Dim bOK As Boolean = False
        Dim objTran As M_Connection
        ' bOK records that this method owns the transaction. It gates the Commit and the rollback
        ' in Finally.
        If cn Is Nothing Then
            objTran = CreateTransaction()
            bOK = True
        Else
            objTran = cn
        End If
        If objTran Is Nothing Then Return False
        Try
            ' On a clash the number is regenerated from DAL_Public.getNumberID for the order date.
            ' Parts "PX" and "0012" would give "PX-0012". An empty first part aborts the save, and
            ' Finally then rolls back an owned transaction.
            If CheckDulicate(cn, m.s_Order_ID, m.s_ID) Then
                Dim _DAL_Public As New DAL_Public
                Dim arrID As String() = _DAL_Public.getNumberID(10, m.dt_OrderDate, cn)
                If arrID(0) = "" Then
                    Return False
                End If
                m.s_Order_ID = arrID(0) & "-" & arrID(1)
            End If
            Dim strSQL As String = "", strValue1 As String = "", strValue2 As String = ""
            Dim xuatAm As Boolean = False

            ' An empty s_ID means a new order. It gets getNewID, IsDuyet 0 and dt_Create from
            ' GETDATE(), so the @dt_Create value passed in is never used.
            If m.s_ID = "" Then
                m.s_ID = getNewID()
                strSQL = "Insert into Ls_Order_Other"
                strValue1 = "Machinhanh,TraBH_ID,IsDuyet,[s_ID], [s_Order_ID], [s_Char], [dt_OrderDate],"
                strValue1 &= "[s_EmployeeID],[m_Ordertotal], [s_Note],[s_Word],[s_Invoice],"
                strValue1 &= "[i_ItemID], [s_Creator], [dt_Create],[s_NumberDownload]"

                strValue2 = "@Machinhanh,@TraBH_ID,0,@s_ID, @s_Order_ID, @s_Char, @dt_OrderDate,"
                strValue2 &= "@s_EmployeeID, @m_Ordertotal, @s_Note,@s_Word, @s_Invoice,"
                strValue2 &= "@i_ItemID, @s_Creator, GETDATE(),@s_NumberDownload"
                ' When s_ObjectID is blank on insert, the column is left out of the statement
                ' entirely instead of being bound to "".
                If m.s_ObjectID <> "" Then
                    strValue1 &= ", [s_ObjectID]"
                    strValue2 &= ", @s_ObjectID"
                End If
                strSQL &= "(" & strValue1 & ")values(" & strValue2 & ")"
            Else
                ' An update rewrites the editable columns, resets b_isSend to 0 and stamps
                ' dt_Edit. It leaves IsDuyet, Machinhanh, TraBH_ID, s_Creator and dt_Create as
                ' they are.
                strSQL = "Update Ls_Order_Other set b_isSend=0, [s_Order_ID]=@s_Order_ID, [s_Char]=@s_Char,"
                strSQL &= "[dt_OrderDate]=@dt_OrderDate, [s_EmployeeID]=@s_EmployeeID,"
                strSQL &= "[m_Ordertotal]=@m_Ordertotal, [s_Note]=@s_Note,[s_Word]=@s_Word,[s_Invoice]=@s_Invoice,"
                strSQL &= "[i_ItemID]=@i_ItemID,[s_Editor]=@s_Editor, [dt_Edit]=GETDATE(),[s_NumberDownload]=@s_NumberDownload"
                If m.s_ObjectID <> "" Then
                    strSQL &= ",[s_ObjectID]=@s_ObjectID"
                Else
                    ' A blank s_ObjectID clears the stored object to NULL rather than keeping the
                    ' old value.
                    strSQL &= ",[s_ObjectID]=NULL"
                End If
                strSQL &= " Where [s_ID]=@s_ID"
                ' Only existing orders have lines in the database, so only an update needs the old
                ' lines removed and their stock restored before the new ones go in.
                xuatAm = True
            End If
            ' One array serves both statements. Parameters a statement does not mention, such as
            ' @s_Editor on insert or @s_Creator on update, are passed but ignored.
            Dim param(17) As SqlParameter
            param(0) = New SqlParameter("@s_ID", m.s_ID)
            param(1) = New SqlParameter("@s_Order_ID", m.s_Order_ID)
            param(2) = New SqlParameter("@s_Char", m.s_Char)
            param(3) = New SqlParameter("@i_ItemID", m.i_ItemID)
            param(4) = New SqlParameter("@dt_OrderDate", m.dt_OrderDate)
            param(5) = New SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            param(6) = New SqlParameter("@s_ObjectID", m.s_ObjectID)
            param(7) = New SqlParameter("@m_Ordertotal", m.m_Ordertotal)
            param(8) = New SqlParameter("@s_Note", m.s_Note)
            param(9) = New SqlParameter("@s_Word", m.s_Word)
            param(10) = New SqlParameter("@s_Invoice", m.s_Invoice)
            param(11) = New SqlParameter("@s_Creator", m.s_Creator)
            param(12) = New SqlParameter("@s_Editor", m.s_Editor)
            param(13) = New SqlParameter("@dt_Create", m.dt_Create)
            param(14) = New SqlParameter("@dt_Edit", m.dt_Edit)
            param(15) = New SqlParameter("@s_NumberDownload", m.s_NumberDownload)
            param(16) = New SqlParameter("@Machinhanh", m_Machinhanh)
            param(17) = New SqlParameter("@TraBH_ID", m.TraBH_ID)
            If execSQL(objTran, strSQL, param) Then
                ' When KiemtraXuatAm returns True for the creator, each inserted line is followed
                ' by Kiemtratonkho for its product and store, and a False result aborts the whole
                ' save.
                Dim kiemtraAm As Boolean = KiemtraXuatAm(m.s_Creator)
                If xuatAm Then
                    ' Old stock is restored before the new lines subtract theirs. If an old line
                    ' had 5 units and the new line has 7, stock first gains 5 and then loses 7, a
                    ' net change of -2. The stock check then sees that net figure.
                    If Not DELETEDB_Detail(m.s_ID, objTran) Then
                        Return False
                    End If
                End If
                If Not m.arrDetail Is Nothing Then
                    For Each m1 As MPR_OrderDetail In m.arrDetail
                        ' A new order's s_ID is created only above, so each line is pointed at it
                        ' here before it is inserted.
                        m1.s_OrderID = m.s_ID
                        If Not UPDATE_Detail(m1, objTran) Then
                            Return False
                        End If
                        If kiemtraAm Then
                            If Not Kiemtratonkho(objTran, m1.s_Product_ID, m1.s_Store_ID) Then
                                Return False
                            End If
                        End If
                    Next
                End If
                If bOK Then
                    objTran.Commit()
                End If
                Return True
            End If
        Catch ex As Exception
            If objTran IsNot Nothing Then
                objTran.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            ' An owned transaction with m_Transaction still set is rolled back here. The early
            ' Return False paths inside the Try reach this point without a commit.
            If bOK AndAlso Not (objTran Is Nothing) AndAlso Not (objTran.m_Transaction Is Nothing) Then
                objTran.Rollback()
            End If
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Removes an order, restores the stock of its lines, and then calls
    ''' DALLS_CheckStore.UpdateFromOtherOrder for the order ID, all in one transaction. It uses the
    ''' same ownership rules as UPDATEDB.
    ''' </summary>
    Public Function DELETEDB(ByVal cn As M_Connection, ByVal ID As String) As Boolean
        Dim bOK As Boolean = False
        Dim objTran As M_Connection
        If cn Is Nothing Then
            objTran = CreateTransaction()
            bOK = True
        Else
            objTran = cn
        End If
        If objTran Is Nothing Then Return False
        Try
            Dim strSQL As String = ""
            ' This step adds the line quantities back to stock and deletes the lines. The detail
            ' delete in the next batch therefore finds nothing left, and only the header delete
            ' changes data.
            If Not DELETEDB_Detail(ID, objTran) Then
                Return False
            End If
            strSQL = "Delete from PR_OrderDetail_Other where [s_OrderID]=@s_ID"
            strSQL &= "  Delete from Ls_Order_Other where [s_ID]=@s_ID"
            Dim param(0) As SqlParameter
            param(0) = New SqlParameter("@s_ID", ID)
            If Not execSQL(objTran, strSQL, param) Then
                Return False
            End If
            Dim _DALLS_CheckStore As New DALLS_CheckStore
            ' A failure here rolls back directly, even on a caller's transaction, before returning
            ' False.
            If Not _DALLS_CheckStore.UpdateFromOtherOrder("", -1, 0, ID, True, objTran) Then
                objTran.Rollback()
                Return False
            End If
            If bOK Then
                objTran.Commit()
            End If
            Return True
        Catch ex As Exception
            If objTran IsNot Nothing Then
                objTran.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            If bOK AndAlso Not (objTran Is Nothing) AndAlso Not (objTran.m_Transaction Is Nothing) Then
                objTran.Rollback()
            End If
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Reads the b_Customer and b_supplier flags of one Ls_PaymentOrder row. Both true gives 2,
    ''' customer only 0, supplier only 1, and neither 3. A query that returns Nothing gives -1.
    ''' </summary>
    Public Function Check_cus_Sup(ByVal ID As String) As Integer
        Dim strSQL As String = ""
        strSQL = "select b_Customer,b_supplier from Ls_PaymentOrder where i_ID=@i_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@i_ID", ID)
        Dim dt As DataTable = getTableSQL(strSQL, param)
        If dt Is Nothing Then
            Return -1
        Else
            If dt.Rows.Count = 0 Then
                Exit Function
            End If
            If dt.Rows(0)("b_Customer") = True And dt.Rows(0)("b_supplier") = True Then
                Return 2
            ElseIf dt.Rows(0)("b_Customer") = True Then
                Return 0
            ElseIf dt.Rows(0)("b_supplier") = True Then
                Return 1
            Else
                Return 3
            End If
        End If

    End Function
#Region "Private func, sub"
    ''' <summary>
    ''' Copies one header row into a new MLS_Order. NULL text becomes "", NULL numbers become 0 and
    ''' NULL dates become Now. A further query then loads the lines, so each call costs one extra
    ''' round trip.
    ''' </summary>
    Private Function setInfo(ByVal dr As DataRow) As MLS_Order
        Dim m As New MLS_Order
        If Not dr Is Nothing Then
            m.s_ID = IsNull(dr("s_ID"), "")
            m.s_Order_ID = IsNull(dr("s_Order_ID"), "")
            m.s_Char = IsNull(dr("s_Char"), "")
            m.i_ItemID = IsNull(dr("i_ItemID"), 0)
            m.dt_OrderDate = IsNull(dr("dt_OrderDate"), Now)
            m.s_EmployeeID = IsNull(dr("s_EmployeeID"), "")
            m.s_ObjectID = IsNull(dr("s_ObjectID"), "")

            m.m_Ordertotal = IsNull(dr("m_Ordertotal"), 0)
            m.s_Note = IsNull(dr("s_Note"), "")
            m.i_IDSort = IsNull(dr("i_IDSort"), 0)
            m.s_Word = IsNull(dr("s_Word"), "")
            m.s_Invoice = IsNull(dr("s_Invoice"), "")
            m.s_Creator = IsNull(dr("s_Creator"), "")
            m.s_Editor = IsNull(dr("s_Editor"), "")
            m.dt_Create = IsNull(dr("dt_Create"), Now)
            m.dt_Edit = IsNull(dr("dt_Edit"), Now)
            m.s_NumberDownload = IsNull(dr("s_NumberDownload"), "")
            m.TraBH_ID = IsNull(dr("TraBH_ID"), "")
            m.Machinhanh = IsNull(dr("Machinhanh"), 0)
            m.arrDetail = getInfo_Detail(m.s_ID)
        End If
        Return m
    End Function
#End Region

#Region "getInfo, getList"
    ''' <summary>
    ''' Returns Nothing when the query fails, and a new, unfilled MLS_Order when no row matches the
    ''' ID.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_Order
        Dim strSQL As String = "Exec sp_getInfo_Order_Other @s_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL(strSQL, param)
        If dt Is Nothing Then Return Nothing
        Dim m As New MLS_Order
        If dt.Rows.Count > 0 Then
            m = setInfo(dt.Rows(0))
        End If
        Return m
    End Function
    ''' <summary>
    ''' Falls back to Now both when the query fails and when no order has this ID. A missing order
    ''' therefore looks the same as one dated at the moment of the call.
    ''' </summary>
    Public Function getDate_Order_Other(ByVal ID As String) As Date
        Dim strSQL As String = "select dt_OrderDate from Ls_Order_Other  where s_ID=@s_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL(strSQL, param)
        If dt Is Nothing Then Return Now
        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)("dt_OrderDate")
        Else
            Return Now
        End If
    End Function
    ''' <summary>
    ''' Returns the stored procedure's table as it is, or Nothing when the query fails.
    ''' </summary>
    Public Function getListOrderDetail_Other(ByVal s_ID As String) As DataTable
        Dim strSQL As String = "Exec sp_getListDetail_Order_Other @s_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ID", s_ID)
        Dim dt As DataTable = getTableSQL(strSQL, param)
        If dt Is Nothing Then Return Nothing
        Return dt
    End Function
    ''' <summary>
    ''' Lists orders from V_Order_Other, newest order date first, filtered by the date choice and by
    ''' the user's permissions.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, _
                            ByVal toDate As Date, ByVal uid As String) As DataTable
        Dim strSQL As String = ""
        ' "where 1=1" lets every later condition be appended with a leading " and" without
        ' tracking whether it is the first one.
        strSQL &= "Select v.* from V_Order_Other v where 1=1"
        Dim strDK As String = getQueryDate(cseTime, fromDate, toDate, "v.dt_OrderDate")
        If strDK <> "" Then
            strSQL = strSQL & strDK
        End If
        ' Any uid other than "admin" (in any letter case) is limited to the customer groups and
        ' employees returned for that user. Rows with a NULL s_ObjectGroup_ID always pass the
        ' group test.
        If uid.ToLower <> "admin" Then
            strSQL &= " and (v.s_ObjectGroup_ID is null OR v.s_ObjectGroup_ID in" & DanhsachPhanquyenNhomKH(uid) & ")"
            strSQL = strSQL & " AND v.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(uid)
        End If
        ' When m_Multichinhanh is set, PhanQuyenChinhanh supplies a further clause on alias "v".
        If m_Multichinhanh Then
            strSQL &= PhanQuyenChinhanh(uid, "v")
        End If
        strSQL &= " order by v.dt_OrderDate desc"
        ' The three parameters are always supplied for whatever the appended clause text refers
        ' to. Unused ones are ignored.
        Dim param(2) As SqlParameter
        param(0) = New SqlParameter("@fromDate", fromDate)
        param(1) = New SqlParameter("@toDate", toDate)
        param(2) = New SqlParameter("@uid", uid)
        Dim dt As DataTable = getTableSQL(strSQL, param)
        Return dt
    End Function
    ''' <summary>
    ''' Passes nCase and IDSort to sp_getItemID_Order_Other and returns the s_ID of its first row,
    ''' or "" when it returns nothing.
    ''' </summary>
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim strID As String = ""
        Dim param(1) As SqlParameter
        param(0) = New SqlParameter("@IDSort", IDSort)
        param(1) = New SqlParameter("@nCase", nCase)
        Dim strSQL As String = "Exec sp_getItemID_Order_Other @nCase,@IDSort"
        Dim dt As DataTable = getTableSQL(strSQL, param)
        If dt IsNot Nothing Then
            If dt.Rows.Count > 0 Then
                strID = dt.Rows(0)("s_ID")
            End If
        End If
        Return strID
    End Function
    Public Function GetIDmin() As String
        ' Reads Ls_PaymentOrder, not Ls_Order_Other, and takes the i_ID of the row with the
        ' smallest OrderNo_i. If several rows share that value, the first one returned wins. The
        ' result is "" when the table is empty or the query fails.
        Dim strSQL As String = "select i_iD as ID from Ls_PaymentOrder where OrderNo_i =(select min(OrderNo_i) from Ls_PaymentOrder)"
        Dim dt As DataTable = getTableSQL(strSQL)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            Return ""
        Else
            Return dt.Rows(0)("ID")
        End If
    End Function
    Public Function GetIDObject(ByVal s_OrderID As String) As String
        ' The parameter named @s_ObjectID carries the order's s_ID. The query returns that order's
        ' s_ObjectID.
        Dim strSQL As String = "Select s_ObjectID  as ID From Ls_Order_Other Where s_ID=@s_ObjectID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ObjectID", s_OrderID)
        Dim dt As DataTable = getTableSQL(strSQL, param)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            Return ""
        Else
            Return dt.Rows(0)("ID")
        End If
    End Function
#End Region
#Region "Detail [Public]"
    ''' <summary>
    ''' Inserts one line and takes its quantity off stock in a single batch on the caller's
    ''' transaction. ADDProductStore must succeed first, or nothing is inserted.
    ''' </summary>
    Private Function UPDATE_Detail(ByVal m As MPR_OrderDetail, ByVal cn As M_Connection) As Boolean
        Dim strMessage As String = ""
        If Not ADDProductStore(cn, m.s_Product_ID, m.s_Store_ID, strMessage) Then
            Return False
        End If
        ' Each line gets a new s_ID on every save, because UPDATEDB deletes and reinserts all
        ' lines.
        m.s_ID = getNewID()
        Dim strSQL As String = ""
        strSQL = "INSERT INTO PR_OrderDetail_Other(QuidoiDVT,[s_ID], [s_OrderID], [s_Product_ID], [f_Quantity],"
        strSQL &= "[m_Price], [s_Store_ID], [s_Unit], [f_Convert], [s_Note],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5],f_Discount,m_Discount)"
        strSQL &= " VALUES (@QuidoiDVT,@s_ID, @s_OrderID, @s_Product_ID, @f_Quantity, @m_Price, "
        strSQL &= "@s_Store_ID, @s_Unit, @f_Convert, @s_Note,@f_QD1,@f_QD2,@f_QD3,@f_QD4,@f_QD5,@f_Discount,@m_Discount)" & vbCrLf
        ' Stock falls in base units. Three units of a packing with f_Convert 12 take 36 off
        ' f_CurInstock for that product and store.
        strSQL &= " UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock-(@f_Convert*@f_Quantity)"
        strSQL &= " WHERE s_Product_ID=@s_Product_ID and s_Store_ID=@s_Store_ID"

        Dim param(16) As SqlParameter
        param(0) = New SqlParameter("@s_ID", m.s_ID)
        param(1) = New SqlParameter("@s_OrderID", m.s_OrderID)
        param(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        param(3) = New SqlParameter("@f_Quantity", m.f_Quantity)
        param(4) = New SqlParameter("@m_Price", m.m_Price)
        param(5) = New SqlParameter("@s_Store_ID", m.s_Store_ID)
        param(6) = New SqlParameter("@s_Unit", m.s_Unit_ID)
        param(7) = New SqlParameter("@f_Convert", m.f_Convert)
        param(8) = New SqlParameter("@s_Note", m.s_Note)
        param(9) = New SqlParameter("@f_QD1", m.f_QD1)
        param(10) = New SqlParameter("@f_QD2", m.f_QD2)
        param(11) = New SqlParameter("@f_QD3", m.f_QD3)
        param(12) = New SqlParameter("@f_QD4", m.f_QD4)
        param(13) = New SqlParameter("@f_QD5", m.f_QD5)
        param(14) = New SqlParameter("@QuidoiDVT", m.QuidoiDVT)
        param(15) = New SqlParameter("@f_Discount", m.f_Discount)
        param(16) = New SqlParameter("@m_Discount", m.m_Discount)
        Return execSQL(cn, strSQL, param)
    End Function
    ''' <summary>
    ''' Lines are grouped by product and store, so each stock row gets one combined update. Lines of
    ''' 2 x 12 and 5 x 1 for the same pair add back 29. The update must come before the delete in
    ''' the batch because it reads the lines being removed. An order with no lines changes nothing.
    ''' </summary>
    Public Function DELETEDB_Detail(ByVal s_Order_ID As String, ByVal cn As M_Connection) As Boolean
        Dim strSQL As String = "Update PR_Product_Store  set f_CurInstock=f_CurInstock+ pro.f_Quantity "
        strSQL &= " from ( Select s_Product_ID,s_Store_ID,sum(f_Quantity*f_Convert) as f_Quantity from PR_OrderDetail_Other where [s_OrderID]=@s_ID group by s_Product_ID,s_Store_ID ) as pro  " & _
         " Where PR_Product_Store.s_Product_ID=pro.s_Product_ID  and PR_Product_Store.s_Store_ID=pro.s_Store_ID"
        strSQL &= " Delete from PR_OrderDetail_Other where [s_OrderID]=@s_ID  "
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ID", s_Order_ID)
        Return execSQL(cn, strSQL, param)
    End Function
    ''' <summary>
    ''' Returns an empty list, never Nothing, when the query fails or finds no rows. Each line's
    ''' i_Ordinal is its 1-based position in the result.
    ''' </summary>
    Public Function getInfo_Detail(ByVal s_Order_ID As String) As IList(Of MPR_OrderDetail)
        Dim strSQL As String = "Exec [sp_getInfo_OrderDetails_Other] @s_Order_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_Order_ID", s_Order_ID)
        Dim dt As DataTable = getTableSQL(strSQL, param)
        Dim dsDT As IList(Of MPR_OrderDetail) = New List(Of MPR_OrderDetail)
        If dt Is Nothing Then Return dsDT
        For i As Integer = 0 To dt.Rows.Count - 1
            If Not dt Is Nothing Then
                If dt.Rows.Count > 0 Then
                    Dim m As New MPR_OrderDetail
                    m.s_ID = IsNull(dt.Rows(i)("s_ID"), "")
                    m.s_OrderID = IsNull(dt.Rows(i)("s_OrderID"), "")
                    m.s_Product_ID = IsNull(dt.Rows(i)("s_Product_ID"), "")
                    m.Product_IDchar = IsNull(dt.Rows(i)("Product_IDchar"), "")
                    m.Product_Name = IsNull(dt.Rows(i)("Product_Name"), "")
                    m.s_Specification = IsNull(dt.Rows(i)("s_Specification"), "")
                    m.s_Quantification = IsNull(dt.Rows(i)("s_Quantification"), "")
                    m.s_Color = IsNull(dt.Rows(i)("s_Color"), "")
                    m.i_Grossweight = IsNull(dt.Rows(i)("i_Grossweight"), 0)
                    m.i_Netweight = IsNull(dt.Rows(i)("i_Netweight"), 0)
                    m.f_Discount = IsNull(dt.Rows(i)("f_Discount"), 0)
                    m.m_Discount = IsNull(dt.Rows(i)("m_Discount"), 0)
                    m.f_QD1 = IsNull(dt.Rows(i)("f_QD1"), 0)
                    m.f_QD2 = IsNull(dt.Rows(i)("f_QD2"), 0)
                    m.f_QD3 = IsNull(dt.Rows(i)("f_QD3"), 0)
                    m.f_QD4 = IsNull(dt.Rows(i)("f_QD4"), 0)
                    m.f_QD5 = IsNull(dt.Rows(i)("f_QD5"), 0)
                    m.f_Quantity = IsNull(dt.Rows(i)("f_Quantity"), 0)
                    m.m_Price = IsNull(dt.Rows(i)("m_Price"), 0)
                    ' Price per base unit: m_Price 120 with f_Convert 12 gives 10. A missing
                    ' f_Convert counts as 1.
                    m.m_OriPrice = m.m_Price / CDbl(IsNull(dt.Rows(i)("f_Convert"), 1))
                    m.m_Total = CDbl(IsNull(dt.Rows(i)("m_Total"), 0))
                    m.s_Store_ID = IsNull(dt.Rows(i)("s_Store_ID"), "")
                    m.s_Unit = IsNull(dt.Rows(i)("s_Unit"), "")
                    ' s_Unit_ID is filled from the same s_Unit column. UPDATE_Detail writes
                    ' s_Unit_ID back into s_Unit, so a loaded line saves the same unit.
                    m.s_Unit_ID = m.s_Unit
                    ' A missing f_Convert defaults to 1, matching the divisor used for m_OriPrice.
                    m.f_Convert = IsNull(dt.Rows(i)("f_Convert"), 1)
                    m.s_Note = IsNull(dt.Rows(i)("s_Note"), "")
                    m.i_Ordinal = i + 1
                    dsDT.Add(m)
                End If
            End If
        Next
        Return dsDT

    End Function
#End Region


End Class
