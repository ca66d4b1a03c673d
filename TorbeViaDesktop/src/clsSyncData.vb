' Copies import receipts, with the suppliers, products, product groups and branches they refer to,
' from the SQL Server named by the mbc settings, and saves them through the BLL classes.
' UpdateBranch and UpdateGroup push branches and groups the other way, and DownloadImport writes
' its import link back to that server. Every remote statement runs through getTableSQL,
' getDatasetSQL or execSQL, which share conn, cmd, da and m_Transaction. Outside a transaction
' each call opens and closes its own connection; inside one, every call reuses the open connection
' until CommitTranstion or RollbackTransction closes it. DownloadImport drives the main path and
' calls DownloadObj and DownloadPro for records it cannot match by code, and these in turn pull
' down missing groups and branches the same way.
Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports TorbeVia.Model
Public Class clsSyncData
    ''' <summary>
    ''' The one remote connection that the helpers share. connectDB replaces it with a newly opened
    ''' connection whenever it is missing or not open and no transaction is running.
    ''' </summary>
    Public conn As SqlConnection
    ''' <summary>
    ''' Set only between BeginTranstion and CommitTranstion or RollbackTransction. While it is set,
    ''' connectDB keeps the current connection, and each helper enlists its command in the
    ''' transaction and leaves the connection open afterwards.
    ''' </summary>
    Public m_Transaction As SqlTransaction = Nothing
    Private da As SqlDataAdapter
    ''' <summary>
    ''' Every query helper reassigns this field, so one instance can run only one command at a time.
    ''' </summary>
    Private cmd As SqlCommand
    ''' <summary>
    ''' SqlCommand timeouts are in seconds, so each remote command may run for 1500 s, or 25
    ''' minutes, before it is aborted.
    ''' </summary>
    Dim iCommandTimeOut As Integer = 1500
    ''' <summary>
    ''' Starts a serializable transaction on the shared connection, opening the connection first if
    ''' needed; if a transaction is already running, nothing changes and the call returns True.
    ''' Under serializable isolation the rows and ranges it reads stay locked until commit or
    ''' rollback. An exception is logged and the function ends without a Return, which yields False.
    ''' </summary>
    Private Function BeginTranstion() As Boolean
        Try
            If m_Transaction Is Nothing Then
                If conn Is Nothing OrElse conn.State <> ConnectionState.Open Then
                    If connectDB() = False Then
                        Return False
                    End If
                End If
                If conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then
                    m_Transaction = conn.BeginTransaction(IsolationLevel.Serializable)
                End If
            End If
            Return True
        Catch ex As Exception
            UpdateEvent("Sync", ex.Message, ModMain.TypeEvents.Errors, "", "")
        End Try
    End Function
    ''' <summary>
    ''' Commits, then closes and disposes the connection so that the next helper call opens a fresh
    ''' one. With no running transaction it does nothing and still returns True. A failed commit is
    ''' logged, yields False and leaves m_Transaction set.
    ''' </summary>
    Private Function CommitTranstion() As Boolean
        Try
            If conn IsNot Nothing AndAlso conn.State = ConnectionState.Open AndAlso m_Transaction IsNot Nothing Then
                m_Transaction.Commit()
                m_Transaction = Nothing
                conn.Close()
                conn.Dispose()
            End If
            Return True
        Catch ex As Exception
            UpdateEvent("Sync", ex.Message, ModMain.TypeEvents.Errors, "", "")
        End Try
    End Function
    ''' <summary>
    ''' Works like CommitTranstion but rolls back. The query helpers call it on any failure, so one
    ''' failed statement undoes every earlier write in the same transaction.
    ''' </summary>
    Private Function RollbackTransction() As Boolean
        Try
            If conn IsNot Nothing AndAlso conn.State = ConnectionState.Open AndAlso m_Transaction IsNot Nothing Then
                m_Transaction.Rollback()
                m_Transaction = Nothing
                conn.Close()
                conn.Dispose()
            End If
            Return True
        Catch ex As Exception
            UpdateEvent("Sync", ex.Message, ModMain.TypeEvents.Errors, "", "")
        End Try
    End Function
    ''' <summary>
    ''' Makes sure conn is open before a helper runs. It returns False when no server is configured
    ''' or when opening throws a SqlException, and True otherwise. While a transaction is running it
    ''' returns True without touching conn, so every statement stays on the transaction's
    ''' connection.
    ''' </summary>
    Private Function connectDB() As Boolean
        Try
            If mbc.ipsrvkb = "" Then
                UpdateEvent("Sync", "Chưa thiết lập cấu hình", ModMain.TypeEvents.Errors, "", "")
                Return False
            End If
            ' Connection Timeout is in seconds, so an unreachable server makes the open fail after
            ' about 10 s.
            Dim SqlCn As String = "data source=" & mbc.ipsrvkb & ";initial catalog=" & mbc.dbloginbk & ";user id =" & mbc.uloginbk _
                & ";password=" & mbc.ploginbk & ";Connection Timeout=10"
            If SqlCn = "" Then
                Return False
            End If
            If m_Transaction Is Nothing Then
                If conn Is Nothing OrElse conn.State <> ConnectionState.Open Then
                    conn = New SqlConnection(SqlCn)
                    conn.Open()
                End If
            End If
        Catch ex As SqlException
            If conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then conn.Close()
            UpdateEvent("Sync", ex.Message, ModMain.TypeEvents.Errors, "", "")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Checks credentials given by the caller by opening and closing a throwaway connection. Unlike
    ''' the parameterless overload it logs nothing, and it turns only a SqlException into False.
    ''' </summary>
    Public Function TestconnectDB(ByVal SRV As String, ByVal UID As String, ByVal PWD As String, ByVal DB As String) As Boolean
        Try
            If SRV = "" Then
                Return False
            End If
            Dim SqlCn As String = "data source=" & SRV & ";initial catalog=" & DB & ";user id =" & UID _
                & ";password=" & PWD & ";Connection Timeout=10"
            If SqlCn = "" Then
                Return False
            End If
            Dim Conn As New SqlConnection(SqlCn)
            Conn.Open()
            Conn.Close()
            Return True
        Catch ex As SqlException
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the same probe against the configured server on a local connection of its own, so conn
    ''' and any running transaction are left untouched. DownloadImport calls it before it starts its
    ''' transaction.
    ''' </summary>
    Public Function TestconnectDB() As Boolean
        Try
            If mbc.ipsrvkb = "" Then
                UpdateEvent("Sync", "Chưa thiết lập cấu hình", ModMain.TypeEvents.Errors, "", "")
                Return False
            End If
            Dim SqlCn As String = "data source=" & mbc.ipsrvkb & ";initial catalog=" & mbc.dbloginbk & ";user id =" & mbc.uloginbk _
                & ";password=" & mbc.ploginbk & ";Connection Timeout=10"
            If SqlCn = "" Then
                Return False
            End If
            Dim Conn As New SqlConnection(SqlCn)
            Conn.Open()
            Conn.Close()
            Return True
        Catch ex As SqlException
            UpdateEvent("Sync", ex.Message, ModMain.TypeEvents.Errors, "", "")
            Return False
        End Try
    End Function
    ' getTableSQL lay ket qua 1 bang du lieu
    Public Function getTableSQL(ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As DataTable
        ' Returns Nothing when the connection cannot be opened or the query fails, and an empty
        ' table when no row matches, so callers test for Nothing before they read Rows.Count.
        If Not connectDB() Then Return Nothing
        Dim SqlDT As New DataTable
        Try
            cmd = New SqlCommand(strSQL, conn)
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = iCommandTimeOut
            ' SqlCommand will not run on a connection that has a pending local transaction unless
            ' the command carries that transaction, so this enlistment is required for every call
            ' made inside DownloadImport.
            If m_Transaction IsNot Nothing Then
                cmd.Transaction = m_Transaction
            End If
            ' Nothing entries are skipped, so callers can pass a fixed-size array in which some
            ' slots are unused.
            For Each param As SqlParameter In listParameter
                If param IsNot Nothing Then
                    cmd.Parameters.Add(param)
                End If
            Next
            da = New SqlDataAdapter(cmd)
            da.Fill(SqlDT)
        Catch ex As Exception
            ' Any failure rolls back the whole running transaction, not just this query, and
            ' closes the connection.
            RollbackTransction()
            If conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then
                conn.Close()
                conn.Dispose()
            End If
            UpdateEvent("Sync", ex.Message, ModMain.TypeEvents.Errors, "", "")
            Return Nothing
        End Try
        cmd.Dispose()
        da.Dispose()
        ' Outside a transaction each call opens and closes its own connection; inside one the
        ' connection stays open for the next step.
        If m_Transaction Is Nothing AndAlso conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then
            conn.Close()
            conn.Dispose()
        End If
        Return SqlDT
    End Function
    ' getDatasetSQL lay ket qua nhieu bang du lieu
    Private Function getDatasetSQL(ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As DataSet
        If Not connectDB() Then Return Nothing
        Dim SqlDS As New DataSet
        Try
            cmd = New SqlCommand(strSQL, conn)
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = iCommandTimeOut
            If m_Transaction IsNot Nothing Then
                cmd.Transaction = m_Transaction
            End If
            For Each param As SqlParameter In listParameter
                If param IsNot Nothing Then
                    cmd.Parameters.Add(param)
                End If
            Next
            da = New SqlDataAdapter(cmd)
            da.Fill(SqlDS)
        Catch ex As Exception
            RollbackTransction()
            If conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then
                conn.Close()
                conn.Dispose()
            End If
            UpdateEvent("Sync", ex.Message, ModMain.TypeEvents.Errors, "", "")
            Return Nothing
        End Try
        cmd.Dispose()
        da.Dispose()
        If m_Transaction Is Nothing AndAlso conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then
            conn.Close()
            conn.Dispose()
        End If
        Return SqlDS
    End Function
    ''' <summary>
    ''' Runs a statement under the same connection and transaction rules as the query helpers. True
    ''' only means the statement ran without an exception, even if it affected no row.
    ''' </summary>
    Private Function execSQL(ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As Boolean
        Try
            If Not connectDB() Then Return False
            cmd = New SqlCommand(strSQL, conn)
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = iCommandTimeOut
            If m_Transaction IsNot Nothing Then
                cmd.Transaction = m_Transaction
            End If
            For Each param As SqlParameter In listParameter
                If param IsNot Nothing Then
                    ' Parameters holding DBNull.Value are left off the command, so the statement
                    ' text must not refer to them.
                    If Not IsDBNull(param.Value) Then
                        cmd.Parameters.Add(param)
                    Else
                        Dim stmp As String = ""
                    End If
                End If
            Next
            cmd.ExecuteNonQuery()
            If m_Transaction Is Nothing AndAlso conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then
                conn.Close()
                conn.Dispose()
            End If
            Return True
        Catch ex As Exception
            RollbackTransction()
            If conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then
                conn.Close()
                conn.Dispose()
            End If
            UpdateEvent("Sync", ex.Message, ModMain.TypeEvents.Errors, "", "")
            Return False
        End Try
    End Function
#Region "Đồng bộ phiếu nhập từ máy bán hàng"
#Region "đồng bộ đối tượng"
    ''' <summary>
    ''' Copies one customer or supplier row from the remote LS_Objects, saves it through BObject,
    ''' and returns its s_ID, or an empty string on a miss or failure. The remote group code from
    ''' the left join decides the group: a group that bGroup.getCode finds is reused, otherwise the
    ''' remote group is downloaded first. An object with no group gets a DBNull code, which ToString
    ''' turns into an empty string, so it is saved with no group.
    ''' </summary>
    Public Function DownloadObj(ByVal s_ID As String) As String
        Dim sqlCmd As String = ""
        sqlCmd = "Select ls.*,MaNhomKhach=gr.s_ObjectGroup_ID"
        sqlCmd &= " from LS_Objects ls"
        sqlCmd &= " Left JOIN LS_ObjectGroups gr ON ls.s_ObjectGroup_ID=gr.s_ID"
        sqlCmd &= " where ls.s_ID=@s_ID"
        Dim objNew As New MLS_Objects
        Dim bobj As New BObject
        Dim bGroup As New BObjectGroups
        Dim Tb As DataTable = getTableSQL(sqlCmd, New SqlParameter("@s_ID", s_ID))
        If Tb IsNot Nothing Then
            If Tb.Rows.Count > 0 Then
                Dim MaGroupKh As String = Tb.Rows(0)("MaNhomKhach").ToString
                ' NameEng is copied only when the remote table has that column, so a table without
                ' it is still accepted.
                If Tb.Columns.Contains("NameEng") Then
                    objNew.NameEng = IsNull(Tb.Rows(0)("NameEng"), "")
                End If
                objNew.s_Object_ID = Tb.Rows(0)("s_Object_ID").ToString
                objNew.s_Name = IsNull(Tb.Rows(0)("s_Name"), "")
                objNew.s_Address = IsNull(Tb.Rows(0)("s_Address"), "")
                objNew.s_Address1 = IsNull(Tb.Rows(0)("s_Address1"), "")
                objNew.s_Phone1 = IsNull(Tb.Rows(0)("s_Phone1"), "")
                objNew.s_Phone2 = IsNull(Tb.Rows(0)("s_Phone2"), "")
                objNew.s_Fax = IsNull(Tb.Rows(0)("s_Fax"), "")
                objNew.s_Email = IsNull(Tb.Rows(0)("s_Email"), "")
                objNew.s_Website = IsNull(Tb.Rows(0)("s_Website"), "")
                objNew.s_TaxNo = IsNull(Tb.Rows(0)("s_TaxNo"), "")
                objNew.s_ObjectGroup_ID = IsNull(Tb.Rows(0)("s_ObjectGroup_ID"), "")
                ' The employee and user fields come from the current login rather than from the
                ' remote row, and the suffix marks the record as downloaded.
                objNew.s_Employee_ID = m_EmpLogin
                objNew.b_Customer = IsNull(Tb.Rows(0)("b_Customer"), False)
                objNew.b_Supplier = IsNull(Tb.Rows(0)("b_Supplier"), False)
                objNew.m_FirstIncome = IsNull(Tb.Rows(0)("m_FirstIncome"), 0)
                objNew.m_FirstOutcome = IsNull(Tb.Rows(0)("m_FirstOutcome"), 0)
                objNew.m_CurIncome = IsNull(Tb.Rows(0)("m_CurIncome"), 0)
                objNew.m_CurOutcome = IsNull(Tb.Rows(0)("m_CurOutcome"), 0)
                objNew.m_PrepayCus = IsNull(Tb.Rows(0)("m_PrepayCus"), 0)
                objNew.m_PrepaySup = IsNull(Tb.Rows(0)("m_PrepaySup"), 0)
                objNew.s_Note = IsNull(Tb.Rows(0)("s_Note"), "")
                objNew.i_Ordinal = IsNull(Tb.Rows(0)("i_Ordinal"), 0)
                objNew.b_valid = IsNull(Tb.Rows(0)("b_valid"), False)
                objNew.i_Payment = IsNull(Tb.Rows(0)("i_Payment"), 0)
                objNew.m_DebtLimit = IsNull(Tb.Rows(0)("m_DebtLimit"), 0)
                objNew.f_Discount = IsNull(Tb.Rows(0)("f_Discount"), 0)

                objNew.s_UserCreate = m_UIDLogin & "(Download)"
                objNew.s_UserEdit = m_UIDLogin & "(Download)"
                objNew.f_DiscountProduct = IsNull(Tb.Rows(0)("f_DiscountProduct"), 0)
                objNew.DOB = IsNull(Tb.Rows(0)("DOB"), CDate("1900-1-1"))
                If MaGroupKh <> "" Then
                    Dim MaGrCheck As String = bGroup.getCode(MaGroupKh)
                    If MaGrCheck <> "" Then
                        objNew.s_ObjectGroup_ID = MaGrCheck
                    Else
                        objNew.s_ObjectGroup_ID = DownLoadGroupObj(objNew.s_ObjectGroup_ID)
                        ' If the group can be neither found nor downloaded, the object is not
                        ' saved at all.
                        If objNew.s_ObjectGroup_ID = "" Then Return ""
                    End If
                Else
                    objNew.s_ObjectGroup_ID = ""
                End If
                ' This code never assigns objNew.s_ID, so the value returned is whatever it holds
                ' after UPDATEDB succeeds.
                If bobj.UPDATEDB(objNew, False) Then
                    Return objNew.s_ID
                End If
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Copies one remote LS_ObjectGroups row by its s_ID and saves it through BObjectGroups. It
    ''' returns the model's s_ID after a successful save, or an empty string when the row is
    ''' missing, the query fails or the save fails.
    ''' </summary>
    Private Function DownLoadGroupObj(ByVal ID As String) As String
        Dim b As New BObjectGroups
        Dim sqlCmd As String = "Select * from LS_ObjectGroups where s_ID=@s_ID"
        Dim Tb As DataTable = getTableSQL(sqlCmd, New SqlParameter("@s_ID", ID))
        If Tb IsNot Nothing Then
            If Tb.Rows.Count > 0 Then
                Dim m As New MLS_ObjectGroups
                m.s_Name = IsNull(Tb.Rows(0)("s_Name"), "")
                m.s_Note = IsNull(Tb.Rows(0)("s_Note"), "")
                m.i_Ordinal = IsNull(Tb.Rows(0)("i_Ordinal"), 0)
                m.s_ObjectGroup_ID = IsNull(Tb.Rows(0)("s_ObjectGroup_ID"), "")
                If b.UPDATEDB(m, False) Then
                    Return m.s_ID
                End If
            End If
        End If
        Return ""
    End Function
#End Region
#Region "đồng bộ sản phẩm"
    Public Function DownloadPro(ByVal s_ID As String) As String
        Dim sqlCmd As String = ""
        sqlCmd = "Select ls.*,MaNhomhang=gr.s_ProductGroup_ID"
        sqlCmd &= " from LS_Products ls"
        sqlCmd &= " Left JOIN LS_ProductGroups gr ON ls.s_ProductGroupID=gr.s_ID"
        sqlCmd &= " where ls.s_ID=@s_ID"
        sqlCmd &= " Select * from PR_Package where s_Product_ID=@s_ID"
        sqlCmd &= " Select * from PR_Product_Units where s_Product_ID=@s_ID Order by i_Ordinal"
        Dim Dts As DataSet = getDatasetSQL(sqlCmd, New SqlParameter("@s_ID", s_ID))
        If Dts Is Nothing Then Return ""
        If Dts.Tables(0).Rows.Count = 0 Then Return ""
        Dim b As New BProduct
        Dim Tb As DataTable = Dts.Tables(0)
        Dim Row As DataRow = Tb.Rows(0)
        ' Read with ToString, so a product with no group, whose left-joined code is DBNull, yields
        ' an empty string.
        Dim MaNhomhang As String = Row("MaNhomhang").ToString
        Dim m As New MProduct
        ' Optional columns are tested with Columns.Contains so that a remote table lacking them is
        ' still accepted; all other columns are read without a test and must exist.
        If Tb.Columns.Contains("NameEng") Then
            m.NameEng = IsNull(Row("NameEng"), "")
        End If
        If Tb.Columns.Contains("IsMobi") Then
            m.IsMobi = IsNull(Row("IsMobi"), False)
        End If

        m.s_Product_ID = IsNull(Row("s_Product_ID"), "")
        m.ItemCode = IsNull(Row("ItemCode"), "")
        m.s_Name = IsNull(Row("s_Name"), "")
        m.s_SName = IsNull(Row("s_SName"), "")
        m.s_Unit = IsNull(Row("s_Unit"), "")
        m.m_UnitPurchase = IsNull(Row("m_UnitPurchase"), 0)
        m.m_UnitPrice = IsNull(Row("m_UnitPrice"), 0)
        m.f_UnitPrice = IsNull(Row("f_UnitPrice"), 0)
        m.s_Specification = IsNull(Row("s_Specification"), "")
        m.s_Quantification = IsNull(Row("s_Quantification"), "")
        m.s_Color = IsNull(Row("s_Color"), "")
        m.f_MinInstock = IsNull(Row("f_MinInstock"), 0)
        m.f_MaxInstock = IsNull(Row("f_MaxInstock"), 0)
        m.s_Note = IsNull(Row("s_Note"), "")
        m.i_Ordinal = IsNull(Row("i_Ordinal"), 0)
        m.s_ProductGroupID = IsNull(Row("s_ProductGroupID"), "")
        m.i_nOrverDate = IsNull(Row("i_nOrverDate"), 0)
        m.b_IsMaterial = IsNull(Row("b_IsMaterial"), False)
        m.b_IsEndProduct = IsNull(Row("b_IsEndProduct"), False)
        m.b_IsService = IsNull(Row("b_IsService"), False)
        m.f_Discount = IsNull(Row("f_Discount"), 0)
        m.f_taxImport = IsNull(Row("f_taxImport"), 0)
        m.f_taxExcise = IsNull(Row("f_taxExcise"), 0)
        m.f_taxVAT = IsNull(Row("f_taxVAT"), 0)
        ' These flags default to True when null, unlike the False defaults above, and the two
        ' numeric factors just below default to 1 rather than 0.
        m.b_isTax = IsNull(Row("b_isTax"), True)
        m.s_NoteImport = IsNull(Row("s_NoteImport"), "")
        m.s_NoteOrder = IsNull(Row("s_NoteOrder"), "")
        m.b_Visible = IsNull(Row("b_Visible"), True)
        m.f_TemplNum = IsNull(Row("f_TemplNum"), 1)
        m.f_NumEndPro = IsNull(Row("f_NumEndPro"), 1)
        m.b_Stock = IsNull(Row("b_Stock"), True)
        m.s_UserCreate = m_UIDLogin & "(Download)"
        m.s_UserEdit = m_UIDLogin & "(Download)"
        If Tb.Columns.Contains("f_DiscountBuy") Then
            m.f_DiscountBuy = IsNull(Row("f_DiscountBuy"), 0)
        End If

        m.isSerial = IsNull(Row("isSerial"), False)
        If Tb.Columns.Contains("s_NoteTemp") Then
            m.s_NoteTemp = IsNull(Row("s_NoteTemp"), "")
        End If

        ' Packages and units come from the second and third result sets of the batch.
        m.ArrPackage = getPackage(Dts.Tables(1))
        m.ArrUnit = getInfoUnit(Dts.Tables(2))
        Dim bG As New BProductGroup
        ' The local group is looked up by the remote group code. Only when that lookup finds
        ' nothing is the remote group downloaded, together with its branch.
        Dim ID As String = bG.getID(MaNhomhang)
        If ID <> "" Then
            m.s_ProductGroupID = ID
        Else
            m.s_ProductGroupID = DownloadGroup(m.s_ProductGroupID)
            If m.s_ProductGroupID = "" Then Return ""
        End If
        If b.UPDATEDB(m, False) Then
            Return m.s_ID
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Copies one remote product group and resolves its branch the way products resolve their
    ''' group. A branch that bNg.getCode finds by the joined branch code is reused, otherwise
    ''' DownloadBranch fetches it, and a failed branch download abandons the group.
    ''' </summary>
    Private Function DownloadGroup(ByVal s_ID As String) As String
        Dim bG As New MLS_ProductGroups
        Dim SqlDT As String = "Select ls.*,MaNganh=br.s_BranchProduct_ID from LS_ProductGroups ls"
        SqlDT &= " Left JOIN LS_BranchProduct br ON ls.s_BranchID=br.s_ID"
        SqlDT &= " where ls.s_ID=@s_ID"
        Dim Tb As DataTable = getTableSQL(SqlDT, New SqlParameter("@s_ID", s_ID))
        Dim up As New BProductGroup
        If Tb IsNot Nothing Then
            If Tb.Rows.Count > 0 Then
                Dim MaNganh As String = Tb.Rows(0)("MaNganh").ToString
                bG.s_ProductGroup_ID = IsNull(Tb.Rows(0)("s_ProductGroup_ID"), "")
                bG.s_Name = IsNull(Tb.Rows(0)("s_Name"), "")
                bG.s_Note = IsNull(Tb.Rows(0)("s_Note"), "")
                bG.s_BranchID = IsNull(Tb.Rows(0)("s_BranchID"), "")
                bG.i_Ordinal = IsNull(Tb.Rows(0)("i_Ordinal"), 0)
                Dim bNg As New BBranchProduct
                Dim MaNg As String = bNg.getCode(MaNganh)
                If MaNg <> "" Then
                    bG.s_BranchID = MaNg
                Else
                    bG.s_BranchID = DownloadBranch(bG.s_BranchID)
                    If bG.s_BranchID = "" Then Return ""
                End If
                If up.UPDATEDB(bG, False) Then
                    Return bG.s_ID
                End If
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' The last step of the download chain: copies one remote LS_BranchProduct row, saves it
    ''' through BBranchProduct, and returns its s_ID or an empty string.
    ''' </summary>
    Private Function DownloadBranch(ByVal s_ID As String) As String
        Dim bG As New MBranchProduct
        Dim SqlDT As String = "Select * from LS_BranchProduct where s_ID=@s_ID"
        Dim Tb As DataTable = getTableSQL(SqlDT, New SqlParameter("@s_ID", s_ID))
        Dim up As New BBranchProduct
        If Tb IsNot Nothing Then
            If Tb.Rows.Count > 0 Then
                ' A null column takes an empty or zero default.
                bG.s_BranchProduct_ID = IsNull(Tb.Rows(0)("s_BranchProduct_ID"), "")
                bG.s_Name = IsNull(Tb.Rows(0)("s_Name"), "")
                bG.s_Note = IsNull(Tb.Rows(0)("s_Note"), "")
                bG.i_Ordinal = IsNull(Tb.Rows(0)("i_Ordinal"), 0)
                If up.UPDATEDB(bG, False) Then
                    Return bG.s_ID
                End If
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Maps each row of a package table into a model, in row order. A Nothing table yields an empty
    ''' list rather than Nothing.
    ''' </summary>
    Public Function getPackage(tb As DataTable) As IList(Of MPR_Package)
        Dim ArrPack As New List(Of MPR_Package)
        If tb IsNot Nothing Then
            For i As Integer = 0 To tb.Rows.Count - 1
                Dim pk As New MPR_Package
                pk.s_ID = IsNull(tb.Rows(i)("s_ID"), "")
                pk.s_Product_ID = IsNull(tb.Rows(i)("s_Product_ID"), "")
                pk.s_package = IsNull(tb.Rows(i)("s_package"), "")
                pk.i_Width = IsNull(tb.Rows(i)("i_Width"), 0)
                pk.i_Height = IsNull(tb.Rows(i)("i_Height"), 0)
                pk.i_Length = IsNull(tb.Rows(i)("i_Length"), 0)
                pk.i_Netweight = IsNull(tb.Rows(i)("i_Netweight"), 0)
                pk.i_Grossweight = IsNull(tb.Rows(i)("i_Grossweight"), 0)
                pk.s_Note = IsNull(tb.Rows(i)("s_Note"), "")
                pk.i_IDSort = IsNull(tb.Rows(i)("i_IDSort"), 0)
                ArrPack.Add(pk)
            Next
        End If
        Return ArrPack
    End Function
    ''' <summary>
    ''' Builds unit models from the third result set of DownloadPro, whose rows are already sorted
    ''' by i_Ordinal.
    ''' </summary>
    Private Function getInfoUnit(ByVal tb As DataTable) As IList(Of MPR_Product_Units)
        Dim ArrUnit As New List(Of MPR_Product_Units)
        For i As Integer = 0 To tb.Rows.Count - 1
            If tb IsNot Nothing Then
                If tb.Rows.Count > 0 Then
                    Dim unit As New MPR_Product_Units
                    unit.s_ID = IsNull(tb.Rows(i)("s_ID"), "")
                    unit.s_Product_ID = IsNull(tb.Rows(i)("s_Product_ID"), "")
                    unit.f_ConvertedQuantity = IsNull(tb.Rows(i)("f_ConvertedQuantity"), 0)
                    unit.s_Note = IsNull(tb.Rows(i)("s_Note"), "")
                    ' Ordinals are renumbered by position rather than copied, so source values 1,
                    ' 5 and 9 become 0, 1 and 2 and keep their order.
                    unit.i_Ordinal = ArrUnit.Count
                    unit.s_Unit = IsNull(tb.Rows(i)("s_Unit"), "")
                    unit.b_DefaultOrders = IsNull(tb.Rows(i)("b_DefaultOrders"), False)
                    unit.b_DefaultImport = IsNull(tb.Rows(i)("b_DefaultImport"), False)
                    unit.b_DefaultInstock = IsNull(tb.Rows(i)("b_DefaultInstock"), False)
                    unit.Giaban = IsNull(tb.Rows(i)("Giaban"), 0)
                    unit.Giamua = IsNull(tb.Rows(i)("Giamua"), 0)
                    ArrUnit.Add(unit)
                End If
            End If
        Next
        Return ArrUnit
    End Function
#End Region
    ''' <summary>
    ''' Lists remote import receipts in a date range, with an IsSelect bit set to 0 for the caller
    ''' to tick. Both dates are written into the text as yyyy-MM-dd, so any time of day on fromDate
    ''' is ignored. The upper bound is the day after toDate with a strict less-than, so receipts at
    ''' any time on toDate are included.
    ''' </summary>
    Public Function getListImport(ByVal fromDate As Date, ByVal toDate As Date) As DataTable

        Dim str As String = ""
        str = "Select IsSelect=Cast(0 as bit), v.*"
        str &= " from V_ImportDownload v"
        str &= " Where v.dt_ImportDate>='" & Format(fromDate, "yyyy-MM-dd") & "' AND v.dt_ImportDate<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"
        str &= " Order by v.dt_ImportDate"
        Return getTableSQL(str)
    End Function
    ''' <summary>
    ''' Returns the detail lines of one remote receipt in i_IDsort order, or Nothing if the query
    ''' fails.
    ''' </summary>
    Public Function getDetailImport(ByVal s_ID As String) As DataTable
        Dim sqlCmd As String = "Select * from V_ImportDetailDownload dt where dt.s_Import_ID=@s_ID Order by i_IDsort"
        Dim Dt As DataTable = getTableSQL(sqlCmd, New SqlParameter("@s_ID", s_ID))
        Return Dt
    End Function
    ''' <summary>
    ''' Clears the remote s_IDFromHQ link that DownloadImport writes. It runs on its own connection
    ''' unless a transaction is open.
    ''' </summary>
    Public Function RemoveDownloadImport(ByVal s_ID As String) As Boolean
        Dim ssql As String = "Update Ls_Imports set s_IDFromHQ='' where s_ID=@s_ID"
        Return execSQL(ssql, New SqlParameter("@s_ID", s_ID))
    End Function
    ''' <summary>
    ''' Copies one remote import receipt and its lines, saves it through BImports, and writes the
    ''' saved s_ID back to the remote Ls_Imports row, all under one remote transaction. The steps
    ''' run in order: probe the server, begin the transaction, read header and details in one batch,
    ''' resolve the supplier and each product, compute totals, save, stamp the remote row, then
    ''' commit. It returns True only after the commit succeeds.
    ''' </summary>
    Public Function DownloadImport(ByVal s_ID As String, ByVal Store_ID As String, ByVal Kyhan As String) As Boolean
        Dim bP As New BProduct
        Dim bO As New BObject
        Dim BP_Import As New BImports
        Dim bPub As New BPublic
        Try
            If Not TestconnectDB() Then
                ShowMsg("Không kết nối dược dữ liệu bán hàng, Vui lòng xem trong sự kiện", "Thông báo")
                Return False
            End If
            ' From here on, every remote call, including those made inside DownloadObj and
            ' DownloadPro, shares this transaction, because connectDB leaves the connection alone
            ' while m_Transaction is set.
            If Not BeginTranstion() Then
                Return False
            End If
            Dim ss As String = "Select * from V_ImportDownload where s_ID=@s_ID"
            ss &= " Select * from V_ImportDetailDownload dt where dt.s_Import_ID=@s_ID Order by i_IDsort"
            Dim Dts As DataSet = getDatasetSQL(ss, New SqlParameter("@s_ID", s_ID))
            ' Early returns leave the transaction open; the Finally block rolls it back.
            If Dts Is Nothing Then Return False
            If Dts.Tables(0).Rows.Count = 0 Then
                Return False
            End If
            Dim Tb As DataTable = Dts.Tables(0)
            Dim TbDetail As DataTable = Dts.Tables(1)
            Dim Info As New MLs_Imports
            Dim ExchangeR As Double = IsNull(Tb.Rows(0)("m_Exchange"), 0)
            If ExchangeR = 0 Then ExchangeR = 1
            ' Read with ToString, so a DBNull supplier code becomes empty and the receipt is saved
            ' with an empty s_Object_ID.
            Dim MaNCC As String = Tb.Rows(0)("MaNCC").ToString
            Dim s_Object_ID As String = Tb.Rows(0)("s_Object_ID").ToString
            Info.s_IDFromHQ = Tb.Rows(0)("s_ID").ToString
            Info.i_Item_ID = Tb.Rows(0)("s_Import_ID").ToString
            Dim sObj_IDNew As String = ""
            ' A supplier found by its code is reused; otherwise the remote object is downloaded,
            ' and a failed download aborts the whole receipt.
            If MaNCC <> "" Then
                sObj_IDNew = bO.getCode(MaNCC)
                If sObj_IDNew = "" Then
                    sObj_IDNew = DownloadObj(s_Object_ID)
                    If sObj_IDNew = "" Then Return False
                End If
            End If
            Info.dt_ImportDate = IsNull(Tb.Rows(0)("dt_ImportDate"), CDate("1900-1-1"))
            Info.s_Object_ID = sObj_IDNew
            Info.s_EmployeeID = m_EmpLogin
            Info.s_Store_ID = Store_ID
            Info.PaymentTermID_s = Kyhan
            ' The new receipt number joins the two parts that getNumberID returns for the receipt
            ' date with a hyphen.
            Dim str() As String = bPub.getNumberID(BPublic.TypeNumber.NRT, Info.dt_ImportDate)
            Info.s_Import_ID = str(0) & "-" & str(1)
            Info.f_VAT = IsNull(Tb.Rows(0)("f_VAT"), 0)
            Info.s_Note = IsNull(Tb.Rows(0)("s_Note"), "")
            Info.s_InfoProduct = IsNull(Tb.Rows(0)("s_InfoProduct"), "")
            Info.s_SymbolInvoice = IsNull(Tb.Rows(0)("s_SymbolInvoice"), "")
            Info.s_Invoice = IsNull(Tb.Rows(0)("s_Invoice"), "")
            Info.s_UserCreate = m_UIDLogin

            For Each row As DataRow In TbDetail.Rows

                ' Product_IDchar must not be null: converting DBNull to String throws, and the
                ' Catch turns that into a rollback of the whole receipt.
                Dim Product_IDchar As String = row("Product_IDchar")
                Dim s_ProductIDnew As String
                Dim s_Unit As String = ""
                s_ProductIDnew = bP.getCode(Product_IDchar, s_Unit)
                ' A product with no match by code is downloaded from the server; if that fails,
                ' the whole receipt is abandoned.
                If s_ProductIDnew = "" Then
                    s_ProductIDnew = DownloadPro(row("s_Product_ID").ToString)
                    If s_ProductIDnew = "" Then
                        Return False
                    End If
                End If
                Dim Detail As New MPR_ImportDetail
                Detail.f_Quantity = IsNull(row("f_Quantity"), 0)
                Detail.f_QuantityOrder = 0
                Detail.m_Price = IsNull(row("GiavonVND"), 0)
                Detail.s_Product_ID = s_ProductIDnew
                Detail.s_Store_ID = Store_ID
                Detail.s_Note = IsNull(row("s_Note"), "")
                Detail.s_Unit = IsNull(row("UnitID"), "")
                Detail.f_Convert = IsNull(row("f_Convert"), 1)
                ' Adds up the pre-tax total of quantity times price; lines of 3 × 10000 and 2 ×
                ' 5000 give 40000.
                Info.m_TotalDiscount += Detail.f_Quantity * Detail.m_Price
                Detail.QuidoiDVT = QuidoiDVT(Detail.s_Product_ID, Detail.f_Quantity, Detail.f_Convert, row("s_Unit").ToString, Nothing)
                Info.ArrProduct.Add(Detail)
            Next
            ' The total is passed through the currency format string and converted back. With
            ' f_VAT 10 the example gives m_VAT 4000 and m_ImportTotal 44000, which s_Word then
            ' spells out.
            Info.m_TotalDiscount = CDbl(Format(Info.m_TotalDiscount, m_strFormatCur))
            Info.m_ImportTotal = Info.m_TotalDiscount
            If Info.f_VAT > 0 Then
                Info.m_VAT = Format(Info.m_TotalDiscount * Info.f_VAT / 100, m_strFormatCur)
                Info.m_ImportTotal += Info.m_VAT
            End If
            Info.s_Word = clsu.convertMoney(Info.m_ImportTotal, "đồng")

            ' The receipt is saved before the remote row is stamped, so the link uses Info.s_ID as
            ' it stands after the save.
            If Not BP_Import.UPDATEDB(Info) Then
                Return False
            End If
            ss = "Update Ls_Imports set s_IDFromHQ=@s_IDFromHQ where s_ID=@s_ID"
            If Not execSQL(ss, New SqlParameter("@s_IDFromHQ", Info.s_ID), New SqlParameter("@s_ID", s_ID)) Then
                Return False
            End If
            ' Only the commit makes the remote link permanent; any return before it leaves the
            ' stamp to be rolled back in Finally.
            If Not CommitTranstion() Then
                Return False
            End If
            Return True
        Catch ex As Exception
            UpdateEvent("Sync", ex.Message, ModMain.TypeEvents.Errors, "", "")
            RollbackTransction()
        Finally
            ' Handles every early Return False that skipped the commit, so no transaction or open
            ' connection outlives the call. After the Catch has already rolled back, m_Transaction
            ' is Nothing and this does not run.
            If m_Transaction IsNot Nothing Then
                RollbackTransction()
            End If
        End Try
    End Function

    'Update sản phẩm

    Private Function CheckExistsProduct(ByVal s_ID As String) As Integer '-1 lỗi; 0 ko có; 1 có rồi
        Dim Tb As DataTable = getTableSQL("Select s_ID from Ls_Products where s_ID=@s_ID", New SqlParameter("@s_ID", s_ID))
        If Tb Is Nothing Then
            Return -1
        ElseIf Tb.Rows.Count > 0 Then
            Return 1
        Else
            Return 0
        End If
    End Function
    Private Function CheckExistBranch(ByVal s_ID As String) As Integer '-1 lỗi; 0 ko có; 1 có rồi
        Dim sqlCmd As String = "Select s_ID from LS_BranchProduct where s_ID=@s_ID"
        Dim Tb As DataTable = getTableSQL(sqlCmd, New SqlParameter("@s_ID", s_ID))
        If Tb Is Nothing Then
            Return -1
        ElseIf Tb.Rows.Count > 0 Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Pushes a branch to the remote LS_BranchProduct as an upsert keyed by s_ID. CheckExistBranch
    ''' chooses INSERT for 0 and UPDATE for 1, and a failed check (-1) writes nothing. One parameter
    ''' array serves both statement texts.
    ''' </summary>
    Private Function UpdateBranch(ByVal m As MBranchProduct) As Boolean
        Dim chk As Integer = CheckExistBranch(m.s_ID)
        Dim sqlCmd As String
        If chk = -1 Then Return False
        If chk = 0 Then 'chưa có insert
            sqlCmd = "Insert into [LS_BranchProduct]([s_ID], [s_BranchProduct_ID], [s_Name], [s_Note])" & _
                     " values(@s_ID, @s_BranchProduct_ID, @s_Name, @s_Note)"
        Else 'có update
            sqlCmd = "Update [LS_BranchProduct] set [s_BranchProduct_ID]=@s_BranchProduct_ID, [s_Name]=@s_Name, [s_Note]=@s_Note "
            sqlCmd &= " where [s_ID]=@s_ID"
        End If
        Dim Listsql(4) As SqlParameter

        Listsql(0) = New SqlParameter("@s_ID", m.s_ID)
        Listsql(1) = New SqlParameter("@s_BranchProduct_ID", m.s_BranchProduct_ID)
        Listsql(2) = New SqlParameter("@s_Name", m.s_Name)
        Listsql(3) = New SqlParameter("@s_Note", m.s_Note)
        Listsql(4) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(sqlCmd, Listsql)
    End Function
    Private Function CheckExistGroup(ByVal s_ID As String) As Integer '-1 lỗi; 0 ko có; 1 có rồi
        Dim sqlCmd As String = "Select s_ID from LS_ProductGroups where s_ID=@s_ID"
        Dim Tb As DataTable = getTableSQL(sqlCmd, New SqlParameter("@s_ID", s_ID))
        If Tb Is Nothing Then
            Return -1
        ElseIf Tb.Rows.Count > 0 Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Pushes a product group to the remote LS_ProductGroups. When the group has a branch, that
    ''' branch, as read through BBranchProduct.getInfo, is pushed first, so the branch row is in
    ''' place before the group names it.
    ''' </summary>
    Private Function UpdateGroup(ByVal m As MLS_ProductGroups) As Boolean
        Dim chk As Integer = CheckExistGroup(m.s_ID)
        Dim sqlCmd As String
        If chk = -1 Then Return False
        If m.s_BranchID <> "" Then
            'Update Nganh
            Dim m2 As MBranchProduct = New BBranchProduct().getInfo(m.s_BranchID)
            If Not UpdateBranch(m2) Then Return False
        End If
        ' The branch is checked again after the push, and only a branch found on the server is
        ' written. A group whose branch is not found is inserted without the column, or updated
        ' with s_BranchID set to NULL; an empty s_BranchID skips the push and ends up on that path
        ' when no row matches.
        Dim chkBrach As Integer = CheckExistBranch(m.s_BranchID) '-1 lỗi; 0 ko có; 1 có rồi
        If chkBrach = -1 Then Return False
        If chk = 0 Then 'chưa có insert
            sqlCmd = "Insert into [LS_ProductGroups]([s_ID],[s_ProductGroup_ID], [s_Name], [s_Note]"
            If chkBrach = 1 Then sqlCmd &= ", [s_BranchID]"
            sqlCmd &= ")"
            sqlCmd &= " values(@s_ID,@s_ProductGroup_ID, @s_Name, @s_Note"
            If chkBrach = 1 Then sqlCmd &= ", @s_BranchID"
            sqlCmd &= ")"

        Else 'có update
            sqlCmd = "Update [LS_ProductGroups] set [s_ProductGroup_ID]=@s_ProductGroup_ID, [s_Name]=@s_Name, [s_Note]=@s_Note"
            If chkBrach = 1 Then
                sqlCmd &= ", [s_BranchID]=@s_BranchID"
            Else
                sqlCmd &= ", [s_BranchID]=NULL"
            End If
            sqlCmd &= " where [s_ID]=@s_ID"
        End If
        Dim Listsql(5) As SqlParameter

        Listsql(0) = New SqlParameter("@s_ID", m.s_ID)
        Listsql(1) = New SqlParameter("@s_ProductGroup_ID", m.s_ProductGroup_ID)
        Listsql(2) = New SqlParameter("@s_Name", m.s_Name)
        Listsql(3) = New SqlParameter("@s_Note", m.s_Note)
        Listsql(4) = New SqlParameter("@s_BranchID", m.s_BranchID)
        Listsql(5) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(sqlCmd, Listsql)
    End Function
    ''' <summary>
    ''' Returns the lines of one or more orders as one table, ordered by line ordinal across all of
    ''' them. Each order id in the comma list becomes its own parameter. Unit shows the unit name
    ''' from PR_Product_Units when the line's s_Unit matches a unit s_ID, and the raw s_Unit
    ''' otherwise.
    ''' </summary>
    Public Function getProductOrder(lst As String) As DataTable
        Dim sqlCmd As String = ""
        sqlCmd = "Select dt.s_Product_ID,Name2=dt.s_Col3,Unit=isnull(u.s_Unit,dt.s_Unit)"
        sqlCmd &= " ,dt.m_Price,dt.m_Discount,dt.f_Discount,dt.i_Ordinal"
        sqlCmd &= " ,Qty=(dt.f_Quantity)"
        sqlCmd &= " from V_FullOrder v"
        sqlCmd &= " JOIN V_FullOrderDetails dt ON dt.s_OrderID=v.s_ID"
        sqlCmd &= " Left JOIN PR_Product_Units u ON dt.s_Unit=u.s_ID"
        Dim listParam As New List(Of SqlParameter)
        sqlCmd &= " Where v.s_ID IN (" & BuildInParameters(lst, "@id", listParam) & ")"
        sqlCmd &= " Order by dt.i_Ordinal"
        Return getTableSQL(sqlCmd, listParam.ToArray())

    End Function
    Private Function BuildInParameters(ByVal lst As String, ByVal prefix As String, ByVal listParam As List(Of SqlParameter)) As String
        Dim names As New List(Of String)
        If lst IsNot Nothing Then
            For Each item As String In lst.Split(","c)
                Dim v As String = item.Trim()
                If v = "" Then Continue For
                ' Needs at least N'' so that the rest is a quoted value; dropping the first
                ' character leaves that quoted value for the next step.
                If v.Length >= 3 AndAlso (v.StartsWith("N'") OrElse v.StartsWith("n'")) AndAlso v.EndsWith("'") Then
                    v = v.Substring(1)
                End If
                If v.Length >= 2 AndAlso v.StartsWith("'") AndAlso v.EndsWith("'") Then
                    v = v.Substring(1, v.Length - 2).Replace("''", "'")
                End If
                ' Naming by names.Count keeps the numbers consecutive even when empty items are
                ' skipped.
                Dim name As String = prefix & names.Count.ToString()
                names.Add(name)
                listParam.Add(New SqlParameter(name, v))
            Next
        End If
        Return String.Join(",", names)
    End Function

#End Region
End Class
