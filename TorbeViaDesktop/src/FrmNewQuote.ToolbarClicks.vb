' Handles toolbar and link clicks on the quote entry form: importing quote lines from a
' spreadsheet, moving between records by ordinal, saving, printing, and opening pick-and-edit
' dialogs for customer groups, customers, employees, payment terms and products. Spreadsheet rows
' go from ImportExcel through ImportOrderExcel into AddProduct one by one, and SubTotal runs once
' after the loop. Each navigation branch calls ClearInfo before LoadInfo_V2, and the save branches
' read shared form state such as txtOrdinal, txtSID, flagCopy and fAddProduct to decide whether
' the form clears or closes. Each lookup dialog returns an ID string, empty when nothing was
' picked, and the matching combo list is reloaded when that ID is not in it yet.
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports office = Microsoft.Office.Core
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinPrintPreviewDialog
Imports Infragistics.Win.UltraWinEditors
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewQuote
    Inherits System.Windows.Forms.Form

#Region "Declare Variables"
    ''' <summary>
    ''' Modes passed to LoadInfo_V2 to say how a record is loaded; the navigation buttons in this
    ''' file pass LoadNew.
    ''' </summary>
    Public Enum LoadModes
        LoadNew
        LoadEdit
        LoadCopyQuote
        LoadCopyPurchaseOrder
        LoadCopyOrder
    End Enum
#End Region
#Region "Import Excel Excel"
    ''' <summary>
    ''' Import excel
    ''' </summary>
    ''' <param name="tb"></param>
    ''' <remarks></remarks>
    Private Sub ImportOrderExcel(ByVal tb As DataTable)
        ' Stays True until the user agrees once to skip invalid rows; after that, later unknown
        ' product codes are skipped without asking again.
        Dim flagtb As Boolean = True
        Dim l As Integer = 1
        For Each r As DataRow In tb.Rows
            l += 1
            Dim ProductCode As String = r(0).ToString
            ' A blank product code skips the row, but the row still counts toward the reported
            ' line number.
            If ProductCode = "" Then Continue For
            ' An empty result from bPro.getCode means the code is not defined.
            Dim ProductID As String = bPro.getCode(ProductCode, "")
            If ProductID = "" Then
                If flagtb Then
                    ' Yes skips this row and turns off further prompts. No leaves the loop, but
                    ' lines already added stay and SubTotal still runs after the loop.
                    If ShowMsgYesNo("Mã hàng '" & ProductCode & "' dòng(" & l.ToString & ") trong file excel chưa được định nghĩa" & vbCrLf & _
                                    "Chọn YES để tiếp tục(Bỏ qua dòng không hợp lệ)" & vbCrLf & "Chọn NO dừng lại để kiểm tra", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                        flagtb = False
                        Continue For
                    Else
                        Exit For
                    End If
                Else
                    Continue For
                End If
            End If
            Dim f_Quality As Double = 0
            ' Quantity is read from the third column; a null or non-numeric cell gives 0.
            If tb.Columns.Count > 2 AndAlso Not IsDBNull(r(2)) AndAlso (IsNumeric(r(2))) Then f_Quality = r(2)
            ' -1 marks that the spreadsheet gave no price; the VAT percent below uses the same
            ' marker, and both reach AddProduct unchanged.
            Dim f_Price As Double = -1
            If tb.Columns.Count > 3 Then
                If Not IsDBNull(r(3)) AndAlso (IsNumeric(r(3))) Then f_Price = r(3)
            End If
            Dim s_Unit As String = ""
            If tb.Columns.Count > 4 Then s_Unit = r(4).ToString
            Dim f_VAT_Per As Double = -1
            If tb.Columns.Count > 5 Then
                If Not IsDBNull(r(5)) AndAlso (IsNumeric(r(5))) Then f_VAT_Per = r(5)
            End If
            ' Unlike price and VAT percent, a missing VAT amount defaults to 0 rather than -1.
            Dim f_VAT_Value As Double = 0
            If tb.Columns.Count > 6 Then
                If Not IsDBNull(r(6)) AndAlso (IsNumeric(r(6))) Then f_VAT_Value = r(6)
            End If
            Dim note As String = ""
            If tb.Columns.Count > 7 Then note = r(7).ToString
            Dim ChangePrice As Boolean = False
            ' The second column (the name column in the layout shown to the user) is never read;
            ' only the resolved ProductID identifies the item.
            AddProduct(ProductID, f_Quality, f_Price, False, False, ChangePrice, f_VAT_Per, f_VAT_Value, s_Unit, note, True, 0)
        Next
        ' Totals are recomputed once here, after all rows, including when the user stopped the
        ' import early.
        SubTotal()
    End Sub
#End Region
#Region "Process Event Key Handles Toolbars"
    ''' <summary>
    ''' Process Event Key
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        ' The required column layout is shown before the file is chosen, so the user can check the
        ' file first.
        If e.Tool.Key = "bntImportexcel" Then
            Dim s As String = "File import phải có cấu trúc sau:"
            s &= vbCrLf & "Cột 1: Mã hàng"
            s &= vbCrLf & "Cột 2: Tên hàng"
            s &= vbCrLf & "Cột 3: Số lượng"
            s &= vbCrLf & "Cột 4: Đơn giá(Không bắt buộc)"
            s &= vbCrLf & "Cột 5: ĐVT(Không bắt buộc)"
            s &= vbCrLf & "Cột 6: CK%(Không bắt buộc)"
            s &= vbCrLf & "Cột 7: CK Tiền(Không bắt buộc)"
            s &= vbCrLf & "Cột 8: Ghi chú(Không bắt buộc)"
            ShowMsgInfo(s, m_MsgCaption)
            Dim tb As DataTable = ImportExcel()
            If tb Is Nothing Then Exit Sub
            ' Fewer than three columns means there is no quantity column, so the file is rejected;
            ' later columns are optional because ImportOrderExcel checks Columns.Count before
            ' reading each one.
            If tb.Columns.Count < 3 Then
                ShowMsg("File không đúng cấu trúc!", m_MsgCaption)
                Exit Sub
            End If
            ImportOrderExcel(tb)
        ElseIf e.Tool.Key = "btnFirst" Then
            ' The current record's ordinal is taken from the text box and converted to Double; the
            ' second argument of getIDItem is 0 here, and 1, 2 and 3 for previous, next and last.
            Dim ordinal As Double = txtOrdinal.Text
            ' An empty ID means there is no record in that direction, and the form is left as it
            ' is.
            Dim id As String = b.getIDItem(ordinal, 0)
            If id <> "" Then
                ClearInfo(1)
                LoadInfo_V2(id, LoadModes.LoadNew)
            End If
        ElseIf e.Tool.Key = "btnPre" Then
            Dim ordinal As Double = txtOrdinal.Text
            Dim id As String = b.getIDItem(ordinal, 1)
            If id <> "" Then
                ClearInfo(1)
                LoadInfo_V2(id, LoadModes.LoadNew)
            End If
        ElseIf e.Tool.Key = "btnNext" Then
            Dim ordinal As Double = txtOrdinal.Text
            Dim id As String = b.getIDItem(ordinal, 2)
            If id <> "" Then
                ClearInfo(1)
                LoadInfo_V2(id, LoadModes.LoadNew)
            End If
        ElseIf e.Tool.Key = "btnLast" Then
            Dim ordinal As Double = txtOrdinal.Text
            Dim id As String = b.getIDItem(ordinal, 3)
            If id <> "" Then
                ClearInfo(1)
                LoadInfo_V2(id, LoadModes.LoadNew)
            End If
        ElseIf e.Tool.Key = "btnSaveClose" Then
            ' After a successful save the confirmation is shown, the form is cleared and then
            ' closed.
            If Save() = True Then
                ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
                Call ClearInfo(1)
                Me.Close()
            End If
        ElseIf e.Tool.Key = "btnSave" Then
            If Save() = True Then
                ' A quote with ordinal "0", or one where fAddProduct is set, is cleared and stays
                ' open for the next entry. Otherwise the form closes; an unsaved copy (empty
                ' txtSID with flagCopy set) has OrderID reset and is cleared first. The message is
                ' shown in both cases.
                If txtOrdinal.Text = "0" Or fAddProduct = True Then
                    ClearInfo(0)
                Else
                    If txtSID.Text = "" And flagCopy = True Then
                        OrderID = ""
                        ClearInfo(0)
                    End If
                    Me.Close()
                End If
                ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
            End If
        ElseIf e.Tool.Key = "btnExit" Then
            Me.Close()
        ElseIf e.Tool.Key = "In_an" Then
            ' Printing needs a loaded record, identified by sNumberIDOld or sIDOld; when both are
            ' empty nothing is printed.
            If sNumberIDOld = "" And sIDOld = "" Then
                ShowMsgMultiLang("Không có thông tin !", 327)
                Exit Sub
            End If
            ShowDialogPrint()
        ElseIf e.Tool.Key = "btnEdit" Then
            EDIT()
        End If
    End Sub
#End Region
#Region "Process Event Link Controls"
    ''' <summary>
    ''' Process the event when user clicked to the link button near the group of objects
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LinkGroupObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkGroupObject.Click

        ' The group form opens as a picker with its own toolbar hidden and returns the chosen ID,
        ' or an empty string.
        Dim frmG As New FrmObjectGroup
        frmG.tbManager.Visible = False
        Dim s As String = frmG.ShowDialog(True)
        If s <> "" Then
            Dim tb As DataTable = CboObjectGroup.DataSource
            ' Single quotes are doubled so the ID stays a literal inside the DataTable.Select
            ' filter; for example A'B becomes 's_ID='A''B''.
            Dim r As DataRow() = tb.Select("s_ID='" & s.Replace("'", "''") & "'")
            ' The group list is reloaded only when the returned ID is missing from it, so that
            ' setting Value below finds the item.
            If r.Length = 0 Then LoadObjectGroup()
            CboObjectGroup.Value = s
        Else
            ' When nothing was picked, the list is still reloaded so that changes made inside the
            ' dialog appear.
            LoadObjectGroup()
        End If
    End Sub
    ''' <summary>
    ''' Process the event when user clicked to the link button near the object control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lnkObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkObject.Click
        ' type_ID is filled but not used later; only the null check below decides whether the
        ' customer dialog opens, so nothing happens until a group is selected.
        Dim type_ID As String = "-1"
        If CboObjectGroup.Value IsNot Nothing Then type_ID = CboObjectGroup.Value
        If CboObjectGroup.Value Is Nothing Then
        Else
            Dim frmObj As New FrmObject
            Dim s As String = frmObj.ShowDialog(True, 1)
            If s <> "" Then
                Dim tb As DataTable = cboObject.DataSource
                Dim r As DataRow() = tb.Select("s_ID='" & s.Replace("'", "''") & "'")
                ' A customer already in the list is selected directly; a new one needs the list
                ' reloaded and is then selected through SelectObject.
                If r.Length > 0 Then
                    cboObject.Value = s
                Else
                    LoadObject()
                    SelectObject(s)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Process the event when user clicked to the link button near the employee control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lnkEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkEmployee.Click
        Dim frmEmp As New FrmEmployee
        Dim s As String = frmEmp.ShowDialog(True, False)
        If s <> "" Then
            ' FillEmployee takes the returned ID and the combo to fill.
            FillEmployee(cboEmployee, s)
        End If
    End Sub
    ''' <summary>
    ''' Process the event when user clicked to the link button near the payment term control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lnkPaymentTerm_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPaymentTerm.LinkClicked
        Dim frmPayment As New FrmPaymentTerm
        frmPayment.tbManager.Visible = False
        Dim s_ID As String = frmPayment.ShowDialog(True)
        ' The payment-term list is reloaded whether or not a term was picked; a current value no
        ' longer in the list is blanked, then replaced by the returned ID if there is one.
        cboPaymentTerm.DataSource = bo.getListPaymentTerm
        If Not cboPaymentTerm.IsItemInList Then cboPaymentTerm.Value = ""
        If s_ID <> "" Then cboPaymentTerm.Value = s_ID
    End Sub
#End Region
#Region "Process Event Click Toolsbar Grid Product"
    ''' <summary>
    ''' Process toolbars to view infomation for each requirement
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        Dim row_Active As UltraGridRow = gridProduct.ActiveRow
        ' Nothing happens without an active row, or when the active row's Index is -1.
        If row_Active Is Nothing OrElse row_Active.Index = -1 Then Exit Sub
        ' Read permission (R) on products is checked before the product form opens.
        Dim _fun As Model.MFuncRight = getPermitFunc(m_UIDLogin, TYFUNCTION.PRODUCT)
        If Not _fun.R Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Exit Sub
        End If
        Dim f As New FrmNewProduct
        f.LoadInfo(row_Active.Cells("s_ID").Value)
        ' The product form opens for viewing: save-and-close hidden, save disabled, edit shown.
        f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        f.tbManager.Tools("btnSave").SharedProps.Enabled = False
        f.tbManager.Tools("btnEdit").SharedProps.Visible = True
        Dim str_ID As String = f.ShowDialog(True)
        ' A non-empty returned ID triggers a product reload, and the loop reselects and activates
        ' that product by matching s_ID.
        If str_ID <> "" Then
            LoadProduct()
            For i As Integer = 0 To gridProduct.Rows.Count - 1
                If gridProduct.Rows(i).Cells("s_ID").Value = str_ID Then
                    gridProduct.Rows(i).Selected = True
                    gridProduct.Rows(i).Activated = True
                    Exit Sub
                End If
            Next
        End If
    End Sub

#End Region
    Private Sub lnkGetHQ_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkGetHQ.LinkClicked
        Dim frm As frmListTransHQ = New frmListTransHQ(True)
        ' The selected transaction comes back as a DataSet and is passed to LoadInfoFromHQ with
        ' False.
        Dim _ds As DataSet = frm.ShowDialog(frmListTransHQ.Func.baogia)
        LoadInfoFromHQ(_ds, False)
    End Sub
    Private Sub dtpCreateDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpCreateDate.ValueChanged
        ' The number is regenerated only for an unsaved quote (empty txtSID) and only when the
        ' calendar day changes; comparing dd/MM/yyyy strings ignores the time. dtValueOLD is
        ' updated first so the same day does not trigger it again.
        If txtSID.Text <> "" OrElse Format(dtValueOLD, "dd/MM/yyyy") = Format(dtpCreateDate.Value, "dd/MM/yyyy") Then Exit Sub
        dtValueOLD = dtpCreateDate.Value
        getNumberID()
    End Sub

    Private Sub Ch2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ch2.CheckedChanged
        ChangeLayOutFilter()
    End Sub
    Private Sub ChangeLayOutFilter()
        ' Ch2 shows the second filter box; txtFind1 fills the space when it is alone and docks
        ' left when both are shown.
        txtFind2.Visible = Ch2.Checked
        If Not Ch2.Checked Then
            txtFind1.Dock = DockStyle.Fill
        Else
            txtFind1.Dock = DockStyle.Left
        End If

    End Sub

    Private Sub txtPhone_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPhone.KeyDown
        ' Pressing Enter with a non-empty phone looks up the customer; when no match with a
        ' non-empty s_ID is found, the selection stays unchanged.
        If e.KeyCode = Keys.Enter AndAlso txtPhone.Text <> "" Then
            Dim _o As MLS_Objects = bObject.getInfoByPhone(txtPhone.Text)
            If _o IsNot Nothing AndAlso _o.s_ID <> "" Then
                SelectObject(_o.s_ID)
            End If
        End If
    End Sub

    Private Sub T_ViewImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ViewImage.Click
        Dim row_Active As UltraGridRow = Me.gridProduct.ActiveRow
        If row_Active Is Nothing OrElse row_Active.Index = -1 Then Exit Sub
        Dim s_ID As String = row_Active.Cells("s_ID").Value.ToString()
        Dim f As New frmProductPhoto()
        f.ShowForm(s_ID)
    End Sub

    Private Sub T_AddImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddImage.Click
        Dim row_Active As UltraGridRow = Me.gridProduct.ActiveRow
        If row_Active Is Nothing OrElse row_Active.Index = -1 Then Exit Sub
        Dim s_id As String = row_Active.Cells("s_ID").Value.ToString()
        ' AddImageProduct returns True on success, and only then is the confirmation shown.
        If AddImageProduct(s_id) Then
            ShowMsgInfo("Done", "Thông báo")
        End If
    End Sub
    Private Sub T_AddProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddProduct.Click
        Dim _f As MFuncRight = getPermitFunc(m_UIDLogin, TYFUNCTION.PRODUCT)
        ' Adding products needs add permission (A), which is separate from the read permission
        ' checked in T_View_Click.
        If Not _f.A Then
            ShowMsg("Người dùng không được cấp quyền", "Thông báo")
            Exit Sub
        End If
        Dim _FormAdd As New FrmNewProduct(True)
        ' The add form returns the new product's ID; the grid is reloaded only when a product was
        ' saved.
        Dim _s_ID As String = _FormAdd.ShowDialog(False, 2, Me)
        If _s_ID <> "" Then LoadProduct()
    End Sub


    End Class
