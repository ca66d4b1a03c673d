' Moves a finished-product assembly record between the FrmNewInstall form and an
' MLs_Import_EndProduct object, and validates and saves it. LoadInfo fills the header controls and
' the two-level detail grid and stores the original number, ID and date. SAVE commits pending grid
' edits, runs CheckOK, builds the object from the controls, writes it with the grid DataSet
' through b.UpdateDB, and logs a change description from CompareChange. The remaining handlers
' format the drop-down combos and let the user add a new employee from the employee combo.
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Imports NewDB
Imports Microsoft.Office.Interop

Partial Public Class FrmNewInstall
    Inherits System.Windows.Forms.Form

#Region " Declare "
#End Region

#Region " Procedure Set Info UI "

    ''' <summary>
    ''' Leaves the form untouched when the returned object has an empty s_ID. Otherwise the combos
    ''' are reloaded before any value is assigned to them.
    ''' </summary>
    Public Sub LoadInfo(ByVal SID As String)
        Dim m As MLs_Import_EndProduct = b.getInfo(SID)
        If m.s_ID = "" Then ' khi gọi lên mà ở DB ko có , ví dụ như trường hợp mới import
            Exit Sub
        End If
        'Object -> UI

        LoadCombo()

        txtSID.Text = m.s_ID
        ' SliptSophieu splits the stored number into two parts, and SAVE joins them again with
        ' "-". For example, "15" and "0624" are saved as "15-0624".
        Dim s As String() = SliptSophieu(m.s_Number_ID)
        txtNumID.Text = s(0)
        txtDateID.Text = s(1)
        dt_DayMonth.Value = m.dt_DayMonth
        ' The loaded date is kept so that CheckOK can also check the date the record had before it
        ' was edited.
        dtOLDDate = m.dt_DayMonth
        cboEmployee.Value = m.s_Employee_ID
        txtMemo.Text = m.s_Note

        'Common Info
        txtIDSort.Text = CStr(m.i_IDSort)
        txtCreator.Text = m.s_Creator
        txtEditor.Text = m.s_Editor
        txtDateCreate.Text = CStr(m.dt_Create)
        txtDateEdit.Text = CStr(m.dt_Edit)

        'Load detail
        LoadDetail(m.s_ID)
        ' The store combos are set from the detail rows: cboStore from the first parent row, and
        ' cboStoreMaterial from the first child row of that parent. If the grid has no rows, both
        ' keep their current values.
        If Grid.Rows.Count > 0 Then
            cboStore.Value = Grid.Rows(0).Cells("s_Store_ID").Value.ToString
            If Grid.Rows(0).ChildBands(0).Rows.Count > 0 Then
                cboStoreMaterial.Value = Grid.Rows(0).ChildBands(0).Rows(0).Cells("s_Store_ID").Value.ToString
            End If
        End If
        SubTotal()
        ' Save-and-close is hidden once an existing record has been loaded.
        tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        ' These values are refreshed after every successful SAVE as well, so they always hold the
        ' last persisted number and ID.
        sNumberIDOld = m.s_Number_ID
        sIDOld = m.s_ID
    End Sub
    Private Sub ClearInfo()

        ' Passing an empty ID to LoadDetail empties the detail grid. getNumberID then fills in a
        ' new number for the blank record.
        LoadDetail("")
        ' The sort field is reset to "0" rather than "", because SAVE converts it with CInt.
        txtIDSort.Text = "0"
        txtSID.Text = ""
        getNumberID()
        txtMemo.Text = ""
        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
        txtTotal.Text = "0"
    End Sub
    ''' <summary>
    ''' Sums price times quantity over the top-level grid rows only, and only rows that have a child
    ''' band count. For example, a row with price 2000 and quantity 3 adds 6000.
    ''' </summary>
    Private Sub SubTotal()
        Dim m As Double = 0
        ' UpdateData commits any cell still being edited, so the total includes the latest typed
        ' values.
        Grid.UpdateData()
        For Each r As UltraGridRow In Grid.Rows
            If Not r.ChildBands Is Nothing AndAlso r.ChildBands.Count > 0 Then
                m += CType(r.Cells("m_Price").Value, Double) * CType(r.Cells("f_Quantity").Value, Double)
            End If
        Next
        ' The formatted total is parsed back into m_Total by CType in SAVE.
        txtTotal.Text = Format(m, m_strFormatCur)
    End Sub
    ''' <summary>
    ''' Searches the child rows of rParent depth-first. Rows that have their own child bands are
    ''' searched recursively, and leaf rows are compared on ColName. On the first match in a band,
    ''' the parent is expanded and the matching cell is activated.
    ''' </summary>
    Private Sub FindItem(rParent As UltraGridRow, ColName As String, Value As String)
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            For Each r As UltraGridRow In rParent.ChildBands(i).Rows
                If Not r.ChildBands Is Nothing Then
                    FindItem(r, ColName, Value)
                Else
                    If r.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        r.Cells(ColName).Activated = True
                        ' Exit Sub ends only the current level of recursion. A caller higher up
                        ' keeps looping through its remaining rows.
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
#End Region

#Region " Function "
    ''' <summary>
    ''' Returns True only when every check passes. Each failing check shows its message and, for
    ''' header fields, puts focus on the offending control.
    ''' </summary>
    Private Function CheckOK() As Boolean
        'check Permit
        Dim fPermit As Boolean = Me.f_SecA
        ' A new record (empty txtSID) needs the f_SecA right, while an existing record needs
        ' f_SecE instead.
        If txtSID.Text <> "" Then fPermit = Me.f_SecE
        If Not fPermit Then Return False
        'Check store is done
        If KiemTraChotHangton("", dt_DayMonth.Value) Then Return False

        ' For an edit, the original date is checked as well as the new one, so a record cannot be
        ' moved away from a date that KiemTraChotHangton rejects.
        If txtSID.Text <> "" Then
            If KiemTraChotHangton("", Me.dtOLDDate) Then Return False
        End If
        'Kiểm tra quyền trên kho hàng
        Dim p As MFuncRight = getPermitStore(m_UIDLogin, CType(cboStore.Value, String))
        If Not p.R Then
            ShowMsgMultiLang("Người dùng không được phép thao tác trên kho hàng : [" & cboStore.Text & "]", 969)
            Return False
        End If
        p = getPermitStore(m_UIDLogin, CType(cboStoreMaterial.Value, String))
        If Not p.R Then
            ShowMsgMultiLang("Người dùng không được phép thao tác trên kho hàng : [" & cboStoreMaterial.Text & "]", 969)
            Return False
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
        Dim sNumID As String = txtNumID.Text + "-" + txtDateID.Text
        ' The current txtSID is passed along with the number, so the record being edited is not
        ' counted against itself. If the user answers Yes, a new number replaces the duplicate and
        ' validation continues without checking it again.
        If b.CheckDulicate(sNumID, txtSID.Text) Then
            If ShowMsgMultiLangYesNoCancel("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", 305) <> Windows.Forms.DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            End If
            getNumberID()
        End If
        If cboEmployee.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If
        ' The values "", "0" and "-1" all mean no employee has been chosen. "-1" is the entry that
        ' opens the add-employee dialog in cboEmployee_AfterCloseUp.
        If cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên phụ trách!", 308)
            cboEmployee.Focus()
            Return False
        End If

        If Grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng hóa!", 961)
            Return False
        End If

        Dim ds As DataSet = Grid.DataSource
        If ds Is Nothing Then Return False

        ' Table 0 holds the finished products. Rows marked Deleted are skipped, and any remaining
        ' row with quantity 0 stops the save.
        For Each r As DataRow In ds.Tables(0).Rows
            If r.RowState <> DataRowState.Deleted Then
                If CType(r("f_Quantity"), Double) = 0 Then
                    ShowMsgMultiLang("[" & r("EndProName") & "]: Thành phẩm này chưa nhập số lượng.", 1087)
                    Return False
                End If
            End If
        Next

        Dim dtTmp As New DataTable
        dtTmp.Columns.Add("s_Product_ID")
        dtTmp.Columns.Add("MaterialID")
        dtTmp.Columns.Add("MaterialName")
        dtTmp.Columns.Add("s_Unit")
        dtTmp.Columns.Add("s_Store_ID")
        dtTmp.Columns.Add("Qty", GetType(Double))

        For i As Integer = 0 To ds.Tables(1).Rows.Count - 1
            If ds.Tables(1).Rows(i).RowState <> DataRowState.Deleted Then
                ' Single quotes in the product ID are doubled so the value cannot break the Select
                ' filter string.
                Dim rs() As DataRow = dtTmp.Select("s_Product_ID='" & ds.Tables(1).Rows(i)("s_Product_ID").ToString.Trim.Replace("'", "''") & "'")
                If rs.Length = 0 Then
                    Dim r As DataRow = dtTmp.NewRow
                    r("s_Product_ID") = ds.Tables(1).Rows(i)("s_Product_ID")
                    r("MaterialID") = ds.Tables(1).Rows(i)("MaterialID")
                    r("MaterialName") = ds.Tables(1).Rows(i)("MaterialName")
                    r("s_Unit") = ds.Tables(1).Rows(i)("s_Unit")
                    r("s_Store_ID") = ds.Tables(1).Rows(i)("s_Store_ID")
                    r("Qty") = CType(ds.Tables(1).Rows(i)("Qty"), Double)
                    dtTmp.Rows.Add(r)
                Else
                    rs(0)("Qty") += CType(ds.Tables(1).Rows(i)("Qty"), Double)
                End If
            End If
        Next

        Return True
    End Function
    Private Function setInfo() As MLs_Import_EndProduct
        Dim m As New MLs_Import_EndProduct
        'UI -> Object
        m.s_ID = txtSID.Text
        m.i_IDSort = CInt(txtIDSort.Text)
        m.s_Number_ID = txtNumID.Text + "-" + txtDateID.Text
        m.dt_DayMonth = dt_DayMonth.Value
        m.s_Employee_ID = CStr(cboEmployee.Value)
        m.s_Note = txtMemo.Text

        m.m_Total = CType(txtTotal.Text, Double)
        m.s_Creator = m_UIDLogin
        m.s_Editor = m_UIDLogin
        Dim ds As DataSet = Grid.DataSource

        Return m
    End Function
    Private Function SAVE() As Boolean
        ' Update commits the active grid row, so that CheckOK and UpdateDB see its edited values.
        If Not Grid.ActiveRow Is Nothing Then
            Grid.ActiveRow.Update()
        End If

        If Not CheckOK() Then Return False
        Dim m As New MLs_Import_EndProduct
        'UI -> Object
        m.s_ID = txtSID.Text
        m.i_IDSort = CInt(txtIDSort.Text)
        m.s_Number_ID = txtNumID.Text + "-" + txtDateID.Text
        m.dt_DayMonth = dt_DayMonth.Value
        m.s_Employee_ID = CStr(cboEmployee.Value)
        m.m_Total = CType(txtTotal.Text, Double)
        m.s_Note = txtMemo.Text

        m.s_Creator = m_UIDLogin
        m.s_Editor = m_UIDLogin
        Dim ds As DataSet = Grid.DataSource
        ' The event text is built before UpdateDB runs. It is logged through UpdateEvent only when
        ' UpdateDB returns True.
        strEvent = CompareChange(m)
        If b.UpdateDB(m, ds) Then
            sNumberIDOld = m.s_Number_ID
            sIDOld = m.s_ID
            ' sSelect receives the saved ID.
            sSelect = m.s_ID
            UpdateEvent(m_UIDLogin, strEvent, TypeEvents.InsertOrUpdate, "", "")
            Return True
        Else
            ShowMsgInfo(m_SaveDataError, m_MsgCaption)
        End If
        Return False
    End Function

    ''' <summary>
    ''' An empty s_ID means a new record. When m_Lang is 1, the text is written here in Vietnamese,
    ''' and an edit lists each changed number, employee, note and total field against the stored
    ''' copy. For any other language, the generic text comes from clsLang.getLangEvent: code 106 for
    ''' an edit and 107 for a new record.
    ''' </summary>
    Private Function CompareChange(m As MLs_Import_EndProduct) As String
        Dim strEvent As String = ""
        If m.s_ID <> "" Then
            If m_Lang = 1 Then
                Dim ml As MLs_Import_EndProduct = b.getInfo(m.s_ID)
                strEvent = "Hiệu chỉnh phiếu lắp ráp số (" & ml.s_Number_ID & ")."

                If m.s_Number_ID <> ml.s_Number_ID Then
                    strEvent &= "Thay đổi tên chứng từ (" & ml.s_Number_ID & ") => (" & m.s_Number_ID & ")."
                End If
                If m.s_Employee_ID <> ml.s_Employee_ID Then
                    ' The old employee's name is looked up in the combo's own DataSource. If no
                    ' row matches, the employee change is left out of the text.
                    Dim dtTmp As DataTable = cboEmployee.DataSource
                    Dim r() As DataRow = dtTmp.Select("s_ID='" & ml.s_Employee_ID.Replace("'", "''") & "'")
                    If r.Length > 0 Then
                        strEvent &= "Và thay đổi nhân viên phụ trách (" & r(0)("s_Name").ToString & ")=>(" & cboEmployee.Text.ToString & ")."
                    End If
                End If
                If m.s_Note <> ml.s_Note Then strEvent &= "Và thay đổi ghi chú (" & ml.s_Note & ") => (" & m.s_Note & ")."
                If m.m_Total <> ml.m_Total Then
                    strEvent &= "Và thay đổi tổng tiền (" & Format(ml.m_Total, m_strFormatCur) & ") => (" & Format(m.m_Total, m_strFormatCur) & ")."
                End If
            Else
                strEvent = clsLang.getLangEvent(m_Lang, 106) + "(" & m.s_Number_ID & ")"
            End If
        Else
            If m_Lang = 1 Then
                strEvent = "Thêm mới phiếu lắp ráp số (" & m.s_Number_ID & ")"
            Else
                strEvent = clsLang.getLangEvent(m_Lang, 107) + "(" & m.s_Number_ID & ")"
            End If

        End If
        Return strEvent
    End Function
    ''' <summary>
    ''' Returns True as soon as one of the compared fields differs. When m2 is Nothing, m1 is
    ''' instead compared against empty strings and a zero total, and m_Total is checked only in that
    ''' branch.
    ''' </summary>
    Private Function compareObjectEdit(m1 As MLs_Import_EndProduct, m2 As MLs_Import_EndProduct) As Boolean
        If Not m2 Is Nothing Then
            If m1.s_ID <> m2.s_ID Then Return True
            If m1.s_Number_ID <> m2.s_Number_ID Then Return True
            If m1.s_Employee_ID <> m2.s_Employee_ID Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
        Else
            If m1.s_ID <> "" Then Return True
            If m1.s_Employee_ID <> "" Then Return True
            If m1.s_Note <> "" Then Return True
            If m1.m_Total <> 0 Then Return True
        End If
        Return False
    End Function
#End Region

#Region " Event "

    Private Sub cboEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        ' FilterOwnerCombo_CloseUp is given the filter expression "dt_Holidays is null" for this
        ' combo.
        FilterOwnerCombo_CloseUp(cboEmployee, "dt_Holidays is null")
        If cboEmployee.Value Is Nothing Then
        ElseIf cboEmployee.Value = "" Then
            Return
        ElseIf cboEmployee.Value = "-1" Then
            Dim p As MFuncRight = getPermitFunc(m_UIDLogin, 27)
            If Not p.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            'add
            Dim frm As New FrmNewEmployee
            ' An empty string returned from the dialog means no employee was created, and the
            ' combo is then cleared. Otherwise the returned value is passed to FillEmployee to
            ' refill the combo.
            Dim i As String = frm.ShowDialog(True)
            'Fill all combo relate
            If i <> "" Then
                FillEmployee(cboEmployee, i)

            Else
                cboEmployee.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        If cboEmployee.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        ' Every column is hidden first, then only the name and code columns are shown again. The
        ' first row is tinted light cyan.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        If cboEmployee.Rows.Count > 0 Then
            cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
    End Sub

    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout
        Dim i As Integer
        ' Only the s_Name column stays visible in the store drop-down.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboStoreMaterial_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStoreMaterial.InitializeLayout
        Dim i As Integer
        ' The material store combo uses the same layout: only s_Name is shown.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboEndPro_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEndPro.InitializeLayout
        If cboEndPro.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' The product drop-down shows only the name and a 50-wide product code column, and the
        ' name column is then auto-sized.
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 50
        cboEndPro.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

#End Region

End Class
