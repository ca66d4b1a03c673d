' Lists temporary orders whose dates fall between dtFrom and dtTo in Grid, and shows the detail
' lines of the active order in GridProduct; the toolbar, context menu and keys edit, delete,
' print, search, export or re-layout them. loadList fills Grid from BOrder.getListTmp and
' activates the first row, which fires Grid_AfterRowActivate to load GridProduct. Opened through
' ShowDialog(True), the form hides the toolbar and works as a picker: double-click, Enter or View
' stores the row's s_ID in Id and closes, and the overload returns it. The list reloads on every
' activation unless fDel is set.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Microsoft.Office.Interop

Public Class frmOrderTmp
#Region "Define"
    Dim fRe As Boolean = False
    ''' <summary>
    ''' Picker mode flag, set only by ShowDialog(Boolean); it switches double-click, Enter and View
    ''' from editing to returning a row.
    ''' </summary>
    Dim fShow As Boolean = False
    Dim dW, dH As Long
    Dim WithEvents b As New BOrder
    Dim clsuf As New ClsFormatUltraGrid
    Dim pnhaptra As String = ""
    ''' <summary>
    ''' s_ID of the picked row, returned by ShowDialog(Boolean); it stays empty if the form closes
    ''' without a pick.
    ''' </summary>
    Dim Id As String = ""
    ''' <summary>
    ''' Set once FindItem finds its row; while True, every FindItem call returns at once, and
    ''' nothing shown resets it.
    ''' </summary>
    Dim fFinish As Boolean = False
    ''' <summary>
    ''' True during DEL so the confirmation boxes, which reactivate this form when they close, do
    ''' not trigger loadList in the middle of a delete.
    ''' </summary>
    Dim fDel As Boolean = False
    Dim bp As New BPublic
    ''' <summary>
    ''' Makes Grid's layout formatting run only once, although InitializeLayout fires again each
    ''' time loadList assigns a new DataSource.
    ''' </summary>
    Dim fGrid As Boolean = False
    Private WithEvents cboFilter As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Dim fPageLoad As Boolean = False
    ''' <summary>
    ''' Edit, add and delete rights from Security; only edit and delete have handlers here.
    ''' </summary>
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim fGridProduct As Boolean = False
#End Region

#Region "Event From"

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ModMain.ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' fShow is set before the base ShowDialog so the row handlers already see picker mode; the
    ''' call blocks until Close, then Id holds the pick.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fShow As Boolean) As String
        Me.fShow = fShow
        tbManager.Visible = False
        ShowDialog()
        Return Id
    End Function

    ''' <summary>
    ''' Reloading on activation refreshes the list after edit, print or layout dialogs close; fDel
    ''' suppresses this while DEL is showing its prompts.
    ''' </summary>
    Private Sub frmOrderTmp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If fDel Then
            Exit Sub
        End If
        loadList()
    End Sub

    Private Sub frmOrderTmp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
    Private Sub FrmOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        ' Security runs during Load so tool and menu states are set before the form first appears.
        Security()
        LabelStatus.Text = m_strLableStatus
        Me.Text = lblTitle.Text
        fPageLoad = True
    End Sub
    Private Sub Security()
        Dim fRight As MFuncRight
        ' The rights record for function 133 and the logged-in user; its U, A and D flags gate the
        ' toolbar buttons and the context-menu delete.
        fRight = getPermitFunc(m_UIDLogin, 133)
        f_SecE = fRight.U
        f_SecA = fRight.A
        f_SecD = fRight.D
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD
        T_DEL.Enabled = f_SecD
    End Sub

#End Region

#Region "Function"
    ''' <summary>
    ''' Depth-first search through child bands: a row with child bands recurses, and a row with none
    ''' is compared with Value on ColName. On a match it expands the parent, activates the row,
    ''' loads its detail lines and sets fFinish, so later recursive calls return at once.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then
        Else
            For f As Integer = 0 To rParent.ChildBands.Count - 1
                For Each row As UltraGridRow In rParent.ChildBands(f).Rows
                    If Not row.ChildBands Is Nothing Then
                        FindItem(row, ColName, Value)
                    ElseIf row.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        row.Activated = True
                        GridProduct.DataSource = b.getListOrderDetailTmp(row.Cells(ColName).Value)
                        fFinish = True
                        Exit Sub
                    End If
                Next
            Next

        End If
    End Sub
    ''' <summary>
    ''' Activating row 0 fires Grid_AfterRowActivate, which loads the details; with no rows, the
    ''' detail grid gets the same "-1" id that handler uses when nothing is active.
    ''' </summary>
    Sub loadList()
        Dim dt As DataTable = b.getListTmp(dtFrom.Value, dtTo.Value)
        Grid.DataSource = dt
        If Not Grid.DataSource Is Nothing AndAlso Grid.Rows.Count > 0 Then
            Grid.Rows(0).Activate()
        Else
            GridProduct.DataSource = b.getListOrderDetailTmp("-1")
        End If
    End Sub
    ''' <summary>
    ''' Opens the active order in frmNewOrderPOS for editing. The grid row is deleted with
    ''' Delete(False), which skips the grid's confirmation, before the editor is shown. A non-empty
    ''' return reloads the list here; otherwise the Activated reload restores it when this form
    ''' regains focus.
    ''' </summary>
    Private Sub EDITITEM()
        Dim acRow As UltraGridRow
        Dim Index As Integer
        Dim OrderDate As Date
        Dim frm As frmNewOrderPOS
        Dim a As String
        acRow = Grid.ActiveRow
        If acRow Is Nothing Then
            Exit Sub
        ElseIf acRow.Index = -1 Then
            Exit Sub
        Else
            Index = acRow.Index
            OrderDate = acRow.Cells("dt_OrderDate").Value
            frm = New frmNewOrderPOS
            frm.loadEdit(acRow.Cells("s_ID").Value, True, False)
            acRow.Delete(False)

            a = frm.ShowForm(True)
            If a <> "" Then
                loadList()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected orders or the active one through removeOrderTempById, logging each
    ''' success with UpdateEvent. Cancelling a prompt exits inside the Try, so Finally clears fDel
    ''' but loadList is skipped.
    ''' </summary>
    Private Sub DEL()
        Dim acRow As UltraGridRow = Grid.ActiveRow
        Dim OrderDate As Date
        If acRow Is Nothing Then
            Exit Sub
        ElseIf acRow.Index = -1 Then
            Exit Sub
        Else
            Dim Reason As String = ""
            fDel = True
            Dim Id As String = ""
            Dim OrderCode As String = ""
            Dim f As Boolean = False
            Try
                ' With several rows selected, one prompt covers them all. For example, 3 selected
                ' rows give a prompt with count 3, then three removals, each logged only if it
                ' returns True. An exception stops the loop, shows the message, and the list is
                ' still reloaded.
                If Grid.Selected.Rows.Count > 1 Then
                    If (ShowMsgYesNo("Xóa " & Grid.Selected.Rows.Count & " dòng đang được chọn", m_MsgCaption) = Windows.Forms.DialogResult.No) Then
                        Exit Sub
                    End If
                    For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                        OrderDate = CType(Grid.Selected.Rows(i).Cells("dt_OrderDate").Value, Date)
                        OrderCode = Grid.Selected.Rows(i).Cells("s_Order_ID").Value
                        Id = Grid.Selected.Rows(i).Cells("s_ID").Value
                        f = b.removeOrderTempById(Id)
                        If f Then
                            UpdateEvent(m_UIDLogin, "Xóa phiếu tạm số: (" & OrderCode & ").", ModMain.TypeEvents.m_delete, "", "")
                        End If
                    Next
                Else
                    ' With one row or none selected, the active row is used and needs its own
                    ' confirmation.
                    OrderDate = CType(acRow.Cells("dt_OrderDate").Value, Date)
                    OrderCode = acRow.Cells("s_Order_ID").Value
                    Id = acRow.Cells("s_ID").Value
                    If (ShowMsgYesNo("Có thật sự xóa phiếu này?", m_MsgCaption) = Windows.Forms.DialogResult.No) Then
                        Exit Sub
                    End If
                    f = b.removeOrderTempById(Id)
                    If f Then
                        UpdateEvent(m_UIDLogin, "Xóa phiếu tạm số: (" & OrderCode & ").", ModMain.TypeEvents.m_delete, "", "")
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                fDel = False
            End Try
            fDel = False
            loadList()
        End If

    End Sub

    ''' <summary>
    ''' The toolbar runs the same routines as the context menu; keys without a case are ignored.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnEdit"
                EDITITEM()
            Case "btnDel"
                DEL()
            Case "btnRefresh"
                loadList()
            Case "btnExit"
                Close()
        End Select
    End Sub

    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClickRow
        If fShow Then
            Dim acRow As UltraGridRow = Grid.ActiveRow
            If Not acRow Is Nothing AndAlso acRow.Index <> -1 Then
                Id = acRow.Cells("s_ID").Value
                Me.Close()
            End If
        Else
            EDITITEM()
        End If
    End Sub

    ''' <summary>
    ''' The local Id shadows the picker field, so activation never changes the picked value. A
    ''' failed detail load clears GridProduct and puts the error in the status bar instead of a
    ''' dialog.
    ''' </summary>
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim Id As String = "-1"
            Dim acRow As UltraGridRow = Grid.ActiveRow
            If Not acRow Is Nothing AndAlso acRow.Index <> -1 Then
                Id = acRow.Cells("s_ID").Value.ToString
            End If
            GridProduct.DataSource = b.getListOrderDetailTmp(Id)
        Catch ex As Exception
            GridProduct.DataSource = Nothing
            LabelStatus.Text = ex.Message
        End Try


    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then
            Exit Sub
        End If
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
    End Sub
    ''' <summary>
    ''' Enables every menu item, then hit-tests the click. A point off any data row, such as a
    ''' header or blank area, disables View and Delete, and an empty grid also disables the
    ''' list-wide items. A click on a data row activates and selects it, so the menu acts on the row
    ''' under the cursor. The menu opens only for the right button, and not at all when the hit test
    ''' finds no element.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        T_View.Enabled = True
        T_DEL.Enabled = f_SecD
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_Export.Enabled = True

        Dim oElement As Infragistics.Win.UIElement

        oElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)

        If oElement Is Nothing Then
            Exit Sub
        End If

        Dim acRow As UltraGridRow
        acRow = oElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))

        ' T_DEL is turned off here even when f_SecD allows deletion; the next click on a data row
        ' restores it from f_SecD.
        If acRow Is Nothing OrElse Not acRow.IsDataRow OrElse acRow.Index = -1 Then
            fExit = True
            T_View.Enabled = False
            T_DEL.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
                T_Print.Enabled = False
            End If
        Else
            acRow.Activated = True
            acRow.Selected = True
        End If

        If e.Button <> Windows.Forms.MouseButtons.Right Then Return
        ctMenu.Show(Grid, New System.Drawing.Point(e.X, e.Y))
    End Sub
    ''' <summary>
    ''' Enter picks only in picker mode. Delete, F3 and Ctrl+E, P or A reuse the context-menu
    ''' handlers through PerformClick.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If fShow Then
                Dim acRow As UltraGridRow = Grid.ActiveRow
                If Not acRow Is Nothing AndAlso acRow.Index <> -1 Then
                    Id = acRow.Cells("s_ID").Value
                    Me.Close()
                End If
            End If
        ElseIf e.KeyCode = Windows.Forms.Keys.Delete Then
            T_DEL.PerformClick()
        ElseIf e.KeyCode = Windows.Forms.Keys.F3 Then
            T_Search.PerformClick()
        ElseIf e.Control Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.E
                    T_Export.PerformClick()
                Case Windows.Forms.Keys.P
                    T_Print.PerformClick()
                Case Windows.Forms.Keys.A
                    T_SelectAll.PerformClick()
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Formatted once for the same reason as fGrid; the row selector width is set on band 0 before
    ''' the stored layout is applied.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then
            Exit Sub
        End If
        fGridProduct = True
        e.Layout.Bands(0).Override.RowSelectorWidth = 20

        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals

    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' Ctrl+Z opens the stored-layout editor for the detail grid; T_Layout does the same for
        ' Grid.
        If e.Control And e.KeyCode = Windows.Forms.Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            f.ShowDialog()
        End If
    End Sub
#End Region

#Region "Context Menu"
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub



    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As New FrmFind(Grid, 1)
        f.ShowDialog()
    End Sub

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    ''' <summary>
    ''' The same picker or edit choice as double-click, reached from the context menu.
    ''' </summary>
    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        If fShow Then
            Dim acRow As UltraGridRow = Grid.ActiveRow
            If Not acRow Is Nothing AndAlso acRow.Index <> -1 Then
                Id = acRow.Cells("s_ID").Value
                Me.Close()
            End If
        Else
            EDITITEM()
        End If
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        loadList()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

    Private Sub T_RefreshCTHX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        loadList()
    End Sub


    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        loadList()
    End Sub

    ''' <summary>
    ''' Prints the active order by its s_ID; nothing happens without a valid active row.
    ''' </summary>
    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        Dim acRow As UltraGridRow = Grid.ActiveRow
        If acRow Is Nothing Then
            Exit Sub
        ElseIf acRow.Index = -1 Then
            Exit Sub
        Else
            PrintOrder(acRow.Cells("s_ID").Value, True)
        End If

    End Sub
#End Region

End Class
