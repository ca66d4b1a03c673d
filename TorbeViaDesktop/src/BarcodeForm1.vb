Imports System.Drawing.Printing

Namespace Global.TorbeVia.Barcode
    ''' <summary>
    ''' Label printing for the product and voucher lists. Each row handed in (createTableBarcode,
    ''' filled by FillStrucBarcode: ProductID, V1-V3, Qty) gives Qty labels, each with the product's
    ''' name, its code (s_Product_ID, the code the scanners read back) as a Code 128 barcode, its
    ''' price and the lines V1-V3, whose column names ColPrintBar hands in as Col ("c1,c2,c3").
    ''' </summary>
    Public Class Form1
        ' Code 128 symbols 0-105 as bar/space module widths (bar first); Stop follows the check symbol.
        Private Const Patterns As String = "212222 222122 222221 121223 121322 131222 122213 122312 132212 221213 221312 231212 " &
            "112232 122132 122231 113222 123122 123221 223211 221132 221231 213212 223112 312131 311222 321122 321221 312212 " &
            "322112 322211 212123 212321 232121 111323 131123 131321 112313 132113 132311 211313 231113 231311 112133 112331 " &
            "132131 113123 113321 133121 313121 211331 231131 213113 213311 213131 311123 311321 331121 312113 312311 332111 " &
            "314111 221411 431111 111224 111422 121124 121421 141122 141221 112214 112412 122114 122411 142112 142211 241211 " &
            "221114 413111 241112 134111 111242 121142 121241 114212 124112 124211 411212 421112 421211 212141 214121 412121 " &
            "111143 111341 131141 114113 114311 411113 411311 113141 114131 311141 411131 211412 211214 211232 "
        ''' <summary>
        ''' Unlike the six-width symbols in Patterns, the stop takes seven widths and ends on a bar,
        ''' so its widths sum to 13 modules against 11 for every other symbol.
        ''' </summary>
        Private Const StopPattern As String = "2331112"
        ' Label size and gap in hundredths of an inch (the printer page unit).
        Private Const LabelW As Integer = 200, LabelH As Integer = 120, Gap As Integer = 10
        ''' <summary>
        ''' Bound to Grid in Form1_Load, so the rows the grid shows are the rows Doc_BeginPrint
        ''' reads when it builds the labels.
        ''' </summary>
        Private tLabel As DataTable
        ''' <summary>
        ''' Set by ShowForm before ShowDialog, because Form1_Load reads it while the dialog opens.
        ''' </summary>
        Private sCol As String = ""
        ''' <summary>
        ''' Holds one entry per physical label: the same DataRow is added Qty times.
        ''' </summary>
        Private Labels As New List(Of DataRow)
        ''' <summary>
        ''' Index of the next label to draw; it carries over from one PrintPage call to the next and
        ''' is reset in Doc_BeginPrint.
        ''' </summary>
        Private iNext As Integer

        ''' <summary>
        ''' Builds tLabel from the rows handed in and then shows the form modally, so the call
        ''' returns only when the form is closed.
        ''' </summary>
        Public Sub ShowForm(ByVal tBarcode As DataTable, ByVal tProduct As DataTable, ByVal Col As String)
            tLabel = New DataTable
            For Each c As String In {"Barcode", "ProductName", "Price", "V1", "V2", "V3", "Qty"}
                ' Price and Qty are typed Double so that Format and Math.Ceiling can use them
                ' later; the other columns are strings.
                tLabel.Columns.Add(c, If(c = "Price" OrElse c = "Qty", GetType(Double), GetType(String)))
            Next
            For Each r As DataRow In tBarcode.Rows
                Dim sID As String = r("ProductID").ToString
                ' Quotes in the ID are doubled for the Select filter, so an ID such as a'b becomes
                ' s_ID='a''b'.
                Dim p() As DataRow = tProduct.Select("s_ID='" & sID.Replace("'", "''") & "'")
                Dim n As DataRow = tLabel.NewRow
                ' The ProductID is the fallback barcode; with no product match, ProductName and
                ' Price stay DBNull, so the label prints an empty name and no price.
                n("Barcode") = sID
                If p.Length > 0 Then
                    n("Barcode") = p(0)("s_Product_ID") : n("ProductName") = p(0)("s_Name") : n("Price") = p(0)("m_UnitPrice")
                End If
                n("V1") = r("V1") : n("V2") = r("V2") : n("V3") = r("V3") : n("Qty") = r("Qty")
                tLabel.Rows.Add(n)
            Next
            ' Turns a Nothing Col into "" so the Split in Form1_Load has a string to work on.
            sCol = If(Col, "")
            Me.ShowDialog()
        End Sub

        Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            Grid.DataSource = tLabel
            ' The appended ",," guarantees at least three parts: "a,b" becomes "a,b,,", which
            ' splits into a, b, "" and "", so cols(2) is empty.
            Dim cols() As String = (sCol & ",,").Split(","c)
            For k As Integer = 0 To 2
                Grid.Columns("V" & (k + 1)).HeaderText = cols(k)
                ' An empty caption only hides the grid column; DrawLabel still prints any V1-V3
                ' value that is not empty.
                Grid.Columns("V" & (k + 1)).Visible = cols(k) <> ""
            Next
        End Sub

        ''' <summary>Module widths of s in Code 128 set B: start B, the characters, check symbol, stop.</summary>
        Private Shared Function Code128(ByVal s As String) As String
            ' The start symbol counts with weight 1, so chk starts at 104 and the loop weights
            ' data symbols from 1. For "A" (symbol 33), chk = 104 + 33 = 137, and 137 Mod 103
            ' gives check symbol 34.
            Dim sym As New List(Of Integer) From {104}
            For Each c As Char In s
                Dim v As Integer = AscW(c) - 32
                ' Characters 32-126 map to symbols 0-94; any other character becomes 31, which is
                ' the symbol for "?".
                sym.Add(If(v >= 0 AndAlso v < 95, v, 31)) ' outside set B prints as "?"
            Next
            Dim chk As Integer = 104
            For i As Integer = 1 To sym.Count - 1
                chk += i * sym(i)
            Next
            sym.Add(chk Mod 103)
            Dim sb As New System.Text.StringBuilder
            For Each v As Integer In sym
                ' Each pattern is six digits followed by a space, so symbol v begins at offset
                ' v*7.
                sb.Append(Patterns, v * 7, 6)
            Next
            Return sb.Append(StopPattern).ToString
        End Function

        Private Sub DrawLabel(ByVal g As Graphics, ByVal r As DataRow, ByVal x As Single, ByVal y As Single)
            Using fnt As New Font("Arial", 7), fntB As New Font("Arial", 7, FontStyle.Bold), sf As New StringFormat(StringFormatFlags.NoWrap)
                sf.Alignment = StringAlignment.Center
                sf.Trimming = StringTrimming.EllipsisCharacter
                Dim h As Single = fnt.GetHeight(g)
                g.DrawString(r("ProductName").ToString, fntB, Brushes.Black, New RectangleF(x, y, LabelW, h), sf)
                y += h
                Dim code As String = r("Barcode").ToString
                Dim w As String = Code128(code)
                ' Adds up the total width in modules. For "A", three symbols of 11 plus a stop of
                ' 13 gives 46, plus 20 for the quiet zones gives 66, so m = 200/66, about 3.03
                ' units per module.
                Dim n As Integer = 20 ' quiet zones of 10 modules
                For Each c As Char In w
                    n += AscW(c) - 48
                Next
                Dim m As Single = CSng(LabelW / n), bx As Single = x + 10 * m
                For i As Integer = 0 To w.Length - 1
                    Dim bw As Single = m * (AscW(w(i)) - 48)
                    ' Every symbol has an even number of widths, so even indices are always bars,
                    ' and this holds through the seven-width stop as well.
                    If i Mod 2 = 0 Then g.FillRectangle(Brushes.Black, bx, y, bw, 40)
                    bx += bw
                Next
                y += 40
                g.DrawString(code, fnt, Brushes.Black, New RectangleF(x, y, LabelW, h), sf)
                y += h
                If Not IsDBNull(r("Price")) Then
                    ' The price is printed with thousands separators and no decimals.
                    g.DrawString(Format(r("Price"), "#,##0"), fntB, Brushes.Black, New RectangleF(x, y, LabelW, h), sf)
                    y += h
                End If
                For Each v As String In {"V1", "V2", "V3"}
                    ' A DBNull value also gives "" through ToString, so it is skipped like an
                    ' empty one.
                    If r(v).ToString = "" Then Continue For
                    g.DrawString(r(v).ToString, fnt, Brushes.Black, New RectangleF(x, y, LabelW, h), sf)
                    y += h
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Runs at the start of every print or preview run, so each run starts at label 0 with the
        ''' table as it stands. EndEdit first commits a cell that is still being edited.
        ''' </summary>
        Private Sub Doc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles Doc.BeginPrint
            Grid.EndEdit()
            Labels.Clear()
            iNext = 0
            For Each r As DataRow In tLabel.Rows
                If IsDBNull(r("Qty")) Then Continue For
                ' A fractional quantity rounds up, so 2.3 gives 3 labels; 0 or a negative quantity
                ' gives none.
                For i As Integer = 1 To CInt(Math.Ceiling(CDbl(r("Qty"))))
                    Labels.Add(r)
                Next
            Next
        End Sub

        Private Sub Doc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles Doc.PrintPage
            Dim b As Rectangle = e.MarginBounds
            ' Fits as many labels as the margins allow, with at least 1 in each direction. For
            ' example, 650 by 900 gives 650\210 = 3 columns and 900\130 = 6 rows, so 18 labels per
            ' page.
            Dim nCol As Integer = Math.Max(1, b.Width \ (LabelW + Gap)), nRow As Integer = Math.Max(1, b.Height \ (LabelH + Gap))
            For k As Integer = 0 To nCol * nRow - 1
                If iNext >= Labels.Count Then Exit For
                ' Slot k fills the page left to right, then top to bottom.
                DrawLabel(e.Graphics, Labels(iNext), b.Left + (k Mod nCol) * (LabelW + Gap), b.Top + (k \ nCol) * (LabelH + Gap))
                iNext += 1
            Next
            ' When HasMorePages is True, the document calls PrintPage again for the next page,
            ' with iNext carried over.
            e.HasMorePages = iNext < Labels.Count
        End Sub

        Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreview.Click
            Using f As New PrintPreviewDialog
                ' A preview runs the same BeginPrint and PrintPage handlers as printing.
                f.Document = Doc
                f.ShowDialog(Me)
            End Using
        End Sub

        Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
            Using d As New PrintDialog
                d.Document = Doc
                ' The document prints only when the user confirms the dialog; otherwise nothing is
                ' sent to the printer.
                If d.ShowDialog(Me) = DialogResult.OK Then Doc.Print()
            End Using
        End Sub

        Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
            Me.Close()
        End Sub
    End Class
End Namespace
