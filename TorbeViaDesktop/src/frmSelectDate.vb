''' <summary>
''' Picks the period of a repair run: all papers (chAll) or those from dtFrom to dtTo. showForm is
''' True when the user confirmed.
''' </summary>
Public Class frmSelectDate
    Inherits System.Windows.Forms.Form
    Friend WithEvents chAll As New CheckBox
    Friend dtFrom As New DateTimePicker
    Friend dtTo As New DateTimePicker
    Private WithEvents btnOK As New Button
    Private WithEvents btnCancel As New Button
    ''' <summary>
    ''' fOK is set only by btnOK. Cancel, Esc (through CancelButton) and the title-bar close all
    ''' make showForm return False.
    ''' </summary>
    Private fOK As Boolean = False

    ''' <summary>
    ''' The whole layout is built in code. chAll starts unchecked and CheckedChanged does not fire
    ''' here, so both pickers start enabled.
    ''' </summary>
    Public Sub New()
        chAll.Text = "Tất cả"
        chAll.SetBounds(12, 10, 150, 22)
        Dim lblFrom As New Label With {.Text = "Từ ngày", .Location = New Point(12, 42), .AutoSize = True}
        Dim lblTo As New Label With {.Text = "Đến ngày", .Location = New Point(12, 72), .AutoSize = True}
        dtFrom.Format = DateTimePickerFormat.Short
        dtTo.Format = DateTimePickerFormat.Short
        dtFrom.SetBounds(90, 38, 140, 22)
        dtTo.SetBounds(90, 68, 140, 22)
        btnOK.Text = "Đồng ý"
        btnOK.SetBounds(74, 104, 75, 25)
        btnCancel.Text = "Hủy"
        btnCancel.SetBounds(155, 104, 75, 25)
        Me.Controls.AddRange(New Control() {chAll, lblFrom, dtFrom, lblTo, dtTo, btnOK, btnCancel})
        Me.Name = "frmSelectDate"
        Me.Text = "Chọn thời gian"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(244, 140)
        Me.CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' Blocks until the dialog closes. chAll, dtFrom and dtTo are Friend fields, so their values
    ''' can still be read afterwards.
    ''' </summary>
    Public Function showForm() As Boolean
        Me.ShowDialog()
        Return fOK
    End Function

    ''' <summary>
    ''' Checking All only disables the pickers. Their dates are kept and come back when it is
    ''' unchecked.
    ''' </summary>
    Private Sub chAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chAll.CheckedChanged
        dtFrom.Enabled = Not chAll.Checked
        dtTo.Enabled = Not chAll.Checked
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        fOK = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
