' Handles saving, Excel import, change comparison and the product, store, group and employee
' pickers of the transfer voucher form. SAVE commits grid edits, validates, builds the voucher,
' logs an add or edit event and persists it, then refreshes stock for the affected stores.
' ImportToFileExcel appends lines read from a DataTable to the same detail list bound to grid.
' CompareChange and compareObjectEdit compare a voucher against stored data or another voucher.
' The combo handlers hide all columns but the readable ones, refilter employees by "dt_Holidays is
' null", and reload products when the group or source store changes.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewTransfer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only after a successful database update. Every other path, including a
    ''' cancelled edit, ends without a Return and so yields the Boolean default, False.
    ''' </summary>
    Private Function SAVE() As Boolean
        ' Pending cell edits must be committed to the bound detail list before CheckOK and setInfo
        ' read it, or the last typed value would be lost.
        grid.UpdateData()
        If CheckOK() Then
            Dim m As MLS_Trans = setInfo()

            Dim sMsg As String = ""
            ' An empty s_ID means the voucher has never been stored, so the event is logged as an
            ' addition; otherwise it is an edit.
            If m.s_ID = "" Then
                sMsg = "Thêm mới phiếu chuyển kho số " & m.s_NumberID
                If m_Lang <> TypeLanguate.vn Then
                    ' For a non-Vietnamese UI language, the message comes from clsLang by event
                    ' number with the voucher number appended in parentheses.
                    sMsg = clsLang.getLangEvent(m_Lang, 116) & "(" & m.s_NumberID & ")"
                End If
                UpdateEvent(m_UIDLogin, sMsg, TypeEvents.Thêm, "", "")
            Else
                sMsg = "Hiệu chỉnh phiếu chuyển kho số " & m.s_NumberID
                If m_Lang <> TypeLanguate.vn Then
                    sMsg = clsLang.getLangEvent(m_Lang, 117) & "(" & m.s_NumberID & ")"
                End If
                ' Editing requires a reason from frmLydoHuy. An empty answer stops the save before
                ' anything is written.
                Dim frm As New frmLydoHuy
                Dim lydo As String = frm.showform
                If lydo = "" Then
                    Exit Function
                End If
                Dim EventID As String = ""
                ' The event, with the reason appended, is logged before the voucher is updated.
                ' History is written only when logging succeeds, using the EventID that
                ' UpdateEvent fills in.
                If UpdateEvent(m_UIDLogin, sMsg & "(" & lydo & ")", TypeEvents.Store, EventID, "CK") Then
                    bEvent.WriteHisTrans(m.s_ID, EventID)
                End If
            End If

            If b.UPDATEDB(m, tbNumber) Then
                ' Remembers the saved number and ID so later code can tell which voucher was last
                ' stored.
                sNumberIDOld = m.s_NumberID
                sIDOld = m.s_ID
                sSelect = m.s_ID
                ' Stock is refreshed only when txtSID is empty. Each line refreshes the product
                ' twice, once for its source store and once for its destination store.
                If txtSID.Text = "" Then
                    For Each dt As MPR_TranDetail In m.arrDetail
                        CapNhatHangTon(GridProduct, dt.s_Product_ID, dt.s_StoreSource)
                        CapNhatHangTon(GridProduct, dt.s_Product_ID, dt.s_StoreDes)
                    Next
                End If
                Return True
            Else

            End If
        Else

        End If
    End Function
    ''' <summary>
    ''' Expected columns: 0 product code, 1 name (used only in the not-found report), 2 unit, 3
    ''' conversion factor, 4 quantity, 5 note. A failed check exits at once, leaving lines already
    ''' added in the grid and skipping the total recalculation at the end.
    ''' </summary>
    Private Sub ImportToFileExcel(ByVal tb As DataTable)
        If tb Is Nothing Then
            Exit Sub
        End If
        If tb.Columns.Count < 6 Then
            ShowMsg("File Execl phải có ít nhất 6 cột.", "Thông báo")
            Exit Sub
        End If
        Dim sMsg As String = "", ss As String = ""
        ' arrDetail is the grid's own data source, so adding to it and refreshing the rows is how
        ' imported lines appear on screen.
        Dim arrDetail As IList(Of MPR_TranDetail) = grid.DataSource
        Try
            For i As Integer = 0 To tb.Rows.Count - 1
                Dim rEx As DataRow = tb.Rows(i)
                ' Rows with a null or empty product code are skipped silently rather than
                ' reported.
                If IsDBNull(rEx(0)) = True Then
                    Continue For
                End If
                If rEx(0).ToString = "" Then
                    Continue For
                End If
                If IsDBNull(rEx(1)) = True Then
                    rEx(1) = ""
                End If
                Dim p As MProduct = bPro.getInfo(rEx(0), False)
                ' Unknown products are collected into ss as "name;" entries and reported together
                ' after the loop, so one missing code does not stop the import.
                If p.s_ID = "" Then
                    ss += rEx(1) & ";"
                Else
                    If IsDBNull(rEx(3)) = True Then
                        ' A missing conversion factor defaults to 1. Non-numeric values or values
                        ' below 1 abort the import.
                        rEx(3) = 1
                    End If
                    If IsNumeric(rEx(3)) = False Then
                        ShowMsg("Mặt hàng: [" + p.s_Name + "] có Số quy đổi không hợp lệ.", "Thông báo")
                        Exit Sub
                    End If
                    If rEx(3) < 1 Then
                        ShowMsg("Mặt hàng: [" + p.s_Name + "] có Số quy đổi không hợp lệ. Số quy đổi không được nhở hơn 1", "Thông báo")
                        Exit Sub
                    End If
                    If IsDBNull(rEx(4)) = True Then
                        ShowMsg("Mặt hàng: [" + p.s_Name + "] chưa nhập số lượng.", "Thông báo")
                        Exit Sub
                    End If
                    If IsNumeric(rEx(4)) = False Then
                        ShowMsg("Mặt hàng: [" + p.s_Name + "] có Số lượng không hợp lệ.", "Thông báo")
                        Exit Sub
                    End If
                    Dim ip As New MPR_TranDetail
                    ' i_IDsort continues the existing numbering: with 3 lines already present, the
                    ' new line gets 4.
                    ip.i_IDsort = arrDetail.Count + 1
                    ip.s_Product_ID = p.s_ID
                    ip.ProductIDchar = p.s_Product_ID
                    ip.s_Product_Name = p.s_Name
                    ip.f_Quantity = rEx(4)
                    Dim dt As DataTable = bPro.getListUnitSale("", "", ip.s_Product_ID)
                    ' Apostrophes are doubled so a product ID containing a quote cannot break the
                    ' DataTable.Select filter.
                    Dim row() As DataRow = dt.Select("s_Product_ID='" & ip.s_Product_ID.Replace("'", "''") & "'")
                    ' A sale unit found for the product takes priority. The file's unit and
                    ' conversion columns are used only when the product has no such row.
                    If row.Length > 0 Then
                        ip.s_Unit = IsNull(row(0)("s_Unit"), "")
                        ip.f_Exchange = IsNull(row(0)("f_ConvertedQuantity"), 1)
                    Else
                        ip.s_UnitID = IsNull(rEx(2), "")
                        ip.s_Unit = IsNull(rEx(2), "")
                        ip.f_Exchange = rEx(3)
                    End If
                    ip.m_Total = ip.f_Quantity * ip.m_Price
                    ip.s_Note = IsNull(rEx(5), "")
                    arrDetail.Add(ip)

                    grid.Rows.Refresh(RefreshRow.ReloadData)
                End If
            Next
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
        If ss <> "" Then
            ' Substring drops the trailing ";" left by the last appended name.
            sMsg = "Các mặt hàng không tồn tại: " + ss.Substring(0, Len(ss) - 1).ToString
            ShowMsg(sMsg, m_MsgCaption)
        End If
        CalTotalDiscount()
        FocusQuantityGrid()
    End Sub

    ''' <summary>
    ''' Builds a readable edit summary by comparing m with the stored voucher and its stored detail
    ''' rows. It returns "" when nothing differs.
    ''' </summary>
    Private Function CompareChange(ByVal m As MLS_Trans) As String
        Dim ss As String = "Hiệu chỉnh đơn đặt hàng số " & m.s_NumberID & ":"
        Dim so As String = ""
        Dim mO As MLS_Trans = b.getInfo(m.s_ID, Nothing)
        If mO.s_NumberID <> m.s_NumberID Then
            so = so & " thay đổi số phiếu từ " & mO.s_NumberID & " thành " & m.s_NumberID & "; "
        End If
        If mO.dt_DayMonth <> m.dt_DayMonth Then
            so = so & " thay đổi ngày tạo từ " & Format(mO.dt_DayMonth, "dd/MM/yyyy") & _
            " thành " & Format(m.dt_DayMonth, "dd/MM/yyyy") & "; "
        End If
        ' The prefixes st, sd and sx are 19, 17 and 10 characters long. The later length checks
        ' against those numbers detect whether any item was appended to each one.
        Dim st As String = " bổ sung thêm hàng "
        Dim sx As String = " xóa hàng "
        Dim sd As String = " hiệu chỉnh hàng "
        Dim s As String = ""
        'chi tiết
        Dim dtDetail As DataTable = Nothing
        dtDetail = b.getListDetail(m.s_ID)
        Dim r() As DataRow = Nothing
        For i As Integer = 0 To m.arrDetail.Count - 1
            Dim d As MPR_TranDetail = m.arrDetail(i)
            ' A line without s_ID was never stored, so it is reported as an addition with its unit
            ' and quantity.
            If d.s_ID = "" Then
                s = ""
                s = d.s_Product_Name & "(dvt " & d.s_Unit & ", sl " & d.f_Quantity & "), "
                st = st & s
                Continue For
            End If
            r = Nothing
            ' Each stored line is looked up by both its line ID and its product ID.
            r = dtDetail.Select("s_ID='" & d.s_ID & "' and s_Product_ID='" & d.s_Product_ID & "'")
            If r.Length > 0 Then
                s = ""
                If r(0)("s_Unit").ToString.Trim.Replace("'", "''").ToLower <> _
                d.s_Unit.Trim.Replace("'", "''").ToLower Then
                    s = s & d.s_Product_Name & "(dvt " & r(0)("s_Unit") & "->" & d.s_Unit & ", "
                End If
                If r(0)("f_Quantity") <> d.f_Quantity Then
                    s = s & "sl " & r(0)("f_Quantity") & "->" & d.f_Quantity & ", "
                End If
                If r(0)("s_Note") <> d.s_Note Then
                    s = s & "ghi chú " & r(0)("s_Note") & "->" & d.s_Note & ", "
                End If
                If s <> "" Then
                    ' Replaces the trailing ", " with "), ". For a quantity change 2 to 3, s
                    ' becomes "sl 2->3), " and sd gains "Name(sl 2->3), ".
                    s = s.Substring(0, s.Length - 2) + "), "
                    sd = sd & d.s_Product_Name & "(" & s
                End If

            End If
        Next
        ' A stored line whose s_ID is no longer in m is reported as deleted.
        For Each rO As DataRow In dtDetail.Rows
            ' A nested scan, so its cost grows with stored lines times current lines.
            Dim bFound As Boolean = False
            For Each d As MPR_TranDetail In m.arrDetail
                If d.s_ID = rO("s_ID").ToString Then bFound = True
            Next
            If Not bFound Then
                sx = sx & rO("s_Product_ID").ToString & "(dvt " & rO("s_Unit").ToString & ", sl " & rO("f_Quantity").ToString & "), "
            End If
        Next
        If sx.Length > 10 Then
            so = so & sx.Substring(0, sx.Length - 2) & "; "
        End If
        ' Each non-empty part has its trailing separator removed. The branches below then join the
        ' header with whichever of changes, additions and edits exist, separated by ", ".
        If so <> "" Or st.Length > 19 Or sd.Length > 17 Then

            If so <> "" Then
                so = so.Substring(0, so.Length - 2)
            End If
            If st.Length > 19 Then
                st = st.Substring(0, st.Length - 2)
            Else
                st = ""
            End If
            If sd.Length > 17 Then
                sd = sd.Substring(0, sd.Length - 2)
            Else
                sd = ""
            End If
            If so = "" Then
                If st <> "" Then
                    If sd <> "" Then
                        Return ss & st & ", " & sd
                    Else
                        Return ss & st
                    End If
                Else
                    If sd <> "" Then
                        Return ss & sd
                    Else
                        Return ""
                    End If
                End If
            Else
                If st <> "" Then
                    If sd <> "" Then
                        Return ss & so & ", " & st & ", " & sd
                    Else
                        Return ss & so & ", " & st
                    End If
                Else
                    If sd <> "" Then
                        Return ss & so & ", " & sd
                    Else
                        Return ss & so
                    End If
                End If
            End If
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Returns True when arr holds a line with the same product, quantity, unit and note. The unit
    ''' test compares arr's s_UnitID against m's s_Unit.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As MPR_TranDetail, ByVal arr As IList(Of MPR_TranDetail)) As Boolean
        For Each d As MPR_TranDetail In arr
            If d.s_Product_ID = m.s_Product_ID And d.f_Quantity = m.f_Quantity And d.s_UnitID = m.s_Unit And d.s_Note = m.s_Note Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns True when m1 differs from m2 in date, note, line count, either employee, or when a
    ''' line of m1 has no matching line in m2. With m2 Nothing, any note or any detail line counts
    ''' as a change.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_Trans, ByVal m2 As MLS_Trans) As Boolean
        If Not m2 Is Nothing Then
            If m1.dt_DayMonth <> m2.dt_DayMonth Then
                Return True
            End If
            If m1.s_Note <> m2.s_Note Then
                Return True
            End If
            If m1.arrDetail.Count <> m2.arrDetail.Count Then
                Return True
            End If
            If m1.s_EmpSource <> m2.s_EmpSource Then
                Return True
            End If
            If m1.s_EmpDes <> m2.s_EmpDes Then
                Return True
            End If
            For Each d As MPR_TranDetail In m1.arrDetail
                If CheckChangeDetail(d, m2.arrDetail) = False Then
                    Return True
                End If
            Next

        Else
            If m1.s_Note <> "" Then
                Return True
            End If
            If m1.arrDetail.Count > 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Adding needs a bound product grid and an active row with a real index. Otherwise the
        ' click does nothing.
        If GridProduct.DataSource Is Nothing Then
            Exit Sub
        End If
        Dim rmaster As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If rmaster Is Nothing Then
            Exit Sub
        Else
            If rmaster.Index = -1 Then Exit Sub
        End If

        AddMultiProduct(False)


    End Sub

    Private Sub cboStoreSource_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStoreSource.InitializeLayout
        ' All columns are hidden first, then only s_Name is shown, so the dropdown lists store
        ' names alone.
        If cboStoreSource.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboStoreSource_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStoreSource.ValueChanged
        ' Products are reloaded for the new source store only once m_isLoad is True.
        If m_isLoad = True Then
            LoadProduct()
        End If

    End Sub

    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub

    ''' <summary>
    ''' Unlike the store combo, every group change reloads products, with no m_isLoad check.
    ''' </summary>
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        LoadProduct()
    End Sub

    Private Sub cboGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.Validated
        ' Text that matches no row is rejected and focus returns to the combo. An empty box is
        ' allowed.
        If cboGroup.SelectedRow Is Nothing AndAlso cboGroup.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhóm hàng không tồn tại.", 1288)
            cboGroup.Focus()

        End If
    End Sub

    Private Sub cboStoreDes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStoreDes.InitializeLayout
        If cboStoreDes.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    Private Sub cboEmpSource_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmpSource.AfterCloseUp
        ' The closed-up list is refiltered to rows where dt_Holidays is null before the chosen
        ' value is examined.
        FilterOwnerCombo_CloseUp(cboEmpSource, "dt_Holidays is null")
        If cboEmpSource.Value Is Nothing Then Exit Sub
        If cboEmpSource.Value = "" Then Exit Sub
        ' The value "-1" opens the new-employee dialog instead of selecting an employee. It
        ' requires the A right on the employee function.
        If cboEmpSource.Value = "-1" Then
            Dim f1 As MFuncRight = getPermitFunc(m_UIDLogin, FuncEnum.NhanVien)
            If f1.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim frm As New FrmNewEmployee
            Dim str As String = frm.ShowDialog(True)
            If str <> "" Then
                ' After a successful creation the active employee list is reloaded so the returned
                ' ID exists as a row before it is selected. A cancelled dialog clears the
                ' selection.
                cboEmpSource.DataSource = (New BEmployees).getlistActive
                cboEmpSource.Value = str
            Else
                cboEmpSource.Value = Nothing
            End If
        End If

    End Sub

    Private Sub cboEmpSource_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmpSource.InitializeLayout
        If cboEmpSource.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Width = 70
        ' Only the first row of the dropdown is highlighted.
        If Me.cboEmpSource.Rows.Count > 0 Then

            Me.cboEmpSource.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Shared by both employee combos. Enter moves focus on by sending Tab, any other key opens the
    ''' dropdown, and typing, deletion or Escape (which clears the text first) reapplies the filter.
    ''' </summary>
    Private Sub cboEmpSource_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmpDes.KeyUp, cboEmpSource.KeyUp
        Dim cbo As UltraWinGrid.UltraCombo = CType(sender, UltraWinGrid.UltraCombo)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send(vbTab)
            Exit Sub
        End If
        If cbo.IsDroppedDown = False Then
            cbo.ToggleDropdown()
        End If
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cbo, "dt_Holidays is null")
            Case Keys.Escape
                cbo.Text = ""
                FilterOwnerCombo(cbo, "dt_Holidays is null")
            ' Arrow keys only move within the list, so the filter is left as it is.
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                FilterOwnerCombo(cbo, "dt_Holidays is null")
        End Select


    End Sub

    Private Sub cboEmpSource_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmpSource.Validated
        If cboEmpSource.SelectedRow Is Nothing AndAlso cboEmpSource.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhân viên giao hàng không tồn tại.", 403)
            cboEmpSource.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Mirrors cboEmpSource_AfterCloseUp for the destination employee, including the "-1"
    ''' new-employee entry and the permission check.
    ''' </summary>
    Private Sub cboEmpDes_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmpDes.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboEmpDes, "dt_Holidays is null")
        If cboEmpDes.Value Is Nothing Then Exit Sub
        If cboEmpDes.Value = "" Then Exit Sub
        If cboEmpDes.Value = "-1" Then
            Dim f1 As MFuncRight = getPermitFunc(m_UIDLogin, FuncEnum.NhanVien)
            If f1.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            Dim frm As New FrmNewEmployee
            Dim str As String = frm.ShowDialog(True)
            If str <> "" Then
                cboEmpDes.DataSource = (New BEmployees).getlistActive
                cboEmpDes.Value = str
            Else
                cboEmpDes.Value = Nothing
            End If
        End If

    End Sub

End Class
