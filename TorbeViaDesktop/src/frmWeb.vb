' Hosts a web browser with an address box whose drop-down history is a DataSet kept as XML in
' AddressList.cfg beside the executable. The history is read on Load and written back on
' FormClosing. Pressing Enter in the box clicks the Go button, which navigates and then adds the
' address to the history if it is not already there. Menu items save the current page's HTML to a
' file, load a file's text as the page, or blank the page.
Imports System.IO
Public Class frmWeb
    Dim sAddress As String = ""
#Region "VARIABLES"
    Dim ds As New DataSet
#End Region

#Region "INIT AND DISPOSE"
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal Address As String)
        InitializeComponent()
        ' Stored here so that Load can navigate straight away when the form is opened with an
        ' address.
        sAddress = Address
        cboAddress.Text = sAddress
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
#End Region

#Region "FORM EVENTS"
    Private Sub frmWeb_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Any failure to write is swallowed, so the form always closes.
            ds.WriteXml(Application.StartupPath + "\AddressList.cfg")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Web.ScriptErrorsSuppressed = True
        Me.BackColor = m_sysColor
        ' Navigation starts before the saved history is loaded, using the text set in the
        ' constructor.
        If sAddress <> "" Then EnterWeb()
        Try
            If File.Exists(Application.StartupPath + "\AddressList.cfg") Then ds.ReadXml(Application.StartupPath + "\AddressList.cfg")
            If ds IsNot Nothing Then
                cboAddress.DataSource = ds
                CreateTable()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns its input unchanged, so EnterWeb navigates to exactly the typed text.
    ''' </summary>
    Private Function CheckAddress(ByVal s_Address As String) As String
        Return s_Address
    End Function

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Web.DocumentText = ""
    End Sub

    Private Sub SaveAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAllToolStripMenuItem.Click
        Dim mSave As New SaveFileDialog
        If mSave.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim oSave As IO.StreamWriter
            oSave = New IO.StreamWriter(mSave.FileName)
            ' Saves the HTML of the displayed document, not the address.
            oSave.Write(Web.DocumentText)
            oSave.Flush()
            oSave.Close()
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim mOpen As New OpenFileDialog
        If mOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim oReader As IO.StreamReader
            oReader = New IO.StreamReader(mOpen.FileName)
            ' The file's content becomes the page, so relative links in it are not resolved
            ' against the file's folder.
            Web.DocumentText = oReader.ReadToEnd
            oReader.Close()
        End If
    End Sub
#End Region

#Region "DATAGRID"
    Public Sub EnterWeb()
        ' An empty box does nothing, which avoids navigating to a blank address.
        If (cboAddress.Text <> "") Then
            cboAddress.Text = CheckAddress(cboAddress.Text)
            Web.Navigate(cboAddress.Text)
        End If
    End Sub
    Private Sub CreateTable()
        Dim tb As New DataTable
        ds.Tables.Add(tb)
        ds.Tables(0).Columns.Add("Name")
        ds.Tables(0).TableName = "tbAddress"
    End Sub
#End Region

    Private Sub cboAddress_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboAddress.InitializeLayout
        Try
            If Me.cboAddress.DataSource Is Nothing Then Exit Sub
            ' Every column is hidden first so that only Name stays visible, whatever columns the
            ' loaded XML brought in.
            For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            e.Layout.Bands(0).Columns("Name").Hidden = False
        Catch

        End Try
    End Sub

    Private Sub cboAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboAddress.KeyPress
        ' Code 13 is the carriage return sent by the Enter key.
        If Asc(e.KeyChar) = 13 Then
            bntEnter.PerformClick()
        End If
    End Sub

    Private Sub bntEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntEnter.Click
        Try
            ' Navigation happens before the duplicate check, so a known address is still visited
            ' but not re-added.
            EnterWeb()
            Dim drIns As DataRow
            If ds.Tables(0).Rows.Count > 0 Then
                For Each dr As DataRow In ds.Tables(0).Rows
                    ' Comparison ignores case, so "Example.com" matches a stored "example.com".
                    If cboAddress.Text.ToLower = dr("Name").ToString.ToLower Then
                        Exit Sub
                    End If
                Next
            End If
            drIns = ds.Tables(0).NewRow
            drIns("Name") = cboAddress.Text
            ds.Tables(0).Rows.Add(drIns)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblAppearAddr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAppearAddr.Click
        ' Toggles Panel2 and sets the label to the action the next click will perform.
        If Panel2.Visible = True Then
            lblAppearAddr.Text = "Hiện địa chỉ"
            Panel2.Visible = False
        Else
            lblAppearAddr.Text = "Ẩn địa chỉ"
            Panel2.Visible = True
        End If
    End Sub
End Class
