' Builds the data for printing secondary labels and then shows a Crystal Reports layout that the
' user chooses. The form works in one of two modes. In the plain mode the grid is bound to
' b.getSecTemp, and rows come from an Excel sheet picked with btnBrowse. In edit mode (ShowDialog
' with fEdit True) the grid shows a table passed in by the caller, and rows can be added from the
' GridProduct list. On Print, each grid row's Qty is expanded into one slot per label copy in
' tblSecTemp, with NumBarcode slots per table row. The print count, labels per row and report path
' persist in My.Settings between sessions.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports getDataSocket
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine

Public Class FrmSecTemp
    ''' <summary>
    ''' BProduct runs the SQL statements and supplies the grid's default table; its _errorRaise
    ''' event is shown as a critical MsgBox.
    ''' </summary>
    Private WithEvents b As New BProduct
    ''' <summary>
    ''' Mode flag. True means FrmSecTemp_Load binds tbSource and tbpro and shows the product picker
    ''' instead of the Excel import group.
    ''' </summary>
    Private showDAL As Boolean = False
    Dim keySelect As String = ""
    Private tbSource As DataTable
    Private tbpro As DataTable
    ''' <summary>
    ''' Default print count for edit mode. It is copied into txtQty on load and defaults to 1 when
    ''' the overload does not set it.
    ''' </summary>
    Private f_Qty As Double = 1
    ''' <summary>
    ''' Target characters for ConvertTCVN_Unicode. Position n here replaces the character at
    ''' position n of Vowels, so the two constants must stay aligned character for character.
    ''' </summary>
    Private Const UVowels As String = "áàảãạăắằẳẵặâấầẩẫậéèẻẽẹêếềểễệíìỉĩịóòỏõọôốồổỗộơớờởỡợúùủũụưứừửữựýỳỷỹỵđÁÀẢÃẠĂẮẰẲẴẶÂẤẦẨẪẬÉÈẺẼẸÊẾỀỂỄỆÍÌỈĨỊÓÒỎÕỌÔỐỒỔỖỘƠỚỜỞỠỢÚÙỦŨỤƯỨỪỬỮỰÝỲỶỸỴĐ"
    ''' <summary>
    ''' Source characters for ConvertTCVN_Unicode, searched with InStr. ChrW(&amp;HAD) is
    ''' concatenated in so that this one code point sits at its place in the sequence.
    ''' </summary>
    Private Const Vowels As String = "¸µ¶·¹¨¾»¼½Æ©ÊÇÈÉËÐÌÎÏÑªÕÒÓÔÖÝ×ØÜÞãßáâä«èåæçé¬íêëìîóïñòô" & ChrW(&HAD) & "øõö÷ùýúûüþ®¸µ¶·¹¡¡¡¡¡¡¢¢¢¢¢¢ÐÌÎÏÑ££££££Ý×ØÜÞãßáâä¤¤¤¤¤¤¥¥¥¥¥¥óïñòô¦¦¦¦¦¦ýúûüþ§"

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Sets the mode fields before the base ShowDialog triggers Load, then returns keySelect once
    ''' the modal dialog closes. tbpro is left as it was.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean, ByVal tb As DataTable, ByVal fQty As Double) As String
        showDAL = fEdit
        tbSource = tb
        f_Qty = fQty
        ShowDialog()
        Return keySelect
    End Function

    ''' <summary>
    ''' Same as the three-argument overload, but it also supplies the table for GridProduct that
    ''' edit mode shows in PanelProduct.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean, ByVal tb As DataTable, ByVal fQty As Double, ByVal ftbPro As DataTable) As String
        showDAL = fEdit
        tbSource = tb
        f_Qty = fQty
        tbpro = ftbPro
        ShowDialog()
        Return keySelect
    End Function

    ''' <summary>
    ''' Writes the three text boxes back to My.Settings. FrmSecTemp_Load reads these same keys, so
    ''' values typed now become the next session's defaults.
    ''' </summary>
    Private Function SaveSetting() As Boolean
        My.Settings.FilePath = txtPath.Text
        My.Settings.NumBarcode = txtQty.Text
        My.Settings.NumBarcodeRow = txtQty_Row.Text
        My.Settings.Save()
    End Function

    ''' <summary>
    ''' Settings are saved on every close, in either mode. In edit mode txtQty was filled from
    ''' f_Qty, yet it is still stored as NumBarcode.
    ''' </summary>
    Private Sub FrmSecTemp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveSetting()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' In both branches txtQty_Row is set before txtPath. txtQty_Row_ValueChanged overwrites
    ''' txtPath with a derived report path, so assigning the saved FilePath last keeps the user's
    ''' own report choice.
    ''' </summary>
    Private Sub FrmSecTemp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If showDAL Then
            GroupSelectFile.Visible = False
            grid.DataSource = tbSource
            txtQty.Text = f_Qty
            txtQty_Row.Text = My.Settings.NumBarcodeRow
            txtPath.Text = My.Settings.FilePath
            PanelProduct.Visible = True
            GridProduct.DataSource = tbpro
        Else
            ' The plain-mode grid source comes from BProduct. btnBrowse_Click, btnApply_Click and
            ' AddProduct cast it to DataTable, so it must be one.
            grid.DataSource = b.getSecTemp
            txtQty.Text = My.Settings.NumBarcode
            txtQty_Row.Text = My.Settings.NumBarcodeRow
            txtPath.Text = My.Settings.FilePath
        End If

    End Sub
    Private Sub Grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Rows are deleted without the grid's built-in confirmation prompt.
        e.DisplayPromptMsg = False
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        ' The layout is configured only once a source is bound, because the column lookups below
        ' need the ProductID, ProductName, Qty and NoteTemp columns to exist.
        If grid.DataSource Is Nothing Then
            Exit Sub
        End If

        e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        grid.DisplayLayout.Override.RowAppearance.BorderColor = m_sysColor
        grid.DisplayLayout.Override.RowSizing = RowSizing.AutoFixed
        e.Layout.Bands(0).Override.RowSelectorWidth = 20

        ' idx fixes the visible order as ProductID, ProductName, Qty, NoteTemp, at positions 0 to
        ' 3. Any other columns of the bound table keep their default positions.
        Dim idx As Integer = 0
        e.Layout.Bands(0).Columns("ProductID").Header.VisiblePosition = idx
        e.Layout.Bands(0).Columns("ProductID").Header.Caption = "Mã hàng"
        e.Layout.Bands(0).Columns("ProductID").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("ProductID").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("ProductID").Width = 60
        e.Layout.Bands(0).Columns("ProductID").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("ProductID").CellMultiLine = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("ProductID").TabStop = False

        idx += 1
        e.Layout.Bands(0).Columns("ProductName").Header.VisiblePosition = idx
        e.Layout.Bands(0).Columns("ProductName").Header.Caption = "Tên hàng"
        e.Layout.Bands(0).Columns("ProductName").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("ProductName").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("ProductName").Width = 80
        e.Layout.Bands(0).Columns("ProductName").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("ProductName").CellMultiLine = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("ProductName").TabStop = False

        idx += 1
        ' Qty is the only editable, tab-stop column. It is shown with thousands separators and no
        ' decimals, for example 1200 as "1,200".
        e.Layout.Bands(0).Columns("Qty").Header.VisiblePosition = idx
        e.Layout.Bands(0).Columns("Qty").Header.Caption = "Sl in"
        e.Layout.Bands(0).Columns("Qty").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Qty").Format = "#,##0"
        e.Layout.Bands(0).Columns("Qty").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Qty").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("Qty").TabStop = True

        idx += 1
        e.Layout.Bands(0).Columns("NoteTemp").Header.VisiblePosition = idx
        e.Layout.Bands(0).Columns("NoteTemp").Header.Caption = "Thông tin tem phụ"
        e.Layout.Bands(0).Columns("NoteTemp").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("NoteTemp").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("NoteTemp").CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("NoteTemp").CellMultiLine = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("NoteTemp").TabStop = False

    End Sub


    ''' <summary>
    ''' Keeps Qty numeric while the user types. If the text is not numeric, for example "a", the
    ''' cell value is reset to 1 at once.
    ''' </summary>
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        Dim row As UltraGridRow = grid.ActiveRow

        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub

        If grid.ActiveCell.Column.Key = "Qty" Then
            If Not IsNumeric(e.Cell.Text) Then
                e.Cell.Value = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the same column on the next row and wraps to row 0 from the last row. With 5
    ''' rows, index 4 goes to 0. It then re-enters edit mode so the user can keep typing down the
    ''' column.
    ''' </summary>
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim row As UltraGridRow = grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            If grid.ActiveCell Is Nothing Then Exit Sub
            Dim column As String = grid.ActiveCell.Column.Key
            Dim rowIndex As Integer
            If row.Index < grid.Rows.Count - 1 Then
                rowIndex = row.Index + 1
            Else
                rowIndex = 0
            End If
            Me.grid.Rows(rowIndex).Activated = True
            Me.grid.Rows(rowIndex).Cells(column).Activated = True
            Me.grid.PerformAction(UltraGridAction.EnterEditMode)
        End If
    End Sub

    ''' <summary>
    ''' Suppresses the grid's own error, shows message 318, restores the cell's previous value and
    ''' returns focus to the same cell in edit mode.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
        e.RestoreOriginalValue = True

        Dim row As UltraGridRow = grid.ActiveRow
        Dim rowIndex As Integer
        Dim column As String

        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        If grid.ActiveCell Is Nothing Then Exit Sub

        column = grid.ActiveCell.Column.Key

        ' row.Index is always within Rows.Count - 1 here, so the active row itself is reactivated.
        If row.Index <= grid.Rows.Count - 1 Then
            rowIndex = row.Index
        Else
            rowIndex = 0
        End If

        Me.grid.Rows(rowIndex).Activated = True
        Me.grid.Rows(rowIndex).Cells(column).Activated = True
        Me.grid.PerformAction(UltraGridAction.EnterEditMode)
    End Sub
    ''' <summary>
    ''' Rebuilds the string one character at a time. CR and LF pass through as they are. Any other
    ''' character found in Vowels, at InStr position p (1-based), is replaced by the character at
    ''' position p of UVowels, and characters that are not found are kept. Any exception returns an
    ''' empty string.
    ''' </summary>
    Private Function ConvertTCVN_Unicode(ByVal strSource As String) As String
        Try
            Dim i As Object, s As String
            Dim strReturn As String
            Dim strResult As String
            strReturn = ""
            strResult = ""
            strReturn = strSource
            For i = 1 To Len(strReturn)

                s = Mid(strReturn, i, 1)
                If s = vbCr Then
                    strResult = strResult & vbCr
                ElseIf s = vbLf Then
                    strResult = strResult & vbLf
                Else
                    Dim iPos As Object = InStr(Vowels, s)
                    If iPos <= 0 Then
                        strResult = strResult & s
                    Else
                        strResult = strResult & Mid(UVowels, iPos, 1)
                    End If
                End If

            Next
            Return strResult
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Converts in place every cell of every column whose type is System.String, passing each value
    ''' through IsNull(r(i), "") first. The same table instance is returned. Columns of other types
    ''' are left untouched.
    ''' </summary>
    Private Function ConvertTCVN2Unicode(ByVal tb As DataTable) As DataTable
        For i As Integer = 0 To tb.Columns.Count - 1
            If tb.Columns(i).DataType.FullName = "System.String" Then
                For Each r As DataRow In tb.Rows
                    r(i) = ConvertTCVN_Unicode(IsNull(r(i), ""))
                Next
            End If
        Next
        Return tb
    End Function

    ''' <summary>
    ''' Only the .xls filter is offered. Cancel or an empty file name leaves the grid unchanged.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Title = "Chọn file dữ liệu"
        openFileDialog.Filter = "Excel Files(*.xls)|*.xls"
        openFileDialog.FilterIndex = 1
        openFileDialog.FileName = ""
        Dim rs As DialogResult = openFileDialog.ShowDialog
        If rs = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim strFile As String = openFileDialog.FileName
        If strFile = "" Then
            Exit Sub
        End If

        txtFile.Text = strFile
        ' The import is converted before the Nothing check because the conversion is itself
        ' guarded by tb IsNot Nothing. A failed import then reaches message 1211 with or without
        ' chConvert.
        Dim tb As DataTable = clsu.ImportDataFromExcel(strFile)

        If chConvert.Checked AndAlso tb IsNot Nothing Then
            tb = ConvertTCVN2Unicode(tb)
        End If

        If tb Is Nothing Then
            ShowMsgMultiLang("File dữ liệu không đúng !", 1211)
            Exit Sub
        End If

        If tb.Rows.Count = 0 Then
            ShowMsgMultiLang("File không có dữ liệu !", 1212)
            Exit Sub
        End If

        Dim CompName As String
        Dim Add As String
        Dim ProductID As String
        Dim ProductName As String
        Dim NetWeight As String
        Dim Producer As String
        Dim Standard As String
        Dim Expired As String
        Dim Note As String

        ' Existing grid rows are cleared, so each import replaces the previous contents instead of
        ' appending to them.
        Dim tempTable As DataTable = CType(grid.DataSource, DataTable)
        If tempTable.Rows.Count > 0 Then tempTable.Rows.Clear()

        'Đổ dữ liệu từ Excel vào Grid

        For Each row As DataRow In tb.Rows
            ' countColumns is the last column index, not the count. The sheet's columns map by
            ' position to CompName, Add, ProductID, ProductName, NetWeight, Producer, Standard,
            ' Expired and Note, in that order. A 4-column sheet has countColumns = 3, so fields up
            ' to ProductName are filled and the rest become "".
            Dim countColumns As Integer = tb.Columns.Count - 1
            ' A single-column sheet fills only CompName. Every other field is set to "" so that no
            ' variable keeps a value from the previous row.
            If countColumns = 0 Then
                If Not IsDBNull(row(0)) Then CompName = row(0).ToString.Trim Else CompName = ""
                Add = ""
                ProductID = ""
                ProductName = ""
                NetWeight = ""
                Producer = ""
                Standard = ""
                Expired = ""
                Note = ""
            Else

                If Not IsDBNull(row(0)) Then CompName = row(0).ToString.Trim Else CompName = ""
                If Not IsDBNull(row(1)) Then Add = row(1).ToString.Trim Else Add = ""
                If 2 <= countColumns Then
                    If Not IsDBNull(row(2)) Then ProductID = row(2).ToString.Trim Else ProductID = ""
                Else
                    ProductID = ""
                End If

                If 3 <= countColumns Then
                    If Not IsDBNull(row(3)) Then ProductName = row(3).ToString.Trim Else ProductName = ""
                Else
                    ProductName = ""
                End If

                If 4 <= countColumns Then
                    If Not IsDBNull(row(4)) Then NetWeight = row(4).ToString.Trim Else NetWeight = ""
                Else
                    NetWeight = ""
                End If

                If 5 <= countColumns Then
                    If Not IsDBNull(row(5)) Then Producer = row(5).ToString.Trim Else Producer = ""
                Else
                    Producer = ""
                End If

                If 6 <= countColumns Then
                    If Not IsDBNull(row(6)) Then Standard = row(6).ToString.Trim Else Standard = ""
                Else
                    Standard = ""
                End If
                If 7 <= countColumns Then
                    If Not IsDBNull(row(7)) Then Expired = row(7).ToString.Trim Else Expired = ""
                Else
                    Expired = ""
                End If

                If 8 <= countColumns Then
                    If Not IsDBNull(row(8)) Then Note = row(8).ToString.Trim Else Note = ""
                Else
                    Note = ""
                End If


            End If


            ' Every imported row starts with a print quantity of 1. The bound table must contain
            ' all ten of these column names, or the assignment fails.
            Dim r As DataRow = tempTable.NewRow
            r("CompName") = CompName
            r("Add") = Add
            r("ProductID") = ProductID
            r("ProductName") = ProductName
            r("NetWeight") = NetWeight
            r("Producer") = Producer
            r("Standard") = Standard
            r("Expired") = Expired
            r("Note") = Note
            r("Qty") = 1

            tempTable.Rows.Add(r)
        Next
    End Sub

    ''' <summary>
    ''' Copies one print count to every grid row, overwriting quantities edited per row. An empty
    ''' value stops with message 1215, and so does a value of 0.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If txtQty.Text = "" Then
            ShowMsgMultiLang("Chưa nhập số lượng in mỗi mã vạch !", 1215)
            txtQty.Focus()
            Exit Sub
        End If
        If txtQty.Text = 0 Then
            ShowMsgMultiLang("Chưa nhập số lượng in mỗi mã vạch !", 1215)
            txtQty.Focus()
            Exit Sub
        End If
        Dim dt As DataTable = CType(grid.DataSource, DataTable)
        For Each row As DataRow In dt.Rows
            row("Qty") = CDbl(txtQty.Text)
        Next
    End Sub

    ''' <summary>
    ''' Paints the Qty cell red on every row whose Qty is DBNull or 0, and returns False if any row
    ''' failed. On an exception it shows the message and falls through, so the function returns its
    ''' default value, False.
    ''' </summary>
    Private Function CheckBarcodeData() As Boolean
        Try
            Dim countError As Integer = 0
            'check sp phai co so luong...
            For i As Integer = 0 To grid.Rows.Count - 1
                If IsDBNull(grid.Rows(i).Cells("Qty").Value) Then
                    grid.Rows(i).Cells("Qty").Appearance.BackColor = Color.Red
                    countError = countError + 1
                End If
                If grid.Rows(i).Cells("Qty").Value = 0 Then
                    grid.Rows(i).Cells("Qty").Appearance.BackColor = Color.Red
                    countError = countError + 1
                End If
            Next
            If countError > 0 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Function
    ''' <summary>
    ''' The checks run in order: row quantities, labels per row (non-empty and non-zero), a report
    ''' path, that the file exists, and at most 10 labels per row. Only after all of them pass is
    ''' tblSecTemp rebuilt.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        If Not CheckBarcodeData() Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            Exit Sub
        End If
        If txtQty_Row.Text = "" Then
            ShowMsgMultiLang("Số tem/dòng không hợp lệ !", 1216)
            txtQty_Row.Focus()
            Exit Sub
        End If

        If txtQty_Row.Text = 0 Then
            ShowMsgMultiLang("Số tem/dòng không hợp lệ !", 1216)
            txtQty_Row.Focus()
            Exit Sub
        End If
        If txtPath.Text = "" Then
            ShowMsgMultiLang("Chưa có đường dẫn mẫu in !", 1217)
            btnBrowseReport.Focus()
            Exit Sub
        End If

        If Not File.Exists(txtPath.Text.Trim) Then
            ShowMsgMultiLang("File không tồn tại !", 1219)
            Exit Sub
        End If

        Dim NumBarcode As Integer
        NumBarcode = CInt(txtQty_Row.Text)
        If NumBarcode > 10 Then
            ShowMsgMultiLang("Số tem/dòng hiện tại tối đa là 10 !", 1220)
            txtQty_Row.Focus()
            Exit Sub
        End If

        ' CurrentRowTable counts label copies written so far, starting at 1. CurrentRowRow is the
        ' number of the table row being filled, and it is stored as text in the Note column.
        Dim CurrentRowTable As Integer = 1
        Dim CurrentRowRow As Integer = 1

        Dim msql As String = ""

        ' tblSecTemp is emptied and table row "1" is inserted. The per-label loop runs only if
        ' both statements succeed.
        msql = " Delete from tblSecTemp "
        If b.executeSQL(msql) Then
            msql = " Insert into tblSecTemp([Note]) values('" & CurrentRowRow.ToString & "')"
            If b.executeSQL(msql) Then

                Dim i As Integer
                Dim j As Integer

                For i = 0 To grid.Rows.Count - 1
                    Dim ProductID As String
                    Dim ProductName As String
                    Dim NoteTemp As String

                    ' Each grid row produces Qty label copies, and each copy fills one slot of the
                    ' current table row.
                    For j = 1 To (grid.Rows(i).Cells("Qty").Value)
                        ' The slot number is CurrentRowTable mod NumBarcode, with 0 mapped to
                        ' NumBarcode, so it always lies in 1..NumBarcode. With NumBarcode = 3,
                        ' copies 1, 2, 3 go to slots 1, 2, 3 and copy 4 goes back to slot 1.
                        Dim cTemp As Integer = CurrentRowTable Mod NumBarcode
                        If cTemp = 0 Then
                            cTemp = NumBarcode
                        End If

                        If Not IsDBNull(grid.Rows(i).Cells("ProductID").Value) Then ProductID = CType(grid.Rows(i).Cells("ProductID").Value, String) Else ProductID = ""
                        If Not IsDBNull(grid.Rows(i).Cells("ProductName").Value) Then ProductName = CType(grid.Rows(i).Cells("ProductName").Value, String) Else ProductName = ""
                        If Not IsDBNull(grid.Rows(i).Cells("NoteTemp").Value) Then NoteTemp = CType(grid.Rows(i).Cells("NoteTemp").Value, String) Else NoteTemp = ""

                        msql = "Update tblSecTemp set "
                        ' The slot number is appended to the column name, for example ProductID2.
                        ' Single quotes in the values are doubled so that each value stays inside
                        ' its N'...' literal.
                        msql &= "[ProductID" & cTemp.ToString & "]=N'" & ProductID.Replace("'", "''") & "', "
                        msql &= "[ProductName" & cTemp.ToString & "]=N'" & ProductName.Replace("'", "''") & "', "
                        msql &= "[NoteTemp" & cTemp.ToString & "]=N'" & NoteTemp.Replace("'", "''") & "' "
                        msql &= " where [Note]='" & CurrentRowRow.ToString & "'"
                        ' Counters advance only when the update succeeds, so a failed copy is
                        ' written again into the same slot by the next copy.
                        If b.executeSQL(msql) = True Then
                            ' After the last slot of a row is filled, the next Note number is
                            ' inserted as a new row. With NumBarcode = 3, copy 3 fills slot 3 and
                            ' then inserts row "2" for copy 4.
                            If CurrentRowTable Mod NumBarcode = 0 Then
                                CurrentRowRow += 1
                                msql = " Insert into tblSecTemp([Note]) values('" & CurrentRowRow.ToString & "')"
                                b.executeSQL(msql)
                            End If
                            CurrentRowTable += 1
                        End If
                    Next
                Next
            End If
        End If
        ' Removes table rows whose first slot is empty, such as the empty row inserted after a
        ' final full row. Five copies at three per row leave rows "1" and "2"; six copies would
        ' leave an empty row "3", which this deletes.
        msql = " Delete from tblSecTemp Where ProductID1 is null"
        b.executeSQL(msql)

        Dim ClsReport As New ClsReport
        Dim myReport As New ReportDocument

        Dim FilePath As String = txtPath.Text
        ' The report at txtPath is loaded through ClsReport.InitReport and shown in a FrmReport
        ' that opens without a modal wait. This form stays usable.
        myReport = ClsReport.InitReport(FilePath, True)

        Dim frm As New FrmReport
        frm.rpt.ReportSource = myReport
        frm.Show()
        myReport = Nothing

    End Sub

    Private Sub btnBrowseReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseReport.Click
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Title = "Chọn mẫu báo cáo"
        openFileDialog.Filter = "Crystal Reports Files(*.rpt)|*.rpt"
        openFileDialog.FilterIndex = 1

        ' When a path is already set, the dialog opens in its folder: everything before the last
        ' backslash, followed by "\*.*". A path with no backslash leaves FileName unset.
        If txtPath.Text <> "" Then
            Dim fullpath As String = txtPath.Text
            Dim pos As Integer = fullpath.LastIndexOf("\")
            If pos >= 0 Then
                Dim path As String = fullpath.Substring(0, pos)
                openFileDialog.FileName = path & "\*.*"
            End If
        Else
            openFileDialog.FileName = ""
        End If
        Dim rs As DialogResult = openFileDialog.ShowDialog
        If rs = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim strFile As String = openFileDialog.FileName
        If strFile = "" Then
            Exit Sub
        End If

        txtPath.Text = strFile
    End Sub

    ''' <summary>
    ''' Opens the selected .rpt with whatever program the system associates with that file type. An
    ''' empty path does nothing. Any failure to start the program shows message 192.
    ''' </summary>
    Private Sub btnDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesign.Click
        Try
            If txtPath.Text = "" Then
                Exit Sub
            End If

            If Not File.Exists(txtPath.Text.Trim) Then
                ShowMsgMultiLang("File không tồn tại !", 1219)
                Exit Sub
            End If

            System.Diagnostics.Process.Start(txtPath.Text)
        Catch ex As Exception
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try
    End Sub

    Private Sub txtQty_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress

        ' The key code goes through clsu.UltraTextBox_KeyPress. If KeyAscii is 0 afterwards, the
        ' key is marked handled and never reaches the box.
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(KeyAscii, txtQty)
        If KeyAscii = 0 Then e.Handled = True
    End Sub
    Private Sub txtQty_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyUp
        ' Enter (key code 13) moves focus to btnApply, so the count can be applied to all rows
        ' from the keyboard.
        If e.KeyCode = 13 Then
            btnApply.Focus()
        End If
    End Sub
    Private Sub txtQty_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.ValueChanged
        ' The text is reformatted with the "#,##0" pattern on every change, the same format the
        ' Qty column uses.
        clsu.UltraTextBox_Change("#,##0", txtQty)
    End Sub
    Private Sub txtQty_Row_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty_Row.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(KeyAscii, txtQty_Row)
        If KeyAscii = 0 Then e.Handled = True
    End Sub
    Private Sub txtQty_Row_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty_Row.KeyUp
        If e.KeyCode = 13 Then
            btnPrint.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Each non-zero labels-per-row value selects a template named after it under the startup
    ''' folder. For example, 4 gives Reports\TemPhu\rptTemp4.rpt, replacing any path chosen before.
    ''' </summary>
    Private Sub txtQty_Row_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty_Row.ValueChanged
        clsu.UltraTextBox_Change("#,##0", txtQty_Row)
        If txtQty_Row.Text = "" Then Exit Sub
        Dim i As Integer = CInt(txtQty_Row.Text)
        If i <> 0 Then
            txtPath.Text = Application.StartupPath & "\Reports\TemPhu\rptTemp" & (CStr(i) & ".rpt")
        End If
    End Sub
    Private Sub txtPath_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPath.KeyDown
        If e.KeyCode = 13 Then
            btnBrowseReport.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Adds each selected GridProduct row to the grid, using txtQty as its Qty; the text must
    ''' convert with CDbl. A product whose ProductID is already in the grid is not added again.
    ''' Answering No to message 1221 stops the loop, and rows added before that point stay in the
    ''' grid.
    ''' </summary>
    Private Sub AddProduct()
        Dim dtb As DataTable
        dtb = CType(grid.DataSource(), DataTable)
        Dim row2 As DataRow()
        Dim newRow As DataRow
        Dim jk As Integer
        For jk = 0 To GridProduct.Selected.Rows.Count - 1
            newRow = dtb.NewRow()

            Dim s_Product_ID As String = IsNull(GridProduct.Selected.Rows(jk).Cells("s_Product_ID").Value, "")
            Dim s_Name As String = IsNull(GridProduct.Selected.Rows(jk).Cells("s_Name").Value, "")
            Dim s_NoteTemp As String = IsNull(GridProduct.Selected.Rows(jk).Cells("s_NoteTemp").Value, "")

            Dim dtbCheck As DataTable = CType(grid.DataSource(), DataTable)
            ' The ID is quoted for DataTable.Select, with single quotes doubled so that an ID
            ' containing an apostrophe still matches.
            row2 = dtbCheck.Select("ProductID='" & s_Product_ID.Replace("'", "''") & "'")
            If (row2.Length = 0) Then
                newRow("ProductID") = s_Product_ID
                newRow("ProductName") = s_Name
                newRow("NoteTemp") = s_NoteTemp
                newRow("Qty") = CDbl(txtQty.Text)
                dtb.Rows.Add(newRow)
            Else
                If ShowMsgMultiLangYesNo("Hàng hóa này đã được chọn. Tiếp tục hay dừng lại?", 1221) = Windows.Forms.DialogResult.No Then
                    Return
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Guards GridProduct_InitializeLayout so its setup runs only on the first layout
    ''' initialization, even if the layout is initialized again.
    ''' </summary>
    Private fGridProduct As Boolean = False
    Private Sub GridProduct_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct = True Then
            Exit Sub
        End If
        fGridProduct = True

        ' Applies alternating row colour and a Contains default for filters, then hands column
        ' formatting to clsuf.FormatGridFromDB with this form's name and m_Lang.
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        e.Layout.Bands(0).Columns("s_Product_ID").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("s_Name").CellClickAction = CellClickAction.EditAndSelectText
        GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains

        clsuf.FormatGridFromDB(Me.Name, Me.GridProduct, m_Lang)

    End Sub
    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        AddProduct()
    End Sub
    Private Sub GridProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyUp
        If e.Control Then

            ' Ctrl+Z opens FrmFormatUltraGrid as a modal dialog for this form's GridProduct.
            If e.KeyCode = Keys.Z Then
                Dim frmFormat As FrmFormatUltraGrid = New FrmFormatUltraGrid(Me.Name, Me.GridProduct, m_Lang)
                frmFormat.ShowDialog()

            End If
        End If
    End Sub
    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        Dim activeRow As UltraGridRow
        activeRow = GridProduct.ActiveRow
        Dim element As UIElement
        ' Finds the row under the pointer and activates it if it is a data row, so a click acts on
        ' the row actually clicked. Header rows and rows with Index -1 are ignored. A right click
        ' also opens ctmenu at the pointer.
        element = GridProduct.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim r As UltraGridRow
        r = element.GetContext(GetType(UltraGridRow))
        If Not r Is Nothing Then
            If r.Index <> -1 Then
                If r.IsDataRow = False Then Exit Sub
                r.Activated = True
                activeRow = r
            End If
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctmenu.Show(GridProduct, New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub T_Addproduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Addproduct.Click
        AddProduct()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddProduct()
    End Sub
End Class
