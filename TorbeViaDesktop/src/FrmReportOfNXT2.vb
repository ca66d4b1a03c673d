' A report screen where the user picks a date range, store, branch, group and product, then
' presses Refresh to bind the rows from cls.rptNXT2 to Grid, with each row coloured by its xType
' cell. The filter combos cascade: a branch change reloads the groups, a group change reloads the
' products, and typing in the product combo filters it using the current group selection. On load,
' the branch and store lists each get a leading select-all row, and the dates default to the first
' of the server's current month through the server's current date. The flags fGrid and fcmbProduct
' stop layout handlers from running again on rebinding.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports System.IO
Imports TorbeVia.Ulti

Public Class FrmReportOfNXT2
	''' <summary>
	''' Created with the form using m_UIDLogin. It is declared WithEvents so that its _errorRaise
	''' event can reach the handler below.
	''' </summary>
	Private WithEvents cls As B_Report = New B_Report(m_UIDLogin)

	''' <summary>
	''' Shows each error message raised by the report object in a message box.
	''' </summary>
	Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
		ShowMsg(messege, "Thông báo")
	End Sub

#Region "--- Form Events ---"

	Private Sub FrmReportOfNgoiThanhPhamRC_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		dtFrom.Focus()
	End Sub

	''' <summary>
	''' Ctrl+L opens the language-format window for this form.
	''' </summary>
	Private Sub FrmReportOfNXT2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

		If e.Control Then
			If e.KeyCode = Keys.L Then
				FormatLang()
			End If
		End If
	End Sub

	''' <summary>
	''' Runs ClearMemoryUses when the form closes.
	''' </summary>
	Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		ClearMemoryUses()
	End Sub
#End Region

#Region "--- Lang & Format ---"

	Private Sub LoadLang()
		' Passes only this form to clsLang.FormatLang, leaving the other slots Nothing.
		clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
	End Sub
	Private Sub FormatLang()
		Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
		f.Show()
	End Sub
#End Region

	''' <summary>
	''' The order matters here: combo lists are filled first, and the language is applied only when
	''' m_Lang is not 1. The title is then copied into the caption, and the date defaults are set
	''' last.
	''' </summary>
	Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        bntExport.Visible = QuyenExportExcel
        LoadInfoReport()

        If m_Lang <> 1 Then
            LoadLang()
        End If

		SetInfoTitle(Me, "")
		Me.Text = UltraLabel1.Text

		' Formatting to yyyy-MM-dd and converting back drops the time of day from the server date.
		' Then AddDays(1 - Day) moves to day 1: on day 15 it adds -14, and on day 1 it adds 0.
		Dim d As Date = CDate(Format(ngayserver(), "yyyy-MM-dd"))
		dtTo.Value = d
		dtFrom.Value = d.AddDays(1 - d.Day)
	End Sub

#Region "--- Grid Result ---"
	''' <summary>
	''' Set once, so the column hiding and header setup below run only on the first bind. Later
	''' rebinds from LoadList do not repeat them.
	''' </summary>
	Private fGrid As Boolean = False
	Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
		If fGrid Then Exit Sub
		fGrid = True
		e.Layout.Override.HeaderClickAction = HeaderClickAction.ExternalSortMulti
		e.Layout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True

		For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
			e.Layout.Bands(0).Columns(i).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
		Next

		' These helper columns stay hidden. xType still drives the row colouring in LoadList, so
		' it must remain in the data.
		e.Layout.Bands(0).Columns("s_ID").Hidden = True
		e.Layout.Bands(0).Columns("xType").Hidden = True
		e.Layout.Bands(0).Columns("GroupName").Hidden = True
		e.Layout.Bands(0).Columns("s_ProductGroupID").Hidden = True
		' Applies saved grid formatting keyed by the form name, the same key that the Ctrl+Z
		' dialog below receives.
		clsuf.FormatGridFromDB(Me.Name, CType(sender, UltraGrid), m_Lang)
	End Sub
	Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
		If e.Control AndAlso e.KeyCode = Keys.Z Then
			Dim f As New FrmFormatUltraGrid(Me.Name, CType(sender, UltraGrid), m_Lang)
			f.ShowDialog()
		ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
			ExportExcel(CType(sender, UltraGrid), "")
		Else

		End If
	End Sub
#End Region

	''' <summary>
	''' Returns True without checking when the from-picker is disabled. Equal dates give a
	''' difference of 0 and are accepted; only a to-date earlier than the from-date fails, and focus
	''' then moves to the to-picker.
	''' </summary>
	Private Function CheckValidToDate(ByVal froDate As DateTimePicker, ByVal toDate As DateTimePicker) As Boolean
		If Not froDate.Enabled Then Return True

		Dim mDay As Integer = CInt(DateDiff(DateInterval.Day, froDate.Value, toDate.Value))
        If mDay < 0 Then 'Tu Ngay den Ngay chấp nhận khong phai là il thứ tự thay đổi bằng 0 
            ShowMsgMultiLang("Chọn đến ngày không hợp lệ!", 235) 'Select a valid Date.
            toDate.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' The checks run in order: date range, store, product. The first one that fails shows its
    ''' message and stops, so no query is made. Branch and group are optional and fall back to empty
    ''' strings.
    ''' </summary>
    Private Sub LoadList()
        '=== check ngay 
        If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
        Dim mStoreID As String = ""
        Dim mBranchID As String = ""
        Dim mGroupID As String = ""

        Dim mProductID As String = ""
        '=== check kho
        If cmbStore.Value Is Nothing Then
            ShowMsgMultiLang("Chọn kho hàng!", 246)
            cmbStore.Focus()
            Exit Sub
        Else
            mStoreID = CStr(cmbStore.Value)
        End If

        ''=== Kiem tra Nganh Hang
        If Not cbobranch.Value Is Nothing Then
            mBranchID = CStr(cbobranch.Value)
        End If

        '=== Kiem tra nhom hang
        If Not cmbGroup.Value Is Nothing Then
            mGroupID = CStr(cmbGroup.Value)
        End If

        '=== Check mat hang
        If cmbProduct.Value Is Nothing Then
            ShowMsgMultiLang("Chọn mặt hàng!", 247)  'Message: Select a valid Product.
            cmbProduct.Focus()
            Exit Sub
        Else
            mProductID = CStr(cmbProduct.Value)
        End If

        '== neu co file txt
        Dim cusNew As Boolean = False
        ' The flag depends only on whether the file exists, resolved against the process's current
        ' directory. The file's contents are never read.
        If File.Exists("txtCusRUBY.txt") Then cusNew = True

        '=== load du lieu            
        Grid.DataSource = cls.rptNXT2(mStoreID, mBranchID, mGroupID, mProductID, dtFrom.Value, dtTo.Value, cusNew)

        ' Walks the bound rows and styles them by xType. "G" rows become bold blue on yellow, "T"
        ' rows bold red on white, and "P" rows or any other value keep the default look.
        Dim rowEnum As Infragistics.Win.UltraWinGrid.RowEnumerator '   Row enumerator needed below.
        rowEnum = Grid.Rows.GetEnumerator()
        While rowEnum.MoveNext
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = rowEnum.Current
            Dim st As String = row.Cells("xType").Value.ToString

            Select Case st
                Case "P"
                Case "G"
                    row.Appearance.BackColor = System.Drawing.Color.Yellow
                    row.Appearance.ForeColor = System.Drawing.Color.Blue
                    row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Case "T"
                    row.Appearance.BackColor = System.Drawing.Color.White
                    row.Appearance.ForeColor = System.Drawing.Color.Red
                    row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End Select
        End While
    End Sub

	''' <summary>
	''' Both tables get a row inserted at index 0 with s_ID "" and the select-all caption before
	''' binding, so the first row of each combo is always the all option.
	''' </summary>
	Public Sub LoadInfoReport()
		'=== Load combo ngành hàng
		Dim dtb As DataTable = New BBranchProduct().getList()
		Dim drG As DataRow = dtb.NewRow
		drG("s_ID") = ""
		drG("s_Name") = m_SelectAll
		dtb.Rows.InsertAt(drG, 0)

		cbobranch.DisplayMember = "s_Name"
		cbobranch.ValueMember = "s_ID"
		cbobranch.DataSource = dtb
		If cbobranch.Rows.Count > 0 Then cbobranch.Rows(0).Activated = True

		'=== Load combo kho hang
		cmbStore.ValueMember = "s_ID"
		cmbStore.DisplayMember = "s_Name"

		dtb = getListStoreForUser()
		drG = dtb.NewRow
		drG("s_ID") = ""
		drG("s_Name") = m_SelectAll
		dtb.Rows.InsertAt(drG, 0)

		cmbStore.DataSource = dtb
		' No count check is needed here, because the inserted select-all row guarantees at least
		' one row.
		cmbStore.Rows(0).Activated = True
	End Sub
	''' <summary>
	''' Does nothing when no group is chosen, which leaves the previous product list in place.
	''' Otherwise it loads products for the group and branch, where the branch is "" when none is
	''' chosen.
	''' </summary>
	Private Sub LoadProduct()
		Dim mBranchID As String = ""
		'=== Kiem tra Nganh Hang
		If Not cbobranch.Value Is Nothing Then
			mBranchID = CStr(cbobranch.Value)
		End If

		'=== Kiem tra nhom hang
		If cmbGroup.Value Is Nothing Then Exit Sub
		Dim mGroupID As String = CStr(cmbGroup.Value)

		cmbProduct.ValueMember = "s_ID"
		cmbProduct.DisplayMember = "s_Name"
		Dim dtb As DataTable = DanhSachHangHoa(mGroupID, OptionAddOrNew.SelectAll, "", False, False, mBranchID, True, False, False)

		' Clearing the flag lets cmbProduct_InitializeLayout rerun its column setup for the new
		' data source.
		fcmbProduct = False

		cmbProduct.DataSource = dtb
		' The first row is selected only when there are at least two rows. With one row or none,
		' the value is cleared instead.
		If cmbProduct.Rows.Count > 1 Then
			cmbProduct.Rows(0).Selected = True
		Else
			cmbProduct.Value = Nothing
		End If
	End Sub
	Private Sub LoadGroup()
		' With no branch value the lookup gets "-". Choosing the select-all branch row sends ""
		' instead.
		Dim mBranchID As String = "-"

		If Not cbobranch.Value Is Nothing Then
			mBranchID = CStr(cbobranch.Value)
		End If

		Dim b As New BProductGroup
		cmbGroup.ValueMember = "s_ID"
		cmbGroup.DisplayMember = "s_Name"
		Dim dtb As DataTable = b.getList2(mBranchID)
		' The select-all row is added only when the lookup returns more than one group, so a
		' single group stays alone in the list.
		If (Not (dtb Is Nothing)) AndAlso (dtb.Rows.Count > 1) Then
			Dim dr As DataRow = dtb.NewRow
			dr("s_ID") = ""
			dr("s_Name") = m_SelectAll
			dtb.Rows.InsertAt(dr, 0)
		End If

		cmbGroup.DataSource = dtb
		' When groups exist, the first row is activated and the products are reloaded. With no
		' groups the value is cleared and the product list is not touched.
		If cmbGroup.Rows.Count > 0 Then
			cmbGroup.Rows(0).Activated = True
			LoadProduct()
		Else
			cmbGroup.Value = Nothing
		End If
	End Sub

	''' <summary>
	''' Builds the filter text used by the product combo. For a group value A'B it gives
	''' s_ProductGroupID='A''B' and isnull(b_IsService,0)=0. For no group, or the empty select-all
	''' ID, it gives only isnull(b_IsService,0)=0.
	''' </summary>
	Private Function getFilterGroup() As String
		Dim stRt As String = ""
		If Not cmbGroup.Value Is Nothing Then
			If cmbGroup.Value <> "" Then
				' Doubling the single quotes keeps a quote in the ID from ending the literal
				' early.
				stRt = "s_ProductGroupID='" & cmbGroup.Value.ToString.Replace("'", "''") & "'"
			Else
				stRt = ""
			End If
		Else
			stRt = ""
		End If
		stRt += IIf(stRt = "", "isnull(b_IsService,0)=0", " and isnull(b_IsService,0)=0")

		getFilterGroup = stRt
	End Function

#Region "--- Button Event ---"

	Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
		LoadList()
	End Sub
	Private Sub bntExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntExport.Click
		ExportExcel(Grid, "")
	End Sub
#End Region

#Region "--- Kho hang   ---"
	''' <summary>
	''' Hides every column and then shows only the code and name. The first row, which after
	''' LoadInfoReport is the select-all row, is tinted light cyan.
	''' </summary>
	Private Sub cmbStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStore.InitializeLayout
		For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
			e.Layout.Bands(0).Columns(i).Hidden = True
		Next
		If cmbStore.Rows.Count > 0 Then
			cmbStore.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan
		End If

		e.Layout.Bands(0).Columns("s_Store_ID").Hidden = False
		e.Layout.Bands(0).Columns("s_Name").Hidden = False

		e.Layout.Bands(0).Columns("s_Store_ID").Width = 120
		e.Layout.Bands(0).Columns("s_Name").Width = 250
	End Sub
#End Region

#Region "--- Mat hang   ---"
	''' <summary>
	''' On close-up the combo gets the group-based filter, so the products shown still match the
	''' chosen group.
	''' </summary>
	Private Sub cmbProduct_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.AfterCloseUp
		ModMain.FilterOwnerCombo_CloseUp(cmbProduct, getFilterGroup)
	End Sub
	Private fcmbProduct As Boolean = False
	Private Sub cmbProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProduct.InitializeLayout
		If fcmbProduct Then Exit Sub
		fcmbProduct = True

		For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
			e.Layout.Bands(0).Columns(i).Hidden = True
		Next
		If cmbProduct.Rows.Count > 0 Then
			cmbProduct.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan
		End If

		e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
		e.Layout.Bands(0).Columns("s_Name").Hidden = False

		e.Layout.Bands(0).Columns("s_Product_ID").Width = 120
		e.Layout.Bands(0).Columns("s_Name").Width = 250
	End Sub
	''' <summary>
	''' Enter moves on to Refresh. Any other key opens the dropdown if it is closed. Arrow keys only
	''' navigate, while every other key refilters with the group filter; Escape first clears the
	''' typed text.
	''' </summary>
	Private Sub cmbProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbProduct.KeyUp
		If e.KeyCode = Keys.Enter Then
			bntRefresh.Focus()
		Else
			If Not cmbProduct.IsDroppedDown Then
				cmbProduct.ToggleDropdown()
			End If

			Select Case e.KeyCode
				Case Keys.Back, Keys.Delete
					ModMain.FilterOwnerCombo(cmbProduct, getFilterGroup)

				Case Keys.Escape
					cmbProduct.Text = ""
					ModMain.FilterOwnerCombo(cmbProduct, getFilterGroup)

				Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

				Case Else
					ModMain.FilterOwnerCombo(cmbProduct, getFilterGroup)

			End Select
		End If

	End Sub
	''' <summary>
	''' Typed text that matches no row gives a warning (language text 275) and puts focus back. An
	''' empty box or a selected row passes without a message.
	''' </summary>
	Private Sub cmbProduct_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.Validated
		If Not cmbProduct.SelectedRow Is Nothing OrElse cmbProduct.Text.Trim = "" Then Exit Sub
		MessageBox.Show(clsLang.getLang(m_Lang, 275) & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		cmbProduct.Focus()
	End Sub
#End Region


#Region "--- Nganh hang  ---"
	''' <summary>
	''' Only the name column is left visible in the branch dropdown.
	''' </summary>
	Private Sub cbobranch_InitializeLayout_1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbobranch.InitializeLayout
		For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
			e.Layout.Bands(0).Columns(i).Hidden = True
		Next

        Dim c As Boolean = (cbobranch.Rows.Count > 0)
        If c Then
            cbobranch.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
	Private Sub cbobranch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbobranch.KeyDown
		If e.KeyCode = Keys.Enter Then
			cmbGroup.Focus()
		End If
	End Sub
	''' <summary>
	''' Each branch change rebuilds the group list, which in turn reloads the products.
	''' </summary>
	Private Sub cbobranch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobranch.ValueChanged
		LoadGroup()
	End Sub
#End Region

#Region "--- Nhom hang   ---"
	''' <summary>
	''' Groups use an empty filter, unlike products.
	''' </summary>
	Private Sub cmbGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.AfterCloseUp
		ModMain.FilterOwnerCombo_CloseUp(cmbGroup, "")
	End Sub
	Private Sub cmbGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbGroup.InitializeLayout
		For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
			e.Layout.Bands(0).Columns(i).Hidden = True
        Next


        Dim c As Boolean = (cmbGroup.Rows.Count > 0)
        If c Then
            cmbGroup.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
		e.Layout.Bands(0).Columns("s_Name").Hidden = False

		e.Layout.Bands(0).Columns("s_ProductGroup_ID").Width = 120
		e.Layout.Bands(0).Columns("s_Name").Width = 250
	End Sub
	''' <summary>
	''' Works the same way as the product KeyUp handler, but filters with an empty string, and Enter
	''' moves on to the product combo.
	''' </summary>
	Private Sub cmbGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbGroup.KeyUp
		If e.KeyCode = Keys.Enter Then
			cmbProduct.Focus()
		Else
			If Not cmbGroup.IsDroppedDown Then
				cmbGroup.ToggleDropdown()
			End If

			Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    ModMain.FilterOwnerCombo(cmbGroup, "")
                Case Keys.Escape
                    cmbGroup.Text = ""
                    ModMain.FilterOwnerCombo(cmbGroup, "")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

                Case Else
                    ModMain.FilterOwnerCombo(cmbGroup, "")
            End Select
        End If
    End Sub
	''' <summary>
	''' Uses the same rule as the product check, with language text 213.
	''' </summary>
	Private Sub cmbGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.Validated
		If Not cmbGroup.SelectedRow Is Nothing OrElse cmbGroup.Text.Trim = "" Then Exit Sub
		MessageBox.Show(clsLang.getLang(m_Lang, 213) & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		cmbGroup.Focus()
	End Sub
	Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
		' The chosen group is stored in My.Settings.GroupReportOfStore only when a value exists.
		' The products are reloaded either way.
		If Not cmbGroup.Value Is Nothing Then My.Settings.GroupReportOfStore = CStr(cmbGroup.Value)
		LoadProduct()
	End Sub
#End Region

#Region "--- Condition   ---"
	''' <summary>
	''' Enter moves focus along the filters in order: from-date, to-date, store, branch, group,
	''' product, then Refresh.
	''' </summary>
	Private Sub dtFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtFrom.KeyDown
		If e.KeyCode = Keys.Enter Then
			dtTo.Focus()
		End If
	End Sub
	Private Sub dtTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtTo.KeyDown
		If e.KeyCode = Keys.Enter Then
			cmbStore.Focus()
		End If
	End Sub

	Private Sub cmbStore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbStore.KeyDown
		If e.KeyCode = Keys.Enter Then
			cbobranch.Focus()
		End If
	End Sub
#End Region

End Class
