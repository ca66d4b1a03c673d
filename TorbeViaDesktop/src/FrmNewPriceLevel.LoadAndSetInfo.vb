' Backs a form for creating and editing a price level: a name, an active flag, a type, a raise or
' cut amount, a base price, and optionally a list of chosen products with their own prices. Load
' or LoadInfo fills the branch, group and product lists. The branch and group selections then
' narrow the product grid through DataView row filters. Keyboard shortcuts save through SAVE.
' Before saving, CheckOK validates the input, and setInfo builds an MLS_PriceLevel from the
' controls and the shared table tb. LoadInfo turns a stored percent back into the controls by
' reversing the sign rules that setInfo applies.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewPriceLevel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ctrl+F1 opens help number 68, the same number Security passes to getPermitFunc; the other
    ''' keys are checked one after another rather than as alternatives.
    ''' </summary>
    Private Sub FrmNewPriceLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(68)
        Else
            If e.KeyCode = Keys.Escape Then Close()
            If e.KeyCode = Keys.F5 Then btnAdjust.PerformClick()
            ' F2 saves only while btnSave is enabled: a new record (empty txtSID) is cleared for
            ' the next entry, while an existing one disables saving and closes the form.
            If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                If e.KeyCode = Keys.F2 Then
                    If txtSID.Text = "" Then
                        If SAVE() Then
                            ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                            ClearInfo()
                        End If
                    Else
                        If SAVE() Then
                            ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                            tbManager.Tools("btnSave").SharedProps.Enabled = False
                            Close()
                        End If
                    End If
                End If
            End If
            ' F4 saves and closes, but only while btnSaveClose is visible.
            If tbManager.Tools("btnSaveClose").SharedProps.Visible = True Then
                If e.KeyCode = Keys.F4 Then
                    If SAVE() Then
                        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                        ClearInfo()
                        Close()
                    End If
                End If
            End If
            ' F6 unlocks the fields and swaps Edit for Save, the reverse of what Security does for
            ' a user without the right.
            If e.KeyCode = Keys.F6 Then
                LockControl(False)
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
                tbManager.Tools("btnSave").SharedProps.Enabled = True
            End If
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.L
                        FormatLang()
                    Case Keys.I
                        T_Import.PerformClick()
                    Case Keys.E
                        T_Exports.PerformClick()
                End Select
            End If
        End If
    End Sub
    
    Private Sub FrmNewPriceLevel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language 1 needs no translation; other languages are applied before the combos are
        ' filled.
        If m_Lang <> 1 Then LoadLang(m_Lang)
        cboCt.SelectedIndex = My.Settings.SelectcboCt
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Security()
        AddHandler cboBranch.KeyUp, AddressOf FilterBranch
        AddHandler cboBranch.AfterCloseUp, AddressOf FilterBranch
        ' txtSID is only filled by LoadInfo, which loads the combos itself, so the lists are
        ' loaded here only for a new price level.
        If txtSID.Text = "" Then
            LoadCombo()
            cboType.SelectedIndex = 1
        End If

        AddHandler grProduct.KeyDown, AddressOf GridKeyDown2 
    End Sub
    Private Sub Security()

        ' The U flag of the permission for function 68 decides whether Save and Edit are usable;
        ' when it is False, LockControl(True) makes the fields read-only.
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 68)
        f_SecE = f.U
        ' When m_isSendHQ is True, the buttons and fields are left in their designer state.
        If m_isSendHQ = False Then
            tbManager.Tools("btnSave").SharedProps.Enabled = f_SecE
            tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
            If f_SecE = False Then LockControl(Not f_SecE)
        End If

    End Sub

    Private Sub ClearInfo()
        txtSID.Text = ""
        txtPriceName.Text = ""
        txtPriceName.Focus()
    End Sub
    ''' <summary>
    ''' Builds the branch list with a leading row whose s_ID is empty, so choosing it makes
    ''' getFilterBranch and FilterGroup skip the branch condition; then fills the groups and the
    ''' full product table.
    ''' </summary>
    Private Sub LoadCombo()
        Dim b_b As New BBranchProduct
        Dim dt As DataTable = b_b.getList
        Dim dr As DataRow = dt.NewRow
        dr("s_ID") = ""
        dr("s_Name") = m_SelectAll
        dt.Rows.InsertAt(dr, 0)
        cboBranch.DisplayMember = "s_Name"
        cboBranch.ValueMember = "s_ID"
        cboBranch.DataSource = dt
        If cboBranch.Rows.Count > 0 Then cboBranch.Rows(0).Activated = True
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.Value = ""

        ' b is the form-level business object also used by LoadProduct and LoadInfo.
        cboGroup.DataSource = b.getListGroup
        If cboGroup.Rows.Count > 0 Then cboGroup.Rows(0).Selected = True
        LoadProduct()
    End Sub
    ''' <summary>
    ''' Stores the product table in the shared field tb, which CheckOK and setInfo read later.
    ''' </summary>
    Private Sub LoadProduct()
        tb = b.getList_Product()
        grProduct.DataSource = tb

    End Sub
    ''' <summary>
    ''' Loads one price level by ID; if the returned s_ID is empty, the form keeps only the freshly
    ''' loaded combos.
    ''' </summary>
    Public Sub LoadInfo(ByVal SID As String)
        LoadCombo()
        m = b.getInfo(SID)
        If m.s_ID = "" Then Exit Sub
        txtSID.Text = m.s_ID
        txtPriceName.Text = m.s_Name
        chActive.Checked = m.isActive
        If m.b_Type = True Then
            f_Change = 1
            cboType.SelectedIndex = 1
        Else
            f_Change = 0
            cboType.SelectedIndex = 0
        End If
        ' The sign of f_Percent encodes the direction, so the box shows the magnitude, e.g. a
        ' stored -10 shows 10, while cboLowHight comes from b_Increase.
        If CDbl(m.f_Percent) < 0 Then
            txtVal.Text = -CDbl(m.f_Percent)
        Else
            txtVal.Text = m.f_Percent
        End If
        ' A non-zero percent means percent pricing was used; setInfo stores 0 when chkMethod is
        ' unchecked.
        If CDbl(m.f_Percent) <> 0 Then
            chkMethod.Checked = True
        Else
            chkMethod.Checked = False
        End If

        If m.b_Increase = True Then
            cboLowHight.SelectedIndex = 1
        Else
            cboLowHight.SelectedIndex = 0
        End If
        cboPrice.SelectedIndex = m.i_Cost
        tb = b.LoadPriceDetail(m.s_ID)
        ' For an existing level, only the products already chosen for it are shown.
        tb.DefaultView.RowFilter = "isSelect =true"
        grProduct.DataSource = tb
       
        f_ok = False
    End Sub
    ''' <summary>
    ''' Applies the branch filter to the group list, then selects the first remaining group and
    ''' refilters the products; with no groups left, the group value is cleared.
    ''' </summary>
    Private Sub FilterBranch()

        Try

            Dim dt As DataTable = CType(cboGroup.DataSource, DataTable)
            If dt Is Nothing Then Exit Sub
            dt.DefaultView.RowFilter = getFilterBranch()
            If cboGroup.Rows.Count > 0 Then
                cboGroup.Rows(0).Activated = True
                FilterGroup()
            Else
                cboGroup.Value = Nothing

            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' With k False, the row whose s_ID is '-1' is kept beside the branch's groups; e.g. branch B1
    ''' gives "s_ID='-1' OR s_BranchID='B1'". No branch gives an empty filter, showing all rows.
    ''' </summary>
    Private Function getFilterBranch(Optional ByVal k As Boolean = False) As String
        Dim fil As String = ""
        Dim branch As String = ""

        If cboBranch.Value IsNot Nothing AndAlso cboBranch.Value <> "" Then branch = cboBranch.Value
        If branch <> "" Then
            If k = True Then
                ' Single quotes are doubled so a value like O'K stays a valid filter literal:
                ' s_BranchID='O''K'.
                fil = "s_BranchID='" & branch.Replace("'", "''") & "'"
            Else
                fil = "s_ID='-1' OR s_BranchID='" & branch.Replace("'", "''") & "'"
            End If

        End If
        Return fil
    End Function
    Private Sub FilterGroup( )


        Try
            Dim dt As DataTable = CType(grProduct.DataSource, DataTable)
            If dt Is Nothing Then Exit Sub
            Dim fil, group, branch As String
            group = ""
            ' A group value of "-1" counts as no group, matching the row getFilterBranch always
            ' keeps.
            If cboGroup.Value IsNot Nothing AndAlso cboGroup.Value <> "-1" Then group = cboGroup.Value
            branch = ""
            If cboBranch.Value IsNot Nothing AndAlso cboBranch.Value <> "" Then branch = cboBranch.Value
            fil = ""
            ' A chosen group replaces the branch condition rather than adding to it; e.g. group G1
            ' with chAll checked gives "s_ProductGroupID='G1' AND isSelect=True".
            If group <> "" Then
                fil = "s_ProductGroupID='" & group.Replace("'", "''") & "'"
            Else
                If branch <> "" Then
                    fil = "s_BranchID='" & branch.Replace("'", "''") & "'"
                End If
            End If
            If chAll.Checked = True Then
                If fil <> "" Then
                    fil &= " AND isSelect=True"
                Else
                    fil = "isSelect=True"
                End If
            End If
            dt.DefaultView.RowFilter = fil

            ' Reloads the grid rows so the new RowFilter is reflected on screen.
            grProduct.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        Catch ex As Exception

        End Try
    
    End Sub
    ''' <summary>
    ''' cboBranch and the product grid are not touched, so the branch list and grid stay usable
    ''' while locked.
    ''' </summary>
    Private Sub LockControl(ByVal isLock As Boolean)
        txtPriceName.ReadOnly = isLock
        chActive.Enabled = Not isLock
        chAll.Enabled = Not isLock
        txtVal.ReadOnly = isLock
        cboType.ReadOnly = isLock
        cboLowHight.ReadOnly = isLock
        cboPrice.ReadOnly = isLock
        cboGroup.ReadOnly = isLock
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)

        Dim tb(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        tb(0) = tbManager
       
        clsLang.FormatLang(lang, Nothing, Nothing, tb, Nothing, Nothing, Nothing, Me, Nothing)
        ' Items 0 and 1 of both combos get fixed captions by text number; the code relies on each
        ' combo having at least two items.
        cboType.Items(0).DisplayText = clsLang.getLang(m_Lang, 1486)
        cboType.Items(1).DisplayText = clsLang.getLang(m_Lang, 1487)
        cboLowHight.Items(0).DisplayText = clsLang.getLang(m_Lang, 1488)
        cboLowHight.Items(1).DisplayText = clsLang.getLang(m_Lang, 1489)

    End Sub
    Private Sub FormatLang()
        Dim tb(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        tb(0) = tbManager
      
        ' Opens the caption editor for this form's controls and toolbar without waiting for it to
        ' close.
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, tb, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Returns False after showing message 917 when type index 1 has no product with isSelect True
    ''' in tb, or message 918 when the name is blank after trimming; type is checked first.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If cboType.SelectedIndex = 1 Then
            Dim b As Boolean = False
            Dim i As Integer
            For i = 0 To tb.Rows.Count - 1
                If tb.Rows(i)("isSelect") = True Then
                    b = True
                    Exit For
                End If
            Next
            If b = False Then
                ShowMsgMultiLang("Chọn hàng hóa thiết lập mức giá !", 917)
                Return False
            End If
        End If
        If txtPriceName.Text.Trim = "" Then
            ShowMsgMultiLang("Chưa nhập tên mức giá!", 918)
            txtPriceName.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Builds the header the same way setInfo does, but always uses txtVal regardless of chkMethod
    ''' and adds no detail rows.
    ''' </summary>
    Private Function setInfo2() As MLS_PriceLevel
        Dim info As New MLS_PriceLevel
        info.s_ID = txtSID.Text
        info.s_Name = txtPriceName.Text
        info.isActive = chActive.Checked
        If cboType.SelectedIndex = 0 Then
            info.b_Type = False
        Else
            info.b_Type = True
        End If

        If cboLowHight.SelectedIndex = 0 Then
            info.b_Increase = False
            info.f_Percent = -CDbl(txtVal.Text)
        Else
            info.b_Increase = True
            info.f_Percent = CDbl(txtVal.Text)
        End If
        info.i_Cost = cboPrice.SelectedIndex
        Return info
    End Function
    ''' <summary>
    ''' Takes tb from the grid's data source so the detail rows reflect the grid the user edited.
    ''' </summary>
    Private Function setInfo() As MLS_PriceLevel
        tb = CType(grProduct.DataSource, DataTable)
        Dim info As New MLS_PriceLevel
        info.s_ID = txtSID.Text
        info.s_Name = txtPriceName.Text
        info.isActive = chActive.Checked
        If cboType.SelectedIndex = 0 Then
            info.b_Type = False
        Else
            info.b_Type = True
        End If

        ' Index 0 means lowering, stored as a negative percent: txtVal 10 gives -10, or 0 when
        ' chkMethod is unchecked.
        If cboLowHight.SelectedIndex = 0 Then
            info.b_Increase = False
            info.f_Percent = If(chkMethod.Checked, -CDbl(txtVal.Text), 0)
        Else
            info.b_Increase = True
            info.f_Percent = If(chkMethod.Checked, CDbl(txtVal.Text), 0)
        End If
        info.i_Cost = cboPrice.SelectedIndex
        ' Commits pending grid cell edits into tb before isSelect is read below; without it, the
        ' last ticked box could be missed.
        grProduct.UpdateData()
        If cboType.SelectedIndex = 1 Then
            ' Select ignores the view's RowFilter, so products hidden by the branch or group
            ' filter are still included.
            Dim dr() As DataRow = tb.Select("isSelect=True")
            For Each r As DataRow In dr
                Dim info_Detail As New MPR_PriceLevel_Detail
                info_Detail.s_PriceLevel_ID = info.s_ID
                info_Detail.s_Product_ID = r("proID")
                ' Empty price or discount cells are stored as 0.
                info_Detail.m_CustomPrice = IsNull(r("m_CustomPrice"), 0)
                info_Detail.f_Discount = IsNull(r("f_Discount"), 0)
                info_Detail.f_Discount2 = IsNull(r("f_Discount2"), 0)
                info_Detail.isSelect = r("isSelect")
                info.arrDetail.Add(info_Detail)
            Next
        End If
        If chkMethod.Checked = False Then
            info.f_Percent = 0
        End If
        Return info
    End Function
    Private Sub txtPriceName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPriceName.KeyDown

        ' Ctrl+T shows a message only when the name box holds exactly the literal compared here.
        If e.Control AndAlso e.KeyCode = Keys.T Then

            If txtPriceName.Text = "817370DB-0E03-4C4A-B14E-EE5F7F186057" Then
                MsgBox("817370DB-0E03-4C4A-B14E-EE5F7F186057")
            End If

        End If

    End Sub
    
    ''' <summary>
    ''' Builds one detail per visible grid row; for type index 1, a chosen row's stored custom price
    ''' is copied, and a zero price triggers btnAdjust instead.
    ''' </summary>
    Private Function setInfo_new() As MLS_PriceLevel
       
        Dim m_info As New MLS_PriceLevel
        m_info.s_ID = txtSID.Text
        m_info.s_Name = txtPriceName.Text
        m_info.isActive = chActive.Checked
        If cboType.SelectedIndex = 0 Then
            m_info.b_Type = False
        Else
            m_info.b_Type = True
        End If

        If cboLowHight.SelectedIndex = 0 Then
            m_info.b_Increase = False
            m_info.f_Percent = -CDbl(txtVal.Text)
        Else
            m_info.b_Increase = True
            m_info.f_Percent = CDbl(txtVal.Text)
        End If
        m_info.i_Cost = cboPrice.SelectedIndex
        Dim x As Double = 0
        ' A non-numeric amount leaves x at 0, so the computed prices equal the base price.
        If IsNumber(txtVal.Text) Then x = CDbl(txtVal.Text)
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grProduct.Rows
            Dim detail As New MPR_PriceLevel_Detail
            If cboType.SelectedIndex = 1 Then
                If row.Cells("isSelect").Value = True Then
                    If CDbl(row.Cells("m_CustomPrice").Value) = 0 Then
                        btnAdjust.PerformClick()
                    Else
                        detail.m_CustomPrice = CDbl(row.Cells("m_CustomPrice").Value)
                    End If
                End If
            Else
               
                ' cboCt index 0 applies x as a percent and index 1 as a fixed amount; cboPrice
                ' index 0 uses the purchase price and index 1 the unit price.
                Select Case cboCt.SelectedIndex
                    Case 0
                        If cboLowHight.SelectedIndex = 0 Then
                            If cboPrice.SelectedIndex = 0 Then
                                ' Lowering by percent: a base of 200 with x = 10 gives 200 - 20 =
                                ' 180.
                                detail.m_CustomPrice = CDbl(row.Cells("m_UnitPurchase").Value) - CDbl(row.Cells("m_UnitPurchase").Value * x / 100)
                            Else
                                detail.m_CustomPrice = CDbl(row.Cells("m_UnitPrice").Value) - CDbl(row.Cells("m_UnitPrice").Value * x / 100)
                            End If
                        Else
                            If cboPrice.SelectedIndex = 0 Then
                                detail.m_CustomPrice = CDbl(row.Cells("m_UnitPurchase").Value) + CDbl(row.Cells("m_UnitPurchase").Value * x / 100)
                            Else
                                detail.m_CustomPrice = CDbl(row.Cells("m_UnitPrice").Value) + CDbl(row.Cells("m_UnitPrice").Value * x / 100)
                            End If

                        End If
                    Case 1
                        If cboLowHight.SelectedIndex = 0 Then
                            If cboPrice.SelectedIndex = 0 Then
                                ' Lowering by a fixed amount: a base of 200 with x = 10 gives 190.
                                detail.m_CustomPrice = CDbl(row.Cells("m_UnitPurchase").Value) - x
                            Else
                                detail.m_CustomPrice = CDbl(row.Cells("m_UnitPrice").Value) - x
                            End If
                        Else
                            If cboPrice.SelectedIndex = 0 Then
                                detail.m_CustomPrice = CDbl(row.Cells("m_UnitPurchase").Value) + x
                            Else
                                detail.m_CustomPrice = CDbl(row.Cells("m_UnitPrice").Value) + x
                            End If
                        End If
                End Select
            End If
           
            ' Every visible row becomes a detail, even unselected ones, with its isSelect value
            ' kept.
            detail.s_PriceLevel_ID = m_info.s_ID
            detail.s_Product_ID = row.Cells("proID").Value
            detail.isSelect = row.Cells("isSelect").Value
            m_info.arrDetail.Add(detail)

        Next

        Return m_info
    End Function
End Class
