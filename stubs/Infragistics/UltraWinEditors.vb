' Stands in for Infragistics' WinForms controls: Infragistics.Win.UltraWinEditors (text, combo, check and numeric
' editors, option set, picture box) on TextBox, ComboBox, CheckBox, NumericUpDown, radio buttons and PictureBox.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinEditors


    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _app As Appearance
        Public Event ValueChanged As EventHandler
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
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
        ' A text box takes no transparent back colour; such a colour leaves its own.
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(v As Color)
                If v.A = 255 OrElse v = Color.Empty Then MyBase.BackColor = v
            End Set
        End Property
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(v As Object)
                Text = If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
            End Set
        End Property
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return If(MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None, UIElementBorderStyle.None, UIElementBorderStyle.Default)
            End Get
            Set(v As UIElementBorderStyle)
                MyBase.BorderStyle = If(v = UIElementBorderStyle.None, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Return Focused
            End Get
        End Property
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property TextRenderingMode As TextRenderingMode
        ''' <summary>
        ''' NullText is only stored in this stub and never shown. The real editor displays it in
        ''' place of an empty value.
        ''' </summary>
        Public Property NullText As String = ""
        Public Property AlwaysInEditMode As Boolean
        Public Property UseAppStyling As Boolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ValueListItem As Object
    End Class

    Public Class UltraComboEditor
        Inherits ComboBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _app As Appearance, _items As ValueListItemsCollection
        Public Event ValueChanged As EventHandler
        Public Event SelectionChanged As EventHandler
        Public Event BeforeDropDown As CancelEventHandler
        Public Event AfterCloseUp As EventHandler
        Public Sub New()
            Appearance = New Appearance
            _items = ValueList.ValueListItems
            AddHandler _items.ListChanged, AddressOf Reload
        End Sub
        ' The items are value-list items; the combo shows their display texts.
        Public Shadows ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property
        Private Sub Reload(s As Object, e As ListChangedEventArgs)
            If DataSource IsNot Nothing Then Return
            Dim sel = SelectedIndex
            MyBase.Items.Clear()
            For Each it In _items : MyBase.Items.Add(it) : Next
            If sel < MyBase.Items.Count Then SelectedIndex = sel
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app
            End Get
            Set(a As Appearance)
                _app = a : a?.Bind(Sub(x) x.ToControl(Me))
            End Set
        End Property
        Public Shadows Property SelectedItem As ValueListItem
            Get
                Return TryCast(MyBase.SelectedItem, ValueListItem)
            End Get
            Set(v As ValueListItem)
                MyBase.SelectedItem = v
            End Set
        End Property
        Public Property Value As Object
            Get
                If DataSource IsNot Nothing Then Return SelectedValue
                If SelectedItem IsNot Nothing Then Return SelectedItem.DataValue
                Return If(Text = "", Nothing, Text)
            End Get
            Set(v As Object)
                If DataSource IsNot Nothing Then
                    SelectedValue = v
                    Return
                End If
                Dim i = _items.ToList().FindIndex(Function(x) Object.Equals(x.DataValue, v) OrElse (v IsNot Nothing AndAlso x.DataValue IsNot Nothing AndAlso x.DataValue.ToString() = v.ToString()))
                SelectedIndex = i
                If i < 0 AndAlso MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then Text = If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
            End Set
        End Property
        ' An index past the items is ignored, so a handler may pick the first item of a list not filled yet.
        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(v As Integer)
                If v < MyBase.Items.Count Then MyBase.SelectedIndex = v
            End Set
        End Property
        Public Shadows Property DropDownStyle As DropDownStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, DropDownStyle.DropDownList, DropDownStyle.DropDown)
            End Get
            Set(v As DropDownStyle)
                MyBase.DropDownStyle = If(v = DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
        ''' <summary>
        ''' ReadOnly disables the whole control here, so it greys out and takes no focus. The real
        ''' editor stays enabled and only blocks changes to its value.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return Not Enabled
            End Get
            Set(v As Boolean)
                Enabled = Not v
            End Set
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnTextUpdate(e As EventArgs)
            MyBase.OnTextUpdate(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnDropDown(e As EventArgs)
            ' The Cancel flag a handler sets on these arguments is never read, so the list drops
            ' down anyway. In the real control, setting Cancel in BeforeDropDown stops the
            ' drop-down.
            RaiseEvent BeforeDropDown(Me, New CancelEventArgs)
            MyBase.OnDropDown(e)
        End Sub
        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            MyBase.OnDropDownClosed(e)
            RaiseEvent AfterCloseUp(Me, EventArgs.Empty)
        End Sub
        Public Property IsDroppedDown As Boolean
            Get
                Return DroppedDown
            End Get
            Set(v As Boolean)
                DroppedDown = v
            End Set
        End Property
        Public Sub ToggleDropdown()
            DroppedDown = Not DroppedDown
        End Sub
        Public Function IsItemInList() As Boolean
            Return SelectedIndex >= 0 OrElse FindStringExact(Text) >= 0
        End Function
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property ItemAppearance As New Appearance
        Public Property SyncWithCurrencyManager As Boolean
        Public Property NullText As String = ""
        Public Property AutoComplete As Boolean
        Public ReadOnly Property ValueList As New ValueList
        Public Property TextRenderingMode As TextRenderingMode
        Public Property UseAppStyling As Boolean
        Public Property UseOsThemes As DefaultableBoolean
        ''' <summary>
        ''' LimitToList is only stored here, and any text may be typed. The real editor with
        ''' LimitToList on refuses text that matches no item.
        ''' </summary>
        Public Property LimitToList As Boolean
        Public Shadows Property BorderStyle As UIElementBorderStyle
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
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
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(v As Color)
                BackColor = v
            End Set
        End Property
        Public Property Style As Integer
        Public Property UseAppStyling As Boolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property TextRenderingMode As TextRenderingMode
        Public Property HotTrackAppearance As New Appearance
    End Class

    Public Class UltraNumericEditor
        Inherits NumericUpDown
        Private _app As Appearance
        Public Sub New()
            Maximum = Decimal.MaxValue : Minimum = Decimal.MinValue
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
        Public Shadows Property Value As Object
            Get
                Return MyBase.Value
            End Get
            Set(v As Object)
                ' A null, DBNull or non-numeric value becomes 0 here even when Nullable is set.
                ' The real editor with Nullable on keeps a null value.
                If v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v) Then v = 0
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, CDec(v)))
            End Set
        End Property
        Public Property MaxValue As Object
            Get
                Return Maximum
            End Get
            Set(v As Object)
                Maximum = CDec(v)
            End Set
        End Property
        Public Property MinValue As Object
            Get
                Return Minimum
            End Get
            Set(v As Object)
                Minimum = CDec(v)
            End Set
        End Property
        Public Property PromptChar As Char
        ''' <summary>
        ''' MaskInput, FormatString and PromptChar are only stored here. The real editor uses them
        ''' to restrict and format the number it shows.
        ''' </summary>
        Public Property MaskInput As String
        Public Property FormatString As String
        Public Property Nullable As Boolean
        Public Property NullText As String = ""
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property UseAppStyling As Boolean
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Sub SelectAll()
            [Select](0, Text.Length)
        End Sub
    End Class


    ' The items become radio buttons; the value is the data value of the checked one.
    Public Class UltraOptionSet
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _items As New ValueListItemsCollection
        Private _index As Integer = -1
        Public Event ValueChanged As EventHandler
        Public Sub New()
            AddHandler _items.ListChanged, Sub(s, e) Rebuild()
        End Sub
        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property
        Private Sub Rebuild()
            Controls.Clear()
            For i = 0 To _items.Count - 1
                Dim k = i
                Dim rb As New RadioButton With {.Text = _items(i).DisplayText, .AutoSize = True, .Checked = i = _index}
                AddHandler rb.CheckedChanged, Sub(s, e) If rb.Checked Then CheckedIndex = k
                Controls.Add(rb)
            Next
        End Sub
        Public Property CheckedIndex As Integer
            Get
                Return _index
            End Get
            Set(v As Integer)
                If v = _index Then Return
                _index = v
                For i = 0 To Controls.Count - 1 : DirectCast(Controls(i), RadioButton).Checked = i = v : Next
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property CheckedItem As ValueListItem
            Get
                Return If(_index >= 0 AndAlso _index < _items.Count, _items(_index), Nothing)
            End Get
            Set(v As ValueListItem)
                CheckedIndex = _items.IndexOf(v)
            End Set
        End Property
        Public Property Value As Object
            Get
                Return CheckedItem?.DataValue
            End Get
            Set(v As Object)
                CheckedIndex = _items.ToList().FindIndex(Function(x) Object.Equals(x.DataValue, v) OrElse (v IsNot Nothing AndAlso x.DataValue IsNot Nothing AndAlso x.DataValue.ToString() = v.ToString()))
            End Set
        End Property
        Public Property Appearance As New Appearance
        Public Property ItemAppearance As New Appearance
        Public Property BorderStyle2 As UIElementBorderStyle
        Public Property UseAppStyling As Boolean
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox
        Private _app As Appearance
        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
            Appearance = New Appearance
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app
            End Get
            Set(a As Appearance)
                _app = a : a?.Bind(Sub(x) If x.BackColor <> Color.Empty Then BackColor = x.BackColor)
            End Set
        End Property
        ' Takes an image or its bytes.
        Public Shadows Property Image As Object
            Get
                Return MyBase.Image
            End Get
            Set(v As Object)
                If TypeOf v Is Byte() Then
                    Dim b = DirectCast(v, Byte())
                    MyBase.Image = If(b.Length = 0, Nothing, System.Drawing.Image.FromStream(New IO.MemoryStream(b)))
                Else
                    MyBase.Image = TryCast(v, Image)
                End If
            End Set
        End Property
        Public Property ScaleImage As ScaleImage
        Public Property BorderShadowColor As Color
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ImageTransparentColor As Color
        Public Property UseAppStyling As Boolean
    End Class
End Namespace
