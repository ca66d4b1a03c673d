' Works out per-product discounts and enclosed promotional products for an import form, and
' handles its smaller controls: deposit display, import date, store reassignment, filter boxes,
' phone lookup, product images and the income form. AddAllDiscount_Service reads the DataTable
' bound to grid, groups its live rows by product, and writes discount money and percent back into
' those rows. It then passes each enclosed product and its quantity to Addservice, which merges it
' into the list bound to GridService. SubTotal runs last, after all discounts are written.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model

Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

#Region "khai bao bien"

#End Region

#Region "Advance discount"

    Private Sub AddAllDiscount_Service()
        Try
            ' When checkDiscount fails, an empty list is bound to GridService so no promotional
            ' lines are left over from an earlier run.
            If b.checkDiscount(dtImportDate.Value) = False Then
                Dim k_list As New List(Of MPR_ImportDetail)
                GridService.DataSource = k_list
                Exit Sub
            End If
            If grid.DataSource Is Nothing = False Then
                Dim dt As DataTable
                Dim gdt As DataTable
                Dim d_Per As Double = 0
                Dim d_money As Double = 0
                Dim d_Per_Enclose As Double = 0
                Dim d_money_Enclose As Double = 0
                Dim clist As New List(Of MPR_ImportDetail)
                ' GridService starts from a fresh empty list, so Addservice builds quantities from
                ' zero and running this twice does not double them.
                GridService.DataSource = clist

                Dim ct_grid As DataTable = grid.DataSource
                Dim ct_dt As New DataTable
                gdt = New DataTable
                dt = New DataTable
                ct_dt.Columns.Add("Product_ID", GetType(String))
                ct_dt.Columns.Add("Qty", GetType(Double))
                ct_dt.Columns.Add("Total", GetType(Double))

                Dim rowct() As DataRow
                For Each rw_grid As DataRow In ct_grid.Rows
                    If rw_grid.RowState = DataRowState.Deleted Then Continue For
                    ' Single quotes are doubled so a product ID containing an apostrophe does not
                    ' break the Select filter expression.
                    rowct = ct_dt.Select("Product_ID='" & rw_grid("s_Product_ID").ToString.Replace("'", "''") & "'")
                    If rowct.Length = 0 Then
                        Dim re As DataRow = ct_dt.NewRow
                        re("Product_ID") = rw_grid("s_Product_ID")
                        ' Qty is summed in base units, but Total is not converted. For one
                        ' product, 3 boxes with f_Convert 12 plus 5 units with f_Convert 1 give
                        ' Qty 41.
                        re("Qty") = rw_grid("f_Quantity") * rw_grid("f_Convert")
                        re("Total") = rw_grid("f_Quantity") * rw_grid("m_Price")
                        ct_dt.Rows.Add(re)
                    Else
                        rowct(0)("Qty") = rowct(0)("Qty") + (rw_grid("f_Quantity") * rw_grid("f_Convert"))
                        rowct(0)("Total") = rowct(0)("Total") + (rw_grid("f_Quantity") * rw_grid("m_Price"))
                    End If
                Next

                For Each rw As DataRow In ct_dt.Rows

                    Dim bNorms As Boolean = b.CheckIsNorms(rw("Product_ID"), dtImportDate.Value)
                    Dim bIsDiscountDM As Boolean = False
                    ' bIsDiscountDM is read after this call to decide what happens when no
                    ' discount rows come back.
                    gdt = b.getProductDiscount_DM(rw("Product_ID"), CDbl(rw("Qty")), dtImportDate.Value, bIsDiscountDM)
                    If gdt IsNot Nothing AndAlso gdt.Rows.Count > 0 Then
                        For Each _rGv As DataRow In ct_grid.Rows
                            If _rGv.RowState = DataRowState.Deleted Then
                                Continue For
                            End If
                            If _rGv("s_Product_ID") = rw("Product_ID") Then
                                ' Only the first returned row is used, and every live row of this
                                ' product gets the same money and percent discount.
                                _rGv("m_Discount") = gdt.Rows(0)("Money")
                                _rGv("f_Discount") = gdt.Rows(0)("Per")
                            End If
                        Next
                    Else
                        ' With no discount rows, existing discounts are cleared only when
                        ' bIsDiscountDM is True; otherwise the values already in the rows stay.
                        If bIsDiscountDM = True Then
                            For Each _rGv As DataRow In ct_grid.Rows
                                If _rGv.RowState = DataRowState.Deleted Then
                                    Continue For
                                End If
                                If _rGv("s_Product_ID") = rw("Product_ID") Then
                                    _rGv("m_Discount") = 0
                                    _rGv("f_Discount") = 0
                                End If
                            Next
                        End If
                    End If

                    ' The enclose lookup uses the summed Qty and the bNorms result taken from
                    ' CheckIsNorms above.
                    dt = b.getProductDiscount_Enclose(rw("Product_ID"), CDbl(rw("Qty")), dtImportDate.Value, bNorms)
                    If dt IsNot Nothing Then
                        Dim chuoi As String = ""
                        For Each _r As DataRow In dt.Rows
                            ' chuoi holds the previous enclose product ID, so only the first row
                            ' of a consecutive run with the same ID counts. The same ID appearing
                            ' again later is processed again and added to the existing line.
                            If chuoi = _r("s_EncloseProduct_ID") Then Continue For
                            Dim sl_encloe As Double = 0, dem As Double = _r("f_Quantity")
                            ' One f_EncloseQuantity is granted for each full multiple of
                            ' f_Quantity reached. With f_Quantity 10, f_EncloseQuantity 2 and Qty
                            ' 25, the loop passes at 10 and 20 and gives 4. With Qty below 10 it
                            ' gives 0, and Addservice is still called.
                            While dem <= rw("Qty")
                                sl_encloe = sl_encloe + _r("f_EncloseQuantity")
                                dem = dem + _r("f_Quantity")
                            End While
                            Addservice(_r("s_EncloseProduct_ID"), sl_encloe)
                            chuoi = _r("s_EncloseProduct_ID")
                        Next
                    End If
                Next

                ' Totals are recomputed only after the discount columns have been written into the
                ' grid rows.
                SubTotal()
            End If
        Catch ex As Exception
            ' An exception stops the run, and any grid rows already changed keep their new values.
            ShowMsg(ex.Message, "Thông báo")
        End Try

    End Sub
    ''' <summary>
    ''' Looks up the product ID in the list bound to GridService and adds Qty to the first matching
    ''' line. With no match, it appends a promotional line with price 0, f_Convert 1 and product
    ''' details from clsPro.getInfo. It returns without change when GridService is not bound to such
    ''' a list.
    ''' </summary>
    Private Sub Addservice(ByVal Product_ID As String, ByVal Qty As Double)
        Dim lst As IList(Of MPR_ImportDetail) = GridService.DataSource

        If lst Is Nothing Then
            Return
        End If
        Dim i As Integer = 0
        Dim bCheck As Boolean = False
        While i < lst.Count
            Dim _row As MPR_ImportDetail = lst(i)
            If _row.s_Product_ID = Product_ID Then
                Dim _item As MPR_ImportDetail = _row
                _item.f_Quantity = _item.f_Quantity + Qty
                bCheck = True
                Exit While
            End If
            i = i + 1
        End While
        If bCheck = False Then
            Dim _rPromotion As New MPR_ImportDetail
            _rPromotion.s_Product_ID = Product_ID
            _rPromotion.f_Convert = 1
            _rPromotion.m_Price = 0
            _rPromotion.f_Quantity = Qty
            Dim clsProduct As MProduct = clsPro.getInfo(Product_ID, False)
            _rPromotion.Product_IDchar = clsProduct.s_Product_ID
            _rPromotion.Product_Name = clsProduct.s_Name
            _rPromotion.s_Unit = clsProduct.s_Unit
            ' i_IDsort is one past the current count, so new lines are numbered 1, 2, 3 in the
            ' order they are added.
            _rPromotion.i_IDsort = lst.Count + 1
            _rPromotion.b_isPromotion = True
            lst.Add(_rPromotion)
        End If
        ' The list is rebound and the rows refreshed so the grid shows the changed quantities.
        GridService.DataSource = lst
        GridService.Rows.Refresh(0)
    End Sub
#End Region
    ''' <summary>
    ''' The deposit label is visible only while paying from deposit. The amount comes from
    ''' getTienGoiDau for the selected object, or for an empty string when none is selected, and
    ''' "#,##0.##" shows 1234567.5 as "1,234,567.5".
    ''' </summary>
    Private Sub RFromDeposit_CheckedChanged(sender As Object, e As System.EventArgs) Handles RFromDeposit.CheckedChanged
        lbDeposit.Visible = RFromDeposit.Checked
        If RFromDeposit.Checked = True Then
            Dim sObject As String = ""
            If (cboObject.Value Is Nothing) = False Then
                sObject = cboObject.Value
            End If
            Dim dDeposit As Double = bO.getTienGoiDau("", sObject)
            lbDeposit.Text = Format(dDeposit, "#,##0.##")
        End If
    End Sub

    Private Sub RPayCash_CheckedChanged(sender As Object, e As System.EventArgs) Handles RPayCash.CheckedChanged
        ' Keeps the label in step when the other payment option is toggled.
        lbDeposit.Visible = RFromDeposit.Checked
    End Sub

    Private Sub dtImportDate_ValueChanged(sender As Object, e As System.EventArgs) Handles dtImportDate.ValueChanged
        ' A new number is fetched only for an unsaved document (txtSID empty) and only when the
        ' calendar day changes, so a time-only change does nothing.
        If txtSID.Text <> "" OrElse Format(dtValueOLD, "dd/MM/yyyy") = Format(dtImportDate.Value, "dd/MM/yyyy") Then Exit Sub
        dtValueOLD = dtImportDate.Value
        getNumberID()
    End Sub

    Private Sub lbStore_Click(sender As Object, e As System.EventArgs) Handles lbStore.Click
        If grid.Rows.Count = 0 Then Return
        If cboStore.Value Is Nothing Then Return
        Dim dtGrid As DataTable = grid.DataSource
        If dtGrid Is Nothing Then Exit Sub
        ' Asks for confirmation before overwriting the store on every live row.
        If ShowMsgYesNo("Có thật sự thay đổi theo kho hàng: " & cboStore.Text & "?", "Thông báo") <> Windows.Forms.DialogResult.Yes Then Exit Sub
        For Each rs As DataRow In dtGrid.Rows
            If rs.RowState = DataRowState.Deleted Then Continue For
            rs("s_Store_ID") = cboStore.Value
            rs("Store_Name") = cboStore.Text
        Next
        grid.Rows.Refresh(0)
    End Sub

    Private Sub Ch2_CheckedChanged(sender As Object, e As System.EventArgs) Handles Ch2.CheckedChanged
        ChangeLayOutFilter()
    End Sub
    ''' <summary>
    ''' The second filter box shows only when Ch2 is checked. The first box fills the width on its
    ''' own, or docks left to share the space.
    ''' </summary>
    Private Sub ChangeLayOutFilter()
        txtFind2.Visible = Ch2.Checked
        If Not Ch2.Checked Then
            txtFind1.Dock = DockStyle.Fill
        Else
            txtFind1.Dock = DockStyle.Left
        End If
    End Sub
    ''' <summary>
    ''' The product-grid tooltip and bottom label appear only when GridProduct has rows; their text
    ''' comes from clsLang by numeric ID.
    ''' </summary>
    Private Sub SetLabelStatus()
        If GridProduct.Rows.Count > 0 Then
            ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 312))
            LabelBottom.Visible = True
        Else
            ToolTip1.SetToolTip(GridProduct, "")
            LabelBottom.Visible = False
        End If
        ToolTip1.SetToolTip(grid, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 1586))
    End Sub

    Private Sub txtPhone_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        ' On Enter with a phone number, the object is selected only when the lookup returns one
        ' with a non-empty ID; otherwise nothing happens.
        If e.KeyCode = Windows.Forms.Keys.Enter AndAlso txtPhone.Text <> "" Then
            Dim clsObject As MLS_Objects = bObject.getInfoByPhone(txtPhone.Text)
            If clsObject IsNot Nothing AndAlso clsObject.s_ID <> "" Then
                SelectObject(clsObject.s_ID)
            End If
        End If
    End Sub

#Region "TEXTBOX Filter"
    ''' <summary>
    ''' Selecting all on entry lets typing replace the current filter text.
    ''' </summary>
    Private Sub txtFind_Enter(sender As Object, e As System.EventArgs) Handles txtFind1.Enter, txtFind2.Enter
        Dim txt As UltraWinEditors.UltraTextEditor = sender
        If txt.Text <> "" Then
            txt.SelectAll()
        End If

    End Sub
    Private Sub txtFind_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtFind1.KeyDown, txtFind2.KeyDown
        Dim txt As UltraWinEditors.UltraTextEditor = sender
        Select Case e.KeyCode
            ' Up and Down move focus into the product grid. Enter adds products only when there is
            ' filter text and the grid has rows.
            Case Keys.Down
                GridProduct.Focus()
            Case Keys.Up
                GridProduct.Focus()
            Case Keys.Enter
                If txt.Text <> "" Then
                    If GridProduct.Rows.Count > 0 Then
                        AddMultiProduct(False)
                    End If
                End If
        End Select
    End Sub
    Private Sub txtFind_ValueChanged(sender As Object, e As System.EventArgs) Handles txtFind1.ValueChanged, txtFind2.ValueChanged
        ' Every edit in either box refilters the product list.
        FilterProduct()

    End Sub

#End Region
    Private Sub T_ViewImage_Click(sender As Object, e As System.EventArgs) Handles T_ViewImage.Click
        Dim _App As UltraGridRow = GridProduct.ActiveRow
        ' Returns when there is no active row or its index is -1; the row's s_ID is the key passed
        ' to the photo form.
        If _App Is Nothing OrElse _App.Index = -1 Then Return
        Dim sPic As String
        sPic = _App.Cells("s_ID").Value.ToString
        Dim frm As New frmProductPhoto
        frm.ShowForm(sPic)
    End Sub

    Private Sub T_AddImage_Click(sender As Object, e As System.EventArgs) Handles T_AddImage.Click
        Dim _App As UltraGridRow = GridProduct.ActiveRow
        If _App Is Nothing OrElse _App.Index = -1 Then Return
        Dim sPic As String
        sPic = _App.Cells("s_ID").Value.ToString
        If AddImageProduct(sPic) Then
            ShowMsgInfo("Done", "Thông báo")
        End If
    End Sub
    ''' <summary>
    ''' Opens FrmNewOutcome for the selected object, treating "-1" as none. A non-empty result with
    ''' an object selected refreshes the debt. For a saved document, the import date keeps its day
    ''' and takes its time from ngayserver.
    ''' </summary>
    Private Sub CallIncome()
        Try
            If Not bntIncome.Visible Then Return
            Dim sObject As String = ""
            If cboObject.Value IsNot Nothing AndAlso cboObject.Value <> "-1" Then
                sObject = cboObject.Value
            End If
            Dim frm As New FrmNewOutcome
            If frm.ShowForm("", "", sObject) <> "" Then
                If sObject <> "" Then
                    GetDebt()
                    If txtSID.Text <> "" Then
                        ' The value is built as a "yyyy-MM-dd HH:mm:ss" string, so only the time
                        ' part changes.
                        dtImportDate.Value = Format(dtImportDate.Value, "yyyy-MM-dd") & " " & Format(ModMain.ngayserver(), "HH:mm:ss")
                    End If
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    Private Sub bntIncome_Click(sender As Object, e As System.EventArgs) Handles bntIncome.Click
        CallIncome()
    End Sub

End Class
