' Shows a modal dialog where the user ticks product groups in a grid and saves the choice. On load
' it creates the business object and binds the grid to the group table it returns for m_CPUID. The
' layout handler then hides all columns except four. A header checkbox can tick or untick every
' row at once. OK passes the whole table back for m_CPUID, and only when that save succeeds does
' it set fOK and close the form, so ShowForm returns True only after a successful save.
Imports TorbeVia.Ulti.Common
Imports TorbeVia.BLL
Public Class frmSelectGroupOption
    Private WithEvents bObj As B_OptionSelectProduct
    ''' <summary>
    ''' Stays False unless bntOK's save succeeds, so closing the dialog any other way makes ShowForm
    ''' return False.
    ''' </summary>
    Dim fOK As Boolean = False
    Public Function ShowForm() As Boolean
        ' ShowDialog blocks until the form closes, so fOK is read only after OK or any other
        ' close.
        Me.ShowDialog()
        Return fOK
    End Function
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Created before binding because both the group list and the _errorRaise event come from
        ' this object; WithEvents hooks the handler on assignment.
        bObj = New B_OptionSelectProduct()

        SetInfoTitle(Me, "")
        '*******************************************
        'Binding control 
        Grid.DataSource = bObj.getListProductGroup(m_CPUID)

        '*******************************************

        '*******************************************
        'Binding events 

        AddHandler Grid.KeyDown, AddressOf GridKeyDown2
        '*******************************************

    End Sub
    ''' <summary>
    ''' Any error the business object raises appears as a critical message box; bntOK then stays
    ''' open because the update returns False.
    ''' </summary>
    Private Sub bObj__errorRaise(ByVal messege As String) Handles bObj._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    '**********************************************
    Private Sub GridGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        Dim ColPosition As Integer = 0
        Dim i As Integer
        ' Hiding every column first keeps extra columns in the bound table invisible; the four
        ' shown below are looked up by key, so those names must be in the table.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        '0 
        ColPosition = 0
        e.Layout.Bands(0).Columns("IsSelect").Hidden = False
        ' Only IsSelect is editable and a tab stop; the other columns use RowSelect, so clicking
        ' them selects the row instead of editing it.
        e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("IsSelect").Header.Caption = "Chọn"
        e.Layout.Bands(0).Columns("IsSelect").TabStop = True
        e.Layout.Bands(0).Columns("IsSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("IsSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("IsSelect").Header.VisiblePosition = ColPosition
        e.Layout.Bands(0).Columns("IsSelect").Width = 50
        ColPosition = ColPosition + 1
        '1
        e.Layout.Bands(0).Columns("Nganhhang").Hidden = False
        e.Layout.Bands(0).Columns("Nganhhang").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("Nganhhang").Header.Caption = "Ngành"
        e.Layout.Bands(0).Columns("Nganhhang").TabStop = False
        e.Layout.Bands(0).Columns("Nganhhang").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Nganhhang").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Nganhhang").Header.VisiblePosition = ColPosition
        e.Layout.Bands(0).Columns("Nganhhang").Width = 100
        '2
        ColPosition = ColPosition + 1
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Header.Caption = "Mã nhóm"
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").TabStop = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Header.VisiblePosition = ColPosition
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Width = 100
        '3
        ColPosition = ColPosition + 1
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên nhóm"
        e.Layout.Bands(0).Columns("s_Name").TabStop = False
        e.Layout.Bands(0).Columns("s_Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        ' s_Name gets no width, so it keeps the grid's own sizing.
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = ColPosition

    End Sub

    Private Sub bntOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntOK.Click
        Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        ' Update commits a pending cell edit, such as a just-ticked IsSelect, to its DataRow
        ' before the table is saved; the Index and IsDataRow checks skip non-data rows.
        If Not Row Is Nothing AndAlso Row.Index <> -1 AndAlso Row.IsDataRow Then
            Row.Update()
        End If
        Dim dt As DataTable = Grid.DataSource
        ' With nothing bound, OK does nothing and the dialog stays open.
        If dt Is Nothing Then

        Else
            ' On failure the form stays open with fOK False, so the user can retry or close.
            If Not bObj.UpdateProductGroupSelected(m_CPUID, dt) Then
                Return
            End If
            fOK = True
            Me.Close()
        End If
    End Sub

    Private Sub ChSelectGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChSelectGroup.CheckedChanged
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then

        Else
            ' Overwrites every individual tick with the checkbox state; an empty table changes
            ' nothing, and the grid shows the new values through its binding.
            For Each R As DataRow In dt.Rows
                R("IsSelect") = ChSelectGroup.Checked
            Next
        End If
    End Sub
End Class
