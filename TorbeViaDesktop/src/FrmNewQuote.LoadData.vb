' Fills the quote form from stored records: an existing quote to edit or copy, or a purchase order
' or order copied into a new quote. It also fills the object group, object, employee and product
' group combos. Each Load…Info method reads a header through b, writes it into the header
' controls, then calls LoadGrid, which binds the detail grid and runs SubTotal. ClearInfo resets
' the form to a blank new quote. The closing handler saves layout and filter choices to
' My.Settings, and LoadObjectGroup and LoadProductGroup read them back on the next open.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinEditors
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FrmNewQuote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads quote OrderID for editing, or as the source of a copy when flagCopy is set. A header
    ''' counts as found only when s_ID is not Nothing, not "" and not "0". When s_ID is Nothing,
    ''' nothing is cleared, but the grid is still reloaded.
    ''' </summary>
    Private Sub LoadEditInfo(ByVal OrderID As String)
        Me.OrderID = OrderID
        Dim hd As MLS_Quote = b.getInfo(OrderID)
        ' Reads flagEdit as it was on entry. The navigation buttons are therefore not shown the
        ' first time an existing quote sets flagEdit below.
        If flagEdit Then
            tbManager.Tools.Item("btnFirst").SharedProps.Visible = True
            tbManager.Tools.Item("btnPre").SharedProps.Visible = True
            tbManager.Tools.Item("btnNext").SharedProps.Visible = True
            tbManager.Tools.Item("btnLast").SharedProps.Visible = True
        End If
        If Not hd.s_ID Is Nothing Then
            If hd.s_ID <> "" AndAlso hd.s_ID <> "0" Then
                flagEdit = True
                Dim SophieuFromHQ As String = hd.s_Order_ID
                txtSIDFromHQ.Text = hd.s_IDFromHQ
                txtSID.Text = OrderID
                ' A copy gets a fresh number. getNumberID reads dtpCreateDate, which at this point
                ' still holds its value from before the stored create date is written below.
                If flagCopy Then
                    getNumberID()
                Else
                    ' The stored order number is split in two: the first part goes into txtNumID
                    ' and the second into txtDateID.
                    Dim ss() As String = SliptSophieu(hd.s_Order_ID)
                    txtNumID.Text = ss(0)
                    txtDateID.Text = ss(1)
                End If
                dtpCreateDate.Value = hd.dt_CreateDate
                dtpValidDate.Value = hd.dt_ValidDate
                chkValid.Checked = hd.b_Valid
                Dim dtObjec As DataTable
                Dim drObjec() As DataRow
                dtObjec = cboObject.DataSource
                ' An unbound object combo is bound through LoadObject. The DataSource is checked
                ' again afterwards because LoadObject can bind Nothing, in which case an empty row
                ' array stands in.
                If dtObjec Is Nothing Then
                    LoadObject()
                    dtObjec = cboObject.DataSource
                End If
                If dtObjec Is Nothing Then
                    drObjec = New DataRow() {}
                Else
                    ' Single quotes are doubled so the DataTable.Select literal stays valid. For
                    ' example, O'Neil becomes 'O''Neil'.
                    drObjec = dtObjec.Select("s_ID='" & hd.s_Object_ID.Replace("'", "''") & "'")
                End If
                ' When copying from an object whose b_Valid is False, the stored object is not
                ' reused. Row 1 is selected instead, which is the first real object after the "-1"
                ' row that LoadObject inserts at index 0.
                If (flagCopy AndAlso drObjec.Length > 0) AndAlso Not drObjec(0).Item("b_Valid") Then
                    If Not drObjec(0).Item("b_Valid") Then
                        If Not cboObject.DataSource Is Nothing And cboObject.Rows.Count > 1 Then
                            cboObject.Rows(1).Selected = True
                        End If
                    End If
                Else
                    ' When editing, or when copying a valid object, a row that is found is marked
                    ' valid in the in-memory table before it is selected. An object missing from
                    ' the current list goes to SelectObject, which tries to switch to its group.
                    If drObjec.Length > 0 Then
                        If Not drObjec(0).Item("b_Valid") Then drObjec(0).Item("b_Valid") = True
                        cboObject.Value = hd.s_Object_ID
                    Else
                        SelectObject(hd.s_Object_ID)
                    End If
                End If



                Dim dtEmployee As DataTable
                Dim drEmployee() As DataRow
                dtEmployee = cboEmployee.DataSource
                ' No Nothing check is made here, so cboEmployee must already be bound, for example
                ' by LoadCboEmployee, before this runs.
                drEmployee = dtEmployee.Select("s_ID='" & hd.s_Employee_ID.Replace("'", "''") & "'")
                If drEmployee.Length > 0 Then cboEmployee.Value = hd.s_Employee_ID

                txtCurrency.Text = "Load tu cau hinh"
                ' Keeps the loaded order number and ID in form fields alongside the controls.
                sNumberIDOld = hd.s_Order_ID
                sIDOld = hd.s_ID
                txtTotalDiscount.Text = Format(Convert.ToDouble(hd.m_Total1), FormatTotal)
                ' iKeyTax is held at -1 while the tax combo and the tax total are written, then
                ' set to 1. An f_VAT of -1.0 is shown as "-", and in that case txtTotalTax keeps
                ' whatever it held before.
                iKeyTax = -1
                If hd.f_VAT = -1.0 Then
                    cboTax.Text = "-"
                Else
                    cboTax.Text = hd.f_VAT
                    txtTotalTax.Text = Format(hd.m_VAT, FormatTotal)
                End If
                iKeyTax = 1
                ' iLock is held at -1 around the writes to the percent and deduction boxes, then
                ' set to 1.
                iLock = -1
                txtPercent.Text = hd.f_Deduction
                txtMPercent.Text = Format(Convert.ToDouble(hd.m_Deduction), FormatTotal)
                iLock = 1
                txtNote.Text = hd.s_Note
                ' The status value is used directly as a combo index, so the combo's item order
                ' must match the stored status numbers.
                cboStatus.SelectedIndex = hd.i_Status
                txtOrdinal.Text = hd.i_IDSort
                cboPaymentTerm.Value = hd.i_TermID
                txtCreator.Text = hd.s_Creator
                txtEditor.Text = hd.s_Editor
                txtDateCreate.Text = hd.dt_Create
                txtDateEdit.Text = hd.dt_Edit
                cboContact.Value = hd.s_ContactID
            Else
                If Not fAddProduct Then ClearInfo(0)
            End If
        End If
        ' Runs for every outcome above, so the grid always reflects OrderID.
        LoadGrid(LoadModes.LoadEdit)
        If flagEdit Then tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = False
    End Sub


    ''' <summary>
    ''' Selects object sSelect by first switching CboObjectGroup to that object's group, as returned
    ''' by bObject.get_Group_ID. The group is set before the object because LoadObject filters the
    ''' object list by CboObjectGroup.Value. If the group is known but not in the group combo's
    ''' table, neither combo changes. If no group is returned, the object is cleared.
    ''' </summary>
    Private Sub SelectObject(ByVal sSelect As String)
        If cboObject.DataSource Is Nothing Then
            cboObject.Value = Nothing
        Else
            Dim ObjectGroup As String = bObject.get_Group_ID(sSelect)
            If ObjectGroup <> "" Then
                Dim dtype As DataTable = CboObjectGroup.DataSource
                If dtype.Select("s_ID='" & ObjectGroup.Replace("'", "''") & "'").Length > 0 Then
                    CboObjectGroup.Value = ObjectGroup
                    cboObject.Value = sSelect
                End If
            Else
                cboObject.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' When fAddProduct is set, nothing is bound and SubTotal does not run. Quote modes bind
    ''' b.getDetail(OrderID) directly. The copy modes take getDetail's table as the target layout
    ''' and append the source document's lines through CopyInfo. SubTotal then recomputes the totals
    ''' from the bound grid.
    ''' </summary>
    Private Sub LoadGrid(ByVal LoadMode As LoadModes)
        If fAddProduct Then
        Else
            Select Case LoadMode
                Case LoadModes.LoadNew, LoadModes.LoadEdit, LoadModes.LoadCopyQuote
                    grid.DataSource = b.getDetail(OrderID)
                Case LoadModes.LoadCopyPurchaseOrder
                    Dim tbNew As DataTable = b.getDetail(OrderID)
                    Dim tbData As DataTable = b.getListProduct_PR_PurchaseOrderDetails(OrderID)
                    CopyInfo(tbNew, tbData)
                    grid.DataSource = tbNew
                Case LoadModes.LoadCopyOrder
                    Dim tbNew As DataTable = b.getDetail(OrderID)
                    Dim tbData As DataTable = b.getListProduct_PR_OrderDetails(OrderID)
                    CopyInfo(tbNew, tbData)
                    grid.DataSource = tbNew
            End Select
            SubTotal()
        End If
    End Sub

    ''' <summary>
    ''' Appends one new row to tb for each row of tbData. Values are copied only for columns whose
    ''' names exist in both tables, and target columns missing from the source keep their defaults.
    ''' For example, source columns s_ID, s_Product_ID and m_Price copied into a target that has
    ''' s_ID and m_Price copy only m_Price. s_ID is then replaced.
    ''' </summary>
    Private Sub CopyInfo(ByVal tb As DataTable, ByVal tbData As DataTable)
        Try
            Dim drNew As DataRow
            For Each drOrder As DataRow In tbData.Rows
                drNew = tb.NewRow
                For Each dc As DataColumn In tbData.Columns
                    If tb.Columns.Contains(dc.ColumnName) Then drNew(dc.ColumnName) = drOrder(dc.ColumnName)
                Next
                ' A new GUID replaces the source line's ID, so each copied line is keyed as a new
                ' quote line.
                drNew("s_ID") = Guid.NewGuid.ToString
                tb.Rows.Add(drNew)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Starts a new quote from purchase order OrderID. The quote is not in edit mode, gets a fresh
    ''' number, has both dates set to now, is marked valid, and has status index 0 and ordinal 0.
    ''' Money totals and the note come from the order header. Unlike the edit path, cboTax text and
    ''' txtPercent are not set here.
    ''' </summary>
    Private Sub LoadCopyPurchaseOrderInfo(ByVal OrderID As String)
        Me.OrderID = OrderID
        Dim hd As MLS_Quote = b.getPurchaseOrderInfo(OrderID)
        If Not hd.s_ID Is Nothing Then
            If hd.s_ID <> "" AndAlso hd.s_ID <> "0" Then
                flagEdit = False
                getNumberID()
                txtSID.Text = ""
                dtpCreateDate.Value = Now
                dtpValidDate.Value = Now
                chkValid.Checked = True
                Dim dtObjec As DataTable
                Dim drObjec() As DataRow
                dtObjec = cboObject.DataSource
                If dtObjec Is Nothing Then
                    SelectObject(hd.s_Object_ID)
                    dtObjec = cboObject.DataSource
                End If
                drObjec = dtObjec.Select("s_ID='" & hd.s_Object_ID.Replace("'", "''") & "'")
                ' An object found but not valid is replaced by row 1, regardless of flagCopy. A
                ' valid object is selected directly, and a missing one goes through SelectObject.
                If drObjec.Length > 0 AndAlso Not drObjec(0).Item("b_Valid") Then
                    If Not cboObject.DataSource Is Nothing And cboObject.Rows.Count > 1 Then
                        cboObject.Rows(1).Selected = True
                    End If
                Else
                    If drObjec.Length > 0 Then
                        If Not drObjec(0).Item("b_Valid") Then drObjec(0).Item("b_Valid") = True
                        cboObject.Value = hd.s_Object_ID
                    Else
                        SelectObject(hd.s_Object_ID)
                    End If
                End If


                Dim drEmployee() As DataRow
                Dim dtEmployee As DataTable
                dtEmployee = cboEmployee.DataSource
                drEmployee = dtEmployee.Select("s_ID='" & hd.s_Employee_ID.Replace("'", "''") & "'")
                If drEmployee.Length > 0 Then cboEmployee.Value = hd.s_Employee_ID

                txtCurrency.Text = "Load tu cau hinh"
                txtTotalDiscount.Text = Format(Convert.ToDouble(hd.m_Total1), FormatTotal)
                txtDiscount.Text = Format(Convert.ToDouble(hd.m_Discount), FormatTotal)
                ' iKeyTax is set to 1 when the order has no VAT (-1.0) and to 2 otherwise, and
                ' iLock is set to 2. These values differ from the ones the edit path leaves
                ' behind.
                If hd.f_VAT = -1.0 Then
                    iKeyTax = 1
                    cboTax.Text = "-"
                Else
                    iKeyTax = 2
                    txtTotalTax.Text = Format(Convert.ToDouble(hd.m_VAT), FormatTotal)
                End If
                iLock = 2
                txtMPercent.Text = Format(Convert.ToDouble(hd.m_Deduction), FormatTotal)
                txtEndTotal.Text = hd.m_Total2
                txtNote.Text = hd.s_Note
                cboStatus.SelectedIndex = 0
                txtOrdinal.Text = 0
                cboPaymentTerm.Value = hd.i_TermID
            Else
                ClearInfo(1)
            End If
        End If
        LoadGrid(LoadModes.LoadCopyPurchaseOrder)
    End Sub

    ''' <summary>
    ''' Same flow as LoadCopyPurchaseOrderInfo, using the order header and order lines. The object
    ''' handling differs: a listed object is selected through SelectObject, which also switches its
    ''' group, and an unlisted object leaves the combo unchanged.
    ''' </summary>
    Private Sub LoadCopyOrderInfo(ByVal OrderID As String)
        Me.OrderID = OrderID
        Dim hd As MLS_Quote = b.getOrderInfo(OrderID)
        If Not hd.s_ID Is Nothing Then
            If hd.s_ID <> "" AndAlso hd.s_ID <> "0" Then
                flagEdit = False
                getNumberID()
                txtSID.Text = ""
                dtpCreateDate.Value = Now
                dtpValidDate.Value = Now
                chkValid.Checked = True


                Dim dtObjec As DataTable
                Dim drObjec() As DataRow
                dtObjec = cboObject.DataSource
                If dtObjec Is Nothing Then
                    SelectObject(hd.s_Object_ID)
                    dtObjec = cboObject.DataSource
                End If
                drObjec = dtObjec.Select("s_ID='" & hd.s_Object_ID.Replace("'", "''") & "'")
                If drObjec.Length > 0 Then
                    SelectObject(hd.s_Object_ID)
                End If



                Dim drEmployee() As DataRow
                Dim dtEmployee As DataTable
                dtEmployee = cboEmployee.DataSource
                drEmployee = dtEmployee.Select("s_ID='" & hd.s_Employee_ID.Replace("'", "''") & "'")
                If drEmployee.Length > 0 Then cboEmployee.Value = hd.s_Employee_ID

                txtCurrency.Text = "Load tu cau hinh"
                txtTotalDiscount.Text = Format(Convert.ToDouble(hd.m_Total1), FormatTotal)
                txtDiscount.Text = Format(Convert.ToDouble(hd.m_Discount), FormatTotal)
                If hd.f_VAT = -1.0 Then
                    iKeyTax = 1
                    cboTax.Text = "-"
                Else
                    iKeyTax = 2
                    txtTotalTax.Text = Format(Convert.ToDouble(hd.m_VAT), FormatTotal)
                End If
                iLock = 2
                txtMPercent.Text = Format(Convert.ToDouble(hd.m_Deduction), FormatTotal)
                txtEndTotal.Text = hd.m_Total2
                txtNote.Text = hd.s_Note
                cboStatus.SelectedIndex = 0
                txtOrdinal.Text = 0
                cboPaymentTerm.Value = hd.i_TermID
            Else
                ClearInfo(1)
            End If
        End If
        LoadGrid(LoadModes.LoadCopyOrder)
    End Sub

    ''' <summary>
    ''' Resets the header to a blank new quote. The payment term defaults to row 1 only when none is
    ''' selected. LoadGrid(LoadNew) binds getDetail for the current OrderID. When fAddProduct is
    ''' set, LoadGrid binds nothing, so an empty detail table from getDetail("") is bound instead.
    ''' The number is generated last, from the current create date.
    ''' </summary>
    Private Sub ClearInfo(ByVal k As Byte)
        txtSID.Text = ""
        chkValid.Checked = True
        txtCurrency.Text = "Load tu cau hinh"
        txtTotalTax.Text = "0"
        txtTotalDiscount.Text = "0"
        txtDiscount.Text = "0"
        txtPercent.Text = "0"
        txtMPercent.Text = "0"
        txtEndTotal.Text = "0"
        cboTax.SelectedIndex = 0
        txtTotalDiscount.Text = "0"
        txtEndTotal.Text = "0"
        txtNote.Text = ""
        txtOrdinal.Text = "0"
        If cboPaymentTerm.Rows.Count > 1 Then
            If cboPaymentTerm.Value Is Nothing Then cboPaymentTerm.Rows(1).Activate()
        End If
        LoadGrid(LoadModes.LoadNew)
        If fAddProduct Then
            Dim dtproductnew As DataTable = b.getDetail("")
            grid.DataSource = dtproductnew
        End If
        getNumberID()
    End Sub
    ''' <summary>
    ''' Saves the window state, the product panel width and Ch2. The chosen object group and product
    ''' group are saved only while the quote is unsaved (txtSID empty), so opening an existing quote
    ''' does not overwrite the remembered filters.
    ''' </summary>
    Private Sub FrmNewQuote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If WindowState = FormWindowState.Maximized Then
            My.Settings.M_Quote = True
        Else
            My.Settings.M_Quote = False
        End If
        My.Settings.W_Quote = grpListProduct.Width
        My.Settings.Ch2_Quote = Ch2.Checked
        If txtSID.Text = "" Then
            If Not CboObjectGroup.Value Is Nothing Then My.Settings.cboObjectGroupQuote = CboObjectGroup.Value
            If Not cboGroup.Value Is Nothing Then My.Settings.ChooseviewGroupQuote = cboGroup.Value
        End If
        My.Settings.NoUseListProductQuote = chkNoFilterProduct.Checked
        My.Settings.Save()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' The number depends on dtpCreateDate.Value, so that date must be set before this is called.
    ''' </summary>
    Private Sub getNumberID()
        Dim s As String() = clsp.getNumberID(BPublic.TypeNumber.Quote, dtpCreateDate.Value)
        txtNumID.Text = s(0)
        txtDateID.Text = s(1)
    End Sub

    ''' <summary>
    ''' Binds the user's object groups with a "-1" select-all row at index 0. Because of that row,
    ''' the fallbacks below pick row 1 as the first real group and use row 0 only when there is no
    ''' other row. A m_isEmptyList of 0 restores the saved group if it is still listed. A value of 1
    ''' leaves the combo empty.
    ''' </summary>
    Private Sub LoadObjectGroup()
        Dim bBobjectGroup As New BObjectGroups
        Dim dtObjectGroup As DataTable = bBobjectGroup.getListByUser(m_UIDLogin)
        If Not IsNothing(dtObjectGroup) Then
            Dim dr As DataRow = dtObjectGroup.NewRow
            dr("s_ID") = "-1"
            dr("s_ObjectGroup_ID") = m_SelectAll
            dr("s_Name") = m_SelectAll
            dtObjectGroup.Rows.InsertAt(dr, 0)
        End If
        CboObjectGroup.DisplayMember = "s_Name"
        CboObjectGroup.ValueMember = "s_ID"
        CboObjectGroup.DataSource = dtObjectGroup
        Select Case m_isEmptyList
            Case 0 'Load data of object group on local machine
                If Not dtObjectGroup Is Nothing Then
                    If Not My.Settings.cboObjectGroupQuote = "" Then
                        If dtObjectGroup.Select("s_ID='" & My.Settings.cboObjectGroupQuote & "'").Length > 0 Then
                            CboObjectGroup.Value = My.Settings.cboObjectGroupQuote
                        Else
                            If CboObjectGroup.Rows.Count > 0 Then
                                If CboObjectGroup.Rows.Count > 1 Then CboObjectGroup.Rows(1).Selected = True Else CboObjectGroup.Rows(0).Selected = True
                            End If
                        End If
                    Else
                        If CboObjectGroup.Rows.Count > 0 Then
                            If CboObjectGroup.Rows.Count > 1 Then CboObjectGroup.Rows(1).Selected = True Else CboObjectGroup.Rows(0).Selected = True
                        End If
                    End If
                End If
            Case 1 'Data of object group is empty
                CboObjectGroup.Value = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Lists the objects of the selected group, using "-1" when no group is selected. A "-1"
    ''' add-new row is inserted at index 0 with b_valid True, so the validity checks in the load
    ''' methods pass for it. Row 1 is activated, then ChangeObject and ShowPriceLevel("") are
    ''' called, only on page load or when SelectDefaultObject is set. The returned table may be
    ''' Nothing.
    ''' </summary>
    Private Function LoadObject() As DataTable
        Dim Group_ID As String = "-1"
        If Not CboObjectGroup.Value Is Nothing Then Group_ID = CboObjectGroup.Value
        Dim dtObject As DataTable = bObject.getListByUser(True, m_UIDLogin, Group_ID, "", False)
        If Not IsNothing(dtObject) Then
            Dim dr As DataRow = dtObject.NewRow
            dr("s_ID") = "-1"
            dr("s_Name") = m_AddNew
            dr("b_valid") = True
            dtObject.Rows.InsertAt(dr, 0)
        End If
        cboObject.ValueMember = "s_ID"
        cboObject.DisplayMember = "s_Name"
        cboObject.DataSource = dtObject
        If cboObject.Rows.Count > 1 Then
            If fPageLoad OrElse My.Settings.SelectDefaultObject Then
                cboObject.Rows(1).Activated = True
                ChangeObject()
                ShowPriceLevel("")
            End If
        Else
            cboObject.Value = Nothing
        End If
        Return dtObject
    End Function

    Private Sub LoadCboEmployee()
        FillEmployee(cboEmployee, "")
    End Sub

    ''' <summary>
    ''' Binds the product groups without inserting an extra row. With m_isEmptyList 0, the saved
    ''' group is restored unless NoUseListProductQuote clears the filter. If the saved group is not
    ''' found, row 1 is preferred, then row 0. With m_isEmptyList 1, no group is selected.
    ''' </summary>
    Private Sub LoadProductGroup()
        Dim dtGroup As DataTable = bProGroup.getListProduct
        cboGroup.ValueMember = "s_ID"
        cboGroup.DisplayMember = "s_Name"
        cboGroup.DataSource = dtGroup
        Select Case m_isEmptyList
            Case 0
                If My.Settings.NoUseListProductQuote Then
                    cboGroup.Value = Nothing
                Else
                    If Not My.Settings.ChooseviewGroupQuote = "" Then
                        If dtGroup.Select("s_ID='" & My.Settings.ChooseviewGroupQuote.Replace("'", "''") & "'").Length > 0 Then
                            cboGroup.Value = My.Settings.ChooseviewGroupQuote
                        Else
                            If cboGroup.Rows.Count > 0 Then
                                If cboGroup.Rows.Count > 1 Then cboGroup.Rows(1).Selected = True Else cboGroup.Rows(0).Selected = True
                            End If
                        End If
                    Else
                        If cboGroup.Rows.Count > 1 Then cboGroup.Rows(1).Selected = True Else If cboGroup.Rows.Count > 0 Then cboGroup.Rows(0).Selected = True
                    End If
                End If
            Case 1
                cboGroup.Value = Nothing
        End Select
    End Sub

End Class
