' A Windows Forms screen for maintaining member cards in a grid, backed by the B_Thethanhvien
' business object. Security runs first on load, so that the rights flags it sets apply before
' LoadList binds the card table to the grid. The OLDID column tells rows already stored
' (non-empty) from rows added on screen, and edit, button and delete handlers check it together
' with the rights flags. Edits, customer selection and Excel import mark rows through IsChange.
' SAVE validates every row and sends the whole table back, and SAVE, deletes and toolbar actions
' then call LoadList to rebind fresh data.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinToolbars

Public Class frmThe

#Region "Khai bao bien"
    ''' <summary>
    ''' Declared WithEvents so that the object's _errorRaise messages reach cls__errorRaise and are
    ''' shown as critical message boxes.
    ''' </summary>
    Private WithEvents cls As New B_Thethanhvien
    Private clsuf As New Ulti.ClsFormatUltraGrid
    ''' <summary>
    ''' LoadList replaces the DataSource, which can raise InitializeLayout again; this flag keeps
    ''' the column hiding and formatting to the first run only.
    ''' </summary>
    Private fgrid As Boolean = False
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
#End Region

#Region "Printing"
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
#End Region

#Region "Phan quyen"
    Private Sub Security()
        Dim perF As MFuncRight
        ' Reads the logged-in user's rights for function 127; update, add and delete are copied
        ' into the flags that the grid handlers check later.
        perF = getPermitFunc(m_UIDLogin, 127)
        f_SecE = perF.U
        f_SecA = perF.A
        f_SecD = perF.D
        tbManager.Tools("Import").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("bntCreateFromObject").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD
        ' Without the add right the grid also refuses new rows, not only the toolbar buttons.
        If f_SecA = False Then
            Grid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        End If
    End Sub
#End Region

#Region "Su kien tren Grid"
    Private Sub Grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles Grid.BeforeRowsDeleted
        ' The grid's own delete prompt is turned off because DEL already asks with ShowMsgYesNo.
        e.DisplayPromptMsg = False
    End Sub
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        If e.Cell.Row.Index = -1 Then Exit Sub
        Dim ocol As String = e.Cell.Column.Key.ToLower()
        ' The hidden change-flag column is skipped so that it is not treated as a user edit.
        If e.Cell.Column.Key.ToLower() = "ischange" Then Exit Sub
        Dim objectid As String = e.Cell.Row.Cells("Object_ID").Value.ToString()
        Dim oldid As String = e.Cell.Row.Cells("OLDID").Value.ToString()
        ' Without the edit right, stored rows (non-empty OLDID) are read-only, while rows added on
        ' screen stay editable.
        If f_SecE = False And oldid <> "" Then
            e.Cell.CancelUpdate()
            Exit Sub
        End If
        Select Case ocol
            Case "id"
                ' Once a stored card is linked to a customer, its card code can no longer be
                ' changed, even with the edit right.
                If oldid <> "" And objectid <> "" Then
                    e.Cell.CancelUpdate()
                    Exit Sub
                End If
        End Select

        ' Any accepted edit flags the row for saving, and a row with no Valid value defaults to
        ' valid.
        e.Cell.Row.Cells("IsChange").Value = True
        If IsDBNull(e.Cell.Row.Cells("Valid").Value) = True Then e.Cell.Row.Cells("Valid").Value = True
    End Sub
    Private Sub Grid_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.ClickCellButton
        Dim rowact As UltraGridRow
        'dinh nghia row hien hanh
        rowact = Grid.ActiveRow
        If rowact Is Nothing OrElse rowact.Index = -1 Then Exit Sub
        ' Applies the same rule as CellChange: stored rows need the edit right before a customer
        ' can be assigned.
        If f_SecE = False AndAlso rowact.Cells("OLDID").Value.ToString() <> "" Then Exit Sub

        Dim ocolname As String = e.Cell.Column.Key.ToLower()
        Dim oselected As DataRow
        Dim doanhso As Double
        Dim ocol = ocolname
        ' Only the customer name column opens the customer picker; other cell buttons do nothing
        ' here.
        If ocol = "TenKhachHang".ToLower Then
            With New frmSelectObject
                oselected = .ShowForm()
                If Not oselected Is Nothing Then
                    rowact.Cells("Object_ID").Value = oselected("s_ID")
                    rowact.Cells("TenKhachHang").Value = oselected("s_Name")
                    rowact.Cells("MaKhachHang").Value = oselected("s_Object_ID")
                    rowact.Cells("DiaChi").Value = oselected("s_Address")
                    rowact.Cells("DienThoai").Value = oselected("s_Phone1")
                    rowact.Cells("IsChange").Value = True

                    'Nguyen tac quy doi doanh so, diem
                    doanhso = cls.DoanhsoDK(CStr(oselected("s_ID")))
                    If doanhso > 0 Then
                        rowact.Cells("DoanhSoDK").Value = doanhso
                        ' Points are sales divided by the conversion rate, rounded to two decimals
                        ' through Format; for example 25,000 / 3,000 = 8.333… gives "8.33" and
                        ' then 8.33. A zero rate skips the points so nothing is divided by zero.
                        If mbc.Quidoidiem <> 0 Then rowact.Cells("DiemDK").Value = CDbl(Format(doanhso / mbc.Quidoidiem, "#,##0.##"))
                    End If
                    ' Commits the filled cells to the bound row at once, instead of waiting until
                    ' the row loses focus.
                    rowact.Update()
                End If
            End With
        End If
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fgrid = True Then Exit Sub
        fgrid = True
        ' Columns holding previous values and the bookkeeping columns OLDID and IsChange are
        ' hidden but stay in the table for saving and for the edit and delete checks.
        e.Layout.Bands(0).Columns("OLD_Diem").Hidden = True
        e.Layout.Bands(0).Columns("OLD_doanhso").Hidden = True
        e.Layout.Bands(0).Columns("OLD_DiemDK").Hidden = True
        e.Layout.Bands(0).Columns("OLD_DoanhSoDK").Hidden = True
        e.Layout.Bands(0).Columns("IsChange").Hidden = True
        e.Layout.Bands(0).Columns("OLDID").Hidden = True

        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Name, Grid, m_Lang)
        ' Type_ID shows type names through the cboLoai dropdown, whose data is loaded in
        ' Activated.
        e.Layout.Bands(0).Columns("Type_ID").ValueList = cboLoai
        ' The edit button on the customer name cell is what raises ClickCellButton.
        e.Layout.Bands(0).Columns("TenKhachHang").Style = ColumnStyle.EditButton
        e.Layout.Bands(0).Columns("TenKhachHang").ButtonDisplayStyle = ButtonDisplayStyle.OnCellActivate
    End Sub
#End Region

#Region "Form event"
    ''' <summary>
    ''' Runs on every activation, so the card type list is fetched again each time the form regains
    ''' focus.
    ''' </summary>
    Private Sub frmThe_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'Load loai
        cboLoai.DisplayMember = "Name"
        cboLoai.ValueMember = "ID"
        cboLoai.DataSource = cls.DanhSachLoaithe()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        'formatgrid
        If e.Control = True And e.KeyCode = Keys.L Then
            FormatLang()
        End If
    End Sub

    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, UltraLabel1.Text)

        Security()

        LoadList()

        AddHandler Grid.KeyDown, AddressOf GridKeyDown
        ' With language 1 the current texts are kept; any other language is applied to the form
        ' and toolbar.
        If m_Lang = 1 Then Exit Sub
        LoadLang(m_Lang)
    End Sub
    Private Sub FormatLang()
        Dim tbMgr(0) As UltraToolbarsManager
        tbMgr(0) = tbManager
        With New FrmFormatLangForm(Nothing, Nothing, tbMgr, Nothing, Nothing, Nothing, Me, Nothing)
            .Show()
        End With
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        Dim tbMgr(0) As UltraToolbarsManager
        tbMgr(0) = tbManager
        clsLang.FormatLang(lang, Nothing, Nothing, tbMgr, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
#End Region

#Region "Save"
    Private Function SAVE() As Boolean
        ' Pushes any cell still being edited into the data table before the rows are checked.
        Grid.UpdateData()
        Dim ID As String
        Dim objectRow As UltraGridRow
        Dim itype As Integer
        ' Validation stops at the first row with no card code or no type, activates that row and
        ' saves nothing.
        For Each objectRow In Grid.Rows
            ID = objectRow.Cells("ID").Value.ToString()
            If ID = "" Then
                ShowMsg("Chưa nhập mã thẻ!", "Thông báo")
                Grid.Selected.Rows.Clear()
                objectRow.Activated = True
                Return False
            End If
            ' IsNull with default 0 gives the type value, and 0 is taken as no type chosen.
            itype = IsNull(objectRow.Cells("Type_ID").Value, 0)
            If itype = 0 Then
                ShowMsg("Thẻ " & ID & " chưa chọn loại!", "Thông báo")
                Grid.Selected.Rows.Clear()
                objectRow.Activated = True
                Return False
            End If

        Next
        Dim objtable As DataTable
        objtable = DirectCast(Grid.DataSource, DataTable)
        If Not objtable Is Nothing Then
            ' The whole bound table is handed over in one call, and only a successful update
            ' reloads the list.
            If cls.UpdateThe(objtable) = True Then 'them the vao thi update lai
                LoadList()
                Return True
            End If

        End If
        Return False
    End Function
#End Region

#Region "He thong"
    Private Sub DEL()
        If ShowMsgYesNo(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim mid As String = ""
        Dim oldid As String = ""
        Dim kq As Boolean
        Dim objectRow As UltraGridRow
        If Grid.Selected.Rows.Count > 1 Then
            ' Selected rows are copied first because deleting rows while walking
            ' Grid.Selected.Rows would change the collection being enumerated.
            Dim selRows As New System.Collections.Generic.List(Of UltraGridRow)
            For Each objectRow In Grid.Selected.Rows
                selRows.Add(objectRow)
            Next
            For Each objectRow In selRows
                mid = objectRow.Cells("ID").Value.ToString()
                oldid = objectRow.Cells("OLDID").Value.ToString() 'ID cu

                ' A row never stored is only removed from the grid; stored rows are checked for
                ' related data before DeleteThe is called.
                If oldid = "" Then
                    objectRow.Delete()
                    Grid.UpdateData()
                Else
                    'Kiem tra du lieu rang buoc
                    kq = cls.CheckDeleteThe(oldid)
                    ' On the first failure the loop stops and reloads, and rows deleted earlier in
                    ' the same loop stay deleted.
                    If kq = False Then
                        ShowMsg(m_DataRelation & "(" & oldid & ")", m_MsgCaption)
                        LoadList()
                        Exit Sub
                    End If
                    'Xoa
                    kq = cls.DeleteThe(oldid)
                    If kq = False Then
                        ShowMsg(m_DelErrorOneItems, m_MsgCaption)
                        LoadList()
                        Exit Sub
                    End If
                End If

            Next
            LoadList()
        Else 'selected 1 row
            'lay active row 
            Dim objectActiveRow As UltraGridRow = Grid.ActiveRow
            ' With at most one selected row the active row is used, and a missing or index -1 row
            ' means nothing to delete.
            If objectActiveRow Is Nothing OrElse objectActiveRow.Index = -1 Then Exit Sub
            mid = objectActiveRow.Cells("ID").Value.ToString()
            oldid = objectActiveRow.Cells("OLDID").Value.ToString() 'ID cu
            If oldid = "" Then
                objectActiveRow.Delete()
                Grid.UpdateData()
                Exit Sub
            Else
                'Kiem tra du lieu rang buoc
                kq = cls.CheckDeleteThe(oldid)
                ' In the single-row path a failure shows a message without reloading the list.
                If kq = False Then
                    ShowMsg(m_DataRelation & "(" & oldid & ")", m_MsgCaption)
                    Exit Sub
                End If
                'Xoa
                kq = cls.DeleteThe(oldid)
                If kq = False Then
                    ShowMsg(m_DelErrorOneItems, m_MsgCaption)
                    Exit Sub
                End If
                LoadList()
            End If
        End If

    End Sub
    Private Sub LoadList()
        'refresh
        Grid.DataSource = cls.DanhSachThe(B_Thethanhvien.trangthaithe.TatCa)
    End Sub
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        'Lay key

        Select Case e.Tool.Key
            Case "bntCreateFromObject"
                ' LoadList is called again only when card creation reports success.
                If cls.CreateCardFromObject = True Then
                    ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                    LoadList()
                End If
            Case "btnDel"
                DEL()
            Case "btnAdd"
                ' The add button saves the current grid contents and reports success only when
                ' SAVE returns True.
                Dim kq As Boolean = SAVE()
                If kq = True Then
                    ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                End If
            Case "Import" 'Lay tu file excel
                ImportData()
            Case "Export"
                ExportExcel(Grid, "")
            Case "Refresh"
                LoadList()
        End Select

    End Sub
    Private Sub ImportData()
        Dim strImportFormat As String = "File Import phải có cấu trúc sau:"
        strImportFormat = strImportFormat & Chr(13) & Chr(10) & "Cột 1: Mã thẻ"
        strImportFormat = strImportFormat & Chr(13) & Chr(10) & "Cột 2: Loại thẻ"

        ShowMsgInfo(strImportFormat, m_MsgCaption)
        Dim dtImport As DataTable
        dtImport = ModMain.ImportExcel

        If dtImport Is Nothing Then Exit Sub

        Dim dsTarget As DataTable = DirectCast(Grid.DataSource, DataTable)
        Dim dsData As DataTable = DirectCast(cboLoai.DataSource, DataTable)
        Dim irow As DataRow
        ' The counter starts at 2, so the first imported record is reported as row 2 of the sheet.
        Dim nRows As Integer = 2

        Dim Item() As DataRow
        Dim ValidRow As Boolean
        Dim ID, LoaiThe As String
        Dim newrow As DataRow

        For Each irow In dtImport.Rows
            ID = irow(0).ToString
            LoaiThe = irow(1).ToString

            ' Apostrophes are doubled for the DataTable filter. Rows added earlier in this loop
            ' are already in dsTarget, so duplicates inside the file are caught as well.
            Item = dsTarget.Select("ID='" & ReplaceSpecialCharacter(ID).Replace("'", "''") & "'")
            ValidRow = True
            'Kiem tra trung
            If Item.Length > 0 Then
                ShowMsg("Mã thẻ '" & ID & "' dòng thứ(" & nRows.ToString & ") trong file excel đã tồn tại trong hệ thống!", "Thông báo")
                ' Import stops at the first problem, and rows already added from the file stay in
                ' the grid unsaved.
                Exit Sub
            End If
            'Kiem tra loai the co hay khong
            Item = dsData.Select("Name='" & ReplaceSpecialCharacter(LoaiThe).Replace("'", "''") & "'")
            If Item.Length = 0 Then
                ShowMsg("Loại thẻ '" & LoaiThe & "' dòng thứ(" & nRows.ToString & ") trong file excel chưa được định nghĩa!", "Thông báo")
                Exit Sub
            End If
            newrow = dsTarget.NewRow
            newrow("ID") = ID
            newrow("Type_ID") = Item(0)("ID")
            newrow("Valid") = True
            ' Imported rows are marked valid and changed but are only stored when the user saves.
            newrow("IsChange") = True
            dsTarget.Rows.Add(newrow)
            nRows += 1
        Next

        ShowMsgInfo("Đã thực hiện Import -> Nhân Lưu để cập nhật dữ liệu!", m_MsgCaption)
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        'format grid
        If e.Control = True Then
            ' Ctrl+Z on the grid opens the grid formatting dialog for this form.
            If e.KeyCode = Keys.Z Then
                With New Ulti.FrmFormatUltraGrid(Name, Grid, m_Lang)
                    .ShowDialog()
                End With
            End If
        End If
    End Sub

#End Region

 
    Private Sub cboLoai_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboLoai.InitializeLayout
        ' Every column of the type dropdown is hidden except Name, which gets the caption "Loại".
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("Name").Hidden = False
        e.Layout.Bands(0).Columns("Name").Header.Caption = "Loại"
    End Sub
End Class
