' Fills the configuration form's dropdowns from business-layer lists and decides whether the user
' has changed any settings. LoadCombo binds each combo to a DataTable from bCfg, po, pi, b or a
' new BLL object, and several combos share one table. ConfigEdit first checks the numbering-rule
' grid against the tbGridOld snapshot. It then compares a settings object built by SetInfo with
' the stored one from bCfg.getInfo, and finally compares the barcode checkbox with m_bIsBarcode.
' Both snapshots must already hold the saved state for the comparison to mean anything.
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

#Region "Properties"
#End Region

#Region "Fill data into combo"
    ''' <summary>
    ''' Each combo gets its display and value columns before its DataSource, so the columns are
    ''' named by the time rows are bound.
    ''' </summary>
    Private Sub LoadCombo()
        GridSohieuVNPT.DataSource = bCfg.getSoHieuVNPT
        Dim bCur As New BCurrency

        cboCur.DisplayMember = "IDKH_s"
        cboCur.ValueMember = "IDKH_s"
        cboCur.DataSource = bCur.getList

        cboObjDefault.DisplayMember = "s_Name"
        cboObjDefault.ValueMember = "s_ID"
        cboObjDefault.DataSource = bCfg.getListObject

        cboObjGroupDefault.DisplayMember = "s_Name"
        cboObjGroupDefault.ValueMember = "s_ID"
        cboObjGroupDefault.DataSource = New BObjectGroups().getList


        cboEmpWebDefault.DisplayMember = "s_Name"
        cboEmpWebDefault.ValueMember = "s_ID"
        cboEmpWebDefault.DataSource = New BEmployees().getListShort(False)

        'Hinh thuc thanh toan HH
        Dim tbPayTerm, tbPayTermMoney As DataTable
        ' One outcome list feeds four combos (HH, CL, TU and cboTransCurrOut). One income list
        ' feeds two (cboTransCurrInc and cboThuTamUng).
        tbPayTerm = bCfg.getListOtherOutcome()
        tbPayTermMoney = bCfg.getListOtherIncome()

        cboPayTermHH.DisplayMember = "s_Name"
        cboPayTermHH.ValueMember = "s_ID"
        cboPayTermHH.DataSource = tbPayTerm
        ' Runs only when binding left the combo with no value, and keeps it explicitly empty
        ' rather than preselecting the first row. The same pattern follows each combo below.
        If cboPayTermHH.Value Is Nothing Then cboPayTermHH.Value = Nothing

        cboPayTermCL.DisplayMember = "s_Name"
        cboPayTermCL.ValueMember = "s_ID"
        cboPayTermCL.DataSource = tbPayTerm
        If cboPayTermCL.Value Is Nothing Then cboPayTermCL.Value = Nothing


        cboPayTermTU.DisplayMember = "s_Name"
        cboPayTermTU.ValueMember = "s_ID"
        cboPayTermTU.DataSource = tbPayTerm
        If cboPayTermTU.Value Is Nothing Then cboPayTermTU.Value = Nothing

        cboTransCurrOut.DisplayMember = "s_Name"
        cboTransCurrOut.ValueMember = "s_ID"

        cboTransCurrOut.DataSource = tbPayTerm
        If cboTransCurrOut.Value Is Nothing Then cboTransCurrOut.Value = Nothing


        cboTransCurrInc.DisplayMember = "s_Name"
        ' This combo and cboThuTamUng take their value from i_ID, while the outcome-based combos
        ' above use s_ID. Code that reads Value must expect the matching column.
        cboTransCurrInc.ValueMember = "i_ID"
        cboTransCurrInc.DataSource = tbPayTermMoney
        If cboTransCurrInc.Value Is Nothing Then cboTransCurrInc.Value = Nothing

        cboThuTamUng.DisplayMember = "s_Name"
        cboThuTamUng.ValueMember = "i_ID"
        cboThuTamUng.DataSource = tbPayTermMoney
        If cboThuTamUng.Value Is Nothing Then cboThuTamUng.Value = Nothing

        ' The order list from po feeds both cboOtherOrder and cboXuatKyGui. The import list from
        ' pi below likewise feeds cboOtherImport and cboNhapTraKyGui.
        Dim tb As DataTable = po.getList(True)
        cboOtherOrder.DisplayMember = "s_Name"
        cboOtherOrder.ValueMember = "i_ID"
        cboOtherOrder.DataSource = tb
        If cboOtherOrder.Value Is Nothing Then cboOtherOrder.Value = Nothing

        cboXuatKyGui.DisplayMember = "s_Name"
        cboXuatKyGui.ValueMember = "i_ID"
        cboXuatKyGui.DataSource = tb
        If cboXuatKyGui.Value Is Nothing Then cboXuatKyGui.Value = Nothing

        Dim tbx As DataTable = pi.getList(True)
        cboOtherImport.DisplayMember = "s_Name"
        cboOtherImport.ValueMember = "i_ID"
        cboOtherImport.DataSource = tbx
        If cboOtherImport.Value Is Nothing Then cboOtherImport.Value = Nothing

        cboNhapTraKyGui.DisplayMember = "s_Name"
        cboNhapTraKyGui.ValueMember = "i_ID"
        cboNhapTraKyGui.DataSource = tbx
        If cboNhapTraKyGui.Value Is Nothing Then cboNhapTraKyGui.Value = Nothing

        'Module default
        cboModule.SelectedIndex = 0
        'Add language module default
        If m_Lang <> Language.VIE Then
            ' Item positions map to fixed language-string numbers. Items 0 to 8 are relabelled,
            ' and any later item keeps its designer text. Reordering the designer items would
            ' attach the wrong labels.
            For i As Integer = 0 To cboModule.Items.Count - 1
                Select Case i
                    Case 0
                        ' For example, with a non-Vietnamese m_Lang, item 0 shows
                        ' clsLang.getLang(m_Lang, 792), and item 2 shows string 151.
                        cboModule.Items(i).DisplayText = clsLang.getLang(m_Lang, 792)
                    Case 1
                        cboModule.Items(i).DisplayText = clsLang.getLang(m_Lang, 793)
                    Case 2
                        cboModule.Items(i).DisplayText = clsLang.getLang(m_Lang, 151)
                    Case 3
                        cboModule.Items(i).DisplayText = clsLang.getLang(m_Lang, 794)
                    Case 4
                        cboModule.Items(i).DisplayText = clsLang.getLang(m_Lang, 795)
                    Case 5
                        cboModule.Items(i).DisplayText = clsLang.getLang(m_Lang, 162)
                    Case 6
                        cboModule.Items(i).DisplayText = clsLang.getLang(m_Lang, 409)
                    Case 7
                        cboModule.Items(i).DisplayText = clsLang.getLang(m_Lang, 796)
                    Case 8
                        cboModule.Items(i).DisplayText = clsLang.getLang(m_Lang, 797)
                End Select
            Next
        End If

        ' getList takes a category key. "Home" fills cboList, and the keys DM, KH, MH, BH, NV, TT,
        ' BC and HT fill their matching combos below.
        Dim tb_list As DataTable = b.getList("Home")
        cboList.DisplayMember = "s_Name"
        cboList.ValueMember = "s_ID"
        cboList.DataSource = tb_list

        ' The table is reformatted after binding, so FormatConfigMyDesk works on the same table
        ' the combo already shows. Only this Home list is translated; the later lists are not
        ' passed to it.
        If m_Lang <> Language.VIE Then clsLang.FormatConfigMyDesk(tb_list, m_Lang)

        ' Makes the first row current when the list has rows. An empty table leaves no active row.
        If cboList.Rows.Count > 0 Then cboList.Rows(0).Activate()


        Dim tbDM As DataTable = b.getList("DM")
        cboDMList.DisplayMember = "s_Name"
        cboDMList.ValueMember = "s_ID"
        cboDMList.DataSource = tbDM
        If cboDMList.Rows.Count > 0 Then cboDMList.Rows(0).Activate()

        Dim tbKH As DataTable = b.getList("KH")
        cboKHList.DisplayMember = "s_Name"
        cboKHList.ValueMember = "s_ID"
        cboKHList.DataSource = tbKH
        If cboKHList.Rows.Count > 0 Then cboKHList.Rows(0).Activate()

        Dim tbMH As DataTable = b.getList("MH")
        cboMHList.DisplayMember = "s_Name"
        cboMHList.ValueMember = "s_ID"
        cboMHList.DataSource = tbMH
        If cboMHList.Rows.Count > 0 Then cboMHList.Rows(0).Activate()

        Dim tbBH As DataTable = b.getList("BH")
        cboBHList.DisplayMember = "s_Name"
        cboBHList.ValueMember = "s_ID"
        cboBHList.DataSource = tbBH
        If cboBHList.Rows.Count > 0 Then cboBHList.Rows(0).Activate()

        Dim tbNV As DataTable = b.getList("NV")
        cboNVList.DisplayMember = "s_Name"
        cboNVList.ValueMember = "s_ID"
        cboNVList.DataSource = tbNV
        If cboNVList.Rows.Count > 0 Then cboNVList.Rows(0).Activate()

        Dim tbTT As DataTable = b.getList("TT")
        cboTTList.DisplayMember = "s_Name"
        cboTTList.ValueMember = "s_ID"
        cboTTList.DataSource = tbTT
        If cboTTList.Rows.Count > 0 Then cboTTList.Rows(0).Activate()

        Dim tbBC As DataTable = b.getList("BC")
        cboBCList.DisplayMember = "s_Name"
        cboBCList.ValueMember = "s_ID"
        cboBCList.DataSource = tbBC
        If cboBCList.Rows.Count > 0 Then cboBCList.Rows(0).Activate()

        Dim tbHT As DataTable = b.getList("HT")
        cboHTList.DisplayMember = "s_Name"
        cboHTList.ValueMember = "s_ID"
        cboHTList.DataSource = tbHT
        If cboHTList.Rows.Count > 0 Then cboHTList.Rows(0).Activate()

    End Sub
#End Region

#Region "Check Edit"
    ''' <summary>
    ''' Returns True at the first difference found and False only when every check passes.
    ''' UpdateData runs first so that edits still pending in the grid reach its data source before
    ''' the comparison.
    ''' </summary>
    Private Function ConfigEdit() As Boolean
        Grid.UpdateData()
        ' Without a snapshot the rule grid is not checked at all, and only the settings fields
        ' decide the result.
        If Not tbGridOld Is Nothing Then

            'Load creating rule
            Dim tbCreatingRule As DataTable = Grid.DataSource
            'Kiem tra du lieu trên luoi
            For Each drOLD As DataRow In tbGridOld.Rows
                Dim str As String = ""
                Dim drAdd() As DataRow
                ' Builds a DataTable.Select filter that matches all four rule columns of the old
                ' row. The two numeric columns are concatenated unquoted. In the string columns,
                ' single quotes are doubled to stay inside the literal: a prefix O'K becomes
                ' s_Prefix='O''K'.
                str = "i_PositionPrefix =" & drOLD("i_PositionPrefix") & " and i_TypeNumber=" & drOLD("i_TypeNumber") & " and "
                str = str & " s_Format='" & drOLD("s_Format").ToString().Replace("'", "''") & "' and"
                str = str & " s_Prefix='" & drOLD("s_Prefix").ToString().Replace("'", "''") & "'"
                drAdd = tbCreatingRule.Select(str)
                ' An old row with no exact match in the current grid means that rule was edited or
                ' deleted. The lookup runs from old rows to current rows only.
                If drAdd.Length = 0 Then
                    'Thêm mới
                    Return True
                End If
            Next
        End If

        ' SetInfo builds the settings from the form's controls, and bCfg.getInfo supplies the
        ' stored values they are compared with.
        Dim newGrid As MConfigProgram = SetInfo()
        Dim oldGrid As MConfigProgram = bCfg.getInfo

        ' Under VB string equality, Nothing and an empty string compare equal. Clearing a field
        ' that was stored as Nothing therefore does not count as an edit.
        If Not newGrid.s_CompanyName = oldGrid.s_CompanyName Then Return True
        If Not newGrid.s_Initials = oldGrid.s_Initials Then Return True
        If Not newGrid.s_Address = oldGrid.s_Address Then Return True
        If Not newGrid.s_Account = oldGrid.s_Account Then Return True
        If Not newGrid.s_Email = oldGrid.s_Email Then Return True
        If Not newGrid.s_Fax = oldGrid.s_Fax Then Return True
        If Not newGrid.s_Phone1 = oldGrid.s_Phone1 Then Return True
        If Not newGrid.s_Phone2 = oldGrid.s_Phone2 Then Return True
        If Not newGrid.s_TaxNo = oldGrid.s_TaxNo Then Return True
        If Not newGrid.s_Website = oldGrid.s_Website Then Return True
        ' Numeric and Boolean fields use <>, so any change of format code or show flag counts as
        ' an edit.
        If newGrid.i_FormatCur <> oldGrid.i_FormatCur Then Return True
        If newGrid.b_ShowLogo <> oldGrid.b_ShowLogo Then Return True
        If newGrid.b_ShowName <> oldGrid.b_ShowName Then Return True
        If newGrid.b_ShowAdd <> oldGrid.b_ShowAdd Then Return True
        If newGrid.b_ShowPhoneFax <> oldGrid.b_ShowPhoneFax Then Return True
        If newGrid.b_ShowEmailWeb <> oldGrid.b_ShowEmailWeb Then Return True
        If newGrid.i_FormatNum <> oldGrid.i_FormatNum Then Return True

        'Khoi tao cau hinh giao dich
        If newGrid.b_SysDiscountBeforeTax <> oldGrid.b_SysDiscountBeforeTax Then Return True
        If newGrid.b_SysCommission <> oldGrid.b_SysCommission Then Return True
        If newGrid.b_isTrackPurchaseOrder <> oldGrid.b_isTrackPurchaseOrder Then Return True
        If newGrid.b_CheckInstock <> oldGrid.b_CheckInstock Then Return True
        ' The payment-method fields hold the selected s_ID values from the combos filled in
        ' LoadCombo. Choosing a different entry changes them.
        If newGrid.s_MethodHH <> oldGrid.s_MethodHH Then Return True
        If newGrid.s_MethodCL <> oldGrid.s_MethodCL Then Return True
        If newGrid.s_MethodTU <> oldGrid.s_MethodTU Then Return True
        If newGrid.s_MethodImport <> oldGrid.s_MethodImport Then Return True
        If newGrid.s_MethodOrder <> oldGrid.s_MethodOrder Then Return True
        ' The barcode option lives outside MConfigProgram, so it is compared with the m_bIsBarcode
        ' field instead of the stored settings.
        If chBarcode.Checked <> m_bIsBarcode Then Return True
        Return False
    End Function
#End Region

End Class
