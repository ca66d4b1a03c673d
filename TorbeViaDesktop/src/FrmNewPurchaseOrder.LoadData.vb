' Fills a purchase-order entry form: it binds the lookup combos (stores, payment terms, employees,
' product groups, tax rates, object groups), then loads header fields and detail lines from one of
' three sources, an existing purchase order, a price quote or a sale order, or from a DataSet
' downloaded from HQ. LoadCombo has to run before header values are assigned, because those
' assignments look up rows in the combos' bound tables. LoadInfo, LoadUnit and ClearInfo share
' form-level state such as isCopy, iKeyTax, iLock and bExistsPriceLevel. ClearInfo resets the form
' for a new entry and ends by fetching a fresh document number for the order date it has just set.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Desktop.ModMain
Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Header values come from the first row of table 0 and detail lines from table 1. A null
    ''' DataSet or an empty header table leaves the form unchanged. With f True, the combos are
    ''' rebound before any value is assigned.
    ''' </summary>
    Public Sub LoadInfoFromHQ(ByVal ds As DataSet, Optional ByVal f As Boolean = False)
        If f Then
            LoadCombo()
        End If
        If ds Is Nothing OrElse ds.Tables(0).Rows.Count = 0 Then Exit Sub
        s_NumberDownload = ds.Tables(0).Rows(0).Item("ID").ToString()
        ' Selects the "-1" row that LoadObjectGroup inserts at the top of the group list, before
        ' the customer is assigned.
        Me.CboObjectGroup.Value = "-1"
        Me.cboObject.Value = ds.Tables(0).Rows(0).Item("s_Object_ID").ToString
        Me.cboEmployee.Value = ds.Tables(0).Rows(0).Item("EmpID")
        Me.cboPaymentTerm.Value = ds.Tables(0).Rows(0).Item("KiHanTT")
        Me.cboTax.Text = CDbl(ds.Tables(0).Rows(0).Item("fVAT"))
        Me.txtPercent.Text = Format(CDbl(ds.Tables(0).Rows(0).Item("fDiscount")), ModMain.m_strFormatNum)
        Me.txtSIDFromHQ.Text = s_NumberDownload
        ' The grid gets a fresh empty list so that the lines added through AddProduct below
        ' replace any existing lines rather than being appended to them.
        Me.grid.DataSource = New List(Of MPR_PurchaseOrderDetail)

        For Each r As DataRow In ds.Tables(1).Rows
            AddProduct(r("Product_ID"), CDbl(r("Qty")), CDbl(r("Price")), False, False, CDbl(r("f_Discount")), CDbl(r("m_Discount")), "", "", False, 0)
        Next
    End Sub

    Private Sub lnkGetHQ_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkGetHQ.LinkClicked
        ' The dialog's ShowDialog overload returns the chosen transaction as a DataSet. Combos are
        ' not reloaded here, and a Nothing result is ignored by LoadInfoFromHQ.
        Dim f As New frmListTransHQ(True)
        Dim ds As DataSet = f.ShowDialog(frmListTransHQ.Func.dathangxuat)
        LoadInfoFromHQ(ds)
    End Sub

    ''' <summary>
    ''' Restricts combo typing to digits (48-57), backspace (8) and the period (46). Enter (13) is
    ''' turned into a simulated Tab keystroke through keybd_event, which moves focus onward. Any
    ''' other key is discarded by setting KeyAscii to 0, with a beep.
    ''' </summary>
    Sub UltraCombo_KeyPress(ByRef KeyAscii As Short, ByVal cbo As UltraComboEditor)
        If ((KeyAscii < 48 Or KeyAscii > 57) And (KeyAscii <> 8) And (KeyAscii <> 46)) Then
            If KeyAscii = 13 Then
                keybd_event(9, 0, 0, 0)
            Else
                If KeyAscii <> 46 Then
                    KeyAscii = 0
                    Beep()
                End If
            End If
        Else
            If KeyAscii = 46 Then
                'chi cho phep nhap 1 dau cham. Khong cho nhap nhieu dau cham.
                If InStr(cbo.Text, ".") <> 0 Then KeyAscii = 0
            End If
        End If
    End Sub

    Private Sub getNumberID()
        ' The first element returned is the running number and the second is the date part. Both
        ' depend on dtOrderDate, so the order date must be set before this is called.
        Dim vr() As String = clsp.getNumberID(BLL.BPublic.TypeNumber.PurchaseOrder, dtOrderDate.Value)
        txtNumID.Text = vr(0)
        txtDateID.Text = vr(1)
    End Sub

    ''' <summary>
    ''' Adds a "select all" row with s_ID "-1" at index 0. Selection then prefers the saved setting
    ''' when that ID exists in the table. Otherwise it takes row 1, the first real group, or row 0
    ''' when only the added row exists. Example: the setting is "G5", which is not in a table of the
    ''' added row plus three groups, so Rows(1) is selected.
    ''' </summary>
    Private Sub LoadObjectGroup()
        Dim bOG As New BLL.BObjectGroups
        Dim dt As DataTable = bOG.getListByUser(ModMain.m_UIDLogin)
        If Not IsNothing(dt) Then
            Dim r As DataRow
            r = dt.NewRow
            r("s_ID") = "-1"
            r("s_ObjectGroup_ID") = m_SelectAll
            r("s_Name") = m_SelectAll
            dt.Rows.InsertAt(r, 0)
        End If
        CboObjectGroup.DisplayMember = "s_Name"
        CboObjectGroup.ValueMember = "s_ID"
        CboObjectGroup.DataSource = dt
        ' When the BLL returns Nothing, the combo is bound to Nothing and no row is selected.
        If Not dt Is Nothing Then
            If My.Settings.cboObjectGroupPurchseOrder <> "" Then
                If dt.Select("s_ID='" & My.Settings.cboObjectGroupPurchseOrder & "'").Length > 0 Then
                    Me.CboObjectGroup.Value = My.Settings.cboObjectGroupPurchseOrder
                Else
                    If Me.CboObjectGroup.Rows.Count > 1 Then
                        Me.CboObjectGroup.Rows(1).Selected = True
                    Else
                        Me.CboObjectGroup.Rows(0).Selected = True
                    End If
                End If
            Else
                If Me.CboObjectGroup.Rows.Count > 1 Then
                    Me.CboObjectGroup.Rows(1).Selected = True
                Else
                    Me.CboObjectGroup.Rows(0).Selected = True
                End If
            End If
        End If
    End Sub


    Private Sub LoadCombo()
        ' Loads the "Sale" format strings into FormatPrice, FormatTotalRow and FormatTotal, which
        ' LoadInfo later uses to format the total fields.
        ModMain.LoadFormatCurr("Sale", FormatPrice, FormatTotalRow, FormatTotal)
        Dim dt As New DataTable
        dt = ModMain.getListStoreForUser()
        grdStore.DisplayMember = "s_Name"
        grdStore.ValueMember = "s_ID"
        Me.grdStore.DataSource = dt

        cboPaymentTerm.DisplayMember = "s_Name"
        cboPaymentTerm.ValueMember = "s_ID"
        cboPaymentTerm.DataSource = b.getListPaymentTerm
        If Not cboPaymentTerm.DataSource Is Nothing Then
            ' A payment term that already holds a real value is kept. Only an empty value or "-1"
            ' falls through to activating row 1.
            If Not cboPaymentTerm.Value Is Nothing AndAlso cboPaymentTerm.Value <> "-1" Then
            Else
                If cboPaymentTerm.Rows.Count > 1 Then cboPaymentTerm.Rows(1).Activate()
            End If
        End If
        ModMain.FillEmployee(cboEmployee, "")
        ' Defaults the employee to the logged-in employee, but only when that option is enabled
        ' and a login employee ID exists.
        If mbc.b_EmployLogin = True Then
            If m_EmpLogin <> "" Then
                cboEmployee.Value = m_EmpLogin
            End If
        End If
        LoadProductGroup()
        '---add thue-----
        cboTax.Items.Clear()
        ' Index 0 "-" stands for no tax. LoadInfo shows it when the stored f_VAT is -1.
        cboTax.Items.Add("-")
        cboTax.Items.Add("0")
        cboTax.Items.Add("5")
        cboTax.Items.Add("8")
        cboTax.Items.Add("10")
        cboTax.Items.Add("15")
        cboTax.Items.Add("20")
        cboTax.SelectedIndex = 0
        ' Runs last, so the object-group selection happens after every other combo is bound.
        LoadObjectGroup()
    End Sub

    Private Sub LoadProductGroup()
        Dim dt As DataTable
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        dt = b.getListGroup
        cboGroup.DataSource = dt
        ' With m_isEmptyList 1, no group is selected, so LoadProduct exits without loading
        ' products. With any value other than 0 or 1, the combo keeps whatever the binding
        ' selected.
        Select Case m_isEmptyList
            Case 0
                ' The setting to not use the product list overrides the saved group. Otherwise the
                ' saved group is used when it exists, falling back to row 1 and then row 0.
                If My.Settings.NoUseListProductPurchaseOrder Then
                    cboGroup.Value = Nothing
                ElseIf Not My.Settings.ChooseviewGroupPurchaseOrder = "" Then
                    If dt.Select("s_ID='" & My.Settings.ChooseviewGroupPurchaseOrder.Replace("'", "''") & "'").Length > 0 Then
                        cboGroup.Value = My.Settings.ChooseviewGroupPurchaseOrder
                    Else
                        If cboGroup.Rows.Count > 0 Then
                            If cboGroup.Rows.Count > 1 Then
                                cboGroup.Rows(1).Selected = True
                            Else
                                cboGroup.Rows(0).Selected = True
                            End If
                        End If
                    End If
                Else
                    If Me.cboGroup.Rows.Count > 1 Then
                        Me.cboGroup.Rows(1).Selected = True
                    ElseIf Me.cboGroup.Rows.Count > 0 Then
                        Me.cboGroup.Rows(0).Selected = True
                    End If
                End If
            Case 1
                cboGroup.Value = Nothing
        End Select
    End Sub

    Private Sub LoadProduct()
        ' No group selected means no product list is loaded.
        If cboGroup.Value Is Nothing Then
            Exit Sub
        End If
        Me.GridProduct.DataSource = ModMain.DanhSachHangHoa(cboGroup.Value, OptionAddOrNew.None, "", False, False, "", False, False, mbc.ShowPriceLevel)
        ' The price-level combo is disabled only when a product source is bound but returned zero
        ' rows.
        If Not Me.GridProduct.DataSource Is Nothing And Me.GridProduct.Rows.Count = 0 Then
            Me.cboPrice.Enabled = False
        Else
            Me.cboPrice.Enabled = True
        End If
        SetLabelStatus()
    End Sub

    ''' <summary>
    ''' "-2" marks the case where no group is chosen. Units are queried only when a group is chosen
    ''' or a product ID is passed. Otherwise GridUnit is left untouched.
    ''' </summary>
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        Dim gID As String = "-2"
        If Not cboGroup.Value Is Nothing Then gID = cboGroup.Value
        If gID <> "-2" Or ProID <> "" Then
            Dim dt As DataTable
            dt = bPro.getListUnitSale("", gID, ProID)
            If dt Is Nothing Then
            Else
                Dim sGroupID As String = ""
                'TH kh chon dong tu don dat hang+ change gia + apply price
                Dim s_ObjectID As String = ""
                Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
                r = cboObject.ActiveRow
                ' The customer's group and ID come from cboObject's active row and feed the
                ' price-level lookup. Index -1 (no real row) leaves both empty.
                If Not r Is Nothing AndAlso r.Index <> -1 Then
                    If Not IsDBNull(r.Cells("s_ObjectGroup_ID").Value) Then
                        sGroupID = r.Cells("s_ObjectGroup_ID").Value
                    End If
                    If Not IsDBNull(r.Cells("s_ID").Value) Then
                        s_ObjectID = r.Cells("s_ID").Value
                    End If
                End If
                If ModMain.mbc.b_ApplyPrice Then
                    Dim f_UnitPrice As Double = -1
                    Dim sLevelID As String = ""
                    If ModMain.mbc.b_ApplyPrice AndAlso Not cboPrice.ActiveRow Is Nothing Then
                        sLevelID = Me.cboPrice.ActiveRow.Cells("Level_ID").Value
                    End If
                    Dim mPr As MProduct = ModMain.GetPriceLevel(ProID, sLevelID, sGroupID, s_ObjectID)
                    f_UnitPrice = mPr.m_UnitPrice
                    bExistsPriceLevel = mPr.b_Visible
                    ' A price of 0 or -1 means no usable level price, so the list prices are kept.
                    ' Example: a level price of 10000 and a unit with f_ConvertedQuantity 12 give
                    ' Giaban 120000.
                    If bExistsPriceLevel AndAlso f_UnitPrice <> 0 AndAlso f_UnitPrice <> -1 Then
                        For Each r2 As DataRow In dt.Rows
                            r2("Giaban") = f_UnitPrice * r2("f_ConvertedQuantity")
                        Next
                    End If
                End If
            End If
            ' This runs even when dt is Nothing, in which case the unit list is emptied.
            With GridUnit
                .ValueMember = "s_Unit"
                .DisplayMember = "s_Unit"
                .DataSource = dt
            End With
        End If
    End Sub


    Public Sub LoadInfo(ByVal SID As String, ByVal cseLoad As Integer, ByVal isAdd As Boolean, ByVal isFromQuote As Boolean, ByVal isFromOrder As Boolean)
        ' Edit-price and edit-discount permissions are read from the R flag of the logged-in
        ' user's function rights each time a record is loaded.
        f_EditPrice = getPermitFunc(m_UIDLogin, Fix(FuncSale.EditPrice)).R
        f_EditDiscount = getPermitFunc(m_UIDLogin, Fix(FuncSale.EditDiscount)).R
        Dim r As DataRow()
        Dim mI As New MLS_PurchaseOrder
        ' A quote (1) or a sale order (2) is always treated as a copy, so it becomes a new
        ' purchase order. Combos are reloaded for those only when the matching flag is True, while
        ' case 0 always reloads them.
        Select Case cseLoad
            Case 0 'purchase order
                LoadCombo()
                mI = b.getInfo(SID)
                If isCopy = True Then
                    For Each d As MPR_PurchaseOrderDetail In mI.arrDetail
                        d.f_QuantitySend = 0
                    Next
                End If
                _s_Quote_ID = mI.s_Quote_ID
                TienDatcoc = mI.Datcoc
            Case 1 ' Price Quote
                If isFromQuote = True Then
                    LoadCombo()
                End If
                mI = b.getQuoteInfo(SID)
                isCopy = True
            Case 2 ' Sale Order
                If isFromOrder = True Then
                    LoadCombo()
                End If
                mI = b.getOrderInfo(SID)
                isCopy = True
        End Select


        If mI Is Nothing Then Exit Sub
        If m_isTrackPurchaseOrder Then
            Me.chFinish.Enabled = False
        End If
        sNumberIDOld = mI.s_Order_ID
        sIDOld = mI.s_ID
        Me.tbManager.Tools("btnFirst").SharedProps.Visible = True
        Me.tbManager.Tools("btnPre").SharedProps.Visible = True
        Me.tbManager.Tools("btnNext").SharedProps.Visible = True
        Me.tbManager.Tools("btnLast").SharedProps.Visible = True
        txtIDSort.Text = mI.i_IDSort.ToString
        ' A record without an ID stops here, after the sort ID and navigation buttons are set.
        If mI.s_ID = "" Then Exit Sub
        txtSIDFromHQ.Text = mI.s_IDFromHQ
        ' Document number, dates, state and audit fields are filled only when editing an existing
        ' purchase order. Copies and additions keep the form's own numbering.
        If cseLoad = 0 Then
            If isAdd = False Then
                txtSID.Text = mI.s_ID
                ' SliptSophieu splits the stored order number into its numeric part, whose value
                ' is kept in m_OldNumID, and its date part.
                Dim s() As String = ModMain.SliptSophieu(mI.s_Order_ID)
                txtNumID.Text = s(0)
                m_OldNumID = CDbl(s(0))
                txtDateID.Text = s(1)
                txtChar.Text = mI.s_Char
                dtOrderDate.Value = mI.dt_OrderDate
                dtEndDate.Value = mI.d_EndDate
                m_oldStateID = mI.s_StateID
                chFinish.Checked = mI.b_isFinish
                txtCreator.Text = mI.s_Creator
                txtEditor.Text = mI.s_Editor
                txtDateCreate.Text = mI.dt_Create
                txtDateEdit.Text = mI.dt_Edit
            End If
        End If
        txtQuoteID.Text = mI.s_Quote_ID
        txtQuoteIDchar.Text = mI.s_Quote_IDchar
        r = CType(Me.cboObject.DataSource, DataTable).Select("s_ID='" & mI.s_Object_ID.Replace("'", "''") & "'")
        ' When copying, an inactive customer (b_Valid false) is not reused and row 1 is selected
        ' instead. When editing, the inactive row is marked valid in the local table so the stored
        ' customer can still be shown. A customer missing from the list is located through its
        ' group in SelectObject.
        If isCopy AndAlso r.Length > 0 Then
            If Not r(0)("b_Valid") Then
                If Not cboObject.DataSource Is Nothing And cboObject.Rows.Count > 1 Then cboObject.Rows(1).Selected = True
            Else
                cboObject.Value = mI.s_Object_ID
            End If
        Else
            If r.Length > 0 Then
                If Not r(0)("b_Valid") Then r(0)("b_Valid") = True
                cboObject.Value = mI.s_Object_ID
            Else
                SelectObject(mI.s_Object_ID)
            End If
        End If

        Me.cboContact.Value = mI.s_ContactID
        r = CType(Me.cboEmployee.DataSource, DataTable).Select("s_ID='" & mI.s_EmployeeID.Replace("'", "''") & "'")
        ' A non-null dt_Holidays is handled like an inactive employee. A copy picks row 1 if there
        ' is more than one row. An edit clears the flag locally and keeps the stored employee.
        If isCopy And r.Length > 0 Then
            If Not IsDBNull(r(0)("dt_Holidays")) Then
                If Not cboEmployee.DataSource Is Nothing And cboEmployee.Rows.Count > 1 Then
                    cboEmployee.Rows(1).Selected = True
                Else
                    cboEmployee.Value = mI.s_EmployeeID
                End If
            Else
                cboEmployee.Value = mI.s_EmployeeID
            End If

        Else
            If r.Length > 0 Then
                If Not IsDBNull(r(0)("dt_Holidays")) Then
                    r(0)("dt_Holidays") = DBNull.Value
                End If
            End If
            cboEmployee.Value = mI.s_EmployeeID
        End If
        txtTotalDiscount.Text = Format(mI.m_OrderTotal_Discount, FormatTotal)
        ' iKeyTax is set to -1 around the tax assignment and restored to 1 afterwards.
        iKeyTax = -1
        If mI.f_VAT = -1 Then
            cboTax.Text = "-"
        Else
            cboTax.Text = mI.f_VAT
            txtTotalTax.Text = Format(mI.m_VAT, FormatTotal)
        End If
        iKeyTax = 1
        txtdatcoc.Text = Format(mI.Datcoc, FormatTotal)
        ' iLock is -1 while the percentage fields are filled. It ends as 1 when IsRound accepts
        ' the stored percentage and 2 otherwise.
        iLock = -1
        txtPercent.Text = mI.f_Per
        txtMPercent.Text = Format(mI.m_Per, FormatTotal)
        If ModMain.IsRound(mI.f_Per) Then
            iLock = 1
        Else
            iLock = 2
        End If
        txtEndTotal.Text = Format(mI.m_Ordertotal, FormatTotal)
        ' Keeps the loaded order total in m_OldDebtLimit.
        m_OldDebtLimit = CDbl(mI.m_Ordertotal)
        txtDeliverableAddress.Text = mI.s_DeliverableAddress
        txtPayableAddress.Text = mI.s_PayableAddress
        txtNote.Text = mI.s_Note
        cboPaymentTerm.Value = mI.i_TermID
        ' For copies, the sent quantities are zeroed before binding, so the new order starts with
        ' nothing sent.
        If isCopy = True Then
            For Each d As MPR_PurchaseOrderDetail In mI.arrDetail
                d.f_QuantitySend = 0
            Next
        End If
        grid.DataSource = mI.arrDetail
        grid.Rows.Refresh(RefreshRow.RefreshDisplay)
        ' SubTotal runs only when no order ID is shown, which is the case for copies and
        ' additions.
        If txtSID.Text = "" Then
            SubTotal()
        End If

        txtNumID.Focus()
        txtNumID.SelectAll()
        Me.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        chkinspect.Checked = mI.b_inspect
        sObjectID = mI.s_Object_ID
    End Sub

    ''' <summary>
    ''' The object group must be set before the customer value so that the customer combo can show
    ''' it. If the customer's group is not in the group list, both combos are left unchanged. An
    ''' empty group clears the customer.
    ''' </summary>
    Private Sub SelectObject(ByVal sSelect As String)
        If Me.CboObjectGroup.DataSource Is Nothing Then
            Me.cboObject.Value = Nothing
            Me.cboObjectID.Value = Nothing
            Exit Sub
        End If
        Dim gIDp As String
        gIDp = bObject.get_Group_ID(sSelect)
        If Not gIDp = "" Then
            Dim ds As DataTable = CType(Me.CboObjectGroup.DataSource, DataTable)
            If ds.Select("s_ID='" & gIDp.Replace("'", "''") & "'").Length > 0 Then
                Me.CboObjectGroup.Value = gIDp
                Me.cboObject.Value = sSelect
            End If
        Else
            Me.cboObject.Value = Nothing
        End If
    End Sub

    Private Sub ClearInfo(ByVal kt As Byte)
        grid.DataSource = New List(Of MPR_PurchaseOrderDetail)
        _s_Quote_ID = ""
        TienDatcoc = 0
        txtIDSort.Text = "0"
        m_OldNumID = 0
        txtSID.Text = ""
        txtChar.Text = ""
        ' The server date is set before getNumberID at the end, so the new number is generated for
        ' that date.
        dtOrderDate.Value = ModMain.ngayserver
        chFinish.Checked = False
        m_oldStateID = 0
        txtQuoteID.Text = ""
        txtQuoteIDchar.Text = ""
        cboTax.SelectedIndex = 0
        txtTotalDiscount.Text = 0
        txtTotalTax.Text = 0
        txtPercent.Text = 0
        txtMPercent.Text = 0
        txtEndTotal.Text = 0
        txtDeliverableAddress.Text = ""
        txtPayableAddress.Text = ""
        txtNote.Text = ""
        Me.chkinspect.Checked = False
        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
        getNumberID()
    End Sub

End Class
