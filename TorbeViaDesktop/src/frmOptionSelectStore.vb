' Modal dialog that lists the stores returned for m_CPUID in a grid, lets the user tick them one
' by one or all at once, and saves the ticks through B_OptionSelectStore. ShowForm blocks on
' ShowDialog and then returns fOK. Only the OK handler sets fOK, and only after
' UpdateStoreSelected succeeds, so closing the dialog any other way returns False. The grid's
' DataTable is the shared state: the check-all box and the save both read and write it directly.
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports TorbeVia.BLL
Public Class frmOptionSelectStore

    Private WithEvents bObj As B_OptionSelectStore
    ''' <summary>
    ''' Result of the dialog; it stays False unless saving succeeded.
    ''' </summary>
    Dim fOK As Boolean = False
    Public Function ShowForm() As Boolean
        Me.ShowDialog()
        Return fOK
    End Function

    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bObj = New B_OptionSelectStore
        SetInfoTitle(Me, "")
        ' The list is loaded for m_CPUID, and the same key is passed back to UpdateStoreSelected
        ' when saving.
        Grid.DataSource = bObj.getListStore(m_CPUID)
        AddHandler Grid.KeyDown, AddressOf GridKeyDown2
    End Sub

    Private Sub Frm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Shows any error raised by the business object as a critical message box.
    ''' </summary>
    Private Sub bObj__errorRaise(ByVal messege As String) Handles bObj._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
        Exit Sub
    End Sub
#Region "Grid"

    Private Sub GridGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Every column is hidden first, so only the three columns set up below are shown, placed
        ' at positions 0, 1 and 2 through col.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        Dim col As Integer = 0

        ' IsSelect is the only column that can be edited or reached with Tab; clicking the other
        ' columns only selects the row.
        e.Layout.Bands(0).Columns("IsSelect").Hidden = False
        e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("IsSelect").Header.Caption = "Chọn"
        e.Layout.Bands(0).Columns("IsSelect").TabStop = True
        e.Layout.Bands(0).Columns("IsSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("IsSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("IsSelect").Header.VisiblePosition = col
        e.Layout.Bands(0).Columns("IsSelect").Width = 50
        col += 1

        e.Layout.Bands(0).Columns("s_Store_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Store_ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Store_ID").Header.Caption = "Mã kho"
        e.Layout.Bands(0).Columns("s_Store_ID").TabStop = False
        e.Layout.Bands(0).Columns("s_Store_ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Store_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Store_ID").Header.VisiblePosition = col
        e.Layout.Bands(0).Columns("s_Store_ID").Width = 100
        col += 1

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên kho"
        e.Layout.Bands(0).Columns("s_Name").TabStop = False
        e.Layout.Bands(0).Columns("s_Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = col

    End Sub
#End Region
    Private Sub bntOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntOK.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        ' Commits a pending edit on the active row to the DataTable, so a tick still being edited
        ' is included in the save.
        If Not row Is Nothing AndAlso row.Index <> -1 AndAlso row.IsDataRow Then
            row.Update()
        End If
        Dim dt As DataTable = Grid.DataSource
        ' With no data source, nothing is saved and the dialog stays open.
        If dt Is Nothing Then

        Else
            ' On failure, returns without closing, leaving fOK False.
            If Not bObj.UpdateStoreSelected(m_CPUID, dt) Then
                Exit Sub
            End If
            fOK = True
            Me.Close()
        End If
    End Sub

    Private Sub ChSelectGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChSelectGroup.CheckedChanged
        Dim dt As DataTable = Grid.DataSource
        If dt Is Nothing Then

        Else
            ' Sets every row to the check-all state, overwriting individual ticks both when it is
            ' checked and when it is unchecked.
            For Each row As DataRow In dt.Rows
                row.Item("IsSelect") = ChSelectGroup.Checked
            Next
        End If
    End Sub
End Class
