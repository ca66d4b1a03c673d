' A WinForms editor for the stored column display settings of a grid, with a live preview. After
' an entry is picked in cboGroup, Button4 loads that entry's settings rows into Grid and, if a
' query was typed, runs the query into GridData. Button2 applies the settings rows to GridData's
' columns, and Button3 copies GridData's current column layout back into the settings rows.
' Button1 saves the settings table through the one B_FormatGrid instance, whose error event is
' shown as a message.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL

Public Class frmFormatwebdisplay

    ''' <summary>
    ''' Single business object used for loading functions, formats and query data and for saving;
    ''' its _errorRaise event is routed to a message box.
    ''' </summary>
    Private WithEvents b As New B_FormatGrid

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
    ''' <summary>
    ''' Any edit to a cell other than IsChange sets the row's hidden IsChange flag, which Button1
    ''' clears again after a successful save.
    ''' </summary>
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        Dim oRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        ' Index -1 excludes rows that are not data rows, such as the add-row.
        If oRow Is Nothing OrElse oRow.Index = -1 Then Exit Sub
        Select Case e.Cell.Column.Key
            Case "IsChange" : Exit Sub
        End Select

        If Not oRow.Cells("IsChange").Value Then
            oRow.Cells("IsChange").Value = True
        End If
    End Sub

    Private fGrid As Boolean = False
    ''' <summary>
    ''' Hides the key and change-flag columns, then applies the stored formatting looked up by this
    ''' form's name.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        'Ẩn cột
        With e.Layout.Bands(0)
            .Columns("s_ID").Hidden = True
            .Columns("IsChange").Hidden = True
        End With
        clsuf.FormatGridFromDB(Me.Name, sender, 1)
    End Sub
    Private Sub frmFormatwebdisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call SetInfoTitle(Me)


        With cboGroup
            .DisplayMember = "fulltext"
            .ValueMember = "fulltext"
        End With

        ' Both display and value use fulltext, though that column is hidden in the dropdown
        ' layout; LoadInfo later reads Functionkey and GridKey from the active row and uses the
        ' value as GridData's name.
        cboGroup.DataSource = b.getFunction
        AddHandler Grid.KeyDown, AddressOf GridKeyDown2
        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the layout editor for Grid without blocking; the GridData handler below opens
    ''' the same editor modally.
    ''' </summary>
    Private Sub Grid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            f.Show()
        End If
    End Sub


 

    Private Sub GridData_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridData.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            f.ShowDialog()
        End If
    End Sub

    Private Sub cboGroup_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        e.Layout.Bands(0).Columns("fulltext").Hidden = True
    End Sub

    Private Sub cboGroup_ValueChanged(sender As Object, e As System.EventArgs) Handles cboGroup.ValueChanged

    End Sub
    ''' <summary>
    ''' Does nothing without an active combo row, and runs the preview query only when txtQuery is
    ''' not empty, so GridData otherwise keeps its previous data.
    ''' </summary>
    Private Sub LoadInfo()
        If Not cboGroup.ActiveRow Is Nothing Then
            With cboGroup.ActiveRow
                Grid.DataSource = b.LoadFormat(.Cells("Functionkey").Value.ToString, .Cells("GridKey").Value.ToString)
                Dim GridKeyData As String = cboGroup.Value.ToString
                Dim qrtData As String = txtQuery.Text
                If qrtData <> "" Then
                    ' The rename happens before binding, so the InitializeLayout raised by the new
                    ' DataSource passes the renamed grid to FormatGridFromDB.
                    GridData.Name = GridKeyData
                    GridData.DataSource = b.getData(qrtData)
                End If
            End With
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' UpdateData commits pending cell edits into the bound DataTable before it is saved.
        Grid.UpdateData()
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Exit Sub
        If b.Save(dt) Then
            ShowMsgInfo("Done", "Thông báo")
            For Each oItem As DataRow In dt.Rows
                ' Fields of deleted rows cannot be written, so only the remaining rows have
                ' IsChange reset.
                If Not oItem.RowState = DataRowState.Deleted Then
                    oItem("Ischange") = False
                End If
            Next
            Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.RefreshDisplay)
        End If
    End Sub
    Private Sub GridData_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridData.InitializeLayout
        clsuf.FormatGridFromDB(Me.Name, sender, 1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        'Luu xuong grid B
        Try
            If Not Grid.DataSource Is Nothing AndAlso Not GridData.DataSource Is Nothing Then
                Dim dt As DataTable = Grid.DataSource, dtData As DataTable = GridData.DataSource
                ' Each settings row whose FieldName matches a preview column sets that column's
                ' caption, visibility, position and width. A null Position or Size becomes 0
                ' through IsNull, so a null Size gives width 0. A non-empty s1 hides the column
                ' whatever Visible says.
                For Each oitem As DataRow In dt.Rows
                    Dim ColName As String = oitem("FieldName").ToString, hide As String = oitem("s1").ToString
                    If dtData.Columns.Contains(ColName) Then
                        With GridData.DisplayLayout.Bands(0)
                            .Columns(ColName).Header.Caption = oitem("Caption").ToString
                            .Columns(ColName).Hidden = Not oitem("Visible")
                            .Columns(ColName).Header.VisiblePosition = IsNull(oitem("Position"), 0)
                            .Columns(ColName).Width = IsNull(oitem("Size"), 0)
                            If hide <> "" Then .Columns(ColName).Hidden = True
                        End With
                    End If
                Next


            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As System.EventArgs) Handles Button3.Click
        'luu xuong grid A
        Try
            If Not Grid.DataSource Is Nothing AndAlso Not GridData.DataSource Is Nothing Then
                Dim dt As DataTable = Grid.DataSource, dtData As DataTable = GridData.DataSource
                For Each newCol As Infragistics.Win.UltraWinGrid.UltraGridColumn In GridData.DisplayLayout.Bands(0).Columns
                    ' Single quotes are doubled for the Select filter, so key a'b becomes
                    ' FieldName='a''b'. Only the first match is updated, and preview columns with
                    ' no settings row are skipped.
                    Dim orow() = dt.Select("FieldName='" + newCol.Key.Replace("'", "''") + "'")
                    If orow.Length > 0 Then
                        With orow(0)
                            ' The row is flagged as changed so it is treated like a hand-edited
                            ' row when saved.
                            .Item("IsChange") = True
                            .Item("Caption") = newCol.Header.Caption
                            .Item("Position") = newCol.Header.VisiblePosition
                            .Item("Visible") = Not newCol.Hidden
                            .Item("Size") = newCol.Width
                        End With
                    End If
                Next
                Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.RefreshDisplay)
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    Private Sub Button4_Click(sender As Object, e As System.EventArgs) Handles Button4.Click
        LoadInfo()
    End Sub

    ''' <summary>
    ''' Passes whatever txtHelp holds to the shell to open, and any failure is ignored silently.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start(txtHelp.Text)
        Catch ex As Exception

        End Try
    End Sub

End Class
