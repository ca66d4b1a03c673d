' Stands in for Infragistics' WinForms controls: UltraGridBase and UltraGrid with their rows and
' cells, on a WinForms DataGridView.
Imports System.ComponentModel
Imports System.Data
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid
    Public Class UltraGridBase
        Inherits UserControl
        Implements ISupportInitialize
        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub; in Infragistics they bracket designer
        ''' initialisation, and the grid defers its layout work until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Friend ReadOnly View As New GridView
        Friend BoundView As DataView
        Friend BoundList As Object
        Private _ds As Object, _dm As String = "", binding As Boolean, suppress As Integer
        Private lastRow As DataGridViewRow, editCtl As Control, checkedEdit As Boolean, keepSelected As List(Of DataGridViewRow), watched As New HashSet(Of DataView)

        Public Event InitializeLayout As InitializeLayoutEventHandler
        Public Event InitializeRow As InitializeRowEventHandler
        Public Event AfterCellUpdate As CellEventHandler
        Public Event BeforeCellUpdate As BeforeCellUpdateEventHandler
        Public Event CellChange As CellEventHandler
        Public Event AfterRowActivate As EventHandler
        Public Event BeforeCellActivate As CancelableCellEventHandler
        Public Event AfterCellActivate As EventHandler
        Public Event ClickCellButton As CellEventHandler
        Public Event DoubleClickRow As DoubleClickRowEventHandler
        Public Event DoubleClickCell As DoubleClickCellEventHandler
        Public Event BeforeRowsDeleted As BeforeRowsDeletedEventHandler
        Public Event AfterRowsDeleted As EventHandler
        Public Event AfterRowInsert As RowEventHandler
        Public Event AfterRowUpdate As RowEventHandler
        Public Event CellDataError As CellDataErrorEventHandler
        Public Event AfterSelectChange As AfterSelectChangeEventHandler
        Public Event AfterEnterEditMode As EventHandler
        Public Event AfterExitEditMode As EventHandler
        Public Event BeforeEnterEditMode As CancelEventHandler
        ''' <summary>
        ''' AfterRowFilterChanged is never raised by this stub. Infragistics raises it after the
        ''' user changes a column's row filter.
        ''' </summary>
        Public Event AfterRowFilterChanged As AfterRowFilterChangedEventHandler
        Public Event AfterColPosChanged As AfterColPosChangedEventHandler
        Public Event InitializePrint As InitializePrintEventHandler
        Public Event RowSelected As RowSelectedEventHandler
        Public Event BeforeDropDown As CancelEventHandler
        Public Event AfterDropDown As EventHandler
        Public Event AfterCloseUp As EventHandler

        Public Sub New()
            View.BindingContext = New BindingContext()
            View.AllowUserToAddRows = False
            View.EnableHeadersVisualStyles = False
            View.BackgroundColor = SystemColors.Window
            View.RowHeadersWidth = 24
            View.Dock = DockStyle.Fill
            DisplayLayout = New UltraGridLayout(Me)
            Rows = New RowsCollection(Me, Nothing, Nothing)
            Selected = New SelectedObjects(Me)
            AddHandler View.CurrentCellChanged, AddressOf OnCurrentCell
            ' BeforeCellActivate is raised from the view's CellEnter, which cannot be cancelled,
            ' so setting Cancel has no effect in this stub. In Infragistics, a cancel keeps the
            ' cell from being activated.
            AddHandler View.CellEnter, Sub(s, e) If Not binding Then RaiseEvent BeforeCellActivate(Me, New CancelableCellEventArgs(CellAt(e.RowIndex, e.ColumnIndex)))
            AddHandler View.SelectionChanged, Sub(s, e) If Not binding Then RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs(GetType(UltraGridRow)))
            AddHandler View.RowsRemoved, AddressOf OnRowsRemoved
            AddHandler View.CellDoubleClick, AddressOf OnCellDoubleClick
            AddHandler View.RowHeaderMouseDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(RowOf(View.Rows(e.RowIndex))))
            AddHandler View.CellContentClick, AddressOf OnCellContentClick
            AddHandler View.CellValidating, AddressOf OnCellValidating
            AddHandler View.CellValueChanged, AddressOf OnCellValueChanged
            AddHandler View.CurrentCellDirtyStateChanged, AddressOf OnDirty
            AddHandler View.EditingControlShowing, AddressOf OnEditingControl
            AddHandler View.CellBeginEdit, Sub(s, e)
                                               checkedEdit = False
                                               Dim c As New CancelEventArgs
                                               RaiseEvent BeforeEnterEditMode(Me, c) : e.Cancel = c.Cancel
                                           End Sub
            AddHandler View.CellEndEdit, Sub(s, e) RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
            AddHandler View.DataError, Sub(s, e)
                                           e.ThrowException = False
                                           If (e.Context And (DataGridViewDataErrorContexts.Commit Or DataGridViewDataErrorContexts.Parsing)) <> 0 Then RaiseEvent CellDataError(Me, New CellDataErrorEventArgs)
                                       End Sub
            AddHandler View.RowsAdded, AddressOf OnRowsAdded
            AddHandler View.DataBindingComplete, Sub(s, e) Relink()
            AddHandler View.CellFormatting, AddressOf OnCellFormatting
            AddHandler View.UserAddedRow, Sub(s, e) RaiseEvent AfterRowInsert(Me, New RowEventArgs(RowOf(View.Rows(Math.Max(0, e.Row.Index - 1)))))
            AddHandler View.RowValidated, Sub(s, e) If e.RowIndex >= 0 AndAlso e.RowIndex < View.Rows.Count AndAlso View.IsCurrentRowDirty Then RaiseEvent AfterRowUpdate(Me, New RowEventArgs(RowOf(View.Rows(e.RowIndex))))
            AddHandler View.ColumnDisplayIndexChanged, Sub(s, e) RaiseEvent AfterColPosChanged(Me, New AfterColPosChangedEventArgs)
            AddHandler View.KeyDown, AddressOf OnViewKeyDown
            AddHandler View.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler View.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler View.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler View.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler View.Click, Sub(s, e) OnClick(e)
            AddHandler View.DoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public ReadOnly Property Rows As RowsCollection
        Public ReadOnly Property Selected As SelectedObjects

        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(v As Object)
                _ds = v : Bind()
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return _dm
            End Get
            Set(v As String)
                _dm = If(v, "") : If _ds IsNot Nothing Then Bind()
            End Set
        End Property
        Public Sub SetDataBinding(ds As Object, member As String)
            _ds = ds : _dm = If(member, "") : Bind()
        End Sub
        ''' <summary>
        ''' hideNewColumns is ignored here, so this overload binds exactly like the two-argument
        ''' one. In Infragistics, True hides columns that the existing layout does not already
        ''' define.
        ''' </summary>
        Public Sub SetDataBinding(ds As Object, member As String, hideNewColumns As Boolean)
            SetDataBinding(ds, member)
        End Sub
        Public Sub DataBind()
            Bind()
        End Sub

        ' Binds the view: a DataSet gives its table (DataMember, else the first) as the first band and its
        ' relations as child bands. InitializeLayout follows, then InitializeRow for each row.
        Friend Sub Bind()
            binding = True
            Try
                Dim src = _ds, tbl As DataTable = Nothing
                If TypeOf src Is DataSet Then
                    Dim ds = DirectCast(src, DataSet)
                    tbl = If(_dm <> "" AndAlso ds.Tables.Contains(_dm), ds.Tables(_dm), If(ds.Tables.Count > 0, ds.Tables(0), Nothing))
                    src = tbl
                End If
                If TypeOf src Is DataTable Then tbl = DirectCast(src, DataTable) : BoundView = tbl.DefaultView
                If TypeOf src Is DataView Then BoundView = DirectCast(src, DataView) : tbl = BoundView.Table
                If tbl Is Nothing Then BoundView = Nothing
                BoundList = If(BoundView, src)
                View.DataSource = Nothing
                View.Columns.Clear()
                If BoundView IsNot Nothing AndAlso watched.Add(BoundView) Then AddHandler BoundView.ListChanged, AddressOf OnListChanging ' before the view's own handler
                If TypeOf src Is DataTable OrElse TypeOf src Is DataView OrElse Not TypeOf _ds Is DataSet Then View.DataMember = If(TypeOf _ds Is DataSet OrElse TypeOf _ds Is DataTable, "", _dm)
                View.DataSource = BoundList
                Dim b0 = DisplayLayout.Bands(0)
                b0.Table = tbl : b0.Relation = Nothing : b0.Key = If(tbl?.TableName, If(_dm, ""))
                ' A table of the same columns keeps the band's columns with their settings (Relink joins them to the new ones).
                Dim keys = View.Columns.Cast(Of DataGridViewColumn)().Select(AddressOf KeyOf).ToList()
                If Not b0.Columns.List.Select(Function(c) c.Key).SequenceEqual(keys, StringComparer.OrdinalIgnoreCase) Then
                    b0.Columns.List.Clear()
                    For Each dc As DataGridViewColumn In View.Columns
                        b0.Columns.List.Add(New UltraGridColumn(b0, KeyOf(dc), dc))
                        If DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select Then dc.SortMode = DataGridViewColumnSortMode.NotSortable
                    Next
                End If
                View.ColumnHeadersVisible = b0.ColHeadersVisible
                DisplayLayout.Override.ApplyClickAction()
                If b0.Override.Grid Is Me Then b0.Override.ApplyClickAction()
                While DisplayLayout.Bands.Count > 1 : DisplayLayout.Bands.RemoveAt(1) : End While
                If tbl IsNot Nothing Then AddChildBands(tbl)
            Finally
                binding = False
            End Try
            Relink()
            If _ds IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout)) ' no source, no band to lay out
            FireInitializeRows()
            OnBound()
        End Sub
        ' A sort or filter of the bound view makes the grid columns anew: the band's columns are joined to the
        ' new ones and their settings given again.
        Private Shared Function KeyOf(x As DataGridViewColumn) As String
            Return If(String.IsNullOrEmpty(x.DataPropertyName), x.Name, x.DataPropertyName)
        End Function
        Private Sub Relink()
            If binding OrElse View.DataSource Is Nothing Then Return
            Dim moved As New List(Of UltraGridColumn)
            For Each c In DisplayLayout.Bands(0).Columns.List
                Dim same = View.Columns.Cast(Of DataGridViewColumn)().Where(Function(x) String.Equals(KeyOf(x), c.Key, StringComparison.OrdinalIgnoreCase)).ToList()
                If c.Col IsNot Nothing AndAlso View.Columns.Contains(c.Col) Then
                    For Each x In same.Where(Function(y) y IsNot c.Col) : View.Columns.Remove(x) : Next
                    Continue For
                End If
                Dim dc = same.FirstOrDefault()
                If dc Is Nothing Then
                    dc = New DataGridViewTextBoxColumn With {.Name = c.Key, .HeaderText = c.Key}
                    View.Columns.Add(dc)
                End If
                c.Col = dc : moved.Add(c)
            Next
            If moved.Count = 0 Then Return
            DisplayLayout.Override.ApplyClickAction()
            If DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select Then
                For Each dc As DataGridViewColumn In View.Columns : dc.SortMode = DataGridViewColumnSortMode.NotSortable : Next
            End If
            For Each c In moved : c.Attach(c.Col) : Next
            For Each c In moved.Where(Function(x) x.Replay.ContainsKey("Header.VisiblePosition")).OrderBy(Function(x) x.Header._pos).ToList()
                c.Header.VisiblePosition = c.Header._pos
            Next
        End Sub
        ' A value-list column shows the display text of the item whose value the cell holds.
        Private Sub OnCellFormatting(s As Object, e As DataGridViewCellFormattingEventArgs)
            If e.ColumnIndex < 0 OrElse e.Value Is Nothing OrElse IsDBNull(e.Value) Then Return
            Dim t = TryCast(TryCast(View.Columns(e.ColumnIndex), DataGridViewComboBoxColumn)?.DataSource, DataTable)
            If t Is Nothing Then Return
            Dim key = e.Value.ToString()
            Dim hit = t.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r(0).ToString() = key)
            If hit IsNot Nothing Then e.Value = hit(1).ToString() : e.FormattingApplied = True
        End Sub
        ' A text picked from a value-list column's drop-down stands for its item's value.
        Private Function ListValue(col As Integer, v As Object) As Object
            Dim t = TryCast(TryCast(View.Columns(col), DataGridViewComboBoxColumn)?.DataSource, DataTable)
            If t Is Nothing OrElse v Is Nothing OrElse IsDBNull(v) Then Return v
            Dim key = v.ToString()
            If t.Rows.Cast(Of DataRow)().Any(Function(r) r(0).ToString() = key) Then Return v
            Dim hit = t.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r(1).ToString() = key)
            Return If(hit Is Nothing, v, hit(0))
        End Function
        Private Sub AddChildBands(tbl As DataTable)
            For Each rel As DataRelation In tbl.ChildRelations
                Dim b As New UltraGridBand(rel.RelationName, 0) With {.Table = rel.ChildTable, .Relation = rel}
                DisplayLayout.Bands.Add(b)
                For Each c As DataColumn In rel.ChildTable.Columns
                    Dim uc As New UltraGridColumn(b, c.ColumnName, Nothing) : b.Columns.List.Add(uc) : uc.Header.Caption = c.Caption
                Next
                If rel.ChildTable IsNot tbl Then AddChildBands(rel.ChildTable)
            Next
        End Sub
        Protected Overridable Sub OnBound()
        End Sub
        Friend Sub FireInitializeRows(Optional re As Boolean = False)
            For Each r In Rows.AllRows()
                RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r, re))
            Next
        End Sub
        ' DataGridView selects only the row that becomes current when a row is removed; the grid keeps the other
        ' selected rows selected.
        Private Sub OnListChanging(s As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemDeleted AndAlso s Is BoundView Then KeepSelectedBut(e.NewIndex)
        End Sub
        Friend Sub KeepSelectedBut(index As Integer)
            keepSelected = View.SelectedRows.Cast(Of DataGridViewRow)().Where(Function(r) r.Index <> index).ToList()
        End Sub
        Private Sub OnRowsRemoved(s As Object, e As DataGridViewRowsRemovedEventArgs)
            Dim keep = keepSelected
            keepSelected = Nothing
            If keep Is Nothing Then Return
            For Each r In View.SelectedRows.Cast(Of DataGridViewRow)().Where(Function(x) Not keep.Contains(x)).ToList() : r.Selected = False : Next
            For Each r In keep.Where(Function(x) x.DataGridView Is View AndAlso Not x.Selected) : r.Selected = True : Next
        End Sub
        Private Sub OnRowsAdded(s As Object, e As DataGridViewRowsAddedEventArgs)
            If binding Then Return
            For i = e.RowIndex To e.RowIndex + e.RowCount - 1
                If i < View.Rows.Count AndAlso Not View.Rows(i).IsNewRow Then RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(RowOf(View.Rows(i)), False))
            Next
        End Sub

        Friend Function RowOf(vr As DataGridViewRow) As UltraGridRow
            If vr Is Nothing Then Return Nothing
            Dim r = TryCast(vr.Tag, UltraGridRow)
            If r Is Nothing Then r = New UltraGridRow(Me, vr, Nothing, DisplayLayout.Bands(0), Nothing) : vr.Tag = r
            Return r
        End Function
        Friend Function CellAt(row As Integer, col As Integer) As UltraGridCell
            If row < 0 OrElse col < 0 OrElse row >= View.Rows.Count Then Return Nothing
            Dim c = ColumnOf(View.Columns(col))
            Return If(c Is Nothing, Nothing, RowOf(View.Rows(row)).Cells(c))
        End Function
        Friend Function ColumnOf(dc As DataGridViewColumn) As UltraGridColumn
            Return DisplayLayout.Bands(0).Columns.List.FirstOrDefault(Function(c) c.Col Is dc)
        End Function
        ' What lies under a point of the control: a row, a cell or a column.
        Friend Function HitContext(p As Point, t As Type) As Object
            Dim vp = View.PointToClient(PointToScreen(p))
            Dim h = View.HitTest(vp.X, vp.Y)
            If t Is GetType(UltraGridRow) AndAlso h.RowIndex >= 0 Then Return RowOf(View.Rows(h.RowIndex))
            If t Is GetType(UltraGridCell) Then Return CellAt(h.RowIndex, h.ColumnIndex)
            If t Is GetType(UltraGridColumn) AndAlso h.ColumnIndex >= 0 Then Return ColumnOf(View.Columns(h.ColumnIndex))
            If t Is GetType(ColumnHeader) AndAlso h.ColumnIndex >= 0 AndAlso h.RowIndex = -1 Then Return ColumnOf(View.Columns(h.ColumnIndex))?.Header
            Return Nothing
        End Function

        Public Overridable Property ActiveRow As UltraGridRow
            Get
                Return RowOf(View.CurrentRow)
            End Get
            Set(r As UltraGridRow)
                If r Is Nothing Then View.CurrentCell = Nothing : Return
                If r.VRow Is Nothing OrElse r.VRow.Index < 0 Then Return
                Dim keep = View.CurrentCell
                Dim target = If(keep IsNot Nothing AndAlso keep.Visible, r.VRow.Cells(keep.ColumnIndex), r.VRow.Cells.Cast(Of DataGridViewCell)().FirstOrDefault(Function(c) c.Visible))
                If target IsNot Nothing Then View.CurrentCell = target
            End Set
        End Property
        Public Property ActiveCell As UltraGridCell
            Get
                Dim c = View.CurrentCell
                Return If(c Is Nothing, Nothing, CellAt(c.RowIndex, c.ColumnIndex))
            End Get
            Set(c As UltraGridCell)
                If c Is Nothing Then View.CurrentCell = Nothing Else If c.VCell IsNot Nothing Then View.CurrentCell = c.VCell
            End Set
        End Property
        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Return View.IsCurrentCellInEditMode
            End Get
        End Property

        Private Sub OnCurrentCell(s As Object, e As EventArgs)
            Dim r = View.CurrentRow
            If binding Then lastRow = r : Return
            If r IsNot lastRow Then
                lastRow = r
                If r IsNot Nothing Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            End If
            If View.CurrentCell IsNot Nothing Then RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
        End Sub
        Private Sub OnCellDoubleClick(s As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(RowOf(View.Rows(e.RowIndex))))
            Dim c = CellAt(e.RowIndex, e.ColumnIndex)
            If c IsNot Nothing Then RaiseEvent DoubleClickCell(Me, New DoubleClickCellEventArgs(c))
        End Sub
        Private Sub OnCellContentClick(s As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso TypeOf View.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then
                RaiseEvent ClickCellButton(Me, New CellEventArgs(CellAt(e.RowIndex, e.ColumnIndex)))
            End If
        End Sub
        Private Sub OnCellValidating(s As Object, e As DataGridViewCellValidatingEventArgs)
            If e.RowIndex >= 0 Then CheckCellUpdate(e.FormattedValue)
        End Sub
        ' Raises BeforeCellUpdate once for an edited cell before its value is committed; a cancel undoes the edit.
        Private Function CheckCellUpdate(newValue As Object) As Boolean
            If checkedEdit OrElse Not View.IsCurrentCellInEditMode Then Return True
            Dim c = ActiveCell
            If c Is Nothing OrElse String.Equals(Convert.ToString(View.CurrentCell.FormattedValue), Convert.ToString(newValue)) Then Return True
            checkedEdit = True
            Dim a As New BeforeCellUpdateEventArgs(c, ListValue(View.CurrentCell.ColumnIndex, newValue))
            RaiseEvent BeforeCellUpdate(Me, a)
            If a.Cancel Then View.CancelEdit()
            Return Not a.Cancel
        End Function
        Friend Function EndCellEdit() As Boolean
            If View.IsCurrentCellInEditMode Then CheckCellUpdate(View.CurrentCell.EditedFormattedValue)
            Return View.EndEdit()
        End Function
        Private Sub OnCellValueChanged(s As Object, e As DataGridViewCellEventArgs)
            If suppress > 0 OrElse binding OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c = CellAt(e.RowIndex, e.ColumnIndex)
            If c Is Nothing Then Return
            Dim lv = ListValue(e.ColumnIndex, View.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            If lv IsNot View.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Then
                suppress += 1
                Try : c.Store(lv) : Finally : suppress -= 1 : End Try
            End If
            Dim dd = TryCast(View.Columns(e.ColumnIndex).Tag, UltraDropDownBase)
            If dd IsNot Nothing Then dd.RaiseRowSelected(dd.FindRow(dd.ValueMember, c.Value, False))
            RaiseEvent AfterCellUpdate(Me, New CellEventArgs(c))
        End Sub
        Private Sub OnDirty(s As Object, e As EventArgs)
            If TypeOf View.CurrentCell Is DataGridViewCheckBoxCell OrElse TypeOf View.CurrentCell Is DataGridViewComboBoxCell Then
                Dim c = ActiveCell
                If c IsNot Nothing AndAlso View.IsCurrentCellDirty Then RaiseEvent CellChange(Me, New CellEventArgs(c))
                ' A row picked from a drop-down goes to the cell at once.
                If TypeOf View.CurrentCell Is DataGridViewComboBoxCell AndAlso View.IsCurrentCellDirty AndAlso CheckCellUpdate(View.CurrentCell.EditedFormattedValue) Then View.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub
        Private Sub OnEditingControl(s As Object, e As DataGridViewEditingControlShowingEventArgs)
            If editCtl IsNot Nothing Then
                RemoveHandler editCtl.TextChanged, AddressOf OnEditText : RemoveHandler editCtl.KeyDown, AddressOf OnEditKeyDown
                RemoveHandler editCtl.KeyUp, AddressOf OnEditKeyUp
            End If
            editCtl = e.Control
            AddHandler editCtl.TextChanged, AddressOf OnEditText : AddHandler editCtl.KeyDown, AddressOf OnEditKeyDown
            AddHandler editCtl.KeyUp, AddressOf OnEditKeyUp
            RaiseEvent AfterEnterEditMode(Me, EventArgs.Empty)
        End Sub
        Private Sub OnEditText(s As Object, e As EventArgs)
            If Not View.IsCurrentCellInEditMode OrElse TypeOf View.CurrentCell Is DataGridViewComboBoxCell Then Return
            Dim c = ActiveCell
            If c IsNot Nothing Then RaiseEvent CellChange(Me, New CellEventArgs(c))
        End Sub
        Private Sub OnEditKeyDown(s As Object, e As KeyEventArgs)
            OnKeyDown(e)
        End Sub
        Private Sub OnEditKeyUp(s As Object, e As KeyEventArgs)
            OnKeyUp(e)
        End Sub
        Private Sub OnViewKeyDown(s As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyCode = Keys.Delete AndAlso Not View.IsCurrentCellInEditMode AndAlso View.AllowUserToDeleteRows AndAlso Not View.ReadOnly AndAlso View.SelectedRows.Count > 0 AndAlso TypeOf Me Is UltraGrid Then
                e.Handled = True
                DeleteSelectedRows(True)
            End If
        End Sub

        ' A value goes in as the column's type; the value the cell already holds raises no update.
        Friend Sub SetCellValue(c As UltraGridCell, v As Object, fire As Boolean)
            v = c.ToColumnType(v)
            Dim cur = c.Value
            If Object.Equals(If(IsDBNull(cur), Nothing, cur), If(IsDBNull(v), Nothing, v)) Then Return
            If fire Then
                Dim a As New BeforeCellUpdateEventArgs(c, v)
                RaiseEvent BeforeCellUpdate(Me, a)
                If a.Cancel Then Return
            End If
            suppress += 1
            Try
                c.Store(v)
            Finally
                suppress -= 1
            End Try
            If fire Then RaiseEvent AfterCellUpdate(Me, New CellEventArgs(c))
        End Sub

        Public Function PerformAction(action As UltraGridAction) As Boolean
            Return PerformAction(action, False, False)
        End Function
        Public Function PerformAction(action As UltraGridAction, shift As Boolean, ctrl As Boolean) As Boolean
            Dim cur = View.CurrentCell
            Select Case action
                ' EnterEditModeAndDropdown only begins the edit here and opens no drop-down. In
                ' Infragistics it also drops down the cell's list.
                Case UltraGridAction.EnterEditMode, UltraGridAction.EnterEditModeAndDropdown
                    Return cur IsNot Nothing AndAlso View.BeginEdit(True)
                Case UltraGridAction.ExitEditMode, UltraGridAction.ExitEditModeAndCommit
                    Return EndCellEdit()
                Case UltraGridAction.CommitRow
                    UpdateData() : Return True
                Case UltraGridAction.UndoCell, UltraGridAction.UndoRow
                    Return View.CancelEdit()
                Case UltraGridAction.DeleteRows
                    DeleteSelectedRows() : Return True
                Case UltraGridAction.DeactivateCell
                    View.CurrentCell = Nothing : Return True
                Case UltraGridAction.NextCell, UltraGridAction.NextCellByTab, UltraGridAction.PrevCell, UltraGridAction.PrevCellByTab
                    Return MoveCell(If(action = UltraGridAction.NextCell OrElse action = UltraGridAction.NextCellByTab, 1, -1))
                Case UltraGridAction.AboveCell, UltraGridAction.PrevRow, UltraGridAction.AboveRow
                    Return MoveRow(-1)
                Case UltraGridAction.BelowCell, UltraGridAction.NextRow, UltraGridAction.BelowRow
                    Return MoveRow(1)
                Case UltraGridAction.FirstRowInBand, UltraGridAction.FirstRowInGrid
                    Return MoveRow(-View.Rows.Count)
                Case UltraGridAction.LastRowInBand, UltraGridAction.LastRowInGrid
                    Return MoveRow(View.Rows.Count)
                Case UltraGridAction.FirstCellInRow, UltraGridAction.LastCellInRow
                    Return MoveCell(If(action = UltraGridAction.FirstCellInRow, -View.Columns.Count, View.Columns.Count), False)
                Case UltraGridAction.ToggleCheckbox
                    If cur IsNot Nothing AndAlso TypeOf cur Is DataGridViewCheckBoxCell Then ActiveCell.Value = Not CBool(If(IsDBNull(cur.Value) OrElse cur.Value Is Nothing, False, cur.Value)) : Return True
            End Select
            ' Any action without a case above returns False and does nothing in this stub, whereas
            ' Infragistics carries out its full set of grid actions.
            Return False
        End Function
        Private Function VisibleCols() As List(Of DataGridViewColumn)
            Return View.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        End Function
        Private Function MoveCell(delta As Integer, Optional wrap As Boolean = True) As Boolean
            Dim cur = View.CurrentCell
            If cur Is Nothing Then Return False
            EndCellEdit()
            Dim cols = VisibleCols(), i = cols.IndexOf(View.Columns(cur.ColumnIndex)) + delta, r = cur.RowIndex
            If wrap AndAlso i >= cols.Count Then i = 0 : r += 1
            If wrap AndAlso i < 0 Then i = cols.Count - 1 : r -= 1
            i = Math.Max(0, Math.Min(cols.Count - 1, i))
            If r < 0 OrElse r >= View.Rows.Count Then Return False
            View.MoveTo(View.Rows(r).Cells(cols(i).Index)) : Return True
        End Function
        Private Function MoveRow(delta As Integer) As Boolean
            Dim cur = View.CurrentCell
            If View.Rows.Count = 0 Then Return False
            EndCellEdit()
            Dim col = If(cur Is Nothing, VisibleCols().FirstOrDefault()?.Index, cur.ColumnIndex)
            If col Is Nothing Then Return False
            Dim r = Math.Max(0, Math.Min(View.Rows.Count - 1, If(cur Is Nothing, 0, cur.RowIndex) + delta))
            If cur IsNot Nothing AndAlso r = cur.RowIndex Then Return False
            View.MoveTo(View.Rows(r).Cells(col.Value)) : Return True
        End Function

        ' Commits the cell being edited and the row to the data source.
        Public Sub UpdateData()
            EndCellEdit()
            If View.DataSource IsNot Nothing Then
                Try : View.BindingContext(View.DataSource, View.DataMember).EndCurrentEdit() : Catch ex As ArgumentException : End Try
            End If
        End Sub
        Public Sub DeleteSelectedRows()
            DeleteSelectedRows(True)
        End Sub
        Public Sub DeleteSelectedRows(displayPrompt As Boolean)
            DeleteRows(Selected.Rows.Cast(Of UltraGridRow)().ToArray(), displayPrompt)
        End Sub
        Friend Function DeleteRows(rs As UltraGridRow(), prompt As Boolean) As Boolean
            If rs.Length = 0 Then Return False
            Dim a As New BeforeRowsDeletedEventArgs(rs) With {.DisplayPromptMsg = prompt}
            RaiseEvent BeforeRowsDeleted(Me, a)
            If a.Cancel Then Return False
            If a.DisplayPromptMsg AndAlso MessageBox.Show("You have selected " & rs.Length & " row(s) for deletion." & vbCrLf & "Choose Yes to delete the row(s) or No to exit.", "Delete Rows", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> DialogResult.Yes Then Return False
            For Each r In rs : r.Remove() : Next
            RaiseEvent AfterRowsDeleted(Me, EventArgs.Empty)
            Return True
        End Function

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(v As String)
                MyBase.Text = v
            End Set
        End Property
        Public Overloads Sub Refresh()
            View.Refresh() : MyBase.Refresh()
        End Sub
        ''' <summary>
        ''' EndUpdate, with or without invalidate, does nothing in this stub. In Infragistics it
        ''' ends the painting suspension started by BeginUpdate and, by default, repaints the grid.
        ''' </summary>
        Public Sub EndUpdate()
        End Sub
        Public Sub EndUpdate(invalidate As Boolean)
        End Sub
        ''' <summary>
        ''' Print only raises InitializePrint and sends nothing to a printer. Infragistics' Print
        ''' prints the grid after that event, unless it is cancelled.
        ''' </summary>
        Public Sub Print()
            RaiseEvent InitializePrint(Me, New CancelablePrintEventArgs With {.PrintLayout = DisplayLayout})
        End Sub
        Friend Sub RaiseRowSelected(r As UltraGridRow)
            RaiseEvent RowSelected(Me, New RowSelectedEventArgs(r))
        End Sub
        Friend Function RaiseBeforeDropDown() As Boolean
            Dim c As New CancelEventArgs
            RaiseEvent BeforeDropDown(Me, c)
            Return Not c.Cancel
        End Function
        Friend Sub RaiseCloseUp()
            RaiseEvent AfterCloseUp(Me, EventArgs.Empty)
        End Sub
        Friend Sub RaiseAfterDropDown()
            RaiseEvent AfterDropDown(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If TypeOf Me Is UltraGrid Then View.Focus()
        End Sub
    End Class

    Public Class UltraGrid
        Inherits UltraGridBase
        Private ReadOnly footer As New Label With {.Dock = DockStyle.Bottom, .Height = 20, .TextAlign = ContentAlignment.MiddleRight, .Visible = False}
        Public Sub New()
            Controls.Add(View) : Controls.Add(footer)
            AddHandler View.CellValueChanged, Sub(s, e) ShowSummaries()
            AddHandler View.DataBindingComplete, Sub(s, e) ShowSummaries()
            AddHandler View.RowsRemoved, Sub(s, e) ShowSummaries()
        End Sub
        Protected Overrides Sub OnBound()
            ShowSummaries()
        End Sub
        ' The first band's summaries are shown in a line under the rows.
        Private Sub ShowSummaries()
            Dim b = DisplayLayout.Bands(0)
            footer.Visible = b.Summaries.Count > 0
            If footer.Visible Then footer.Text = String.Join("    ", b.Summaries.Select(Function(x) String.Format(x.DisplayFormat, x.Value)))
        End Sub
        ''' <summary>
        ''' These four properties are only stored in this stub and change nothing. In Infragistics,
        ''' UseAppStyling, UseOsThemes and SupportThemes affect how the grid is drawn, and
        ''' SyncWithCurrencyManager ties the active row to the currency manager's position.
        ''' </summary>
        Public Property SyncWithCurrencyManager As Boolean
        Public Property UseAppStyling As Boolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property SupportThemes As Boolean
    End Class

    ' The grid's DataGridView. Its add row is taken only by the user's keys and clicks: moving the current cell there from
    ' code, or from a change of the list's position, adds no blank row to the data, as the grid's add row doesn't.
    Friend Class GridView
        Inherits DataGridView
        Private byUser As Integer
        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            If byUser = 0 AndAlso Not throughMouseClick AndAlso AllowUserToAddRows AndAlso DataSource IsNot Nothing AndAlso rowIndex >= 0 AndAlso rowIndex = NewRowIndex Then Return False
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function
        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            byUser += 1
            Try : Return MyBase.ProcessDataGridViewKey(e) : Finally : byUser -= 1 : End Try
        End Function
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            byUser += 1
            Try : Return MyBase.ProcessDialogKey(keyData) : Finally : byUser -= 1 : End Try
        End Function
        ' A move of PerformAction (the next cell, the row below) goes where the user's key would.
        Friend Sub MoveTo(c As DataGridViewCell)
            byUser += 1
            Try : CurrentCell = c : Finally : byUser -= 1 : End Try
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            byUser += 1
            Try : MyBase.OnMouseDown(e) : Finally : byUser -= 1 : End Try
        End Sub
    End Class

    ' ---------------------------------------------------------------- rows and cells
    Public Class RowEnumerator
        Inherits RowEnumeratorBase(Of UltraGridRow)
        Friend Sub New(list As IEnumerable(Of UltraGridRow))
            MyBase.New(list)
        End Sub
    End Class

    Public Class RowsCollection
        Implements IEnumerable
        Private ReadOnly grid As UltraGridBase, fixedRows As List(Of UltraGridRow)
        Friend ReadOnly BandRef As UltraGridBand
        Friend Sub New(g As UltraGridBase, rows As List(Of UltraGridRow), band As UltraGridBand)
            grid = g : fixedRows = rows : BandRef = band
        End Sub
        Friend Function AllRows() As List(Of UltraGridRow)
            If fixedRows IsNot Nothing Then Return fixedRows
            Dim l As New List(Of UltraGridRow)
            For i = 0 To grid.View.Rows.Count - 1
                Dim vr = grid.View.Rows(i)
                If Not vr.IsNewRow Then l.Add(grid.RowOf(vr))
            Next
            Return l
        End Function
        Public ReadOnly Property Count As Integer
            Get
                If fixedRows IsNot Nothing Then Return fixedRows.Count
                Return grid.View.Rows.Count - If(grid.View.AllowUserToAddRows AndAlso grid.View.Rows.Count > 0, 1, 0)
            End Get
        End Property
        Public ReadOnly Property All As Object()
            Get
                Return AllRows().ToArray()
            End Get
        End Property
        ''' <summary>
        ''' IsGroupByRows is always False in this stub. In Infragistics it is True when the
        ''' collection holds group-by rows.
        ''' </summary>
        Public ReadOnly Property IsGroupByRows As Boolean
            Get
                Return False
            End Get
        End Property
        Public ReadOnly Property VisibleRowCount As Integer
            Get
                Return Count
            End Get
        End Property
        Default Public ReadOnly Property Item(i As Integer) As UltraGridRow
            Get
                If fixedRows IsNot Nothing Then Return fixedRows(i)
                Return grid.RowOf(grid.View.Rows(i))
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return If(BandRef, grid?.DisplayLayout.Bands(0))
            End Get
        End Property
        Public Function GetEnumerator() As RowEnumerator
            Return New UltraGridRow.RowEnumerator(AllRows())
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
        Public Function GetRowAtVisibleIndex(i As Integer) As UltraGridRow
            Return Item(i)
        End Function
        ' The stand-in groups no rows, so every row is a data row.
        Public Function GetAllNonGroupByRows() As UltraGridRow()
            Return AllRows().ToArray()
        End Function
        Public Function GetRowWithListIndex(i As Integer) As UltraGridRow
            Return AllRows().FirstOrDefault(Function(r) r.ListIndex = i)
        End Function
        ' ReloadData rereads the data source, as does any action once a list without change events has
        ' other rows than the grid shows; FireInitializeRow raises InitializeRow again for every row.
        Public Sub Refresh(action As RefreshRow)
            Refresh(action, False)
        End Sub
        Public Sub Refresh(action As RefreshRow, recurse As Boolean)
            If grid Is Nothing Then Return
            Dim cm As CurrencyManager = Nothing
            If grid.View.DataSource IsNot Nothing Then
                Try : cm = TryCast(grid.View.BindingContext(grid.View.DataSource, grid.View.DataMember), CurrencyManager) : Catch ex As ArgumentException : End Try
            End If
            If cm IsNot Nothing AndAlso action <> RefreshRow.ReloadData AndAlso grid.BoundView Is Nothing AndAlso cm.Count <> Count Then cm.Refresh()
            Select Case action
                Case RefreshRow.ReloadData
                    cm?.Refresh()
                    grid.View.Refresh()
                Case RefreshRow.FireInitializeRow
                    grid.FireInitializeRows(True)
                Case RefreshRow.RefreshDisplay
                    grid.View.Invalidate()
            End Select
        End Sub
        ''' <summary>
        ''' ExpandAll and CollapseAll do nothing here, so child rows are never shown under their
        ''' parents. In Infragistics they expand or collapse rows, recursively if asked.
        ''' </summary>
        Public Sub ExpandAll(recursive As Boolean)
        End Sub
        Public Sub CollapseAll(recursive As Boolean)
        End Sub
        Public Sub Clear()
            For Each r In AllRows() : r.Remove() : Next
        End Sub
        Public Function IndexOf(r As UltraGridRow) As Integer
            Return AllRows().IndexOf(r)
        End Function
        Public Function Contains(r As UltraGridRow) As Boolean
            Return AllRows().Contains(r)
        End Function
    End Class

    Public Class ChildBandsCollection
        Implements IEnumerable
        Friend ReadOnly List As New List(Of UltraGridChildBand)
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(i As Integer) As UltraGridChildBand
            Get
                Return List(i)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridChildBand
            Get
                Return List.First(Function(b) String.Equals(b.Band.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Default Public ReadOnly Property Item(band As UltraGridBand) As UltraGridChildBand
            Get
                Return List.First(Function(b) b.Band Is band)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class
    Public Class UltraGridChildBand
        Public Property Band As UltraGridBand
        Public Property Rows As RowsCollection
        Public Property ParentRow As UltraGridRow
        Public ReadOnly Property Key As String
            Get
                Return Band.Key
            End Get
        End Property
    End Class

    Public Class UltraGridRow
        Public Shadows Class RowEnumerator
            Inherits Global.Infragistics.Win.UltraWinGrid.RowEnumerator
            Friend Sub New(list As IEnumerable(Of UltraGridRow))
                MyBase.New(list)
            End Sub
        End Class
        Friend ReadOnly Grid As UltraGridBase, VRow As DataGridViewRow, FixedItem As Object, Parent As UltraGridRow
        Private ReadOnly bandRef As UltraGridBand
        Private _app, _cellApp As Appearance
        Friend Sub New(g As UltraGridBase, vr As DataGridViewRow, item As Object, band As UltraGridBand, parent As UltraGridRow)
            Grid = g : VRow = vr : FixedItem = item : bandRef = band : Me.Parent = parent
        End Sub
        Public ReadOnly Property ListObject As Object
            Get
                Return If(VRow IsNot Nothing, VRow.DataBoundItem, FixedItem)
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return bandRef
            End Get
        End Property
        Public ReadOnly Property ParentRow As UltraGridRow
            Get
                Return Parent
            End Get
        End Property
        Public ReadOnly Property ParentCollection As RowsCollection
            Get
                If Parent Is Nothing Then Return Grid.Rows
                Return Parent.ChildBands.List.First(Function(cb) cb.Rows.Contains(Me)).Rows
            End Get
        End Property
        Public ReadOnly Property Cells As New CellsCollection(Me)
        Public ReadOnly Property Index As Integer
            Get
                If VRow IsNot Nothing Then Return VRow.Index
                If Parent IsNot Nothing Then
                    For Each cb In Parent.ChildBands.List
                        Dim i = cb.Rows.IndexOf(Me)
                        If i >= 0 Then Return i
                    Next
                End If
                Return -1
            End Get
        End Property
        Public ReadOnly Property VisibleIndex As Integer
            Get
                Return Index
            End Get
        End Property
        Public ReadOnly Property ListIndex As Integer
            Get
                Dim drv = TryCast(ListObject, DataRowView)
                If drv IsNot Nothing AndAlso Grid.BoundView IsNot Nothing AndAlso drv.DataView Is Grid.BoundView Then Return drv.Row.Table.Rows.IndexOf(drv.Row)
                Return Index
            End Get
        End Property
        ''' <summary>
        ''' IsDataRow is always True and IsGroupByRow always False in this stub. In Infragistics
        ''' both depend on whether the row is a group-by row.
        ''' </summary>
        Public ReadOnly Property IsDataRow As Boolean
            Get
                Return True
            End Get
        End Property
        Public ReadOnly Property IsGroupByRow As Boolean
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' IsFilteredOut is always False here, even though row filters exist. In Infragistics it is
        ''' True for a row that the column filters hide.
        ''' </summary>
        Public ReadOnly Property IsFilteredOut As Boolean
            Get
                Return False
            End Get
        End Property
        Public ReadOnly Property IsActiveRow As Boolean
            Get
                Return VRow IsNot Nothing AndAlso VRow Is Grid.View.CurrentRow
            End Get
        End Property
        Public Property Activated As Boolean
            Get
                Return IsActiveRow
            End Get
            Set(v As Boolean)
                If v Then Grid.ActiveRow = Me
            End Set
        End Property
        Public Sub Activate()
            Grid.ActiveRow = Me
        End Sub
        Public Property Selected As Boolean
            Get
                Return VRow IsNot Nothing AndAlso VRow.Selected
            End Get
            Set(v As Boolean)
                If VRow IsNot Nothing AndAlso VRow.Index >= 0 Then VRow.Selected = v
                If v AndAlso TypeOf Grid Is UltraCombo Then Grid.ActiveRow = Me
            End Set
        End Property
        Public Property Hidden As Boolean
            Get
                Return VRow IsNot Nothing AndAlso Not VRow.Visible
            End Get
            Set(v As Boolean)
                If VRow Is Nothing OrElse VRow.Index < 0 Then Return
                If v AndAlso VRow Is Grid.View.CurrentRow Then Grid.View.CurrentCell = Nothing
                Try : VRow.Visible = Not v : Catch ex As InvalidOperationException : End Try
            End Set
        End Property
        ''' <summary>
        ''' Expanded is only stored in this stub and shows or hides nothing. In Infragistics,
        ''' setting it expands or collapses the row's child rows.
        ''' </summary>
        Public Property Expanded As Boolean
        Public ReadOnly Property IsExpanded As Boolean
            Get
                Return Expanded
            End Get
        End Property
        Public Property Tag As Object
        Public Property Height As Integer
            Get
                Return If(VRow Is Nothing, 20, VRow.Height)
            End Get
            Set(v As Integer)
                If VRow IsNot Nothing AndAlso v > 2 Then VRow.Height = v
            End Set
        End Property
        Public Property Appearance As Appearance
            Get
                If _app Is Nothing Then Me.Appearance = New Appearance
                Return _app
            End Get
            Set(a As Appearance)
                _app = a
                If VRow IsNot Nothing AndAlso a IsNot Nothing Then a.Bind(Sub(x) x.ToStyle(VRow.DefaultCellStyle))
            End Set
        End Property
        Public Property CellAppearance As Appearance
            Get
                If _cellApp Is Nothing Then Me.CellAppearance = New Appearance
                Return _cellApp
            End Get
            Set(a As Appearance)
                _cellApp = a
                If VRow IsNot Nothing AndAlso a IsNot Nothing Then a.Bind(Sub(x) x.ToStyle(VRow.DefaultCellStyle))
            End Set
        End Property
        ''' <summary>
        ''' RowSelectorAppearance is never applied to the view here. In Infragistics it styles the
        ''' row selector.
        ''' </summary>
        Public Property RowSelectorAppearance As New Appearance
        Public Property Description As String = ""
        ' A row of a band without child bands has none (Nothing).
        Public ReadOnly Property ChildBands As ChildBandsCollection
            Get
                Dim drv = TryCast(ListObject, DataRowView)
                Dim bands = Grid.DisplayLayout.Bands.Where(Function(x) drv IsNot Nothing AndAlso x.Relation IsNot Nothing AndAlso x.Relation.ParentTable Is drv.Row.Table).ToList()
                If bands.Count = 0 Then Return Nothing
                Dim cbs As New ChildBandsCollection
                For Each b In bands
                    Dim kids As New List(Of UltraGridRow)
                    Dim cb As New UltraGridChildBand With {.Band = b, .ParentRow = Me}
                    For Each k As DataRowView In drv.CreateChildView(b.Relation) : kids.Add(New UltraGridRow(Grid, Nothing, k, b, Me)) : Next
                    cb.Rows = New RowsCollection(Grid, kids, b)
                    cbs.List.Add(cb)
                Next
                Return cbs
            End Get
        End Property
        Public Sub ExpandAll()
            Expanded = True
        End Sub
        Public Sub CollapseAll()
            Expanded = False
        End Sub
        Public Sub Refresh()
            VRow?.DataGridView?.InvalidateRow(VRow.Index)
        End Sub
        ''' <summary>
        ''' The RefreshRow action is ignored here, so every action only repaints the row. In
        ''' Infragistics, actions such as FireInitializeRow or ReloadData also raise InitializeRow
        ''' or reread the row's data.
        ''' </summary>
        Public Sub Refresh(action As RefreshRow)
            Refresh()
        End Sub
        ' True while the row holds an edit not yet committed to its data source.
        Public ReadOnly Property DataChanged As Boolean
            Get
                Dim drv = TryCast(ListObject, DataRowView)
                Return (drv IsNot Nothing AndAlso (drv.IsEdit OrElse drv.IsNew)) OrElse (VRow IsNot Nothing AndAlso VRow Is Grid.View.CurrentRow AndAlso Grid.View.IsCurrentCellDirty)
            End Get
        End Property
        ' Commits the row's pending edit to the data source.
        Public Function Update() As Boolean
            If VRow IsNot Nothing AndAlso VRow Is Grid.View.CurrentRow Then Grid.UpdateData() : Return True
            Dim drv = TryCast(ListObject, DataRowView)
            If drv IsNot Nothing AndAlso (drv.IsEdit OrElse drv.IsNew) Then drv.EndEdit()
            Return True
        End Function
        Public Sub CancelUpdate()
            Grid.View.CancelEdit()
        End Sub
        Public Function Delete() As Boolean
            Return Grid.DeleteRows({Me}, False)
        End Function
        Public Function Delete(displayPrompt As Boolean) As Boolean
            Return Grid.DeleteRows({Me}, displayPrompt)
        End Function
        Friend Sub Remove()
            Dim drv = TryCast(ListObject, DataRowView)
            If drv IsNot Nothing Then
                drv.Delete()
            ElseIf VRow IsNot Nothing AndAlso VRow.Index >= 0 AndAlso Not VRow.IsNewRow Then
                Dim i = VRow.Index, lst = TryCast(Grid.BoundList, IList)
                Grid.KeepSelectedBut(i)
                Grid.View.Rows.Remove(VRow)
                ' The real grid removes the item from a bound list too. A list without change events tells its manager
                ' nothing, so the manager is first put on the view's current row (which stays in the list), and an
                ' emptied list is read again.
                If lst Is Nothing OrElse TypeOf lst Is IBindingList OrElse lst.IsFixedSize OrElse i >= lst.Count Then Return
                Dim cm As CurrencyManager = Nothing, p = If(Grid.View.CurrentRow Is Nothing, -1, Grid.View.CurrentRow.Index)
                Try : cm = TryCast(Grid.View.BindingContext(Grid.View.DataSource, Grid.View.DataMember), CurrencyManager) : Catch ex As ArgumentException : End Try
                If cm IsNot Nothing AndAlso p >= 0 AndAlso p < lst.Count - 1 AndAlso p <> cm.Position Then cm.Position = p
                lst.RemoveAt(i)
                If lst.Count = 0 Then cm?.Refresh()
            End If
        End Sub
    End Class

    Public Class CellsCollection
        Implements IEnumerable
        Private ReadOnly row As UltraGridRow
        Friend Sub New(r As UltraGridRow)
            row = r
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return row.Band.Columns.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(key As Object) As UltraGridCell
            Get
                Dim c As UltraGridColumn
                If TypeOf key Is UltraGridColumn Then
                    c = DirectCast(key, UltraGridColumn)
                ElseIf TypeOf key Is String Then
                    c = row.Band.Columns(CStr(key))
                Else
                    c = row.Band.Columns(CInt(key))
                End If
                Return New UltraGridCell(row, c)
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return row.Band.Columns.Exists(key)
        End Function
        Public Function IndexOf(key As String) As Integer
            Return row.Band.Columns.IndexOf(key)
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return row.Band.Columns.Select(Function(c) New UltraGridCell(row, c)).ToList().GetEnumerator()
        End Function
    End Class

    Public Class UltraGridCell
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn
        Private _app As Appearance
        Friend Sub New(r As UltraGridRow, c As UltraGridColumn)
            Row = r : Column = c
        End Sub
        Friend ReadOnly Property VCell As DataGridViewCell
            Get
                If Row.VRow Is Nothing OrElse Column.Col Is Nothing OrElse Column.Col.Index < 0 Then Return Nothing
                Return Row.VRow.Cells(Column.Col.Index)
            End Get
        End Property
        Private Function DataColumnName() As String
            Dim drv = TryCast(Row.ListObject, DataRowView)
            If drv Is Nothing OrElse Not drv.Row.Table.Columns.Contains(Column.Key) Then Return Nothing
            Return Column.Key
        End Function
        Public Property Value As Object
            Get
                Dim k = DataColumnName()
                If k IsNot Nothing Then Return DirectCast(Row.ListObject, DataRowView)(k)
                Dim vc = VCell
                If vc IsNot Nothing Then Return vc.Value
                If Row.ListObject IsNot Nothing Then Return TypeDescriptor.GetProperties(Row.ListObject).Find(Column.Key, True)?.GetValue(Row.ListObject)
                Return Nothing
            End Get
            Set(v As Object)
                Row.Grid.SetCellValue(Me, v, True)
            End Set
        End Property
        ' A value of another type is converted to the type of the column's data, where it converts.
        Friend Function ToColumnType(v As Object) As Object
            Dim k = DataColumnName(), t As Type = Nothing
            If k IsNot Nothing Then
                t = DirectCast(Row.ListObject, DataRowView).Row.Table.Columns(k).DataType
            ElseIf Row.ListObject IsNot Nothing Then
                t = TypeDescriptor.GetProperties(Row.ListObject).Find(Column.Key, True)?.PropertyType
            End If
            If t Is Nothing AndAlso VCell IsNot Nothing Then t = VCell.ValueType
            If t IsNot Nothing Then t = If(Nullable.GetUnderlyingType(t), t)
            If v Is Nothing OrElse IsDBNull(v) OrElse t Is Nothing OrElse t Is GetType(Object) OrElse t.IsInstanceOfType(v) OrElse Not TypeOf v Is IConvertible Then Return v
            Try
                Return Convert.ChangeType(v, t)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return v
            End Try
        End Function
        Friend Sub Store(v As Object)
            Dim k = DataColumnName()
            If k IsNot Nothing Then
                Dim drv = DirectCast(Row.ListObject, DataRowView)
                If VCell IsNot Nothing AndAlso VCell Is Row.Grid.View.CurrentCell AndAlso Row.Grid.View.IsCurrentCellInEditMode Then Row.Grid.View.CancelEdit() : Row.Grid.View.EndEdit()
                drv(k) = If(v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v) = "" AndAlso drv.Row.Table.Columns(k).DataType IsNot GetType(String)), DBNull.Value, v)
                Row.Refresh()
                Return
            End If
            Dim vc = VCell
            If vc IsNot Nothing Then vc.Value = v : Return
            If Row.ListObject IsNot Nothing Then TypeDescriptor.GetProperties(Row.ListObject).Find(Column.Key, True)?.SetValue(Row.ListObject, v)
        End Sub
        ''' <summary>
        ''' storeInUndo is ignored here, and the value goes through Value with its update events. In
        ''' Infragistics, True records the change in the grid's undo history.
        ''' </summary>
        Public Sub SetValue(v As Object, storeInUndo As Boolean)
            Value = v
        End Sub
        Public ReadOnly Property OriginalValue As Object
            Get
                Dim drv = TryCast(Row.ListObject, DataRowView), k = DataColumnName()
                If k IsNot Nothing AndAlso drv.Row.RowState <> DataRowState.Added AndAlso drv.Row.RowState <> DataRowState.Detached AndAlso drv.Row.HasVersion(DataRowVersion.Original) Then Return drv.Row(k, DataRowVersion.Original)
                Return Value
            End Get
        End Property
        ' The text shown, or while the cell is edited the text being typed.
        Public ReadOnly Property Text As String
            Get
                Dim vc = VCell
                If vc IsNot Nothing Then
                    If vc Is Row.Grid.View.CurrentCell AndAlso Row.Grid.View.IsCurrentCellInEditMode Then
                        Dim ev = vc.EditedFormattedValue
                        Return If(ev Is Nothing, "", ev.ToString())
                    End If
                    Try
                        Dim fv = vc.FormattedValue
                        Return If(fv Is Nothing, "", fv.ToString())
                    Catch ex As Exception
                    End Try
                End If
                Dim v = Value
                If v Is Nothing OrElse IsDBNull(v) Then Return ""
                If Column.Format <> "" AndAlso TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(Column.Format, Nothing)
                Return v.ToString()
            End Get
        End Property
        Public Property IsInEditMode As Boolean
            Get
                Return VCell IsNot Nothing AndAlso VCell Is Row.Grid.View.CurrentCell AndAlso Row.Grid.View.IsCurrentCellInEditMode
            End Get
            Set(v As Boolean)
                If v Then
                    Activated = True : Row.Grid.View.BeginEdit(False)
                ElseIf IsInEditMode Then
                    Row.Grid.EndCellEdit()
                End If
            End Set
        End Property
        Public ReadOnly Property IsActiveCell As Boolean
            Get
                Return Activated
            End Get
        End Property
        Public Property Activated As Boolean
            Get
                Return VCell IsNot Nothing AndAlso VCell Is Row.Grid.View.CurrentCell
            End Get
            Set(v As Boolean)
                If v AndAlso VCell IsNot Nothing Then Row.Grid.View.CurrentCell = VCell
            End Set
        End Property
        Public Sub Activate()
            Activated = True
        End Sub
        Public Property Selected As Boolean
            Get
                Return VCell IsNot Nothing AndAlso VCell.Selected
            End Get
            Set(v As Boolean)
                If VCell IsNot Nothing Then VCell.Selected = v
            End Set
        End Property
        Public ReadOnly Property CanEnterEditMode As Boolean
            Get
                Return VCell IsNot Nothing AndAlso Not VCell.ReadOnly AndAlso Not Row.Grid.View.ReadOnly
            End Get
        End Property
        Public Property Activation As Activation
            Get
                ' Only AllowEdit and NoEdit come back in this stub, taken from the view cell's
                ' ReadOnly. Setting any other value just makes the cell read-only. In
                ' Infragistics, Disabled and ActivateOnly are separate states that also govern
                ' activation and appearance.
                Return If(VCell IsNot Nothing AndAlso VCell.ReadOnly, Activation.NoEdit, Activation.AllowEdit)
            End Get
            Set(v As Activation)
                If VCell IsNot Nothing Then VCell.ReadOnly = v <> Activation.AllowEdit
            End Set
        End Property
        Public Property Appearance As Appearance
            Get
                If _app Is Nothing Then Me.Appearance = New Appearance
                Return _app
            End Get
            Set(a As Appearance)
                _app = a
                Dim vc = VCell
                If vc IsNot Nothing AndAlso a IsNot Nothing Then a.Bind(Sub(x) x.ToStyle(vc.Style))
            End Set
        End Property
        ''' <summary>
        ''' ButtonAppearance and SelectedAppearance are stored but never applied to the view here.
        ''' In Infragistics they style the cell's button and its selected look.
        ''' </summary>
        Public Property ButtonAppearance As New Appearance
        Public Property SelectedAppearance As New Appearance
        Public Property ToolTipText As String
            Get
                Return If(VCell?.ToolTipText, "")
            End Get
            Set(v As String)
                If VCell IsNot Nothing Then VCell.ToolTipText = v
            End Set
        End Property
        Public Property Tag As Object
        ''' <summary>
        ''' ValueList and EditorComponent are only stored in this stub. Infragistics uses a cell's
        ''' own value list or editor in place of the column's.
        ''' </summary>
        Public Property ValueList As Object
        Public Property EditorComponent As Object
        ''' <summary>
        ''' Hidden is only stored here and leaves the cell visible. In Infragistics it hides the
        ''' cell's content.
        ''' </summary>
        Public Property Hidden As Boolean
        Public Property DroppedDown As Boolean
            Get
                Return IsInEditMode AndAlso TypeOf Row.Grid.View.EditingControl Is ComboBox AndAlso DirectCast(Row.Grid.View.EditingControl, ComboBox).DroppedDown
            End Get
            Set(v As Boolean)
                If Not IsInEditMode Then Return
                Dim cb = TryCast(Row.Grid.View.EditingControl, ComboBox)
                If cb IsNot Nothing Then cb.DroppedDown = v
            End Set
        End Property
        Public ReadOnly Property IsDataCell As Boolean
            Get
                Return True
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return Column.Band
            End Get
        End Property
        Private Function Editor() As TextBoxBase
            Return If(IsInEditMode, TryCast(Row.Grid.View.EditingControl, TextBoxBase), Nothing)
        End Function
        Public Property SelStart As Integer
            Get
                Return If(Editor()?.SelectionStart, 0)
            End Get
            Set(v As Integer)
                If Editor() IsNot Nothing Then Editor.SelectionStart = v
            End Set
        End Property
        Public Property SelLength As Integer
            Get
                Return If(Editor()?.SelectionLength, 0)
            End Get
            Set(v As Integer)
                If Editor() IsNot Nothing Then Editor.SelectionLength = v
            End Set
        End Property
        Public Sub SelectAll()
            Editor()?.SelectAll()
        End Sub
        Public Sub CancelUpdate()
            If IsInEditMode Then Row.Grid.View.CancelEdit() : Row.Grid.View.EndEdit()
        End Sub
        Public Sub Refresh()
            If VCell IsNot Nothing Then Row.Grid.View.InvalidateCell(VCell)
        End Sub
        ''' <summary>
        ''' The mode argument is ignored here, and the shown text is returned. In Infragistics the
        ''' MaskMode decides whether literals and prompt characters are included.
        ''' </summary>
        Public Function GetText(mode As Object) As String
            Return Text
        End Function
    End Class

    Public Class SelectedRowsCollection
        Implements IEnumerable
        Private ReadOnly grid As UltraGridBase
        Friend Sub New(g As UltraGridBase)
            grid = g
        End Sub
        Private Function List() As List(Of UltraGridRow)
            Return grid.View.SelectedRows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).OrderBy(Function(r) r.Index).Select(Function(r) grid.RowOf(r)).ToList()
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return List().Count
            End Get
        End Property
        Default Public ReadOnly Property Item(i As Integer) As UltraGridRow
            Get
                Return List()(i)
            End Get
        End Property
        Public Sub Clear()
            For Each r As DataGridViewRow In grid.View.SelectedRows : r.Selected = False : Next
        End Sub
        Public Sub Add(r As UltraGridRow)
            r.Selected = True
        End Sub
        Public Sub AddRange(rs As UltraGridRow())
            For Each r In rs : r.Selected = True : Next
        End Sub
        Public Sub Remove(r As UltraGridRow)
            r.Selected = False
        End Sub
        Public Function Contains(r As UltraGridRow) As Boolean
            Return r.Selected
        End Function
        Public Function GetEnumerator() As RowEnumerator
            Return New UltraGridRow.RowEnumerator(List())
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
    Public Class SelectedObjects
        Friend Sub New(g As UltraGridBase)
            Rows = New SelectedRowsCollection(g) : grid = g
        End Sub
        Private ReadOnly grid As UltraGridBase
        Public ReadOnly Property Rows As SelectedRowsCollection
        Public ReadOnly Property Cells As List(Of UltraGridCell)
            Get
                Return grid.View.SelectedCells.Cast(Of DataGridViewCell)().Select(Function(c) grid.CellAt(c.RowIndex, c.ColumnIndex)).Where(Function(c) c IsNot Nothing).ToList()
            End Get
        End Property
        ''' <summary>
        ''' Columns is an empty list that this stub never fills from the view's selection. In
        ''' Infragistics it holds the selected column headers.
        ''' </summary>
        Public ReadOnly Property Columns As New List(Of ColumnHeader)
    End Class
End Namespace
