' Partial form class for import-return documents: LoadCombo fills the lookup lists and picks
' starting selections, and LoadInfo loads one saved record into the controls. LoadInfo calls
' LoadCombo first, so the employee, store, currency and tax lists exist before record values are
' matched against them. SelectObject finds a partner that is not in cboObject's current list by
' way of its group, and GetDebt shows the partner's balances in UltraLabel2. Filter strings double
' each single quote so an ID can sit inside the quoted DataTable.Select literal.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    Private Sub LoadCombo()
        ' Also fills the employee and object-group lists that LoadInfo later reads through their
        ' DataSource properties.
        LoadFormatCurr("Sale", FormatPrice, FormatTotalRow, FormatTotal)
        FillEmployee(cboEmployee, "")
        LoadObjectGroup()

        cboTax.Items.Clear()
        ' "-" stands for no VAT; LoadInfo shows it when the record's f_VAT is -1.
        cboTax.Items.Add("-")
        cboTax.Items.Add("0")
        cboTax.Items.Add("5")
        cboTax.Items.Add("8")
        cboTax.Items.Add("10")
        cboTax.Items.Add("15")
        cboTax.Items.Add("20")
        cboTax.SelectedIndex = 0

        Dim dt As DataTable = getListStoreForUser()
        cboStore.DisplayMember = "s_Name"
        cboStore.ValueMember = "s_ID"
        ' Each store control gets its own DataTable.Copy, so the three bindings never share row or
        ' position state.
        cboStore.DataSource = dt.Copy

        cboStore1.DisplayMember = "s_Name"
        cboStore1.ValueMember = "s_ID"
        cboStore1.DataSource = dt.Copy

        gridStore.ValueMember = "s_ID"
        gridStore.DisplayMember = "s_Name"
        gridStore.DataSource = dt.Copy
        ' With no default store, the saved setting is used if that store is still in the list;
        ' otherwise both store combos fall back to their first row.
        If m_StoreDefault = "" Then
            If My.Settings.ChooseviewStoreImportReturn Is Nothing Then
                If cboStore.Rows.Count > 0 AndAlso cboStore1.Rows.Count > 0 Then
                    cboStore.Rows(0).Selected = True
                    cboStore1.Rows(0).Selected = True
                End If
            Else
                ' If the saved store was removed or is not allowed for this user, the Select finds
                ' nothing and the first-row fallback applies.
                Dim arr() As DataRow = dt.Select("s_ID='" + My.Settings.ChooseviewStoreImportReturn.ToString.Replace("'", "''") + "'")
                If arr.Length = 0 Then
                    If cboStore.Rows.Count > 0 Then
                        cboStore.Rows(0).Selected = True
                        cboStore1.Rows(0).Selected = True
                    End If
                Else
                    cboStore.Value = My.Settings.ChooseviewStoreImportReturn
                    cboStore1.Value = My.Settings.ChooseviewStoreImportReturn
                End If
            End If
        Else
            ' With a default store only cboStore is set, and when that store is missing the first
            ' row is activated, not selected.
            If dt.Select("s_ID='" + m_StoreDefault.Replace("'", "''") + "'").Length > 0 Then
                cboStore.Value = m_StoreDefault
            Else
                If cboStore.Rows.Count > 0 Then
                    cboStore.Rows(0).Activated = True
                End If
            End If
        End If

        loadGroupProduct()

        Dim b As New BPaymentOrder
        dt = b.getListTypeCard
        cboloaithe.DisplayMember = "s_Name"
        cboloaithe.ValueMember = "s_ID"
        cboloaithe.DataSource = dt
        If cboloaithe.Items.Count > 0 Then cboloaithe.SelectedIndex = 0

        Dim bb As New BBank
        dt = bb.getList4Task
        cbotaikhoan.DisplayMember = "s_Name"
        cbotaikhoan.ValueMember = "s_ID"
        cbotaikhoan.DataSource = dt
        If cbotaikhoan.Items.Count > 0 Then cbotaikhoan.SelectedIndex = 0

        Dim c As New BCurrency
        dt = c.getList
        cboCurrTM.DisplayMember = "IDKH_s"
        cboCurrTM.ValueMember = "i_ID"
        cboCurrTM.DataSource = dt
        cboCurrTM.SelectedValue = m_KeySysCur
        ' getList is called again so cboCurrCK gets its own table rather than sharing cboCurrTM's.
        dt = c.getList
        cboCurrCK.DisplayMember = "IDKH_s"
        cboCurrCK.ValueMember = "i_ID"
        cboCurrCK.DataSource = dt
        cboCurrCK.SelectedValue = m_KeySysCur
    End Sub


    Private Sub loadGroupProduct()
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        Dim dt As DataTable = b.getListGroup
        cboGroup.DataSource = dt
        ' Case 0 chooses a group: none if the product-list setting is off, else the saved group if
        ' it still exists, else the second row, or the first when only one row exists. Case 1
        ' clears the group, and any other value leaves the selection unchanged.
        Select Case m_isEmptyList
            Case 0
                ' binh thuong
                If My.Settings.NoUseListProductImportReturn Then
                    cboGroup.Value = Nothing
                ElseIf My.Settings.ChooseviewGroupImportReturn <> "" Then
                    If dt.Select("s_ID='" + My.Settings.ChooseviewGroupImportReturn.Replace("'", "''") + "'").Length > 0 Then
                        cboGroup.Value = My.Settings.ChooseviewGroupImportReturn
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
                    If cboGroup.Rows.Count > 1 Then
                        cboGroup.Rows(1).Selected = True
                    ElseIf cboGroup.Rows.Count > 0 Then
                        cboGroup.Rows(0).Selected = True
                    End If
                End If

            Case 1
                ' khac khong
                cboGroup.Value = Nothing
        End Select

    End Sub
    ''' <summary>
    ''' Used when a partner ID is not in cboObject's list: the group is set before the object, and
    ''' if the group is not in CboObjectGroup's table neither control changes.
    ''' </summary>
    Public Sub SelectObject(ByVal sSelect As String)
        If IsNothing(CboObjectGroup.DataSource) Then
            cboObject.Value = Nothing
        Else
            Dim s_Group As String = bObject.get_Group_ID(sSelect)
            If s_Group <> "" Then
                Dim dtObjectGroup As DataTable = CboObjectGroup.DataSource
                If dtObjectGroup.Select("s_ID='" + s_Group.Replace("'", "''") + "'").Length > 0 Then
                    CboObjectGroup.Value = s_Group
                    cboObject.Value = sSelect
                End If
            Else
                cboObject.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets txtSID and fEdit before LoadCombo runs, then overwrites every field from the record
    ''' returned by b.getInfo.
    ''' </summary>
    Public Sub LoadInfo(ByVal s_ID As String)
        Dim obj As MLS_ImportReturns = b.getInfo(s_ID)
        _IsDuyet = obj.IsDuyet

        txtSID.Text = s_ID
        fEdit = True
        LoadCombo()
        sNumberIDOld = obj.s_Import_ID
        sIDOld = obj.s_ID
        txtSID.Text = obj.s_ID

        Dim sSophieu() As String = SliptSophieu(obj.s_Import_ID)
        txtNumID.Text = sSophieu(0)
        txtDateID.Text = sSophieu(1)

        cboStore.Value = obj.s_Store_ID
        dtImportDate.Value = obj.dt_ImportDate
        dtOLDDate = obj.dt_ImportDate
        ' Record navigation buttons are shown and save-and-close and scanning are hidden, except
        ' for a copy.
        If Not Iscopy Then
            With tbManager
                .Tools("btnFirst").SharedProps.Visible = True
                .Tools("btnPre").SharedProps.Visible = True
                .Tools("btnNext").SharedProps.Visible = True
                .Tools("btnLast").SharedProps.Visible = True
                .Tools("btnSaveClose").SharedProps.Visible = False
                .Tools("bntScanBC").SharedProps.Visible = False
            End With
        End If
        '1 bên kh
        If IsNothing(cboObject.DataSource) Then LoadObject()
        Dim dtObject As DataTable = cboObject.DataSource
        Dim arr() As DataRow = dtObject.Select("s_ID='" + obj.s_Object_ID.Replace("'", "''") + "'")
        ' When copying, a partner marked not valid is swapped for the list's second row; otherwise
        ' the row is forced valid so the stored partner can still be shown.
        If (Iscopy AndAlso arr.Length > 0) AndAlso Not arr(0)("b_Valid") Then
            If IsNothing(cboObject.DataSource) = False And cboObject.Rows.Count > 1 Then
                cboObject.Rows(1).Selected = True
            End If
        Else
            If arr.Length > 0 Then
                ' The flag is changed only in the bound table, and LinkObject is disabled while a
                ' stored partner is shown.
                If Not arr(0)("b_Valid") Then arr(0)("b_Valid") = True
                LinkObject.Enabled = False
                cboObject.Value = obj.s_Object_ID
            Else
                SelectObject(obj.s_Object_ID)
            End If
        End If
        If Not obj.MaThe = "" Then txtCardNo.Text = obj.MaThe
        ' 1 bên thu
        dtObject = cboEmployee.DataSource
        arr = dtObject.Select("s_ID='" + obj.s_EmployeeID.Replace("'", "''") + "'")
        ' When copying, an employee whose dt_Holidays has a value is swapped for the second row if
        ' there is one; when editing, the field is cleared in the bound row so the stored employee
        ' stays selectable.
        If Iscopy And arr.Length > 0 Then
            If Not IsDBNull(arr(0)("dt_Holidays")) Then
                If IsNothing(cboEmployee.DataSource) = False And cboEmployee.Rows.Count > 1 Then
                    cboEmployee.Rows(1).Selected = True
                Else
                    cboEmployee.Value = obj.s_EmployeeID
                End If
            Else
                cboEmployee.Value = obj.s_EmployeeID
            End If
        Else
            If arr.Length > 0 Then
                If IsDBNull(arr(0)("dt_Holidays")) = False Then arr(0)("dt_Holidays") = DBNull.Value
            End If
            cboEmployee.Value = obj.s_EmployeeID
        End If
        cboContact.Value = obj.s_Contact_ID
        If IsNull(obj.s_Contact_ID, "") <> "" Then
            cboContact.Value = obj.s_Contact_ID
        End If
        txtTotalDiscount.Text = Format(Convert.ToDouble(obj.m_TotalDiscount), FormatTotal)

        ' iKeyTax is held at -1 while the tax fields are set and returned to 1 afterwards; iLock
        ' is bracketed the same way around the discount fields.
        iKeyTax = -1
        If obj.f_VAT = -1 Then
            cboTax.Text = "-"
        Else
            cboTax.Text = CStr(obj.f_VAT)
            txtTotalTax.Text = Format(CDbl(obj.m_VAT), FormatTotal)
        End If

        iKeyTax = 1
        iLock = -1
        txtPercent.Text = CStr(obj.f_Discount)
        txtMPercent.Text = Format(CDbl(obj.m_Discount), FormatTotal)
        iLock = 1

        txtEndTotal.Text = Format(Convert.ToDouble(obj.m_ImportTotal), FormatTotal)
        txtNote.Text = obj.s_Note
        txtIDSort.Text = CStr(obj.i_IDSort)
        txtSymbolInvoice.Text = obj.s_SymbolInvoice
        txtInvoice.Text = obj.s_Invoice
        txtIDSort.Text = obj.i_IDSort.ToString
        txtCreator.Text = obj.s_UserCreate
        txtEditor.Text = obj.s_UserEdit
        ' "hh" with "tt" gives a 12-hour clock with an AM/PM designator.
        txtDateCreate.Text = obj.dt_Create.ToString("dd/MM/yyyy hh:mm tt")
        txtDateEdit.Text = obj.dt_LastUpdate.ToString("dd/MM/yyyy hh:mm tt")

        grid.DataSource = obj.arrDetail
        grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.RefreshDisplay)
        ' For a record tied to an order whose ID is no longer in cboOrder's table, a row is added
        ' with the order number and the import date so the value can be shown; the partner and
        ' order controls are then locked.
        If IsNull(obj.OrderID, "") <> "" Then
            Me.chSelectOrder.Checked = True
            dtDate.Value = obj.dt_OrderDate
            dtObject = cboOrder.DataSource
            arr = dtObject.Select("s_ID='" + obj.OrderID.Replace("'", "''") + "'")
            If arr.Length = 0 Then
                Dim r As DataRow = dtObject.NewRow
                r("s_ID") = obj.OrderID
                r("s_Order_ID") = obj.s_Order_ID
                r("DayMonth") = dtImportDate.Value
                dtObject.Rows.Add(r)
            End If
            cboOrder.Value = obj.OrderID
            cboObject.Enabled = False
            chSelectOrder.Enabled = False
            cboOrder.Enabled = False
        End If
        ' Called only after the grid holds arrDetail and the tax, discount and total fields are
        ' filled.
        SubTotal()
        CountQuatityProduct()
        chkIsDebt.Checked = obj.b_IsDebt
        ' The cash box is ticked only for a nonzero amount, but the amount text is always written;
        ' "#,##0.##" turns 1234.5 into "1,234.5" and 0 into "0".
        If obj.Cash <> 0 Then
            chTienmat.Checked = True
        End If
        txtTienmat.Text = Format(obj.Cash, "#,##0.##")
        If obj.CurrPayment <> "" Then
            cboCurrTM.SelectedValue = obj.CurrPayment
        End If
        txtThanhtoan.Text = Format(obj.CashPay, "#,##0.##")
        If obj.Transfer <> 0 Then
            chChuyenkhoan.Checked = True
            If obj.CurrTransfer <> "" Then cboCurrCK.SelectedValue = obj.CurrTransfer
            cbotaikhoan.SelectedValue = obj.Bank_ID
            txtchuyenkhoan.Text = Format(obj.Transfer, "#,##0.##")
            ' For a foreign transfer currency the amount is multiplied by the system rate and
            ' divided by that currency's rate: Transfer 100, system rate 1, rateCK 4 gives 25. A
            ' zero rate leaves the result at 0.
            If cboCurrCK.SelectedValue <> m_KeySysCur Then
                Dim tiencknotam As Double
                ' Converted as cboCurrCK_SelectedValueChanged does, with the transfer currency's rate.
                Dim rateCK As Double = ModMain.getExchangeCurr(CStr(cboCurrCK.SelectedValue))
                If rateCK <> 0 Then tiencknotam = (obj.Transfer * ModMain.getExchangeCurr(m_KeySysCur) / rateCK)
                txttienTTCK.Text = Format(tiencknotam, "#,##0.##")
            Else
                txttienTTCK.Text = txtchuyenkhoan.Text
            End If
        End If
        ' A non-empty card type fills the card fields and ticks the card box.
        If obj.CardType <> "" Then
            cboloaithe.SelectedValue = obj.CardType
            txtPhicathe.Text = CStr(obj.ScandCard)
            txtMathe.Text = obj.CardNumber
            chCathe.Checked = True
        End If
    End Sub
#Region "DEBT"
    ''' <summary>
    ''' Does nothing when no partner is selected; otherwise reads the deposit through BIncome and
    ''' the balances through ModMain.GetDebt.
    ''' </summary>
    Private Sub GetDebt()
        If (cboObject.Value Is Nothing) Then Exit Sub
        Dim tiencoc, bango As Decimal
        Dim goidau As Double
        tiencoc = 0
        bango = 0
        Dim obj As New BIncome
        goidau = obj.getTienGoiDau("", CStr(cboObject.Value))
        Dim dt As DataTable = ModMain.GetDebt(CStr(cboObject.Value))
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            ' Row 0 of the result is shown as payable and row 1 as receivable; both stay 0 when
            ' the table is missing or empty.
            bango = ModMain.IsNull(dt.Rows(0).Item(0), 0)
            tiencoc = ModMain.IsNull(dt.Rows(1).Item(0), 0)
        End If
        UltraLabel2.Text = TextMultiLang(m_Lang, "Phải thu", 349) & ": " & Format(tiencoc, m_strFormatCur) & m_SysCur
        UltraLabel2.Text += ControlChars.NewLine & TextMultiLang(m_Lang, "Phải trả", 350) & ": " & Format(bango, m_strFormatCur) & m_SysCur
        ' The deposit line is added only for a nonzero amount, so the label has two or three
        ' lines.
        If goidau <> 0 Then
            UltraLabel2.Text += ControlChars.NewLine & TextMultiLang(m_Lang, "đặt cọc", 1492) & ": " & Format(goidau, m_strFormatCur) & " " & m_SysCur
        End If

        UltraLabel2.Visible = True

    End Sub
#End Region

End Class
