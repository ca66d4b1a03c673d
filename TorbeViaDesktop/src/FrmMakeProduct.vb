' Shows a grid of material rows from BProduct.getListIsMaterial so the user can tick materials,
' enter a quantity for each, and enter a whole-number sample count. Callers use the ShowDialog
' overload: it seeds ArrM and fslmau, Load marks the matching rows, and only btnSave rebuilds ArrM
' and fslmau from the ticked rows. The overload then hands both back. Closing any other way
' returns the list that was passed in, and the sample count as it was before the dialog opened.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti

Public Class FrmMakeProduct
    Private s_ID As String
    ''' <summary>
    ''' Stays False until Load has recorded the starting size, so Resize ignores the events fired
    ''' while the form is first laid out.
    ''' </summary>
    Private fRe As Boolean = False
    ''' <summary>
    ''' Form width and height at the last handled Resize; each resize moves buttons by the
    ''' difference from these values.
    ''' </summary>
    Dim dW As Long
    Dim dH As Long
    Private WithEvents clsp As New BProduct
    ''' <summary>
    ''' The selected materials. On entry it holds the caller's list; after a save it holds a new
    ''' list built from the ticked rows.
    ''' </summary>
    Dim ArrM As IList(Of MPR_MakeProduct)
    ''' <summary>
    ''' Sample count; 0 means none was supplied.
    ''' </summary>
    Dim fslmau As Double = 0
    Dim fGrid As Boolean = False
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Sub New(ByVal sProductID As String)
        MyBase.New()
        InitializeComponent()
        s_ID = sProductID

    End Sub
    ''' <summary>
    ''' Starts the form with a sample count; ShowDialog keeps it when its own slmau is 0.
    ''' </summary>
    Sub New(ByVal sProductID As String, ByVal slmau As Double)
        MyBase.New()
        InitializeComponent()
        s_ID = sProductID
        fslmau = slmau
    End Sub
    Private Sub clsp__errorRaise(ByVal message As String) Handles clsp._errorRaise
        MsgBox(message, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' slmau is ByRef and is always overwritten on return. For example, after New(id, 5) and a call
    ''' with slmau = 0, the caller gets 5 back even if the user cancels.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal arr As IList(Of MPR_MakeProduct), ByRef slmau As Double) As IList(Of MPR_MakeProduct)
        ArrM = arr

        If slmau <> 0 Then
            fslmau = slmau
        End If

        ' Blocks until the form closes; ArrM and fslmau are only replaced by btnSave_Click in the
        ' meantime.
        ShowDialog()

        slmau = fslmau
        Return ArrM
    End Function
    ''' <summary>
    ''' Runs on every activation, including return from the find and grid-format dialogs. Once the grid
    ''' holds a table it is kept; otherwise it binds a freshly loaded table whose ticks and quantities
    ''' come from ArrM, which changes only on save.
    ''' </summary>
    Private Sub FrmMakeProduct_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Grid.DataSource IsNot Nothing Then Exit Sub
        Dim dt As DataTable = clsp.getListIsMaterial
        Dim row() As DataRow
        If ArrM IsNot Nothing Then
            For Each item As MPR_MakeProduct In ArrM
                row = dt.Select("s_ID='" + item.s_Product_ID_1.Replace("'", "''") + "'")
                If row.Length > 0 Then
                    row(0)("isSelect") = True
                    row(0)("Qty") = item.f_Qty
                End If
            Next
        End If
        Grid.DataSource = dt
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub FrmMakeProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Esc closes, F2 saves, F3 opens the find dialog and Ctrl+L opens the language-format
        ' form.
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.KeyCode = Keys.F2 Then btnSave.PerformClick()
        If e.KeyCode = Keys.F3 Then
            Dim f As New FrmFind(Grid, m_Lang)
            f.ShowDialog()
            f.Dispose()
        End If
        If e.Control = True Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub

    Private Sub FrmMakeProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Language 1 keeps the designer captions; any other value relabels the form and ctMenu.
        If m_Lang <> 1 Then LoadLang(m_Lang)
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Dim dt As DataTable = clsp.getListIsMaterial
        Dim row() As DataRow
        If ArrM IsNot Nothing Then
            For Each item As MPR_MakeProduct In ArrM
                ' Apostrophes are doubled so IDs containing quotes stay valid in the filter;
                ' O'Neil becomes 's_ID='O''Neil''. A list item whose ID is not in the table is
                ' silently skipped.
                row = dt.Select("s_ID='" + item.s_Product_ID_1.Replace("'", "''") + "'")
                If row.Length > 0 Then
                    row(0)("isSelect") = True
                    row(0)("Qty") = item.f_Qty
                End If
            Next
        End If
        txtslmau.Text = fslmau
        Grid.DataSource = dt
        ' If this changes the box, CheckedChanged runs and narrows the view to ticked rows.
        CheckBox1.Checked = False
        dW = Me.Width
        dH = Me.Height
        fRe = True
    End Sub
    Private Sub FrmImportData_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If fRe Then
            ' Only the width difference is applied: growing the form by 40 pixels shifts btnExit
            ' and Button1 right by 40, keeping them anchored to the right edge.
            Dim w As Integer = Me.Width - dW
            Dim h As Integer = Me.Height - dH
            btnExit.Left = btnExit.Left + w
            Button1.Left = Button1.Left + w
            dW = Me.Width
            dH = Me.Height
        End If
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub
    Private Function CheckOK() As Boolean
        Dim so As Integer
        ' The sample count must parse as an Integer, so a value such as 2.5 is rejected before
        ' saving.
        If Integer.TryParse(txtslmau.Text, so) = False Then
            MsgBox("Số lượng mẫu phải là số nguyên !")
            txtslmau.Focus()
            Return False
        End If

        Return True
    End Function
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If CheckOK() = False Then Exit Sub
        fslmau = CDbl(txtslmau.Text)
        Dim dt As DataTable = Grid.DataSource
        ' DataTable.Select ignores DefaultView.RowFilter, so ticked rows hidden by the current
        ' view are still saved.
        Dim row() As DataRow = dt.Select("isSelect=true")
        ArrM = New List(Of MPR_MakeProduct)
        For Each r As DataRow In row
            Dim it As New MPR_MakeProduct
            ' An empty Qty is saved as 0, and the value is stored after formatting with
            ' m_strFormatCur.
            it.f_Qty = Format(CDbl(IsNull(r("Qty"), 0)), m_strFormatCur)
            it.s_Product_ID_1 = r("s_ID")
            it.s_Name = r("s_Name")
            ArrM.Add(it)
        Next
        Me.Close()
    End Sub
    Private Sub bntFind_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As New FrmFind(Grid, m_Lang)
        f.ShowDialog()
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then Exit Sub
        If CheckBox1.Checked = False Then
            ' Unchecked shows only ticked rows; checked clears the filter and shows every
            ' material.
            dt.DefaultView.RowFilter = "isSelect=true"
        Else
            dt.DefaultView.RowFilter = ""
        End If
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        UltraCellChange(e)
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Column setup and the saved layout are applied only on the first InitializeLayout,
        ' although the grid may be bound more than once.
        If fGrid Then Exit Sub
        fGrid = True
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Me.Grid, m_Lang)
        ' CellSelect lets a single click enter the Qty and isSelect cells; the MistyRose
        ' background marks Qty as the column to fill in.
        e.Layout.Bands(0).Columns("Qty").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("Qty").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("Qty").CellAppearance.BackColor = Color.MistyRose
        e.Layout.Bands(0).Columns("isSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
    End Sub

    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.KeyCode = Keys.Apps Then
            ' ContextMenuStrip.Show(x, y) takes screen coordinates, so the menu opens at a fixed
            ' screen point, not next to the grid.
            ctMenu.Show(500, 500)
        End If
    End Sub

    Private Sub TìmKiếmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TìmKiếmToolStripMenuItem.Click
        Dim f As New FrmFind(Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub txtslmau_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtslmau.KeyPress
        Dim kc As Short = Asc(e.KeyChar)
        ' Enter (code 13) is passed through untouched; any other key goes to the shared validator.
        ' The key is suppressed when kc comes back as 0.
        If kc <> 13 Then
            clsu.UltraTextBox_KeyPress(kc, txtslmau)
            If kc = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtslmau_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtslmau.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtslmau)
        ' A sample count of 0 is replaced by 1, so the box does not keep a zero after an edit.
        If CDbl(txtslmau.Text) = 0 Then txtslmau.Text = 1
    End Sub

End Class
