' Handles the customer/supplier record form's toolbar, link and input events. Each toolbar key is
' either record navigation, which loads another record by its sort index; saving or closing; edit
' mode; or opening a child document form for the current object. Child forms run only after the
' object exists in the business layer (b.CheckExist), the customer or supplier box matches, and
' the user holds the function right. Navigation and saving rely on the shared s_ID field and the
' txtIDSort text, and navigation toggles the Save and Edit tools.
Imports TorbeVia.Ulti
Imports System.Text.RegularExpressions
Imports TorbeVia.BLL


Partial Public Class FrmNewObject
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every Case is chosen by the clicked tool's Key string, so a key renamed in the toolbar
    ''' designer silently falls through to the empty Case Else.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim l_Index As Double

        Select Case e.Tool.Key

            Case "nhantinchucmung"
                Dim p As TorbeVia.Model.MFuncRight
                ' Right 106 is checked through its A flag; when A is False the user gets the
                ' not-permitted message and no SMS form opens.
                p = getPermitFunc(m_UIDLogin, 106)
                If p.A = False Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim tel As String = ""
                Dim msg As String = ""
                tel = txtPhone1.Text
                ' Phone 2 is used only when phone 1 is empty; both empty gives a blank recipient.
                If tel = "" Then
                    tel = txtPhone2.Text
                End If
                ' The text is phone, object ID and name joined by dashes, e.g. phone "555", ID
                ' "C01", name "Test" gives "555-C01-Test".
                msg = tel & "-" & txtObjectID.Text & "-" & txtName.Text
                Dim f As FrmNewSMS = New FrmNewSMS()
                f.ShowDialog(tel, msg)

            Case "btnFirst"
                ' CType to Double throws if txtIDSort holds non-numeric text; the index is the
                ' current record's sort position that getIDItem moves from.
                l_Index = CType(txtIDSort.Text, Double)
                ' btnFirst, btnPre, btnNext and btnLast pass 0, 1, 2 and 3 to getIDItem. An empty
                ' result leaves the shown record untouched, and the new ID is kept in the shared
                ' s_ID.
                s_ID = b.getIDItem(l_Index, 0)
                If s_ID <> "" Then
                    ClearInfo()
                    LoadInfo(s_ID)
                End If
                ' Runs whether or not a record was loaded: if the form was in edit mode (Save
                ' enabled), navigating drops back to view mode by showing and enabling Edit and
                ' disabling Save.
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnPre"
                l_Index = CType(txtIDSort.Text, Double)
                s_ID = b.getIDItem(l_Index, 1)
                If s_ID <> "" Then
                    ClearInfo()
                    LoadInfo(s_ID)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnNext"
                l_Index = CType(txtIDSort.Text, Double)
                s_ID = b.getIDItem(l_Index, 2)
                If s_ID <> "" Then
                    ClearInfo()
                    LoadInfo(s_ID)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnLast"
                l_Index = CType(txtIDSort.Text, Double)
                s_ID = b.getIDItem(l_Index, 3)
                If s_ID <> "" Then
                    ClearInfo()
                    LoadInfo(s_ID)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnSaveClose"
                ' ClearInfo runs before the success message and Close; nothing is cleared or
                ' closed when SAVE returns False.
                If SAVE() = True Then

                    ClearInfo()
                    ShowMsgInfo(ModMain.m_MsgSaveSuccess, m_MsgCaption)

                    Me.Close()
                End If
            Case "btnSave"
                If SAVE() Then
                    ' An IDSort of "0" marks an entry, so the fields are cleared for the next one
                    ' and the form stays open unless showDAL is set. Me.Close does not leave the
                    ' Sub, so the success message still follows. Any other value saves an existing
                    ' record and closes.
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                        If showDAL = True Then Me.Close()
                        ShowMsgInfo(ModMain.m_MsgSaveSuccess, m_MsgCaption)
                    Else
                        ShowMsgInfo(ModMain.m_MsgSaveSuccess, m_MsgCaption)
                        Me.Close()
                    End If

                End If
            Case "btnExit"
                Me.Close()
            Case "btnEdit"
                ' Edit and Save are mutually exclusive: entering edit mode enables Save and
                ' disables Edit until navigation or a reload resets them.
                tbManager.Tools("btnSave").SharedProps.Enabled = True
                tbManager.Tools("btnEdit").SharedProps.Enabled = False

            Case "btnQuote"

                ' A False result exits without further messages from this handler.
                If b.CheckExist(txtSID.Text, False) = False Then
                    Exit Sub
                End If
                ' Quotes apply only to customers. When the box is unchecked nothing happens here,
                ' unlike the other customer cases, which show a message.
                If chCustomer.Checked = True Then
                    Dim p As TorbeVia.Model.MFuncRight
                    p = getPermitFunc(m_UIDLogin, 28)
                    If p.A = False Then
                        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                        Exit Sub
                    End If
                    ' The child form gets the object ID in its constructor and again in cboObject,
                    ' and inherits this record's employee and payment term.
                    Dim f As FrmNewQuote = New FrmNewQuote(txtSID.Text)
                    f.cboObject.Value = txtSID.Text
                    f.cboEmployee.Value = cboEmployee.Value
                    f.cboPaymentTerm.Value = cboPaymentTerm.Value

                    ' DisplayMember and ValueMember are set before DataSource so the bound contact
                    ' list shows s_Name and stores s_ID; the first contact is preselected only
                    ' when the list has rows.
                    f.cboContact.DisplayMember = "s_Name"
                    f.cboContact.ValueMember = "s_ID"
                    f.cboContact.DataSource = b.getListContact_Custom(txtSID.Text)
                    If f.cboContact.Rows.Count > 0 Then f.cboContact.Rows(0).Selected = True
                    f.ShowDialog()

                End If

            Case "btnPurchaseOrder"

                ' Same sequence as btnQuote: object must exist, customer box checked, right 29,
                ' then the purchase order form is seeded with object, employee, payment term and
                ' contacts.
                If b.CheckExist(txtSID.Text, False) = False Then
                    Exit Sub
                End If
                If chCustomer.Checked = True Then
                    Dim p As TorbeVia.Model.MFuncRight
                    p = getPermitFunc(m_UIDLogin, 29)
                    If p.A = False Then
                        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                        Exit Sub
                    End If
                    Dim f As FrmNewPurchaseOrder = New FrmNewPurchaseOrder(txtSID.Text)
                    f.cboObject.Value = txtSID.Text
                    f.cboEmployee.Value = cboEmployee.Value
                    f.cboPaymentTerm.Value = cboPaymentTerm.Value

                    f.cboContact.DisplayMember = "s_Name"
                    f.cboContact.ValueMember = "s_ID"
                    f.cboContact.DataSource = b.getListContact_Custom(txtSID.Text)
                    If f.cboContact.Rows.Count > 0 Then f.cboContact.Rows(0).Selected = True
                    f.ShowDialog()
                Else
                    ShowMsgMultiLang("Nghiệp vụ này chỉ áp dụng cho khách hàng !", 914)
                End If
            Case "btnOrder"
                'Đơn bán hàng
                If b.CheckExist(txtSID.Text, False) = False Then
                    Exit Sub
                End If
                ' Sales orders pass no payment term, only object, employee and contacts; right 30
                ' is required.
                If chCustomer.Checked = True Then
                    Dim p As TorbeVia.Model.MFuncRight
                    p = getPermitFunc(m_UIDLogin, 30)
                    If p.A = False Then
                        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                        Exit Sub
                    End If
                    Dim f As FrmNewOrder = New FrmNewOrder(txtSID.Text)
                    f.cboObject.Value = txtSID.Text
                    f.cboEmployee.Value = cboEmployee.Value

                    f.cboContact.DisplayMember = "s_Name"
                    f.cboContact.ValueMember = "s_ID"
                    f.cboContact.DataSource = b.getListContact_Custom(txtSID.Text)
                    If f.cboContact.Rows.Count > 0 Then f.cboContact.Rows(0).Selected = True
                    f.ShowDialog()
                Else
                    ShowMsgMultiLang("Nghiệp vụ này chỉ áp dụng cho khách hàng !", 914)
                End If
            Case "btnImportReturns"
                If b.CheckExist(txtSID.Text, False) = False Then
                    Exit Sub
                End If
                ' Import returns follow the order pattern with right 31 and also carry no payment
                ' term.
                If chCustomer.Checked = True Then
                    Dim p As TorbeVia.Model.MFuncRight
                    p = getPermitFunc(m_UIDLogin, 31)
                    If p.A = False Then
                        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                        Exit Sub
                    End If
                    Dim f As frmNewImportReturns = New frmNewImportReturns(txtSID.Text)
                    f.cboObject.Value = txtSID.Text
                    f.cboEmployee.Value = cboEmployee.Value

                    f.cboContact.DisplayMember = "s_Name"
                    f.cboContact.ValueMember = "s_ID"
                    f.cboContact.DataSource = b.getListContact_Custom(txtSID.Text)
                    If f.cboContact.Rows.Count > 0 Then f.cboContact.Rows(0).Selected = True
                    f.ShowDialog()
                Else
                    ShowMsgMultiLang("Nghiệp vụ này chỉ áp dụng cho khách hàng !", 914)
                End If

            Case "btnIncome"

                If b.CheckExist(txtSID.Text, False) = False Then
                    Exit Sub
                End If

                ' The income form gets the object through its f_ObjectID property, not its
                ' constructor, and no other fields are copied; an unchecked customer box does
                ' nothing.
                If chCustomer.Checked = True Then
                    Dim p As TorbeVia.Model.MFuncRight
                    p = getPermitFunc(m_UIDLogin, 32)
                    If p.A = False Then
                        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                        Exit Sub
                    End If
                    Dim f As FrmNewIncome = New FrmNewIncome
                    f.f_ObjectID = txtSID.Text
                    f.ShowDialog()
                End If


            Case "btnPurchaseImport"

                If b.CheckExist(txtSID.Text, False) = False Then
                    Exit Sub
                End If

                ' Supplier-side cases test chSupplier instead of chCustomer and show the
                ' supplier-only message when it is unchecked.
                If chSupplier.Checked = True Then
                    Dim p As TorbeVia.Model.MFuncRight
                    p = getPermitFunc(m_UIDLogin, 35)
                    If p.A = False Then
                        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                        Exit Sub
                    End If
                    Dim f As FrmNewPurchaseImport = New FrmNewPurchaseImport(txtSID.Text)
                    f.cboObject.Value = txtSID.Text
                    f.cboEmployee.Value = cboEmployee.Value
                    f.cboPaymentTerm.Value = cboPaymentTerm.Value

                    f.cboContact.DisplayMember = "s_Name"
                    f.cboContact.ValueMember = "s_ID"
                    f.cboContact.DataSource = b.getListContact_Custom(txtSID.Text)
                    If f.cboContact.Rows.Count > 0 Then f.cboContact.Rows(0).Selected = True
                    f.ShowDialog()
                Else
                    ShowMsgMultiLang("Nghiệp vụ này chỉ áp dụng cho nhà cung cấp !", 915)
                End If
            Case "btnImport"

                If b.CheckExist(txtSID.Text, False) = False Then
                    Exit Sub
                End If

                If chSupplier.Checked = True Then
                    Dim p As TorbeVia.Model.MFuncRight
                    p = getPermitFunc(m_UIDLogin, 36)
                    If p.A = False Then
                        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                        Exit Sub
                    End If
                    ' Unlike purchase import, the imports and order-returns forms get only object
                    ' and employee, with no payment term or contact list.
                    Dim f As FrmNewImports = New FrmNewImports(txtSID.Text)
                    f.cboObject.Value = txtSID.Text
                    f.cboEmployee.Value = cboEmployee.Value
                    f.ShowDialog()
                Else
                    ShowMsgMultiLang("Nghiệp vụ này chỉ áp dụng cho nhà cung cấp !", 915)
                End If
            Case "btnOrderReturns"

                If b.CheckExist(txtSID.Text, False) = False Then
                    Exit Sub
                End If

                If chSupplier.Checked = True Then
                    Dim p As TorbeVia.Model.MFuncRight
                    p = getPermitFunc(m_UIDLogin, 37)
                    If p.A = False Then
                        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                        Exit Sub
                    End If
                    Dim f As frmNewOrderReturns = New frmNewOrderReturns(txtSID.Text)
                    f.cboObject.Value = txtSID.Text
                    f.cboEmployee.Value = cboEmployee.Value
                    f.ShowDialog()
                Else
                    ShowMsgMultiLang("Nghiệp vụ này chỉ áp dụng cho nhà cung cấp !", 915)
                End If

            Case "btnOutcome"

                If b.CheckExist(txtSID.Text, False) = False Then
                    Exit Sub
                End If

                ' The outcome form receives only the object ID; an unchecked supplier box does
                ' nothing.
                If chSupplier.Checked = True Then
                    Dim p As TorbeVia.Model.MFuncRight
                    p = getPermitFunc(m_UIDLogin, 38)
                    If p.A = False Then
                        ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                        Exit Sub
                    End If
                    Dim f As FrmNewOutcome = New FrmNewOutcome(txtSID.Text)
                    f.ShowDialog()
                End If

            Case Else

        End Select
    End Sub

    Private Sub LinkWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkWeb.Click
        ' Blank or whitespace-only website text does nothing.
        If txtWebsite.Text.Trim() = "" Then Return

        Dim strWebPage As String = ""
        Dim bHTTPPrefix As Boolean

        ' WebSite
        ' default prefix, if not supplied
        bHTTPPrefix = (Not (Strings.Left(txtWebsite.Text, 4) = "http"))
        If bHTTPPrefix Then
            strWebPage = "http://" & txtWebsite.Text
        Else
            strWebPage = txtWebsite.Text
        End If
        ' if any form of error is created we'll pick it up here
        Try
            ' Winform app so use a process
            Dim Retval As System.Diagnostics.Process
            ' The URL is started as the process file name; any exception from Start lands in the
            ' Catch, so LinkVisited is set only after a successful start.
            Retval = New System.Diagnostics.Process
            Retval.StartInfo.FileName = strWebPage
            Retval.Start()
            LinkWeb.LinkVisited = True

        Catch ex As Exception
            'message if anything goes wrong
            ShowMsgMultiLang("Địa chỉ Website không hợp lệ", 263)
            ' Focus goes back to the website box so the user can correct the address.
            txtWebsite.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only for non-empty text that contains the pattern; an invalid address also
    ''' shows a message and moves focus to txtEmail as a side effect.
    ''' </summary>
    Private Function isValidEmail(ByVal sEmail As String) As Boolean
        Dim ct As Regex = New Regex("\S+@\S+\.\S+")

        ' Empty input returns False without any message or focus change.
        If sEmail = "" Then
            Return False
        End If

        If Not ct.IsMatch(sEmail) Then
            ShowMsgMultiLang("Địa chỉ Email không hợp lệ", 81)
            txtEmail.Focus()
            Return False
        End If
        Return True

    End Function

    Private Sub txtEmail_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.Leave
    End Sub


    Private Sub LinkPriceLevel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkPriceLevel.Click

        ' The price-level form's T_Select menu item is made visible before showing it, so it can
        ' return a chosen ID from ShowDialog(True).
        Dim f As frmPricelevel = New frmPricelevel

        f.ctMenu.Items("T_Select").Visible = True
        Dim p_s_ID As String = f.ShowDialog(True)

        ' The combo is rebound to a fresh price-level list after the dialog closes, before the
        ' returned ID is applied.
        Me.cboPriceLevel.DataSource = b.getListPriceLevel()

        ' An empty returned ID clears the price-level selection instead of keeping the previous
        ' value.
        If p_s_ID <> "" Then
            Me.cboPriceLevel.Value = p_s_ID
        Else
            cboPriceLevel.Value = Nothing
        End If

    End Sub


    Private Sub txtDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount.KeyPress

        ' The key's character code is handed to the shared UltraTextBox_KeyPress helper. If it
        ' comes back as 0 the key is rejected, and e.Handled stops it from reaching the text box.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ModMain.clsu.UltraTextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txtDiscountProduct_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscountProduct.KeyPress

        ' Same filtering as txtDiscount, using the same helper and zero-means-reject rule.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ModMain.clsu.UltraTextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so the debt info reloads with the new
    ''' radOrder state each time it toggles.
    ''' </summary>
    Private Sub radOrder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOrder.CheckedChanged
        ' Debt info is refreshed only while GroupBox4 is shown and an object ID exists; otherwise
        ' the toggle has no effect.
        If GroupBox4.Visible = True Then
            If txtSID.Text <> "" Then
                Dim p_s_Info As InfoDebtObject = getInfoDebtObject(txtSID.Text, radOrder.Checked)
                setInfo(p_s_Info)
            End If

        End If
    End Sub

End Class
