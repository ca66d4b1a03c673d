' Handles the events of the lookup combos, the contact grid and the transaction grid on the
' new-object form. Each combo's InitializeLayout hides every column, then shows a few and tints
' the first row. Each AfterCloseUp treats a sentinel value as a request to create a new record: it
' checks the user's permission where the code requires it, opens a creation dialog, reloads the
' combo's list and selects the returned ID. The contact grid is backed by an IList(Of
' MLS_Contacts) that the add, delete and select handlers change and then rebind. Each grid's
' column layout is set up once, guarded by the fGridContact and fGridTrans flags, and
' FormatGridFromDB is applied after the defaults.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class FrmNewObject
    Inherits System.Windows.Forms.Form
#Region "    Khai bao bien du lieu"

#End Region
#Region "    Event Formload, Event control button,...    "
#Region "    Nhom khach hang, nha cung cap...    "
    ''' <summary>
    ''' Hides every column first so that only the two named ones stay visible, whatever the bound
    ''' list contains. The Rows.Count check keeps the LightCyan tint of the first row from indexing
    ''' an empty list.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        If cboGroup.Rows.Count > 0 Then
            cboGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboGroup.DisplayLayout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(4)
    End Sub
#End Region
#Region "    Nhan vien...    "
    ''' <summary>
    ''' An empty or missing value does nothing. The value "-1" works as an add-new entry that needs
    ''' the A right of function 27. Without that right a message is shown and the combo's value is
    ''' left as it is.
    ''' </summary>
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        If cboEmployee.Value Is Nothing Then Return
        If cboEmployee.Value = "" Then Exit Sub
        'Them nhan vien moi
        If cboEmployee.Value = "-1" Then
            Dim fp As MFuncRight = getPermitFunc(m_UIDLogin, 27)
            If Not fp.A Then
                ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption)
                Exit Sub
            End If
            Dim frm As FrmNewEmployee = New FrmNewEmployee
            ' The returned string becomes the combo's value, so it has to be the new record's key.
            ' An empty string means nothing was created, and the combo is cleared.
            Dim s As String = frm.ShowDialog(True)
            If s <> "" Then
                ' The list is reloaded before the value is assigned so that the new ID already
                ' exists among the combo's rows when it is selected.
                cboEmployee.DataSource = b.getListEmployee()
                cboEmployee.Value = s
            Else
                cboEmployee.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same layout pattern for the employee list: only the name and employee ID columns stay
    ''' visible, with no auto-resizing.
    ''' </summary>
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_employee_ID").Hidden = False
        If cboEmployee.Rows.Count > 0 Then
            cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
    End Sub
#End Region
#Region "    Dieu khoan thanh toan   "
    ''' <summary>
    ''' Same add-new flow as the employee combo, keyed on "-1", but without any permission check.
    ''' </summary>
    Private Sub cboPaymentTerm_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentTerm.AfterCloseUp
        If cboPaymentTerm.Value Is Nothing Then Exit Sub
        If cboPaymentTerm.Value = "" Then Exit Sub
        If cboPaymentTerm.Value = "-1" Then
            Dim myobj As FrmNewPaymentTerm = New FrmNewPaymentTerm
            Dim s As String = myobj.ShowDialog(True)
            If s <> "" Then
                Dim tblTem As DataTable = b.getListPaymentTerm()
                cboPaymentTerm.DataSource = tblTem
                ' The returned ID is looked up in the reloaded table's IDKH_s column before it is
                ' selected. The ID is trimmed and its single quotes are doubled so it forms a
                ' valid DataTable.Select string literal; for example, an ID O'K becomes the filter
                ' IDKH_s='O''K'.
                Dim rowsPaymentTerm As DataRow() = tblTem.Select("IDKH_s='" & s.Trim.Replace("'", "''") & "'")
                ' Value is assigned only when a matching row exists; otherwise the combo keeps its
                ' current value.
                If rowsPaymentTerm.Length > 0 Then
                    cboPaymentTerm.Value = s
                End If
            Else
                cboPaymentTerm.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the ID, name and day-count columns, with the name width fixed at 300 and only the ID
    ''' column auto-resized.
    ''' </summary>
    Private Sub cboPaymentTerm_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPaymentTerm.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Width = 300
        e.Layout.Bands(0).Columns("i_DayNum").Hidden = False
        If cboPaymentTerm.Rows.Count > 0 Then
            cboPaymentTerm.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboPaymentTerm.DisplayLayout.Bands(0).Columns("IDKH_s").PerformAutoResize(4)
    End Sub
#End Region
#Region "    Don vi tien te  "
    ''' <summary>
    ''' Also listed as a handler for cboPaymentTerm.InitializeLayout, so for that combo this runs as
    ''' well as cboPaymentTerm_InitializeLayout against the same layout. The first-row tint here
    ''' targets cboCur1's rows.
    ''' </summary>
    Private Sub cboCur1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCur1.InitializeLayout, cboPaymentTerm.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Width = 100
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboCur1.Rows.Count > 0 Then
            cboCur1.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
    End Sub
    ''' <summary>
    ''' Also wired to cboPaymentTerm.AfterCloseUp, yet it reads only cboCur1.Value. Unlike the other
    ''' combos, the add-new sentinel here is "0", and creating a currency needs the A right of
    ''' function 25.
    ''' </summary>
    Private Sub cboCur1_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCur1.AfterCloseUp, cboPaymentTerm.AfterCloseUp
        If cboCur1.Value Is Nothing Then Return
        If cboCur1.Value = "0" Then
            Dim fp As MFuncRight = getPermitFunc(m_UIDLogin, 25)
            If Not fp.A Then
                ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption)
                Exit Sub
            End If
            Dim frm As FrmNewCurrency = New FrmNewCurrency
            Dim s As String = frm.ShowDialog(True)
            If s <> "" Then
                cboCur1.DataSource = b.getListCurrency()
                cboCur1.Value = s
            Else
                cboCur1.Value = Nothing
            End If
        End If
    End Sub
#End Region
#Region "    Bang gia    "
    ''' <summary>
    ''' The add-new sentinel is "-1", guarded by the A right of function 25. A missing value returns
    ''' early, and any other value, including an empty string, falls through without action.
    ''' </summary>
    Private Sub cboPriceLevel_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPriceLevel.AfterCloseUp
        If cboPriceLevel.Value Is Nothing Then
            Return
        End If
        If cboPriceLevel.Value = "-1" Then
            Dim fp As MFuncRight = getPermitFunc(m_UIDLogin, 25)
            If Not fp.A Then
                ShowMsg(m_MsgNotPermitAddNew, m_MsgCaption)
                Exit Sub
            End If
            Dim frm As FrmNewPriceLevel = New FrmNewPriceLevel
            Dim s As String = frm.ShowDialog(True)
            If s <> "" Then
                cboPriceLevel.DataSource = b.getListPriceLevel()
                cboPriceLevel.Value = s
            Else
                cboPriceLevel.Value = Nothing
            End If
        End If
    End Sub
    Private Sub cboPriceLevel_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPriceLevel.InitializeLayout
        ' Any exception raised while setting up the layout, such as one from a missing column
        ' name, is caught and discarded. The settings made before it stay in place.
        Try
            For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            e.Layout.Bands(0).Columns("f_Percent").Hidden = False
            e.Layout.Bands(0).Columns("s_Name").Hidden = False
            If cboPriceLevel.Rows.Count > 0 Then
                cboPriceLevel.Rows(0).Appearance.BackColor = Color.LightCyan
            End If
            cboPriceLevel.DisplayLayout.Bands(0).Columns("f_Percent").PerformAutoResize(4)
            cboPriceLevel.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        Catch ex As Exception

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Double-clicking either picture box passes that box to OpenImage2.
    ''' </summary>
    Private Sub pic1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic1.DoubleClick
        OpenImage2(pic1)
    End Sub
    Private Sub pic2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMap.DoubleClick
        OpenImage2(picMap)
    End Sub

#Region "    Grid Contact    "
    ''' <summary>
    ''' Turns off the grid's built-in deletion confirmation for every deletion on this grid, so the
    ''' delete in T_DelC_Click happens without a prompt.
    ''' </summary>
    Private Sub GridContact_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridContact.BeforeRowsDeleted
        e.DisplayPromptMsg = False
    End Sub
    Private Sub GridContact_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridContact.InitializeLayout
        ' fGridContact makes the column setup run only once. InitializeLayout can fire again
        ' whenever DataSource is reassigned, as the add and select handlers do, and the guard
        ' keeps the setup from repeating on each rebind.
        If fGridContact Then Exit Sub
        fGridContact = True

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' icol counts up from 0 to give each shown column its left-to-right position: ID, name,
        ' department, position and phone.
        Dim icol As Integer

        'Load Formating
        icol = 0

        'Mã
        e.Layout.Bands(0).Columns("s_Contact_ID").Header.VisiblePosition = icol
        e.Layout.Bands(0).Columns("s_Contact_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Contact_ID").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Contact_ID").Header.Appearance.TextHAlign = HAlign.Center
        ' Header captions are resolved through TextMultiLang for the current m_Lang.
        e.Layout.Bands(0).Columns("s_Contact_ID").Header.Caption = TextMultiLang(m_Lang, "Mã", 907)
        e.Layout.Bands(0).Columns("s_Contact_ID").Width = 90

        'Ho va ten
        icol += 1
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = icol
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = TextMultiLang(m_Lang, "Họ tên", 908)
        e.Layout.Bands(0).Columns("s_Name").Width = 200

        'Bo phan
        icol += 1
        e.Layout.Bands(0).Columns("DepartmentName").Header.VisiblePosition = icol
        e.Layout.Bands(0).Columns("DepartmentName").Hidden = False
        e.Layout.Bands(0).Columns("DepartmentName").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("DepartmentName").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("DepartmentName").Header.Caption = TextMultiLang(m_Lang, "Bộ phận", 804)

        'Chuc vu
        icol += 1
        e.Layout.Bands(0).Columns("PositionName").Header.VisiblePosition = icol
        e.Layout.Bands(0).Columns("PositionName").Hidden = False
        e.Layout.Bands(0).Columns("PositionName").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("PositionName").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("PositionName").Header.Caption = TextMultiLang(m_Lang, "Chức vụ", 173)

        'Dien thoai
        icol += 1
        e.Layout.Bands(0).Columns("s_Phone1").Header.VisiblePosition = icol
        e.Layout.Bands(0).Columns("s_Phone1").Hidden = False
        e.Layout.Bands(0).Columns("s_Phone1").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Phone1").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Phone1").Header.Caption = TextMultiLang(m_Lang, "Điện thoại", 909)

        ' Row borders, the alternate-row colour m_sysColor and a Contains default filter operator
        ' are set on the grid-wide override.
        GridContact.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue

        'Màu sắc đan xen
        GridContact.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridContact.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        ' Called last, after all the defaults above, so any column setting it applies for this
        ' form and grid takes precedence over them.
        clsuf.FormatGridFromDB(Me.Name, GridContact, m_Lang)
    End Sub

    ''' <summary>
    ''' Handles GridContact.MouseDown; GridContact_DoubleClick also calls it. fExit is ByRef and
    ''' tells that caller whether the click missed a real row.
    ''' </summary>
    Private Sub GridContact_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles GridContact.MouseDown
        ' All three menu items are made visible first. The right-click branch below hides edit and
        ' delete when the pointer is not over a row.
        T_AddC.Visible = True
        T_DelC.Visible = True
        T_EditC.Visible = True

        Dim sactive As UltraGridRow = GridContact.ActiveRow
        ' Hit-tests the click point to find the row under the cursor. arow is Nothing over empty
        ' space and has Index -1 for special rows that are not part of the data list.
        Dim objel As UIElement = GridContact.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
        Dim arow As UltraGridRow = CType(objel.GetContext(GetType(UltraGridRow)), UltraGridRow)

        If e.Button = MouseButtons.Right Then 'Kích chuột phải
            ' A click outside any row leaves only Add usable, clears any selection, deactivates
            ' the previously active row and reports the miss through fExit.
            If arow Is Nothing OrElse arow.Index = -1 Then
                fExit = True
                'xoa,sua khong dung
                T_EditC.Visible = False
                T_DelC.Visible = False
                If Not GridContact.Selected Is Nothing Then
                    GridContact.Selected.Rows.Clear()
                End If
                If Not sactive Is Nothing Then
                    sactive.Activated = False
                End If
            Else

                ' Rows that are not data rows, such as group-by rows, end the handler before the
                ' menu is shown.
                If Not arow.IsDataRow Then
                    Exit Sub
                End If

                If Not GridContact.Selected Is Nothing Then
                    GridContact.Selected.Rows.Clear()
                End If

                ' The clicked row becomes the active row, so the delete handler, which reads
                ' ActiveRow, works on the row under the cursor rather than the one active before.
                arow.Activated = True
                sactive = arow
            End If
            ' This test always holds inside the right-click branch. The menu opens at the click
            ' point.
            If e.Button = MouseButtons.Right Then
                ctMenuContact.Show(GridContact, New System.Drawing.Point(e.X, e.Y))
            End If
        Else 'Kích chuột trái 
            ' A left click collapses a selection of several rows; with one or no selected row
            ' nothing is cleared.
            If Not GridContact.Selected Is Nothing AndAlso GridContact.Selected.Rows.Count > 1 Then
                GridContact.Selected.Rows.Clear()
            End If
            ' For left clicks, fExit is set when nothing, or a row with Index -1, is under the
            ' pointer. The right-click branch sets it only in the miss case, not for non-data
            ' rows.
            If arow Is Nothing Then
                fExit = True
            ElseIf arow.Index = -1 Then
                fExit = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reuses the MouseDown hit test through its ByRef fExit, so the edit opens only when the
    ''' double click landed on a row.
    ''' </summary>
    Private Sub GridContact_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridContact.DoubleClick
        Dim fExit As Boolean = False
        GridContact_MouseDown(sender, e, fExit)
        If fExit Then Exit Sub
        EditContact()
    End Sub
#End Region
#Region "    Grid Trans  "
    ''' <summary>
    ''' Runs the same action as the view-transaction menu item.
    ''' </summary>
    Private Sub GridTrans_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridTrans.DoubleClick
        ' Xem so cai
        T_ViewTrans.PerformClick()
    End Sub
    Private Sub GridTrans_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridTrans.InitializeLayout
        ' Same one-time guard as the contact grid, using fGridTrans.
        If fGridTrans Then Exit Sub
        fGridTrans = True

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        Dim icol As Integer
        ' Group-by rows in band 0 get a separator 4 units high.
        e.Layout.Bands(0).Override.SpecialRowSeparator = SpecialRowSeparator.GroupByRows
        e.Layout.Bands(0).Override.SpecialRowSeparatorHeight = 4
        'Load Formating
        icol = 0

        ' Ngay thang
        e.Layout.Bands(0).Columns("dt_DayMonth").Header.VisiblePosition = icol
        e.Layout.Bands(0).Columns("dt_DayMonth").Hidden = False
        e.Layout.Bands(0).Columns("dt_DayMonth").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("dt_DayMonth").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("dt_DayMonth").Header.Caption = TextMultiLang(m_Lang, "Ngày lập", 910)
        e.Layout.Bands(0).Columns("dt_DayMonth").Width = 150

        icol += 1
        e.Layout.Bands(0).Columns("NumberID").Header.VisiblePosition = icol
        e.Layout.Bands(0).Columns("NumberID").Hidden = False
        e.Layout.Bands(0).Columns("NumberID").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("NumberID").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("NumberID").Header.Caption = TextMultiLang(m_Lang, "Chứng từ", 438)
        e.Layout.Bands(0).Columns("NumberID").Width = 120

        icol += 1
        e.Layout.Bands(0).Columns("m_Total").Header.VisiblePosition = icol
        e.Layout.Bands(0).Columns("m_Total").Hidden = False
        e.Layout.Bands(0).Columns("m_Total").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("m_Total").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("m_Total").Header.Caption = TextMultiLang(m_Lang, "Tổng tiền", 911)
        ' Amounts use the shared currency format m_strFormatCur. The centred alignment set just
        ' above is replaced by right alignment so the digits line up.
        e.Layout.Bands(0).Columns("m_Total").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_Total").CellAppearance.TextHAlign = HAlign.Right

        icol += 1
        e.Layout.Bands(0).Columns("Description").Header.VisiblePosition = icol
        e.Layout.Bands(0).Columns("Description").Hidden = False
        e.Layout.Bands(0).Columns("Description").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Description").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Description").Header.Caption = TextMultiLang(m_Lang, "Diễn giải", 912)

        GridTrans.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue

        'Màu sắc đan xen
        GridTrans.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridTrans.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridTrans, m_Lang)

    End Sub
    ''' <summary>
    ''' Ctrl+Z opens FrmFormatUltraGrid for this grid, passing the same form name and language that
    ''' FormatGridFromDB receives.
    ''' </summary>
    Private Sub GridTrans_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridTrans.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim fFormat As New FrmFormatUltraGrid(Me.Name, GridTrans, m_Lang)
                fFormat.ShowDialog()
            End If
        End If
    End Sub
    Private Sub GridTrans_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridTrans.MouseDown
        ' Only right clicks are handled. The view item is disabled when no list row is under the
        ' pointer, and rows that are not data rows get no menu at all. Otherwise the row is
        ' unselected, made active, and the menu opens at the click point.
        If e.Button = MouseButtons.Right Then  'Kích chuột phải
            T_ViewTrans.Enabled = True
            Dim objel As UIElement = GridTrans.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
            Dim activeRow As UltraGridRow = CType(objel.GetContext(GetType(UltraGridRow)), UltraGridRow)
            If activeRow Is Nothing OrElse activeRow.Index = -1 Then
                T_ViewTrans.Enabled = False
            End If
            If activeRow Is Nothing OrElse Not activeRow.IsDataRow Then Exit Sub
            activeRow.Selected = False
            activeRow.Activated = True
            ctMenuTrans.Show(GridTrans, New System.Drawing.Point(e.X, e.Y))
        End If
    End Sub

#End Region

#Region "Load Menu popup , Select contact"
    ''' <summary>
    ''' The grid's DataSource is used as the IList(Of MLS_Contacts), and that same list instance is
    ''' given to FrmNewContact. After the dialog closes, the grid is rebound and its rows reloaded
    ''' so any change made to the list shows up.
    ''' </summary>
    Private Sub T_AddC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddC.Click
        Dim listContact As IList(Of MLS_Contacts) = GridContact.DataSource
        If listContact Is Nothing Then Exit Sub
        Dim myObj As FrmNewContact = New FrmNewContact(listContact)
        myObj.ShowDialog()
        GridContact.DataSource = listContact
        GridContact.Rows.Refresh(RefreshRow.ReloadData)
    End Sub

    Private Sub T_DelC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DelC.Click
        If GridContact.ActiveRow Is Nothing Then Exit Sub
        If GridContact.ActiveRow.Index = -1 Then Exit Sub
        Dim listContact As IList(Of MLS_Contacts) = GridContact.DataSource
        If listContact Is Nothing Then Exit Sub
        ' Deletes only when getindexArrOContact finds the active row's s_ID in the bound list; an
        ' index of -1 means no match, and nothing is removed.
        Dim index As Integer = getindexArrOContact(listContact, GridContact.ActiveRow.Cells("s_ID").Value)
        If index = -1 Then Exit Sub
        ' The deletion goes through the grid row, not through the list directly.
        GridContact.ActiveRow.Delete(False)
    End Sub

    Private Sub mnuEditContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_EditC.Click
        EditContact()
    End Sub
    ''' <summary>
    ''' Hides the picker's tbManager toolbar and uses the returned ID, which is empty when nothing
    ''' was picked.
    ''' </summary>
    Private Sub T_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Select.Click
        Dim fContact As New FrmContact
        fContact.tbManager.Visible = False
        Dim s As String = fContact.ShowDialog(True, "")

        If s <> "" Then
            ' Contact details are fetched before the duplicate check, so a contact that is already
            ' listed is still read once.
            Dim cont As MLS_Contacts = bContact.getInfo(s)
            Dim listcont As IList(Of MLS_Contacts) = GridContact.DataSource
            If listcont Is Nothing Then Exit Sub
            'Process Grid
            If listcont.Count > 0 Then
                For i As Integer = 0 To listcont.Count - 1
                    If listcont.Item(i).s_ID = s Then Exit Sub
                Next
            End If
            listcont.Add(cont)
            GridContact.DataSource = listcont
            GridContact.Rows.Refresh(RefreshRow.ReloadData)
        End If
    End Sub
#End Region

#End Region
End Class
