' Drives a form that edits one numbered record, with header fields and a hierarchical detail grid
' whose rows and child rows each carry a store. On load it applies language, permissions and, for
' a new record, a fresh number, an empty grid and the combo lists. LoadInfo fills an existing
' record, then derives the two store combos from the grid. The chosen store IDs are written to the
' TD_N and TD_X settings on closing and read back by LoadCombo. LoadCombo must run before any
' combo value is set, because it rebinds the data sources.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class FrmNewUnInstall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows each message from the _errorRaise event as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

#Region "Khai Bao Bien"
#End Region

#Region "Form Event"
    ''' <summary>
    ''' fEdit is set before the modal dialog opens, so the F2 handler knows whether to close after
    ''' saving. The return value is whatever sSelect holds once the dialog closes.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function
    Private Sub FrmNewUnInstall_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    ''' <summary>
    ''' Keys are checked one after another, and only Ctrl+F1 and F6 return early. F4 works only
    ''' while btnSaveClose is visible, and LoadInfo and SetVersion both hide it.
    ''' </summary>
    Private Sub FrmNewOrder_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(77)
            Exit Sub
        End If
        'F4 Luu & dong
        If tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = True Then
            If e.KeyCode = Keys.F4 Then
                ' A failed SAVE leaves the form as it is, so the user can correct the input and
                ' try again.
                If SAVE() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ClearInfo()
                    Me.Close()
                End If
            End If
        End If
        'Esc: Thoát
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
        'F2 Luu
        If e.KeyCode = Keys.F2 Then
            ' F2 needs btnSave enabled. A new record is saved and cleared for the next entry. An
            ' edited record is saved, cleared and then the form closes.
            If tbManager.Tools.Item("btnSave").SharedProps.Enabled = True Then
                If fEdit = False Then
                    If SAVE() = False Then
                        Exit Sub
                    Else
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
                        ClearInfo()
                    End If
                Else
                    If SAVE() = False Then
                        Exit Sub
                    Else
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
                        ClearInfo()
                        Me.Close()
                    End If
                End If
            End If
        End If
        'CTRL - P
        If e.Control And e.KeyCode = Keys.P Then
            ShowDialogPrint()
        End If

        ''sua 
        If tbManager.Tools.Item("btnEdit").SharedProps.Visible And tbManager.Tools.Item("btnEdit").SharedProps.Enabled Then
            If e.KeyCode = Keys.F6 Then
                tbManager.Tools.Item("btnEdit").SharedProps.Enabled = False
                tbManager.Tools.Item("btnSave").SharedProps.Enabled = True
                Exit Sub
            End If
        End If

        'CTRL - L
        If e.Control And e.KeyCode = Keys.L Then
            FormatLang()
        End If
    End Sub

    ''' <summary>
    ''' A combo with no value leaves its old setting unchanged. The saved IDs are used to preselect
    ''' stores next time only when m_StoreDefault is empty.
    ''' </summary>
    Private Sub FrmNewPurchaseOrder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If cboStore.Value IsNot Nothing Then
            My.Settings.TD_N = CStr(cboStore.Value)
        End If
        If cboStoreMaterial.Value IsNot Nothing Then
            My.Settings.TD_X = CStr(cboStoreMaterial.Value)
        End If
        My.Settings.Save()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Security runs before any data is loaded, and Load continues after it even if it closed the
    ''' form. An empty txtSID means a new record, so the number, empty detail and combos are
    ''' prepared. SetVersion runs last so its hiding of tools is not undone.
    ''' </summary>
    Private Sub FrmNewPurchaseOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then LoadLang()

        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo

        Security()

        If txtSID.Text = "" Then
            getNumberID()
            LoadDetail("")
            LoadCombo()
        End If
        SetVersion()
    End Sub
    Private Sub getNumberID()
        Dim TemID() As String
        ' Element 0 goes to the number field and element 1 to the date part, both derived from the
        ' current dt_DayMonth value.
        TemID = clsp.getNumberID(BPublic.TypeNumber.UnInstall, dt_DayMonth.Value)
        txtNumID.Text = TemID(0)
        txtDateID.Text = TemID(1)
    End Sub
    Private Sub SetVersion()
        ' The comparison ignores case, so "S" also hides the edit and save tools.
        If m_sVesion.ToLower = "s" Then
            tbManager.Tools.Item("btnEdit").SharedProps.Visible = False
            tbManager.Tools.Item("btnSave").SharedProps.Visible = False
            tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = False
        End If
    End Sub
    Private Sub Security()
        Dim f_Sec As MFuncRight
        Dim f_change As MFuncRight
        ' Two function codes are checked. The first controls opening the form and the add and
        ' update flags, and the second controls whether the number fields are editable.
        f_Sec = getPermitFunc(ModMain.m_UIDLogin, 77)
        f_change = getPermitFunc(ModMain.m_UIDLogin, 91)
        ' Without the read right the form closes, and none of the remaining controls are
        ' configured.
        If f_Sec.R = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Me.Close()
        Else
            f_SecA = f_Sec.A
            f_SecE = f_Sec.U

            If f_SecE = False Then
                tbManager.Tools.Item("btnEdit").SharedProps.Enabled = False
            End If
            If f_change.R = False Then
                txtNumID.Enabled = False
                txtDateID.Enabled = False
            End If

            ' The date and employee fields follow their own checks, and the employee link mirrors
            ' the employee combo.
            dt_DayMonth.Enabled = ChangeInvDate()
            cboEmployee.Enabled = ChangeEmpCreateInv()
            LinkEmployee.Enabled = cboEmployee.Enabled
        End If
    End Sub
    Private Sub LoadLang()
        ModMain.clsLang.FormatLang(m_Lang, Nothing, Nothing, _
                                   New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm( _
                                        Nothing, _
                                        Nothing, _
                                        New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, _
                                        Nothing, _
                                        Nothing, Nothing, Me, _
                                        Nothing _
                                        )
        f.Show()
    End Sub
#End Region
    Private Sub ShowDialogPrint()
        Dim f As New frmPrint_New(sNumberIDOld, sIDOld)
        f.ShowDialog("UnInstall")
    End Sub
#Region "Load Data"
    ''' <summary>
    ''' The store table is fetched once, and each control gets its own Copy, so the four bindings do
    ''' not share a table or its current row.
    ''' </summary>
    Private Sub LoadCombo()
        FillEmployee(cboEmployee, "")
        With GridUnit
            .ValueMember = "s_Unit"
            .DisplayMember = "s_Unit"
            .DataSource = b.getListUnitImport()
        End With
        Dim dRow() As DataRow
        Dim st As DataTable
        st = getListStoreForUser()

        dRow = Nothing
        With cboStore
            .DisplayMember = "s_Name"
            .ValueMember = "s_ID"
            .DataSource = st.Copy()
            ' Preference order is: m_StoreDefault if it is listed, else the saved setting if it is
            ' listed. A default store that is not listed falls back to the first row. A final
            ' check activates the first row whenever no value was chosen.
            If m_StoreDefault = "" Then
                If My.Settings.TD_N <> "" Then
                    ' Single quotes are doubled for the Select filter syntax. For example, an ID
                    ' of A'1 becomes s_ID='A''1'.
                    dRow = st.Select("s_ID='" & My.Settings.TD_N.Replace("'", "''") & "'")
                    If dRow.Length > 0 Then
                        .Value = My.Settings.TD_N
                    End If
                End If
            Else
                dRow = st.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'")
                If dRow.Length > 0 Then
                    .Value = m_StoreDefault
                Else
                    If .Rows.Count > 0 Then
                        .Rows(0).Activated = True
                    End If
                End If
            End If

            If .Value Is Nothing Then
                If .Rows.Count > 0 Then
                    .Rows(0).Activate()
                End If
            End If
        End With
        ' The same selection rules as above apply, but using the TD_X setting.
        With cboStoreMaterial
            .DisplayMember = "s_Name"
            .ValueMember = "s_ID"
            .DataSource = st.Copy()
            If m_StoreDefault = "" Then
                If My.Settings.TD_X <> "" Then
                    dRow = st.Select("s_ID='" & My.Settings.TD_X.Replace("'", "''") & "'")
                    If dRow.Length > 0 Then
                        .Value = My.Settings.TD_X
                    End If
                End If
            Else
                dRow = st.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'")
                If dRow.Length > 0 Then
                    .Value = m_StoreDefault
                Else
                    If .Rows.Count > 0 Then
                        .Rows(0).Activated = True
                    End If
                End If
            End If

            If .Value Is Nothing Then
                If .Rows.Count > 0 Then
                    .Rows(0).Activate()
                End If
            End If
        End With
        ' These grid dropdowns use s_Name as both value and display, so their cells hold the store
        ' name rather than the ID.
        With GridStore
            .DisplayMember = "s_Name"
            .ValueMember = "s_Name"
            .DataSource = st.Copy()
        End With

        With GridStoreMetarial
            .DisplayMember = "s_Name"
            .ValueMember = "s_Name"
            .DataSource = st.Copy()
        End With
        ' LoadProduct reads cboStore, so it must follow the store selection above.
        LoadProduct()
    End Sub
    Private Sub LoadProduct()
        ' "--" is passed as the store when none is selected.
        Dim sStore As String = "--"
        If cboStore.Value IsNot Nothing Then
            sStore = CStr(cboStore.Value)
        End If
        With cboEndPro
            .DisplayMember = "s_Name"
            .ValueMember = "s_ID"
            .DataSource = DanhSachHangHoa("", OptionAddOrNew.None, sStore, False, True, "", False, False, False)
        End With
    End Sub
    ''' <summary>
    ''' Load and ClearInfo call this with an empty ID when resetting for a new record.
    ''' </summary>
    Private Sub LoadDetail(ByVal ID As String)
        Dim st As DataSet
        st = b.getInfoDetail(ID)
        Grid.DataSource = st
    End Sub
    ''' <summary>
    ''' An empty s_ID on the returned object ends the method with the form untouched. LoadCombo runs
    ''' before the combos are assigned, since it rebinds their data.
    ''' </summary>
    Public Sub LoadInfo(ByVal SID As String)
        Dim M As MLs_Export_EndProduct
        M = b.getInfo(SID)
        If M.s_ID = "" Then
            Exit Sub
        End If
        txtSID.Text = M.s_ID
        LoadCombo()
        Dim pat() As String
        ' The stored full number is split into the same two parts that getNumberID produces.
        pat = SliptSophieu(M.s_Number_ID)
        txtNumID.Text = pat(0)
        txtDateID.Text = pat(1)
        dt_DayMonth.Value = M.dt_DayMonth
        dtOLDDate = M.dt_DayMonth
        cboEmployee.Value = M.s_Employee_ID
        txtMemo.Text = M.s_Note
        txtIDSort.Text = M.i_IDSort
        txtCreator.Text = M.s_Creator
        txtEditor.Text = M.s_Editor
        txtDateCreate.Text = M.dt_Create
        txtDateEdit.Text = M.dt_Edit
        LoadDetail(M.s_ID)
        ' The store combos are taken from the first detail row and that row's first child row. A
        ' record with no detail rows keeps the stores LoadCombo chose.
        If Grid.Rows.Count > 0 Then
            cboStore.Value = Grid.Rows(0).Cells("s_Store_ID").Value.ToString
            If Grid.Rows(0).ChildBands(0).Rows.Count > 0 Then
                cboStoreMaterial.Value = Grid.Rows(0).ChildBands(0).Rows(0).Cells("s_Store_ID").Value.ToString
            End If
        End If
        ' Hiding Save & Close also turns off F4 for an existing record.
        tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = False
        ' The old number and ID are what ShowDialogPrint passes to the print form.
        sNumberIDOld = M.s_Number_ID
        sIDOld = M.s_ID
    End Sub

#End Region


    ''' <summary>
    ''' getNumberID runs while dt_DayMonth still holds the previous date, so the new number is based
    ''' on that date rather than Now. Employee, store and product selections are kept.
    ''' </summary>
    Private Sub ClearInfo()
        LoadDetail("")
        txtIDSort.Text = "0"
        txtSID.Text = ""
        getNumberID()
        dt_DayMonth.Value = Now
        txtMemo.Text = ""
        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
    End Sub

    ''' <summary>
    ''' The search runs depth-first through every child band. Rows that have child bands are
    ''' searched recursively, and other rows are compared on ColName. On a match the parent is
    ''' expanded and the row activated. Exit Sub leaves only the current level, so the calling
    ''' levels keep scanning.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)
        For j As Integer = 0 To rParent.ChildBands.Count - 1
            For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In rParent.ChildBands(j).Rows
                If r.ChildBands IsNot Nothing Then
                    FindItem(r, ColName, Value)
                Else
                    If r.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        r.Activated = True
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
End Class
