' Shows a product list and, for the active product, the materials that make it up. Grid is filled
' from DanhSachHangHoa. Whenever the form loads or a selection changes, GridMaterial is rebound
' through cls.getListMakeProduct, using the active row's s_ID or "-1" when there is no data row.
' Security reads the permission flags once at load; Grid_MouseDown then uses them to enable
' toolbar and context-menu items, and the menu handlers check the same flags again before acting.
' Adding, editing, deleting, importing and structure changes all end in LoadList, which rebinds
' Grid and tries to reactivate the previously active product by s_ID. A toolbar combo filters rows
' on f_NumEndPro, and several task buttons pass the active or selected products to other document
' forms after a per-function permission check.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid

Public Class FrmEndProduct
    Inherits System.Windows.Forms.Form
    '*********************** 
    '*                     * 
    '* Khai báo biến cục bộ * 
    '*                     * 
    '***********************
    Private WithEvents cls As New TorbeVia.BLL.BProduct
    ''' <summary>
    ''' k keeps the status combo's selected index so ReloadInfo can restore it after a rebind.
    ''' fFinish is the found flag shared by LoadList and the recursive FindItem, and it must be
    ''' reset before each search. sms is the message shown when a permission flag is off.
    ''' </summary>
    Dim k As Byte = 0, fFinish As Boolean = False, sms As String = "Người dùng không được cấp quyền chạy chức năng này !"
    ''' <summary>
    ''' fGridMaterial makes the material-grid layout run only once. The f_Sec flags are filled by
    ''' Security and stay False until it runs: f_SecE, f_SecA and f_SecD come from function 43, and
    ''' the flags ending in P come from function 10.
    ''' </summary>
    Dim fGridMaterial As Boolean = False, f_SecE As Boolean = False, f_SecA As Boolean = False, f_SecD As Boolean = False, f_SecUP As Boolean = False, f_SecAP As Boolean = False, f_SecDP As Boolean = False
    'Sụ kiện đóng Form

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases resources through the shared ClearMemoryUses helper once the form has closed.
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Maps shortcuts onto the toolbar items by raising their Click, so each key goes through the
    ''' same checks as a mouse click. F3 searches, F5 refreshes and Delete deletes. With Ctrl held,
    ''' A, X, E, I, P and T trigger select-all, edit, export, import, print and add, and Ctrl+L
    ''' opens the translation editor.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            Me.T_Search.PerformClick()
        End If
        If e.KeyCode = Keys.F5 Then
            Me.T_Refresh.PerformClick()
        End If
        If e.KeyCode = Keys.Delete Then
            Me.T_DEL.PerformClick()
        End If
        If e.Control = True Then
            Select Case e.KeyCode
                Case Keys.A
                    Me.T_SelectAll.PerformClick()
                Case Keys.X
                    Me.T_Edit.PerformClick()
                Case Keys.E
                    Me.T_Export.PerformClick()
                Case Keys.I
                    Me.T_Import.PerformClick()
                Case Keys.P
                    Me.T_Print.PerformClick()
                Case Keys.T
                    Me.T_Add.PerformClick()
                Case Keys.L
                    Me.FormatLang()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The order matters. The language and title are set first. LoadList binds Grid before the
    ''' stored layout is applied. The material grid is then bound to the first top-level row's s_ID,
    ''' or to "-1" when the list is empty. Security runs last, so the flags are set before any mouse
    ''' press enables toolbar items.
    ''' </summary>
    Private Sub FrmEndProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelBottom.Text = m_strLableList

        If Not m_Lang = Lang.VN Then
            LoadLang()
        End If
        SetInfoTitle(Me, UltraLabel1.Text)

        LoadList()

        ' The stored per-form layout is applied after the data is bound, because it needs the
        ' columns that the binding creates.
        clsuf.FormatGridFromDB(Me.Name, Grid)
        If Grid.Rows.Count > 0 Then
            GridMaterial.DataSource = cls.getListMakeProduct(Grid.Rows(0).Cells("s_ID").Value)
        Else
            GridMaterial.DataSource = cls.getListMakeProduct("-1")
        End If
        Security()
    End Sub

    Private Sub Grid_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grid.AfterSelectChange
        'Hiển thị thông tin hóa đơn
        Try
            ' The filter row and similar special rows report Index -1 and have no product ID. For
            ' those, the material list is bound to "-1". Any exception is reported to the user, so a
            ' failed lookup is not left silently on screen.
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then
                GridMaterial.DataSource = cls.getListMakeProduct("-1")
                Exit Sub
            End If
            If row.Index = -1 Then
                GridMaterial.DataSource = cls.getListMakeProduct("-1")
                Exit Sub
            End If
            ' A real data row passes its s_ID cell value directly. A lookup of a missing column
            ' would throw, and the Catch below shows that to the user.
            GridMaterial.DataSource = cls.getListMakeProduct(row.Cells("s_ID").Value)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses Grid_MouseDown as a hit test. fExit comes back True when the pointer is over no row
    ''' or over the Index -1 row, and then nothing opens. Otherwise the structure-edit menu item is
    ''' clicked, and its handler checks f_SecE itself.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim fExit As Boolean = False
        Grid_MouseDown(sender, CType(e, System.Windows.Forms.MouseEventArgs), fExit)
        If fExit Then Exit Sub
        Me.HieuchinhcautaoToolStripMenuItem.PerformClick()
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' isSelect is hidden on every layout pass. The alternate row colour and the stored layout
        ' are applied again here with the current language.
        e.Layout.Bands(0).Columns("isSelect").Hidden = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    ''' <summary>
    ''' Runs on every press and also as a hit test from Grid_DoubleClick. It first resets the
    ''' toolbar items. Add, edit and delete follow the function-10 flags; import and the first
    ''' structure item follow f_SecA; the structure edit and delete items follow f_SecE and f_SecD;
    ''' the rest are simply enabled. fExit is set True only where a press lands on no usable row.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        Me.T_Add.Enabled = Me.f_SecAP
        Me.T_Edit.Enabled = Me.f_SecUP
        Me.T_DEL.Enabled = Me.f_SecDP

        Me.T_SelectAll.Enabled = True
        Me.T_Refresh.Enabled = True
        Me.T_Layout.Enabled = True
        Me.T_Search.Enabled = True
        Me.T_Print.Enabled = True
        Me.T_Import.Enabled = Me.f_SecA
        Me.T_Export.Enabled = True
        Me.CautaoToolStripMenuItem.Enabled = Me.f_SecA
        Me.HieuchinhcautaoToolStripMenuItem.Enabled = Me.f_SecE
        Me.XoacautaoToolStripMenuItem.Enabled = Me.f_SecD
        Me.T_Task.Enabled = True

        ' Hit-tests the grid at the press position and asks the element which row owns it.
        ' rowAtPoint is Nothing over headers, scroll bars or empty space.
        Dim el As Infragistics.Win.UIElement = CType(grid.DisplayLayout.UIElement, Infragistics.Win.UIElement).ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
        If el Is Nothing Then Exit Sub
        Dim rowAtPoint As Infragistics.Win.UltraWinGrid.UltraGridRow = CType(el.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)

        If Not e.Button = Windows.Forms.MouseButtons.Right Then
            'Nếu nhấn các nút khác chuột phải thì sẽ thoát
            'Bỏ chọn các Row đang được selected nếu nhấn chuột trái
            If Not Grid.Selected Is Nothing Then
                ' Only a selection of more than one row is cleared. For example, three selected
                ' rows become none, while a single selected row stays selected.
                If Grid.Selected.Rows.Count > 1 Then
                    Grid.Selected.Rows.Clear()
                End If
            End If
            If rowAtPoint Is Nothing Then
                fExit = True
                Exit Sub
            Else
                ' Index -1 marks the filter or header row, which is treated like empty space.
                If rowAtPoint.Index = -1 Then
                    fExit = True
                    Exit Sub
                End If
            End If
        Else
            ' On a right click over a real row, a non-data row such as a group-by row leaves
            ' without opening the menu. A data row replaces the selection and becomes active, so
            ' the menu acts on the row under the pointer.
            If (Not rowAtPoint Is Nothing) AndAlso rowAtPoint.Index <> -1 Then
                If Not rowAtPoint.IsDataRow Then
                    Exit Sub
                End If
                If Not Grid.Selected Is Nothing Then
                    Grid.Selected.Rows.Clear()
                End If
                rowAtPoint.Activated = True
            Else
                ' On a right click outside any data row, the row-specific items are disabled. If
                ' the grid has no rows, the list-wide items are disabled too, and the menu still
                ' opens.
                fExit = True
                T_Edit.Enabled = False : T_DEL.Enabled = False
                CautaoToolStripMenuItem.Enabled = False : HieuchinhcautaoToolStripMenuItem.Enabled = False : XoacautaoToolStripMenuItem.Enabled = False : T_Task.Enabled = False
                ' In this single-line If, every statement separated by a colon belongs to the
                ' condition, so all four items stay enabled when at least one row exists.
                If Grid.Rows.Count < 1 Then T_SelectAll.Enabled = False : T_Export.Enabled = False : T_Search.Enabled = False : T_Print.Enabled = False
            End If
            ' The menu is shown in both right-click cases except the early exit for non-data rows.
            ctMenu.Show(Grid, New System.Drawing.Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Lays out the material grid. Every column is hidden, then four are shown in order: code,
    ''' name, quantity and note, with captions and widths. fGridMaterial limits this to the first
    ''' binding, so later rebinds on row changes keep whatever layout is then in place. The four
    ''' column keys must exist in that first binding, or the lookup throws.
    ''' </summary>
    Private Sub GridMaterial_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridMaterial.InitializeLayout
        If fGridMaterial Then
            Exit Sub
        End If
        Dim index As Integer = 0
        fGridMaterial = True
        For index = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(index).Hidden = True
        Next
        index = 0
        e.Layout.Bands(0).Columns("ProductIDchar").Hidden = False
        e.Layout.Bands(0).Columns("ProductIDchar").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("ProductIDchar").Header.Caption = "Mã nguyên liệu"
        e.Layout.Bands(0).Columns("ProductIDchar").Width = 200
        e.Layout.Bands(0).Columns("ProductIDchar").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

        index += 1
        e.Layout.Bands(0).Columns("s_Name").Hidden() = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition() = index
        e.Layout.Bands(0).Columns("s_Name").Header.Caption() = "Tên nguyên liệu"
        e.Layout.Bands(0).Columns("s_Name").Width = 200
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

        index += 1
        e.Layout.Bands(0).Columns("f_Qty").Hidden = False
        e.Layout.Bands(0).Columns("f_Qty").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("f_Qty").Header.Caption = "Số lượng"
        e.Layout.Bands(0).Columns("f_Qty").Width = 150
        e.Layout.Bands(0).Columns("f_Qty").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("f_Qty").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right 'Căn giữa theo bên phải
        ' Quantities use the shared number format m_strFormatCur.
        e.Layout.Bands(0).Columns("f_Qty").Format = m_strFormatCur

        index += 1
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú"

        GridMaterial.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' The filter row defaults to a contains match. FormatGridFromDB is applied last, after the
        ' settings above.
        GridMaterial.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridMaterial, m_Lang)
    End Sub

    ''' <summary>
    ''' Lays out GridImport, which T_Export_Click fills with cls.getimports() only to pass it to the
    ''' Excel export. It returns early while nothing is bound. Otherwise it hides every first-band
    ''' column and shows six, in order from position 0.
    ''' </summary>
    Private Sub GridImport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridImport.InitializeLayout
        If GridImport.DataSource Is Nothing Then Exit Sub
        'Bang Import
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden() = True
        Next
        i = 0
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns("s_Product_ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Product_ID").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Caption = "Mã hàng"

        i += 1
        e.Layout.Bands(0).Columns("s_Name").Hidden() = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition() = i
        e.Layout.Bands(0).Columns("s_Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Name").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("s_Name").Header.Caption() = "Tên hàng"


        i += 1
        e.Layout.Bands(0).Columns("s_Unit").Hidden() = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition() = i
        e.Layout.Bands(0).Columns("s_Unit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Unit").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("s_Unit").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Unit").Header.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption() = "Đơn vị"


        i += 1
        e.Layout.Bands(0).Columns("GroupName").Hidden() = False
        e.Layout.Bands(0).Columns("GroupName").Header.VisiblePosition() = i
        e.Layout.Bands(0).Columns("GroupName").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("GroupName").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("GroupName").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("GroupName").Header.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("GroupName").Header.Caption() = "Nhóm hàng"


        i += 1
        e.Layout.Bands(0).Columns("f_TemplNum").Hidden() = False
        e.Layout.Bands(0).Columns("f_TemplNum").Header.VisiblePosition() = i
        e.Layout.Bands(0).Columns("f_TemplNum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("f_TemplNum").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("f_TemplNum").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("f_TemplNum").Header.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("f_TemplNum").Header.Caption() = "Số lượng mẫu"


        i += 1
        e.Layout.Bands(0).Columns("f_NumEndPro").Hidden() = False
        e.Layout.Bands(0).Columns("f_NumEndPro").Header.VisiblePosition() = i
        e.Layout.Bands(0).Columns("f_NumEndPro").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("f_NumEndPro").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("f_NumEndPro").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("f_NumEndPro").Header.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("f_NumEndPro").Header.Caption() = "Số thành phần"

        ' Bands(1) requires the exported data to carry a related child band that contains
        ' s_Product_ID; without one, this lookup throws.
        e.Layout.Bands(1).Columns("s_Product_ID").Hidden = True

        GridImport.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

    End Sub

    ''' <summary>
    ''' Reads two permission records for the logged-in user. Function 43 supplies the structure
    ''' flags from its U, A and D fields. Function 10 supplies the product flags from its R, A and D
    ''' fields, which Grid_MouseDown later applies to toolbar items.
    ''' </summary>
    Private Sub Security()

        Dim p As Model.MFuncRight
        p = getPermitFunc(m_UIDLogin, 43)

        Dim p1 As Model.MFuncRight
        p1 = getPermitFunc(m_UIDLogin, 10)
        f_SecUP = p1.R
        f_SecAP = p1.A
        f_SecDP = p1.D

        f_SecE = p.U
        f_SecA = p.A
        f_SecD = p.D

        ' btnMake follows f_SecA, and the export button is shown only when QuyenExportExcel is
        ' set.
        Tool1.Tools("btnMake").SharedProps.Enabled = Me.f_SecA

        Me.T_Export.Visible = QuyenExportExcel

    End Sub

    Private Sub LoadLang()
        ' Applies the stored translations for m_Lang to the context menu, the toolbar manager and
        ' the form. Load calls this only when the language is not Vietnamese.
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {Tool1}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the translation editor, non-modally, for this form's context menu and toolbar. Each
    ''' array holds exactly one element.
    ''' </summary>
    Private Sub FormatLang()
        Dim cms() As ContextMenuStrip = {}
        Dim utb(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        ReDim cms(0)
        utb(0) = Tool1

        cms(0) = ctMenu
        Dim fEdit As New FrmFormatLangForm(cms, Nothing, utb, Nothing, Nothing, Nothing, Me, Nothing)
        fEdit.Show()
    End Sub

    ''' <summary>
    ''' Rebinds the product list without resetting the status combo. Unlike LoadList, it restores
    ''' the saved index k and reapplies the f_NumEndPro filter through FilterVisible, but it does
    ''' not try to reactivate the previous row.
    ''' </summary>
    Private Sub ReloadInfo()
        Dim cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        ' Every reader of the status combo takes it by position, tool 2 of the first toolbar, and
        ' casts it to ComboBoxTool.
        cbo = CType(Tool1.Toolbars(0).Tools(2), Infragistics.Win.UltraWinToolbars.ComboBoxTool)

        Grid.DataSource = DanhSachHangHoa("", OptionAddOrNew.None, "", False, False, "", False, False, False)
        ' The first row's materials are shown only for a non-empty list; otherwise GridMaterial
        ' keeps its previous binding.
        If Grid.Rows.Count > 0 Then GridMaterial.DataSource = cls.getListMakeProduct(Grid.Rows(0).Cells("s_ID").Value)

        cbo.SelectedIndex = k

        FilterVisible()
    End Sub

#Region "Chức năng danh sách"

    Public Sub ADDNew()
        '-------------------Version 3.2 ----------------------
        Dim fnew As New FrmNewProduct
        ' ShowDialog(False) returns a string. An empty result skips the reload; any other result
        ' reloads and reselects the row that was active before, not the new product.
        Dim strResult As String = fnew.ShowDialog(False)
        If strResult = "" Then Exit Sub
        LoadList()
    End Sub

    ''' <summary>
    ''' Depth-first search below rParent for a row whose ColName cell equals Value. Rows with child
    ''' bands are searched recursively, and leaf rows are compared. On a match, the parent is
    ''' expanded, the row is activated and selected, and fFinish is set, which makes any further
    ''' call return immediately. Callers must set fFinish to False first, as LoadList does.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish = True Then Exit Sub
        Dim j As Integer, r As UltraGridRow, re As Infragistics.Win.UltraWinGrid.RowEnumerator
        For j = 0 To rParent.ChildBands.Count - 1
            re = rParent.ChildBands(j).Rows.GetEnumerator
            While re.MoveNext
                r = re.Current
                If Not r.ChildBands Is Nothing Then
                    FindItem(r, ColName, Value)
                Else
                    ' The cell object is compared to a string with late-bound equality, so an ID
                    ' stored as the number 12 matches "12".
                    If r.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        r.Activated = True
                        r.Selected = True
                        fFinish = True
                        Exit Sub

                    End If
                End If
            End While
        Next
    End Sub

    ''' <summary>
    ''' Reloads the product list and tries to keep the user's place. It resets the status combo to
    ''' index 0 and stores that in k, remembers the active row's s_ID, rebinds Grid, then walks the
    ''' top-level rows. The first match is activated and the method ends. When nothing matches or no
    ''' row was active, the active row and GridMaterial's binding are left as the rebind produced
    ''' them. FilterVisible is not called here.
    ''' </summary>
    Public Sub LoadList()
        Dim cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        cbo = CType(Tool1.Toolbars(0).Tools(2), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        cbo.SelectedIndex = 0
        k = cbo.SelectedIndex
        Dim c As String = ""
        fFinish = False

        ' Only a real row contributes its ID. Otherwise c stays "" and the whole reselect step is
        ' skipped.
        If Not (Grid.ActiveRow Is Nothing) AndAlso Grid.ActiveRow.Index <> -1 Then c = Grid.ActiveRow.Cells("s_ID").Value
        Grid.DataSource = DanhSachHangHoa("", OptionAddOrNew.None, "", False, False, "", False, False, False)

        If Not c = "" Then
            If Grid.Rows.Count > 0 Then
                Dim i As Integer
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For i = 0 To Grid.Rows.Count - 1
                    row = Grid.Rows(i)
                    ' A leaf row is compared directly and, on a match, also refreshes
                    ' GridMaterial. A row with child bands is searched with FindItem. For example,
                    ' if the remembered ID sits under a group row, FindItem activates it, fFinish
                    ' becomes True, and the group row is expanded.
                    If row.ChildBands Is Nothing Then
                        If row.Cells("s_ID").Value = c Then
                            row.Activated = True
                            If Grid.Rows.Count > 0 Then
                                GridMaterial.DataSource = cls.getListMakeProduct(Grid.Rows(i).Cells("s_ID").Value)
                            Else
                                GridMaterial.DataSource = cls.getListMakeProduct("-1")
                            End If
                            Exit Sub
                        End If
                    Else
                        FindItem(row, "s_ID", c)
                        If fFinish = True Then
                            row.ExpandAll()
                            Exit Sub
                        End If
                    End If

                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes products, and runs only when the active row is a real leaf row with no child bands.
    ''' With more than one selected row, it asks once, then for each selected row checks for related
    ''' data, deletes it and logs event type 11. With one row, it checks for related data before
    ''' asking. Stops inside the loop reload the list; stops in the single-row path do not.
    ''' </summary>
    Public Sub DEL()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If Not row.ChildBands Is Nothing Then Exit Sub
        Dim sID As String = "", sCode As String = "", sName As String = ""
        'Kiểm tra xem có dữ liệu lịch sử mua bán
        Try
            ' A multi-row example: rows A, B and C are selected, and B has related data. A is
            ' deleted and logged, the loop stops at B with a message naming it, the list reloads,
            ' and C is left untouched. A's deletion is not undone.
            If Me.Grid.Selected.Rows.Count > 1 Then
                Dim stra As String = m_PathDelFirst + CStr(Me.Grid.Selected.Rows.Count) + m_PathDelLast
                If Not ModMain.ShowMsgYesNoCancel(stra, m_MsgCaption) = DialogResult.Yes Then
                    Exit Sub
                End If
                Dim i As Integer
                For i = 0 To Me.Grid.Selected.Rows.Count - 1
                    sID = Me.Grid.Selected.Rows(i).Cells("s_ID").Value
                    sCode = Me.Grid.Selected.Rows(i).Cells("s_Product_ID").Value
                    sName = Me.Grid.Selected.Rows(i).Cells("s_Name").Value
                    ' CheckDel returning True means related data exists, so the row is not
                    ' deleted.
                    If cls.CheckDel(sID) Then
                        If m_Lang = Lang.VN Then
                            ShowMsg("Có dữ liệu liên quan đến hàng hóa '" & sName & "' có mã là '" & sCode & "'", m_MsgCaption)
                        Else
                            ' Other languages get a text from the language table followed by the
                            ' product name in parentheses.
                            ShowMsg(clsLang.getLang(m_Lang, 1064) & "(" & sName & ")", m_MsgCaption)
                        End If
                        LoadList()
                        Exit Sub
                    End If
                    If Not cls.DELETEDB(sID) Then
                        If m_Lang = Lang.VN Then
                            ShowMsg("Quá trình xóa hàng hóa '" & sName & "' có mã là '" & sCode & "' có lỗi. Kiểm tra và thực hiện lại !", m_MsgCaption)
                        Else
                            ShowMsg(clsLang.getLang(m_Lang, 891) & "(" & sName & ")", m_MsgCaption)
                        End If
                        LoadList()
                        Exit Sub
                    End If

                    If m_Lang = Lang.VN Then
                        UpdateEvent(m_UIDLogin, "Xóa cấu tạo thành phẩm của hàng hóa " & sName & " có mã " & sCode, 11, "", "")
                    Else
                        UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 77) & "(" & sName & ")", 11, "", "")
                    End If
                Next

            Else
                ' The single-row path uses the active row, not the selection.
                sID = row.Cells("s_ID").Value
                sCode = row.Cells("s_Product_ID").Value
                sName = row.Cells("s_Name").Value
                If cls.CheckDel(sID) Then
                    ShowMsg(m_DataRelation, m_MsgCaption)
                    Exit Sub
                End If
                If Not ModMain.ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) = DialogResult.Yes Then
                    Exit Sub
                End If

                ' The event is logged only after DELETEDB reports success.
                If Not cls.DELETEDB(sID) Then
                    ShowMsg(m_DelError, m_MsgCaption)
                    Exit Sub
                End If

                If m_Lang = Lang.VN Then
                    UpdateEvent(m_UIDLogin, "Xóa cấu tạo thành phẩm của hàng hóa " & sName & " có mã " & sCode, 11, "", "")
                Else
                    UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 77) & "(" & sName & ")", 11, "", "")
                End If

            End If
            LoadList()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Opens the product dialog for the active row in edit mode. Save-and-close is hidden, save is
    ''' disabled and the edit button is shown. ShowDialog(True) returns a product ID or an empty
    ''' string. On a non-empty result, the list reloads and the top-level row with that ID is
    ''' selected and activated. Rows nested under group rows are not searched by this loop.
    ''' </summary>
    Private Sub Edit()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub

        '-------------------Version 3.2 ----------------------
        Dim fedit As New FrmNewProduct
        fedit.LoadInfo(row.Cells("s_ID").Value)
        fedit.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        fedit.tbManager.Tools("btnSave").SharedProps.Enabled = False
        fedit.tbManager.Tools("btnEdit").SharedProps.Visible = True
        Dim Value As String = fedit.ShowDialog(True)
        If Not Value = "" Then
            LoadList()

            Dim i As Integer
            For i = 0 To Grid.Rows.Count - 1
                If Grid.Rows(i).Cells("s_ID").Value = Value Then
                    Grid.Rows(i).Selected = True
                    Grid.Rows(i).Activated = True
                    Exit Sub
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Loads the product-list Crystal Reports file from the Reports folder under the start-up path
    ''' and sets the company name and address parameters. It then shows the report in a non-modal
    ''' window, and errors appear in a message box. The local cls is a report helper that hides the
    ''' form's cls field.
    ''' </summary>
    Private Sub ViewReport()
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim cls As New ClsReport
        Try
            rpt = cls.InitReport(Application.StartupPath & "\Reports\DanhMuc\rptHangHoa.rpt", True)
            cls.SetParameter(rpt, m_CompanyName, m_CompanyAddress)

            Dim freport As New FrmReport()
            freport.rpt.ReportSource = rpt
            freport.Show()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Filters the DataTable bound to Grid by the status combo index. Index 0 keeps rows whose
    ''' f_NumEndPro is zero or above, 1 keeps those above zero, 2 keeps those equal to zero, and any
    ''' other index clears the filter. For example, rows with 0 and 3 leave only the 3 at index 1.
    ''' Nothing happens when Grid has no data source.
    ''' </summary>
    Private Sub FilterVisible()
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Exit Sub
        Dim rowfilter As String = ""
        Dim cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        cbo = CType(Tool1.Toolbars(0).Tools(2), Infragistics.Win.UltraWinToolbars.ComboBoxTool)

        Select Case cbo.SelectedIndex
            Case 0
                rowfilter = "f_NumEndPro = 0 or f_NumEndPro >0"
            Case 1
                rowfilter = "f_NumEndPro >0"
            Case 2
                rowfilter = "f_NumEndPro = 0"
            Case Else
                rowfilter = ""
        End Select


        dt.DefaultView.RowFilter = rowfilter
    End Sub


    ''' <summary>
    ''' Deletes the structure records of the active or selected products through DELETEMakeProduct.
    ''' It skips the related-data check and the event logging that DEL performs, and it does not
    ''' require a leaf row. A multi-row delete asks once and stops at the first failure with a
    ''' reload; a single-row failure shows the error without reloading.
    ''' </summary>
    Private Sub DeleteMakeProduct()
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub

        Dim sCode As String = "", sName As String = "", sID As String = ""

        Try

            If Me.Grid.Selected.Rows.Count > 1 Then
                Dim stra As String = m_PathDelFirst & CStr(Me.Grid.Selected.Rows.Count) & m_PathDelLast

                If Not ModMain.ShowMsgYesNoCancel(stra, m_MsgCaption) = DialogResult.Yes Then
                    Exit Sub
                End If
                Dim i As Integer

                For i = 0 To Me.Grid.Selected.Rows.Count - 1
                    sID = Me.Grid.Selected.Rows(i).Cells("s_ID").Value
                    sCode = Me.Grid.Selected.Rows(i).Cells("s_Product_ID").Value
                    sName = Me.Grid.Selected.Rows(i).Cells("s_Name").Value

                    If Not cls.DELETEMakeProduct(sID) Then
                        ModMain.ShowMsg(m_DelError, m_MsgCaption)
                        LoadList()
                        Exit Sub
                    End If
                Next
            Else
                sID = row.Cells("s_ID").Value
                sCode = row.Cells("s_Product_ID").Value
                sName = row.Cells("s_Name").Value

                If Not ModMain.ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) = DialogResult.Yes Then
                    Exit Sub
                End If
                If Not cls.DELETEMakeProduct(sID) Then
                    ModMain.ShowMsg(m_DelError, m_MsgCaption)
                    Exit Sub
                End If
            End If
            LoadList()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDNew()
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        Edit()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        Me.ViewReport()
    End Sub

    ''' <summary>
    ''' Opens the modal layout editor for Grid, with the same form name that FormatGridFromDB
    ''' receives.
    ''' </summary>
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Me.Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim fSearch As New TorbeVia.Ulti.FrmFind(Me.Grid, m_Lang)
        fSearch.ShowDialog()
    End Sub

    ''' <summary>
    ''' Imports data of the "EndProduct" kind and reloads only when the dialog returns True.
    ''' </summary>
    Private Sub T_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Import.Click
        Dim frm As New frmImportDatas
        Dim result As Boolean = frm.ShowDialog("EndProduct")
        If result Then LoadList()
    End Sub

    ''' <summary>
    ''' Export goes through GridImport rather than Grid. The data from getimports is bound there,
    ''' GridImport_InitializeLayout shapes its columns, and that grid is handed to ExportExcel.
    ''' </summary>
    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        GridImport.DataSource = cls.getimports()
        ModMain.ExportExcel(GridImport, "")
    End Sub
#End Region
#Region "Chức năng thêm"
    Private Sub T_Task_UpdatePrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Task_UpdatePrice.Click
        ' The price-update form opens only with read permission on function 42.
        Dim p As Model.MFuncRight = ModMain.getPermitFunc(m_UIDLogin, 42)
        If Not p.R Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If
        Dim f As New frmUpdatePrice
        f.ShowDialog()
    End Sub
#Region "Mua bán hàng"
    ''' <summary>
    ''' Opens a new document form prefilled with products, after requiring both read and add
    ''' permission on function 35. The next four handlers repeat this flow with other function codes
    ''' and forms.
    ''' </summary>
    Private Sub T_DatMuaHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DatMuaHang.Click
        Dim p As Model.MFuncRight
        p = ModMain.getPermitFunc(m_UIDLogin, 35)

        If Not p.R Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If
        If Not p.A Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If

        Dim f As New FrmNewPurchaseImport
        f.PageLoad()

        ' AndAlso binds tighter than OrElse, so the active row is used when the selection holds
        ' zero or one row or is Nothing. With two or more selected rows, every selected row is
        ' added. For example, three selected rows add three products, while a single selected row
        ' that is not the active row still adds the active one.
        If (Not Me.Grid.Selected.Rows Is Nothing) AndAlso Me.Grid.Selected.Rows.Count = 1 OrElse Me.Grid.Selected.Rows Is Nothing OrElse Me.Grid.Selected.Rows.Count = 0 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            f.AddProduct(row.Cells("s_ID").Value, 1, -1, 0, False, "", 0, 0, "", False)
        Else
            Dim row As UltraGridRow
            Dim re As Infragistics.Win.UltraWinGrid.RowEnumerator
            re = Me.Grid.Selected.Rows.GetEnumerator

            While re.MoveNext
                row = re.Current
                f.AddProduct(row.Cells("s_ID").Value, 1, -1, 0, False, "", 0, 0, "", False)
            End While
        End If

        ' SubTotal runs after all products are added and before the dialog opens.
        f.SubTotal()
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same flow as the handler above, with function 36 and the imports form.
    ''' </summary>
    Private Sub T_NhapHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NhapHang.Click
        Dim p As Model.MFuncRight
        p = ModMain.getPermitFunc(m_UIDLogin, 36)

        If Not p.R Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If
        If Not p.A Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If

        Dim f As New FrmNewImports
        f.PageLoad()
        If (Not Me.Grid.Selected.Rows Is Nothing) AndAlso Me.Grid.Selected.Rows.Count = 1 OrElse Me.Grid.Selected.Rows Is Nothing OrElse Me.Grid.Selected.Rows.Count = 0 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            f.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, "", 0, 0, "", False, 0)
        Else
            Dim row As UltraGridRow
            Dim re As Infragistics.Win.UltraWinGrid.RowEnumerator
            re = Me.Grid.Selected.Rows.GetEnumerator

            While re.MoveNext
                row = re.Current
                f.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, "", 0, 0, "", False, 0)
            End While
        End If
        f.SubTotal()
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same flow, with function 28 and the quote form.
    ''' </summary>
    Private Sub T_Baogia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Baogia.Click
        Dim p As Model.MFuncRight
        p = ModMain.getPermitFunc(m_UIDLogin, 28)

        If Not p.R Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If
        If Not p.A Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If
        Dim f As New FrmNewQuote
        f.PageLoad()

        If (Not Me.Grid.Selected.Rows Is Nothing) AndAlso Me.Grid.Selected.Rows.Count = 1 OrElse Me.Grid.Selected.Rows Is Nothing OrElse Me.Grid.Selected.Rows.Count = 0 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            f.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, True, 0, 0, "", "", False, 0)
        Else
            Dim row As UltraGridRow
            Dim re As Infragistics.Win.UltraWinGrid.RowEnumerator
            re = Me.Grid.Selected.Rows.GetEnumerator

            While re.MoveNext
                row = re.Current
                f.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, True, 0, 0, "", "", False, 0)
            End While
        End If
        f.SubTotal()
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same flow, with function 29 and the order form.
    ''' </summary>
    Private Sub T_DatBanHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DatBanHang.Click
        Dim p As Model.MFuncRight
        p = ModMain.getPermitFunc(m_UIDLogin, 29)

        If Not p.R Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If
        If Not p.A Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If

        Dim f As New FrmNewPurchaseOrder
        f.PageLoad()

        If (Not Me.Grid.Selected.Rows Is Nothing) AndAlso Me.Grid.Selected.Rows.Count = 1 OrElse Me.Grid.Selected.Rows Is Nothing OrElse Me.Grid.Selected.Rows.Count = 0 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            f.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, 0, 0, "", "", False, 0)
        Else
            Dim row As UltraGridRow
            Dim re As Infragistics.Win.UltraWinGrid.RowEnumerator
            re = Me.Grid.Selected.Rows.GetEnumerator

            While re.MoveNext
                row = re.Current
                f.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, 0, 0, "", "", False, 0)
            End While
        End If
        f.SubTotal()
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same flow, with function 30; here SubTotal is called with True.
    ''' </summary>
    Private Sub T_XuatBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_XuatBan.Click
        Dim p As Model.MFuncRight
        p = ModMain.getPermitFunc(m_UIDLogin, 30)

        If Not p.R Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If
        If Not p.A Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If

        Dim f As New FrmNewOrder
        f.PageLoad()
        If (Not Me.Grid.Selected.Rows Is Nothing) AndAlso Me.Grid.Selected.Rows.Count = 1 OrElse Me.Grid.Selected.Rows Is Nothing OrElse Me.Grid.Selected.Rows.Count = 0 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            f.AddProduct(row.Cells("s_ID").Value, "", 1, -1, False, False, 0, 0, "", False, 0)
        Else
            Dim row As UltraGridRow
            Dim re As Infragistics.Win.UltraWinGrid.RowEnumerator
            re = Me.Grid.Selected.Rows.GetEnumerator

            While re.MoveNext
                row = re.Current
                f.AddProduct(row.Cells("s_ID").Value, "", 1, -1, False, False, 0, 0, "", False, 0)
            End While
        End If
        f.SubTotal(True)
        f.ShowDialog()
    End Sub
#End Region
#Region "Chuyển kho"
    ''' <summary>
    ''' Same permission checks, with function 40. The transfer form receives whole grid rows through
    ''' AddProductFromListProduct and gets no PageLoad or SubTotal call here.
    ''' </summary>
    Private Sub T_ChuyenKho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ChuyenKho.Click
        Dim p As Model.MFuncRight
        p = ModMain.getPermitFunc(m_UIDLogin, 40)

        If Not p.R Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If

        If Not p.A Then
            ModMain.ShowMsgMultiLang("Người dùng không được cấp quyền!", 1427)
            Exit Sub
        End If

        Dim f As New FrmNewTransfer

        If (Not Me.Grid.Selected.Rows Is Nothing) AndAlso Me.Grid.Selected.Rows.Count = 1 OrElse Me.Grid.Selected.Rows Is Nothing OrElse Me.Grid.Selected.Rows.Count = 0 Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            f.AddProductFromListProduct(row)
        Else
            Dim row As UltraGridRow
            Dim re As Infragistics.Win.UltraWinGrid.RowEnumerator
            re = Me.Grid.Selected.Rows.GetEnumerator

            While re.MoveNext
                row = re.Current
                f.AddProductFromListProduct(row)
            End While
        End If
        f.ShowDialog()
    End Sub
#End Region

#Region "Cấu tạo hàng hóa"
    ''' <summary>
    ''' Checks f_SecA here as well as through the enable state, so a click raised from code is also
    ''' refused. It reloads only when ShowForm returns True, and unlike the edit item it accepts
    ''' rows with child bands.
    ''' </summary>
    Private Sub CautaoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CautaoToolStripMenuItem.Click
        If Not f_SecA Then
            ShowMsg(sms, "")
            Exit Sub
        End If
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim sID As String = row.Cells("s_ID").Value.ToString
        Dim f As New FrmMakePro
        Dim result As Boolean = f.ShowForm(sID)
        If result Then
            LoadList()
        End If
    End Sub

    ''' <summary>
    ''' Gated by f_SecE and limited to leaf rows without child bands. Grid_DoubleClick reaches this
    ''' handler through PerformClick.
    ''' </summary>
    Private Sub HieuchinhcautaoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HieuchinhcautaoToolStripMenuItem.Click
        If Not f_SecE Then
            ShowMsg(sms, "")
            Exit Sub
        End If

        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If Not row.ChildBands Is Nothing Then Exit Sub
        Dim sID As String = row.Cells("s_ID").Value.ToString
        Dim f As New FrmMakePro
        Dim result As Boolean = f.ShowForm(sID)
        If result Then
            LoadList()
        End If
    End Sub

    Private Sub XoacautaoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XoacautaoToolStripMenuItem.Click
        ' Gated by f_SecD, then hands off to DeleteMakeProduct.
        If Not f_SecD Then
            ShowMsg(sms, "")
            Exit Sub
        End If

        DeleteMakeProduct()
    End Sub
#End Region

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        ' SelectAll is a shared helper applied to Grid.
        SelectAll(Grid)
    End Sub
#End Region


    ''' <summary>
    ''' When the dropdown of the tool keyed cboTrangthai closes, the combo's index is stored in k
    ''' and the filter is reapplied at once. Other tools closing up are ignored.
    ''' </summary>
    Private Sub Tool1_AfterToolCloseup(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles Tool1.AfterToolCloseup
        Dim cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        cbo = CType(Tool1.Toolbars(0).Tools(2), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        Dim c As String = ""
        Select Case e.Tool.Key

            Case "cboTrangthai"
                k = cbo.SelectedIndex
                FilterVisible()
        End Select
    End Sub

    Private Sub Tool1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Tool1.ToolClick
        Dim row As UltraGridRow
        Select Case e.Tool.Key
            ' Repeats the structure-open flow of the first context-menu item, but also rejects
            ' non-data rows such as group-by rows.
            Case "btnMake"
                If Not f_SecA Then
                    ShowMsg(sms, "")
                    Exit Sub
                End If
                row = Grid.ActiveRow
                If row Is Nothing Then Exit Sub
                If row.Index = -1 Then Exit Sub
                If Not row.IsDataRow Then Exit Sub
                Dim sID As String = row.Cells("s_ID").Value.ToString
                Dim f As New FrmMakePro
                Dim result As Boolean = f.ShowForm(sID)
                If result Then
                    LoadList()
                End If
        End Select

    End Sub

    Private Sub GridMaterial_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridMaterial.KeyDown
        ' Ctrl+Z on the material grid opens its layout editor under this form's name. And combines
        ' the two Boolean results, so both must be True.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridMaterial, m_Lang)
            f.ShowDialog()
        End If
    End Sub
End Class
