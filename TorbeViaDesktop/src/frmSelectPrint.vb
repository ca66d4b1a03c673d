' Shows a modal list of the installed printers and returns the name picked, which is set only when
' Button1 is clicked.
Imports System
Imports System.Drawing.Printing

''' <summary>
''' Get printer name
''' </summary>
''' <remarks></remarks>
Public Class frmSelectPrint
    Dim s As String = ""

    ''' <summary>
    ''' Blocks until the form closes; if it closes without Button1, s keeps its earlier value.
    ''' </summary>
    Public Function ShowForm() As String
        Me.ShowDialog()
        Return s
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        s = cbo.Text
        Me.Close()
    End Sub

    Private Sub frmSelectPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataTable
        ds.Columns.Add("sName", GetType(String))
        Dim o As Object
        ' Each printer name becomes one row, and the combo both shows and returns the sName
        ' column.
        For Each o In PrinterSettings.InstalledPrinters
            ds.Rows.Add(o.ToString)
        Next
        cbo.DisplayMember = "sName"
        cbo.ValueMember = "sName"
        cbo.DataSource = ds
        SetInfoTitle(Me, "")
    End Sub
End Class
