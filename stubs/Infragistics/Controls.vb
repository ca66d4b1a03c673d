' Stands in for Infragistics' WinForms controls: tabs (UltraTabControl on TabControl), tabbed MDI, tree (TreeView),
' explorer bar, status bar (StatusStrip), progress bar, formatted text and link labels, grid-bag layout,
' scroll-bar look.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTabControl
    Public Enum UltraTabControlStyle : [Default] : Flat : Office2003 : Office2007Ribbon : PropertyPage : PropertyPage2003 : StateButtons : Wizard : VisualStudio2005 : Excel : NotePage : NotePageFlat : Office2007 : VisualStudio : Standard : VisualStudio2005Editor : VisualStudio2005FlatEdge : VisualStudio2005WinForm : WindowsVista : End Enum
    Public Enum ViewStyle : [Default] : Standard : Office2000 : Office2003 : VisualStudio2005 : Office2007 : Office2010 : Office2013 : VisualStudio : End Enum

    Public Class UltraTabPageControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Tab As UltraTab
    End Class
    Public Class UltraTabSharedControlsPage
        Inherits UltraTabPageControl
    End Class

    Public Class UltraTab
        Friend ReadOnly Page As New TabPage
        Friend Owner As UltraTabControl
        Private _page As UltraTabPageControl, _vis As Boolean = True
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String = ""
        Public Property Tag As Object
        ''' <summary>
        ''' The appearance objects here and on the control are only kept. Nothing in this stub draws
        ''' with them, while Infragistics paints its tabs from them. The same holds for Style and
        ''' ViewStyle on the control.
        ''' </summary>
        Public Property Appearance As New Appearance
        Public Property ActiveAppearance As New Appearance
        Public Property SelectedAppearance As New Appearance
        Public Property Text As String
            Get
                Return Page.Text
            End Get
            Set(v As String)
                Page.Text = v
            End Set
        End Property
        Public Property ToolTipText As String
            Get
                Return Page.ToolTipText
            End Get
            Set(v As String)
                Page.ToolTipText = v
            End Set
        End Property
        ' The page control is shown inside this tab's own page.
        Public Property TabPage As UltraTabPageControl
            Get
                Return _page
            End Get
            Set(v As UltraTabPageControl)
                _page = v
                If v Is Nothing Then Return
                v.Tab = Me : v.Dock = DockStyle.Fill : v.Parent = Page
            End Set
        End Property
        Public ReadOnly Property Controls As Control.ControlCollection
            Get
                Return If(_page, CType(Page, Control)).Controls
            End Get
        End Property
        Public Property Visible As Boolean
            Get
                Return _vis
            End Get
            Set(v As Boolean)
                _vis = v : Owner?.Rebuild()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return Page.Enabled
            End Get
            Set(v As Boolean)
                ' This only sets TabPage.Enabled, and WinForms still lets a disabled page be
                ' selected. Infragistics greys out a disabled tab and does not let it be selected.
                Page.Enabled = v
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.Strip.SelectedTab Is Page
            End Get
            Set(v As Boolean)
                If v AndAlso Owner IsNot Nothing AndAlso Owner.Strip.TabPages.Contains(Page) Then Owner.Strip.SelectedTab = Page
            End Set
        End Property
        Public Property Active As Boolean
            Get
                Return Selected
            End Get
            Set(v As Boolean)
                Selected = v
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Tabs.IndexOf(Me))
            End Get
        End Property
        Public ReadOnly Property VisibleIndex As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Strip.TabPages.IndexOf(Page))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Only Add, AddRange and Remove(tab) call Rebuild. The List members this inherits, such as
    ''' Clear, RemoveAt or Insert, change the list but leave the strip's pages as they were. In
    ''' Infragistics, removing a tab always takes it off the control.
    ''' </summary>
    Public Class UltraTabsCollection
        Inherits List(Of UltraTab)
        Private ReadOnly owner As UltraTabControl
        Friend Sub New(o As UltraTabControl)
            owner = o
        End Sub
        Default Public Overloads ReadOnly Property Item(key As String) As UltraTab
            Get
                Return Me.First(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Overloads Sub AddRange(tabs As UltraTab())
            For Each t In tabs : t.Owner = owner : MyBase.Add(t) : Next
            owner.Rebuild()
        End Sub
        Public Overloads Function Add(key As String, text As String) As UltraTab
            Dim t As New UltraTab(key) With {.Text = text, .Owner = owner}
            MyBase.Add(t) : owner.Rebuild() : Return t
        End Function
        Public Overloads Function Add(key As String) As UltraTab
            Return Add(key, key)
        End Function
        Public Function Exists(key As String) As Boolean
            Return Me.Any(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Overloads Sub Remove(t As UltraTab)
            MyBase.Remove(t) : owner.Rebuild()
        End Sub
    End Class

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
        Public Sub New(tab As UltraTab, prev As UltraTab)
            Me.Tab = tab : PreviousSelectedTab = prev
        End Sub
        Public ReadOnly Property Tab As UltraTab
        Public ReadOnly Property PreviousSelectedTab As UltraTab
    End Class
    Public Delegate Sub SelectedTabChangedEventHandler(sender As Object, e As SelectedTabChangedEventArgs)

    ' Tabs on a WinForms TabControl: each visible tab is a page showing its page control.
    Public Class UltraTabControl
        Inherits UserControl
        Implements ISupportInitialize
        Friend ReadOnly Strip As New TabControl With {.Dock = DockStyle.Fill}
        Private prev As UltraTab, rebuilding As Boolean
        Public Event SelectedTabChanged As SelectedTabChangedEventHandler
        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            Controls.Add(Strip)
            AddHandler Strip.SelectedIndexChanged, Sub(s, e)
                                                       If rebuilding Then Return
                                                       Dim t = SelectedTab
                                                       If t Is prev Then Return
                                                       Dim p = prev : prev = t
                                                       RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(t, p))
                                                   End Sub
        End Sub
        Public ReadOnly Property Tabs As UltraTabsCollection
        Friend Sub Rebuild()
            rebuilding = True
            Dim sel = Strip.SelectedTab
            Try
                ' Nothing selected while the pages go: Mono's TabControl would otherwise keep a selected page it no longer has.
                Strip.SelectedIndex = -1
                Strip.TabPages.Clear()
                For Each t In Tabs.Where(Function(x) x.Visible) : Strip.TabPages.Add(t.Page) : Next
                If sel IsNot Nothing AndAlso Strip.TabPages.Contains(sel) Then Strip.SelectedTab = sel
            Finally
                rebuilding = False
            End Try
            Dim now = SelectedTab
            If now IsNot prev Then
                Dim p = prev : prev = now
                RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(now, p))
            End If
        End Sub
        Public Property SelectedTab As UltraTab
            Get
                Return Tabs.FirstOrDefault(Function(t) t.Page Is Strip.SelectedTab)
            End Get
            Set(v As UltraTab)
                If v IsNot Nothing Then v.Selected = True
            End Set
        End Property
        Public Property SharedControlsPage As UltraTabSharedControlsPage
            Get
                Return _shared
            End Get
            Set(v As UltraTabSharedControlsPage)
                ' The shared page is hidden and never placed on any tab, so its controls are never
                ' shown. Infragistics shows the controls of the shared page on every tab.
                _shared = v : If v IsNot Nothing Then v.Visible = False
            End Set
        End Property
        Private _shared As UltraTabSharedControlsPage
        Public Property Appearance As New Appearance
        Public Property ActiveTabAppearance As New Appearance
        Public Property SelectedTabAppearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        Public Property Style As UltraTabControlStyle
        Public Property ViewStyle As ViewStyle
        Public Property TabPadding As Size
        Public Property TabsPerRow As Integer
        Public Property MaxVisibleTabRows As Integer
        Public Property UseAppStyling As Boolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property TextOrientation As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ''' <summary>
        ''' The action is ignored here. Infragistics carries out the given tab action, such as
        ''' moving to another tab.
        ''' </summary>
        Public Sub PerformAction(action As Object)
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabbedMdi
    ' Keeps the MDI parent; the children stay ordinary MDI windows.
    Public Class UltraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(c As IContainer)
            c?.Add(Me)
        End Sub
        Private _parent As Form
        ' The children show as tabs filling the parent: none stays maximized, where Mono's MDI fights their Dock.
        Public Property MdiParent As Form
            Get
                Return _parent
            End Get
            Set(v As Form)
                ' Infragistics shows each MDI child as a tab in the parent, and Enabled set to
                ' False turns that off. This stub leaves the children as ordinary MDI windows and
                ' ignores Enabled. Its only work is to bring a maximized active child back to
                ' Normal.
                _parent = v
                If v IsNot Nothing Then AddHandler v.MdiChildActivate, Sub(s, e) If v.ActiveMdiChild?.WindowState = FormWindowState.Maximized Then v.ActiveMdiChild.WindowState = FormWindowState.Normal
            End Set
        End Property
        Public Property Enabled As Boolean = True
        Public Property ViewStyle As Integer
        Public Property Appearance As New Appearance
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTree
    Public Enum ExpandAllType : Always : OnlyNodesWithChildren : End Enum

    Public Class NodeOverride
        Public Property NodeAppearance As New Appearance
    End Class

    Public Class UltraTreeNode
        Inherits TreeNode
        Public Sub New()
        End Sub
        Public Sub New(key As String, text As String)
            MyBase.New(text)
            Name = key
        End Sub
        Public Property Key As String
            Get
                Return Name
            End Get
            Set(v As String)
                Name = v
            End Set
        End Property
        Public Property DataKey As Object
        Public ReadOnly Property Override As New NodeOverride
        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
            Get
                Return New TreeNodesCollection(MyBase.Nodes)
            End Get
        End Property
        Public Shadows ReadOnly Property Parent As UltraTreeNode
            Get
                Return TryCast(MyBase.Parent, UltraTreeNode)
            End Get
        End Property
        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(v As Boolean)
                If v Then Expand() Else Collapse()
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Return IsSelected
            End Get
            Set(v As Boolean)
                ' Setting False is ignored, so a node stays selected. In Infragistics, setting
                ' Selected to False takes the node out of the selection.
                If v AndAlso TreeView IsNot Nothing Then TreeView.SelectedNode = Me
            End Set
        End Property
        ''' <summary>
        ''' Visible and Enabled are only stored here, so a node set invisible still shows and a
        ''' disabled node can still be selected. Infragistics hides an invisible node and blocks a
        ''' disabled one.
        ''' </summary>
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Cells As Object
        ''' <summary>
        ''' The ExpandAllType argument is ignored: every descendant is expanded as WinForms does it.
        ''' Infragistics uses the argument to choose which nodes expand.
        ''' </summary>
        Public Sub ExpandAll(t As ExpandAllType)
            MyBase.ExpandAll()
        End Sub
    End Class

    Public Class TreeNodesCollection
        Implements IEnumerable
        Private ReadOnly inner As TreeNodeCollection
        Friend Sub New(n As TreeNodeCollection)
            inner = n
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return inner.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(i As Integer) As UltraTreeNode
            Get
                Return DirectCast(inner(i), UltraTreeNode)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraTreeNode
            Get
                Return DirectCast(inner(key), UltraTreeNode)
            End Get
        End Property
        Public Function Add(key As String, text As String) As UltraTreeNode
            Dim n As New UltraTreeNode(key, text) : inner.Add(n) : Return n
        End Function
        Public Function Add(text As String) As UltraTreeNode
            Return Add(Nothing, text)
        End Function
        Public Function Add(n As UltraTreeNode) As UltraTreeNode
            inner.Add(n) : Return n
        End Function
        Public Sub AddRange(ns As UltraTreeNode())
            inner.AddRange(ns)
        End Sub
        Public Sub Clear()
            inner.Clear()
        End Sub
        Public Sub Remove(n As UltraTreeNode)
            inner.Remove(n)
        End Sub
        Public Function Exists(key As String) As Boolean
            Return inner.ContainsKey(key)
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return inner.GetEnumerator()
        End Function
    End Class

    Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize
        Public Sub New()
            HideSelection = False
            UIElement = New UIElement With {.Control = Me, .Resolver = Function(p, t) GetNodeAt(p)}
        End Sub
        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
            Get
                Return New TreeNodesCollection(MyBase.Nodes)
            End Get
        End Property
        Public Property ActiveNode As UltraTreeNode
            Get
                Return TryCast(SelectedNode, UltraTreeNode)
            End Get
            Set(v As UltraTreeNode)
                SelectedNode = v
            End Set
        End Property
        Public ReadOnly Property UIElement As UIElement
        Public Property Override As New NodeOverride
        Public Property Appearance As New Appearance
        Public Property DisplayStyle As Integer
        Public Property ViewStyle As Integer
        Public Property UseAppStyling As Boolean
        Public Overloads Sub ExpandAll(t As ExpandAllType)
            MyBase.ExpandAll()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinExplorerBar
    Public Enum ItemStyle : [Default] : Button : Label : Separator : StateButton : OptionButton : End Enum
    Public Enum UltraExplorerBarStyle : [Default] : ExplorerBar : Listbar : OutlookNavigationPane : Toolbox : VisualStudio2005Toolbox : End Enum

    Public Class ExplorerAppearances
        Public Property Appearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property ItemAppearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        Public Property ActiveAppearance As New Appearance
        Public Property EditAppearance As New Appearance
    End Class
    Public Class ItemSettings
        Public Property AppearancesSmall As New ExplorerAppearances
        Public Property AppearancesLarge As New ExplorerAppearances
        Public Property Style As ItemStyle
    End Class
    Public Class GroupSettings
        Public Property AppearancesSmall As New ExplorerAppearances
        Public Property AppearancesLarge As New ExplorerAppearances
        Public Property NavigationPaneCollapsedGroupAreaText As String = ""
        Public Property Style As Integer
        Public Property HeaderVisible As DefaultableBoolean
        Public Property ShowToolTips As DefaultableBoolean
    End Class

    Public Class UltraExplorerBarItem
        Friend Link As LinkLabel
        Friend Group As UltraExplorerBarGroup
        Private _text As String = "", _vis As Boolean = True
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String = ""
        Public Property Tag As Object
        Public Property ToolTipText As String = ""
        Public Property Settings As New ItemSettings
        ''' <summary>
        ''' Checked is only stored, and clicking a link never changes it, whatever Settings.Style
        ''' says. In Infragistics, a state-button item toggles on each click.
        ''' </summary>
        Public Property Checked As Boolean
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(v As String)
                _text = v : If Link IsNot Nothing Then Link.Text = v
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _vis
            End Get
            Set(v As Boolean)
                _vis = v : If Link IsNot Nothing Then Link.Visible = v
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Group Is Nothing, -1, Group.Items.IndexOf(Me))
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Only Add and AddRange rebuild the bar. Clear, Remove or RemoveAt inherited from List leave
    ''' the old links shown until something else calls Rebuild.
    ''' </summary>
    Public Class ExplorerBarItemsCollection
        Inherits List(Of UltraExplorerBarItem)
        Private ReadOnly group As UltraExplorerBarGroup
        Friend Sub New(g As UltraExplorerBarGroup)
            group = g
        End Sub
        Default Public Overloads ReadOnly Property Item(key As String) As UltraExplorerBarItem
            Get
                Return Me.First(Function(i) String.Equals(i.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Overloads Function Add(key As String, text As String) As UltraExplorerBarItem
            Dim i As New UltraExplorerBarItem(key) With {.Text = text} : Add(i) : Return i
        End Function
        Public Overloads Function Add(key As String) As UltraExplorerBarItem
            Return Add(key, key)
        End Function
        Public Overloads Sub Add(i As UltraExplorerBarItem)
            i.Group = group : MyBase.Add(i) : group.Bar?.Rebuild()
        End Sub
        Public Overloads Sub AddRange(items As UltraExplorerBarItem())
            For Each i In items : i.Group = group : MyBase.Add(i) : Next
            group.Bar?.Rebuild()
        End Sub
        Public Function Exists(key As String) As Boolean
            Return Me.Any(Function(i) String.Equals(i.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class
    Public Class UltraExplorerBarGroup
        Friend Bar As UltraExplorerBar
        Friend Header As Button
        Friend Body As FlowLayoutPanel
        Private _text As String = "", _vis As Boolean = True, _exp As Boolean = True
        Public Sub New()
            Items = New ExplorerBarItemsCollection(Me)
        End Sub
        Public Sub New(key As String)
            Me.New() : Me.Key = key
        End Sub
        Public Property Key As String = ""
        Public Property Tag As Object
        Public Property ToolTipText As String = ""
        Public ReadOnly Property Items As ExplorerBarItemsCollection
        Public Property Settings As New GroupSettings
        ''' <summary>
        ''' The bar's Rebuild puts only item links in a group's panel and never this control.
        ''' Infragistics shows a group's container control inside the group.
        ''' </summary>
        Public Property Container As Control
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(v As String)
                _text = v : If Header IsNot Nothing Then Header.Text = v
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _vis
            End Get
            Set(v As Boolean)
                _vis = v
                If Header IsNot Nothing Then Header.Visible = v : Body.Visible = v AndAlso _exp
            End Set
        End Property
        Public Property Expanded As Boolean
            Get
                Return _exp
            End Get
            Set(v As Boolean)
                _exp = v : If Body IsNot Nothing Then Body.Visible = v AndAlso _vis
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Return Bar IsNot Nothing AndAlso Bar.SelectedGroup Is Me
            End Get
            Set(v As Boolean)
                If v AndAlso Bar IsNot Nothing Then Bar.SelectedGroup = Me
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Bar Is Nothing, -1, Bar.Groups.IndexOf(Me))
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Add, AddRange and both Remove overloads rebuild the bar. Inherited members such as Clear or
    ''' RemoveAt leave the old headers and panels on screen.
    ''' </summary>
    Public Class ExplorerBarGroupsCollection
        Inherits List(Of UltraExplorerBarGroup)
        Private ReadOnly bar As UltraExplorerBar
        Friend Sub New(b As UltraExplorerBar)
            bar = b
        End Sub
        Default Public Overloads ReadOnly Property Item(key As String) As UltraExplorerBarGroup
            Get
                Return Me.First(Function(g) String.Equals(g.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Overloads Function Add(key As String, text As String) As UltraExplorerBarGroup
            Dim g As New UltraExplorerBarGroup(key) With {.Text = text} : Add(g) : Return g
        End Function
        Public Overloads Function Add(key As String) As UltraExplorerBarGroup
            Return Add(key, key)
        End Function
        Public Overloads Sub Add(g As UltraExplorerBarGroup)
            g.Bar = bar : MyBase.Add(g) : bar.Rebuild()
        End Sub
        Public Overloads Sub AddRange(gs As UltraExplorerBarGroup())
            For Each g In gs : g.Bar = bar : MyBase.Add(g) : Next
            bar.Rebuild()
        End Sub
        Public Overloads Sub Remove(g As UltraExplorerBarGroup)
            MyBase.Remove(g) : bar.Rebuild()
        End Sub
        Public Overloads Sub Remove(key As String)
            If Exists(key) Then Remove(Item(key))
        End Sub
        Public Function Exists(key As String) As Boolean
            Return Me.Any(Function(g) String.Equals(g.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class ItemEventArgs
        Inherits EventArgs
        Public Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As UltraExplorerBarItem
    End Class
    Public Class GroupEventArgs
        Inherits EventArgs
        Public Sub New(g As UltraExplorerBarGroup)
            Group = g
        End Sub
        Public ReadOnly Property Group As UltraExplorerBarGroup
    End Class
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemEventArgs)
    Public Delegate Sub GroupClickEventHandler(sender As Object, e As GroupEventArgs)
    Public Delegate Sub UIElementEventHandler(sender As Object, e As UIElementEventArgs)

    ' Each group is a header button over a panel of item links; clicking raises GroupClick or ItemClick.
    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize
        Private _sel As UltraExplorerBarGroup
        Public Event ItemClick As ItemClickEventHandler
        Public Event GroupClick As GroupClickEventHandler
        Public Event SelectedGroupChanged As GroupClickEventHandler
        Public Event MouseEnterElement As UIElementEventHandler
        Public Event MouseLeaveElement As UIElementEventHandler
        Public Sub New()
            AutoScroll = True
            Groups = New ExplorerBarGroupsCollection(Me)
        End Sub
        Public ReadOnly Property Groups As ExplorerBarGroupsCollection
        Public Property GroupSettings As New GroupSettings
        Public Property ItemSettings As New ItemSettings
        Public Property ViewStyle As Integer
        ''' <summary>
        ''' Style is only kept, and Rebuild always lays the groups out as header buttons over link
        ''' panels. A Listbar or OutlookNavigationPane style therefore looks the same as ExplorerBar
        ''' here, which it does not in Infragistics.
        ''' </summary>
        Public Property Style As UltraExplorerBarStyle
        Public Property Appearance As New Appearance
        Public Property UseAppStyling As Boolean
        Public Property SelectedGroup As UltraExplorerBarGroup
            Get
                Return _sel
            End Get
            Set(v As UltraExplorerBarGroup)
                _sel = v : RaiseEvent SelectedGroupChanged(Me, New GroupEventArgs(v))
            End Set
        End Property
        Friend Sub Rebuild()
            SuspendLayout()
            Controls.Clear()
            For Each g In Groups
                Dim grp = g
                g.Header = New Button With {.Text = g.Text, .Dock = DockStyle.Top, .Height = 26, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft, .Visible = g.Visible}
                g.Body = New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .Visible = g.Visible AndAlso g.Expanded}
                AddHandler g.Header.Click, Sub(s, e)
                                               grp.Expanded = Not grp.Expanded
                                               SelectedGroup = grp
                                               RaiseEvent GroupClick(Me, New GroupEventArgs(grp))
                                           End Sub
                For Each i In g.Items
                    Dim it = i
                    i.Link = New LinkLabel With {.Text = i.Text, .AutoSize = True, .Visible = i.Visible, .Margin = New Padding(12, 3, 3, 3)}
                    AddHandler i.Link.LinkClicked, Sub(s, e) RaiseEvent ItemClick(Me, New ItemEventArgs(it))
                    AddHandler i.Link.MouseEnter, Sub(s, e) RaiseEvent MouseEnterElement(Me, New UIElementEventArgs(New UIElement With {.Control = it.Link, .Rect = BoundsOf(it.Link)}))
                    AddHandler i.Link.MouseLeave, Sub(s, e) RaiseEvent MouseLeaveElement(Me, New UIElementEventArgs(New UIElement With {.Control = it.Link, .Rect = BoundsOf(it.Link)}))
                    g.Body.Controls.Add(i.Link)
                Next
                Controls.Add(g.Header) : Controls.Add(g.Body)
                g.Body.BringToFront() : g.Header.SendToBack()
            Next
            ' Docked top controls stack in reverse order of z; put them back in group order.
            For Each g In Groups : g.Header.BringToFront() : g.Body.BringToFront() : Next
            ResumeLayout()
        End Sub
        Private Function BoundsOf(c As Control) As Rectangle
            Return RectangleToClient(c.RectangleToScreen(c.ClientRectangle))
        End Function
        ' The item whose link lies under a point of the bar.
        Public Function ItemFromPoint(p As Point) As UltraExplorerBarItem
            Return Groups.SelectMany(Function(g) g.Items).FirstOrDefault(Function(i) i.Link IsNot Nothing AndAlso i.Link.Visible AndAlso BoundsOf(i.Link).Contains(p))
        End Function
        Public Function ItemFromPoint(p As Point, b As Boolean) As UltraExplorerBarItem
            Return ItemFromPoint(p)
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinStatusBar
    Public Enum PanelSizingMode : [Default] : Fixed : Automatic : Spring : Adjustable : End Enum

    Public Class UltraStatusPanel
        Friend ReadOnly Label As New ToolStripStatusLabel
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String = ""
        Public Property Tag As Object
        Public Property Appearance As New Appearance
        Public Property Text As String
            Get
                Return Label.Text
            End Get
            Set(v As String)
                Label.Text = v
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return Label.Width
            End Get
            Set(v As Integer)
                Label.AutoSize = False : Label.Width = v
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return Label.Visible
            End Get
            Set(v As Boolean)
                Label.Visible = v
            End Set
        End Property
        Public Property SizingMode As PanelSizingMode
            Get
                ' The getter can only give Spring or Default, so Fixed, Automatic or Adjustable
                ' read back as Default. The Infragistics property returns the mode that was set.
                Return If(Label.Spring, PanelSizingMode.Spring, PanelSizingMode.Default)
            End Get
            Set(v As PanelSizingMode)
                Label.Spring = v = PanelSizingMode.Spring
            End Set
        End Property
        Public Property ToolTipText As String
            Get
                Return Label.ToolTipText
            End Get
            Set(v As String)
                Label.ToolTipText = v
            End Set
        End Property
        ''' <summary>
        ''' MinWidth, BorderStyle and Enabled are only kept. A disabled panel still raises
        ''' PanelClick, and the label can shrink below MinWidth.
        ''' </summary>
        Public Property MinWidth As Integer
        Public Property BorderStyle As UIElementBorderStyle
        Public Property Enabled As Boolean = True
    End Class
    ''' <summary>
    ''' Removing through the inherited List members leaves the panel's label on the status strip,
    ''' because only Add puts labels into bar.Items. In Infragistics, removing a panel takes it off
    ''' the bar.
    ''' </summary>
    Public Class StatusPanelsCollection
        Inherits List(Of UltraStatusPanel)
        Private ReadOnly bar As UltraStatusBar
        Friend Sub New(b As UltraStatusBar)
            bar = b
        End Sub
        Default Public Overloads ReadOnly Property Item(key As String) As UltraStatusPanel
            Get
                Return Me.First(Function(p) String.Equals(p.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Overloads Function Add(key As String) As UltraStatusPanel
            Dim p As New UltraStatusPanel(key) : Add(p) : Return p
        End Function
        Public Overloads Sub Add(p As UltraStatusPanel)
            MyBase.Add(p) : bar.Items.Add(p.Label)
        End Sub
        Public Overloads Sub AddRange(ps As UltraStatusPanel())
            For Each p In ps : Add(p) : Next
        End Sub
        Public Function Exists(key As String) As Boolean
            Return Me.Any(Function(p) String.Equals(p.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class
    Public Class PanelClickEventArgs
        Inherits EventArgs
        Public Sub New(p As UltraStatusPanel)
            Panel = p
        End Sub
        Public ReadOnly Property Panel As UltraStatusPanel
    End Class
    Public Delegate Sub PanelClickEventHandler(sender As Object, e As PanelClickEventArgs)

    Public Class UltraStatusBar
        Inherits StatusStrip
        Implements ISupportInitialize
        Public Event PanelClick As PanelClickEventHandler
        Public Sub New()
            Panels = New StatusPanelsCollection(Me)
        End Sub
        Public ReadOnly Property Panels As StatusPanelsCollection
        Protected Overrides Sub OnItemClicked(e As ToolStripItemClickedEventArgs)
            MyBase.OnItemClicked(e)
            Dim p = Panels.FirstOrDefault(Function(x) x.Label Is e.ClickedItem)
            If p IsNot Nothing Then RaiseEvent PanelClick(Me, New PanelClickEventArgs(p))
        End Sub
        Public Property Appearance As New Appearance
        Public Property ViewStyle As Integer
        Public Property UseAppStyling As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinProgressBar
    Public Class UltraProgressBar
        Inherits ProgressBar
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Appearance As New Appearance
        Public Property UseAppStyling As Boolean
        Public Property UseOsThemes As DefaultableBoolean
    End Class
End Namespace

Namespace Infragistics.Win.FormattedLinkLabel
    Public Enum TreatValueAs : [Default] : FormattedText : URL : Text : End Enum
    Public Enum UnderlineLink : [Default] : Always : Never : WhenHovered : MouseOver : End Enum

    Public Class UltraFormattedTextEditor
        Inherits TextBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub New()
            Multiline = True
        End Sub
        ' The value's markup is dropped; its text is shown.
        Public Property Value As Object
            Get
                ' The getter returns the stripped text, not the markup that was set. Infragistics
                ' gives back the value as set.
                Return Text
            End Get
            Set(v As Object)
                ' Only the two spellings of br become line breaks, and other tags are dropped.
                ' Entities such as &amp; stay as written, while Infragistics shows them as the
                ' characters they name.
                Text = System.Text.RegularExpressions.Regex.Replace(If(v, "").ToString().Replace("<br/>", vbCrLf).Replace("<br />", vbCrLf), "<[^>]+>", "")
            End Set
        End Property
        Public Property Appearance As New Appearance
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property ScrollBarLook As New UltraWinScrollBar.ScrollBarLook
        Public Property UseOsThemes As DefaultableBoolean
        Public Property TreatValueAs As TreatValueAs
        Public Property WrapText As Boolean
    End Class

    Public Class LinkClickedEventArgs
        Inherits EventArgs
        Public Property LinkRef As String = ""
        Public Property LinkText As String = ""
    End Class
    Public Delegate Sub LinkClickedEventHandler(sender As Object, e As LinkClickedEventArgs)

    Public Class UltraFormattedLinkLabel
        Inherits LinkLabel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Shadows Event LinkClicked As LinkClickedEventHandler
        Protected Overrides Sub OnLinkClicked(e As LinkLabelLinkClickedEventArgs)
            MyBase.OnLinkClicked(e)
            ' Both fields get the label's whole text, because the setter of Value dropped the
            ' anchor tags and their targets. In Infragistics, LinkRef is the target of the link
            ' that was clicked.
            RaiseEvent LinkClicked(Me, New LinkClickedEventArgs With {.LinkRef = Text, .LinkText = Text})
        End Sub
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(v As Object)
                Text = System.Text.RegularExpressions.Regex.Replace(If(v, "").ToString(), "<[^>]+>", "")
            End Set
        End Property
        Public Property Appearance As New Appearance
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property TreatValueAs As TreatValueAs
        Public Property UnderlineLinks As UnderlineLink
        Public Property UseOsThemes As DefaultableBoolean
    End Class
End Namespace

Namespace Infragistics.Win.Layout
    Public Enum FillType : None : Horizontal : Vertical : Both : End Enum
    ''' <summary>
    ''' The constraint is only stored. No layout in this stub reads OriginX, OriginY or Fill.
    ''' </summary>
    Public Class GridBagConstraint
        Public Sub New()
        End Sub
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property Fill As FillType
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinScrollBar
    Public Enum ScrollBarViewStyle : [Default] : Standard : Office2007 : Office2010 : Office2013 : XP : End Enum
    Public Class ScrollBarLook
        Public Property ViewStyle As ScrollBarViewStyle
        Public Property Appearance As New Appearance
        Public Property ButtonAppearance As New Appearance
    End Class
End Namespace
