Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' The program's translations, kept in HETHONG.mdb beside the program: control captions per form
''' (tblFormControl, with tblMultiLang per language, edited in FrmFormatLangForm) and numbered
''' texts per language (tblLangMsg for messages, tblLangEvent for event texts). Language 1 is the
''' Vietnamese of the code itself.
''' </summary>
Public Class clsFormatLang

    ''' <summary>
    ''' Cache of texts read by getText, keyed "table;language;ID". A text that is not found is
    ''' cached as "" as well, so it is not queried again. The cache is emptied only by a successful
    ''' ExecuteSQLToAccess.
    ''' </summary>
    Private cacheMsg As New Dictionary(Of String, String)

    ''' <summary>
    ''' Builds a Jet OLE DB connection string for HETHONG.mdb in the program's folder. The
    ''' read/write mode with Share Deny None lets other connections open the same file at the same
    ''' time.
    ''' </summary>
    Private Function ConnectionString() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & Path.Combine(Application.StartupPath, "HETHONG.mdb") & ";Jet OLEDB:Database Password=<DB_PASSWORD>;Mode=ReadWrite|Share Deny None;Persist Security Info=False"
    End Function

    ''' <summary>
    ''' Fills a new DataSet from strSQL. It returns Nothing when HETHONG.mdb is missing or when
    ''' opening or querying throws, so callers must test for Nothing instead of catching an
    ''' exception.
    ''' </summary>
    Public Function OpenDataSetAccess(ByVal strSQL As String) As DataSet
        If Not File.Exists(Path.Combine(Application.StartupPath, "HETHONG.mdb")) Then Return Nothing
        Try
            Using cn As New OleDbConnection(ConnectionString())
                Dim da As New OleDbDataAdapter(strSQL, cn)
                Dim ds As New DataSet
                da.Fill(ds)
                Return ds
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs a statement that returns no rows. It returns False when the file is missing or the
    ''' statement throws, and True otherwise.
    ''' </summary>
    Public Function ExecuteSQLToAccess(ByVal strSQL As String) As Boolean
        If Not File.Exists(Path.Combine(Application.StartupPath, "HETHONG.mdb")) Then Return False
        Try
            Using cn As New OleDbConnection(ConnectionString())
                cn.Open()
                Dim cmd As New OleDbCommand(strSQL, cn)
                cmd.ExecuteNonQuery()
            End Using
            ' The cache is cleared after a write because the statement may have changed texts that
            ' are already cached, and those would otherwise keep their old values.
            cacheMsg.Clear()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looks up the cache first, then queries. For example, table tblLangMsg, language 2 and ID 15
    ''' give the key "tblLangMsg;2;15". When several rows match, only the first row's Caption is
    ''' used. A failed read also leaves "" in the cache.
    ''' </summary>
    Private Function getText(ByVal sTable As String, ByVal Lang As Integer, ByVal ID As Integer) As String
        Dim sKey As String = sTable & ";" & Lang & ";" & ID
        If cacheMsg.ContainsKey(sKey) Then Return cacheMsg(sKey)
        Dim s As String = ""
        Dim ds As DataSet = OpenDataSetAccess("Select Caption from " & sTable & " where [ID]=" & ID & " and LangID=" & Lang)
        If ds IsNot Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then s = ds.Tables(0).Rows(0)(0).ToString
        cacheMsg(sKey) = s
        Return s
    End Function

    ''' <summary>Text number ID in language Lang; "" when it has none.</summary>
    Public Function getLang(ByVal Lang As Integer, ByVal ID As Integer) As String
        Return getText("tblLangMsg", Lang, ID)
    End Function

    ''' <summary>
    ''' Works like getLang but reads tblLangEvent. The table name is part of the cache key, so a
    ''' message and an event with the same number never share an entry.
    ''' </summary>
    Public Function getLangEvent(ByVal Lang As Integer, ByVal ID As Integer) As String
        Return getText("tblLangEvent", Lang, ID)
    End Function

    ''' <summary>
    ''' Puts the captions and tool tips stored for frm in language Lang on its controls, menus,
    ''' toolbar tools, explorer bar groups and items, status panels and SandBar buttons, named as
    ''' FrmFormatLangForm names them.
    ''' </summary>
    Public Sub FormatLang(ByVal Lang As Integer, Optional ByVal arrContextMenu As ContextMenuStrip() = Nothing, Optional ByVal arrMenu As MenuStrip() = Nothing, _
                          Optional ByVal arrToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() = Nothing, _
                          Optional ByVal arrExplorer As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar() = Nothing, _
                          Optional ByVal arrStatus As Infragistics.Win.UltraWinStatusBar.UltraStatusBar() = Nothing, _
                          Optional ByVal arrToolTip As ToolTip() = Nothing, Optional ByVal frm As Form = Nothing, _
                          Optional ByVal arrSDToolBar As TD.SandBar.ToolBar() = Nothing)
        ' Language 1 needs no change because the captions in the code are already in it. Without a
        ' form there is no form name to look up.
        If Lang = 1 OrElse frm Is Nothing Then Exit Sub
        ' One query loads every valid control row of this form in language Lang. A quote in the
        ' form name is doubled so the SQL literal stays intact.
        Dim ds As DataSet = OpenDataSetAccess("Select ctr.CtrName,l.Caption,l.Tooltip from tblFormControl ctr, tblMultiLang l where ctr.[ID]=l.[ControlID] and ctr.Valid=yes and ctr.[FormName]='" & frm.Name.Replace("'", "''") & "' and l.LangID=" & Lang.ToString)
        If ds Is Nothing Then Exit Sub
        ' Caption and tool tip maps are keyed by control name. If a CtrName appears twice, the
        ' later row's values win.
        Dim cap As New Dictionary(Of String, String)
        Dim tip As New Dictionary(Of String, String)
        For Each r As DataRow In ds.Tables(0).Rows
            cap(r("CtrName").ToString) = r("Caption").ToString
            tip(r("CtrName").ToString) = r("Tooltip").ToString
        Next
        If arrContextMenu IsNot Nothing Then
            For Each cms As ContextMenuStrip In arrContextMenu
                If cms IsNot Nothing Then FormatItems(cms.Items, cap, tip)
            Next
        End If
        If arrMenu IsNot Nothing Then
            For Each mn As MenuStrip In arrMenu
                If mn IsNot Nothing Then FormatItems(mn.Items, cap, tip)
            Next
        End If
        ' Toolbar tools are matched by Key and get only a caption, never a tool tip.
        If arrToolbar IsNot Nothing Then
            For Each tb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager In arrToolbar
                If tb Is Nothing Then Continue For
                For i As Integer = 0 To tb.Tools.Count - 1
                    If cap.ContainsKey(tb.Tools(i).Key) Then tb.Tools(i).SharedProps.Caption = cap(tb.Tools(i).Key)
                Next
            Next
        End If
        If arrExplorer IsNot Nothing Then
            For Each ex As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar In arrExplorer
                If ex Is Nothing Then Continue For
                For Each grp As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In ex.Groups
                    If cap.ContainsKey(grp.Key) Then grp.Text = cap(grp.Key)
                    For Each itm As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In grp.Items
                        If cap.ContainsKey(itm.Key) Then itm.Text = cap(itm.Key)
                    Next
                Next
            Next
        End If
        If arrStatus IsNot Nothing Then
            For Each st As Infragistics.Win.UltraWinStatusBar.UltraStatusBar In arrStatus
                If st Is Nothing Then Continue For
                For Each pn As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel In st.Panels
                    If cap.ContainsKey(pn.Key) Then pn.Text = cap(pn.Key)
                Next
            Next
        End If
        ' Each toolbar in the array may be Nothing; such entries are skipped, as in the other
        ' collections.
        If arrSDToolBar IsNot Nothing Then
            For Each sd As TD.SandBar.ToolBar In arrSDToolBar
                If sd Is Nothing Then Continue For
                For i As Integer = 0 To sd.Buttons.Count - 1
                    ' Buttons are matched by a key made from the toolbar name and the button
                    ' index. For example, the third button of toolbar "tbMain" is
                    ' "tbMain_TD_SandBar_ButtonItem_2". Reordering the buttons therefore changes
                    ' which stored caption each one gets.
                    Dim sName As String = sd.Name & "_TD_SandBar_ButtonItem_" & i
                    If cap.ContainsKey(sName) Then sd.Buttons(i).Text = cap(sName)
                    ' An empty stored tool tip leaves the existing one in place.
                    If tip.ContainsKey(sName) AndAlso tip(sName) <> "" Then sd.Buttons(i).ToolTipText = tip(sName)
                Next
            Next
        End If
        Dim tt As ToolTip = Nothing
        ' Only the first ToolTip in arrToolTip is used; any others are ignored.
        If arrToolTip IsNot Nothing AndAlso arrToolTip.Length > 0 Then tt = arrToolTip(0)
        FormatControl(frm, cap, tip, tt)
    End Sub

    ''' <summary>
    ''' Recurses into each menu item's DropDownItems, so menu items at any depth are matched by
    ''' Name. Here a stored empty caption still replaces the text, unlike in FormatControl.
    ''' </summary>
    Private Sub FormatItems(ByVal items As ToolStripItemCollection, ByVal cap As Dictionary(Of String, String), ByVal tip As Dictionary(Of String, String))
        For Each it As ToolStripItem In items
            If cap.ContainsKey(it.Name) Then it.Text = cap(it.Name)
            If tip.ContainsKey(it.Name) AndAlso tip(it.Name) <> "" Then it.ToolTipText = tip(it.Name)
            If TypeOf it Is ToolStripMenuItem Then FormatItems(CType(it, ToolStripMenuItem).DropDownItems, cap, tip)
        Next
    End Sub

    ''' <summary>
    ''' Walks the whole control tree depth first. A tab control's own text is left alone while its
    ''' tabs are matched by Key. Other controls change only when the stored caption is not empty.
    ''' </summary>
    Private Sub FormatControl(ByVal ctr As Control, ByVal cap As Dictionary(Of String, String), ByVal tip As Dictionary(Of String, String), ByVal tt As ToolTip)
        For Each c As Control In ctr.Controls
            If TypeOf c Is Infragistics.Win.UltraWinTabControl.UltraTabControl Then
                For Each tb As Infragistics.Win.UltraWinTabControl.UltraTab In CType(c, Infragistics.Win.UltraWinTabControl.UltraTabControl).Tabs
                    If cap.ContainsKey(tb.Key) Then tb.Text = cap(tb.Key)
                Next
            ElseIf cap.ContainsKey(c.Name) AndAlso cap(c.Name) <> "" Then
                c.Text = cap(c.Name)
            End If
            If tt IsNot Nothing AndAlso tip.ContainsKey(c.Name) AndAlso tip(c.Name) <> "" Then tt.SetToolTip(c, tip(c.Name))
            ' The recursion also runs for tab controls, so controls placed on tab pages are
            ' reached too.
            FormatControl(c, cap, tip, tt)
        Next
    End Sub

    ''' <summary>The time filter entries (see ModMain.SetFilterTime) in English for any language other than 1.</summary>
    Public Sub FormatCboTime(ByVal Lang As Integer, ByVal cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        If Lang = 1 OrElse cbo Is Nothing Then Exit Sub
        Dim s() As String = {"All", "Today", "Yesterday", "This week", "Last week", "This month", "Last month", "Custom"}
        ' Each item's DataValue is used as an index into the English list. For example, DataValue
        ' 3 shows "Last week". Values outside 0 to 7 keep their text.
        For i As Integer = 0 To cbo.ValueList.ValueListItems.Count - 1
            Dim n As Integer = CInt(cbo.ValueList.ValueListItems(i).DataValue)
            If n >= 0 AndAlso n < s.Length Then cbo.ValueList.ValueListItems(i).DisplayText = s(n)
        Next
    End Sub

    ''' <summary>Columns named by number in a report table get the caption of that text number.</summary>
    Public Sub FormatReport(ByVal dt As DataTable, ByVal Lang As Integer)
        If Lang = 1 OrElse dt Is Nothing Then Exit Sub
        For Each col As DataColumn In dt.Columns
            ' A column whose caption is a number, such as "25", gets text 25 of language Lang. If
            ' that text is empty, the number stays.
            If IsNumeric(col.Caption) Then
                Dim s As String = getLang(Lang, CInt(col.Caption))
                If s <> "" Then col.Caption = s
            End If
        Next
    End Sub

    ''' <summary>The My Desk entries (s_Name) in language Lang, by their i_LangID.</summary>
    Public Sub FormatConfigMyDesk(ByVal dt As DataTable, ByVal Lang As Integer)
        ' Both public methods share FormatNames.
        FormatNames(dt, Lang)
    End Sub

    Public Sub FormatConfigNumber(ByVal dt As DataTable, ByVal Lang As Integer)
        FormatNames(dt, Lang)
    End Sub

    Private Sub FormatNames(ByVal dt As DataTable, ByVal Lang As Integer)
        ' Tables that lack either i_LangID or s_Name are left untouched.
        If Lang = 1 OrElse dt Is Nothing OrElse Not dt.Columns.Contains("i_LangID") OrElse Not dt.Columns.Contains("s_Name") Then Exit Sub
        For Each r As DataRow In dt.Rows
            ' Rows with a null i_LangID keep their name. For example, a row with i_LangID 40 gets
            ' text 40 of language Lang when that text is not empty.
            If Not IsDBNull(r("i_LangID")) Then
                Dim s As String = getLang(Lang, CInt(r("i_LangID")))
                If s <> "" Then r("s_Name") = s
            End If
        Next
    End Sub
End Class
