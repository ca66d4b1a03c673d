' Handles the toolbar commands of a voucher entry form and a bulk import of vouchers from an Excel
' sheet. ImportMulti reads a column map from an XML file beside the executable and loads the sheet
' through ModMain.ImportExcel. A first pass checks each row and builds one header row per distinct
' voucher number. A second pass fills the form controls for each voucher, adds its item lines with
' AddProduct, then runs SubTotal, SAVE and ClearInfo in that order before the next voucher. The
' ToolClick handler dispatches on the tool key to import, barcode lookup, record navigation, save,
' print and edit, and the cboObject handlers refilter the customer dropdown as the user types.
Imports TorbeVia.BLL
Imports TorbeVia.UI.Library
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.Resources
Imports System.IO
Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    Private Sub ImportMulti()
        Try
            ' The column-map file is looked up under the application's startup folder, so the
            ' import depends on where the executable runs from; a missing file ends the import
            ' with a message.
            Dim filename As String = System.Windows.Forms.Application.StartupPath & "\FormImport\PhieuXuat.xml"
            If System.IO.File.Exists(filename) = False Then
                ModMain.ShowMsg("Không tìm thấy đường dẫn file(" & filename & ")", "Thông báo")
                Return
            End If
            Dim data As New System.Data.DataSet()
            data.ReadXml(filename)
            ' Only the first table of the XML is used as the column map.
            Dim dt As System.Data.DataTable = data.Tables(0)
            If dt.Rows.Count = 0 Then
                ModMain.ShowMsg("File cấu hình không có thông tin", "Thông báo")
                Return
            End If
            ' Each getColconfig call looks up a column position in the map by key, and -1 ends the
            ' import with no further message here. The positions index the Excel table columns, so
            ' the sheet's column order must match the map.
            Dim iSoPhieu As Integer = ModMain.getColconfig(dt, "Sophieu")
            If iSoPhieu = (-1) Then Return
            Dim iNgay As Integer = ModMain.getColconfig(dt, "Ngay")
            If iNgay = (-1) Then Return
            Dim iMaDT As Integer = ModMain.getColconfig(dt, "MaDT")
            If iMaDT = (-1) Then Return
            Dim iCK As Integer = ModMain.getColconfig(dt, "CK")
            If iCK = (-1) Then Return
            Dim iTienCK As Integer = ModMain.getColconfig(dt, "TienCK")
            If iTienCK = (-1) Then Return
            Dim iVAT As Integer = ModMain.getColconfig(dt, "VAT")
            If iVAT = (-1) Then Return
            Dim iNVien As Integer = ModMain.getColconfig(dt, "NVien")
            If iNVien = (-1) Then Return
            Dim iKhohang As Integer = ModMain.getColconfig(dt, "Khohang")

            If iKhohang = (-1) Then Return
            Dim iNote As Integer = ModMain.getColconfig(dt, "Note")
            If iNote = (-1) Then Return
            Dim iMaHang As Integer = ModMain.getColconfig(dt, "Mahang")
            If iMaHang = (-1) Then Return
            Dim islg As Integer = ModMain.getColconfig(dt, "slg")
            If islg = (-1) Then Return
            Dim iDvt As Integer = ModMain.getColconfig(dt, "Dvt")
            If iDvt = (-1) Then Return
            Dim idongia As Integer = ModMain.getColconfig(dt, "dongia")
            If idongia = (-1) Then Return
            Dim iCKHH As Integer = ModMain.getColconfig(dt, "CKHH")
            If iCKHH = (-1) Then Return
            Dim iTienCKHH As Integer = ModMain.getColconfig(dt, "TienCKHH")
            If iTienCKHH = (-1) Then Return
            Dim iNoteHH As Integer = ModMain.getColconfig(dt, "NoteHH")
            If iNoteHH = (-1) Then Return

            ' ModMain.ImportExcel returning Nothing ends the import quietly.
            Dim exDt As System.Data.DataTable = ModMain.ImportExcel
            If exDt Is Nothing Then Return
            ' The voucher column's name is kept because DataTable.Select filters by column name,
            ' not position; it is wrapped in brackets at the later Select so names with spaces
            ' still work.
            Dim soPhieu As String = exDt.Columns(iSoPhieu).ColumnName
            ' dtCheck holds one header row per voucher number, taken from the first row of that
            ' voucher that passes the checks; later rows with the same number only add item lines
            ' in the second pass.
            Dim dtCheck As New DataTable
            dtCheck.Columns.Add("Sophieu")
            dtCheck.Columns.Add("NgayXuat", GetType(System.DateTime))
            dtCheck.Columns.Add("MaKH")
            dtCheck.Columns.Add("ObjID")
            dtCheck.Columns.Add("f_Dis", GetType(Double))
            dtCheck.Columns.Add("m_Dis", GetType(Double))
            dtCheck.Columns.Add("f_VAT", GetType(Double))
            dtCheck.Columns.Add("EmpID")
            dtCheck.Columns.Add("StoID")
            dtCheck.Columns.Add("Note")

            Dim drS() As DataRow = Nothing
            ' i is the sheet row number used in messages, starting at 2, one past a header row.
            ' Every path through the loop adds 1 exactly once, so it stays in step with the rows.
            Dim i As Integer = 2
            For Each dr As DataRow In exDt.Rows
                ' A row with no voucher number is skipped without any message.
                If dr.Item(iSoPhieu).ToString = "" Then
                    i += 1
                    GoTo NextDoing
                End If
                ' A customer code is required and is resolved through bObject.getCode; an empty or
                ' unknown code skips the row with a message and the loop continues.
                Dim sIDObj As String = ""
                If dr.Item(iMaDT).ToString <> "" Then
                    sIDObj = bObject.getCode(dr.Item(iMaDT).ToString)
                    If sIDObj = "" Then
                        ModMain.ShowMsg("Mã khách hàng '" & dr.Item(iMaDT).ToString & "' tại dòng (" & i.ToString & ") không tồn tại trong hệ thống !", "Thông báo")
                        i += 1
                        GoTo NextDoing
                    End If
                Else
                    ModMain.ShowMsg("Mã khách hàng tại dòng (" & i.ToString & ") chưa nhập !", "Thông báo")
                    i += 1
                    GoTo NextDoing
                End If
                Dim sIDSale As String = ""
                ' The salesperson is matched with a LIKE '%name%' filter on the employee combo's
                ' data, and the first match wins. No match leaves sIDSale empty with no message.
                ' Doubling quotes keeps the filter expression valid for names containing an
                ' apostrophe.
                Dim dtS As DataTable = cboEmployee.DataSource
                If dtS IsNot Nothing AndAlso dr.Item(iNVien).ToString <> "" Then
                    Dim drsS() As DataRow = dtS.Select("s_Name like '%" & dr.Item(iNVien).ToString.Replace("'", "''") & "%'")
                    If drsS.Length <> 0 Then
                        sIDSale = ModMain.IsNull(drsS(0).Item("s_ID"), "")
                    End If
                End If
                Dim sIDStore As String = ""
                ' An empty store name skips the row with a message, but a name that matches no
                ' store leaves sIDStore empty and the row is still used.
                If dr.Item(iKhohang).ToString <> "" Then
                    Dim dtSto As DataTable = cboStore.DataSource
                    If dtSto IsNot Nothing Then
                        Dim drsSto() As DataRow = dtSto.Select("s_Name like '%" & dr.Item(iKhohang).ToString.Replace("'", "''") & "%'")
                        If drsSto.Length <> 0 Then
                            sIDStore = ModMain.IsNull(drsSto(0).Item("s_ID"), "")
                        End If
                    End If
                Else
                    ModMain.ShowMsg("Tên kho hàng xuất tại dòng (" & i.ToString & ") không được trống !", "Thông báo")
                    i += 1
                    GoTo NextDoing
                End If

                ' If the voucher number is already in dtCheck, this row's header values (date,
                ' customer, discounts, VAT, note) are ignored.
                drS = dtCheck.Select("Sophieu='" & dr.Item(iSoPhieu).ToString.Replace("'", "''") & "'")
                If drS.Length = 0 Then
                    Dim rows As DataRow = dtCheck.NewRow
                    rows.Item("Sophieu") = dr.Item(iSoPhieu).ToString
                    ' The date cell is formatted as yyyy-MM-dd and parsed back, so any time of day
                    ' is dropped.
                    rows.Item("NgayXuat") = CDate(Format(dr.Item(iNgay), "yyyy-MM-dd"))
                    rows.Item("MaKH") = dr.Item(iMaDT)
                    rows.Item("ObjID") = sIDObj
                    ' Raw cell values go into the Double columns f_Dis, m_Dis and f_VAT, and the
                    ' DataTable converts them on assignment.
                    rows.Item("f_Dis") = dr.Item(iCK)
                    rows.Item("m_Dis") = dr.Item(iTienCK)
                    rows.Item("f_VAT") = dr.Item(iVAT)
                    rows.Item("EmpID") = sIDSale
                    rows.Item("StoID") = sIDStore
                    rows.Item("Note") = dr.Item(iNote)
                    dtCheck.Rows.Add(rows)
                End If
                i += 1
NextDoing:
            Next
            ' The object group combo is set to -1 before any customer is assigned in the loop
            ' below.
            If CboObjectGroup.Value Is Nothing OrElse CboObjectGroup.Value <> "-1" Then CboObjectGroup.Value = "-1"
            i = 2
            ' Second pass: for each voucher the header controls are set, item lines are added, and
            ' the voucher is saved before moving to the next.
            For Each d As DataRow In dtCheck.Rows
                Dim sHDTH As String = ""
                dtImportDate.Value = CDate(d.Item("NgayXuat"))
                cboObject.Value = d.Item("ObjID").ToString
                If Not IsDBNull(d.Item("Note")) Then txtNote.Text = d.Item("Note").ToString
                ' Employee and store are only assigned when an id was resolved, so an empty id
                ' leaves those combos as they are.
                If d.Item("EmpID") <> "" Then
                    cboEmployee.Value = d.Item("EmpID")
                End If
                If d.Item("StoID") <> "" Then
                    cboStore.Value = d.Item("StoID")
                End If
                If Not IsDBNull(d.Item("f_VAT")) Then
                    ' A zero VAT leaves cboTax untouched; otherwise iKeyTax is set to 1 before the
                    ' tax value is assigned.
                    If d.Item("f_VAT") <> 0 Then
                        iKeyTax = 1
                        cboTax.Value = d.Item("f_VAT")
                    End If
                End If
                ' Header discount percent and amount are only written when non-zero, for example
                ' f_Dis 5 sets txtPercent to 5 and f_Dis 0 leaves it unchanged.
                If Not IsDBNull(d.Item("f_Dis")) Then
                    If d.Item("f_Dis") <> 0 Then
                        txtPercent.Text = d.Item("f_Dis")
                    End If
                End If
                If Not IsDBNull(d.Item("m_Dis")) Then
                    If d.Item("m_Dis") <> 0 Then
                        txtMPercent.Text = d.Item("m_Dis")
                    End If
                End If
                ' Selects every sheet row with this voucher number, including rows the first pass
                ' skipped for customer or store problems, so their items are still added to the
                ' voucher.
                drS = exDt.Select("[" & soPhieu & "]='" & d.Item("Sophieu").ToString.Replace("'", "''") & "'")
                For Each dr As DataRow In drS
                    ' The row number is recomputed from the row's position in exDt, for example
                    ' index 0 gives row 2, so messages match the sheet even though drS is a
                    ' filtered subset.
                    i = exDt.Rows.IndexOf(dr) + 2
                    Dim sIDPro As String = ""
                    ' A product code is required and is resolved through bPro.getID; an empty or
                    ' unknown code skips only this item line.
                    If IsDBNull(dr.Item(iMaHang)) = False AndAlso dr.Item(iMaHang).ToString.Trim <> "" Then
                        sIDPro = bPro.getID(dr.Item(iMaHang).ToString, "")
                        If sIDPro = "" Then
                            ModMain.ShowMsg("Mã hàng '" & dr.Item(iMaHang).ToString.Trim & "' tại dòng (" & i.ToString & ") chưa được định nghĩa trong hệ thống !", "Thông báo")
                            i += 1
                            GoTo NextDo
                        End If
                    Else
                        ModMain.ShowMsg("Thông tin hàng hóa tại dòng (" & i.ToString & ") chưa có !", "Thông báo")
                        i += 1
                        GoTo NextDo
                    End If
                    Dim sDVT As String = dr.Item(iDvt).ToString
                    Dim iNum As Double = 0
                    ' Quantity must be numeric; an empty cell (DBNull prints as empty) gives the
                    ' "not entered" message, and other non-numeric text gives the "must be a
                    ' number" message. Either way the line is skipped.
                    If Not IsDBNull(dr.Item(islg)) AndAlso IsNumeric(dr.Item(islg)) Then
                        iNum = dr.Item(islg)
                    Else
                        If dr.Item(islg).ToString = "" Then
                            ModMain.ShowMsg("Mặt hàng tại dòng (" & i.ToString & ") chưa nhập số lượng !", "Thông báo")
                            i += 1
                            GoTo NextDo
                        ElseIf Not IsNumeric(dr.Item(islg)) Then
                            ModMain.ShowMsg("Mặt hàng tại dòng (" & i.ToString & ") số lượng cần nhập kiểu số !", "Thông báo")
                            i += 1
                            GoTo NextDo
                        End If

                    End If
                    ' The unit price stays -1 when the cell is empty or not numeric, and that -1
                    ' is passed to AddProduct as is.
                    Dim iPri As Double = (-1)
                    If Not IsDBNull(dr.Item(idongia)) AndAlso IsNumeric(dr.Item(idongia)) Then
                        iPri = dr.Item(idongia)
                    End If
                    ' Line discount percent and amount default to 0 when the cell is empty or not
                    ' numeric.
                    Dim fDis As Double = 0
                    If Not IsDBNull(dr.Item(iCKHH)) AndAlso IsNumeric(dr.Item(iCKHH)) Then
                        fDis = dr.Item(iCKHH)
                    End If
                    Dim mDic As Double = 0
                    If Not IsDBNull(dr.Item(iTienCKHH)) AndAlso IsNumeric(dr.Item(iTienCKHH)) Then
                        mDic = dr.Item(iTienCKHH)
                    End If
                    Dim sNote As String = dr.Item(iNoteHH).ToString
                    AddProduct(sIDPro, iNum, iPri, False, False, fDis, mDic, sNote, sDVT, True, 0)
                    i += 1
NextDo:
                Next
                ' Totals are computed before SAVE. A failed save returns at once, so vouchers
                ' already saved stay saved and the remaining ones are not processed.
                SubTotal()
                If SAVE() = False Then Return
                ModMain.ShowMsgInfo("Import OK phiếu xuất có số hóa đơn '" & d.Item("Sophieu").ToString & "'", "Thông báo")
                ' ClearInfo runs after each saved voucher so the next one starts from a cleared
                ' form.
                ClearInfo()
            Next
        Catch ex As Exception
            ' Any exception ends the whole import with its message; vouchers saved before it
            ' remain.
            ModMain.ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "bntImportMulti"
                ImportMulti()
            Case "bntScanBC"
                Dim scanF As New frmScanBarcode
                ' The scan form returns the scanned code; Nothing or an empty code does nothing.
                Dim sCode As String = scanF.ShowForm
                If Not sCode Is Nothing AndAlso sCode <> "" Then
                    Dim m As MLS_Order = bOrd.getInfoByCode(sCode)
                    If Not m Is Nothing AndAlso m.s_ID <> "" Then
                        ' The order's customer is selected first and order selection turned on.
                        ' cboOrder is only set when the order id is found in its current data
                        ' source.
                        SelectObject(m.s_ObjectID)
                        chSelectOrder.Checked = True
                        Dim dtS As DataTable = cboOrder.DataSource
                        Dim drS() As DataRow = dtS.Select("s_ID='" & m.s_ID.Replace("'", "''") & "'")
                        If drS.Length > 0 Then
                            cboOrder.Value = m.s_ID
                        End If
                    Else
                        ModMain.ShowMsg("Phiếu bán hàng: " & sCode & " không tồn tại", "Thông báo")
                    End If
                End If
            Case "bntImportexcel"
                ImportOrderExcel()
            Case "btnFirst"
                Dim iSort As Double = txtIDSort.Text
                ' getIDItem takes the current sort value from txtIDSort and a direction code: 0
                ' first, 1 previous, 2 next, 3 last. An empty result leaves the current record
                ' loaded.
                Dim sSOd As String = b.getIDItem(iSort, 0)
                If sSOd <> "" Then
                    ClearInfo()
                    LoadInfo(sSOd)
                End If
                ' After navigating, the form is in view mode: save is disabled, save-and-close
                ' hidden, and edit shown but enabled only when f_SecE is True.
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If f_SecE = False Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnPre"
                Dim iSort As Double = txtIDSort.Text
                Dim sSOd As String = b.getIDItem(iSort, 1)
                If sSOd <> "" Then
                    ClearInfo()
                    LoadInfo(sSOd)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If f_SecE = False Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnNext"
                Dim iSort As Double = txtIDSort.Text
                Dim sSOd As String = b.getIDItem(iSort, 2)
                If sSOd <> "" Then
                    ClearInfo()
                    LoadInfo(sSOd)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If f_SecE = False Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnLast"
                Dim iSort As Double = txtIDSort.Text
                Dim sSOd As String = b.getIDItem(iSort, 3)
                If sSOd <> "" Then
                    ClearInfo()
                    LoadInfo(sSOd)
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = False
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnEdit").SharedProps.Visible = True
                If f_SecE = False Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                Else
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                End If
            Case "btnSaveClose"
                ' The form is only cleared and closed when SAVE returns True; on failure it stays
                ' open with its data.
                If SAVE() Then
                    ClearInfo()
                    ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Me.Close()
                End If
            Case "btnSave"
                Dim b_Allow As Boolean
                b_Allow = SAVE()
                If b_Allow Then
                    ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ' A sort value of "0" clears the form and keeps it open for another entry; any
                    ' other value clears and closes it.
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                    Else
                        ClearInfo()
                        Me.Close()
                    End If
                End If
            Case "btnPrint"
                ' Printing needs either sNumberIDOld or sIDOld to be non-empty, otherwise a
                ' message is shown and nothing prints.
                If sNumberIDOld = "" And sIDOld = "" Then
                    ModMain.ShowMsgMultiLang("Không có thông tin !", 327)
                    Return
                End If
                ShowPrintDialog()
            Case "btnExit"
                Me.Close()
            Case "btnEdit"
                Dim bImp As New BImports
                Dim sNumberInv As String = ""
                ' checkDelete_Edit_1 returning True blocks editing and fills sNumberInv with the
                ' number shown in the message. Otherwise save is enabled and edit disabled until
                ' the next save or navigation.
                If bImp.checkDelete_Edit_1(Me.txtSID.Text, sNumberInv) Then
                    ModMain.ShowMsgMultiLang("Phiếu nhập hàng trả này đã được chi tiền tại phiếu số: [" & sNumberInv & "].Bạn không thể hiệu chỉnh !", 1268)
                    Return
                Else
                    tbManager.Tools("btnSave").SharedProps.Enabled = True
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                End If
        End Select
    End Sub
    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        ' Enter moves focus to the address box. Other keys open the dropdown and refilter it to
        ' rows with b_valid='true', except the arrow keys, which leave the current filter so the
        ' user can move through the list.
        If e.KeyCode = Keys.Enter Then
            txtAddress.Focus()
        Else
            If Not cboObject.IsDroppedDown Then cboObject.ToggleDropdown()
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
                Case Keys.Escape
                    cboObject.Text = ""
                    ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

                Case Else
                    ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
            End Select
        End If
    End Sub

    Private Sub cboObject_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        ' When the dropdown closes, the same b_valid='true' filter is passed to
        ' ModMain.FilterOwnerCombo_CloseUp.
        ModMain.FilterOwnerCombo_CloseUp(cboObject, "b_valid='true'")
    End Sub
End Class
