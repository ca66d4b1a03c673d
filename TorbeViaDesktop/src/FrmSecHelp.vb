' Manages help entries through a grid and an entry panel used both to add new entries and to edit
' existing ones. On load it fills the parent-level combo, binds the grid, applies stored grid
' formatting and puts the next free ID from cls into the ID box. Double-clicking a row loads that
' entry into the panel and switches to update mode by checking ChUpdate and locking the ID. A
' successful save returns the panel to insert mode. Errors reported by either business object go
' to a single handler.
Imports TorbeVia.Model
Imports TorbeVia.BLL

Public Class FrmSecHelp
    Private WithEvents cls As New BFuncList
    Private WithEvents b As New BFuncRight
    Private ds As DataSet

    ''' <summary>
    ''' Handles _errorRaise from both cls and b, so any failure they report appears as a critical
    ''' message box.
    ''' </summary>
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise, b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub


    Private Sub FrmSecHelp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F2 saves through PerformClick, so the same validation as the button runs; Ctrl+V opens
        ' the grid layout dialog.
        If e.KeyCode = Keys.F2 Then bntSave.PerformClick()
        If e.Control Then
            If e.KeyCode = Keys.V Then btnEditScreen.PerformClick()
        End If
    End Sub

    Private Sub FrmSecHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        LoadGroup()
        Loadlist()
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        ' The ID box starts with the next free ID, so a new entry can be saved without typing one.
        Me.txtID.Text = CStr(cls.getNextIDHelp)
    End Sub

    Private Sub Loadlist()
        ds = b.getHelp
        ' If the DataSet is Nothing, the grid keeps its previous source.
        If Not ds Is Nothing Then Grid.DataSource = ds.Tables(0)
    End Sub

    Private Sub LoadGroup()
        Dim dr As DataRow
        Dim dt As DataTable
        dt = cls.getListHelp(1)
        ' A row with i_ID 0 and the name "None" is inserted first, so the combo offers no parent;
        ' saving with it gives Uplevel 0.
        dr = dt.NewRow
        dr("i_ID") = 0
        dr("s_Name") = "None"
        dt.Rows.InsertAt(dr, 0)
        cmbLevel.ValueMember = "i_ID"
        cmbLevel.DisplayMember = "s_Name"
        cmbLevel.DataSource = dt
    End Sub

    Sub DEL()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If (row Is Nothing) Then Exit Sub
        ' The method exits when there is no active row or the row's index is -1.
        If (row.Index = -1) Then Exit Sub

        ' Deletes only on Yes, and reloads the grid only if the delete reports success.
        If ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        If cls.DELETEDBHelp(CDbl(row.Cells("i_ID").Value)) Then
            Loadlist()
        End If
    End Sub

    Private Sub Edit()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If (row Is Nothing) Then Exit Sub
        If (row.Index = -1) Then Exit Sub

        Dim obj As MFuncList
        obj = cls.getInfoHelp(CInt(row.Cells("i_ID").Value))
        ' If getInfoHelp returns ID 0, the panel and mode stay unchanged.
        If obj.ID <> 0 Then
            ChUpdate.Checked = True
            Me.txtID.Text = CStr(obj.ID)
            Me.txtID.Enabled = False
            Me.txtName.Text = obj.Name
            Me.txtNote.Text = obj.Note
            Me.chValid.Checked = obj.valid
            Me.cmbLevel.SelectedValue = obj.Uplevel

        End If

    End Sub

    Private Sub btnEditScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditScreen.Click
        Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        frm.ShowDialog()
    End Sub

    Private Sub bntSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSave.Click

        If Me.txtName.Text.Trim = "" Then
            ShowMsg("Nhập tên chức năng trợ giúp !", "Thông báo")
            Me.txtName.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtID.Text) Then
            ShowMsgMultiLang("Giá trị không hợp lệ !", 112)
            Me.txtID.Focus()
            Exit Sub
        End If

        If Me.txtID.Text = "" Then Me.txtID.Text = "0"
        ' Duplicate IDs are checked only when inserting, because in update mode the ID box is
        ' locked to the loaded entry.
        If Not ChUpdate.Checked Then
            If cls.CheckDulHelp(CDbl(txtID.Text)) Then
                Me.txtID.Focus()
                ShowMsgMultiLang("ID bị trùng !", 113)
                Exit Sub
            End If
        End If

        Dim obj As New MFuncList
        obj.ID = CInt(Me.txtID.Text)
        obj.Name = Me.txtName.Text.Trim
        obj.Note = Me.txtNote.Text.Trim
        obj.Uplevel = CInt(Me.cmbLevel.SelectedValue)
        obj.valid = Me.chValid.Checked

        ' The ChUpdate flag is passed so the call knows which mode the panel is in; the panel is
        ' reset only on success.
        If cls.UPDATEDBHelp(obj, Me.ChUpdate.Checked) Then
            Me.txtID.Text = CStr(cls.getNextIDHelp)
            Me.txtID.Enabled = True
            Me.ChUpdate.Checked = False
            Me.txtNote.Text = ""
            Me.txtName.Text = ""
            Me.chValid.Checked = True

            ' The parent combo is rebuilt only for entries saved with Uplevel 0; the grid is
            ' always reloaded.
            If obj.Uplevel = 0 Then LoadGroup()
            Loadlist()
            Me.txtName.Focus()
        End If


    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DEL()
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Edit()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Alternate grid rows use the same system color as the form background.
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    Private Sub cmbLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
