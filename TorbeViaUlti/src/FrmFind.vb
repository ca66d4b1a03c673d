' Lets the user filter the rows of an UltraGrid's DataTable by one visible column. On load it
' builds a column list from band 0 (key, caption and type name) and a list of comparisons. Picking
' a column narrows the comparisons and shows the matching input control. Search reads that control
' and turns the column, comparison and value into a RowFilter on the table's DefaultView, and
' Clear empties that filter. iLang 1 keeps the designer text, and any other value switches labels
' and comparison names to English.
Imports Infragistics.Win.UltraWinGrid
Public Class FrmFind
    ''' <summary>
    ''' Comparison rows (ID, Name). IDs 1 to 6 are what Search switches on and what the
    ''' column-change handler filters by, so the numbering must stay in step across all three
    ''' methods.
    ''' </summary>
    Private tbCompare As New DataTable
    Private grid As UltraGrid
    Private iLang As Integer = 1
    ''' <summary>
    ''' With this constructor grid stays Nothing, so Load skips all setup, and Search or Clear would
    ''' fail when reading grid.DataSource.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal gr As UltraGrid, Optional ByVal Lang As Integer = 1)

        InitializeComponent()
        grid = gr
        iLang = Lang
    End Sub

    Private Sub FrmFind_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        ' F3 goes through the button so keyboard and mouse share one search path.
        If e.KeyCode = Keys.F3 Then
            btnSearch.PerformClick()
        End If
    End Sub
    Private Sub FrmFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Column and comparison lists are only built when a grid and data source exist, but
        ' SetLang still runs either way.
        If Not grid Is Nothing Then
            If Not grid.DataSource Is Nothing Then
                LoadCompare()
                Dim tb As New DataTable
                tb.Columns.Add("ID", GetType(String))
                tb.Columns.Add("Name", GetType(String))
                tb.Columns.Add("ColType", GetType(String))
                ' Only visible band-0 columns are offered. ColType holds the full type name, for
                ' example "System.Int32", which both Search and the column-change handler match as
                ' a string.
                For Each col As UltraGridColumn In grid.DisplayLayout.Bands(0).Columns
                    If col.Hidden = False Then
                        Dim r As DataRow
                        r = tb.NewRow
                        r.Item("ID") = col.Key
                        r.Item("Name") = col.Header.Caption
                        r.Item("ColType") = col.DataType.FullName
                        tb.Rows.Add(r)
                    End If
                Next
                cmbCol.DisplayMember = "Name"
                cmbCol.ValueMember = "ID"
                cmbCol.DataSource = tb
                Dim cell As UltraGridCell
                cell = grid.ActiveCell
                ' Preselecting the active cell's column opens the form on the column the user was
                ' already in.
                If Not cell Is Nothing Then
                    cmbCol.SelectedValue = cell.Column.Key
                End If
                ' cmbVal needs at least one designer item, or setting index 0 throws.
                cmbVal.SelectedIndex = 0
            End If
        End If
        SetLang()
    End Sub
    Private Sub SetLang()
        ' Language 1 leaves the designer captions unchanged.
        If iLang = 1 Then Return

        Label1.Text = "Value"
        Label2.Text = "Column"
        Label3.Text = "Compare"

        UltraLabel1.Text = "SEARCH"
        btnSearch.Text = "Find(F3)"

        btnExit.Text = "Exit(ESC)"

        btnRefresh.Text = "Clear"
    End Sub
    ''' <summary>
    ''' Must run only once per form, because adding the ID and Name columns to tbCompare a second
    ''' time would throw.
    ''' </summary>
    Private Sub LoadCompare()
        tbCompare.Columns.Add("ID", GetType(Integer))
        tbCompare.Columns.Add("Name", GetType(String))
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
        Dim r As DataRow
        r = tbCompare.NewRow
        r.Item("ID") = ID
        r.Item("Name") = Name
        tbCompare.Rows.Add(r)
    End Sub
    ''' <summary>
    ''' Wraps *, %, [ and ] in brackets so a DataView LIKE pattern treats them literally. For
    ''' example, "50%" becomes "50[%]".
    ''' </summary>
    Private Function EscapeLike(ByVal s As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In s
            If c = "*"c OrElse c = "%"c OrElse c = "["c OrElse c = "]"c Then
                sb.Append("[").Append(c).Append("]")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Builds one RowFilter from the selected column's stored type and comparison ID. Any
    ''' combination it cannot express leaves strF empty, which shows all rows.
    ''' </summary>
    Private Sub Search()
        Dim tb As DataTable
        tb = grid.DataSource
        If tb Is Nothing Then Return
        If cmbCol.SelectedValue Is Nothing Then Return
        Dim Col As String = cmbCol.SelectedValue
        If Col = "" Then Return
        Dim Val As String
        Val = ""
        If txtVal.Visible Then
            Val = txtVal.Text
        ElseIf cmbVal.Visible Then
            Val = cmbVal.Text
        Else
            ' Dates go into # literals in invariant MM/dd/yyyy form with the time dropped, so "="
            ' matches only values at midnight of that day.
            Val = dtVal.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
        Dim Compare As Integer = cmbCompare.SelectedValue
        Dim strF As String = ""
        ' Finds the column's type name by key, doubling quotes so a key containing an apostrophe
        ' still parses.
        Dim drT() As DataRow = CType(cmbCol.DataSource, DataTable).Select("ID='" + Col.Replace("'", "''") + "'")
        If drT.Length > 0 Then
            Dim type As String = drT(0).Item("ColType")
            Select Case type
                Case "System.Int64", "System.Int16", "System.Int32", "System.Double", "System.Single", "System.Decimal"
                    ' Non-numeric input leaves the filter empty. Numeric input is normalised
                    ' through Decimal, so "007" with "=" gives "[Col]=7".
                    If IsNumeric(Val) Then
                        Val = CDec(Val).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        Select Case Compare
                            Case 1
                                strF = "[" + Col + "]=" + Val
                            Case 2
                                strF = "[" + Col + "]>=" + Val
                            Case 3
                                strF = "[" + Col + "]<=" + Val
                        End Select
                    End If
                Case "System.Boolean"
                    ' The value is inserted unquoted, so cmbVal's text must be a literal the
                    ' expression parser accepts, such as True or False.
                    strF = "[" + Col + "]=" + Val
                Case "System.String"
                    Val = Val.Replace("'", "''")
                    Select Case Compare
                        Case 1
                            strF = "[" + Col + "]='" + Val + "'"
                        ' Greater-or-equal and less-or-equal have no string form here, so they
                        ' leave the filter empty.
                        Case 2, 3
                        Case 4
                            ' For example, "ab" with comparison 4 gives "[Col] like 'ab%'".
                            strF = "[" + Col + "] like '" + EscapeLike(Val) + "%'"
                        Case 5
                            strF = "[" + Col + "] like '%" + EscapeLike(Val) + "'"
                        Case 6
                            strF = "[" + Col + "] like '%" + EscapeLike(Val) + "%'"
                    End Select
                Case "System.DateTime"
                    Select Case Compare
                        Case 1
                            strF = "[" + Col + "]=#" + Val + "#"
                        Case 2
                            strF = "[" + Col + "]>=#" + Val + "#"
                        Case 3
                            strF = "[" + Col + "]<=#" + Val + "#"
                    End Select
                Case Else
                    strF = ""
            End Select
        End If
        ' Replacing the filter each time means searches never stack on one another.
        tb.DefaultView.RowFilter = strF
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Search()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Dim tb As DataTable
        tb = grid.DataSource
        If tb Is Nothing Then Return
        ' An empty RowFilter removes filtering and shows every row again.
        tb.DefaultView.RowFilter = ""
    End Sub

    Private Sub cmbCol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCol.SelectedIndexChanged
        If cmbCol.SelectedValue Is Nothing Then Return
        Dim Col As String = cmbCol.SelectedValue
        If Col = "" Then Return
        ' All three inputs are hidden first, so a type not listed below leaves none visible.
        txtVal.Visible = False
        cmbVal.Visible = False
        dtVal.Visible = False

        Dim drT() As DataRow = CType(cmbCol.DataSource, DataTable).Select("ID='" + Col.Replace("'", "''") + "'")
        If drT.Length > 0 Then
            Dim type As String = drT(0).Item("ColType")
            Select Case type
                Case "System.Int64", "System.Int16", "System.Int32", "System.Double", "System.Single", "System.Decimal"
                    ' Numbers and dates offer IDs 1 to 3, Booleans only "=", and strings
                    ' everything except 2 and 3, matching the cases Search can build.
                    tbCompare.DefaultView.RowFilter = "ID<=3"
                    txtVal.Visible = True
                Case "System.Boolean"
                    tbCompare.DefaultView.RowFilter = "ID=1"
                    cmbVal.Visible = True
                Case "System.String"
                    tbCompare.DefaultView.RowFilter = "ID<>2 and ID<>3"
                    txtVal.Visible = True
                Case "System.DateTime"
                    tbCompare.DefaultView.RowFilter = "ID<=3"
                    dtVal.Visible = True
            End Select
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns the given text when iLang is 1. Otherwise it looks up tblMultiMsg by message ID and
    ''' language ID, falling back to the given text if the database is missing or has no row.
    ''' </summary>
    Private Function TextMultiLang(ByVal TextVN As String, ByVal ID As Integer) As String
        Dim str As String
        str = TextVN
        If iLang <> 1 Then
            Dim tb As DataTable
            Dim ds As DataSet
            ds = OpenDataLang("Select * from tblMultiMsg where IDMsg=" + ID.ToString + " AND LangID=" + iLang.ToString)
            If Not ds Is Nothing Then
                tb = ds.Tables(0)
                If tb.Rows.Count > 0 Then
                    str = tb.Rows(0).Item("Msg").ToString
                End If
            End If
        End If
        Return str
    End Function
    Private Function OpenDataLang(ByVal strSQL As String) As DataSet
        Dim DBase As String
        DBase = "Lang.mdb"
        ' The file name is relative, so it resolves against the current directory, and a missing
        ' file yields Nothing.
        If Not System.IO.File.Exists(DBase) Then Return Nothing

        Dim sCnnString As String
        Dim oConnection As System.Data.OleDb.OleDbConnection
        Dim oDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim oDataSet As DataSet
        sCnnString = "Provider=Microsoft.Jet.OLEDB.4.0;" + _
                       "Data source=" + _
                       DBase + ";Jet OLEDB:Database Password=<db-password>;Mode=ReadWrite|Share Deny None;Persist Security Info=False"

        oConnection = New System.Data.OleDb.OleDbConnection(sCnnString)
        ' Open and fill failures are swallowed and return Nothing, so callers must check for
        ' Nothing instead of catching exceptions.
        Try
            oConnection.Open()
        Catch ex As Exception
            Return Nothing
        End Try
        oDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, oConnection)
        oDataAdapter.SelectCommand.CommandType = CommandType.Text

        oDataSet = New DataSet()
        Try
            oDataAdapter.Fill(oDataSet)
            oConnection.Close()
        Catch ex As Exception
            oConnection.Close()
            Return Nothing
        End Try
        oConnection.Close()

        Return oDataSet
    End Function
End Class
