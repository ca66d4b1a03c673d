' Stands in for Infragistics' WinForms controls: Infragistics.Win.UltraWinGrid (UltraGrid, UltraCombo, UltraDropDown and
' their layout, bands, columns, rows, cells and events), built on a WinForms DataGridView.
Imports System.ComponentModel
Imports System.Data
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid
    Public Enum Activation : AllowEdit : ActivateOnly : NoEdit : Disabled : End Enum
    Public Enum CellClickAction : [Default] : Edit : EditAndSelectText : RowSelect : CellSelect : ActivateOnly : End Enum
    Public Enum HeaderClickAction : [Default] : [Select] : SortSingle : SortMulti : ExternalSortSingle : ExternalSortMulti : End Enum
    Public Enum ScrollBounds : [Default] : ScrollToLastItem : ScrollToFill : End Enum
    Public Enum ScrollStyle : [Default] : Immediate : Deferred : End Enum
    Public Enum ViewStyleBand : [Default] : Horizontal : OutlookGroupBy : Vertical : End Enum
    Public Enum ViewStyle : [Default] : SingleBand : MultiBand : VisualStudio : End Enum
    Public Enum AutoFitStyle : None : ResizeAllColumns : ExtendLastColumn : End Enum
    Public Enum FilterUIType : [Default] : HeaderIcons : FilterRow : End Enum
    Public Enum FilterClearButtonLocation : [Default] : Hidden : Row : Cell : RowAndCell : CellRowEdge : RowExtreme : WithOperator : End Enum
    Public Enum FilterOperandStyle : [Default] : None : Edit : DropDownList : Combo : UseColumnEditor : FilterUIProvider : Both : Custom : DisabledMatchColor : DisplayDropDownAndTextboxes : LogicalOperandsAndNoSpecialCondition : SortedList : TendDropDownList : End Enum
    Public Enum RowConnectorStyle : [Default] : None : Dotted : Dashed : Solid : Inset : Raised : Dash : Dot : End Enum
    Public Enum FilterOperatorLocation : [Default] : WithOperand : AboveOperand : Hidden : End Enum
    Public Enum FilterOperatorDefaultValue : [Default] : Equals : NotEquals : LessThan : LessThanOrEqualTo : GreaterThan : GreaterThanOrEqualTo : [Like] : [NotLike] : Match : DoesNotMatch : StartsWith : DoesNotStartWith : EndsWith : DoesNotEndWith : Contains : DoesNotContain : Custom : None : End Enum
    Public Enum UltraGridAction
        DropDown
        EnterDropDown
        ToggleEditMode
        AboveCell
        BelowCell
        NextCell
        PrevCell
        NextCellByTab
        PrevCellByTab
        EnterEditMode
        ExitEditMode
        NextRow
        PrevRow
        FirstRowInBand
        LastRowInBand
        FirstRowInGrid
        LastRowInGrid
        ToggleCheckbox
        ToggleDropdown
        CloseDropdown
        DeleteRows
        CommitRow
        UndoCell
        UndoRow
        ActivateCell
        EnterEditModeAndDropdown
        ExitEditModeAndCommit
        FirstCellInRow
        LastCellInRow
        PageDownCell
        PageUpCell
        AboveRow
        BelowRow
        NextRegion
        PrevRegion
        ToggleCellSel
        ToggleRowSel
        DeactivateCell
        ExpandRow
        CollapseRow
        FirstCellInGrid
        LastCellInGrid
    End Enum
    Public Enum RefreshRow : None : ReloadData : FireInitializeRow : RefreshDisplay : End Enum
    Public Enum AllowAddNew : [Default] : No : Yes : TemplateOnBottom : TemplateOnTop : FixedAddRowOnBottom : FixedAddRowOnTop : TemplateOnTopWithTabRepeat : End Enum
    Public Enum SummaryType : Sum : Average : Minimum : Maximum : Count : Formula : Custom : External : End Enum
    Public Enum SummaryPosition : [Default] : Left : Right : Center : UseSummaryPositionColumn : End Enum
    Public Enum UltraComboStyle : [Default] : DropDown : DropDownList : End Enum
    Public Enum RowSelectorNumberStyle : None : DataRowIndex : RowIndex : VisibleIndex : ListIndex : VisibleRowIndex : End Enum
    Public Enum PerformAutoSizeType : None : VisibleRows : AllRowsInBand : FirstRowsInBand : End Enum
    Public Enum FilterOperatorDropDownItems : None = 0 : Equals = 1 : NotEquals = 2 : LessThan = 4 : LessThanOrEqualTo = 8 : GreaterThan = 16 : GreaterThanOrEqualTo = 32 : [Like] = 64 : [NotLike] = 128 : Match = 256 : DoesNotMatch = 512 : StartsWith = 1024 : DoesNotStartWith = 2048 : EndsWith = 4096 : DoesNotEndWith = 8192 : Contains = 16384 : DoesNotContain = 32768 : All = 65535 : End Enum
    Public Enum ColumnStyle : [Default] : Edit : EditButton : CheckBox : DropDown : DropDownList : DropDownValidate : Button : DropDownCalendar : [Date] : DateTime : Time : [Integer] : [Double] : Currency : Color : Font : Image : URL : TriStateCheckBox : FormattedText : DoublePositive : IntegerPositive : End Enum
    Public Enum RowSizing : [Default] : Fixed : Free : Sychronized : AutoFixed : AutoFree : Sync : End Enum
    Public Enum ButtonDisplayStyle : Always : OnMouseEnter : OnCellActivate : OnRowActivate : End Enum
    Public Enum ColumnAutoSizeMode : [Default] : None : VisibleRows : SiblingRowsOnly : AllRowsInBand : End Enum
    Public Enum RowScrollAction : LineUp : LineDown : PageUp : PageDown : Top : Bottom : LastRow : End Enum
    Public Enum FixedRowSortOrder : [Default] : FixOrder : Sorted : End Enum
    Public Enum SortIndicator : [Default] : None : Ascending : Descending : Disabled : End Enum
    Public Enum MergedCellEvaluationType : [Default] : MergeSameValue : MergeSameText : End Enum
    Public Enum MergedCellStyle : [Default] : Never : Always : OnlyWhenSorted : End Enum
    Public Enum AllowColSizing : [Default] : None : Free : Synchronized : End Enum
    Public Enum AllowColSwapping : [Default] : NotAllowed : WithinBand : WithinGroup : End Enum
    Public Enum AllowGroupMoving : [Default] : NotAllowed : WithinBand : End Enum
    Public Enum RowSelectorHeaderStyle : [Default] : None : ExtendFirstColumn : SeparateElement : ColumnChooserButton : ColumnChooserButtonFixedSize : End Enum
    Public Enum RowSizingArea : [Default] : RowSelectorsOnly : RowBordersOnly : EntireRow : End Enum
    Public Enum ShowExpansionIndicator : [Default] : Always : Never : CheckOnExpand : CheckOnDisplay : End Enum
    Public Enum SpecialRowSeparator : [Default] : None = 0 : TemplateAddRow = 1 : FixedRows = 2 : FilterRow = 4 : SummaryRow = 8 : GroupByRows = 16 : All = 31 : End Enum
    Public Enum FixedHeaderIndicator : [Default] : None : Button : InSwapDropDown : Image : End Enum

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
        Public ReadOnly Property Layout As UltraGridLayout
    End Class
    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow, re As Boolean)
            Me.Row = row : ReInitialize = re
        End Sub
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property ReInitialize As Boolean
    End Class
    Public Class CellEventArgs
        Inherits EventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class
    Public Class CancelableCellEventArgs
        Inherits CancelEventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class
    Public Class BeforeCellUpdateEventArgs
        Inherits CancelEventArgs
        Public Sub New(cell As UltraGridCell, newValue As Object)
            Me.Cell = cell : Me.NewValue = newValue
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
        Public ReadOnly Property NewValue As Object
    End Class
    Public Class CellDataErrorEventArgs
        Inherits EventArgs
        Public Property RaiseErrorEvent As Boolean = True
        Public Property RestoreOriginalValue As Boolean = True
    End Class
    Public Class RowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class
    Public Class RowSelectedEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class
    Public Class DoubleClickRowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class
    Public Class DoubleClickCellEventArgs
        Inherits EventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class
    Public Class BeforeRowsDeletedEventArgs
        Inherits CancelEventArgs
        Public Sub New(rows As UltraGridRow())
            Me.Rows = rows
        End Sub
        Public ReadOnly Property Rows As UltraGridRow()
        Public Property DisplayPromptMsg As Boolean = True
    End Class
    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs
        Public Sub New(t As Type)
            Type = t
        End Sub
        Public ReadOnly Property Type As Type
    End Class
    Public Class AfterRowFilterChangedEventArgs
        Inherits EventArgs
        Public Property Column As UltraGridColumn
    End Class
    Public Class AfterColPosChangedEventArgs
        Inherits EventArgs
    End Class
    Public Class CancelablePrintEventArgs
        Inherits CancelEventArgs
        Public Property DefaultLogicalPageLayoutInfo As New LogicalPageLayoutInfo
        Public Property PrintDocument As System.Drawing.Printing.PrintDocument
        Public Property PrintLayout As UltraGridLayout
    End Class
    Public Class LogicalPageLayoutInfo
        Public Property PageHeader As String = ""
        Public Property FitWidthToPages As Integer
        Public Property PageHeaderHeight As Integer
        Public Property PageHeaderAppearance As New Appearance
    End Class

    Public Delegate Sub InitializeLayoutEventHandler(sender As Object, e As InitializeLayoutEventArgs)
    Public Delegate Sub InitializeRowEventHandler(sender As Object, e As InitializeRowEventArgs)
    Public Delegate Sub CellEventHandler(sender As Object, e As CellEventArgs)
    Public Delegate Sub CancelableCellEventHandler(sender As Object, e As CancelableCellEventArgs)
    Public Delegate Sub BeforeCellUpdateEventHandler(sender As Object, e As BeforeCellUpdateEventArgs)
    Public Delegate Sub CellDataErrorEventHandler(sender As Object, e As CellDataErrorEventArgs)
    Public Delegate Sub RowEventHandler(sender As Object, e As RowEventArgs)
    Public Delegate Sub RowSelectedEventHandler(sender As Object, e As RowSelectedEventArgs)
    Public Delegate Sub DoubleClickRowEventHandler(sender As Object, e As DoubleClickRowEventArgs)
    Public Delegate Sub DoubleClickCellEventHandler(sender As Object, e As DoubleClickCellEventArgs)
    Public Delegate Sub BeforeRowsDeletedEventHandler(sender As Object, e As BeforeRowsDeletedEventArgs)
    Public Delegate Sub AfterSelectChangeEventHandler(sender As Object, e As AfterSelectChangeEventArgs)
    Public Delegate Sub AfterRowFilterChangedEventHandler(sender As Object, e As AfterRowFilterChangedEventArgs)
    Public Delegate Sub AfterColPosChangedEventHandler(sender As Object, e As AfterColPosChangedEventArgs)
    Public Delegate Sub InitializePrintEventHandler(sender As Object, e As CancelablePrintEventArgs)

    ' ---------------------------------------------------------------- layout
    Public Class UltraGridOverride
        Friend Grid As UltraGridBase
        Private _rowApp, _altApp, _headApp, _cellApp, _selApp, _actApp As Appearance
        Private _click As CellClickAction, _addNew As AllowAddNew, _del, _upd, _rowSel As DefaultableBoolean, _hclick As HeaderClickAction
        Friend Sub New(g As UltraGridBase)
            Grid = g
            RowAppearance = New Appearance : RowAlternateAppearance = New Appearance : HeaderAppearance = New Appearance
            CellAppearance = New Appearance : SelectedRowAppearance = New Appearance : ActiveRowAppearance = New Appearance
        End Sub
        Private Function GV() As DataGridView
            Return Grid?.View
        End Function
        Public Property RowAppearance As Appearance
            Get
                Return _rowApp
            End Get
            Set(a As Appearance)
                _rowApp = a : If GV() IsNot Nothing Then a?.Bind(Sub(x) x.ToStyle(GV.RowsDefaultCellStyle))
            End Set
        End Property
        Public Property RowAlternateAppearance As Appearance
            Get
                Return _altApp
            End Get
            Set(a As Appearance)
                _altApp = a : If GV() IsNot Nothing Then a?.Bind(Sub(x) x.ToStyle(GV.AlternatingRowsDefaultCellStyle))
            End Set
        End Property
        Public Property HeaderAppearance As Appearance
            Get
                Return _headApp
            End Get
            Set(a As Appearance)
                _headApp = a : If GV() IsNot Nothing Then a?.Bind(Sub(x) x.ToStyle(GV.ColumnHeadersDefaultCellStyle))
            End Set
        End Property
        Public Property CellAppearance As Appearance
            Get
                Return _cellApp
            End Get
            Set(a As Appearance)
                _cellApp = a : If GV() IsNot Nothing Then a?.Bind(Sub(x) x.ToStyle(GV.DefaultCellStyle))
            End Set
        End Property
        Public Property SelectedRowAppearance As Appearance
            Get
                Return _selApp
            End Get
            Set(a As Appearance)
                _selApp = a
                If GV() IsNot Nothing Then a?.Bind(Sub(x)
                                                      If x.BackColor <> Color.Empty Then GV.DefaultCellStyle.SelectionBackColor = x.BackColor
                                                      If x.ForeColor <> Color.Empty Then GV.DefaultCellStyle.SelectionForeColor = x.ForeColor
                                                  End Sub)
            End Set
        End Property
        ''' <summary>
        ''' The appearance is only stored and never bound to the view, so the active row looks like
        ''' any other. In the real grid it colours the active row.
        ''' </summary>
        Public Property ActiveRowAppearance As Appearance
            Get
                Return _actApp
            End Get
            Set(a As Appearance)
                _actApp = a
            End Set
        End Property
        Public Property CellClickAction As CellClickAction
            Get
                Return _click
            End Get
            Set(v As CellClickAction)
                _click = v
                If GV() Is Nothing Then Return
                GV.SelectionMode = If(v = CellClickAction.RowSelect, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.RowHeaderSelect)
                ApplyClickAction()
            End Set
        End Property
        ' Rows picked by a click (or only activated) take no edits; a column's own settings may change that later.
        Friend Sub ApplyClickAction()
            If _click = CellClickAction.RowSelect OrElse _click = CellClickAction.CellSelect OrElse _click = CellClickAction.ActivateOnly Then
                For Each c As DataGridViewColumn In GV.Columns : c.ReadOnly = True : Next
            End If
        End Sub
        Public Property AllowAddNew As AllowAddNew
            Get
                Return _addNew
            End Get
            Set(v As AllowAddNew)
                _addNew = v : If GV() IsNot Nothing Then GV.AllowUserToAddRows = v <> AllowAddNew.No AndAlso v <> AllowAddNew.Default
            End Set
        End Property
        Public Property AllowDelete As DefaultableBoolean
            Get
                Return _del
            End Get
            Set(v As DefaultableBoolean)
                _del = v : If GV() IsNot Nothing Then GV.AllowUserToDeleteRows = v <> DefaultableBoolean.False
            End Set
        End Property
        Public Property AllowUpdate As DefaultableBoolean
            Get
                Return _upd
            End Get
            Set(v As DefaultableBoolean)
                _upd = v : If GV() IsNot Nothing AndAlso v <> DefaultableBoolean.Default Then GV.ReadOnly = v = DefaultableBoolean.False
            End Set
        End Property
        Public Property RowSelectors As DefaultableBoolean
            Get
                Return _rowSel
            End Get
            Set(v As DefaultableBoolean)
                _rowSel = v : If GV() IsNot Nothing Then GV.RowHeadersVisible = v <> DefaultableBoolean.False
            End Set
        End Property
        Public Property HeaderClickAction As HeaderClickAction
            Get
                Return _hclick
            End Get
            Set(v As HeaderClickAction)
                _hclick = v
                If GV() IsNot Nothing Then
                    For Each c As DataGridViewColumn In GV.Columns : c.SortMode = If(v = HeaderClickAction.Select, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic) : Next
                End If
            End Set
        End Property
        Public Property DefaultRowHeight As Integer
            Get
                Return If(GV() Is Nothing, 20, GV.RowTemplate.Height)
            End Get
            Set(v As Integer)
                If GV() IsNot Nothing AndAlso v > 0 Then GV.RowTemplate.Height = v
            End Set
        End Property
        Public Property RowSelectorWidth As Integer
            Get
                Return If(GV() Is Nothing, 0, GV.RowHeadersWidth)
            End Get
            Set(v As Integer)
                If GV() IsNot Nothing AndAlso v > 3 Then GV.RowHeadersWidth = v
            End Set
        End Property
        Public Property WrapHeaderText As DefaultableBoolean
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleSummaryValue As UIElementBorderStyle
        Public Property BorderStyleCardArea As UIElementBorderStyle
        Public Property BorderStyleRowSelector As UIElementBorderStyle
        Public Property CardAreaAppearance As New Appearance
        Public Property ActiveCellAppearance As New Appearance
        Public Property TemplateAddRowAppearance As New Appearance
        Public Property GroupByRowAppearance As New Appearance
        Public Property FilterRowAppearance As New Appearance
        Public Property RowSelectorAppearance As New Appearance
        Public Property FilterCellAppearanceActive As New Appearance
        Public Property FilterCellAppearance As New Appearance
        Public Property SummaryFooterAppearance As New Appearance
        Public Property FixedHeaderAppearance As New Appearance
        Public Property FixedCellAppearance As New Appearance
        Public Property MergedCellAppearance As New Appearance
        Public Property CellButtonAppearance As New Appearance
        Public Property HeaderStyle As HeaderStyle
        Public Property CellPadding As Integer
        ''' <summary>
        ''' AllowRowFiltering and the filter settings below are only stored here, and no filter row
        ''' or filter icons appear. The real grid shows filter UI when filtering is allowed.
        ''' </summary>
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property FilterUIType As FilterUIType
        Public Property RowSpacingBefore As Integer
        Public Property FilterOperandStyle As FilterOperandStyle
        Public Property FilterClearButtonLocation As FilterClearButtonLocation
        Public Property FilterOperatorLocation As FilterOperatorLocation
        Public Property FilterOperatorDefaultValue As FilterOperatorDefaultValue
        Public Property FilterOperatorDropDownItems As FilterOperatorDropDownItems
        Public Property RowSelectorNumberStyle As RowSelectorNumberStyle
        Public Property SummaryFooterCaptionVisible As DefaultableBoolean
        Public Property RowSizing As RowSizing
        Public Property FixedRowSortOrder As FixedRowSortOrder
        ''' <summary>
        ''' AllowGroupBy is only stored here, and rows are never grouped. The real grid lets the
        ''' user drag columns into the group-by box to group rows.
        ''' </summary>
        Public Property AllowGroupBy As DefaultableBoolean
        Public Property SpecialRowSeparatorHeight As Integer
        Public Property SpecialRowSeparator As SpecialRowSeparator
        Public Property RowSizingArea As RowSizingArea
        Public Property RowSelectorHeaderStyle As RowSelectorHeaderStyle
        Public Property FixedHeaderIndicator As FixedHeaderIndicator
        Public Property FixedCellSeparatorColor As Color
        Public Property ExpansionIndicator As ShowExpansionIndicator
        Public Property AllowGroupMoving As AllowGroupMoving
        Public Property AllowColSwapping As AllowColSwapping
        Public Property AllowColSizing As AllowColSizing
        Public Property MergedCellStyle As MergedCellStyle
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property CellMultiLine As DefaultableBoolean
    End Class

    Public Class GroupByBox
        Public Property Hidden As Boolean = True
        Public Property Prompt As String = ""
        Public Property Appearance As New Appearance
        Public Property BandLabelAppearance As New Appearance
        Public Property PromptAppearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property BandLabelBorderStyle As UIElementBorderStyle
    End Class

    Public Class RowScrollRegion
        Friend Grid As UltraGridBase
        ' Scrolls the grid's rows.
        Public Sub Scroll(action As RowScrollAction)
            Dim v = Grid.View
            If v.Rows.Count = 0 Then Return
            Dim i = Math.Max(0, v.FirstDisplayedScrollingRowIndex)
            Select Case action
                Case RowScrollAction.Top : i = 0
                Case RowScrollAction.Bottom, RowScrollAction.LastRow : i = v.Rows.Count - 1
                Case RowScrollAction.LineUp : i -= 1
                Case RowScrollAction.LineDown : i += 1
                Case RowScrollAction.PageUp : i -= Math.Max(1, v.DisplayedRowCount(False))
                Case RowScrollAction.PageDown : i += Math.Max(1, v.DisplayedRowCount(False))
            End Select
            i = Math.Max(0, Math.Min(v.Rows.Count - 1, i))
            If v.Rows(i).Visible Then
                Try : v.FirstDisplayedScrollingRowIndex = i : Catch ex As InvalidOperationException : End Try
            End If
        End Sub
    End Class

    Public Class UltraGridUIElement
        Inherits UIElement
    End Class

    Public Class EmptyRowSettings
        Public Property ShowEmptyRows As Boolean
    End Class
    Public Class AddNewBox
        Public Property BorderStyle As UIElementBorderStyle
    End Class

    Public Class UltraGridLayout
        Friend Grid As UltraGridBase
        Private _app As Appearance, _fit As AutoFitStyle
        Friend Sub New(g As UltraGridBase)
            Grid = g
            Bands = New BandsCollection(Me)
            Override = New UltraGridOverride(g)
            Appearance = New Appearance
            UIElement = New UltraGridUIElement With {.Control = g, .Resolver = AddressOf g.HitContext}
        End Sub
        Public ReadOnly Property Bands As BandsCollection
        Public ReadOnly Property BandsSerializer As BandsCollection
            Get
                Return Bands
            End Get
        End Property
        Public ReadOnly Property Override As UltraGridOverride
        Public ReadOnly Property UIElement As UltraGridUIElement
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public ReadOnly Property ValueLists As New ValueListsCollection
        Public ReadOnly Property Rows As RowsCollection
            Get
                Return Grid.Rows
            End Get
        End Property
        Public Property Appearance As Appearance
            Get
                Return _app
            End Get
            Set(a As Appearance)
                _app = a
                a?.Bind(Sub(x)
                            If x.BackColor <> Color.Empty AndAlso Grid.View IsNot Nothing Then Grid.View.BackgroundColor = x.BackColor
                            If TypeOf Grid Is UltraCombo Then x.ToControl(DirectCast(Grid, UltraCombo).Textbox)
                        End Sub)
            End Set
        End Property
        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return _fit
            End Get
            Set(v As AutoFitStyle)
                _fit = v
                If Grid.View IsNot Nothing Then Grid.View.AutoSizeColumnsMode = If(v = AutoFitStyle.ResizeAllColumns, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property
        Public ReadOnly Property RowScrollRegions As List(Of RowScrollRegion)
            Get
                ' Each read builds a new one-item list, so regions added to it or changed through
                ' it are lost. The real layout keeps one persistent collection of scroll regions.
                Return New List(Of RowScrollRegion) From {New RowScrollRegion With {.Grid = Grid}}
            End Get
        End Property
        Public Property CaptionAppearance As New Appearance
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property BorderStyle As UIElementBorderStyle
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public Property ViewStyle As ViewStyle
        Public Property InterBandSpacing As Integer
        Public Property RowConnectorStyle As RowConnectorStyle
        Public Property RowConnectorColor As Color
        Public Property UseFixedHeaders As Boolean
        Public Property ColumnChooserEnabled As DefaultableBoolean
        Public ReadOnly Property EmptyRowSettings As New EmptyRowSettings
        Public Property Scrollbars As Integer
        Public ReadOnly Property AddNewBox As New AddNewBox
        Public Property Key As String = ""
        ''' <summary>
        ''' This stub's Reset body is empty, so no setting goes back to its default. The real Reset
        ''' restores the layout's defaults.
        ''' </summary>
        Public Sub Reset()
        End Sub
        ''' <summary>
        ''' This stub's Load body is empty, so no layout is read from the stream or file. The real
        ''' Load applies a saved layout.
        ''' </summary>
        Public Sub Load(stream As Object, Optional cat As Object = Nothing)
        End Sub
        ''' <summary>
        ''' This stub's Save body is empty, so nothing is written to the stream or file. The real
        ''' Save persists the layout so Load can restore it.
        ''' </summary>
        Public Sub Save(stream As Object, Optional cat As Object = Nothing)
        End Sub
    End Class

    Public Class BandsCollection
        Inherits List(Of UltraGridBand)
        Private ReadOnly lay As UltraGridLayout
        Friend Sub New(l As UltraGridLayout)
            lay = l
        End Sub
        Public Overloads Sub Add(b As UltraGridBand)
            b.Layout = lay
            ' Only the first band is the grid's own rows, so only its override reaches the grid.
            If Count = 0 AndAlso lay.Grid IsNot Nothing Then
                Dim o = b.Override
                o.Grid = lay.Grid
                o.RowAppearance = o.RowAppearance : o.RowAlternateAppearance = o.RowAlternateAppearance : o.HeaderAppearance = o.HeaderAppearance
                o.CellAppearance = o.CellAppearance : o.SelectedRowAppearance = o.SelectedRowAppearance
            End If
            MyBase.Add(b)
        End Sub
        Default Public Overloads ReadOnly Property Item(key As String) As UltraGridBand
            Get
                Return Me.First(Function(b) String.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Default Public Overloads ReadOnly Property Item(i As Integer) As UltraGridBand
            Get
                ' An index past the end adds placeholder bands keyed "Band n" until it exists, so
                ' asking for band 3 of a one-band layout adds three bands. The real collection
                ' throws for an index out of range.
                While Count <= i : Add(New UltraGridBand("Band " & Count, -1)) : End While
                Return MyBase.Item(i)
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return Me.Any(Function(b) String.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class UltraGridBand
        Friend Table As DataTable
        Friend Relation As DataRelation
        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key
            Columns = New ColumnsCollection(Me)
            Override = New UltraGridOverride(Nothing)
        End Sub
        Public Property Key As String
        Public Property Layout As UltraGridLayout
        Public ReadOnly Property Columns As ColumnsCollection
        Public Property Override As UltraGridOverride
        Public ReadOnly Property Summaries As New SummariesCollection(Me)
        Public ReadOnly Property SortedColumns As New SortedColumnsCollection(Me)
        Public ReadOnly Property Groups As New List(Of UltraGridGroup)
        Public Property SummaryFooterCaption As String = ""
        Public Property ColHeadersVisible As Boolean = True
        Public Property Hidden As Boolean
        Public Property HeaderVisible As Boolean
        Public Property Header As New BandHeader
        Friend ReadOnly Property Grid As UltraGridBase
            Get
                Return Layout?.Grid
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Layout Is Nothing, 0, Layout.Bands.IndexOf(Me))
            End Get
        End Property
        Friend ReadOnly Property IsViewBand As Boolean
            Get
                Return Grid IsNot Nothing AndAlso Index = 0
            End Get
        End Property
    End Class

    Public Class BandHeader
        Public Property Caption As String = ""
        Public Property Appearance As New Appearance
    End Class

    Public Class UltraGridGroup
        Public ReadOnly Property Columns As New List(Of UltraGridColumn)
        Public Property Key As String = ""
        Public Property Header As New BandHeader
    End Class

    Public Class ColumnsCollection
        Implements IEnumerable(Of UltraGridColumn)
        Friend ReadOnly Band As UltraGridBand
        Friend ReadOnly List As New List(Of UltraGridColumn)
        Friend Sub New(b As UltraGridBand)
            Band = b
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim c = Find(key)
                If c Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return c
            End Get
        End Property
        Default Public ReadOnly Property Item(i As Integer) As UltraGridColumn
            Get
                Return List(i)
            End Get
        End Property
        Default Public ReadOnly Property Item(c As UltraGridColumn) As UltraGridColumn
            Get
                Return c
            End Get
        End Property
        Friend Function Find(key As String) As UltraGridColumn
            Return List.FirstOrDefault(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Function Exists(key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function
        Public ReadOnly Property All As Object()
            Get
                Return List.ToArray()
            End Get
        End Property
        Public Function IndexOf(key As String) As Integer
            Return List.IndexOf(Find(key))
        End Function
        Public Function Add(key As String) As UltraGridColumn
            Return Add(key, key)
        End Function
        ' An unbound column; on the first band it is also a column of the grid.
        Public Function Add(key As String, caption As String) As UltraGridColumn
            Dim dc As DataGridViewColumn = Nothing
            If Band.IsViewBand Then
                dc = New DataGridViewTextBoxColumn With {.Name = key, .HeaderText = caption}
                Band.Grid.View.Columns.Add(dc)
            End If
            Dim c As New UltraGridColumn(Band, key, dc)
            List.Add(c) : c.Header.Caption = caption
            Return c
        End Function
        Public Sub Remove(key As String)
            Dim c = Find(key)
            If c Is Nothing Then Return
            List.Remove(c)
            If c.Col IsNot Nothing AndAlso c.Col.DataGridView IsNot Nothing Then c.Col.DataGridView.Columns.Remove(c.Col)
        End Sub
        Public Sub AddRange(cols As Object())
            For Each c As UltraGridColumn In cols : c.Band = Band : List.Add(c) : Next
        End Sub
        Public Function GetEnumerator() As ColumnEnumerator
            Return New ColumnEnumerator(List)
        End Function
        Private Function GetEnumerator2() As IEnumerator(Of UltraGridColumn) Implements IEnumerable(Of UltraGridColumn).GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator2()
        End Function
    End Class

    Public Class ColumnEnumerator
        Inherits RowEnumeratorBase(Of UltraGridColumn)
        Friend Sub New(l As IEnumerable(Of UltraGridColumn))
            MyBase.New(l)
        End Sub
    End Class
    Public Class RowEnumeratorBase(Of T)
        Implements IEnumerator
        Private ReadOnly inner As IEnumerator
        Friend Sub New(list As IEnumerable(Of T))
            inner = list.ToList().GetEnumerator()
        End Sub
        Public ReadOnly Property Current As T
            Get
                Return DirectCast(inner.Current, T)
            End Get
        End Property
        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return inner.Current
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            Return inner.MoveNext()
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            inner.Reset()
        End Sub
    End Class

    Public Class ColumnHeader
        Inherits HeaderBase
        Friend Sub New(c As UltraGridColumn)
            MyBase.New(c)
        End Sub
    End Class
    Public Class HeaderBase
        Friend Column As UltraGridColumn
        Private _app As Appearance
        Friend Sub New(c As UltraGridColumn)
            Column = c : Appearance = New Appearance
        End Sub
        Public Property Caption As String
            Get
                Return If(Column.Col Is Nothing, _cap, Column.Col.HeaderText)
            End Get
            Set(v As String)
                Column.Replay("Header.Caption") = Sub() Caption = v
                _cap = v : If Column.Col IsNot Nothing Then Column.Col.HeaderText = v
            End Set
        End Property
        Private _cap As String = ""
        Public Property VisiblePosition As Integer
            Get
                Return If(Column.Col Is Nothing, _pos, Column.Col.DisplayIndex)
            End Get
            Set(v As Integer)
                Column.Replay("Header.VisiblePosition") = Sub() VisiblePosition = v
                _pos = v
                If Column.Col IsNot Nothing AndAlso Column.Col.DataGridView IsNot Nothing Then Column.Col.DisplayIndex = Math.Max(0, Math.Min(v, Column.Col.DataGridView.Columns.Count - 1))
            End Set
        End Property
        Friend _pos As Integer
        Public Property Appearance As Appearance
            Get
                Return _app
            End Get
            Set(a As Appearance)
                Column.Replay("Header.Appearance") = Sub() Appearance = a
                _app = a : If Column.Col IsNot Nothing Then a?.Bind(Sub(x) x.ToStyle(Column.Col.HeaderCell.Style))
            End Set
        End Property
        Public Property Fixed As Boolean
            Get
                Return Column.Col IsNot Nothing AndAlso Column.Col.Frozen
            End Get
            Set(v As Boolean)
                Column.Replay("Header.Fixed") = Sub() Fixed = v
                If Column.Col IsNot Nothing Then Column.Col.Frozen = v
            End Set
        End Property
        Public Property ToolTipText As String
            Get
                Return If(Column.Col?.ToolTipText, "")
            End Get
            Set(v As String)
                Column.Replay("Header.ToolTipText") = Sub() ToolTipText = v
                If Column.Col IsNot Nothing Then Column.Col.ToolTipText = v
            End Set
        End Property
        Public Property FixedHeaderIndicator As FixedHeaderIndicator
        Public Property TextOrientation As Object
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property Enabled As Boolean = True
        Public Property Band As UltraGridBand
    End Class

    Public Class UltraGridColumn
        Friend Col As DataGridViewColumn
        ' Each mapped setting, kept to be given again to a grid column made anew when the view rebinds.
        Friend ReadOnly Replay As New Dictionary(Of String, Action)
        Friend Sub Attach(dc As DataGridViewColumn)
            Col = dc
            For Each a In Replay.Values.ToList() : a() : Next
        End Sub
        Private _hidden As Boolean, _width As Integer = 100, _fmt As String = "", _act As Activation, _click As CellClickAction
        Private _style As ColumnStyle, _vl As Object, _app As Appearance, _tab As DefaultableBoolean, _nullText As String = ""
        Public Sub New(key As String)
            Me.Key = key : Header = New ColumnHeader(Me) : CellAppearance = New Appearance
        End Sub
        Friend Sub New(band As UltraGridBand, key As String, dc As DataGridViewColumn)
            Me.Key = key : Me.Band = band : Col = dc : Header = New ColumnHeader(Me) : CellAppearance = New Appearance
            If dc IsNot Nothing Then _hidden = Not dc.Visible : _width = dc.Width
        End Sub
        Public Property Key As String
        Public Property Band As UltraGridBand
        Public ReadOnly Property Layout As UltraGridLayout
            Get
                Return Band?.Layout
            End Get
        End Property
        Public ReadOnly Property Header As ColumnHeader
        Public Property Tag As Object
        Public ReadOnly Property Index As Integer
            Get
                Return If(Band Is Nothing, -1, Band.Columns.List.IndexOf(Me))
            End Get
        End Property
        Public ReadOnly Property IsChaptered As Boolean
            Get
                Return Band?.Table IsNot Nothing AndAlso Band.Table.ChildRelations.Cast(Of DataRelation)().Any(Function(r) r.RelationName = Key)
            End Get
        End Property
        Public ReadOnly Property IsVisibleInLayout As Boolean
            Get
                Return Not Hidden
            End Get
        End Property
        Public ReadOnly Property DataType As Type
            Get
                If Band?.Table IsNot Nothing AndAlso Band.Table.Columns.Contains(Key) Then Return Band.Table.Columns(Key).DataType
                Return If(Col?.ValueType, GetType(String))
            End Get
        End Property
        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(v As Boolean)
                Replay("Hidden") = Sub() Hidden = v
                _hidden = v : If Col IsNot Nothing Then Col.Visible = Not v
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return If(Col Is Nothing, _width, Col.Width)
            End Get
            Set(v As Integer)
                Replay("Width") = Sub() Width = v
                _width = v : If Col IsNot Nothing AndAlso v > 0 Then Col.Width = v
            End Set
        End Property
        Public Property MinWidth As Integer
            Get
                Return If(Col Is Nothing, 0, Col.MinimumWidth)
            End Get
            Set(v As Integer)
                If Col IsNot Nothing AndAlso v > 1 Then Col.MinimumWidth = v
            End Set
        End Property
        Public Property Format As String
            Get
                Return _fmt
            End Get
            Set(v As String)
                Replay("Format") = Sub() Format = v
                _fmt = v : If Col IsNot Nothing Then Col.DefaultCellStyle.Format = v
            End Set
        End Property
        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(v As String)
                Replay("NullText") = Sub() NullText = v
                _nullText = v : If Col IsNot Nothing Then Col.DefaultCellStyle.NullValue = v
            End Set
        End Property
        Public Property CellActivation As Activation
            Get
                Return _act
            End Get
            Set(v As Activation)
                Replay("CellActivation") = Sub() CellActivation = v
                _act = v : If Col IsNot Nothing Then Col.ReadOnly = v <> Activation.AllowEdit
            End Set
        End Property
        Public Property CellClickAction As CellClickAction
            Get
                Return _click
            End Get
            Set(v As CellClickAction)
                Replay("CellClickAction") = Sub() CellClickAction = v
                _click = v
                If Col IsNot Nothing AndAlso (v = CellClickAction.RowSelect OrElse v = CellClickAction.CellSelect OrElse v = CellClickAction.ActivateOnly) Then Col.ReadOnly = True
                If Col IsNot Nothing AndAlso (v = CellClickAction.Edit OrElse v = CellClickAction.EditAndSelectText) AndAlso _act = Activation.AllowEdit Then Col.ReadOnly = False
            End Set
        End Property
        Public Property TabStop As Boolean
            Get
                Return _tab <> DefaultableBoolean.False
            End Get
            Set(v As Boolean)
                ' TabStop is only stored here, and tabbing still enters the column's cells. The
                ' real grid skips a column whose TabStop is false.
                Replay("TabStop") = Sub() TabStop = v
                _tab = If(v, DefaultableBoolean.True, DefaultableBoolean.False)
            End Set
        End Property
        Public Property CellAppearance As Appearance
            Get
                Return _app
            End Get
            Set(a As Appearance)
                Replay("CellAppearance") = Sub() CellAppearance = a
                _app = a : If Col IsNot Nothing Then a?.Bind(Sub(x) x.ToStyle(Col.DefaultCellStyle))
            End Set
        End Property
        Public Property CellMultiLine As DefaultableBoolean
            Get
                Return If(Col IsNot Nothing AndAlso Col.DefaultCellStyle.WrapMode = DataGridViewTriState.True, DefaultableBoolean.True, DefaultableBoolean.Default)
            End Get
            Set(v As DefaultableBoolean)
                Replay("CellMultiLine") = Sub() CellMultiLine = v
                If Col IsNot Nothing Then Col.DefaultCellStyle.WrapMode = If(v = DefaultableBoolean.True, DataGridViewTriState.True, DataGridViewTriState.NotSet)
            End Set
        End Property
        Public Property SortIndicator As SortIndicator
            Get
                If Col?.DataGridView IsNot Nothing AndAlso Col.DataGridView.SortedColumn Is Col Then Return If(Col.DataGridView.SortOrder = SortOrder.Descending, SortIndicator.Descending, SortIndicator.Ascending)
                Return SortIndicator.None
            End Get
            Set(v As SortIndicator)
                If Col?.DataGridView Is Nothing Then Return
                If v = SortIndicator.Ascending OrElse v = SortIndicator.Descending Then
                    Col.DataGridView.Sort(Col, If(v = SortIndicator.Descending, ListSortDirection.Descending, ListSortDirection.Ascending))
                ElseIf v = SortIndicator.Disabled Then
                    Col.SortMode = DataGridViewColumnSortMode.NotSortable
                End If
            End Set
        End Property
        ' The style and value list decide the kind of grid column: a button, a check box or a drop-down.
        Public Property Style As ColumnStyle
            Get
                Return _style
            End Get
            Set(v As ColumnStyle)
                Replay("Style") = Sub() Style = v
                _style = v
                ' EditButton becomes a plain button column here, although the real style is an
                ' edit box with a button. Other styles, such as DropDownList, DropDownCalendar,
                ' Date or Currency, change nothing in this stub, while the real column switches to
                ' the matching editor.
                If v = ColumnStyle.Button OrElse v = ColumnStyle.EditButton Then
                    Replace(New DataGridViewButtonColumn With {.UseColumnTextForButtonValue = False})
                ElseIf v = ColumnStyle.CheckBox OrElse v = ColumnStyle.TriStateCheckBox Then
                    Replace(New DataGridViewCheckBoxColumn With {.ThreeState = v = ColumnStyle.TriStateCheckBox})
                End If
            End Set
        End Property
        Public Property ValueList As Object
            Get
                Return _vl
            End Get
            Set(v As Object)
                Replay("ValueList") = Sub() ValueList = v
                _vl = v
                If Col Is Nothing OrElse v Is Nothing Then Return
                Replace(New DataGridViewComboBoxColumn With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, .FlatStyle = FlatStyle.Flat})
                If TypeOf v Is ValueList Then AddHandler DirectCast(v, ValueList).ValueListItems.ListChanged, Sub(s, e) FillList()
                If TypeOf v Is UltraDropDownBase Then
                    Col.Tag = v
                    If Not DirectCast(v, UltraDropDownBase).Users.Contains(Me) Then DirectCast(v, UltraDropDownBase).Users.Add(Me)
                End If
                FillList()
            End Set
        End Property
        ' The drop-down of the column lists the value list's items, their values made the column's type so they match
        ' the cells' values.
        Friend Sub FillList()
            Dim cc = TryCast(Col, DataGridViewComboBoxColumn)
            If cc Is Nothing Then Return
            Dim vt = If(DataType, GetType(Object))
            If System.Nullable.GetUnderlyingType(vt) IsNot Nothing Then vt = System.Nullable.GetUnderlyingType(vt)
            Dim t As New DataTable
            t.Columns.Add("V", vt) : t.Columns.Add("T", GetType(String))
            Dim items As New List(Of KeyValuePair(Of Object, Object))
            If TypeOf _vl Is ValueList Then
                For Each it In DirectCast(_vl, ValueList).ValueListItems : items.Add(New KeyValuePair(Of Object, Object)(it.DataValue, it.DisplayText)) : Next
            ElseIf TypeOf _vl Is UltraDropDownBase Then
                Dim dd = DirectCast(_vl, UltraDropDownBase)
                For Each r In dd.Rows.AllRows()
                    items.Add(New KeyValuePair(Of Object, Object)(dd.CellValue(r, dd.ValueMember), dd.CellValue(r, If(String.IsNullOrEmpty(dd.DisplayMember), dd.ValueMember, dd.DisplayMember))))
                Next
            End If
            For Each kv In items
                If kv.Key Is Nothing OrElse IsDBNull(kv.Key) Then Continue For
                Try
                    t.Rows.Add(If(vt Is GetType(Object), kv.Key, Convert.ChangeType(kv.Key, vt)), If(kv.Value Is Nothing OrElse IsDBNull(kv.Value), "", kv.Value.ToString()))
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ConstraintException OrElse TypeOf ex Is OverflowException
                End Try
            Next
            cc.DataSource = t : cc.ValueMember = "V" : cc.DisplayMember = "T"
            Dim cells As New List(Of DataGridViewComboBoxCell) From {TryCast(cc.CellTemplate, DataGridViewComboBoxCell)}
            If cc.DataGridView IsNot Nothing Then cells.AddRange(cc.DataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) TryCast(r.Cells(cc.Index), DataGridViewComboBoxCell)))
            For Each c In cells.Where(Function(x) x IsNot Nothing)
                c.DataSource = t : c.ValueMember = "V" : c.DisplayMember = "T"
            Next
        End Sub
        Public Property EditorComponent As Object
        Public Property Editor As Object
        ''' <summary>
        ''' MaskInput and MaxLength are only stored here, so cell input is neither masked nor
        ''' limited in length. The real column enforces both while editing.
        ''' </summary>
        Public Property MaskInput As String
        Public Property MaxLength As Integer
        Public Property Nullable As Integer
        Public Property FilterOperatorDefaultValue As FilterOperatorDefaultValue
        Public Property FilterOperandStyle As FilterOperandStyle
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property AllowGroupBy As DefaultableBoolean
        Public Property AutoSizeMode As ColumnAutoSizeMode
        Public Property ButtonDisplayStyle As ButtonDisplayStyle
        Public Property CellButtonAppearance As New Appearance
        Public Property MergedCellStyle As MergedCellStyle
        Public Property MergedCellEvaluationType As MergedCellEvaluationType
        Public Property CharacterCasing As CharacterCasing
        Public Property PromptChar As Char
        Public Property AutoEdit As Boolean
        Public Property IsGroupByColumn As Boolean
        Public Property [Case] As Integer
        Public Property Group As UltraGridGroup
        Public Property Formula As String
        Public Sub PerformAutoResize()
            If Col?.DataGridView IsNot Nothing AndAlso Col.Visible Then
                Try : Col.DataGridView.AutoResizeColumn(Col.Index, DataGridViewAutoSizeColumnMode.AllCells) : Catch : End Try
            End If
        End Sub
        ''' <summary>
        ''' This overload and the next two ignore their arguments and always size the column to all
        ''' its cells. The real column sizes by the rows and header the arguments name.
        ''' </summary>
        Public Sub PerformAutoResize(type As PerformAutoSizeType)
            PerformAutoResize()
        End Sub
        Public Sub PerformAutoResize(type As PerformAutoSizeType, includeHeader As Boolean)
            PerformAutoResize()
        End Sub
        Public Sub PerformAutoResize(rows As Integer)
            PerformAutoResize()
        End Sub
        Private Sub Replace(nc As DataGridViewColumn)
            Dim g = Col?.DataGridView
            If g Is Nothing Then Return
            nc.Name = Col.Name : nc.DataPropertyName = Col.DataPropertyName : nc.HeaderText = Col.HeaderText : nc.Width = Col.Width
            nc.Visible = Col.Visible : nc.ReadOnly = Col.ReadOnly : nc.DefaultCellStyle = Col.DefaultCellStyle : nc.SortMode = Col.SortMode
            nc.Tag = Col.Tag : nc.ValueType = Col.ValueType
            Dim i = Col.Index, di = Col.DisplayIndex
            g.Columns.RemoveAt(i) : g.Columns.Insert(i, nc) : nc.DisplayIndex = di
            Col = nc
        End Sub
        Public Overrides Function ToString() As String
            Return Key
        End Function
    End Class

    Public Class SortedColumnsCollection
        Implements IEnumerable(Of UltraGridColumn)
        Private ReadOnly band As UltraGridBand
        Private ReadOnly list As New List(Of UltraGridColumn)
        Friend Sub New(b As UltraGridBand)
            band = b
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(i As Integer) As UltraGridColumn
            Get
                Return list(i)
            End Get
        End Property
        Public Sub Clear()
            list.Clear() : Apply()
        End Sub
        Public Function Add(col As Object, descending As Boolean) As Integer
            Dim c = If(TypeOf col Is UltraGridColumn, DirectCast(col, UltraGridColumn), band.Columns(CStr(col)))
            list.Remove(c) : list.Add(c) : c.Desc = descending : Apply()
            Return list.Count - 1
        End Function
        ''' <summary>
        ''' The groupBy flag is ignored, and the column is only sorted. In the real grid, a true
        ''' groupBy also groups the rows by that column.
        ''' </summary>
        Public Function Add(col As Object, descending As Boolean, groupBy As Boolean) As Integer
            Return Add(col, descending)
        End Function
        ' The sort goes to the bound view as a sort expression.
        Private Sub Apply()
            Dim dv = band.Grid?.BoundView
            If dv Is Nothing OrElse Not band.IsViewBand Then Return
            dv.Sort = String.Join(",", list.Select(Function(c) "[" & c.Key & "]" & If(c.Desc, " DESC", "")))
        End Sub
        Public ReadOnly Property All As Object()
            Get
                Return list.ToArray()
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of UltraGridColumn) Implements IEnumerable(Of UltraGridColumn).GetEnumerator
            Return list.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Partial Public Class UltraGridColumn
        Friend Desc As Boolean
    End Class

    ' ---------------------------------------------------------------- summaries
    Public Class SummarySettings
        Public Property Key As String = ""
        Public Property SummaryType As SummaryType
        Public Property SourceColumn As UltraGridColumn
        Public Property Band As UltraGridBand
        Public Property Formula As String = ""
        Public Property DisplayFormat As String = "{0}"
        Public Property SummaryPosition As SummaryPosition
        Public Property SummaryPositionColumn As UltraGridColumn
        Public Property Appearance As New Appearance
        Public Property Hidden As Boolean
        ' Works the summary out over the band's rows.
        Public ReadOnly Property Value As Object
            Get
                Dim g = Band?.Grid
                If g Is Nothing OrElse SourceColumn Is Nothing Then Return Nothing
                Dim vals = g.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells(SourceColumn.Key).Value).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
                Select Case SummaryType
                    Case SummaryType.Count : Return vals.Count
                    Case SummaryType.Minimum : Return If(vals.Count = 0, Nothing, vals.Min(Function(v) CDec(v)))
                    Case SummaryType.Maximum : Return If(vals.Count = 0, Nothing, vals.Max(Function(v) CDec(v)))
                    Case SummaryType.Average : Return If(vals.Count = 0, 0D, vals.Average(Function(v) CDec(v)))
                    ' Formula, Custom and External summaries fall here and are summed like Sum.
                    ' The real grid evaluates the formula, or takes the value from custom or
                    ' external code.
                    Case Else : Return vals.Sum(Function(v) CDec(v))
                End Select
            End Get
        End Property
    End Class
    Public Class SummariesCollection
        Inherits List(Of SummarySettings)
        Private ReadOnly band As UltraGridBand
        Friend Sub New(b As UltraGridBand)
            band = b
        End Sub
        Public Overloads Function Add(key As String, type As SummaryType, col As UltraGridColumn) As SummarySettings
            Return Add(key, type, col, SummaryPosition.UseSummaryPositionColumn)
        End Function
        Public Overloads Function Add(key As String, type As SummaryType, col As UltraGridColumn, pos As SummaryPosition) As SummarySettings
            Dim s As New SummarySettings With {.Key = key, .SummaryType = type, .SourceColumn = col, .Band = band, .SummaryPosition = pos, .SummaryPositionColumn = col}
            MyBase.Add(s) : Return s
        End Function
        Public Overloads Function Add(type As SummaryType, col As UltraGridColumn) As SummarySettings
            Return Add("", type, col)
        End Function
        Public Overloads Function Add(type As SummaryType, col As UltraGridColumn, pos As SummaryPosition) As SummarySettings
            Return Add("", type, col, pos)
        End Function
        Public Function Exists(key As String) As Boolean
            Return Me.Any(Function(s) s.Key = key)
        End Function
        Default Public Overloads ReadOnly Property Item(key As String) As SummarySettings
            Get
                Return Me.First(Function(s) s.Key = key)
            End Get
        End Property
    End Class
End Namespace
