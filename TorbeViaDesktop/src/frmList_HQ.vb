' Lists pending records in seven grids, each filled from its own business object, and uploads the
' rows of the selected tab one by one through clsUploadHQ. Load records the selected tab key and
' binds every grid with GetlistUpload(1, ""). After that, the Send button uses the key to run one
' SendHQ function and rebinds only that grid. Each SendHQ function reads the s_ID of every row
' into the shared ID field and stops at the first failed upload. Each grid formats itself on its
' first InitializeLayout only, and Ctrl+Z inside a grid opens a dialog to change that grid's
' format.
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.TransHQ
Public Class frmList_HQ
    ''' <summary>
    ''' One business object per grid; each one supplies its grid's rows through GetlistUpload, and
    ''' btnSend_Click calls the same object again to refill the grid after a send.
    ''' </summary>
    Dim clsOb As New BObject
    Dim clsI As New BImports
    Dim clsO As New BOrder
    Dim clsOO As New BOtherOrder
    Dim clsIO As New BOtherImport
    Dim clsIR As New BImportReturns
    Dim clsOR As New BOrderReturns
    ''' <summary>
    ''' Shared by all seven SendHQ functions and overwritten for each row. After a loop it holds the
    ''' last s_ID tried, which is the failing one when an upload returned False.
    ''' </summary>
    Dim ID As String = ""
    ''' <summary>
    ''' Holds the selected tab's Key, "001" to "007" as set in the designer. frmList_HQ_Load and
    ''' TabHQ_SelectedTabChanged write it, and btnSend_Click acts only when it matches one of those
    ''' keys.
    ''' </summary>
    Dim key As String = ""
    ''' <summary>
    ''' One flag per grid, set on that grid's first InitializeLayout so colouring and
    ''' FormatGridFromDB run once. Later rebinds, such as the refresh in btnSend_Click, raise
    ''' InitializeLayout again and are skipped.
    ''' </summary>
    Dim fGridObject As Boolean = False, fGridImport As Boolean = False, _
   fGridImport_Other As Boolean = False, fGridImport_Return As Boolean = False, _
   fGridOrder As Boolean = False, fGridOrder_Other As Boolean = False, _
    fGridOrder_Return As Boolean = False
    Private Sub frmList_HQ_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmList_HQ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' Without this, key would stay empty and btnSend_Click would match no Case until the user
        ' changed tab.
        key = TabHQ.SelectedTab.Key
        ShowList()
    End Sub
    ''' <summary>
    ''' Binds all seven grids at once. btnSend_Click repeats the same GetlistUpload(1, "") call for
    ''' a single grid when it refreshes.
    ''' </summary>
    Private Sub ShowList()
        GridObject.DataSource = clsOb.GetlistUpload(1, "")
        GridImport.DataSource = clsI.GetlistUpload(1, "")
        GridImport_Other.DataSource = clsIO.GetlistUpload(1, "")
        GridImport_Return.DataSource = clsIR.GetlistUpload(1, "")
        GridOrder.DataSource = clsO.GetlistUpload(1, "")
        GridOrder_Other.DataSource = clsOO.GetlistUpload(1, "")
        GridOrder_Return.DataSource = clsOR.GetlistUpload(1, "")
    End Sub
    ''' <summary>
    ''' Uploads every row of GridObject by its s_ID and returns True only when each upload succeeds.
    ''' Exit Function returns the Boolean default False, so an unticked chkAll, an unbound grid or
    ''' an empty grid all yield False without sending anything. The other six SendHQ functions
    ''' repeat these steps with their own grid and upload call.
    ''' </summary>
    Private Function SendHQObject() As Boolean
        ' With chkAll unticked nothing is sent, yet btnSend_Click still rebinds the grid
        ' afterwards.
        If chkAll.Checked = False Then Exit Function
        If GridObject.DataSource Is Nothing Then Exit Function
        If GridObject.Rows.Count = 0 Then Exit Function
        Dim row As UltraGridRow
        ' Enumerates the grid's Rows collection, so every row in it is sent, not only selected
        ' ones.
        Dim drv As RowEnumerator = GridObject.Rows.GetEnumerator
        While drv.MoveNext
            row = drv.Current
            ' Each grid's data must expose an s_ID column, because this lookup is the only way a
            ' row is identified for upload.
            ID = row.Cells("s_ID").Value
            ' Stops at the first failure. With five rows and a failure on the third, rows one and
            ' two are uploaded, message 1008 is shown, and rows four and five wait for a later
            ' send.
            If clsUploadHQ.UploadObject(ClsUpload.CaseSend.OneNumber, ID) = False Then
                ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
                Return False
            End If
        End While
        ' Reached only when every row uploaded, since an empty grid has already left through the
        ' checks above.
        Return True
    End Function
    ''' <summary>
    ''' Same steps as SendHQObject over GridImport, calling UploadImport for each s_ID.
    ''' </summary>
    Private Function SendHQImport() As Boolean
        If chkAll.Checked = False Then Exit Function
        If GridImport.DataSource Is Nothing Then Exit Function
        If GridImport.Rows.Count = 0 Then Exit Function
        Dim row As UltraGridRow
        Dim drv As RowEnumerator = GridImport.Rows.GetEnumerator
        While drv.MoveNext
            row = drv.Current
            ID = row.Cells("s_ID").Value
            If clsUploadHQ.UploadImport(ClsUpload.CaseSend.OneNumber, ID) = False Then
                ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
                Return False
            End If
        End While
        Return True
    End Function
    ''' <summary>
    ''' Same steps as SendHQObject over GridImport_Other, calling UploadOtherImport for each s_ID.
    ''' </summary>
    Private Function SendHQImport_Other() As Boolean
        If chkAll.Checked = False Then Exit Function
        If GridImport_Other.DataSource Is Nothing Then Exit Function
        If GridImport_Other.Rows.Count = 0 Then Exit Function
        Dim row As UltraGridRow
        Dim drv As RowEnumerator = GridImport_Other.Rows.GetEnumerator
        While drv.MoveNext
            row = drv.Current
            ID = row.Cells("s_ID").Value
            If clsUploadHQ.UploadOtherImport(ClsUpload.CaseSend.OneNumber, ID) = False Then
                ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
                Return False
            End If
        End While
        Return True
    End Function

    ''' <summary>
    ''' Same steps as SendHQObject over GridImport_Return, calling UploadImportReturn for each s_ID.
    ''' </summary>
    Private Function SendHQImport_Return() As Boolean
        If chkAll.Checked = False Then Exit Function
        If GridImport_Return.DataSource Is Nothing Then Exit Function
        If GridImport_Return.Rows.Count = 0 Then Exit Function
        Dim row As UltraGridRow
        Dim drv As RowEnumerator = GridImport_Return.Rows.GetEnumerator
        While drv.MoveNext
            row = drv.Current
            ID = row.Cells("s_ID").Value
            If clsUploadHQ.UploadImportReturn(ClsUpload.CaseSend.OneNumber, ID) = False Then
                ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
                Return False
            End If
        End While
        Return True
    End Function
    ''' <summary>
    ''' Same steps as SendHQObject over GridOrder, calling UploadOrder for each s_ID.
    ''' </summary>
    Private Function SendHQOrder() As Boolean
        If chkAll.Checked = False Then Exit Function
        If GridOrder.DataSource Is Nothing Then Exit Function
        If GridOrder.Rows.Count = 0 Then Exit Function
        Dim row As UltraGridRow
        Dim drv As RowEnumerator = GridOrder.Rows.GetEnumerator
        While drv.MoveNext
            row = drv.Current
            ID = row.Cells("s_ID").Value
            If clsUploadHQ.UploadOrder(ClsUpload.CaseSend.OneNumber, ID) = False Then
                ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
                Return False
            End If
        End While
        Return True
    End Function
    ''' <summary>
    ''' Same steps as SendHQObject over GridOrder_Other, calling UploadOrderOther for each s_ID.
    ''' </summary>
    Private Function SendHQOrder_Other() As Boolean
        If chkAll.Checked = False Then Exit Function
        If GridOrder_Other.DataSource Is Nothing Then Exit Function
        If GridOrder_Other.Rows.Count = 0 Then Exit Function
        Dim row As UltraGridRow
        Dim drv As RowEnumerator = GridOrder_Other.Rows.GetEnumerator
        While drv.MoveNext
            row = drv.Current
            ID = row.Cells("s_ID").Value
            If clsUploadHQ.UploadOrderOther(ClsUpload.CaseSend.OneNumber, ID) = False Then
                ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
                Return False
            End If
        End While
        Return True
    End Function

    ''' <summary>
    ''' Same steps as SendHQObject over GridOrder_Return, calling UploadOrderReturn for each s_ID.
    ''' </summary>
    Private Function SendHQOrder_Return() As Boolean
        If chkAll.Checked = False Then Exit Function
        If GridOrder_Return.DataSource Is Nothing Then Exit Function
        If GridOrder_Return.Rows.Count = 0 Then Exit Function
        Dim row As UltraGridRow
        Dim drv As RowEnumerator = GridOrder_Return.Rows.GetEnumerator
        While drv.MoveNext
            row = drv.Current
            ID = row.Cells("s_ID").Value
            If clsUploadHQ.UploadOrderReturn(ClsUpload.CaseSend.OneNumber, ID) = False Then
                ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
                Return False
            End If
        End While
        Return True
    End Function

    ''' <summary>
    ''' Fires on every bind, but fGridObject limits the work to the first one. It sets the alternate
    ''' row colour to the form's m_sysColor and passes the form name, grid and m_Lang to
    ''' FormatGridFromDB.
    ''' </summary>
    Private Sub GridObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridObject.InitializeLayout
        If fGridObject = True Then Exit Sub
        fGridObject = True
        Me.GridObject.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridObject, m_Lang)
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens FrmFormatUltraGrid modally with the same form name, grid and language that
    ''' FormatGridFromDB receives, and disposes it once closed. Other keys do nothing.
    ''' </summary>
    Private Sub GridObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridObject.KeyUp
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim fFrm As New FrmFormatUltraGrid(Me.Name, GridObject, m_Lang)
            fFrm.ShowDialog()
            fFrm.Dispose()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Same once-only formatting as GridObject, guarded by fGridImport.
    ''' </summary>
    Private Sub GridImport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridImport.InitializeLayout
        If fGridImport = True Then Exit Sub
        fGridImport = True
        Me.GridImport.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridImport, m_Lang)
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the format dialog for GridImport, as for GridObject.
    ''' </summary>
    Private Sub GridImport_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridImport.KeyUp
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim fFrm As New FrmFormatUltraGrid(Me.Name, GridImport, m_Lang)
            fFrm.ShowDialog()
            fFrm.Dispose()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Same once-only formatting as GridObject, guarded by fGridImport_Other.
    ''' </summary>
    Private Sub GridImport_Other_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridImport_Other.InitializeLayout
        If fGridImport_Other = True Then Exit Sub
        fGridImport_Other = True
        Me.GridImport_Other.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridImport_Other, m_Lang)
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the format dialog for GridImport_Other.
    ''' </summary>
    Private Sub GridImport_Other_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridImport_Other.KeyUp
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim fFrm As New FrmFormatUltraGrid(Me.Name, GridImport_Other, m_Lang)
            fFrm.ShowDialog()
            fFrm.Dispose()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Same once-only formatting as GridObject, guarded by fGridImport_Return.
    ''' </summary>
    Private Sub GridImport_Return_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridImport_Return.InitializeLayout

        If fGridImport_Return = True Then Exit Sub
        fGridImport_Return = True
        Me.GridImport_Return.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridImport_Return, m_Lang)

    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the format dialog for GridImport_Return.
    ''' </summary>
    Private Sub GridImport_Return_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridImport_Return.KeyUp
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim fFrm As New FrmFormatUltraGrid(Me.Name, GridImport_Return, m_Lang)
            fFrm.ShowDialog()
            fFrm.Dispose()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Same once-only formatting as GridObject, guarded by fGridOrder.
    ''' </summary>
    Private Sub GridOrder_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridOrder.InitializeLayout

        If fGridOrder = True Then Exit Sub
        fGridOrder = True
        Me.GridOrder.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridOrder, m_Lang)

    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the format dialog for GridOrder.
    ''' </summary>
    Private Sub GridOrder_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridOrder.KeyUp
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim fFrm As New FrmFormatUltraGrid(Me.Name, GridOrder, m_Lang)
            fFrm.ShowDialog()
            fFrm.Dispose()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Same once-only formatting as GridObject, guarded by fGridOrder_Other.
    ''' </summary>
    Private Sub GridOrder_Other_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridOrder_Other.InitializeLayout

        If fGridOrder_Other = True Then Exit Sub
        fGridOrder_Other = True
        Me.GridOrder_Other.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridOrder_Other, m_Lang)

    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the format dialog for GridOrder_Other.
    ''' </summary>
    Private Sub GridOrder_Other_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridOrder_Other.KeyUp
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim fFrm As New FrmFormatUltraGrid(Me.Name, GridOrder_Other, m_Lang)
            fFrm.ShowDialog()
            fFrm.Dispose()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Same once-only formatting as GridObject, guarded by fGridOrder_Return.
    ''' </summary>
    Private Sub GridOrder_Return_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridOrder_Return.InitializeLayout

        If fGridOrder_Return = True Then Exit Sub
        fGridOrder_Return = True
        Me.GridOrder_Return.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridOrder_Return, m_Lang)

    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the format dialog for GridOrder_Return.
    ''' </summary>
    Private Sub GridOrder_Return_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridOrder_Return.KeyUp
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim fFrm As New FrmFormatUltraGrid(Me.Name, GridOrder_Return, m_Lang)
            fFrm.ShowDialog()
            fFrm.Dispose()
        Else

        End If
    End Sub


    ''' <summary>
    ''' Keeps key in step with the selected tab after the value set at load.
    ''' </summary>
    Private Sub TabHQ_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabHQ.SelectedTabChanged
        key = TabHQ.SelectedTab.Key
    End Sub

    ''' <summary>
    ''' Sends only the tab that key names, then rebinds that grid alone so it shows what
    ''' GetlistUpload now returns. The Boolean from the SendHQ call is not read, so the refresh
    ''' follows success, failure and an early exit alike. Any key other than "001" to "007" does
    ''' nothing.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Select Case key
            Case "001"
                SendHQObject()
                ' Rebinding raises GridObject's InitializeLayout again, but fGridObject is already
                ' set, so the formatting is not redone.
                GridObject.DataSource = clsOb.GetlistUpload(1, "")
            Case "002"
                SendHQImport()
                GridImport.DataSource = clsI.GetlistUpload(1, "")
            Case "003"
                SendHQImport_Other()
                GridImport_Other.DataSource = clsIO.GetlistUpload(1, "")

            Case "004"
                SendHQImport_Return()
                GridImport_Return.DataSource = clsIR.GetlistUpload(1, "")

            Case "005"
                SendHQOrder()
                GridOrder.DataSource = clsO.GetlistUpload(1, "")

            Case "006"
                SendHQOrder_Other()
                GridOrder_Other.DataSource = clsOO.GetlistUpload(1, "")
            Case "007"
                SendHQOrder_Return()
                GridOrder_Return.DataSource = clsOR.GetlistUpload(1, "")


        End Select
    End Sub

    ''' <summary>
    ''' Closes the form, just as Escape does in frmList_HQ_KeyUp.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
