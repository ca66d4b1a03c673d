' Drives a dialog for building or editing an order-total record: the left grid (Grid) lists orders
' filtered by date range, employee and total, and double-clicking moves the selected orders into a
' detail list bound to GridR. GridR's Total cells are summed into txtMoney whenever rows are
' added, removed or edited. ShowForm opens the dialog with an ID: an empty ID gets a fresh number
' from getNumberID, otherwise LoadInfo fills the fields. The bank and employee combos must be
' bound before GridR gets its data so GridR_InitializeLayout can attach cboBank as the Bank_ID
' drop-down.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Collections
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class frmNewIncomeTotal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Errors raised through the _errorRaise events of b and bIc are shown as critical message
    ''' boxes.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bIc._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Puts the ID into txtSID before ShowDialog so frml_Load can choose between a new and an
    ''' existing record, then returns keySelect once the dialog closes.
    ''' </summary>
    Public Function ShowForm(ByVal ID As String) As String
        txtSID.Text = ID
        ShowDialog()
        Return (keySelect)
    End Function
    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+L opens the language formatting form and skips the Escape check below.
        If e.Control And e.KeyCode = Keys.L Then
            FormatLang()
            Exit Sub
        End If
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    Private Sub frml_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        Security()
        LoadCboEmployee()
        cboBank.DisplayMember = "s_Name"
        cboBank.ValueMember = "s_ID"
        cboBank.DataSource = bIc.getListBank()
        cboEmployee.AutoEdit = False
        AddHandler cboEmployee.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboEmployee.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        cboEmp.AutoEdit = False
        AddHandler cboEmp.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboEmp.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        lblCur.Text = m_SysCur
        dtTo.Value = Now()
        ' Moves back to the first day of the month, e.g. on day 17 AddDays(1 - 17) subtracts 16
        ' days.
        dtFrom.Value = dtTo.Value.AddDays(1 - dtTo.Value.Day)
        If txtSID.Text = "" Then
            getNumberID()
        Else
            LoadInfo(txtSID.Text)
        End If
        ' An empty typed list gives GridR its columns for a new record, so InitializeLayout can
        ' configure CK and Bank_ID.
        If GridR.DataSource Is Nothing Then
            GridR.DataSource = New List(Of MPR_OrderTotalDetail)
        End If
        AddHandler GridR.KeyDown, AddressOf GridKeyDown2
        AddHandler cboEmployee.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboEmployee.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        AddHandler cboEmp.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboEmp.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        AddHandler cboPhieutong.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboPhieutong.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        LoadListOrder()
        If m_Lang <> 1 Then LoadLang()
        Grid.Text = clsLang.getLang(m_Lang, 1607)
        GridR.Text = clsLang.getLang(m_Lang, 1608)
    End Sub
    'Grid-----------------------------------------------------------------------------
    Private Sub Grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As BeforeRowsDeletedEventArgs) Handles Grid.BeforeRowsDeleted
        e.DisplayPromptMsg = False
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If Grid.ActiveRow Is Nothing Then Exit Sub
        AddProduct()
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The flag limits the layout setup to the first InitializeLayout on this form.
        If fGrid = True Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub
    'GridR----------------------------------------------------------------------------
    Private Sub GridR_AfterCellUpdate(ByVal sender As Object, ByVal e As CellEventArgs) Handles GridR.AfterCellUpdate
        ' Any committed change to the Total column recalculates txtMoney.
        If e.Cell.Column.Key.ToLower = "total" Then SubTotal()
    End Sub
    Private Sub GridR_CellChange(ByVal sender As Object, ByVal e As CellEventArgs) Handles GridR.CellChange
        Dim row As UltraGridRow = GridR.ActiveRow
        ' Index -1 is not a real data row, so no edit rules apply to it.
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Select Case e.Cell.Column.Key
            Case "Total"
                UltraCellChange(e)
            Case "CK"

            Case "Bank_ID"
                ' A bank can only be picked on rows whose CK box is ticked; otherwise the edit is
                ' undone.
                If Not row.Cells("CK").Value Then
                    e.Cell.CancelUpdate()
                End If
            Case "Note"
            ' Only Total, CK, Bank_ID and Note accept edits; changes to any other column are
            ' cancelled.
            Case Else
                e.Cell.CancelUpdate()
        End Select
    End Sub
    Private Sub GridR_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridR.DoubleClick
        If GridR.ActiveRow Is Nothing Then Exit Sub
        RemoveProduct()
    End Sub
    Private Sub GridR_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridR.InitializeLayout
        If fGridR = True Then Exit Sub
        fGridR = True
        GridR.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        GridR.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        e.Layout.Bands(0).Columns("CK").CellClickAction = CellClickAction.Edit
        ' cboBank, bound to the bank list in frml_Load, supplies the drop-down values, and its
        ' width follows the column.
        e.Layout.Bands(0).Columns("Bank_ID").ValueList = cboBank
        e.Layout.Bands(0).Columns("Bank_ID").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("Bank_ID").CellClickAction = CellClickAction.Edit
        cboBank.Width = e.Layout.Bands(0).Columns("Bank_ID").Width
        clsuf.FormatGridFromDB(Me.Name, GridR, m_Lang)
    End Sub
    Private Sub Security()
        ' Rights for function 137: A goes to f_SecA and U to f_SecE, and without U the Edit button
        ' is disabled.
        Dim sec As MFuncRight = getPermitFunc(m_UIDLogin, 137)
        f_SecA = sec.A
        f_SecE = sec.U
        If Not f_SecE Then
            tbManager.Tools("btnEdit").SharedProps.Enabled = False
        End If
        dtDayMonth.Enabled = ChangeInvDate()
    End Sub
    ''' <summary>
    ''' Both combos get their own employee list; cboEmployee is enabled only while chEmployees is
    ''' ticked.
    ''' </summary>
    Private Sub LoadCboEmployee()
        cboEmployee.DisplayMember = "s_Name"
        cboEmployee.ValueMember = "s_ID"
        cboEmployee.DataSource = DanhsachNhanvien(False, AddTypeEmp.None, "")
        cboEmployee.Enabled = chEmployees.Checked
        cboEmp.DisplayMember = "s_Name"
        cboEmp.ValueMember = "s_ID"
        cboEmp.DataSource = DanhsachNhanvien(False, AddTypeEmp.None, "")
        'đoạn này dành cho tài khoản user là 1 nhân viên
        If mbc.b_EmployLogin AndAlso m_EmpLogin <> "" Then cboEmp.Value = m_EmpLogin
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, New UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, New UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    Private Sub LoadListOrder()
        Dim empID As String = ""
        ' An unticked checkbox or empty combo leaves that filter as an empty string.
        If chEmployees.Checked AndAlso cboEmployee.Value IsNot Nothing Then empID = cboEmployee.Value
        Dim total As String = ""
        If chPhieutong.Checked AndAlso cboPhieutong.Value IsNot Nothing Then total = cboPhieutong.Value
        Dim dt As DataTable = b.getListOrder(ChAllDate.Checked, dtFrom.Value, dtTo.Value, empID, total)
        ' If the query returns Nothing, Grid keeps its previous data.
        If Not dt Is Nothing Then Grid.DataSource = dt
    End Sub
    Private Sub LoadInfo(ByVal SID As String)
        Dim m As MLS_OrderTotal = b.getInfo(SID)
        If m Is Nothing Then Exit Sub
        LoadCboEmployee()
        txtSID.Text = m.s_ID
        ' The stored number has two parts joined by a dash, the same pair getNumberID writes to
        ' txtNumID and txtDateID.
        Dim s = m.s_OrderTotal_ID.Split(CChar("-"))

        txtNumID.Text = s(0)
        txtDateID.Text = s(1)

        If m.Emp_ID <> "" Then cboEmp.Value = m.Emp_ID


        txtMoney.Text = Format(m.m_Ordertotal, m_strFormatCur)
        dtDayMonth.Value = m.dt_DayMonth
        txtNote.Text = m.s_Note
        txtCreator.Text = m.s_Creator
        txtEditor.Text = m.s_Editor
        txtDateCreate.Text = m.dt_Create.ToString
        txtDateEdit.Text = m.dt_Edit.ToString
        ' The record's detail list becomes GridR's source, so later adds and ClearInfo work on
        ' that list.
        GridR.DataSource = m.arrDetail
        chEmployees.Checked = m.b_Employee
        If m.Total_ID <> "" Then
            chPhieutong.Checked = True
            cboPhieutong.Value = m.Total_ID
        End If
        Dim dtC As DataTable = cboEmployee.DataSource
        ' Single quotes are doubled so the employee ID cannot break the DataTable.Select filter.
        Dim rows As DataRow() = dtC.Select("s_ID='" & m.s_EmployeeID.Replace("'", "''") & "'")
        If rows.Length > 0 Then
            'loại bỏ nhân viên đã nghỉ việc
            If Not IsDBNull(rows(0).Item("dt_Holidays")) Then rows(0).Item("dt_Holidays") = DBNull.Value
            cboEmployee.Value = m.s_EmployeeID
        Else
            ' If the saved employee is not in the list and it has more than one row, the second
            ' row is selected instead.
            If cboEmployee.DataSource IsNot Nothing And cboEmployee.Rows.Count > 1 Then
                cboEmployee.Rows(1).Selected = True
            Else
                cboEmployee.Value = m.s_EmployeeID
            End If
        End If

    End Sub
    Private Sub ClearInfo()
        txtSID.Text = ""
        getNumberID()
        txtMoney.Text = Format(0, m_strFormatCur)
        txtNote.Text = ""
        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
        LoadListOrder()
        ' The bound list is cleared in place, then GridR reloads to show it empty.
        Dim arr As IList(Of MPR_OrderTotalDetail) = GridR.DataSource
        arr.Clear()
        GridR.Rows.Refresh(RefreshRow.ReloadData)
        txtSID.Focus()
    End Sub
    Private Sub AddProduct()
        ' Commits any pending edit in Grid before its rows are read.
        Grid.UpdateData()
        Dim dt As DataTable = Grid.DataSource
        Dim arr As IList(Of MPR_OrderTotalDetail) = GridR.DataSource
        Dim row As UltraGridRow = Grid.ActiveRow
        ' Marks the active row selected so a double-click on an unselected row still adds it.
        If row IsNot Nothing AndAlso row.Index <> -1 Then row.Selected = True
        For Each row In Grid.Selected.Rows
            Dim found = False
            For Each i As MPR_OrderTotalDetail In arr
                ' A detail's s_Order_ID matches the order row's s_ID; duplicates are skipped with
                ' a message naming the order number.
                If i.s_Order_ID = row.Cells.Item("s_ID").Value.ToString Then
                    ShowMsg("Phiếu '" & row.Cells.Item("s_Order_ID").Value.ToString & "' đã được chọn", "Thông báo")
                    found = True
                    Exit For
                End If
            Next
            If Not found Then
                Dim m As New MPR_OrderTotalDetail
                m.Object_ID = row.Cells.Item("s_ObjectID").Value.ToString
                m.ObjID = row.Cells.Item("MaKH").Value.ToString
                m.ObjName = row.Cells.Item("TenKH").Value.ToString
                m.s_Order_ID = row.Cells.Item("s_ID").Value
                m.s_SoPhieu = row.Cells.Item("s_Order_ID").Value
                m.dt_NgayLap = CDate(row.Cells.Item("dt_OrderDate").Value)
                ' Both the amount and the editable Total start at the row's Tienchuathu value.
                m.m_TongTien = row.Cells.Item("Tienchuathu").Value
                m.Total = CDbl(row.Cells.Item("Tienchuathu").Value)
                arr.Add(m)
            End If
        Next
        ' Rebinding and ReloadData make GridR show the appended items before the total is
        ' recalculated.
        GridR.DataSource = arr
        GridR.Rows.Refresh(RefreshRow.ReloadData)
        SubTotal()
    End Sub
    Private Sub RemoveProduct()
        Try
            Dim row As UltraGridRow = GridR.ActiveRow
            If row IsNot Nothing AndAlso row.Index <> -1 Then row.Selected = True
            ' Each delete removes the row from the selection, so index 0 is deleted until none
            ' remain; Delete(False) skips the confirmation prompt.
            Do While GridR.Selected.Rows.Count > 0
                GridR.Selected.Rows(0).Delete(False)
            Loop
            SubTotal()
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    ''' <summary>
    ''' Adds every GridR row's Total as a Decimal, e.g. 150000 and 25000.5 give 175000.5, then
    ''' formats it with m_strFormatCur; no rows give 0.
    ''' </summary>
    Private Sub SubTotal()
        If GridR.DataSource Is Nothing Then Exit Sub
        Dim tt As Decimal = 0
        For Each row As UltraGridRow In GridR.Rows
            tt += CDec(row.Cells.Item("Total").Value)
        Next
        txtMoney.Text = Format(tt, m_strFormatCur)
    End Sub
    Private Sub PrintReport()
        ' Prints using sNumberIDOld and sIDOld with the PhieuXuatTongHop report key.
        Dim fr As New frmPrint_New(sNumberIDOld, sIDOld)
        fr.ShowDialog("PhieuXuatTongHop")
    End Sub

    Private Sub SaveAndClose()
        If Save() Then
            ClearInfo()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' After a successful save, an empty txtSID resets the form for another entry, otherwise the
    ''' dialog closes.
    ''' </summary>
    Private Sub SaveOnly()
        If Save() Then
            If txtSID.Text = "" Then
                ClearInfo()
            Else
                Me.Close()
            End If
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
        End If
    End Sub
    ''' <summary>
    ''' Returns True when something would be lost: for an existing record (m2) the number, date,
    ''' total or note differ; for a new one, any non-zero total, note or detail row counts.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_OrderTotal, ByVal m2 As MLS_OrderTotal) As Boolean
        If m2 IsNot Nothing Then
            If m1.s_OrderTotal_ID <> m2.s_OrderTotal_ID Then Return True
            If m1.dt_DayMonth <> m2.dt_DayMonth Then Return True
            If m1.m_Ordertotal <> m2.m_Ordertotal Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
        Else
            If m1.m_Ordertotal <> 0 Then Return True
            If m1.s_Note <> "" Then Return True
            If m1.arrDetail.Count > 0 Then Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' True when a detail in arr has the same s_ID, s_Order_ID and s_OrderTotal_ID as m; with no
    ''' match the function ends and returns the default False.
    ''' </summary>
    Private Function CheckChangeDetail(m As MPR_OrderTotalDetail, arr As IList(Of MPR_OrderTotalDetail)) As Boolean
        For Each i As MPR_OrderTotalDetail In arr
            If i.s_ID = m.s_ID And i.s_Order_ID = m.s_Order_ID And i.s_OrderTotal_ID = m.s_OrderTotal_ID Then
                Return True
            End If
        Next
    End Function
    Private Sub getNumberID()
        ' The number depends on dtDayMonth, so it is requested again after the date is set.
        Dim s() As String = clsp.getNumberID(BPublic.TypeNumber.ID_OrderTotal, dtDayMonth.Value)
        txtNumID.Text = s(0)
        txtDateID.Text = s(1)
    End Sub
End Class
