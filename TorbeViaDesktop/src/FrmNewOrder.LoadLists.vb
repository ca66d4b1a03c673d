' Fills the order form's drop-down lists and picks their starting values. LoadCombo is the entry
' point: it binds payment terms, employees, stores, tax choices, card types, bank accounts and
' currencies, calls loadGroupProduct and LoadObjectGroup, and finally tries to select a default
' object. Starting values come from user settings and form fields such as m_StoreDefault,
' m_KeySysCur and b_IsMemberGroup. When a saved value is not in the loaded data, the code falls
' back to the first or second row. UltraCombo_KeyPress is a separate key filter that keeps a
' combo's text numeric.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Data.SqlClient
Imports System.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region "Declare"

	''' <summary>
	''' Module key passed to LoadFormatCurr, so the price, row total and total formats are read for
	''' this module.
	''' </summary>
	Const MODULE_NAME_NEW As String = "Sale"

#End Region

#Region "Properties"

#End Region

    ''' <summary>
    ''' Filters a typed character through the ByRef argument. Digits, backspace and a period pass
    ''' through. Enter is turned into a simulated Tab press. Any other key is cancelled by setting
    ''' KeyAscii to 0 and beeping. A period is also cancelled when the combo text already holds one;
    ''' for example, after '12.5' a further '.' becomes 0.
    ''' </summary>
    Public Sub UltraCombo_KeyPress(ByRef KeyAscii As Short, ByVal cbo As UltraWinEditors.UltraComboEditor)
        Dim st As String
        If (KeyAscii < 48 Or KeyAscii > 57) And Not (KeyAscii = 8) And Not (KeyAscii = 46) Then
            If KeyAscii = 13 Then
                ' &H9 is the Tab virtual key, so focus moves on; KeyAscii itself stays 13.
                keybd_event(&H9, &H0, 0, 0)
            ElseIf KeyAscii <> Asc(".") Then
                KeyAscii = 0
                Beep()
            End If
        ElseIf KeyAscii = Asc(".") Then
            st = cbo.Text
            If InStr(st, ".") <> 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Object_ID_Edit goes to LoadObjectGroup so that this object and its group can be preselected;
    ''' an empty value uses the default group rules instead.
    ''' </summary>
    Private Sub LoadCombo(Optional ByVal Object_ID_Edit As String = "")
        LoadFormatCurr(MODULE_NAME_NEW, FormatPrice, FormatTotalRow, FormatTotal)
        ChNote.Checked = My.Settings.AddNote
        Dim dt As DataTable
        cboContact.DisplayMember = "s_Name"
        cboContact.ValueMember = "s_ID"
        ' Payment terms are bound only while the combo has no data source, so later calls keep the
        ' list and the user's choice. With two or more rows, row 1 is selected rather than row 0.
        If cboPaymentTerm.DataSource Is Nothing Then
            With cboPaymentTerm
                .DisplayMember = "s_Name"
                .ValueMember = "s_ID"
                .DataSource = b.getListPaymentTerm
            End With
            If cboPaymentTerm.Rows.Count > 1 Then
                cboPaymentTerm.Rows(1).Selected = True
            Else
                cboPaymentTerm.Value = Nothing
            End If
        End If
        FillEmployee(cboEmployee, "")


        With Me.cboNVGiao
            .DisplayMember = "s_Name"
            ' Both members are the name, so this combo's value is the employee name, not an ID.
            .ValueMember = "s_Name"
        End With
        cboNVGiao.DataSource = New BEmployees().getlistActive
        dt = getListStoreForUser()

        cboStore.DisplayMember = "s_Name"
        cboStore.ValueMember = "s_ID"

        cboStore1.DisplayMember = "s_Name"
        cboStore1.ValueMember = "s_ID"

        ' Each control gets its own DataTable.Copy, so the bindings do not share rows. The
        ' original dt stays free for the Select lookups below.
        cboStore.DataSource = dt.Copy()
        cboStore1.DataSource = dt.Copy()

        'Grid DropDown Store
        GridStore.DisplayMember = "s_Name"
        ' The value is the store name here, while GridStoreKM uses the ID.
        GridStore.ValueMember = "s_Name"
        GridStore.DataSource = dt.Copy()

        'Grid DropDown Store Khuyen Mai
        GridStoreKM.DisplayMember = "s_Name"
        GridStoreKM.ValueMember = "s_ID"
        GridStoreKM.DataSource = dt.Copy()
        Dim drArr() As DataRow
        ' Store priority is: m_StoreDefault if it is in dt; otherwise the saved
        ' ChooseviewStoreOrder if it is in dt; otherwise row 0 of cboStore, or of cboStore1 when
        ' chkNoFilterProduct is checked.
        If m_StoreDefault = "" Then
            If My.Settings.ChooseviewStoreOrder Is Nothing OrElse My.Settings.ChooseviewStoreOrder = "" Then
                If cboStore.Rows.Count > 0 And Not chkNoFilterProduct.Checked Then
                    cboStore.Rows(0).Selected = True
                ElseIf cboStore1.Rows.Count > 0 And chkNoFilterProduct.Checked Then
                    cboStore1.Rows(0).Selected = True
                End If
            Else
                ' Single quotes are doubled so the saved ID forms a valid literal in the DataTable
                ' filter expression.
                drArr = dt.Select("s_ID='" & My.Settings.ChooseviewStoreOrder.ToString.Replace("'", "''") & "'")
                If drArr.Length = 0 Then
                    If cboStore.Rows.Count > 0 And Not chkNoFilterProduct.Checked Then
                        cboStore.Rows(0).Selected = True
                    ElseIf cboStore1.Rows.Count > 0 And chkNoFilterProduct.Checked Then
                        cboStore1.Rows(0).Selected = True
                    End If
                Else
                    ' Both store combos get the saved ID, whatever the checkbox state.
                    cboStore.Value = My.Settings.ChooseviewStoreOrder
                    cboStore1.Value = My.Settings.ChooseviewStoreOrder
                End If
            End If
        Else
            If dt.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'").Length > 0 Then
                cboStore.Value = m_StoreDefault
            ElseIf cboStore.Rows.Count > 0 Then
                ' Here the first row is only activated, not selected as in the branches above.
                cboStore.Rows(0).Activated = True
            End If
        End If

        loadGroupProduct()

        ' The list is cleared first so repeated calls do not duplicate items; index 0, "-", is the
        ' starting choice.
        cboTax.Items.Clear()
        cboTax.Items.Add("-")
        cboTax.Items.Add("0")
        cboTax.Items.Add("5")
        cboTax.Items.Add("8")
        cboTax.Items.Add("10")
        cboTax.Items.Add("15")
        cboTax.Items.Add("20")
        cboTax.SelectedIndex = 0
        '-----------------------------------------------Object Group

        LoadObjectGroup(Object_ID_Edit)
        Dim new_BPaymentOrder As New BPaymentOrder

        dt = new_BPaymentOrder.getListTypeCard

        'load cbo loai the

        With cboloaithe

            .DisplayMember = "s_Name"
            .ValueMember = "s_ID"
            .DataSource = dt

        End With

        If cboloaithe.Items.Count > 0 Then

            cboloaithe.SelectedIndex = 0

        End If

        Dim new_BBank As New BBank
        dt = new_BBank.getList4Task
        'load ma tai khoan

        With cbotaikhoan

            .DisplayMember = "s_Name"
            .ValueMember = "s_ID"
            .DataSource = dt

        End With

        If cbotaikhoan.Items.Count > 0 Then

            cbotaikhoan.SelectedIndex = 0

        End If

        Dim _new_BCurrency As New BCurrency
        dt = _new_BCurrency.getList
        'load ma tien thanh toan

        With cboCurrTM

            .DisplayMember = "IDKH_s"
            .ValueMember = "i_ID"
            .DataSource = dt
            ' SelectedValue is set after DataSource so that m_KeySysCur can match a bound row.
            .SelectedValue = m_KeySysCur

        End With

        dt = _new_BCurrency.getList
        'load ma ck

        With cboCurrCK

            .DisplayMember = "IDKH_s"
            .ValueMember = "i_ID"
            .DataSource = dt
            .SelectedValue = m_KeySysCur

        End With


        dt = _new_BCurrency.getList
        ' The view filter hides VND rows from cboListCurr. The Select below repeats that
        ' condition, so m_KeySysCur is chosen only when it is not the VND row; otherwise the first
        ' remaining item is chosen.
        dt.DefaultView.RowFilter = "IDKH_s<>'VND'"
        'load ma tien te khac

        With cboListCurr

            .DisplayMember = "IDKH_s"
            .ValueMember = "i_ID"
            .DataSource = dt

        End With

        If dt.Select("IDKH_s<>'VND' AND i_ID='" & m_KeySysCur & "'").Length > 0 Then

            cboListCurr.SelectedValue = m_KeySysCur

        ElseIf cboListCurr.Items.Count > 0 Then

            cboListCurr.SelectedIndex = 0

        End If

        ' Runs only when a default object exists and the SelectDefaultObject setting is on. If the
        ' ID is already in cboObject's current data, it is set directly; otherwise it is handed to
        ' SelectObject. This runs after LoadObjectGroup has chosen the group.
        If mbc.ObjDefault <> "" AndAlso My.Settings.SelectDefaultObject Then

            Dim dtbObject As DataTable = cboObject.DataSource
            If Not (dtbObject Is Nothing) Then
                If dtbObject.Select("s_ID='" & mbc.ObjDefault.Replace("'", "''") & "'").Length > 0 Then
                    cboObject.Value = mbc.ObjDefault
                Else
                    SelectObject(mbc.ObjDefault)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds the user's object groups with an extra first row (ID "-1", labelled m_SelectAll), then
    ''' picks a group. It uses Object_ID's group if an ID is given, or the saved GroupObject when
    ''' b_IsMemberGroup is set. Otherwise it falls back to row 1, the first real group, or row 0
    ''' when only the added row exists.
    ''' </summary>
    Private Sub LoadObjectGroup(ByVal Object_ID As String)

        Dim dt As DataTable
        Dim newBObjectGroup As New BObjectGroups
        dt = newBObjectGroup.getListByUser(m_UIDLogin)
        If Not IsNothing(dt) Then
            Dim myrow As DataRow
            myrow = dt.NewRow()
            myrow("s_ID") = "-1"
            myrow("s_Name") = m_SelectAll
            ' Inserting at position 0 puts the added row first, which is why every fallback below
            ' prefers Rows(1).
            dt.Rows.InsertAt(myrow, 0)

        End If
        Me.CboObjectGroup.DisplayMember = "s_Name"
        Me.CboObjectGroup.ValueMember = "s_ID"
        CboObjectGroup.DataSource = dt
        '----------- chọn object group
        If Object_ID <> "" Then
            Dim Group_ID As String = Me.clsOb.get_Group_ID(Object_ID)
            If dt.Select("s_ID='" & Group_ID & "'").Length > 0 Then 'khac rong
                ' The group is set before the object, and the object is set only when its group is
                ' in the user's list.
                CboObjectGroup.Value = Group_ID
                cboObject.Value = Object_ID
            Else
                If CboObjectGroup.Rows.Count > 1 Then
                    CboObjectGroup.Rows(1).Selected = True
                Else
                    CboObjectGroup.Rows(0).Selected = True
                End If
            End If
        Else
            If b_IsMemberGroup And My.Settings.GroupObject <> "" Then
                If dt.Select("s_ID='" & My.Settings.GroupObject & "'").Length > 0 Then 'khac rong
                    CboObjectGroup.Value = My.Settings.GroupObject
                Else
                    If CboObjectGroup.Rows.Count > 1 Then
                        CboObjectGroup.Rows(1).Selected = True
                    Else
                        CboObjectGroup.Rows(0).Selected = True
                    End If
                End If
            Else
                If CboObjectGroup.Rows.Count > 1 Then
                    CboObjectGroup.Rows(1).Selected = True
                Else
                    CboObjectGroup.Rows(0).Selected = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds the product groups. With b_IsMemberGroup set, m_isEmptyList 0 picks a group: none when
    ''' NoUseListProduct is on, else the saved ChooseviewGroupOrder if present, else row 1 or row 0.
    ''' m_isEmptyList 1 clears the value, and any other value leaves it as bound. Without
    ''' b_IsMemberGroup, the first row is activated.
    ''' </summary>
    Private Sub loadGroupProduct()
        Dim dt As DataTable

        dt = b.getListGroup
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = dt
        If b_IsMemberGroup Then
            Select Case m_isEmptyList
                Case 0
                    If My.Settings.NoUseListProduct Then
                        cboGroup.Value = Nothing
                        Exit Sub
                    End If
                    If Not My.Settings.ChooseviewGroupOrder = "" Then
                        If dt.Select("s_ID='" & My.Settings.ChooseviewGroupOrder.Replace("'", "''") & "'").Length > 0 Then
                            cboGroup.Value = My.Settings.ChooseviewGroupOrder
                        Else
                            If cboGroup.Rows.Count > 0 Then
                                If cboGroup.Rows.Count > 1 Then
                                    cboGroup.Rows(1).Selected = True
                                Else
                                    cboGroup.Rows(0).Selected = True
                                End If
                            End If
                        End If
                    Else
                        If cboGroup.Rows.Count > 1 Then
                            cboGroup.Rows(1).Selected = True
                        ElseIf cboGroup.Rows.Count > 0 Then
                            cboGroup.Rows(0).Selected = True
                        End If
                    End If
                    ' Reached only in case 0 after a group choice, not after the NoUseListProduct
                    ' early exit, so that path leaves fGridProduct unchanged.
                    fGridProduct = False
                Case 1
                    cboGroup.Value = Nothing
            End Select

        Else
            If cboGroup.Rows.Count > 0 Then
                cboGroup.Rows(0).Activated = True
            End If
        End If
    End Sub

End Class
