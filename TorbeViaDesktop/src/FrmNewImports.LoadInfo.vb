' Fills the import form from business-layer data and resets it for the next entry. LoadObjectGroup
' and LoadObject bind the group and partner combos, each with an extra first row. LoadInfo copies
' one stored import (mode 0) or purchase order (mode 1) into the header fields, grids and radio
' buttons. CopyInfo and LoadPurchaseInfo call LoadInfo first and then blank the ID, date and audit
' fields, while ClearInfo resets the form after a save. Flags shared by these methods, such as
' b_isCopy, isCopyfromPurchase and fPageLoad, carry the load mode from one call to the next.
Imports Infragistics.Win.UltraWinGrid
Partial Class FrmNewImports
    Inherits System.Windows.Forms.Form

#Region "Function"
#Region "Load"
    ''' <summary>
    ''' Row 0 gets an empty s_ID and the m_SelectAll caption. Without b_IsMemberGroup, that row is
    ''' activated. Otherwise the group saved in My.Settings is restored if it is still in the
    ''' fetched list. Failing that, row 1 (the first real group) is selected, or row 0 when the list
    ''' holds only the extra row.
    ''' </summary>
    Private Sub LoadObjectGroup()
        Dim bc As New TorbeVia.BLL.BObjectGroups
        Dim tb As DataTable = bc.getListByUser(m_UIDLogin)
        If Not IsNothing(tb) Then
            Dim r As DataRow = tb.NewRow
            r("s_ID") = ""
            r("s_Name") = m_SelectAll
            tb.Rows.InsertAt(r, 0)
        End If
        CboObjectGroup.DisplayMember = "s_Name"
        CboObjectGroup.ValueMember = "s_ID"
        CboObjectGroup.DataSource = tb
        If Not b_IsMemberGroup Then
            If Not CboObjectGroup.Rows.Count <= 0 Then
                CboObjectGroup.Rows(0).Activated = True
            End If
        Else
            ' A missing table ends here so that tb.Select below is never called on Nothing.
            If tb Is Nothing Then Exit Sub
            If My.Settings.cboGroupObjectImport <> "" Then
                If tb.Select("s_ID='" & My.Settings.cboGroupObjectImport & "'").Length > 0 Then
                    CboObjectGroup.Value = My.Settings.cboGroupObjectImport
                ElseIf CboObjectGroup.Rows.Count > 0 Then
                    If CboObjectGroup.Rows.Count > 1 Then
                        CboObjectGroup.Rows(1).Selected = True
                    Else : CboObjectGroup.Rows(0).Selected = True
                    End If
                End If
            Else
                If CboObjectGroup.Rows.Count > 0 Then
                    If CboObjectGroup.Rows.Count > 1 Then
                        CboObjectGroup.Rows(1).Selected = True
                    Else : CboObjectGroup.Rows(0).Selected = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' With no group value the filter is "-1". The all-groups row passes its empty s_ID instead.
    ''' The extra row at index 0 uses s_ID "-1" and m_AddNew as both code and name. The table is
    ''' returned to the caller after binding.
    ''' </summary>
    Private Function LoadObject() As DataTable
        Dim GroupID As String = "-1"
        If Not cboObjectGroup.Value Is Nothing Then GroupID = cboObjectGroup.Value
        Dim tb As DataTable = bObject.getListByUser(False, m_UIDLogin, GroupID, "", False)
        If Not IsNothing(tb) Then
            Dim r As DataRow = tb.NewRow
            r("s_ID") = "-1"
            r("s_Object_ID") = m_AddNew
            r("s_Name") = m_AddNew
            tb.Rows.InsertAt(r, 0)
        End If
        cboObject.ValueMember = "s_ID"
        cboObject.DisplayMember = "s_Name"
        cboObject.DataSource = tb

        ' With at least one real partner, row 1 is activated unless both fPageLoad and
        ' SelectDefaultObject are False. When only the extra row exists, the value is cleared.
        If cboObject.Rows.Count > 1 Then
            If fPageLoad = False AndAlso My.Settings.SelectDefaultObject = False Then
            Else
                cboObject.Rows(1).Activated = True
            End If

        Else
            cboObject.Value = Nothing
        End If
        Return tb
    End Function

    ''' <summary>
    ''' Mode 0 reads a saved import and keeps its old number, ID and date for PrintReport and
    ''' CheckCloseBook. Mode 1 reads a purchase order using the current isCopyfromPurchase.
    ''' LoadCombo runs first because the partner and employee lookups below read the combos' bound
    ''' tables.
    ''' </summary>
    Public Sub LoadInfo(ByVal SID As String, ByVal i As Integer)
        Security()
        txtSID.Text = SID
        Dim lso As New TorbeVia.Model.MLs_Imports
        Dim arr() As String
        LoadCombo()
        Select Case i
            Case 0
                lso = b.getInfo(SID)
                sNumberIDOld = lso.s_Import_ID
                sIDOld = lso.s_ID
                If lso.s_Purchase_ID <> "" Then tbManager.Tools("btnCreateFrom").SharedProps.Visible = False
                dtOLDDate = lso.dt_ImportDate
                isCopyfromPurchase = b_isCopy
            Case 1
                lso = b.getPurchaseInfo(SID, isCopyfromPurchase)
                ' In mode 1 the first product line takes the store already chosen in cboStore.
                If lso IsNot Nothing AndAlso lso.ArrProduct.Count > 0 Then lso.ArrProduct(0).s_Store_ID = cboStore.Value
        End Select
        ' When nothing is found, the method stops here with the combos loaded but the fields
        ' untouched.
        If lso Is Nothing Then Exit Sub
        ''lay chi tiet tra truoc
        Dim tb_TraTruoc As DataTable = bO.getInfoDetailPayment(SID)

        If Not tb_TraTruoc Is Nothing AndAlso tb_TraTruoc.Rows.Count > 0 Then
            GridDetailPayment.DataSource = tb_TraTruoc
        Else
            GridDetailPayment.DataSource = tb_TraTruoc
        End If

        'TOP
        txtIDSort.Text = lso.i_IDSort.ToString
        ' An empty s_ID stops here, after the sort number and the prepayment grid have been set.
        If lso.s_ID = "" Then Exit Sub
        'Ô textt

        If Not b_isCopy Then
            tbManager.Tools("btnFirst").SharedProps.Visible = True
            tbManager.Tools("btnPre").SharedProps.Visible = True
            tbManager.Tools("btnNext").SharedProps.Visible = True
            tbManager.Tools("btnLast").SharedProps.Visible = True
        End If
        If lso.ArrProduct.Count > 0 Then
            ' The first product line's store wins when it is non-empty; the header store is used
            ' only when there are no lines.
            If lso.ArrProduct(0).s_Store_ID <> "" Then cboStore.Value = lso.ArrProduct(0).s_Store_ID
        Else : cboStore.Value = lso.s_Store_ID
        End If

        txtS_IDFromHQ.Text = lso.s_IDFromHQ


        Dim s As String = ""

        ' Zero placeholders stay in the label unless GetDebt below finds a partner and overwrites
        ' them.
        s = TextMultiLang(m_Lang, "Phải thu", 349) & ": 0" & m_SysCur
        s &= vbNewLine & TextMultiLang(m_Lang, "Phải trả", 350) & ": 0" & m_SysCur
        UltraLabel2.Text = s

        txtSID.Text = lso.s_ID

        arr = SliptSophieu(lso.s_Import_ID)
        ' SliptSophieu's result is read at indexes 0 and 1, so it must return at least two parts.
        txtNumID.Text = arr(0)
        txtDateID.Text = arr(1)

        dtImportDate.Value = lso.dt_ImportDate
        txtInvoice.Text = lso.s_Invoice
        txtSymbolInvoice.Text = lso.s_SymbolInvoice
        txtChar.Text = lso.s_Char
        ''CBO
        Dim tbObject As DataTable = cboObject.DataSource
        ' Apostrophes are doubled so that the ID is valid inside a DataTable.Select filter.
        Dim r() As DataRow = tbObject.Select("s_ID='" & lso.s_Object_ID.Replace("'", "''") & "'")
        ' When copying from a purchase order, a partner whose b_Valid is False is replaced by row
        ' 1, the first real partner.
        If isCopyfromPurchase AndAlso r.Length > 0 AndAlso Not r(0)("b_Valid") Then
            If Not cboObject.DataSource Is Nothing And cboObject.Rows.Count > 1 Then
                cboObject.Rows(1).Selected = True
            End If
        ElseIf r.Length > 0 Then
            ' Otherwise an invalid partner row is marked valid in the bound table before the
            ' stored partner is selected.
            If Not r(0)("b_Valid") Then r(0)("b_Valid") = True
            cboObject.Value = lso.s_Object_ID

        Else
            ' A partner that is not in the current list goes through SelectObject, which may
            ' switch the group first.
            SelectObject(lso.s_Object_ID)
        End If
        GetDebt()

        Dim tbe As DataTable = cboEmployee.DataSource
        Dim re() As DataRow = tbe.Select("s_ID='" & lso.s_EmployeeID.Replace("'", "''") & "'")
        ' An employee with a dt_Holidays value is replaced by row 1 when copying from a purchase
        ' order. In other cases the value is cleared in the bound table and the stored employee is
        ' kept.
        If isCopyfromPurchase And re.Length > 0 Then
            If Not IsDBNull(re(0)("dt_Holidays")) Then
                If Not cboEmployee.DataSource Is Nothing And cboEmployee.Rows.Count > 1 Then
                    cboEmployee.Rows(1).Selected = True
                Else : cboEmployee.Value = lso.s_EmployeeID
                End If
            Else : cboEmployee.Value = lso.s_EmployeeID
            End If
        Else
            If re.Length > 0 Then
                If Not IsDBNull(re(0)("dt_Holidays")) Then re(0)("dt_Holidays") = DBNull.Value
            End If
            cboEmployee.Value = lso.s_EmployeeID
        End If

        If lso.PaymentTermID_s <> "" Then cboPaymentTerm.Value = lso.PaymentTermID_s

        txtTotalDiscount.Text = Format(CDbl(lso.m_TotalDiscount), FormatTotal)
        ' The tax writes are bracketed by iKeyTax -1 and 1, and the discount writes by iLock, so
        ' they must stay between each pair.
        iKeyTax = -1
        ' In this single-line If, the colon statement belongs to Else. So txtTotalTax is set only
        ' when f_VAT is not -1; for -1 the combo shows "-" and the tax total is left as it was.
        If lso.f_VAT = -1 Then cboTax.Text = "-" Else cboTax.Text = lso.f_VAT : txtTotalTax.Text = Format(CDbl(lso.m_VAT), FormatTotal)
        iKeyTax = 1
        iLock = -1
        txtPercent.Text = lso.f_Discount
        txtMPercent.Text = Format(CDbl(lso.m_Discount), FormatTotal)
        iLock = 1
        txtEndTotal.Text = Format(CDbl(lso.m_ImportTotal), FormatTotal)
        txtNote.Text = lso.s_Note

        If lso.b_is_Cash Then
            RCash.Checked = True
        Else
            RDept.Checked = True
        End If

        ' These six assignments come after the b_is_Cash branch and overwrite it, so the separate
        ' flags decide the final state.
        RDept.Checked = lso.b_isDept
        RCash.Checked = lso.b_isCash
        RPreCash.Checked = lso.b_isCashAll
        RPayCash.Checked = lso.b_isCashPart
        RToDeposit.Checked = lso.b_isCashPrepay
        RFromDeposit.Checked = lso.IsFromDeposit

        txtMoney.Text = Format(CDbl(lso.m_Cash), FormatTotal)
        ' The amount box is shown and enabled only for a positive cash value; nothing here hides
        ' it for zero.
        If Not lso.m_Cash <= 0 Then
            txtMoney.Visible = True
            txtMoney.Enabled = True
        End If
        txtCreator.Text = lso.s_UserCreate
        txtEditor.Text = lso.s_UserEdit
        txtDateCreate.Text = lso.dt_Create.ToString
        txtDateEdit.Text = lso.dt_LastUpdate.ToString
        txtPurchaseIDchar.Text = lso.s_Purchase_ID

        'Lay chitet
        Dim tbChitiet As DataTable = Nothing
        ' In mode 1 each purchase detail row is copied into an empty table with the import-detail
        ' layout from getListImportDetail2("-1"). Only columns present in both tables are copied,
        ' and the rest keep their defaults.
        Select Case i
            Case 0 'Xem
                tbChitiet = b.getListImportDetail2(lso.s_ID)
            Case 1 'Copy tu phieu dat hang
                tbChitiet = b.getListPurchaseImportDetail_Transfer(SID, isCopyfromPurchase)
                Dim tb_New As DataTable = b.getListImportDetail2("-1")
                For Each r1 As DataRow In tbChitiet.Rows
                    Dim r_New As DataRow = tb_New.NewRow
                    For Each c As DataColumn In tb_New.Columns

                        If tbChitiet.Columns.Contains(c.ColumnName) Then
                            r_New(c.ColumnName) = r1(c.ColumnName)
                        End If
                    Next
                    tb_New.Rows.Add(r_New)
                Next
                tbChitiet = tb_New
        End Select
        grid.DataSource = tbChitiet

        GridService.DataSource = lso.arrService
        ' The service grid is reloaded after rebinding so that rows show the new list.
        GridService.Rows.Refresh(RefreshRow.ReloadData)
        txtNumID.Focus()
        txtNumID.SelectAll()

        ' Totals are recomputed last, once every field and grid holds the loaded values.
        Call SubTotal()

    End Sub

    ''' <summary>
    ''' The partner's group is looked up first. If that group is in the group list, the group is set
    ''' before the partner. If the group is empty, the partner is cleared. A group that is missing
    ''' from the list leaves both combos unchanged.
    ''' </summary>
    Private Sub SelectObject(ByVal sSelect As String)
        If IsNothing(CboObjectGroup.DataSource) Then
            cboObject.Value = Nothing
        Else
            Dim sGr As String = bObject.get_Group_ID(sSelect)
            If sGr <> "" Then
                Dim tb As DataTable = CboObjectGroup.DataSource
                If tb.Select("s_ID='" & sGr.Replace("'", "''") & "'").Length > 0 Then
                    CboObjectGroup.Value = sGr
                    cboObject.Value = sSelect
                End If
            Else
                cboObject.Value = Nothing
            End If
        End If

    End Sub

    Public Sub LoadPurchaseInfo(ByVal s_Purchase_ID As String, ByVal isCopy As Boolean)
        If s_Purchase_ID = "" Then Exit Sub
        ' Set before LoadInfo, because mode 1 passes it to the business calls and uses it to
        ' choose the partner and employee.
        isCopyfromPurchase = isCopy
        LoadInfo(s_Purchase_ID, 1)
        ' The purchase link is kept only when not copying.
        If isCopy Then txtPurchaseIDchar.Text = "" Else txtPurchaseIDchar.Text = s_Purchase_ID

        'TOP
        txtIDSort.Text = "0"
        getNumberID()

        'Textt
        txtSID.Text = ""

        ' Uses the local clock, unlike ClearInfo and CopyInfo, which take the date from the
        ' server.
        dtImportDate.Value = Now


        txtInvoice.Text = ""

        txtSymbolInvoice.Text = ""


        txtChar.Text = ""

        RDept.Checked = True
        RPayCash.Checked = False
        RToDeposit.Checked = False

        txtMoney.Text = 0

        txtCreator.Text = ""

        txtEditor.Text = ""

        txtDateCreate.Text = ""

        txtDateEdit.Text = ""

        tbManager.Tools("btnFirst").SharedProps.Visible = False
        tbManager.Tools("btnPre").SharedProps.Visible = False
        tbManager.Tools("btnNext").SharedProps.Visible = False
        tbManager.Tools("btnLast").SharedProps.Visible = False
        txtNumID.Focus()
        txtNumID.SelectAll()
        ' Marks the form as adding, and the navigation buttons above are hidden to match.
        b_isAdd = True
    End Sub


    ''' <summary>
    ''' Rebinding an empty detail table keeps the grid's columns. The payment radio buttons are not
    ''' reset here, so the last payment mode carries over.
    ''' </summary>
    Private Sub ClearInfo()

        'grid
        grid.DataSource = b.getListImportDetail2("-1")
        GridService.DataSource = New List(Of Model.MPR_ImportDetail)

        'TOP
        txtIDSort.Text = "0"


        'Textt
        txtSID.Text = ""


        txtInvoice.Text = ""

        txtSymbolInvoice.Text = ""

        txtChar.Text = ""

        cboTax.SelectedIndex = 0

        txtTotalDiscount.Text = 0
        txtTotalTax.Text = 0
        txtPercent.Text = 0
        txtMPercent.Text = 0

        txtEndTotal.Text = 0

        txtNote.Text = ""

        txtCreator.Text = ""

        txtEditor.Text = ""

        txtDateCreate.Text = ""

        txtDateEdit.Text = ""


        txtPurchaseIDchar.Text = ""

        txtMoney.Text = "0"

        If Not isMultiImport Then
            ' Focus goes to the number or the partner according to i_keyEnter, and is skipped
            ' during multi-import.
            Select Case ModMain.i_keyEnter
                Case 0
                    txtNumID.Focus()
                    txtNumID.SelectAll()
                Case 1
                    cboObject.Focus()
            End Select
        End If
        txtPurchaseIDchar.Text = ""
        fPageLoad = False
        GetDebt()
        dtImportDate.Value = ngayserver()
        getNumberID()
        ' Cleared so that the next LoadInfo does not inherit purchase-copy behaviour.
        isCopyfromPurchase = False
        ' The deposit label is refreshed only when prepayment from deposit is selected, using an
        ' empty partner ID when none is chosen.
        If RPreCash.Checked AndAlso RFromDeposit.Checked Then
            Dim s As String = ""
            If Not cboObject.Value Is Nothing Then s = cboObject.Value
            lbDeposit.Text = Format(bO.getTienGoiDau("", s), "#,##0.##")
        End If
        SelectProductChange()

    End Sub


    Public Sub CopyInfo(ByVal SID As String)
        ' Set before LoadInfo, so mode 0 keeps the navigation buttons hidden and copies this flag
        ' into isCopyfromPurchase.
        b_isCopy = True
        LoadInfo(SID, 0)
        'TOP
        txtIDSort.Text = "0"
        getNumberID()

        'textt
        txtSID.Text = ""

        dtImportDate.Value = b.getSrvDate()

        txtInvoice.Text = ""


        txtSymbolInvoice.Text = ""


        txtChar.Text = ""

        RDept.Checked = True

        txtCreator.Text = ""

        txtEditor.Text = ""

        txtDateCreate.Text = ""

        txtDateEdit.Text = ""


        ' A copy shows Save and Close, because the form now holds an unsaved record.
        tbManager.Tools("btnSaveClose").SharedProps.Visible = True


        txtNumID.Focus()
        txtNumID.SelectAll()
    End Sub

    ''' <summary>
    ''' Without a partner the label is left as it was. Row 0 of the debt table is the payable and
    ''' row 1 the receivable. phaitra and phaithu are fields, so an empty table leaves the previous
    ''' values in the label.
    ''' </summary>
    Private Sub GetDebt()
        If cboObject.Value Is Nothing Then Exit Sub
        UltraLabel2.Visible = True
        Dim s_ID As String = cboObject.Value
        Dim tt_dcoc As Double = bO.getTienGoiDau("", s_ID)
        Dim tb As DataTable = ModMain.GetDebt(s_ID)
        If Not tb Is Nothing AndAlso tb.Rows.Count > 0 Then
            phaitra = IsNull(tb.Rows(0)(0), 0)
            phaithu = IsNull(tb.Rows(1)(0), 0)
        End If
        UltraLabel2.Text = TextMultiLang(m_Lang, "Phải thu", 349) & ": " & Format(phaithu, m_strFormatCur) & " " & m_SysCur
        With UltraLabel2
            .Text &= vbNewLine & TextMultiLang(m_Lang, "Phải trả", 350) & ": " & Format(phaitra, m_strFormatCur) & " " & m_SysCur
        End With
        ' The deposit line is appended only for a non-zero deposit.
        If tt_dcoc <> 0 Then
            With UltraLabel2
                .Text &= vbNewLine & TextMultiLang(m_Lang, "đặt cọc", 1492) & ": " & Format(tt_dcoc, m_strFormatCur) & " " & m_SysCur
            End With
        End If


    End Sub
#End Region

#Region "Các nút bấm"


    Private Sub PrintReport()
        ' Uses the number and ID saved by LoadInfo mode 0.
        Dim f As New frmPrint_New(sNumberIDOld, sIDOld)
        f.ShowDialog("HoaDonNhapHang")
    End Sub

    Private Sub SaveAndClose()
        If SAVE() Then
            ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
            ClearInfo()

            Close()
        End If
    End Sub

    Private Sub SaveOnly()
        If SAVE() Then
            ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
            ' A sort number of "0" means a new record, so the form is cleared for another entry;
            ' an edited record closes the form instead.
            If txtIDSort.Text = "0" Then
                ClearInfo()
            Else
                Close()
            End If

        End If
    End Sub

#End Region

    ''' <summary>
    ''' For a stored record the original date is checked first, then the current one. The result is
    ''' True if clsp.CheckCloseBook returns True for either date.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        If txtSID.Text <> "" Then
            If clsp.CheckCloseBook(clsp.TypeNumber.HoaDonNhap, dtOLDDate, m_UIDLogin) Then Return True
        End If
        Return clsp.CheckCloseBook(clsp.TypeNumber.HoaDonNhap, dtImportDate.Value, m_UIDLogin)
    End Function
#End Region

End Class
