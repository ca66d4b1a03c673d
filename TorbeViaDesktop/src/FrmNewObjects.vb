' Fills a customer/supplier edit form from an MLS_Objects record, builds a fresh record back from
' the controls, and decides whether the user has unsaved changes. LoadInfo fills the controls
' after LoadCombo has run. setInfo reverses the same mappings: the 1900 year, the payment index,
' the currency format and the photos. compareObjectEdit takes the record that setInfo builds and
' checks it either against a loaded record or against blank defaults. The contacts grid's
' DataSource is a shared IList: EditContact hands it to the contact dialog and setInfo puts it
' into arrContact. EnableTaskCustomer sets toolbar visibility from the customer and supplier check
' boxes.
Imports System.Text.RegularExpressions

Partial Public Class FrmNewObject
    Inherits Form

    ''' <summary>
    ''' Returns before touching any control when the fetched record has an empty s_ID, so a failed
    ''' lookup leaves the form as it was.
    ''' </summary>
    Public Sub LoadInfo(Byval SID As String)
        Dim M_DB As TorbeVia.Model.MLS_Objects = b.getInfo(SID, True)
        If M_DB.s_ID = "" Then Return

        LoadCombo()
        With M_DB
            CCCD.Text = .CCCD
            Company.Text = .Company
            ' The record-navigation tools are made visible only on this loading path.
            tbManager.Tools("btnFirst").SharedProps.Visible = True
            tbManager.Tools("btnPre").SharedProps.Visible = True
            tbManager.Tools("btnNext").SharedProps.Visible = True
            tbManager.Tools("btnLast").SharedProps.Visible = True
            GridContact.DataSource = .arrContact
            GridContact.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)

            ' Year 1900 stands for no year of birth, and setInfo writes 1900 back when the first
            ' year entry is chosen. For example, DOB 1900-05-12 loads as the first year entry,
            ' month 5 and day 12.
            If .DOB.Year <> 1900 Then
                cboYear.Text = .DOB.Year
            Else
                cboYear.SelectedIndex = 0
            End If

            cboMonth.Text = .DOB.Month
            cboDay.Text = .DOB.Day
            ' setInfo reads this back with CInt, so the box must hold a whole number when saving.
            txtIDSort.Text = .i_Ordinal.ToString

            chCustomer.Checked = .b_Customer
            chSupplier.Checked = .b_Supplier

            txtSID.Text = .s_ID
            txtObjectID.Text = .s_Object_ID
            txtName.Text = .s_Name

            ' The check box is disabled only when CheckHide_Cus returns True for this ID and the
            ' box is already checked, so a set customer flag cannot be cleared. An unchecked box
            ' stays editable.
            If b.CheckHide_Cus(txtSID.Text) Then
                If chCustomer.Checked Then
                    chCustomer.Enabled = False
                End If
            End If
            If b.CheckHide_Sup(txtSID.Text) Then
                If chSupplier.Checked Then
                    chSupplier.Enabled = False
                End If
            End If
            ' The amounts are shown with the shared currency format, and setInfo parses them back
            ' with CDbl.
            txtCurIncome.Text = Format(.m_CurIncome, ModMain.m_strFormatCur)
            txtCurOutcome.Text = Format(.m_CurOutcome, ModMain.m_strFormatCur)
            cboGroup.Value = .s_ObjectGroup_ID
            Dim d() As DataRow
            Dim DT_Employee As DataTable
            ' Single quotes in the ID are doubled for the filter expression, so O'Neil becomes
            ' 'O''Neil'. Only the first matching row's dt_Holidays is cleared. The combo value is
            ' assigned only for a non-empty ID.
            DT_Employee = cboEmployee.DataSource
            d = DT_Employee.Select("s_ID='" + .s_Employee_ID.Replace("'", "''") + "'")
            If d.Length > 0 Then
                If Not IsDBNull(d(0)("dt_Holidays")) Then d(0)("dt_Holidays") = DBNull.Value
            End If
            If .s_Employee_ID <> "" Then
                cboEmployee.Value = .s_Employee_ID
            End If
            chValid.Checked = .b_valid
            f_valid = .b_valid
            txtTaxNo.Text = .s_TaxNo
            txtPhone1.Text = .s_Phone1
            txtPhone2.Text = .s_Phone2
            txtFax.Text = .s_Fax
            txtEmail.Text = .s_Email
            txtWebsite.Text = .s_Website
            ' A website starting with "http" is shown blue and underlined like a link.
            If Microsoft.VisualBasic.Left(txtWebsite.Text, 4) = "http" Then
                txtWebsite.Appearance.ForeColor = System.Drawing.Color.Blue
                txtWebsite.Font = New System.Drawing.Font("Tahoma", 8.25, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            End If
            Dim str As String = "^([a-zA-Z0-9_\-\.]+)@((\[[0-9]{1,3}\." _
            + "[0-9]{1,3}\.[0-9]{1,3}\.)|(([a-zA-Z0-9\-]+\." _
            + ")+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$"
            Dim r As New Regex(str)
            If r.IsMatch(.s_Email) Then
                txtEmail.Font = New System.Drawing.Font("Tahoma", 8.25, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            End If
            txtEmail.Appearance.ForeColor = System.Drawing.Color.Blue
            txtAddress.Text = .s_Address
            txtAddress1.Text = .s_Address1
            ' The district is set first so its active row gives the province ID, and the province
            ' row then gives the nation. The province and district are assigned again after the
            ' nation, so both finish holding the loaded values whatever the earlier assignments
            ' triggered.
            If .s_District_ID <> "" Then
                Dim sp As String = ""
                cboDistrict.Value = .s_District_ID
                If cboDistrict.ActiveRow IsNot Nothing Then
                    sp = cboDistrict.ActiveRow.Cells("s_Province_ID").Value
                    cboProvince.Value = sp
                    If cboProvince.ActiveRow IsNot Nothing Then
                        cboNation.Value = cboProvince.ActiveRow.Cells("s_Nation_ID").Value
                    End If
                    cboProvince.Value = sp
                    cboDistrict.Value = .s_District_ID
                End If
            End If
            txtNote.Text = .s_Note
            ' Stored photo bytes become images here, and setInfo turns them back into bytes with
            ' getArrByte.
            pic1.Image = toImage(.Photos.im_Photo)
            picMap.Image = toImage(.Photos.im_Photo2)
            ' The payment method is stored as the combo index, and setInfo reads SelectedIndex
            ' back.
            cboMethod.SelectedIndex = .i_Payment
            If .s_PaymentTerm <> "" Then
                cboPaymentTerm.Value = .s_PaymentTerm
            End If
            txtDebtLimit.Text = Format(.m_DebtLimit, ModMain.m_strFormatCur)
            ' The currency box always shows m_SysCur and is locked; the record's own s_Currency is
            ' not loaded into it.
            cboCur1.Text = m_SysCur
            cboCur1.ReadOnly = True

            txtDiscount.Text = .f_Discount
            txtDiscountProduct.Text = .f_DiscountProduct
            If .s_PriceLevel_ID <> "" Then
                cboPriceLevel.Value = .s_PriceLevel_ID
            End If

            txtCreator.Text = .s_UserCreate
            txtEditor.Text = .s_UserEdit
            ' Both timestamps use day/month/year with a 12-hour clock and an AM/PM marker.
            txtDateCreate.Text = .dt_Create.ToString("dd/MM/yyyy hh:mm tt")
            txtDateEdit.Text = .dt_LastUpdate.ToString("dd/MM/yyyy hh:mm tt")
            ' Save-and-close is hidden once an existing record is loaded.
            tbManager.Tools("btnSaveClose").SharedProps.Visible = False

            ' GroupBox4 is shown when both roles are checked; nothing here hides it again.
            If chCustomer.Checked And chSupplier.Checked Then
                GroupBox4.Visible = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' The dialog receives the grid's own list, so its edits land in that list. Rebinding and
    ''' ReloadData then show them. Nothing happens without an active row or when the active row's
    ''' index is -1.
    ''' </summary>
    Private Sub EditContact()
        If GridContact.ActiveRow Is Nothing Then Return
        If GridContact.ActiveRow.Index = -1 Then Return
        Dim l As IList(Of TorbeVia.Model.MLS_Contacts) = GridContact.DataSource
        Dim frm As New FrmNewContact(l)
        frm.LoadInfo(GridContact.ActiveRow.Cells("s_ID").Value)
        Dim str As String = frm.ShowDialog(True)

        GridContact.DataSource = l
        GridContact.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub
    ''' <summary>
    ''' The nation gets bn.GetID, and the province gets what bp.GetID returns for that nation. When
    ''' the province combo has at least two rows, the row at index 1 is activated and selected.
    ''' </summary>
    Private Sub SetDefault()
        cboNation.Value = bn.GetID
        cboProvince.Value = bp.GetID(cboNation.Value)
        If cboProvince.Rows.Count > 1 Then
            cboProvince.Rows(1).Activated = True
            cboProvince.Rows(1).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' FormatLang and LoadLang build identical arrays of five context menus and one toolbar manager
    ''' in the same order. FormatLang opens FrmFormatLangForm modelessly with them, while LoadLang
    ''' applies language number lang directly through clsLang.FormatLang.
    ''' </summary>
    Private Sub FormatLang()
        Dim arrtb(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        Dim ct(4) As ContextMenuStrip
        ct(0) = ctMenuPic1
        ct(1) = ctMenuPic2
        ct(2) = ctMenuPic3
        ct(3) = ctMenuTrans
        ct(4) = ctMenuContact
        arrtb(0) = tbManager
        Dim frmFormat As New FrmFormatLangForm(ct, Nothing, arrtb, Nothing, Nothing, Nothing, Me, Nothing)
        frmFormat.Show()
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        Dim arrtb(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        Dim ct(4) As ContextMenuStrip
        ct(0) = ctMenuPic1
        ct(1) = ctMenuPic2
        ct(2) = ctMenuPic3
        ct(3) = ctMenuTrans
        ct(4) = ctMenuContact
        arrtb(0) = tbManager
        clsLang.FormatLang(lang, ct, Nothing, arrtb, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub EnableTaskCustomer() 'hiển thị menu
        ' Does nothing until fInitCus is set.
        If Not fInitCus Then Return
        ' With the customer box checked, the sales tools show and the purchase tools follow the
        ' supplier box. With it unchecked, the sales tools hide and the purchase tools show
        ' whatever the supplier box says. For example, with neither box checked the purchase tools
        ' are still visible.
        If chCustomer.Checked Then
            tbManager.Tools("btnQuote").SharedProps.Visible = True
            tbManager.Tools("btnPurchaseOrder").SharedProps.Visible = True
            tbManager.Tools("btnOrder").SharedProps.Visible = True
            tbManager.Tools("btnImportReturns").SharedProps.Visible = True
            tbManager.Tools("btnIncome").SharedProps.Visible = True

            If chSupplier.Checked Then
                tbManager.Tools("btnPurchaseImport").SharedProps.Visible = True
                tbManager.Tools("btnImport").SharedProps.Visible = True
                tbManager.Tools("btnOrderReturns").SharedProps.Visible = True
                tbManager.Tools("btnOutcome").SharedProps.Visible = True

            Else
                tbManager.Tools("btnPurchaseImport").SharedProps.Visible = False
                tbManager.Tools("btnImport").SharedProps.Visible = False
                tbManager.Tools("btnOrderReturns").SharedProps.Visible = False
                tbManager.Tools("btnOutcome").SharedProps.Visible = False
            End If
        Else
            tbManager.Tools("btnQuote").SharedProps.Visible = False

            tbManager.Tools("btnPurchaseOrder").SharedProps.Visible = False
            tbManager.Tools("btnPurchaseOrder").SharedProps.Visible = False
            tbManager.Tools("btnOrder").SharedProps.Visible = False
            tbManager.Tools("btnImportReturns").SharedProps.Visible = False
            tbManager.Tools("btnIncome").SharedProps.Visible = False
            tbManager.Tools("btnPurchaseImport").SharedProps.Visible = True
            tbManager.Tools("btnImport").SharedProps.Visible = True
            tbManager.Tools("btnOrderReturns").SharedProps.Visible = True
            tbManager.Tools("btnOutcome").SharedProps.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Returns True at the first difference found. Contacts are compared only by count, so edits
    ''' that keep the count are not detected. Address1, DiscountProduct, DOB, Company, CCCD and the
    ''' photos are not compared.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As TorbeVia.Model.MLS_Objects, ByVal m2 As TorbeVia.Model.MLS_Objects) As Boolean
        If Not m2 Is Nothing Then

            If m1.s_Object_ID <> m2.s_Object_ID Then Return True
            If m1.b_Customer <> m2.b_Customer Then Return True
            If m1.b_Supplier <> m2.b_Supplier Then Return True
            If m1.s_Name <> m2.s_Name Then Return True
            If m1.s_ObjectGroup_ID <> m2.s_ObjectGroup_ID Then Return True
            If m1.s_Employee_ID <> m2.s_Employee_ID Then Return True
            If m1.b_valid <> m2.b_valid Then Return True
            If m1.s_TaxNo <> m2.s_TaxNo Then Return True
            If m1.s_Phone1 <> m2.s_Phone1 Then Return True
            If m1.s_Phone2 <> m2.s_Phone2 Then Return True
            If m1.s_Fax <> m2.s_Fax Then Return True
            If m1.s_Email <> m2.s_Email Then Return True
            If m1.s_Address <> m2.s_Address Then Return True
            If m1.s_District_ID <> m2.s_District_ID Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.m_CurIncome <> m2.m_CurIncome Then Return True
            If m1.m_CurOutcome <> m2.m_CurOutcome Then Return True
            If m1.i_Payment <> m2.i_Payment Then Return True
            If m1.m_DebtLimit <> m2.m_DebtLimit Then Return True
            If m1.s_PriceLevel_ID <> m2.s_PriceLevel_ID Then Return True
            If m1.f_Discount <> m2.f_Discount Then Return True
            If m1.s_Website <> m2.s_Website Then Return True
            If m1.arrContact.Count <> m2.arrContact.Count Then Return True
        Else
            ' With no record to compare, any non-zero amount, non-empty text or cleared valid flag
            ' counts as a change.
            If m1.m_CurIncome <> 0 Then Return True
            If m1.s_Name <> "" Then Return True
            If m1.f_Discount <> 0 Then Return True
            If m1.b_valid <> True Then Return True
            If m1.s_TaxNo <> "" Then Return True
            If m1.s_Phone1 <> "" Then Return True
            If m1.s_Phone2 <> "" Then Return True
            If m1.s_Fax <> "" Then Return True
            If m1.s_Email <> "" Then Return True
            If m1.s_Website <> "" Then Return True
            If m1.s_Address <> "" Then Return True
            If m1.m_DebtLimit <> 0 Then Return True
            If m1.s_Note <> "" Then Return True

            'kt contact
            GridContact.UpdateData()

            If GridContact.Rows.Count > 0 Then Return True

        End If
        Return False
    End Function

    ''' <summary>
    ''' Builds a new record from the current control values.
    ''' </summary>
    Private Function setInfo() As TorbeVia.Model.MLS_Objects
        Dim m As New TorbeVia.Model.MLS_Objects
        m.Company = Company.Text
        m.CCCD = CCCD.Text
        ' When the first year entry is chosen the year is 1900. For example, month 5 and day 12
        ' give "1900-5-12" for CDate.
        Dim strYear As String = "1900"
        If cboYear.SelectedIndex <> 0 Then
            strYear = cboYear.Text + "-" + cboMonth.Text + "-" + cboDay.Text
        Else
            strYear = "1900-" + cboMonth.Text + "-" + cboDay.Text
        End If
        m.DOB = CDate(strYear)
        m.s_ID = txtSID.Text
        m.i_Ordinal = CInt(txtIDSort.Text)
        m.s_Object_ID = txtObjectID.Text.Trim
        m.b_Customer = chCustomer.Checked
        m.b_Supplier = chSupplier.Checked

        ' An empty numeric box is first written back as 0 so the conversion succeeds, and the form
        ' then shows 0.
        If txtCurIncome.Text = "" Then txtCurIncome.Text = 0
        If txtCurOutcome.Text = "" Then txtCurOutcome.Text = 0

        m.m_CurIncome = CDbl(txtCurIncome.Text)
        m.m_CurOutcome = CDbl(txtCurOutcome.Text)
        m.s_Name = txtName.Text

        m.s_ObjectGroup_ID = cboGroup.Value
        ' Combos left without a value keep the new record's default for that field.
        If cboEmployee.Value IsNot Nothing Then
            m.s_Employee_ID = cboEmployee.Value
        End If
        m.b_valid = chValid.Checked
        m.s_TaxNo = txtTaxNo.Text
        m.s_Phone1 = txtPhone1.Text
        m.s_Phone2 = txtPhone2.Text
        m.s_Fax = txtFax.Text
        m.s_Email = txtEmail.Text
        m.s_Address = txtAddress.Text
        m.s_Address1 = txtAddress1.Text
        If cboDistrict.Value IsNot Nothing Then
            m.s_District_ID = cboDistrict.Value
        End If
        Dim l As IList(Of TorbeVia.Model.MLS_Contacts) = GridContact.DataSource
        ' This is the same list instance the grid is bound to, not a copy.
        m.arrContact = l
        m.s_Note = txtNote.Text
        m.s_Website = txtWebsite.Text
        If cboCur1.Value IsNot Nothing Then
            m.s_Currency = cboCur1.Value
        End If
        m.i_Payment = cboMethod.SelectedIndex
        If cboPaymentTerm.Value IsNot Nothing Then
            m.s_PaymentTerm = cboPaymentTerm.Value
        End If
        If txtDebtLimit.Text = "" Then txtDebtLimit.Text = 0
        m.m_DebtLimit = CDec(txtDebtLimit.Text)

        If txtDiscount.Text = "" Then txtDiscount.Text = 0
        m.f_Discount = CDbl(txtDiscount.Text)
        If txtDiscountProduct.Text = "" Then txtDiscountProduct.Text = 0
        m.f_DiscountProduct = CDbl(txtDiscountProduct.Text)

        ' The price level is taken only while its combo is enabled.
        If cboPriceLevel.Value IsNot Nothing AndAlso cboPriceLevel.Enabled = True Then
            m.s_PriceLevel_ID = cboPriceLevel.Value
        End If

        ' The creator and the editor are both set to the logged-in user ID; which one is kept is
        ' decided outside this method.
        m.s_UserCreate = m_UIDLogin
        m.s_UserEdit = m_UIDLogin
        ' A photo object is created only when at least one picture exists, and each byte array is
        ' filled only for the picture that is present.
        If Not pic1.Image Is Nothing Or Not picMap.Image Is Nothing Then
            Dim obj As New TorbeVia.Model.MPR_PhotoObject
            If Not pic1.Image Is Nothing Then
                obj.im_Photo = getArrByte(pic1.Image)
            End If
            If Not picMap.Image Is Nothing Then
                obj.im_Photo2 = getArrByte(picMap.Image)
            End If
            m.Photos = obj
        End If
        Return m
    End Function
End Class
