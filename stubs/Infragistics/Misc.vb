' Stands in for Infragistics' WinForms controls: Infragistics.Win.Misc (UltraButton, UltraLabel, UltraGroupBox,
' UltraGridBagLayoutPanel, UltraDesktopAlert) on the WinForms controls.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.Misc
    Public Enum GroupBoxBorderStyle : [Default] : None : Rectangular3D : RectangularSolid : RectangularInset : RectangularDashed : RectangularDotted : Rounded : RectangularDoubleInset : RectangularDoubleSolid : HeaderDouble : HeaderSolid : HeaderDashed : HeaderDotted : HeaderInset : RoundedSolidWithRaisedInnerEdge : BoldMedium : Borderless : BoxWithFullDivider : CaptionOnly : Compact : Etched : Etched3D : EtchedSolid : Flat : FlatBottomSingleLine : GuideLine : Header : HotTrackRaised : MixedPainted : Office2003 : Office2003Ribbon : Office2003Style : Office2007Ribbon : Office2007RibbonBorder : Office2007RibbonGroup : Office2007ToolBar : OfficeCategoryEdge : RaisedInner : Rectangle : RectangleBevel : RectangleRaised : RectangleRounded : RectangleSoft : RectangleSoftEtched : RectangleWithThickStyleBorder : Rectangular : Rectangular2 : RectangularDocument : RectangularEtched : RectangularSolid3D : RoundSolid : Rounded3 : Rounded4 : RoundedRectangle : RoundedSharp : RoundedSoft : RoundedSolid : RoundedSquare : RoundedWithShadow : ScalableImage : Sharp : Solid : StandardInsetSoft : ThickSolid : ThickThemed : Underline : UnderlineHeader : UseOptionalSettings : WindowsXPTitleBar : End Enum
    Public Enum GroupBoxViewStyle : [Default] : Standard : Office2000 : OfficeXP : Office2003 : XP : VisualStudio2005 : Office2007 : Office : FlatUsingEnhancedColors : Office2007Ribbon : End Enum
    Public Enum GroupBoxHeaderPosition : [Default] : TopInsideBorder : TopOnBorder : TopOutsideBorder : BottomInsideBorder : BottomOnBorder : BottomOutsideBorder : LeftInsideBorder : LeftOnBorder : LeftOutsideBorder : RightInsideBorder : RightOnBorder : RightOutsideBorder : BottomLeft : BottomOutside : BottomRight : RightBottom : TopInBorder : TopLeft : TopRight : End Enum
    Public Enum GroupBoxCaptionAlignment : [Default] : Near : Center : Far : End Enum
    Public Enum ScreenPosition : [Default] : TopLeft : TopRight : BottomLeft : BottomRight : Center : End Enum

    Public Class UltraButton
        Inherits Button
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _app As Appearance
        Public Sub New()
            Appearance = New Appearance
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app
            End Get
            Set(a As Appearance)
                _app = a : a?.Bind(Sub(x) x.ToControl(Me))
            End Set
        End Property
        ''' <summary>
        ''' ButtonStyle, HotTrackAppearance, PressedAppearance and UseHotTracking are only stored
        ''' here, and the stub paints as a plain WinForms button. Infragistics applies these looks
        ''' on hover and press.
        ''' </summary>
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property HotTrackAppearance As New Appearance
        Public Property PressedAppearance As New Appearance
        Public Property ImageSize As Size
        Public Property UseAppStyling As Boolean
        Public Property UseHotTracking As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property WrapText As Boolean
        Public Property ImageTransparentColor As Color
        Public Property Style As Integer
        Public Property TextRenderingMode As TextRenderingMode
    End Class

    Public Class UltraLabel
        Inherits Label
        Implements ISupportInitialize
        Public Shadows Property Padding As Size
            Get
                Return New Size(MyBase.Padding.Left, MyBase.Padding.Top)
            End Get
            Set(v As Size)
                MyBase.Padding = New Padding(v.Width, v.Height, v.Width, v.Height)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _app As Appearance
        Public Sub New()
            Appearance = New Appearance
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app
            End Get
            Set(a As Appearance)
                _app = a : a?.Bind(Sub(x) x.ToControl(Me))
            End Set
        End Property
        Public Property BorderStyleInner As UIElementBorderStyle
        Public Property ImageSize As Size
        Public Property TextRenderingMode As TextRenderingMode
        Public Property UseAppStyling As Boolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property WrapText As Boolean
        Public Property HotTrackAppearance As New Appearance
        Public Property UseHotTracking As DefaultableBoolean
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _app, _content As Appearance
        Public Sub New()
            Appearance = New Appearance : ContentAreaAppearance = New Appearance
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app
            End Get
            Set(a As Appearance)
                _app = a : a?.Bind(Sub(x) x.ToControl(Me))
            End Set
        End Property
        Public Property ContentAreaAppearance As Appearance
            Get
                Return _content
            End Get
            Set(a As Appearance)
                _content = a : a?.Bind(Sub(x) If x.BackColor <> Color.Empty Then BackColor = x.BackColor)
            End Set
        End Property
        ''' <summary>
        ''' BorderStyle, HeaderPosition, ViewStyle, HeaderAppearance and ContentPadding are only
        ''' stored, and the box draws as a standard WinForms GroupBox. The Infragistics control
        ''' draws its border, header and content padding from them.
        ''' </summary>
        Public Shadows Property BorderStyle As GroupBoxBorderStyle
        Public Property CaptionAlignment As GroupBoxCaptionAlignment
        Public Property ContentPadding As New GroupBoxContentPadding
        Public Property HeaderAppearance As New Appearance
        Public Property HeaderPosition As GroupBoxHeaderPosition
        Public Property ViewStyle As GroupBoxViewStyle
        Public Property TextRenderingMode As TextRenderingMode
        Public Property UseAppStyling As Boolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property SupportThemes As Boolean
    End Class
    Public Class GroupBoxContentPadding
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class



    ' The layout constraints are kept; the panel leaves its controls where the designer placed them.
    Public Class UltraGridBagLayoutPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly constraints As New Dictionary(Of Control, Object)
        Public Property ExpandToFitHeight As Boolean
        Public Property ExpandToFitWidth As Boolean
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Sub SetGridBagConstraint(c As Control, g As Object)
            constraints(c) = g
        End Sub
        Public Sub SetPreferredSize(c As Control, s As Size)
            c.Size = s
        End Sub
    End Class

    Public Class UltraDesktopAlertShowWindowInfo
        Public Sub New()
        End Sub
        Public Sub New(caption As String, text As String)
            Me.Caption = caption : Me.Text = text
        End Sub
        Public Property Caption As String = ""
        Public Property Text As String = ""
        Public Property Image As Image
        Public Property Key As String = ""
        Public Property Data As Object
        Public Property ScreenPosition As ScreenPosition
        Public Property PinButtonVisible As Boolean
    End Class
    Public Class DesktopAlertLinkClickedEventArgs
        Inherits EventArgs
        Public Property WindowInfo As UltraDesktopAlertShowWindowInfo
    End Class
    Public Delegate Sub DesktopAlertLinkClickedEventHandler(sender As Object, e As DesktopAlertLinkClickedEventArgs)

    ' Shows each alert as a small tool window in a screen corner; clicking its text raises DesktopAlertLinkClicked.
    Public Class UltraDesktopAlert
        Inherits Component
        Private ReadOnly open As New List(Of Form)
        Public Event DesktopAlertLinkClicked As DesktopAlertLinkClickedEventHandler
        Public Sub New()
        End Sub
        Public Sub New(c As IContainer)
            c?.Add(Me)
        End Sub
        Public Property AutoClose As DefaultableBoolean
        Public Property AutoCloseDelay As Integer = 5000
        Public Property Style As Integer
        ''' <summary>
        ''' This stub ignores ScreenPosition, both here and on each window info, as well as
        ''' Appearance, CaptionAppearance and PinButtonVisible. Alerts always stack upward from the
        ''' bottom-right of the primary screen's working area, whereas Infragistics places them at
        ''' the chosen screen position.
        ''' </summary>
        Public Property ScreenPosition As ScreenPosition
        Public Property Appearance As New Appearance
        Public Property CaptionAppearance As New Appearance
        Public Property PinButtonVisible As DefaultableBoolean
        Public Function Show(info As UltraDesktopAlertShowWindowInfo) As Object
            Dim f As New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True, .Text = info.Caption, .Size = New Size(300, 120), .StartPosition = FormStartPosition.Manual, .Tag = info.Key}
            Dim lnk As New LinkLabel With {.Text = info.Text, .Dock = DockStyle.Fill}
            AddHandler lnk.LinkClicked, Sub(s, e) RaiseEvent DesktopAlertLinkClicked(Me, New DesktopAlertLinkClickedEventArgs With {.WindowInfo = info})
            f.Controls.Add(lnk)
            Dim wa = Screen.PrimaryScreen.WorkingArea
            f.Location = New Point(wa.Right - f.Width - 4, wa.Bottom - (f.Height + 4) * (open.Count + 1))
            AddHandler f.FormClosed, Sub(s, e) open.Remove(f)
            open.Add(f) : f.Show()
            If AutoClose <> DefaultableBoolean.False Then
                Dim t As New Timer With {.Interval = Math.Max(1000, AutoCloseDelay)}
                AddHandler t.Tick, Sub(s, e)
                                       t.Stop() : f.Close()
                                   End Sub
                t.Start()
            End If
            Return f
        End Function
        Public Function Show(caption As String, text As String) As Object
            Return Show(New UltraDesktopAlertShowWindowInfo(caption, text))
        End Function
        Public Function IsOpen(key As String) As Boolean
            Return open.Any(Function(f) Equals(f.Tag, key))
        End Function
        Public Function IsOpen() As Boolean
            Return open.Count > 0
        End Function
        Public Sub CloseAll()
            For Each f In open.ToArray() : f.Close() : Next
        End Sub
    End Class
End Namespace
