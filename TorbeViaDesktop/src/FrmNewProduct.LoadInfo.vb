' Fills the product form from a stored product record, applies language text to its menus and
' toolbar, and detects whether a product's values have changed. LoadInfo fetches the record by ID
' through cls and copies it into text boxes, check boxes, combos and four grids. It also stores
' the make-product list and two numbers in form-level fields. In copy mode it gives the record's
' unit and make-product rows new IDs before binding them. compareObjectEdit reports a change
' against a reference product, or against empty defaults when there is no reference.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TD.SandBar

Partial Public Class FrmNewProduct
    Inherits System.Windows.Forms.Form

#Region "Khai bao bien"

#End Region

#Region "thu tuc"

    ''' <summary>
    ''' Does nothing if the fetched record has an empty s_ID. Otherwise LoadCombo runs before any
    ''' combo Value below is assigned, and every control is then overwritten from the record.
    ''' </summary>
    Public Sub LoadInfo(ByVal SID As String)
        Dim obj As MProduct = cls.getInfo(SID, True)
        If obj.s_ID = "" Then Exit Sub
        LoadCombo()
        LinkViewIMG.Visible = True
        LinkAddIMG.Visible = True
        ' The first, previous, next and last navigation buttons are shown only once an existing
        ' record has been loaded.
        tbManager.Tools("btnFirst").SharedProps.Visible = True
        tbManager.Tools("btnPre").SharedProps.Visible = True
        tbManager.Tools("btnNext").SharedProps.Visible = True
        tbManager.Tools("btnLast").SharedProps.Visible = True
        txtDiscount.Text = obj.f_Discount
        txtDisEmp.Text = obj.DisEmp
        ChMobi.Checked = obj.IsMobi
        chValid.Checked = obj.b_Visible
        txtIDSort.Text = obj.i_Ordinal.ToString
        txtSID.Text = obj.s_ID
        txtProduct_ID.Text = obj.s_Product_ID
        txtItemCode.Text = obj.ItemCode
        txtName.Text = obj.s_Name
        txtSName.Text = obj.s_SName
        cboUnit.Text = obj.s_Unit
        cboGroup.Value = obj.s_ProductGroupID
        txtSpecification.Text = obj.s_Specification
        txtQuantification.Text = obj.s_Quantification
        txtColor.Text = obj.s_Color
        chkSerial.Checked = obj.isSerial
        'phan cap
        Call phancap(obj.s_Level_ID)
        'phan cap
        txtUnitPurchase.Text = Format(obj.m_UnitPurchase, m_strFormatCur)
        txtMaxInstock.Text = obj.f_MaxInstock.ToString
        txtDiscountBuy.Text = obj.f_DiscountBuy
        txtTaxImport.Text = obj.f_taxImport.ToString
        txtNoteImport.Text = obj.s_NoteImport
        cboObject.Value = obj.s_Object_ID
        txtUnitPrice.Text = Format(obj.m_UnitPrice, m_strFormatCur)
        txt_fUnitPrice.Text = obj.f_UnitPrice.ToString
        txtMinInstock.Text = obj.f_MinInstock.ToString
        txtTaxOrder.Text = obj.f_taxExcise.ToString
        txtNoteOrder.Text = obj.s_NoteOrder
        ' Only the first package feeds the size and weight boxes. With an empty package list these
        ' boxes keep whatever text they already held.
        If obj.ArrPackage.Count > 0 Then
            txtGrossW.Text = obj.ArrPackage(0).i_Grossweight
            txtHeight.Text = obj.ArrPackage(0).i_Height
            txtLong.Text = obj.ArrPackage(0).i_Length
            txtNetW.Text = obj.ArrPackage(0).i_Netweight
            txtWidth.Text = obj.ArrPackage(0).i_Width
        End If
        txtVAt.Text = obj.f_taxVAT.ToString
        chIsTax.Checked = obj.b_isTax
        chStock.Checked = obj.b_Stock
        ' "#,##0" adds thousands separators and drops decimals, so 1234 is shown as "1,234".
        txtNOverDate.Text = Format(obj.i_nOrverDate, "#,##0")
        radIsService.Checked = obj.b_IsService
        chIsMaterial.Checked = obj.b_IsMaterial
        chIsEndProduct.Checked = obj.b_IsEndProduct
        ' The end-product link follows the check box just set, so it is hidden for records that
        ' are not end products.
        If chIsEndProduct.Checked Then
            LinkEndProduct.Visible = True
        Else
            LinkEndProduct.Visible = False
        End If
        txtNote.Text = obj.s_Note
        txtNoteTemp.Text = obj.s_NoteTemp
        txtCreator.Text = obj.s_UserCreate
        txtEditor.Text = obj.s_UserEdit
        txtDateCreate.Text = obj.dt_Create.ToString
        txtDateEdit.Text = obj.dt_LastUpdate.ToString
        ' In copy mode each unit and make-product row gets a fresh GUID, so the copied rows no
        ' longer carry the source record's IDs. This happens before GridUnit is bound, so the grid
        ' shows the new IDs.
        If IsCopy Then
            For Each itm As MPR_Product_Units In obj.ArrUnit
                itm.s_ID = Guid.NewGuid.ToString
            Next

            For Each it As MPR_MakeProduct In obj.ArrMakeProduct
                it.s_ID = Guid.NewGuid.ToString
            Next
        End If
        GridUnit.DataSource = obj.ArrUnit
        ' ReloadData makes the grid re-read the newly assigned list rather than keep rows it
        ' displayed earlier.
        GridUnit.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        ' FillUnitDefault receives the same list the grid is bound to, after any copy-mode ID
        ' changes.
        FillUnitDefault(obj.ArrUnit)

        ' Load du lao dong dinh muc
        GridUnitPrice.DataSource = obj.ArrUnitPrice
        GridUnitPrice.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        'end
        'Load ket cau thanh pham
        arrMakeProduct = obj.ArrMakeProduct
        mslmau = obj.f_TemplNum
        msotp = obj.f_NumEndPro
        ' Save-and-close is hidden whenever an existing record is loaded.
        tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        cboColor.Value = obj.s_Color_ID
        GridPrice.DataSource = obj.ArrPrice
        GridPrice.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        'end
        GridColor.DataSource = obj.ArrColor
        GridColor.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub

    Private Sub FormatLang()
        ' In VB, ctr(4) sets an upper bound of 4, so the array holds five menus, indexes 0 to 4.
        Dim ctr(4) As ContextMenuStrip
        ctr(0) = ctMenuPic1
        ctr(1) = ctMenuPic2
        ctr(2) = ctMenuPic3
        ctr(3) = ctMenuUnit
        ctr(4) = ctMenuUnitPrice
        Dim tbar(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        tbar(0) = tbManager
        ' Passes the same five menus and the toolbar manager as LoadLang, with this form as the
        ' owner argument. The window is opened non-modally.
        Dim frm As New FrmFormatLangForm( _
            ctr, Nothing, tbar, _
            Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Applies language code lang to the same control set as FormatLang, so the two arrays must be
    ''' kept in step when menus are added.
    ''' </summary>
    Private Sub LoadLang(ByVal lang As Integer)

        Dim ctr(4) As ContextMenuStrip
        ctr(0) = ctMenuPic1
        ctr(1) = ctMenuPic2
        ctr(2) = ctMenuPic3
        ctr(3) = ctMenuUnit
        ctr(4) = ctMenuUnitPrice
        Dim tbar(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        tbar(0) = tbManager
        clsLang.FormatLang(lang, ctr, Nothing, _
            tbar, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    ''' <summary>
    ''' Returns True at the first field where m1 differs from m2. When m2 is Nothing, m1 is instead
    ''' compared with the defaults of a blank product.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MProduct, ByVal m2 As MProduct) As Boolean
        If m2 IsNot Nothing Then
            If m1.b_Visible <> m2.b_Visible Then Return True
            If m1.s_Product_ID <> m2.s_Product_ID Then Return True
            If m1.s_Name <> m2.s_Name Then Return True
            If m1.s_SName <> m2.s_SName Then Return True
            If m1.s_Unit <> m2.s_Unit Then Return True
            If m1.s_ProductGroupID <> m2.s_ProductGroupID Then Return True 'chuoi 
            If m1.s_Specification <> m2.s_Specification Then Return True
            If m1.s_Quantification <> m2.s_Quantification Then Return True
            If m1.s_Color <> m2.s_Color Then Return True
            If m1.m_UnitPurchase <> m2.m_UnitPurchase Then Return True 'tien
            If m1.f_MaxInstock <> m2.f_MaxInstock Then Return True 'double
            If m1.f_taxImport <> m2.f_taxImport Then Return True 'double
            If m1.s_NoteImport <> m2.s_NoteImport Then Return True
            If m1.m_UnitPrice <> m2.m_UnitPrice Then Return True 'tien
            If m1.f_MinInstock <> m2.f_MinInstock Then Return True 'double
            If m1.f_taxExcise <> m2.f_taxExcise Then Return True 'double
            If m1.s_NoteOrder <> m2.s_NoteOrder Then Return True
            If m1.f_taxVAT <> m2.f_taxVAT Then Return True
            If m1.b_isTax <> m2.b_isTax Then Return True
            If m1.i_nOrverDate <> m2.i_nOrverDate Then Return True
            If m1.b_IsMaterial <> m2.b_IsMaterial Then Return True
            If m1.b_IsEndProduct <> m2.b_IsEndProduct Then Return True
            If m1.b_IsService <> m2.b_IsService Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.s_NoteTemp <> m2.s_NoteTemp Then Return True
            Dim itm1 As IList(Of MPR_Package) = New List(Of MPR_Package)
            Dim itm2 As IList(Of MPR_Package) = New List(Of MPR_Package)
            Dim itmx As New MPR_Package
            itm1 = m1.ArrPackage
            itm2 = m2.ArrPackage
            ' If the reference has no packages, the method returns False without comparing
            ' packages. The flags after the package checks were already compared above.
            If itm2.Count = 0 Then Return False
            ' Indexing itm1(0) requires m1.ArrPackage to hold at least one package whenever m2's
            ' list is non-empty.
            If itm1(0).i_Grossweight <> itm2(0).i_Grossweight Then Return True
            If itm1(0).i_Height <> itm2(0).i_Height Then Return True
            If itm1(0).i_Length <> itm2(0).i_Length Then Return True
            If itm1(0).i_Netweight <> itm2(0).i_Netweight Then Return True
            If itm1(0).i_Width <> itm2(0).i_Width Then Return True
            If itm1(0).s_package <> itm2(0).s_package Then Return True
            If m1.b_IsService <> m2.b_IsService Then Return True
            If m1.b_IsEndProduct <> m2.b_IsEndProduct Then Return True
            If m1.b_IsMaterial <> m2.b_IsMaterial Then Return True
        Else
            ' With no reference, any non-empty text or non-zero number counts as a change.
            If m1.s_Name <> "" Then Return True
            If m1.s_SName <> "" Then Return True
            If m1.s_Specification <> "" Then Return True
            If m1.s_Quantification <> "" Then Return True
            If m1.s_Color <> "" Then Return True
            If m1.m_UnitPurchase <> 0 Then Return True 'tien
            If m1.f_MaxInstock <> 0 Then Return True 'double
            If m1.f_taxImport <> 0 Then Return True 'double
            If m1.f_taxExcise <> 0 Then Return True 'double
            If m1.s_NoteImport <> "" Then Return True
            If m1.m_UnitPrice <> 0 Then Return True 'tien
            If m1.f_MinInstock <> 0 Then Return True 'double
            If m1.s_NoteOrder <> "" Then Return True
            If m1.f_taxVAT <> 0 Then Return True
            ' The blank default for b_isTax is True, so an unticked tax box alone marks a new
            ' product as changed.
            If m1.b_isTax <> True Then Return True
            If m1.i_nOrverDate <> 0 Then Return True 'Integer
            If m1.s_Note <> "" Then Return True

            Dim itm1 As IList(Of MPR_Package) = New List(Of MPR_Package)
            itm1 = m1.ArrPackage
            ' The package list of m1 must contain at least one item here, or this line fails.
            If itm1(0).i_Grossweight <> 0 Then Return True
            If itm1(0).i_Height <> 0 Then Return True
            If itm1(0).i_Length <> 0 Then Return True
            If itm1(0).i_Netweight <> 0 Then Return True
            If itm1(0).i_Width <> 0 Then Return True
            If itm1(0).s_package <> "" Then Return True
        End If
        ' Fields not checked above, such as ItemCode, f_Discount, IsMobi and the unit, price and
        ' colour lists, never make the result True.
        Return False
    End Function

#End Region
End Class
