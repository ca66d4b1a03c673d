' Lets a user create or edit a stock check for one store: pick a store, date and note, then enter
' counted quantities (f_Qty) per product in Grid. Rows marked isSelect are the ones that get
' saved. The product table bound to Grid is the shared state. Store changes, LoadInfo, the Excel,
' text and scan imports, the bulk buttons and the cell handlers all read or write its rows. SAVE
' then reads the selected rows, converts each quantity through the unit table bound to GridUnit,
' and passes the result to b.UPDATEDB. Load must bind GridUnit, cboGroup and cmbStore before
' LoadInfo or LoadSetting runs, because those two read the bound controls. The ShowDialog overload
' returns the ID saved last, or an empty string if nothing was saved.
Imports System.windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Public Class FrmNewCheckStore
    ''' <summary>
    ''' fRe stays False until Load finishes, so Resize events raised during initialization skip the
    ''' size bookkeeping. dW and dH hold the last recorded width and height.
    ''' </summary>
    Dim fRe As Boolean = False, dW As Int64, dH As Int64
    Private WithEvents b As New TorbeVia.BLL.BCheckStore()
    ''' <summary>
    ''' s_ID is the ID of the record being edited and is empty for a new check. sSelect is what the
    ''' ShowDialog overload returns, and only a successful SAVE sets it.
    ''' </summary>
    Dim s_ID As String = "", sSelect As String = ""
    Dim showDAL As Boolean = False
    ''' <summary>
    ''' Blocks on the standard modal ShowDialog and then returns sSelect. The caller gets the saved
    ''' ID, or the initial empty string if the user closed without saving.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        showDAL = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Passing an ID makes Load call LoadInfo for that record instead of LoadSetting, which puts
    ''' the form into edit mode.
    ''' </summary>
    Sub New(ByVal ID As String)
        ' This call is required by the designer.
        InitializeComponent()
        s_ID = ID
    End Sub
    Dim blnEdit As Boolean = False
    ''' <summary>
    ''' frm and thread belong to the import progress display. ImportFromExcel closes both and sets
    ''' them to Nothing on each exit path after it starts them, so ShowProgress has to recreate frm
    ''' on the next import.
    ''' </summary>
    Private frm As FrmProcess = New FrmProcess
    Private thread As System.Threading.Thread
    Dim f_SecA As Boolean = False, f_SecE As Boolean = False
    Private Sub ShowProgress(ByVal strTitle As String)
        If frm Is Nothing Then frm = New FrmProcess
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        frm.Refresh()
    End Sub
    Private Sub ProgressRefresh()
        Try
            ' Runs on the worker thread itself, so it loops for as long as its own thread reports
            ' Running. BeginInvoke marshals each Refresh onto the UI thread that owns frm, about
            ' every 200 ms.
            Do While Not thread Is Nothing AndAlso thread.ThreadState = System.Threading.ThreadState.Running
                If Not (frm Is Nothing) Then
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    System.Threading.Thread.Sleep(200)
                End If
            Loop
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Wired to KeyDown. Ctrl+F1 opens help and nothing else. Otherwise F4, F2 and F3 click their
    ''' buttons whether or not Ctrl is held, and Ctrl+I, Ctrl+E and Ctrl+L add import, export and
    ''' the language editor.
    ''' </summary>
    Private Sub FrmNewCheckStore_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(41)
        Else
            If e.KeyCode = Keys.F4 Then Me.btnSaveClose.PerformClick()
            If e.KeyCode = Keys.F2 Then Me.btnSave.PerformClick()
            If e.KeyCode = Keys.F3 Then Me.T_Search.PerformClick()
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.I
                        Me.T_Import.PerformClick()
                    Case Keys.E
                        Me.T_Export.PerformClick()
                    Case Keys.L
                        Me.FormatLang()
                End Select
            End If
        End If
    End Sub
    Private Sub FrmNewCheckStore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then LoadLang()
        ' The server time is formatted to the minute before assignment, so seconds are dropped;
        ' 14:35:52 becomes 14:35.
        Me.dtDayMonth.Value = Format(ngayserver, "yyyy-MM-dd HH:mm")
        AddHandler Me.cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler Me.cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp

        Me.cmbStore.Focus()
        Me.Panel1.BackColor = m_sysColor
        Me.Panel2.BackColor = m_sysColor

        SetInfoTitle(Me, "")
        ' The unit table is bound first because Grid_InitializeLayout attaches GridUnit as the
        ' s_Unit dropdown only if it already has a data source.
        Dim dt As DataTable = Me.b.getListUnit()
        With GridUnit
            .DataSource = dt
            .ValueMember = "s_Unit"
            .DisplayMember = "s_Unit"
        End With

        Me.cboGroup.DisplayMember = "s_Name"
        Me.cboGroup.ValueMember = "s_ID"
        Me.cboGroup.DataSource = Me.b.getListGroup()
        ' The group value "0" is what FilterGroup treats as "no group filter", so the grid starts
        ' showing every group.
        Me.cboGroup.Value = "0"
        dt = getListStoreForUser()
        With Me.cmbStore
            .DisplayMember = "s_Name"
            .ValueMember = "s_ID"
            .DataSource = dt
        End With
     
        ' In edit mode LoadInfo fills the header and grid from the stored record. Otherwise
        ' LoadSetting picks the store, and that choice reloads the grid through
        ' cmbStore_ValueChanged.
        If s_ID <> "" Then
            LoadInfo(s_ID)

        Else
            LoadSetting()
        End If

        ' Fallback so that Grid still gets a product list when neither path above bound it but a
        ' store is selected.
        If Grid.DataSource Is Nothing AndAlso Not cmbStore.Value Is Nothing Then
            Grid.DataSource = Me.b.LoadNewProduct(s_ID, CStr(cmbStore.Value), m_strFormatNum)
        End If

        dW = Me.Width
        dH = Me.Height
        fRe = True
        Security()
        SetLabelStatus()
    End Sub
    Private Sub FrmNewCheckStore_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If fRe Then
            Dim dwc As Int32 = Me.Width - dW
            Dim dhc As Int32 = Me.Height - dH
            dW = Me.Width
            dH = Me.Height
        End If
    End Sub
    Private Sub Security()
        ' Action permissions come from getPermitFunc with the same function number that OpenHelp
        ' uses. A maps to add and U to update, and when both are denied the two save buttons are
        ' disabled.
        Dim fper As MFuncRight = getPermitFunc(m_UIDLogin, 41)
        f_SecA = fper.A
        f_SecE = fper.U
        If f_SecA = False And f_SecE = False Then Me.btnSave.Enabled = False : Me.btnSaveClose.Enabled = False
        Me.T_Export.Visible = QuyenExportExcel
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#Region "Methods"
    ''' <summary>
    ''' Binds the stored header and its product lines and re-applies the group filter. It also hides
    ''' Save &amp; Close and sets blnEdit, which makes btnSave close the form after a successful
    ''' save.
    ''' </summary>
    Sub LoadInfo(ByVal ID As String)
        Dim M As MLS_CheckStore = b.getInfo(ID)
        Me.txtID.Text = M.s_ID
        Me.cmbStore.Value = M.s_Store_ID
        Me.dtDayMonth.Value = M.dt_DayMonth
        Me.txtNote.Text = M.s_Note
        Dim dt As DataTable = b.LoadNewProduct(ID, M.s_Store_ID, m_strFormatNum)
        Me.Grid.DataSource = dt
        FilterGroup()
        Me.btnSaveClose.Visible = False
        blnEdit = True
    End Sub
    ''' <summary>
    ''' Builds a RowFilter on the grid table's default view from two sources: the selected group
    ''' unless it is "0", and, when chAll is checked, selected rows only. For group G1 with chAll
    ''' checked the filter is s_ProductGroupID ='G1' AND isSelect=True. With neither set the filter
    ''' is empty and all rows show. Single quotes in the group value are doubled to keep the filter
    ''' expression valid.
    ''' </summary>
    Private Sub FilterGroup()
        If cboGroup.Value Is Nothing Then Exit Sub
        Dim tb As DataTable = Me.Grid.DataSource
        If tb Is Nothing Then Exit Sub
        Dim s As String = ""
        If Me.cboGroup.Value <> "0" Then
            s = "s_ProductGroupID ='" & Me.cboGroup.Value.ToString().Replace("'", "''") & "'"
        End If
        If chAll.Checked Then
            If s <> "" Then
                s &= " AND isSelect=True"
            Else
                s = "isSelect=True"
            End If
        End If
        tb.DefaultView.RowFilter = s
    End Sub
    Private Sub SetLabelStatus()
        If Me.Grid.Rows.Count > 0 Then
            ToolTip1.SetToolTip(Me.Grid, "Danh sách hàng tồn kho")
        Else
            ToolTip1.SetToolTip(Me.Grid, "")
        End If
    End Sub
    Private Sub LoadSetting()
        ' Restores the store chosen last time for a new check, but only if that store is still in
        ' this user's list; otherwise the first store is used. If the list is empty no store is
        ' set.
        If My.Settings.ChooseviewStoreCheck Is Nothing Then
            If Me.cmbStore.Rows.Count > 0 Then Me.cmbStore.Value = Me.cmbStore.Rows(0).Cells("s_ID").Value
        Else
            Dim dt As DataTable = Me.cmbStore.DataSource
            Dim dr() As DataRow = dt.Select("s_ID='" & My.Settings.ChooseviewStoreCheck.ToString().Replace("'", "''") & "'")
            If dr.Length = 0 Then
                If Me.cmbStore.Rows.Count > 0 Then Me.cmbStore.Value = Me.cmbStore.Rows(0).Cells("s_ID").Value
            Else
                Me.cmbStore.Value = My.Settings.ChooseviewStoreCheck
            End If

        End If
    End Sub
#End Region
#Region "Import Excel"
    ''' <summary>
    ''' Applies a standard Excel sheet. Each row's code in the "Mã hàng" column is matched against
    ''' the grid's ProID, and a match gets its f_Qty replaced by the "Hàng tồn thực tế" value and is
    ''' marked selected. Codes with no match are skipped without a message.
    ''' </summary>
    Private Sub ImportFromExcel()
        Dim tbImport As DataTable = ImportExcel()

        If tbImport Is Nothing Then Exit Sub
        If tbImport Is Nothing OrElse tbImport.Rows.Count = 0 Then
            ShowMsgMultiLang("Không đọc được nội dung File Excel", 928)
            Exit Sub
        End If
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        thread = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf ProgressRefresh))
        thread.Start()

        Dim tb As DataTable = Grid.DataSource
        If Not (tb Is Nothing OrElse tb.Rows.Count = 0) Then
            Dim i As Int32 = -1, j As Int32 = -1
            ' Header names match after trimming and ignoring case. The scan stops at the first
            ' column that follows once both indexes are found.
            For c = 0 To tbImport.Columns.Count - 1
                Dim sName = tbImport.Columns(c).ColumnName
                If sName.Trim().ToLower() = "mã hàng".ToLower() Then
                    i = c
                ElseIf sName.Trim().ToLower() = "hàng tồn thực tế".ToLower() Then
                    j = c
                ElseIf i <> -1 And j <> -1 Then
                    Exit For
                End If
            Next
            If i = -1 Or j = -1 Then
                ShowMsgMultiLang("Trong file Excel phải tồn tại 2 cột 'Mã hàng' và 'Hàng tồn thực tế' !", 1284)
                If Not frm Is Nothing Then frm.Close() : frm = Nothing
                If Not thread Is Nothing Then thread.Abort() : thread = Nothing
            Else
                Dim d As Int32 = 0
                For Each dr As DataRow In tbImport.Rows
                    ' A non-numeric quantity asks the user whether to skip the row. d counts data
                    ' rows from 0, so the third data row is reported as 3. Answering No keeps the
                    ' rows already applied, commits them with UpdateData and ends the import.
                    If Not IsNumeric(dr(j)) Then
                        Dim str As String = "Dữ liệu không hợp lệ tại vị trí dòng thứ: " & (d + 1).ToString()
                        If m_Lang <> 1 Then str = clsLang.getLang(m_Lang, 167) & (d + 1).ToString()
                        If ShowMsgYesNo(str, m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                            d += 1 : Continue For
                        Else
                            Grid.UpdateData()
                            If Not frm Is Nothing Then frm.Close() : frm = Nothing
                            If Not thread Is Nothing Then thread.Abort() : thread = Nothing
                            Exit Sub
                        End If
                    End If
                    Dim rowItem() As DataRow = tb.Select("ProID='" & dr(i).ToString().Replace("'", "''") & "'")
                    If rowItem.Length > 0 Then
                        rowItem(0)("f_Qty") = CDbl(dr(j))
                        rowItem(0)("isSelect") = True
                    End If
                    d += 1
                Next
                Grid.UpdateData()
                If Not frm Is Nothing Then frm.Close() : frm = Nothing
                If Not thread Is Nothing Then thread.Abort() : thread = Nothing
            End If
        Else
            If Not frm Is Nothing Then frm.Close() : frm = Nothing
            If Not thread Is Nothing Then thread.Abort() : thread = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Reads a handheld-machine export in which column 0 of each row holds "code,quantity". The
    ''' split is at the last comma, so "A,B,5" gives code "A,B" and quantity "5". Unlike
    ''' ImportFromExcel, the quantity is added to the row's existing f_Qty: 2 plus 5 gives 7. Codes
    ''' not found by ProID are collected into one message.
    ''' </summary>
    Private Sub Import_Mac()
        Dim dlg As New OpenFileDialog
        dlg.Title = "Chọn file Excel kiểm kho cần nhập"
        dlg.Filter = "Excel Files(*.xls)|*.xls"
        dlg.FilterIndex = 1
        dlg.FileName = ""
        Dim r As DialogResult = dlg.ShowDialog()
        If r = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim path As String = dlg.FileName

        Dim dt As DataTable = clsu.ImportDataFromExcel(path)
        Dim tb As DataTable = Grid.DataSource
        Dim i As Int32 = 0, sError As String = ""
        For Each dr As DataRow In dt.Rows
            Dim str As String = CStr(dr(0)), idx As Int32 = str.LastIndexOf(",")
            If idx >= 0 Then
                Dim proID As String = str.Substring(0, idx)
                Dim drProduct() As DataRow = tb.Select("ProID='" & proID.Replace("'", "''") & "'")
                If drProduct.Length = 0 Then
                    sError &= proID & "; "
                Else
                    Dim f_Qty As String = str.Substring(idx + 1, str.Length - idx - 1)
                    If IsNumeric(f_Qty) Then
                        drProduct(0)("f_Qty") += f_Qty
                        drProduct(0)("isSelect") = True
                    End If
                End If
            End If
        Next
        If sError <> "" Then
            Dim msg As String = "Danh sách các mặt hàng có mã hàng không hợp lệ:[" & sError & "]"
            If m_Lang <> 1 Then msg = clsLang.getLang(m_Lang, 1285) & ":[" & sError & "]"
            ShowMsg(msg, m_MsgCaption)
        End If
        Grid.Rows.Refresh(RefreshRow.RefreshDisplay)
    End Sub
    ''' <summary>
    ''' Same "code,quantity" format as Import_Mac, read from a text file split on carriage returns.
    ''' Any line feed left at the start of the next piece is removed by Trim on the code, so a line
    ''' holding "ABC,5" still matches ProID ABC. Blank lines and lines without a comma are skipped.
    ''' </summary>
    Private Sub Import_txt()
        Dim dlg As New OpenFileDialog
        dlg.Title = "Chọn file Excel kiểm kho cần nhập"
        dlg.Filter = "Excel Files(*.txt)|*.txt"
        dlg.FilterIndex = 1
        dlg.FileName = ""
        Dim r As DialogResult = dlg.ShowDialog()
        If r = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim path As String = dlg.FileName
        Dim str As String = My.Computer.FileSystem.ReadAllText(path)
        Dim tb As DataTable = Grid.DataSource
        Dim i As Int32 = 0, sError As String = ""
        Dim sKT As String = vbCr, VB() As String = str.Split(sKT)
        For Each dr As String In VB
            If dr.Trim() = "" Then Continue For
            Dim str1 As String = dr, idx As Int32 = str1.LastIndexOf(",")
            If idx >= 0 Then
                Dim proID As String = str1.Substring(0, idx).ToString().Trim()
                Dim drProduct() As DataRow = tb.Select("ProID='" & proID.Trim().Replace("'", "''") & "'")
                If drProduct.Length = 0 Then
                    sError &= proID & "; "
                Else
                    Dim f_Qty As String = str1.Substring(idx + 1, str1.Length - idx - 1)
                    If IsNumeric(f_Qty) Then
                        drProduct(0)("f_Qty") += f_Qty
                        drProduct(0)("isSelect") = True
                    End If
                End If
            End If
        Next
        If sError <> "" Then
            Dim msg As String = "Danh sách các mặt hàng có mã hàng không hợp lệ:[" & sError & "]"
            If m_Lang <> 1 Then msg = clsLang.getLang(m_Lang, 1285) & ":[" & sError & "]"
            ShowMsg(msg, m_MsgCaption)
        End If
    End Sub
#End Region
#Region "Methods Grid"
    ''' <summary>
    ''' Checks run in this order: the user's permission on the chosen store, then a chosen store,
    ''' then b.CheckUpdate for this store and date-time, whose True result stops the save with the
    ''' existing-check message. Only after these pass is the grid read.
    ''' </summary>
    Private Function SAVE() As Boolean
        Dim fpermission As MFuncRight = getPermitStore(m_UIDLogin, CStr(cmbStore.Value))
        If fpermission.R = False Then
            ShowMsgMultiLang("Người dùng không được phép thao tác trên kho hàng: [" & cmbStore.Text & "]", 969)
            Return False
        End If
        If cmbStore.Value Is Nothing Then
            ShowMsgMultiLang("Chọn kho hàng!", 246)
            cmbStore.Focus()
            Return False
        End If
        Dim M As New TorbeVia.Model.MLS_CheckStore()
        M.s_ID = Me.txtID.Text
        M.s_Store_ID = CStr(cmbStore.Value)
        M.dt_DayMonth = Me.dtDayMonth.Value
        M.s_Note = Me.txtNote.Text
        If b.CheckUpdate(M.s_ID, M.s_Store_ID, M.dt_DayMonth) Then
            Dim strErr As String = "Đã có kiểm kho tại : " & Format(M.dt_DayMonth, "dd/MM/yyyy HH:mm")
            ShowMsg(strErr, m_MsgCaption)
            Return False
        End If
        ' Committing the active row and pending grid edits first makes a value still being typed
        ' reach the DataTable before it is read.
        If Not Grid.ActiveRow Is Nothing Then Grid.ActiveRow.Update()
        Grid.UpdateData()
        Dim tb As DataTable = Grid.DataSource
        Dim dr() As DataRow = tb.Select("isSelect=1")
        Dim ls As IList(Of TorbeVia.Model.MPR_CheckStore) = New List(Of TorbeVia.Model.MPR_CheckStore)
        Dim tbUnit As DataTable = GridUnit.DataSource
        For Each r As DataRow In dr
            ' The system stock is recomputed for the chosen store and date at save time. It is
            ' also written back into the grid row, so the screen shows the figure that was saved.
            r("f_InstockCurrent") = b.Hangtontaithoidiem(CStr(cmbStore.Value), r("Product_ID").ToString(), dtDayMonth.Value)
            Dim mr As New TorbeVia.Model.MPR_CheckStore()
            mr.s_Note = r("s_Note")
            mr.s_Product_ID = r("Product_ID")
            mr.f_InstockCurrent = r("f_InstockCurrent")
            mr.f_Qty = r("f_Qty")
            ' The row's unit is looked up among this product's units. If one is found, its s_ID is
            ' saved and a non-zero f_ConvertedQuantity scales the quantity: 3 of a unit with
            ' factor 12 is saved as 36. Without a match the unit text is saved as is and the
            ' quantity is not scaled.
            Dim drNewUnit() As DataRow = tbUnit.Select("s_Product_ID='" & r("Product_ID").ToString().Replace("'", "''") & "' and s_Unit='" & r("s_Unit").ToString().Replace("'", "''") & "'")
            If drNewUnit.Length > 0 Then
                mr.s_Unit = drNewUnit(0)("s_ID")
                If drNewUnit(0)("f_ConvertedQuantity") <> 0 Then
                    mr.f_Qty *= drNewUnit(0)("f_ConvertedQuantity")
                End If
            Else
                mr.s_Unit = IsNull(r("s_Unit"), "")
            End If
            ls.Add(mr)
        Next
        M.ArrProduct = ls
        Dim str As String = ""
        ' An empty ID means a new record, and the event log text differs between create and edit.
        ' Other languages use their own texts plus the date.
        If M.s_ID = "" Then
            str = "Tạo kiểm kho thực tế ở kho " & M.s_Store_ID & " ngày " & Format(M.dt_DayMonth, "dd/MM/yyyy")
            If m_Lang <> 1 Then str = clsLang.getLangEvent(m_Lang, 101) & "(" & Format(M.dt_DayMonth, "dd/MM/yyyy") & ")"
        Else
            str = "Hiệu chỉnh kiểm kho thực tế ở kho " & M.s_Store_ID & " ngày " & Format(M.dt_DayMonth, "dd/MM/yyyy")
            If m_Lang <> 1 Then str = clsLang.getLangEvent(m_Lang, 102) & "(" & Format(M.dt_DayMonth, "dd/MM/yyyy") & ")"
        End If
        If b.UPDATEDB(M) Then
            UpdateEvent(m_UIDLogin, str, TypeEvents.Suachungtu, "", "")
            ' sSelect takes the ID held by M after a successful update, and the ShowDialog
            ' overload returns it.
            sSelect = M.s_ID
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        Me.cboGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        Me.cboGroup.DisplayLayout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
    End Sub
    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then Me.Grid.Focus()
    End Sub
    Private Sub cboGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.Validated
        ' Typed text that matches no group row is rejected, and focus returns to the combo.
        If Me.cboGroup.SelectedRow Is Nothing AndAlso cboGroup.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhóm hàng không tồn tại", 1288)
            cboGroup.Focus()
        End If
    End Sub
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboGroup.ValueChanged
        FilterGroup()
        SetLabelStatus()
    End Sub
    ''' <summary>
    ''' Runs after a quantity is committed. An empty value warns and resets to 0, a negative value
    ''' is silently reset to 0, and any other value marks the row selected so SAVE includes it.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        Dim strColName As String = e.Cell.Column.Key
        Select Case strColName
            Case "f_Qty"
                If IsDBNull(e.Cell.Row.Cells("f_Qty").Value) Then
                    ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells("f_Qty").Value = 0
                ElseIf IsNull(e.Cell.Row.Cells("f_Qty").Value, 0) < 0 Then
                    e.Cell.Row.Cells("f_Qty").Value = 0
                Else
                    e.Cell.Row.Cells("isSelect").Value = True
                End If
        End Select
    End Sub
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        Dim strColName As String = e.Cell.Column.Key
        Select Case strColName
            Case "f_Qty"
                ' Same checks while the cell is being edited, except that a negative value also
                ' warns. Only a row with a Product_ID is marked selected.
                If IsDBNull(e.Cell.Row.Cells("f_Qty").Value) OrElse IsNull(e.Cell.Row.Cells("f_Qty").Value, 0) < 0 Then
                    ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells("f_Qty").Value = 0
                ElseIf IsNull(e.Cell.Row.Cells("Product_ID").Value, "") <> "" Then
                    e.Cell.Row.Cells("isSelect").Value = True
                End If
        End Select
        UltraCellChange(e)
    End Sub
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        ' Suppresses the grid's own error for a value that cannot convert, shows the form's
        ' message instead, and restores the cell's previous value.
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
        e.RestoreOriginalValue = True
    End Sub
    Dim fGrid As Boolean = False
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If Grid.DataSource Is Nothing Then Exit Sub
        ' Grid.DataSource is replaced on each store change, which raises InitializeLayout again.
        ' fGrid makes the column setup run only the first time.
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' s_Unit shows as a dropdown over GridUnit but is set to NoEdit below, so the unit is
        ' displayed and cannot be changed.
        e.Layout.Bands(0).Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        If Not Me.GridUnit.DataSource Is Nothing Then
            e.Layout.Bands(0).Columns("s_Unit").ValueList = Me.GridUnit
        End If
        For i As Int32 = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Header.Appearance.TextHAlign = HAlign.Center
        Next
        e.Layout.Bands(0).Columns("s_Unit").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        e.Layout.Bands(0).Columns("f_InstockCurrent").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("f_QtyRecords").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("f_Qty").Format = m_strFormatNum
    End Sub
    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles Grid.BeforeCellActivate
        Try
            Dim tb As DataTable = Me.GridUnit.DataSource
            If tb Is Nothing Then Exit Sub
            Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If r Is Nothing Then Exit Sub
            If r.Index = -1 Then Exit Sub
            ' Filters GridUnit's view to the active row's product, so the unit list attached to
            ' s_Unit shows only that product's units. Any exception is ignored.
            tb.DefaultView.RowFilter = "s_Product_ID='" & r.Cells("Product_ID").Value.ToString().Replace("'", "''") & "'"
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.Control = True Then
            If e.KeyCode = Keys.F Then
                Dim frm As New FrmFind(Grid, m_Lang)
                frm.ShowDialog()
            End If
            If e.KeyCode = Keys.Z Then
                Dim frm As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
                frm.ShowDialog()
            End If
        End If
        ' Navigation keys keep the same column active. Enter moves to the next row and wraps from
        ' the last row to row 0. When f_Qty allows editing and the cell can enter edit mode,
        ' editing starts immediately.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Then
            Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If r Is Nothing Then Exit Sub
            If r.Index = -1 Then Exit Sub
            If Grid.ActiveCell Is Nothing Then Exit Sub
            Dim columnName = Grid.ActiveCell.Column.Key.ToLower()
            If e.KeyCode = Keys.Enter Then
                If r.Index = Grid.Rows.Count - 1 Then
                    r = Grid.Rows(0)
                Else
                    r = Grid.Rows(r.Index + 1)
                End If
            ElseIf (e.KeyCode = Keys.Down) Then
                Grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
            ElseIf (e.KeyCode = Keys.Up) Then
                Grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
            End If
            r.Activated = True
            r.Cells(columnName).Activate()
            If Grid.DisplayLayout.Bands(0).Columns("f_Qty").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit Then
                If Grid.ActiveCell.CanEnterEditMode Then
                    Grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    r.Cells(columnName).IsInEditMode = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reached on double-click. It puts the active row's f_Qty into edit mode with its text
    ''' selected, and exceptions are ignored.
    ''' </summary>
    Private Sub FocusQuantityGrid()
        Try
            If Grid.DataSource Is Nothing Then Exit Sub
            Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            r.Cells("f_Qty").Activated = True
            If Grid.ActiveCell.CanEnterEditMode Then
                Grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                r.Cells("f_Qty").IsInEditMode = True
                r.Cells("f_Qty").SelectAll()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        ' Only a right-click is handled. The search, export and import items are visible only when
        ' the grid has rows. The context menu opens only when the click lands on a data row; a row
        ' with Index -1 does not count.
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub
        Dim UIE As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        If UIE Is Nothing Then Exit Sub
        Dim row_cell As Infragistics.Win.UltraWinGrid.UltraGridRow = UIE.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = row_cell
        If row Is Nothing Then
            If Grid.Rows.Count > 0 Then
                Me.T_Search.Visible = True
                Me.T_Export.Visible = True
                Me.T_Import.Visible = True
            Else
                Me.T_Search.Visible = False
                Me.T_Export.Visible = False
                Me.T_Import.Visible = False
            End If
        Else
            If row.Index = -1 Then
                If Grid.Rows.Count > 0 Then
                    Me.T_Search.Visible = True
                    Me.T_Export.Visible = True
                    Me.T_Import.Visible = True
                Else
                    Me.T_Search.Visible = False
                    Me.T_Export.Visible = False
                    Me.T_Import.Visible = False
                End If
            Else
                If Grid.Rows.Count > 0 Then
                    Me.T_Search.Visible = True
                    Me.T_Export.Visible = True
                    Me.T_Import.Visible = True
                Else
                    Me.T_Search.Visible = False
                    Me.T_Export.Visible = False
                    Me.T_Import.Visible = False
                End If
                ctMenu.Show(Grid, New Point(e.X, e.Y))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows only the unit name and its conversion factor, in that order, with captions taken from
    ''' the language settings.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        If Me.GridUnit.DataSource Is Nothing Then Exit Sub
        For i As Int32 = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        Dim iVisPos As Int32 = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = iVisPos
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        iVisPos += 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = iVisPos
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = HAlign.Right
        iVisPos += 1
        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
#End Region

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SAVE() Then
            ' In edit mode the form closes before the confirmation message. A new check stays open
            ' so the user can keep working.
            If blnEdit Then Me.Close()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
        End If
    End Sub

    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If SAVE Then
            ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
            Me.Close()
        End If
    End Sub
    
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub btnUpdateTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateTime.Click
        Try
            ' This overload returns a table of stock per Product_ID, in column Q, for the store at
            ' the chosen date-time. Each grid row with a match gets f_InstockCurrent updated. Any
            ' exception leaves the grid as it was.
            Dim dtTime As DataTable = b.Hangtontaithoidiem(CStr(cmbStore.Value), dtDayMonth.Value)
            If dtTime Is Nothing Then Exit Sub
            Dim tb As DataTable = Grid.DataSource
            If tb Is Nothing Then Exit Sub
            For Each dr As DataRow In tb.Rows
                Dim dr2() = dtTime.Select("Product_ID='" & dr("Product_ID").ToString().Replace("'", "''") & "'")
                If dr2.Length > 0 Then
                    dr("f_InstockCurrent") = dr2(0)("Q")
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim frm As New FrmFind(Grid, m_Lang)
        frm.ShowDialog()
    End Sub
    Private Sub T_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Copy.Click
        Dim ie As Infragistics.Win.UltraWinGrid.RowEnumerator = Me.Grid.Rows.GetEnumerator()
        While ie.MoveNext()
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = ie.Current
            ' Sets the counted quantity to the system stock for each row in Grid.Rows and marks
            ' those rows selected.
            row.Cells("f_Qty").Value = row.Cells("f_InstockCurrent").Value
            row.Cells("isSelect").Value = True
        End While
        Grid.UpdateData()
    End Sub

    Private Sub dtDayMonth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtDayMonth.KeyDown
        If e.KeyCode = Keys.Enter Then Me.txtNote.Focus()
    End Sub

    Private Sub LinkNhomHang_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhomHang.LinkClicked
        ' The link's own text records which mode is active: clicking switches the combo between
        ' showing the group name and the group code.
        If Me.LinkNhomHang.Text = "Nhóm hàng" Then
            Me.LinkNhomHang.Text = "Mã nhóm"
            Me.cboGroup.DisplayMember = "s_ProductGroup_ID"
        Else
            Me.LinkNhomHang.Text = "Nhóm hàng"
            Me.cboGroup.DisplayMember = "s_Name"
        End If
    End Sub

    Private Sub LinkLBKhoHang_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLBKhoHang.LinkClicked
        ' Same toggle for the store combo, switching between the store name and the store code.
        If Me.LinkLBKhoHang.Text = "Kho hàng" Then
            Me.LinkLBKhoHang.Text = "Mã kho"
            Me.cmbStore.DisplayMember = "s_Store_ID"
        Else
            Me.LinkLBKhoHang.Text = "Kho hàng"
            Me.cmbStore.DisplayMember = "s_Name"
        End If

    End Sub

    Private Sub cmbStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStore.InitializeLayout
        If Me.cmbStore.DataSource Is Nothing Then Exit Sub
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Store_ID").Hidden = False
        Me.cmbStore.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        Me.cmbStore.DisplayLayout.Bands(0).Columns("s_Store_ID").PerformAutoResize(4)
    End Sub

    Private Sub cmbStore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbStore.KeyDown
        If e.KeyCode = Keys.Enter Then Me.dtDayMonth.Focus()
    End Sub

    Private Sub cmbStore_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStore.ValueChanged
        ' Each store change replaces the grid with that store's product list and re-applies the
        ' group filter. The choice is saved as the default only for new checks; editing leaves the
        ' setting unchanged.
        If Not Me.cmbStore.Value Is Nothing Then
            Dim dt As DataTable = b.LoadNewProduct(s_ID, CStr(cmbStore.Value), m_strFormatNum)
            Grid.DataSource = dt
            FilterGroup()
            If s_ID = "" Then
                My.Settings.ChooseviewStoreCheck = CStr(cmbStore.Value)
                My.Settings.Save()
            End If
        End If
    End Sub
  

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
            FocusQuantityGrid()
    End Sub

    Private Sub ResetSốLượngToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetSốLượngToolStripMenuItem.Click
        ' Asks for confirmation, then for a number defaulting to 0. Non-numeric input ends without
        ' changes. Every row of the table gets that quantity, including rows hidden by the filter,
        ' while isSelect is left as it is.
        Dim result As DialogResult = ShowMsgMultiLangYesNo("Có thật sự reset số lượng cho tất cả mặt hàng không?", 1290)
        If result = Windows.Forms.DialogResult.No Then Exit Sub

        Dim f_Qty As String = InputBox(If(m_Lang = 1, "Nhập số lượng cần reset", clsLang.getLang(m_Lang, 1291)), _
          "TorbeVia.trade", 0)
        If Not IsNumeric(f_Qty) Then Exit Sub

        Dim tb As DataTable = Grid.DataSource
        Dim i As Int32 = 0, sError As String = ""

        For Each dr As DataRow In tb.Rows
            dr("f_Qty") = CDbl(f_Qty)
        Next

        Grid.UpdateData()
    End Sub

    Private Sub T_StandImprot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_StandImprot.Click
        ImportFromExcel()
    End Sub

    Private Sub T_MachineExImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_MachineExImport.Click
        Import_Mac()
    End Sub

    Private Sub T_MachineTxtImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_MachineTxtImport.Click
        Import_txt()
    End Sub

    Private Sub btnImport_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnImport.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            btnImport.ContextMenuStrip = ctImport
            ctImport.Show(btnImport, New System.Drawing.Point(e.X, e.Y))
        End If
    End Sub

    Private Sub T_import_Grid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_import_Grid.Click
        ImportFromExcel()
    End Sub

    Private Sub T_import_Mac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_import_Mac.Click
        Import_Mac()
    End Sub

    Private Sub T_import_txt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_import_txt.Click
        Import_txt()
    End Sub

    Private Sub T_ImportToScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ImportToScan.Click
        ' Rows come back from the scan form with Product_ID and Qty. Unlike the file imports,
        ' which match on ProID, these are matched on Product_ID, and f_Qty is replaced rather than
        ' added to.
        Dim frm As New FrmScandBarcodeCheckStore
        frm.btnSelect.Visible = True
        Dim tb As DataTable = frm.ShowForm
        If Not tb Is Nothing Then
            Dim tbGrid As DataTable = Grid.DataSource
            If tbGrid Is Nothing Then Exit Sub
            Dim drs() As DataRow = Nothing
            For Each dr As DataRow In tb.Rows
                drs = tbGrid.Select("Product_ID='" & dr("Product_ID").ToString().Replace("'", "''") & "'")
                If drs.Length > 0 Then
                    drs(0)("f_Qty") = dr("Qty")
                    drs(0)("isSelect") = True
                End If
            Next
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Marks every row in Grid.Rows selected, calling Update on each row to commit it to the
        ' DataTable.
        Dim ie As Infragistics.Win.UltraWinGrid.RowEnumerator = Me.Grid.Rows.GetEnumerator()
        While ie.MoveNext()
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = ie.Current
            row.Cells("isSelect").Value = True
            row.Update()
        End While
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Clears isSelect on every row in Grid.Rows, so SAVE would include none of those rows.
        Dim ie As Infragistics.Win.UltraWinGrid.RowEnumerator = Me.Grid.Rows.GetEnumerator()
       
        While ie.MoveNext()
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = ie.Current
            row.Cells("isSelect").Value = False
            row.Update()
        End While
    End Sub

    Private Sub chAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAll.CheckedChanged
        ' Toggling chAll switches the selected-only filter on or off; the group filter is kept.
        FilterGroup()
    End Sub
End Class
