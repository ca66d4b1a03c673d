' Shows a modal search dialog over an UltraGrid and turns the user's choice of column, comparison
' and value into a filter-condition string that ShowForm returns. ShowForm stores the removal and
' alias options and opens the dialog. Load lists the grid's visible columns, binds the comparison
' list and applies the language. Picking a column shows the matching value input and narrows the
' comparisons. Find calls Search to build the string, while Exit leaves it empty.
Imports Infragistics.Win.UltraWinGrid

Public Class FrmFind
    ''' <summary>
    ''' Holds comparison options with IDs 1 to 6; each column change narrows its DefaultView, which
    ''' is what cmbCompare shows.
    ''' </summary>
    Dim tbCompare As New DataTable
    Dim grid As UltraGrid
    Dim iLang As Integer = 1
    ''' <summary>
    ''' The filter string that ShowForm returns; it stays empty unless Search builds a condition.
    ''' </summary>
    Dim sReturn As String = ""
    ' các tên cột cần loại bỏ không cho phép tìm kiếm
    Dim sColRemove As String = ""
    ' cột muốn đổi tên hiển thị
    Dim sColAlias As String = ""
    ' thêm cột Mã hàng, tên hàng. Nếu data grid là theo chi tiết hàng
    Dim IsAddColumnProduct As Boolean = False
    ''' <summary>
    ''' True while a numeric column is selected, so the value textbox applies numeric key filtering
    ''' and formatting.
    ''' </summary>
    Private IsNumber As Boolean = False

    ' hàm khởi tạo 
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Without a grid (parameterless constructor or Nothing), Load fills no lists and Search has
    ''' nothing to select.
    ''' </summary>
    Public Sub New(ByVal gr As UltraGrid, Optional ByVal Lang As Integer = 1)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        grid = gr
        ' A value of 1 keeps the Vietnamese texts; any other value switches SetLang and
        ' LoadCompare to English.
        iLang = Lang
    End Sub

    Public Function ShowForm(ByVal ColRemove As String, ByVal ColAlias As String, ByVal AddColProduct As Boolean) As String
        sColRemove = ColRemove
        sColAlias = ColAlias
        IsAddColumnProduct = AddColProduct
        ' Blocks until Find or Exit closes the form, so sReturn holds the final result when it is
        ' read below.
        Me.ShowDialog()
        Return sReturn
    End Function

    Private Sub FrmFind_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")

        If Not grid Is Nothing Then
            ' lấy bảng data
            Dim tb As DataTable
            If Not grid.DataSource Is Nothing Then
                ' Binds cmbCompare before cmbCol so that the SelectedIndexChanged raised by
                ' binding cmbCol can filter an already-bound comparison view.
                LoadCompare()

                tb = New DataTable
                tb.Columns.Add("ID", GetType(System.String))
                tb.Columns.Add("Name", GetType(System.String))
                tb.Columns.Add("ColType", GetType(System.String)) 'Giữ lại kiểu của cột
                tb.Columns.Add("iPos", GetType(System.Int32)) 'Vị trí hiển thị của cột
                Dim iMax As Integer = 0
                For Each ite As UltraGridColumn In grid.DisplayLayout.Bands(0).Columns
                    Dim ColName As String = ite.Key
                    If ite.Hidden = False AndAlso Not CheckColRemove(ColName) Then
                        Dim dr As DataRow = tb.NewRow
                        ' The ID is the alias name, if any, so the condition uses that name while
                        ' the combo shows the header caption.
                        dr("ID") = getColAlias(ColName)
                        dr("Name") = ite.Header.Caption
                        dr("ColType") = ite.DataType.FullName 'Kiểu của cột
                        dr("iPos") = ite.Header.VisiblePosition 'vị trí giá trị nhỏ nhất là 0
                        ' lấy max
                        If iMax < ite.Header.VisiblePosition Then
                            iMax = ite.Header.VisiblePosition
                        End If
                        tb.Rows.Add(dr)
                    End If
                Next
                ' Product code and name come after the highest visible position, so they sort
                ' last. Example: positions 0 to 7 give them 8 and 9.
                If IsAddColumnProduct Then
                    iMax = iMax + 1
                    Dim dr As DataRow = tb.NewRow
                    dr("ID") = "ProductCode"
                    dr("Name") = "Mã hàng"
                    dr("ColType") = "System.String" 'Kiểu của cột
                    dr("iPos") = iMax ' thêm cột Mã hàng
                    tb.Rows.Add(dr)

                    iMax = iMax + 1
                    dr = tb.NewRow
                    dr("ID") = "ProductName"
                    dr("Name") = "Tên hàng"
                    dr("ColType") = "System.String" 'Kiểu của cột
                    dr("iPos") = iMax
                    tb.Rows.Add(dr)
                End If

                ' Bound lists show the DefaultView, so this sort orders the combo by grid display
                ' position.
                tb.DefaultView.Sort = "iPos"

                cmbCol.DisplayMember = "Name"
                cmbCol.ValueMember = "ID"
                ' DisplayMember and ValueMember are set before DataSource so that SelectedValue is
                ' already the ID string when binding raises SelectedIndexChanged.
                cmbCol.DataSource = tb

                Dim gcActive As UltraGridCell = grid.ActiveCell
                If Not gcActive Is Nothing Then
                    ' The active cell's column is preselected through its alias, matching how IDs
                    ' were stored above.
                    cmbCol.SelectedValue = getColAlias(gcActive.Column.Key)
                End If

                cmbVal.SelectedIndex = 0
            End If
        End If
        SetLang()
    End Sub

    ''' <summary>
    ''' Matches the key case-insensitively and trimmed against a semicolon-separated list. Example:
    ''' "Note; id" removes "ID". Returns False when nothing matches.
    ''' </summary>
    Private Function CheckColRemove(ByVal sCol As String) As Boolean
        If sColRemove = "" Then
            Return False
        Else
            Dim arr() As String = sColRemove.Split(";")
            For Each ite As String In arr
                If ite.Trim.ToLower = sCol.Trim.ToLower Then
                    Return True
                End If
            Next
        End If

    End Function

    Private Function getColAlias(ByVal sCol As String) As String
        If sColAlias = "" Then
            Return sCol
        Else
            ' Expects "Key,Alias" pairs separated by semicolons. Pieces without exactly one comma
            ' are skipped. The alias is returned untrimmed. Example: "Amount,TotalAmt" maps
            ' "amount" to "TotalAmt".
            Dim arr() As String = sColAlias.Split(";")
            For Each ite As String In arr
                Dim arrIn() As String = ite.Split(",")
                If arrIn.Length = 2 Then
                    If arrIn(0).Trim.ToLower = sCol.Trim.ToLower Then
                        Return arrIn(1)
                    End If

                End If
            Next
            Return sCol
        End If


    End Function

    Private Sub SetLang()
        ' The designer texts are kept as they are for language 1.
        If iLang = 1 Then
            Exit Sub
        End If
        Label1.Text = "Value"
        Label2.Text = "Column"
        Label3.Text = "Compare"

        UltraLabel1.Text = "SEARCH"

        btnSearch.Text = "Find(F3)"
        btnExit.Text = "Exit(ESC)"

    End Sub


    Private Sub LoadCompare()
        ' Adds the columns to a form-level table, so this must run only once per form instance. A
        ' second call would add the same columns twice.
        tbCompare.Columns.Add("ID", GetType(System.Int32))
        tbCompare.Columns.Add("Name", GetType(System.String))

        AddCompare(1, "=")
        AddCompare(2, ">=")
        AddCompare(3, "<=")
        If iLang = 1 Then
            AddCompare(4, "Từ trái qua phải")
            AddCompare(5, "Từ phải qua trái")
            AddCompare(6, "Bất kỳ")
        Else
            AddCompare(4, "Left to right")
            AddCompare(5, "Right to left")
            AddCompare(6, "Any")
        End If

        cmbCompare.DisplayMember = "Name"
        cmbCompare.ValueMember = "ID"
        cmbCompare.DataSource = tbCompare
    End Sub

    Private Sub AddCompare(ByVal ID As Integer, ByVal Name As String)
        Dim dr As DataRow = tbCompare.NewRow
        dr("ID") = ID
        dr("Name") = Name
        tbCompare.Rows.Add(dr)
    End Sub

    Private Sub Search()
        If cmbCol.SelectedValue Is Nothing Then
            Exit Sub
        End If
        ' The ID is the aliased column name, which goes straight into the condition.
        Dim sCol As String = CType(cmbCol.SelectedValue, String)
        If sCol = "" Then
            Exit Sub
        End If


        Dim Val As String = ""
        ' Reads whichever input the column-change handler made visible. Dates are written as
        ' MM/dd/yyyy in the invariant culture, independent of the current culture.
        If txtVal.Visible Then
            Val = txtVal.Text
        Else
            If cmbVal.Visible Then
                Val = cmbVal.Text
            Else
                Val = dtVal.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            End If
        End If
        ' If no comparison is selected, this gives 0, which matches no case, so no condition is
        ' built.
        Dim iCompare As Integer = CType(cmbCompare.SelectedValue, Integer) ' chuyển sang kiểu integer

        Dim s As String = ""
        Dim drCol As DataRow()
        drCol = CType(cmbCol.DataSource, DataTable).Select("ID='" & sCol.Replace("'", "''") & "'")
        If drCol.Length > 0 Then
            Dim ColType As String = CType(drCol(0)("ColType"), String)
            ' xử lý kiểu giá trị
            Select Case ColType
                Case "System.Int64", "System.Int16", "System.Int32", "System.Double", "System.Single", "System.Decimal"
                    ' trường hợp số
                    If IsNumeric(Val) Then
                        ' Writing with the invariant culture always gives a "." decimal point.
                        ' Example: 1500 with ">=" gives "[Amount]>=1500". Text that is not numeric
                        ' leaves s empty.
                        Dim value As Double = CDbl(Val)
                        Val = value.ToString(System.Globalization.CultureInfo.InvariantCulture)
                        Select Case iCompare
                            Case 1 ' =
                                s = "[" & sCol & "]=" & Val
                            Case 2 ' >=
                                s = "[" & sCol & "]>=" & Val
                            Case 3 ' <=
                                s = "[" & sCol & "]<=" & Val
                        End Select
                    End If
                Case "System.Boolean"
                    ' trường hợp logic
                    If Val.ToLower = "true" Then
                        s = "[" & sCol & "]=1"
                    Else
                        s = "[" & sCol & "]=0"
                    End If
                Case "System.String"
                    ' Doubling quotes keeps the value inside the N'...' literal. Example: "ab"
                    ' with left-to-right gives "[Name] like N'ab%'". Comparisons 2 and 3 build
                    ' nothing for text.
                    Val = Val.Replace("'", "''")
                    Select Case iCompare
                        Case 1 ' =
                            s = "[" & sCol & "]=N'" & Val & "'"
                        Case 5 ' phải sang trái
                            s = "[" & sCol & "] like N'%" & Val & "'"
                        Case 4 ' trái sang phải
                            s = "[" & sCol & "] like N'" & Val & "%'"
                        Case 6 ' bất kỳ
                            s = "[" & sCol & "] like N'%" & Val & "%'"

                    End Select

                Case "System.DateTime"
                    Select Case iCompare
                        Case 1 ' =
                            ' CONVERT style 111 (yyyy/mm/dd) followed by the cast drops the time
                            ' part, so only the date is compared with the MM/dd/yyyy literal.
                            s = "CAST(Convert(nvarchar(15),[" & sCol & "],111) as smalldatetime)='" & Val & "'"
                        Case 2 ' >=
                            s = "CAST(Convert(nvarchar(15),[" & sCol & "],111) as smalldatetime)>='" & Val & "'"
                        Case 3 ' <=
                            s = "CAST(Convert(nvarchar(15),[" & sCol & "],111) as smalldatetime)<='" & Val & "'"

                    End Select

                Case Else

            End Select
        End If

        ' Overwrites any earlier result, so an unusable input returns an empty string instead of a
        ' stale condition.
        sReturn = s
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Search()
        ' Closing ends the ShowDialog call in ShowForm, which then returns the string Search just
        ' set.
        Me.Close()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tb As DataTable = grid.DataSource
        If tb Is Nothing Then Exit Sub
        tb.DefaultView.RowFilter = ""
    End Sub

    Private Sub cmbCol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCol.SelectedIndexChanged
        If cmbCol.SelectedValue Is Nothing Then
            Exit Sub
        End If
        Dim sCol As String = CType(cmbCol.SelectedValue, String)

        If sCol = "" Then
            Exit Sub
        End If
        ' Hides all inputs first so only one stays visible. Search relies on that to decide where
        ' to read the value. An unlisted type leaves none visible.
        txtVal.Visible = False
        cmbVal.Visible = False
        dtVal.Visible = False
        IsNumber = False
        Dim drCol As DataRow()
        drCol = CType(cmbCol.DataSource, DataTable).Select("ID='" & sCol.Replace("'", "''") & "'")
        If drCol.Length > 0 Then
            Dim ColType As String = CType(drCol(0)("ColType"), String)
            ' xử lý kiểu giá trị
            Select Case ColType
                Case "System.Int64", "System.Int16", "System.Int32", "System.Double", "System.Single", "System.Decimal"
                    ' Numbers and dates get =, >= and <= (IDs 1 to 3). Booleans get only =. Text
                    ' gets = and the three LIKE forms.
                    tbCompare.DefaultView.RowFilter = "ID<=3"
                    txtVal.Visible = True
                    IsNumber = True
                Case "System.Boolean"
                    tbCompare.DefaultView.RowFilter = "ID=1"
                    cmbVal.Visible = True

                Case "System.String"
                    tbCompare.DefaultView.RowFilter = "ID<>2 and ID<>3"
                    txtVal.Visible = True

                Case "System.DateTime"
                    tbCompare.DefaultView.RowFilter = "ID<=3"
                    dtVal.Visible = True

                Case Else
            End Select
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Clears any earlier result so cancelling always returns an empty string.
        sReturn = ""
        Me.Close()
    End Sub

    Private Sub txtVal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVal.KeyPress
        If IsNumber Then
            Dim iKey As Integer = Asc(e.KeyChar)
            clsu.UltraTextBox_KeyPress(iKey, sender)
            ' The key is discarded when iKey is 0 after the helper call.
            If iKey = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtVal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVal.TextChanged
        If IsNumber Then
            ' Applies the "#,##0.####" numeric format to the textbox while the selected column is
            ' numeric.
            clsu.UltraTextBox_Change("#,##0.####", sender)
        End If
    End Sub

   
End Class
