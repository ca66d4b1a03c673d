' Reads and writes price levels: a header in Ls_PriceLevel and per-product prices and discounts in
' PR_PriceLevel_Detail. Save, import and delete each run in one transaction from
' CreateTransaction. OnOffTrigerPriceLevel is called with True before the writes and with False
' after them, and the transaction is committed only when every step succeeded. The read methods
' build the lists and price lookups, and getPrice_Case resolves one product's price for an object
' group, an object or every level. A grid and Excel path shares one ';'-joined level ID string:
' getList_Price fills it through CreateViewLevel, then CreateTableTmpData,
' UpdateImportExcel(DataRow...) and UpdatetmpImportExecl2PriceLevel or UPDATED_LevelPrice consume
' it.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Public Class DALLS_PriceLevel
    Inherits DALSQL

    ''' <summary>
    ''' Counts header rows with this s_ID. Only a zero count returns False, so a Nothing table from
    ''' getTableSQL is reported as existing. It takes the caller's connection so that UPDATEDB can
    ''' run it inside its own transaction.
    ''' </summary>
    Public Function CheckExist(ByVal cn As M_Connection, ByVal s_ID As String) As Boolean
        Dim strSQL As String = "Select count(*) as c from Ls_PriceLevel where s_ID=@s_ID"
        Dim tb As DataTable = getTableSQL(cn, strSQL, New SqlParameter("@s_ID", s_ID))
        If tb IsNot Nothing Then
            If tb.Rows(0)("c") = 0 Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Applies imported rows to PR_PriceLevel_Detail in one transaction. In each row, s_ID is the
    ''' level, s_Product_ID the product and Price the custom price. Giamua and Giaban overwrite the
    ''' product's purchase and sale price only when fUpdateGia is set. Returns True only after
    ''' Commit. An exception is logged and ends the function without a Return, so VB gives back the
    ''' default False.
    ''' </summary>
    Public Function UpdateImportExcel(ByVal tb As DataTable, ByVal fUpdateGia As Boolean, ByVal UID As String) As Boolean
        Dim cnn As M_Connection = CreateTransaction ' tạo biến transsaction
        If cnn Is Nothing Then
            Return False
        End If
        Try
            ' Every path that reaches Commit passes through both this True call and the False call
            ' after the loop, on the same transaction.
            If OnOffTrigerPriceLevel(cnn, True) = False Then
                Return False
            End If
            For Each Row As DataRow In tb.Rows
                ' Rows in the Deleted state are skipped because reading their fields would throw.
                If Row.RowState = DataRowState.Deleted Then
                    Continue For
                End If
                Dim s_ID As String = Row("s_ID").ToString
                Dim s_Product_ID As String = Row("s_Product_ID").ToString
                Dim m_CustomPrice As Double = IsNull(Row("Price"), 0)
                ' -1 marks a missing purchase or sale price. Only values other than -1 reach
                ' Ls_Products below, so a real price of -1 is never written there.
                Dim Giamua As Double = IsNull(Row("Giamua"), -1)
                Dim Giaban As Double = IsNull(Row("Giaban"), -1)
                Dim strSQL As String = ""

                ' Looks up the existing detail row for this level and product. Its presence
                ' decides between insert and update, and its discounts go into the history entry.
                strSQL = "Select top 1 s_ID,pr.f_Discount,pr.f_Discount2 from PR_PriceLevel_Detail pr where s_PriceLevel_ID=@s_PriceLevel_ID AND s_Product_ID=@s_Product_ID"
                Dim tbCheck = getTableSQL(cnn, strSQL, New SqlParameter("@s_PriceLevel_ID", s_ID), New SqlParameter("@s_Product_ID", s_Product_ID))
                If tbCheck Is Nothing Then
                    Return False
                End If
                Dim M As New MPR_PriceLevel_Detail
                M.s_PriceLevel_ID = s_ID
                M.s_Product_ID = s_Product_ID
                M.m_CustomPrice = m_CustomPrice
                ' No detail row yet: one is inserted with a new GUID, discount 0 and isSelect 1.
                ' Example: level L1 and product P1 with Price 120 and no stored row give one new
                ' row L1/P1/120.
                If tbCheck.Rows.Count = 0 Then
                    strSQL = "Insert into [PR_PriceLevel_Detail](f_Discount,[s_ID], [s_PriceLevel_ID], [s_Product_ID],[m_CustomPrice], [isSelect])"
                    strSQL &= " values(0,Newid(), @s_PriceLevel_ID, @s_Product_ID,@m_CustomPrice, 1)"
                Else
                    ' For an existing row, its stored discounts are copied into M, so the history
                    ' entry differs only in price. The update is keyed on the found s_ID.
                    M.s_ID = tbCheck.Rows(0)("s_ID").ToString
                    M.f_Discount = IsNull(tbCheck.Rows(0)("f_Discount"), 0)
                    M.f_Discount2 = IsNull(tbCheck.Rows(0)("f_Discount2"), 0)
                    strSQL = "Update [PR_PriceLevel_Detail] set [m_CustomPrice]=@m_CustomPrice, [isSelect]=1"
                    strSQL &= " where s_ID=N'" & tbCheck.Rows(0)("s_ID").ToString.Replace("'", "''") & "'"
                End If
                ' History is written before the price change runs. M holds the new price together
                ' with the stored discounts, which are left at their defaults for a new row.
                If WriteHisChangePrice(cnn, "Cập nhật giá ", UID, M) = False Then
                    Return False
                End If
                ' The product updates are appended to the same batch, so one execSQL call carries
                ' the detail write and up to two Ls_Products updates. Parameters that the batch
                ' does not reference are simply unused.
                If fUpdateGia Then
                    If Giaban <> -1 Then
                        strSQL &= " Update Ls_Products set m_UnitPrice=@Giaban where s_ID=@s_Product_ID"
                    End If
                    If Giamua <> -1 Then
                        strSQL &= " Update Ls_Products set m_UnitPurchase=@Giamua where s_ID=@s_Product_ID"
                    End If

                End If
                If execSQL(cnn, strSQL, New SqlParameter("@Giaban", Giaban), New SqlParameter("@Giamua", Giamua), New SqlParameter("@s_PriceLevel_ID", s_ID), New SqlParameter("@s_Product_ID", s_Product_ID), New SqlParameter("@m_CustomPrice", m_CustomPrice)) = False Then
                    Return False
                End If
            Next
            If OnOffTrigerPriceLevel(cnn, False) = False Then

                Return False
            End If
            ' Commit happens only after every row and the closing trigger call have succeeded.
            cnn.Commit()
            Return True
        Catch ex As Exception
            If cnn IsNot Nothing Then
                cnn.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            ' When cnn, cnn.cnn and m_Transaction are all still set, this rolls back. That is what
            ' ends the transaction on the early Return False exits, which skip Commit.
            If cnn IsNot Nothing AndAlso cnn.cnn IsNot Nothing AndAlso cnn.m_Transaction IsNot Nothing Then
                cnn.Rollback()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns a snapshot of a level's current detail rows joined to their product. ProID is the
    ''' product's own code, s_Name its name, b_Visible its active flag, and Note an empty text
    ''' column. UPDATEDB reads it to describe what changed.
    ''' </summary>
    Public Function GetOld(ByVal cn As M_Connection, ByVal ID As String) As DataTable
        Dim strsql As String = ""
        strsql = "Select pr.s_ID,pr.s_Product_ID,ProID=ls.s_Product_ID, ls.s_Name, pr.m_CustomPrice,pr.f_Discount,pr.f_Discount2,ls.b_Visible,Note=N''"
        strsql &= " from PR_PriceLevel_Detail pr"
        ' Inner join: detail rows whose product is gone from Ls_Products are left out of the
        ' snapshot, so they get no history entry.
        strsql &= " JOIN Ls_Products ls ON ls.s_ID=pr.s_Product_ID"
        strsql &= " where pr.s_PriceLevel_ID=@ID"
        Dim tb = getTableSQL(cn, strsql, New SqlParameter("@ID", ID))
        Return tb
    End Function
    ''' <summary>
    ''' Saves a level header and replaces its detail rows in one transaction. When the level already
    ''' existed, a PR_Events entry is written for each changed or dropped product. Returns True only
    ''' after Commit; an exception is logged and yields VB's default False.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_PriceLevel, ByVal UID As String) As Boolean
        Dim cnn As M_Connection = CreateTransaction ' tạo biến transsaction
        If cnn Is Nothing Then
            Return False
        End If
        Try
            If OnOffTrigerPriceLevel(cnn, True) = False Then
                Return False
            End If
            Dim strsql As String = ""
            Dim tbOld As DataTable = Nothing
            Dim bExists As Boolean = False
            ' A level that is not found is inserted. An empty s_ID is first replaced by getNewID
            ' and written back into m, so the detail rows saved below receive the new ID.
            If CheckExist(cnn, m.s_ID) = False Then
                If m.s_ID = "" Then
                    m.s_ID = getNewID()
                End If
                strsql = "Insert into [Ls_PriceLevel]([s_ID], [s_Name], [b_Type], [f_Percent],[b_Increase],[i_Cost],[isActive]) "
                strsql &= "  values(@s_ID, @s_Name, @b_Type, @f_Percent, @b_Increase,@i_Cost, @isActive)"
            Else
                bExists = True
                ' The snapshot must be taken before the batch below deletes all of this level's
                ' detail rows, because afterwards the old prices are gone.
                tbOld = GetOld(cnn, m.s_ID)
                If tbOld Is Nothing Then
                    Return False
                End If
                strsql = "Update [Ls_PriceLevel] set [s_Name]=@s_Name,[b_Type]=@b_Type,[f_Percent]=@f_Percent, "
                strsql &= "  [b_Increase]=@b_Increase,[i_Cost]=@i_Cost,[isActive]=@isActive"
                strsql &= " where s_ID=@s_ID"
                ' Details are deleted rather than merged, and every row in m.arrDetail is written
                ' back later through DALPR_PriceLevel_Detail.UPDATEDB.
                strsql &= " Delete  from PR_PriceLevel_Detail where s_PriceLevel_ID= @s_ID"
            End If
            If execSQL(cnn, strsql, New SqlParameter("@s_ID", m.s_ID), New SqlParameter("@s_Name", m.s_Name), New SqlParameter("@b_Type", m.b_Type), New SqlParameter("@f_Percent", m.f_Percent), New SqlParameter("@b_Increase", m.b_Increase), New SqlParameter("@i_Cost", m.i_Cost), New SqlParameter("@isActive", m.isActive)) = False Then
                Return False
            End If
            ' Number format for the history text: thousands grouping and up to six decimals. For
            ' example 100 renders as 100, and 1234.5 as 1,234.5 under a comma-grouping culture.
            Dim ssFminMoney As String = "#,##0.######"
            If bExists Then
                Dim PriceOld As Double
                Dim PriceCkOld As Double
                Dim PriceCk2Old As Double
                ' Each old detail row is compared with the selected new row that has the same
                ' s_Product_ID. A match produces text only when price, ck1 or ck2 differ. No
                ' selected match means the product was dropped from the level.
                For Each rowOld As DataRow In tbOld.Rows
                    PriceOld = IsNull(rowOld("m_CustomPrice"), 0)
                    PriceCkOld = IsNull(rowOld("f_Discount"), 0)
                    PriceCk2Old = IsNull(rowOld("f_Discount2"), 0)
                    Dim bNew As Boolean = True
                    Dim s_desc As String = ""
                    ' Machine name and Windows user, stored as the event's s_Note.
                    Dim fullname As String = My.Computer.Name & "-" & System.Environment.UserName
                    For Each Row As MPR_PriceLevel_Detail In m.arrDetail
                        ' Unselected rows never match, so a product still in arrDetail but with
                        ' isSelect False is logged as removed.
                        If Row.isSelect = True Then
                            If Row.s_Product_ID = rowOld("s_Product_ID").ToString Then
                                bNew = False
                                If PriceOld <> Row.m_CustomPrice Then
                                    ' Example: old price 100, new price 120, ck1 from 0 to 5 and
                                    ' ck2 unchanged give 'thay đối giá bán: 100 -> 120; ck1: 0 ->
                                    ' 5'.
                                    s_desc = "thay đối giá bán: " & Format(PriceOld, ssFminMoney) & " -> " & Format(Row.m_CustomPrice, ssFminMoney)
                                End If
                                If PriceCkOld <> Row.f_Discount Then
                                    If s_desc = "" Then
                                        s_desc = "thay đối ck1: " & Format(PriceCkOld, ssFminMoney) & " -> " & Format(Row.f_Discount, ssFminMoney)
                                    Else
                                        s_desc &= "; ck1: " & Format(PriceCkOld, ssFminMoney) & " -> " & Format(Row.f_Discount, ssFminMoney)
                                    End If
                                End If
                                If PriceCk2Old <> Row.f_Discount2 Then
                                    If s_desc = "" Then
                                        s_desc = "thay đối ck2: " & Format(PriceCk2Old, ssFminMoney) & " -> " & Format(Row.f_Discount2, ssFminMoney)
                                    Else
                                        s_desc &= "; ck2: " & Format(PriceCk2Old, ssFminMoney) & " -> " & Format(Row.f_Discount2, ssFminMoney)
                                    End If
                                End If
                                ' The level name and ID and the product code and name are prefixed
                                ' only when something changed. An unchanged product leaves s_desc
                                ' empty, and no event is written for it.
                                If s_desc <> "" Then
                                    Dim ss As String = "Hiệu chỉnh mức giá [" & m.s_Name & "(" & m.s_ID & ")]"
                                    ss &= ", mặt hàng [" & rowOld("ProID").ToString & " | " & rowOld("s_Name").ToString & "] -> " & s_desc
                                    s_desc = ss
                                End If
                                ' The search stops at the first selected match; a later row for
                                ' the same product is not compared.
                                Exit For
                            End If
                        End If
                    Next
                    If bNew Then
                        ' The removal entry lists the old price and both discounts. It adds a note
                        ' when the product's b_Visible is False or null.
                        Dim Active As Boolean = IsNull(rowOld("b_Visible"), False)
                        s_desc = "Hiệu chỉnh mức giá: " & m.s_Name & "(" & m.s_ID & ")"
                        s_desc &= vbCrLf & " -> bỏ mặt hàng: " & rowOld("ProID").ToString & " | " & rowOld("s_Name").ToString
                        If Active = False Then
                            s_desc &= " (Mặt hàng không hiệu lực) "
                        End If

                        s_desc &= " , giá điều chỉnh: " & Format(PriceOld, ssFminMoney)
                        s_desc &= " , ck1: " & Format(PriceCkOld, ssFminMoney)
                        s_desc &= " , ck2: " & Format(PriceCk2Old, ssFminMoney)

                    End If
                    If s_desc <> "" Then
                        ' Event type 1, stamped with the server's current time and the caller's
                        ' UID.
                        strsql = " INSERT INTO [PR_Events]([s_ID],[s_UID],[i_TypeID],[s_Desc],[dt_DayMonth],[s_Note])"
                        strsql &= " values(NewID(),@UID,1,@s_Desc,getdate(),@Note)"
                        If execSQL(cnn, strsql, New SqlParameter("@s_Desc", s_desc), New SqlParameter("@Note", fullname), New SqlParameter("@UID", UID)) = False Then
                            Return False
                        End If
                    End If
                Next

            End If
            ' Every detail row is rewritten on the same transaction, each stamped with the
            ' header's s_ID, which may have just been generated.
            Dim M_PriceDetail As New DALPR_PriceLevel_Detail
            If m.arrDetail IsNot Nothing Then
                For Each Row As MPR_PriceLevel_Detail In m.arrDetail
                    Row.s_PriceLevel_ID = m.s_ID
                    If M_PriceDetail.UPDATEDB(Row, cnn) = False Then
                        Return False
                    End If
                Next
            End If
            If OnOffTrigerPriceLevel(cnn, False) = False Then
                Return False
            End If
            cnn.Commit()
            Return True
        Catch ex As Exception
            If cnn IsNot Nothing Then
                cnn.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            If cnn IsNot Nothing AndAlso cnn.cnn IsNot Nothing AndAlso cnn.m_Transaction IsNot Nothing Then
                cnn.Rollback()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when no row in Ls_Objects and no row in LS_ObjectGroups points at the
    ''' level. Each half of the UNION yields at most one row with c = 1, so any returned row means
    ''' the level is in use. A failed query returns False.
    ''' </summary>
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Dim strSQL As String = ""
        strSQL = "select TOP 1 1 as c from Ls_Objects where s_PriceLevel_ID=@ID"
        strSQL &= " union all"
        strSQL &= " select TOP 1 1 as c from LS_ObjectGroups where s_PriceLevel=@ID"
        Dim tb As DataTable = getTableSQL(strSQL, New SqlParameter("@ID", ID))
        If tb Is Nothing Then
            Return False
        End If
        For Each Row As DataRow In tb.Rows
            If Row("c") > 0 Then
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Detaches the level from object groups and objects by setting their references to NULL, then
    ''' deletes the header and its detail rows, all in one batch inside a transaction. It does not
    ''' call CheckDelete, so a caller that must keep a level in use has to check first.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim cnn As M_Connection = CreateTransaction ' tạo giao dịch
        If cnn Is Nothing Then
            Return False
        End If
        Try
            If OnOffTrigerPriceLevel(cnn, True) = False Then
                Return False
            End If

            Dim strsql = "Update LS_ObjectGroups set s_PriceLevel=NULL where s_PriceLevel=@ID"
            strsql &= " Update LS_Objects set s_PriceLevel_ID=NULL where s_PriceLevel_ID=@ID"
            strsql &= " Delete from Ls_PriceLevel where s_ID=@ID"
            strsql &= " Delete  from PR_PriceLevel_Detail where s_PriceLevel_ID=@ID"
            If execSQL(cnn, strsql, New SqlParameter("@ID", ID)) = False Then
                Return False
            End If
            If OnOffTrigerPriceLevel(cnn, False) = False Then
                Return False
            End If
            cnn.Commit()
            Return True
        Catch ex As Exception
            If cnn IsNot Nothing Then
                cnn.Rollback()
            End If
            WriteLog(ex.Message)
        Finally
            If cnn IsNot Nothing AndAlso cnn.cnn IsNot Nothing AndAlso cnn.m_Transaction IsNot Nothing Then
                cnn.Rollback()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Fills the header fields only; arrDetail is not loaded. When no row matches, the model keeps
    ''' its defaults, which UPDATED_LevelPrice detects through the empty s_Name.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_PriceLevel
        Dim m As New MLS_PriceLevel
        Dim strSQL As String = "select * from Ls_PriceLevel where s_ID=@s_ID"
        Dim tb As DataTable = getTableSQL(strSQL, New SqlParameter("@s_ID", ID))
        If tb IsNot Nothing Then
            If tb.Rows.Count > 0 Then
                m.s_ID = IsNull(tb.Rows(0)("s_ID"), "")
                m.s_Name = IsNull(tb.Rows(0)("s_Name"), "")
                m.b_Type = IsNull(tb.Rows(0)("b_Type"), False)
                m.f_Percent = IsNull(tb.Rows(0)("f_Percent"), 0)
                m.b_Increase = IsNull(tb.Rows(0)("b_Increase"), False)
                m.i_Cost = IsNull(tb.Rows(0)("i_Cost"), 0)
                m.isActive = IsNull(tb.Rows(0)("isActive"), False)
                Dim M_Detail As New DALPR_PriceLevel_Detail
            End If
        End If
        Return m
    End Function
    ''' <summary>
    ''' Delegates to DALPR_PriceLevel_Detail for the level's detail table.
    ''' </summary>
    Public Function getInfo_table(ByVal s_PriceLevel_ID As String) As DataTable
        Dim M_Detail As New DALPR_PriceLevel_Detail
        Return M_Detail.getInfo_table(s_PriceLevel_ID)

    End Function
    ''' <summary>
    ''' Loads the header plus its detail objects from DALPR_PriceLevel_Detail.getInfoToObjects.
    ''' s_Name and isActive are not filled here. An unknown ID returns a model with default values.
    ''' </summary>
    Public Function getInfoToObjects(ByVal ID As String) As MLS_PriceLevel
        Dim m As New MLS_PriceLevel
        Dim strSQL As String = "select * from Ls_PriceLevel where s_ID=@s_ID"
        Dim tb As DataTable = getTableSQL(strSQL, New SqlParameter("@s_ID", ID))
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Dim M_Detail As New DALPR_PriceLevel_Detail
            m.s_ID = IsNull(tb.Rows(0)("s_ID"), "")
            m.b_Type = IsNull(tb.Rows(0)("b_Type"), False)
            m.f_Percent = IsNull(tb.Rows(0)("f_Percent"), 0)
            m.b_Increase = IsNull(tb.Rows(0)("b_Increase"), False)
            m.i_Cost = IsNull(tb.Rows(0)("i_Cost"), False)
            m.arrDetail = M_Detail.getInfoToObjects(tb.Rows(0)("s_ID"))
        End If
        Return m
    End Function
    ''' <summary>
    ''' Takes the first row among levels with b_Type = 1. The query has no ORDER BY, so with several
    ''' such levels the server decides which one comes back. i_Cost, s_Name and isActive are not
    ''' filled.
    ''' </summary>
    Public Function getInfoToObjects2() As MLS_PriceLevel
        Dim m As New MLS_PriceLevel
        Dim strSQL As String = "select * from Ls_PriceLevel where b_Type=1 "
        Dim tb As DataTable = getTableSQL(strSQL)
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Dim M_Detail As New DALPR_PriceLevel_Detail
            m.s_ID = IsNull(tb.Rows(0)("s_ID"), "")
            m.b_Type = IsNull(tb.Rows(0)("b_Type"), False)
            m.f_Percent = IsNull(tb.Rows(0)("f_Percent"), 0)
            m.b_Increase = IsNull(tb.Rows(0)("b_Increase"), False)
            m.arrDetail = M_Detail.getInfoToObjects(tb.Rows(0)("s_ID"))
        End If
        Return m
    End Function
    Public Function getList() As DataTable
        ' s_nameCost labels the price base: i_Cost 0 is the purchase price, 1 the sale price, and
        ' any other value the adjusted price.
        Dim strsql As String = "select *,s_nameCost=case when i_Cost=0 then N'Giá mua' when i_Cost=1 then N'Giá bán' else N'Giá điều chỉnh' end  from Ls_PriceLevel Order by s_Name"
        Dim tb As DataTable = getTableSQL(strsql)
        Return tb
    End Function
    ''' <summary>
    ''' Active levels sorted by name, with a leading IsSelect bit set to 0. This gives the table the
    ''' IsSelect, s_ID and s_Name columns that CreateViewLevel and getList_Price read.
    ''' </summary>
    Public Function getListToObjects() As DataTable
        Dim strsql As String = " select cast(0 as bit) as IsSelect,* from  ls_PriceLevel where isActive=1 order by s_Name asc "
        Dim tb As DataTable = getTableSQL(strsql)
        Return tb
    End Function
    ''' <summary>
    ''' Type 0 returns all active levels. Any other value keeps only b_Type = 1, and a null b_Type
    ''' counts as 0.
    ''' </summary>
    Public Function getListToObjects(ByVal Type As Integer) As DataTable
        Dim strsql As String = " select cast(0 as bit) as IsSelect,* from  ls_PriceLevel where isActive=1 "
        If Type <> 0 Then
            strsql &= " and isnull(b_Type,0)=1 "
        End If
        strsql &= " order by s_Name asc "
        Dim tb As DataTable = getTableSQL(strsql)
        Return tb
    End Function
    ''' <summary>
    ''' Rows come from the stored procedure sp_getListProduct_forPriceLevel and are mapped field by
    ''' field with null-safe defaults. An empty or failed result gives an empty list, not Nothing.
    ''' </summary>
    Public Function getList_Product_forPriceLevel() As IList(Of MPR_PriceLevel_Detail)
        Dim listRe As IList(Of MPR_PriceLevel_Detail) = New List(Of MPR_PriceLevel_Detail)
        Dim strsql As String = "Exec sp_getListProduct_forPriceLevel"
        Dim tb As DataTable = getTableSQL(strsql)
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Dim row As MPR_PriceLevel_Detail

            For i As Integer = 0 To tb.Rows.Count - 1
                row = New MPR_PriceLevel_Detail
                row.proID = IsNull(tb.Rows(i)("proID"), "")
                row.s_Product_ID = IsNull(tb.Rows(i)("s_Product_ID"), "")
                row.s_Name = IsNull(tb.Rows(i)("s_Name"), "")
                row.s_Unit = IsNull(tb.Rows(i)("s_Unit"), "")
                row.m_UnitPurchase = IsNull(tb.Rows(i)("m_UnitPurchase"), 0)
                row.m_UnitPrice = IsNull(tb.Rows(i)("m_UnitPrice"), 0)
                row.m_CustomPrice = IsNull(tb.Rows(i)("m_CustomPrice"), 0)
                row.isSelect = IsNull(tb.Rows(i)("isSelect"), False)
                listRe.Add(row)
            Next
        End If
        Return listRe
    End Function
    ''' <summary>
    ''' A group ID of '-1', the all-groups row from getListGroup, lists every product; any other
    ''' value filters by group. The parameter is sent in both cases. Every row starts unselected
    ''' with a custom price of 0.
    ''' </summary>
    Public Function getList_Product_forPriceLevel(ByVal s_ProductGroupID As String) As IList(Of MPR_PriceLevel_Detail)
        Dim listRe As IList(Of MPR_PriceLevel_Detail) = New List(Of MPR_PriceLevel_Detail)
        Dim whereselect As String = "where 1=1 "
        If s_ProductGroupID <> "-1" Then
            whereselect &= " and s_ProductGroupID=@s_ProductGroupID"
        End If
        Dim strsql As String = " Select cast(0 as bit) as isSelect, s_ID as proID,s_Product_ID, "
        strsql &= " s_name,s_Unit,m_UnitPurchase,m_UnitPrice,cast(0.00 as money)as m_CustomPrice    "
        strsql &= " from [LS_Products] " & whereselect & " Order by s_Name asc "
        Dim tb As DataTable = getTableSQL(strsql, New SqlParameter("@s_ProductGroupID", s_ProductGroupID))
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Dim row As MPR_PriceLevel_Detail

            For i As Integer = 0 To tb.Rows.Count - 1
                row = New MPR_PriceLevel_Detail
                row.proID = IsNull(tb.Rows(i)("proID"), "")
                row.s_Product_ID = IsNull(tb.Rows(i)("s_Product_ID"), "")
                row.s_Name = IsNull(tb.Rows(i)("s_Name"), "")
                row.s_Unit = IsNull(tb.Rows(i)("s_Unit"), "")
                row.m_UnitPurchase = IsNull(tb.Rows(i)("m_UnitPurchase"), 0)
                row.m_UnitPrice = IsNull(tb.Rows(i)("m_UnitPrice"), 0)
                row.m_CustomPrice = IsNull(tb.Rows(i)("m_CustomPrice"), 0)
                row.isSelect = IsNull(tb.Rows(i)("isSelect"), False)
                listRe.Add(row)
            Next
        End If
        Return listRe
    End Function
    ''' <summary>
    ''' Visible products only, with price and discount columns set to zero for the caller to fill.
    ''' The left join keeps products without a group, whose s_BranchID is then null.
    ''' </summary>
    Public Function getList_Product() As DataTable
        Dim strsql As String = "Select cast(0 as bit) as isSelect, ls.s_ID as proID,ls.s_Product_ID,ls.s_ProductGroupID,gr.s_BranchID"
        strsql &= " ,ls.s_name,ls.s_Unit,ls.m_UnitPurchase,ls.m_UnitPrice"
        strsql &= " ,cast(0 as  float)as m_CustomPrice"
        strsql &= " ,cast(0 as  float)as f_Discount"
        strsql &= " ,cast(0 as  float)as f_Discount2"
        strsql &= " from [LS_Products] ls"
        strsql &= " Left JOIN LS_ProductGroups gr ON ls.s_ProductGroupID = gr.s_ID"
        strsql &= " where ls.b_Visible=1 Order by s_Name asc "
        Dim tb As DataTable = getTableSQL(strsql)
        Return tb
    End Function
    ''' <summary>
    ''' Puts a pseudo-group at position 0 with s_ID '-1' and m_SelectAll as code and name. '-1' is
    ''' the value that the group filters in this class treat as all groups.
    ''' </summary>
    Public Function getListGroup() As DataTable
        Dim dal As New DALLS_ProductGroups
        Dim tb As DataTable = dal.getList()
        Dim rowGr As DataRow = tb.NewRow
        rowGr("s_ID") = "-1"
        rowGr("s_ProductGroup_ID") = m_SelectAll
        rowGr("s_Name") = m_SelectAll
        tb.Rows.InsertAt(rowGr, 0)
        Return tb
    End Function

    ''' <summary>
    ''' Union of two row sets with the same column layout. The first holds products with no detail
    ''' row in any active level of b_Type 1, with a zero custom price and the product's own
    ''' s_Level_ID. The second holds the detail rows of those levels, with the level name in s_Name.
    ''' A non-empty ID adds product and isSelect = 1 filters to the subquery and to the second half.
    ''' </summary>
    Public Function GetPro_price_tb(ByVal ID As String) As DataTable
        Dim strsql As String = ""

        strsql &= " SELECT cast(0 as bit) as isSelect,p.s_Name,p.s_Unit,p.m_UnitPrice,cast (0 as money)as m_CustomPrice,"
        strsql &= " p.s_Level_ID as s_PriceLevel_ID,p.s_ID as s_Product_ID,p.s_ProductGroupID"
        strsql &= " FROM LS_Products p where p.s_ID not in(select pr.s_Product_ID"
        ' The left join behaves like an inner join, because the where clause tests lp columns that
        ' are null for detail rows without a level.
        strsql &= " from PR_PriceLevel_Detail pr left join Ls_PriceLevel lp on lp.s_ID=pr.s_PriceLevel_ID"
        strsql &= " where lp.isActive = 1 And lp.b_Type = 1 "
        If ID <> "" Then
            strsql &= " and pr.s_Product_ID=@s_ID and pr.isSelect=1 "
        End If
        strsql &= " )"
        strsql &= " union all"
        strsql &= " select pr.isSelect ,lp.s_Name, lsp.s_Unit,lsp.m_UnitPrice,pr.m_CustomPrice,pr.s_PriceLevel_ID,pr.s_Product_ID,lsp.s_ProductGroupID "
        strsql &= " from Ls_products lsp join PR_PriceLevel_Detail pr on pr.s_Product_ID=lsp.s_ID "
        strsql &= " left join Ls_PriceLevel lp on lp.s_ID=pr.s_PriceLevel_ID"
        strsql &= " where(lp.isActive = 1 And lp.b_Type = 1)"
        If ID <> "" Then
            strsql &= " and pr.s_Product_ID=@s_ID and pr.isSelect=1 "
        End If
        Dim tb As DataTable = getTableSQL(strsql, New SqlParameter("@s_ID", ID))
        Return tb
    End Function
    ''' <summary>
    ''' Same two-part layout as GetPro_price_tb, plus object-group columns. The first half fills
    ''' them with empty strings, and the second takes them from groups whose s_PriceLevel is the
    ''' detail's level, so a detail row appears once per linked group. A non-empty ID narrows both
    ''' halves to that group.
    ''' </summary>
    Public Function GetPro_price_ObGroup(ByVal ID As String) As DataTable
        Dim strsql As String = ""

        strsql &= " SELECT cast(0 as bit) as isSelect,p.s_Name,p.s_Unit,p.m_UnitPrice,cast (0 as money)as m_CustomPrice,"
        strsql &= " p.s_Level_ID as s_PriceLevel_ID,p.s_ID as s_Product_ID,p.s_ProductGroupID,cast ('' as nvarchar(50))as OB_IDGroup,"
        strsql &= " cast ('' as nvarchar(50))as s_ObjectGroup_ID,cast ('' as nvarchar(50))as s_Name,cast ('' as nvarchar(50))as s_Note"
        strsql &= " FROM LS_Products p where p.s_ID not in (select pr.s_Product_ID"
        strsql &= " from PR_PriceLevel_Detail pr left join Ls_PriceLevel lp on lp.s_ID=pr.s_PriceLevel_ID left join "
        strsql &= " LS_ObjectGroups g on g.s_PriceLevel=pr.s_PriceLevel_ID "
        strsql &= " where lp.isActive = 1 And lp.b_Type = 1 "
        If ID <> "" Then
            strsql &= " and g.s_ID=@s_ID "
        End If
        strsql &= " )"
        strsql &= " union all "
        strsql &= " select pr.isSelect ,lp.s_Name, lsp.s_Unit,lsp.m_UnitPrice,pr.m_CustomPrice,pr.s_PriceLevel_ID, "
        strsql &= " pr.s_Product_ID,lsp.s_ProductGroupID,g.s_ID as Ob_IDGroup,g.s_ObjectGroup_ID,g.s_Name,g.s_Note "
        strsql &= " from Ls_products lsp left join PR_PriceLevel_Detail pr on pr.s_Product_ID=lsp.s_ID  "
        strsql &= " left join Ls_PriceLevel lp on lp.s_ID=pr.s_PriceLevel_ID left join "
        strsql &= " LS_ObjectGroups g on g.s_PriceLevel=pr.s_PriceLevel_ID "
        strsql &= " where lp.isActive = 1 And lp.b_Type = 1 "
        If ID <> "" Then
            strsql &= " and g.s_ID=@s_ID "
        End If

        Dim tb As DataTable = getTableSQL(strsql, New SqlParameter("@s_ID", ID))
        Return tb
    End Function
    Public Function getPriceLevel_product() As DataTable
        ' Active levels of b_Type 1 only, sorted by name.
        Dim strsql As String = "select * from Ls_PriceLevel where b_Type=1 and isActive=1 order by s_Name"
        Dim tb As DataTable = getTableSQL(strsql)
        Return tb
    End Function
    ''' <summary>
    ''' Works like GetPro_price_tb, but a non-empty ID narrows both halves by price level s_ID
    ''' instead of by product.
    ''' </summary>
    Public Function GetPro_price_Level(ByVal ID As String) As DataTable
        Dim strsql As String = ""

        strsql = "SELECT cast(0 as bit) as isSelect,p.s_Name,p.s_Unit,p.m_UnitPrice,cast (0 as money)as m_CustomPrice,"
        strsql &= " p.s_Level_ID as s_PriceLevel_ID,p.s_ID as s_Product_ID,p.s_ProductGroupID"
        strsql &= " FROM LS_Products p where p.s_ID not in(select pr.s_Product_ID"
        strsql &= " from PR_PriceLevel_Detail pr left join Ls_PriceLevel lp on lp.s_ID=pr.s_PriceLevel_ID"
        strsql &= " where lp.isActive=1 and lp.b_Type=1 "
        If ID <> "" Then
            strsql &= " and lp.s_ID=@s_ID "
        End If
        strsql &= " )"
        strsql &= " union all"
        strsql &= " select pr.isSelect ,lp.s_Name, lsp.s_Unit,lsp.m_UnitPrice,pr.m_CustomPrice,"
        strsql &= " pr.s_PriceLevel_ID, pr.s_Product_ID, lsp.s_ProductGroupID"
        strsql &= " from Ls_products lsp join PR_PriceLevel_Detail pr on pr.s_Product_ID=lsp.s_ID "
        strsql &= " left join Ls_PriceLevel lp on lp.s_ID=pr.s_PriceLevel_ID"
        strsql &= " where lp.isActive=1 and lp.b_Type=1 "
        If ID <> "" Then
            strsql &= " and lp.s_ID=@s_ID "
        End If
        Dim tb As DataTable = getTableSQL(strsql, New SqlParameter("@s_ID", ID))
        Return tb
    End Function

    ''' <summary>
    ''' Lists every product's purchase and sale price tagged sort 1, followed by every row of
    ''' PR_Product_UnitPrices tagged sort 2 with PricePur 0. sort tells callers which source a row
    ''' came from.
    ''' </summary>
    Public Function getListPrice() As DataTable
        Dim strsql As String = ""
        strsql &= " SELECT p.s_ID as s_Product_ID,p.m_UnitPurchase as PricePur,p.m_UnitPrice as Price,cast(1 as int)as sort FROM LS_Products p"
        strsql &= " Union All "
        strsql &= " SELECT s_Product_ID ,cast(0 as int)as PricePur,m_Price as Price,cast(2 as int)as sort FROM PR_Product_UnitPrices"
        Dim tb As DataTable = getTableSQL(strsql)
        Return tb
    End Function
    ''' <summary>
    ''' Collects price candidates for one product, with iCase picking the source. 0 gives the base
    ''' and unit prices, 1 the level of object group sVal, 2 every active level, 3 the level of
    ''' object sVal, and 4 stored b_Type 1 levels plus computed b_Type 0 ones. Rows share the core
    ''' columns Price, giamua, Level_ID, Level_Name, Per and the discounts. An unknown iCase or a
    ''' failed query returns Nothing.
    ''' </summary>
    Public Function getPrice_Case(ByVal sVal As String, ByVal Product_ID As String, ByVal iCase As Integer) As DataTable
        Dim strsql As String = ""

        Select Case iCase
            Case 0
                ' Returns the base product row followed by its extra unit prices. @sVal is passed
                ' in this case but not referenced.
                strsql = "SELECT p.s_ID as s_Product_ID,p.m_UnitPrice as Price,p.m_UnitPurchase as giamua,'' as GroupObject_ID "
                strsql &= " ,'' as Level_ID,'' as Level_Name,cast(0 as float) as Per"
                strsql &= " ,f_Discount=p.f_Discount"
                strsql &= " ,f_Discount2=CAST(0 as float)"
                strsql &= " ,bExists=CAST(0 as bit)"
                strsql &= " FROM LS_Products p where s_ID=@Product_ID"
                strsql &= " Union All"
                strsql &= " SELECT s_Product_ID ,m_Price as Price,cast(0 as money)as giamua ,'' as GroupObject_ID "
                strsql &= " ,'' as Level_ID,'' as Level_Name,cast(0 as float) as Per"
                strsql &= " ,f_Discount=CAST(0 as float)"
                strsql &= " ,f_Discount2=CAST(0 as float)"
                strsql &= " ,bExists=CAST(0 as bit)"
                strsql &= " FROM PR_Product_UnitPrices"
                strsql &= " where s_Product_ID=@Product_ID"
                Dim tb As DataTable = getTableSQL(strsql, New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@sVal", sVal))
                Return tb
            Case 1
                ' Three result sets: 0 is the product's base row, 1 holds stored prices for this
                ' product in the active level of object group sVal, and 2 is that level's header.
                ' Stored prices win over computed ones.
                strsql = "Select ls.s_ID as s_Product_ID,ls.m_UnitPrice as Price"
                strsql &= " ,m_UnitPurchase as giamua,'' as GroupObject_ID "
                strsql &= " ,'' as Level_ID,'' as Level_Name,cast(0 as float) as Per"
                strsql &= " ,f_Discount=ls.f_Discount"
                strsql &= " ,f_Discount2=CAST(0 as float)"
                strsql &= " ,bExists=CAST(0 as bit)"
                strsql &= " from Ls_Products ls"
                strsql &= " where s_ID=@Product_ID"
                strsql &= " Select "
                strsql &= " pr.s_Product_ID ,Price=pr.m_CustomPrice"
                strsql &= " ,cast(0 as money) as giamua, g.s_ID as GroupObject_ID "
                strsql &= " ,lp.s_ID as Level_ID,lp.s_Name as Level_Name,cast(lp.f_Percent as float) as Per"
                strsql &= ",f_Discount=isnull(pr.f_Discount,0)"
                strsql &= ",f_Discount2=isnull(pr.f_Discount2,0)"
                strsql &= " ,bExists=CAST(1 as bit)"
                strsql &= " From  PR_PriceLevel_Detail pr"
                strsql &= " JOIN Ls_Products pro ON pr.s_Product_ID=pro.s_ID"
                strsql &= " join Ls_PriceLevel lp on lp.s_ID=pr.s_PriceLevel_ID "
                strsql &= " join LS_ObjectGroups g on g.s_PriceLevel=lp.s_ID "
                strsql &= " where pr.s_Product_ID=@Product_ID AND g.s_ID=@sVal AND lp.IsActive=1"
                strsql &= " Order by lp.s_Name asc"
                strsql &= " Select lp.*"
                strsql &= " From Ls_PriceLevel lp"
                strsql &= " join LS_ObjectGroups g on g.s_PriceLevel=lp.s_ID "
                strsql &= " where g.s_ID=@sVal AND lp.IsActive=1"
                Dim tbds = getDatasetSQL(strsql, New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@sVal", sVal))
                If tbds Is Nothing Then
                    Return Nothing
                End If
                ' A stored row exists, so it is returned as is, with bExists 1 and the group and
                ' level filled.
                If tbds.Tables(1).Rows.Count > 0 Then
                    Return tbds.Tables(1)
                End If
                ' With no stored row and a level whose b_Type is not set, the price is computed
                ' from the base row. i_Cost 0 takes giamua, any other value takes Price, and the
                ' result is multiplied by (1 + f_Percent/100). Example: Price 200 with f_Percent
                ' 10 gives 220. A decrease level is saved with a negative f_Percent (FrmNewPriceLevel),
                ' so both b_Increase branches add it: -10 gives 180.
                If tbds.Tables(2).Rows.Count > 0 AndAlso Not tbds.Tables(2).Rows(0)("b_Type") Then
                    Dim PercentAdd As Double = tbds.Tables(2).Rows(0)("f_Percent") / 100
                    Dim bIncrease As Boolean = tbds.Tables(2).Rows(0)("b_Increase")
                    Dim ICost As Integer = tbds.Tables(2).Rows(0)("i_Cost")
                    Dim Value As Double
                    For Each rowtb As DataRow In tbds.Tables(0).Rows
                        Value = rowtb("Price")
                        If ICost = 0 Then
                            Value = rowtb("giamua")
                        End If
                        If bIncrease Then
                            Value = (1 + PercentAdd) * Value
                        Else
                            Value = (1 + PercentAdd) * Value
                        End If
                        ' Only Price changes. Level_ID and Level_Name stay empty and bExists stays
                        ' 0, which marks the price as computed rather than stored.
                        rowtb("Price") = Value
                    Next

                End If
                ' Also reached when the group has no active level, or when its level has b_Type
                ' set and no stored row. The base price is then returned unchanged.
                Return tbds.Tables(0)
            Case 2
                ' Result sets: 0 is the base row, 1 holds stored prices of this product in active
                ' levels of b_Type 1, and 2 lists all active levels. Table 1 is then completed so
                ' that it has a row for every active level.
                strsql = "Select "
                strsql &= " ls.s_ID as s_Product_ID,ls.m_UnitPrice as Price,m_UnitPurchase as giamua,'' as GroupObject_ID "
                strsql &= " ,'' as Level_ID,'' as Level_Name,cast(0 as float) as Per,'' as s_PriceLevel_ID,'' as Note"
                strsql &= " ,f_Discount=ls.f_Discount"
                strsql &= " ,f_Discount2=CAST(0 as float)"
                strsql &= " ,bExists=CAST(0 as bit)"
                strsql &= " from Ls_Products ls"
                strsql &= " where s_ID=@Product_ID"
                strsql &= " Select "
                strsql &= " pr.s_Product_ID ,pr.m_CustomPrice as Price,cast(0 as money) as giamua , '' as GroupObject_ID"
                strsql &= " ,lp.s_ID as Level_ID,lp.s_Name as Level_Name,cast(lp.f_Percent as float) as Per,pr.s_PriceLevel_ID,'' as Note"
                strsql &= " ,f_Discount=isnull(pr.f_Discount,0)"
                strsql &= " ,f_Discount2=isnull(pr.f_Discount2,0)"
                strsql &= " ,bExists=CAST(1 as bit)"
                strsql &= " From  PR_PriceLevel_Detail pr "
                strsql &= " join Ls_PriceLevel lp on lp.s_ID=pr.s_PriceLevel_ID"
                strsql &= " where lp.b_type=1 AND pr.s_Product_ID=@Product_ID AND lp.IsActive=1"
                strsql &= " Order by lp.s_Name asc"
                strsql &= " Select lp.*"
                strsql &= " From Ls_PriceLevel lp"
                strsql &= " where lp.IsActive=1 Order by s_Name asc "

                Dim tbds As DataSet = getDatasetSQL(strsql, New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@sVal", sVal))
                If tbds Is Nothing Then
                    Return Nothing
                End If
                Dim AX() As DataRow
                Dim rowAdd As DataRow
                Dim values As Double
                Dim Note As String
                For Each rowID As DataRow In tbds.Tables(2).Rows
                    ' Looks for a stored row for this level. The ID is quoted for DataTable filter
                    ' syntax.
                    AX = tbds.Tables(1).Select("s_PriceLevel_ID='" & rowID("s_ID").ToString.Replace("'", "''") & "'")
                    ' A level without a stored row and a known product: the base row is cloned.
                    ' Columns are copied by position, which works because result sets 0 and 1 list
                    ' the same twelve columns in the same order. Keep the two SELECTs aligned when
                    ' editing either.
                    If AX.Length = 0 And tbds.Tables(0).Rows.Count > 0 Then
                        rowAdd = tbds.Tables(1).NewRow
                        For i As Integer = 0 To tbds.Tables(1).Columns.Count - 1
                            rowAdd(i) = tbds.Tables(0).Rows(0)(i)
                        Next
                        rowAdd("Per") = rowID("f_Percent")
                        rowAdd("Level_ID") = rowID("s_ID")
                        rowAdd("Level_Name") = rowID("s_Name")
                        ' Note records the price base: B for the sale price, or N for the purchase
                        ' price when i_Cost is 0. Example: Price 200, giamua 150, f_Percent 10 and
                        ' i_Cost 0 give Price 165 and Note '10%(N)'.
                        values = tbds.Tables(0).Rows(0)("Price")
                        Note = "B"
                        If rowID("i_Cost") = 0 Then
                            values = tbds.Tables(0).Rows(0)("giamua")
                            Note = "N"
                        End If
                        Dim pPercentAdd As Double = rowID("f_Percent") / 100
                        ' A level with b_Type set but no stored row keeps the cloned base price
                        ' and gets the fixed catalogue label.
                        If Not rowID("b_Type") Then
                            If rowID("b_Increase") Then
                                values = (1 + pPercentAdd) * values
                                Note = rowID("f_Percent") & "%(" & Note & ")"
                            Else
                                values = (1 + pPercentAdd) * values
                                Note = rowID("f_Percent") & "%(" & Note & ")"
                            End If
                            rowAdd("Price") = values
                        Else
                            Note = "Giá danh mục"
                        End If
                        rowAdd("Note") = Note
                        tbds.Tables(1).Rows.Add(rowAdd)
                    ElseIf tbds.Tables(0).Rows.Count > 0 Then
                        ' Stored rows get their price as Note, formatted with at most two
                        ' decimals, for example 1234.567 as 1,234.57.
                        AX(0)("Note") = Format(AX(0)("Price"), "#,##0.##")

                    End If
                Next
                If tbds.Tables(1).Rows.Count > 0 Then
                    ' Only the DefaultView is sorted. The table keeps insertion order: stored rows
                    ' first, then the added rows in the name order of result set 2.
                    tbds.Tables(1).DefaultView.Sort = "Level_Name"
                    Return tbds.Tables(1)
                End If
                ' Reached only when table 1 stayed empty: nothing was stored, and either no level
                ' is active or the product was not found.
                Return tbds.Tables(0)
            Case 3
                ' Same flow as case 1, but the level comes from object sVal in Ls_Objects, and
                ' computed rows are flagged with bExists True.
                strsql = "Select "
                strsql &= " ls.s_ID as s_Product_ID,ls.m_UnitPrice as Price"
                strsql &= " ,m_UnitPurchase as giamua,'' as GroupObject_ID "
                strsql &= " ,'' as Level_ID,'' as Level_Name,cast(0 as float) as Per"
                strsql &= " ,f_Discount=ls.f_Discount"
                strsql &= " ,f_Discount2=CAST(0 as float)"
                strsql &= " ,bExists=CAST(0 as bit)"
                strsql &= " from Ls_Products ls"
                strsql &= " where s_ID=@Product_ID"
                strsql &= " Select "
                strsql &= " pr.s_Product_ID ,Price=pr.m_CustomPrice"
                strsql &= " ,cast(0 as money) as giamua , g.s_ID as GroupObject_ID"
                strsql &= " ,lp.s_ID as Level_ID,lp.s_Name as Level_Name,cast(lp.f_Percent as float) as Per"
                strsql &= " ,f_Discount=isnull(pr.f_Discount,0)"
                strsql &= " ,f_Discount2=isnull(pr.f_Discount2,0)"
                strsql &= " ,bExists=CAST(1 as bit)"
                strsql &= " From PR_PriceLevel_Detail pr"
                strsql &= " JOIN Ls_Products pro ON pr.s_Product_ID=pro.s_ID"
                strsql &= " join Ls_PriceLevel lp on lp.s_ID=pr.s_PriceLevel_ID"
                strsql &= " join Ls_Objects g on g.s_PriceLevel_ID=lp.s_ID "
                strsql &= " where pr.s_Product_ID=@Product_ID AND g.s_ID=@sVal AND lp.IsActive=1"
                strsql &= " Order by lp.s_Name asc"
                strsql &= " Select lp.*"
                strsql &= " From Ls_PriceLevel lp"
                strsql &= " join Ls_Objects g on g.s_PriceLevel_ID=lp.s_ID "
                strsql &= " where g.s_ID=@sVal AND lp.IsActive=1"
                Dim tbds = getDatasetSQL(strsql, New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@sVal", sVal))
                If tbds Is Nothing Then
                    Return Nothing
                End If
                If tbds.Tables(1).Rows.Count > 0 Then
                    Return tbds.Tables(1)
                End If
                If tbds.Tables(2).Rows.Count > 0 AndAlso Not tbds.Tables(2).Rows(0)("b_Type") Then
                    Dim PercentAdd As Double = tbds.Tables(2).Rows(0)("f_Percent") / 100
                    Dim bIncrease As Boolean = tbds.Tables(2).Rows(0)("b_Increase")
                    Dim ICost As Integer = tbds.Tables(2).Rows(0)("i_Cost")
                    Dim Value As Double
                    For Each rowtb As DataRow In tbds.Tables(0).Rows
                        Value = rowtb("Price")
                        If ICost = 0 Then
                            Value = rowtb("giamua")
                        End If
                        If bIncrease Then
                            Value = (1 + PercentAdd) * Value
                        Else
                            Value = (1 + PercentAdd) * Value
                        End If
                        rowtb("Price") = Value
                        rowtb("bExists") = True
                    Next

                End If
                Return tbds.Tables(0)
            Case 4
                ' Result set 1 holds stored prices of active levels with b_Type 1. When the
                ' product row exists, a second query adds one computed row per active level with
                ' b_Type 0.
                strsql = "Select "
                strsql &= " ls.s_ID as s_Product_ID,ls.m_UnitPrice as Price,m_UnitPurchase as giamua,'' as GroupObject_ID "
                strsql &= " ,'' as Level_ID,'' as Level_Name,cast(0 as float) as Per"
                strsql &= " ,f_Discount=ls.f_Discount"
                strsql &= " ,f_Discount2=CAST(0 as float)"
                strsql &= " ,bExists=CAST(0 as bit)"
                strsql &= " from Ls_Products ls"
                strsql &= " where s_ID=@Product_ID"
                strsql &= " Select "
                strsql &= " pr.s_Product_ID ,pr.m_CustomPrice as Price,cast(0 as money) as giamua , '' as GroupObject_ID"
                strsql &= " ,lp.s_ID as Level_ID,lp.s_Name as Level_Name,cast(lp.f_Percent as float) as Per"
                strsql &= " ,f_Discount=isnull(pr.f_Discount,0)"
                strsql &= " ,f_Discount2=isnull(pr.f_Discount2,0)"
                strsql &= " ,bExists=CAST(1 as bit)"
                strsql &= " From PR_PriceLevel_Detail pr "
                strsql &= " join Ls_PriceLevel lp on lp.s_ID=pr.s_PriceLevel_ID"
                strsql &= " where lp.b_Type=1 AND pr.s_Product_ID=@Product_ID AND lp.IsActive=1"
                strsql &= " Order by lp.s_Name asc"
                Dim tbds = getDatasetSQL(strsql, New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@sVal", sVal))
                If tbds Is Nothing Then
                    Return Nothing
                End If
                If tbds.Tables(0).Rows.Count > 0 Then
                    strsql = "Select"
                    strsql &= " lp.*"
                    strsql &= " From Ls_PriceLevel lp"
                    strsql &= " where lp.b_Type=0 AND lp.IsActive=1"
                    strsql &= " Order by lp.s_Name asc"
                    Dim Value As Double
                    Dim dPrice As Double
                    ' The base sale and purchase prices are read once. Each level then picks one
                    ' of them by i_Cost and applies its f_Percent. Example: Price 200, f_Percent 5
                    ' and i_Cost 1 give 210.
                    dPrice = tbds.Tables(0).Rows(0)("Price")
                    Value = tbds.Tables(0).Rows(0)("giamua")
                    Dim tbGL As DataTable = getTableSQL(strsql)
                    If tbGL IsNot Nothing AndAlso tbGL.Rows.Count > 0 Then
                        For Each row As DataRow In tbGL.Rows
                            Dim PercentAdd As Double = row("f_Percent") / 100
                            Dim bIncrease As Boolean = row("b_Increase")
                            Dim ICost As Integer = row("i_Cost")
                            Dim Values As Double = dPrice
                            If ICost = 0 Then
                                Values = Value
                            End If
                            If bIncrease Then
                                Values = (1 + PercentAdd) * Values
                            Else
                                Values = (1 + PercentAdd) * Values
                            End If
                            ' Computed rows carry the level's ID and name, zero discounts, bExists
                            ' True, and the base purchase price in giamua.
                            Dim rowNew = tbds.Tables(1).NewRow
                            rowNew("s_Product_ID") = Product_ID
                            rowNew("Price") = Values
                            rowNew("giamua") = Value
                            rowNew("GroupObject_ID") = ""
                            rowNew("Level_ID") = row("s_ID").ToString
                            rowNew("Level_Name") = row("s_Name").ToString
                            rowNew("Per") = PercentAdd
                            rowNew("f_Discount") = 0
                            rowNew("f_Discount2") = 0
                            rowNew("bExists") = True
                            tbds.Tables(1).Rows.Add(rowNew)
                        Next
                    End If

                End If
                ' The product row alone is returned only when no level yields a row.
                If tbds.Tables(1).Rows.Count > 0 Then
                    Return tbds.Tables(1)
                End If
                Return tbds.Tables(0)
            Case Else
                Return Nothing
        End Select

    End Function
    ''' <summary>
    ''' Resolves an object group to its price level and loads that level with its details, as
    ''' getInfoToObjects does. An unknown group returns an empty model. A group with a null level
    ''' looks up an empty ID.
    ''' </summary>
    Public Function getInfo_PL_Group(ByVal IDGroup As String) As MLS_PriceLevel
        Dim m As New MLS_PriceLevel
        Dim tb As New DataTable
        Dim strSQL As String
        Dim par() As SqlParameter = New SqlParameter() {New SqlParameter("@s_ID", IDGroup)}
        strSQL = ""
        strSQL &= "select s_PriceLevel from LS_ObjectGroups where s_ID=@s_ID"
        tb = getTableSQL(strSQL, par)
        If tb.Rows.Count = 0 Then
            Return m
        Else
            par(0) = Nothing
            ' A fresh SqlParameter replaces the one used by the first query, keeping the same
            ' name.
            par(0) = New SqlParameter("@s_ID", IsNull(tb.Rows(0)("s_PriceLevel"), ""))
            strSQL = "select * from Ls_PriceLevel where s_ID=@s_ID"
            tb = getTableSQL(strSQL, par)
            If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
                Dim M_Detail As New DALPR_PriceLevel_Detail
                m.s_ID = IsNull(tb.Rows(0)("s_ID"), "")
                m.b_Type = IsNull(tb.Rows(0)("b_Type"), False)
                m.f_Percent = IsNull(tb.Rows(0)("f_Percent"), 0)
                m.b_Increase = IsNull(tb.Rows(0)("b_Increase"), False)
                m.i_Cost = IsNull(tb.Rows(0)("i_Cost"), False)
                m.arrDetail = M_Detail.getInfoToObjects(tb.Rows(0)("s_ID"))
            End If
            Return m
        End If

    End Function
    ''' <summary>
    ''' Writes edited grid prices back to PR_PriceLevel_Detail. For every row with IsSelect true and
    ''' every ID in the ';'-separated LevelID, the price comes from the column named after that
    ''' level's s_Name, as getList_Price names them, and the row's s_ID is the product. Only
    ''' existing detail rows are updated. No transaction is opened, and the first failure returns
    ''' False.
    ''' </summary>
    Public Function UPDATED_LevelPrice(ByVal tb As DataTable, ByVal LevelID As String) As Boolean
        Dim strsql As String = ""
        Dim Levels() As String = LevelID.Split(";")
        If Levels.Length = 0 Then
            Return False
        End If
        For Each row As DataRow In tb.Rows
            If IsNull(row("IsSelect"), False) = False Then
                Continue For
            End If
            For Each ID As String In Levels
                ' The level header is reloaded for every selected row to find its column name.
                Dim M As MLS_PriceLevel = getInfo(ID)
                ' An unknown level leaves s_Name empty, which stops the whole update. VB treats
                ' Nothing as equal to "" here.
                If M.s_Name = "" Then
                    Return False
                End If
                strsql = "Update [PR_PriceLevel_Detail] set [m_CustomPrice]=@m_CustomPrice "
                strsql &= " where s_PriceLevel_ID=@s_PriceLevel_ID and s_Product_ID=@s_Product_ID "
                If execSQL(strsql, New SqlParameter("@s_PriceLevel_ID", ID), New SqlParameter("@s_Product_ID", row("s_ID")), New SqlParameter("@m_CustomPrice", row(M.s_Name))) = False Then
                    Return False
                End If
            Next
        Next
        Return True
    End Function
    ''' <summary>
    ''' For each selected level in tbLv, replaces a database view named after the level's s_ID that
    ''' lists its product prices, optionally limited to one product group. Both '-1' and '0' mean no
    ''' group limit. Each created ID is appended to LevelID with a ';' and the last ';' is trimmed,
    ''' so a caller starting from an empty string gets, for example, 'L1;L2'.
    ''' </summary>
    Private Function CreateViewLevel(ByVal tbLv As DataTable, ByVal GroupID As String, ByRef LevelID As String) As Boolean
        Dim strsql As String = ""
        For Each row As DataRow In tbLv.Rows
            If row("IsSelect") = False Then
                Continue For
            End If
            ' The view is dropped first when sysobjects already lists one with that name, because
            ' CREATE VIEW fails if the view exists.
            strsql = "if (Select count(*) from sysobjects where xtype='V' and [Name]=@Name) >0 Drop view [" & row("s_ID").ToString.Replace("]", "]]") & "]"
            If execSQL(strsql, New SqlParameter("@Name", row("s_ID").ToString)) = False Then
                Return False
            End If
            strsql = " Create View [" & row("s_ID").ToString.Replace("]", "]]") & "] as "
            strsql &= " select pr.s_Product_ID,pr.m_CustomPrice"
            strsql &= " from Ls_PriceLevel ls join PR_PriceLevel_Detail pr on ls.s_ID=pr.s_priceLevel_ID"
            strsql &= " inner join ls_Products lp on pr.s_Product_ID=lp.s_ID"
            ' ls.isActive = 1: the view of an inactive level returns no rows, so its grid column
            ' shows 0 for every product.
            strsql &= " where ls.isActive = 1 And pr.s_priceLevel_ID=N'" & row("s_ID").ToString.Replace("'", "''") & "'"
            If GroupID <> "-1" AndAlso GroupID <> "0" Then
                strsql &= " and lp.s_ProductGroupID=N'" & GroupID.Replace("'", "''") & "'"
            End If
            ' CREATE VIEW is sent as its own call because it must be the only statement in its
            ' batch, which is also why the drop is issued separately.
            If execSQL(strsql) = False Then
                Return False
            End If
            LevelID += row("s_ID") & ";"
        Next
        LevelID = LevelID.Substring(0, Len(LevelID) - 1)
        Return True
    End Function

    ''' <summary>
    ''' Builds the price grid: one row per product with its group, plus one price column per
    ''' selected level. Each column is named by the level's s_Name and read from the view
    ''' CreateViewLevel has just made. Returns Nothing when any view could not be built. LevelID
    ''' comes back as the ';' list used by UPDATED_LevelPrice and the import methods.
    ''' </summary>
    Public Function getList_Price(ByVal tbl As DataTable, ByVal GroupID As String, ByRef LevelID As String) As DataTable
        Dim strsql As String = ""
        Dim bExs = CreateViewLevel(tbl, GroupID, LevelID)
        If bExs = False Then
            Return Nothing
        Else
            strsql &= " Select cast(0 as bit) as isSelect,ls.s_ID,ls.s_Product_ID,ls.s_Name,ls.s_Unit,"
            strsql &= " lsg.s_ProductGroup_ID as GroupID, lsg.s_Name as GroupName,ls.s_ProductGroupID"
            Dim tlColumn As String = ""
            Dim tlLeftJoin As String = ""
            If tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
                For Each row As DataRow In tbl.Rows
                    If row("IsSelect") = False Then
                        Continue For
                    End If
                    ' Isnull turns a product missing from a level into 0 in that level's column.
                    tlColumn &= ",Isnull([" & row("s_ID").ToString.Replace("]", "]]") & "].m_CustomPrice,0) as [" & row("s_Name").ToString.Replace("]", "]]") & "]"
                    ' Each entry ends in 'Left join', which the LS_ProductGroups join then
                    ' completes. Example: levels L1 and L2 give 'from [LS_Products] ls Left join
                    ' [L1] ON ... Left join [L2] ON ... Left join LS_ProductGroups lsg on ...'.
                    tlLeftJoin &= "  [" & row("s_ID").ToString.Replace("]", "]]") & "] ON ls.s_ID=[" & row("s_ID").ToString.Replace("]", "]]") & "].s_Product_ID  Left join "
                Next
            End If
            If tlColumn <> "" Then
                strsql &= tlColumn
            End If
            strsql &= " from [LS_Products] ls Left join "
            If tlLeftJoin <> "" Then
                strsql &= tlLeftJoin
            End If
            strsql &= " LS_ProductGroups lsg on ls.s_ProductGroupID=lsg.s_ID "
            ' Only '-1' drops the filter here. The parameter is passed even when the filter is not
            ' added.
            If GroupID <> "-1" Then
                strsql &= " where ls.s_ProductGroupID=@GroupID"
            End If
            strsql &= " Order by ls.s_Name asc"
            Dim tb As DataTable = getTableSQL(strsql, New SqlParameter("@GroupID", GroupID), Nothing)
            Return tb
        End If
    End Function
    ''' <summary>
    ''' Recreates the staging table tmpImportExecl with one money column per level ID, in LevelID
    ''' order, plus Product_ID. It must run before UpdateImportExcel(DataRow...) fills the table and
    ''' UpdatetmpImportExecl2PriceLevel reads it, all with the same LevelID. Example: 'L1;L2' gives
    ''' columns [L1], [L2] and Product_ID.
    ''' </summary>
    Public Function CreateTableTmpData(ByVal LevelID As String) As Boolean
        Dim Levels() As String = LevelID.Split(";")
        If Levels.Length = 0 Then
            Return False
        End If
        Dim strsql = " if (Select count(*) from sysobjects where xtype='U' and [Name]='tmpImportExecl')>0 Drop table tmpImportExecl"
        If execSQL(strsql) = False Then
            Return False
        End If
        strsql = " Create table tmpImportExecl("
        For Each s As String In Levels
            strsql &= "[" & s.Replace("]", "]]") & "] money, "
        Next
        strsql &= " Product_ID nvarchar(50))"
        If execSQL(strsql) = False Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' True when a detail row of any level references the product. A failed query returns False.
    ''' </summary>
    Public Function CheckExsit(ByVal ProductID As String) As Boolean
        Dim strsql As String = ""
        strsql = " select count(*) as c from PR_PriceLevel_Detail where s_Product_ID=@s_Product_ID "
        Dim tb As DataTable = getTableSQL(strsql, New SqlParameter("@s_Product_ID", ProductID))
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            If tb.Rows(0)("c") > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Stages one Excel row into tmpImportExecl. Column 0 holds the product code, which is looked
    ''' up in tbProductCode by s_Product_ID to get the internal s_ID. Columns from index 3 onward
    ''' are prices for the levels in LevelID order, and extra columns are ignored. Returns 1 when
    ''' inserted, -1 when the code is unknown, and 0 on a failed insert or any exception.
    ''' </summary>
    Public Function UpdateImportExcel(ByVal drData As DataRow, ByVal tbProductCode As DataTable, ByVal LevelID As String) As Integer
        Try
            Dim Levels() As String = LevelID.Split(";")
            If Levels.Length = 0 Then
                Return 0
            End If
            Dim Productcode As String = drData(0)
            Dim rowPr() As DataRow = tbProductCode.Select("s_Product_ID='" & Productcode.Replace("'", "''") & "'")
            If rowPr.Length > 0 Then
                Productcode = rowPr(0)("s_ID")
            Else
                Productcode = ""
            End If

            If Productcode <> "" Then
                Dim price As Double
                Dim Row_ID As Integer = 0
                Dim iColumn As Integer = drData.Table.Columns.Count
                Dim s_Field As String = "Product_ID"
                Dim s_Value As String = "@Product_ID"
                Dim strsql As String = ""


                For i As Integer = 3 To iColumn - 1
                    If Row_ID < Levels.Length Then
                        price = 0
                        ' A blank or non-numeric cell is stored as 0 rather than skipped.
                        If Not IsDBNull(drData(i)) AndAlso IsNumeric(drData(i)) Then
                            price = drData(i)
                        End If
                        s_Field &= ",[" & Levels(Row_ID).ToString.Replace("]", "]]") & "]"
                        ' Invariant culture keeps '.' as the decimal separator in the SQL text.
                        ' Example: LevelID 'L1;L2' with 12.5 at index 3 and 'abc' at index 4 gives
                        ' fields Product_ID,[L1],[L2] and values @Product_ID,12.5,0.
                        s_Value &= "," & price.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    End If
                    ' Row_ID advances on every column, so column 3+k always maps to level k.
                    Row_ID += 1
                Next

                strsql = "Insert into tmpImportExecl(" & s_Field & ") values (" & s_Value & ")"
                If execSQL(strsql, New SqlParameter("@Product_ID", Productcode)) Then
                    Return 1
                Else

                    Return 0
                End If
            Else
                Return -1
            End If

        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Copies staged prices into PR_PriceLevel_Detail one level at a time, matching staging rows to
    ''' existing detail rows by product and level. Products without a detail row for a level are not
    ''' inserted. Staged products missing from ls_products are skipped by the join. No transaction
    ''' is opened, so levels handled before a failure keep their new prices.
    ''' </summary>
    Public Function UpdatetmpImportExecl2PriceLevel(ByVal LevelID As String) As Boolean

        Dim strSQL = ""
        Dim Levels() As String = LevelID.Split(";")
        For Each l As String In Levels
            strSQL = "Update PR_PriceLevel_Detail set m_CustomPrice=t.[" & l.Replace("]", "]]") & "] "
            strSQL &= " from tmpImportExecl t ,ls_products ls where t.Product_ID=ls.s_ID"
            strSQL &= " and PR_PriceLevel_Detail.s_Product_ID=t.Product_ID AND PR_PriceLevel_Detail.s_PriceLevel_ID='" & l.Replace("'", "''") & "'"
            If execSQL(strSQL) = False Then
                Return False
            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' Total number of price levels; 0 when the query fails.
    ''' </summary>
    Public Function countItem() As Integer
        Dim strsql As String
        strsql = "SELECT count(*) as c FROM Ls_PriceLevel  "
        Dim tb As DataTable = getTableSQL(strsql)
        If Not IsNothing(tb) AndAlso tb.Rows.Count > 0 Then
            Return tb.Rows(0).Item(0)
        Else
            Return 0
        End If
    End Function

End Class
