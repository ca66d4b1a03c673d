Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Imports TorbeVia.Desktop

''' <summary>Tests that run their screens from the main window after admin's login, as the start does.</summary>
Public MustInherit Class MainWindowTestBase
    Inherits DbTestBase

    ' The modal windows that appeared (message boxes by their text), and what the message loop caught.
    Protected ReadOnly dialogs As New List(Of String)
    Protected ReadOnly errors As New List(Of String)
    ' What a message box answers.
    Protected answer As DialogResult = DialogResult.No

    Protected Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ''' <summary>
    ''' Logs admin in as the start does, opens the main window, runs body on it and closes it. Each
    ''' modal window is handed to onDialog from the message loop, then closed if it is still open
    ''' (a message box gives answer).
    ''' </summary>
    Protected Function InMain(Of T)(ByVal onDialog As Action(Of Form), ByVal body As Func(Of frmMain, T)) As T
        Return OnUiThread(Function()
                              Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                              Dim onError As ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception.ToString())
                              AddHandler Application.ThreadException, onError
                              Dim seen As New HashSet(Of Form)
                              Dim closer As New Windows.Forms.Timer With {.Interval = 150}
                              AddHandler closer.Tick, Sub()
                                                          Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                                          ' A window still loading shows its messages from its Load; it is handed over once they are closed.
                                                          Dim boxOpen = open.Any(Function(x) x.GetType().Name = "MessageBoxForm")
                                                          For Each f In open.Where(Function(x) Not seen.Contains(x) AndAlso (x.GetType().Name = "MessageBoxForm" OrElse Not boxOpen))
                                                              seen.Add(f)
                                                              Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                              dialogs.Add(If(text IsNot Nothing, "message " & CStr(text.GetValue(f)), f.GetType().Name))
                                                              Dim form = f
                                                              f.BeginInvoke(Sub()
                                                                                Try
                                                                                    If text Is Nothing AndAlso onDialog IsNot Nothing Then onDialog(form)
                                                                                Catch ex As Exception
                                                                                    errors.Add(ex.ToString())
                                                                                End Try
                                                                                If form.IsDisposed OrElse Not form.Visible Then Return
                                                                                If text IsNot Nothing Then form.DialogResult = answer Else form.Close()
                                                                            End Sub)
                                                          Next
                                                      End Sub
                              closer.Start()
                              Dim cwd = Environment.CurrentDirectory
                              Environment.CurrentDirectory = Fx.DataFolder
                              Try
                                  LoginAsAdmin(dialogs.Concat(errors))
                                  Dim main As New frmMain : ModMain.fr_Main = main
                                  main.Show() : Application.DoEvents()
                                  Dim r = body(main)
                                  main.Close() : Application.DoEvents()
                                  ' The program ends with its main window; this process goes on to open others, which show the chat again.
                                  If ModMain.frm_Chat.IsDisposed Then ModMain.frm_Chat = New frmChat
                                  Return r
                              Finally
                                  closer.Stop()
                                  RemoveHandler Application.ThreadException, onError
                                  Environment.CurrentDirectory = cwd
                              End Try
                          End Function, 5)
    End Function

    Protected Shared Function Item(ByVal main As frmMain, ByVal key As String) As UltraExplorerBarItem
        Return DirectCast(Member(main, "uExplorerBar"), UltraExplorerBar).Groups.SelectMany(Function(g) g.Items).First(Function(i) i.Key = key)
    End Function

    ' A click on an explorer item, as its link raises it.
    Protected Shared Sub Click(ByVal main As frmMain, ByVal key As String)
        Dim link = DirectCast(Member(Item(main, key), "Link"), LinkLabel)
        link.GetType().GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(Nothing)})
        Application.DoEvents()
    End Sub
End Class
