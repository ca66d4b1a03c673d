' Event handlers for the import report form. They open the chosen report file and let the user
' pick a supplier group, a supplier, a product group, a product and a branch. The find buttons
' open picker dialogs and then make sure the returned ID exists in the combo's bound DataTable,
' reloading the table first when it does not. The link labels switch each combo between showing
' codes and names. The multi-select buttons use their own caption as the state and keep
' IsOptionObj, IsOptionPro and the cls flags in step with which controls are enabled. Changing the
' branch rebuilds the product-group list through LoadGroup.
Imports TorbeVia.BLL

Partial Public Class frmReportOfImport
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Finds the selected row of lstFunc's DataTable by ID and reads its PathFile. When cboType is
	''' visible and its second item is selected, the last four characters are replaced with "2.rpt",
	''' so "\Rpt\Import.rpt" becomes "\Rpt\Import2.rpt". The path is appended directly to the
	''' startup folder, so PathFile must begin with a separator. Any failure, including a path
	''' shorter than four characters, shows the error message.
	''' </summary>
	Private Sub lblOpenfile_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpenfile.LinkClicked
        Try
            If lstFunc.DataSource Is Nothing Then Exit Sub
            ' A selected value of 0 is treated as no report chosen.
            If lstFunc.SelectedValue = 0 Then Exit Sub

            Dim s As String = ""
            Dim dt As DataTable = lstFunc.DataSource
            ' The ID is concatenated into the filter without quotes, so it is compared as a
            ' number.
            Dim drr As DataRow() = dt.Select("ID=" & lstFunc.SelectedValue)
            If drr.Length > 0 Then
                s = IsNull(drr(0)("PathFile"), "")
            End If

            If cboType.Visible Then
                If cboType.SelectedIndex = 1 Then
                    s = s.Substring(0, Len(s) - 4) + "2.rpt"
                End If
            End If


            ' Process.Start opens the file with whatever application is associated with its
            ' extension.
            Process.Start(Application.StartupPath + s)
        Catch ex As Exception
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try
	End Sub

    Private Sub cboObjectGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboObjectGroup, "")
    End Sub
	''' <summary>
	''' Hides every column, then shows only the group code and the group name and sizes those two to
	''' fit.
	''' </summary>
	Private Sub cboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObjectGroup.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub
	''' <summary>
	''' Enter moves focus to the supplier combo without refiltering. Any other key opens the
	''' dropdown if it is closed. Escape clears the typed text before refiltering. Arrow keys only
	''' navigate, so the list is not filtered again.
	''' </summary>
	Private Sub cboObjectGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObjectGroup.KeyUp
        Dim mCbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)

        If e.KeyCode = Keys.Enter Then
            CmbObject.Focus()
            Exit Sub
        ElseIf Not cboObjectGroup.IsDroppedDown Then
            cboObjectGroup.ToggleDropdown()
        End If

        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(mCbo, "")

            Case Keys.Escape
                cboObjectGroup.Text = ""
                FilterOwnerCombo(mCbo, "")

            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down

            Case Else
                FilterOwnerCombo(mCbo, "")

        End Select
	End Sub
	''' <summary>
	''' Loads the supplier list lazily on first focus, limited to the selected group, or all
	''' suppliers when no group is selected.
	''' </summary>
	Private Sub CmbObject_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.Enter
        If CmbObject.DataSource Is Nothing Then
            If cboObjectGroup.Value IsNot Nothing Then
                LoadObject(CStr(cboObjectGroup.Value), True)
            Else
                LoadObject("", True)
            End If

        End If

	End Sub
	Private Sub cboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.ValueChanged
        ' Acts only after fPageLoad is set and a group is selected. This keeps the initial binding
        ' from overwriting the saved setting or reloading suppliers.
        If Not (fPageLoad AndAlso cboObjectGroup.Value IsNot Nothing) Then Exit Sub


        If cboObjectGroup.Value IsNot Nothing Then My.Settings.GroupObjReportOfImport = CStr(cboObjectGroup.Value)

        LoadObject(CStr(cboObjectGroup.Value), True)
	End Sub
	''' <summary>
	''' Errors raised by cls are shown to the user with the form's caption.
	''' </summary>
	Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
	End Sub


    ''' <summary>
    ''' The label's own text holds the toggle state, so the Case strings must match the label text
    ''' exactly. DisplayMember switches between code and name to follow it.
    ''' </summary>
    Private Sub LinkNhomNCC_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhomNCC.LinkClicked
        If Not cboObjectGroup.Enabled Then Exit Sub

        Select Case LinkNhomNCC.Text
            Case "Nhóm NCC"
                LinkNhomNCC.Text = "Mã nhóm"
                cboObjectGroup.DisplayMember = "s_ObjectGroup_ID"


            Case "Mã nhóm"
                LinkNhomNCC.Text = "Nhóm NCC"
                cboObjectGroup.DisplayMember = "s_Name"

        End Select
    End Sub
    ''' <summary>
    ''' Opens FrmObject filtered to the current group. A non-empty return value is a supplier s_ID.
    ''' The combo is loaded if it is still unbound. If the ID is missing from the loaded table, the
    ''' list is reloaded for all groups so the value can still be selected.
    ''' </summary>
    Private Sub btnFinSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinSupplier.Click
        Dim groupObject As String = ""
        If cboObjectGroup.Value IsNot Nothing Then groupObject = CStr(cboObjectGroup.Value)

        Dim n As New FrmObject
        n.tbManager.Visible = False
        Dim s As String = n.ShowDialog(True, 2, groupObject, False)
        If s <> "" Then
            If CmbObject.DataSource Is Nothing Then
                If cboObjectGroup.Value Is Nothing Then
                    LoadObject("", True)

                Else
                    LoadObject(CStr(cboObjectGroup.Value), True)

                End If
            End If

            Dim dtTmp As DataTable = CmbObject.DataSource
            If dtTmp IsNot Nothing Then
                ' Single quotes are doubled so an ID containing a quote does not break the filter
                ' expression.
                Dim drr As DataRow() = dtTmp.Select("s_ID='" & s.Replace("'", "''") & "'")
                If drr.Length = 0 Then
                    LoadObject("", True)
                End If


                CmbObject.Value = s
            End If
        End If

    End Sub

    Private Sub LinkNCC_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNCC.LinkClicked
        If Not CmbObject.Enabled Then Exit Sub

        Select Case LinkNCC.Text
            Case "Nhà cung cấp"
                LinkNCC.Text = "Mã NCC"
                CmbObject.DisplayMember = "s_Object_ID"


            Case "Mã NCC"
                LinkNCC.Text = "Nhà cung cấp"
                CmbObject.DisplayMember = "s_Name"

        End Select
    End Sub
    ''' <summary>
    ''' Loads the combo if needed, then narrows the table's DefaultView to suppliers (b_Supplier=1),
    ''' also limited to the chosen group when one is selected. If nothing matches, the user is told
    ''' and focus returns to the group combo. After the picker dialog, any typed text that is not an
    ''' item is cleared.
    ''' </summary>
    Private Sub btnFinNCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinNCC.Click
        Dim Dbobj As New BObject

        If CmbObject.DataSource Is Nothing Then
            If cboObjectGroup.Value IsNot Nothing Then
                LoadObject(CStr(cboObjectGroup.Value), True)
            Else
                LoadObject("", True)
            End If
        End If

        Dim dtSupplier As DataTable = CmbObject.DataSource

        Dim grID As String = ""
        If cboObjectGroup.Value IsNot Nothing Then grID = cboObjectGroup.Value
        If grID <> "" Then
            dtSupplier.DefaultView.RowFilter = "b_Supplier=1 and s_ObjectGroup_ID='" & grID.Replace("'", "''") & "'"
        Else
            dtSupplier.DefaultView.RowFilter = "b_Supplier=1"
        End If
        ' Rebinding the same table makes the combo show the rows left by the new RowFilter.
        ' Rows.Count on the next line counts only those rows.
        CmbObject.DataSource = dtSupplier

        If CmbObject.Rows.Count = 0 Then
            ShowMsgInfoMultiLang("Không có nhà cung cấp thuộc nhóm NCC đang chọn !", 1473)
            cboObjectGroup.Focus()
            Exit Sub
        End If

        FilterObjectNew(CmbObject, getFilterGroupObject())


        Dim n As New FrmObject
        n.tbManager.Visible = False
        Dim s As String = n.ShowDialog(True, 2, grID, False)
        If Not CmbObject.IsItemInList Then
            CmbObject.Value = ""
        End If

        If s <> "" Then
            Dim dtr As DataRow() = CType(CmbObject.DataSource, DataTable).Select("s_ID='" & s.Replace("'", "''") & "'")
            If dtr.Length = 0 Then
                ' When the picked supplier lies outside the filtered table, the combo is rebound
                ' to the full list from getList(False, False). A "select all" row is put first,
                ' with an empty s_ID and every flag set to True.
                dtSupplier = Dbobj.getList(False, False)

                Dim drnew As DataRow = dtSupplier.NewRow

                drnew("s_ID") = ""
                drnew("s_Object_ID") = m_SelectAll
                drnew("s_Name") = m_SelectAll
                drnew("b_Customer") = True
                drnew("b_Supplier") = True
                drnew("b_Valid") = True

                dtSupplier.Rows.InsertAt(drnew, 0)

                CmbObject.DataSource = dtSupplier

            End If

            CmbObject.Value = s
        Else
            FilterObjectNew(CmbObject, getFilterGroupObject())

        End If

        CmbObject.Focus()
    End Sub

    ''' <summary>
    ''' Same label-driven toggle for the product combo, switching between product code and name.
    ''' </summary>
    Private Sub LinkProduct_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkProduct.LinkClicked
        If Not cmbProduct.Enabled Then Exit Sub

        Select Case LinkProduct.Text
            Case "Hàng hóa"
                LinkProduct.Text = "Mã hàng"
                cmbProduct.DisplayMember = "s_Product_ID"


            Case "Mã hàng"
                LinkProduct.Text = "Hàng hóa"
                cmbProduct.DisplayMember = "s_Name"

        End Select
    End Sub
    ''' <summary>
    ''' Does nothing while chAll is checked. Otherwise the returned product ID is selected. The list
    ''' is loaded first if unbound, or reloaded through LoadProduct if the ID is not found in the
    ''' current table.
    ''' </summary>
    Private Sub btnFinProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinProduct.Click
        If chAll.Checked Then Exit Sub

        Dim n As New FrmProduct
        n.tbManager.Visible = False
        Dim s As String = n.ShowForm(True, "")
        If s <> "" Then
            If cmbProduct.DataSource Is Nothing Then
                LoadProduct()

            End If

            Dim dtTmp As DataTable = cmbProduct.DataSource
            Dim drr As DataRow() = dtTmp.Select("s_ID='" & s.Replace("'", "''") & "'")
            If drr.Length > 0 Then
                cmbProduct.Value = s


            Else
                LoadProduct()
                cmbProduct.Value = s


            End If
        End If
    End Sub

    Private Sub LinkGroupProduct_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkGroupProduct.LinkClicked
        If Not cmbGroup.Enabled Then Exit Sub

        Select Case LinkGroupProduct.Text
            Case "Nhóm hàng"
                LinkGroupProduct.Text = "Mã nhóm"
                cmbGroup.DisplayMember = "s_ProductGroup_ID"


            Case "Mã nhóm"
                LinkGroupProduct.Text = "Nhóm hàng"
                cmbGroup.DisplayMember = "s_Name"

        End Select
    End Sub
    ''' <summary>
    ''' Exits when the group combo has no rows, for example when the branch has no groups. If the
    ''' returned group ID is not in the current list, the combo is rebound to BProductGroup.getList
    ''' with a "select all" row added first.
    ''' </summary>
    Private Sub btnFinGroupPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinGroupPro.Click
        Dim Dbpro As New BProductGroup
        Dim dtProgroup As DataTable = cmbGroup.DataSource
        If cmbGroup.Rows.Count = 0 Then Exit Sub


        Dim n As New FrmProductGroup
        n.tbManager.Visible = False
        Dim s As String = n.ShowDialog(True)
        If Not cmbGroup.IsItemInList Then
            cmbGroup.Value = ""
        End If

        If s <> "" Then
            Dim dtr As DataRow() = CType(cmbGroup.DataSource, DataTable).Select("s_ID='" & s.Replace("'", "''") & "'")
            If dtr.Length = 0 Then
                dtProgroup = Dbpro.getList()

                Dim drnew As DataRow = dtProgroup.NewRow

                drnew("s_ID") = ""
                drnew("s_ProductGroup_ID") = m_SelectAll
                drnew("s_Name") = m_SelectAll
                dtProgroup.Rows.InsertAt(drnew, 0)

                cmbGroup.DataSource = dtProgroup

            End If

            cmbGroup.Value = s
        End If

        cmbGroup.Focus()
    End Sub
    ''' <summary>
    ''' The caption "..." means single-supplier mode. A True result from the option dialog disables
    ''' the supplier and group combos and sets IsOptionObj and cls.IsObjSelectOption. Clicking again
    ''' while the caption is "XXX" reverses all of these. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub btnMultiObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiObject.Click
        If btnMultiObject.Text = "..." Then
            Dim f As New frmOptionSelectObject
            Dim b As Boolean = f.ShowForm(False)

            If b Then
                CmbObject.Enabled = False
                cboObjectGroup.Enabled = False
                IsOptionObj = b

                btnMultiObject.Text = "XXX"

                cls.IsObjSelectOption = True

            End If
        Else
            cls.IsObjSelectOption = False

            btnMultiObject.Text = "..."
            IsOptionObj = False
            CmbObject.Enabled = True
            cboObjectGroup.Enabled = True


        End If
    End Sub


    ''' <summary>
    ''' Enables or disables every product filter control together, including the option button
    ''' itself.
    ''' </summary>
    Private Sub SetEnablePro(ByVal v As Boolean)
        cmbGroup.Enabled = v
        cmbUnit.Enabled = v
        cmbUnitExt.Enabled = v
        chAll.Enabled = v
        cmbProduct.Enabled = v

        bntSelectOptPro.Enabled = v
    End Sub

    ''' <summary>
    ''' Uses the same caption-as-state scheme for products. Clearing the option re-enables the
    ''' product controls and replays the report list's selection handler, as if the current report
    ''' had been picked again.
    ''' </summary>
    Private Sub bntSelectOptPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSelectOptPro.Click
        If bntSelectOptPro.Text = "..." Then
            Dim f As New frmOptionSelectProduct
            Dim b As Boolean = f.ShowForm()

            If b Then
                IsOptionPro = b

                bntSelectOptPro.Text = "XXX"

                cls.IsProSelectOption = True

                SetEnablePro(False)

            End If
        Else
            IsOptionPro = False
            bntSelectOptPro.Text = "..."
            cls.IsProSelectOption = False

            SetEnablePro(True)
            lstFunc_SelectedIndexChanged(lstFunc, New EventArgs)
        End If

        ' SetEnablePro(False) also disables this button. Without re-enabling it here, the product
        ' option could never be switched off.
        bntSelectOptPro.Enabled = True
    End Sub

    ''' <summary>
    ''' Only the branch name stays visible in the dropdown.
    ''' </summary>
    Private Sub cbobranch_InitializeLayout_1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbobranch.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False

    End Sub

    ''' <summary>
    ''' Every branch change rebuilds the product-group list.
    ''' </summary>
    Private Sub cbobranch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobranch.ValueChanged
        LoadGroup()

    End Sub

    ''' <summary>
    ''' Uses "-" as the branch ID when no branch is selected and passes it to getList2. The first
    ''' row is activated. An empty or missing table clears the combo's value instead.
    ''' </summary>
    Private Sub LoadGroup()
        Dim branchid As String = "-"
        If cbobranch.Value IsNot Nothing Then
            branchid = CStr(cbobranch.Value)
        End If

        Dim clsBHang As New BProductGroup
        cmbGroup.ValueMember = "s_ID"
        cmbGroup.DisplayMember = "s_Name"

        Dim dtS As DataTable = clsBHang.getList2(branchid)
        ' Thêm dòng rỗng
        If dtS IsNot Nothing AndAlso dtS.Rows.Count > 1 Then
            ' The "select all" row is added only when there are at least two groups. With exactly
            ' one group, that group becomes the first row and is activated directly.
            Dim dr As DataRow
            dr = dtS.NewRow()
            dr("s_ID") = ""
            dr("s_Name") = m_SelectAll
            dtS.Rows.InsertAt(dr, 0)
        End If
        cmbGroup.DataSource = dtS
        If cmbGroup.Rows.Count > 0 Then
            cmbGroup.Rows(0).Activated = True
        Else
            cmbGroup.Value = Nothing
        End If
    End Sub
End Class
