Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Desktop

' The main window after login opens every screen of its toolbar and explorer bar, against the SQL stand-in.
<Collection("SqlServer")>
Public Class DesktopTests
    Inherits DbTestBase

    ' Raised in the click under way (caught by the message loop), and the dialogs it showed (closed by the closer).
    Private ReadOnly errors As New List(Of String)
    Private ReadOnly dialogs As New List(Of String)
    Private ReadOnly closing As New HashSet(Of Form)
    ' Tools that open no screen: a setting switch, a reset, the exit.
    Private Shared ReadOnly NoScreen As String() = {"bntScanBarcode", "bntResetAllIdentiy", "btnExit"}
    Private Shared ReadOnly Last As String() = {"Backup", "Restore", "bntUprageDB", "btnSLDP", "btnPHDL", "btnLogin", "bntDongbo", "btnDongbo"}

    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ' After login the main window opens every screen of its toolbar and explorer bar.
    <Fact>
    Public Sub MainWindow_AfterLoginOpensEveryScreen()
        Dim results = OnUiThread(Function() OpenEveryScreen(), 12)
        Assert.True(results.Count > 200, results.Count.ToString())
        Assert.True(results.All(Function(r) r.EndsWith(": ok")), String.Join(vbLf, results.Where(Function(r) Not r.EndsWith(": ok"))))
    End Sub

    <Fact>
    Public Sub UltiFind_FiltersTheBoundGrid()
        Dim rows = OnUiThread(Function()
                                  Dim dt As New DataTable
                                  dt.Columns.Add("s_Name", GetType(String)) : dt.Columns.Add("m_Price", GetType(Decimal))
                                  dt.Rows.Add("Bia Hà Nội", 10000D) : dt.Rows.Add("Bia Sài Gòn", 12000D) : dt.Rows.Add("Nước ngọt", 8000D)
                                  Dim host As New Form
                                  Dim grid As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill}
                                  host.Controls.Add(grid) : host.Show()
                                  grid.DataSource = dt
                                  Dim f As New TorbeVia.Ulti.FrmFind(grid)
                                  f.Show()
                                  Dim find = Function(name As String) f.Controls.Find(name, True)(0)
                                  DirectCast(find("cmbCol"), ComboBox).SelectedValue = "m_Price"
                                  DirectCast(find("cmbCompare"), ComboBox).SelectedValue = 2
                                  find("txtVal").Text = "10000"
                                  DirectCast(find("btnSearch"), IButtonControl).PerformClick()
                                  Dim n = grid.Rows.Count
                                  f.Close() : host.Close()
                                  Return n
                              End Function, 12)
        Assert.Equal(2, rows)
    End Sub

    ''' <summary>Logs admin in as the start does, then clicks each tool and explorer item that frmMain shows: "key: ok" or why not.</summary>
    Private Function OpenEveryScreen() As List(Of String)
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        AddHandler Application.ThreadException, Sub(s, e) errors.Add(e.Exception.ToString())
        Dim closer As New Windows.Forms.Timer With {.Interval = 150}
        AddHandler closer.Tick, AddressOf CloseDialogs
        closer.Start()
        ' The program runs in its folder, where Ulti's licence code reads the same Config.dat as the DAL.
        Dim cwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = Fx.DataFolder
        LoginAsAdmin(dialogs.Concat(errors))

        Dim results As New List(Of String)
        Dim main As frmMain = Nothing
        Dim bar = Function() DirectCast(Member(main, "uExplorerBar"), UltraExplorerBar)
        Dim ensureMain = Sub()
                             If main IsNot Nothing AndAlso Not main.IsDisposed Then Return
                             main = New frmMain : ModMain.fr_Main = main
                             main.Show() : Application.DoEvents()
                         End Sub
        ensureMain()
        ' Every tool but the menus, then every explorer item; those that log in again, back up, restore or sync come last.
        Dim clicks As New List(Of KeyValuePair(Of String, Func(Of Boolean)))
        For Each t In DirectCast(Member(main, "tbManager"), UltraToolbarsManager).Tools.Where(Function(x) TypeOf x IsNot PopupMenuTool AndAlso x.SharedProps.Visible AndAlso Not NoScreen.Contains(x.Key))
            Dim key = t.Key
            clicks.Add(New KeyValuePair(Of String, Func(Of Boolean))("tool " & key, Function()
                                                                                       Dim it = ShownItem(main, key)
                                                                                       If it Is Nothing Then Return False
                                                                                       it.PerformClick() : Return True
                                                                                   End Function))
        Next
        For Each item In bar().Groups.SelectMany(Function(g) g.Items).Where(Function(i) i.Visible AndAlso Not i.Key.Contains("Sep") AndAlso Not NoScreen.Contains(i.Key)) ' separators (headings) open nothing
            Dim k = item.Key
            clicks.Add(New KeyValuePair(Of String, Func(Of Boolean))("item " & k, Function()
                                                                                     Dim it = bar().Groups.SelectMany(Function(g) g.Items).First(Function(i) i.Key = k)
                                                                                     Dim link = DirectCast(Member(it, "Link"), LinkLabel)
                                                                                     link.GetType().GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(Nothing)})
                                                                                     Return True
                                                                                 End Function))
        Next
        For Each c In clicks.OrderBy(Function(x) Array.IndexOf(Last, x.Key.Split(" "c)(1)))
            Console.WriteLine(c.Key)
            Dim r = Open(main, ensureMain, c.Value)
            If main.IsDisposed Then r = Open(main, ensureMain, c.Value) ' the licence timer closed the window meanwhile (about 3 minutes after it opened)
            results.Add(c.Key & ": " & r)
        Next
        main.Close() : Application.DoEvents()
        closer.Stop()
        Environment.CurrentDirectory = cwd
        Return results
    End Function

    ' One click: ok when a new MDI child or a dialog other than a message box appeared and nothing was raised.
    Private Function Open(ByRef main As frmMain, ByVal ensureMain As Action, ByVal click As Func(Of Boolean)) As String
        ensureMain()
        For Each f In main.MdiChildren ' a screen already open (as the pending list after login) is only raised again
            f.Close()
        Next
        Application.DoEvents()
        errors.Clear() : dialogs.Clear()
        Dim before = main.MdiChildren.ToList(), shown = Application.OpenForms.Cast(Of Form)().ToList()
        Try
            If Not click() Then Return "no shown item"
        Catch ex As Exception
            errors.Add(If(ex.InnerException, ex).ToString())
        End Try
        Application.DoEvents()
        Dim opened = If(main.IsDisposed, New List(Of Form), main.MdiChildren.Except(before).ToList())
        Dim windows = Application.OpenForms.Cast(Of Form)().Except(shown).Where(Function(f) f.Visible AndAlso Not f.IsMdiChild).Select(Function(f) f.GetType().Name)
        Dim names = opened.Select(Function(f) f.GetType().Name).Concat(windows).Concat(dialogs.Where(Function(d) Not d.StartsWith("message"))).ToList()
        For Each f In opened
            f.Close()
        Next
        Application.DoEvents()
        If errors.Count > 0 Then Return "raised " & String.Join(" | ", errors.Select(Function(x) x.Split({vbLf}, 14, StringSplitOptions.None).Take(13)).Select(Function(l) String.Join(" ", l)))
        If names.Count = 0 Then Return "nothing opened " & String.Join(" | ", dialogs)
        Return If(dialogs.Any(Function(d) d.StartsWith("message")), "opened " & String.Join(",", names) & " with " & String.Join(" | ", dialogs) & ": ok", "ok")
    End Function

    ' The closer: every modal form (dialogs, message boxes) is noted and closed.
    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            If closing.Add(f) Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                dialogs.Add(If(text IsNot Nothing, "message " & CStr(text.GetValue(f)), f.GetType().Name))
            End If
            ' Closed from the message loop, not inside this tick, so a prompt its closing shows gets closed too; a prompt answers No.
            Dim form = f
            f.BeginInvoke(Sub()
                              If form.GetType().Name = "MessageBoxForm" Then form.DialogResult = DialogResult.No Else form.Close()
                          End Sub)
        Next
    End Sub
End Class
