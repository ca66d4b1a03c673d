Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports System.Data.SqlClient
Partial Public Class DALLs_Imports
    Inherits DALSQL
    ''' <summary>
    ''' Sets the IsDuyet flag on the Ls_Imports row whose s_ID matches and returns what execSQL
    ''' reports. New documents from UPDATEDB start with IsDuyet 0, and editing a document does not
    ''' touch this flag.
    ''' </summary>
    Public Function UpdateDuyet(ByVal ID As String, ByVal trangthai As Boolean) As Boolean
        Return execSQL("Update Ls_Imports set IsDuyet=@trangthai where s_ID=@ID", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@trangthai", trangthai), New SqlClient.SqlParameter("@ID", ID)})
    End Function
    ''' <summary>
    ''' Sends two SELECTs in one batch, so the DataSet holds header rows in Tables(0) and
    ''' PR_ImportDetail rows in Tables(1). nCase 0 returns everything. nCase 1 returns only headers
    ''' whose b_isSend is 0 or NULL, with their lines found through s_Import_ID. nCase 2 returns one
    ''' document by s_ID. Any other value leaves the SQL text empty.
    ''' </summary>
    Public Function GetlistUpload(ByVal nCase As Integer, Optional ByVal ID As String = "") As DataSet
        Dim sqlSelect As String = ""
        Select Case nCase
            Case 0
                sqlSelect = "Select * from ls_Imports"
                sqlSelect &= " Select dt.* from PR_ImportDetail dt"
            Case 1
                sqlSelect = "Select * from ls_Imports where isnull(b_isSend,0)=0"
                sqlSelect &= " Select dt.* from PR_ImportDetail dt,ls_Imports ls where dt.s_Import_ID=ls.s_ID and isnull(ls.b_isSend,0)=0"
            Case 2
                sqlSelect = "Select * from ls_Imports where s_ID=@ID"
                sqlSelect &= " Select dt.* from PR_ImportDetail dt where dt.s_Import_ID=@ID"
        End Select
        ' @ID is added for every nCase, but only the case 2 batch refers to it. With the default
        ' of "", cases 0 and 1 need no ID from the caller.
        Dim pas(0) As System.Data.SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@ID", ID)
        Return getDatasetSQL(sqlSelect, pas)
    End Function
    ''' <summary>
    ''' Returns True when no ls_Imports row carries this s_Char, meaning the value is free. Returns
    ''' False when a row has it; in that case the ByRef s_Import_ID receives that row's document
    ''' number, or "" when the column is NULL. Top 1 means only one match is reported even if
    ''' several exist.
    ''' </summary>
    Public Function CheckDulicateChar_MultiImportExcel(ByVal s_Char As String, ByRef s_Import_ID As String) As Boolean
        Dim sqlSelect As String = ""
        sqlSelect = "Select Top 1 s_Import_ID from ls_Imports where s_Char=@s_Char"
        Dim dt As DataTable = getTableSQL(sqlSelect, New SqlParameter() {New SqlParameter("@s_Char", s_Char)})
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            s_Import_ID = IsNull(dt.Rows(0)("s_Import_ID"), "")
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Lists every unsent import (b_isSend 0 or NULL). A constant bit column isSelect, set to 0,
    ''' comes first so a grid can bind a tick box for picking rows. UpdateIsSendHQ is what later
    ''' removes a row from this list.
    ''' </summary>
    Public Function GetlistNonUpload(ByVal nCase As Integer) As DataTable
        Dim sqlSelect As String = ""
        sqlSelect = "Select cast(0 as bit) as isSelect, * from ls_Imports where isnull(b_isSend,0)=0"
        ' A bound of -1 gives a zero-length parameter array, which suits a query that has no
        ' placeholders.
        Dim pas(-1) As System.Data.SqlClient.SqlParameter
        Return getTableSQL(sqlSelect, pas)
    End Function
    ''' <summary>
    ''' Marks one import as sent and stamps dt_DateSend with the database server's clock. An edit
    ''' through UPDATEDB sets b_isSend back to 0, so a changed document shows up again in
    ''' GetlistNonUpload and in case 1 of GetlistUpload.
    ''' </summary>
    Public Function UpdateIsSendHQ(ByVal ID As String) As Boolean
        Dim sqlUpdate As String = "Update ls_Imports set b_isSend=1,dt_DateSend=getdate() where s_ID=@ID"
        Dim pas(0) As System.Data.SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@ID", ID)
        Return execSQL(sqlUpdate, pas)
    End Function
    Public Function DeleteOutcome(ByVal ID As String) As Boolean
        Return True
    End Function
    Public Function getinfoPrint(ByVal ID As String, ByVal Xemgiamua As Boolean) As DataSet
        Dim sqlSelect As String = ""
        sqlSelect = "Select e.* from LS_Employees e"
        sqlSelect &= " Left JOIN Ls_Imports i ON i.s_EmployeeID=e.s_ID"
        sqlSelect &= " where i.s_ID=@ID"
        sqlSelect &= " Select p.* from LS_Products p "
        sqlSelect &= " where Exists("
        sqlSelect &= " Select 1 from PR_ImportDetail dt Where dt.s_Import_ID=@ID AND dt.s_Product_ID=p.s_ID"
        sqlSelect &= ")"
        sqlSelect &= " Select v.* from V_FullObjects v"
        sqlSelect &= " Left JOIN Ls_Imports i ON i.s_Object_ID=v.s_ID"
        sqlSelect &= " where i.s_ID=@ID"
        sqlSelect &= " Select dt.* from v_ImportDetails dt"
        sqlSelect &= " where dt.s_Import_ID=@ID"
        sqlSelect &= " Select v.* from V_Imports v"
        sqlSelect &= " where v.s_ID=@ID"
        Dim ds As DataSet = getDatasetSQL(sqlSelect, New SqlParameter() {New SqlClient.SqlParameter("@ID", ID)})
        ' The five tables are named by position, so the order of the SELECTs above must match
        ' these names. If the batch returned fewer than five tables, indexing would throw. A
        ' Nothing DataSet is passed back unchanged.
        If Not ds Is Nothing Then
            ds.Tables(0).TableName = "LS_Employees"
            ds.Tables(1).TableName = "LS_Products"
            ds.Tables(2).TableName = "V_FullObjects"
            ds.Tables(3).TableName = "v_ImportDetails"
            ds.Tables(4).TableName = "V_Imports"
            ' When Xemgiamua is False, price, discount and total columns, plus s_Word, are blanked
            ' only in the returned DataSet. Nothing is written back, so the stored figures stay as
            ' they are.
            If Not Xemgiamua Then
                For Each dr As DataRow In ds.Tables("LS_Products").Rows
                    dr("m_UnitPurchase") = 0
                Next
                For Each dr As DataRow In ds.Tables("v_ImportDetails").Rows
                    dr("m_Price") = 0
                    dr("m_OriPrice") = 0
                    dr("m_Discount") = 0
                    dr("f_Discount") = 0
                    dr("m_Total") = 0
                Next
                For Each dr As DataRow In ds.Tables("V_Imports").Rows
                    dr("m_ImportTotal") = 0
                    dr("s_Word") = ""
                Next
            End If
        End If
        Return ds
    End Function
    ''' <summary>
    ''' Saves a document and all its lines in one transaction. The steps run in order: duplicate
    ''' check, header insert or update, rewriting the lines, refreshing the linked purchase, then
    ''' optional stock checks. The supplier's m_PrepaySup tracks the import total. An insert adds
    ''' the new total. An edit first subtracts the stored total and then adds the new one, so a
    ''' change from 1,000 to 1,500 nets +500. Returns False on any failed step.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLs_Imports) As Boolean
        ' CreateTransaction hands back a connection that carries an open transaction. Nothing
        ' means no transaction could be started, so the save is refused before any SQL runs.
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try
            Dim sqlInsert As String = ""
            Dim pas() As System.Data.SqlClient.SqlParameter
            Dim IsSua As Boolean = False
            ' Runs before any write. If sp_CheckDulicate_Import counts another document with the
            ' same document number, the method returns at once. Every early Return inside this Try
            ' leaves the transaction uncommitted, and the Finally block rolls it back while
            ' cn.m_Transaction is still set.
            If CheckDulicate(m.s_Import_ID, m.s_ID) Then Return False
            ' An empty s_ID marks a new document. It gets a fresh id from getNewID, and the insert
            ' fixes IsDuyet at 0, takes dt_Create from getdate(), and leaves dt_LastUpdate and
            ' s_UserEdit NULL.
            If m.s_ID = "" Then
                m.s_ID = getNewID()
                sqlInsert = "INSERT INTO [Ls_Imports](Machinhanh,IsDuyet,IsFromDeposit,[s_IDFromHQ], [s_ID], [s_Import_ID],[dt_ImportDate], [s_Object_ID],[s_EmployeeID],"
                sqlInsert &= "[f_VAT],[f_Discount],[m_Discount],[m_ImportTotal],[b_is_Cash],[s_Store_ID],[s_Note],[s_InfoProduct], "
                sqlInsert &= "[s_SymbolInvoice],[s_Invoice], [s_Word],[m_Cost],[m_Exchange],[s_Name], "
                sqlInsert &= "[s_Purchase_ID], [dt_Create], [dt_LastUpdate], [s_UserCreate], [s_UserEdit],[PaymentTermID_s],"
                sqlInsert &= "[b_isDept],[b_isCash], [b_isCashAll], [b_isCashPart], [b_isCashPrepay], [m_Cash] ,[f_Per],[m_Per],[s_Char],[m_IncDebt],[m_OutDebt],[m_VAT],[m_TotalDiscount]"

                ' The column name and its @i_Item_ID value are appended under the same condition.
                ' Both lists must grow together, or the INSERT's column and value counts would not
                ' match.
                If m.i_Item_ID <> "" Then
                    sqlInsert &= ",i_Item_ID"
                End If
                sqlInsert &= " )"
                sqlInsert &= " VALUES(@Machinhanh,0,@IsFromDeposit,@s_IDFromHQ,@s_ID,@s_Import_ID,@dt_ImportDate, @s_Object_ID,@s_EmployeeID,"
                sqlInsert &= "@f_VAT,@f_Discount,@m_Discount,@m_ImportTotal,@b_is_Cash,@s_Store_ID,@s_Note,@s_InfoProduct,  "
                sqlInsert &= "@s_SymbolInvoice,@s_Invoice, @s_Word,@m_Cost,@m_Exchange,@s_Name,  "
                sqlInsert &= "@s_Purchase_ID, getdate(), NULL, @s_UserCreate, NULL,@PaymentTermID_s,"
                sqlInsert &= "@b_isDept,@b_isCash , @b_isCashAll, @b_isCashPart, @b_isCashPrepay, @m_Cash ,@f_Per,@m_Per,@s_Char,@m_IncDebt,@m_OutDebt,@m_VAT,@m_TotalDiscount"
                If m.i_Item_ID <> "" Then
                    sqlInsert &= ",@i_Item_ID"
                End If
                sqlInsert &= " ) "

                ' Same batch as the INSERT: the whole new document total is added to the supplier
                ' named in @s_Object_ID.
                sqlInsert &= " Update Ls_Objects set m_PrepaySup=m_PrepaySup+@m_ImportTotal where s_ID=@s_Object_ID"
            Else
                ' On an edit, the subtraction must come before the Ls_Imports update, because it
                ' reads the old m_ImportTotal and old s_Object_ID from the stored row. If the
                ' supplier changes, the old supplier loses the old total and the new supplier
                ' gains the new total. Reversing the order would subtract the new figure instead.
                IsSua = True
                sqlInsert = "Update Ls_Objects set m_PrepaySup=m_PrepaySup-ls.m_ImportTotal From Ls_Imports ls where Ls_Objects.s_ID=ls.s_Object_ID AND ls.s_ID=@s_ID"
                ' The edit sets b_isSend back to 0. It leaves IsDuyet, Machinhanh, s_UserCreate,
                ' dt_Create, m_IncDebt, m_OutDebt and i_Item_ID at their stored values, and
                ' dt_LastUpdate takes the server time.
                sqlInsert &= " Update [Ls_Imports] set IsFromDeposit=@IsFromDeposit,[s_IDFromHQ]=@s_IDFromHQ, b_isSend=0, [s_Import_ID]=@s_Import_ID,[dt_ImportDate]=@dt_ImportDate, "
                sqlInsert &= "[s_Object_ID]=@s_Object_ID,[s_EmployeeID]=@s_EmployeeID,[f_VAT]=@f_VAT,[f_Discount]=@f_Discount,[m_Discount]=@m_Discount,"
                sqlInsert &= "[m_ImportTotal]=@m_ImportTotal,[b_is_Cash]=@b_is_Cash,[s_Store_ID]=@s_Store_ID,[s_Note]=@s_Note,"
                sqlInsert &= "[s_InfoProduct]=@s_InfoProduct,[s_SymbolInvoice]=@s_SymbolInvoice,[s_Invoice]=@s_Invoice,   "
                sqlInsert &= "[s_Word]=@s_Word,[m_Cost]=@m_Cost,[m_Exchange]=@m_Exchange,[s_Name]=@s_Name,"
                sqlInsert &= "[s_Purchase_ID]=@s_Purchase_ID,[dt_LastUpdate]=getdate(),"
                sqlInsert &= "[s_UserEdit]=@s_UserEdit,[PaymentTermID_s]=@PaymentTermID_s,[b_isDept]=@b_isDept,[b_isCash]=@b_isCash, [b_isCashAll]=@b_isCashAll,"
                sqlInsert &= "[b_isCashPart]=@b_isCashPart, [b_isCashPrepay]=@b_isCashPrepay, [m_Cash]=@m_Cash,[f_Per]=@f_Per,[m_Per]=@m_Per,[s_Char]=@s_Char,[m_VAT]=@m_VAT,[m_TotalDiscount]=@m_TotalDiscount "
                sqlInsert &= " where [s_ID]=@s_ID"
                sqlInsert &= " Update Ls_Objects set m_PrepaySup=m_PrepaySup+@m_ImportTotal where s_ID=@s_Object_ID"
            End If
            ' A single 42-slot array (indexes 0 to 41) is filled for both branches. Each batch
            ' refers only to the names it needs, so the array's order does not matter, but every
            ' @name used in the SQL above must appear here.
            ReDim pas(41)
            pas(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
            pas(1) = New SqlClient.SqlParameter("@s_Import_ID", m.s_Import_ID)
            pas(2) = New SqlClient.SqlParameter("@dt_ImportDate", m.dt_ImportDate)
            pas(3) = New SqlClient.SqlParameter("@s_Object_ID", m.s_Object_ID)
            pas(4) = New SqlClient.SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            pas(5) = New SqlClient.SqlParameter("@f_VAT", m.f_VAT)
            pas(6) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
            pas(7) = New SqlClient.SqlParameter("@m_ImportTotal", m.m_ImportTotal)
            pas(8) = New SqlClient.SqlParameter("@b_is_Cash", m.b_is_Cash)
            pas(9) = New SqlClient.SqlParameter("@s_Store_ID", m.s_Store_ID)
            pas(10) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
            ' Anything longer than 3000 characters is cut to its first 2999 (a 3500-character text
            ' keeps 2999), while exactly 3000 is kept whole. The model itself is changed.
            ' s_InfoProduct must not be Nothing, or .Length throws.
            If m.s_InfoProduct.Length() > 3000 Then
                m.s_InfoProduct = m.s_InfoProduct.Substring(0, 2999)
            End If
            pas(11) = New SqlClient.SqlParameter("@s_InfoProduct", m.s_InfoProduct)
            pas(12) = New SqlClient.SqlParameter("@s_SymbolInvoice", m.s_SymbolInvoice)
            pas(13) = New SqlClient.SqlParameter("@s_Invoice", m.s_Invoice)
            pas(14) = New SqlClient.SqlParameter("@s_Word", m.s_Word)
            pas(15) = New SqlClient.SqlParameter("@m_Per", m.m_Per)
            pas(16) = New SqlClient.SqlParameter("@m_Cost", m.m_Cost)
            pas(17) = New SqlClient.SqlParameter("@m_Exchange", m.m_Exchange)
            pas(18) = New SqlClient.SqlParameter("@s_Name", m.s_Name)
            pas(19) = New SqlClient.SqlParameter("@s_Purchase_ID", m.s_Purchase_ID)
            pas(20) = New SqlClient.SqlParameter("@dt_Create", m.dt_Create)
            pas(21) = New SqlClient.SqlParameter("@dt_LastUpdate", m.dt_LastUpdate)
            pas(22) = New SqlClient.SqlParameter("@s_UserCreate", m.s_UserCreate)
            pas(23) = New SqlClient.SqlParameter("@s_UserEdit", m.s_UserEdit)
            pas(24) = New SqlClient.SqlParameter("@PaymentTermID_s", m.PaymentTermID_s)
            pas(25) = New SqlClient.SqlParameter("@b_isDept", m.b_isDept)
            pas(26) = New SqlClient.SqlParameter("@b_isCashAll", m.b_isCashAll)
            pas(27) = New SqlClient.SqlParameter("@b_isCashPart", m.b_isCashPart)
            pas(28) = New SqlClient.SqlParameter("@b_isCashPrepay", m.b_isCashPrepay)
            pas(29) = New SqlClient.SqlParameter("@m_Cash", m.m_Cash)
            pas(30) = New SqlClient.SqlParameter("@f_Per", m.f_Per)
            pas(31) = New SqlClient.SqlParameter("@s_Char", m.s_Char)
            pas(32) = New SqlClient.SqlParameter("@m_Discount", m.m_Discount)
            pas(33) = New SqlClient.SqlParameter("@b_isCash", m.b_isCash)
            pas(34) = New SqlClient.SqlParameter("@m_IncDebt", m.m_IncDebt)
            pas(35) = New SqlClient.SqlParameter("@m_OutDebt", m.m_OutDebt)
            pas(36) = New SqlClient.SqlParameter("@s_IDFromHQ", m.s_IDFromHQ)
            pas(37) = New SqlClient.SqlParameter("@m_VAT", m.m_VAT)
            pas(38) = New SqlClient.SqlParameter("@m_TotalDiscount", m.m_TotalDiscount)
            pas(39) = New SqlClient.SqlParameter("@IsFromDeposit", m.IsFromDeposit)
            ' The branch code comes from the inherited m_Machinhanh, not from the model. Only the
            ' INSERT uses it.
            pas(40) = New SqlClient.SqlParameter("@Machinhanh", m_Machinhanh)
            pas(41) = New SqlClient.SqlParameter("@i_Item_ID", m.i_Item_ID)
            ' Everything after the header batch uses the same cn, so the lines, the stock and
            ' purchase updates, and the header commit or roll back together.
            If execSQL(cn, sqlInsert, pas) Then
                Dim dtPhieuXuat As DataTable = Nothing
                ' Which user's setting drives the stock re-check is decided by the document
                ' creator, m.s_UserCreate. Only on an edit with that check on are the old lines'
                ' product and store pairs captured first.
                Dim bIsXuatAm As Boolean = KiemtraXuatAm(m.s_UserCreate)
                If IsSua Then
                    If bIsXuatAm Then
                        ' The distinct product and store pairs of the existing lines are read
                        ' inside the transaction, before DELETE_Detail removes those lines. If
                        ' this read fails, the save aborts.
                        dtPhieuXuat = getTableSQL(cn, "Select distinct s_Product_ID,s_Store_ID from PR_ImportDetail where s_Import_ID=@s_ID", New SqlParameter() {New SqlParameter("@s_ID", m.s_ID)})
                        If dtPhieuXuat Is Nothing Then
                            Return False
                        End If
                    End If
                    ' An edit is a delete-and-reinsert of every line: the old lines go through
                    ' sp_Delete_ImportDetails, and each line is then written again by
                    ' UPDATE_Detail with a new id.
                    If Not DELETE_Detail(m.s_ID, cn) Then Return False
                End If

                ' Each line is tied to the header id before its insert; for a new document, that
                ' id was only just generated. ArrProduct must not be Nothing, unlike arrService,
                ' which is checked.
                For Each mD As MPR_ImportDetail In m.ArrProduct
                    mD.s_Import_ID = m.s_ID
                    If Not UPDATE_Detail(cn, mD) Then Return False
                Next
                ' The linked purchase is refreshed through CapNhatTrangThai inside the same
                ' transaction, after the product lines have added their received quantities to
                ' pr_PurchaseImportDetails.
                If Not m.s_Purchase_ID = "" Then
                    Dim prDB As New DALLS_PurchaseImport()
                    If Not prDB.CapNhatTrangThai(m.s_Purchase_ID, cn) Then
                        cn.Rollback()
                        Return False
                    End If
                End If
                If Not m.arrService Is Nothing Then
                    For Each mD As MPR_ImportDetail In m.arrService
                        mD.s_Import_ID = m.s_ID
                        If Not UPDATE_Detail(cn, mD) Then Return False
                    Next
                End If
                ' The stock check covers the pairs that were on the document before the edit. The
                ' first pair that Kiemtratonkho rejects aborts the save, and the Finally block
                ' rolls everything back.
                If IsSua AndAlso Not dtPhieuXuat Is Nothing Then
                    For Each dr As DataRow In dtPhieuXuat.Rows
                        If Not Kiemtratonkho(cn, dr("s_Product_ID").ToString(), dr("s_Store_ID").ToString()) Then Return False
                    Next
                End If


                ' This Commit is the only path that returns True.
                cn.Commit()
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' On an exception, the transaction is rolled back and the message is logged. The
            ' function then ends with VB's default False.
            If Not cn Is Nothing Then cn.Rollback()
            Me.WriteLog(ex.Message)
        Finally
            ' Covers every exit that did not commit, including the early Return False statements
            ' inside the Try.
            If Not cn Is Nothing AndAlso Not cn.m_Transaction Is Nothing Then cn.Rollback()
        End Try
    End Function
    ''' <summary>
    ''' Inserts one line and applies its effects in the same batch. The product's stock in that
    ''' store rises by f_Convert*f_Quantity, so 3 boxes with f_Convert 12 add 36. When the line is
    ''' linked to a purchase line, that purchase line's f_QuantityReceive grows by the same base
    ''' quantity divided by the purchase line's own f_Convert, so 36 over 6 adds 6. ADDProductStore
    ''' must succeed first; the stock UPDATE only changes an existing PR_PRODUCT_STORE row for that
    ''' product and store.
    ''' </summary>
    Private Function UPDATE_Detail(ByVal cn As M_Connection, ByVal m As MPR_ImportDetail) As Boolean
        Dim sMsg As String = ""
        If Not ADDProductStore(cn, m.s_Product_ID, m.s_Store_ID, sMsg) Then Return False
        m.s_ID = getNewID()
        Dim sqlInsert As String
        sqlInsert = " Insert into [PR_ImportDetail](QuidoiDVT,b_isPromotion,SerialNO,[s_Purchase_ID],[s_Note],[f_Discount],f_Discount2,[m_Discount]"
        sqlInsert &= ",[s_Import_ID], [s_Product_ID], [f_Quantity]"
        sqlInsert &= ",[m_Price], [s_Store_ID], [s_Unit]"
        sqlInsert &= ",[f_Convert], [f_QuantityOrder], [m_PriceUSD], [dt_OverDate],[f_QD1],[f_QD2],[f_QD3],[f_QD4],[f_QD5])"
        sqlInsert &= " values(@QuidoiDVT,@b_isPromotion,@SerialNO,@s_Purchase_ID,@s_Note,@f_Discount,@f_Discount2,@m_Discount"
        sqlInsert &= ",@s_Import_ID, @s_Product_ID, @f_Quantity"
        sqlInsert &= ",@m_Price, @s_Store_ID, @s_Unit"
        sqlInsert &= ", @f_Convert, @f_QuantityOrder, @m_PriceUSD, @dt_OverDate,@f_QD1,@f_QD2,@f_QD3,@f_QD4,@f_QD5)"
        sqlInsert &= " UPDATE PR_PRODUCT_STORE SET f_CurInstock=f_CurInstock + @f_Convert*@f_Quantity"
        sqlInsert &= " WHERE s_Product_ID=@s_Product_ID and s_Store_ID=@s_Store_ID"
        If m.s_Purchase_ID <> "" Then
            ' Here the line's s_Purchase_ID holds the s_ID of a row in pr_PurchaseImportDetails,
            ' not of a purchase header. getInfoPurchaseDetail sets it that way.
            sqlInsert &= " UPDATE pr_PurchaseImportDetails SET f_QuantityReceive=isnull(f_QuantityReceive,0) + @f_Convert*@f_Quantity/f_Convert"
            sqlInsert &= " WHERE s_ID=@s_Purchase_ID"
        End If

        Dim pas(24) As System.Data.SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        pas(1) = New SqlClient.SqlParameter("@s_Import_ID", m.s_Import_ID)
        pas(2) = New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)
        pas(3) = New SqlClient.SqlParameter("@f_Quantity", m.f_Quantity)
        pas(4) = New SqlClient.SqlParameter("@m_Price", m.m_Price)
        pas(5) = New SqlClient.SqlParameter("@s_Store_ID", m.s_Store_ID)
        pas(6) = New SqlClient.SqlParameter("@s_Unit", m.s_Unit)
        pas(7) = New SqlClient.SqlParameter("@f_Convert", m.f_Convert)
        pas(8) = New SqlClient.SqlParameter("@f_QuantityOrder", m.f_QuantityOrder)
        pas(9) = New SqlClient.SqlParameter("@i_IDsort", m.i_IDsort)
        pas(10) = New System.Data.SqlClient.SqlParameter("@m_PriceUSD", m.m_PriceUSD)
        pas(11) = New SqlClient.SqlParameter("@dt_OverDate", m.dt_OverDate)
        pas(12) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
        pas(13) = New SqlClient.SqlParameter("@m_Discount", m.m_Discount)
        pas(14) = New SqlClient.SqlParameter("@s_Note", m.s_Note)
        pas(15) = New SqlClient.SqlParameter("@s_Purchase_ID", m.s_Purchase_ID)
        pas(16) = New SqlClient.SqlParameter("@f_QD1", m.f_QD1)
        pas(17) = New SqlClient.SqlParameter("@f_QD2", m.f_QD2)
        pas(18) = New SqlClient.SqlParameter("@f_QD3", m.f_QD3)
        pas(19) = New SqlClient.SqlParameter("@f_QD4", m.f_QD4)
        pas(20) = New SqlClient.SqlParameter("@f_QD5", m.f_QD5)
        pas(21) = New SqlClient.SqlParameter("@SerialNO", m.SerialNO)
        pas(22) = New SqlClient.SqlParameter("@b_isPromotion", m.b_isPromotion)
        pas(23) = New SqlClient.SqlParameter("@f_Discount2", m.f_Discount2)
        pas(24) = New SqlClient.SqlParameter("@QuidoiDVT", m.QuidoiDVT)
        Return execSQL(cn, sqlInsert, pas)
    End Function
    ''' <summary>
    ''' Runs sp_Delete_ImportDetails on the caller's connection, so the delete belongs to the
    ''' caller's transaction. UPDATEDB calls it before re-inserting the lines.
    ''' </summary>
    Public Function DELETE_Detail(ByVal s_Import_ID As String, ByVal cn As M_Connection) As Boolean
        Dim sqlDelete As String = "Exec [sp_Delete_ImportDetails] @s_Import_ID"
        Dim pas(0) As SqlParameter
        pas(0) = New SqlClient.SqlParameter("@s_Import_ID", s_Import_ID)
        Return execSQL(cn, sqlDelete, pas)
    End Function
    ''' <summary>
    ''' Maps every v_importdetails row of the document into a model, ordered by i_IDsort. Promotion
    ''' lines are included; getInfoService returns only those. i_IDsort is renumbered 1..n by
    ''' position rather than copied. NULL f_Convert becomes 1, and NULL dates become 1900-1-1.
    ''' </summary>
    Public Function getInfo_Detail(ByVal s_Import_ID As String) As IList(Of MPR_ImportDetail)
        Dim sqlSelect As String = "Exec [sp_getListImportDetail] @ID"
        sqlSelect = "Select * from v_importdetails where s_Import_ID=@ID Order by i_IDsort asc"
        Dim pas(0) As System.Data.SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@ID", s_Import_ID)
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        Dim arr As IList(Of MPR_ImportDetail) = New List(Of MPR_ImportDetail)
        If Not dt Is Nothing Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim m As New MPR_ImportDetail
                m.Product_IDchar = IsNull(dt.Rows(i)("PRoduct_IDchar"), "")
                m.Product_Name = IsNull(dt.Rows(i)("PRoduct_Name"), "")
                m.s_ID = IsNull(dt.Rows(i)("s_ID"), "")
                m.s_Import_ID = IsNull(dt.Rows(i)("s_Import_ID"), "")
                m.s_Product_ID = IsNull(dt.Rows(i)("s_Product_ID"), "")
                m.f_Quantity = IsNull(dt.Rows(i)("f_Quantity"), 0)
                m.m_Price = IsNull(dt.Rows(i)("m_Price"), 0)
                m.s_Store_ID = IsNull(dt.Rows(i)("s_Store_ID"), "")
                m.s_Unit = IsNull(dt.Rows(i)("s_Unit"), "")
                m.f_Convert = IsNull(dt.Rows(i)("f_Convert"), 1)
                m.f_QuantityOrder = IsNull(dt.Rows(i)("f_QuantityOrder"), 0)
                m.i_IDsort = i + 1
                m.m_PriceUSD = IsNull(dt.Rows(i)("m_PriceUSD"), 0)
                m.dt_OverDate = IsNull(dt.Rows(i)("dt_OverDate"), CDate("1900-1-1"))
                m.m_Discount = IsNull(dt.Rows(i)("m_Discount"), 0)
                m.f_Discount = IsNull(dt.Rows(i)("f_Discount"), 0)
                m.f_Discount2 = IsNull(dt.Rows(i)("f_Discount2"), 0)
                m.s_Note = IsNull(dt.Rows(i)("s_Note"), "")
                m.s_Specification = IsNull(dt.Rows(i)("s_Specification"), "")
                m.s_Quantification = IsNull(dt.Rows(i)("s_Quantification"), "")
                m.s_Color = IsNull(dt.Rows(i)("s_Color"), "")
                m.i_Grossweight = IsNull(dt.Rows(i)("i_Grossweight"), 0)
                m.i_Netweight = IsNull(dt.Rows(i)("i_Netweight"), 0)
                Dim sError As String = m.s_Note
                If sError = "F5433770-426B-4CA4-9CC6-10FCFCFB3AE7" Then
                    MsgBox(sError)
                End If
                m.m_Total = IsNull(dt.Rows(i)("m_Total"), 0)
                m.m_OriPrice = IsNull(dt.Rows(i)("m_OriPrice"), 0)
                m.s_Purchase_ID = IsNull(dt.Rows(i)("s_Purchase_ID"), "")
                ' SerialNO is read only when the view exposes that column. Otherwise the model
                ' keeps its default.
                If dt.Columns.Contains("SerialNO") Then
                    m.SerialNO = IsNull(dt.Rows(i)("SerialNO"), "")
                End If
                arr.Add(m)
            Next
        End If
        Return arr
    End Function
    ''' <summary>
    ''' Builds the promotion-line list (b_isPromotion = 1) straight from the tables. The unit name
    ''' comes from PR_Product_Units, falling back to the raw s_Unit. m_Total is
    ''' f_Quantity*((m_Price-m_Discount) - m_Price*f_Discount/100): quantity 2, price 100,
    ''' m_Discount 5 and f_Discount 10 give 2*(95-10) = 170. The result is an empty list, never
    ''' Nothing, when nothing matches.
    ''' </summary>
    Public Function getInfoService(ByVal s_Import_ID As String) As IList(Of MPR_ImportDetail)
        Dim pas(0) As System.Data.SqlClient.SqlParameter
        Dim sqlSelect As String = ""
        sqlSelect &= "Select ls.s_Product_ID as Product_IDchar, ls.s_Name as Product_Name,dt.s_ID, dt.s_Import_ID, dt.s_Product_ID, dt.f_Quantity, dt.m_Price, dt.s_Store_ID,"
        sqlSelect &= " ISNULL(dbo.PR_Product_Units.s_Unit, dt.s_Unit) AS s_Unit,dt.f_Convert, dt.f_QuantityOrder, dt.i_IDsort, dt.m_PriceUSD, dt.dt_OverDate, dt.f_Discount,"
        sqlSelect &= " dt.m_Discount, dt.s_Note, dt.f_Quantity * ((dt.m_Price - dt.m_Discount) - dt.m_Price * dt.f_Discount / 100) AS m_Total, dt.m_Price AS m_OriPrice"
        sqlSelect &= " ,dt.s_Purchase_ID ,dt.f_QD1,dt.f_QD2,dt.SerialNO,dt.b_isPromotion"
        sqlSelect &= " FROM dbo.PR_ImportDetail AS dt left outer JOIN"
        sqlSelect &= " dbo.LS_Products AS ls ON dt.s_Product_ID = ls.s_ID LEFT OUTER JOIN"
        sqlSelect &= " dbo.PR_Product_Units ON dt.s_Unit = dbo.PR_Product_Units.s_ID"
        sqlSelect &= " where  dt.s_Import_ID=@ID and isnull(dt.b_isPromotion,0)=1"
        sqlSelect &= " order by dt.i_IDsort asc"
        pas(0) = New SqlClient.SqlParameter("@ID", s_Import_ID)

        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        Dim arr As IList(Of MPR_ImportDetail) = New List(Of MPR_ImportDetail)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim m As New MPR_ImportDetail
                m.Product_IDchar = IsNull(dt.Rows(i)("PRoduct_IDchar"), "")
                m.Product_Name = IsNull(dt.Rows(i)("PRoduct_Name"), "")
                m.s_ID = IsNull(dt.Rows(i)("s_ID"), "")
                m.s_Import_ID = IsNull(dt.Rows(i)("s_Import_ID"), "")
                m.s_Product_ID = IsNull(dt.Rows(i)("s_Product_ID"), "")
                m.f_Quantity = IsNull(dt.Rows(i)("f_Quantity"), 0)
                m.m_Price = IsNull(dt.Rows(i)("m_Price"), 0)
                m.s_Store_ID = IsNull(dt.Rows(i)("s_Store_ID"), "")
                m.s_Unit = IsNull(dt.Rows(i)("s_Unit"), "")
                m.f_Convert = IsNull(dt.Rows(i)("f_Convert"), 1)
                m.f_QuantityOrder = IsNull(dt.Rows(i)("f_QuantityOrder"), 0)
                m.i_IDsort = i + 1
                m.m_PriceUSD = IsNull(dt.Rows(i)("m_PriceUSD"), 0)
                m.dt_OverDate = IsNull(dt.Rows(i)("dt_OverDate"), CDate("1900-1-1"))
                m.m_Discount = IsNull(dt.Rows(i)("m_Discount"), 0)
                m.f_Discount = IsNull(dt.Rows(i)("f_Discount"), 0)
                m.s_Note = IsNull(dt.Rows(i)("s_Note"), "")
                m.m_Total = IsNull(dt.Rows(i)("m_Total"), 0)
                m.m_OriPrice = IsNull(dt.Rows(i)("m_OriPrice"), 0)
                m.b_isPromotion = IsNull(dt.Rows(i)("b_isPromotion"), False)
                arr.Add(m)

            Next
        End If
        Return arr
    End Function
    ''' <summary>
    ''' Ids shorter than 10 characters, or equal to "" or "-1", produce WHERE 1=0. That returns an
    ''' empty table that still has the view's columns, which a grid can bind to. Otherwise only
    ''' non-promotion lines are returned. A Nothing id would throw at .Length.
    ''' </summary>
    Public Function getInfoDetail(ByVal s_Import_ID As String) As DataTable
        Dim pas(0) As System.Data.SqlClient.SqlParameter
        Dim sqlSelect As String = ""
        sqlSelect = "Select dt.*"
        sqlSelect &= " FROM v_importdetails dt"
        If s_Import_ID.Length < 10 OrElse s_Import_ID = "" OrElse s_Import_ID = "-1" Then
            sqlSelect &= " where  1=0"
        Else
            sqlSelect &= " where dt.s_Import_ID=@ID and isnull(dt.b_isPromotion,0)=0 "
        End If
        sqlSelect &= " order by dt.i_IDsort asc"
        pas(0) = New SqlClient.SqlParameter("@ID", s_Import_ID)

        Dim dt As DataTable = getTableSQL(sqlSelect, pas)

        Return dt
    End Function
    ''' <summary>
    ''' Turns purchase lines into unsaved import lines. The ordered quantity becomes f_Quantity, and
    ''' no store is set. When isCopy is False, each line's s_Purchase_ID is set to the purchase
    ''' line's s_ID, so saving later adds the received quantity back onto that line. A copy stays
    ''' unlinked.
    ''' </summary>
    Public Function getInfoPurchaseDetail(ByVal s_Purchase_ID As String, ByVal isCopy As Boolean) As IList(Of MPR_ImportDetail)
        Dim dbPr As New DALLS_PurchaseImport
        Dim dt As DataTable = dbPr.getListPurchaseImportDetail_Transfer(s_Purchase_ID, isCopy)
        Dim arr As IList(Of MPR_ImportDetail) = New List(Of MPR_ImportDetail)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    Dim m As New MPR_ImportDetail
                    m.Product_IDchar = IsNull(dt.Rows(i)("PRoduct_IDchar"), "")
                    m.Product_Name = IsNull(dt.Rows(i)("PRoduct_Name"), "")
                    m.s_ID = IsNull(dt.Rows(i)("s_ID"), "")
                    m.s_Import_ID = IsNull(dt.Rows(i)("s_Import_ID"), "")
                    m.s_Product_ID = IsNull(dt.Rows(i)("s_Product_ID"), "")
                    m.f_Quantity = IsNull(dt.Rows(i)("f_QuantityOrder"), 0)
                    m.m_Price = IsNull(dt.Rows(i)("m_Price"), 0)
                    m.s_Unit = IsNull(dt.Rows(i)("s_Unit"), "")
                    m.f_Convert = IsNull(dt.Rows(i)("f_Convert"), 1)
                    m.i_IDsort = i + 1
                    m.m_Discount = IsNull(dt.Rows(i)("m_Discount"), 0)
                    m.f_Discount = IsNull(dt.Rows(i)("f_Discount"), 0)
                    m.s_Note = IsNull(dt.Rows(i)("s_Note"), "")
                    m.m_Total = IsNull(dt.Rows(i)("m_Total"), 0)
                    m.m_OriPrice = IsNull(dt.Rows(i)("m_OriPrice"), 0)
                    If Not isCopy Then m.s_Purchase_ID = IsNull(dt.Rows(i)("s_ID"), "")
                    arr.Add(m)
                Next
            End If
        End If
        Return arr
    End Function
    ''' <summary>
    ''' Looks up the document date in V_FullImport and passes it to getIndexTable. Returns "" when
    ''' the document is not found. A Nothing table would throw here.
    ''' </summary>
    Public Function getIndexImport(ByVal s_Import_ID As String) As String
        Dim pas(0) As System.Data.SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@s_Import_ID", s_Import_ID)

        Dim sqlSelect As String = "Select * from [V_FullImport] where [s_ID]=@s_Import_ID"
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        Dim s As String = ""
        If dt.Rows.Count > 0 Then
            Dim datetime As Date = dt.Rows(0)("dt_ImportDate")
            s = getIndexTable(datetime)
        End If
        Return s
    End Function
    ''' <summary>
    ''' Totals each product in base units, sum(f_quantity*f_convert), with the product's base unit
    ''' from ls_products. Lines of 2×12 and 5×1 for one product give 29. Lines whose product has no
    ''' ls_products row drop out of the inner join.
    ''' </summary>
    Public Function getListGroupImportDetail(ByVal s_Import_ID As String) As System.Data.DataTable
        Dim pas(0) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@s_Import_ID", s_Import_ID)
        Dim sqlSelect As String = ""
        sqlSelect = " select v.s_Product_ID,ls.s_unit, sum(v.f_quantity*v.f_convert) as f_quantity"
        sqlSelect &= " from PR_ImportDetail v, ls_products ls"
        sqlSelect &= " where v.s_Product_id=ls.s_id and s_Import_ID=@s_Import_ID"
        sqlSelect &= " group by v.s_Product_ID, ls.s_unit"
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If dt Is Nothing Then Return Nothing
        Return dt
    End Function
    ''' <summary>
    ''' Returns True when any other import (a different s_ID) already references the same purchase.
    ''' COUNT returns exactly one row, so Rows(0) exists whenever the query succeeds.
    ''' </summary>
    Public Function checkImports_Purchase(ByVal s_Import_ID As String, ByVal s_Purchase_ID As String) As Boolean
        Dim pas(1) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@s_Import_ID", s_Import_ID)
        pas(1) = New SqlClient.SqlParameter("@s_Purchase_ID", s_Purchase_ID)

        Dim sqlSelect As String = ""
        sqlSelect = "Select count(*) as c from LS_Imports Where s_ID<>@s_Import_ID and s_Purchase_ID=@s_Purchase_ID"
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If Not dt Is Nothing Then
            If dt.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Finds an Ls_Outcome row linked through PR_NumberOutcome to this number. When one exists,
    ''' returns True and puts its s_NumberID into the ByRef pChiTien; otherwise returns False with
    ''' pChiTien unchanged.
    ''' </summary>
    Public Function checkDelete_Edit_1(ByVal SID As String, ByRef pChiTien As String) As Boolean
        Dim sqlSelect As String = ""
        sqlSelect = "Select TOP 1 ls.s_NumberID From PR_NumberOutcome pr,Ls_Outcome ls  Where ls.s_ID=pr.s_OutcomeID and  pr.s_NumberID=@SID"
        Dim pas(0) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@SID", SID)
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                pChiTien = dt.Rows(0)("s_NumberID")
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Describes the most recent import line of the product from any supplier, as the date in
    ''' dd/MM/yyyy, then the price in parentheses, then the quantity and unit in parentheses; for
    ''' example "(12,500) (2.5 box)" after the date. Separators follow the current culture. Returns
    ''' "" when the product was never imported.
    ''' </summary>
    Public Function getHisImport(ByVal Product_ID As String) As String
        Dim s As String = ""
        Dim sqlSelect As String = ""
        sqlSelect = "Select TOP 1 ls.dt_ImportDate,isnull(u.s_Unit,p.s_Unit) as s_Unit,dt.f_Quantity,dt.m_Price "
        sqlSelect &= " from Ls_Imports ls "
        sqlSelect &= " JOIN PR_ImportDetail dt ON ls.s_ID=dt.s_Import_ID"
        sqlSelect &= " JOIN Ls_Products p ON dt.s_Product_ID=p.s_ID"
        sqlSelect &= " LEFT JOIN PR_Product_Units u ON dt.s_Unit=u.s_ID"
        sqlSelect &= " where  dt.s_Product_ID=@Product_ID"
        sqlSelect &= " Order by ls.dt_ImportDate desc"
        Dim pas(0) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@Product_ID", Product_ID)
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            s = Format(dr("dt_ImportDate"), "dd/MM/yyyy") & "   (" & Format(dr("m_Price"), "#,##0.##") & ") (" & Format(dr("f_Quantity"), "#,##0.##") & " " & dr("s_Unit") & ")"
        End If
        Return s
    End Function
    Public Function getPriceNear(ByVal Product_ID As String, ByVal Object_ID As String) As MPR_ImportDetail
        Dim s As String = ""
        Dim sqlSelect As String = ""
        sqlSelect = "Select TOP 1 ls.dt_ImportDate,dt.f_Quantity,dt.f_Convert,dt.m_Price,dt.f_Discount,dt.f_Discount2,dt.m_Discount,s_Unit=isnull(u.s_Unit,dt.s_Unit),fPer=ls.f_Discount"
        sqlSelect &= " from Ls_Imports ls "
        sqlSelect &= " JOIN PR_ImportDetail dt ON ls.s_ID=dt.s_Import_ID"
        sqlSelect &= " Left JOIN PR_Product_Units u ON dt.s_Unit=u.s_ID"
        sqlSelect &= " where  dt.s_Product_ID=@Product_ID AND dt.b_isPromotion=0"
        If Object_ID <> "" Then
            sqlSelect &= " AND ls.s_Object_ID=@Object_ID"
        End If
        sqlSelect &= " Order by ls.dt_ImportDate desc"
        Dim pas(1) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        pas(1) = New SqlClient.SqlParameter("@Product_ID", Product_ID)
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Dim m As New MPR_ImportDetail
            m.f_Quantity = IsNull(dt.Rows(0)("f_Quantity"), 0)
            m.f_Convert = IsNull(dt.Rows(0)("f_Convert"), 0)
            m.m_Price = IsNull(dt.Rows(0)("m_Price"), 0)
            m.f_Discount = IsNull(dt.Rows(0)("f_Discount"), 0)
            m.f_Discount2 = IsNull(dt.Rows(0)("f_Discount2"), 0)
            m.m_Discount = IsNull(dt.Rows(0)("m_Discount"), 0)
            m.s_Unit = dt.Rows(0)("s_Unit").ToString()
            m.f_QD1 = IsNull(dt.Rows(0)("fPer"), 0)
            Return m
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns True only when no PR_TransImport row points at any line of this import. A failed
    ''' query returns False, and when rows exist the function reaches its end and returns VB's
    ''' default False.
    ''' </summary>
    Public Function checkImportTrans(ByVal s_ID As String) As Boolean
        Dim sqlSelect As String = ""
        sqlSelect = "Select TOP 1 1 as c from PR_TransImport pr join pr_importdetail pri on pr.NumberID=pri.s_ID Where pri.s_Import_ID=@s_ID"
        Dim pas(0) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim dtDebt As DataTable = getTableSQL(sqlSelect, pas)
        If dtDebt Is Nothing Then
            Return False
        End If
        If dtDebt.Rows.Count = 0 Then Return True
    End Function
    ''' <summary>
    ''' Returns True when an Ls_Outcome row carries this import's id in s_Import_ID, and copies that
    ''' row's s_NumberID into the ByRef sPC.
    ''' </summary>
    Public Function CheckPrepay(ByVal SID As String, ByRef sPC As String) As Boolean
        Dim sqlSelect As String = ""
        sqlSelect = "Select TOP 1 s_NumberID from Ls_Outcome where s_Import_ID=@SID"
        Dim pas(0) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@SID", SID)
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                sPC = dt.Rows(0)("s_NumberID")
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Follows PR_ImportOrderReturnPay to LS_OrderReturns. When any return is paired with this
    ''' import, it puts that return's s_Order_ID into the ByRef pXuatTra and returns True.
    ''' </summary>
    Public Function checkDelete_Edit_2(ByVal SID As String, ByRef pXuatTra As String) As Boolean
        Dim sqlSelect As String = ""
        sqlSelect = "Select TOP 1 ls.s_Order_ID  From PR_ImportOrderReturnPay pr, LS_OrderReturns ls Where ls.s_ID=pr.ImportOrderID and pr.ImportID=@SID"
        Dim dt As DataTable = getTableSQL(sqlSelect, New SqlParameter() {New SqlClient.SqlParameter("@SID", SID)})
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                pXuatTra = dt.Rows(0)("s_Order_ID")
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Joins every linked return number with ", " and sums their m_Pay, treating NULL as 0. Rows
    ''' (R1, 100) and (R2, NULL) give "R1, R2" and 100. A failed query returns -1, which is distinct
    ''' from 0 for no rows; in that case pXuatTra is left untouched.
    ''' </summary>
    Public Function Tongtientrahang(ByVal SID As String, ByRef pXuatTra As String) As Double
        Dim sqlSelect As String = ""
        sqlSelect = "Select ls.s_Order_ID,pr.m_Pay From PR_ImportOrderReturnPay pr, LS_OrderReturns ls Where ls.s_ID=pr.ImportOrderID and pr.ImportID=@SID"
        Dim dt As DataTable = getTableSQL(sqlSelect, New SqlParameter() {New SqlClient.SqlParameter("@SID", SID)})
        If dt Is Nothing Then Return -1
        Dim total As Double = 0
        pXuatTra = ""
        For Each r As DataRow In dt.Rows
            If pXuatTra = "" Then
                pXuatTra = r("s_Order_ID").ToString()
            Else
                pXuatTra = pXuatTra & ", " & r("s_Order_ID").ToString()
            End If
            total += IsNull(r("m_Pay"), 0)
        Next
        Return total
    End Function
    ''' <summary>
    ''' Works like Tongtientrahang, but over Pr_NumberOutcome.m_Total. The ByRef argument receives
    ''' the Ls_Outcome numbers, and -1 signals a failed query.
    ''' </summary>
    Public Function TongtienDachi(ByVal SID As String, ByRef pXuatTra As String) As Double
        Dim sqlSelect As String = ""
        sqlSelect = "Select ls.s_NumberID,pr.m_Total from Pr_NumberOutcome pr, LS_Outcome ls where pr.s_OutcomeID=ls.s_ID AND pr.s_NumberID=@SID"
        Dim dt As DataTable = getTableSQL(sqlSelect, New SqlParameter() {New SqlClient.SqlParameter("@SID", SID)})
        If dt Is Nothing Then Return -1
        Dim total As Double = 0
        pXuatTra = ""
        For Each r As DataRow In dt.Rows
            If pXuatTra = "" Then
                pXuatTra = r("s_NumberID").ToString()
            Else
                pXuatTra = pXuatTra & ", " & r("s_NumberID").ToString()
            End If
            total += IsNull(r("m_Total"), 0)
        Next
        Return total
    End Function
    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Dim sqlSelect As String = "Exec sp_CheckDulicate_Import @s_ID,@ID"
        Dim pas(1) As System.Data.SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@ID", ID)
        pas(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If dt Is Nothing Then
            Return False
        Else
            If dt.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Loads the full document first, because the purchase id and the line list are still needed
    ''' after its rows are gone. The supplier's m_PrepaySup is reduced before sp_Delete_Import,
    ''' since that UPDATE reads the stored total. The linked purchase is then refreshed and,
    ''' optionally, stock is checked, all in one transaction. getInfo runs outside that transaction.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try
            Dim m As MLs_Imports = getInfo(ID)
            Dim sqlDel As String = "Update Ls_Objects set m_PrepaySup=m_PrepaySup-ls.m_ImportTotal From Ls_Imports ls where Ls_Objects.s_ID=ls.s_Object_ID AND ls.s_ID=@ID"
            If Not execSQL(cn, sqlDel, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@ID", ID)}) Then
                Return False
            End If
            sqlDel = "Exec sp_Delete_Import @s_ID"
            If execSQL(cn, sqlDel, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)}) Then
                If Not m.s_Purchase_ID = "" Then
                    Dim prDB As New DALLS_PurchaseImport()
                    If Not prDB.CapNhatTrangThai(m.s_Purchase_ID, cn) Then
                        cn.Rollback()
                        Return False
                    End If
                End If
                ' Here the stock-check setting follows the logged-in user, m_UIDLogin, rather than
                ' the document's creator as in UPDATEDB. Every product and service line is
                ' checked, and the first rejection aborts.
                If KiemtraXuatAm(m_UIDLogin) Then
                    For Each mD As MPR_ImportDetail In m.ArrProduct
                        If Not Kiemtratonkho(cn, mD.s_Product_ID, mD.s_Store_ID) Then Return False
                    Next
                    ' getInfo fills arrService from getInfoService, which returns an empty list
                    ' rather than Nothing, so this loop needs no null check.
                    For Each mD As MPR_ImportDetail In m.arrService
                        If Not Kiemtratonkho(cn, mD.s_Product_ID, mD.s_Store_ID) Then Return False
                    Next

                End If

                cn.Commit()
                Return True
            End If

        Catch ex As Exception
            If Not cn Is Nothing Then cn.Rollback()
            Me.WriteLog(ex.Message)
        Finally
            If Not cn Is Nothing AndAlso Not cn.m_Transaction Is Nothing Then cn.Rollback()
        End Try
    End Function
    ''' <summary>
    ''' Returns each store used by the document's lines once, with its name. Stores missing from
    ''' Ls_Stores drop out of the join.
    ''' </summary>
    Public Function getListStoreImport(ByVal Number_ID As String) As DataTable
        Dim pas(0) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@Number_ID", Number_ID)
        Dim sqlSelect As String

        sqlSelect = "Select distinct dt.s_Store_ID,ls.s_Name from PR_ImportDetail dt, Ls_Stores ls where dt.s_Store_ID=ls.s_ID and dt.s_Import_ID=@Number_ID"
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        Return dt
    End Function
    ''' <summary>
    ''' Reads the program configuration on every call. With b_SysDiscountBeforeTax True, tax is
    ''' m_Total*f_VAT/100; otherwise it is (m_Total-m_Dis)*f_VAT/100. A total of 1,000, a discount
    ''' of 100 and a VAT of 10 give 100 in the first mode and 90 in the second.
    ''' </summary>
    Private Function SubTotalVAT_Dis(ByVal f_VAT As Double, ByVal m_Dis As Double, ByVal m_Total As Double) As Double
        Dim BD_C As New DAL_ConfigProgram()
        Dim mConfig As MConfigProgram = BD_C.getInfo()
        Dim f_Temp As Double = 0
        f_Temp = f_VAT / 100
        Dim m_Return As Double = 0
        If mConfig.b_SysDiscountBeforeTax = True Then
            ' Tính thành tiền đã chiết khấu:
            m_Return = (m_Total) * f_Temp
        Else
            m_Return = m_Total - m_Dis
            m_Return = m_Return * f_Temp
        End If
        Return m_Return
    End Function
    ''' <summary>
    ''' Returns the stored date, or the client machine's Now when the document is not found.
    ''' </summary>
    Public Function get_ImportDate(ByVal ID As String) As Date
        Dim sqlSelect As String = "select dt_ImportDate from ls_imports where s_ID=@s_ID"
        Dim dt As DataTable = getTableSQL(sqlSelect, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_ID", ID)})
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Return dt.Rows(0)("dt_ImportDate")
        End If
        Return Now()
    End Function
    ''' <summary>
    ''' Returns an empty model, not Nothing, when sp_getInfo_Import finds no row, so callers can
    ''' test s_ID = "". On a hit, the header fields are mapped with defaults for NULLs, and both
    ''' line lists are loaded with separate queries.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLs_Imports
        Dim m As New MLs_Imports()
        Dim pas(0) As System.Data.SqlClient.SqlParameter

        Dim sqlSelect As String = "Exec sp_getInfo_Import @s_ID"
        pas(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                m.s_IDFromHQ = IsNull(dt.Rows(0)("s_IDFromHQ"), "")
                m.s_ID = IsNull(dt.Rows(0)("s_ID"), "")
                m.s_Import_ID = IsNull(dt.Rows(0)("s_Import_ID"), "")
                m.i_Item_ID = IsNull(dt.Rows(0)("i_Item_ID"), "")
                m.dt_ImportDate = IsNull(dt.Rows(0)("dt_ImportDate"), CDate("1900-1-1"))
                m.s_Object_ID = IsNull(dt.Rows(0)("s_Object_ID"), "")
                m.s_EmployeeID = IsNull(dt.Rows(0)("s_EmployeeID"), "")
                m.m_ImportTotal = IsNull(dt.Rows(0)("m_ImportTotal"), 0)
                m.f_Discount = IsNull(dt.Rows(0)("f_Discount"), 0)
                m.m_Discount = IsNull(dt.Rows(0)("m_Discount"), 0)
                m.f_VAT = IsNull(dt.Rows(0)("f_VAT"), 0)
                m.m_VAT = IsNull(dt.Rows(0)("m_VAT"), 0)
                m.m_TotalDiscount = IsNull(dt.Rows(0)("m_TotalDiscount"), 0)
                m.s_Store_ID = IsNull(dt.Rows(0)("s_Store_ID"), "")
                m.s_Note = IsNull(dt.Rows(0)("s_Note"), "")
                m.s_InfoProduct = IsNull(dt.Rows(0)("s_InfoProduct"), "")
                m.s_SymbolInvoice = IsNull(dt.Rows(0)("s_SymbolInvoice"), "")
                m.s_Invoice = IsNull(dt.Rows(0)("s_Invoice"), "")
                Dim sError As String = m.s_Note
                If sError = "23CA7EE6-1046-42EB-8632-EF9725944ADA" Then
                    MsgBox(sError)
                End If
                m.s_Word = IsNull(dt.Rows(0)("s_Word"), "")
                m.i_IDSort = IsNull(dt.Rows(0)("i_IDSort"), 0)
                m.m_Cost = IsNull(dt.Rows(0)("m_Cost"), 0)
                m.m_Exchange = IsNull(dt.Rows(0)("m_Exchange"), 0)
                m.s_Name = IsNull(dt.Rows(0)("s_Name"), "")
                m.s_Purchase_ID = IsNull(dt.Rows(0)("s_Purchase_ID"), "")
                m.dt_Create = IsNull(dt.Rows(0)("dt_Create"), CDate("1900-1-1"))
                m.dt_LastUpdate = IsNull(dt.Rows(0)("dt_LastUpdate"), CDate("1900-1-1"))
                m.s_UserCreate = IsNull(dt.Rows(0)("s_UserCreate"), "")
                m.s_UserEdit = IsNull(dt.Rows(0)("s_UserEdit"), "")
                m.b_isDept = IsNull(dt.Rows(0)("b_isDept"), False)
                m.b_is_Cash = IsNull(dt.Rows(0)("b_is_Cash"), False)
                m.b_isCash = IsNull(dt.Rows(0)("b_isCash"), False)
                m.b_isCashAll = IsNull(dt.Rows(0)("b_isCashAll"), False)
                m.b_isCashPart = IsNull(dt.Rows(0)("b_isCashPart"), False)
                m.b_isCashPrepay = IsNull(dt.Rows(0)("b_isCashPrepay"), False)
                m.IsFromDeposit = IsNull(dt.Rows(0)("IsFromDeposit"), False)
                m.m_Cash = IsNull(dt.Rows(0)("m_Cash"), 0)
                m.s_Char = IsNull(dt.Rows(0)("s_Char"), "")
                m.PaymentTermID_s = IsNull(dt.Rows(0)("PaymentTermID_s"), 0)
                m.Machinhanh = IsNull(dt.Rows(0)("Machinhanh"), 0)
                ' ArrProduct is loaded from every line of the document, while arrService holds
                ' only the lines flagged b_isPromotion.
                m.ArrProduct = getInfo_Detail(m.s_ID)
                m.arrService = getInfoService(m.s_ID)
            End If
        End If
        Return m
    End Function
    Public Function getListUnitImport() As DataTable
        Dim db As New DALPR_Product_Units()
        Return db.getListUnitImport()
    End Function
    ''' <summary>
    ''' Puts a placeholder row at index 0, with i_ID 0, the m_AddNew text in IDKH_s and an empty
    ''' name, ahead of the real payment rows. Returns Nothing when the list query fails.
    ''' </summary>
    Public Function getListPaymentImport() As DataTable
        Dim db As New DALLs_PaymentImport()
        Dim dt As DataTable = db.getList(False)
        If dt Is Nothing Then Return Nothing
        Dim ds As DataRow
        ds = dt.NewRow()
        ds("i_ID") = 0
        ds("IDKH_s") = m_AddNew
        ds("s_Name") = ""
        dt.Rows.InsertAt(ds, 0)
        Return dt
    End Function
    ''' <summary>
    ''' For any login other than "admin" (trimmed, any case) and other than an empty login, the
    ''' result is limited to the stores that DanhSachKhoPhanQuyen returns. That text is spliced
    ''' directly into the SQL as an IN list.
    ''' </summary>
    Public Function getListStore() As DataTable
        Dim sqlS As String = ""
        sqlS = "Select ls.* from ls_Stores ls"
        If m_UIDLogin.Trim().ToLower() <> "admin" AndAlso Not m_UIDLogin.Trim() = "" Then
            sqlS &= " where ls.s_ID IN " & DanhSachKhoPhanQuyen(m_UIDLogin)
        End If
        sqlS &= " Order by s_Name"
        Return getTableSQL(sqlS, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@UID", m_UIDLogin)})
    End Function
    ''' <summary>
    ''' Puts a "-1" row labelled m_SelectAll at the top of the product group list so the choice can
    ''' mean every group.
    ''' </summary>
    Public Function getListGroup() As DataTable
        Dim db As New DALLS_ProductGroups()
        Dim dt As DataTable = db.getList()
        Dim ds As DataRow
        ds = dt.NewRow()
        ds("s_ID") = "-1"
        ds("s_ProductGroup_ID") = m_SelectAll
        ds("s_Name") = m_SelectAll
        dt.Rows.InsertAt(ds, 0)
        Return dt
    End Function
    ''' <summary>
    ''' The placeholder row ("-1", m_AddNew) is marked b_Valid True so that it survives the view's
    ''' filter. The RowFilter applies only to DefaultView; the table itself still holds the inactive
    ''' rows.
    ''' </summary>
    Public Function getListObject() As DataTable
        Dim db As New DALLS_Objects()
        Dim dt As DataTable = db.getList(False, False)
        If dt Is Nothing Then Return Nothing
        Dim ds As DataRow
        ds = dt.NewRow()
        ds("s_ID") = "-1"
        ds("s_Object_ID") = m_AddNew
        ds("s_Name") = " "
        ds("b_Customer") = True
        ds("b_Valid") = True
        dt.Rows.InsertAt(ds, 0)
        dt.DefaultView.RowFilter = "b_Valid=True"
        Return dt
    End Function
    ''' <summary>
    ''' Returns the first column of the first row that sp_GetIndexImports produces for the date, or
    ''' "" when there is none. A Nothing table would throw.
    ''' </summary>
    Public Function getIndexTable(ByVal dayMonth As DateTime) As String
        Dim pas(0) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@dayMonth", dayMonth)
        Dim sqlSelect As String = "Exec sp_GetIndexImports @dayMonth"
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        Dim s As String = ""
        If dt.Rows.Count > 0 Then
            s = dt.Rows(0)(0)
        End If
        Return s
    End Function
    ''' <summary>
    ''' The stored procedure takes nCase first and IDSort second. Returns that row's s_ID, or ""
    ''' when there is none.
    ''' </summary>
    Public Function getIDItem(ByVal IDSort As Double, ByVal nCase As Integer) As String
        Dim s As String = ""
        Dim pas(1) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@IDSort", IDSort)
        pas(1) = New SqlClient.SqlParameter("@nCase", nCase)
        Dim sqlSelect As String = "Exec [sp_getItemID_Import] @nCase,@IDSort"
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                s = dt.Rows(0)("s_ID")
            End If
        End If
        Return s
    End Function
    ''' <summary>
    ''' Returns 0 when the procedure gives no row, and 1 when s_Num comes back NULL.
    ''' </summary>
    Public Function countMaxSophieu(ByVal d_Date As System.DateTime) As Double
        Dim sqlSelect As String = "Exec [sp_countMaxNumber_Import] @d_Date"
        Dim pas(0) As SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@d_Date", d_Date)
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        Dim Result As Double = 0
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Result = IsNull(dt.Rows(0)("s_Num"), 1)
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Uses the same id guard as getInfoDetail, but includes promotion lines. When Xemgiamua is
    ''' False, prices, both discount percents, the discount amount and the totals are zeroed in the
    ''' returned table only.
    ''' </summary>
    Public Function getListImportDetail(ByVal ID As String, ByVal Xemgiamua As Boolean) As DataTable
        Dim sqlSelect As String = "Exec [sp_getListImportDetail] @ID"
        sqlSelect = "Select dt.*"
        sqlSelect &= " FROM v_importdetails dt"
        If ID.Length < 10 OrElse ID = "" OrElse ID = "-1" Then
            sqlSelect &= " where  1=0"
        Else
            sqlSelect &= " where dt.s_Import_ID=@ID"
        End If
        sqlSelect &= " order by dt.i_IDsort asc"
        Dim pas(0) As System.Data.SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@ID", ID)
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If Not Xemgiamua AndAlso Not dt Is Nothing Then
            For Each dr As DataRow In dt.Rows
                dr("m_Price") = 0
                dr("m_OriPrice") = 0
                dr("m_Discount") = 0
                dr("f_Discount") = 0
                dr("f_Discount2") = 0
                dr("m_Total") = 0
            Next
        End If
        Return dt
    End Function
    Public Function getListImportDetail2(ByVal ID As String) As DataTable
        Return getInfoDetail(ID)
    End Function
    ''' <summary>
    ''' Has two exclusive modes. With lst empty, it applies the date condition from getQueryDate
    ''' and, for non-admin users, the customer-group permission list. With lst set, it splices lst
    ''' as-is into IN (...) and ignores both the dates and the permissions, so lst must already be
    ''' valid SQL list text.
    ''' </summary>
    Public Function getListExportAll(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String, ByVal lst As String) As DataTable
        Dim sqlSelect As String = ""
        Dim sWhere1 As String = getQueryDate(cseTime, fromDate, toDate, "v.dt_ImportDate")
        sqlSelect = "Select *"
        sqlSelect &= " from V_FullInfoImport as v"
        If lst = "" Then
            sqlSelect &= " where 1=1"
            If Not sWhere1 = "" Then
                sqlSelect &= sWhere1
            End If
            If uid.ToLower() <> "admin" Then
                sqlSelect &= " AND v.s_ObjectGroup_ID IN " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sqlSelect &= " where v.s_ID IN (" & lst & ")"
        End If
        sqlSelect &= " Order by v.dt_ImportDate asc,v.s_Import_ID asc,v.i_IDsort asc"
        Dim pas(3) As System.Data.SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@fromDate", fromDate)
        pas(1) = New SqlClient.SqlParameter("@toDate", toDate)
        pas(2) = New SqlClient.SqlParameter("@caseTime", cseTime)
        pas(3) = New SqlClient.SqlParameter("@uid", uid)
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        Return dt
    End Function
    ''' <summary>
    ''' With sFilter empty, the date and permission conditions apply; non-admins are limited by both
    ''' customer group and employee. A non-empty sFilter is raw SQL. A [ProductCode] or
    ''' [ProductName] token switches to a join against the ids of imports that have a matching line,
    ''' so "[ProductCode] like 'A%'" becomes "p.s_Product_ID like 'A%'". ProductCode is checked
    ''' first.
    ''' </summary>
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String, ByVal sFilter As String) As DataTable
        Dim pas(3) As System.Data.SqlClient.SqlParameter
        Dim sqlSelect As String = ""
        Dim sqlSoPhieu As String = GetSophieu("v.s_Import_ID")
        ' Extra supplier columns, prefixed with the alias o, are added only when getlistColumnShow
        ' returns some. The LS_Objects join below is added under the same condition so that alias
        ' exists.
        Dim col As String = getlistColumnShow("Import", "Ls_Objects", "o")
        sqlSelect = "Select Sophieu=" & sqlSoPhieu & ",v.*"
        If Not col = "" Then
            sqlSelect = sqlSelect & "," & col
        End If
        sqlSelect &= " from V_Imports v"
        If Not col = "" Then
            sqlSelect &= " LEFT JOIN LS_Objects o ON v.s_Object_ID = o.s_ID"
        End If
        If sFilter = "" Then
            sqlSelect &= " where 1=1"
            Dim f As String = "v.dt_ImportDate"
            Dim s1 As String = getQueryDate(cseTime, fromDate, toDate, f)
            If Not s1 = "" Then
                sqlSelect &= s1
            End If
            If uid.ToLower() <> "admin" Then
                sqlSelect &= " AND v.s_ObjectGroup_ID IN" & DanhsachPhanquyenNhomKH(uid)
                sqlSelect &= " AND v.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(uid)
            End If
        Else
            Dim i As Integer = sFilter.IndexOf("ProductCode")
            If i = -1 Then
                i = sFilter.IndexOf("ProductName")
                If Not i = -1 Then
                    sFilter = sFilter.Replace("[ProductName]", "p.s_Name")
                End If
            Else
                sFilter = sFilter.Replace("[ProductCode]", "p.s_Product_ID")
            End If

            If i = -1 Then
                sqlSelect &= " where " & sFilter
            Else
                sqlSelect &= " JOIN ("

                sqlSelect &= " Select Distinct dt.s_Import_ID"
                sqlSelect &= " From PR_ImportDetail dt"
                sqlSelect &= " JOIN Ls_Products p ON dt.s_Product_ID=p.s_ID"
                sqlSelect &= " where " & sFilter
                sqlSelect &= " ) as vdt ON v.s_ID=vdt.s_Import_ID"
            End If
        End If
        If m_Multichinhanh Then
            sqlSelect &= PhanQuyenChinhanh(uid, "v")
        End If
        ' Sorts newest first by date, then by the derived document number from GetSophieu, in
        ' descending order.
        sqlSelect &= " Order by v.ImportDate desc," & sqlSoPhieu & " desc"
        pas(0) = New SqlClient.SqlParameter("@fromDate", fromDate)
        pas(1) = New SqlClient.SqlParameter("@toDate", toDate)
        pas(2) = New SqlClient.SqlParameter("@caseTime", cseTime)
        pas(3) = New SqlClient.SqlParameter("@uid", uid)

        Return getTableSQL(sqlSelect, pas)
    End Function
    ''' <summary>
    ''' Lists the returns tied to this import, renaming the columns to Number and D for the caller.
    ''' </summary>
    Public Function getNumberReturn(ByVal ID As String) As DataTable
        Dim sql As String = "Select s_Order_ID as Number,dt_OrderDate as D from LS_OrderReturns where ImportID=@ID"
        Return getTableSQL(sql, New SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@ID", ID)})
    End Function

    Public Function getSrvDate() As Date
        Return getDateSrv()
    End Function
    ''' <summary>
    ''' Adds a first row with i_ID "0" and the m_AddNew text as its name. There is no Nothing check,
    ''' so a failed list query throws here.
    ''' </summary>
    Public Function getPayment() As DataTable
        Dim db As New DALLs_PaymentImport()
        Dim dt As DataTable = db.getList(False)
        Dim dr As DataRow = dt.NewRow()
        dr("i_ID") = "0"
        dr("s_Name") = m_AddNew
        dt.Rows.InsertAt(dr, 0)
        Return dt
    End Function
    Public Function getListPaymentTerm() As DataTable
        Dim db As New DALLS_PaymentTerm()
        Dim dt As DataTable = db.getList()
        If dt Is Nothing Then Return Nothing
        Dim ds As DataRow
        ds = dt.NewRow()
        ds("s_ID") = "-1"
        ds("IDKH_s") = m_AddNew
        ds("s_Name") = ""
        dt.Rows.InsertAt(ds, 0)
        Return dt
    End Function
    ''' <summary>
    ''' Prefills an import from a purchase. The purchase's expense fields become the import's
    ''' discount fields, the document is set to debt with no cash, and the creation stamps are set
    ''' to Now. s_ID keeps the purchase's s_ID, and UPDATEDB treats any non-empty s_ID as an edit of
    ''' an existing import.
    ''' </summary>
    Public Function getPurchaseInfo(ByVal s_Purchase_ID As String, ByVal isCopy As Boolean) As MLs_Imports
        Dim dbPr As New DALLS_PurchaseImport()
        Dim mP As MLS_PurchaseImport = dbPr.getInfo(s_Purchase_ID)
        Dim m As New MLs_Imports()
        m.s_ID = mP.s_ID
        m.s_Import_ID = mP.s_Order_ID
        m.dt_ImportDate = mP.dt_OrderDate
        m.s_EmployeeID = mP.s_EmployeeID
        m.s_Object_ID = mP.s_Object_ID
        m.m_ImportTotal = mP.m_Ordertotal
        m.s_Note = mP.s_Note
        m.f_VAT = mP.f_VAT
        m.f_Discount = mP.f_Expense
        m.m_Discount = mP.m_Expense
        m.i_IDSort = mP.i_IDSort
        m.s_Word = mP.s_Word
        m.s_Purchase_ID = mP.s_ID
        m.s_PurchaseIDchar = mP.s_Order_ID
        m.s_Quote_ID = ""
        m.PaymentTermID_s = mP.PaymentTermID
        m.s_UserCreate = ""
        m.s_UserEdit = ""
        m.dt_Create = Now()
        m.dt_LastUpdate = Now()
        m.b_isDept = True
        m.b_isCash = False
        m.b_isCashAll = False
        m.b_isCashPart = False
        m.b_isCashPrepay = False
        m.m_Cash = 0
        ' The products are loaded by m.s_ID, which here equals the purchase id. isCopy decides
        ' whether the lines stay linked to the purchase lines.
        m.ArrProduct = getInfoPurchaseDetail(m.s_ID, isCopy)
        m.arrService = getInfoPurchaseDetail("-1", isCopy)
        Return m
    End Function
    ''' <summary>
    ''' Every import with this document number is returned, so the caller can see more than one row.
    ''' </summary>
    Public Function getID(ByVal s_import_ID As String) As System.Data.DataTable
        Dim sqlSelect As String = ""
        sqlSelect = "Select s_ID From LS_Imports Where s_Import_ID=@s_import_ID"
        Return getTableSQL(sqlSelect, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_import_ID", s_import_ID)})
    End Function
    Public Function getDebt(ByVal s_Object_ID As String) As DataTable
        Dim sqlSelect As String = ""
        sqlSelect = "exec sp_getDebt @s_Object_ID"
        Return getTableSQL(sqlSelect, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@s_Object_ID", s_Object_ID)})
    End Function
    ''' <summary>
    ''' Returns True only when the Pr_NumberOutcome amounts for Order add up exactly to total,
    ''' compared in SQL. No lines, or any other sum, give no row and therefore False.
    ''' </summary>
    Public Function CheckOutcome(ByVal Order As String, ByVal total As Double) As Boolean
        Dim sqlSelect As String
        sqlSelect = "select s_NumberID,sum(m_Total)from Pr_NumberOutcome where s_NumberID=@Order group by s_NumberID having sum(m_total)=@total"
        Dim dt As DataTable = getTableSQL(sqlSelect, New SqlParameter() {New SqlParameter("@Order", Order), New SqlParameter("@total", total)})
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns True when the serial already appears in V_SerialNO under the NH or NK codes for a
    ''' different ID. A failed query returns False.
    ''' </summary>
    Public Function CheckDulSerial(ByVal s_ID As String, ByVal Serial As String) As Boolean
        Dim sqlSelect As String
        sqlSelect = "select count(*) as C from V_SerialNO where Manghiepvu in('NH','NK') and [ID]<>@s_ID and SerialNO=@Serial"
        Dim dt As DataTable = getTableSQL(sqlSelect, New SqlParameter() {New SqlParameter("@s_ID", s_ID), New SqlParameter("@Serial", Serial)})
        If Not dt Is Nothing Then
            If dt.Rows(0)("C") > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Works in base units. Here s_Import_ID is an import line's s_ID, and its current quantity is
    ''' added back because the purchase line's received figure already includes it. With 10 ordered,
    ''' 8 received and 3 on this line, a new Qty of 5 passes (13 is not below 13) while 6 fails (13
    ''' &lt; 14). An unknown purchase line passes.
    ''' </summary>
    Public Function CheckQtyPurchase2Import(ByVal s_Import_ID As String, ByVal s_Purchase_ID As String, ByVal Qty As Double) As Boolean
        Dim sqlSelect As String = ""
        Dim QtyPurchase As Double = 0
        Dim pas(0) As System.Data.SqlClient.SqlParameter
        If Not s_Import_ID = "" Then
            pas(0) = New SqlClient.SqlParameter("@s_Import_ID", s_Import_ID)
            sqlSelect = "Select f_Quantity*f_Convert as Q from PR_ImportDetail where s_ID=@s_Import_ID"
            Dim dt1 As DataTable = getTableSQL(sqlSelect, pas)
            If dt1.Rows.Count > 0 Then
                QtyPurchase = dt1.Rows(0)("Q")
            End If
        End If

        pas(0) = New SqlClient.SqlParameter("@s_Purchase_ID", s_Purchase_ID)
        ' f_QuantityREceive is stored in the purchase line's unit, as UPDATE_Detail divides by
        ' f_Convert, so multiplying by f_Convert here brings it back to base units.
        sqlSelect = "Select f_Quantity*f_Convert as Q,f_QuantityREceive*f_Convert as QReceive from pr_PurchaseImportDetails where s_ID=@s_Purchase_ID"
        Dim dt As DataTable = getTableSQL(sqlSelect, pas)
        If dt.Rows.Count > 0 Then
            If dt.Rows(0)("Q") + QtyPurchase < dt.Rows(0)("QReceive") + Qty Then
                Return False
            End If
        End If
        Return True
    End Function
    Public Function checkDiscount(ByVal dt_Date As Date) As Boolean
        Dim dbD As New DALLS_Discount_Product()
        ' The trailing False is passed to each DALLS_Discount_Product call in this class and in
        ' the two below.
        Return dbD.checkDiscountProduct(dt_Date, False)
    End Function
    Public Function getProductDiscount_DM(ByVal s_Product_ID As String, ByVal m_MinRevenue As Double, ByVal dt_Date As Date, ByRef fXists As Boolean) As DataTable
        Dim dbD As New DALLS_Discount_Product()
        Return dbD.getProductDiscount_DM(s_Product_ID, m_MinRevenue, dt_Date, False, fXists)
    End Function
    Public Function getProductDiscount_Enclose(ByVal s_Product_ID As String, ByVal f_Quantity As Double, ByVal dt_Date As Date, ByVal f_Norm As Boolean) As DataTable
        Dim dbD As New DALLS_Discount_Product()

        Return dbD.getProductDiscount_Enclose(s_Product_ID, f_Quantity, dt_Date, f_Norm, False)
    End Function
    ''' <summary>
    ''' Returns one count per table through UNION ALL and gives True as soon as any count is above
    ''' 0. V_Fullorder is tested on b3 rather than b_isSend. A failed query returns False.
    ''' </summary>
    Public Function CheckOKHQ() As Boolean
        Dim sql As String = ""
        sql &= " Select count(*) as c from ls_Objects where isnull(b_isSend,0)=0"
        sql &= " union all Select count(*) as c from ls_Imports where isnull(b_isSend,0)=0"
        sql &= " union all Select count(*) as c from Ls_Import_Other where isnull(b_isSend,0)=0"
        sql &= " union all Select count(*) as c from Ls_ImportReturns where isnull(b_isSend,0)=0"
        sql &= " union all Select count(*) as c from V_Fullorder where isnull(b3,0)=0"
        sql &= " union all Select count(*) as c from Ls_Order_Other where isnull(b_isSend,0)=0"
        sql &= " union all Select count(*) as c from [LS_OrderReturns] where isnull(b_isSend,0)=0"
        sql &= " union all Select count(*) as c from Ls_Income where isnull(b_isSend,0)=0"
        sql &= " union all Select count(*) as c from [Ls_Outcome] where isnull(b_isSend,0)=0"
        Dim dt As DataTable = getTableSQL(sql, New SqlClient.SqlParameter() {})
        If Not dt Is Nothing Then
            For Each dr As DataRow In dt.Rows
                If dr("c") > 0 Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function
    ''' <summary>
    ''' Copies only the two debt figures into a fresh model. When the document is missing or the
    ''' query fails, both are set to 0, so the result is never Nothing.
    ''' </summary>
    Public Function GetCongNo(ByVal ID As String) As MLs_Imports
        Dim m As New MLs_Imports()
        Dim pas(0) As System.Data.SqlClient.SqlParameter
        pas(0) = New SqlClient.SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL("select m_IncDebt,m_OutDebt from ls_imports where s_ID=@s_ID", pas)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                m.m_IncDebt = IsNull(dt.Rows(0)("m_IncDebt"), 0)
                m.m_OutDebt = IsNull(dt.Rows(0)("m_OutDebt"), 0)
                Return m
            End If
        End If
        m.m_IncDebt = 0
        m.m_OutDebt = 0
        Return m
    End Function
End Class
