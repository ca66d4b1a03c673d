' Stand-in for NJFLib.Controls.CollapsibleSplitter: a WinForms Splitter that hides and shows its ControlToHide when clicked.
Namespace NJFLib.Controls

    Public Enum VisualStyles
        Mozilla = 0
        Explorer_Classic
        [Default]
        Encarta
        Office2003
    End Enum

    Public Class CollapsibleSplitter
        Inherits System.Windows.Forms.Splitter

        Private collapsed As Boolean
        Private downAt As Point

        Public Property ControlToHide As Control
        ''' <summary>
        ''' VisualStyle, UseAnimations, AnimationDelay and AnimationStep are stored but unused here:
        ''' the splitter draws only a 3D border and hides its control at once, with no styled grip
        ''' or animation.
        ''' </summary>
        Public Property VisualStyle As VisualStyles
        Public Property BorderStyle3D As Border3DStyle = Border3DStyle.Flat
        Public Property ExpandParentForm As Boolean
        Public Property UseAnimations As Boolean
        Public Property AnimationDelay As Integer = 20
        Public Property AnimationStep As Integer = 20

        Public ReadOnly Property IsCollapsed As Boolean
            Get
                Return collapsed
            End Get
        End Property

        ' Hides ControlToHide when shown, shows it when hidden.
        Public Sub ToggleState()
            If ControlToHide Is Nothing Then Return
            collapsed = Not collapsed
            ControlToHide.Visible = Not collapsed
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            downAt = e.Location
            If Not collapsed Then MyBase.OnMouseDown(e)
        End Sub

        ' A click without a drag toggles; while collapsed the splitter does not drag.
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If Not collapsed Then MyBase.OnMouseUp(e)
            If Enabled AndAlso e.Button = MouseButtons.Left AndAlso Math.Abs(e.X - downAt.X) + Math.Abs(e.Y - downAt.Y) < 3 Then ToggleState()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, BorderStyle3D)
        End Sub
    End Class

End Namespace
