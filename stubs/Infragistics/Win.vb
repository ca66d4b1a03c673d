' Stands in for Infragistics' WinForms controls: Infragistics.Win (appearances, value lists,
' UI elements and shared enums), mapped onto plain WinForms where they map.
Imports System.ComponentModel

Namespace Infragistics.Win
    Public Enum DefaultableBoolean : [Default] : [True] : [False] : End Enum
    Public Enum HAlign : [Default] : Left : Center : Right : End Enum
    Public Enum VAlign : [Default] : Top : Middle : Bottom : End Enum
    Public Enum GradientStyle : [Default] : None : Vertical : Horizontal : BackwardDiagonal : ForwardDiagonal : Elliptical : Rectangular : Circular : VerticalBump : HorizontalBump : GlassTop20 : GlassTop37 : GlassTop50 : GlassBottom20 : GlassBottom37 : GlassBottom50 : GlassLeft20 : GlassRight20 : HorizontalWithGlassTop50 : VerticalWithGlassLeft50 : DarkBevelCenter : DarkSkinColorTopCenter : DiagonalLeft : DiagonalRight : DiagonalUp : EtchedVertical : Formbackground : GlassBottom : GlassLeft37 : GlassTop : GlassTop20Bright : GlassTop37Bright : GlassTop50Bright : GlassTop50Percent : GlossyHorizontal : GlossyInner : HorizontalAfterGlassAndBase : HorizontalBottomLight : HorizontalTop : LeftToRight : LotusVertical : RadialInner : ReflectedInner : SolidAdjacentGradient : VertLeftRightCenter : VerticalBorder : VerticalBottomTop : VerticalBump20 : VerticalDiffAhead : VerticalFromScaledColor : VerticalWrapForward : WindowsVista : End Enum
    Public Enum GradientAlignment : [Default] : Element : Client : Form : Container : End Enum
    Public Enum UIElementBorderStyle : [Default] : None : Solid : Dashed : Dotted : Inset : InsetSoft : Raised : RaisedSoft : Rounded1 : Rounded1Etched : Rounded4 : Rounded4Thick : TwoColor : WindowsVista : Etched : End Enum
    Public Enum UIElementButtonStyle : [Default] : Flat : Button : Button3D : Borderless : PopupBorderless : PopupSoft : Popup3D : Office2003ToolbarButton : Office2007RibbonButton : WindowsVistaButton : Office2010Button : Office2013Button : ButtonSoft : FlatBorderless : OfficeXPToolbarButton : VisualStudio2005Button : Automatic : CaptionAreaInPopupToolWindows : FloatingBorderlessButton : LightbulbButton : Office2003Button : Office2003QatButton : Office2007Button : Office2007CommandButton : Office2007GlassButton : Office2007TaskPane : Office2010ButtonWithStyledImage : OfficeXP2000Button : OfficeXP2003ToolBar : OfficeXPButton : VistaButton : VistaToolbarButton : WindowsVista : WindowsVistaToolbarButton : WindowsXPButton : WindowsXPCommandButton : WindowsXPToolbarButton : End Enum
    Public Enum EmbeddableElementDisplayStyle : [Default] : Standard : Office2000 : OfficeXP : Office2003 : VisualStudio2005 : Office2007 : WindowsVista : Office2010 : Office2013 : Flat : End Enum
    Public Enum HeaderStyle : [Default] : Standard : XPThemed : WindowsXPCommand : WindowsVista : Office2007 : Office2010 : Office2013 : WindowsXPCommandButton : End Enum
    Public Enum TextTrimming : [Default] : None : Character : Word : EllipsisCharacter : EllipsisWord : EllipsisPath : End Enum
    Public Enum Alpha : [Default] : Opaque : Transparent : UseAlphaLevel : End Enum
    Public Enum ImageBackgroundStyle : [Default] : Centered : Stretched : Tiled : End Enum
    Public Enum ImageBackgroundOrigin : [Default] : Client : Container : Form : Border : ControlBorder : PaddingEdge : PaddingRectangle : End Enum
    Public Enum DropDownStyle : [Default] : DropDown : DropDownList : End Enum
    Public Enum ScaleImage : [Default] : Never : OnlyWhenNeeded : Always : End Enum
    Public Enum TextRenderingMode : [Default] : GDI : GDIPlus : End Enum
    Public Enum DropDownListAlignment : [Default] : Left : Center : Right : End Enum

    Public Class FontData
        Friend Owner As Appearance
        Private _name As String, _size As Single, _b, _i, _u, _s As DefaultableBoolean
        Public Property Name As String
            Get
                Return _name
            End Get
            Set(v As String)
                _name = v : Owner?.Ch()
            End Set
        End Property
        Public Property SizeInPoints As Single
            Get
                Return _size
            End Get
            Set(v As Single)
                _size = v : Owner?.Ch()
            End Set
        End Property
        Public Property Bold As DefaultableBoolean
            Get
                Return _b
            End Get
            Set(v As DefaultableBoolean)
                _b = v : Owner?.Ch()
            End Set
        End Property
        Public Property Italic As DefaultableBoolean
            Get
                Return _i
            End Get
            Set(v As DefaultableBoolean)
                _i = v : Owner?.Ch()
            End Set
        End Property
        Public Property Underline As DefaultableBoolean
            Get
                Return _u
            End Get
            Set(v As DefaultableBoolean)
                _u = v : Owner?.Ch()
            End Set
        End Property
        Public Property BoldAsString As String
            Get
                Return _b.ToString()
            End Get
            Set(v As String)
                Bold = CType([Enum].Parse(GetType(DefaultableBoolean), v, True), DefaultableBoolean)
            End Set
        End Property
        Public Property ItalicAsString As String
            Get
                Return _i.ToString()
            End Get
            Set(v As String)
                Italic = CType([Enum].Parse(GetType(DefaultableBoolean), v, True), DefaultableBoolean)
            End Set
        End Property
        Public Property Strikeout As DefaultableBoolean
            Get
                Return _s
            End Get
            Set(v As DefaultableBoolean)
                _s = v : Owner?.Ch()
            End Set
        End Property
        ' Builds the font these settings give over a base font; Nothing when they change nothing.
        Public Function ToFont(baseFont As Font) As Font
            If _name Is Nothing AndAlso _size = 0 AndAlso _b = 0 AndAlso _i = 0 AndAlso _u = 0 AndAlso _s = 0 Then Return Nothing
            If baseFont Is Nothing Then baseFont = Control.DefaultFont
            Dim st = baseFont.Style
            st = Flag(st, FontStyle.Bold, _b) : st = Flag(st, FontStyle.Italic, _i) : st = Flag(st, FontStyle.Underline, _u) : st = Flag(st, FontStyle.Strikeout, _s)
            Return New Font(If(String.IsNullOrEmpty(_name), baseFont.FontFamily.Name, _name), If(_size > 0, _size, baseFont.SizeInPoints), st)
        End Function
        Private Shared Function Flag(st As FontStyle, f As FontStyle, v As DefaultableBoolean) As FontStyle
            If v = DefaultableBoolean.True Then Return st Or f
            If v = DefaultableBoolean.False Then Return st And Not f
            Return st
        End Function
    End Class

    ' An appearance keeps every look setting the designers give it; colours, font, alignment and image are
    ' handed to the WinForms objects it is bound to, now and whenever they change.
    Public Class Appearance
        Private ReadOnly targets As New List(Of Action(Of Appearance))
        Private _back, _fore, _border As Color, _h As HAlign, _v As VAlign, _img As Object
        Public Sub New()
            FontData = New FontData With {.Owner = Me}
        End Sub
        ''' <summary>
        ''' The key is dropped and this stub keeps no Key property, whereas the Infragistics
        ''' Appearance(key) constructor gives the new appearance that key.
        ''' </summary>
        Public Sub New(key As String)
            Me.New()
        End Sub
        Friend Sub Ch()
            For Each t In targets.ToArray() : t(Me) : Next
        End Sub
        Public Sub Bind(apply As Action(Of Appearance))
            targets.Add(apply) : apply(Me)
        End Sub
        Public ReadOnly Property FontData As FontData
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(v As Color)
                _back = v : Ch()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(v As Color)
                _fore = v : Ch()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return _border
            End Get
            Set(v As Color)
                _border = v : Ch()
            End Set
        End Property
        Public Property TextHAlign As HAlign
            Get
                Return _h
            End Get
            Set(v As HAlign)
                _h = v : Ch()
            End Set
        End Property
        Public Property TextVAlign As VAlign
            Get
                Return _v
            End Get
            Set(v As VAlign)
                _v = v : Ch()
            End Set
        End Property
        Public Property TextHAlignAsString As String
            Get
                Return _h.ToString()
            End Get
            Set(v As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), v, True), HAlign)
            End Set
        End Property
        Public Property TextVAlignAsString As String
            Get
                Return _v.ToString()
            End Get
            Set(v As String)
                TextVAlign = CType([Enum].Parse(GetType(VAlign), v, True), VAlign)
            End Set
        End Property
        Public Property Image As Object
            Get
                Return _img
            End Get
            Set(v As Object)
                _img = v : Ch()
            End Set
        End Property
        ''' <summary>
        ''' From here on the settings are only stored: none of their setters calls Ch(), and neither
        ''' ToStyle nor ToControl reads them, so bound controls are not updated from gradients,
        ''' second border colours, alpha levels, background images, image alignment, text trimming,
        ''' disabled fore colour or cursor, all of which Infragistics draws or applies.
        ''' </summary>
        Public Property BackColor2 As Color
        Public Property ForeColorDisabled As Color
        Public Property BorderColor2 As Color
        Public Property BorderColor3DBase As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BorderAlpha As Alpha
        Public Property ImageAlpha As Alpha
        Public Property AlphaLevel As Short
        Public Property ThemedElementAlpha As Alpha
        Public Property ImageBackground As Image
        Public Property ImageBackgroundStyle As ImageBackgroundStyle
        Public Property ImageBackgroundOrigin As ImageBackgroundOrigin
        Public Property ImageBackgroundAlpha As Alpha
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property TextTrimming As TextTrimming
        Public Property Cursor As Cursor

        Public Function ToImage() As Image
            Return TryCast(_img, Image)
        End Function
        Public Shared Function ToContent(h As HAlign, v As VAlign) As ContentAlignment
            Dim col = If(h = HAlign.Center, 1, If(h = HAlign.Right, 2, 0))
            Dim row = If(v = VAlign.Middle OrElse v = VAlign.Default, 1, If(v = VAlign.Bottom, 2, 0))
            Return CType(CInt(2 ^ (row * 4 + col)), ContentAlignment)
        End Function
        ' Hands colours, font and alignment to a grid cell style.
        Public Sub ToStyle(st As DataGridViewCellStyle, Optional baseFont As Font = Nothing)
            If _back <> Color.Empty Then st.BackColor = _back
            If _fore <> Color.Empty Then st.ForeColor = _fore
            Dim f = FontData.ToFont(If(st.Font, baseFont))
            If f IsNot Nothing Then st.Font = f
            If _h <> HAlign.Default OrElse _v <> VAlign.Default Then
                Dim a = ToContent(_h, _v)
                st.Alignment = CType(CInt(a), DataGridViewContentAlignment)
            End If
        End Sub
        ' Hands colours, font, alignment and image to a control.
        Public Sub ToControl(c As Control)
            If c Is Nothing Then Return
            If _back <> Color.Empty Then
                ' A control that takes no transparent back colour keeps its own.
                Try : c.BackColor = _back : Catch ex As ArgumentException : End Try
            End If
            If _fore <> Color.Empty Then c.ForeColor = _fore
            Dim f = FontData.ToFont(c.Font)
            If f IsNot Nothing Then c.Font = f
            If _h <> HAlign.Default OrElse _v <> VAlign.Default Then
                Dim a = ToContent(_h, _v)
                If TypeOf c Is Label Then DirectCast(c, Label).TextAlign = a
                If TypeOf c Is ButtonBase Then DirectCast(c, ButtonBase).TextAlign = a
                If TypeOf c Is TextBox AndAlso _h <> HAlign.Default Then DirectCast(c, TextBox).TextAlign = If(_h = HAlign.Right, HorizontalAlignment.Right, If(_h = HAlign.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            End If
            Dim img = ToImage()
            If img IsNot Nothing Then
                If TypeOf c Is ButtonBase Then DirectCast(c, ButtonBase).Image = img
                If TypeOf c Is Label Then DirectCast(c, Label).Image = img
                If TypeOf c Is PictureBox Then DirectCast(c, PictureBox).Image = img
            End If
        End Sub
    End Class


    Public Class ValueListItem
        Public Sub New()
        End Sub
        Public Sub New(dataValue As Object, Optional displayText As String = Nothing)
            Me.DataValue = dataValue : Me.DisplayText = If(displayText, If(dataValue Is Nothing, "", dataValue.ToString()))
        End Sub
        Public Property DataValue As Object
        Public Property DisplayText As String = ""
        Public Property Appearance As New Appearance
        Public Property Tag As Object
        Public Property ListObject As Object
        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    Public Class ValueListItemsCollection
        Inherits BindingList(Of ValueListItem)
        Public Property ValueList As ValueList
        Public Overloads Function Add(dataValue As Object, displayText As String) As ValueListItem
            Dim it As New ValueListItem(dataValue, displayText) : MyBase.Add(it) : Return it
        End Function
        Public Overloads Function Add(dataValue As Object) As ValueListItem
            Dim it As New ValueListItem(dataValue) : MyBase.Add(it) : Return it
        End Function
        Public Sub AddRange(items As ValueListItem())
            For Each it In items : MyBase.Add(it) : Next
        End Sub
    End Class

    Public Class ValueList
        Public Sub New()
        End Sub
        Public Sub New(contextID As Integer)
        End Sub
        Public ReadOnly Property ValueListItems As New ValueListItemsCollection With {.ValueList = Me}
        Public Property Key As String = ""
        Public Property Appearance As New Appearance
        Public Property ItemHeight As Integer
        Public Property MaxDropDownItems As Integer
        Public Property DropDownListAlignment As DropDownListAlignment
        Public Property SelectedIndex As Integer = -1
    End Class

    Public Class ValueListsCollection
        Inherits List(Of ValueList)
        Public Overloads Function Add(key As String) As ValueList
            Dim v As New ValueList With {.Key = key} : MyBase.Add(v) : Return v
        End Function
        Public Overloads Function Exists(key As String) As Boolean
            Return Me.Any(Function(v) String.Equals(v.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Default Public Overloads ReadOnly Property Item(key As String) As ValueList
            Get
                Return Me.First(Function(v) String.Equals(v.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    ' A UI element is a point on a control; GetContext answers what lies under it (grid row, cell or column).
    Public Class UIElement
        Friend Resolver As Func(Of Point, Type, Object)
        Friend At As Point
        Public Property Rect As Rectangle
        Public Property Parent As UIElement
        Public Property Control As Control
        ''' <summary>
        ''' Any point gives a new child element that takes the point as it is, with Rect left empty
        ''' and no check that the point lies inside; Infragistics instead returns the deepest
        ''' existing element containing the point, or null when none does.
        ''' </summary>
        Public Function ElementFromPoint(p As Point) As UIElement
            Return New UIElement With {.Resolver = Resolver, .At = p, .Control = Control, .Parent = Me}
        End Function
        Public Function GetContext(t As Type) As Object
            If Resolver Is Nothing Then Return Nothing
            Return Resolver(At, t)
        End Function
        ''' <summary>
        ''' includeParents is ignored, so this is the same lookup as the one-argument form; in
        ''' Infragistics, True lets the search go on up through the parent elements.
        ''' </summary>
        Public Function GetContext(t As Type, includeParents As Boolean) As Object
            Return GetContext(t)
        End Function
    End Class

    Public Class UIElementEventArgs
        Inherits EventArgs
        Public Sub New(el As UIElement)
            Element = el
        End Sub
        Public ReadOnly Property Element As UIElement
    End Class

End Namespace
