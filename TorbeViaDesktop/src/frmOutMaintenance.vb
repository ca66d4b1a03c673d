' A WinForms list screen that fills Grid from b.getList using the time combo, the date pickers,
' the phone, serial and Emei text boxes and the global branch code. Activating a Grid row loads
' its two detail lists into GridProduct and GridProductRep. Add, edit, delete, note, print and
' status actions start from the toolbar, the context menu or keys, and all of them act on Grid's
' active or selected rows. Edit and delete first call bOrd.LaySophieuthu and refuse the record
' when it returns a number. The fPageLoad and fDeleting flags keep change events and Activated
' from reloading the list at the wrong moment.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model

Public Class frmOutMaintenance

#Region "Khai bao bien"
    Private WithEvents b As New B_OutMaintenance
    Private WithEvents bOrd As New BOrder
    Dim clsuf As New TorbeVia.Ulti.ClsFormatUltraGrid ' dinh dang luoi
    Private WithEvents cboTime As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Private fPageLoad As Boolean = False
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim f_Return As Boolean = False
    Dim fGrid As Boolean = False
    Dim fGridProduct As Boolean = False
    Dim fGridProductRep As Boolean = False
    Dim fDeleting As Boolean = False

#End Region

#Region "Hien thi loi"
    ''' <summary>
    ''' Both b and bOrd raise _errorRaise, and this one handler shows the message for either of them
    ''' under the common caption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bOrd._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
#End Region

#Region "Phan quyen"
    ''' <summary>
    ''' The flags are kept in fields because Grid_MouseDown and Grid_DoubleClickRow re-apply them
    ''' later. T_Edit is not set here; only Grid_MouseDown enables it.
    ''' </summary>
    Private Sub Security()
        Dim permitFunc As MFuncRight = getPermitFunc(m_UIDLogin, 162)
        Me.f_SecE = permitFunc.U
        Me.f_SecA = permitFunc.A
        Me.f_SecD = permitFunc.D

        Me.tbManager.Tools.Item("btnAdd").SharedProps.Enabled = f_SecA
        Me.tbManager.Tools.Item("btnEdit").SharedProps.Enabled = f_SecE
        Me.tbManager.Tools.Item("btnDel").SharedProps.Enabled = f_SecD

        Me.T_Add.Enabled = f_SecA
        Me.T_DEL.Enabled = f_SecD
    End Sub
#End Region

#Region "Load Form"
    ''' <summary>
    ''' Runs each time the form regains focus, including after the add, edit and note dialogs close.
    ''' The list and permissions are therefore refreshed every time, except that the list is kept while a delete runs.
    ''' </summary>
    Private Sub frmOutMaintenance_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Message boxes shown inside DEL return focus to the form and raise Activated again.
        ' Reloading at that point would rebind Grid while DEL is still reading Grid.Selected.Rows.
        If Not fDeleting Then LoadList()
        Security()
    End Sub

    ''' <summary>
    ''' The shortcuts call PerformClick on the context-menu items, so each action has a single
    ''' handler no matter how it is started.
    ''' </summary>
    Private Sub frm_Keydown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F3 Then
            'timkiem
            Me.T_Search.PerformClick()
        End If
        If e.KeyCode = Keys.F5 Then
            'Refesh
            Me.T_Refresh.PerformClick()
        End If
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.V
                    Me.T_Layout.PerformClick()
                Case Keys.A
                    Me.T_SelectAll.PerformClick()
            End Select
        End If
    End Sub

    Private Sub frmOutMaintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call SetInfoTitle(Me, UltraLabel1.Text)
        UltraLabel2.Text = m_strLableList
        ' The combo tool is set up before fPageLoad becomes True, so the change this causes is
        ' ignored by cboTime_ToolValueChanged. The first LoadList comes from Activated, which
        ' follows Load.
        cboTime = CType(tbManager.Tools("cboTime"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        cboTime.SelectedIndex = 1
        fPageLoad = True
    End Sub

    ''' <summary>
    ''' Hides every column in band 0 and then shows "name" again, so only that column stays visible.
    ''' </summary>
    Private Sub cboChinhanh_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next i
        e.Layout.Bands(0).Columns("name").Hidden = False
    End Sub

    Private Sub cboChinhanh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Nothing is reloaded until Load has finished and fPageLoad is True.
        If fPageLoad Then LoadList()

    End Sub

#End Region

#Region "Load danh sách"
    ''' <summary>
    ''' When s_ID is given, for example LoadList("A12") after an edit, the row whose s_ID cell
    ''' matches is activated and the method stops there. If no row matches, or s_ID is empty, the
    ''' first row is activated. Activating a row raises Grid_AfterRowActivate, which loads the
    ''' details. An empty result instead calls LoadDetail("") to clear the detail grids.
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "")
        Dim m_machnhanh As Integer = m_Machinhanh
        Grid.DataSource = b.getList(cboTime.SelectedIndex, dtFrom.Value, dtTo.Value, txtPhone.Text, txtSerial.Text, txtEmei.Text, m_machnhanh)

        Dim row As UltraGridRow

        If s_ID <> "" Then
            For Each row In Grid.Rows
                If row.Cells("s_ID").Value.ToString = s_ID Then
                    row.Activated = True
                    Exit Sub
                End If
            Next row
        End If

        If Grid.Rows.Count > 0 Then
            Grid.Rows(0).Activate()
        Else
            LoadDetail("")
        End If
    End Sub
#End Region

#Region "Them moi"
    ''' <summary>
    ''' The dialog returns a string. An empty string means nothing was saved, so the list is not
    ''' reloaded. A non-empty result does not reselect any row.
    ''' </summary>
    Public Sub ADDNew()

        Dim f As New frmNewOutMaintenance
        Dim re As String = f.ShowDialog(False)
        If re = "" Then Exit Sub
        LoadList()

    End Sub
#End Region

#Region "Hieu chinh"

    Private Sub Edit()
        Dim f As frmNewOutMaintenance
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        ' A non-empty number from LaySophieuthu blocks editing, and that number is shown to the
        ' user instead of the dialog.
        Dim snumber As String = bOrd.LaySophieuthu(row.Cells("s_ID").Value.ToString) 'laysophieuthu
        If snumber <> "" Then
            ShowMsg("Phiếu đã thu tiền '" & snumber & "'", "Thông báo")
        Else
            f = New frmNewOutMaintenance
            f.LoadInfo(CStr(row.Cells("s_ID").Value))
            ' ShowDialog(True) opens the edit dialog and returns an ID. LoadList(re) uses that ID
            ' to reselect the edited row.
            Dim re As String = f.ShowDialog(True)
            If re = "" Then Exit Sub
            LoadList(re)
        End If
    End Sub
#End Region

#Region "Xoa phieu"

    ''' <summary>
    ''' With more than one row selected, all of them are deleted after a single confirmation.
    ''' Otherwise only the active row is deleted. Group-by rows are ignored. Every successful delete
    ''' logs a Delete event. A second XuatPhieuBT event is logged only when DeleteDB leaves
    ''' s_ComputerName non-empty.
    ''' </summary>
    Public Sub DEL()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        If row.IsGroupByRow = True Then Exit Sub
        Dim myID As String = ""
        Dim s_Number As String = ""
        Dim s_Bm As String = ""
        Dim s_ComputerName As String = ""
        Dim linNumber As String = ""
        Try
            fDeleting = True

            If Grid.Selected.Rows.Count > 1 Then
                ' The prompt text puts the selection count between two global strings. With three
                ' rows it is m_PathDelFirst & "3" & m_PathDelLast.
                Dim s As String = m_PathDelFirst & Grid.Selected.Rows.Count & m_PathDelLast
                If ShowMsgYesNoCancel(s, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
                ' The check and the delete happen row by row. When a row fails the check, any rows
                ' before it in the selection have already been deleted.
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    myID = Grid.Selected.Rows(i).Cells("s_ID").Value
                    linNumber = Grid.Selected.Rows(i).Cells("NumberId").Value
                    Dim s_IDOrder As String = bOrd.LaySophieuthu(myID)
                    If s_IDOrder <> "" Then
                        ShowMsg("Phiếu '" & linNumber & "' đã thu tiền '" & s_IDOrder & "'", "Thông báo")
                        Exit Sub
                    End If

                    ' Cleared before every call so that a value left over from the previous row is
                    ' not logged again for this one.
                    s_ComputerName = ""
                    If b.DeleteDB(myID, s_ComputerName) = False Then
                        ShowMsg(m_DelError, m_MsgCaption)
                        ' Reloads so the grid shows the rows already removed before this failure.
                        LoadList()
                        Exit Sub
                    End If
                    UpdateEvent(m_UIDLogin, "Xóa phiếu sửa chữa '" & linNumber & "'", TypeEvents.Delete, "", "")
                    If s_ComputerName <> "" Then
                        UpdateEvent(m_UIDLogin, "Xóa phiếu sửa chữa '" & linNumber & "'->Xóa phiếu xuất khác '" & s_ComputerName & "'", TypeEvents.XuatPhieuBT, "", "")
                    End If

                Next i
            Else
                myID = CStr(row.Cells("s_ID").Value)
                linNumber = CStr(row.Cells("NumberId").Value)
                ' On the single-row path the check runs before the confirmation, so the user is
                ' never asked about a record that would be refused.
                s_Bm = bOrd.LaySophieuthu(myID)
                If s_Bm <> "" Then
                    ShowMsg("Phiếu '" & linNumber & "' đã thu tiền '" & s_Bm & "'", "Thông báo")
                    Exit Sub
                End If
                If ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If

                If b.DeleteDB(myID, s_ComputerName) = False Then
                    ShowMsg(m_DelError, m_MsgCaption)
                    Exit Sub
                End If
                UpdateEvent(m_UIDLogin, "Xóa phiếu sửa chữa '" & linNumber & "'", TypeEvents.Delete, "", "")
                If s_ComputerName <> "" Then
                    UpdateEvent(m_UIDLogin, "Xóa phiếu sửa chữa '" & linNumber & "'->Xóa phiếu xuất khác '" & s_ComputerName & "'", TypeEvents.XuatPhieuBT, "", "")
                End If
            End If
            LoadList()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit from the Try, including each Exit Sub, so a later Activated can
            ' reload the list again.
            fDeleting = False
        End Try
    End Sub

#End Region

#Region "Grid event"
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Dim row As UltraGridRow = Grid.ActiveRow, ID As String = ""
        ' No row, a group-by row or a row with index -1 leaves ID empty, and LoadDetail then
        ' clears both detail grids.
        If Not row Is Nothing AndAlso row.IsDataRow AndAlso row.Index <> -1 Then
            ID = row.Cells("s_ID").Value.ToString
        End If
        LoadDetail(ID)
    End Sub
    Private Sub LoadDetail(ByVal ID As String)
        If ID <> "" Then
            Dim m As M_OutMaintenance = b.getInfo(ID)
            ' Both detail grids are filled from one getInfo call for the header ID.
            GridProduct.DataSource = m.arrDetail
            GridProductRep.DataSource = m.arrDetailRep
        Else
            ' Empty lists of the detail type keep the grids bound instead of leaving them without
            ' a source.
            GridProduct.DataSource = New List(Of MPr_OutMaintenance_Detail)
            GridProductRep.DataSource = New List(Of MPr_OutMaintenance_Detail)
        End If
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Me.T_DEL.PerformClick()
        End If
        If e.KeyCode = Keys.Apps Then
            ' The menu is shown at a fixed point because a keyboard press gives no mouse position
            ' to place it at.
            Me.ctMenu.Show(500, 500)
        End If
    End Sub

    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        ' Each right-click first resets the menu items from the permission flags. It then turns
        ' off the row actions when the click was not on a data row, because the permission state
        ' from an earlier click must not carry over.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        T_Add.Enabled = f_SecA
        T_Edit.Enabled = f_SecE
        T_DEL.Enabled = f_SecD
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Note.Enabled = True
        Dim oUIElement As Infragistics.Win.UIElement
        oUIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow

        row = DirectCast(oUIElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), _
           Infragistics.Win.UltraWinGrid.UltraGridRow)
        ' neu nhan chuot ngoai luoi hoac khong phai dong du lieu
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
            T_Note.Enabled = False
            T_Edit.Enabled = False
            T_DEL.Enabled = False
            ' Select-all and search are turned off only when the grid has no rows at all.
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Search.Enabled = False
            End If
        Else
            ' neu click chuot vao mot dong bat ky cua luoi
            row.Activated = True
            row.Selected = True
        End If
        ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' InitializeLayout fires each time LoadList assigns DataSource. The flag makes sure the
        ' alternate color and the stored layout are applied only once.
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDNew()
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        Edit()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim frm As New Ulti.FrmFind(Grid, m_Lang)
        frm.ShowDialog()
    End Sub

    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        frm.ShowDialog()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        Call SelectAll(Grid)
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList()
    End Sub

    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        ' Toolbar buttons forward to the context-menu items so they share those handlers.
        ' "bntRefresh" must match the tool key exactly.
        Select Case e.Tool.Key
            Case "bntRefresh"
                LoadList()
            Case "btnAdd"
                T_Add.PerformClick()
            Case "btnEdit"
                T_Edit.PerformClick()
            Case "btnDel"
                T_DEL.PerformClick()
        End Select
    End Sub

#Region "Grid hang hoa"

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Exit Sub
        fGridProduct = True
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown, GridProductRep.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            frm.ShowDialog()
        End If
    End Sub
#End Region

    Private Sub cboTime_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboTime.ToolValueChanged
        If Not fPageLoad Then Exit Sub
        ' The settings are saved before reloading.
        My.Settings.Save()
        ' Index 7 opens FrmSelectTime with the current dtFrom and dtTo values before the list is
        ' reloaded.
        If cboTime.SelectedIndex = 7 Then
            Dim f As New FrmSelectTime(dtFrom.Value, dtTo.Value)
            f.ShowDialog(dtFrom.Value, dtTo.Value, False)
        End If
        LoadList()
    End Sub

    Private Sub ShowReport(ByVal Id As String)
        Try
            Dim rpt As New ClsReport
            Dim theReportD As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file is read from the Reports folder under the application's startup
            ' path. SetParameter passes the ID together with the currency code and the number
            ' formats from mbc.
            theReportD = rpt.InitReport(Application.StartupPath & "\Reports\NghiepVu\BHBT\rptOutMaintenance.rpt", True)
            rpt.SetParameter(theReportD, Id, mbc.s_SysCur.ToUpper, mbc.i_FormatCur, mbc.i_FormatNum)
            Dim frm As New FrmReport
            frm.rpt.ReportSource = theReportD

            ' The report form is shown modeless, and any failure in loading or binding the report
            ' appears in a message box.
            frm.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ' Prints the active Grid row. Rows with index -1 are skipped.
        Dim row As UltraGridRow = Grid.ActiveRow : If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim ID As String = CStr(row.Cells("s_ID").Value)
        ShowReport(ID)
    End Sub


    Private Sub GridProductRep_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProductRep.InitializeLayout
        If fGridProductRep Then Exit Sub
        fGridProductRep = True
        GridProductRep.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub

    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        ' Double-clicking a row opens the edit dialog only when the user has the edit permission.
        If f_SecE Then Edit()
    End Sub

    Private Sub GridProduct_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridProduct.DoubleClickRow, GridProductRep.DoubleClickRow
        ' The header ID is taken from the master Grid's active row first. After the note on the
        ' detail row is saved, only the detail grids for that same header are reloaded.
        Dim row As UltraGridRow = Grid.ActiveRow : If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim IDS As String = row.Cells("s_ID").Value.ToString

        row = e.Row
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim f As New frmNoteItem
        ' GridProduct and GridProductRep share this handler, so both grids need "s_ID" and "Note"
        ' cells.
        Dim ID As String = row.Cells("s_ID").Value.ToString
        Dim ifafNote As Boolean = f.Showform(3, ID, row.Cells("Note").Value.ToString)
        If ifafNote Then
            LoadDetail(IDS)
        End If
    End Sub


    Private Sub T_Note_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Note.Click
        Dim row As UltraGridRow = Grid.ActiveRow : If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim f As New frmNoteItem
        Dim IDS As String = row.Cells("s_ID").Value.ToString
        ' A True result means the note was saved. LoadList(IDS) then reloads the list and
        ' reselects the same header row.
        Dim ifafNote As Boolean = f.Showform(2, IDS, row.Cells("Note").Value.ToString)
        If ifafNote Then
            LoadList(IDS)
        End If
    End Sub

    Private Sub bntRefresh_Click(ByVal sender As Object, ByVal e As EventArgs)
        LoadList()
    End Sub

    Private Sub T_Datra_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Datra.Click
        Capnhattrahang(True)
    End Sub

    Private Sub T_Chuatra_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Chuatra.Click
        Capnhattrahang(False)
    End Sub
    ''' <summary>
    ''' The active row is added to the selection and then every selected row is passed to
    ''' b.Capnhattrahang. The method returns False at the first row that fails, without a message or
    ''' a reload, and by then any rows before it have already been updated.
    ''' </summary>
    Private Function Capnhattrahang(ByVal trahang As Boolean) As Boolean
        Dim row As UltraGridRow = Grid.ActiveRow

        If Not row Is Nothing AndAlso row.Index <> -1 Then
            row.Selected = True
        End If

        For Each row In Grid.Selected.Rows
            If Not b.Capnhattrahang(row.Cells("s_ID").Value.ToString, trahang) Then
                Return False
            End If
        Next
        ' This is reached only after every selected row has been updated.
        ShowMsgInfo("Đã cập nhật", "Thông báo")
        LoadList()
    End Function
#End Region

End Class
