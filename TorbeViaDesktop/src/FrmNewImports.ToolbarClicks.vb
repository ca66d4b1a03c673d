' Handles the toolbar and grid button clicks of an import-voucher form. It opens product details
' or a new product after a permission check, views or deletes payment vouchers tied to the current
' import, keeps one tab from being entered while the flag ff is set, and dispatches the main
' toolbar keys. Child dialogs return a string, and the grid behind them is reloaded only when that
' string is non-empty. Record navigation reads txtIDSort, asks b.getIDItem for a neighbouring
' record, reloads it with ClearInfo then LoadInfo, and puts the toolbar back into view mode.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

#Region "Variable"

#End Region

#Region "Properties"
#End Region

#Region "Nhom xu ly Product"
    ''' <summary>
    ''' Xem chi tiet product
    ''' </summary>
    Private Sub T_View_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_View.Click
        Dim r As UltraGridRow = GridProduct.ActiveRow
        ' Stops when there is no active row or its Index is -1, so the dialog opens only for a row
        ' that has an s_ID cell to load.
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        ' Rights for function code 10 are read from the logged-in user; R gates viewing here and A
        ' gates adding below.
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If Not f.R Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Exit Sub
        End If

        Dim frm As New FrmNewProduct
        frm.LoadInfo(r.Cells("s_ID").Value)
        ' Opens the product read-only: with Save disabled and Save-and-close hidden, the user must
        ' press Edit before anything can be saved.
        frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
        frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
        ' A non-empty return means the product form reported a change, so the product list is
        ' reloaded; an empty string leaves the grid untouched.
        Dim sName As String = frm.ShowDialog(True)
        If sName <> "" Then LoadProduct()
    End Sub

    Private Sub T_AddNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_AddNew.Click
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If Not f.A Then
            ShowMsgMultiLang("Người dùng không được cấp quyền thêm hàng hóa!", 1097)
            Exit Sub
        End If

        Dim s1, s2, s3 As String
        s1 = ""
        s2 = ""
        s3 = ""
        ' Prefills the new product with the current group and object; a group value of "-1" counts
        ' as no group and is sent as an empty string.
        If Not cboGroup.Value Is Nothing AndAlso cboGroup.Value <> "-1" Then
            s3 = cboGroup.Value
        End If
        s2 = ""
        If Not cboObject.Value Is Nothing Then
            s2 = cboObject.Value
        End If
        Dim frm As New FrmNewProduct(True)
        Dim a As Integer = 0
        Dim sName As String
        ' Passes this form as owner together with the group (s3) and object (s2) defaults; the
        ' order matches the FrmNewProduct.ShowDialog overload.
        sName = frm.ShowDialog(False, a, Me, s3, s2)
        If sName <> "" Then LoadProduct()
    End Sub

#End Region

#Region "TabControl"
    Private Sub UltraTabControl2_SelectedTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl2.SelectedTabChanged
        ' ff is shared state: selecting tab "001" clears it, and selecting "004" while it is True
        ' is undone.
        Select Case e.Tab.Key
            Case "001"
                ff = False
            Case "004"
                If ff Then
                    ' Reselecting "001" raises this event again with key "001", which also clears
                    ' ff; the explicit reset keeps the state correct regardless.
                    UltraTabControl2.Tabs("001").Selected = True
                    ff = False
                    Exit Sub
                End If

        End Select
    End Sub
#End Region

#Region "Grid detail payment"
    Private Sub T_ViewOutcome_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_ViewOutcome.Click
        If GridDetailPayment.ActiveRow Is Nothing Then Exit Sub
        Dim r As UltraGridRow = GridDetailPayment.ActiveRow
        If r.Index = -1 Then Exit Sub
        ' Same read-only setup as the product view, applied to the payment voucher of the active
        ' row.
        Dim f As New FrmNewOutcome
        f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        f.tbManager.Tools("btnSave").SharedProps.Enabled = False
        f.tbManager.Tools("btnEdit").SharedProps.Visible = True
        ' On a non-empty result the payment grid is refetched for the voucher in txtSID, so
        ' amounts edited in the dialog show up.
        Dim sResult As String = f.ShowForm(r.Cells("s_ID").Value, "", "")
        If sResult <> "" Then
            GridDetailPayment.DataSource = bO.getInfoDetailPayment(txtSID.Text)
        End If
    End Sub

    Private Sub T_DelOutcome_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_DelOutcome.Click
        If GridDetailPayment.ActiveRow Is Nothing Then Exit Sub
        Dim r As UltraGridRow = GridDetailPayment.ActiveRow
        If r.Index = -1 Then Exit Sub
        ' A True result from CheckCloseBook means the period of the row's dt_DayMonth is locked,
        ' and the handler goes to the refusal message instead; the lock is checked before anything
        ' else.
        If Not clsp.CheckCloseBook(BPublic.TypeNumber.PhieuChi, r.Cells("dt_DayMonth").Value, m_UIDLogin) Then
            ' A False result blocks the delete because removing this payment would drive the
            ' deposit balance negative; the message is built in Vietnamese for language 1 and
            ' taken from text 1098 otherwise.
            If Not bO.Kiemtratiengoidau(r.Cells("s_ID").Value, 0) Then
                If m_Lang = 1 Then
                    ShowMsg("Xóa phiếu (" & r.Cells("s_NumberID").Value & ") làm cho tiền đặt cọc bị âm!", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 1098), m_MsgCaption)
                End If
                Exit Sub
            End If
            ' The bank balance, event log and grid are touched only after DELETEDB succeeds, so a
            ' failed delete leaves them all unchanged.
            If bO.DELETEDB(r.Cells("s_ID").Value) Then
                'cap nhat lai tai khoan ngan hang
                If IsNull(r.Cells("s_Bank_ID").Value, "") <> "" Then
                    ' The payment total is converted with the voucher's rate before the bank is
                    ' updated; for example m_Total 2,300,000 with a rate of 23,000 sends 100 to
                    ' UpdateBank. A null total counts as 0.
                    Dim a As Double = bO.GetRate(r.Cells("s_ID").Value)
                    bO.UpdateBank(r.Cells("s_Bank_ID").Value, IsNull(r.Cells("m_Total").Value, 0) / a)
                End If
                If m_Lang = 1 Then
                    ' The event text is written in Vietnamese for language 1 and otherwise built
                    ' from text 591 plus the voucher number.
                    UpdateEvent(m_UIDLogin, "Xóa phiếu chi số (" & r.Cells("s_NumberID").Value & ")", TypeEvents.xoa, "", "")
                Else
                    UpdateEvent(m_UIDLogin, clsLang.getLang(m_Lang, 591) + "(" & r.Cells("s_NumberID").Value & ")", TypeEvents.xoa, "", "")
                End If

                ShowMsgInfoMultiLang("Đã xóa phiếu chi số (" & r.Cells("s_NumberID").Value & ")", 591)
                GridDetailPayment.DataSource = bO.getInfoDetailPayment(txtSID.Text)
            End If

        Else
            ShowMsgMultiLang("Bạn không được quyền xóa sau khi đã khóa sổ!", 1099)
        End If
    End Sub


#End Region

    Private Sub tbManager_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        ' Each case is keyed by the tool's Key string, so renaming a tool in the designer requires
        ' the matching case here to change too.
        Select Case e.Tool.Key
            Case "btnFirst"
                ' txtIDSort.Text is converted implicitly to Double; direction code 0 asks
                ' getIDItem for the first record, and an empty result keeps the current record on
                ' screen.
                Dim d As Double = txtIDSort.Text
                Dim s As String = b.getIDItem(d, 0)
                If s <> "" Then
                    ClearInfo()
                    LoadInfo(s, 0)
                End If
                ' If the form was in edit mode (Save enabled), navigating switches back to view
                ' mode: Edit is shown and enabled, and Save and Save-and-print are disabled. This
                ' happens even when no other record was found.
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Not tbManager.Tools("btnEdit").SharedProps.Visible Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            ' Same flow as btnFirst with direction code 1; btnNext uses 2 and btnLast uses 3.
            Case "btnPre"
                Dim d As Double = txtIDSort.Text
                Dim s As String = b.getIDItem(d, 1)
                If s <> "" Then
                    ClearInfo()
                    LoadInfo(s, 0)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Not tbManager.Tools("btnEdit").SharedProps.Visible Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            Case "btnNext"
                Dim d As Double = txtIDSort.Text
                Dim s As String = b.getIDItem(d, 2)
                If s <> "" Then
                    ClearInfo()
                    LoadInfo(s, 0)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Not tbManager.Tools("btnEdit").SharedProps.Visible Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            Case "btnLast"
                Dim d As Double = txtIDSort.Text
                Dim s As String = b.getIDItem(d, 3)
                If s <> "" Then
                    ClearInfo()
                    LoadInfo(s, 0)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Not tbManager.Tools("btnEdit").SharedProps.Visible Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            Case "btnSaveClose"
                SaveAndClose()
            Case "btnSave"
                SaveOnly()
            Case "btnPrint"
                ' Printing needs either sNumberIDOld or sIDOld to be set; the message appears only
                ' when both are empty.
                If sNumberIDOld = "" And sIDOld = "" Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Exit Sub
                End If
                PrintReport()
            Case "btnPurchaseImport"
                ' f_SecA gates the purchase picker for the current user.
                If Not f_SecA Then
                    ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                    Exit Sub
                End If
                Dim f As New FrmPurchaseImport
                ' The purchase form is stripped of its toolbar, context menu and product grid so
                ' it acts only as a picker.
                f.tbManager.Visible = False
                f.ctMenu.Visible = False
                f.GridProduct.Visible = False
                Dim s As String
                s = ""
                ' An object that is Nothing, empty or "-1" is sent as an empty filter; the import
                ' date is passed either way.
                If cboObject.Value Is Nothing OrElse cboObject.Value = "" OrElse cboObject.Value = "-1" Then
                    s = f.ShowDialog(True, "", dtImportDate.Value)
                Else
                    s = f.ShowDialog(True, cboObject.Value, dtImportDate.Value)
                End If
                ' A non-empty selection is loaded into this form through LoadPurchaseInfo with
                ' False as its second argument.
                If s <> "" Then LoadPurchaseInfo(s, False)

            Case "btnExit"
                Me.Close()
            Case "btnEdit"
                EditNumber()
            Case "btnsaveprint"
                'Process for Save And View 
                If SAVE() Then
                    If sNumberIDOld = "" And sIDOld = "" Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                        Exit Sub
                    End If
                    ShowReport()
                    ' When txtIDSort reads "0" the form is cleared for another entry; otherwise
                    ' the form closes after showing the report.
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                    Else

                        Me.Close()
                    End If


                End If

            Case "btnImportMulti"
                ImportMulti()
            Case "btnImportExcel"
                ' Before the file is picked, the user is shown the required layout: code, name and
                ' quantity, then optional price, unit, discount percent, discount amount and note.
                Dim f As String = "File import phải có cấu trúc sau:"
                f += vbCrLf + "Cột 1: Mã hàng"
                f += vbCrLf + "Cột 2: Tên hàng"
                f += vbCrLf + "Cột 3: Số lượng"
                f += vbCrLf + "Cột 4: Đơn giá(Không bắt buộc)"
                f += vbCrLf + "Cột 5: ĐVT(Không bắt buộc)"
                f += vbCrLf + "Cột 6: CK%(Không bắt buộc)"
                f += vbCrLf + "Cột 7: CK Tiền(Không bắt buộc)"
                f += vbCrLf + "Cột 8: Ghi chú(Không bắt buộc)"
                ShowMsgInfo(f, m_MsgCaption)
                Dim dt As DataTable = ImportExcel()
                ' Nothing means no table was produced, so the import stops quietly.
                If dt Is Nothing Then Exit Sub
                ' Only the column count is checked, so exactly 8 columns pass whatever their
                ' order; ImportOrderExcel receives the table as read.
                If dt.Columns.Count <> 8 Then
                    ShowMsg("File không đúng cấu trúc!", m_MsgCaption)
                    Exit Sub
                End If
                ImportOrderExcel(dt)

        End Select
    End Sub
End Class
