' Manages the per-product entries of a price level in PR_PriceLevel_Detail. UPDATEDB inserts one
' entry and generates a GUID key when none is set. The three readers answer different questions.
' getInfo returns the entries already in the level with their product details. getInfo_table lists
' every visible product and marks whether the level has an entry for it. getInfoToObjects returns
' only the product ids and custom prices of entries flagged isSelect. All of them turn nulls into
' 0, "" or False rather than failing.
Imports TorbeVia.Model

Public Class DALPR_PriceLevel_Detail
    Inherits DALSQL
    ''' <summary>
    ''' Only inserts. When a key is generated it is written back to m.s_ID, so the caller can see
    ''' it.
    ''' </summary>
    Public Function UPDATEDB(m As MPR_PriceLevel_Detail, cn As M_Connection) As Boolean
        Dim sql As String = ""
        ' In VB a Nothing string also compares equal to "", so both an empty and an unset s_ID
        ' receive a new GUID.
        If m.s_ID = "" Then m.s_ID = Guid.NewGuid.ToString
        sql = "Insert into [PR_PriceLevel_Detail](f_Discount2,f_Discount,[s_ID], [s_PriceLevel_ID], [s_Product_ID],[m_CustomPrice], [isSelect])"
        sql &= "  values(@f_Discount2,@f_Discount,@s_ID, @s_PriceLevel_ID, @s_Product_ID,@m_CustomPrice, @isSelect)"
        Dim _para(6) As SqlClient.SqlParameter
        _para(0) = New SqlClient.SqlParameter("@s_ID", m.s_ID)
        _para(1) = New SqlClient.SqlParameter("@s_PriceLevel_ID", m.s_PriceLevel_ID)
        _para(2) = New SqlClient.SqlParameter("@s_Product_ID", m.s_Product_ID)
        _para(3) = New SqlClient.SqlParameter("@m_CustomPrice", m.m_CustomPrice)
        _para(4) = New SqlClient.SqlParameter("@isSelect", m.isSelect)
        _para(5) = New SqlClient.SqlParameter("@f_Discount", m.f_Discount)
        _para(6) = New SqlClient.SqlParameter("@f_Discount2", m.f_Discount2)
        Return Me.execSQL(cn, sql, _para)
    End Function
    Public Function getInfo(s_PriceLevel_ID As String) As IList(Of MPR_PriceLevel_Detail)
        Dim ls As IList(Of MPR_PriceLevel_Detail) = New List(Of MPR_PriceLevel_Detail)()
        ' The product's own s_ID is returned as proID, so obj.proID holds the LS_Products key and
        ' the detail row's s_ID is not read at all.
        Dim sql As String = "select p.s_ID as proID,p.s_Product_ID,p.s_Name,p.s_Unit,p.m_UnitPurchase ,p.m_UnitPrice,pr.f_Discount,pr.f_Discount2,"
        sql = sql & " isnull(pr.m_CustomPrice,0)as m_CustomPrice,isnull(pr.isSelect,0)as isSelect,p.s_ProductGroupID"
        sql = sql & " from PR_PriceLevel_Detail pr"
        ' The inner join drops entries whose product is absent from LS_Products. The group join is
        ' a left join, so products without a group still appear.
        sql = sql & " JOIN LS_Products p ON p.s_ID=pr.s_Product_ID"
        sql = sql & " Left JOIN LS_ProductGroups g  ON g.s_ID=p.s_ProductGroupID"
        sql = sql & " where pr.s_PriceLevel_ID=@s_PriceLevel_ID"
        Dim _para(0) As SqlClient.SqlParameter
        _para(0) = New SqlClient.SqlParameter("@s_PriceLevel_ID", s_PriceLevel_ID)
        Dim _table As DataTable = getTableSQL(sql, _para)
        ' icount only records that the table is non-null and has at least one row. It does not
        ' hold the row count.
        Dim icount As Integer = 0
        If Not _table Is Nothing Then
            If _table.Rows.Count > 0 Then
                icount = 1
            End If
        End If
        Dim i As Integer
        If icount <> 0 Then
            For i = 0 To _table.Rows.Count - 1
                Dim obj As New MPR_PriceLevel_Detail()
                obj.proID = IsNull(_table.Rows(i)("proID"), "")
                obj.s_Product_ID = IsNull(_table.Rows(i)("s_Product_ID"), "")
                obj.s_Name = IsNull(_table.Rows(i)("s_Name"), "")
                obj.s_Unit = IsNull(_table.Rows(i)("s_Unit"), "")
                ' IsNull then CDbl turns a null price or discount into 0.0 before it reaches the
                ' model.
                obj.m_UnitPurchase = CDbl(IsNull(_table.Rows(i)("m_UnitPurchase"), 0))
                obj.m_UnitPrice = CDbl(IsNull(_table.Rows(i)("m_UnitPrice"), 0))
                obj.m_CustomPrice = CDbl(IsNull(_table.Rows(i)("m_CustomPrice"), 0))
                obj.f_Discount = CDbl(IsNull(_table.Rows(i)("f_Discount"), 0))
                obj.f_Discount2 = CDbl(IsNull(_table.Rows(i)("f_Discount2"), 0))
                obj.isSelect = CBool(IsNull(_table.Rows(i)("isSelect"), False))
                ls.Add(obj)
            Next
        End If
        Return ls
    End Function
    Public Function getInfo_table(s_PriceLevel_ID As String) As DataTable
        Dim sql As String = ""
        sql = "select p.s_ID as proID,p.s_Product_ID,p.s_Name,p.s_Unit,p.m_UnitPurchase,p.m_UnitPrice,cast(isnull(pr.m_CustomPrice,0) as float) as m_CustomPrice,"
        ' isSelect is derived from whether a matching entry exists, not from the stored isSelect
        ' column. A product with an entry in this level shows 1 even if its stored flag is 0.
        sql = sql & " isSelect=case when not pr.s_Product_ID is null then cast(1 as bit)else cast(0 as bit) end"
        sql = sql & " ,p.s_ProductGroupID,gr.s_BranchID,f_Discount=isnull(pr.f_Discount,0),f_Discount2=isnull(pr.f_Discount2,0)"
        sql = sql & " from LS_Products p"
        ' The level filter is in the ON clause, not in WHERE, so products with no entry for this
        ' level still appear, with a custom price of 0 and discounts of 0. In WHERE it would
        ' remove them.
        sql = sql & " Left JOIN PR_PriceLevel_Detail pr ON p.s_ID=pr.s_Product_ID AND pr.s_PriceLevel_ID=@s_PriceLevel_ID"
        sql = sql & " Left JOIN LS_ProductGroups gr ON p.s_ProductGroupID=gr.s_ID"
        ' Hidden products are left out even when the level has an entry for them, and rows are
        ' sorted by product name.
        sql = sql & " where p.b_Visible=1"
        sql = sql & " Order by p.s_Name asc"
        Dim _para(0) As SqlClient.SqlParameter
        _para(0) = New SqlClient.SqlParameter("@s_PriceLevel_ID", s_PriceLevel_ID)
        ' The table is returned unmapped and may be Nothing when getTableSQL returns Nothing.
        Return Me.getTableSQL(sql, _para)
    End Function

    Public Function getInfoToObjects(PriceLevelID As String) As IList(Of MPR_PriceLevel_Detail)
        Dim lst As IList(Of MPR_PriceLevel_Detail) = New List(Of MPR_PriceLevel_Detail)()
        Dim sql As String = "select s_Product_ID,isnull(m_CustomPrice,0.00)as m_CustomPrice"
        ' Only entries flagged isSelect=1 are returned, unlike getInfo, which returns every entry
        ' of the level.
        sql = sql & " from PR_PriceLevel_Detail where s_PriceLevel_ID=@ID and isSelect=1"
        Dim _para(0) As SqlClient.SqlParameter
        _para(0) = New SqlClient.SqlParameter("@id", PriceLevelID)
        Dim _tb As DataTable = getTableSQL(sql, _para)
        Dim icount As Integer = 0
        If Not _tb Is Nothing Then
            If _tb.Rows.Count > 0 Then
                icount = 1
            End If
        End If
        If icount <> 0 Then
            For i As Integer = 0 To _tb.Rows.Count - 1
                Dim obj As New MPR_PriceLevel_Detail()
                obj.s_Product_ID = IsNull(_tb.Rows(i)("s_Product_ID"), "")
                ' A missing custom price is already 0.00 from the SQL isnull, and the IsNull
                ' fallback keeps it 0 if a null still arrives.
                obj.m_CustomPrice = CDbl(IsNull(_tb.Rows(i)("m_CustomPrice"), 0))
                lst.Add(obj)
            Next
        End If
        Return lst
    End Function
End Class
