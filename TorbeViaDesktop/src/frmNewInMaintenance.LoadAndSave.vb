' Fills and reads a maintenance-intake form whose detail grid is bound to a list of
' MPr_InMaintenance_Detail, which AddProduct, ClearInfo, LoadInfo and SetInfo all share. LoadCombo
' fills the lookup combos and product list, and LoadInfo then loads an existing record into the
' fields and grid. A toolbar click runs SaveData, which calls CheckOk, SubTotal, SetInfo and
' b.UPDATEDB in that order, then logs an event and keeps the id in sSelect for printing. An empty
' txtSID marks a new record and a filled one an edit. That choice decides which permission is
' checked, whether the number is regenerated on date change, and whether the form closes or clears
' after saving.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics.Win



Partial Public Class frmNewInMaintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebinds the unit dropdown to the sale units of the active detail row's product, filtered by
    ''' the chosen group, each time it opens. Nothing is loaded when no row is active, when the row
    ''' index is -1, or when no group is selected.
    ''' </summary>
    Private Sub GridUnit_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridUnit.BeforeDropDown
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow


        If Not row Is Nothing AndAlso row.Index <> -1 Then
            If cboGroup.Value Is Nothing Then Exit Sub
            GridUnit.DataSource = bPro.getListUnitSale("", CStr(cboGroup.Value), CStr(row.Cells("ProductId").Value))
        Else
            Exit Sub
        End If
    End Sub

    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        ' fGridUnit lets this setup run once, so later InitializeLayout calls caused by rebinding
        ' in BeforeDropDown leave the layout alone.
        If fGridUnit Then Exit Sub
        fGridUnit = True
        ' Every column is hidden first, so s_Unit ends up as the only visible column.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Dim intStartColumnIndex As Integer = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = intStartColumnIndex
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
    End Sub

    Private Sub getNumberID()
        ' The returned array holds the number part at index 0 and the date part at index 1 for the
        ' chosen date. SetInfo and CheckOk later join them as "number-date".
        Dim arrNumID() As String = clsp.getNumberID(BPublic.TypeNumber.InMaintenance, dtDaymonth.Value)
        txtNumID.Text = arrNumID(0)
        txtDateID.Text = arrNumID(1)
    End Sub
    Private Sub ClearInfo()
        ' Setting the date may already regenerate the number through dtDaymonth_ValueChanged, but
        ' only when the day changes. The explicit call below fills the number even when it stays
        ' the same day.
        dtDaymonth.Value = ngayserver()
        getNumberID()
        txtSID.Text = ""
        txtTotal.Text = "0"
        ' A fresh empty list is bound so AddProduct has a list to append to.
        grid.DataSource = New List(Of MPr_InMaintenance_Detail)
        txtBarcode.Focus()
    End Sub

    Private Sub LoadObject()
        ' A row with s_ID "-1" and caption m_AddNew is put at the top. cboObject_AfterCloseUp
        ' treats that value as a request to create a new object.
        Dim tbl As DataTable = bo.getListByUser(True, m_UIDLogin, "", "", False)
        Dim NewRow As DataRow
        If Not tbl Is Nothing Then
            NewRow = tbl.NewRow
            NewRow("s_ID") = "-1"
            NewRow("s_Name") = m_AddNew
            tbl.Rows.InsertAt(NewRow, 0)
        End If
        cboObject.ValueMember = "s_ID"
        cboObject.DisplayMember = "s_Name"
        cboObject.DataSource = tbl

        ' Row 1, the first real object, is activated so the add-new row is not selected by
        ' default.
        If cboObject.Rows.Count > 1 Then cboObject.Rows(1).Activate()

    End Sub
    Private Sub LoadProduct()
        If cboGroup.Value Is Nothing Then Exit Sub
        Dim fPrice As Boolean = False
        If RProductID.Checked Then fPrice = True
        ' The group value is passed as a string. The select-all row inserted by LoadCombo carries
        ' an empty id.
        GridProduct.DataSource = DanhSachHangHoa(CStr(cboGroup.Value), OptionAddOrNew.None, "", False, False, "", False, False, False)
    End Sub
    Public Sub LoadCombo()
        LoadObject()

        Dim bEmp As New BEmployees
        Dim tblEmp As DataTable = bEmp.getList(False)
        cboEmpReceice.ValueMember = "s_ID"
        cboEmpReceice.DisplayMember = "s_Name"
        ' Each employee control gets its own copy of the table. GridEmp uses s_Name as its value,
        ' so detail rows store the employee name rather than an id.
        cboEmpReceice.DataSource = tblEmp.Copy
        If cboEmpReceice.Rows.Count > 0 Then cboEmpReceice.Rows(0).Activate()

        GridEmp.ValueMember = "s_Name"
        GridEmp.DisplayMember = "s_Name"
        GridEmp.DataSource = tblEmp.Copy

        Dim bGroup As New BProductGroup
        Dim tblGroup As DataTable = bGroup.getList
        If Not IsNothing(tblGroup) Then
            Dim NewRow As DataRow = tblGroup.NewRow
            ' An empty-id row captioned m_SelectAll is inserted first and activated below, so the
            ' product list starts unfiltered.
            NewRow("s_ID") = ""
            NewRow("s_Name") = m_SelectAll
            tblGroup.Rows.InsertAt(NewRow, 0)
        End If
        cboGroup.ValueMember = "s_ID"
        cboGroup.DisplayMember = "s_Name"
        cboGroup.DataSource = tblGroup
        cboGroup.Rows(0).Activate()
        ' Called directly because cboGroup_ValueChanged ignores changes until fPageLoad is set.
        LoadProduct()
    End Sub
    Public Sub LoadInfo(ByVal id As String)
        Dim m As M_InMaintenance = Me.b.getInfo(id, False)
        ' An empty s_ID from getInfo means no record was found, and the form is left untouched.
        If m.s_ID <> "" Then
            Me.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            If Not Me.fAllowSAVE Then
                Me.tbManager.Tools("btnsaveprint").SharedProps.Visible = False
                Me.tbManager.Tools("btnSave").SharedProps.Visible = False
            End If
            ' The combos are filled before their values are set so the stored ids have rows to
            ' match.
            Me.LoadCombo()
            Me.txtSID.Text = m.s_ID
            ' NumberId is stored as "number-date". A value such as "A-B" fills both boxes, while
            ' anything that does not split into exactly two parts leaves them unchanged.
            Dim arr() As String = m.NumberId.Split("-"c)
            If arr.Length = 2 Then
                Me.txtNumID.Text = arr(0).ToString
                Me.txtDateID.Text = arr(1).ToString
            End If
            Me.dtDaymonth.Value = m.DayMonth
            Me.cboObject.Value = m.ObjectId
            Me.cboEmpReceice.Value = m.EmpId_Receive
            Me.cboState.SelectedIndex = m.iState
            Me.txtNote.Text = m.Note
            Me.txtOrdinal.Text = CStr(m.Ordinal)
            Me.txtCreator.Text = m.UCreate
            ' A creation year of 1900 is treated as no date, and the box stays blank.
            If m.dtCreate.Year <> 1900 Then Me.txtDateCreate.Text = m.dtCreate.ToString("dd/MM/yyyy hh:mm tt")
            Me.txtEditor.Text = m.UEdit
            If m.dtEdit.Year <> 1900 Then Me.txtDateEdit.Text = m.dtEdit.ToString("dd/MM/yyyy hh:mm tt")
            grid.DataSource = m.arrDetail
            SubTotal()
            ' SubTotal runs on the loaded rows, but the displayed total is then overwritten with
            ' the stored Total in the currency format.
            txtTotal.Text = Format(m.Total, m_strFormatCur)
        End If
    End Sub
    Public Function CheckOk() As Boolean
        ' A new record needs the add right f_SecA, and an existing one needs the edit right
        ' f_SecE.
        If txtSID.Text = "" Then
            If Not f_SecA Then
                ShowMsg("Người dùng không được cấp quyền thêm mới", "Thông báo")
                Return False
            End If
        Else
            If Not f_SecE Then

                ShowMsg("Người dùng không được cấp quyền hiệu chỉnh", "Thông báo")
                Return False
            End If
        End If

        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtNumID.Focus()
            Return False
        End If
        If txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtDateID.Focus()
            Return False
        End If

        ' If another record already uses this number (txtSID excludes the record itself), a fresh
        ' number is generated from the date and validation continues without a message.
        If b.IsDupplicate(txtNumID.Text.Trim & "-" & txtDateID.Text, txtSID.Text) Then
            Call getNumberID()
        End If

        If cboObject.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307)
            cboObject.Focus()
            Return False
        End If

        If cboEmpReceice.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên tiếp nhận.", 308)
            cboEmpReceice.Focus()
            Return False
        End If

        ' At least one detail row is required.
        If grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng", 309)
            Return False
        End If
        Return True
    End Function
    Private Function SetInfo() As M_InMaintenance
        Dim m As New M_InMaintenance

        m.Machinhanh = m_Machinhanh
        m.s_ID = txtSID.Text

        m.NumberId = txtNumID.Text & "-" & txtDateID.Text
        m.ObjectId = CStr(cboObject.Value)
        m.DayMonth = dtDaymonth.Value
        ' CDbl and CInt throw on non-numeric text. SaveData runs SubTotal just before this so
        ' txtTotal is current.
        m.Total = CDbl(txtTotal.Text)
        m.EmpId_Receive = CStr(cboEmpReceice.Value)
        m.iState = cboState.SelectedIndex
        m.Note = txtNote.Text
        m.Ordinal = CInt(txtOrdinal.Text)
        ' arrDetail is the grid's bound list itself, so the saved details are exactly the rows
        ' shown.
        m.arrDetail = grid.DataSource

        '-Xac dinh nhan vien sua no la nhan vien co trong dong chi tiet dau tien
        '-Ngay tra mac dinh
        If m.arrDetail.Count > 0 Then
            m.EmpId_Repair = m.arrDetail.Item(0).nhanviensua
            m.DatePay = m.arrDetail.Item(0).ngaytra
            ' isFree becomes True as soon as any detail row has tinhphi set. Otherwise it keeps
            ' the model's default.
            For i As Integer = 0 To m.arrDetail.Count - 1
                If m.arrDetail.Item(i).tinhphi Then
                    m.isFree = True
                    Exit For
                End If
            Next
        End If
        Return m
    End Function
    Private Function SaveData() As Boolean
        ' The steps run in order: save right, validation, total, model, event text, database
        ' write, event log. A failed check returns False without saving.
        If Not fAllowSAVE Then Return False
        If CheckOk() Then
            Call SubTotal()
            Dim obj As M_InMaintenance = SetInfo()

            Dim strEvent As String = ""
            If obj.s_ID = "" Then
                strEvent = "Thêm mới phiếu tiếp nhận BH-BT số '" & obj.NumberId & "'"
            Else
                strEvent = "Hiệu chỉnh phiếu tiếp nhận BH-BT số '" & obj.NumberId & "'"
            End If

            ' UpdateEvent runs only after UPDATEDB succeeds. sSelect takes whatever s_ID the
            ' object holds after the write, which btnPrint uses later.
            If b.UPDATEDB(obj) Then
                UpdateEvent(m_UIDLogin, strEvent, TypeEvents.InMaintenance, "", "")
                sSelect = obj.s_ID
                Return True
            Else
                ShowMsg(m_SaveDataError, m_MsgCaption)
                Return False
            End If
        End If
        Return False
    End Function
    Private Sub ShowReport(ByVal Id As String)

        Try


            Dim cls As New ClsReport


            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file is loaded from the Reports folder under the application's startup
            ' path.
            rpt = cls.InitReport(Application.StartupPath & "\Reports\NghiepVu\BHBT\rptInMaintenance.rpt", True)

            ' The record id and the currency and number formats from mbc are passed as report
            ' parameters. Any failure while loading or showing the report appears as a message
            ' box.
            cls.SetParameter(rpt, Id, mbc.s_SysCur.ToUpper, mbc.i_FormatCur, mbc.i_FormatNum)
            Dim frm As New FrmReport
            frm.rpt.ReportSource = rpt
            frm.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key

            Case "btnSaveClose"
                If SaveData() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Me.Close()
                End If

            Case "btnsaveprint"
                If SaveData() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ShowReport(sSelect)
                    ' After saving an edited record the form closes. After a new record it clears
                    ' for the next entry, and sSelect still holds the id just saved.
                    If txtSID.Text <> "" Then
                        Me.Close()
                        Exit Sub
                    End If
                    ClearInfo()

                End If

            Case "btnSave"
                If SaveData() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    If txtSID.Text <> "" Then
                        Me.Close()
                        Exit Sub
                    End If
                    ClearInfo()

                End If

            Case "btnPrint"

                Dim id As String = txtSID.Text
                ' With no loaded record, printing falls back to sSelect, so the last record saved
                ' from this form can still be printed after ClearInfo.
                If id = "" Then id = Me.sSelect
                If id <> "" Then ShowReport(id)

            Case "btnExit"
                Me.Close()
        End Select
    End Sub


    Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        Dim cbo As UltraWinGrid.UltraCombo = CType(sender, UltraWinGrid.UltraCombo)
        ' FilterOwnerCombo_CloseUp runs on every close-up, before the value is checked.
        FilterOwnerCombo_CloseUp(cbo, "")
        If cboObject.Value Is Nothing Then Exit Sub

        Dim f As FrmNewObject
        Dim pResult As MFuncRight
        If cboObject.Value = "" Then
            Exit Sub
        ElseIf cboObject.Value = "-1" Then
            pResult = getPermitFunc(m_UIDLogin, 11)

            If Not pResult.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            f = New FrmNewObject
            f.PageLoad()
            f.chCustomer.Checked = True
            f.chSupplier.Checked = False
            Dim result As String = f.ShowDialog(True)
            If result <> "" Then
                ' The list is reloaded so the new object appears. Quotes in the returned id are
                ' doubled for the Select filter, and if the id is still not found the selection is
                ' cleared.
                LoadObject()
                Dim DDL As DataTable = CType(cbo.DataSource, DataTable)
                Dim DR As DataRow() = DDL.Select("s_ID='" & result.Trim.Replace("'", "''") & "'")
                If DR.Length > 0 Then
                    cbo.Value = result
                Else
                    cboObject.Value = Nothing
                End If
            Else
                cboObject.Value = Nothing

            End If
        End If

    End Sub

    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        ' Unlike fGridUnit, this flag must be True for the setup to run, and it is cleared after
        ' one pass.
        If Not fcboObjet Then Exit Sub
        fcboObjet = False
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 80
        e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    Private Sub cboEmpReceice_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmpReceice.InitializeLayout
        ' Only s_Name and s_Employee_ID stay visible, both auto-sized.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    Private Sub cboEmpRepair_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub


    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' Skipped when the combo has no data source, because the s_Name column would not exist
        ' yet.
        If cbo.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).HeaderVisible = False
        e.Layout.Bands(0).ColHeadersVisible = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' The first row, the select-all entry added by LoadCombo, is tinted LightCyan.
        If cboGroup.Rows.Count > 0 Then
            cboGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub


    Private Sub dtDaymonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDaymonth.ValueChanged
        ' The number is regenerated only for new records. Day-level formatting means a time-only
        ' change, or setting the same day again, keeps the current number.
        If txtSID.Text <> "" Then Exit Sub
        If Format(dtValueOLD, "dd/MM/yyyy") = Format(dtDaymonth.Value, "dd/MM/yyyy") Then Exit Sub
        dtValueOLD = dtDaymonth.Value
        getNumberID()

    End Sub

    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If e.Row Is Nothing Then Exit Sub
        ' The chosen unit's f_ConvertedQuantity is copied into the active detail row's Exchange,
        ' but only when that row's Exchange is not zero.
        If row.Cells("Exchange").Value <> 0 Then row.Cells("Exchange").Value = e.Row.Cells("f_ConvertedQuantity").Value
    End Sub

    Private Sub txtQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim c As Short = CShort(Asc(e.KeyChar))
        ' Enter passes through untouched. When c is 0 after clsu.UltraTextBox_KeyPress runs, the
        ' key is marked handled so it is not typed.
        If c = Keys.Return Then Exit Sub
        clsu.UltraTextBox_KeyPress(c, CType(sender, UltraWinEditors.UltraTextEditor))
        If c = 0 Then e.Handled = True
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        ' Changes made while fPageLoad is False do nothing, and LoadCombo loads the products
        ' itself.
        If Not fPageLoad Then Exit Sub
        LoadProduct()
    End Sub
    Private Sub FocusQuantityGrid()

        ' DVSC is the detail column that receives focus.
        Dim ActKey As String = "DVSC"


        ' The last row's DVSC cell is put into edit mode with its text selected. Any exception,
        ' such as an empty grid, is swallowed and focus stays where it was.
        Try
            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells(ActKey).Activated = True
            If grid.ActiveCell.CanEnterEditMode Then
                grid.PerformAction(UltraWinGrid.UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells(ActKey).IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells(ActKey).SelectAll()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double, ByVal IsFocusQty As Boolean)
        Dim product As MProduct = bPro.getInfo(Product_ID, False)
        ' An unknown product id returns an empty s_ID and is ignored. Each call adds a new row,
        ' even for a product already in the grid.
        If product.s_ID = "" Then Exit Sub
        Dim arr As IList(Of MPr_InMaintenance_Detail) = grid.DataSource
        Dim arr_detail As New MPr_InMaintenance_Detail
        ' Ordinal continues the list, so with three rows the new one gets 4.
        arr_detail.Ordinal = arr.Count + 1
        arr_detail.ProductId = product.s_ID
        arr_detail.ProCode = product.s_Product_ID
        arr_detail.ProName = product.s_Name
        arr_detail.Qty = Qty
        Dim tblUnit As DataTable = bPro.getListUnitSale("", "", product.s_ID)
        ' The first sale-unit row for the product supplies the unit and Exchange, with nulls
        ' becoming "" and 0. Without one, the product's base unit is used with Exchange 1.
        Dim row() As DataRow = tblUnit.Select("s_Product_Id='" & product.s_ID.Replace("'", "''") & "'")
        If row.Length > 0 Then
            arr_detail.Unit = CStr(IsNull(row(0)("s_Unit"), ""))
            arr_detail.Exchange = CDbl(IsNull(row(0)("f_ConvertedQuantity"), 0))
        Else
            arr_detail.Unit = product.s_Unit
            arr_detail.Exchange = 1
        End If
        arr.Add(arr_detail)
        ' The display is refreshed because the row was added straight to the bound list. SubTotal
        ' then recalculates txtTotal.
        grid.Rows.Refresh(UltraWinGrid.RefreshRow.RefreshDisplay)
        SubTotal()
        If IsFocusQty Then FocusQuantityGrid()

    End Sub
End Class
