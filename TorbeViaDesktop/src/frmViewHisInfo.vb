' Shows a modal window with two grids for one record: GridCurrent for its current data and GridHis
' for its history. A caller passes a task code and an event ID to ShowForm, and the Load handler
' uses the task code to pick one getHisInfo method. That method's DataSet fills both grids, and
' GridCurrent is hidden when it has no rows. The form's Name is rebuilt from the task code before
' any grid is bound, so layout formatting and the Ctrl+Z layout editor work against a separate key
' for each task. Opening the form without ShowForm leaves both grids unbound, because Load skips
' everything when either value is empty.
Imports TorbeVia.Ulti
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Public Class frmViewHisInfo

    ''' <summary>
    ''' One formatter shared by both grids, used from the single InitializeLayout handler below.
    ''' </summary>
    Dim clsuf As New ClsFormatUltraGrid
    ''' <summary>
    ''' Declared WithEvents so its _errorRaise event reaches b__errorRaise, which shows the message.
    ''' </summary>
    Dim WithEvents b As New BEvent
    ''' <summary>
    ''' Task code set by ShowForm; Load chooses the getHisInfo call from it, and an unknown code
    ''' matches no Case and leaves the grids empty.
    ''' </summary>
    Dim _Task As String = ""
    ''' <summary>
    ''' Record key passed unchanged to whichever getHisInfo method the task code selects.
    ''' </summary>
    Dim _Event_ID As String = ""
    ''' <summary>
    ''' Shows the raised message in a message box with a fixed title; the grids keep whatever was
    ''' bound before the error.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub

    ''' <summary>
    ''' Both fields must be stored before ShowDialog, because Load runs inside ShowDialog and reads
    ''' them; this call blocks until the window closes.
    ''' </summary>
    Sub ShowForm(ByVal sTask As String, ByVal Event_ID As String)
        _Task = sTask
        _Event_ID = Event_ID
        Me.ShowDialog()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Escape closes the dialog, which returns control to the code that called ShowForm.
    ''' </summary>
    Private Sub frmViewHisInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmViewHisInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        If _Task <> "" AndAlso _Event_ID <> "" Then
            ' Set before any DataSource, because binding triggers InitializeLayout, which passes
            ' Me.Name to FormatGridFromDB; for example, task "XH" gives the name
            ' "frmViewHisInfo_XH".
            Me.Name = "frmViewHisInfo_" & _Task
            Select Case _Task
                Case "XH"
                    ' Table 0 goes to GridCurrent and table 2 to GridHis; table 1 is not bound.
                    ' ExpandAll(True) opens every row and its child bands.
                    Dim ds As DataSet = b.getHisInfoOrder(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridCurrent.Rows.ExpandAll(True)

                        GridHis.DataSource = ds.Tables(2)
                        GridHis.Rows.ExpandAll(True)

                        ' Rows are counted after binding, so an empty current table hides
                        ' GridCurrent and leaves only the history grid visible.
                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                ' Same binding pattern as "XH": tables 0 and 2, fully expanded.
                Case "DHX"
                    Dim ds As DataSet = b.getHisInfoPurchaseOrder(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridCurrent.Rows.ExpandAll(True)

                        GridHis.DataSource = ds.Tables(2)
                        GridHis.Rows.ExpandAll(True)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                ' Same pattern, with getHisInfoImportReturn supplying the DataSet.
                Case "NHT"
                    Dim ds As DataSet = b.getHisInfoImportReturn(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridCurrent.Rows.ExpandAll(True)

                        GridHis.DataSource = ds.Tables(2)
                        GridHis.Rows.ExpandAll(True)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                ' Same pattern, with getHisInfoTrans supplying the DataSet.
                Case "CK"
                    Dim ds As DataSet = b.getHisInfoTrans(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridCurrent.Rows.ExpandAll(True)

                        GridHis.DataSource = ds.Tables(2)
                        GridHis.Rows.ExpandAll(True)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                ' Same pattern, with getHisInfoOtherOrder supplying the DataSet.
                Case "XK"
                    Dim ds As DataSet = b.getHisInfoOtherOrder(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridCurrent.Rows.ExpandAll(True)

                        GridHis.DataSource = ds.Tables(2)
                        GridHis.Rows.ExpandAll(True)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                ' Same pattern, with getHisInfoOtherImport supplying the DataSet.
                Case "NK"
                    Dim ds As DataSet = b.getHisInfoOtherImport(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridCurrent.Rows.ExpandAll(True)

                        GridHis.DataSource = ds.Tables(2)
                        GridHis.Rows.ExpandAll(True)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                ' Unlike the cases above, "PT", "PC" and "LCT" take history from table 1 and do
                ' not expand rows.
                Case "PT"
                    Dim ds As DataSet = b.getHisInfoIncome(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridHis.DataSource = ds.Tables(1)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                Case "PC"
                    Dim ds As DataSet = b.getHisInfoOutcome(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridHis.DataSource = ds.Tables(1)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                Case "LCT"
                    Dim ds As DataSet = b.getHisInfoTransCurr(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridHis.DataSource = ds.Tables(1)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                ' Two task codes share one fetch, but Me.Name still differs, so each code keeps
                ' its own grid layout.
                Case "NH", "PN"
                    Dim ds As DataSet = b.getHisInfoImport(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridCurrent.Rows.ExpandAll(True)

                        GridHis.DataSource = ds.Tables(2)
                        GridHis.Rows.ExpandAll(True)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                ' Tables 0 and 2 again, both fully expanded.
                Case "DHN"
                    Dim ds As DataSet = b.getHisInfoPurchaseImport(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridCurrent.Rows.ExpandAll(True)

                        GridHis.DataSource = ds.Tables(2)
                        GridHis.Rows.ExpandAll(True)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
                ' Tables 0 and 2 again, both fully expanded.
                Case "XTH"
                    Dim ds As DataSet = b.getHisInfoOrderReturn(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridCurrent.Rows.ExpandAll(True)

                        GridHis.DataSource = ds.Tables(2)
                        GridHis.Rows.ExpandAll(True)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If

                ' Tables 0 and 2 again, both fully expanded.
                Case "BG"
                    Dim ds As DataSet = b.getHisInfoQuote(_Event_ID)
                    If ds IsNot Nothing Then
                        GridCurrent.DataSource = ds.Tables(0)
                        GridCurrent.Rows.ExpandAll(True)

                        GridHis.DataSource = ds.Tables(2)
                        GridHis.Rows.ExpandAll(True)

                        If GridCurrent.Rows.Count = 0 Then
                            GridCurrent.Visible = False
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Handles both grids; sender identifies which grid is being laid out, so each one is formatted
    ''' under the same per-task form name.
    ''' </summary>
    Private Sub GridCurrent_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridHis.InitializeLayout, GridCurrent.InitializeLayout
        clsuf.FormatGridFromDB(Me.Name, sender, 1)
    End Sub

    Private Sub GridCurrent_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridHis.KeyDown, GridCurrent.KeyDown
        ' Ctrl+Z opens the layout editor for the grid that has focus, passing the per-task form
        ' name and m_Lang; the editor is disposed once its modal window closes.
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            frm.ShowDialog()
            frm.Dispose()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        Else

        End If
    End Sub

    Private Sub frmViewHisInfo_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd

    End Sub
End Class
