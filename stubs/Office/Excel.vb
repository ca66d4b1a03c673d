' Stand-in for Microsoft Excel automation (Microsoft.Office.Interop.Excel): workbooks and sheets kept in memory, no Excel program and no file reading.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' Keeps each sheet's cells in a dictionary keyed by (row, column) and its row heights in
    ''' another. Every Range is only a rectangle of coordinates plus a kind letter, and it reads and
    ''' writes those two dictionaries. Application, Workbooks, Workbook and Sheets only hold that
    ''' chain together, and nothing is drawn, saved or calculated.
    ''' </summary>
    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As Workbooks
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        ' No window exists, so there is no handle of an Excel process to find.
        Public ReadOnly Property Hwnd As Integer = 0

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public Sub Quit()
            Workbooks.Close()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly list As New List(Of Workbook)
        Public ReadOnly Property Application As Application

        Friend Sub New(app As Application)
            Application = app
        End Sub

        Public Function Add() As Workbook
            Dim wb As New Workbook("")
            list.Add(wb)
            Return wb
        End Function

        ' The file is not read: the workbook opens with one empty sheet.
        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing) As Workbook
            If Not File.Exists(Filename) Then Throw New FileNotFoundException("File not found", Filename)
            Dim wb As New Workbook(Filename)
            list.Add(wb)
            Return wb
        End Function

        Public Sub Close()
            list.Clear()
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly file As String
        Public ReadOnly Property Worksheets As New Sheets

        Friend Sub New(fileName As String)
            file = fileName
        End Sub

        ' The file on disk is left as it is.
        Public Sub Save()
        End Sub

        ''' <summary>
        ''' Closing does nothing here and the workbook stays in Workbooks, unlike Excel, which
        ''' closes it and removes it from the collection.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly list As New List(Of Worksheet) From {New Worksheet()}

        ' Index counts from 1, as in Excel.
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                ' A sheet name as index fails in the integer conversion here, unlike Excel, which
                ' also finds a sheet by its name.
                Return list(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend Const MaxRow As Integer = 1048576, MaxCol As Integer = 16384
        Friend ReadOnly Cells_ As New Dictionary(Of (Integer, Integer), Cell)
        Friend ReadOnly RowHeights As New Dictionary(Of Integer, Double)
        Public ReadOnly Property Shapes As New Shapes

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxCol, "C"c)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxCol, "R"c)
            End Get
        End Property

        ' From A1 to the last row and column holding something.
        Public ReadOnly Property UsedRange As Range
            Get
                ' The range always starts at A1 here, while Excel's UsedRange starts at the top
                ' left cell actually in use.
                Dim r = If(Cells_.Count = 0, 1, Cells_.Keys.Max(Function(k) k.Item1))
                Dim c = If(Cells_.Count = 0, 1, Cells_.Keys.Max(Function(k) k.Item2))
                Return New Range(Me, 1, 1, r, c, "C"c)
            End Get
        End Property

        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a = ParseAddress(CStr(Cell1).Split(":"c)(0))
                Dim b = ParseAddress(If(Cell2 Is Nothing OrElse TypeOf Cell2 Is System.Reflection.Missing, CStr(Cell1).Split(":"c).Last(), CStr(Cell2)))
                Return New Range(Me, Math.Min(a.Item1, b.Item1), Math.Min(a.Item2, b.Item2), Math.Max(a.Item1, b.Item1), Math.Max(a.Item2, b.Item2), "C"c)
            End Get
        End Property

        ' "B12" gives (12, 2).
        Friend Shared Function ParseAddress(s As String) As (Integer, Integer)
            s = s.Replace("$", "").Trim().ToUpperInvariant()
            Dim col = 0, i = 0
            While i < s.Length AndAlso Char.IsLetter(s(i))
                col = col * 26 + (AscW(s(i)) - 64)
                i += 1
            End While
            Return (CInt(s.Substring(i)), col)
        End Function

        Friend Function RowHeight(row As Integer) As Double
            Dim h As Double
            Return If(RowHeights.TryGetValue(row, h), h, 15.0)
        End Function
    End Class

    Friend Class Cell
        Public Value As Object
        Public Formula As String
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet
        Private ReadOnly r1, c1, r2, c2 As Integer
        Private ReadOnly kind As Char ' C cells, R rows, K columns: what Count counts
        Public ReadOnly Property Font As New Font
        Public Property HorizontalAlignment As Object
        Public Property VerticalAlignment As Object
        Private merged As Boolean

        Friend Sub New(ws As Worksheet, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer, k As Char)
            sheet = ws : r1 = row1 : c1 = col1 : r2 = row2 : c2 = col2 : kind = k
        End Sub

        ' Counted from this range's top left; without a column the whole row of the range.
        Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Range
            Get
                Dim r = r1 + CInt(RowIndex) - 1
                ' For a range of cells, Excel's Item with one index gives the nth cell, counted
                ' across and then down; this stub gives a row whatever the range's kind.
                If ColumnIndex Is Nothing OrElse TypeOf ColumnIndex Is System.Reflection.Missing Then Return New Range(sheet, r, c1, r, c2, "R"c)
                Dim c = c1 + CInt(ColumnIndex) - 1
                Return New Range(sheet, r, c, r, c, "C"c)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(sheet, r1, c1, r2, c2, "R"c)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(sheet, r1, c1, r2, c2, "K"c)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Select Case kind
                    Case "R"c : Return r2 - r1 + 1
                    Case "K"c : Return c2 - c1 + 1
                    Case Else : Return (r2 - r1 + 1) * (c2 - c1 + 1)
                End Select
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(sheet, r1, 1, r2, Worksheet.MaxCol, "R"c)
            End Get
        End Property

        ' The top left cell's value; setting writes every cell of the range.
        Public Property Value As Object
            Get
                Dim cl As Cell = Nothing
                ' Excel returns a two-dimensional array for a range of several cells; this stub
                ' gives only the top left value.
                Return If(sheet.Cells_.TryGetValue((r1, c1), cl), cl.Value, Nothing)
            End Get
            Set(v As Object)
                SetCells(v, Nothing)
            End Set
        End Property

        ' Formulas are kept, not calculated.
        Public Property Formula As Object
            Get
                Dim cl As Cell = Nothing
                If Not sheet.Cells_.TryGetValue((r1, c1), cl) Then Return ""
                Return If(cl.Formula, If(cl.Value Is Nothing, "", cl.Value.ToString()))
            End Get
            Set(v As Object)
                SetCells(If(CStr(v).StartsWith("="), Nothing, v), CStr(v))
            End Set
        End Property

        ' The same formula with its references written from this range's top left: R[n]C[n] relative, RnCn with $.
        Public Property FormulaR1C1 As Object
            Get
                Dim f = CStr(Formula)
                If Not f.StartsWith("=") Then Return f
                Return Regex.Replace(f, """[^""]*""|" & RefEdge & "(\$?)([A-Z]{1,3})(\$?)([0-9]+)" & RefEnd, Function(m) If(m.Value.StartsWith(""""), m.Value, "R" & Part(m.Groups(3).Value, CInt(m.Groups(4).Value), r1) & "C" & Part(m.Groups(1).Value, Worksheet.ParseAddress(m.Groups(2).Value & "1").Item2, c1)))
            End Get
            Set(v As Object)
                Dim f = CStr(v)
                If f.StartsWith("=") Then f = Regex.Replace(f, """[^""]*""|" & RefEdge & "R(\[-?[0-9]+\]|[0-9]+)?C(\[-?[0-9]+\]|[0-9]+)?" & RefEnd, Function(m) If(m.Value.StartsWith(""""), m.Value, A1(m.Groups(2).Value, c1, True) & A1(m.Groups(1).Value, r1, False)))
                Formula = f
            End Set
        End Property

        ' A reference stands on its own: not inside a text in quotes, a function name (LOG10, SEARCH), a sheet name or a number (1E5).
        Private Const RefEdge As String = "(?<![A-Za-z0-9_.])", RefEnd As String = "(?![A-Za-z0-9_.(!])"

        Private Shared Function Part(absolute As String, n As Integer, here As Integer) As String
            Return If(absolute = "$", n.ToString(), If(n = here, "", "[" & (n - here) & "]"))
        End Function

        Private Shared Function A1(part As String, here As Integer, isColumn As Boolean) As String
            Dim n = If(part = "", here, If(part.StartsWith("["), here + CInt(part.Trim("["c, "]"c)), CInt(part)))
            Dim s = If(part <> "" AndAlso Not part.StartsWith("["), "$", "")
            If Not isColumn Then Return s & n
            Dim letters = ""
            While n > 0
                letters = ChrW(65 + (n - 1) Mod 26) & letters
                n = (n - 1) \ 26
            End While
            Return s & letters
        End Function

        Public Property RowHeight As Object
            Get
                Return sheet.RowHeight(r1)
            End Get
            Set(v As Object)
                For r = r1 To r2
                    sheet.RowHeights(r) = CDbl(v)
                Next
            End Set
        End Property

        ' Points from the sheet's top left: rows 15 high unless set, columns 48 wide.
        Public ReadOnly Property Top As Double
            Get
                Dim t As Double = 0
                For r = 1 To r1 - 1
                    t += sheet.RowHeight(r)
                Next
                Return t
            End Get
        End Property

        Public ReadOnly Property Left As Double
            Get
                Return (c1 - 1) * 48.0
            End Get
        End Property

        Public ReadOnly Property Width As Double
            Get
                Return (c2 - c1 + 1) * 48.0
            End Get
        End Property

        Public Sub Merge()
            merged = True
        End Sub

        Public Function BorderAround(Optional LineStyle As Object = Nothing, Optional Weight As XlBorderWeight = XlBorderWeight.xlThin, Optional ColorIndex As XlColorIndex = XlColorIndex.xlColorIndexAutomatic) As Object
            Return True
        End Function

        ' Moves the rows from this range's first row down by its row count.
        Public Function Insert() As Object
            Dim n = r2 - r1 + 1
            Dim moved = sheet.Cells_.Where(Function(p) p.Key.Item1 >= r1).ToList()
            For Each p In moved
                sheet.Cells_.Remove(p.Key)
            Next
            For Each p In moved
                sheet.Cells_((p.Key.Item1 + n, p.Key.Item2)) = p.Value
            Next
            Dim heights = sheet.RowHeights.Where(Function(p) p.Key >= r1).ToList()
            For Each p In heights
                sheet.RowHeights.Remove(p.Key)
            Next
            For Each p In heights
                sheet.RowHeights(p.Key + n) = p.Value
            Next
            Return True
        End Function

        Private Sub SetCells(v As Object, f As String)
            For r = r1 To r2
                For c = c1 To c2
                    Dim cl As Cell = Nothing
                    If Not sheet.Cells_.TryGetValue((r, c), cl) Then
                        cl = New Cell
                        sheet.Cells_((r, c)) = cl
                    End If
                    cl.Value = v : cl.Formula = f
                Next
            Next
        End Sub
    End Class

    Public Class Font
        Public Property Bold As Object
        Public Property Size As Object
    End Class

    Public Class Shapes
        Friend ReadOnly Pictures As New List(Of Byte())

        ' The picture is embedded: its bytes are kept, so the file may be deleted afterwards.
        Public Function AddPicture(Filename As String, LinkToFile As Core.MsoTriState, SaveWithDocument As Core.MsoTriState, Left As Single, Top As Single, Width As Single, Height As Single) As Object
            ' Only the bytes are kept: position, size and the link flags are ignored and Nothing
            ' is returned, where Excel places the picture and returns its Shape.
            Pictures.Add(File.ReadAllBytes(Filename))
            Return Nothing
        End Function
    End Class

    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum

    Public Enum XlBorderWeight
        xlThin = 2
    End Enum

    Public Enum XlColorIndex
        xlColorIndexAutomatic = -4105
    End Enum

End Namespace
