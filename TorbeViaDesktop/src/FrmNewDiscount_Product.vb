' Edits one product discount or promotion batch by moving products between two grids. GridProduct
' lists the products still available, as a DataTable from DanhSachHangHoa that can be filtered by
' the group combo. Grid lists the chosen items, as an IList of MPR_Discount_ProductDetail. Adding,
' removing and Excel import each move a product from one side to the other, so the two lists stay
' disjoint. SAVE validates the header and items, copies them into the shared model m, and sends it
' to b for the duplicate check and the write. The ID it saves ends up in sSelect, which
' ShowDialog(Boolean) returns once the form closes.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti

Public Class FrmNewDiscount_Product
#Region "Khai bao bien"
    Dim fRe As Boolean = False
    Dim dW As Long
    Dim dH As Long
    ''' <summary>
    ''' Declared WithEvents so that its _errorRaise event reaches b__errorRaise. It supplies the
    ''' group list, record loading, the duplicate check and the database write.
    ''' </summary>
    Dim WithEvents b As New BDiscount_Product
    ''' <summary>
    ''' Every SAVE call refills this same instance from the controls, so a second save after
    ''' ClearInfo reuses it with new values.
    ''' </summary>
    Dim m As New MLS_Discount_Product
    ''' <summary>
    ''' Empty means a new batch. Load fills both grids only in that case.
    ''' </summary>
    Dim s_ID As String = ""
    ''' <summary>
    ''' Set only after a successful UPDATEDB, so it stays empty when the dialog closes without
    ''' saving.
    ''' </summary>
    Dim sSelect As String = ""
    Dim fEdit As Boolean = False
#End Region

#Region "Form Level"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal ID As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        s_ID = ID
    End Sub
    ''' <summary>
    ''' Blocks until the form closes and then returns sSelect. That is the saved batch ID, or an
    ''' empty string if nothing was saved.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Runs ClearMemoryUses whichever way the form closes.
    ''' </summary>
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Ctrl+F1 opens help topic 34. Ctrl+L opens the non-modal language formatting editor.
    ''' </summary>
    Private Sub FrmNewDiscount_Product_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(34)
        ElseIf e.Control And e.KeyCode = Keys.L Then
            FormatLang()
        End If
    End Sub
    ''' <summary>
    ''' Escape closes the form. F2 closes it only when SAVE returns True, so a failed validation
    ''' keeps the user's input on screen.
    ''' </summary>
    Private Sub FrmNewDiscount_Product_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
        If e.KeyCode = Keys.F2 Then
            If SAVE() Then
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies language, colour, title and icon, then fills the group combo. For a new batch it
    ''' also binds both grids.
    ''' </summary>
    Private Sub FrmNewDiscount_Product_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If m_Lang <> 1 Then
            LoadLang()
        End If
        SetLabelStatus()
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo

        Dim dt As DataTable

        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        ' The combo shows s_Name and uses s_ID as its Value, which FilterGroup passes to
        ' DanhSachHangHoa.
        cboGroup.DataSource = b.getListGroup()
        cboGroup.Value = "0"

        If s_ID = "" Then 'add new
            ' Clearing the flag lets GridProduct_InitializeLayout apply its one-time column layout
            ' to the table bound next.
            fGridProduct = False
            dt = DanhSachHangHoa()
            GridProduct.DataSource = dt

            Dim mTemp As New MLS_Discount_Product
            ' Binds the product list of a fresh model. AddProduct, RemoveProduct and SAVE all cast
            ' Grid.DataSource back to this IList.
            Grid.DataSource = mTemp.arrProduct

        End If
    End Sub
    ''' <summary>
    ''' Loads the saved batch through b.getInfo, fills the header controls and binds its items to
    ''' Grid. It then removes those products from the available list so the same product cannot be
    ''' added twice.
    ''' </summary>
    Sub LoadInfo(ByVal ID As String)
        Dim mDis As MLS_Discount_Product = b.getInfo(ID, True)

        txtSID.Text = mDis.s_ID

        txtIDSort.Text = mDis.i_Ordinal

        txtName.Text = mDis.s_Name

        dtFrom.Value = mDis.d_FromDate

        dtTo.Value = mDis.d_ToDate

        txtNote.Text = mDis.s_Note

        chValid.Checked = mDis.b_Valid

        ChSale.Checked = mDis.isSale

        Grid.DataSource = mDis.arrProduct

        ' Hides the save-and-exit tool while a saved batch is shown.
        tbManager.Tools("btnsaveandexit").SharedProps.Visible = False

        ' GridProduct is rebound only when the batch has items; otherwise it keeps its current
        ' data source.
        If mDis.arrProduct.Count > 0 Then

            Dim dt As DataTable = DanhSachHangHoa()

            Dim mTemp As MPR_Discount_ProductDetail
            For Each mTemp In mDis.arrProduct
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' The item ID is trimmed and each single quote doubled before it is compared
                    ' with s_ID, so an item "SP01 " matches a row whose s_ID is "SP01".
                    If mTemp.s_Product_ID.Trim.Replace("'", "''") = dt.Rows(i)("s_ID") Then
                        ' RemoveAt shifts the later rows down, which is harmless only because Exit
                        ' For leaves the index loop at once. At most one row is removed per item.
                        dt.Rows.RemoveAt(i)
                        Exit For
                    End If
                Next
            Next
            GridProduct.DataSource = dt
        End If

    End Sub

    ''' <summary>
    ''' Uses the literal tooltip text when m_Lang is 1, and otherwise looks the text up through
    ''' clsLang by key.
    ''' </summary>
    Private Sub SetLabelStatus()
        If m_Lang = 1 Then
            ToolTip1.SetToolTip(Me.Grid, "Danh sách hàng chiết khấu")
            ToolTip1.SetToolTip(Me.GridProduct, "Danh sách hàng hóa")
        Else
            ToolTip1.SetToolTip(Me.Grid, clsLang.getLang(m_Lang, 1596))
            ToolTip1.SetToolTip(Me.GridProduct, clsLang.getLang(m_Lang, 316))
        End If
    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {Me.ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frmFormat As New FrmFormatLangForm(New ContextMenuStrip() {Me.ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frmFormat.Show()
    End Sub
    ''' <summary>
    ''' Reloads the available products for the selected group and drops any that are already in
    ''' Grid, so switching groups never offers a chosen product again. Nothing happens when no group
    ''' value is set.
    ''' </summary>
    Private Sub FilterGroup()
        If cboGroup.Value Is Nothing Then Return
        If cboGroup.Value = "" Then Return
        Dim dt As DataTable = DanhSachHangHoa(cboGroup.Value)

        If dt Is Nothing Then Return

        'xoa cac hang da trong Grid bán hàng

        Dim i As Integer = 0
        If Grid.Rows.Count > 0 Then
            ' Enumerates the bound detail list directly rather than the grid rows.
            For Each mTemp As MPR_Discount_ProductDetail In Grid.DataSource
                For i = 0 To dt.Rows.Count - 1
                    ' Reading a field of a row in the Deleted state throws, so such rows are
                    ' skipped.
                    If dt.Rows(i).RowState = DataRowState.Deleted Then Continue For

                    If mTemp.s_Product_ID.Trim.Replace("'", "''") = dt.Rows(i)("s_ID") Then
                        dt.Rows.RemoveAt(i)
                        Exit For
                    End If
                Next
            Next
        End If

        GridProduct.DataSource = dt
    End Sub
#End Region

#Region "Xu ly thao tac Save"
    Private Function checkOK() As Boolean

        Dim mList As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource

        Return True
    End Function
    ''' <summary>
    ''' Checks run in a fixed order: name, date range, at least one item, per-item quantity,
    ''' duplicates. Only after all pass is the batch written. The first failure shows a message and
    ''' returns False. The function also returns False when UPDATEDB fails, because that branch sets
    ''' no return value and a Boolean function defaults to False.
    ''' </summary>
    Private Function SAVE() As Boolean
        If txtName.Text = "" Then
            ShowMsgMultiLang("Chưa có tên đợt chiết khấu - khuyến mãi theo hàng hóa !", 958)
            Return False
        End If
        ' Counts whole days from start to end. A start of the 10th and an end of the 9th gives -1
        ' and is rejected, while the same day gives 0 and passes.
        Dim days As Integer = DateDiff(DateInterval.Day, dtFrom.Value, dtTo.Value)
        If days < 0 Then
            ShowMsgMultiLang("Khoảng thời gian thực hiện không hợp lệ !", 953)
            dtTo.Focus()
            Return False
        End If

        ' An empty txtSID marks the batch as new. This decides the log text below and is how b
        ' receives an unsaved record.
        m.s_ID = txtSID.Text

        m.s_Name = txtName.Text

        m.d_FromDate = dtFrom.Value

        m.d_ToDate = dtTo.Value

        m.s_Note = txtNote.Text

        m.b_Valid = chValid.Checked

        m.isSale = ChSale.Checked

        ' Pushes any cell still being edited into the bound objects; without it, a quantity typed
        ' but not yet committed would be missed by the checks below.
        Grid.UpdateData()
        Dim mList As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource
        ''Check cac thong tin bat buoc nhap
        Dim y As String = ""
        If mList.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng hóa !", 961)
            Return False
        End If

        For Each mron As MPR_Discount_ProductDetail In mList
            ' An item passes with a nonzero quantity or with b_Norms set. A quantity of 0 with
            ' b_Norms True is accepted, but 0 with b_Norms False stops the save.
            If mron.f_Quantity = 0 And Not mron.b_Norms Then
                If m_Lang = 1 Then
                    ShowMsg("Mặt hàng " & mron.Product_Name & " chưa nhập số lượng hàng bán !", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 1218) & "('" & mron.Product_Name & "') !", m_MsgCaption)
                End If
                Return False
            End If
        Next

        ' Must be assigned before checkDulicate, which reads m.arrProduct and marks clashing items
        ' through b_Dul.
        m.arrProduct = mList

        ' When the check returns True, the items are scanned again for b_Dul flags. If none are
        ' flagged, the save still goes ahead.
        If b.checkDulicate(m) Then              ''check du lieu hop le

            mList = m.arrProduct
            For Each mron As MPR_Discount_ProductDetail In mList

                If mron.b_Dul Then
                    y += mron.Product_Name & ", "
                End If
            Next
            If y <> "" Then
                ' Drops the trailing separator, so "A, B, " becomes "A, B" in the message.
                y = y.Substring(0, y.Length - 2)
                If m_Lang = 1 Then
                    ShowMsg("Các mặt hàng đã có trong đợt chiết khấu - khuyến mãi theo hàng hóa gần đây là " & y & ", vui lòng chọn lại mặt hàng khác !", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 966) & "(" & y & ")", m_MsgCaption)
                End If

                Return False
            End If
        End If

        Dim s_s As String = ""
        If m.s_ID = "" Then
            s_s = "Thêm mới đợt chiết khấu - khuyến mãi theo hàng hóa số '" & m.s_Name & "'"
        Else
            s_s = "Hiệu chỉnh đợt chiết khấu - khuyến mãi theo hàng hóa số '" & m.s_Name & "'"
        End If
        ' sSelect reads m.s_ID after UPDATEDB has run. The event is logged as After_insert for
        ' both new and edited batches; only the text differs.
        If b.UPDATEDB(m) Then
            UpdateEvent(m_UIDLogin, s_s, TypeEvents.After_insert, "", "")
            sSelect = m.s_ID
            Return True
        Else

        End If

    End Function
#End Region

#Region "Grid Level"
    ''' <summary>
    ''' Moves the selected rows of GridProduct, together with its active row, into Grid. Each row
    ''' becomes a detail with quantity 1, promotional quantity 0 and b_Norms False. The loop always
    ''' takes the first selected row and depends on the deleted row leaving the Selected collection.
    ''' </summary>
    Private Sub AddProduct()
        Try

            Dim rowProduct As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim dtProduct As DataTable

            Dim mListDetail As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource
            If mListDetail Is Nothing Then Return

            dtProduct = GridProduct.DataSource

            rowProduct = GridProduct.ActiveRow
            If Not (rowProduct Is Nothing OrElse rowProduct.Index = -1) Then
                ' Selecting the active row lets a double-click add that single row without an
                ' explicit selection.
                rowProduct.Selected = True
            End If

            Do While GridProduct.Selected.Rows.Count > 0
                rowProduct = GridProduct.Selected.Rows(0)

                Dim mDetail As New MPR_Discount_ProductDetail

                ' GridProduct's s_Product_ID column holds the product code and goes to
                ' s_Product_IDchar, while its s_ID goes to s_Product_ID. RemoveProduct reverses
                ' this mapping.
                mDetail.s_Product_IDchar = rowProduct.Cells("s_Product_ID").Value.ToString

                mDetail.s_Product_ID = rowProduct.Cells("s_ID").Value.ToString

                mDetail.Product_Name = rowProduct.Cells("s_Name").Value.ToString

                mDetail.f_Quantity = 1

                mDetail.f_PromotionalQuantity = 0

                mDetail.b_Norms = False

                mDetail.s_Note = ""

                mListDetail.Add(mDetail)
                ' Passing False deletes the row without a confirmation prompt.
                rowProduct.Delete(False)
            Loop
            GridProduct.Rows.Refresh(CType(0, Infragistics.Win.UltraWinGrid.RefreshRow))
            Grid.Rows.Refresh(CType(0, Infragistics.Win.UltraWinGrid.RefreshRow))
            Grid.Rows.Refresh(CType(0, Infragistics.Win.UltraWinGrid.RefreshRow))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reverses AddProduct. Each selected row of Grid, including the active row, is rebuilt as a
    ''' new row at the end of the available table and deleted from Grid. It does nothing when either
    ''' grid has no data source.
    ''' </summary>
    Private Sub RemoveProduct()
        Dim mList As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource
        If mList Is Nothing Then Return
        If GridProduct.DataSource Is Nothing Then Return
        Dim rowGrid As Infragistics.Win.UltraWinGrid.UltraGridRow
        rowGrid = Grid.ActiveRow
        If Not (rowGrid Is Nothing OrElse rowGrid.Index = -1) Then
            rowGrid.Selected = True
        End If

        Dim dtProduct As DataTable = GridProduct.DataSource

        Dim dr As DataRow
        Do While Grid.Selected.Rows.Count > 0
            rowGrid = Grid.Selected.Rows(0)

            dr = dtProduct.NewRow
            ' Column mapping is the inverse of AddProduct's: s_Product_ID back to s_ID, and
            ' s_Product_IDchar back to s_Product_ID.
            dr("s_ID") = rowGrid.Cells("s_Product_ID").Value.ToString
            dr("s_Product_ID") = rowGrid.Cells("s_Product_IDchar").Value.ToString
            dr("s_Name") = rowGrid.Cells("Product_Name").Value.ToString

            dtProduct.Rows.Add(dr)

            rowGrid.Delete(False)
        Loop

        GridProduct.Rows.Refresh(CType(0, Infragistics.Win.UltraWinGrid.RefreshRow))
        Grid.Rows.Refresh(CType(0, Infragistics.Win.UltraWinGrid.RefreshRow))
    End Sub

    ''' <summary>
    ''' Imports items from an Excel sheet whose first three columns are product code, sale quantity
    ''' and promotional quantity, after first showing that layout to the user. A row with "SP01", 5
    ''' and 1 becomes a detail with quantity 5 and promotional quantity 1, provided SP01 is still in
    ''' the available list. Rows with an empty code, a code not available, or a product already
    ''' chosen are skipped.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            Dim s As String = "File Excel phải có định dạng theo thứ tự sau:"
            s &= vbCrLf & "Cột 1: Mã hàng bán"
            s &= vbCrLf & "Cột 2: Số lượng bán"
            s &= vbCrLf & "Cột 3: SL KM"
            ShowMsgInfo(s, m_MsgCaption)
            Dim dt As DataTable = ImportExcel()

            If dt Is Nothing Then Return
            ' Extra columns are allowed; only fewer than three is refused.
            If dt.Columns.Count < 3 Then
                ShowMsg("File không đúng cấu trúc!", "Thông báo")
                Return
            End If
            Dim mList As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource
            If mList Is Nothing Then Return
            If GridProduct.DataSource Is Nothing Then Return
            Dim dtProduct As DataTable = GridProduct.DataSource
            If dtProduct Is Nothing Then Return

            For Each dtRow As DataRow In dt.Rows
                If dtRow.Item(0).ToString = "" Then Continue For
                ' Quotes are doubled for the DataTable.Select filter syntax, so a code O'K becomes
                ' the literal 'O''K'.
                Dim dr() As DataRow = dtProduct.Select("s_Product_ID='" & dtRow(0).ToString.Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    Dim fExit As Boolean = False
                    For Each mTemp As MPR_Discount_ProductDetail In mList
                        ' Matches on the internal ID, the same key AddProduct stores in
                        ' s_Product_ID.
                        If mTemp.s_Product_ID = dr(0)("s_ID").ToString Then
                            fExit = True
                            Exit For
                        End If
                    Next
                    If Not fExit Then
                        Dim mDetail As New MPR_Discount_ProductDetail

                        mDetail.s_Product_IDchar = dr(0)("s_Product_ID").ToString

                        mDetail.s_Product_ID = dr(0)("s_ID").ToString

                        mDetail.Product_Name = dr(0)("s_Name").ToString

                        ' CDbl throws on a non-numeric cell. The catch then shows the message, and
                        ' items added before that row stay in Grid.
                        mDetail.f_Quantity = CDbl(dtRow(1))

                        mDetail.f_PromotionalQuantity = CDbl(dtRow(2))

                        mDetail.b_Norms = False

                        mDetail.s_Note = ""

                        mList.Add(mDetail)

                        ' Removing the matched row keeps the available list and Grid disjoint.
                        dtProduct.Rows.Remove(dr(0))
                    End If
                End If
            Next
            GridProduct.Rows.Refresh(CType(0, Infragistics.Win.UltraWinGrid.RefreshRow))
            Grid.Rows.Refresh(CType(0, Infragistics.Win.UltraWinGrid.RefreshRow))
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form for another new batch after a plain save. txtIDSort is set back to "0",
    ''' which the btnsave branch uses to decide whether to clear or close.
    ''' </summary>
    Private Sub ClearInfo()
        txtSID.Text = ""
        txtIDSort.Text = "0"
        txtName.Text = ""
        dtFrom.Value = Now
        dtTo.Value = Now
        txtNote.Text = ""
        chValid.Checked = True

        'xoa trang grid
        Dim mTemp As New MLS_Discount_Product
        Grid.DataSource = mTemp.arrProduct

        'xoa trong grid chon don hang
        GridProduct.DataSource = DanhSachHangHoa()
    End Sub
#Region "Group by "
    ''' <summary>
    ''' Hides every dropdown column except the group name and s_ProductGroup_ID.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Return
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False

    End Sub
    ''' <summary>
    ''' Enter with text that matches no group is rejected and swallowed; a valid group moves focus
    ''' to GridProduct.
    ''' </summary>
    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not cboGroup.IsItemInList Then
                ShowMsgInfoMultiLang("Nhóm hàng không thuộc trong danh sách.", 971)
                e.Handled = True
                Exit Sub
            End If

            GridProduct.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Refilters the available products for the new group and shows LabelStatus only when at least
    ''' one product remains.
    ''' </summary>
    Private Sub cboGroup_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        FilterGroup()
        If GridProduct.Rows.Count > 0 Then
            LabelStatus.Visible = True
        Else
            LabelStatus.Visible = False
        End If
    End Sub
#End Region

#Region "Detail Grid"

    ''' <summary>
    ''' Guards Grid_AfterCellUpdate against itself. Change writes cells, which raises
    ''' AfterCellUpdate again, so the flag is cleared during Change to stop that loop.
    ''' </summary>
    Dim f_CellUpdate As Boolean = True

    ''' <summary>
    ''' Rewrites both quantity columns of every row through Format. A null counts as 0, and the
    ''' quantity uses m_strFormatNum while the promotional quantity uses m_strFormatCur.
    ''' </summary>
    Private Sub Change()
        f_CellUpdate = False
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows
            'xủ lý lâm tròn
            row.Cells("f_quantity").Value = Format(IsNull(row.Cells("f_quantity").Value, 0), m_strFormatNum)
            row.Cells("f_promotionalquantity").Value = Format(IsNull(row.Cells("f_promotionalquantity").Value, 0), m_strFormatCur)
        Next
        f_CellUpdate = True
    End Sub
    ''' <summary>
    ''' Commits the active row before reformatting, so Change works on saved values.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        If Not f_CellUpdate Then Exit Sub

        If Grid.ActiveRow IsNot Nothing Then
            Grid.ActiveRow.Update()
        End If

        Change()
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        UltraCellChange(e)
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the column formatting dialog for Grid. The other keys drive grid actions by
    ''' numeric code: each arrow key runs its own action followed by action 24. Enter runs action 3,
    ''' then action 44 if the active cell is in s_Note. Any key outside the listed exclusions runs
    ''' action 24 when a cell is active.
    ''' </summary>
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp

        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            frm.ShowDialog()
        Else
            If e.KeyCode = Keys.Left Then Grid.PerformAction(CType(4, Infragistics.Win.UltraWinGrid.UltraGridAction))
            If e.KeyCode = Keys.Right Then Grid.PerformAction(CType(3, Infragistics.Win.UltraWinGrid.UltraGridAction))
            If e.KeyCode = Keys.Up Then Grid.PerformAction(CType(19, Infragistics.Win.UltraWinGrid.UltraGridAction))
            If e.KeyCode = Keys.Down Then Grid.PerformAction(CType(20, Infragistics.Win.UltraWinGrid.UltraGridAction))
            If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
                Grid.PerformAction(CType(24, Infragistics.Win.UltraWinGrid.UltraGridAction))
            End If
            If e.KeyCode = Keys.Enter Then
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
                If row Is Nothing OrElse row.Index = -1 Then Return

                If Grid.ActiveCell Is Nothing Then Return
                Grid.PerformAction(CType(3, Infragistics.Win.UltraWinGrid.UltraGridAction))
                If Grid.ActiveCell.Column.Key = "s_Note" Then
                    Grid.PerformAction(CType(44, Infragistics.Win.UltraWinGrid.UltraGridAction))
                End If
            Else
                If Not (e.KeyCode = Keys.Left) And Not (e.KeyCode = Keys.Up) And Not (e.KeyCode = Keys.Right) And Not (e.KeyCode = Keys.Down) And _
                Not (e.KeyCode = Keys.Delete) And _
                Not (e.KeyCode = Keys.F2) And _
                Not (e.KeyCode = Keys.Escape) And _
                Not (e.KeyCode = Keys.Tab) And _
                Not (e.KeyCode = Keys.F9) Then
                    If Grid.ActiveCell Is Nothing Then Return
                    If Grid.ActiveCell IsNot Nothing Then Grid.PerformAction(CType(24, Infragistics.Win.UltraWinGrid.UltraGridAction))

                End If
            End If
        End If


    End Sub
    ''' <summary>
    ''' A double-click on an item returns it to the available list.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        RemoveProduct()
    End Sub
    ''' <summary>
    ''' Replaces the grid's own error with a message and restores the cell's previous value.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
        e.RestoreOriginalValue = True
    End Sub

    ''' <summary>
    ''' The flag is set before the DataSource check, so only the first InitializeLayout call for
    ''' Grid is ever considered.
    ''' </summary>
    Private fGrid As Boolean = False
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True

        If Grid.DataSource Is Nothing Then Return
        ' The stored layout is applied first, and the settings below then override it.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        e.Layout.Bands(0).Override.RowSelectorWidth = 20

        Grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True

        Grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue

        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        'Format cac cot co BackColor
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.BackColor = Color.MistyRose
        ' Marks the four per-item value columns that SAVE and the enclosed-goods menu read.
        e.Layout.Bands(0).Columns("f_PromotionalQuantity").CellAppearance.BackColor = Color.MistyRose
        e.Layout.Bands(0).Columns("b_Norms").CellAppearance.BackColor = Color.MistyRose
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.BackColor = Color.MistyRose
    End Sub

    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        AddProduct()
    End Sub

    ''' <summary>
    ''' Reset by Load before binding a new table, so the layout below is applied again.
    ''' </summary>
    Private fGridProduct As Boolean = False

    ''' <summary>
    ''' Hides all columns and then shows the product code followed by the name. The stored layout
    ''' from FormatGridFromDB is applied after this and may change it.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct Then Return
        fGridProduct = True

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        Dim iCol As Integer = 0

        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Header.VisiblePosition = iCol
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 80
        iCol += 1
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = iCol

        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)

        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

    End Sub
#End Region

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        AddProduct()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        RemoveProduct()
    End Sub


    ''' <summary>
    ''' Opens the level list for the Grid item whose s_Product_ID matches the active row, passing
    ''' that item's arrLevel.
    ''' </summary>
    Private Sub DanhSáchĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DanhSáchĐịnhMứcToolStripMenuItem.Click
        If Grid.ActiveRow Is Nothing Then Return
        If Grid.ActiveRow.Index = -1 Then Return

        Dim dsLev As MPR_Discount_ProductDetail
        Dim mListDetail As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource

        For Each dsLev In mListDetail
            If dsLev.s_Product_ID = Grid.ActiveRow.Cells("s_Product_ID").Value Then
                Dim FrmDisProLevel As New FrmDiscount_Product_LevelList(dsLev.arrLevel)
                FrmDisProLevel.ShowDialog()
                Exit For
            End If
        Next

    End Sub

    Private Sub ThêmĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThêmĐịnhMứcToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Opens the enclosed-goods form for the active item with its arrEnclose and product ID. It
    ''' refuses while the item's quantity cell is 0.
    ''' </summary>
    Private Sub HàngKèmTheoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HàngKèmTheoToolStripMenuItem.Click
        If Grid.ActiveRow Is Nothing Then Return
        If Grid.ActiveRow.Index = -1 Then Return

        Dim dsLev As MPR_Discount_ProductDetail
        Dim mListDetail As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource

        For Each dsLev In mListDetail
            If dsLev.s_Product_ID = Grid.ActiveRow.Cells("s_Product_ID").Value Then
                If Grid.ActiveRow.Cells("f_Quantity").Value = 0 Then
                    If m_Lang = 1 Then
                        ShowMsg("Chưa nhập số lượng bán cho hàng " & dsLev.Product_Name & " có mã là " & dsLev.s_Product_IDchar & " !", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 973) & "(" & dsLev.Product_Name & "-" & dsLev.s_Product_IDchar & ") !", m_MsgCaption)
                    End If
                    Exit Sub
                Else
                    Dim frm As New FrmDiscount_Product_Enclose(dsLev.arrEnclose, dsLev.s_Product_ID)
                    frm.ShowDialog()
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Enter moves focus through the form in order: name, start date, end date, note, group combo,
    ''' then via the combo to GridProduct.
    ''' </summary>
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then dtFrom.Focus()
    End Sub

    Private Sub dtFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtFrom.KeyDown
        If e.KeyCode = Keys.Enter Then dtTo.Focus()
    End Sub

    Private Sub dtTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtTo.KeyDown
        If e.KeyCode = Keys.Enter Then txtNote.Focus()
    End Sub

    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown
        If e.KeyCode = Keys.Enter Then cboGroup.Focus()
    End Sub

    ''' <summary>
    ''' Save-and-exit closes on success and then confirms. Plain save keeps the form open and
    ''' cleared when txtIDSort holds "0", as ClearInfo leaves it, and closes for any other value,
    ''' such as an ordinal set by LoadInfo. A failed SAVE does neither.
    ''' </summary>
    Private Sub UltraToolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnsaveandexit"
                If SAVE() Then
                    Me.Close()
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                End If
            Case "btnsave"
                If SAVE() Then
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                    Else
                        Me.Close()
                    End If
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                End If
            Case "btnexit"
                Me.Close()
        End Select
    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Suppresses the grid's own confirmation when rows are deleted from Grid, matching the
    ''' prompt-free deletes in RemoveProduct.
    ''' </summary>
    Private Sub Grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles Grid.BeforeRowsDeleted
        e.DisplayPromptMsg = False
    End Sub
#End Region
End Class
