Imports System.Reflection
Imports System.Windows.Forms
Imports TorbeVia.BLL
Imports TorbeVia.Desktop
Imports TorbeVia.Model

' Cash reports in the system currency (issue 23): the screen starts on the system currency's key.
<Collection("SqlServer")>
Public Class CashReportCurrencyTests
    Inherits DbTestBase

    Private ReadOnly dialogs As New List(Of String)
    Private ReadOnly closing As New HashSet(Of Form)

    Public Sub New(ByVal fx As SqlServerFixture)
        MyBase.New(fx)
    End Sub

    ' A cash receipt of 50,000 and a cash payment of 100,000 saved as FrmNewIncome and FrmNewOutcome
    ' save them: the fund total (1081) shows them in and out, the cash book (1080) as two lines.
    <Fact>
    Public Sub ReportOfIncomeOutcome_CashInAndOutShowInTheSystemCurrency()
        Dim day = #2043-11-12#
        Dim shown = OnUiThread(Function()
                                   Dim closer As New Windows.Forms.Timer With {.Interval = 150}
                                   AddHandler closer.Tick, AddressOf CloseDialogs
                                   closer.Start()
                                   Environment.CurrentDirectory = Fx.DataFolder
                                   ModMain.LoadKeyInfo()
                                   Assert.True(ModMain.LoadConnection())
                                   Dim login As New FrmLogin
                                   login.Show()
                                   DirectCast(login.Controls.Find("btnAccept", True)(0), IButtonControl).PerformClick()
                                   Assert.True(ModMain.m_FLogin, "login: " & String.Join(" | ", dialogs))
                                   Dim inc As New MLS_Income With {.s_NumberID = "CR23-PT", .dt_DayMonth = day, .b_isCash = True, .m_Total = 50000}
                                   inc.arrIncomePaymentType.Add(New MPR_IncomePaymentType With {.m_Total = 50000, .i_Currency = ModMain.m_KeySysCur, .m_Exchange = ModMain.getExchangeCurr()})
                                   Assert.True(New BIncome().UPDATEDB(inc), LastError())
                                   Dim pay As New MLS_Outcome With {.s_NumberID = "CR23-PC", .dt_DayMonth = day, .b_isCash = True, .m_Total = 100000,
                                       .arrOutcomePaymentType = New List(Of MPR_OutcomePaymentType) From {New MPR_OutcomePaymentType With {.m_Total = 100000, .i_Currency = ModMain.m_KeySysCur, .m_Exchange = ModMain.getExchangeCurr()}}}
                                   Assert.True(New BOutcome().UPDATEDB(pay), LastError())
                                   Dim f As New frmReportOfIncomeOutcome
                                   f.Show() : Application.DoEvents()
                                   Dim out As New List(Of DataRow)
                                   For Each id In {"1081", "1080"}
                                       DirectCast(f.Controls.Find("lstFunc", True)(0), ListBox).SelectedValue = id
                                       DirectCast(f.Controls.Find("dtFrom", True)(0), DateTimePicker).Value = #2043-11-01#
                                       DirectCast(f.Controls.Find("dtTo", True)(0), DateTimePicker).Value = #2043-11-30#
                                       DirectCast(f.Controls.Find("bntRefresh", True)(0), Infragistics.Win.Misc.UltraButton).PerformClick()
                                       Application.DoEvents()
                                       Dim view = Application.OpenForms.OfType(Of frmDataView)().SingleOrDefault()
                                       Assert.True(view IsNot Nothing, id & ": " & String.Join(" | ", dialogs))
                                       out.AddRange(DirectCast(Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)(view, "Grid").DataSource, DataTable).Select("NumberID like 'CR23-%'", "NumberID"))
                                       view.Close()
                                   Next
                                   f.Close()
                                   Return out.Select(Function(r) CStr(r("NumberID")) & " " & CDbl(r("Income")) & " " & CDbl(r("Outcome"))).ToList()
                               End Function)
        Assert.Equal({"CR23-PC 0 100000", "CR23-PT 50000 0", "CR23-PC 0 100000", "CR23-PT 50000 0"}, shown)
    End Sub

    ' Message boxes and dialogs are noted and closed.
    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            If Not closing.Add(f) Then Continue For
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            dialogs.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), f.GetType().Name))
            Dim form = f
            f.BeginInvoke(Sub() form.Close())
        Next
    End Sub
End Class
