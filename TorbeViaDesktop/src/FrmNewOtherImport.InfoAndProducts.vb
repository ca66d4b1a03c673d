' Fills and maintains the import-voucher form: it loads a saved voucher into the controls, clears
' them for a new one, and builds the product lines in grid. Product lines come from a product
' picker, a barcode, or rows of a stock-check grid. All of these paths end in AddProduct, which
' appends to or merges into the List(Of MPR_ImportDetail) bound to grid. SubTotal then
' recalculates each line's total and the voucher total from that same list. sCheckID, fEdit,
' fShowMess and f_CellUpdate are form-level flags shared across these methods.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Desktop.ModMain
Imports TorbeVia.BLL.Ld
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System.Collections.Generic
Partial Public Class FrmNewOtherImport
    Inherits System.Windows.Forms.Form

#Region "BLL Class"
#End Region


#Region "ONLOAD"

    ''' <summary>
    ''' Fills every control from the record returned by cls.getInfo(ID) and keeps the old voucher
    ''' number, ID and import date for later comparison. LoadCombo must run before the combos are
    ''' given values, so that their data sources exist when they are read.
    ''' </summary>
    Public Sub Loadinfo(ByVal ID As String)
        Security()
        Dim cls_QLSX As New MLs_Imports
        cls_QLSX = cls.getInfo(ID)
        sNumberIDOld = cls_QLSX.s_Import_ID
        sIDOld = cls_QLSX.s_ID
        s_NumberDownload = cls_QLSX.s_NumberDownload

        tbmanager.Tools("btnFirst").SharedProps.Visible = True
        tbmanager.Tools("btnPre").SharedProps.Visible = True
        tbmanager.Tools("btnNext").SharedProps.Visible = True
        tbmanager.Tools("btnLast").SharedProps.Visible = True
        txtSID.Text = cls_QLSX.s_ID
        txtIDSort.Text = CStr(cls_QLSX.i_IDSort)
        LoadCombo()
        ' SliptSophieu splits the stored voucher number; element 0 goes to the number box and
        ' element 1 to the date box.
        Dim arr As String() = SliptSophieu(cls_QLSX.s_Import_ID)
        txtNumID.Text = arr(0)
        txtDateID.Text = arr(1)

        cboModeImport.Value = cls_QLSX.i_Item_ID

		Dim dt As DataTable = cboObject.DataSource
		Dim r As DataRow() = Nothing
		If dt IsNot Nothing Then
			r = dt.Select("s_ID='" & cls_QLSX.s_Object_ID.Replace("'", "''") & "'")
			' A matching object row that is flagged invalid is switched back to valid, so the
			' saved object can still be shown. When no row matches, SelectObject locates the
			' object through its group.
			If r.Length > 0 Then
                If Not r(0)("b_Valid") Then
                    r(0)("b_Valid") = True
                End If
                cboObject.Value = cls_QLSX.s_Object_ID
            Else
                SelectObject(cls_QLSX.s_Object_ID)
            End If
		End If

        dt = cboEmployee.DataSource
        r = dt.Select("s_ID='" & cls_QLSX.s_EmployeeID.Replace("'", "''") & "'")
        If r.Length > 0 Then
            ' Clearing dt_Holidays on the saved employee's row makes that row the same as ordinary
            ' rows before the combo is set to it.
            If Not IsDBNull(r(0)("dt_Holidays")) Then
                r(0)("dt_Holidays") = DBNull.Value
			End If
		End If
        cboEmployee.Value = cls_QLSX.s_EmployeeID
		s_NumberDownload = cls_QLSX.s_NumberDownload

		txtChar.Text = cls_QLSX.s_Char
		txtInvoice.Text = cls_QLSX.s_Invoice
		dtImportDate.Value = cls_QLSX.dt_ImportDate
		dtOLDDate = cls_QLSX.dt_ImportDate

		txtNote.Text = cls_QLSX.s_Note

		txtCreator.Text = cls_QLSX.s_UserCreate
		txtEditor.Text = cls_QLSX.s_UserEdit
        txtDateCreate.Text = cls_QLSX.dt_Create.ToString("dd/MM/yyyy hh:mm tt")
        txtDateEdit.Text = cls_QLSX.dt_LastUpdate.ToString("dd/MM/yyyy hh:mm tt")
        txtEndTotal.Text = Format(cls_QLSX.m_ImportTotal, m_strFormatCur)

        grid.DataSource = cls_QLSX.ArrProduct
        ' Sums f_Quantity over the bound rows for the count label; this is the same figure
        ' SubTotal shows after any later edit.
        Dim sumQty As Double = 0
        For i As Integer = 0 To grid.Rows.Count - 1
            sumQty += CDbl(grid.Rows(i).Cells("f_Quantity").Value)
        Next

        ' The header store wins; if it is empty, the first product line's store is used, and with
        ' no lines the store combo is left unchanged.
        If cls_QLSX.s_Store_ID <> "" Then
            cboStore.Value = cls_QLSX.s_Store_ID
        ElseIf cls_QLSX.ArrProduct.Count > 0 Then
            If cls_QLSX.ArrProduct(0).s_Store_ID <> "" Then
                cboStore.Value = cls_QLSX.ArrProduct(0).s_Store_ID
            End If
        End If

        LabelCount.Visible = True
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng: ", 1497) & sumQty.ToString
	End Sub

    ''' <summary>
    ''' Looks the object up; if it exists, the group combo is set first and then the object, but
    ''' only when its group is present in the group list. An unknown object clears cboObject, and a
    ''' known object whose group is not listed leaves both combos unchanged.
    ''' </summary>
    Private Sub SelectObject(ByVal sSelect As String)
		Dim cls_ob As MLS_Objects = bObject.getInfo(sSelect, False)
		If cls_ob.s_ID <> "" Then
            If CboObjectGroup.DataSource IsNot Nothing Then
                Dim dt As DataTable = CboObjectGroup.DataSource
				Dim r As DataRow() = dt.Select("s_ID='" & cls_ob.s_ObjectGroup_ID.Replace("'", "''") & "'")
				If r.Length > 0 Then
                    CboObjectGroup.Value = cls_ob.s_ObjectGroup_ID
                    cboObject.Value = sSelect
                End If
			End If
        Else
            cboObject.Value = Nothing
        End If
	End Sub

    ''' <summary>
    ''' Resets the form for a new voucher with an empty bound list. A fresh voucher number is
    ''' requested only when fEdit is False.
    ''' </summary>
    Private Sub Clearinfo()
        grid.DataSource = New List(Of MPR_ImportDetail)
        GridUnit.Enabled = True
        grid.DisplayLayout.Bands(0).Columns("f_Quantity").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText

		txtChar.Text = ""
		txtInvoice.Text = ""
        txtEndTotal.Text = 0
		If fEdit = False Then
			getNumberID()
		End If

        txtNote.Text = ""
        LabelCount.Text = ""
        LabelCount.Visible = False
		dtImportDate.Enabled = True

		cboStore.ReadOnly = False
		' cl is never assigned, so it holds the default Color.Empty, which returns both combos to
		' their default back colour after AddProFromCheckStore may have locked them.
		Dim cl As Color
		cboStore.Appearance.BackColor = cl

		cboModeImport.ReadOnly = False
		cboModeImport.Appearance.BackColor = cl

		' Clearing sCheckID detaches the form from any stock check that AddProFromCheckStore
		' linked earlier.
		sCheckID = ""
        SelectProductChange()
    End Sub

	''' <summary>
	''' Reloads the objects and clears the chosen object and its contact fields. The object controls
	''' are disabled when the import mode equals a non-empty m_s_PayImport or when b_supplier is
	''' False, and enabled otherwise. The group list is loaded only on first enable.
	''' </summary>
	Private Sub FilterObject(ByVal ID As String, ByVal b_supplier As Boolean)
		LoadObject()

        CboObjectGroup.Value = Nothing
		cboObject.Value = Nothing

		txtAddress.Text = ""
		txtPhone.Text = ""

        Dim dt As DataTable = Nothing
        Dim fDisable As Boolean
        If cboModeImport.Value = m_s_PayImport AndAlso m_s_PayImport <> "" Then
            fDisable = True
        ElseIf b_supplier Then
            fDisable = False
        Else
            fDisable = True
        End If

        If fDisable Then
            LinkGroupObject.Enabled = False
			CboObjectGroup.Enabled = False
            LinkObject.Enabled = False
            cboObject.Enabled = False
            lblDC_SDT.Enabled = False
            txtAddress.Enabled = False
            txtPhone.Enabled = False
        Else
            LinkGroupObject.Enabled = True
            CboObjectGroup.Enabled = True
            LinkObject.Enabled = True
            cboObject.Enabled = True
            lblDC_SDT.Enabled = True
            txtAddress.Enabled = True
			txtPhone.Enabled = True
			If CboObjectGroup.DataSource Is Nothing Then
				LoadObjectGroup()
			End If
        End If
	End Sub

    ' them san pham
    Public Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double, ByVal Price As Double, ByVal IsSubTotal As Boolean, ByVal IsFocusQty As Boolean, Optional ByVal Unit As String = "", Optional Note As String = "")
        ' A missing data source is replaced by an empty list, so lst below is never Nothing.
        If grid.DataSource Is Nothing Then
            grid.DataSource = New List(Of MPR_ImportDetail)
        End If
        Dim lst As IList(Of MPR_ImportDetail) = grid.DataSource
        Dim MS_ImportDetail As New MPR_ImportDetail
        Dim pr As MProduct = bPro.getInfo(Product_ID, False)

        ' An unknown product is skipped silently; a product that exists but is not visible is
        ' rejected with a message.
        If pr.s_ID = "" Then Exit Sub

        If Not pr.b_Visible Then
            ShowMsg("Mặt hàng [" & pr.s_Product_ID & "] không có hiệu lực", m_MsgCaption)
            Exit Sub
        End If

        ' A Price of -1 means no price was given, so the product's purchase price is used.
        If Price = -1 Then Price = pr.m_UnitPurchase
        MS_ImportDetail.s_Note = Note
        MS_ImportDetail.s_Product_ID = pr.s_ID
        MS_ImportDetail.Product_IDchar = pr.s_Product_ID
        MS_ImportDetail.Product_Name = pr.s_Name
        MS_ImportDetail.s_Specification = pr.s_Specification
        MS_ImportDetail.s_Quantification = pr.s_Quantification
        MS_ImportDetail.s_Color = pr.s_Color

        MS_ImportDetail.i_Grossweight = pr.i_Grossweight
        MS_ImportDetail.i_Netweight = pr.i_Netweight
        MS_ImportDetail.f_Quantity = Qty

        MS_ImportDetail.s_Store_ID = ""

        Dim dtU As DataTable = bPro.getListUnitImport("", "", pr.s_ID)
        Dim r As DataRow()
        ' An explicit unit is matched by unit name or unit ID; sorting on b_DefaultImport desc
        ' puts the default import unit first when several rows match. The passed price is taken
        ' as-is, already per that unit.
        If Unit <> "" Then    'nhap don vi tinh ra thi theo don vi tinh
            r = dtU.Select("s_Unit='" & Unit.Replace("'", "''") & "' OR s_ID='" & Unit.Replace("'", "''") & "'", "b_DefaultImport desc")
            If r.Length > 0 Then
                MS_ImportDetail.s_Unit = r(0)("s_Unit")
                MS_ImportDetail.f_Convert = CDbl(r(0)("f_ConvertedQuantity"))
            Else
                MS_ImportDetail.s_Unit = pr.s_Unit
                MS_ImportDetail.f_Convert = 1
            End If

            MS_ImportDetail.m_Price = Price
            MS_ImportDetail.m_OriPrice = MS_ImportDetail.m_Price
        Else    'khong nhap thi lay mac dinh
            ' With no unit given, the default import unit is used and the base price is scaled by
            ' its conversion. For example, a purchase price of 5 with a conversion of 12 gives
            ' m_Price 60 and m_OriPrice 5. A conversion of 0 is forced to 1 to avoid dividing by
            ' zero.
            r = dtU.Select("s_Product_ID='" & Product_ID.Replace("'", "''") & "'", "b_DefaultImport desc")
            If r.Length > 0 Then
                MS_ImportDetail.s_Unit = r(0)("s_Unit")
                MS_ImportDetail.f_Convert = CDbl(r(0)("f_ConvertedQuantity"))
            Else
                MS_ImportDetail.s_Unit = pr.s_Unit
                MS_ImportDetail.f_Convert = 1
            End If
            If MS_ImportDetail.f_Convert = 0 Then
                MS_ImportDetail.f_Convert = 1
            End If
            MS_ImportDetail.m_Price = Price * MS_ImportDetail.f_Convert
            MS_ImportDetail.m_OriPrice = MS_ImportDetail.m_Price / MS_ImportDetail.f_Convert

        End If
        If cboStore.Value IsNot Nothing Then
            MS_ImportDetail.s_Store_ID = cboStore.Value
        End If
        ' When merging is on, a line with the same product, unit, price and discounts absorbs the
        ' quantity instead of adding a row. The new line's discounts are never set here, so they
        ' hold default values. In that case the method leaves before focusing the quantity cell.
        If mbc.isSumQty Then
            Dim fexist As Boolean = False
            For Each b As MPR_ImportDetail In lst
                If b.s_Product_ID = pr.s_ID AndAlso b.s_Unit = MS_ImportDetail.s_Unit _
                    AndAlso b.m_Price = MS_ImportDetail.m_Price AndAlso b.f_Discount = MS_ImportDetail.f_Discount _
                    AndAlso b.m_Discount = MS_ImportDetail.m_Discount Then
                    b.f_Quantity += Qty
                    fexist = True
                    Exit For
                End If
            Next
            If fexist Then
                grid.Rows.Refresh(RefreshRow.ReloadData)
                If IsSubTotal Then
                    SubTotal()
                End If
                Exit Sub
            End If
        End If
        MS_ImportDetail.m_Total = MS_ImportDetail.f_Quantity * MS_ImportDetail.m_Price
        lst.Add(MS_ImportDetail)
        grid.Rows.Refresh(RefreshRow.ReloadData)

        If IsSubTotal Then
            SubTotal()
        End If
        If IsFocusQty Then
            FocusQuantityGrid()
        End If
    End Sub
#Region "ADD PRODUCT FROM CHECK STORE"
    ' add San pham tu kiem kho
    Public Sub AddProFromCheckStore(ByVal gr As UltraGrid, ByVal CheckStoreDate As Date, ByVal CheckID As String, ByVal Store_ID As String)
		' Starts a fresh voucher tied to the stock check in CheckID. The store combos are fixed to
		' Store_ID and the date to the check date.
		sCheckID = CheckID
		grid.DataSource = New List(Of MPR_ImportDetail)
		LoadCombo()
		cboStore.Value = Store_ID
		cboStore.ReadOnly = True
		cboStore1.ReadOnly = True
		dtImportDate.Value = CheckStoreDate

		' With a pay-import mode configured, the mode is locked and the object fields are
		' disabled. An empty employee combo then takes its second row when at least two rows
		' exist.
		If m_s_PayImport <> "" Then
			cboModeImport.Value = m_s_PayImport
			cboModeImport.ReadOnly = True
            LinklbModeImport.Enabled = False

            LinkGroupObject.Enabled = False
            CboObjectGroup.Enabled = False
            LinkObject.Enabled = False
            cboObject.Enabled = False
            lblDC_SDT.Enabled = False
            txtAddress.Enabled = False
            txtPhone.Enabled = False
            If cboEmployee.Enabled Then
                If cboEmployee.Value Is Nothing Then
                    If cboEmployee.Rows.Count >= 2 Then
                        cboEmployee.Rows(1).Selected = True
                    Else
                        cboEmployee.Value = Nothing
                    End If
                End If
            End If
		End If

		' Only shortfalls are imported. For example, a stock figure of 8 against a counted f_Qty
		' of 10 adds a line for 2, while equal or lower counts add nothing. Both values are
		' rounded through m_strFormatNum before comparing.
		Dim sl As Double = 0
		For Each r As UltraGridRow In gr.Rows
			Dim instock As Double = CDbl(Format(IsNull(r.Cells("f_InstockCurrent").Value, r.Cells("f_QtyRecords").Value), m_strFormatNum))
			Dim f As Double = CDbl(Format(IsNull(r.Cells("f_Qty").Value, 0), m_strFormatNum))
			If instock < f Then
				sl = f - instock
				' Each line is added without subtotal or focus, and SubTotal runs once after the
				' loop.
				AddProduct(r.Cells("s_Product_ID").Value, sl, -1, False, False, r.Cells("s_Unit").Value)
			End If
		Next
		SubTotal()
    End Sub
#End Region

#Region "Add with MUTILCHOOSE, find barcode  "

    ''' <summary>
    ''' Adds products from the barcode box or from the picker grid, using txtQuantity when it is
    ''' positive (otherwise 1) and txtPrice when it is non-zero (otherwise -1, the purchase price).
    ''' Returns False when nothing could be added.
    ''' </summary>
    Private Function AddMultiProduct(Optional ByVal Barcode As Boolean = False) As Boolean

        Dim i As Integer = 0
        Dim dtP As DataTable = CType(GridProduct.DataSource, DataTable)
        Dim Price As Double = -1
        Dim Qty As Double = 1
        If IsNumeric(txtQuantity.Text) AndAlso CDbl(txtQuantity.Text) > 0 Then
            Qty = CDbl(txtQuantity.Text)
        End If
        If IsNumeric(txtPrice.Text) AndAlso CDbl(txtPrice.Text) <> 0 Then
            Price = CDbl(txtPrice.Text)
        End If
        Dim Unit As String = ""
        If chkNoFilterProduct.Checked Or Barcode Then
            If txtBarcode.Text = "" Then Exit Function
            Dim ProductCode As String = ""
            Dim sBarcode As String = txtBarcode.Text
            ' PhantichCan receives the barcode and Qty; if it returns an empty string, the raw
            ' barcode is used for the code lookup.
            sBarcode = PhantichCan(txtBarcode.Text, Qty)
            If sBarcode = "" Then sBarcode = txtBarcode.Text
            Dim proid As String = bPro.getCode(sBarcode, ProductCode)
            ' fShowMess alternates between calls: an unknown code shows the message and clears the
            ' flag, and the next unknown code only sets it again, without a message.
            If proid = "" Then
                If fShowMess Then
                    ShowMsgMultiLang("Mã hàng chưa được định nghĩa!", 1002)
                    txtBarcode.Focus()
                    fShowMess = False
                    Return False
                Else
                    fShowMess = True
                    Return False
                End If
            End If
            AddProduct(proid, Qty, Price, True, True)
        Else
            ' With zero or one selected row the active row is added with the typed price. With
            ' several selected rows each is added at purchase price (-1), and the subtotal and
            ' focus run once at the end.
            If GridProduct.Selected.Rows Is Nothing OrElse GridProduct.Selected.Rows.Count <= 1 Then
                Dim r As UltraGridRow = GridProduct.ActiveRow
                If r Is Nothing OrElse r.Index = -1 Then
                    Return False
                End If
                AddProduct(r.Cells("s_ID").Value, Qty, Price, True, True)
            Else
                For Each r As UltraGridRow In GridProduct.Selected.Rows
                    AddProduct(r.Cells("s_ID").Value, Qty, -1, False, False)
                Next
                SubTotal()
                FocusQuantityGrid()
            End If
        End If
        Return True
    End Function
#End Region

	''' <summary>
	''' Puts the last grid row's f_Quantity cell into edit mode with its text selected, so the newly
	''' added quantity can be typed over. Any failure, such as an empty grid, is caught and ignored.
	''' </summary>
	Private Sub FocusQuantityGrid()
		Try
			grid.Focus()
            grid.Rows(grid.Rows.Count - 1).Activated = True
			grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Activated = True
			grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Selected = True
			If grid.ActiveCell.CanEnterEditMode Then
				grid.PerformAction(UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").SelectAll()
			End If
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' f_CellUpdate is held False while rows are rewritten and set True at the end. UpdateData
	''' commits any pending cell edit to the list before it is read.
	''' </summary>
	Public Sub SubTotal()
		f_CellUpdate = False
        Dim lst As IList(Of MPR_ImportDetail)
		Dim i_PriceImport As Decimal = 0
		Dim sumQty As Double = 0
        grid.UpdateData()
        lst = grid.DataSource
        If lst IsNot Nothing Then
            For Each r As MPR_ImportDetail In lst
                ' Each value is rounded through its display format so the stored figures match
                ' what the grid shows.
                r.m_Price = CDbl(Format(r.m_Price, m_strFormatCur))
                r.f_Quantity = Format(r.f_Quantity, m_strFormatNum)
                r.m_Discount = CDbl(Format(r.m_Discount, m_strFormatCur))
                r.f_Discount = Format(r.f_Discount, m_strFormatNum)
                r.f_Discount2 = Format(r.f_Discount2, m_strFormatNum)
                ' For example, quantity 2, price 100, m_Discount 10 and f_Discount 5 give 2 × 90 ×
                ' 0.95 = 171. The amount discount applies per unit before the percent discount.
                ' f_Discount2 is rounded but not used in the total.
                r.m_Total = CDbl(Format(r.f_Quantity * (r.m_Price - r.m_Discount) * (1 - r.f_Discount / 100), m_strFormatCur))
                i_PriceImport += r.m_Total
                sumQty += (r.f_Quantity)
            Next
            grid.Rows.Refresh(RefreshRow.ReloadData)
        End If
        ' With no bound list the total shows as 0 and the count label reads 0.
        txtEndTotal.Text = Format(i_PriceImport, m_strFormatCur)

        LabelCount.Visible = True
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng", 1497) & ": " & sumQty.ToString

        f_CellUpdate = True
    End Sub
#End Region
End Class
