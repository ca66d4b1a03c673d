''' <summary>
''' Picks a custom period for the list screens' time filter. ShowDialog(dtFrom, dtTo, isChoose)
''' hands back the period and whether the user confirmed it.
''' </summary>
Public Class FrmSelectTime
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' fChoose stays False unless OK passes the date check, and ShowDialog reports that flag as the
    ''' user's confirmation.
    ''' </summary>
    Private dtpFrom As New DateTimePicker
    Private dtpTo As New DateTimePicker
    Private WithEvents btnOK As New Button
    Private WithEvents btnCancel As New Button
    Private fChoose As Boolean = False

    ''' <summary>
    ''' The layout is built in code. AcceptButton and CancelButton let Enter and Esc act as OK and
    ''' Cancel.
    ''' </summary>
    Public Sub New()
        dtpFrom.Format = DateTimePickerFormat.Custom
        dtpFrom.CustomFormat = "dd/MM/yyyy"
        dtpTo.Format = DateTimePickerFormat.Custom
        dtpTo.CustomFormat = "dd/MM/yyyy"
        Dim lblFrom As New Label With {.Text = "Từ ngày", .Location = New Point(12, 16), .AutoSize = True}
        Dim lblTo As New Label With {.Text = "Đến ngày", .Location = New Point(12, 46), .AutoSize = True}
        dtpFrom.SetBounds(90, 12, 140, 22)
        dtpTo.SetBounds(90, 42, 140, 22)
        btnOK.Text = "Đồng ý"
        btnOK.SetBounds(74, 78, 75, 25)
        btnCancel.Text = "Hủy"
        btnCancel.SetBounds(155, 78, 75, 25)
        Me.Controls.AddRange(New Control() {lblFrom, dtpFrom, lblTo, dtpTo, btnOK, btnCancel})
        Me.Name = "FrmSelectTime"
        Me.Text = "Chọn thời gian"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(244, 114)
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' Presets the pickers to the caller's current period.
    ''' </summary>
    Public Sub New(ByVal dFrom As Date, ByVal dTo As Date)
        Me.New()
        dtpFrom.Value = dFrom
        dtpTo.Value = dTo
    End Sub

    ''' <summary>
    ''' Blocks until the dialog closes. dFrom and dTo are overwritten, with their time parts
    ''' removed, only when the user confirmed; otherwise they keep the caller's values.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByRef dFrom As Date, ByRef dTo As Date, ByRef isChoose As Boolean)
        Me.ShowDialog()
        isChoose = fChoose
        If fChoose Then
            dFrom = dtpFrom.Value.Date
            dTo = dtpTo.Value.Date
        End If
    End Sub

    ''' <summary>
    ''' A From date later than the To date is refused and the dialog stays open. Equal dates are
    ''' accepted as a one-day period.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If dtpFrom.Value.Date > dtpTo.Value.Date Then
            ShowMsg("Từ ngày phải nhỏ hơn hoặc bằng đến ngày!", m_MsgCaption)
            Exit Sub
        End If
        fChoose = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing through Cancel, Esc or the window box leaves fChoose False, so the caller's dates
    ''' are left alone.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
