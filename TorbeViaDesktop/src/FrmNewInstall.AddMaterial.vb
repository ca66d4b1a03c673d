' Builds an assembly import document in a two-band grid: table 0 holds finished products with
' quantity, store and price, and table 1 holds the materials each one uses, linked through
' ImportDetail_ID to the parent's s_ID. Adding a finished product either raises the quantity of an
' existing row or creates a new row and fills its materials from b.getListMakeProduct. Materials
' can also be picked by hand, rescaled from their initial ratios, or repriced per store and date.
' After each change, the parent row is passed to TinhLaigiaLapRap.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class FrmNewInstall
    Inherits System.Windows.Forms.Form

#Region "DIM"
#End Region

#Region "Customer"
    ''' <summary>
    ''' Exits without a message when no product is chosen or the quantity is not numeric.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If cboEndPro.Value Is Nothing Then Exit Sub
        If Not IsNumeric(txtQty.Text) Then Exit Sub
        Dim ds As DataSet = Grid.DataSource
        ' Quotes are doubled so that a product ID containing an apostrophe cannot break the Select
        ' filter expression.
        Dim dr() As DataRow = ds.Tables(0).Select("s_Product_ID='" & cboEndPro.Value.ToString.Replace("'", "''") & "'")
        ' A fresh ID is drawn before the lookup. It is replaced by the stored s_ID when the
        ' product already exists, and it becomes the ImportDetail_ID of every material row created
        ' below.
        Dim KeyID As String = b.getNew_ID
        If dr.Length > 0 Then
            KeyID = dr(0)("s_ID")
            ' Only the parent quantity grows here. Its material quantities stay as they are until
            ' btnCalMaterial_Click rescales them.
            dr(0)("f_Quantity") += CDbl(txtQty.Text)
        Else
            Dim r As DataRow = ds.Tables(0).NewRow
            r("s_ID") = KeyID
            r("s_Product_ID") = cboEndPro.Value
            r("EndProID") = cboEndPro.ActiveRow.Cells("s_Product_ID").Value
            r("EndProName") = cboEndPro.ActiveRow.Cells("s_Name").Value
            r("s_Unit") = cboEndPro.ActiveRow.Cells("s_Unit").Value
            r("f_Quantity") = CDbl(txtQty.Text)
            ' A null or zero template count is stored as 1, so the division by the parent InitQty
            ' in btnCalMaterial_Click never sees zero.
            If IsDBNull(cboEndPro.ActiveRow.Cells("f_TemplNum").Value) OrElse cboEndPro.ActiveRow.Cells("f_TemplNum").Value = 0 Then r("InitQty") = 1 Else r("InitQty") = IsNull(cboEndPro.ActiveRow.Cells("f_TemplNum").Value, 1)
            r("Exchange") = 1
            r("m_Price") = 0
            r("s_Store_ID") = cboStore.Value
            r("StoreName") = cboStore.ActiveRow.Cells("s_Name").Value
            r("m_Cost") = 0
            ' getIDSort is called with True for finished-product rows and with False for material
            ' rows.
            r("s_Note") = "" : r("i_IDSort") = b.getIDSort(True)
            ds.Tables(0).Rows.Add(r)

            '---------------------------ds2
            Dim dt = b.getListMakeProduct(CStr(cboEndPro.Value))
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim r2 As DataRow
                Dim PriceADD As Double = 0
                For Each dr3 As DataRow In dt.Rows
                    r2 = ds.Tables(1).NewRow
                    r2("ImportDetail_ID") = KeyID 'ID của dòng nhập Thành phẩm
                    r2("s_Product_ID") = dr3("s_Product_ID_1") 'Vật tư lắp ráp
                    r2("MaterialID") = dr3("ProID")
                    r2("MaterialName") = dr3("ProName")
                    r2("s_Unit") = dr3("s_Unit")
                    ' A null or zero template count falls back to 1. For example, f_Qty 4, an
                    ' ordered quantity of 10 and a template count of 2 give a material Qty of 4 ×
                    ' 10 / 2 = 20.
                    Dim TemplNum As Double = CDbl(IsNull(dr3("f_TemplNum"), 1))
                    If TemplNum = 0 Then TemplNum = 1
                    r2("Qty") = CDbl(dr3("f_Qty")) * CDbl(txtQty.Text) / TemplNum
                    r2("InitQty") = CDbl(dr3("InitQty"))
                    r2("Exchange") = 1
                    r2("m_Price") = dr3("m_UnitPurchase")
                    ' Accumulates the total material cost. For example, Qty 20 at a unit purchase
                    ' price of 1.5 adds 30 to the parent's m_Price.
                    PriceADD += r2("Qty") * r2("m_Price")

                    r2("s_Store_ID") = cboStoreMaterial.Value
                    If Not cboStoreMaterial.ActiveRow Is Nothing Then r2("StoreName") = cboStoreMaterial.ActiveRow.Cells("s_Name").Value
                    r2("Note") = ""
                    r2("IDSort") = b.getIDSort(False)
                    ds.Tables(1).Rows.Add(r2)
                Next
                r("m_Price") = PriceADD
            End If
        End If
        ' Reassigns the data source so the grid picks up the new parent and material rows.
        Grid.DataSource = ds

        If KeyID <> "" Then
            For Each r1 As UltraGridRow In Grid.Rows
                ' Rows with a material band are expanded and the loop goes on, activating only the
                ' matching row. It stops early only on a matching row that has no material band.
                If r1.ChildBands Is Nothing Then
                    If r1.Cells("s_ID").Value = KeyID Then
                        r1.Activated = True : Exit For
                    End If
                Else
                    r1.ExpandAll()
                    If r1.Cells("s_ID").Value = KeyID Then r1.Activated = True
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Attaches materials chosen in frmSelectProMetarial to the finished product that owns the
    ''' active row. It needs an active data row; otherwise it shows a message and stops.
    ''' </summary>
    Private Sub AddMaterial()
        Dim ds As DataSet = Grid.DataSource, dr As UltraGridRow = Grid.ActiveRow, ck = 0
        If dr Is Nothing OrElse dr.Index = -1 Then
            ck = 1
        Else
            If dr.IsDataRow Then ck = 0 Else ck = 1
        End If
        ' ck is an Integer used as a condition, so any non-zero value means no usable row is
        ' selected.
        If ck Then ShowMsgMultiLang("Chưa chọn thành phẩm", 0) : Exit Sub
        ' When a material row is active, its parent is used instead, so new materials always hang
        ' off the finished product's s_ID.
        If Not dr.ParentRow Is Nothing Then dr = dr.ParentRow 'Trường hợp click vào con
        Dim ss = CStr(dr.Cells("s_ID").Value) 'ID thành phẩm


        Dim ssStore = ""
        If Not cboStoreMaterial.Value Is Nothing Then ssStore = CStr(cboStoreMaterial.Value)
        Dim f1 As New frmSelectProMetarial
        Dim ProAdd = ""

        Dim dt As DataTable = ds.Tables(1)

        ' A null result means the selection form returned nothing. Only rows flagged IsSelect are
        ' taken from it.
        Dim dv As DataTable = f1.showForm(ssStore, True)
        If dv Is Nothing Then Exit Sub
        Dim dr1() As DataRow = dv.Select("IsSelect=True")
        For Each r0 As DataRow In dr1
            Dim s1 = CStr(r0("s_ID")) 'ID Vây tư
            Dim Q = CDbl(IsNull(r0("Qty"), 0))

            ' A material already listed under the same parent has its Qty increased instead of
            ' getting a duplicate row.
            Dim r() As DataRow = dt.Select("ImportDetail_ID='" & ss.Replace("'", "''") _
                                           & "' AND s_Product_ID='" & s1.Replace("'", "''") & "'")
            If r.Length > 0 Then
                 r(0)("Qty") += Q
            Else
                Dim r2 As DataRow = dt.NewRow
                r2("ImportDetail_ID") = ss
                r2("s_Product_ID") = s1 'Vật tư lắp ráp
                ' Keeps only the last newly inserted material. If every selected material already
                ' existed, ProAdd stays empty when FindItem is called.
                ProAdd = s1
                r2("MaterialID") = r0("s_Product_ID")
                r2("MaterialName") = r0("s_Name")
                r2("s_Unit") = r0("s_Unit")
                r2("Qty") = Q
                r2("InitQty") = 1
                r2("Exchange") = 1
                r2("m_Price") = r0("m_UnitPurchase")
                r2("s_Store_ID") = cboStoreMaterial.Value
                If Not cboStoreMaterial.ActiveRow Is Nothing Then r2("StoreName") = cboStoreMaterial.ActiveRow.Cells("s_Name").Value
                r2("Note") = ""
                r2("IDSort") = b.getIDSort(False)
                dt.Rows.Add(r2)
            End If
        Next

        TinhLaigiaLapRap(dr)

        If ss <> "" Then
            ' Rows without a material band are matched by s_ID. Rows with a band go to FindItem to
            ' locate the added material.
            For Each r1 As UltraGridRow In Grid.Rows
                If r1.ChildBands Is Nothing Then
                    If r1.Cells("s_ID").Value = ss Then
                        r1.Activated = True : Exit For
                    End If
                Else
                    FindItem(r1, "s_Product_ID", ProAdd)
                End If
            Next
        End If
    End Sub
    Private Sub btnAddMaterial_Click(sender As Object, e As EventArgs) Handles btnAddMaterial.Click
        AddMaterial()
    End Sub

    ''' <summary>
    ''' For each parent with a non-zero quantity and a material band, sets material Qty = parent
    ''' f_Quantity × material InitQty / parent InitQty. For example, 10 × 4 / 2 = 20. Null cells
    ''' count as 1.
    ''' </summary>
    Private Sub btnCalMaterial_Click(sender As Object, e As EventArgs) Handles btnCalMaterial.Click
        If Grid.DataSource Is Nothing Then Exit Sub
        Dim r As UltraGridRow
        For Each r In Grid.Rows
            If CDbl(IsNull(r.Cells("f_Quantity").Value, 1)) = 0 OrElse r.ChildBands Is Nothing Then Continue For
            Dim SLT As Double = IsNull(r.Cells("InitQty").Value, 1) 'số lượng đúc KS
            If SLT = 0 Then Continue For
            Dim SLD As Double = IsNull(r.Cells("f_Quantity").Value, 1) 'số lượng thực tế lắp ráp
            Dim R1 As UltraGridRow
            For Each R1 In r.ChildBands(0).Rows
                Dim SLTC As Double = IsNull(R1.Cells("InitQty").Value, 1) 'Số lượng của vật tư đúc khuôn
                R1.Cells("Qty").Value = SLD * SLTC / SLT
            Next
        Next
    End Sub

    ''' <summary>
    ''' Handles top-level rows only. When chkAutoIPrice is checked, each material's price is
    ''' reloaded from bTran.getProductPriceAtMove for the document, the material's store, its
    ''' quantity and the chosen date. Each parent then goes to TinhLaigiaLapRap, and SubTotal runs
    ''' once at the end.
    ''' </summary>
    Private Sub btnCalPrice_Click(sender As Object, e As EventArgs) Handles btnCalPrice.Click
        If Grid.DataSource Is Nothing Then Exit Sub
        Dim r As UltraGridRow, R1 As UltraGridRow, G As Double
        Dim Q As Double, dt As DataTable
        For Each r In Grid.Rows
            If r.ParentRow Is Nothing Then
                If chkAutoIPrice.Checked Then
                    For Each R1 In r.ChildBands(0).Rows
                        dt = Nothing
                        ' A new four-column table is built for every material before it is passed
                        ' to the price lookup.
                        dt = New DataTable
                        dt.Columns.Add("NumberID") : dt.Columns.Add("Product_ID") : dt.Columns.Add("Qty", GetType(Double))
                        dt.Columns.Add("Price", GetType(Double)) 'lấy giá tại vị trí di chuyển
                        Q = CDbl(IsNull(R1.Cells("Qty").Value, 0))
                        G = bTran.getProductPriceAtMove(dt, txtSID.Text, CStr(R1.Cells("s_Store_ID").Value), CStr(R1.Cells("s_Product_ID").Value), Q, dt_DayMonth.Value)
                        R1.Cells("m_Price").Value = G
                    Next
                End If
                TinhLaigiaLapRap(r)
            End If
        Next
        SubTotal()
    End Sub

    ''' <summary>
    ''' The link text records the current mode, and each click switches the combo between showing
    ''' names and showing product codes.
    ''' </summary>
    Private Sub LinkPro_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkPro.LinkClicked
        Select Case LinkPro.Text
            Case "Thành phẩm"
                LinkPro.Text = "Mã Thành phẩm"
                cboEndPro.DisplayMember = "s_Product_ID"
            Case "Mã Thành phẩm"
                LinkPro.Text = "Thành phẩm"
                cboEndPro.DisplayMember = "s_Name"
        End Select
    End Sub

    ''' <summary>
    ''' Hides every column of the store list except s_Name.
    ''' </summary>
    Private Sub GridStore_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles GridStore.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Hides every column of the material store list except s_Name.
    ''' </summary>
    Private Sub GridStoreMetarial_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles GridStoreMetarial.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Writes the selected store's s_ID into whichever grid row is active, whether it is a product
    ''' row or a material row.
    ''' </summary>
    Private Sub GridStore_RowSelected(sender As Object, e As RowSelectedEventArgs) Handles GridStore.RowSelected
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        If e.Row Is Nothing OrElse e.Row.IsDataRow = False Then Exit Sub
        r.Cells("s_Store_ID").Value = e.Row.Cells("s_ID").Value
    End Sub

    ''' <summary>
    ''' Same as the store list handler: the chosen s_ID goes into the active row's s_Store_ID.
    ''' </summary>
    Private Sub GridStoreMetarial_RowSelected(sender As Object, e As RowSelectedEventArgs) Handles GridStoreMetarial.RowSelected
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        If e.Row Is Nothing OrElse e.Row.IsDataRow = False Then Exit Sub
        r.Cells("s_Store_ID").Value = e.Row.Cells("s_ID").Value
    End Sub

    Private Sub T_AddMaterial_Click(sender As Object, e As EventArgs) Handles T_AddMaterial.Click
        AddMaterial()
    End Sub

    ''' <summary>
    ''' Runs only for an unsaved document (txtSID is empty). The time of day is ignored, and
    ''' dtValueOLD remembers the last date, so getNumberID runs once per day that is actually
    ''' changed.
    ''' </summary>
    Private Sub dt_DayMonth_ValueChanged(sender As Object, e As EventArgs) Handles dt_DayMonth.ValueChanged
        If txtSID.Text = "" AndAlso Format(dtValueOLD, "dd/MM/yyyy") <> Format(dt_DayMonth.Value, "dd/MM/yyyy") Then
            dtValueOLD = dt_DayMonth.Value
            getNumberID()
        End If
    End Sub


#End Region

#Region "Grid"

    ''' <summary>
    ''' After any deletion, every top-level row is passed again to TinhLaigiaLapRap.
    ''' </summary>
    Private Sub Grid_AfterRowsDeleted(sender As Object, e As EventArgs) Handles Grid.AfterRowsDeleted
        Dim r As UltraGridRow
        For Each r In Grid.Rows
            TinhLaigiaLapRap(r)
        Next
    End Sub


#End Region
End Class
