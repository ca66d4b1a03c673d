Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Desktop

''' <summary>Helpers the screen tests share: an STA thread for screens, and reflection into forms.</summary>
Module ScreenHelpers
    ''' <summary>Logs admin in through FrmLogin as the start does (Config.dat of the current folder); what was seen explains a refusal.</summary>
    Sub LoginAsAdmin(ByVal seen As IEnumerable(Of String))
        ModMain.LoadKeyInfo()
        Assert.True(ModMain.LoadConnection())
        Dim login As New FrmLogin
        login.Show()
        DirectCast(login.Controls.Find("btnAccept", True)(0), IButtonControl).PerformClick()
        Assert.True(ModMain.m_FLogin, "login: " & String.Join(" | ", seen))
    End Sub
    Function OnUiThread(Of T)(ByVal f As Func(Of T), Optional ByVal minutes As Integer = 3) As T
        Dim result As T, ex As Exception = Nothing
        Dim th As New Thread(Sub()
                                 Try
                                     result = f()
                                 Catch e As Exception
                                     ex = e
                                 End Try
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        If Not th.Join(TimeSpan.FromMinutes(minutes)) Then Throw New TimeoutException("a screen stayed open modally")
        ' The ended thread's screens are finalized now, not while the next test's thread draws (libgdiplus is not thread-safe).
        GC.Collect() : GC.WaitForPendingFinalizers()
        If ex IsNot Nothing Then Throw New Exception(ex.Message, ex)
        Return result
    End Function

    ' A control or member of a form (WithEvents controls are properties), looked up from the form's type down to its bases.
    Function Member(ByVal o As Object, ByVal name As String) As Object
        Const flags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance
        Dim t = o.GetType()
        While t IsNot Nothing
            Dim p = t.GetProperty(name, flags Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(o)
            Dim fi = t.GetField(name, flags Or BindingFlags.DeclaredOnly)
            If fi IsNot Nothing Then Return fi.GetValue(o)
            t = t.BaseType
        End While
        Throw New MissingMemberException(o.GetType().Name, name)
    End Function
    Function Field(Of T)(ByVal o As Object, ByVal name As String) As T
        Return CType(Member(o, name), T)
    End Function

    ' The menu or toolbar item the toolbars manager shows for a tool key.
    Function ShownItem(ByVal c As Control, ByVal key As String) As ToolStripItem
        For Each ts In AllControls(c).OfType(Of ToolStrip)()
            Dim it = AllItems(ts.Items).FirstOrDefault(Function(i) TypeOf i.Tag Is ToolBase AndAlso DirectCast(i.Tag, ToolBase).Key = key)
            If it IsNot Nothing Then Return it
        Next
        Return Nothing
    End Function
    Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function
    Function AllItems(ByVal items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return items.Cast(Of ToolStripItem)().SelectMany(Function(i) {i}.Concat(If(TypeOf i Is ToolStripDropDownItem, AllItems(DirectCast(i, ToolStripDropDownItem).DropDownItems), Enumerable.Empty(Of ToolStripItem)())))
    End Function
End Module
