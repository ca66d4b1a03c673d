' Stand-in for TD.SandBar (Divelements SandBar): a toolbar and its button items on a WinForms ToolStrip.
Namespace TD.SandBar

    Public Class ToolBar
        Inherits System.Windows.Forms.ToolStrip

        Public Sub New()
            MyBase.New()
        End Sub

        ' The toolbar's buttons, in order.
        Public ReadOnly Property Buttons As ToolStripItemCollection
            Get
                Return Items
            End Get
        End Property
    End Class

    Public Class ToolbarItemBase
        Inherits System.Windows.Forms.ToolStripButton

        Private group As Boolean

        ' Raised when the item is clicked.
        Public Event Activate As EventHandler

        ' Whether the item is meant to show, even before its toolbar is on screen.
        Public Shadows Property Visible As Boolean
            Get
                Return Available
            End Get
            Set(value As Boolean)
                Available = value
            End Set
        End Property

        ' A new group starts with a gap before this item.
        Public Property BeginGroup As Boolean
            Get
                Return group
            End Get
            Set(value As Boolean)
                group = value
                Margin = New Padding(If(value, 8, 0), Margin.Top, Margin.Right, Margin.Bottom)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent Activate(Me, e)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits ToolbarItemBase
    End Class

End Namespace
