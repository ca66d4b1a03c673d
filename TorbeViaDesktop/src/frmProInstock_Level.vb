' Lists products with their stock levels for a chosen store and tree node, and colours each row by
' whether its stock is above its maximum or below its minimum. Load fills the unit grid, the store
' combo, the state combo and the tree. Clicking the tree or changing the store then calls
' LoadList1, which splits the active node's "ID;level" DataKey and passes it with the store to
' b.LoadListInstock_Level. The state combo narrows the returned table with a RowFilter, and
' FormatColorGrid recolours the rows after each rebind. The toolbar handlers open other forms
' seeded with the active or selected rows, most of them gated by getPermitFunc for the current
' login.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.TransHQ
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Public Class frmProInstock_Level

    ''' <summary>
    ''' Any error event raised by the data object b is only shown here as a critical message box, so
    ''' the code that called b carries on with whatever b returned.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Supplies every table the tree is built from: brands, groups, the items of a group and the
    ''' children of an item.
    ''' </summary>
    Private WithEvents clsp As New B_LevelProduct
    ''' <summary>
    ''' When non-empty, LoadTreeview builds the tree from this one group only and adds no brand or
    ''' root nodes. LoadList1 declares a local of the same name that hides this field.
    ''' </summary>
    Private s_Group As String = ""
    ''' <summary>
    ''' Must be set before the form loads, because LoadTreeview reads s_Group during Load.
    ''' </summary>
    Public Property GroupID() As String
        Get
            Return s_Group
        End Get
        Set(ByVal Value As String)
            s_Group = Value
        End Set
    End Property

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'ClearMemory
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Stays False until Load has finished, so Resize ignores the size changes raised while the
    ''' form is being built.
    ''' </summary>
    Private fRe As Boolean = False
    ''' <summary>
    ''' Last recorded width. It is updated on each resize after load, together with dH.
    ''' </summary>
    Private dW As Long
    Private dH As Long
    ''' <summary>
    ''' Data object for this list: the unit table for GridUnit and the stock table for Grid come
    ''' from it.
    ''' </summary>
    Private WithEvents b As New BPR_Product_Store
    ''' <summary>
    ''' Used only by DEL, for the related-data check and the delete itself.
    ''' </summary>
    Private WithEvents cls As New BProduct
    ''' <summary>
    ''' When True, Edit puts the active row's s_ID into sSelect and closes the form instead of
    ''' opening the product editor.
    ''' </summary>
    Private fSelect As Boolean = False
    Private sSelect As String = ""

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' PerformClick sends the keys through the toolbar handlers, so a shortcut behaves exactly
        ' like a click, including the Enabled state Grid_MouseDown sets.
        If e.KeyCode = Keys.F3 Then T_Search.PerformClick()
        If e.KeyCode = Keys.F5 Then T_Refresh.PerformClick()
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.T : T_Add.PerformClick()
                ' Ctrl+H calls Edit directly rather than clicking a toolbar button.
                Case Keys.H : Edit()
                Case Keys.Delete : T_Del.PerformClick()
                Case Keys.X : T_View.PerformClick()
                Case Keys.A : T_SelectAll.PerformClick()
                Case Keys.L : FormatLang()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Load order matters: the unit grid and the store combo are bound before the state combo and
    ''' tree are filled, and the size snapshot and fRe come last so Resize only starts tracking once
    ''' the form is built.
    ''' </summary>
    Private Sub frmProInstock_Level_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LabelBottom.Text = m_strLableList
        If m_Lang <> 1 Then LoadLang()
        UltraGroupBox2.ContentAreaAppearance.BorderColor = m_sysColor

        SetInfoTitle(Me, UltraLabel1.Text)

        'Load màu
        Me.Pictonvuot.BackColor = My.Settings.MaxColor
        Me.Pictonduoi.BackColor = My.Settings.MinColor

        ' GridUnit starts bound to the whole unit table. Grid_BeforeCellActivate later narrows its
        ' DefaultView to the active product.
        Dim tbUnit As DataTable = b.getListUnit()

        GridUnit.DataSource = tbUnit
        GridUnit.ValueMember = "s_Unit"
        GridUnit.DisplayMember = "s_Unit"

        ' An extra select-all row is appended after the user's stores, so it is listed last. For
        ' example, with two stores the rows are store1, store2, select-all, and the combo opens on
        ' store1.
        Dim tb As DataTable = getListStoreForUser()
        Dim rTmp As DataRow

        cmbStore.DisplayMember = "s_Name"
        cmbStore.ValueMember = "s_ID"

        rTmp = tb.NewRow
        rTmp("s_Name") = m_SelectAll
        rTmp("s_ID") = ""
        rTmp("s_Store_ID") = m_SelectAll
        tb.Rows.Add(rTmp)
        cmbStore.DataSource = tb
        ' The row added just above means the count is at least 1. The select-all row becomes the
        ' initial value only when the user has no stores.
        If tb.Rows.Count > 0 Then cmbStore.Value = tb.Rows(0).Item("s_ID")

        ' LoadComboState leaves index 2 selected, so the first list is shown without a stock-state
        ' filter.
        LoadComboState()
        LoadTreeview()

        'Lưu giá trị kích thước form
        dW = Me.Width
        dH = Me.Height
        fRe = True

        ' The export button is shown only when QuyenExportExcel is set.
        T_Export.Visible = QuyenExportExcel
    End Sub

    Private Sub frmProInstock_Level_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' After load, each resize only replaces the stored width and height with the current ones.
        If fRe Then
            Dim dw1 As Integer = CInt(Me.Width - dW)
            Dim dh1 As Integer = CInt(Me.Height - dH)
            dW = Me.Width
            dH = Me.Height

        End If
    End Sub

    ''' <summary>
    ''' Every node's DataKey is "ID;level", and LoadList1 splits it into the two query arguments.
    ''' The root node is "-1;-3", a brand is "brandID;-2", a group is "groupID;-1", an item returned
    ''' by getList is "itemID;0" and a deeper child is "childID;i_Level". For example, brand B1 gets
    ''' "B1;-2".
    ''' </summary>
    Private Sub LoadTreeview()
        TV.Nodes.Clear()
        If s_Group <> "" Then
            ' In single-group mode the group's items become top-level nodes of TV directly.
            LoadTreeGroup(s_Group)
        Else
            Dim tb As DataTable = clsp.getListBrand()
            Dim rBrd As DataRow

            Dim nodeA As Infragistics.Win.UltraWinTree.UltraTreeNode
            nodeA = New UltraTreeNode
            nodeA.Text = "Tất cả "
            nodeA.Override.NodeAppearance.Image = ImageList1.Images(0)
            ' The level -3 here equals LoadList1's default for no active node. Clicking the root
            ' passes group "-1", while having no active node passes group "", both with level -3.
            nodeA.DataKey = "-1;-3"
            Dim tbGroup As DataTable
            Dim rGroup As DataRow

            Dim nodeC As Infragistics.Win.UltraWinTree.UltraTreeNode

            For Each rBrd In tb.Rows
                Dim nodeB As Infragistics.Win.UltraWinTree.UltraTreeNode
                nodeB = New UltraTreeNode
                nodeB.Text = rBrd.Item("s_Name")
                nodeB.Override.NodeAppearance.Image = ImageList1.Images(0)
                nodeB.DataKey = rBrd.Item("s_ID") & ";-2"

                tbGroup = clsp.getListGroup(rBrd.Item("s_ID"))
                For Each rGroup In tbGroup.Rows
                    nodeC = New UltraTreeNode
                    nodeC.Text = rGroup.Item("s_Name")
                    nodeC.Override.NodeAppearance.Image = ImageList1.Images(1)
                    nodeC.DataKey = rGroup.Item("s_ID") & ";-1"
                    ' Passing nodeC makes LoadTreeGroup attach the group's items, and all their
                    ' descendants, under this group node rather than at the top of TV.
                    LoadTreeGroup(rGroup.Item("s_ID"), nodeC)
                    nodeB.Nodes.Add(nodeC)
                Next
                nodeA.Nodes.Add(nodeB)
            Next

            TV.Nodes.Add(nodeA)
        End If
        ' The whole tree is expanded once it is built, so every level is visible without clicking.
        TV.ExpandAll()
    End Sub

    ''' <summary>
    ''' With nodeParent left as Nothing, the items are added as root nodes of TV. Each item is keyed
    ''' at level 0 and gets its full child subtree from AddChildNodes before it is attached.
    ''' </summary>
    Private Sub LoadTreeGroup(ByVal Group As String, Optional ByRef nodeParent As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing)
        Dim tb As DataTable = clsp.getList(Group)
        Dim nodeB As Infragistics.Win.UltraWinTree.UltraTreeNode

        'add vào list 2
        For i As Integer = 0 To tb.Rows.Count - 1
            nodeB = New UltraTreeNode
            nodeB.Text = tb.Rows(i).Item("s_Name")
            nodeB.Override.NodeAppearance.Image = ImageList1.Images(0)
            nodeB.DataKey = tb.Rows(i).Item("s_ID") & ";0"

            'Load các node con
            AddChildNodes(nodeB)

            If nodeParent Is Nothing Then
                TV.Nodes.Add(nodeB)
            Else
                nodeParent.Nodes.Add(nodeB)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recursively adds children depth first, keyed by their own i_Level. Recursion ends only where
    ''' getListChild returns an empty table. The icon is ImageList1.Images(i_Level) when that index
    ''' exists, otherwise image 0. With two images, for example, level 1 uses image 1 and level 3
    ''' falls back to image 0.
    ''' </summary>
    Private Sub AddChildNodes(ByRef node As Infragistics.Win.UltraWinTree.UltraTreeNode)
        Dim strKey As String = node.DataKey
        Dim Strs() As String = strKey.Split(";")
        ' Split always returns at least one element, so this keeps the text before the first ';'.
        ' For example, "G7;2" becomes "G7".
        If Strs.Length > 0 Then strKey = Strs(0)
        Dim tbNodeChild As DataTable = clsp.getListChild(strKey)
        Dim nodeB As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Level As Integer
        For i As Integer = 0 To tbNodeChild.Rows.Count - 1
            nodeB = New UltraTreeNode
            Level = CInt(tbNodeChild.Rows(i).Item("i_Level"))
            nodeB.Text = tbNodeChild.Rows(i).Item("s_Name")
            If Level < ImageList1.Images.Count Then
                nodeB.Override.NodeAppearance.Image = ImageList1.Images(Level)
            Else
                nodeB.Override.NodeAppearance.Image = ImageList1.Images(0)
            End If
            nodeB.DataKey = tbNodeChild.Rows(i).Item("s_ID") & ";" & Level.ToString()
            node.Nodes.Add(nodeB)
            AddChildNodes(nodeB)
        Next
    End Sub

    ''' <summary>
    ''' Missing values count as 0 through IsNull. QOrigin 12 with maximum 10 gets MaxColor, and
    ''' QOrigin 3 with minimum 5 gets MinColor. If both tests hold, which needs a minimum above the
    ''' maximum, MinColor wins because it is set second. Rows within range keep their existing
    ''' ForeColor.
    ''' </summary>
    Private Sub FormatColorGrid()
        Dim rows As UltraGridRow
        For Each rows In Me.Grid.Rows
            If IsNull(rows.Cells("f_QOrigin").Value, 0) > IsNull(rows.Cells("f_MaxInstock").Value, 0) Then rows.Appearance.ForeColor = My.Settings.MaxColor
            If IsNull(rows.Cells("f_QOrigin").Value, 0) < IsNull(rows.Cells("f_MinInstock").Value, 0) Then rows.Appearance.ForeColor = My.Settings.MinColor
        Next
    End Sub

    Public Sub ADDNew()
        Dim frm As New FrmNewProduct
        Dim s As String
        ' The list is reloaded after the dialog closes, whatever it returns.
        s = frm.ShowDialog(False)
        LoadList1()

    End Sub

    ''' <summary>
    ''' With several rows selected, one confirmation comes before any check. With a single row, the
    ''' related-data check comes before the confirmation, so the user is never asked about a row
    ''' that cannot be deleted. Any exception is shown as a message box, and the grid is then not
    ''' reloaded.
    ''' </summary>
    Public Sub DEL()
        Dim activeRows As UltraGridRow = Grid.ActiveRow
        If activeRows Is Nothing OrElse activeRows.Index = -1 Then Exit Sub

        Dim s_ID As String = ""
        Dim s_PID As String = ""
        Dim s_msg As String = ""
        Dim i As Integer
        Try
            ' With several rows selected, one confirmation covers the whole batch. The loop stops
            ' at the first row that has related data or fails to delete. Rows already deleted stay
            ' deleted, and the list is then reloaded.
            If Grid.Selected.Rows.Count > 1 Then
                ' The prompt puts the selected row count between the two text parts.
                s_msg = m_PathDelFirst & Grid.Selected.Rows.Count & m_PathDelLast
                If ShowMsgYesNoCancel(s_msg, m_MsgCaption) <> DialogResult.Yes Then Exit Sub
                For i = 0 To Grid.Selected.Rows.Count - 1
                    s_ID = Grid.Selected.Rows(i).Cells("s_ID").Value
                    s_PID = Grid.Selected.Rows(i).Cells("s_Product_ID").Value
                    Dim productname As String = Grid.Selected.Rows(i).Cells("s_Name").Value
                    ' A True result stops the batch, as the message shows, because the product
                    ' still has related data.
                    If cls.CheckDel(s_ID) Then
                        If m_Lang = 1 Then
                            ShowMsg("Có dữ liệu liên quan đến hàng hóa '" & productname & "' có mã là '" & s_PID & "'", m_MsgCaption)

                        Else
                            ShowMsg(clsLang.getLang(m_Lang, 1064) & "(" & productname & ")", m_MsgCaption)

                        End If
                        Exit For
                    End If
                    If Not cls.DELETEDB(s_ID) Then
                        If m_Lang = 1 Then
                            ShowMsg("Quá trình xóa hàng hóa '" & productname & "' có mã là '" & s_PID & "' có lỗi. Kiểm tra và thực hiện lại !", m_MsgCaption)

                        Else
                            ShowMsg(clsLang.getLang(m_Lang, 858) & "(" & productname & ")", m_MsgCaption)

                        End If
                        Exit For

                    Else
                        If m_Lang = 1 Then
                            ' Each successful delete is written to the event log for the current
                            ' login, in Vietnamese when m_Lang is 1 and from the language table
                            ' otherwise.
                            UpdateEvent(m_UIDLogin, "Xóa hàng tồn " & productname & " có mã " & s_PID, TypeEvents.Delete, "", "")

                        Else
                            UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 79) & "(" & productname & ")", TypeEvents.Delete, "", "")

                        End If
                    End If
                Next
                LoadList1()
                Exit Sub

            End If

            ' Single-row path: it acts on the active row, which Grid_MouseDown also selects.
            s_ID = activeRows.Cells("s_ID").Value
            s_PID = activeRows.Cells("s_Product_ID").Value
            Dim productnames As String = activeRows.Cells("s_Name").Value

            If cls.CheckDel(s_ID) Then
                ShowMsg(m_DataRelation, m_MsgCaption)
                Exit Sub
            End If
            ' Only an explicit No cancels here.
            If ShowMsgYesNo(clsLang.getLang(m_Lang, 443), m_MsgCaption) = DialogResult.No Then Exit Sub

            If Not cls.DELETEDB(s_ID) Then
                ShowMsg(m_DelError, m_MsgCaption)
                Exit Sub

            Else
                If m_Lang = 1 Then
                    UpdateEvent(m_UIDLogin, "Xóa hàng tồn " & productnames & " có mã " & s_PID, TypeEvents.Delete, "", "")

                Else
                    UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 79) & "(" & productnames & ")", TypeEvents.Delete, "", "")

                End If
            End If
            LoadList1()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' In select mode the form closes with sSelect set. Otherwise the editor opens on the active
    ''' product, and the list is reloaded only when the dialog returns a non-empty string.
    ''' </summary>
    Private Sub Edit()
        Dim activeRows As UltraGridRow = Grid.ActiveRow
        If activeRows Is Nothing OrElse activeRows.Index = -1 Then Exit Sub

        If fSelect Then
            sSelect = activeRows.Cells("s_ID").Value
            Me.Close()
            Exit Sub
        End If

        Dim frm As New FrmNewProduct
        frm.LoadInfo(activeRows.Cells("s_ID").Value)

        Dim s As String
        s = frm.ShowDialog(True)

        If s <> "" Then LoadList1()
    End Sub

    ''' <summary>
    ''' Opens the same editor as Edit, but with Save &amp; Close hidden, Save disabled and Edit
    ''' shown. The list is reloaded when the dialog returns a non-empty string.
    ''' </summary>
    Private Sub View()
        Dim activeRows As UltraGridRow = Grid.ActiveRow
        If activeRows Is Nothing OrElse activeRows.Index = -1 Then Exit Sub

        Dim frm As New FrmNewProduct
        frm.LoadInfo(activeRows.Cells("s_ID").Value)
        frm.tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = False
        frm.tbManager.Tools.Item("btnSave").SharedProps.Enabled = False
        frm.tbManager.Tools.Item("btnEdit").SharedProps.Visible = True
        Dim s As String
        s = frm.ShowDialog(True)

        If s <> "" Then LoadList1()
    End Sub

    ''' <summary>
    ''' The item order is fixed: LoadList1 and cboState_ValueChanged treat index 0 as stock above
    ''' maximum, index 1 as stock below minimum and index 2 as no filter.
    ''' </summary>
    Private Sub LoadComboState()
        cboState.Items.Clear()
        cboState.Items.Add("Tồn vượt định mức")
        cboState.Items.Add("Tồn dưới định mức")
        cboState.Items.Add(m_SelectAll)
        cboState.SelectedIndex = 2
    End Sub

    Private Sub LoadLang()
        ' Called from Load only when m_Lang is not 1. It translates this form and its context
        ' menu.
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        ' Ctrl+L opens an editor for this form's and ctMenu's text. It is shown modeless.
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, Nothing, _
                                         Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    Private Sub TV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TV.Click
        ' The click reloads the list for whatever node is active after the click.
        LoadList1()
    End Sub

    Private Sub cmbStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
    Handles cmbStore.InitializeLayout
        ' Only the store name and the store code are visible in the dropdown.
        If cmbStore.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Store_ID").Hidden = False
    End Sub

    Private Sub cmbStore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStore.ValueChanged
        ' A Nothing value is ignored. Any other value, including the select-all row's, reloads the
        ' list.
        If cmbStore.Value Is Nothing Then Exit Sub
        LoadList1()
    End Sub

    ''' <summary>
    ''' Example: DataKey "G7;2" queries group "G7" at level 2, and no active node queries group ""
    ''' at level -3. The store defaults to "-1" when the combo has no value. When b returns Nothing,
    ''' the grid keeps its previous table.
    ''' </summary>
    Private Sub LoadList1()
        Dim s_Group As String = ""
        Dim CurrentNode As Infragistics.Win.UltraWinTree.UltraTreeNode
        CurrentNode = TV.ActiveNode
        If Not CurrentNode Is Nothing Then
            s_Group = CurrentNode.DataKey
        End If

        Dim sLoai As String = ""
        Dim iLevel As Integer = -3
        Dim Strs() As String = s_Group.Split(";")
        ' A key without ';' would leave iLevel at -3 and pass the whole key as the group.
        If Strs.Length > 1 Then
            s_Group = Strs(0)
            iLevel = CInt(Strs(1))
        End If

        Dim s_StoreID As String = "-1"
        If cmbStore.Value IsNot Nothing Then s_StoreID = cmbStore.Value

        Dim tb As DataTable = b.LoadListInstock_Level(s_StoreID, s_Group, iLevel)
        If tb Is Nothing Then Exit Sub
        ' The state picked in cboState is applied to the new table before it is bound.
        If Me.cboState.SelectedIndex = 0 Then tb.DefaultView.RowFilter = "f_QOrigin > f_MaxInstock"
        If Me.cboState.SelectedIndex = 1 Then tb.DefaultView.RowFilter = "f_QOrigin < f_MinInstock"
        ' Setting DataSource raises Grid_InitializeLayout, which applies the saved column format
        ' and recolours the rows.
        Grid.DataSource = tb

    End Sub

    ''' <summary>
    ''' Refilters the table already bound, without querying b again. Any index other than 0 or 1,
    ''' including -1, clears the filter. The table is rebound and recoloured explicitly because the
    ''' visible rows change.
    ''' </summary>
    Private Sub cboState_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.ValueChanged
        Dim strFilter As String = ""
        Dim tb As DataTable = Grid.DataSource
        If tb Is Nothing Then Exit Sub
        If Me.cboState.SelectedIndex = 0 Then strFilter = "f_QOrigin > f_MaxInstock"
        If Me.cboState.SelectedIndex = 1 Then strFilter = "f_QOrigin < f_MinInstock"
        If Me.cboState.SelectedIndex = 2 Then
            strFilter = ""
            tb.DefaultView.RowFilter = Nothing
        End If
        If strFilter <> "" Then
            tb.DefaultView.RowFilter = strFilter
        Else
            tb.DefaultView.RowFilter = Nothing
        End If
        Grid.DataSource = tb
        FormatColorGrid()
    End Sub

    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles Grid.BeforeCellActivate
        Dim tb As DataTable = GridUnit.DataSource
        If tb Is Nothing Then Exit Sub
        Dim Row As UltraGridRow = Grid.ActiveRow
        If Row Is Nothing OrElse Row.Index = -1 Then Exit Sub
        ' Narrows the unit list to the active product's units. Single quotes are doubled to keep
        ' the filter expression valid; for example, ID O'1 becomes s_Product_ID='O''1'.
        tb.DefaultView.RowFilter = "s_Product_ID='" & Row.Cells("s_Product_ID").Value.ToString().Replace("'", "''") & "'"

    End Sub

 
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim fExit As Boolean = False
        ' Reuses Grid_MouseDown as a hit test. fExit comes back True when the double-click was not
        ' on a data row, and then no viewer is opened.
        Grid_MouseDown(sender, e, fExit)
        If fExit Then Exit Sub
        View()
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Column formatting is loaded under this form's Name, the same key T_Layout's editor is
        ' given.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        FormatColorGrid()

    End Sub


    ''' <summary>
    ''' Hides every column, then shows only the unit and its conversion factor, in positions 0 and 1
    ''' with localised captions.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        If GridUnit.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        Dim j As Integer = 0

        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        j += 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        j += 1

        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Shows the active product's stock in the chosen unit: f_CurInstock = f_QOrigin /
    ''' f_ConvertedQuantity. For example, 24 with a factor of 12 gives 2. A zero or missing factor
    ''' is skipped, so no division by zero occurs and the cell keeps its old value.
    ''' </summary>
    Private Sub GridUnit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridUnit.RowSelected

        Dim activeRows As UltraGridRow = Grid.ActiveRow
        If activeRows Is Nothing OrElse activeRows.Index = -1 Then Exit Sub

        If e.Row Is Nothing Then Exit Sub

        If IsNull(e.Row.Cells("f_ConvertedQuantity").Value, 0) <> 0 Then
            activeRows.Cells("f_CurInstock").Value = IsNull(activeRows.Cells("f_QOrigin").Value, 0) / e.Row.Cells("f_ConvertedQuantity").Value
        End If
    End Sub

    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        ' Ctrl+F inside the grid opens the same find dialog as F3.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.F
                    Dim frm As New FrmFind(Grid, m_Lang)
                    frm.ShowDialog()
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Starts by enabling every toolbar button, then disables the row-specific ones when the click
    ''' misses a data row. When the grid is empty, select-all, export and search are disabled as
    ''' well. fExit is ByRef and optional, so Grid_DoubleClick can read the hit-test result.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        T_Add.Enabled = True
        T_View.Enabled = True
        T_Del.Enabled = True
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Task.Enabled = True
        T_Export.Enabled = True

        Dim el As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If el Is Nothing Then Exit Sub
        Dim row As UltraGridRow = CType(el.GetContext(GetType(UltraGridRow)), UltraGridRow)

        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
            fExit = True
            T_View.Enabled = False

            T_Del.Enabled = False
            T_Task.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
            End If
        Else
            ' Activating and selecting the clicked row makes the context menu and toolbar actions
            ' work on the row under the cursor.
            row.Activated = True
            row.Selected = True

        End If

        If e.Button = MouseButtons.Right Then
            ' e.X and e.Y are grid coordinates, so the menu opens at the cursor.
            ctMenu.Show(Me.Grid, New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub LinkKhoHang_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkKhoHang.LinkClicked
        ' The link's own text is the toggle state, and it switches the combo between store name
        ' and store code.
        If LinkKhoHang.Text = "Kho hàng" Then
            LinkKhoHang.Text = "Mã kho"
            cmbStore.DisplayMember = "s_Store_ID"
        Else
            LinkKhoHang.Text = "Kho hàng"
            cmbStore.DisplayMember = "s_Name"
        End If
    End Sub

    Private Sub Pictonvuot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pictonvuot.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            ' The chosen colour is saved to user settings, so it persists between runs, and is
            ' applied to the swatch and the rows at once.
            My.Settings.MaxColor = ColorDialog1.Color
            My.Settings.Save()
            Me.Pictonvuot.BackColor = My.Settings.MaxColor
            FormatColorGrid()
        End If
    End Sub

    Private Sub Pictonduoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pictonduoi.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            My.Settings.MinColor = ColorDialog1.Color
            My.Settings.Save()
            Me.Pictonduoi.BackColor = My.Settings.MinColor
            FormatColorGrid()
        End If
    End Sub

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ' Exports the grid as it is currently shown.
        ExportExcel(Grid, "")
    End Sub

    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim frm As New FrmFind(Grid, m_Lang)
        frm.ShowDialog()
    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDNew()
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit()
    End Sub

    Private Sub T_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Del.Click
        DEL()
    End Sub

    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        View()

    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)

    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click

        ' The active row is restored by position, not by ID. After a reload the same index may
        ' hold a different product. If p is 5 and only 4 rows come back, no row is activated.
        Dim p As Integer = -1
        If Not Grid.ActiveRow Is Nothing Then p = Grid.ActiveRow.Index
        LoadList1()

        If p <> -1 And p < Grid.Rows.Count Then
            Grid.Rows(p).Activated = True
        End If

    End Sub

    Private Sub T_UpdatePrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_UpdatePrice.Click

        ' The updater opens only when the rights returned for the current login have R set.
        Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 42)

        If Not ath.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim frm As New frmUpdatePrice
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The order is shared by the next four handlers: create the form and call PageLoad, check the
    ''' selection, check the A right, add the products, then SubTotal and ShowDialog. With zero or
    ''' one selected row the active row is used, and a missing active row or a missing right ends
    ''' the handler before the form is shown.
    ''' </summary>
    Private Sub T_NewPurchaseImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NewPurchaseImport.Click

        Dim frm As New FrmNewPurchaseImport
        frm.PageLoad()

        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim activeRows As UltraGridRow = Grid.ActiveRow
            If activeRows Is Nothing OrElse activeRows.Index = -1 Then Exit Sub

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 35)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            frm.AddProduct(activeRows.Cells("s_ID").Value, 1, -1, 0, False, "", 0, 0, "", False)

        Else
            Dim row As UltraGridRow

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 35)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            ' Each selected row is added once, in selection order, with the same fixed arguments
            ' as the single-row call.
            For Each row In Grid.Selected.Rows
                frm.AddProduct(row.Cells("s_ID").Value, 1, -1, 0, False, "", 0, 0, "", False)
            Next
        End If
        frm.SubTotal()
        frm.ShowDialog()
    End Sub

    Private Sub T_NewImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NewImport.Click

        ' Same flow as T_NewPurchaseImport_Click, using a different right and this form's
        ' AddProduct argument list.
        Dim frm As New FrmNewImports
        frm.PageLoad()

        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim activeRows As UltraGridRow = Grid.ActiveRow
            If activeRows Is Nothing OrElse activeRows.Index = -1 Then Exit Sub

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 36)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            frm.AddProduct(activeRows.Cells("s_ID").Value, 1, -1, False, False, "", 0, 0, "", False, 0)

        Else
            Dim row As UltraGridRow

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 36)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            For Each row In Grid.Selected.Rows
                frm.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, "", 0, 0, "", False, 0)
            Next
        End If
        frm.SubTotal()
        frm.ShowDialog()
    End Sub

    Private Sub T_Quote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Quote.Click
        ' Same flow as T_NewPurchaseImport_Click, for a quote.
        Dim frm As New FrmNewQuote
        frm.PageLoad()

        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim activeRows As UltraGridRow = Grid.ActiveRow

            If activeRows Is Nothing OrElse activeRows.Index = -1 Then Exit Sub

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 28)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            frm.AddProduct(activeRows.Cells("s_ID").Value, 1, -1, False, False, True, 0, 0, "", "", False, 0)
        Else
            Dim row As UltraGridRow
            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 28)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
            For Each row In Grid.Selected.Rows
                frm.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, True, 0, 0, "", "", False, 0)
            Next
        End If
        frm.SubTotal()
        frm.ShowDialog()

    End Sub

    Private Sub T_NewPurchaseOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NewPurchaseOrder.Click

        ' Same flow as T_NewPurchaseImport_Click, for a purchase order.
        Dim frm As New FrmNewPurchaseOrder
        frm.PageLoad()


        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim activeRows As UltraGridRow = Grid.ActiveRow
            If activeRows Is Nothing OrElse activeRows.Index = -1 Then Exit Sub

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 29)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            frm.AddProduct(activeRows.Cells("s_ID").Value, 1, -1, False, False, 0, 0, "", "", False, 0)

        Else
            Dim row As UltraGridRow

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 29)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            For Each row In Grid.Selected.Rows
                frm.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, 0, 0, "", "", False, 0)
            Next
        End If
        frm.SubTotal()
        frm.ShowDialog()
    End Sub

    Private Sub T_NewOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NewOrder.Click
        ' Same flow as T_NewPurchaseImport_Click. Here the product ID is followed by an empty
        ' string, and SubTotal is called with True.
        Dim frm As New FrmNewOrder
        frm.PageLoad()

        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim activeRows As UltraGridRow = Grid.ActiveRow
            If activeRows Is Nothing OrElse activeRows.Index = -1 Then Exit Sub

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 30)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            frm.AddProduct(activeRows.Cells("s_ID").Value, "", 1, -1, False, False, 0, 0, "", False, 0)

        Else
            Dim row As UltraGridRow

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 30)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            For Each row In Grid.Selected.Rows
                frm.AddProduct(row.Cells("s_ID").Value, "", 1, -1, False, False, 0, 0, "", False, 0)
            Next
        End If
        frm.SubTotal(True)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Passes whole grid rows to AddProductFromListProduct and calls neither PageLoad nor SubTotal.
    ''' The selection and right checks work as in the other handlers.
    ''' </summary>
    Private Sub T_TranStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_TranStore.Click
        Dim frm As New FrmNewTransfer

        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            Dim activeRows As UltraGridRow = Grid.ActiveRow
            If activeRows Is Nothing OrElse activeRows.Index = -1 Then Exit Sub

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 40)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            frm.AddProductFromListProduct(activeRows)

        Else
            Dim row As UltraGridRow

            Dim ath As MFuncRight = getPermitFunc(m_UIDLogin, 40)
            If Not ath.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            For Each row In Grid.Selected.Rows
                frm.AddProductFromListProduct(row)
            Next
        End If

        frm.ShowDialog()
    End Sub

    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        ' The layout editor works on this grid under Me.Name, the key Grid_InitializeLayout reads
        ' the saved format from.
        Dim frm As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        frm.ShowDialog()
    End Sub

End Class
