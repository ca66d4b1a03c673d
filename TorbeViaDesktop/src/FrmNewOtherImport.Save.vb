' Validates and saves an other-import voucher from this form. Save first commits grid edits and
' recalculates totals, then runs CheckOK, builds an MLs_Imports with one MPR_ImportDetail per grid
' row through SetInfo, logs an add or edit event, and writes the voucher with cls.UPDATEDB. After
' a successful write it marks any head-office download as used, stores the saved IDs, links a
' pending stock check, uploads through SendHQ and, for new vouchers, refreshes stock figures.
' SetInfoFromHQ only keeps a downloaded DataSet; AddInfoHQ later turns it into grid rows and
' carries its download number into the saved voucher through s_NumberDownload. The event handlers
' set up and validate the employee and object combos, and open a creation form when the -1 entry
' is picked.
Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmNewOtherImport
    Inherits System.Windows.Forms.Form

#Region "Private Method"
    ''' <summary>
    ''' Returns True only when every check passes. Each failing check shows a message, usually
    ''' focuses the offending control, and returns False at once, so the order of the checks decides
    ''' which message the user sees. The starting right is f_SecA for a new voucher (empty txtSID)
    ''' and f_SecE for an existing one.
    ''' </summary>
    Private Function CheckOK() As Boolean
        Dim f As Boolean = f_SecA
        If txtSID.Text <> "" Then
            f = f_SecE
        End If
        If f = False Then
            Return False
        End If
        'Kiểm tra các điều kiện phải thỏa mãn để lưu/thay đổi
        'Kiểm tra số lượng bản ghi
        If m_fDemo = True Then
            ' In demo mode, a True result from CheckLimitRecord against m_RecordLimit blocks the
            ' save.
            Dim b As Boolean = clsp.CheckLimitRecord(BLL.BPublic.TypeNumber.OtherImport, m_RecordLimit)
            If b = True Then
                ShowMsg(m_strMsgDemo, m_MsgCaption)
                Return False
            End If
        End If

        If CheckCloseBook() = True Then 'Kiểm tra sổ sách có bị khóa không
            ShowMsgMultiLang("Người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 303)
            Return False
        End If
        If KiemTraChotHangton("", dtImportDate.Value) = True Then
            Return False
        End If
        ' For an edit the original date dtOLDDate is checked as well as the new import date, so
        ' both dates must lie outside a closed stock period.
        If txtSID.Text <> "" Then 'Cập nhật
            If KiemTraChotHangton("", dtOLDDate) = True Then
                Return False
            End If
        End If

        ' Nothing, an empty string and -1 all count as no store chosen.
        If cboStore.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            cboStore.Focus()
            Return False
        ElseIf cboStore.Value = "" Or cboStore.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn kho hàng !", 427)
            cboStore.Focus()
            Return False
        End If
        ' The user also needs the R right on the chosen store.
        Dim f1 As MFuncRight = getPermitStore(m_UIDLogin, cboStore.Value)
        If f1.R = False Then
            ShowMsgMultiLang("Người dùng không được phép thao tác trên kho hàng : [" & cboStore.Text & "]", 969)
            Return False
        End If
        'Kiểm tra thông tin số phiếu
        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtNumID.Focus()
            Return False
        ElseIf txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtDateID.Focus()
            Return False
        End If
        ' The voucher number joins the number part and the date part with a dash, e.g. 0012 and
        ' 0524 give 0012-0524. If CheckDulicate reports the number as taken, getNumberID is called
        ' and validation carries on instead of failing; SetInfo reads the text boxes again
        ' afterwards.
        Dim s As String = txtNumID.Text & "-" & txtDateID.Text
        If cls.CheckDulicate(txtSID.Text, s) = True Then
            getNumberID()
        End If

        If cboModeImport.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn phương thức xuất !", 306)
            cboModeImport.Focus()
            Return False
        ElseIf cboModeImport.Value = "" Or cboModeImport.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn phương thức xuất !", 306)
            cboModeImport.Focus()
            Return False
        End If
        ' In the NhapTraKyGui mode an object is required even if cboObject is disabled. In other
        ' modes it is required only while the combo is enabled.
        If cboModeImport.Value = mbc.NhapTraKyGui Then
            If cboObject.Value Is Nothing Then
                ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307)
                cboObject.Focus()
                Return False
            End If
        End If

        If cboObject.Enabled = True Then
            If cboObject.Value Is Nothing Then
                ShowMsgMultiLang("Chưa chọn đối tượng nhà cung cấp !", 1101)
                cboObject.Focus()
                Return False
            ElseIf cboObject.Value = "" Or cboObject.Value = "-1" Then
                ShowMsgMultiLang("Chưa chọn đối tượng nhà cung cấp !", 1101)
                cboObject.Focus()
                Return False
            End If
        End If

        If cboEmployee.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If

        ' Unlike the store and object checks, 0 is also rejected for the employee.
        If cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If

        If grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa có hàng hóa nào được chọn!", 329)
            Return False
        End If

        ' KiemTradulieuHople handles row-level validation of product name, quantity and price.
        If KiemTradulieuHople(grid, "Product_Name", "f_Quantity", "m_Price", "", "", "") = False Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Builds the voucher model from the header controls plus one detail per grid row. Save treats
    ''' an empty s_ID as a new voucher.
    ''' </summary>
    Private Function SetInfo() As MLs_Imports
        Dim fo As New MLs_Imports
        fo.s_ID = txtSID.Text
        fo.s_Import_ID = txtNumID.Text & "-" & txtDateID.Text
        fo.dt_ImportDate = dtImportDate.Value
        fo.s_Invoice = txtInvoice.Text
        fo.s_Char = txtChar.Text
        fo.s_NumberDownload = s_NumberDownload
        fo.i_Item_ID = cboModeImport.Value
        If cboEmployee.Value IsNot Nothing Then
            fo.s_EmployeeID = cboEmployee.Value
        End If
        ' A disabled object combo always saves an empty object ID. When the combo is enabled, a
        ' DBNull value leaves s_Object_ID unset and Nothing gives an empty ID.
        If cboObject.Enabled = False Then
            fo.s_Object_ID = ""

        ElseIf IsDBNull(cboObject.Value) = False Then
            If cboObject.Value Is Nothing = False Then
                fo.s_Object_ID = cboObject.Value
            Else
                fo.s_Object_ID = ""
            End If
        End If

        fo.s_Note = txtNote.Text
        fo.s_Store_ID = cboStore.Value
        ' CDbl throws if txtEndTotal does not hold a number; Save runs SubTotal before calling
        ' this, so the total is current.
        fo.m_ImportTotal = CDbl(txtEndTotal.Text)
        fo.s_Word = clsu.convertMoney(fo.m_ImportTotal, m_SysCurChar)
        fo.s_UserCreate = m_UIDLogin
        fo.s_UserEdit = m_UIDLogin
        Dim s As String = ""
        Dim arrPod As New List(Of MPR_ImportDetail)()
        Dim drPro As UltraGridRow
        Dim fod As MPR_ImportDetail
        ' s collects product names separated by "; " for the summary field s_InfoProduct.
        For i As Integer = 0 To grid.Rows.Count - 1
            drPro = grid.Rows(i)
            s += drPro.Cells("Product_name").Value & "; "
            fod = New MPR_ImportDetail
            ' Empty cells fall back to 1900-1-1 for dt_OverDate and to 0 for the numeric fields.
            fod.dt_OverDate = IsNull(drPro.Cells("dt_OverDate").Value, CDate("1900-1-1"))
            fod.f_QD1 = IsNull(drPro.Cells("f_QD1").Value, 0)
            fod.f_QD2 = IsNull(drPro.Cells("f_QD2").Value, 0)
            fod.f_QD3 = IsNull(drPro.Cells("f_QD3").Value, 0)
            fod.f_QD4 = IsNull(drPro.Cells("f_QD4").Value, 0)
            fod.f_QD5 = IsNull(drPro.Cells("f_QD5").Value, 0)

            fod.f_Discount = IsNull(drPro.Cells("f_Discount").Value, 0)
            fod.m_Discount = IsNull(drPro.Cells("m_Discount").Value, 0)
            fod.f_Quantity = IsNull(drPro.Cells("f_Quantity").Value, 0)
            fod.m_Price = IsNull(drPro.Cells("m_Price").Value, 0)
            fod.s_Product_ID = IsNull(drPro.Cells("s_Product_ID").Value, "")
            ' With multiple stores each row keeps its own store; otherwise every detail takes the
            ' header store.
            If mbc.b_isMultiStore = False Then
                fod.s_Store_ID = cboStore.Value
            Else
                fod.s_Store_ID = drPro.Cells("s_Store_ID").Value.ToString
            End If
            fod.s_Note = IsNull(drPro.Cells("s_Note").Value, "")

            ' The grid holds a unit name, so the product's unit list is searched to store the
            ' unit's s_ID and its conversion factor. Single quotes are doubled so names with
            ' apostrophes do not break the Select filter. For example, a Box unit with
            ' f_ConvertedQuantity 12 stores that row's s_ID and factor 12. If no unit matches, the
            ' name itself is stored with factor 1, and a null factor also becomes 1.
            Dim dtImportUnit As DataTable = bPro.getListUnitImport("", "", drPro.Cells("s_Product_ID").Value)
            Dim drU() As DataRow = dtImportUnit.Select("s_Product_ID='" & drPro.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "' and s_Unit='" & drPro.Cells("s_Unit").Value.ToString.Replace("'", "''") & "'")
            If drU.Length > 0 Then
                fod.s_Unit = drU(0)("s_ID")
                fod.f_Convert = IsNull(drU(0)("f_ConvertedQuantity"), 1)
            Else
                fod.s_Unit = IsNull(drPro.Cells("s_Unit").Value, "")
                fod.f_Convert = 1
            End If
            ' QuidoiDVT gets the quantity and factor but the grid's unit name, not the resolved
            ' unit ID.
            fod.QuidoiDVT = QuidoiDVT(fod.s_Product_ID, fod.f_Quantity, fod.f_Convert, drPro.Cells("s_Unit").Value.ToString, Nothing)
            arrPod.Add(fod)
        Next
        ' The product summary is cut to its first 3500 characters.
        If s.Length > 3500 Then
            s = s.Substring(0, 3500)
        End If
        fo.ArrProduct = arrPod
        fo.s_InfoProduct = s
        Return fo
    End Function

    ''' <summary>
    ''' Uploads only when m_isSendHQ is set, and creates the uploader the first time it is needed.
    ''' With sending off it reports success. insertTblDownload runs only after a successful upload.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        Dim kq As Boolean = True
        If m_isSendHQ = True Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            kq = clsUploadHQ.UploadOtherImport(TransHQ.ClsUpload.CaseSend.OneNumber, ID)
            If kq = True Then
                insertTblDownload()
            End If
        End If
        Return kq
    End Function

    ''' <summary>
    ''' Returns True only after a successful database write. A validation failure, a cancelled edit
    ''' reason or a failed write all return False, because Exit Function and reaching End Function
    ''' both give the Boolean default.
    ''' </summary>
    Private Function Save() As Boolean
        ' UpdateData commits any cell still in edit mode, and SubTotal refreshes the total, before
        ' CheckOK and SetInfo read them.
        grid.UpdateData()
        Call SubTotal()

        If CheckOK() = False Then
            Return False
        End If

        Dim fo As MLs_Imports = SetInfo()
        Dim s As String = ""
        If fo.s_ID = "" Then 'Add
            s = "Thêm mới phiếu nhập khác số " & fo.s_Import_ID
            'ghi log Event
            If m_Lang <> 1 Then
                s = clsLang.getLangEvent(m_Lang, 113) & "(" & fo.s_Import_ID & ")"
            End If
            UpdateEvent(m_UIDLogin, s, TypeEvents.Add, "", "")
        Else 'Update
            'Bắt người dùng nhập lý do hiệu chỉnh
            s = "Hiệu chỉnh phiếu nhập khác số " & fo.s_Import_ID
            If m_Lang <> 1 Then
                s = clsLang.getLangEvent(m_Lang, 114) & "(" & fo.s_Import_ID & ")"
            End If

            ' An edit requires a reason, and an empty reason cancels the save before anything is
            ' written. The reason is added to the event text, and when UpdateEvent succeeds, id is
            ' passed to WriteHisOtherImport to record the edit history.
            Dim frm As New frmLydoHuy(), sReson As String
            sReson = frm.showform()
            If sReson = "" Then
                Exit Function
            End If

            Dim id As String = ""
            If UpdateEvent(m_UIDLogin, s & "(" & sReson & ")", TypeEvents.Store, id, "NK") = True Then
                bEvent.WriteHisOtherImport(fo.s_ID, id)
            End If

        End If

        If cls.UPDATEDB(fo) = True Then
            ' A voucher filled from a head-office download is marked as imported, and the download
            ' number is cleared so a later save does not reuse it.
            If s_NumberDownload <> "" Then
                clsUploadHQ.UpdateDownloadImportTrans(s_NumberDownload, True)
                s_NumberDownload = ""
            End If
            ' The saved number and ID are kept in sNumberIDOld, sIDOld and sSelect for use
            ' elsewhere in the form.
            sNumberIDOld = fo.s_Import_ID
            sIDOld = fo.s_ID
            ' When sCheckID is set, that stock check is updated with the saved voucher ID.
            If sCheckID <> "" Then
                Dim clsCheck As New BCheckStore
                clsCheck.UpdateFromOtherOrder(sCheckID, 1, -1, fo.s_ID)
            End If
            sSelect = fo.s_ID
            ' A failed upload only shows a message; the save still returns True.
            If SendHQ(fo.s_ID) = False Then
                ShowMsg(m_SendHQFail, m_MsgCaption)
            End If
            ' Stock is recalculated for each detail's product and store only when txtSID is still
            ' empty, that is, for a newly added voucher.
            If txtSID.Text = "" Then 'tính hàng tồn
                For Each fodr As MPR_ImportDetail In fo.ArrProduct
                    CapNhatHangTon(GridProduct, fodr.s_Product_ID, fodr.s_Store_ID)
                Next
            End If

            Return True
        Else
            ShowMsgInfo(m_SaveDataError, m_MsgCaption)
        End If
    End Function


    ''' <summary>
    ''' Shows the double-click hint and the bottom label only while GridProduct has rows. Language 1
    ''' uses the built-in text and other languages use clsLang texts.
    ''' </summary>
    Private Sub SetLabelStatus()
        If GridProduct.Rows.Count > 0 Then
            ToolTip1.SetToolTip(GridProduct, "Double click để chọn hàng!")
            If (m_Lang <> 1) Then
                ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 312))
            End If
            LabelBottom.Visible = True
        Else
            ToolTip1.SetToolTip(GridProduct, "")
            LabelBottom.Visible = False
        End If

        ToolTip1.SetToolTip(grid, "Chi tiết danh sách hàng trong Phiếu nhập khác")
        If (m_Lang <> 1) Then
            ToolTip1.SetToolTip(grid, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 323))
        End If
    End Sub

    ''' <summary>
    ''' Editing is refused while the books are closed. Otherwise Save is enabled and Edit is
    ''' disabled.
    ''' </summary>
    Private Sub Edit()
        If CheckCloseBook() = True Then
            ShowMsgMultiLang("Người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 303)
            Exit Sub
        End If
        tbmanager.Tools("btnSave").SharedProps.Enabled = True
        tbmanager.Tools("btnEdit").SharedProps.Enabled = False
    End Sub

    ''' <summary>
    ''' Only stores the DataSet; AddInfoHQ must run later to use it.
    ''' </summary>
    Public Sub SetInfoFromHQ(ByVal ds As DataSet)
        dsHQ = ds
    End Sub

    Private Sub AddInfoHQ()
        ' Only the first row of table 0 is read, and its ID becomes s_NumberDownload, which
        ' SetInfo copies into the voucher and Save clears after writing. Each row of table 1 must
        ' provide Product_ID, Qty, Price and Unit.
        s_NumberDownload = dsHQ.Tables(0).Rows(0)("ID")
        For Each dro As DataRow In dsHQ.Tables(1).Rows
            AddProduct(dro("Product_ID"), dro("Qty"), dro("Price"), False, False, dro("Unit"), "")
        Next
        Call SubTotal()
    End Sub
#End Region

#Region "Events"
    ''' <summary>
    ''' When -1 is picked, the new-employee form opens if the user has right A on function 27. A
    ''' returned ID refills and selects the combo; a cancel clears it.
    ''' </summary>
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboEmployee, "dt_Holidays is null")
        If cboEmployee.Value Is Nothing Then
            Exit Sub
        End If
        If cboEmployee.Value = "" Then
            Exit Sub
        End If
        If cboEmployee.Value = "-1" Then
            Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 27)
            If f.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim frm As New FrmNewEmployee()
            Dim s As String = frm.ShowDialog(True)
            If s <> "" Then
                FillEmployee(cboEmployee, s)
            Else
                cboEmployee.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides every column except name and code, tints the first row and autosizes the two visible
    ''' columns.
    ''' </summary>
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Width = 50
        If cboEmployee.Rows.Count > 0 Then cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        cboEmployee.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboEmployee.DisplayLayout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Typed text that matches no row is rejected: the value is cleared and focus returns to the
    ''' combo.
    ''' </summary>
    Private Sub cboEmployee_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.Validated
        If cboEmployee.SelectedRow Is Nothing Then
            If cboEmployee.Text <> Nothing Then
                ShowMsgMultiLang("Nhân viên này không tồn tại", 139)
                cboEmployee.Value = ""
                cboEmployee.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the employee flow but checks function 11 and opens the object form in supplier mode.
    ''' The whole object list is reloaded, and the new ID is selected only if it appears in that
    ''' list.
    ''' </summary>
    Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboObject, "")
        If cboObject.Value Is Nothing Then
            Exit Sub
        End If
        If cboObject.Value = "" Then
            Exit Sub
        End If
        If cboObject.Value = "-1" Then
            Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 11)
            If f.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim frm As New FrmNewObject()
            frm.chCustomer.Checked = False
            frm.chSupplier.Checked = True
            Dim s As String = frm.ShowDialog(True)
            If s <> "" Then
                Dim dt As DataTable = b.getListObject()
                cboObject.DataSource = dt
                Dim drs() As DataRow = dt.Select("s_ID='" & s.Trim.Replace("'", "''") & "'")
                If drs.Length > 0 Then
                    cboObject.Value = s
                End If
            Else
                cboObject.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows only the name and object code columns and tints the first row.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 60
        If cboObject.Rows.Count > 0 Then cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
        cboObject.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboObject.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
    End Sub
#End Region
End Class
