' Moves data between DataSets, grids and .xls files using Excel automation, the Infragistics grid
' exporter and the Jet OLE DB provider. ExportExcelNumber copies a named template and fills its
' marker cells from a DataSet. It finds #name# tokens with getField and DetachField and turns
' values into text with getDataFormat, then adds one detail row per data row. ExportExcel2 exports
' a grid, then reopens the file in Excel to add group headers and a caption. Both exporters start
' Excel, keep its main window handle, quit Excel and then kill the owning process through
' CloseProcessByHandle. ImportExcel2 lists sheet names with LoadSchemaFromFile and reads one sheet
' through LoadSpecifiedSheet.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop


Module ModExportExcel
    ''' <summary>
    ''' Win32 call that writes the id of the process owning a window into lpdwProcessId.
    ''' CloseProcessByHandle uses it to turn Excel's window handle into a process it can kill.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Function GetWindowThreadProcessId(ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function

    ''' <summary>
    ''' One exporter shared by every ExportExcel2 call, so settings made on it, such as
    ''' FileLimitBehaviour, stay in place for later exports.
    ''' </summary>
    Private Exp As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
    ''' <summary>
    ''' Turns one cell of a DataRow into display text based on the column's .NET type. A DBNull
    ''' value gives "". Numbers get thousands separators and up to four decimals, so 1234.5 becomes
    ''' "1,234.5". Booleans become "Y" or "N" and dates become day/month/year. Byte arrays fall into
    ''' an empty case and give "". Any other type uses ToString.
    ''' </summary>
    Private Function getDataFormat(ByVal dr As DataRow, ByVal sCol As String) As String
        If IsDBNull(dr.Item(sCol)) Then
            Return ""
        End If
        Dim dt As DataTable = dr.Table
        ' The full type name, such as "System.Int32", selects the case below, so a column type
        ' missing from these lists ends up in Case Else.
        Dim xtype As String = dt.Columns(sCol).DataType.FullName
        Dim data As String = ""
        Select Case xtype
            Case "System.Int64", "System.Int16", "System.Int32", "System.Single", "System.Decimal", "System.Double"
                data = Format(dr.Item(sCol), "#,##0.####")
            Case "System.Boolean"
                If CBool(IsNull(dr.Item(sCol), False)) Then data = "Y" Else data = "N"
            Case "System.DateTime"
                data = Format(dr.Item(sCol), "dd/MM/yyyy")
            Case "System.Byte[]"
            Case Else
                data = dr.Item(sCol).ToString
        End Select
        Return data
    End Function

    ''' <summary>
    ''' Returns the first token in st that starts at kt and runs through the next "#", with both
    ''' ends included. It gives "" if kt is absent, if no closing "#" follows, or if anything
    ''' throws. For example, st = "Name: #ten# x" and kt = "#" finds kt at 6. The scan reaches the
    ''' "#" at 10, nCount grows to 5, and Substring(6, 5) returns "#ten#".
    ''' </summary>
    Private Function DetachField(ByVal st As String, ByVal kt As String) As String
        Try
            Dim result As String = st.IndexOf(kt)
            If result = -1 Then Return ""
            Dim nCount As Integer = 1
            ' The scan starts one past the opening marker, so the opening "#" cannot also serve as
            ' the closing one. nCount counts the characters from the opening marker up to the
            ' current index.
            For index As Integer = result + 1 To st.Length - 1
                Dim sub_s As String = st.Substring(index, 1)
                nCount = nCount + 1
                If sub_s = "#" Then
                    Dim sub_s2 As String = st.Substring(result, nCount)
                    Return sub_s2
                End If
            Next
            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Collects every complete #name# token in stField, in order. For "#a# and #b#" it returns
    ''' "#a#" and "#b#". After each token the text is cut just past its closing "#", so the next
    ''' IndexOf starts in the remaining text. The loop stops when no marker is left or when
    ''' DetachField finds an opening "#" with no partner.
    ''' </summary>
    Private Function getField(ByVal stField As String, ByVal kt As String) As List(Of String)
        Dim list As New List(Of String)
        Dim st As String = stField
        Dim result As String = st.IndexOf(kt)
        While (result <> -1)
            Dim s As String = DetachField(st, kt)
            If s <> "" Then
                list.Add(s)
                ' result is the token's start in the current st, so result + s.Length is the first
                ' character after the closing "#".
                Dim index As Integer = result + s.Length
                st = st.Substring(index, st.Length - index)
            Else
                Exit While
            End If
            result = st.IndexOf(kt)
        End While
        Return list
    End Function
    ''' <summary>
    ''' Fills a copy of the template FormExportExcel\&lt;FormName&gt;.xls with dsData and returns
    ''' the saved path, or "" on any failure. The first worksheet can hold three kinds of marker.
    ''' "#col#" is replaced in place by that column's value from the first row of the first table
    ''' that has the column. A "?col" tail marks a detail column filled once per data row. A "~"
    ''' tail marks a formula column whose formula is repeated down the detail rows.
    ''' </summary>
    Public Function ExportExcelNumber(ByVal FormName As String, ByVal dsData As DataSet) As String
        ' Folder for PNG files created briefly while pictures from byte-array columns are
        ' inserted.
        Dim dir_tmp As String = Application.StartupPath & "\TmpIM"
        If Not System.IO.Directory.Exists(dir_tmp) Then
            System.IO.Directory.CreateDirectory(dir_tmp)
        End If

        Dim FormExportExcel As String = Application.StartupPath & "\FormExportExcel"
        If Not System.IO.Directory.Exists(FormExportExcel) Then
            System.IO.Directory.CreateDirectory(FormExportExcel)
        End If
        Dim Template = FormExportExcel & "\" & FormName & ".xls"
        If IO.File.Exists(Template) = False Then
            ShowMsg("Không thấy mẫu file (" & Template & ")", "Thông báo") : Return ""
        End If

        Dim saveFile As New SaveFileDialog()
        saveFile.Title = "Chọn file lưu trữ"
        saveFile.Filter = "Excel Files(*.xls)|*.xls"
        saveFile.FilterIndex = 1
        Dim rst As DialogResult = saveFile.ShowDialog()
        If rst = Windows.Forms.DialogResult.Cancel Then Return ""
        Dim sFile = saveFile.FileName

        If sFile = "" Then Return ""
        Try
            ' The template is copied over the chosen file, so the user's file is what gets filled
            ' and the template stays unchanged.
            System.IO.File.Copy(Template, sFile, True)
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo") : Return ""
        End Try
        Dim ProcessId As Integer = -1
        Dim ex_App As New Excel.Application()
        ' With alerts off, Excel does not stop on prompts while the hidden instance saves and
        ' closes the workbook.
        ex_App.DisplayAlerts = False
        Dim ex_WB As Excel.Workbook = Nothing
        Try


            ' The main window handle is kept so the Excel process can still be killed after Quit
            ' in CloseProcessByHandle, even if the workbook work failed.
            ProcessId = ex_App.Hwnd
            ex_WB = ex_App.Workbooks.Open(sFile)

            Dim wS As Excel.Worksheet = ex_WB.Worksheets(1)

            ' Only cells inside UsedRange are scanned, so markers must lie within the template's
            ' used area.
            Dim range As Excel.Range = wS.UsedRange
            Dim Row_index As Integer = range.Rows.Count
            Dim Col_index As Integer = range.Columns.Count
            Dim sRange As String = ""
            ' dtChar records every detail marker in scan order: a column name (for "?") or the
            ' marker text (for "~"), a type flag "F" or "M", and the row and column of the cell.
            Dim dtChar As New DataTable
            dtChar.Columns.Add("ColName")
            dtChar.Columns.Add("xType")
            dtChar.Columns.Add("i", GetType(Integer))
            dtChar.Columns.Add("j", GetType(Integer))
            For i As Integer = 1 To Row_index
                For j As Integer = 1 To Col_index
                    Dim cellValue As String = wS.Cells(i, j).value
                    If cellValue IsNot Nothing AndAlso cellValue <> "" Then

                        Dim sChar As String = "#"
                        Dim index As Integer = cellValue.IndexOf(sChar)
                        If index <> -1 Then
                            Dim list_col = getField(cellValue, sChar)
                            For Each stName As String In list_col
                                Dim f As Boolean = False
                                ' Tables and columns are searched in order and the first column
                                ' name matching the token without regard to case wins. If that
                                ' table has no rows, the token stays in the cell as it is.
                                For Each dt As DataTable In dsData.Tables
                                    If f Then Exit For
                                    For Each c As DataColumn In dt.Columns
                                        sRange = sChar & c.ColumnName.Trim().ToLower & sChar
                                        If stName.Trim().ToLower = sRange Then
                                            f = True
                                            If dt.Rows.Count > 0 Then
                                                Dim data = getDataFormat(dt.Rows(0), c.ColumnName)
                                                ' Only this token is replaced, so a cell such as
                                                ' "Date: #ngay#" keeps its label text.
                                                cellValue = cellValue.Replace(stName, data)
                                                wS.Cells(i, j).value = cellValue
                                            End If
                                            Exit For
                                        End If
                                    Next
                                Next
                            Next
                        Else
                            sChar = "?"
                            index = cellValue.IndexOf(sChar)
                            If index <> -1 Then
                                ' Everything from the "?" to the end of the cell is the marker, so
                                ' "Qty ?soluong" gives "?soluong". The marker is recorded only if
                                ' it matches some column name of some table, ignoring case and
                                ' outer spaces.
                                Dim sValue As String = cellValue.Substring(index, cellValue.Length - index)
                                Dim f As Boolean = False
                                For Each dt As DataTable In dsData.Tables
                                    If f Then Exit For
                                    For Each c As DataColumn In dt.Columns
                                        sRange = sChar & c.ColumnName.Trim().ToLower
                                        If sValue.Trim().ToLower = sRange Then
                                            f = True
                                            dtChar.Rows.Add(c.ColumnName, "F", i, j)
                                            ' The marker is cleared from the cell and any text
                                            ' before it stays, so the template row can also serve
                                            ' as a header.
                                            wS.Cells(i, j).value = cellValue.Replace(sValue, String.Empty)
                                            Exit For
                                        End If
                                    Next
                                Next
                            Else
                                sChar = "~"
                                index = cellValue.IndexOf(sChar)
                                If index <> -1 Then
                                    ' Any text from "~" onward marks a formula column. No column
                                    ' lookup is made, and the cell itself is cleared of the
                                    ' marker.
                                    Dim sValue As String = cellValue.Substring(index, cellValue.Length - index)
                                    dtChar.Rows.Add(sValue, "M", i, j)
                                    wS.Cells(i, j).value = cellValue.Replace(sValue, String.Empty)
                                End If
                            End If
                        End If

                    End If
                Next
            Next

            Dim DelRow As Integer = 0
            If dtChar.Rows.Count > 0 Then
                Dim dtData As DataTable = Nothing
                ' Detail rows come from the second table when there is one, so the first table can
                ' feed the "#col#" header values and the second the repeated rows.
                If dsData.Tables.Count > 1 Then
                    dtData = dsData.Tables(1)
                Else
                    dtData = dsData.Tables(0)
                End If

                Dim irow As Integer = 1
                ' Detail rows start one row below the row of the first recorded marker. Later
                ' markers use their column only, so every detail marker is written on the same
                ' current row i_last.
                Dim i_last As Integer = dtChar.Rows(0)("i") + 1
                ' idtChar_last stays on the first detail row, which is where formula columns take
                ' the formula they copy down.
                Dim idtChar_last As Integer = i_last
                For Each Row As DataRow In dtData.Rows

                    For Each rowChar As DataRow In dtChar.Rows
                        Dim ColName As String = rowChar("ColName").ToString
                        Dim xtype As String = rowChar("xType").ToString
                        Dim col As Integer = rowChar("j")
                        ' Turns the marker's column number into a letter such as "C" so an
                        ' A1-style address can be built for the current row.
                        Dim colChar As String = getColExcel(col)
                        ' An "F" marker whose column exists in the chosen detail table is written
                        ' for every data row. Otherwise the marker only reserves nothing and is
                        ' skipped.
                        If xtype = "F" AndAlso dtData.Columns.Contains(ColName) Then
                            sRange = colChar & i_last.ToString
                            Dim xType_col As String = dtData.Columns(ColName).DataType.FullName
                            Select Case xType_col
                                Case "System.Byte[]"
                                    If Not IsDBNull(Row.Item(ColName)) Then
                                        Dim data() As Byte
                                        data = Row.Item(ColName)
                                        ' The bytes are decoded to an image and saved as a PNG
                                        ' file with a GUID name in TmpIM, so names cannot clash.
                                        ' Excel then places the picture from that file, and the
                                        ' file is deleted afterward.
                                        Dim dump As Image = ArrByteToImage(data)

                                        Dim format As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Png
                                        Dim guid As Guid = System.Guid.NewGuid
                                        Dim tmpName As String = guid.ToString.Replace("-", String.Empty)
                                        Dim tmpFileName As String = dir_tmp & "\" & tmpName & ".png"

                                        dump.Save(tmpFileName, format)
                                        dump.Dispose()
                                        dump = Nothing

                                        Dim imgTop As Integer = wS.Range(sRange, sRange).Top
                                        Dim imgLeft As Integer = wS.Range(sRange, sRange).Left
                                        Dim imgWidth As Integer = wS.Range(sRange, sRange).Width
                                        Dim nfac As Integer = imgWidth
                                        ' The picture is placed at the cell's top-left corner with
                                        ' a fixed size of 288 by 290 points, whatever the cell's
                                        ' size. It floats over the sheet rather than sitting
                                        ' inside the cell.
                                        wS.Shapes.AddPicture(tmpFileName, MsoTriState.msoFalse, MsoTriState.msoCTrue, imgLeft, imgTop, 288, 290)
                                        IO.File.Delete(tmpFileName)
                                    End If
                                Case Else
                                    Dim data = getDataFormat(Row, ColName)
                                    wS.Range(sRange, sRange).Value = data
                            End Select

                        ElseIf xtype = "M" Then
                            ' The formula is always read from the first detail row of the same
                            ' column.
                            Dim sRangeLast As String = colChar & idtChar_last.ToString
                            Dim sFormula As String = wS.Range(sRangeLast, sRangeLast).FormulaR1C1
                            ' Copies the formula found in the first data row into later rows in
                            ' relative R1C1 form, so its references follow the row. Example: "=B5*C5"
                            ' taken from row 5 becomes "=B7*C7" on row 7.
                            If sFormula <> "" AndAlso i_last <> idtChar_last Then
                                Dim sFormulaNew As String = sFormula
                                wS.Range(colChar & i_last.ToString, colChar & i_last.ToString).FormulaR1C1 = sFormulaNew
                            End If
                        End If

                    Next

                    ' A new sheet row is inserted for every data row except the last. The existing
                    ' row at i_last is pushed down, so template rows below the detail area, such
                    ' as totals, move down with the data. Three data rows need two inserts.
                    If irow < dtData.Rows.Count Then
                        i_last = i_last + 1
                        sRange = "A" & i_last.ToString
                        wS.Range(sRange, sRange).EntireRow.Insert()
                    End If
                    irow = irow + 1
                Next
                DelRow = dtData.Rows.Count - 1
            End If

            ' The workbook is saved only when every step above succeeded. Otherwise the catch
            ' below empties sFile.
            ex_WB.Save()

        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
            sFile = ""
        Finally
            ' The workbook is closed and Excel is told to quit whether or not filling succeeded,
            ' so no hidden Excel instance keeps the file open.
            If ex_WB IsNot Nothing Then
                ex_WB.Close(Type.Missing, Type.Missing, Type.Missing)
                ex_WB = Nothing
            End If
            ex_App.Quit()
        End Try

        Try
            ' Killing the process after Quit ensures the Excel instance ends even if COM
            ' references still keep it alive. Any failure here is ignored.
            If ProcessId <> -1 Then CloseProcessByHandle(ProcessId)
        Catch ex As Exception

        End Try


        ' An empty string means no usable file was written: the dialog was cancelled, the template
        ' is missing, the copy failed or filling the workbook failed.
        Return sFile
    End Function
    ''' <summary>
    ''' Exports a grid to an .xls file the user picks, then opens the file with its associated
    ''' program. Only when a caption is given or band 0 has column groups is the file reopened in
    ''' Excel to insert header rows above the exported data.
    ''' </summary>
    Public Sub ExportExcel2(ByVal Grid As Infragistics.Win.UltraWinGrid.UltraGrid, Optional ByVal Caption As String = "")
        If Grid Is Nothing Then Exit Sub
        If Grid.DataSource Is Nothing Then Exit Sub

        Dim saveFile As New SaveFileDialog()
        saveFile.Title = "Chọn file lưu trữ"
        saveFile.Filter = "Excel Files(*.xls)|*.xls"
        saveFile.FilterIndex = 1
        saveFile.FileName = ""
        Dim rst As DialogResult = saveFile.ShowDialog()
        ' TruncateData cuts data that exceeds the file format's limits instead of failing the
        ' export. It is set on the shared exporter even when the user then cancels.
        Exp.FileLimitBehaviour = FileLimitBehaviour.TruncateData
        If rst = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Dim sFile = saveFile.FileName
        If sFile = "" Then Exit Sub
        Try
            Exp.Export(Grid, sFile)
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo") : Exit Sub
        End Try

        Dim isRowGroup As Boolean = False
        ' Groups on band 0 alone, or a caption alone, is enough to need the Excel step.
        If Caption <> "" OrElse (Grid.DisplayLayout.Bands(0).Groups IsNot Nothing AndAlso Grid.DisplayLayout.Bands(0).Groups.Count > 0) Then
            isRowGroup = True
        End If

        Dim ProcessId As Integer = -1
        Dim bOk As Boolean = True

        If isRowGroup Then
            Dim ex_App As New Excel.Application()
            ProcessId = ex_App.Hwnd
            Dim ex_WB As Excel.Workbook = ex_App.Workbooks.Open(sFile)

            Dim wS As Excel.Worksheet = ex_WB.Worksheets(1)
            Try
                ' The size of the used range is taken before any rows are inserted, and Col_index
                ' later decides how wide the caption merge is.
                Dim range As Excel.Range = wS.UsedRange

                Dim Row_index As Integer = range.Rows.Count
                Dim Col_index As Integer = range.Columns.Count
                Dim sRange As String
                If Grid.DisplayLayout.Bands(0).Groups IsNot Nothing AndAlso Grid.DisplayLayout.Bands(0).Groups.Count > 0 Then
                    sRange = "A1"
                    ' A new first row is inserted to hold the group headers above the grid's own
                    ' header row.
                    wS.Range(sRange, sRange).EntireRow.Insert()
                    Dim c As Integer = 1
                    Dim s As Integer = 0
                    Dim j As Integer = 0
                    ' Each group gets a merged, bold, bordered cell as wide as its count of
                    ' visible columns, and the groups sit side by side from column A. For groups
                    ' with 3 and 2 visible columns, the headers cover A1:C1 and D1:E1. A group
                    ' with no visible column gets no cell and uses no width.
                    While j < Grid.DisplayLayout.Bands(0).Groups.Count

                        Dim group As UltraGridGroup = Grid.DisplayLayout.Bands(0).Groups(j)
                        Dim Count_Col As Integer = 0
                        For Each col As UltraGridColumn In group.Columns
                            If Not col.Hidden Then
                                Count_Col = Count_Col + 1
                            End If
                        Next
                        If Count_Col > 0 Then
                            sRange = getColExcel(c) & "1"
                            ' s is the last column of this group and c moves to the first column
                            ' after it, so the next group starts right after this one.
                            s = s + Count_Col
                            Dim s2 As String = getColExcel(s) & "1"
                            wS.Range(sRange, s2).Font.Bold = True
                            wS.Range(sRange, s2).Font.Size = 12
                            wS.Range(sRange, s2).Merge()
                            wS.Range(sRange, s2).Value = group.Header.Caption
                            wS.Range(sRange, s2).HorizontalAlignment = 3
                            wS.Range(sRange, s2).VerticalAlignment = 1
                            wS.Range(sRange, s2).BorderAround(Excel.XlLineStyle.xlContinuous, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)
                            c = s + 1
                        End If
                        j = j + 1
                    End While
                    wS.Rows(1, Type.Missing).RowHeight = 25

                End If

                ' The caption row is inserted above any group header row, so the caption ends up
                ' in row 1. It is shown in upper case and merged across the grid's used width.
                If Caption <> "" Then
                    Dim row As Integer = 1
                    Dim sRowRange As String = "A" & row.ToString
                    wS.Range(sRowRange, sRowRange).EntireRow.Insert()
                    wS.Range(sRowRange, sRowRange).Font.Bold = True
                    wS.Range(sRowRange, sRowRange).Font.Size = 16
                    wS.Range(sRowRange, sRowRange).Value = Caption.ToUpper
                    Dim s1 = getColExcel(Col_index) & row.ToString
                    wS.Range(sRowRange, s1).Merge()
                    wS.Range(sRowRange, s1).HorizontalAlignment = 3
                    wS.Range(sRowRange, s1).VerticalAlignment = 1
                    wS.Rows(1, Type.Missing).RowHeight = 25
                End If

                ex_WB.Save()
            Catch ex As Exception
                ShowMsg(ex.Message, "Thông báo")
                bOk = False
            Finally
                ' The workbook is always closed and Excel quit. The saved file keeps whatever was
                ' saved before an error, and bOk = False suppresses the completion message.
                ex_WB.Close(Type.Missing, Type.Missing, Type.Missing)
                ex_WB = Nothing
                ex_App.Quit()
            End Try
        End If


        ' bOk stays True when the Excel step was not needed, so a plain grid export also reports
        ' success.
        If bOk Then ShowMsgInfo("Export Complete!", "")
        Try
            If ProcessId <> -1 Then CloseProcessByHandle(ProcessId)
            ' The exported file is opened with the program registered for .xls files. Errors from
            ' this step or from killing Excel are ignored.
            System.Diagnostics.Process.Start(sFile)
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Finds the process that owns the window Hwnd and kills it. Any error, such as a handle that
    ''' no longer maps to a running process, is ignored, so callers can use this as a last step of
    ''' cleanup.
    ''' </summary>
    Public Sub CloseProcessByHandle(ByVal Hwnd As Integer)
        Try
            Dim processId As Integer = 0
            GetWindowThreadProcessId(CType(Hwnd, IntPtr), processId)
            Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(processId)
            If proc IsNot Nothing Then
                proc.Kill()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Turns a 1-based column number into its Excel letters, one letter up to 26 and two letters
    ''' above that. For example, 28 gives index1 = 1 and index2 = 2, so "AB". For 52 the remainder
    ''' is 0, so the pair becomes 1 and 26, giving "AZ" instead of a letter after "A". Two letters
    ''' cover columns up to 702, "ZZ".
    ''' </summary>
    Public Function getColExcel(ByVal i As Integer) As String
        Dim c As String = ""
        Dim index As Integer = 26
        If i > index Then
            Dim index1 As Integer = i \ index
            Dim index2 As Integer = i - (index1) * index
            If index2 = 0 Then
                index1 -= 1
                index2 = index
            End If
            Dim c1 As String = ChrW(index1 + 64)
            Dim c2 As String = ChrW(index2 + 64)
            c = c1 & c2
        Else
            c = ChrW(i + 64)
        End If
        Return c
    End Function

    ''' <summary>
    ''' Reads an .xls file into a DataSet, asking the user for the file when sFile is empty. Returns
    ''' Nothing on cancel, on any read error, or when no sheet names could be listed.
    ''' </summary>
    Public Function ImportExcel2(Optional ByVal sFile As String = "") As DataSet

        If sFile = "" Then
            Dim saveFile As New OpenFileDialog()
            saveFile.Title = "Chọn file lưu trử"
            saveFile.Filter = "Excel Files(*.xls)|*.xls"
            saveFile.FilterIndex = 1
            saveFile.FileName = ""
            Dim rst As DialogResult = saveFile.ShowDialog()
            If rst = Windows.Forms.DialogResult.Cancel Then Return Nothing
            sFile = saveFile.FileName
            If sFile = "" Then Return Nothing
        End If

        Dim sheets() As String = LoadSchemaFromFile(sFile)
        If sheets Is Nothing Then Return Nothing
        Dim dsThuoc As New DataSet
        Try
            For Each strSheet As String In sheets
                If strSheet Is Nothing Then Continue For
                ' Sheet names from the schema may be wrapped in quotes. Quotes are removed and a
                ' trailing "$" is made sure of, since the Jet provider addresses a worksheet as
                ' Name$.
                strSheet = strSheet.Replace("'", "")
                Dim s_ = strSheet.Substring(strSheet.Length - 1, 1)
                If s_ <> "$" Then strSheet += "$"
                ' The range starts at A1 and runs through column IU with no end row, so the query
                ' takes all filled rows of the first 255 columns.
                Dim strconn As String = "select * from [" & strSheet & "A1:IU]"
                Dim table_data As DataTable = LoadSpecifiedSheet(sFile, strconn)
                If table_data Is Nothing Then ShowMsg("Lỗi đọc sheet '" & strSheet & "'", m_MsgCaption) : Return Nothing
                table_data.TableName = strSheet
                dsThuoc.Tables.Add(table_data)
                ' The loop stops after the first sheet that is not Nothing, so the DataSet holds
                ' one table named after that sheet.
                Exit For
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical) : Return Nothing
        End Try

        Return dsThuoc

    End Function

    ''' <summary>
    ''' Runs the query strconn against the .xls file through the Jet 4.0 Excel 8.0 provider and
    ''' returns the filled table. On error it shows the message, closes the connection if open and
    ''' returns Nothing.
    ''' </summary>
    Private Function LoadSpecifiedSheet(ByVal fileName As String, ByVal strconn As String) As DataTable
        Dim cn As New System.Data.OleDb.OleDbConnection _
        ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fileName & _
        "; Jet OLEDB:Engine Type=5;Extended Properties=Excel 8.0;")

        Dim dt As DataTable = Nothing

        Try
            cn.Open()
            Dim ad As New System.Data.OleDb.OleDbDataAdapter(strconn, cn)
            dt = New DataTable()
            ad.Fill(dt)
            cn.Close()
            cn.Dispose()
            Return dt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            If Not cn Is Nothing AndAlso cn.State = ConnectionState.Open Then
                cn.Close() : cn.Dispose()
            End If
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Lists the table names the Jet provider reports for the workbook, such as worksheet names
    ''' ending in "$". Returns Nothing when the file holds none or when opening or reading the
    ''' schema fails, after showing the error.
    ''' </summary>
    Private Function LoadSchemaFromFile(ByVal fileName As String) As String()
        Dim Sheets As String() = Nothing


        Dim cn As New System.Data.OleDb.OleDbConnection _
        ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fileName & _
        "; Jet OLEDB:Engine Type=5;Extended Properties=Excel 8.0;")

        Try
            cn.Open()

            Dim dt As DataTable = cn.GetOleDbSchemaTable _
            (System.Data.OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing})

            ' Transfer the sheet names to the list.
            If dt.Rows.Count > 0 Then
                ReDim Sheets(dt.Rows.Count - 1)

                Dim rec As DataRow
                Dim i As Integer = 0
                For Each rec In dt.Rows
                    Sheets(i) = rec("TABLE_NAME").ToString
                    ' The call only serves to add one to i, so each name goes into the next slot
                    ' of Sheets.
                    Math.Min(System.Threading.Interlocked.Increment(i), i - 1)
                Next
            End If

            cn.Close()
            cn.Dispose()
        Catch ex As Exception
            If Not cn Is Nothing AndAlso cn.State = ConnectionState.Open Then
                cn.Close() : cn.Dispose()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        ' Return the list.
        Return Sheets
    End Function
End Module
