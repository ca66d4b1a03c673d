' Edits the opening quantity and opening unit price of products for one store and one product
' group, then writes the edited rows back. Load restores the last store and group from My.Settings
' through Loadcombo and LoadGroupproduct, and a change in either combo calls Loadlist, which
' replaces the grid's DataTable with the result of LoadInfo. Cell edits, the Excel import and the
' reset menu all mark rows through the IsEdit column, and SAVE handles only those rows. For each
' one it converts the entered unit to the base unit with the GridUnit table before calling
' UPDATEDB. The permission flags set by Security decide which toolbar items Grid_MouseDown
' enables, and the chosen store and group go into settings on activation and closing so the next
' load reopens them.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports System.Threading
Imports Infragistics.Win.UltraWinGrid

Public Class FrmBeginProduct
    ''' <summary>
    ''' dW and dH hold the form size last seen by Resize; fRe stays False until Load has recorded
    ''' the starting size, so resizes during construction are not tracked.
    ''' </summary>
    Dim fRe As Boolean = False, dW As Long, dH As Long
    ''' <summary>
    ''' Declared WithEvents so that its _errorRaise event reaches b__errorRaise below.
    ''' </summary>
    Private WithEvents b As BPR_Product_Store = New BPR_Product_Store()

    ''' <summary>
    ''' Set by FindItem once a match has been activated, so the remaining recursive calls return at
    ''' once.
    ''' </summary>
    Private fFinish As Boolean = False
    ''' <summary>
    ''' Lets Frm_Activated skip the activation that follows Load, because Load has just filled the
    ''' combos and the grid.
    ''' </summary>
    Private f_LoadForm As Boolean = False

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical, Nothing)
    End Sub
    ''' <summary>
    ''' Reuses the existing progress form, or creates a new one when ImportFromExcel cleared frm
    ''' after an earlier import, then shows it owned by this form and centered.
    ''' </summary>
    Private Sub ShowProgress(ByVal strTitle As String)
        If frm Is Nothing Then
            frm = New FrmProcess
        End If
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        frm.Refresh()
    End Sub
    ''' <summary>
    ''' Runs on progressThread while the UI thread is busy importing; as long as that thread reports
    ''' Running it posts a Refresh of the progress form every 200 ms, and any exception simply ends
    ''' the loop.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            While Not (progressThread Is Nothing OrElse progressThread.ThreadState <> System.Threading.ThreadState.Running)
                ' Copies frm into a local so the null check and BeginInvoke use the same instance
                ' even if ImportFromExcel sets frm to Nothing in between; BeginInvoke marshals the
                ' repaint onto the form's own thread.
                Dim f As FrmProcess = frm
                If Not f Is Nothing Then
                    f.BeginInvoke(New MethodInvoker(AddressOf f.Refresh))
                End If
                Thread.Sleep(200)
            End While
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The first activation comes right after Load, which already loaded the lists. Every later
    ''' activation without unsaved edits reloads both combos, keeping the current store and group,
    ''' and the grid.
    ''' </summary>
    Private Sub Frm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not f_LoadForm Then
            f_LoadForm = True
            Return
        End If
        Dim items As DataTable = TryCast(Grid.DataSource, DataTable)
        If Not items Is Nothing AndAlso items.Select("IsEdit=True").Length > 0 Then Return
        ' The current selections are stored before reloading because Loadcombo and
        ' LoadGroupproduct reselect from these settings; without this the combos would jump back
        ' to the values saved at the last close.
        If Not cboGroup.Value Is Nothing Then My.Settings.cboGroupBeginProduct = cboGroup.Value
        If Not cmbStore.Value Is Nothing Then My.Settings.cboStoreBeginProduct = cmbStore.Value

        Loadcombo()
        Loadlist()
    End Sub
    ''' <summary>
    ''' Persists the last store and group so Loadcombo can restore them the next time the form
    ''' opens; My.Settings.Save writes them to the user settings file.
    ''' </summary>
    Private Sub FrmBeginProduct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not cboGroup.Value Is Nothing Then
            My.Settings.cboGroupBeginProduct = cboGroup.Value
        End If
        If Not cmbStore.Value Is Nothing Then
            My.Settings.cboStoreBeginProduct = cmbStore.Value
        End If

        My.Settings.Save()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts route through the toolbar items with PerformClick, so each key runs
    ''' exactly the same handler as the menu item; Ctrl+F1 opens help and nothing else.
    ''' </summary>
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(19)
        Else
            ' Delete goes to T_Del, whose handler returns while a cell is active, so pressing
            ' Delete while typing in a cell does not delete products.
            If e.KeyCode = Keys.Delete Then
                T_Del.PerformClick()
            End If
            If e.KeyCode = Keys.F5 Then
                T_Refresh.PerformClick()
            End If
            If e.KeyCode = Keys.F2 Then
                btnSave.PerformClick()
            End If
            If e.KeyCode = Keys.F3 Then
                T_Search.PerformClick()
            End If
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.X
                        T_View.PerformClick()
                    Case Keys.T
                        T_Add.PerformClick()
                    Case Keys.E
                        T_Export.PerformClick()
                    Case Keys.I
                        T_Import.PerformClick()
                    Case Keys.A
                        T_SelectAll.PerformClick()
                    Case Keys.L
                        FormatLang()
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Permission flags filled by Security: f_SecA is the add right of function 19 and gates
    ''' saving, while f_SecV, f_SecAP and f_SecD come from function 10 and gate view, add and delete
    ''' in Grid_MouseDown.
    ''' </summary>
    Dim f_SecA As Boolean = False, f_SecV As Boolean = False, f_SecAP As Boolean = False
    Dim f_SecD As Boolean = False, f_CellUpdate As Boolean = True
    ''' <summary>
    ''' Makes Grid_InitializeLayout format the grid only once, even though Loadlist binds a new
    ''' DataTable on every reload.
    ''' </summary>
    Dim fGrid As Boolean = False
    ''' <summary>
    ''' Order matters here: language and permissions first, then Loadcombo, which picks the store
    ''' and group and may already load the grid through the combos' ValueChanged handlers, and
    ''' Loadlist only as a fallback.
    ''' </summary>
    Private Sub FrmBeginProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        UltraLabel2.Text = m_strLableList

        If m_Lang <> 1 Then
            LoadLang()
        End If
        SetInfoTitle(Me, UltraLabel1.Text)

        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp

        Security()

        Loadcombo()

        ' Setting the combo values inside Loadcombo raises ValueChanged, which calls Loadlist;
        ' this check avoids loading the same list a second time.
        If Grid.DataSource Is Nothing Then
            Loadlist()
        End If
        ' The starting size is recorded before fRe is set, so the first tracked resize compares
        ' against the real initial size.
        dW = Me.Width
        dH = Me.Height
        fRe = True

        AddHandler Grid.KeyDown, AddressOf GridKeyDown
    End Sub
    ''' <summary>
    ''' Once fRe is set, each resize works out the width and height change since the previous one,
    ''' then stores the new size for the next call.
    ''' </summary>
    Private Sub FrmBeginProduct_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If fRe Then
            Dim dW1 As Integer, dH1 As Integer
            dW1 = Me.Width - dW
            dH1 = Me.Height - dH

            dW = Me.Width
            dH = Me.Height
        End If
    End Sub
    ''' <summary>
    ''' Reads two function rights for the logged-in user: function 19 decides whether Save is
    ''' available, and function 10 supplies the read, add and delete rights used for the product
    ''' toolbar items. The export item and the HQ upload item are shown only when their global
    ''' switches allow it.
    ''' </summary>
    Private Sub Security()
        Dim f As MFuncRight
        f = getPermitFunc(m_UIDLogin, 19)
        Dim f_I As MFuncRight
        f_I = getPermitFunc(m_UIDLogin, 10)
        f_SecV = f_I.R
        f_SecAP = f_I.A
        f_SecD = f_I.D
        f_SecA = f.A
        ' Only disables Save; it never re-enables it, so the button keeps whatever state the
        ' designer gave it when the right is present.
        If f_SecA = False Then
            btnSave.Enabled = False
        End If

        T_Export.Visible = QuyenExportExcel

        T_UpdateBeginHQ.Visible = m_isSendHQ
    End Sub

    ''' <summary>
    ''' Called only when m_Lang is not 1, so language 1 keeps the designer texts and the context
    ''' menu and form captions are translated for every other language.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New System.Windows.Forms.ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ''' <summary>
    ''' Opens the caption editor for this form and its context menu; it is reached through Ctrl+L.
    ''' </summary>
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(New System.Windows.Forms.ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    ''' <summary>
    ''' Validation runs in a fixed order and stops at the first failure: a store must be chosen, the
    ''' grid must be bound, KiemTraChotHangton must not return True (that case shows no message
    ''' here), and the table must have rows. After that no edited row may have a negative price and
    ''' no edited row may have a negative quantity.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If cmbStore.Value Is Nothing Then
            ShowMsgMultiLang("Không có thông tin kho hàng !", 1037)
            Return False
        ElseIf Grid.DataSource Is Nothing Then
            ShowMsgMultiLang("Không có thông tin hàng hóa !", 1038)
            Return False
        End If
        If KiemTraChotHangton("", CDate("1900-1-1")) = True Then Return False
        Dim table1 As DataTable = CType(Grid.DataSource, DataTable)

        If table1.Rows.Count = 0 Then
            ShowMsgMultiLang("Không có thông tin hàng hóa !", 1038)
            Return False
        End If
        Dim dr() As DataRow

        ' Only rows marked IsEdit are checked, so unchanged rows loaded from the database never
        ' block a save.
        dr = table1.Select("m_PriceBegin<0 and IsEdit=True ")
        If dr.Length > 0 Then   'Kiem tra don gia >=0
            ShowMsgMultiLang("Đơn giá đầu kỳ phải >=0 !", 1039)
            Return False
        End If


        Dim i As Integer = 0
        Dim dd As String
        ' Walks the grid rows in display order, so the reported position follows what the user
        ' sees; a bad quantity in the third visible row is reported as row 3 and that cell is
        ' activated for correction.
        For Each rowGrid As UltraGridRow In Grid.Rows
            ' IsNull treats an empty quantity as 0, so blank cells pass this check.
            If rowGrid.Cells("IsEdit").Value AndAlso IsNull(rowGrid.Cells("f_QuantityBegin").Value, 0) < 0 Then
                dd = TextMultiLang(m_Lang, "Số lượng đầu kỳ của mặt hàng", 1040) & ": '" & rowGrid.Cells("Product_Name").Value & "' " & TextMultiLang(m_Lang, "ở dòng thứ", 299) & " " & i + 1 & " " & TextMultiLang(m_Lang, "không hợp lệ !", 300)
                ShowMsg(dd, m_MsgCaption)
                rowGrid.Cells("f_QuantityBegin").Activate()
                Return False
            End If
            i = i + 1
        Next
        Return True

    End Function

    ''' <summary>
    ''' Returns True only when at least one edited row was written. False covers a failed check, the
    ''' user choosing No, every row being skipped, an UPDATEDB failure or an exception.
    ''' </summary>
    Private Function SAVE() As Boolean
        Try
            If Grid.DataSource Is Nothing Then Return False
            ' Commits the value still being typed into the active cell, so the DataTable that is
            ' read below holds it.
            Grid.UpdateData()

            If CheckOK() = False Then
                Return False
            End If
            Dim Store_Qty As Decimal = 0
            Dim Store_QtyCur As Decimal = 0
            Dim frow() As DataRow
            Dim items As DataTable
            Dim uni As DataTable

            items = DirectCast(Grid.DataSource, DataTable)
            uni = DirectCast(GridUnit.DataSource, DataTable)

            ' IsEdit is the only marker of changed rows; it is set by Grid_AfterCellUpdate, the
            ' Excel import and the reset menu.
            frow = items.Select("IsEdit=True")
            Dim strProductName As String
            Dim row As DataRow
            Dim Begin_in_stock As Double
            Dim qty_Orgin As Double

            Dim cur_in_stock As Double
            Dim iStorein, j As Integer
            Dim f_Unit As MPr_Product_Store
            Dim s As Double
            Dim temp() As DataRow

            Dim lang_Check As String
            iStorein = 0 : j = 0
            For Each row In frow
                If row.RowState = DataRowState.Deleted Then
                    Continue For
                End If

                f_Unit = New MPr_Product_Store
                Begin_in_stock = 0 : qty_Orgin = 0 : cur_in_stock = 0
                f_Unit.PriceOriginUnit = IsNull(row.Item("m_PriceBegin"), 0)

                f_Unit.QtyOriginUnit = IsNull(row.Item("f_QuantityBegin"), 0)
                ' Looks up the row's product and unit in the full unit table, with quotes doubled
                ' for the Select filter; DataTable.Select ignores the RowFilter that
                ' Grid_BeforeCellActivate puts on DefaultView.
                temp = uni.Select("s_Product_ID='" & (CType(row("Product_ID").ToString.Replace("'", "''"), String)) & "' and s_Unit='" & (CType(row("s_Unit").ToString.Replace("'", "''"), String)) & "'")

                ' Defaults the factor to 1, so a unit missing from the unit table is saved
                ' unconverted and keeps its text; when the unit is found, s_Unit becomes that unit
                ' row's s_ID.
                s = 1
                f_Unit.s_Unit = IsNull(row.Item("s_Unit"), "")
                If temp.Length > 0 Then
                    f_Unit.s_Unit = temp(0)("s_ID")
                    s = temp(0)("f_ConvertedQuantity")
                End If
                ' Converts to base-unit figures: for a unit with f_ConvertedQuantity 12, entering
                ' 5 at a price of 60 gives f_QuantityBegin 60 and m_PriceBegin 60 / 12 = 5,
                ' rounded through the currency format string.
                f_Unit.m_PriceBegin = Format(f_Unit.PriceOriginUnit / s, m_strFormatCur)
                f_Unit.f_QuantityBegin = f_Unit.QtyOriginUnit * s
                Begin_in_stock = f_Unit.f_QuantityBegin

                ' This is the opening quantity already stored, in base units; it is subtracted so
                ' that only the change affects current stock.
                qty_Orgin = row.Item("f_QOrigin") * row.Item("f_ConvertedQuantity")

                cur_in_stock = row.Item("f_CurInStock")

                ' For example, f_CurInStock 100, a new opening quantity of 60 and an old opening
                ' of 2 × 12 = 24 give 100 + 60 − 24 = 136 as the new current stock.
                Store_Qty = CType((cur_in_stock + Begin_in_stock - qty_Orgin), Decimal)

                ' A negative result asks the user only when m_CheckInstock is on. Yes skips this
                ' row and goes on; No ends the save, and rows already passed to UPDATEDB stay
                ' written.
                If Store_Qty < 0 AndAlso m_CheckInstock Then
                    lang_Check = "Việc cập nhật Số lượng đầu kỳ của mặt hàng: '" & row("Product_Name") & "' ở dòng thứ: " & (items.Rows.IndexOf(row) + 1) & vbCrLf & _
                        " sẽ làm cho mặt hàng này tại kho bị âm.Bỏ qua mặt hàng này,tiếp tục những mặt hàng khác." & vbCrLf & _
                    " Chọn YES nếu muốn tiếp tục." & vbCrLf & _
                    " Chọn NO nếu muốn dừng để kiểm tra lại."
                    If ShowMsgYesNo(lang_Check, m_MsgCaption) = DialogResult.No Then
                        Return False
                    End If
                Else
                    ' Reached for every row whose result is not negative, and for negative results
                    ' too when m_CheckInstock is off, in which case the negative stock is written.
                    f_Unit.f_MaxInstock = IsNull(row.Item("f_MaxInstock"), 0)
                    f_Unit.f_MinInstock = IsNull(row.Item("f_MinInstock"), 0)
                    f_Unit.s_ID = IsNull(row.Item("s_ID"), "")
                    f_Unit.s_Product_ID = IsNull(row.Item("Product_ID"), "")
                    f_Unit.s_Store_ID = cmbStore.Value
                    f_Unit.f_CurInstock = Convert.ToDouble(Store_Qty)
                    strProductName = ""
                    strProductName = TextMultiLang(m_Lang, "Cập nhật số lượng hàng hóa đầu kỳ ở mặt hàng", 46) & " " & row("Product_Name")
                    ' The first failed write stops the loop with a message, and the remaining
                    ' edited rows are not attempted.
                    If b.UPDATEDB(f_Unit) = False Then
                        ShowMsg(TextMultiLang(m_Lang, "Quá trình cập nhật dữ liệu có lỗi, kiểm tra và thực hiện lại !", 1036), m_MsgCaption)
                        Return False
                    End If
                    j = j + 1

                    ' One event-log entry per written product, with the translated text followed
                    ' by the product name.
                    UpdateEvent(m_UIDLogin, strProductName, TypeEvents.Update, "", "")


                    iStorein += 1
                End If

            Next
            ' j counts the rows actually written; when all of them were skipped, the caller shows
            ' no success message and does not reload.
            If j = 0 Then Return False
            Return True
        Catch ex As Exception
            ' After the message the function falls through and returns its default value, False.
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Function


    ''' <summary>
    ''' A recursive depth-first search through child bands: rows that have child bands are searched
    ''' further, and only rows without them are compared on ColName. The first match expands its
    ''' parent, becomes active and sets fFinish, which stops the search.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Return
        Dim r As UltraGridRow
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            For Each r In rParent.ChildBands(i).Rows
                If Not r.ChildBands Is Nothing Then
                    FindItem(r, ColName, Value)
                ElseIf r.Cells(ColName).Value = Value Then
                    rParent.ExpandAll()
                    r.Activated = True
                    fFinish = True
                    Return
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' GridUnit serves two purposes: it is the drop-down list for the grid's s_Unit column and the
    ''' conversion table used by SAVE. The store combo is bound only to stores returned for the
    ''' current user, with DisplayMember and ValueMember set before DataSource.
    ''' </summary>
    Private Sub Loadcombo()

        Dim table As DataTable
        Dim dr() As DataRow
        '------------------------------combo--------------------------------
        table = b.getListUnit()
        GridUnit.DataSource = table
        GridUnit.ValueMember = "s_Unit"
        GridUnit.DisplayMember = "s_Unit"


        'Load kho hang theo nguoi dung
        table = getListStoreForUser()

        cmbStore.DisplayMember = "s_Name"

        cmbStore.ValueMember = "s_ID"
        cmbStore.DataSource = table
        ' With no saved store the first store is selected; with a saved store it is reused only if
        ' it is still in this user's list, otherwise the first store is selected.
        If My.Settings.cboStoreBeginProduct Is Nothing OrElse My.Settings.cboStoreBeginProduct = "" Then
            If cmbStore.Rows.Count > 0 Then
                cmbStore.Rows(0).Selected = True
            End If
        Else
            table = CType(cmbStore.DataSource, DataTable)
            dr = table.Select("s_ID='" & My.Settings.cboStoreBeginProduct.ToString.Replace("'", "''") & "'")
            If dr.Length = 0 Then
                If cmbStore.Rows.Count > 0 Then
                    cmbStore.Rows(0).Selected = True
                End If
            Else
                cmbStore.Value = My.Settings.cboStoreBeginProduct
            End If

        End If
        ' The group list is loaded after the store, so the group's ValueChanged fires with a store
        ' already chosen and Loadlist can run.
        LoadGroupproduct()
    End Sub
    ''' <summary>
    ''' When m_isEmptyList is 0, the saved group is restored if it still exists; otherwise the
    ''' second row is chosen when there are at least two rows, else the first. When m_isEmptyList is
    ''' 1, the value "-2" is selected.
    ''' </summary>
    Private Sub LoadGroupproduct()
        Dim table As DataTable
        cboGroup.DisplayMember = "s_Name"

        cboGroup.ValueMember = "s_ID"

        table = b.getListGroup()
        cboGroup.DataSource = table
        Select Case m_isEmptyList
            Case 0
                If Not My.Settings.cboGroupBeginProduct = "" Then
                    If table.Select("s_ID='" & My.Settings.cboGroupBeginProduct.Replace("'", "''") & "'").Length > 0 Then
                        cboGroup.Value = My.Settings.cboGroupBeginProduct
                    ElseIf cboGroup.Rows.Count > 0 Then
                        If cboGroup.Rows.Count > 1 Then
                            cboGroup.Rows(1).Selected = True
                        Else
                            cboGroup.Rows(0).Selected = True
                        End If
                    End If
                Else
                    If cboGroup.Rows.Count > 1 Then
                        cboGroup.Rows(1).Selected = True
                    Else
                        cboGroup.Rows(0).Selected = True
                    End If
                End If
            Case 1
                cboGroup.Value = "-2"
        End Select

    End Sub

    ''' <summary>
    ''' Returns while unbound because the named columns exist only after binding; otherwise it hides
    ''' every column except the group name and code and sizes those two columns.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Return

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False

        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboGroup.DisplayLayout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Same layout rule as the group combo: only the store name and store code are visible in the
    ''' drop-down.
    ''' </summary>
    Private Sub cmbStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStore.InitializeLayout
        If cmbStore.DataSource Is Nothing Then Return

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Store_ID").Hidden = False

        cmbStore.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cmbStore.DisplayLayout.Bands(0).Columns("s_Store_ID").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Both combos need a value before loading. When LoadInfo returns Nothing the grid keeps its
    ''' current table, and any other result replaces it, which also drops the IsEdit marks of the
    ''' previous table.
    ''' </summary>
    Private Sub Loadlist()
        If cmbStore.Value Is Nothing OrElse cboGroup.Value Is Nothing Then Return

        Dim items As DataTable = b.LoadInfo(cmbStore.Value, cboGroup.Value)
        If Not items Is Nothing Then
            Grid.DataSource = items
        End If
    End Sub
    ''' <summary>
    ''' Any change of store reloads the grid at once; edits in the old table that have not been
    ''' saved are replaced without a prompt.
    ''' </summary>
    Private Sub cmbStore_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbStore.ValueChanged
        Loadlist()
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboGroup.ValueChanged
        Loadlist()
    End Sub

    ''' <summary>
    ''' Every change to a row that has a Product_ID marks IsEdit, including the corrections this
    ''' handler makes itself. Keys are lower-cased and compared with lower-cased literals, so the
    ''' case of the column key does not matter.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        Dim row As UltraGridRow = e.Cell.Row
        If IsNull(e.Cell.Row.Cells("Product_ID").Value, "") <> "" Then
            e.Cell.Row.Cells("IsEdit").Value = True
        End If
        Dim colname As String = e.Cell.Column.Key.ToLower()
        Dim newquantity, oldQuantity As Double

        Select Case colname
            ' A unit change needs no check here; the unit is resolved against the unit table only
            ' when SAVE runs.
            Case "s_unit"

            Case "m_PriceBegin".ToLower

                ' An empty or negative price is replaced with 0 after a message, so later code in
                ' this case always sees a non-negative number.
                If IsDBNull(e.Cell.Row.Cells("m_PriceBegin").Value) Then
                    ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells("m_PriceBegin").Value = 0
                ElseIf IsNull(e.Cell.Row.Cells("m_PriceBegin").Value, 0) < 0 Then
                    ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells("m_PriceBegin").Value = 0
                End If
                newquantity = e.Cell.Value
                oldQuantity = e.Cell.Row.Cells("m_PriceOrigin").Value

                ' A price that differs from m_PriceOrigin is allowed only when CheckUpdate accepts
                ' the row's s_ID. For example, with m_PriceOrigin 10 and a typed 12, a False
                ' result shows the message with 10 and puts the cell back to its original value.
                If newquantity <> oldQuantity Then
                    If b.CheckUpdate(e.Cell.Row.Cells("s_ID").Value) = False Then
                        ShowMsg(TextMultiLang(m_Lang, "Mặt hàng đã có chuyển kho với đơn giá", 1043) & ": " & Format(oldQuantity, m_strFormatCur), m_MsgCaption)
                        e.Cell.Value = e.Cell.OriginalValue
                    End If
                End If
            Case "f_QuantityBegin".ToLower

                ' Quantities follow the same rule as prices: empty or negative input becomes 0
                ' after a message.
                If IsDBNull(e.Cell.Row.Cells("f_QuantityBegin").Value) Then
                    ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells("f_QuantityBegin").Value = 0
                ElseIf IsNull(e.Cell.Row.Cells("f_QuantityBegin").Value, 0) < 0 Then
                    ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                    e.Cell.Row.Cells("f_QuantityBegin").Value = 0
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Filters the unit table's default view to the active row's product before a cell is
    ''' activated, so the s_Unit drop-down lists only that product's units; nothing is filtered when
    ''' the unit table is unbound or there is no data row.
    ''' </summary>
    Private Sub Grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles Grid.BeforeCellActivate
        Dim table1 As DataTable = CType(GridUnit.DataSource, DataTable)

        If table1 Is Nothing Then Return

        Dim Row As UltraGridRow = Grid.ActiveRow
        If Row Is Nothing Then Return
        If Row.Index = -1 Then
            Return
        End If
        table1.DefaultView.RowFilter = "s_Product_ID='" & Row.Cells("Product_ID").Value.ToString.Replace("'", "''") & "'"
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        UltraCellChange(e)
    End Sub

    ''' <summary>
    ''' Replaces the grid's own error dialog with a translated message, and restores the cell's
    ''' previous value so the invalid text never reaches the DataTable.
    ''' </summary>
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)

        e.RestoreOriginalValue = True
    End Sub

    ''' <summary>
    ''' Reuses Grid_MouseDown's hit test through the ByRef flag: fExit comes back True when the
    ''' pointer is not on a data row. Together with the child-band check below, only a double-click
    ''' on a leaf data row opens the detail view.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.DoubleClick


        Dim fExit As Boolean = False
        Grid_MouseDown(sender, e, fExit)
        If fExit Then Return
        Dim Row As UltraGridRow = Grid.ActiveRow
        If Row Is Nothing Then
            Return
        End If
        If Row.Index = -1 Then
            Return
        End If
        If Not Row.ChildBands Is Nothing Then Return
        T_View.PerformClick()
    End Sub

    ''' <summary>
    ''' FormatGridFromDB applies the layout stored for this form name first, and the settings after
    ''' it override that layout. The s_Unit column becomes a drop-down list fed by GridUnit.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Return
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)


        Grid.DisplayLayout.Bands(0).Columns("s_Unit").ValueList = GridUnit
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        e.Layout.Bands(0).Columns("s_Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList

        e.Layout.Bands(0).Columns("m_PriceBegin").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("f_QuantityBegin").Format = m_strFormatNum
        'neu ko dc quyen xem va sua don gia : an no di
        If PhanquyenXemgiamua() = False Then
            e.Layout.Bands(0).Columns("m_PriceBegin").Hidden = True
            e.Layout.Bands(0).Columns("m_PriceOrigin").Hidden = True
        End If

    End Sub

    ''' <summary>
    ''' Every mouse-down first resets the toolbar from the permission flags, then narrows it from
    ''' the hit test: away from a data row, view and delete are off, and with an empty grid
    ''' select-all, export and search are off as well. A right-click on a row makes that row the
    ''' only selected one before the context menu opens at the pointer.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown

        T_Add.Enabled = f_SecAP
        T_View.Enabled = f_SecV
        T_Del.Enabled = f_SecD

        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Import.Enabled = True
        T_Export.Enabled = True

        ' Hit-tests the grid at the click point; the row context is Nothing when the click lands
        ' on headers or empty space.
        Dim obj As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If obj Is Nothing Then Return
        Dim row As UltraGridRow = CType(obj.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
            fExit = True
            T_View.Enabled = False
            T_Del.Enabled = False
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
            End If
        Else
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Grid.Selected.Rows.Clear()
                row.Activated = True
                row.Selected = True
            End If
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctMenu.Show(Grid, New Point(e.X, e.Y))
        End If
    End Sub
    ''' <summary>
    ''' Shows only the unit name and its conversion factor, in that order; k counts visible
    ''' positions so a third column could follow. Captions come from the language variables, and the
    ''' factor uses the currency format.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        If GridUnit.DataSource Is Nothing Then Return
        Dim i, k As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        k = 0

        e.Layout.Bands(0).Columns("s_Unit").Hidden = False

        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = k
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit
        k += 1

        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False

        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = k
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Format = m_strFormatCur

        GridUnit.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    ''' <summary>
    ''' Runs only when m_isSendHQ is set. The upload object is created once from the connection
    ''' settings and then reused, and a failed upload only shows a message because the save itself
    ''' has already been written.
    ''' </summary>
    Private Sub UploadHQ()
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If

            If clsUploadHQ.UploadBeginProduct() = False Then
                ShowMsgMultiLang("Không cập nhật được dữ liệu lên HQ", 1050)
                Return
            End If
        End If
    End Sub
    ''' <summary>
    ''' After a successful save the HQ upload and the message come first, then Loadlist rebinds
    ''' fresh data, which also clears all IsEdit marks.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click

        If SAVE() Then
            UploadHQ()
            ShowMsgInfoMultiLang("Đã cập nhật dữ liệu !", 1047)
            Loadlist()

        End If

    End Sub

    ''' <summary>
    ''' The link's own text acts as the toggle: when it reads "Nhóm hàng" the combo switches to
    ''' group codes, and any other text switches it back to names.
    ''' </summary>
    Private Sub LinkNhomHang_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhomHang.LinkClicked
        If LinkNhomHang.Text = "Nhóm hàng" Then
            LinkNhomHang.Text = "Mã nhóm"
            cboGroup.DisplayMember = "s_ProductGroup_ID"

        Else
            LinkNhomHang.Text = "Nhóm hàng"
            cboGroup.DisplayMember = "s_Name"
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for the store combo, switching between store codes and store names.
    ''' </summary>
    Private Sub LinkKhoHang_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkKhoHang.LinkClicked
        If LinkKhoHang.Text = "Kho hàng" Then
            LinkKhoHang.Text = "Mã kho"
            cmbStore.DisplayMember = "s_Store_ID"
        Else
            LinkKhoHang.Text = "Kho hàng"
            cmbStore.DisplayMember = "s_Name"
        End If
    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Import.Click
        ImportFromExcel()
    End Sub

    Dim frm As FrmProcess = New FrmProcess
    Dim progressThread As Thread
    ''' <summary>
    ''' Import changes only the grid and never the database; the user still has to save. Rows are
    ''' matched by ProID, quantity and price are copied, and codes that are not found are listed at
    ''' the end.
    ''' </summary>
    Private Sub ImportFromExcel()
        Dim tableImport As DataTable = ImportExcel()
        If tableImport Is Nothing Then Return
        If tableImport Is Nothing OrElse tableImport.Rows.Count = 0 Then
            ShowMsgMultiLang("Không đọc được nội dung File Excel", 928)

            Return
        End If
        ' Importing needs a loaded list to match against; when the grid is empty the method
        ' returns silently.
        Dim items As DataTable = CType(Grid.DataSource, DataTable)
        If items Is Nothing OrElse items.Rows.Count = 0 Then
            Return
        End If
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        progressThread = New Thread(New ThreadStart(AddressOf Me.ProgressRefresh))
        progressThread.Start()

        ' Column indexes start at -1, meaning "not found"; the headers are matched after Trim and
        ' lower-casing, so case and surrounding spaces in the sheet do not matter.
        Dim iMaHH As Integer = -1, iSL As Integer = -1, iDG As Integer = -1
        Dim x As Integer
        For x = 0 To tableImport.Columns.Count - 1
            If tableImport.Columns(x).ColumnName.Trim.ToLower = "mã hàng".ToLower Then
                iMaHH = x
            ElseIf tableImport.Columns(x).ColumnName.Trim.ToLower = "SL đầu kỳ".ToLower Then
                iSL = x
            ElseIf tableImport.Columns(x).ColumnName.Trim.ToLower = "Đơn giá đầu kỳ".ToLower Then
                iDG = x
            ElseIf iMaHH <> -1 And iSL <> -1 And iDG <> -1 Then
                Exit For
            End If
        Next

        ' When any of the three headers is missing, the progress form is closed and the refresh
        ' thread stopped before returning, so no progress window is left behind.
        If iMaHH = -1 Or iSL = -1 Or iDG = -1 Then
            ShowMsgMultiLang("Trong file Excel phải tồn tại 3 cột 'Mã hàng' , 'SL đầu kỳ','Đơn giá đầu kỳ' !", 1059)
            frm.Close()
            If Not frm Is Nothing Then frm.Close()
            frm = Nothing
            If Not progressThread Is Nothing Then progressThread.Abort() : progressThread = Nothing
            Return
        End If
        Dim strThatBai As String = ""
        Dim i As Integer = 0
        Dim BanGhi, SafetyStock As Double
        For Each row As DataRow In tableImport.Rows
            BanGhi = 0
            ' Empty or non-numeric cells count as 0. For example, a sheet row with code A01,
            ' quantity 5 and an empty price sets that product to quantity 5 and price 0.
            If Not IsDBNull(row(iSL)) AndAlso IsNumeric(row(iSL)) Then BanGhi = row(iSL)
            SafetyStock = 0
            If Not IsDBNull(row(iDG)) AndAlso IsNumeric(row(iDG)) Then SafetyStock = row(iDG)


            Dim rr() As DataRow

            ' ReplaceSpecialCharacter is applied to the sheet code before it is compared with
            ' ProID, and quotes are doubled for the filter; only the first matching row is
            ' updated.
            rr = items.Select("ProID='" & ReplaceSpecialCharacter(row(iMaHH).ToString()).Replace("'", "''") & "'")

            If rr.Length > 0 Then
                ' IsEdit is set only when a value really changes, so importing the same sheet
                ' twice adds no work to SAVE.
                If rr(0)("f_QuantityBegin") <> BanGhi Then
                    rr(0)("f_QuantityBegin") = BanGhi
                    rr(0)("IsEdit") = True
                End If
                If rr(0)("m_PriceBegin") <> SafetyStock Then
                    rr(0)("m_PriceBegin") = SafetyStock
                    rr(0)("IsEdit") = True
                End If
            Else
                ' Each code with no matching row is added to a semicolon-separated list that is
                ' shown after the import.
                strThatBai &= row(iMaHH) & ";"
            End If

            i += 1
        Next
        ' UpdateData pushes the changes to the grid. frm is then cleared so the next ShowProgress
        ' creates a fresh form, and the thread is stopped so ProgressRefresh ends.
        Grid.UpdateData()
        If Not frm Is Nothing Then frm.Close()
        frm = Nothing
        If Not progressThread Is Nothing Then progressThread.Abort() : progressThread = Nothing
        If strThatBai <> "" Then
            ShowMsg(clsLang.getLang(m_Lang, 1061) & vbCrLf & strThatBai, m_MsgCaption)
        End If
    End Sub

    ''' <summary>
    ''' Opens a modal search dialog over this grid.
    ''' </summary>
    Private Sub TimkiemToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Search.Click
        Dim frm As New Ulti.FrmFind(Grid, m_Lang)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The list is reloaded only when the new-product dialog returns a non-empty result, meaning
    ''' something was created.
    ''' </summary>
    Private Sub ThemmoihanghoaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Add.Click
        Dim fc As New FrmNewProduct
        Dim strKQ As String
        strKQ = fc.ShowDialog(False)
        If strKQ = "" Then Return
        Loadlist()
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Refresh.Click
        Loadlist()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

    ''' <summary>
    ''' Opens the product dialog in edit mode for the active row and reloads only when the dialog
    ''' reports a result.
    ''' </summary>
    Private Sub HieuchinhhanghoaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then
            Return
        End If
        Dim fc As New FrmNewProduct
        Dim strKQ As String
        fc.LoadInfo(row.Cells("product_ID").Value)
        strKQ = fc.ShowDialog(True)
        If strKQ = "" Then Return
        Loadlist()
    End Sub

    ''' <summary>
    ''' Returns while a cell is active so keyboard Delete during editing does nothing, and also for
    ''' no row, a header row or a group-by row.
    ''' </summary>
    Private Sub XoahanghoaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Del.Click
        If Not Grid.ActiveCell Is Nothing Then
            Return
        End If
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then
            Return
        End If
        If row.IsGroupByRow Then
            Return
        End If
        ' This local b shadows the form's field for the rest of the method, so CheckDel and
        ' DELETEDB here are calls on BProduct.
        Dim b As New BProduct

        Dim strProductID As String = "", strNumberPro As String = "", strProName As String = ""


        ' Several selected rows get one Yes/No/Cancel question for the whole batch, with the count
        ' placed between the two message parts; anything but Yes cancels.
        If Grid.Selected.Rows.Count > 1 Then
            Dim strQuestion As String = m_PathDelFirst & Grid.Selected.Rows.Count & m_PathDelLast
            If ShowMsgYesNoCancel(strQuestion, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Return
            For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                strProductID = Grid.Selected.Rows(i).Cells("Product_ID").Value
                strNumberPro = Grid.Selected.Rows(i).Cells("proID").Value
                strProName = Grid.Selected.Rows(i).Cells("Product_Name").Value

                ' This test is true for every row except the last selected one; with 3 rows
                ' selected, i = 2 is the last. A blocked earlier row asks whether to skip it and
                ' continue (No stops everything), while a blocked last row only shows a message
                ' and ends the loop.
                If Not (Grid.Selected.Rows.Count - 1 - i = 0) Then
                    If Not b.CheckDel(strProductID) Then

                        Dim s As String = clsLang.getLang(m_Lang, 1064) & " '" & strProName & "' " & clsLang.getLang(m_Lang, 14) & " '" & strNumberPro & "'. " & clsLang.getLang(m_Lang, 1065)
                        If ShowMsgYesNo(s, m_MsgCaption) = DialogResult.No Then
                            Return
                        End If

                        Continue For
                    End If
                Else
                    If Not b.CheckDel(strProductID) Then
                        Dim s As String = clsLang.getLang(m_Lang, 1064) & " '" & strProName & "' " & clsLang.getLang(m_Lang, 14) & " '" & strNumberPro & "'. " & clsLang.getLang(m_Lang, 491) & "!"
                        ShowMsg(s, m_MsgCaption)
                        Exit For
                    End If
                End If



                ' Only rows that DELETEDB removed are logged, in Vietnamese for language 1 and in
                ' translated text otherwise; a failed delete in a batch is passed over without a
                ' message.
                If b.DELETEDB(strProductID) Then
                    If m_Lang = 1 Then

                        UpdateEvent(m_UIDLogin, "Xóa hàng hóa đầu kỳ liên quan đến hàng hóa " & strProName & " có mã " & strNumberPro, TypeEvents.Update, "", "")
                    Else
                        UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 47) & " " & strProName & " " & clsLang.getLang(m_Lang, 14) & " " & strNumberPro, TypeEvents.Update, "", "")
                    End If



                End If
            Next
        Else
            ' A single row is checked with CheckDel before the confirmation, so an undeletable
            ' product never reaches the question.
            strProductID = row.Cells("Product_ID").Value
            strNumberPro = row.Cells("proID").Value
            strProName = row.Cells("Product_Name").Value
            If Not b.CheckDel(strProductID) Then
                Dim s As String = clsLang.getLang(m_Lang, 1064) & " '" & strProName & "' " & clsLang.getLang(m_Lang, 14) & " '" & strNumberPro & "'. " & clsLang.getLang(m_Lang, 491) & "!"
                ShowMsg(s, m_MsgCaption)
                Return
            End If

            If ShowMsgYesNo(clsLang.getLang(m_Lang, 443), m_MsgCaption) = DialogResult.No Then
                Return
            End If
            If Not b.DELETEDB(strProductID) Then
                Dim s As String = clsLang.getLang(m_Lang, 1070) & " '" & strProName & "' " & clsLang.getLang(m_Lang, 14) & " '" & strNumberPro & "' " & clsLang.getLang(m_Lang, 17)
                ShowMsg(s, m_MsgCaption)
                Return
            End If
            If m_Lang = 1 Then

                UpdateEvent(m_UIDLogin, "Xóa hàng hóa đầu kỳ liên quan đến hàng hóa " & strProName & " có mã " & strNumberPro, TypeEvents.Update, "", "")
            Else
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 47) & " " & strProName & " " & clsLang.getLang(m_Lang, 14) & " " & strNumberPro, TypeEvents.Update, "", "")
            End If
        End If
        ' Reached after the batch loop, including after Exit For, and after a successful single
        ' delete; the early Returns above skip the reload.
        Loadlist()

    End Sub

    ''' <summary>
    ''' Opens the product dialog in view mode: Save is disabled, Save-and-close is hidden and Edit
    ''' is shown. The list is reloaded only when the dialog returns a non-empty result.
    ''' </summary>
    Private Sub XemChiTiethanghoaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_View.Click
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then
            Return
        End If
        If row.IsGroupByRow Then
            Return
        End If
        Dim fc As New FrmNewProduct
        Dim strKQ As String
        fc.LoadInfo(row.Cells("product_ID").Value)
        fc.tbManager.Tools("btnSave").SharedProps.Enabled = False
        fc.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        fc.tbManager.Tools("btnEdit").SharedProps.Visible = True
        strKQ = fc.ShowDialog(False)
        If strKQ = "" Then Return
        Loadlist()
    End Sub
    ''' <summary>
    ''' The layout editor opens only with the PhanquyenXemgiamua right; without it the click does
    ''' nothing.
    ''' </summary>
    Private Sub T_Layout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Layout.Click
        If PhanquyenXemgiamua() Then
            Dim f As New Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Resets quantity and price to 0 on every top-level grid row and marks each one as edited, so
    ''' the next Save writes zeros for all of them; nothing is saved here.
    ''' </summary>
    Private Sub ResetAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetAllToolStripMenuItem.Click
        If Grid.DataSource Is Nothing OrElse Grid.Rows.Count = 0 Then
            Return
        End If

        If ShowMsgYesNo(TextMultiLang(m_Lang, "Bạn có chắc reset số lượng và đơn giá về zero không ?", 1053), m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
            Return
        End If
        For Each r As UltraGridRow In Grid.Rows
            r.Cells("f_QuantityBegin").Value = 0
            r.Cells("m_PriceBegin").Value = 0
            r.Cells("IsEdit").Value = True
        Next
        Grid.UpdateData()
    End Sub

    ''' <summary>
    ''' Manual HQ upload: like UploadHQ but it also confirms success, and it does nothing when
    ''' m_isSendHQ is off.
    ''' </summary>
    Private Sub T_UpdateBeginHQ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_UpdateBeginHQ.Click
        If m_isSendHQ Then

            If clsUploadHQ Is Nothing Then
                clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If

            If clsUploadHQ.UploadBeginProduct() = False Then
                ShowMsgMultiLang("Upload Hàng hóa đầu kỳ không thành công!", 1055)
                Return
            Else
                ShowMsgInfoMultiLang("Cập nhật lên HQ thành công!", 1054)
            End If
        End If
    End Sub
End Class
