' Runs a stock count by barcode scanning: each scanned code is resolved to a product, its quantity
' is posted at once through the check-store business object, and the grid's bound DataTable is
' patched in place instead of being reloaded. Typed grid edits flag their row through the IsChange
' column, and Save posts only the flagged rows before reloading. Delete removes the selected rows,
' the active row or the whole list, depending on the ChSelect checkbox. Errors raised by either
' business object appear through their _errorRaise events as message boxes. ShowForm opens the
' form modally and hands back the grid's table only when Select was used.
Imports System.Windows.Forms
Public Class FrmScandBarcodeCheckStore
    Dim WithEvents b As New TorbeVia.BLL.BCheckStore
    Dim WithEvents bPro As New TorbeVia.BLL.BProduct
    ''' <summary>
    ''' Ensures the grid layout is formatted only once, on the first InitializeLayout that has a
    ''' data source, so later reloads keep the same layout.
    ''' </summary>
    Dim fGrid As Boolean = False
#Region "Fun"
    Private Sub bPro__errorRaise(ByVal messege As String) Handles bPro._errorRaise
        ModMain.ShowMsg(messege, ModMain.m_MsgCaption)
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ModMain.ShowMsg(messege, ModMain.m_MsgCaption)
    End Sub
#End Region

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub FrmScandBarcodeCheckStore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.L
                    FormatLang()
            End Select
        End If
    End Sub
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        ModMain.clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    
    ''' <summary>
    ''' Ctrl+F1 opens help and stops there. Otherwise F5, Delete and F2 click the matching buttons,
    ''' so the keyboard runs the same handlers as the mouse. Control is not checked for these three
    ''' keys, so Ctrl+Delete also deletes.
    ''' </summary>
    Private Sub FrmScandBarcodeCheckStore_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(41)
            Exit Sub
        End If
        Select Case e.KeyCode
            Case Keys.F5
                btnRefresh.PerformClick()
            Case Keys.Delete
                btnDel.PerformClick()
            Case Keys.F2
                btnSave.PerformClick()
        End Select
    End Sub

    Private Sub FrmScandBarcodeCheckStore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Language 1 keeps the form as designed. Any other value relabels the controls first, so
        ' the title taken from UltraLabel1 is already translated.
        If m_Lang <> 1 Then
            LoadLang(m_Lang)
        End If
        SetInfoTitle(Me, UltraLabel1.Text)
        AddHandler Grid.KeyDown, AddressOf GridKeyDown2
        LoadList()
    End Sub

    Private Sub LoadList()
        Grid.DataSource = b.getListCheckStoreBarcode()
    End Sub

    ''' <summary>
    ''' An edit to any column except IsChange and s_ID marks its row for Save. Skipping IsChange
    ''' itself keeps the handler from reacting to its own assignment. Column keys are compared in
    ''' lower case.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        If e.Cell.Column.Key.ToLower = "ischange" OrElse e.Cell.Column.Key.ToLower = "s_id" Then
            Exit Sub
        End If
        With e.Cell.Row
            .Cells("IsChange").Value = True
        End With
    End Sub

    ''' <summary>
    ''' Invalid input in a cell does not raise the grid's own error. A localized message is shown,
    ''' and the cell goes back to its previous value.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        e.RaiseErrorEvent = False
        ModMain.ShowMsg(ModMain.clsLang.getLang(ModMain.m_Lang, 1641), ModMain.m_MsgCaption)
        e.RestoreOriginalValue = True
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Formatting waits until data is bound, because FormatGridFromDB needs the columns to
        ' exist.
        If Grid.DataSource Is Nothing Then Exit Sub
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = ModMain.m_sysColor
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains

        ModMain.clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    Private Sub txtBarCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarCode.KeyDown
        ' Only Enter on non-blank text triggers a scan. The quantity starts at 1 and is passed
        ' with the code to ModMain.PhantichCan. If that returns an empty string, the raw text is
        ' used as the barcode.
        If e.KeyCode = Keys.Enter And txtBarCode.Text.Trim <> "" Then
            Dim Soluong As Double = 1
          
            If txtBarCode.Text = "" Then Exit Sub
            Dim strbarcode As String = txtBarCode.Text
            strbarcode = ModMain.PhantichCan(txtBarCode.Text, Soluong)
            If strbarcode = "" Then strbarcode = txtBarCode.Text

            Dim PRo As TorbeVia.Model.MProduct
            PRo = bPro.getInfo(strbarcode, False)
            ' An empty s_ID means the barcode matched no product. The text is left selected so the
            ' next scan replaces it.
            If PRo.s_ID = "" Then
                ModMain.ShowMsg(ModMain.clsLang.getLang(ModMain.m_Lang, 1002) & " !", ModMain.m_MsgCaption)
                txtBarCode.Focus()
                txtBarCode.SelectAll()
                Exit Sub
            End If
            ' The local table is changed only after the store update succeeds. An existing row for
            ' the product gets the scanned amount added, with a null Qty counted as 0: Qty 3 plus
            ' a scan of 1 shows 4. Apostrophes are doubled so the id is valid inside the Select
            ' filter.
            If (b.UpdateCheckStoreBarcode(PRo.s_ID, Soluong)) Then
                Dim tb As DataTable = Grid.DataSource
                If Not tb Is Nothing Then
                    Dim rThayDoi() As DataRow = tb.Select("Product_ID='" & PRo.s_ID.Replace("'", "''") & "'")
                    If rThayDoi.Length > 0 Then
                        rThayDoi(0)("Qty") = ModMain.IsNull(rThayDoi(0)("Qty"), 0) + Soluong

                    Else
                        Dim rNew As DataRow = tb.NewRow
                        ' New rows start unflagged because their quantity is already stored, so
                        ' Save will not send them again.
                        rNew("IsChange") = False
                        rNew("Product_ID") = PRo.s_ID
                        rNew("s_Product_ID") = PRo.s_Product_ID
                        rNew("s_Name") = PRo.s_Name
                        rNew("Qty") = Soluong
                        tb.Rows.Add(rNew)
                    End If
                End If
                txtBarCode.Text = ""
                txtBarCode.Focus()
            End If
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        LoadList()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Grid.Rows.Count = 0 Then Exit Sub
        ' Commits a pending edit in the active row first, so it reaches the DataTable and is
        ' picked up by the IsChange filter.
        If Not Grid.ActiveRow Is Nothing AndAlso Grid.ActiveRow.Index <> -1 Then Grid.ActiveRow.Update()
        Dim tb As DataTable = Grid.DataSource
        If Not tb Is Nothing Then
            Dim rThayDoi() As DataRow = tb.Select("IsChange=True")
            If rThayDoi.Length > 0 Then
                For Each r As DataRow In rThayDoi
                    ' Rows are posted one by one. The first failure stops the loop without
                    ' reloading, so rows already posted stay flagged until the next refresh.
                    If (b.UpdateQtyCheckStore(r("Product_ID"), r("Qty")) = False) Then Exit Sub
                Next
            Else
                ModMain.ShowMsg(ModMain.clsLang.getLang(ModMain.m_Lang, 1642) & " !", ModMain.m_MsgCaption)
                Exit Sub
            End If
        End If
        ModMain.ShowMsgInfo(ModMain.clsLang.getLang(ModMain.m_Lang, 1646), ModMain.m_MsgCaption)
        LoadList()
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' With ChSelect checked and more than one row selected, the confirmation shows the count
        ' and each row is deleted by Product_ID, stopping at the first failure. With one or none
        ' selected, only the active row is deleted.
        If ChSelect.Checked Then
            If Grid.Selected.Rows.Count > 1 Then
                If ModMain.ShowMsgYesNo(ModMain.clsLang.getLang(ModMain.m_Lang, 75) & " (" & Grid.Selected.Rows.Count.ToString & ") " & ModMain.clsLang.getLang(ModMain.m_Lang, 1643) & " ?", ModMain.m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Dim ier As Infragistics.Win.UltraWinGrid.RowEnumerator = Grid.Selected.Rows.GetEnumerator()
                While ier.MoveNext()
                    Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = ier.Current
                    If (b.DeleteCheckStore(r.Cells("Product_ID").Value) = False) Then Exit Sub
                End While
            Else
                If Grid.ActiveRow Is Nothing OrElse Grid.ActiveRow.Index = -1 Then Exit Sub
                If ModMain.ShowMsgYesNo(ModMain.clsLang.getLang(ModMain.m_Lang, 75) & " " & ModMain.clsLang.getLang(ModMain.m_Lang, 1643) & " ?", ModMain.m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                If (b.DeleteCheckStore(Grid.ActiveRow.Cells("Product_ID").Value) = False) Then Exit Sub
            End If
        Else
            If Grid.Rows.Count = 0 Then Exit Sub
            If ModMain.ShowMsgYesNo(ModMain.clsLang.getLang(ModMain.m_Lang, 1644), ModMain.m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            ' Calling DeleteCheckStore with no id clears the whole list after its own
            ' confirmation.
            If (b.DeleteCheckStore() = False) Then Exit Sub
        End If
        ModMain.ShowMsgInfo(ModMain.clsLang.getLang(ModMain.m_Lang, 1645), ModMain.m_MsgCaption)
        LoadList()
    End Sub

   
    Private Sub FrmScandBarcodeCheckStore_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Maximized Then
        End If
    End Sub

    ''' <summary>
    ''' Holds the grid's table only after Select is clicked. Closing the form any other way leaves
    ''' it Nothing, so ShowForm then returns Nothing.
    ''' </summary>
    Private tbReturn As DataTable = Nothing
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        tbReturn = Grid.DataSource
        Me.Close()
    End Sub
    Public Function ShowForm() As DataTable
        Me.ShowDialog()
        Return tbReturn
    End Function

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If Grid.DataSource Is Nothing Then Exit Sub
        ' Ctrl+Z opens the grid column layout editor for this form's grid.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            f.ShowDialog()
            Exit Sub
        End If
    End Sub
End Class
