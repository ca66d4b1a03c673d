' Assigns objects to an employee on a chosen router, using two grids: gridObject lists every
' available object and GridSelect holds the objects assigned to the employee and router picked in
' the combos. Adding copies the selected gridObject rows into GridSelect's DataTable, skipping any
' whose s_ID is already there. Removing deletes the selected GridSelect rows. Save sends the whole
' table to b.Update_Object_Emp_Router and reloads it. fPageLoad keeps the combo handlers from
' reloading until Load has bound both combos and loaded GridSelect once.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Public Class frmSet_Object_Employee_Router

    Private clsuf As New ClsFormatUltraGrid
    Private WithEvents b As New BObject
    Private WithEvents cls As New BEmployees
    ''' <summary>
    ''' fgridObject and fGrid make each grid's layout formatting run only once, and fPageLoad stays
    ''' False until Load finishes binding.
    ''' </summary>
    Dim fgridObject, fGrid, fPageLoad As Boolean

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub gridObject_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gridObject.DoubleClick
        AddItem()
    End Sub

    Private Sub gridObject_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles gridObject.InitializeLayout
        ' InitializeLayout can fire again whenever a DataSource is replaced, as LoadListSelect
        ' does on every combo change, so this guard keeps formatting from being applied twice.
        If fgridObject Then
            Exit Sub
        End If
        fgridObject = True
        gridObject.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, gridObject, m_Lang)
    End Sub

    Private Sub GridSelect_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridSelect.DoubleClick
        RemoveItem()
    End Sub

    Private Sub GridSelect_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridSelect.InitializeLayout
        If fGrid Then
            Exit Sub
        End If
        fGrid = True
        GridSelect.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridSelect, m_Lang)
    End Sub

    Private Sub gridObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridObject.KeyUp
        ' Ctrl+Z opens the layout dialog for this grid; the form is disposed explicitly because a
        ' form shown with ShowDialog is not disposed when it closes.
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim frm As New FrmFormatUltraGrid(Me.Name, gridObject, m_Lang)
                frm.ShowDialog()
                frm.Dispose()
            End If
        End If
    End Sub

    Private Sub GridSelect_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridSelect.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim frm As New FrmFormatUltraGrid(Me.Name, GridSelect, m_Lang)
                frm.ShowDialog()
                frm.Dispose()
            End If
        End If
    End Sub

    Private Sub frmSet_Object_Employee_Router_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        cboEmp.ValueMember = "s_ID"
        cboEmp.DisplayMember = "s_Name"
        cboEmp.DataSource = New BEmployees().getList(False)

        ' If this returns Nothing, cboRouter stays unbound and the CInt of its SelectedValue in
        ' LoadListSelect gives 0.
        Dim dt As DataTable = ModMain.getListRouter
        If dt IsNot Nothing Then
            ' The extra row with ID 0 sits at index 0, so it is the default choice, and ID 0 is
            ' the value that disables Save.
            Dim r As DataRow = dt.NewRow()
            r("ID") = 0
            r("Name") = m_SelectAll
            dt.Rows.InsertAt(r, 0)
            cboRouter.DisplayMember = "Name"
            cboRouter.ValueMember = "ID"
            cboRouter.DataSource = dt
        End If

        ' This is called directly because fPageLoad is still False, so the combo handlers skipped
        ' their reloads while the combos were being bound.
        LoadListSelect()
        gridObject.DataSource = b.getListShort()
        fPageLoad = True
    End Sub

    Private Sub LoadListSelect()
        Dim emp_ID As String = ""
        If cboEmp.SelectedValue IsNot Nothing Then
            emp_ID = cboEmp.SelectedValue.ToString()
        End If
        Dim routerId As Integer = CInt(cboRouter.SelectedValue)
        GridSelect.DataSource = b.getListByEmpId_RouterId(emp_ID, routerId)
    End Sub

    Private Sub cboEmp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEmp.SelectedIndexChanged
        If fPageLoad Then
            LoadListSelect()
        End If
    End Sub

    Private Sub cboRouter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRouter.SelectedIndexChanged
        If fPageLoad Then
            LoadListSelect()
        End If
        ' This check sits outside the fPageLoad guard, so the Save button state is also set while
        ' the combo is bound during Load.
        If cboRouter.SelectedValue = 0 Then
            btnSave.Enabled = False
        Else
            btnSave.Enabled = True
        End If
    End Sub

    Private Sub AddItem()
        Dim dt As DataTable = CType(GridSelect.DataSource, DataTable)
        If Not IsNothing(dt) Then
            If gridObject.Selected.Rows.Count > 0 Then
                Dim r As UltraGridRow
                Dim nr As DataRow
                Dim arrRows As DataRow()
                For Each r In gridObject.Selected.Rows
                    ' The duplicate test matches on s_ID, so selecting a row that is already in
                    ' GridSelect, or adding the same row twice, leaves a single copy.
                    arrRows = dt.Select("s_ID='" & r.Cells("s_ID").Value & "'")
                    If arrRows.Length = 0 Then
                        nr = dt.NewRow()
                        nr("s_ID") = r.Cells("s_ID").Value
                        nr("s_Object_ID") = r.Cells("s_Object_ID").Value
                        nr("s_Name") = r.Cells("s_Name").Value
                        nr("s_Address") = IsNull(r.Cells("s_Address").Value, "")
                        nr("s_Phone1") = IsNull(r.Cells("s_Phone1").Value, "")
                        ' Inserting at Rows.Count places the new row at the end of the table.
                        dt.Rows.InsertAt(nr, dt.Rows.Count)
                    End If
                Next
                GridSelect.Rows.Refresh(RefreshRow.FireInitializeRow)
            End If
        End If
    End Sub

    Private Sub RemoveItem()
        If GridSelect.Selected.Rows.Count > 0 Then
            ' False deletes the rows without asking the user to confirm.
            GridSelect.DeleteSelectedRows(False)
            GridSelect.Rows.Refresh(RefreshRow.FireInitializeRow)
        End If
    End Sub

    Private Sub Save()
        ' UpdateData commits any cell still being edited into the DataTable before the table is
        ' read.
        GridSelect.UpdateData()
        Dim dt As DataTable = CType(GridSelect.DataSource, DataTable)
        Dim empid As String = cboEmp.SelectedValue.ToString()
        Dim router As Integer = CInt(cboRouter.SelectedValue)
        ' The full table is sent for this employee and router. On failure the method exits without
        ' reloading, so the user's unsaved changes stay in the grid.
        If Not b.Update_Object_Emp_Router(empid, router, dt) Then
            ShowMsg(m_SaveDataError, m_MsgCaption)
            Exit Sub
        End If
        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        LoadListSelect()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        AddItem()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemove.Click
        RemoveItem()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Save()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
