' Loads the lookup lists, permissions and header fields of the purchase import form, either as a
' blank new document or from a stored record. LoadInfo runs the sequence: currency formats,
' payment terms, employees, object groups, product groups and the tax list, then LoadEditInfo,
' then any mode-specific resets, and finally SubTotal. LoadEditInfo reads cboObject and
' cboEmployee as bound DataTables, so those combos must already be filled when it runs. State is
' shared across the methods through form fields such as OrderID, flagEdit, flagCopy, fPageload,
' iKeyTax, iLock and m_oldStateID. getNumberID depends on dtpCreateDate, so every caller sets the
' date before requesting a number.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Xml.Serialization
Imports SandBar
Imports TorbeVia.Barcode
Imports Infragistics.Excel.BuiltInStyles
Partial Public Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form
#Region "create function"
    ''' <summary>
    ''' Reads three rights sets from ModMain.getPermitFunc. Set 35 gives A into f_SecA and U into
    ''' f_SecE, and without U the Edit toolbar button is disabled. R of set 91 controls whether the
    ''' two number boxes can be edited, and R of set 81 enables chkinspect.
    ''' </summary>
    Private Sub Security()
        Dim func As MFuncRight
        func = ModMain.getPermitFunc(m_UIDLogin, 35)
        f_SecA = func.A
        f_SecE = func.U
        If f_SecE = False Then
            tbManager.Tools("btnEdit").SharedProps.Enabled = False
        End If
        If ModMain.getPermitFunc(m_UIDLogin, 91).R = False Then
            txtNumID.Enabled = False
            txtDateID.Enabled = False
        End If
        chkinspect.Enabled = ModMain.getPermitFunc(m_UIDLogin, 81).R

        dtpCreateDate.Enabled = ModMain.ChangeInvDate()

        cboEmployee.Enabled = ModMain.ChangeEmpCreateInv()
        LinkEmployee.Enabled = cboEmployee.Enabled
        f_SecGiamua = PhanquyenXemgiamua()

        ' Without f_SecGiamua, Panel12 and UltraLabel2 are hidden and txtPrice shows '*' for each
        ' character instead of its value.
        If f_SecGiamua = False Then
            Panel12.Visible = False
            txtPrice.PasswordChar = "*"c
            UltraLabel2.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' After the language pass, the placeholder rows already inserted into the bound tables are
    ''' relabelled. These are s_ID '-1' for employee, payment term and object group, and s_ID '0'
    ''' for product group. Each combo must already hold a DataTable, so this runs after the loaders.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {Me.ctMenuProduct}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim dtb As DataTable
        Dim r() As DataRow
        dtb = cboEmployee.DataSource
        r = dtb.Select("s_ID='-1'")
        If r.Length > 0 Then
            r(0)("s_Employee_ID") = m_AddNew
        End If
        dtb = cboPaymentTerm.DataSource
        r = dtb.Select("s_ID='-1'")
        If r.Length > 0 Then
            r(0)("IDKH_s") = m_AddNew
        End If
        dtb = CboObjectGroup.DataSource
        r = dtb.Select("s_ID='-1'")
        If r.Length > 0 Then
            r(0)("s_ObjectGroup_ID") = m_SelectAll
            r(0)("s_Name") = m_SelectAll
        End If
        dtb = cboGroup.DataSource
        r = dtb.Select("s_ID='0'")
        If r.Length > 0 Then
            r(0)("s_ProductGroup_ID") = m_SelectAll
            r(0)("s_Name") = m_SelectAll
        End If
    End Sub
    Private Sub FormatLang()
        Dim fr As FrmFormatLangForm = New FrmFormatLangForm(Nothing, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        fr.Show()
    End Sub
    ''' <summary>
    ''' Asks clsp for the next PurchaseOrder number for the current create date. Element 0 goes to
    ''' txtNumID and element 1 to txtDateID, so a different date can produce a different number.
    ''' </summary>
    Private Sub getNumberID()
        Dim arrSID() As String

        arrSID = clsp.getNumberID(BPublic.TypeNumber.PurchaseOrder, Me.dtpCreateDate.Value)
        txtNumID.Text = arrSID(0)
        txtDateID.Text = arrSID(1)
    End Sub
    ''' <summary>
    ''' A placeholder row with s_ID "-1" and the m_SelectAll label is inserted at position 0, so
    ''' real groups start at row 1.
    ''' </summary>
    Private Sub LoadObjectGroup()
        Dim dbObjectGroup As BObjectGroups = New BObjectGroups
        Dim dtbObjectGroup As DataTable = dbObjectGroup.getListByUser(m_UIDLogin)
        Dim r As DataRow
        If Not IsNothing(dtbObjectGroup) Then
            r = dtbObjectGroup.NewRow()
            r("s_ID") = "-1"
            r("s_ObjectGroup_ID") = m_SelectAll
            r("s_Name") = m_SelectAll
            dtbObjectGroup.Rows.InsertAt(r, 0)
        End If

        Me.CboObjectGroup.DisplayMember = "s_Name"
        Me.CboObjectGroup.ValueMember = "s_ID"

        Me.CboObjectGroup.DataSource = dtbObjectGroup
        If Not dtbObjectGroup Is Nothing Then
            ' The saved setting is restored only if its id still exists in the table. Otherwise
            ' row 1, the first real group, is selected, or row 0 when only the placeholder exists.
            ' Example: a placeholder plus three groups and a saved id that is no longer present
            ' gives row 1.
            If My.Settings.cboGroupObjectPurchaseImport <> "" Then
                If dtbObjectGroup.Select("s_ID='" & My.Settings.cboGroupObjectPurchaseImport & "'").Length > 0 Then
                    CboObjectGroup.Value = My.Settings.cboGroupObjectPurchaseImport
                Else
                    If Me.CboObjectGroup.Rows.Count > 0 Then
                        If Me.CboObjectGroup.Rows.Count > 1 Then
                            Me.CboObjectGroup.Rows(1).Selected = True
                        Else
                            Me.CboObjectGroup.Rows(0).Selected = True
                        End If
                    End If
                End If
            Else
                If Me.CboObjectGroup.Rows.Count > 0 Then
                    If Me.CboObjectGroup.Rows.Count > 1 Then
                        Me.CboObjectGroup.Rows(1).Selected = True
                    Else
                        Me.CboObjectGroup.Rows(0).Selected = True
                    End If
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Lists objects for the selected group, passing "-1" when no group is selected, and returns
    ''' the bound table so callers can search it.
    ''' </summary>
    Private Function LoadObject() As DataTable
        Dim sObjectGroupID As String
        Dim dtbObject As DataTable
        Dim r() As DataRow
        sObjectGroupID = "-1"
        If Not Me.CboObjectGroup.Value Is Nothing Then
            sObjectGroupID = Me.CboObjectGroup.Value
        End If
        dtbObject = bObject.getListByUser(False, m_UIDLogin, sObjectGroupID, "", False)
        ' With m_Lang equal to 1, the '-1' row keeps the labels the business layer returned. For
        ' any other language, both of its columns become m_AddNew.
        If Not m_Lang = 1 Then
            r = dtbObject.Select("s_ID='-1'")
            If r.Length > 0 Then
                r(0)("s_Object_ID") = m_AddNew
                r(0)("s_Name") = m_AddNew
            End If
        End If
        Me.cboObject.ValueMember = "s_ID"
        Me.cboObject.DisplayMember = "s_Name"

        Me.cboObject.DataSource = dtbObject
        ' Row 1 is activated only while fPageload is set or SelectDefaultObject is on. With one
        ' row or none, the value is cleared so no stale object stays selected.
        If Me.cboObject.Rows.Count > 1 Then
            If fPageload OrElse My.Settings.SelectDefaultObject Then
                'trường hợp form đã load xong nhưng rồi vào cboObjectGroup nhấn enter
                Me.cboObject.Rows(1).Activated = True
            End If
        Else
            cboObject.Value = Nothing
        End If

        Return dtbObject
    End Function
    Private Sub LoadCboEmployee()
        ModMain.FillEmployee(Me.cboEmployee, "")

    End Sub
    Private Sub LoadProductGroup()
        Dim dtbProGroup As DataTable
        Me.cboGroup.DisplayMember = "s_Name"
        Me.cboGroup.ValueMember = "s_ID"
        dtbProGroup = Me.bProGroup.getListProduct()
        Me.cboGroup.DataSource = dtbProGroup
        ' In EviewListEmpty mode, the NoUseListProductPurchaseImport setting leaves no group
        ' selected and returns at once. Otherwise the saved group id is used if it is still in the
        ' table, with row 1 as the fallback (row 0 when only one row exists). EviewFull always
        ' leaves the group empty.
        Select Case m_isEmptyList
            Case EmptyList.EviewListEmpty
                If My.Settings.NoUseListProductPurchaseImport Then Me.cboGroup.Value = Nothing : Return
                If My.Settings.ChooseviewGroupPurchaseImport = "" Then
                    If Me.cboGroup.Rows.Count > 1 Then
                        Me.cboGroup.Rows(1).Selected = True
                    Else
                        Me.cboGroup.Rows(0).Selected = True
                    End If
                Else
                    ' Single quotes in the saved id are doubled so the DataTable.Select filter
                    ' stays a valid string literal.
                    If dtbProGroup.Select("s_ID='" & My.Settings.ChooseviewGroupPurchaseImport.Replace("'", "''") & "'").Length > 0 Then
                        Me.cboGroup.Value = My.Settings.ChooseviewGroupPurchaseImport
                    Else
                        If Me.cboGroup.Rows.Count > 0 Then
                            If Me.cboGroup.Rows.Count > 1 Then
                                Me.cboGroup.Rows(1).Selected = True
                            Else
                                Me.cboGroup.Rows(0).Selected = True
                            End If
                        End If
                    End If

                End If
            Case EmptyList.EviewFull
                Me.cboGroup.Value = Nothing
        End Select


    End Sub
    ''' <summary>
    ''' With no group selected, GridProduct is left untouched, which is always the case in EviewFull
    ''' mode. After binding, the column chooser and status label are refreshed and the first row is
    ''' activated.
    ''' </summary>
    Private Sub LoadProduct()
        Dim GroupID As String
        If Me.cboGroup.Value Is Nothing Then Exit Sub
        GroupID = Me.cboGroup.Value
        Me.GridProduct.DataSource = ModMain.DanhSachHangHoa(GroupID, ModMain.OptionAddOrNew.None, "", False, False, "", False, True, False)
        ShowColumnChoose()
        If Me.GridProduct.Rows.Count > 0 Then Me.GridProduct.Rows(0).Activated = True
        SetLabelStatus()
    End Sub
    ''' <summary>
    ''' "-2" stands for no selected group. Units are fetched only when a group is selected or ProID
    ''' is given, and otherwise GridUnit keeps its previous data source.
    ''' </summary>
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        Dim GroupID As String = "-2"
        If Not Me.cboGroup.Value Is Nothing Then GroupID = Me.cboGroup.Value
        Me.GridUnit.ValueMember = "s_Unit"
        Me.GridUnit.DisplayMember = "s_Unit"
        If GroupID <> "-2" Or ProID <> "" Then Me.GridUnit.DataSource = Me.bPro.getListUnitImport("", GroupID, ProID)
    End Sub
    Private Sub LoadPaymentTerm()
        Me.cboPaymentTerm.DisplayMember = "s_Name"
        Me.cboPaymentTerm.ValueMember = "s_ID"

        Me.cboPaymentTerm.DataSource = b.getListPaymentTerm()
        If Me.cboPaymentTerm.Rows.Count > 1 Then
            ' When the value is empty or the "-1" row, row 1 is activated so that row 0 is
            ' skipped. With fewer than two rows, nothing is chosen.
            If Me.cboPaymentTerm.Value Is Nothing OrElse Me.cboPaymentTerm.Value = "-1" Then Me.cboPaymentTerm.Rows(1).Activate()
        End If
    End Sub
    ''' <summary>
    ''' "-" at index 0 is the default. LoadEditInfo writes "-" when f_VAT is -1 and the rate as text
    ''' otherwise, and ClearInfo returns to index 0.
    ''' </summary>
    Private Sub LoadTaxPer()
        Me.cboTax.Items.Clear()
        Me.cboTax.Items.Add("-")
        Me.cboTax.Items.Add("0")
        Me.cboTax.Items.Add("5")
        Me.cboTax.Items.Add("8")
        Me.cboTax.Items.Add("10")
        Me.cboTax.Items.Add("15")
        Me.cboTax.Items.Add("20")
        Me.cboTax.SelectedIndex = 0
    End Sub
    Private Sub LoadInfo(ByVal OrderID As String, ByVal LoadMode As LoadModes)
        ModMain.LoadFormatCurr("Buy", FormatPrice, FormatTotalRow, FormatTotal)
        LoadPaymentTerm()
        LoadCboEmployee()
        LoadObjectGroup()
        LoadProductGroup()
        LoadTaxPer()
        LoadEditInfo(OrderID)
        ' LoadEdit and LoadCopyPurchaseImport add nothing after LoadEditInfo. LoadNew blanks the
        ' id, resets the status and audit fields, takes the server date and a fresh number, and
        ' hides the navigation buttons that LoadEditInfo shows for a non-empty OrderID.
        Select Case LoadMode
            Case LoadModes.LoadEdit
            Case LoadModes.LoadNew
                Me.txtSID.Text = ""
                txtStatus.Text = "Đang đặt hàng"
                flagEdit = False
                dtpCreateDate.Value = ModMain.ngayserver
                getNumberID()
                dtpOrderDate.Value = Now

                With tbManager
                    .Tools("btnFirst").SharedProps.Visible = False
                    .Tools("btnPre").SharedProps.Visible = False
                    .Tools("btnNext").SharedProps.Visible = False
                    .Tools("btnLast").SharedProps.Visible = False
                End With
                txtCreator.Text = ""
                txtDateCreate.Text = ""
                txtDateEdit.Text = ""
                txtEditor.Text = ""
            Case LoadModes.LoadCopyPurchaseImport
        End Select
        ' Runs last so the totals reflect whatever grid and header values the chosen mode left
        ' behind.
        SubTotal()
    End Sub
    ''' <summary>
    ''' Stores OrderID on the form, fetches the record through bLS.getInfo and keeps its number and
    ''' id in sNumberIDOld and sIDOld. The detail grid is then bound. The header is filled only when
    ''' s_ID is neither "" nor "0". For those two values ClearInfo resets the form, and a Nothing
    ''' s_ID leaves the header untouched.
    ''' </summary>
    Private Sub LoadEditInfo(ByVal OrderID As String)

        Dim item As MLS_PurchaseImport
        Dim r() As DataRow
        Dim sNumID As String
        Dim dtbObject As DataTable
        Dim dtbEmployee As DataTable
        Me.OrderID = OrderID
        If OrderID <> "" Then
            With tbManager
                .Tools("btnFirst").SharedProps.Visible = True
                .Tools("btnPre").SharedProps.Visible = True
                .Tools("btnNext").SharedProps.Visible = True
                .Tools("btnLast").SharedProps.Visible = True
            End With
        End If
        item = bLS.getInfo(OrderID)
        sNumberIDOld = item.s_Order_ID
        sIDOld = item.s_ID

        txtSIDFromHQ.Text = item.s_IDFromHQ
        '------Load grid order detail
        LoadGrid(LoadModes.LoadEdit)
        If Not item.s_ID Is Nothing Then
            If item.s_ID <> "" AndAlso item.s_ID <> "0" Then
                flagEdit = True
                txtSIDFromHQ.Text = item.s_IDFromHQ
                '------Hien thi so phieu dang int va char
                sNumID = item.s_Order_ID
                Me.txtSID.Text = OrderID
                ' s_Order_ID must contain a hyphen and is split at the first one. Example:
                ' "125-0324" puts "125" in txtNumID and "0324" in txtDateID.
                txtNumID.Text = sNumID.Substring(0, sNumID.IndexOf("-"))
                txtDateID.Text = sNumID.Substring(sNumID.IndexOf("-") + 1)
                dtpCreateDate.Value = item.dt_CreateDate
                dtpOrderDate.Value = item.dt_OrderDate
                txtChar.Text = item.s_Char
                m_oldStateID = item.s_StateID
                chFinish.Checked = item.b_isFinish
                chkinspect.Checked = item.b_inspect
                txtStatus.Text = item.s_Status

                dtbObject = CType(cboObject.DataSource, DataTable)
                r = dtbObject.Select("s_ID='" & item.s_Object_ID.Replace("'", "''") & "'")
                ' When copying and the stored object's row has b_Valid false, row 1 is selected
                ' instead. Otherwise the row is marked valid and selected. An object missing from
                ' the current list is handed to SelectObject, which switches its group.
                If If(flagCopy AndAlso r.Length > 0, True, False) AndAlso Not r(0)("b_Valid") Then
                    If Not cboObject.DataSource Is Nothing And Me.cboObject.Rows.Count > 1 Then Me.cboObject.Rows(1).Selected = True
                Else
                    If r.Length > 0 Then
                        If Not r(0)("b_Valid") Then r(0)("b_Valid") = True
                        Me.cboObject.Value = item.s_Object_ID
                    Else
                        SelectObject(item.s_Object_ID)
                    End If
                End If
                dtbEmployee = CType(cboEmployee.DataSource, DataTable)
                r = dtbEmployee.Select("s_ID='" & item.s_EmployeeID.Replace("'", "''") & "'")

                ' When copying, an employee whose dt_Holidays is set is replaced by row 1, and the
                ' stored id is used only when fewer than two rows exist. When not copying,
                ' dt_Holidays is cleared in the bound table before the stored employee is
                ' selected.
                If flagCopy And r.Length > 0 Then  'Bo nv nghi viec
                    If Not IsDBNull(r(0)("dt_Holidays")) Then
                        If Not cboEmployee.DataSource Is Nothing And cboEmployee.Rows.Count > 1 Then
                            cboEmployee.Rows(1).Selected = True
                        Else
                            cboEmployee.Value = item.s_EmployeeID
                        End If
                    Else
                        cboEmployee.Value = item.s_EmployeeID
                    End If
                Else
                    If r.Length > 0 Then
                        If Not IsDBNull(r(0)("dt_Holidays")) Then
                            r(0)("dt_Holidays") = DBNull.Value
                        End If
                    End If
                    cboEmployee.Value = item.s_EmployeeID
                End If

                cboContact.Value = item.s_ContactID

                Me.txtTotalDiscount.Text = Format(Convert.ToDouble(item.m_Total1), FormatTotal)
                ' iKeyTax is -1 while the tax fields are written and is set back to 1 afterwards.
                ' iLock brackets the expense fields in the same way.
                iKeyTax = -1
                ' An f_VAT of -1 stands for the "-" entry, and in that case txtTotalTax is not
                ' written.
                If item.f_VAT = -1 Then
                    cboTax.Text = "-"
                Else
                    cboTax.Text = item.f_VAT
                    Me.txtTotalTax.Text = Format(Convert.ToDouble(item.m_VAT), FormatTotal)
                End If


                iKeyTax = 1
                '------Load cac thong chi phi
                iLock = -1
                Me.txtPercent.Text = item.f_Expense
                Me.txtMPercent.Text = Format(Convert.ToDouble(item.m_Expense), FormatTotal)
                iLock = 1
                Me.txtEndTotal.Text = Format(Convert.ToDouble(item.m_Ordertotal), FormatTotal)
                cboPaymentTerm.Value = item.PaymentTermID
                Me.txtIDSort.Text = item.i_IDSort
                txtNote.Text = item.s_Note

                txtCreator.Text = item.s_Creator
                txtEditor.Text = item.s_Editor
                txtDateCreate.Text = Format(item.dt_Create, "dd/MM/yyyy")
                txtDateEdit.Text = Format(item.dt_Edit, "dd/MM/yyyy")
                txtNumID.Text = sNumID.Substring(0, sNumID.IndexOf("-"))
            Else
                ClearInfo()
            End If
        End If
        ' The Edit button stays visible only when a stored record was loaded, since flagEdit is
        ' set only on that path.
        If flagEdit = False Then tbManager.Tools("btnEdit").SharedProps.Visible = False

    End Sub
    ''' <summary>
    ''' Finds the object's group and assigns the group before the object, because LoadObject builds
    ''' cboObject's list from CboObjectGroup's value. An empty group id or an unbound group combo
    ''' clears the object. A group missing from the list changes nothing.
    ''' </summary>
    Private Sub SelectObject(ByVal sSelect As String)
        Dim sGroupID As String
        Dim dtb As DataTable
        If Me.CboObjectGroup.DataSource Is Nothing Then
            cboObject.Value = Nothing
        Else
            sGroupID = bObject.get_Group_ID(sSelect)
            If sGroupID <> "" Then
                dtb = Me.CboObjectGroup.DataSource
                If dtb.Select("s_ID='" & sGroupID.Replace("'", "''") & "'").Length > 0 Then
                    Me.CboObjectGroup.Value = sGroupID
                    Me.cboObject.Value = sSelect
                End If
            Else
                cboObject.Value = Nothing
            End If

        End If
    End Sub
    ''' <summary>
    ''' Does nothing while fAddProduct is set. All three modes fetch b.getTable for the current
    ''' OrderID, and ClearInfo empties that id first, so a cleared form gets the table for "".
    ''' </summary>
    Private Sub LoadGrid(ByVal LoadMode As LoadModes)
        If fAddProduct Then Exit Sub
        Dim dtb As DataTable
        Select Case LoadMode
            Case LoadModes.LoadEdit, LoadModes.LoadNew, LoadModes.LoadCopyPurchaseImport
                dtb = b.getTable(OrderID)
                Me.grid.DataSource = dtb
        End Select
    End Sub
    ''' <summary>
    ''' Resets the header to a blank order and reloads the grid for an empty id. It then refreshes
    ''' the debt, and sets the create date from the server before getNumberID so that the new number
    ''' matches that date. fPageload is cleared last.
    ''' </summary>
    Private Sub ClearInfo()
        Me.txtSID.Text = ""
        OrderID = ""
        txtChar.Text = ""
        chFinish.Checked = False
        chkinspect.Checked = False
        txtTotalDiscount.Text = Format(0, FormatTotal)
        txtTotalTax.Text = 0
        cboTax.SelectedIndex = 0
        Me.txtPercent.Text = Format(0, m_strFormatNum)
        Me.txtMPercent.Text = Format(0, FormatTotal)
        Me.txtEndTotal.Text = Format(0, FormatTotal)
        txtNote.Text = ""
        txtIDSort.Text = "0"
        txtStatus.Text = "Đang đặt hàng"
        m_oldStateID = 0
        If Me.cboPaymentTerm.Rows.Count > 1 Then If Me.cboPaymentTerm.Value Is Nothing Then Me.cboPaymentTerm.Rows(1).Activate()
        cboObject.Select()
        LoadGrid(LoadModes.LoadNew)
        GetDebt()


        dtpCreateDate.Value = ModMain.ngayserver
        getNumberID()
        fPageload = False
    End Sub
    ''' <summary>
    ''' Turns the loaded record into an unsaved copy. It blanks the id, resets the status and
    ''' flagEdit, and sets both dates to the local clock rather than the server date that ClearInfo
    ''' uses.
    ''' </summary>
    Private Sub CopyInfo(ByVal OrderID As String)
        txtSID.Text = ""
        txtStatus.Text = "Đang đặt hàng"
        flagEdit = False
        dtpCreateDate.Value = Now
        dtpOrderDate.Value = Now
    End Sub
#End Region

End Class
