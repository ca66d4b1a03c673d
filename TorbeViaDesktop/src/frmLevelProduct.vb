Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid.ExcelExport
''' <summary>
''' Shows product levels as a tree and lets the user add, edit and delete nodes through a context
''' menu or keyboard shortcuts. Each node's DataKey holds "id;level", where level is -3 for the root
''' "all" node, -2 for a branch, -1 for a product group and 0 upward for levels loaded from cls.
''' Every action splits the active node's key to pick its dialog, and LoadTreeview rebuilds the
''' whole tree from cls after edits and deletes. The ShowDialog overload turns the form into a
''' picker: with fEdit set, double-clicking a node closes the form and returns its id.
''' </summary>
Public Class frmLevelProduct

    ''' <summary>
    ''' Business object behind every tree query, lookup and delete; errors it raises arrive through
    ''' _errorRaise and appear as a critical message box.
    ''' </summary>
    Private WithEvents cls As New TorbeVia.BLL.B_LevelProduct
    ''' <summary>
    ''' When non-empty, LoadTreeview shows only this group's levels at the root instead of the full
    ''' branch/group hierarchy.
    ''' </summary>
    Dim s_Group As String = ""
    Public Property GroupID() As String
        Get
            Return s_Group
        End Get
        Set(ByVal value As String)
            s_Group = value
        End Set
    End Property

    ''' <summary>
    ''' Id of the last double-clicked node, returned by the ShowDialog overload; it is never reset,
    ''' so it stays empty only until a node is double-clicked.
    ''' </summary>
    Dim keySelect As String = ""
    ''' <summary>
    ''' Set by the ShowDialog overload; when True, a double-click closes the form after storing the
    ''' key.
    ''' </summary>
    Dim f_select As Boolean = False
    ''' <summary>
    ''' Stores the group filter and picker flag before showing modally, so LoadTreeview in the Load
    ''' event sees them; returns the chosen id, or "" if no node was double-clicked. Group is not
    ''' written back.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean, ByRef Group As String) As String
        s_Group = Group
        f_select = fEdit

        ShowDialog()
        Return keySelect
    End Function

#Region "Class error"
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Ctrl+T adds, F6 edits, Delete deletes and F5 reloads, always on the active node; the Ctrl
    ''' check runs first, then the Select also runs for the same key.
    ''' </summary>
    Private Sub frmLevelProduct_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.T Then
                TAdd()
            End If
        End If
        Select Case e.KeyCode
            Case Keys.F6
                TEdit()
            Case Keys.Delete
                TDel()
            Case Keys.F5
                LoadTreeview()
            Case Keys.F3
            ' L opens the language layout editor whether or not a modifier is held; F3 matches but
            ' does nothing.
            Case Keys.L
                FormatLang()
        End Select
    End Sub
#End Region
    ''' <summary>
    ''' Labels are blanked before the tree loads so nothing shows until a node is clicked; language
    ''' 1 uses the designer text, other languages are applied to the menu and form.
    ''' </summary>
    Private Sub frmLevelProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblBranchPro.Text = ""
        lblNameBranch.Text = ""
        lblGroupPro.Text = ""
        lblNameGroup.Text = ""
        lblChungloai.Text = ""
        lblNamechungloai.Text = ""
        lblThuonghieu.Text = ""
        lblNamethuonghieu.Text = ""
        lblModel.Text = ""
        lblNameModel.Text = ""
        If Not m_Lang = 1 Then LoadLang(m_Lang)
        Me.BackColor = m_sysColor
        LabelBottom.Text = m_strLableList
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        LoadTreeview()
    End Sub

    Private Sub TV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TV.Click
        ShowItemTree()
    End Sub

    ''' <summary>
    ''' A key without ";" leaves iLevel at -3; only the id part is stored as the selection.
    ''' </summary>
    Private Sub TV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TV.DoubleClick
        Dim nodeActive As Infragistics.Win.UltraWinTree.UltraTreeNode = TV.ActiveNode
        If nodeActive Is Nothing Then Exit Sub
        Dim key As String = nodeActive.DataKey
        Dim keyInfor() As String
        Dim iLevel As Integer = -3
        keyInfor = key.Split(";")
        If keyInfor.Length > 1 Then
            key = keyInfor(0)
            iLevel = keyInfor(1)
        End If
        keySelect = key
        If f_select Then Me.Close()
    End Sub

    ''' <summary>
    ''' Right-click only: finds the node under the cursor, makes it selected and active, enables
    ''' menu items by its level, then shows the context menu.
    ''' </summary>
    Private Sub TV_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TV.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Return

        'Return the active object (ultraTreeNode, ultraTreeOverrideItem or valueList)
        Dim el As Infragistics.Win.UIElement
        el = TV.UIElement.ElementFromPoint(New Point(e.X, e.Y))

        'Get the UltraTreeNode
        Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode
        ' GetContext climbs from the hit element to its owning tree node; clicks on empty space
        ' yield Nothing and no menu.
        node = CType(el.GetContext(GetType(Infragistics.Win.UltraWinTree.UltraTreeNode)),  _
             Infragistics.Win.UltraWinTree.UltraTreeNode)

        If node Is Nothing Then Return

        node.Selected = True

        ' TAdd, TEdit and TDel read TV.ActiveNode, so the right-clicked node must become active
        ' before the menu is used.
        TV.ActiveNode = node

        Dim key As String = node.DataKey
        Dim keyInfor() As String
        Dim iLevel As Integer = -3
        keyInfor = key.Split(";")
        If keyInfor.Length > 1 Then
            key = keyInfor(0)
            iLevel = keyInfor(1)
        End If

        T_Add.Enabled = True
        T_Edit.Enabled = True
        T_DEL.Enabled = True
        ' Root (-3) allows nothing, branches and groups (-2, -1) cannot be deleted from the menu,
        ' level 3 cannot take children; every other level keeps all three items.
        Select Case iLevel
            Case -3
                T_DEL.Enabled = False
                T_Edit.Enabled = False
                T_Add.Enabled = False
            Case -2, -1
                T_DEL.Enabled = False
            Case 3
                T_Add.Enabled = False
            Case Else
        End Select

        ctMenu.Show(TV, New Point(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' Fills the detail labels for the active node from the three tables getContent returns: table
    ''' 0 holds level rows, table 1 the group, table 2 the branch.
    ''' </summary>
    Private Sub ShowItemTree()
        lblBranchPro.Text = ""
        lblNameBranch.Text = ""
        lblGroupPro.Text = ""
        lblNameGroup.Text = ""
        lblChungloai.Text = ""
        lblNamechungloai.Text = ""
        lblThuonghieu.Text = ""
        lblNamethuonghieu.Text = ""
        lblModel.Text = ""
        lblNameModel.Text = ""
        Dim nodeActive As Infragistics.Win.UltraWinTree.UltraTreeNode = TV.ActiveNode
        If nodeActive Is Nothing Then Return
        Dim key As String = nodeActive.DataKey
        Dim keyInfor() As String
        Dim iLevel As Integer = -3
        keyInfor = key.Split(";")
        If keyInfor.Length > 1 Then
            key = keyInfor(0)
            iLevel = keyInfor(1)
        End If
        ' The level part of the key is not used here; getContent receives only the id.
        Dim ds As DataSet = cls.getContent(key)
        For Each R1 As DataRow In ds.Tables(0).Rows
            ' A null i_Level becomes -1 and matches none of the branches, so that row is ignored;
            ' when several rows share a level, the last one's text remains.
            If IsNull(R1("i_Level"), -1) = 0 Then
                lblChungloai.Text = "Mã chủng loại : " & R1("ID")
                lblNamechungloai.Text = "Tên chủng loại : " & R1("s_Name")
            ElseIf IsNull(R1("i_Level"), -1) = 1 Then
                lblThuonghieu.Text = "Mã Thương hiệu : " & R1("ID")
                lblNamethuonghieu.Text = "Tên thương hiệu : " & R1("s_Name")
            ElseIf IsNull(R1("i_Level"), -1) = 2 Then
                lblModel.Text = "Mã Model : " & R1("ID")
                lblNameModel.Text = "Tên Model : " & R1("s_Name")
            End If
        Next

        ' Only the last row of the group and branch tables ends up on the labels.
        For Each R1 As DataRow In ds.Tables(1).Rows
            lblGroupPro.Text = "Mã nhóm : " & R1("s_ProductGroup_ID")
            lblNameGroup.Text = "Tên nhóm : " & R1("s_Name")
        Next
        For Each R1 As DataRow In ds.Tables(2).Rows
            lblBranchPro.Text = "Mã ngành : " & R1("s_BranchProduct_ID")
            lblNameBranch.Text = "Tên ngành : " & R1("s_Name")
        Next
    End Sub
#Region "Load TreeView"
    ''' <summary>
    ''' Adds each level row of the group as a node with key "s_ID;0" and recursively loads its
    ''' children before attaching it under nodeParent, or at the tree root when none is given.
    ''' </summary>
    Private Sub LoadTreeGroup(ByVal Group As String, Optional ByRef nodeParent As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing)
        Dim tbl As DataTable = cls.getList(Group)
        For i As Integer = 0 To tbl.Rows.Count - 1
            Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode

            node.Text = CStr(tbl.Rows(i)("s_Name"))
            node.Override.NodeAppearance.Image = ImageList1.Images(0)
            node.DataKey = tbl.Rows(i)("s_ID") & ";0"
            Call AddChildNodes(node)
            If nodeParent Is Nothing Then
                TV.Nodes.Add(node)
            Else
                nodeParent.Nodes.Add(node)
            End If
        Next
    End Sub
    ''' <summary>
    ''' With no group filter, builds root "-1;-3", then branches ";-2" from getListBrand, groups
    ''' ";-1" from getListGroup, then each group's levels via LoadTreeGroup; one getListGroup call
    ''' per branch and one getListChild call per node.
    ''' </summary>
    Private Sub LoadTreeview()
        TV.Nodes.Clear()

        If s_Group <> "" Then
            LoadTreeGroup(s_Group)
        Else
            Dim tbl As DataTable = cls.getListBrand
            Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode
            Dim subnode As Infragistics.Win.UltraWinTree.UltraTreeNode, tblGroup As DataTable
            node = New Infragistics.Win.UltraWinTree.UltraTreeNode
            node.Text = "Tất cả "
            node.Override.NodeAppearance.Image = ImageList1.Images(0)
            node.DataKey = "-1" & ";" & "-3"
            For Each R As DataRow In tbl.Rows
                subnode = New Infragistics.Win.UltraWinTree.UltraTreeNode
                subnode.Text = CStr(R("s_Name"))
                subnode.Override.NodeAppearance.Image = ImageList1.Images(0)
                subnode.DataKey = R("s_ID") & ";" & "-2"
                tblGroup = cls.getListGroup(R("s_ID"))
                For Each R1 As DataRow In tblGroup.Rows
                    Dim node1 As Infragistics.Win.UltraWinTree.UltraTreeNode
                    node1 = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    node1.Text = CStr(R1("s_Name"))
                    node1.Override.NodeAppearance.Image = ImageList1.Images(1)
                    node1.DataKey = R1("s_ID") & ";" & "-1"
                    ' Level nodes are loaded under node1 before node1 is attached to its branch.
                    LoadTreeGroup(R1("s_ID"), node1)
                    subnode.Nodes.Add(node1)
                Next
                node.Nodes.Add(subnode)
            Next
            TV.Nodes.Add(node)
        End If

        ' Expands every node after each rebuild, so a reload loses any collapsed state.
        TV.ExpandAll(Infragistics.Win.UltraWinTree.ExpandAllType.Always)
    End Sub

    ''' <summary>
    ''' Recursively adds children from getListChild, taking each child's level from its i_Level
    ''' column and recursing until a node has no child rows.
    ''' </summary>
    Private Sub AddChildNodes(ByRef node As Infragistics.Win.UltraWinTree.UltraTreeNode)
        Dim key As String = node.DataKey
        Dim keyInfor() As String
        keyInfor = key.Split(";")
        ' Split always returns at least one element, so key becomes the id part; a key without ";"
        ' is used whole.
        If keyInfor.Length > 0 Then key = keyInfor(0)

        Dim tblChild As DataTable = cls.getListChild(key)
        Dim iLevel As Integer
        For i As Integer = 0 To tblChild.Rows.Count - 1
            Dim subNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
            iLevel = CInt(tblChild.Rows(i)("i_Level"))
            subNode.Text = CStr(tblChild.Rows(i)("s_Name"))
            ' The level doubles as the image index; e.g. level 2 with three images uses image 2,
            ' and level 5 falls back to image 0.
            If iLevel <= ImageList1.Images.Count Then
                subNode.Override.NodeAppearance.Image = ImageList1.Images(iLevel)
            Else
                subNode.Override.NodeAppearance.Image = ImageList1.Images(0)
            End If

            subNode.DataKey = tblChild.Rows(i)("s_ID") & ";" & iLevel.ToString
            node.Nodes.Add(subNode)
            AddChildNodes(subNode)
        Next
    End Sub
    ''' <summary>
    ''' Appends one new node without reloading; -2 and -1 get the branch and group images, other
    ''' levels use their level as image index and get no image above the image count.
    ''' </summary>
    Private Sub AddSubNode(ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode, ByVal Name As String, ByVal key As String, ByVal level As Integer)
        Dim subNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
        subNode.Text = Name
        Select Case level
            Case -2
                subNode.Override.NodeAppearance.Image = ImageList1.Images(0)
            Case -1
                subNode.Override.NodeAppearance.Image = ImageList1.Images(1)
            Case Else
                If level <= ImageList1.Images.Count Then
                    subNode.Override.NodeAppearance.Image = ImageList1.Images(level)
                End If

        End Select
        subNode.DataKey = key & ";" & level.ToString
        ParentNode.Nodes.Add(subNode)
    End Sub
#End Region

#Region "Toobal chucs nang"
    ''' <summary>
    ''' Opens the create dialog for the child type of the active node, then appends each returned id
    ''' as a node under it, so the tree's expanded state is kept.
    ''' </summary>
    Private Sub TAdd()
        Dim nodeActive As Infragistics.Win.UltraWinTree.UltraTreeNode = TV.ActiveNode
        If nodeActive Is Nothing Then Exit Sub
        Dim key As String = nodeActive.DataKey
        Dim keyInfor() As String
        Dim iLevel As Integer = -3
        keyInfor = key.Split(";")
        If keyInfor.Length > 1 Then
            key = keyInfor(0)
            iLevel = keyInfor(1)
        End If
        Dim KeyList As String = ""
        ' Branch (-2) creates product groups; group (-1), level 0 and level 1 create levels 0, 1
        ' and 2 under the active id; level 2, the root and any other level add nothing.
        Select Case iLevel
            Case -2
                Dim fNewGroup As New FrmNewProductGroup
                fNewGroup.BrandID = key
                KeyList = fNewGroup.ShowDialog(False)
                ' Dialogs return new ids joined by ";"; empty entries, such as those from a
                ' trailing separator or an empty result, are skipped.
                Dim ListKeyS() As String = KeyList.Split(";")
                If ListKeyS.Length > 0 Then
                    For Each KeyS As String In ListKeyS
                        If Not KeyS = "" Then
                            Dim UnitBus As New BProductGroup
                            ' Group names come from BProductGroup, while level names in the other
                            ' cases come from cls.getInfo.
                            Dim ObjectList As MLS_ProductGroups = UnitBus.getInfo(KeyS)
                            AddSubNode(nodeActive, ObjectList.s_Name, KeyS, -1)
                        End If
                    Next
                End If

            Case -1
                Dim fNew As New frmNewLevelProduct
                KeyList = fNew.ShowDialog(False, key, 0)
                Dim ListKeyS() As String = KeyList.Split(";")
                If ListKeyS.Length > 0 Then
                    For Each KeyS As String In ListKeyS
                        If Not KeyS = "" Then
                            Dim ObjectList As M_LevelProduct = cls.getInfo(KeyS)
                            AddSubNode(nodeActive, ObjectList.s_Name, KeyS, 0)
                        End If
                    Next
                End If
            Case 0
                Dim fNew As New frmNewLevelProduct
                ' From level 0 upward the group combo is locked so the new level stays under the
                ' active node's group.
                fNew.cboGroupPro.Enabled = False
                KeyList = fNew.ShowDialog(False, key, 1)
                Dim ListKeyS() As String = KeyList.Split(";")
                If ListKeyS.Length > 0 Then
                    For Each KeyS As String In ListKeyS
                        If Not KeyS = "" Then
                            Dim ObjectList As M_LevelProduct = cls.getInfo(KeyS)
                            AddSubNode(nodeActive, ObjectList.s_Name, KeyS, 1)
                        End If
                    Next
                End If
            Case 1
                Dim fNew As New frmNewLevelProduct
                fNew.cboGroupPro.Enabled = False
                KeyList = fNew.ShowDialog(False, key, 2)
                Dim ListKeyS() As String = KeyList.Split(";")
                If ListKeyS.Length > 0 Then
                    For Each KeyS As String In ListKeyS
                        If Not KeyS = "" Then
                            Dim ObjectList As M_LevelProduct = cls.getInfo(KeyS)
                            AddSubNode(nodeActive, ObjectList.s_Name, KeyS, 2)
                        End If
                    Next
                End If
            Case 2
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Opens the editor matching the active node's level with its record loaded, then rebuilds the
    ''' whole tree whatever the dialog returns; the root does nothing.
    ''' </summary>
    Private Sub TEdit()
        Dim nodeActive As Infragistics.Win.UltraWinTree.UltraTreeNode = TV.ActiveNode
        If nodeActive Is Nothing Then Exit Sub
        Dim key As String = nodeActive.DataKey
        Dim keyInfor() As String
        Dim iLevel As Integer = -3
        keyInfor = key.Split(";")
        If keyInfor.Length > 1 Then
            key = keyInfor(0)
            iLevel = keyInfor(1)
        End If
        Dim KeyList As String = ""
        Select Case iLevel
            Case -2
                Dim fNew As New FrmNewBranchProduct()
                fNew.LoadInfo(key)
                KeyList = fNew.ShowDialog(False)
                LoadTreeview()
            Case -1
                Dim fNewGroup As New FrmNewProductGroup
                fNewGroup.BrandID = key
                fNewGroup.LoadInfo(key)
                KeyList = fNewGroup.ShowDialog(False)
                LoadTreeview()
            Case 0
                Dim fNew As New frmNewLevelProduct
                fNew.cboGroupPro.Enabled = False
                fNew.LoadInfo(key)
                ' Editing passes an empty parent key and the node's own level, unlike TAdd, which
                ' passes the active id and the child level.
                KeyList = fNew.ShowDialog(False, "", 0)
                LoadTreeview()
            Case 1
                Dim fNew As New frmNewLevelProduct
                fNew.LoadInfo(key)
                fNew.cboGroupPro.Enabled = False
                KeyList = fNew.ShowDialog(False, "", 1)
                LoadTreeview()
            Case 2
                Dim fNew As New frmNewLevelProduct
                fNew.LoadInfo(key)
                fNew.cboGroupPro.Enabled = False
                KeyList = fNew.ShowDialog(False, "", 2)
                LoadTreeview()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Deletes the active node's record once cls.CheckDelete finds no related data and the user
    ''' answers Yes, logs the deletion and rebuilds the tree.
    ''' </summary>
    Private Sub TDel()
        Dim nodeActive As Infragistics.Win.UltraWinTree.UltraTreeNode = TV.ActiveNode
        If nodeActive Is Nothing Then Exit Sub
        Dim key As String = nodeActive.DataKey
        Dim keyInfor() As String
        Dim iLevel As Integer = -3
        keyInfor = key.Split(";")
        If keyInfor.Length > 1 Then
            key = keyInfor(0)
            iLevel = keyInfor(1)
        End If
        ' A True result means related data exists; the delete stops with a message before any
        ' prompt.
        If cls.CheckDelete(key) Then
            ShowMsg(m_DataRelation, m_MsgCaption)
            Exit Sub
        End If
        ' Only an explicit Yes proceeds; No, Cancel or closing the box all stop.
        If ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        If Not cls.DELETEDB(key) Then
            ShowMsg(m_DelError, m_MsgCaption)
        Else
            ' The event log text is fixed for language 1 and otherwise comes from language event
            ' 78 with the id in parentheses.
            If m_Lang = 1 Then
                UpdateEvent(m_UIDLogin, "Xóa cấp hàng hóa có mã '" & key & "'", TypeEvents.Delete, "", "")
            Else
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 78) & "(" & key & ")", TypeEvents.Delete, "", "")
            End If
            LoadTreeview()
        End If
    End Sub
#End Region

#Region "Format lang"
    ''' <summary>
    ''' Opens the language layout editor non-modally for this form and its context menu.
    ''' </summary>
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(New System.Windows.Forms.ContextMenuStrip() {Me.ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Applies the chosen language's text to this form and its context menu.
    ''' </summary>
    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, New System.Windows.Forms.ContextMenuStrip() {Me.ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
#End Region

#Region "Context"

    ''' <summary>
    ''' Context menu items call the same methods as the keyboard shortcuts, so both paths act on
    ''' TV.ActiveNode.
    ''' </summary>
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        TAdd()
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        TEdit()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        TDel()
    End Sub
#End Region
End Class
