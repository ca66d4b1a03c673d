' Stands in for Infragistics' WinForms controls: Infragistics.Win.UltraWinToolbars. The toolbars manager shows its
' toolbars (and ribbon tabs) as WinForms tool strips, a main menu bar as a menu strip; clicks raise ToolClick.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolbars
    ''' <summary>
    ''' Imitates a toolbar manager by building plain WinForms tool strips. Tools are registered in
    ''' the manager's Tools, and toolbars and ribbon groups list instances that refer to those tools
    ''' by key. Build runs once, from EndInit or when the container's handle is created, and only
    ''' after DockWithinContainer is set. Each shown item is made from the manager's tool with the
    ''' same key, so every item of that key shares one SharedProps, and each Sync pushes its
    ''' caption, visibility, image and shortcut to all of them. Item clicks and combo changes are
    ''' routed back through the manager's ToolClick, ToolValueChanged and AfterToolCloseup events.
    ''' </summary>
    Public Enum ToolDisplayStyle : [Default] : DefaultForToolType : ImageOnlyOnToolbars : ImageAndText : TextOnlyAlways : TextOnlyInMenus : ImageOnlyAlways : ImageOnlyOnMenus : End Enum
    Public Enum DockedPosition : Top : Bottom : Left : Right : Floating : End Enum
    Public Enum ToolbarStyle : [Default] : Office2000 : OfficeXP : Office2003 : VisualStudio2005 : Office2007 : Office2010 : Office2013 : WindowsVista : Windows7 : WindowsXP : WindowsXPCommandBar : WindowsXPExplorerBar : End Enum
    Public Enum RuntimeCustomizationOptions : None = 0 : AllowCustomizeDialog = 1 : AllowToolbarCustomization = 2 : AllowImageEditing = 4 : All = 65535 : End Enum
    Public Enum ToolbarTransitionAreas : None = 0 : Docked = 1 : Floating = 2 : Hidden = 4 : All = 7 : Disabled = 8 : End Enum

    Public Class ToolClickEventArgs
        Inherits ToolEventArgs
        Public Sub New(tool As ToolBase, item As Object)
            MyBase.New(tool) : ListToolItem = item
        End Sub
        Public ReadOnly Property ListToolItem As Object
    End Class
    Public Class ToolEventArgs
        Inherits EventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class
    Public Class ToolDropdownEventArgs
        Inherits ToolEventArgs
        Public Sub New(tool As ToolBase)
            MyBase.New(tool)
        End Sub
    End Class
    Public Delegate Sub ToolClickEventHandler(sender As Object, e As ToolClickEventArgs)
    Public Delegate Sub ToolEventHandler(sender As Object, e As ToolEventArgs)
    Public Delegate Sub ToolDropdownEventHandler(sender As Object, e As ToolDropdownEventArgs)

    Public Class AppearancesHolder
        Friend Owner As SharedProps
        Private _a As Appearance
        Public Property Appearance As Appearance
            Get
                If _a Is Nothing Then Me.Appearance = New Appearance
                Return _a
            End Get
            Set(v As Appearance)
                _a = v : If Owner IsNot Nothing Then v?.Bind(Sub(x) Owner.Sync())
            End Set
        End Property
        Public Property HotTrackAppearance As New Appearance
        Public Property PressedAppearance As New Appearance
    End Class

    ' Props shared by every instance of a tool key; changes reach every shown item at once.
    Public Class SharedProps
        Friend ReadOnly Items As New List(Of ToolStripItem)
        Friend Manager As UltraToolbarsManager
        Private _cap As String = "", _vis As Boolean = True, _en As Boolean = True, _tip As String = "", _style As ToolDisplayStyle
        Public Sub New()
            AppearancesSmall = New AppearancesHolder With {.Owner = Me}
            AppearancesLarge = New AppearancesHolder
        End Sub
        Public ReadOnly Property AppearancesSmall As AppearancesHolder
        Public ReadOnly Property AppearancesLarge As AppearancesHolder
        Public Property Caption As String
            Get
                Return _cap
            End Get
            Set(v As String)
                _cap = v : Sync()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _vis
            End Get
            Set(v As Boolean)
                _vis = v : Sync()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _en
            End Get
            Set(v As Boolean)
                _en = v : Sync()
            End Set
        End Property
        Public Property ToolTipText As String
            Get
                Return _tip
            End Get
            Set(v As String)
                _tip = v : Sync()
            End Set
        End Property
        Public Property DisplayStyle As ToolDisplayStyle
            Get
                Return _style
            End Get
            Set(v As ToolDisplayStyle)
                _style = v : Sync()
            End Set
        End Property
        Public Property Shortcut As Shortcut
        Public Property ToolTipTitle As String = ""
        Public Property AllowMultipleInstances As Boolean
        Public Property Width As Integer
        Public Property Category As String = ""
        Public Property Tag As Object
        Public Property Spring As Boolean
        Friend Function ImageOf() As Image
            Dim img = AppearancesSmall.Appearance.Image
            If TypeOf img Is Image Then Return DirectCast(img, Image)
            If img IsNot Nothing AndAlso IsNumeric(img) AndAlso Manager?.ImageListSmall IsNot Nothing Then
                Dim i = CInt(img)
                If i >= 0 AndAlso i < Manager.ImageListSmall.Images.Count Then Return Manager.ImageListSmall.Images(i)
            End If
            Return Nothing
        End Function
        Friend Sub Sync()
            Dim img = ImageOf()
            For Each it In Items
                it.Text = _cap : it.Visible = _vis : it.Enabled = _en : it.ToolTipText = If(_tip <> "", _tip, _cap)
                If TypeOf it Is ToolStripLabel OrElse TypeOf it Is ToolStripButton OrElse TypeOf it Is ToolStripMenuItem OrElse TypeOf it Is ToolStripDropDownButton Then
                    it.Image = img
                    If TypeOf it IsNot ToolStripMenuItem Then it.DisplayStyle = If(img Is Nothing, ToolStripItemDisplayStyle.Text, If(_style = ToolDisplayStyle.ImageOnlyOnToolbars, ToolStripItemDisplayStyle.Image, If(_style = ToolDisplayStyle.TextOnlyAlways, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.ImageAndText)))
                End If
                If TypeOf it Is ToolStripMenuItem AndAlso Shortcut <> Shortcut.None Then
                    Try : DirectCast(it, ToolStripMenuItem).ShortcutKeys = CType(Shortcut, Keys) : Catch ex As Exception : End Try
                End If
            Next
        End Sub
    End Class
    Public Class InstanceProps
        Public Property IsFirstInGroup As Boolean
        Public Property Width As Integer
        Public Property Caption As String
        Public Property Visible As DefaultableBoolean
        Public Property DisplayStyle As ToolDisplayStyle
        Public Property AppearancesSmall As New AppearancesHolder
    End Class

    Public MustInherit Class ToolBase
        Implements ICloneable
        Private _shared As SharedProps
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property Tag As Object
        Public ReadOnly Property InstanceProps As New InstanceProps
        Friend Property Manager As UltraToolbarsManager
        ' An instance on a toolbar shares the props of the manager's tool with the same key.
        Public ReadOnly Property SharedProps As SharedProps
            Get
                Dim root = Manager?.Tools.Find(Key)
                If root IsNot Nothing AndAlso root IsNot Me Then Return root.SharedProps
                If _shared Is Nothing Then _shared = New SharedProps
                _shared.Manager = Manager
                Return _shared
            End Get
        End Property
        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return SharedProps
            End Get
        End Property
        Public ReadOnly Property ToolbarsManager As UltraToolbarsManager
            Get
                Return Manager
            End Get
        End Property
        Public Property EditAppearance As New Appearance
        Friend Overridable Function CreateItem(inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem
            Return New ToolStripButton
        End Function
        ' Makes the shown item of this instance and hooks its click to the manager's ToolClick.
        Friend Function MakeItem(m As UltraToolbarsManager, inMenu As Boolean) As ToolStripItem
            Manager = m
            Dim it = CreateItem(inMenu)
            it.Name = Key : it.Tag = Me
            AddHandler it.Click, Sub(s, e) If TypeOf it IsNot ToolStripControlHost Then m.RaiseToolClick(Me)
            SharedProps.Items.Add(it) : SharedProps.Sync()
            Return it
        End Function
        Public Function Clone() As Object Implements ICloneable.Clone
            Return MemberwiseClone()
        End Function
        Public Overrides Function ToString() As String
            Return Key
        End Function
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class
    Public Class StateButtonTool
        Inherits ToolBase
        Private _checked As Boolean
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Sub New(key As String, group As String)
            MyBase.New(key)
        End Sub
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(v As Boolean)
                _checked = v
                For Each it In SharedProps.Items
                    If TypeOf it Is ToolStripButton Then DirectCast(it, ToolStripButton).Checked = v
                    If TypeOf it Is ToolStripMenuItem Then DirectCast(it, ToolStripMenuItem).Checked = v
                Next
            End Set
        End Property
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            Dim it = MyBase.CreateItem(inMenu)
            AddHandler it.Click, Sub(s, e) Checked = Not Checked
            Return it
        End Function
    End Class
    Public Class LabelTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel
        End Function
    End Class
    Public Class PopupColorPickerTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property SelectedColor As Color
        Public Property Color As Color
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            Dim it = MyBase.CreateItem(inMenu)
            AddHandler it.Click, Sub(s, e)
                                     Using d As New ColorDialog With {.Color = SelectedColor}
                                         If d.ShowDialog() = DialogResult.OK Then SelectedColor = d.Color : Color = d.Color
                                     End Using
                                 End Sub
            Return it
        End Function
    End Class
    ' A combo whose items are the value list's items; ToolValueChanged follows a change of selection.
    Public Class ComboBoxTool
        Inherits ToolBase
        Private ReadOnly combos As New List(Of ToolStripComboBox)
        Private _index As Integer = -1, _vl As New ValueList
        Public Event ToolValueChanged As ToolEventHandler
        Public Sub New(key As String)
            MyBase.New(key)
            AddHandler _vl.ValueListItems.ListChanged, Sub(s, e) Reload()
        End Sub
        Public Property ValueList As ValueList
            Get
                Return _vl
            End Get
            Set(v As ValueList)
                _vl = v : AddHandler v.ValueListItems.ListChanged, Sub(s, e) Reload()
                Reload()
            End Set
        End Property
        Private Sub Reload()
            For Each c In combos
                c.Items.Clear()
                For Each it In _vl.ValueListItems : c.Items.Add(it) : Next
                If _index < c.Items.Count Then c.SelectedIndex = _index
            Next
        End Sub
        Public Property SelectedIndex As Integer
            Get
                Return _index
            End Get
            Set(v As Integer)
                If v = _index Then Return
                _index = v
                For Each c In combos
                    If v < c.Items.Count Then c.SelectedIndex = v
                Next
                RaiseEvent ToolValueChanged(Me, New ToolEventArgs(Me))
                Manager?.RaiseToolValueChanged(Me)
            End Set
        End Property
        Public Property SelectedItem As ValueListItem
            Get
                Return If(_index >= 0 AndAlso _index < _vl.ValueListItems.Count, _vl.ValueListItems(_index), Nothing)
            End Get
            Set(v As ValueListItem)
                SelectedIndex = _vl.ValueListItems.IndexOf(v)
            End Set
        End Property
        Public Property Value As Object
            Get
                Return SelectedItem?.DataValue
            End Get
            Set(v As Object)
                SelectedIndex = _vl.ValueListItems.ToList().FindIndex(Function(x) Object.Equals(x.DataValue, v) OrElse (v IsNot Nothing AndAlso x.DataValue IsNot Nothing AndAlso x.DataValue.ToString() = v.ToString()))
            End Set
        End Property
        Public Property Text As String
            Get
                Return If(SelectedItem?.DisplayText, "")
            End Get
            Set(v As String)
                SelectedIndex = _vl.ValueListItems.ToList().FindIndex(Function(x) x.DisplayText = v)
            End Set
        End Property
        Public Property DropDownStyle As DropDownStyle
        Public Property AutoComplete As Boolean
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            ' The combo is always a drop-down list here, so the DropDownStyle property has no
            ' effect, while Infragistics lets a ComboBoxTool be an editable combo when
            ' DropDownStyle asks for it.
            Dim c As New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
            If SharedProps.Width > 0 Then c.Width = SharedProps.Width
            combos.Add(c) : Reload()
            AddHandler c.SelectedIndexChanged, Sub(s, e) SelectedIndex = c.SelectedIndex
            AddHandler c.DropDownClosed, Sub(s, e) Manager?.RaiseAfterCloseup(Me)
            Return c
        End Function
    End Class
    Public Class PopupMenuTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public ReadOnly Property Tools As New ToolsCollection
        Public Property Settings As New PopupMenuSettings
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            Dim it As ToolStripDropDownItem = If(inMenu, New ToolStripMenuItem, CType(New ToolStripDropDownButton, ToolStripDropDownItem))
            For Each t In Tools
                If t.InstanceProps.IsFirstInGroup AndAlso it.DropDownItems.Count > 0 Then it.DropDownItems.Add(New ToolStripSeparator)
                it.DropDownItems.Add(t.MakeItem(Manager, True))
            Next
            AddHandler it.DropDownClosed, Sub(s, e) Manager?.RaiseAfterCloseup(Me)
            Return it
        End Function
        Public Sub ShowPopup()
            Dim cm As New ContextMenuStrip
            For Each t In Tools : cm.Items.Add(t.MakeItem(Manager, True)) : Next
            cm.Show(Cursor.Position)
        End Sub
        ''' <summary>
        ''' The point argument is ignored, and the menu opens at the cursor as in the overload
        ''' above, while Infragistics opens the popup at the given screen point.
        ''' </summary>
        Public Sub ShowPopup(p As Point)
            ShowPopup()
        End Sub
    End Class
    Public Class PopupMenuSettings
        Public Property Appearance As New Appearance
    End Class

    Public Class ToolsCollection
        Implements IEnumerable(Of ToolBase)
        Friend ReadOnly List As New List(Of ToolBase)
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Friend Function Find(key As String) As ToolBase
            Return List.FirstOrDefault(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Default Public ReadOnly Property Item(key As String) As ToolBase
            Get
                Dim t = Find(key)
                If t Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return t
            End Get
        End Property
        Default Public ReadOnly Property Item(i As Integer) As ToolBase
            Get
                Return List(i)
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function
        Public Overridable Sub AddRange(tools As ToolBase())
            List.AddRange(tools)
        End Sub
        Public Overridable Function Add(t As ToolBase) As Integer
            List.Add(t) : Return List.Count - 1
        End Function
        Public Sub Remove(t As ToolBase)
            List.Remove(t)
        End Sub
        Public Sub Clear()
            List.Clear()
        End Sub
        Public Function IndexOf(key As String) As Integer
            Return List.IndexOf(Find(key))
        End Function
        Public Function GetEnumerator() As IEnumerator(Of ToolBase) Implements IEnumerable(Of ToolBase).GetEnumerator
            Return List.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
    Public Class RootToolsCollection
        Inherits ToolsCollection
        Friend Manager As UltraToolbarsManager
        Public Overrides Sub AddRange(tools As ToolBase())
            For Each t In tools : t.Manager = Manager : Next
            MyBase.AddRange(tools)
        End Sub
        Public Overrides Function Add(t As ToolBase) As Integer
            t.Manager = Manager : Return MyBase.Add(t)
        End Function
    End Class

    Public Class ToolbarSettings
        Public Property AllowCustomize As DefaultableBoolean
        Public Property AllowHiding As DefaultableBoolean
        Public Property FillEntireRow As DefaultableBoolean
        Public Property ShowToolTips As DefaultableBoolean
        Public Property Appearance As New Appearance
        Public Property ToolDisplayStyle As ToolDisplayStyle
    End Class

    Public Class UltraToolbar
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property Text As String = ""
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property DockedPosition As DockedPosition
        Public Property FloatingLocation As Point
        Public Property FloatingSize As Size
        Public Property IsMainMenuBar As Boolean
        Public Property Settings As New ToolbarSettings
        Public ReadOnly Property NonInheritedTools As New ToolsCollection
        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return NonInheritedTools
            End Get
        End Property
        Friend Strip As ToolStrip
        Private _vis As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _vis
            End Get
            Set(v As Boolean)
                _vis = v : If Strip IsNot Nothing Then Strip.Visible = v
            End Set
        End Property
    End Class
    Public Class UltraToolbarsCollection
        Inherits List(Of UltraToolbar)
        Default Public Overloads ReadOnly Property Item(key As String) As UltraToolbar
            Get
                Return Me.First(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return Me.Any(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class RibbonGroup
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Tools As New ToolsCollection
    End Class
    Public Class RibbonGroupCollection
        Inherits List(Of RibbonGroup)
        Default Public Overloads ReadOnly Property Item(key As String) As RibbonGroup
            Get
                Return Me.First(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class
    Public Class RibbonTab
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Groups As New RibbonGroupCollection
    End Class
    Public Class RibbonTabCollection
        Inherits List(Of RibbonTab)
        Default Public Overloads ReadOnly Property Item(key As String) As RibbonTab
            Get
                Return Me.First(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class
    Public Class Ribbon
        Public ReadOnly Property Tabs As New RibbonTabCollection
        Public Property Visible As Boolean
        Public Property SelectedTab As RibbonTab
        Public Property Caption As String = ""
    End Class

    ' A docking area of the form; the manager puts the tool strips of its toolbars into it.
    Public Class UltraToolbarsDockArea
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _pos As DockedPosition
        Public Sub New()
            AutoSize = True : AutoSizeMode = AutoSizeMode.GrowAndShrink
        End Sub
        Public Property DockedPosition As DockedPosition
            Get
                Return _pos
            End Get
            Set(v As DockedPosition)
                _pos = v
                Dock = If(v = DockedPosition.Bottom, DockStyle.Bottom, If(v = DockedPosition.Left, DockStyle.Left, If(v = DockedPosition.Right, DockStyle.Right, DockStyle.Top)))
            End Set
        End Property
        Public Property ToolbarsManager As UltraToolbarsManager
    End Class

    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize
        Private _container As Control, built As Boolean, _vis As Boolean = True
        Public Event ToolClick As ToolClickEventHandler
        Public Event ToolValueChanged As ToolEventHandler
        Public Event AfterToolCloseup As ToolDropdownEventHandler
        Public Sub New()
            Tools = New RootToolsCollection With {.Manager = Me}
        End Sub
        Public Sub New(c As IContainer)
            Me.New() : c?.Add(Me)
        End Sub
        Public ReadOnly Property Tools As RootToolsCollection
        Public ReadOnly Property Toolbars As New UltraToolbarsCollection
        Public ReadOnly Property Ribbon As New Ribbon
        Public ReadOnly Property ToolbarSettings As New ToolbarSettings
        Public Property Appearance As New Appearance
        Public Property DockWithinContainer As Control
            Get
                Return _container
            End Get
            Set(v As Control)
                _container = v
                If v IsNot Nothing Then AddHandler v.HandleCreated, Sub(s, e) Build()
            End Set
        End Property
        Public Property ImageListSmall As ImageList
        Public Property Style As ToolbarStyle
        Public Property LockToolbars As Boolean
        Public Property RuntimeCustomizationOptions As RuntimeCustomizationOptions
        Public Property ShowFullMenusDelay As Integer
        Public Property DesignerFlags As Integer
        Public Property ShowQuickCustomizeButton As Boolean
        Public Property AlwaysShowMenusExpanded As DefaultableBoolean
        Public Property ShowMenuShadows As DefaultableBoolean
        Public Property TransitionAreas As ToolbarTransitionAreas
        Public Property UseAppStyling As Boolean
        Public Property Visible As Boolean
            Get
                Return _vis
            End Get
            Set(v As Boolean)
                _vis = v
                For Each t In Toolbars
                    If t.Strip IsNot Nothing Then t.Strip.Visible = v AndAlso t.Visible
                Next
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Build()
        End Sub
        ' Shows each toolbar as a tool strip in the dock area of its side (a menu strip for the main menu bar),
        ' and the ribbon's groups as one more strip.
        Friend Sub Build()
            If built OrElse _container Is Nothing Then Return
            built = True
            For Each tb In Toolbars
                Dim ts As ToolStrip = If(tb.IsMainMenuBar, New MenuStrip, New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden})
                ts.Text = tb.Text : ts.Dock = DockStyle.Top
                AddItems(ts.Items, tb.NonInheritedTools, tb.IsMainMenuBar)
                tb.Strip = ts : ts.Visible = tb.Visible AndAlso _vis
                ' A toolbar whose DockedPosition is Floating is still put into a dock area or the
                ' container here, while Infragistics shows such a toolbar in its own floating
                ' window.
                Place(ts, tb.DockedPosition)
            Next
            ' Every ribbon tab becomes a docked strip whatever Ribbon.Visible or the tab's Visible
            ' says, while Infragistics shows no ribbon when Ribbon.Visible is False and hides tabs
            ' that are not visible.
            For Each rt As RibbonTab In Ribbon.Tabs
                Dim ts As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Text = rt.Caption, .Dock = DockStyle.Top}
                For Each g In rt.Groups : AddItems(ts.Items, g.Tools, False) : ts.Items.Add(New ToolStripSeparator) : Next
                Place(ts, DockedPosition.Top)
            Next
        End Sub
        Private Sub AddItems(items As ToolStripItemCollection, tools As ToolsCollection, inMenu As Boolean)
            For Each inst In tools
                Dim t = inst
                If t.InstanceProps.IsFirstInGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator)
                ' The manager's tool of the same key is the one shown, so its props and values reach the item.
                Dim root = Me.Tools.Find(t.Key)
                If root IsNot Nothing AndAlso Not (TypeOf t Is PopupMenuTool AndAlso DirectCast(t, PopupMenuTool).Tools.Count > 0) Then t = root
                items.Add(t.MakeItem(Me, inMenu))
            Next
        End Sub
        Private Sub Place(ts As ToolStrip, pos As DockedPosition)
            ' The designer puts the dock areas in the container, or beside it in its parent.
            Dim area = {_container, _container.Parent}.Where(Function(c) c IsNot Nothing).SelectMany(Function(c) c.Controls.OfType(Of UltraToolbarsDockArea)()).FirstOrDefault(Function(a) a.ToolbarsManager Is Me AndAlso a.DockedPosition = pos)
            If area Is Nothing Then
                _container.Controls.Add(ts) : ts.BringToFront()
            Else
                area.Controls.Add(ts)
            End If
        End Sub
        Friend Sub RaiseToolClick(t As ToolBase)
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(t, Nothing))
        End Sub
        Friend Sub RaiseToolValueChanged(t As ToolBase)
            RaiseEvent ToolValueChanged(Me, New ToolEventArgs(t))
        End Sub
        Friend Sub RaiseAfterCloseup(t As ToolBase)
            RaiseEvent AfterToolCloseup(Me, New ToolDropdownEventArgs(t))
        End Sub
        Public Sub ResetState()
        End Sub
        Public Sub ShowPopup(key As String)
            TryCast(Tools.Find(key), PopupMenuTool)?.ShowPopup()
        End Sub
    End Class
End Namespace
