Imports System.Globalization
''' <summary>
''' Picks a date on the calendar, showing the lunar date (âm lịch) of the day picked. ShowForm
''' returns the date as text in the current culture, or "" when closed without a choice.
''' </summary>
Public Class frmChonNgayAL
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' With at most one day selectable, SelectionStart is always the picked day.
    ''' </summary>
    Private WithEvents cal As New MonthCalendar With {.MaxSelectionCount = 1}
    Private lblLunar As New Label With {.AutoSize = True}
    Private WithEvents btnOK As New Button With {.Text = "Đồng ý"}
    Private ReadOnly lunar As New ChineseLunisolarCalendar
    ''' <summary>
    ''' Stays "" unless OK is clicked, so closing the form any other way makes ShowForm return "".
    ''' </summary>
    Private sDate As String = ""

    Public Sub New()
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        pnl.Controls.AddRange(New Control() {cal, lblLunar, btnOK})
        Me.Controls.Add(pnl)
        Me.Name = "frmChonNgayAL"
        Me.Text = "Chọn ngày"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(250, 260)
        ' Runs once at construction, so the lunar date of the calendar's initial selection shows
        ' before any change.
        ShowLunar()
    End Sub

    Public Function ShowForm() As String
        Me.ShowDialog()
        Return sDate
    End Function

    Private Sub ShowLunar()
        Dim d As Date = cal.SelectionStart
        Dim m As Integer = lunar.GetMonth(d)
        Dim leap As Integer = lunar.GetLeapMonth(lunar.GetYear(d))
        ' In a leap year this calendar numbers months 1 to 13, with the leap month taking the
        ' number after the month it repeats. For example, if GetLeapMonth returns 5, month 5 is
        ' the leap 4th month, so months 5 and later drop by one and both the 4th and its leap show
        ' as 4.
        If leap > 0 AndAlso m >= leap Then m -= 1
        lblLunar.Text = "Âm lịch: " & lunar.GetDayOfMonth(d) & "/" & m & "/" & lunar.GetYear(d)
    End Sub

    Private Sub cal_DateChanged(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles cal.DateChanged
        ShowLunar()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' The date is returned as text in the current culture's short date format.
        sDate = cal.SelectionStart.ToShortDateString
        Me.Close()
    End Sub
End Class
