' Stands in for Infragistics' WinForms controls: UltraChart (Infragistics.Win.UltraWinChart, Infragistics.UltraChart.*)
' and grid printing (UltraGridPrintDocument, Infragistics.Win.Printing). The chart draws a plain column, bar,
' line or pie chart of its DataSource's first label column and numeric columns; settings are kept as given.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Printing
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.UltraChart.Shared.Styles
    ''' <summary>
    ''' Setting DataSource invalidates the chart, and each paint hands the client area to Draw,
    ''' which gets its table from a DataTable, a copy of a DataView, or the first table of a
    ''' DataSet. PrintChart reuses Draw on each printed page's margin bounds. A missing or empty
    ''' table shows EmptyChartText, and a table with no numeric column draws nothing.
    ''' UltraGridPrintDocument keeps its row and page counters between pages and resets them in
    ''' OnBeginPrint. Before each page it raises PagePrinting, stops if a handler cancels, and
    ''' otherwise prints rows until the next one would cross the bottom margin.
    ''' </summary>
    Public Enum ChartType : ColumnChart : BarChart : AreaChart : LineChart : PieChart : ColumnChart3D : BarChart3D : PieChart3D : DoughnutChart : StackColumnChart : StackBarChart : Composite : End Enum
    Public Enum AxisLabelLayoutBehaviors : None : Auto : UseCollection : End Enum
    Public Enum TextOrientation : Horizontal : VerticalLeftFacing : VerticalRightFacing : Custom : End Enum
    Public Enum LineDrawStyle : Solid : Dash : Dot : DashDot : DashDotDot : End Enum
    Public Enum AxisTickStyle : Smart : DataInterval : Percentage : End Enum
    Public Enum ColorModels : LinearRange : CustomLinear : CustomRandom : CustomSkin : Office2007Style : PureRandom : Grayscale : End Enum
    Public Enum PaintElementType : None : SolidFill : Gradient : Hatch : Texture : Image : CustomBrush : End Enum
    Public Enum AxisIntervalType : Ticks : Milliseconds : Seconds : Minutes : Hours : Days : Weeks : Months : Years : DataIntervals : End Enum
    Public Enum LegendLocation : Top : Bottom : Left : Right : End Enum
    Public Enum GradientStyle : None : Horizontal : Vertical : ForwardDiagonal : BackwardDiagonal : Elliptical : Circular : DarkBevelCenter : DarkSkinColorTopCenter : DiagonalLeft : DiagonalRight : DiagonalUp : EtchedVertical : Formbackground : GlassBottom : GlassLeft37 : GlassTop : GlassTop20Bright : GlassTop37Bright : GlassTop50Bright : GlassTop50Percent : GlossyHorizontal : GlossyInner : HorizontalAfterGlassAndBase : HorizontalBottomLight : HorizontalTop : LeftToRight : LotusVertical : RadialInner : ReflectedInner : SolidAdjacentGradient : VertLeftRightCenter : VerticalBorder : VerticalBottomTop : VerticalBump20 : VerticalDiffAhead : VerticalFromScaledColor : VerticalWrapForward : WindowsVista : End Enum
End Namespace

Namespace Infragistics.UltraChart.Resources.Appearance
    Public Class PaintElement
        Public Property ElementType As PaintElementType
        Public Property Fill As Color
        Public Property Stroke As Color
    End Class
    Public Class GradientEffect
        Public Property Style As Infragistics.UltraChart.Shared.Styles.GradientStyle
        Public Property Enabled As Boolean = True
    End Class
    Public Class ChartTextAppearance
        Public Sub New()
        End Sub
        Public Sub New(chart As Object, row As Integer, col As Integer, visible As Boolean, font As Font, color As Color, format As String, h As StringAlignment, v As StringAlignment, orientation As TextOrientation)
            Me.Row = row : Me.Column = col : Me.Visible = visible : Me.ChartTextFont = font : Me.FontColor = color : ItemFormatString = format
        End Sub
        Public Property Row As Integer
        Public Property Column As Integer
        Public Property Visible As Boolean
        Public Property ChartTextFont As Font
        Public Property FontColor As Color
        Public Property ItemFormatString As String = ""
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Orientation As TextOrientation
        Public Property PositionFromRadius As Integer
    End Class
    Public Class LabelLayout
        Public Property Behavior As AxisLabelLayoutBehaviors
    End Class
    Public Class SeriesLabelsAppearance
        Public Property Visible As Boolean = True
        Public Property VerticalAlign As StringAlignment
        Public Property HorizontalAlign As StringAlignment
        Public Property Orientation As TextOrientation
        Public ReadOnly Property Layout As New LabelLayout
        Public Property FontColor As Color
        Public Property Font As Font
        Public Property FormatString As String = ""
    End Class
    Public Class AxisLabelAppearance
        Inherits SeriesLabelsAppearance
        Public Property ItemFormatString As String = ""
        Public ReadOnly Property SeriesLabels As New SeriesLabelsAppearance
    End Class
    Public Class GridLinesAppearance
        Public Property Visible As Boolean
        Public Property DrawStyle As LineDrawStyle
        Public Property Color As Color
        Public Property AlphaLevel As Byte
        Public Property Thickness As Integer
    End Class
    Public Class AxisItem
        Public Property Visible As Boolean = True
        Public Property TickmarkStyle As AxisTickStyle
        Public Property TickmarkInterval As Double
        Public Property TickmarkIntervalType As AxisIntervalType
        Public Property LineThickness As Integer
        Public ReadOnly Property MajorGridLines As New GridLinesAppearance
        Public ReadOnly Property MinorGridLines As New GridLinesAppearance
        Public ReadOnly Property Labels As New AxisLabelAppearance
    End Class
    Public Class AxisAppearance
        Public ReadOnly Property X As New AxisItem
        Public ReadOnly Property Y As New AxisItem
        Public ReadOnly Property Z As New AxisItem
        Public ReadOnly Property X2 As New AxisItem
        Public ReadOnly Property Y2 As New AxisItem
        Public ReadOnly Property Z2 As New AxisItem
        Public Property BackColor As Color
        Public Property PE As New PaintElement
    End Class
    Public Class LegendAppearance
        Public Property Visible As Boolean
        Public Property SpanPercentage As Integer
        Public Property FontColor As Color
        Public Property Font As Font
        Public Property FormatString As String = ""
        Public Property Location As LegendLocation
        Public Property BackgroundColor As Color
    End Class
    Public Class TooltipsAppearance
        Public Property HighlightOutlineColor As Color
        Public Property HighlightFillColor As Color
        Public Property FormatString As String = ""
        Public Property TooltipControl As Object
        Public Property Display As Integer
    End Class
    Public Class ColorAppearance
        Public Property ModelStyle As ColorModels
        Public Property ColorBegin As Color
        Public Property ColorEnd As Color
        Public Property AlphaLevel As Byte
        Public Property Grayscale As Boolean
    End Class
    Public Class EffectsAppearance
        Public ReadOnly Property Effects As New List(Of Object)
        Public Property Enabled As Boolean = True
    End Class
    Public Class PieLabelsAppearance
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
    End Class
    Public Class ChartTypeAppearance
        Public ReadOnly Property ChartText As New List(Of ChartTextAppearance)
        Public Property OthersCategoryPercent As Double
        Public Property OthersCategoryText As String = ""
        Public ReadOnly Property Labels As New PieLabelsAppearance
        Public Property Thickness As Integer
        Public Property HighLightLines As Boolean
        Public Property DrawStyle As LineDrawStyle
    End Class
    Public Class LineChartAppearance
        Inherits ChartTypeAppearance
    End Class
    Public Class PieChartAppearance
        Inherits ChartTypeAppearance
    End Class
    Public Class DataAppearance
        Public Property DataMember As String = ""
        Public ReadOnly Property Series As New List(Of Object)
        ''' <summary>
        ''' Does nothing in this stub; in Infragistics DataBind binds the chart to its data again,
        ''' while here Draw reads DataSource afresh on every paint.
        ''' </summary>
        Public Sub DataBind()
        End Sub
    End Class
    Public Class ChartCore
        Public ReadOnly Property Layers As New List(Of Object)
        Public ReadOnly Property Primitives As New List(Of Object)
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinChart
    Public Class UltraChart
        Inherits Control
        Implements ISupportInitialize
        Private _ds As Object
        Public Sub New()
            DoubleBuffered = True : BackColor = Color.White
        End Sub
        Public Property ChartType As ChartType
        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(v As Object)
                _ds = v : Invalidate()
            End Set
        End Property
        Public ReadOnly Property Axis As New AxisAppearance
        Public ReadOnly Property Legend As New LegendAppearance
        Public ReadOnly Property Tooltips As New TooltipsAppearance
        Public ReadOnly Property ColorModel As New ColorAppearance
        Public ReadOnly Property Effects As New EffectsAppearance
        Public Property PieChart As New PieChartAppearance
        Public Property LineChart As New LineChartAppearance
        Public ReadOnly Property ColumnChart As New ChartTypeAppearance
        Public ReadOnly Property BarChart As New ChartTypeAppearance
        Public ReadOnly Property PieChart3D As New PieChartAppearance
        Public ReadOnly Property Data As New DataAppearance
        Public ReadOnly Property Core As New ChartCore
        Public Property EmptyChartText As String = ""
        Public Property Border As New Object
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ' The table's first text column gives the labels, its numeric columns the series.
        Private Function Table() As DataTable
            If TypeOf _ds Is DataTable Then Return DirectCast(_ds, DataTable)
            If TypeOf _ds Is DataView Then Return DirectCast(_ds, DataView).ToTable()
            If TypeOf _ds Is DataSet AndAlso DirectCast(_ds, DataSet).Tables.Count > 0 Then Return DirectCast(_ds, DataSet).Tables(0)
            Return Nothing
        End Function
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub
        Private Sub Draw(g As Graphics, area As Rectangle)
            Dim t = Table()
            If t Is Nothing OrElse t.Rows.Count = 0 Then
                g.DrawString(EmptyChartText, Font, Brushes.Gray, area.Location) : Return
            End If
            Dim labelCol = t.Columns.Cast(Of DataColumn)().FirstOrDefault(Function(c) c.DataType Is GetType(String))
            Dim nums = t.Columns.Cast(Of DataColumn)().Where(Function(c) c.DataType IsNot GetType(String) AndAlso c.DataType IsNot GetType(DateTime) AndAlso c.DataType IsNot GetType(Boolean)).ToList()
            If nums.Count = 0 Then Return
            Dim colors = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Teal, Color.Chocolate, Color.SlateGray}
            Dim vals = Function(r As DataRow, c As DataColumn) If(IsDBNull(r(c)), 0.0, CDbl(r(c)))
            Dim plot = Rectangle.Inflate(area, -30, -20)
            ' Pie, 3D pie and doughnut all draw as one flat pie of the first numeric column, with
            ' no hole for the doughnut, unlike Infragistics, which draws each of these types
            ' differently.
            If ChartType = ChartType.PieChart OrElse ChartType = ChartType.PieChart3D OrElse ChartType = ChartType.DoughnutChart Then
                Dim total = t.Rows.Cast(Of DataRow)().Sum(Function(r) Math.Abs(vals(r, nums(0))))
                If total = 0 Then Return
                Dim side = Math.Min(plot.Width, plot.Height), a As Single = 0
                Dim pie As New Rectangle(plot.X, plot.Y, side, side)
                For i = 0 To t.Rows.Count - 1
                    Dim sweep = CSng(360 * Math.Abs(vals(t.Rows(i), nums(0))) / total)
                    Using b As New SolidBrush(colors(i Mod colors.Length)) : g.FillPie(b, pie, a, sweep) : End Using
                    If labelCol IsNot Nothing Then
                        Using b As New SolidBrush(colors(i Mod colors.Length)) : g.FillRectangle(b, pie.Right + 10, plot.Y + i * 16, 10, 10) : End Using
                        g.DrawString(t.Rows(i)(labelCol).ToString(), Font, Brushes.Black, pie.Right + 24, plot.Y + i * 16 - 2)
                    End If
                    a += sweep
                Next
                Return
            End If
            Dim max = Math.Max(1.0, t.Rows.Cast(Of DataRow)().SelectMany(Function(r) nums.Select(Function(c) vals(r, c))).Max())
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom) : g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            Dim slot = plot.Width / CSng(t.Rows.Count)
            For s = 0 To nums.Count - 1
                Dim prev As PointF? = Nothing
                For i = 0 To t.Rows.Count - 1
                    ' Negative values draw with zero height in this stub, whereas Infragistics
                    ' plots them below the axis.
                    Dim h = CSng(plot.Height * Math.Max(0, vals(t.Rows(i), nums(s))) / max)
                    ' In this stub area charts draw as unfilled lines, and every other type,
                    ' including bar, stacked and 3D, falls to side-by-side vertical columns;
                    ' Infragistics draws bars horizontally and stacks the series of stacked
                    ' charts.
                    If ChartType = ChartType.LineChart OrElse ChartType = ChartType.AreaChart Then
                        Dim p As New PointF(plot.Left + slot * (i + 0.5F), plot.Bottom - h)
                        Using pen As New Pen(colors(s Mod colors.Length), 2)
                            If prev.HasValue Then g.DrawLine(pen, prev.Value, p)
                        End Using
                        prev = p
                    Else
                        Dim w = slot * 0.8F / nums.Count
                        Using b As New SolidBrush(colors(s Mod colors.Length)) : g.FillRectangle(b, plot.Left + slot * i + slot * 0.1F + w * s, plot.Bottom - h, w, h) : End Using
                    End If
                Next
            Next
            If labelCol IsNot Nothing Then
                For i = 0 To t.Rows.Count - 1 : g.DrawString(t.Rows(i)(labelCol).ToString(), Font, Brushes.Black, plot.Left + slot * i, plot.Bottom + 2) : Next
            End If
        End Sub
        Public Sub PrintChart(printer As PrinterSettings, page As PageSettings)
            Using doc As New PrintDocument With {.PrinterSettings = printer, .DefaultPageSettings = page}
                AddHandler doc.PrintPage, Sub(s, e) Draw(e.Graphics, e.MarginBounds)
                doc.Print()
            End Using
        End Sub
        Public Sub PrintChart()
            Using doc As New PrintDocument
                AddHandler doc.PrintPage, Sub(s, e) Draw(e.Graphics, e.MarginBounds)
                Using d As New PrintDialog With {.Document = doc}
                    If d.ShowDialog() = DialogResult.OK Then doc.Print()
                End Using
            End Using
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.Printing
    Public Class PagePrintingEventArgs
        Inherits CancelEventArgs
        Public Property PageNumber As Integer
        Public Property Graphics As Graphics
    End Class
    Public Delegate Sub PagePrintingEventHandler(sender As Object, e As PagePrintingEventArgs)
    Public Class UltraPrintPreviewDialog
        Inherits PrintPreviewDialog
        Public Sub New()
        End Sub
        Public Sub New(c As IContainer)
            c?.Add(Me)
        End Sub
        Public Property Style As Integer
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    ' Prints the grid's visible columns and rows as a plain table, page by page.
    Public Class UltraGridPrintDocument
        Inherits PrintDocument
        Private row As Integer, page As Integer
        Public Event PagePrinting As Infragistics.Win.Printing.PagePrintingEventHandler
        Public Sub New()
        End Sub
        Public Sub New(c As IContainer)
            c?.Add(Me)
        End Sub
        Public Property Grid As UltraGrid
        ''' <summary>
        ''' Ignored by this stub, which always scales the column widths to one page's margin width;
        ''' in Infragistics it sets how many pages wide the printout may span.
        ''' </summary>
        Public Property FitWidthToPages As Integer
        Public Property Header As New Object
        Public Property Footer As New Object
        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            MyBase.OnBeginPrint(e)
            row = 0 : page = 0
        End Sub
        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            page += 1
            Dim a As New Infragistics.Win.Printing.PagePrintingEventArgs With {.PageNumber = page, .Graphics = e.Graphics}
            RaiseEvent PagePrinting(Me, a)
            If a.Cancel OrElse Grid Is Nothing Then e.HasMorePages = False : Return
            ' Only the first band prints in this stub, so child rows are left out; the
            ' Infragistics print document prints the grid's hierarchy.
            Dim cols = Grid.DisplayLayout.Bands(0).Columns.Where(Function(c) Not c.Hidden).OrderBy(Function(c) c.Header.VisiblePosition).ToList()
            Dim f = Grid.Font, b = e.MarginBounds, h = f.GetHeight(e.Graphics) + 4, total = Math.Max(1, cols.Sum(Function(c) c.Width))
            Dim y As Single = b.Top, x As Single = b.Left
            For Each c In cols
                e.Graphics.DrawString(c.Header.Caption, New Font(f, FontStyle.Bold), Brushes.Black, New RectangleF(x, y, b.Width * c.Width / total, h)) : x += b.Width * c.Width / total
            Next
            y += h
            While row < Grid.Rows.Count AndAlso y + h <= b.Bottom
                x = b.Left
                For Each c In cols
                    e.Graphics.DrawString(Grid.Rows(row).Cells(c).Text, f, Brushes.Black, New RectangleF(x, y, b.Width * c.Width / total, h)) : x += b.Width * c.Width / total
                Next
                y += h : row += 1
            End While
            e.HasMorePages = row < Grid.Rows.Count
        End Sub
    End Class
End Namespace
