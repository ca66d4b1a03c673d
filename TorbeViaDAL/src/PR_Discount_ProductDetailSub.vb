' Saves and loads discount product details together with their Level and Enclose child rows. The
' isCus flag picks the source: when it is True the code uses the main tables and stored
' procedures, and when it is False it uses the tables and views whose names end in Sub. Saving
' runs top-down: the detail UPDATEDB inserts each detail under a freshly generated s_ID, writes
' that id into each child's s_DiscountDetail_ID, then passes the children to the Level and Enclose
' UPDATEDB methods. Loading mirrors this: the detail getInfo builds one model per row, then calls
' both child getInfo methods with that row's s_ID. All SQL goes through the inherited execSQL and
' getTableSQL with named SqlParameters, and each write reports success as a Boolean.
Imports System.Data.SqlClient
Imports TorbeVia.Model

Partial Public Class DALPR_Discount_ProductDetail
    Inherits DALSQL
    ''' <summary>
    ''' Inserts one detail row rather than changing an existing one. The target is
    ''' PR_Discount_ProductDetail when isCus is True and PR_Discount_ProductDetailSub otherwise, and
    ''' both branches share the same column list.
    ''' </summary>
    Private Function UPDATE(ByVal m As MPR_Discount_ProductDetail, ByVal isCus As Boolean) As Boolean
        Dim sSQL As String
        Dim params As SqlParameter()
        ' Overwrites any s_ID the caller set with a value from getNewID. UPDATEDB relies on this
        ' side effect: it reads mInfo.s_ID after this call as the parent key for the children, so
        ' the assignment must stay on the passed object and before the insert.
        m.s_ID = getNewID()

        sSQL = " Insert into [PR_Discount_ProductDetail]("
        If isCus = False Then sSQL = " Insert into [PR_Discount_ProductDetailSub]("
        sSQL += "    [s_ID], [s_Discount_ID], [s_Product_ID], "
        sSQL += "    [f_Quantity], [f_PromotionalQuantity], [s_Note],[b_Norms]) "
        sSQL += " values(@s_ID, @s_Discount_ID, @s_Product_ID, @f_Quantity, @f_PromotionalQuantity, "
        sSQL += "    @s_Note,@b_Norms)"

        ' Eight slots, indexes 0 to 7, each bound by parameter name rather than by position.
        ReDim params(7)
        params(0) = New SqlParameter("@s_ID", m.s_ID)
        params(1) = New SqlParameter("@s_Discount_ID", m.s_Discount_ID)
        params(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        params(3) = New SqlParameter("@f_Quantity", m.f_Quantity)
        params(4) = New SqlParameter("@f_PromotionalQuantity", m.f_PromotionalQuantity)
        params(5) = New SqlParameter("@s_Note", m.s_Note)
        params(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        params(7) = New SqlParameter("@b_Norms", m.b_Norms)
        Return execSQL(sSQL, params)
    End Function

    ''' <summary>
    ''' Saves a list of details with their children, returning False at the first failed insert;
    ''' rows already inserted before that point stay written, since nothing here undoes them.
    ''' Example: detail 1 has two levels and one enclose item, and detail 2 has neither list. The
    ''' calls run as insert detail 1, insert its two levels, insert its enclose item, then insert
    ''' detail 2, which is five execSQL calls if all succeed. Arrm itself must not be Nothing,
    ''' because For Each over Nothing throws.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of MPR_Discount_ProductDetail),
                             ByVal isCus As Boolean) As Boolean
        For Each mInfo As MPR_Discount_ProductDetail In Arrm
            ' Nothing entries are skipped and do not count as a failure.
            If mInfo Is Nothing = False Then
                ' Must run before the two child blocks, because this call is what assigns
                ' mInfo.s_ID.
                If UPDATE(mInfo, isCus) = False Then Return False

                If mInfo.arrLevel Is Nothing = False Then
                    ' Every child gets the parent's new id before any child insert runs. An empty
                    ' list still reaches the child UPDATEDB, which then inserts nothing and
                    ' returns True.
                    For i = 0 To mInfo.arrLevel.Count - 1
                        mInfo.arrLevel(i).s_DiscountDetail_ID = mInfo.s_ID
                    Next
                    ' isCus is passed through, so the children go to the Sub tables exactly when
                    ' their detail did.
                    Dim sql As New DALPR_Discount_ProductDetail_Level
                    If sql.UPDATEDB(mInfo.arrLevel, isCus) = False Then Return False
                End If

                ' Same stamping as for levels, so each enclose row points to the detail just
                ' inserted.
                If mInfo.arrEnclose Is Nothing = False Then
                    For i = 0 To mInfo.arrEnclose.Count - 1
                        mInfo.arrEnclose(i).s_DiscountDetail_ID = mInfo.s_ID
                    Next
                    Dim sql As New DALPR_Discount_ProductDetail_Enclose
                    If sql.UPDATEDB(mInfo.arrEnclose, isCus) = False Then Return False
                End If
            End If
        Next
        ' Reached only when every non-Nothing detail and all its children were inserted. An empty
        ' list returns True without touching the database.
        Return True
    End Function

    ''' <summary>
    ''' Removes all detail rows of one discount. When isCus is True the stored procedure
    ''' sp_Delete_Discount_ProductDetail does the work. Otherwise a direct DELETE on
    ''' PR_Discount_ProductDetailSub runs, and that statement names no child table; the Level and
    ''' Enclose classes have their own DELETEDB methods keyed by the detail s_ID.
    ''' </summary>
    Public Function DELETEDB(s_Discount_ID As String, ByVal isCus As Boolean) As Boolean
        Dim sql As String = ""
        Dim params As SqlParameter()

        sql = "Exec sp_Delete_Discount_ProductDetail @s_Discount_ID"
        If isCus = False Then sql = "  Delete from [PR_Discount_ProductDetailSub] where [s_Discount_ID]=@s_Discount_ID  "
        ReDim params(0)
        params(0) = New SqlParameter("@s_Discount_ID", s_Discount_ID)
        Return execSQL(sql, params)
    End Function

    ''' <summary>
    ''' Returns an empty list, never Nothing, when no table or no rows come back. Each row becomes
    ''' one model whose arrLevel and arrEnclose are loaded at once, so n rows cost 1 + 2n queries;
    ''' for example, 3 detail rows make 7 round trips.
    ''' </summary>
    Public Function getInfo(ByVal s_Discount_ID As String, ByVal isCus As Boolean) As IList(Of MPR_Discount_ProductDetail)
        Dim sql As String = "Exec sp_getInfo_Discount_ProductDetail @s_Discount_ID"
        ' The Sub branch reads a view ordered by i_Ordinal ascending, while the stored procedure
        ' branch keeps whatever order the procedure returns.
        If isCus = False Then sql = "  Select * from [V_Discount_ProductDetailSub] where [s_Discount_ID]=@s_Discount_ID Order by i_Ordinal asc  "

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@s_Discount_ID", s_Discount_ID)
        Dim tbl As DataTable = getTableSQL(sql, params)
        Dim lst As IList(Of MPR_Discount_ProductDetail) = New List(Of MPR_Discount_ProductDetail)

        If tbl Is Nothing Then Return lst
        For i As Integer = 0 To tbl.Rows.Count - 1
            If Not tbl Is Nothing Then
                If tbl.Rows.Count > 0 Then
                    Dim m As New MPR_Discount_ProductDetail
                    ' Columns are read through IsNull, with "" as the second argument for text and
                    ' 0 for numbers. s_Product_IDchar and Product_Name come from the query result;
                    ' they are not among the columns the insert writes.
                    m.s_ID = IsNull(tbl.Rows(i)("s_ID"), "")
                    m.s_Discount_ID = IsNull(tbl.Rows(0)("s_Discount_ID"), "")
                    m.s_Product_ID = IsNull(tbl.Rows(i)("s_Product_ID"), "")
                    m.s_Product_IDchar = IsNull(tbl.Rows(i)("s_Product_IDchar"), "")
                    m.f_Quantity = IsNull(tbl.Rows(i)("f_Quantity"), 0)
                    m.f_PromotionalQuantity = IsNull(tbl.Rows(i)("f_PromotionalQuantity"), 0)
                    m.s_Note = IsNull(tbl.Rows(i)("s_Note"), "")
                    m.Product_Name = IsNull(tbl.Rows(i)("Product_Name"), "")
                    m.i_Ordinal = IsNull(tbl.Rows(i)("i_Ordinal"), 0)
                    m.b_Norms = IsNull(tbl.Rows(i)("b_Norms"), 0)

                    Dim sqLevel As New DALPR_Discount_ProductDetail_Level
                    ' Uses the s_ID just read, which matches the s_DiscountDetail_ID that UPDATEDB
                    ' wrote into the children. isCus is passed on, so the children come from the
                    ' same side, Sub or main, as their detail.
                    m.arrLevel = sqLevel.getInfo(m.s_ID, isCus)
                    Dim sqEnclose As New DALPR_Discount_ProductDetail_Enclose
                    m.arrEnclose = sqEnclose.getInfo(m.s_ID, isCus)

                    lst.Add(m)
                End If
            End If
        Next
        Return lst
    End Function

End Class
Partial Public Class DALPR_Discount_ProductDetail_Enclose
    Inherits DALSQL
    ''' <summary>
    ''' Inserts one enclose row under its detail. s_ID is not in the column list, so the insert does
    ''' not take it from the model.
    ''' </summary>
    Private Function UPDATE(ByVal m As MPR_Discount_ProductDetail_Enclose, ByVal isCus As Boolean) As Boolean
        Dim sql As String = ""
        Dim params As SqlParameter()

        sql = "Insert into [PR_Discount_ProductDetail_Enclose]("
        If isCus = False Then sql = "Insert into [PR_Discount_ProductDetail_EncloseSub]("
        sql += "    [s_DiscountDetail_ID], [s_Product_ID], [s_EncloseProduct_ID], [f_EncloseQuantity], [s_Note]) values(@s_DiscountDetail_ID, @s_Product_ID, @s_EncloseProduct_ID, @f_EncloseQuantity, @s_Note)"

        ReDim params(6)
        params(0) = New SqlParameter("@s_ID", m.s_ID)
        params(1) = New SqlParameter("@s_DiscountDetail_ID", m.s_DiscountDetail_ID)
        params(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        params(3) = New SqlParameter("@s_EncloseProduct_ID", m.s_EncloseProduct_ID)
        params(4) = New SqlParameter("@f_EncloseQuantity", m.f_EncloseQuantity)
        params(5) = New SqlParameter("@s_Note", m.s_Note)
        params(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)

        Return execSQL(sql, params)
    End Function

    ''' <summary>
    ''' Inserts each non-Nothing item and stops with False at the first failure. The caller must
    ''' already have set s_DiscountDetail_ID on every item, as the detail UPDATEDB does.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of MPR_Discount_ProductDetail_Enclose), ByVal isCus As Boolean) As Boolean
        For Each m As MPR_Discount_ProductDetail_Enclose In Arrm
            If m Is Nothing = False Then
                If UPDATE(m, isCus) = False Then Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Deletes a single enclose row by its own s_ID, whereas DELETEDB clears every row under one
    ''' detail.
    ''' </summary>
    Public Function DELETEDB_Item(ByVal s_ID As String, ByVal isCus As Boolean) As Boolean
        Dim sql As String = ""
        Dim params As SqlParameter()

        sql = "Delete from PR_Discount_ProductDetail_Enclose where s_ID=@s_ID"
        If isCus = False Then sql = "Delete from [PR_Discount_ProductDetail_EncloseSub] where [s_ID]=@s_ID"

        ReDim params(0)
        params(0) = New SqlParameter("@s_ID", s_ID)
        Return execSQL(sql, params)
    End Function

    ''' <summary>
    ''' When isCus is True the stored procedure sp_Delete_Discount_ProductDetail_Enclose does the
    ''' delete; otherwise a DELETE runs directly on the EncloseSub table.
    ''' </summary>
    Public Function DELETEDB(s_DiscountDetail_ID As String, ByVal isCus As Boolean) As Boolean
        Dim sql As String = ""
        Dim params As SqlParameter()

        sql = "Exec sp_Delete_Discount_ProductDetail_Enclose @s_DiscountDetail_ID"
        If isCus = False Then sql = "  Delete from [PR_Discount_ProductDetail_EncloseSub] where [s_DiscountDetail_ID]=@s_DiscountDetail_ID  "

        ReDim params(0)
        params(0) = New SqlParameter("@s_DiscountDetail_ID", s_DiscountDetail_ID)
        Return execSQL(sql, params)
    End Function

    ''' <summary>
    ''' Same shape as the detail getInfo but without nested loads: one query, one model per row, and
    ''' an empty list when no table comes back.
    ''' </summary>
    Public Function getInfo(ByVal s_DiscountDetail_ID As String, ByVal isCus As Boolean) As IList(Of MPR_Discount_ProductDetail_Enclose)
        Dim sql As String = "Exec sp_getInfo_Discount_ProductDetail_Enclose @s_DiscountDetail_ID"
        ' The Sub branch reads a view rather than the table, which is where
        ' s_EncloseProduct_IDchar and Product_Name come from, and it orders by i_Ordinal.
        If isCus = False Then sql = "  Select * from [V_Discount_ProductDetail_EncloseSub] where [s_DiscountDetail_ID]=@s_DiscountDetail_ID Order by i_Ordinal asc  "

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@s_DiscountDetail_ID", s_DiscountDetail_ID)
        Dim tbl As DataTable = getTableSQL(sql, params)
        Dim lst As IList(Of MPR_Discount_ProductDetail_Enclose) = New List(Of MPR_Discount_ProductDetail_Enclose)

        If tbl Is Nothing Then Return lst
        For i As Integer = 0 To tbl.Rows.Count - 1
            If Not tbl Is Nothing Then
                If tbl.Rows.Count > 0 Then
                    Dim m As New MPR_Discount_ProductDetail_Enclose
                    m.s_ID = IsNull(tbl.Rows(i)("s_ID"), "")
                    m.s_DiscountDetail_ID = IsNull(tbl.Rows(i)("s_DiscountDetail_ID"), "")
                    m.s_Product_ID = IsNull(tbl.Rows(i)("s_Product_ID"), "")
                    m.s_EncloseProduct_ID = IsNull(tbl.Rows(i)("s_EncloseProduct_ID"), 0)
                    m.s_EncloseProduct_IDchar = IsNull(tbl.Rows(i)("s_EncloseProduct_IDchar"), 0)
                    m.f_EncloseQuantity = IsNull(tbl.Rows(i)("f_EncloseQuantity"), 0)
                    m.s_Note = IsNull(tbl.Rows(i)("s_Note"), "")
                    m.Product_Name = IsNull(tbl.Rows(i)("Product_Name"), "")
                    m.i_Ordinal = IsNull(tbl.Rows(i)("i_Ordinal"), 0)

                    lst.Add(m)
                End If
            End If
        Next
        Return lst
    End Function

End Class

Partial Public Class DALPR_Discount_ProductDetail_Level
    Inherits DALSQL
    ''' <summary>
    ''' Inserts one level row under a detail, including f_PromotionalQuantity. s_ID is not among the
    ''' inserted columns.
    ''' </summary>
    Private Function UPDATE(ByVal m As MPR_Discount_ProductDetail_Level, ByVal isCus As Boolean) As Boolean
        Dim sql As String = ""
        Dim params As SqlParameter()
        sql = "Insert into [PR_Discount_ProductDetail_Level]("
        If isCus = False Then sql = "Insert into [PR_Discount_ProductDetail_LevelSub]("
        sql += "    [s_DiscountDetail_ID], [m_MinRevenue], "
        sql += "    [f_Percentage], [m_Discount], [s_Note],[f_PromotionalQuantity]) "
        sql += " values(@s_DiscountDetail_ID, @m_MinRevenue, @f_Percentage, @m_Discount, @s_Note,@f_PromotionalQuantity)"

        ReDim params(7)
        params(0) = New SqlParameter("@s_ID", m.s_ID)
        params(1) = New SqlParameter("@s_DiscountDetail_ID", m.s_DiscountDetail_ID)
        params(2) = New SqlParameter("@m_MinRevenue", m.m_MinRevenue)
        params(3) = New SqlParameter("@f_Percentage", m.f_Percentage)
        params(4) = New SqlParameter("@m_Discount", m.m_Discount)
        params(5) = New SqlParameter("@s_Note", m.s_Note)
        params(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        params(7) = New SqlParameter("@f_PromotionalQuantity", m.f_PromotionalQuantity)

        Return execSQL(sql, params)
    End Function

    ''' <summary>
    ''' Inserts each non-Nothing level and returns False at the first failed insert; an empty list
    ''' returns True with no database call.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of MPR_Discount_ProductDetail_Level), ByVal isCus As Boolean) As Boolean
        For Each m As MPR_Discount_ProductDetail_Level In Arrm
            If m Is Nothing = False Then
                If UPDATE(m, isCus) = False Then Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Public single-row counterpart of the private UPDATE, with the same SQL and parameters, for
    ''' adding one level without building a list.
    ''' </summary>
    Public Function UPDATE_Item(ByVal m As MPR_Discount_ProductDetail_Level, ByVal isCus As Boolean) As Boolean
        Dim sql As String = ""
        Dim params As SqlParameter()
        sql = "Insert into [PR_Discount_ProductDetail_Level]("
        If isCus = False Then sql = "Insert into [PR_Discount_ProductDetail_LevelSub]("
        sql += "    [s_DiscountDetail_ID], [m_MinRevenue], "
        sql += "    [f_Percentage], [m_Discount], [s_Note],[f_PromotionalQuantity]) "
        sql += " values(@s_DiscountDetail_ID, @m_MinRevenue, @f_Percentage, @m_Discount, @s_Note,@f_PromotionalQuantity)"


        ReDim params(7)
        params(0) = New SqlParameter("@s_ID", m.s_ID)
        params(1) = New SqlParameter("@s_DiscountDetail_ID", m.s_DiscountDetail_ID)
        params(2) = New SqlParameter("@m_MinRevenue", m.m_MinRevenue)
        params(3) = New SqlParameter("@f_Percentage", m.f_Percentage)
        params(4) = New SqlParameter("@m_Discount", m.m_Discount)
        params(5) = New SqlParameter("@s_Note", m.s_Note)
        params(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        params(7) = New SqlParameter("@f_PromotionalQuantity", m.f_PromotionalQuantity)
        Return execSQL(sql, params)
    End Function
    ''' <summary>
    ''' Deletes one level row by its own s_ID, choosing the LevelSub table when isCus is False.
    ''' </summary>
    Public Function Delete_Item(ByVal s_ID As String, ByVal isCus As Boolean) As Boolean
        Dim sql As String = ""
        Dim params As SqlParameter()
        sql = "Delete from [PR_Discount_ProductDetail_Level] where s_ID=@s_ID"
        If isCus = False Then sql = "Delete from [PR_Discount_ProductDetail_LevelSub] where s_ID=@s_ID"

        ReDim params(0)
        params(0) = New SqlParameter("@s_ID", s_ID)
        Return execSQL(sql, params)
    End Function

    ''' <summary>
    ''' Clears every level under one detail. When isCus is True the stored procedure
    ''' sp_Delete_Discount_ProductDetail_Level does this; otherwise a direct DELETE on the LevelSub
    ''' table runs.
    ''' </summary>
    Public Function DELETEDB(s_DiscountDetail_ID As String, ByVal isCus As Boolean) As Boolean
        Dim sql As String = "Exec sp_Delete_Discount_ProductDetail_Level @s_DiscountDetail_ID"
        Dim params As SqlParameter()
        If isCus = False Then sql = "  Delete from [PR_Discount_ProductDetail_LevelSub] where [s_DiscountDetail_ID]=@s_DiscountDetail_ID  "


        ReDim params(0)
        params(0) = New SqlParameter("@s_DiscountDetail_ID", s_DiscountDetail_ID)
        Return execSQL(sql, params)
    End Function

    ''' <summary>
    ''' Returns an empty list when no table comes back. When isCus is False it selects from the
    ''' PR_Discount_ProductDetail_LevelSub table itself, ordered by i_Ordinal.
    ''' </summary>
    Public Function getInfo(ByVal s_DiscountDetail_ID As String, ByVal isCus As Boolean) As IList(Of MPR_Discount_ProductDetail_Level)
        Dim sql As String = "Exec sp_getInfo_Discount_ProductDetail_Level @s_DiscountDetail_ID"
        If isCus = False Then sql = "  Select * from [PR_Discount_ProductDetail_LevelSub] where [s_DiscountDetail_ID]=@s_DiscountDetail_ID Order by i_Ordinal asc  "

        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@s_DiscountDetail_ID", s_DiscountDetail_ID)
        Dim tbl As DataTable = getTableSQL(sql, params)
        Dim lst As IList(Of MPR_Discount_ProductDetail_Level) = New List(Of MPR_Discount_ProductDetail_Level)

        If tbl Is Nothing Then Return lst
        For i As Integer = 0 To tbl.Rows.Count - 1
            If Not tbl Is Nothing Then
                If tbl.Rows.Count > 0 Then
                    Dim m As New MPR_Discount_ProductDetail_Level
                    m.s_ID = IsNull(tbl.Rows(i)("s_ID"), "")
                    m.s_DiscountDetail_ID = IsNull(tbl.Rows(i)("s_DiscountDetail_ID"), "")
                    m.m_MinRevenue = IsNull(tbl.Rows(i)("m_MinRevenue"), 0)
                    m.f_Percentage = IsNull(tbl.Rows(i)("f_Percentage"), 0)
                    m.m_Discount = IsNull(tbl.Rows(i)("m_Discount"), 0)
                    ' Only this field goes through an explicit CDec. A NULL column is first
                    ' replaced with 0 by IsNull, so CDec then yields 0 as a Decimal.
                    m.f_PromotionalQuantity = CDec(IsNull(tbl.Rows(i)("f_PromotionalQuantity"), 0))
                    m.s_Note = IsNull(tbl.Rows(i)("s_Note"), "")
                    m.i_Ordinal = IsNull(tbl.Rows(i)("i_Ordinal"), 0)

                    lst.Add(m)
                End If
            End If
        Next
        Return lst
    End Function
    ''' <summary>
    ''' Same insert as UPDATE_Item except that f_PromotionalQuantity is left out of the column list,
    ''' so this path never writes a value for it.
    ''' </summary>
    Public Function UPDATE_New(ByVal m As MPR_Discount_ProductDetail_Level, ByVal isCus As Boolean) As Boolean
        Dim sql As String = ""
        Dim params As SqlParameter()
        sql = "Insert into [PR_Discount_ProductDetail_Level]("
        If isCus = False Then sql = "Insert into [PR_Discount_ProductDetail_LevelSub]("
        sql += "    [s_DiscountDetail_ID], [m_MinRevenue], "
        sql += "    [f_Percentage], [m_Discount], [s_Note]) "
        sql += " values(@s_DiscountDetail_ID, @m_MinRevenue, @f_Percentage, @m_Discount, @s_Note)"

        ReDim params(6)
        params(0) = New SqlParameter("@s_ID", m.s_ID)
        params(1) = New SqlParameter("@s_DiscountDetail_ID", m.s_DiscountDetail_ID)
        params(2) = New SqlParameter("@m_MinRevenue", m.m_MinRevenue)
        params(3) = New SqlParameter("@f_Percentage", m.f_Percentage)
        params(4) = New SqlParameter("@m_Discount", m.m_Discount)
        params(5) = New SqlParameter("@s_Note", m.s_Note)
        params(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(sql, params)
    End Function

End Class
