' Stands in for Infragistics' WinForms controls: UltraCombo and UltraDropDown, a text box with a drop-down
' DataGridView of the bound rows; the value is the ValueMember of the chosen row.
Imports System.ComponentModel
Imports System.Data
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid
    ''' <summary>
    ''' UltraDropDownBase keeps the chosen row in _sel and that row's ValueMember value in chosen.
    ''' When a filter or reset rebuilds the list's DataGridView rows, KeepChosen finds the row again
    ''' by that value, and if no row holds it, it hands the value to ChosenOut. OnBound clears the
    ''' choice, refills the lists of the columns in Users and makes the view a read-only, full-row
    ''' list. UltraCombo puts that view in a ToolStripDropDown beside a TextBox. Setting Value,
    ''' typing, arrow keys and clicks all go through SelectRow and raise ValueChanged only when
    ''' Value really changes. ShowText sets settingText so that OnTextTyped ignores text the code
    ''' writes itself.
    ''' </summary>
    Public Class UltraDropDownBase
        Inherits UltraGridBase
        Private _sel As UltraGridRow, chosen As Object
        Friend ReadOnly Users As New List(Of UltraGridColumn)
        Public Property ValueMember As String = ""
        Public Property DisplayMember As String = ""
        Public Property DropDownWidth As Integer
        Public Property MaxDropDownItems As Integer = 8
        Public Property DropDownStyle As UltraComboStyle
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property AlwaysInEditMode As Boolean
        Public Property LimitToList As Boolean
        Public Property AutoEdit As Boolean = True
        Public Property DropDownRows As Integer
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property BorderStyle2 As UIElementBorderStyle
        Public Property SelectedRow As UltraGridRow
            Get
                KeepChosen()
                Return _sel
            End Get
            Set(r As UltraGridRow)
                SelectRow(r)
            End Set
        End Property
        Public Overrides Property ActiveRow As UltraGridRow
            Get
                KeepChosen()
                Return _sel
            End Get
            Set(r As UltraGridRow)
                SelectRow(r)
            End Set
        End Property
        Friend Function CellValue(r As UltraGridRow, member As String) As Object
            If r Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(member) Then Return r.Cells(0).Value
            Return r.Cells(member).Value
        End Function
        Friend Function FindRow(member As String, v As Object, textMatch As Boolean) As UltraGridRow
            If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            For Each r In Rows.AllRows()
                Dim x = CellValue(r, member)
                If x Is Nothing OrElse IsDBNull(x) Then Continue For
                If textMatch Then
                    If String.Equals(x.ToString(), v.ToString(), StringComparison.CurrentCultureIgnoreCase) Then Return r
                ElseIf Object.Equals(x, v) OrElse x.ToString() = v.ToString() Then
                    Return r
                End If
            Next
            Return Nothing
        End Function
        ' Makes a row the chosen one: its row in the list becomes current and RowSelected follows.
        Friend Overridable Sub SelectRow(r As UltraGridRow)
            If r Is _sel Then Return
            _sel = r : chosen = CellValue(r, ValueMember)
            If r IsNot Nothing AndAlso r.VRow IsNot Nothing AndAlso r.VRow.Index >= 0 Then
                Dim c = r.VRow.Cells.Cast(Of DataGridViewCell)().FirstOrDefault(Function(x) x.Visible)
                If c IsNot Nothing Then
                    Try : View.CurrentCell = c : Catch ex As InvalidOperationException : End Try
                End If
            End If
            RaiseRowSelected(r)
        End Sub
        ' A filter or reset of the list makes its rows anew: the chosen row is found again by its value.
        Private Sub KeepChosen()
            If _sel Is Nothing OrElse (_sel.VRow IsNot Nothing AndAlso _sel.VRow.Index >= 0 AndAlso _sel.VRow.DataGridView Is View) Then Return
            _sel = FindRow(ValueMember, chosen, False)
            If _sel Is Nothing Then ChosenOut(chosen)
        End Sub
        ' The chosen row's value when no row of the list shows it any more.
        Friend Overridable Sub ChosenOut(v As Object)
        End Sub
        Protected Overrides Sub OnBound()
            _sel = Nothing
            For Each u In Users.ToList() : u.FillList() : Next
            View.ReadOnly = True
            View.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            View.RowHeadersVisible = False
            View.AllowUserToDeleteRows = False
        End Sub
    End Class

    Public Class UltraDropDown
        Inherits UltraDropDownBase
        ''' <summary>
        ''' Always False in this stub, which never drops this list down itself; in Infragistics it
        ''' reports whether the drop-down is open.
        ''' </summary>
        Public ReadOnly Property IsDroppedDown As Boolean
            Get
                Return False
            End Get
        End Property
        Public Sub New()
            Visible = False
        End Sub
    End Class

    Public Class UltraCombo
        Inherits UltraDropDownBase
        Public ReadOnly Textbox As New TextBox With {.BorderStyle = BorderStyle.None}
        Private ReadOnly btn As New Button With {.Text = "▾", .Dock = DockStyle.Right, .Width = 18, .FlatStyle = FlatStyle.Flat, .TabStop = False}
        Private ReadOnly popup As New ToolStripDropDown With {.AutoSize = False, .Padding = Padding.Empty}
        Private _value As Object, settingText As Boolean, _ro As Boolean, _app As Appearance
        Public Event ValueChanged As EventHandler

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            Size = New Size(120, 22)
            Textbox.Dock = DockStyle.Fill
            Controls.Add(Textbox) : Controls.Add(btn)
            popup.Items.Add(New ToolStripControlHost(View) With {.AutoSize = False, .Margin = Padding.Empty, .Padding = Padding.Empty, .ControlAlign = ContentAlignment.TopLeft}) ' at the corner: Mono centres a host by its former size
            AddHandler btn.Click, Sub(s, e) ToggleDropdown()
            AddHandler Textbox.TextChanged, AddressOf OnTextTyped
            AddHandler Textbox.KeyDown, AddressOf OnBoxKeyDown
            AddHandler Textbox.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler Textbox.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler View.CellClick, Sub(s, e) If e.RowIndex >= 0 Then Pick(View.Rows(e.RowIndex))
            AddHandler View.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter AndAlso View.CurrentRow IsNot Nothing Then Pick(View.CurrentRow) : e.Handled = True
                                         If e.KeyCode = Keys.Escape Then popup.Close()
                                     End Sub
            AddHandler popup.Closed, Sub(s, e)
                                         RaiseCloseUp()
                                         Textbox.Focus()
                                     End Sub
            Appearance = New Appearance
        End Sub
        Public Property Appearance As Appearance
            Get
                Return _app
            End Get
            Set(a As Appearance)
                _app = a : a?.Bind(Sub(x) x.ToControl(Textbox))
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return Textbox.Text
            End Get
            Set(v As String)
                Textbox.Text = v
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _ro
            End Get
            Set(v As Boolean)
                _ro = v : Textbox.ReadOnly = v : btn.Enabled = Not v
            End Set
        End Property
        Public Property CharacterCasing As CharacterCasing
            Get
                Return Textbox.CharacterCasing
            End Get
            Set(v As CharacterCasing)
                Textbox.CharacterCasing = v
            End Set
        End Property
        Public Property NullText As String = ""
        Public Property SelectionStart As Integer
            Get
                Return Textbox.SelectionStart
            End Get
            Set(v As Integer)
                Textbox.SelectionStart = v
            End Set
        End Property
        Public Property SelectionLength As Integer
            Get
                Return Textbox.SelectionLength
            End Get
            Set(v As Integer)
                Textbox.SelectionLength = v
            End Set
        End Property
        Public Property SelectedText As String
            Get
                Return Textbox.SelectedText
            End Get
            Set(v As String)
                Textbox.SelectedText = v
            End Set
        End Property
        Public Sub SelectAll()
            Textbox.SelectAll()
        End Sub
        Public Overloads Sub [Select](start As Integer, length As Integer)
            Textbox.Select(start, length)
        End Sub

        ' The value is the ValueMember of the chosen row; once there is a list, a value no row holds leaves no value and
        ' no text. Before that a value is kept as given and shown as text (an empty one is no value).
        Public Property Value As Object
            Get
                If SelectedRow IsNot Nothing Then Return CellValue(SelectedRow, ValueMember)
                Return _value
            End Get
            Set(v As Object)
                Dim r = FindRow(ValueMember, v, False)
                Dim old = Value
                If r Is Nothing AndAlso DataSource IsNot Nothing Then v = Nothing
                _value = If(r Is Nothing AndAlso Not "".Equals(v), v, Nothing)
                MyBase.SelectRow(r)
                ShowText(If(r IsNot Nothing, DisplayOf(r), If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())))
                If Not Object.Equals(old, Value) Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Friend Overrides Sub ChosenOut(v As Object)
            _value = v
        End Sub
        Private Function DisplayOf(r As UltraGridRow) As String
            Dim v = CellValue(r, If(DisplayMember <> "", DisplayMember, ValueMember))
            Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
        End Function
        Private Sub ShowText(t As String)
            settingText = True
            Try : Textbox.Text = t : Finally : settingText = False : End Try
        End Sub
        Friend Overrides Sub SelectRow(r As UltraGridRow)
            If r Is SelectedRow Then Return
            Dim old = Value
            _value = Nothing
            MyBase.SelectRow(r)
            ShowText(If(r Is Nothing, "", DisplayOf(r)))
            If Not Object.Equals(old, Value) Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
        Private Sub OnTextTyped(s As Object, e As EventArgs)
            OnTextChanged(e)
            If settingText Then Return
            Dim old = Value
            Dim r = FindRow(If(DisplayMember <> "", DisplayMember, ValueMember), Textbox.Text, True)
            _value = If(r Is Nothing, If(Textbox.Text = "", Nothing, CObj(Textbox.Text)), Nothing)
            MyBase.SelectRow(r)
            If Not Object.Equals(old, Value) Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
        Private Sub Pick(vr As DataGridViewRow)
            SelectRow(RowOf(vr))
            popup.Close()
        End Sub
        Private Sub OnBoxKeyDown(s As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ToggleDropdown() : e.Handled = True
            ElseIf (e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up) AndAlso Not _ro AndAlso Rows.Count > 0 Then
                ' The arrows step through the rows.
                Dim i = If(SelectedRow Is Nothing, -1, Rows.IndexOf(SelectedRow)) + If(e.KeyCode = Keys.Down, 1, -1)
                SelectRow(Rows(Math.Max(0, Math.Min(Rows.Count - 1, i)))) : e.Handled = True
            End If
        End Sub
        Public Function IsItemInList() As Boolean
            Return SelectedRow IsNot Nothing OrElse FindRow(If(DisplayMember <> "", DisplayMember, ValueMember), Textbox.Text, True) IsNot Nothing
        End Function
        Public Function IsItemInList(text As String) As Boolean
            Return FindRow(If(DisplayMember <> "", DisplayMember, ValueMember), text, True) IsNot Nothing
        End Function
        Public ReadOnly Property IsDroppedDown As Boolean
            Get
                Return popup.Visible
            End Get
        End Property
        Public Sub ToggleDropdown()
            If popup.Visible Then popup.Close() : Return
            If _ro OrElse Not RaiseBeforeDropDown() Then Return
            Dim w = Math.Max(Width, DropDownWidth)
            Dim h = View.ColumnHeadersHeight + Math.Max(1, Math.Min(Rows.Count, MaxDropDownItems)) * View.RowTemplate.Height + 4
            popup.Size = New Size(w, h) : popup.Items(0).Size = popup.Size
            popup.Show(Me, New Point(0, Height))
            View.Focus()
            RaiseAfterDropDown()
        End Sub
        Public Sub CloseUp()
            popup.Close()
        End Sub
        Public Property Editor As Object
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Textbox.Focus()
        End Sub
        Protected Overrides Sub OnBound()
            MyBase.OnBound()
            _value = Nothing
            ShowText("")
        End Sub
    End Class
End Namespace
