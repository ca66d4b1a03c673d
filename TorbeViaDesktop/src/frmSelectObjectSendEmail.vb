Public Class frmSelectObjectSendEmail
    ''' <summary>
    ''' The business object supplies the group and object lists and saves email edits; WithEvents
    ''' lets its _errorRaise event reach b__errorRaise below.
    ''' </summary>
    Dim WithEvents b As New BLL.B_SelectObjectSendEmail
    ''' <summary>
    ''' Picks the mode: True means one email is chosen by double-click or OK on the active row;
    ''' False means several are ticked in the IsSelect column.
    ''' </summary>
    Dim bOne As Boolean = False
    ''' <summary>
    ''' Result handed back by showForm; it stays empty when the dialog is closed without confirming.
    ''' </summary>
    Dim sReturn As String = ""
    Dim fOK As Boolean = False
    ''' <summary>
    ''' The mode is stored before ShowDialog so that Load and InitializeLayout see it; the call
    ''' blocks until the form closes and then returns whatever sReturn holds.
    ''' </summary>
    Public Function showForm(ByVal IsOne As Boolean) As String
        bOne = IsOne
        Me.ShowDialog()
        Return sReturn
    End Function

    Private Sub frmSelectObjectSendEmail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        cboGroup.DisplayMember = "Name"
        cboGroup.ValueMember = "ID"
        ' DisplayMember and ValueMember are set before DataSource so the combo binds with them
        ' from the start.
        cboGroup.DataSource = b.getListGroupObject()
        Grid.DataSource = b.getListObject()
        ' This attaches GridKeyDown at runtime in addition to the Handles-bound Grid_KeyDown, so
        ' both run on each key press.
        AddHandler Grid.KeyDown, AddressOf GridKeyDown
    End Sub

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        ' The grid's source is used as a DataTable, and filtering its DefaultView narrows the rows
        ' the grid shows.
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Exit Sub
        ' Skips the filter while the combo has no selected value.
        If cboGroup.SelectedValue Is Nothing Then Exit Sub


        ' Single quotes are doubled so the value stays one literal; a group value O'Hara becomes
        ' GroupID='O''Hara'. An empty value clears the filter and shows every row.
        Dim gr As String = CStr(cboGroup.SelectedValue)
        If gr <> "" Then
            dt.DefaultView.RowFilter = "GroupID='" & gr.Replace("'", "''") & "'"
        Else
            dt.DefaultView.RowFilter = Nothing
        End If
    End Sub

    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        ' Ignores header, template and group-by rows, which have no data cells to save.
        If e.Cell.Row Is Nothing OrElse e.Cell.Row.Index = -1 OrElse Not e.Cell.Row.IsDataRow Then Exit Sub
        Dim sID As String = CStr(e.Cell.Row.Cells("s_ID").Value)
        Dim Email As String = Convert.ToString(e.Cell.Row.Cells("Email").Value)
        Dim nType As Integer = CInt(e.Cell.Row.Cells("nType").Value)
        ' Any committed cell edit, including ticking IsSelect, writes the row's current Email and
        ' nType back through UpdateEmail, keyed by s_ID.
        b.UpdateEmail(sID, Email, nType)
    End Sub

    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        If bOne AndAlso Not e.Row Is Nothing AndAlso e.Row.Index <> -1 AndAlso e.Row.IsDataRow Then
            ' Commits pending edits so the Email read next is the value just typed.
            e.Row.Update()
            sReturn = e.Row.Cells("Email").Value.ToString()
            fOK = True
            Me.Close()
        End If
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' When the ID column key does not match "ID" ignoring case, the saved layout from
        ' FormatGridFromDB is used instead of the fixed layout below.
        If e.Layout.Bands(0).Columns("ID").Key.ToLower <> "ID".ToLower Then
            clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
            Exit Sub
        End If

        ' Every column is hidden first, and only the ones set up below are shown again.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        ' iRow is the next visible position. In multi-select mode IsSelect takes 0, so ID, Name
        ' and Email get 1, 2 and 3; in single mode they get 0, 1 and 2.
        Dim iRow As Integer = 0
        If Not bOne Then
            e.Layout.Bands(0).Columns("IsSelect").Hidden = False
            e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            e.Layout.Bands(0).Columns("IsSelect").Header.Caption = "Chọn"
            e.Layout.Bands(0).Columns("IsSelect").TabStop = True
            e.Layout.Bands(0).Columns("IsSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("IsSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("IsSelect").Header.VisiblePosition = iRow
            e.Layout.Bands(0).Columns("IsSelect").Width = 50
            iRow += 1
        End If

        e.Layout.Bands(0).Columns("ID").Hidden = False
        e.Layout.Bands(0).Columns("ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("ID").Header.Caption = "Mã"
        e.Layout.Bands(0).Columns("ID").TabStop = False
        e.Layout.Bands(0).Columns("ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("ID").Header.VisiblePosition = iRow
        e.Layout.Bands(0).Columns("ID").Width = 100
        iRow += 1

        e.Layout.Bands(0).Columns("Name").Hidden = False
        e.Layout.Bands(0).Columns("Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("Name").Header.Caption = "Tên"
        e.Layout.Bands(0).Columns("Name").TabStop = False
        e.Layout.Bands(0).Columns("Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Name").Header.VisiblePosition = iRow
        e.Layout.Bands(0).Columns("Name").Width = 150
        iRow += 1

        e.Layout.Bands(0).Columns("Email").Hidden = False
        ' Email is editable in place, which is what makes AfterCellUpdate save changes.
        e.Layout.Bands(0).Columns("Email").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("Email").Header.Caption = "Email"
        e.Layout.Bands(0).Columns("Email").TabStop = True
        e.Layout.Bands(0).Columns("Email").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Email").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Email").Header.VisiblePosition = iRow
        ' Email is the last visible column, so it stretches to fill the remaining width.
        Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens the grid format dialog for this form.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim Frm As New Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            Frm.ShowDialog()
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Not Grid.ActiveRow Is Nothing AndAlso Grid.ActiveRow.Index <> -1 AndAlso Grid.ActiveRow.IsDataRow Then
            ' Commits the active row so a checkbox or email just edited reaches the DataTable
            ' before it is read.
            Grid.ActiveRow.Update()
        End If
        If Not bOne Then
            Dim dt As DataTable = Grid.DataSource
            If dt Is Nothing Then Exit Sub
            ' With a@x and b@y ticked, the loop builds "a@x;b@y;" and the trailing semicolon is
            ' cut, giving "a@x;b@y". If nothing is ticked, the result is "".
            Dim r As DataRow() = dt.Select("IsSelect=True")
            sReturn = ""
            For Each m As DataRow In r
                sReturn += m("Email") & ";"
            Next
            If sReturn <> "" Then
                sReturn = sReturn.Substring(0, sReturn.Length - 1)
            End If
        Else
            If Not Grid.ActiveRow Is Nothing AndAlso Grid.ActiveRow.Index <> -1 AndAlso Grid.ActiveRow.IsDataRow Then
                sReturn = Grid.ActiveRow.Cells("Email").Value.ToString()
            Else
                ' In single mode with no active data row, the dialog stays open.
                Exit Sub
            End If
        End If
        fOK = True
        Me.Close()
    End Sub

    Private Sub btnAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAll.Click
        For Each m As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows
            ' Each row is updated right away so the DataTable holds the tick when OK runs its
            ' Select.
            m.Cells("IsSelect").Value = True
            m.Update()
        Next
    End Sub

    Private Sub btnNoAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNoAll.Click
        For Each m As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows
            ' The same commit step as Select All, here clearing the ticks.
            m.Cells("IsSelect").Value = False
            m.Update()
        Next
    End Sub

End Class
