' Data access for membership cards, their card types, the discounted products attached to each
' type, gift items, and points-redemption batches, all done with SQL run through the inherited
' getTableSQL, getDatasetSQL and execSQL helpers. Grids load with an IsChange bit column, plus
' OLDID and OLD_ snapshot columns for cards; the Update methods write back only rows flagged
' IsChange and use those snapshots to tell inserts from updates and to work out point changes.
' Multi-step writes (card types with product lines, card resets, redemption batches) share one
' M_Connection transaction and end with Commit or Rollback. Redemption ties card points, customer
' prepaid balances and offset receipts together, and reverses them in a fixed order when a batch
' is edited or deleted.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports TorbeVia.Model
''' <summary>
''' Every query goes through helpers inherited from DALSQL; where a table is checked at all, a
''' Nothing table is treated as a failed query.
''' </summary>
Public Class DAL_Thethanhvien
    Inherits DALSQL
    Public Function getListTypeCard() As DataTable
        ' Returns the card-class list in display order, for the UpdateTypeCard editing grid.
        Return getTableSQL("Select * from Ls_TypeCard Order by [i_Ordinal]")
    End Function
    Public Function getListObject() As DataTable
        ' Only objects flagged b_Customer=1 are listed, sorted by name.
        Return getTableSQL("Select s_ID,s_Object_ID,s_Name,s_Address,s_Phone1,s_Phone2 from LS_Objects where b_Customer=1 Order by s_Name")
    End Function
    ''' <summary>
    ''' Next free display position: the highest i_Ordinal plus one. An empty table gives
    ''' isnull(NULL,0)+1 = 1; a failed query also falls back to 1.
    ''' </summary>
    Public Function getOrdinalTypeCard() As Integer
        Dim tbM As DataTable
        tbM = getTableSQL("Select isnull(Max(i_Ordinal),0)+1 as M from Ls_TypeCard")
        If Not tbM Is Nothing Then
            Return tbM.Rows(0)("M")
        End If
        Return 1

    End Function
    ''' <summary>
    ''' Saves each row of the grid one statement at a time, with no transaction. A row with an empty
    ''' or null s_ID is inserted; the rest are updated by s_ID. Processing stops and returns False
    ''' at the first failed statement.
    ''' </summary>
    Public Function UpdateTypeCard(ByVal tb As DataTable) As Boolean
        Dim squery As String = ""
        For Each R As DataRow In tb.Rows
            ' Both arguments are evaluated before IsNull runs, so getOrdinalTypeCard queries the
            ' database for every row, even when i_Ordinal is present.
            Dim Ordinal As Integer = IsNull(R("i_Ordinal"), getOrdinalTypeCard)
            Dim ID As String = ""
            Dim Name As String = IsNull(R("s_Name"), "")
            Dim IsInsert As Boolean = IsNull(R("s_ID"), "") = ""
            If IsInsert Then
                squery = "Insert into Ls_TypeCard(s_Name,i_Ordinal) values(@s_Name,@i_Ordinal)"
            Else
                ID = R("s_ID")
                squery = "Update Ls_TypeCard set s_Name=@s_Name,i_Ordinal=@i_Ordinal where s_ID=@s_ID"
            End If
            ' @s_ID is passed on inserts too, as an empty string; the insert text simply does not
            ' use it.
            Dim SPas(2) As SqlClient.SqlParameter
            SPas(0) = New SqlClient.SqlParameter("@s_ID", ID)
            SPas(1) = New SqlClient.SqlParameter("@s_Name", Name)
            SPas(2) = New SqlClient.SqlParameter("@i_Ordinal", Ordinal)

            If Not execSQL(squery, SPas) Then
                Return False
            End If
        Next
        Return True

    End Function
    ''' <summary>
    ''' Returns False while any row in v_fullorder has s_Col5 equal to this ID; rows with a NULL
    ''' s_Col5 are compared as '' and never match a real ID.
    ''' </summary>
    Public Function CheckDeleteTypeCard(ByVal ID As String) As Boolean
        Dim squery As String = ""
        squery = "Select count(*) as c from v_fullorder where isnull(s_Col5,'')=@s_ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@s_ID", ID)

        Dim p As DataTable = getTableSQL(squery, SPas)

        If Not p Is Nothing AndAlso p.Rows(0)("c") > 0 Then Return False

        Return True
    End Function
    ''' <summary>
    ''' The usage check runs first, so a class that is still referenced is never deleted and the
    ''' caller just gets False.
    ''' </summary>
    Public Function DeleteTypeCard(ByVal ID As String) As Boolean
        If Not CheckDeleteTypeCard(ID) Then Return False
        Dim squery As String = ""
        squery = "Delete from Ls_TypeCard where s_ID=@s_ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@s_ID", ID)

        Return execSQL(squery, SPas)

    End Function
#Region "Loaithe"
    Public Function DanhSachLoaithe() As DataTable
        ' IsChange is added as a constant false bit so the grid can flag edited rows.
        Return getTableSQL("Select Cast(0 as bit) as IsChange, * from Ls_Loaithe Order by ID asc")
    End Function
    ''' <summary>
    ''' Highest Ls_Loaithe ID plus one, so an empty table gives 1. Returns 0 only if the query
    ''' fails.
    ''' </summary>
    Private Function getNextLoaithe() As Integer
        Dim tbM As DataTable
        tbM = getTableSQL("Select isnull(Max(ID),0) +1 as M from Ls_Loaithe")
        If Not tbM Is Nothing Then
            Return tbM.Rows(0)("M")
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Inserts a card type when m.ID is 0 and updates it otherwise, then optionally rewrites its
    ''' discounted-product lines, all inside one transaction. Returns True only after Commit; a
    ''' failed step returns with nothing committed, and an exception rolls back and is logged.
    ''' </summary>
    Public Function UpdateLoaiThe(ByVal m As M_Loaithe, ByVal tbProduct As DataTable) As Boolean
        Dim cn As M_Connection = CreateTransaction
        If cn Is Nothing Then Return False
        Try
            Dim SPas(12) As SqlClient.SqlParameter
            Dim squery As String = ""
            If m.ID = 0 Then
                squery = "Insert into [Ls_loaithe]([ID], [Name], [fDis], [mDis], [Ex], [Note]"
                squery &= " , [motlan], [tichdiem], [doanhso], [diemquidoi], [giamhanghoa]"
                ' A date whose year is 1900 is the "no date" marker used by getInfoLoaithe, so
                ' that column is left out of the insert and stays NULL.
                If m.fromDate.Year <> 1900 Then
                    squery &= " , fromDate"
                End If
                If m.toDate.Year <> 1900 Then
                    squery &= " , toDate"
                End If
                squery &= " ) "
                squery &= " values(@ID, @Name, @fDis, @mDis, @Ex, @Note"
                squery &= " , @motlan, @tichdiem, @doanhso, @diemquidoi, @giamhanghoa"
                If m.fromDate.Year <> 1900 Then
                    squery &= " , @fromDate"
                End If
                If m.toDate.Year <> 1900 Then
                    squery &= " , @toDate"
                End If
                squery &= " )"
                ' The new ID is fetched after the SQL text is built but before the parameters, so
                ' @ID below carries the new value and the product lines further down are linked to
                ' it.
                m.ID = getNextLoaithe()
            Else
                squery = "Update [Ls_loaithe] set [Name]=@Name, [fDis]=@fDis, [mDis]=@mDis"
                squery &= " , [Ex]=@Ex, [Note]=@Note, [motlan]=@motlan, [tichdiem]=@tichdiem"
                squery &= " , [doanhso]=@doanhso, [diemquidoi]=@diemquidoi, [giamhanghoa]=@giamhanghoa"
                ' On update, a 1900 date leaves the stored fromDate/toDate unchanged instead of
                ' clearing them.
                If m.fromDate.Year <> 1900 Then
                    squery &= " , fromDate=@fromDate"
                End If
                If m.toDate.Year <> 1900 Then
                    squery &= " , toDate=@toDate"
                End If
                squery &= " where [ID]=@ID"
                ' The old product lines are deleted in the same batch as the header update, but
                ' only when the caller supplied new lines and marked them changed. The insert loop
                ' below then rebuilds them.
                If Not tbProduct Is Nothing AndAlso m.ChangeDetail Then
                    squery &= " Delete from PR_Hanghoagiam where Loaithe_ID=@ID"
                End If
            End If

            SPas(0) = New SqlClient.SqlParameter("@ID", m.ID)
            SPas(1) = New SqlClient.SqlParameter("@Name", m.Name)
            SPas(2) = New SqlClient.SqlParameter("@fDis", m.fDis)
            SPas(3) = New SqlClient.SqlParameter("@mDis", m.mDis)
            SPas(4) = New SqlClient.SqlParameter("@Ex", m.Ex)
            SPas(5) = New SqlClient.SqlParameter("@Note", m.Note)
            SPas(6) = New SqlClient.SqlParameter("@motlan", m.motlan)
            SPas(7) = New SqlClient.SqlParameter("@tichdiem", m.tichdiem)
            SPas(8) = New SqlClient.SqlParameter("@doanhso", m.doanhso)
            SPas(9) = New SqlClient.SqlParameter("@diemquidoi", m.diemquidoi)
            SPas(10) = New SqlClient.SqlParameter("@giamhanghoa", m.giamhanghoa)
            ' Both date parameters are always supplied; the SQL text only refers to them when the
            ' year is not 1900.
            SPas(11) = New SqlClient.SqlParameter("@fromDate", m.fromDate)
            SPas(12) = New SqlClient.SqlParameter("@toDate", m.toDate)
            If execSQL(cn, squery, SPas) Then
                If Not tbProduct Is Nothing AndAlso m.ChangeDetail Then
                    ' Ordinal is renumbered from 1 in row order. Rows marked Deleted are skipped
                    ' by the GoTo and do not use up a number, so three rows with the middle one
                    ' deleted are saved as 1 and 2.
                    Dim Ordinal As Integer = 1
                    squery = "Insert into PR_Hanghoagiam(Loaithe_ID,Product_ID,Per,mDis,Note,Ordinal)values(@Loaithe_ID,@Product_ID,@Per,@mDis,@Note,@Ordinal)"
                    For Each R As DataRow In tbProduct.Rows
                        If R.RowState = DataRowState.Deleted Then GoTo NextNext
                        Dim dbPer As Double = IsNull(R("Per"), 0)
                        Dim mDis As Double = IsNull(R("mDis"), 0)
                        Dim SPas3(5) As SqlClient.SqlParameter
                        SPas3(0) = New SqlClient.SqlParameter("@Loaithe_ID", m.ID)
                        SPas3(1) = New SqlClient.SqlParameter("@Product_ID", R("Product_ID").ToString)
                        SPas3(2) = New SqlClient.SqlParameter("@Per", dbPer)
                        SPas3(3) = New SqlClient.SqlParameter("@Note", R("Note").ToString)
                        SPas3(4) = New SqlClient.SqlParameter("@Ordinal", Ordinal)
                        SPas3(5) = New SqlClient.SqlParameter("@mDis", mDis)
                        ' Returning here without Commit leaves the header change and any lines
                        ' already inserted uncommitted on cn.
                        If Not execSQL(cn, squery, SPas3) Then
                            Return False
                        End If
                        Ordinal += 1
NextNext:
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
        End Try
    End Function
    ''' <summary>
    ''' True when a different card type (ID other than the one given) already has this name; pass ID
    ''' 0 to check a new type against all of them. When no row is found, or the query fails, the
    ''' function ends without a Return and so gives False.
    ''' </summary>
    Public Function KiemtraTrungloaithe(ByVal Name As String, ByVal ID As Integer) As Boolean
        Dim squery As String = "Select top 1 1 as c from Ls_Loaithe where ID<>@ID and name=@Name"

        Dim SPas(1) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@Name", Name)
        SPas(1) = New SqlClient.SqlParameter("@ID", ID)

        Dim p As DataTable = getTableSQL(squery, SPas)

        If Not p Is Nothing AndAlso p.Rows.Count > 0 Then
            Return True

        End If
    End Function
    ''' <summary>
    ''' Loads one card type by ID. When no row exists, the new M_Loaithe is returned unchanged, so
    ''' callers cannot tell "not found" from an empty object except by its fields.
    ''' </summary>
    Public Function getInfoLoaithe(ByVal ID As Integer) As M_Loaithe
        Dim m As New M_Loaithe
        Dim squery As String = "Select top 1 * from Ls_Loaithe where ID=@ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)

        Dim p As DataTable = getTableSQL(squery, SPas)

        If Not p Is Nothing AndAlso p.Rows.Count > 0 Then
            m.ID = IsNull(p.Rows(0)("ID"), 0)
            m.Name = IsNull(p.Rows(0)("Name"), "")
            m.fDis = IsNull(p.Rows(0)("fDis"), 0)
            m.mDis = IsNull(p.Rows(0)("mDis"), 0)
            m.Ex = IsNull(p.Rows(0)("Ex"), 0)
            m.Note = IsNull(p.Rows(0)("Note"), "")
            m.motlan = IsNull(p.Rows(0)("motlan"), False)
            m.tichdiem = IsNull(p.Rows(0)("tichdiem"), False)
            m.doanhso = IsNull(p.Rows(0)("doanhso"), 0)
            m.diemquidoi = IsNull(p.Rows(0)("diemquidoi"), 0)
            m.giamhanghoa = IsNull(p.Rows(0)("giamhanghoa"), False)

            ' Null dates become 1900-01-01, the marker UpdateLoaiThe checks with Year <> 1900.
            m.fromDate = IsNull(p.Rows(0)("fromDate"), CDate("1900-1-1"))
            m.toDate = IsNull(p.Rows(0)("toDate"), CDate("1900-1-1"))

        End If
        Return m
    End Function

    ''' <summary>
    ''' Looks up the card type through a card number in Ls_The. The returned m.ID is the type's ID
    ''' (ls.ID), while the card's own number is read into CardID; the card's owner and validity come
    ''' along too.
    ''' </summary>
    Public Function getInfoLoaithe2(ByVal ID As String) As M_Loaithe
        Dim m As New M_Loaithe
        Dim squery As String = "Select top 1 ls.*,t.Object_ID,t.Valid,t.ID as CardID from Ls_Loaithe ls,Ls_The t where ls.ID=t.Type_ID AND t.ID=@ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)

        Dim p As DataTable = getTableSQL(squery, SPas)

        If Not p Is Nothing AndAlso p.Rows.Count > 0 Then
            m.ID = IsNull(p.Rows(0)("ID"), 0)
            m.Name = IsNull(p.Rows(0)("Name"), "")
            m.fDis = IsNull(p.Rows(0)("fDis"), 0)
            m.mDis = IsNull(p.Rows(0)("mDis"), 0)
            m.Ex = IsNull(p.Rows(0)("Ex"), 0)
            m.Note = IsNull(p.Rows(0)("Note"), "")
            m.Object_ID = IsNull(p.Rows(0)("Object_ID"), "")
            m.Valid = IsNull(p.Rows(0)("Valid"), False)
            m.CardID = IsNull(p.Rows(0)("CardID"), "")
            m.motlan = IsNull(p.Rows(0)("motlan"), False)
            m.tichdiem = IsNull(p.Rows(0)("tichdiem"), False)
            m.doanhso = IsNull(p.Rows(0)("doanhso"), 0)
            m.diemquidoi = IsNull(p.Rows(0)("diemquidoi"), 0)
            m.giamhanghoa = IsNull(p.Rows(0)("giamhanghoa"), False)

            m.fromDate = IsNull(p.Rows(0)("fromDate"), CDate("1900-1-1"))
            m.toDate = IsNull(p.Rows(0)("toDate"), CDate("1900-1-1"))

        End If
        Return m
    End Function


    ''' <summary>
    ''' Looks up the per-product discount for a card type. Returns the percentage (Per) and puts the
    ''' fixed amount into mDis by reference. mDis is set to 0 first, so it stays 0 whenever no line
    ''' is found.
    ''' </summary>
    Public Function GiamgiaMathang(ByVal Loaithe_ID As Integer, ByVal Product_ID As String, ByRef mDis As Double) As Double
        mDis = 0
        Dim squery As String = ""

        squery = "Select TOP 1 pr.Per,pr.mDis"
        squery &= " From PR_Hanghoagiam pr"
        ' A zero type or empty product still runs a query, but the 1=0 condition makes it return
        ' no rows, so the result is 0 and mDis stays 0.
        If Loaithe_ID = 0 OrElse Product_ID = "" Then
            squery &= " where 1=0"
        Else
            squery &= " where pr.Loaithe_ID=@Loaithe_ID AND pr.Product_ID=@Product_ID"

        End If

        Dim SPas(1) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@Loaithe_ID", Loaithe_ID)
        SPas(1) = New SqlClient.SqlParameter("@Product_ID", Product_ID)


        Dim t As DataTable = getTableSQL(squery, SPas)
        If Not t Is Nothing AndAlso t.Rows.Count > 0 Then
            mDis = IsNull(t.Rows(0)("mDis"), 0)
            Return IsNull(t.Rows(0)("Per"), 0)
        Else
            Return 0
        End If

    End Function
    ''' <summary>
    ''' Lists the discounted products of a card type, with product code and name, ordered by
    ''' Ordinal. A type ID of 0 gives the empty column layout, for use with a new type.
    ''' </summary>
    Public Function DanhsachMathangGiam(ByVal Loaithe_ID As Integer) As DataTable
        Dim squery As String = ""
        squery = "Select pro.s_Product_ID as ProID,pro.s_Name as ProName, pr.Loaithe_ID,pr.Product_ID,pr.Per,pr.mDis,pr.Note,pr.Ordinal"
        squery &= " From PR_Hanghoagiam pr"
        squery &= " JOIN Ls_Products pro On pr.Product_ID=pro.s_ID"
        If Loaithe_ID <> 0 Then
            squery &= " where pr.Loaithe_ID=@Loaithe_ID"
            squery &= " Order by pr.Ordinal"
        Else
            squery &= " where 1=0"

        End If


        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@Loaithe_ID", Loaithe_ID)

        Dim t As DataTable = getTableSQL(squery, SPas)
        ' Keying the table on Product_ID lets callers find rows by product. If the table is
        ' Nothing or holds duplicate Product_IDs, the exception is swallowed and the table is
        ' returned without a key.
        Try
            t.PrimaryKey = New DataColumn() {t.Columns("Product_ID")}
        Catch ex As Exception

        End Try

        Return t

    End Function
    ''' <summary>
    ''' Deletes only the type row; it does not check for cards that use it, which is what
    ''' CheckDeleteLoaithe is for.
    ''' </summary>
    Public Function DeleteLoaithe(ByVal ID As Integer) As Boolean
        Dim squery As String = ""
        squery = "Delete from Ls_Loaithe where ID=@ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)

        Return execSQL(squery, SPas)

    End Function
    ''' <summary>
    ''' A type is deletable only when no card in Ls_The has it as Type_ID. A failed query also
    ''' counts as deletable.
    ''' </summary>
    Public Function CheckDeleteLoaithe(ByVal ID As Integer) As Boolean
        Dim squery As String = "Select TOP 1 1 as C from Ls_The where Type_ID=@ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)

        Dim p As DataTable = getTableSQL(squery, SPas)

        If Not p Is Nothing AndAlso p.Rows.Count > 0 Then
            Return False

        End If

        Return True
    End Function
#End Region
#Region "Quatang"
    Public Function DanhSachQuatang() As DataTable
        ' NV is cast to bit so the grid shows it as a checkbox; UpdateQuatang turns it back into 1
        ' or 0.
        Return getTableSQL("Select Cast(0 as bit) as IsChange, ID,Name,NV=CAST(NV as bit),KH,Note from Ls_Quatang Order by ID asc")
    End Function
    ''' <summary>
    ''' Same max-plus-one scheme as getNextLoaithe, on Ls_Quatang.
    ''' </summary>
    Private Function getNextQuatang() As Integer
        Dim tbM As DataTable
        tbM = getTableSQL("Select isnull(Max(ID),0) +1 as M from Ls_Quatang")
        If Not tbM Is Nothing Then
            Return tbM.Rows(0)("M")
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Writes back only the rows flagged IsChange, skipping any marked Deleted. An ID of 0 is
    ''' inserted with the next free ID; other rows are updated by ID. Stops at the first failed
    ''' statement.
    ''' </summary>
    Public Function UpdateQuatang(ByVal tb As DataTable) As Boolean
        If tb Is Nothing Then Return False
        Dim tbChange() As DataRow
        tbChange = tb.Select("IsChange=True")
        Dim squery As String = ""
        For Each R As DataRow In tbChange
            If R.RowState <> DataRowState.Deleted Then
                Dim ID As Integer = IsNull(R("ID"), 0)
                Dim Name As String = R("Name").ToString
                Dim Note As String = R("Note").ToString
                Dim KH As Double = IsNull(R("KH"), 0)
                Dim NV As Boolean = IsNull(R("NV"), False)


                Dim dbNV As Double = 0
                ' The checkbox value becomes 1 or 0 to match the numeric NV column.
                If NV Then dbNV = 1
                If ID = 0 Then
                    squery = "Insert into Ls_Quatang(ID,Name,Note,KH,NV)values(@ID,@Name,@Note,@KH,@NV)"
                    ' The next ID is read again for every new row, so two new rows in one save get
                    ' consecutive IDs, because the first insert is done before the second lookup.
                    ID = getNextQuatang()
                Else
                    squery = "Update Ls_Quatang set Name=@Name,Note=@Note,KH=@KH,NV=@NV where ID=@ID"
                End If
                Dim SPas(4) As SqlClient.SqlParameter
                SPas(0) = New SqlClient.SqlParameter("@ID", ID)
                SPas(1) = New SqlClient.SqlParameter("@Name", Name)
                SPas(2) = New SqlClient.SqlParameter("@Note", Note)
                SPas(3) = New SqlClient.SqlParameter("@KH", KH)
                SPas(4) = New SqlClient.SqlParameter("@NV", dbNV)
                If Not execSQL(squery, SPas) Then
                    Return False
                End If
            End If

        Next

        Return True


    End Function
    Public Function DeleteQuatang(ByVal ID As Integer) As Boolean
        Dim squery As String = ""
        squery = "Delete from Ls_Quatang where ID=@ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)

        Return execSQL(squery, SPas)

    End Function
    ''' <summary>
    ''' No usage rule exists for gifts, so this always allows deletion.
    ''' </summary>
    Public Function CheckDeleteQuatang(ByVal ID As Integer) As Boolean
        Return True
    End Function
#End Region
#Region "Thethanhvien"

    ''' <summary>
    ''' Loads cards with their type and customer details for editing. trangthaithe 1 limits the list
    ''' to valid cards and 2 to invalid ones; 0 or any other value returns all cards.
    ''' </summary>
    Public Function DanhSachThe(ByVal trangthaithe As Integer) As DataTable
        ' OLDID keeps the card number as loaded, so UpdateThe can find the row even after the ID
        ' cell is edited, and can tell saved cards (non-empty OLDID) from new ones.
        Dim squery As String = "Select Cast(0 as bit) as IsChange,t.ID as OLDID"
        squery &= ",t.[ID]"
        squery &= ",t.[Type_ID]"
        squery &= ",t.[Object_ID]"
        squery &= ",t.[dtUpdate]"
        squery &= ",t.[Valid]"
        squery &= ",t.[Diem]"
        squery &= ",t.[doanhso]"
        squery &= ",t.[DiemDK]"
        squery &= ",t.[DoanhSoDK]"

        ' The OLD_ columns snapshot the stored totals at load time; UpdateThe uses them to apply
        ' only the change the user made to the DK (opening) values.
        squery &= ",OLD_Diem=t.[Diem]"
        squery &= ",OLD_doanhso=t.[doanhso]"
        squery &= ",OLD_DiemDK=t.[DiemDK]"
        squery &= ",OLD_DoanhSoDK=t.[DoanhSoDK]"

        squery &= ",t.[dtInvalid]"
        squery &= ",t.[Dotnangcap]"
        squery &= ",t.[Ngaynangcap]"

        squery &= " ,obj.s_Object_ID as MaKhachHang"
        squery &= " ,obj.s_Name as TenKhachHang"
        squery &= " ,obj.s_Address as DiaChi"
        squery &= " ,obj.s_Phone1 as DienThoai"

        squery &= " ,l.Name as TenLoaiThe,l.fDis,l.mDis,l.Ex,isnull(l.tichdiem,0) as tichdiem"
        squery &= " from Ls_the t "
        squery &= " JOIN Ls_Loaithe l ON t.Type_ID=l.ID"
        ' A left join keeps cards that are not yet assigned to a customer.
        squery &= " Left JOIN Ls_Objects obj ON t.Object_ID=obj.s_ID"

        squery &= " where 1=1"
        Select Case trangthaithe
            Case 0
            Case 1
                squery &= " AND t.Valid=1"
            Case 2
                squery &= " AND t.Valid=0"
        End Select
        squery &= " Order by t.ID asc"

        Return getTableSQL(squery)
    End Function
    ''' <summary>
    ''' Lists the cards that can be upgraded: valid cards whose type accumulates points (tichdiem=1)
    ''' and that belong to a customer, because the customer join is an inner join.
    ''' </summary>
    Public Function DanhSachThe_Nangcap() As DataTable
        Dim squery As String = "Select Cast(0 as bit) as IsChange,t.ID as OLDID"
        squery &= " , t.*"

        squery &= " ,obj.s_Object_ID as MaKhachHang"
        squery &= " ,obj.s_Name as TenKhachHang"
        squery &= " ,obj.s_Address as DiaChi"
        squery &= " ,obj.s_Phone1 as DienThoai"

        squery &= " ,l.Name as TenLoaiThe,l.fDis,l.mDis,l.Ex,l.tichdiem"
        squery &= " from Ls_the t "
        squery &= " JOIN Ls_Loaithe l ON t.Type_ID=l.ID"
        squery &= " JOIN Ls_Objects obj ON t.Object_ID=obj.s_ID"
        squery &= " where l.tichdiem=1"
        squery &= " AND t.Valid=1"

        squery &= " Order by t.ID asc"

        Return getTableSQL(squery)
    End Function
    ''' <summary>
    ''' Makes one card for each customer that has none, numbered with the customer code, using the
    ''' lowest-ID card type. Each card's opening sales come from DoanhsoDK and its opening points
    ''' from sales divided by the configured Quidoidiem rate. Returns False if no card type or
    ''' config row exists.
    ''' </summary>
    Public Function CreateCardFromObject() As Boolean
        Dim tbLoai As DataTable
        tbLoai = getTableSQL("Select TOP 1 ID from Ls_Loaithe Order by ID")
        If tbLoai Is Nothing OrElse tbLoai.Rows.Count = 0 Then Return False
        Dim Loaithe_ID As Integer = tbLoai.Rows(0)("ID")

        tbLoai = getTableSQL("Select Quidoidiem,Cantruno from tblConfig")
        Dim Quidoidiem As Double = 0
        If tbLoai Is Nothing OrElse tbLoai.Rows.Count = 0 Then
            Return False
        Else
            Quidoidiem = IsNull(tbLoai.Rows(0)("Quidoidiem"), 0)

        End If


        ' OLDID '' marks every row as new, and IsChange=1 puts every row in UpdateThe's selection,
        ' so all of them are inserted.
        Dim squery As String = "Select Cast(1 as bit) as IsChange,N'' as OLDID"
        squery &= ",[ID]=obj.s_Object_ID"
        squery &= ",[Type_ID]=" & Loaithe_ID.ToString
        squery &= ",[Object_ID]=obj.s_ID"
        squery &= ",[dtUpdate]=getdate()"
        squery &= ",[Valid]=CAST(1 as bit)"
        squery &= ",[Diem]=CAST(0 as float)"
        squery &= ",[doanhso]=CAST(0 as float)"
        squery &= ",[DiemDK]=CAST(0 as float)"
        squery &= ",[DoanhSoDK]=CAST(0 as float)"

        squery &= ",OLD_Diem=CAST(0 as float)"
        squery &= ",OLD_doanhso=CAST(0 as float)"
        squery &= ",OLD_DiemDK=CAST(0 as float)"
        squery &= ",OLD_DoanhSoDK=CAST(0 as float)"

        squery &= ",[dtInvalid]=CAST(NULL as smalldatetime)"
        squery &= ",[Dotnangcap]=''"
        squery &= ",[Ngaynangcap]=CAST(NULL as smalldatetime)"

        squery &= " ,obj.s_Object_ID as MaKhachHang"
        squery &= " ,obj.s_Name as TenKhachHang"
        squery &= " ,obj.s_Address as DiaChi"
        squery &= " ,obj.s_Phone1 as DienThoai"

        squery &= " ,TenLoaiThe='',fDis=0,mDis=0,Ex=0,tichdiem=CAST(1 as bit)"
        squery &= " from Ls_Objects obj"
        squery &= " where obj.b_Customer=1"
        ' A customer is skipped if a card already uses its customer code as card number, or is
        ' already linked to it by Object_ID.
        squery &= " AND Not Exists(Select 1 from Ls_The t where t.ID=obj.s_Object_ID)"
        squery &= " AND Not Exists(Select 1 from Ls_The t where t.Object_ID=obj.s_ID)"

        Dim t As DataTable = getTableSQL(squery)
        If t Is Nothing Then Return False
        For Each R As DataRow In t.Rows
            Dim Object_ID As String = R("Object_ID").ToString()
            Dim Doanhso As Double = DoanhsoDK(Object_ID)
            Dim Diem As Double = 0
            ' Points are sales divided by the rate, rounded to two decimals through Format. For
            ' example, 1,234,567 / 100,000 = 12.34567 is stored as 12.35. A rate of 0 leaves the
            ' points at 0.
            If Quidoidiem <> 0 Then
                Diem = Format(Doanhso / Quidoidiem, "0.00")

            End If
            R("DoanhSoDK") = Doanhso
            R("DiemDK") = Diem
        Next
        ' The rows go through the normal save path, so the insert rules in UpdateThe apply to
        ' them.
        Return UpdateThe(t)

    End Function
    ''' <summary>
    ''' Net sales of a customer: all order totals in V_FullOrder minus all return totals in
    ''' Ls_ImportReturns. For example, 5,000 in orders and 800 in returns gives 4,200. A failed
    ''' query gives 0.
    ''' </summary>
    Public Function DoanhsoDK(ByVal Object_ID As String) As Double
        Dim squery As String = ""
        ' Both SELECTs run in one batch, so the DataSet holds the orders sum in Tables(0) and the
        ' returns sum in Tables(1). SUM over no rows gives NULL, which IsNull turns into 0.
        squery = "Select SUM(m_OrderTotal) as Total from V_FullOrder where s_ObjectID=@Object_ID"
        squery &= " Select SUM(m_ImportTotal) as Total from Ls_ImportReturns where s_Object_ID=@Object_ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@Object_ID", Object_ID)

        Dim tbDoanhso As DataSet = getDatasetSQL(squery, SPas)
        If tbDoanhso Is Nothing Then Return 0
        Dim Doanhso As Double = IsNull(tbDoanhso.Tables(0).Rows(0)("Total"), 0)
        Dim TotalReturn As Double = IsNull(tbDoanhso.Tables(1).Rows(0)("Total"), 0)
        Doanhso -= TotalReturn
        Return Doanhso
    End Function

    ''' <summary>
    ''' Saves changed card rows one at a time with no transaction, stopping at the first failure. A
    ''' blank OLDID means insert; otherwise the row is updated by OLDID, so the card number itself
    ''' can be changed.
    ''' </summary>
    Public Function UpdateThe(ByVal tb As DataTable) As Boolean
        If tb Is Nothing Then Return False
        Dim tbChange() As DataRow
        tbChange = tb.Select("IsChange=True")
        Dim squery As String = ""

        For Each R As DataRow In tbChange
            If R.RowState <> DataRowState.Deleted Then
                Dim Object_ID As String = R("Object_ID").ToString
                Dim ID As String = R("ID").ToString
                Dim OldID As String = R("OLDID").ToString
                Dim Loaithe_ID As Integer = IsNull(R("Type_ID"), 0)

                Dim Valid As Boolean = IsNull(R("Valid"), False)

                ' A null dtInvalid becomes 1900-01-01, the marker for "no expiry date".
                Dim dtInvalid As Date = IsNull(R("dtInvalid"), CDate("1900-1-1"))

                Dim DiemDK As Double = IsNull(R("DiemDK"), 0)
                Dim DoanhsoDK As Double = IsNull(R("DoanhSoDK"), 0)

                Dim Diem As Double = IsNull(R("Diem"), 0)
                Dim Doanhso As Double = IsNull(R("DoanhSo"), 0)

                Dim OLD_Diem As Double = IsNull(R("OLD_Diem"), 0)
                Dim OLD_doanhso As Double = IsNull(R("OLD_doanhso"), 0)
                Dim OLD_DiemDK As Double = IsNull(R("OLD_DiemDK"), 0)
                Dim OLD_DoanhSoDK As Double = IsNull(R("OLD_DoanhSoDK"), 0)

                If OldID = "" Then
                    ' A new card starts with its current points and sales equal to the opening
                    ' values: the VALUES list feeds @DiemDK and @DoanhSoDK into both the current
                    ' and the opening columns.
                    squery = "Insert into Ls_the(dtUpdate,ID,Type_ID,Valid,Diem,Doanhso,DiemDK,DoanhSoDK"
                    If dtInvalid.Year <> 1900 Then
                        squery &= ",dtInvalid"
                    End If
                    If Object_ID <> "" Then
                        squery &= " ,Object_ID"
                    End If

                    squery &= ")"
                    squery &= " values(getdate(),@ID,@Type_ID,@Valid,@DiemDK,@DoanhSoDK,@DiemDK,@DoanhSoDK"
                    If dtInvalid.Year <> 1900 Then
                        squery &= ",@dtInvalid"
                    End If
                    If Object_ID <> "" Then
                        squery &= " ,@Object_ID"
                    End If
                    squery &= ")"
                Else
                    ' Only the change in the opening value is added to the stored total, so points
                    ' earned since loading are kept. For example, OLD_Diem 50, OLD_DiemDK 10 and a
                    ' new DiemDK of 30 give Diem = 50 + (30 - 10) = 70.
                    Diem = OLD_Diem + (DiemDK - OLD_DiemDK)
                    Doanhso = OLD_doanhso + (DoanhsoDK - OLD_DoanhSoDK)
                    squery = "Update Ls_the set ID=@ID, Type_ID=@Type_ID,Valid=@Valid"
                    squery &= ",Diem=@Diem,DoanhSo=@DoanhSo"
                    squery &= ",DiemDK=@DiemDK,DoanhSoDK=@DoanhSoDK"

                    If dtInvalid.Year <> 1900 Then
                        squery &= ",dtInvalid=@dtInvalid"
                    Else
                        ' On update, a blank date or customer clears the column to NULL, unlike
                        ' the insert, which leaves it out.
                        squery &= ",dtInvalid=NULL"
                    End If
                    If Object_ID <> "" Then
                        squery &= " ,Object_ID=@Object_ID"
                    Else
                        squery &= " ,Object_ID=NULL"
                    End If
                    squery &= " where ID=@OLDID"
                End If
                Dim SPas(9) As SqlClient.SqlParameter
                SPas(0) = New SqlClient.SqlParameter("@ID", ID)
                SPas(1) = New SqlClient.SqlParameter("@Type_ID", Loaithe_ID)
                SPas(2) = New SqlClient.SqlParameter("@Valid", Valid)
                SPas(3) = New SqlClient.SqlParameter("@OLDID", OldID)

                SPas(4) = New SqlClient.SqlParameter("@dtInvalid", dtInvalid)
                SPas(5) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
                SPas(6) = New SqlClient.SqlParameter("@DiemDK", DiemDK)
                SPas(7) = New SqlClient.SqlParameter("@DoanhSoDK", DoanhsoDK)

                SPas(8) = New SqlClient.SqlParameter("@Diem", Diem)
                SPas(9) = New SqlClient.SqlParameter("@DoanhSo", Doanhso)


                If Not execSQL(squery, SPas) Then
                    Return False
                End If
            End If
        Next
        Return True

    End Function
    ''' <summary>
    ''' Applies an upgrade to the changed rows: each card gets the type in its TypeNew column and is
    ''' stamped with the upgrade date and batch label. A null TypeNew is written as type 0. Stops at
    ''' the first failed update.
    ''' </summary>
    Public Function NangCapThe(ByVal tb As DataTable, ByVal Ngaynangcap As Date, ByVal Dotnangcap As String) As Boolean
        If tb Is Nothing Then Return False
        Dim tbChange() As DataRow
        tbChange = tb.Select("IsChange=True")
        Dim squery As String = ""

        For Each R As DataRow In tbChange
            If R.RowState <> DataRowState.Deleted Then

                Dim ID As String = R("ID").ToString
                Dim TypeNew As Integer = IsNull(R("TypeNew"), 0)
                ' The card number is matched and set to the same value, so only the type and
                ' upgrade fields actually change.
                squery = "Update Ls_the set ID=@ID, Type_ID=@Type_ID,Ngaynangcap=@Ngaynangcap,Dotnangcap=@Dotnangcap where ID=@ID"


                Dim SPas(3) As SqlClient.SqlParameter
                SPas(0) = New SqlClient.SqlParameter("@ID", ID)
                SPas(1) = New SqlClient.SqlParameter("@Type_ID", TypeNew)
                SPas(2) = New SqlClient.SqlParameter("@Ngaynangcap", Ngaynangcap)
                SPas(3) = New SqlClient.SqlParameter("@Dotnangcap", Dotnangcap)

                If Not execSQL(squery, SPas) Then
                    Return False
                End If
            End If
        Next
        Return True

    End Function
    ''' <summary>
    ''' Deletes the card row only; the order check is in CheckDeleteThe.
    ''' </summary>
    Public Function DeleteThe(ByVal ID As String) As Boolean
        Dim squery As String = ""
        squery = "Delete from Ls_the where ID=@ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)

        Return execSQL(squery, SPas)

    End Function
    ''' <summary>
    ''' A card is deletable only when no order in V_FULLOrder references it through MaThe.
    ''' </summary>
    Public Function CheckDeleteThe(ByVal ID As String) As Boolean
        Dim squery As String = "Select TOP 1 1 as C from V_FULLOrder where MaThe=@ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)

        Dim p As DataTable = getTableSQL(squery, SPas)

        If Not p Is Nothing AndAlso p.Rows.Count > 0 Then
            Return False

        End If

        Return True
    End Function
    ''' <summary>
    ''' Checks that a card can be given to a customer: it must exist, be valid, and not already have
    ''' an Object_ID. Each failed check puts a message in sMsg and returns False. A failed query
    ''' returns False and leaves sMsg unchanged.
    ''' </summary>
    Public Function KiemTraCapThe(ByVal ID As String, ByRef sMsg As String) As Boolean
        Dim squery As String = "Select TOP 1 * from Ls_the where ID=@ID"
        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)
        Dim p As DataTable = getTableSQL(squery, SPas)
        If p Is Nothing Then Return False
        If p.Rows.Count = 0 Then
            sMsg = "Thẻ không tồn tại"
            Return False
        End If
        If Not IsNull(p.Rows(0)("Valid"), False) Then
            sMsg = "Thẻ không có hiệu lực"
            Return False
        End If
        If p.Rows(0)("Object_ID").ToString <> "" Then
            sMsg = "Thẻ đã cấp cho khách hàng"
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Links the card to the customer and stamps dtUpdate; it runs no checks itself, as those are
    ''' in KiemTraCapThe.
    ''' </summary>
    Public Function CapThe(ByVal ID As String, ByVal Object_ID As String) As Boolean
        Dim squery As String = ""
        squery = "Update Ls_the set Object_ID=@Object_ID,dtUpdate=getdate() where ID=@ID"
        Dim SPas(1) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        SPas(1) = New SqlClient.SqlParameter("@ID", ID)
        Return execSQL(squery, SPas)
    End Function
    ''' <summary>
    ''' Sets the card's valid flag, leaving points and owner unchanged.
    ''' </summary>
    Public Function UpdateValidCard(ByVal ID As String, ByVal Valid As Boolean) As Boolean
        Dim squery As String = "Update Ls_the set Valid=@Valid"
        squery &= " where ID=@ID"

        Dim SPas(1) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@Valid", Valid)
        SPas(1) = New SqlClient.SqlParameter("@ID", ID)

        Return execSQL(squery, SPas)
    End Function
    ''' <summary>
    ''' Resets a card as of a given day in two statements: first it zeroes the card and unlinks
    ''' orders and returns up to that day, then it recomputes Diem and Doanhso from
    ''' V_Thekho_Thethanhvien. Returns True only when the recompute succeeds.
    ''' </summary>
    Public Function ResetCard(ByVal ID As String, ByVal ngayReset As Date) As Boolean
        ' Formatting to a date-only string and assigning it back to the Date drops the time of
        ' day. t is the following day, so "< t" covers everything up to the end of the reset day;
        ' a reset on the 15th gives t = the 16th.
        ngayReset = Format(ngayReset, "yyyy-MM-dd")
        Dim t As String = Format(ngayReset.AddDays(1), "yyyy-MM-dd")

        Dim squery As String = "Update Ls_the set Diem=0,doanhso=0"
        squery &= ",DiemDK=0,DoanhSoDK=0,ngayReset=@ngayReset"
        squery &= " where ID=@ID"

        squery &= " Update Ls_ImportReturns set CardNo='',Diem=0 where CardNo=@ID AND dt_ImportDate<'" & t & "'"
        squery &= " Update Ls_Orders set CardNo='',Diem=0 where CardNo=@ID AND dt_OrderDate<'" & t & "'"
        Dim tbIndex As DataTable = getTableSQL("Select * from tblIndexOrders Order by dt_fromDate")
        If Not tbIndex Is Nothing Then
            For Each R1 As DataRow In tbIndex.Rows

                Dim IDx As String = "LS_Orders_" & R1("s_Ind").ToString
                ' Each order partition table listed in tblIndexOrders gets its own update. A
                ' partition starting in an earlier month than the reset is cleared completely,
                ' because Continue For skips the date filter. One starting in the reset month or
                ' later gets the "< t" filter.
                squery &= " Update [" & IDx & "] set CardNo='',Diem=0 where CardNo=@ID"
                Dim d1 As Date = R1("dt_fromDate")
                If d1.Year = ngayReset.Year AndAlso d1.Month = ngayReset.Month Then
                ElseIf d1 < ngayReset Then
                    Continue For
                End If
                squery &= " AND dt_OrderDate<'" & t & "'"
            Next
        End If

        ' Redemption lines for the card are deleted so that the recompute below does not count
        ' earlier redemptions.
        squery &= " Delete from PR_DotTangqua where Card_ID=@ID"

        Dim ResetDot As Boolean = execSQL(squery, {New SqlClient.SqlParameter("@ngayReset", ngayReset), New SqlClient.SqlParameter("@ID", ID)})
        If ResetDot Then
            ' Current points and sales are rebuilt from the card ledger view by summing credits
            ' minus debits. A card with no ledger rows matches nothing in the join and keeps the
            ' zeros written above.
            squery = "Update Ls_the set Diem=v.D,Doanhso=v.DS"
            squery &= " From "
            squery &= " ("
            squery &= " Select CardNo,SUM(DiemCong-DiemTru) as D,SUM(DsoCong-DsoTru) as DS"
            squery &= " from V_Thekho_Thethanhvien where CardNo=@ID"
            squery &= " Group by CardNo"
            squery &= " ) as v where Ls_the.ID=v.CardNo"

            If Not execSQL(squery, {New SqlClient.SqlParameter("@ID", ID)}) Then
                Return False
            Else
                Return True
            End If
        Else

        End If
    End Function
    ''' <summary>
    ''' Parses a SQL-style list such as "('A01', N'B''2', 7)" into its values, giving A01, B'2 and
    ''' 7. The surrounding parentheses and an N prefix are optional, and a doubled quote inside
    ''' quotes becomes one quote. An unquoted item must parse as an invariant-culture number.
    ''' Returns Nothing for an unclosed quote, a non-numeric bare item, a missing comma, a trailing
    ''' comma, or empty input, since an empty bare item fails the number parse.
    ''' </summary>
    Private Function TachDanhSachMaThe(ByVal ArrID As String) As List(Of String)
        Dim s As String = If(ArrID, "").Trim()
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then s = s.Substring(1, s.Length - 2)
        Dim lst As New List(Of String)
        Dim i As Integer = 0
        Do
            While i < s.Length AndAlso Char.IsWhiteSpace(s(i))
                i += 1
            End While
            If i < s.Length - 1 AndAlso (s(i) = "N"c OrElse s(i) = "n"c) AndAlso s(i + 1) = "'"c Then i += 1
            Dim sb As New System.Text.StringBuilder
            If i < s.Length AndAlso s(i) = "'"c Then
                i += 1
                Do
                    If i >= s.Length Then Return Nothing
                    If s(i) = "'"c Then
                        If i + 1 < s.Length AndAlso s(i + 1) = "'"c Then
                            sb.Append("'"c)
                            i += 2
                        Else
                            i += 1
                            Exit Do
                        End If
                    Else
                        sb.Append(s(i))
                        i += 1
                    End If
                Loop
            Else
                While i < s.Length AndAlso s(i) <> ","c AndAlso Not Char.IsWhiteSpace(s(i))
                    sb.Append(s(i))
                    i += 1
                End While
                Dim so As Double
                If Not Double.TryParse(sb.ToString, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, so) Then Return Nothing
            End If
            lst.Add(sb.ToString)
            While i < s.Length AndAlso Char.IsWhiteSpace(s(i))
                i += 1
            End While
            If i >= s.Length Then Return lst
            ' After an item and its spaces, only a comma or the end of the text may follow;
            ' anything else rejects the whole list.
            If s(i) <> ","c Then Return Nothing
            i += 1
        Loop
    End Function
    Private Function TaoThamSoMaThe(ByVal lstID As List(Of String)) As List(Of SqlClient.SqlParameter)
        Dim SPas As New List(Of SqlClient.SqlParameter)
        For k As Integer = 0 To lstID.Count - 1
            SPas.Add(New SqlClient.SqlParameter("@Card" & k.ToString, lstID(k)))
        Next
        Return SPas
    End Function
    ''' <summary>
    ''' Does the same reset as ResetCard for many cards at once, inside one transaction, with the
    ''' card numbers passed as parameters instead of being placed in the SQL. Input that
    ''' TachDanhSachMaThe rejects returns False before any connection is opened. Commit happens only
    ''' after both statements succeed.
    ''' </summary>
    Public Function ResetListCard(ByVal ArrID As String, ByVal ngayReset As Date) As Boolean
        Dim lstID As List(Of String) = TachDanhSachMaThe(ArrID)
        If lstID Is Nothing Then Return False
        Dim sIN As String = "("
        For k As Integer = 0 To lstID.Count - 1
            If k > 0 Then sIN &= ","
            sIN &= "@Card" & k.ToString
        Next
        sIN &= ")"
        Dim cn As M_Connection = CreateTransaction
        If cn Is Nothing Then Return False
        ' Same date handling as ResetCard: the time is dropped and t is the next day, used as an
        ' exclusive upper bound.
        ngayReset = Format(ngayReset, "yyyy-MM-dd")
        Dim t As String = Format(ngayReset.AddDays(1), "yyyy-MM-dd")

        Dim squery As String = "Update Ls_the set Diem=0,doanhso=0"
        squery &= ",DiemDK=0,DoanhSoDK=0,ngayReset=@ngayReset"
        squery &= " where [ID] IN " & sIN
        squery &= " Update Ls_ImportReturns set CardNo='',Diem=0 where CardNo IN " & sIN & "  AND dt_ImportDate<'" & t & "'"
        squery &= " Update Ls_Orders set CardNo='',Diem=0 where CardNo IN " & sIN & "  AND dt_OrderDate<'" & t & "'"
        ' The partition list is read on the transaction's connection, and a failed read returns
        ' False without running anything.
        Dim tbIndex As DataTable = getTableSQL(cn, "Select * from tblIndexOrders Order by dt_fromDate")
        If tbIndex Is Nothing Then
            Return False
        Else
            For Each R1 As DataRow In tbIndex.Rows

                Dim IDx As String = "LS_Orders_" & R1("s_Ind").ToString
                ' Same partition rule as ResetCard: partitions from months before the reset month
                ' are cleared completely, while the reset month and later ones get the date
                ' filter.
                squery &= " Update [" & IDx & "] set CardNo='',Diem=0 where CardNo IN " & sIN
                Dim d1 As Date = R1("dt_fromDate")
                If d1.Year = ngayReset.Year AndAlso d1.Month = ngayReset.Month Then
                ElseIf d1 < ngayReset Then
                    Continue For
                End If
                squery &= " AND dt_OrderDate<'" & t & "'"
            Next
        End If

        squery &= " Delete from PR_DotTangqua where Card_ID IN " & sIN

        ' The card parameters are followed by @ngayReset, a date-only value.
        Dim SPasReset As List(Of SqlClient.SqlParameter) = TaoThamSoMaThe(lstID)
        SPasReset.Add(New SqlClient.SqlParameter("@ngayReset", CDate(Format(ngayReset, "yyyy-MM-dd"))))
        Dim ResetDot As Boolean = execSQL(cn, squery, SPasReset.ToArray())
        If ResetDot Then
            squery = "Update Ls_the set Diem=v.D,Doanhso=v.DS"
            squery &= " From "
            squery &= " ("
            squery &= " Select CardNo,SUM(DiemCong-DiemTru) as D,SUM(DsoCong-DsoTru) as DS"
            squery &= " from V_Thekho_Thethanhvien where CardNo IN " & sIN
            squery &= " Group by CardNo"
            squery &= " ) as v where Ls_the.ID=v.CardNo"


            ' A new parameter list is built for the second statement instead of reusing SPasReset.
            If Not execSQL(cn, squery, TaoThamSoMaThe(lstID).ToArray()) Then
                Return False
            Else

                cn.Commit()
                Return True

            End If
        Else

        End If
    End Function

    ''' <summary>
    ''' Net sales for one card in year Y: order totals from every partition table whose dt_FromDate
    ''' falls in Y, minus that card's returns dated in Y. If any partition query fails, the result
    ''' is 0.
    ''' </summary>
    Public Function DoanhSoTheTrongNam(ByVal CardID As String, ByVal Y As Integer) As Double
        Dim squery As String = ""
        Dim tbIndex As DataTable = getTableSQL("Select 'Ls_Orders_'+s_Ind as sTable from tblIndexOrders where Year(dt_FromDate)=" & Y.ToString & " Order by dt_fromDate")
        If tbIndex Is Nothing Then
            Return 0
        Else
            Dim tbSoluong As DataTable
            Dim SoLuong As Double = 0
            For Each R As DataRow In tbIndex.Rows
                squery = "Select SUM(m_Ordertotal) as T from [" & R("sTable").ToString & "] where MaThe=@CardID"
                tbSoluong = getTableSQL(squery, {New SqlClient.SqlParameter("@CardID", CardID)})
                ' A single failed partition makes the whole result 0, not a partial sum.
                If tbSoluong Is Nothing Then Return 0
                SoLuong += IsNull(tbSoluong.Rows(0)("T"), 0)
            Next
            squery = "Select SUM(m_Importtotal) as T  from Ls_ImportReturns where MaThe=@CardID AND Year(dt_ImportDate)=@Y"

            tbIndex = getTableSQL(squery, {New SqlClient.SqlParameter("@CardID", CardID), New SqlClient.SqlParameter("@Y", Y)})
            ' A failed returns query is ignored, and the order total is returned unreduced.
            If Not tbIndex Is Nothing Then
                SoLuong -= IsNull(tbIndex.Rows(0)("T"), 0)
            End If
            Return SoLuong
        End If
    End Function
    ''' <summary>
    ''' A redemption line is identified by its batch (Dot_ID) and its IDSort position within the
    ''' batch, as numbered in CapNhatQuidoiDiem.
    ''' </summary>
    Public Function CapnhatGhichuNhanqua(ByVal IDSort As Integer, ByVal Dot_ID As Integer, ByVal Note As String) As Boolean

        Return execSQL("Update PR_DotTangqua set Note=@Note where Dot_ID=" & Dot_ID.ToString & " AND IDSort=" & IDSort.ToString, {New SqlClient.SqlParameter("@Note", Note)})

    End Function
#End Region

#Region "Quidoidiem"
    ''' <summary>
    ''' Saves a points-redemption batch and its lines in one transaction. ID 0 creates a batch with
    ''' the next free ID; otherwise the batch header is updated and its old lines are reversed
    ''' first. Each line deducts points from the card and, when it is not a gift exchange, deducts
    ''' money from the customer's prepaid balance and spreads that offset over open receivables.
    ''' Each card is then passed to UpgradeCard.
    ''' </summary>
    Public Function CapNhatQuidoiDiem(ByVal ID As Integer, ByVal dtDate As Date, ByVal IsTime As Boolean, ByVal fromDate As Date, ByVal toDate As Date, ByVal Note As String, ByVal tbThe As DataTable) As Boolean
        Dim cn As M_Connection = CreateTransaction
        If cn Is Nothing Then Return False
        Try
            Dim squery As String = ""

            Dim IsEdit As Boolean = False
            If ID = 0 Then
                ' The new batch ID is read on the transaction's connection, as max plus one (1 for
                ' an empty table).
                Dim tbM As DataTable = getTableSQL(cn, "Select isnull(Max(ID),0)+1 as M from Ls_DotTangqua")
                If tbM Is Nothing Then
                    Return False
                Else
                    ID = tbM.Rows(0)("M")
                End If
                If Not IsTime Then
                    squery = "Insert into Ls_DotTangqua(ID,dtDate,Note)values(@ID,@dtDate,@Note)"
                Else
                    squery = "Insert into Ls_DotTangqua(ID,dtDate,Note,fromDate,toDate)values(@ID,@dtDate,@Note,@fromDate,@toDate)"
                End If

            Else
                squery = "Update Ls_DotTangqua set dtDate=@dtDate,Note=@Note"
                If IsTime Then
                    squery &= ",fromDate=@fromDate,toDate=@toDate"
                Else
                    ' Turning off the time range on edit clears the stored dates instead of
                    ' keeping them.
                    squery &= ",fromDate=NULL,toDate=NULL"
                End If

                squery &= " where ID=@ID"
                IsEdit = True

            End If

            Dim spas(4) As SqlClient.SqlParameter
            spas(0) = New SqlClient.SqlParameter("@ID", ID)
            spas(1) = New SqlClient.SqlParameter("@dtDate", dtDate)
            spas(2) = New SqlClient.SqlParameter("@Note", Note)
            spas(3) = New SqlClient.SqlParameter("@fromDate", fromDate)

            spas(4) = New SqlClient.SqlParameter("@toDate", toDate)

            If execSQL(cn, squery, spas) Then
                If IsEdit Then
                    ' The old lines are reversed before the new ones are written, so the card
                    ' points and prepaid balances they changed are restored and not deducted
                    ' twice.
                    If Not XoaChitietQuidoidiem(ID, cn) Then
                        cn.Rollback()
                        Return False
                    End If
                End If

                Dim sort As Integer = 1
                For Each R As DataRow In tbThe.Rows
                    If R.RowState <> DataRowState.Deleted Then
                        Dim Card_ID As String = R("Card_ID").ToString
                        Dim TenKH As String = R("TenKhachHang").ToString
                        Dim Doiqua As Boolean = IsNull(R("Doiqua"), False)
                        Dim TongDiem As Double = IsNull(R("TongDiemDoiQua"), 0)
                        Dim Slg As Double = IsNull(R("Slg"), 0)
                        Dim Diem As Double = IsNull(R("Diem"), 0)
                        Dim Tiencantru As Double = IsNull(R("Tiencantru"), 0)
                        Dim Object_ID As String = R("Object_ID").ToString

                        Dim SPas2(10) As SqlClient.SqlParameter
                        SPas2(0) = New SqlClient.SqlParameter("@Dot_ID", ID)
                        SPas2(1) = New SqlClient.SqlParameter("@Card_ID", Card_ID)
                        SPas2(2) = New SqlClient.SqlParameter("@Quatang_ID", IsNull(R("Quatang_ID"), 0))
                        SPas2(3) = New SqlClient.SqlParameter("@Diem", Diem)
                        SPas2(4) = New SqlClient.SqlParameter("@Note", R("Note").ToString)
                        SPas2(5) = New SqlClient.SqlParameter("@IDSort", sort)
                        SPas2(6) = New SqlClient.SqlParameter("@Slg", Slg)
                        SPas2(7) = New SqlClient.SqlParameter("@Doiqua", Doiqua)
                        SPas2(8) = New SqlClient.SqlParameter("@TongDiemDoiQua", TongDiem)
                        SPas2(9) = New SqlClient.SqlParameter("@Tiencantru", Tiencantru)
                        SPas2(10) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
                        squery = "Insert into PR_DotTangqua(IDSort,Dot_ID,Card_ID,Quatang_ID,Diem,Note,Slg,Doiqua,TongDiemDoiQua,Tiencantru,Object_ID)"
                        squery &= " Values(@IDSort,@Dot_ID,@Card_ID,@Quatang_ID,@Diem,@Note,@Slg,@Doiqua,@TongDiemDoiQua,@Tiencantru,@Object_ID)"
                        ' The line's total redeemed points (TongDiemDoiQua) are taken from the
                        ' card's current balance in the same batch as the insert.
                        squery &= " Update Ls_The set Diem=isnull(Diem,0)-(@TongDiemDoiQua) where ID=@Card_ID"
                        ' Doiqua False means the line is paid out as a cash offset, not a gift, so
                        ' Tiencantru is taken from the customer's prepaid balance.
                        If Not Doiqua Then
                            squery &= " Update Ls_Objects set m_PrepayCus=isnull(m_PrepayCus,0)-@Tiencantru where s_ID=@Object_ID"
                        End If
                        If Not execSQL(cn, squery, SPas2) Then
                            Return False

                        Else
                            If Not Doiqua AndAlso Tiencantru > 0 Then
                                Dim tbDebitSales As DataTable = getListPhaiThu(cn, Object_ID)

                                If tbDebitSales Is Nothing Then
                                    Return False
                                Else
                                    ' Spreads the offset across the receivables in the order
                                    ' getListPhaiThu returns them, recording one PR_ChungtuCantru
                                    ' row per receivable used. For example, an offset of 300
                                    ' against open totals of 200 and 150 records 200 and 100, and
                                    ' leaves 0.
                                    Dim dbCantru As Double = Tiencantru
                                    For Each R1 As DataRow In tbDebitSales.Rows
                                        If dbCantru <= 0 Then Exit For
                                        Dim CantruReal As Double = 0
                                        If dbCantru > R1("TotalNew") Then
                                            dbCantru -= R1("TotalNew")
                                            CantruReal = R1("TotalNew")
                                        Else
                                            CantruReal = dbCantru
                                            dbCantru = 0
                                        End If
                                        Dim strNumberID As String = IsNull(R1("NumberID"), "")
                                        squery = "Insert into PR_ChungtuCantru(s_ID,Dot_ID,OrderID,m_Pay) values(NewID(),@Dot_ID,@OrderID,@m_Pay)"
                                        If Not execSQL(cn, squery, {New SqlClient.SqlParameter("@OrderID", strNumberID), New SqlClient.SqlParameter("@m_Pay", CantruReal), New SqlClient.SqlParameter("@Dot_ID", ID)}) Then
                                            Return False
                                        End If
                                    Next
                                    ' Money left over means the customer owes less than the
                                    ' offset, so the whole batch is rolled back and the user is
                                    ' shown an error.
                                    If dbCantru > 0 Then
                                        cn.Rollback()
                                        MsgBox("Khách hàng '" & TenKH & "' Tiền cấn trừ lớn hơn công nợ còn lại", MsgBoxStyle.Critical)
                                        Return False
                                    End If
                                End If

                            End If

                            ' UpgradeCard is called for each card once its points have changed, on
                            ' the same connection, and any failure there rolls back the batch.
                            If Not UpgradeCard(Card_ID, cn) Then
                                cn.Rollback()
                                Return False

                            End If

                        End If

                        sort += 1
                    End If

                Next
                cn.Commit()
                Return True

            End If
        Catch ex As Exception
            If Not cn Is Nothing Then
                cn.Rollback()
            End If
            WriteLog(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' All batches, newest (highest ID) first.
    ''' </summary>
    Public Function DanhSachQuidoiDiem() As DataTable
        Dim squery As String = "Select * from Ls_DotTangqua Order by ID desc"
        Return getTableSQL(squery)
    End Function
    Public Function ThongtinPhieuQuidoi(ByVal ID As Integer) As DataTable
        Dim squery As String = "Select * from Ls_DotTangqua where ID=@ID"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)

        Return getTableSQL(squery, SPas)
    End Function
    ''' <summary>
    ''' Lines of one batch with the gift name and the card owner's details, in IDSort order. The
    ''' inner joins leave out lines whose gift or card no longer exists.
    ''' </summary>
    Public Function ChitietTheQuidoiDiem(ByVal ID As Integer) As DataTable
        Dim squery As String = "Select pr.* "
        squery &= " ,qt.Name as sQuatang"

        squery &= " ,obj.s_Object_ID as MaKhachHang"
        squery &= " ,obj.s_Name as TenKhachHang"
        squery &= " ,obj.s_Address as DiaChi"
        squery &= " ,obj.s_Phone1 as DienThoai"

        squery &= " from PR_DotTangqua pr"
        squery &= " JOIN Ls_Quatang qt ON pr.Quatang_ID=qt.ID"
        squery &= " JOIN Ls_The t ON pr.Card_ID=t.ID"
        squery &= " Left JOIN Ls_Objects obj ON t.Object_ID=obj.s_ID"
        squery &= " where pr.Dot_ID=@ID"
        squery &= " Order by pr.IDSort asc"
        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)
        Return getTableSQL(squery, SPas)
    End Function
    ''' <summary>
    ''' Reverses and removes every line of a batch on the caller's transaction: redeemed points go
    ''' back to each card, cash offsets go back to each customer's prepaid balance, then the lines
    ''' and their receivable offsets are deleted. The restore updates read PR_DotTangqua, so they
    ''' must run before the delete that follows them. Returns True only on success.
    ''' </summary>
    Private Function XoaChitietQuidoidiem(ByVal ID As Integer, ByVal cn As M_Connection) As Boolean
        Dim squery As String = ""
        'Hoàn lại nguyên tiền cấn trừ
        squery = "Update Ls_The set Ls_The.Diem=isnull(Ls_The.Diem,0)+pr.TongDiemDoiQua "
        squery &= " From PR_DotTangqua pr"
        squery &= " where Ls_The.ID=pr.Card_ID AND pr.Dot_ID=@ID"

        squery &= " Update Ls_Objects set m_PrepayCus=isnull(m_PrepayCus,0)+pr.Tiencantru"
        squery &= " From PR_DotTangqua pr"
        ' Only non-gift lines (Doiqua=0) had prepaid money deducted, so only those are refunded.
        squery &= " where Ls_Objects.s_ID=pr.Object_ID AND pr.Dot_ID=@ID AND pr.Doiqua=0"

        squery &= " Delete from [PR_DotTangqua] where Dot_ID=@ID"
        squery &= " Delete from [PR_ChungtuCantru] where Dot_ID=@ID"


        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@ID", ID)

        If execSQL(cn, squery, SPas) Then
            Return True
        Else

        End If
    End Function
    ''' <summary>
    ''' Deletes a whole batch: it reverses its lines, deletes the header, and runs UpgradeCard again
    ''' for each card that was in it, all in one transaction. Returns True only after Commit.
    ''' </summary>
    Public Function XoaTangQuaQuidoidiem(ByVal ID As Integer) As Boolean
        Dim cn As M_Connection = CreateTransaction
        If cn Is Nothing Then Return False
        Try
            Dim squery As String = ""

            ' The card list is read before the lines are deleted, because XoaChitietQuidoidiem
            ' removes the rows that record which cards were involved.
            Dim tb As DataTable = getTableSQL(cn, "Select Card_ID from [PR_DotTangqua] where Dot_ID=@ID", {New SqlClient.SqlParameter("@ID", ID)})
            If tb Is Nothing Then
                Return False
            Else
                If Not XoaChitietQuidoidiem(ID, cn) Then
                    Return False
                End If
                squery = "Delete from LS_DotTangqua where ID=@ID"

                If execSQL(cn, squery, {New SqlClient.SqlParameter("@ID", ID)}) Then

                    For Each R As DataRow In tb.Rows
                        If Not UpgradeCard(R("Card_ID").ToString, cn) Then
                            cn.Rollback()
                            Return False
                        End If
                    Next

                    cn.Commit()


                    Return True


                End If
            End If

        Catch ex As Exception
            If Not cn Is Nothing Then
                cn.Rollback()
            End If
            WriteLog(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists valid, customer-owned cards with the points available within a date range: points
    ''' earned on orders, minus points reversed by returns, minus points redeemed in other batches
    ''' in that range. For example, 120 earned, 20 returned and 30 redeemed gives Diem = 70. The
    ''' date conditions come from getQueryDate.
    ''' </summary>
    Public Function DanhSachTheDiemTheoNgay(ByVal Dot_ID As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim squery As String = "Select Cast(0 as bit) as IsChange,t.ID as OLDID"
        squery &= ",t.[ID]"
        squery &= ",t.[Type_ID]"
        squery &= ",t.[Object_ID]"
        squery &= ",t.[dtUpdate]"
        squery &= ",t.[Valid]"
        squery &= ",[Diem]=isnull(bs.Diem,0)-isnull(rt.Diem,0)-isnull(dq.Diem,0)"
        squery &= ",t.[dtInvalid]"
        squery &= ",t.[doanhso]"
        squery &= ",t.[DiemDK]"
        squery &= ",t.[DoanhSoDK]"
        squery &= ",t.[Dotnangcap]"
        squery &= ",t.[Ngaynangcap]"

        squery &= " ,obj.s_Object_ID as MaKhachHang"
        squery &= " ,obj.s_Name as TenKhachHang"
        squery &= " ,obj.s_Address as DiaChi"
        squery &= " ,obj.s_Phone1 as DienThoai"

        squery &= " ,l.Name as TenLoaiThe,l.fDis,l.mDis,l.Ex,isnull(l.tichdiem,0) as tichdiem"
        squery &= " from Ls_the t "
        squery &= " JOIN Ls_Loaithe l ON t.Type_ID=l.ID"
        squery &= " JOIN Ls_Objects obj ON t.Object_ID=obj.s_ID"
        squery &= " LEFT JOIN"
        squery &= " (Select vbs.MaThe,SUM(vbs.Diem) as Diem"
        squery &= " From V_FullOrder as vbs where Diem<>0 AND " & getQueryDate(fromDate, toDate, "vbs.dt_OrderDate")
        squery &= " Group by vbs.MaThe)"
        squery &= " as bs ON bs.MaThe=t.ID"
        squery &= " LEFT JOIN"
        squery &= " (Select vrt.MaThe,SUM(vrt.Diem) as Diem"
        squery &= " From Ls_ImportReturns as vrt where Diem<>0 AND " & getQueryDate(fromDate, toDate, "vrt.dt_ImportDate")
        squery &= " Group by vrt.MaThe)"
        squery &= " as rt ON rt.MaThe=t.ID"
        squery &= " LEFT JOIN("
        ' Redemption here counts Diem * Slg per line, meaning points per unit times quantity, and
        ' not TongDiemDoiQua.
        squery &= " Select pr.Card_ID,SUM(pr.Diem*pr.Slg) as Diem"
        squery &= " from Ls_DotTangqua ls"
        squery &= " JOIN PR_Dottangqua pr On ls.ID=pr.Dot_ID"
        squery &= " where " & getQueryDate(fromDate, toDate, "ls.dtDate")
        ' When a batch is being edited, its own lines are left out so they are not subtracted from
        ' the balance the user is editing.
        If Dot_ID <> 0 Then
            squery &= " AND pr.Dot_ID<>" & Dot_ID.ToString
        End If
        squery &= " Group by  pr.Card_ID"
        squery &= " ) as dq ON dq.Card_ID=t.ID"


        squery &= " where t.Valid=1"

        squery &= " Order by t.ID asc"

        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@Dot_ID", Dot_ID)

        Return getTableSQL(squery, SPas)
    End Function
    ''' <summary>
    ''' Lists valid cards with their point balance for a redemption screen. When an existing batch
    ''' is opened, the points that batch already redeemed are added back, so the balance shown is
    ''' the one the batch was created against. For example, a balance of 40 after a batch used 60
    ''' shows as 100.
    ''' </summary>
    Public Function DanhSachThe_Doidiem(ByVal Dot_ID As Integer) As DataTable
        Dim squery As String = "Select Cast(0 as bit) as IsChange,t.ID as OLDID"
        squery &= ",t.[ID]"
        squery &= ",t.[Type_ID]"
        squery &= ",t.[Object_ID]"
        squery &= ",t.[dtUpdate]"
        squery &= ",t.[Valid]"
        If Dot_ID = 0 Then
            squery &= ",t.[Diem]"
        Else
            squery &= ",Diem=t.[Diem]+isnull(dq.Diem,0)"

        End If
        squery &= ",t.[dtInvalid]"
        squery &= ",t.[doanhso]"
        squery &= ",t.[DiemDK]"
        squery &= ",t.[DoanhSoDK]"
        squery &= ",t.[Dotnangcap]"
        squery &= ",t.[Ngaynangcap]"

        squery &= " ,obj.s_Object_ID as MaKhachHang"
        squery &= " ,obj.s_Name as TenKhachHang"
        squery &= " ,obj.s_Address as DiaChi"
        squery &= " ,obj.s_Phone1 as DienThoai"

        squery &= " ,l.Name as TenLoaiThe,l.fDis,l.mDis,l.Ex,isnull(l.tichdiem,0) as tichdiem"
        squery &= " from Ls_the t "
        squery &= " JOIN Ls_Loaithe l ON t.Type_ID=l.ID"
        squery &= " Left JOIN Ls_Objects obj ON t.Object_ID=obj.s_ID"
        If Dot_ID <> 0 Then
            squery &= " LEFT JOIN("
            ' TongDiemDoiQua is summed because that is the amount CapNhatQuidoiDiem deducted from
            ' Ls_The.Diem.
            squery &= " Select pr.Card_ID,SUM(pr.TongDiemDoiQua) as Diem"
            squery &= " from Ls_DotTangqua ls"
            squery &= " JOIN PR_Dottangqua pr On ls.ID=pr.Dot_ID"
            squery &= " where pr.Dot_ID=" & Dot_ID.ToString
            squery &= " Group by  pr.Card_ID"
            squery &= " ) as dq ON dq.Card_ID=t.ID"
        End If

        ' Only valid cards are listed; the left join on Ls_Objects keeps cards that have no
        ' customer.
        squery &= " where t.Valid=1"
        squery &= " Order by t.ID asc"


        Dim SPas(0) As SqlClient.SqlParameter
        SPas(0) = New SqlClient.SqlParameter("@Dot_ID", Dot_ID)

        Return getTableSQL(squery, SPas)
    End Function
#End Region

End Class
