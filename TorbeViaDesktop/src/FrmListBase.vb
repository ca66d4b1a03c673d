Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' What the simple list screens (banks, currencies, employees, departments, ...) share, as
''' FrmContact does it: the grid of the BLL's getList, add, edit and delete through the entry
''' form and the BLL, guarded by the user's rights on FuncID. Opened with ShowDialog(True) the
''' list picks: a double-click closes it and returns the row's key.
''' </summary>
Public Class FrmListBase
    Protected FuncID As Integer = 0
    Protected KeyColumn As String = "s_ID"
    Protected fSelect As Boolean = False
    Private sSelect As String = ""
    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False
    Private f_SecD As Boolean = False
    Private fGrid As Boolean = False
    ' The period of a dated list, shown above the grid by AddPeriod.
    Protected dtFrom As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Value = Today.AddDays(-7)}
    Protected dtTo As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Value = Today}

    ''' <summary>The rows of the list.</summary>
    Protected Overridable Function GetList() As DataTable
        Return Nothing
    End Function
    ''' <summary>Opens the entry form empty; the key saved, or "" when nothing was saved.</summary>
    Protected Overridable Function AddItem() As String
        Return ""
    End Function
    ''' <summary>Opens the entry form on row ID; "" when nothing was saved.</summary>
    Protected Overridable Function EditItem(ByVal ID As String) As String
        Return ""
    End Function
    ''' <summary>False when other data still uses row ID.</summary>
    Protected Overridable Function CheckDelete(ByVal ID As String) As Boolean
        Return True
    End Function
    Protected Overridable Function DeleteItem(ByVal ID As String) As Boolean
        Return False
    End Function

    Public Overloads Function ShowDialog(ByVal f_Select As Boolean) As String
        fSelect = f_Select
        Me.ShowDialog()
        Return sSelect
    End Function

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub FrmListBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If UltraLabel1.Text = "" Then UltraLabel1.Text = Me.Text
        SetInfoTitle(Me, UltraLabel1.Text)
        If LabelBottom.Text = "" Then LabelBottom.Text = m_strLableList
        Security()
        LoadList()
    End Sub

    Private Sub Security()
        If FuncID = 0 Then
            f_SecA = True : f_SecE = True : f_SecD = True
        Else
            Dim UserPermit As Model.MFuncRight = getPermitFunc(m_UIDLogin, FuncID)
            f_SecA = UserPermit.A
            f_SecE = UserPermit.U
            f_SecD = UserPermit.D
        End If
        btnAdd.Enabled = f_SecA
        btnEdit.Enabled = f_SecE
        btnDel.Enabled = f_SecD
        T_Add.Enabled = f_SecA
        T_Edit.Enabled = f_SecE
        T_DEL.Enabled = f_SecD
    End Sub

    ''' <summary>Shows the controls given, the period and a Xem button that reloads the list above the grid.</summary>
    Protected Sub AddPeriod(ByVal ParamArray before() As Control)
        Dim btnView As New Button With {.Text = "Xem"}
        AddHandler btnView.Click, Sub() LoadList()
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        pnl.Controls.AddRange(before)
        pnl.Controls.AddRange(New Control() {New Label With {.Text = "Từ ngày", .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)}, dtFrom, _
                                             New Label With {.Text = "Đến ngày", .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)}, dtTo, btnView})
        Me.Controls.Add(pnl)
        pnl.BringToFront()
        Grid.BringToFront()
    End Sub

    ''' <summary>Reloads the rows and activates again the row that was active.</summary>
    Protected Sub LoadList()
        Dim sID As String = ActiveID()
        Grid.DataSource = GetList()
        For Each r As UltraGridRow In Grid.Rows
            If sID <> "" AndAlso IsNull(r.Cells(KeyColumn).Value, "").ToString = sID Then
                r.Activate()
                Exit Sub
            End If
        Next
        If Grid.Rows.Count > 0 Then Grid.Rows(0).Activate()
    End Sub

    Private Function ActiveID() As String
        Dim r As UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 OrElse Grid.DataSource Is Nothing Then Return ""
        Return IsNull(r.Cells(KeyColumn).Value, "").ToString
    End Function

    Private Sub ADDNew()
        If Not f_SecA Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim s As String = AddItem()
        If s <> "" Then LoadList()
    End Sub

    Private Sub Edit()
        If Not f_SecE Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim sID As String = ActiveID()
        If sID = "" Then Exit Sub
        If EditItem(sID) <> "" Then LoadList()
    End Sub

    ''' <summary>
    ''' Deletes the selected rows (the active one when at most one is selected), after one question;
    ''' stops at the first row still in use or not deleted.
    ''' </summary>
    Private Sub DEL()
        If Not f_SecD Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim ids As New List(Of String)
        If Grid.Selected.Rows.Count <= 1 Then
            Dim sID As String = ActiveID()
            If sID <> "" Then ids.Add(sID)
        Else
            For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                ids.Add(Grid.Selected.Rows(i).Cells(KeyColumn).Value.ToString)
            Next
        End If
        If ids.Count = 0 Then Exit Sub
        If ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        For Each sID As String In ids
            If Not CheckDelete(sID) Then
                ShowMsg(m_DataRelation, m_MsgCaption)
                Exit For
            End If
            If Not DeleteItem(sID) Then
                ShowMsg(m_DelError, m_MsgCaption)
                Exit For
            End If
            UpdateEvent(m_UIDLogin, Me.Text & ": " & sID, TypeEvents.Delete)
        Next
        LoadList()
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If ActiveID() = "" Then Exit Sub
        If fSelect Then
            PickActive()
        Else
            Edit()
        End If
    End Sub

    ''' <summary>Closes the list returning the active row's key.</summary>
    Protected Sub PickActive()
        Dim sID As String = ActiveID()
        If sID = "" Then Exit Sub
        sSelect = sID
        Me.Close()
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    ''' <summary>A right click activates the row under the mouse and opens the menu.</summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Dim aElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        Dim row As UltraGridRow = Nothing
        If aElement IsNot Nothing Then row = CType(aElement.GetContext(GetType(UltraGridRow)), UltraGridRow)
        If row IsNot Nothing AndAlso row.IsDataRow Then row.Activated = True
        ctMenu.Show(Grid, e.Location)
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5 : LoadList()
            Case Keys.F6 : Edit()
            Case Keys.Delete : If T_DEL.Visible Then DEL()
        End Select
    End Sub

    Private Sub Tool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click, btnEdit.Click, btnDel.Click, btnRefresh.Click, _
        T_Add.Click, T_Edit.Click, T_DEL.Click, T_Refresh.Click, T_Export.Click
        Select Case CType(sender, ToolStripItem).Name
            Case "btnAdd", "T_Add" : ADDNew()
            Case "btnEdit", "T_Edit" : Edit()
            Case "btnDel", "T_DEL" : DEL()
            Case "btnRefresh", "T_Refresh" : LoadList()
            Case "T_Export" : ExportExcel(Grid, "")
        End Select
    End Sub
End Class
