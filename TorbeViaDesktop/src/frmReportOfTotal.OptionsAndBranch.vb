' Drives part of a report form's filter panel. It switches between the inline product filters and
' a separate product-option dialog, shows only the name column in the branch, industry and store
' dropdowns, and reloads the product-group list when the branch changes. The option button's
' caption holds the toggle state: "..." means dialog mode is off and "XXX" means it is on.
' IsOptionPro and cls.IsProSelectOption are changed together with that caption.
Imports Infragistics.Win.UltraWinTree
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Desktop.ModMain
Partial Public Class frmReportOfTotal
    Inherits System.Windows.Forms.Form

#Region "Option Product"
    ''' <summary>
    ''' Enables or disables all the inline product filters at once. It also disables the option
    ''' button itself, so the click handler must turn that button back on.
    ''' </summary>
    Private Sub SetEnablePro(ByVal v As Boolean)
        cmbGroup.Enabled = v
        cmbUnit.Enabled = v
        cmbUnitExt.Enabled = v
        chAll.Enabled = v
        btnFinGroupPro.Enabled = v
        btnFinProduct.Enabled = v
        cmbProduct.Enabled = v
        bntSelectOptPro.Enabled = v
    End Sub
    Private Sub bntSelectOptPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSelectOptPro.Click
        ' If the dialog returns False, nothing changes and the inline filters stay usable.
        If bntSelectOptPro.Text = "..." Then
            Dim vShowed As Boolean
            Dim frm As New frmOptionSelectProduct
            vShowed = frm.ShowForm()
            If vShowed = True Then
                IsOptionPro = vShowed
                bntSelectOptPro.Text = "XXX"
                cls.IsProSelectOption = True
                SetEnablePro(False)
            End If
        Else
            IsOptionPro = False
            bntSelectOptPro.Text = "..."
            cls.IsProSelectOption = False
            SetEnablePro(True)
            ' Re-runs the lstFunc selection handler with its current selection once the inline
            ' filters are enabled again.
            lstFunc_SelectedIndexChanged(lstFunc, New EventArgs)
        End If
        ' SetEnablePro(False) disables this button too, so without this line dialog mode could not
        ' be switched off.
        bntSelectOptPro.Enabled = True
    End Sub
#End Region

    Private Sub cboNganh_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboNganh.InitializeLayout
        ' Hides every column and then shows only s_Name. A data source without an s_Name column
        ' makes the last line throw.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    Private Sub cbobranch_InitializeLayout_1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbobranch.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cbobranch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobranch.ValueChanged
        LoadGroup()
    End Sub
    Private Sub LoadGroup()
        ' Passes "-" to the group lookup when no branch is selected.
        Dim vBranchId As String = "-"
        If Not cbobranch.Value Is Nothing Then
            vBranchId = CType(cbobranch.Value, String)
        End If
        ' This local cls hides the form-level cls used in the click handler.
        Dim cls As New BProductGroup()
        cmbGroup.ValueMember = "s_ID"
        cmbGroup.DisplayMember = "s_Name"

        Dim tbl As DataTable = cls.getList2(vBranchId)
        ' Adds the select-all row with an empty s_ID only when two or more groups come back, so 3
        ' rows become 4, while a single group is left alone.
        If Not tbl Is Nothing AndAlso tbl.Rows.Count > 1 Then
            Dim newRow As DataRow = tbl.NewRow()
            newRow.Item("s_ID") = ""
            newRow.Item("s_Name") = m_SelectAll
            tbl.Rows.InsertAt(newRow, 0)
        End If

        cmbGroup.DataSource = tbl

        ' Activates the first row, which is the select-all row whenever it was added.
        If cmbGroup.Rows.Count > 0 Then
            cmbGroup.Rows(0).Activated = True
        Else
            cmbGroup.Value = Nothing
        End If
    End Sub
End Class
