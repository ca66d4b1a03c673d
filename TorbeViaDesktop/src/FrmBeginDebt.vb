' Edits the opening receivable, opening payable and opening commission of each object in a grid,
' and saves them. ReloadInfo loads a DataTable from b.GetListOption into Grid. Any committed cell
' edit, Excel import or reset sets that row's IsSelect flag. Save then processes only flagged
' rows, checking each through CheckOK before calling b.UpdateBeginDebt. cboGroup reloads the table
' from the data source, while cboOject only sets a RowFilter on its DefaultView, so every reload
' must reapply that filter. Activated skips reloading while any row is still flagged.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid

Public Class FrmBeginDebt
    ''' <summary>
    ''' Set by FindItem when it finds the matching row, and tested on entry so later recursive calls
    ''' return at once. Loadlist resets it before each search.
    ''' </summary>
    Dim fFinish As Boolean = False
    ''' <summary>
    ''' False until the first Activated event, which follows Load and must not reload the data Load
    ''' has just bound.
    ''' </summary>
    Dim fload As Boolean = False
    ''' <summary>
    ''' Progress form shown during Excel import and read by ProgressRefresh on the worker thread.
    ''' The import closes it and sets it to Nothing, so ShowProgress recreates it on the next run.
    ''' </summary>
    Dim frm As New FrmProcess
    ''' <summary>
    ''' Worker thread running ProgressRefresh. That loop keeps going only while this field is set
    ''' and its state is Running.
    ''' </summary>
    Dim thread As System.Threading.Thread
    ''' <summary>
    ''' Add right for this screen, copied by Security and reused by Grid_MouseDown to enable import.
    ''' </summary>
    Dim f_SecA As Boolean = False
    ''' <summary>
    ''' When False, AfterCellUpdate stops flagging rows, and DEL is allowed to run. T_DEL_Click
    ''' clears it only while no cell is active and sets it back afterwards.
    ''' </summary>
    Dim f_CellUpdate As Boolean = True
    ''' <summary>
    ''' Set by the first Grid_InitializeLayout that has a data source, so column formatting runs
    ''' only once even though each reload rebinds the grid.
    ''' </summary>
    Dim fGrid As Boolean = False
    ''' <summary>
    ''' Business object behind listing, debt checks, opening-debt updates, delete checks and
    ''' deletes.
    ''' </summary>
    Private WithEvents b As New BObject

    ''' <summary>
    ''' The first activation comes straight after Load, which has already filled the combos and
    ''' grid. Later activations reload both unless a row is flagged for saving, so unsaved grid
    ''' edits are kept.
    ''' </summary>
    Private Sub FrmBeginDebt_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' First activation only sets the flag; later ones fall through to the reload branch.
        If fload = False Then
            fload = True
        Else
            Dim tbCur As DataTable = TryCast(Me.Grid.DataSource, DataTable)
            If Not tbCur Is Nothing AndAlso tbCur.Select("IsSelect=True").Length > 0 Then Exit Sub
            Call Loadcombo()
            Call ReloadInfo()

        End If
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 is tested before the general Ctrl branch, so it opens help rather than reaching
        ' the Select Case.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(52)
        ElseIf e.KeyCode = Keys.F2 Then
            ' Checks Enabled so the key follows the same save permission that Security applied to
            ' the button.
            If Me.btnSave.Enabled Then Me.btnSave.PerformClick()
        ElseIf e.KeyCode = Keys.F3 Then
            Me.T_Search.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            Me.T_Refresh.PerformClick()
        ElseIf e.KeyCode = Keys.Delete Then
            Me.T_DEL.PerformClick()
        ElseIf e.Control Then
            ' Ctrl letter shortcuts map to toolbar items, except Ctrl+L, which opens the language
            ' formatting form for this form's menu.
            Select Case e.KeyCode
                Case Keys.T
                    Me.T_Add.PerformClick()
                Case Keys.X
                    Me.T_Edit.PerformClick()
                Case Keys.E
                    Me.T_Export.PerformClick()
                Case Keys.I
                    Me.T_Import.PerformClick()
                Case Keys.A
                    Me.T_SelectAll.PerformClick()
                Case Keys.O
                    Me.T_Reset.PerformClick()
                Case Keys.L
                    FormatLang()
            End Select
        End If
    End Sub
    Private Sub FrmBeginDebt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UltraLabel2.Text = m_strLableList

        ' Translation runs only when the language is not 1. Language 1 uses the literal texts
        ' written in the code.
        If m_Lang <> 1 Then
            Call LoadLang()
        End If
        Call SetInfoTitle(Me, Me.UltraLabel1.Text)
        ' Binds the group combo first, so ReloadInfo can read the group value.
        Call Loadcombo()

        Me.cboOject.DisplayMember = "Name"
        Me.cboOject.ValueMember = "ID"
        ' Fixed three-row type list: "0" for all, "1" for customers, "2" for suppliers. The filter
        ' handlers test these IDs.
        Me.cboOject.DataSource = CreateTbale()
        If Me.cboOject.Rows.Count > 0 Then Me.cboOject.Rows(0).Selected = True
        ' Loads only if nothing has bound the grid yet, so a load already started by the combo
        ' handlers is not repeated.
        If Me.Grid.DataSource Is Nothing Then Call ReloadInfo()
        AddHandler Me.Grid.KeyDown, AddressOf GridKeyDown


        ' Runs last, after controls are bound, so its changes to Enabled and Visible are not
        ' overridden by loading.
        Call Security()
    End Sub
    Private Sub ShowProgress(ByVal strTitle As String)
        ' Import sets frm to Nothing after closing it, so each new import needs a fresh form.
        If frm Is Nothing Then frm = New FrmProcess()
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        ' Paints at once, because the UI thread then stays busy in the import loop.
        frm.Refresh()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread started by the import and asks the UI thread to repaint the
    ''' progress form every 200 ms
    ''' while that thread is running. The import ends it with Abort.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            Do While Not (thread Is Nothing) AndAlso thread.ThreadState = Threading.ThreadState.Running
                ' Copies the shared field to a local, since the UI thread may set it to Nothing
                ' between the check and the call.
                Dim f As FrmProcess = frm
                If Not f Is Nothing Then
                    ' BeginInvoke posts the repaint to the thread that owns the form instead of
                    ' touching it from this worker.
                    If f.IsHandleCreated AndAlso Not f.IsDisposed Then f.BeginInvoke(New MethodInvoker(AddressOf f.Refresh))
                    Threading.Thread.Sleep(200)
                End If
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Security()
        ' F.A gives the add right. It controls both the save button and, through f_SecA, the
        ' import button.
        Dim F As MFuncRight = getPermitFunc(m_UIDLogin, 52)
        Me.f_SecA = F.A

        If F.A = False Then Me.btnSave.Enabled = False

        ' Export is shown or hidden from a global flag, not from this screen's rights.
        Me.T_Export.Visible = QuyenExportExcel
    End Sub
    Private Sub Loadcombo()
        Dim Obj As New BObjectGroups
        Dim tb As DataTable
        ' Groups visible to the logged-in user. If this is Nothing, the combo binds to Nothing and
        ' its layout handler returns early.
        tb = Obj.getListByUser(m_UIDLogin)
        If Not IsNothing(tb) Then
            Dim R As DataRow
            R = tb.NewRow
            ' Pseudo row with s_ID "-1" stands for all groups. ReloadInfo and the filters treat
            ' "-1" as no group limit.
            R("s_ID") = "-1"
            R("s_ObjectGroup_ID") = m_SelectAll
            R("s_Name") = m_SelectAll
            tb.Rows.InsertAt(R, 0)
        End If

        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = tb
        If Me.cboGroup.Rows.Count > 0 Then
            Me.cboGroup.Rows(0).Selected = True
            If m_Lang <> 1 Then
                ' Rewrites the display cells of the inserted row through the combo for non-default
                ' languages.
                Me.cboGroup.Rows(0).Cells("s_ObjectGroup_ID").Value = m_SelectAll
                Me.cboGroup.Rows(0).Cells("s_Name").Value = m_SelectAll
            End If
        End If
    End Sub
    Private Sub ReloadInfo()
        Dim IDObjectGroup As String = ""
        ' No value, or the "-1" all-groups row, leaves the group empty so the list is not limited
        ' to one group.
        If Not Me.cboGroup.Value Is Nothing AndAlso Me.cboGroup.Value <> "-1" Then
            IDObjectGroup = Me.cboGroup.Value
        End If

        Dim tb As DataTable = b.GetListOption(IDObjectGroup, 0, m_UIDLogin)
        ' Rebinding discards unsaved edits and the RowFilter set on the old table's DefaultView.
        ' Callers reapply the type filter with cboOject_ValueChanged afterwards.
        Grid.DataSource = tb
    End Sub

#Region "Lang"
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#End Region

    ''' <summary>
    ''' Builds the type list for cboOject with ID as the primary key. Rows are inserted at positions
    ''' 0, 1 and 2 in that order.
    ''' </summary>
    Public Function CreateTbale() As DataTable
        Dim tb1 As New DataTable("KHNCC")
        Dim col As DataColumn
        col = New DataColumn("ID")
        tb1.Columns.Add(col)
        Dim PK(0) As DataColumn
        PK(0) = col
        tb1.PrimaryKey = PK
        col = New DataColumn("Name")
        tb1.Columns.Add(col)

        Dim r As DataRow
        r = tb1.NewRow()
        r("ID") = "0"
        ' Both branches use the same all-items text.
        If m_Lang = 1 Then
            r("Name") = m_SelectAll
        Else
            r("Name") = m_SelectAll
        End If
        tb1.Rows.InsertAt(r, 0)

        r = tb1.NewRow()
        r("ID") = "1"
        If m_Lang = 1 Then
            r("Name") = "Khách hàng"
        Else
            ' Outside language 1, labels come from the language table by number.
            r("Name") = clsLang.getLang(m_Lang, 257)
        End If
        tb1.Rows.InsertAt(r, 1)

        r = tb1.NewRow()
        r("ID") = "2"
        If m_Lang = 1 Then
            r("Name") = "Nhà cung cấp"
        Else
            r("Name") = clsLang.getLang(m_Lang, 258)
        End If
        tb1.Rows.InsertAt(r, 2)
        Return tb1
    End Function
    ''' <summary>
    ''' Rejects new opening amounts lower than what has already been collected or paid against them.
    ''' For example, if 500 has been collected and FirstIncome is 300, a message is shown and the
    ''' result is False; 500 or more passes. The income check runs first, so when both fail only the
    ''' income message appears.
    ''' </summary>
    Private Function CheckOK(ByVal ID As String, ByVal sName As String, ByVal FirstIncome As Double, ByVal FirstOutcome As Double) As Boolean
        Dim dt As DataTable
        Dim InDebt As Decimal = 0
        Dim OutDebt As Decimal = 0
        ' Expects two rows whenever any row is returned: row 0 holds the amount already paid out
        ' and row 1 the amount already collected. Nulls count as 0.
        dt = b.CheckDebt(ID)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            OutDebt = CDec(IsNull(dt.Rows(0)(0), 0))
            InDebt = CDec(IsNull(dt.Rows(1)(0), 0))
        End If
        If FirstIncome < InDebt Then
            If m_Lang = 1 Then
                Call ShowMsg("Đã phát sinh thu công nợ đầu kỳ của khách hàng '" & sName.ToString & "' số tiền " & Format(InDebt, m_strFormatCur) & vbCrLf & "Chỉ được phép hiệu chỉnh số tiền phải thu lớn hơn hoặc bằng số tiền đã thu", m_MsgCaption)
            Else
                Call ShowMsg(clsLang.getLang(m_Lang, 1149) & "(" & sName & ")", m_MsgCaption)
            End If

            Return False
        ElseIf FirstOutcome < OutDebt Then
            If m_Lang = 1 Then
                Call ShowMsg("Đã phát sinh chi công nợ đầu kỳ cho nhà cung cấp '" & sName.ToString & "' số tiền " & Format(OutDebt, m_strFormatCur) & vbCrLf & "Chỉ được phép hiệu chỉnh số tiền phải trả lớn hơn hoặc bằng số tiền đã chi", m_MsgCaption)
            Else
                Call ShowMsg(clsLang.getLang(m_Lang, 1151) & "(" & sName & ")", m_MsgCaption)
            End If
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns False when the grid is empty, because Exit Function leaves the default value. A row
    ''' failing CheckOK does not stop the loop: later rows still save, but the result is False. A
    ''' failed UpdateBeginDebt stops at once, leaving earlier rows saved.
    ''' </summary>
    Private Function Save() As Boolean
        If Me.Grid.Rows.Count = 0 Then Exit Function
        ' Commits the pending cell edit into the DataTable, so Select sees the latest value and
        ' the IsSelect flag.
        If Not Me.Grid.ActiveRow Is Nothing Then Me.Grid.ActiveRow.Update()

        Dim st As String = ""
        Dim tb As DataTable = CType(Me.Grid.DataSource, DataTable)
        st = "IsSelect=True"
        Dim arr() As DataRow = tb.Select(st)
        Dim fOK As Boolean = True
        Dim R As DataRow
        Dim ID, sName As String
        Dim Pmin, Pmax, Comision As Double
        For Each R In arr
            ID = IsNull(R("s_ID"), "")
            sName = IsNull(R("s_Name"), "")
            ' Pmin holds the opening receivable and Pmax the opening payable. Nulls become 0.
            Pmin = IsNull(R("m_FirstIncome"), 0)
            Pmax = IsNull(R("m_Firstoutcome"), 0)
            Comision = IsNull(R("BeginCommision"), 0)
            If CheckOK(ID, sName, Pmin, Pmax) Then
                If Not b.UpdateBeginDebt(ID, Pmin, Pmax, Comision) Then
                    ShowMsgMultiLang("Cập nhập công nợ đầu kỳ bị lỗi!", 1236)
                    Return False
                End If
                If m_Lang = 1 Then
                    ' One event log entry is written per saved row, with the object's name.
                    UpdateEvent(m_UIDLogin, "Cập nhật công nợ đầu kỳ của đối tượng " & sName, 2, "", "")
                Else
                    UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 60) & "(" & sName & ")", 2, "", "")
                End If
            Else
                fOK = False
            End If
        Next
        If fOK = False Then Return False
        Return True
    End Function
#Region "TOOL"
    ''' <summary>
    ''' Depth-first search through child bands. A row with no ChildBands is a leaf and is compared
    ''' on ColName. On a match it expands the parent, activates the row and sets fFinish, which
    ''' makes pending recursive calls return on entry.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Exit Sub
        Dim r As UltraGridRow
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            For Each r In rParent.ChildBands.Item(i).Rows
                If Not r.ChildBands Is Nothing Then
                    FindItem(r, ColName, Value)
                Else
                    If r.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        r.Activated = True
                        fFinish = True
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Reloads the grid while keeping the user's place. It remembers the active row's s_ID and
    ''' reactivates the row with the same s_ID after reload. For example, active s_ID "15" leads to
    ''' the new row "15" being activated. Rows with child bands are searched through FindItem.
    ''' </summary>
    Private Sub Loadlist()
        Dim ID As String = ""
        If Not (Me.Grid.DataSource Is Nothing) Then
            If Not Me.Grid.ActiveRow Is Nothing Then
                ' Index -1 marks a non-data row such as a template or header row, which has no
                ' s_ID to remember.
                If Not Me.Grid.ActiveRow.Index = -1 And Not Me.Grid.ActiveRow.Cells Is Nothing Then
                    ID = CStr(Me.Grid.ActiveRow.Cells("s_ID").Value)
                End If
            End If
        End If
        ReloadInfo()

        fFinish = False
        If ID <> "" Then
            If Me.Grid.Rows.Count > 0 Then
                Dim r As UltraGridRow
                For i As Integer = 0 To Me.Grid.Rows.Count - 1
                    r = Me.Grid.Rows(i)
                    If r.ChildBands Is Nothing Then
                        If r.Cells("s_ID").Value = ID Then
                            r.Activated = True

                            Exit Sub
                        End If
                    Else
                        FindItem(r, "s_ID", ID)
                        If fFinish Then
                            r.ExpandAll()
                            Exit Sub
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub Add()
        Dim frm As New FrmNewObject()
        ' This ShowDialog overload returns a string. A non-empty value means the dialog saved
        ' something, so the list is reloaded.
        Dim Value As String = frm.ShowDialog(False)
        If Value <> "" Then
            Call Loadlist()
        End If

    End Sub

    Private Sub Edit()
        Dim R As UltraGridRow
        R = Me.Grid.ActiveRow
        If R Is Nothing OrElse R.Index = -1 Then Exit Sub
        ' Only leaf rows are editable. Rows with child bands are ignored.
        If Not R.ChildBands Is Nothing Then Exit Sub
        Dim frm As New FrmNewObject
        frm.LoadInfo(R.Cells("s_ID").Value)
        ' Opens the dialog in view-then-edit mode: save-and-close hidden, save disabled until the
        ' edit button is used.
        frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
        frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
        Dim Value As String = frm.ShowDialog(True)
        If Value <> "" Then
            Call Loadlist()
        End If
    End Sub
    Public Sub DEL()
        Dim R As UltraGridRow
        R = Me.Grid.ActiveRow
        If R Is Nothing OrElse R.Index = -1 Then Exit Sub
        ' Leaves while the flag is True. T_DEL_Click clears it only when no cell is active, so
        ' pressing Delete while editing a cell does not delete objects.
        If Me.f_CellUpdate Then Exit Sub
        Dim ID As String = ""
        Dim Code As String = ""
        Dim sName As String = ""

        Try
            ' With several rows selected, there is one confirmation for all of them, then each row
            ' is checked and deleted in turn. Deletions done before a stop stay done.
            If Me.Grid.Selected.Rows.Count > 1 Then
                ' The message is built from a prefix text, the selected count and a suffix text.
                Dim st As String = m_PathDelFirst & Me.Grid.Selected.Rows.Count & m_PathDelLast
                If ShowMsgYesNoCancel(st, m_MsgCaption) <> DialogResult.Yes Then Exit Sub
                For i As Integer = 0 To Me.Grid.Selected.Rows.Count - 1
                    ID = Me.Grid.Selected.Rows(i).Cells("s_ID").Value
                    Code = Me.Grid.Selected.Rows(i).Cells("s_Object_ID").Value
                    sName = Me.Grid.Selected.Rows(i).Cells("s_Name").Value
                    If Not b.CheckDelete(ID) Then
                        If m_Lang = 1 Then
                            ' In language 1, answering Yes skips the related row and goes on with
                            ' the rest. Any other answer reloads and stops. Other languages always
                            ' stop at the first related row.
                            If ShowMsgYesNo("Có dữ liệu liên quan đến đối tượng " & sName & " có mã là " & Code & ", tiếp tục hay dừng lại ?", m_MsgCaption) = DialogResult.No Then
                                Call Loadlist()
                                Exit Sub
                            End If
                        Else
                            Call ShowMsg(m_DataRelation & "(" & sName & ")", m_MsgCaption)
                            Call Loadlist()
                            Exit Sub
                        End If
                    Else
                        If Not b.DELETEDB(ID) Then
                            If m_Lang = 1 Then
                                Call ShowMsg("Quá trình xóa đối tượng " & sName & " có mã là " & Code & " có lỗi. Kiểm tra và thực hiện lại !", m_MsgCaption)
                            Else
                                Call ShowMsg(m_DelError, m_MsgCaption)
                            End If
                            Call Loadlist()
                            Exit Sub
                        End If
                        If m_Lang = 1 Then
                            UpdateEvent(m_UIDLogin, "Xóa công nợ đầu kỳ của đối tượng có mã " & Code, 2, "", "")
                        Else
                            UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 61) & "(" & sName & ")", 2, "", "")
                        End If

                    End If
                Next
            Else
                'Only one object
                ID = R.Cells("s_ID").Value
                Code = R.Cells("s_Object_ID").Value
                sName = R.Cells("s_Name").Value
                ' A single row is checked for related data before the confirmation is asked, so
                ' the user is not asked about a delete that cannot happen.
                If Not b.CheckDelete(ID) Then
                    Call ShowMsg(m_DataRelation & "(" & sName & ")", m_MsgCaption)
                    Exit Sub
                End If
                If ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) <> DialogResult.Yes Then Exit Sub
                If Not b.DELETEDB(ID) Then
                    Call ShowMsg(m_DelError, m_MsgCaption)
                    Exit Sub
                End If
            End If
            'Refresh
            Call Loadlist()
        Catch ex As Exception
            ' Any exception during delete is shown as a plain message box, and the reload is
            ' skipped.
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Update HQ"
    ''' <summary>
    ''' Runs only when sending to HQ is on. The shared clsUploadHQ is created once from the
    ''' connection settings and reused. A failed upload only shows a message; the saved data stays
    ''' saved.
    ''' </summary>
    Private Sub UploadHQ()
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TorbeVia.TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            If Not clsUploadHQ.UploadBeginObjectDebt() Then
                ShowMsgMultiLang("Không thể upload lên HQ!", 870)
            End If
        End If
    End Sub
#End Region
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        If Me.f_CellUpdate = False Then Exit Sub
        ' Any committed change to a data row flags it through IsSelect, which is how Save finds
        ' rows to write.
        If Not e.Cell.Row Is Nothing AndAlso e.Cell.Row.Index <> -1 AndAlso e.Cell.Row.IsDataRow Then
            e.Cell.Row.Cells("IsSelect").Value = True
        End If
    End Sub
    Private Sub Grid_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterEnterEditMode
    End Sub

    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        ' Toolbar rights are read again on each click, from a different function number than
        ' Security uses.
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 11)
        T_Add.Enabled = f.A
        T_Edit.Enabled = f.R
        T_DEL.Enabled = f.D
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        Me.T_Import.Enabled = Me.f_SecA
        T_Export.Enabled = True

        ' Hit-test under the pointer. GetContext returns Nothing over headers or empty space.
        Dim element As Infragistics.Win.UIElement = Me.Grid.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim r As UltraGridRow = DirectCast(element.GetContext(GetType(UltraGridRow)), UltraGridRow)
        If r Is Nothing OrElse Not r.IsDataRow OrElse r.Index = -1 Then
            ' fExit is ByRef so Grid_DoubleClick can tell that the click was not on a data row.
            fExit = True
            T_Edit.Enabled = False
            T_DEL.Enabled = False
            If Me.Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_Search.Enabled = False
            End If
        Else
            If e.Button = MouseButtons.Right Then
                ' A right click on a row makes it the only selected and active row, so the context
                ' menu acts on it.
                Me.Grid.Selected.Rows.Clear()
                r.Activated = True
                r.Selected = True

            End If
        End If
        If e.Button <> MouseButtons.Right Then Exit Sub
        ' The context menu also appears on a right click off any row, with edit and delete
        ' disabled.
        ctMenu.Show(Me.Grid, New Point(e.X, e.Y))
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As CellEventArgs) Handles Grid.CellChange
        Dim r As UltraGridRow = Me.Grid.ActiveRow
        ' Reads the active row's type flags to decide which amount cells this row may change.
        If r Is Nothing Or r.Index = -1 Then Exit Sub
        Dim b_Customer, b_Supplier As Boolean
        b_Customer = CBool(r.Cells("b_Customer").Value)
        b_Supplier = CBool(r.Cells("b_Supplier").Value)
        ' Keys are compared in lower case. Receivable and commission need a customer, and payable
        ' needs a supplier. For example, on a supplier-only row, typing in m_FirstIncome is
        ' reverted by CancelUpdate.
        Select Case e.Cell.Column.ToString.ToLower
            Case "m_FirstIncome".ToLower
                If Not b_Customer Then
                    e.Cell.CancelUpdate()
                    Exit Sub
                End If
            Case "BeginCommision".ToLower
                If Not b_Customer Then
                    e.Cell.CancelUpdate()
                    Exit Sub
                End If
            Case "m_FirstOutcome".ToLower
                If Not b_Supplier Then
                    e.Cell.CancelUpdate()
                    Exit Sub
                End If
        End Select
        ' Only changes that pass the type check reach UltraCellChange.
        UltraCellChange(e)
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If Me.Grid.DataSource Is Nothing Then
            Exit Sub
        ElseIf fGrid Then
            Exit Sub
        End If
        ' Set before formatting, so rebinding after ReloadInfo does not run this block again.
        fGrid = True
        With e.Layout
            .Bands(0).Columns("inDebt").Format = m_strFormatCur
            .Bands(0).Columns("OutDebt").Format = m_strFormatCur
            .Bands(0).Columns("m_FirstIncome").Format = m_strFormatCur
            .Bands(0).Columns("m_Firstoutcome").Format = m_strFormatCur
            .Bands(0).Columns("BeginCommision").Format = m_strFormatCur
            ' Clicking the commission cell enters edit mode at once.
            .Bands(0).Columns("BeginCommision").CellClickAction = CellClickAction.Edit
        End With
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' Applies the column layout stored under this form's name, after the currency formats
        ' above.
        clsuf.FormatGridFromDB(Me.Name, Me.Grid, m_Lang)

    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim fExit As Boolean = False
        ' Reuses the mouse-down logic to refresh toolbar states and find out whether the click hit
        ' a data row.
        Grid_MouseDown(sender, e, fExit)
        If fExit Then Exit Sub

        Dim oLD As UltraGridRow = Me.Grid.ActiveRow
        If oLD Is Nothing Then Exit Sub
        If oLD.Index = -1 Then Exit Sub
        ' Goes through the toolbar item, so its Enabled state from Grid_MouseDown still applies.
        Me.T_Edit.PerformClick()
    End Sub

#Region "cboGroup"
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If Me.cboGroup.DataSource Is Nothing Then Exit Sub
        ' Hides every column, then shows only the group name and group ID in the dropdown.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboGroup.DisplayLayout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Builds one RowFilter from both combos, testing flags with "=1". Single quotes are doubled
    ''' for the filter literal; for example, group A'B with type "1" gives s_ObjectGroup_ID='A''B'
    ''' and b_Customer=1. An empty expression clears the filter.
    ''' </summary>
    Private Sub FilterGroup()
        If Me.cboGroup Is Nothing Then Exit Sub
        If Me.cboGroup.Value = "" Then Exit Sub
        Dim tb As DataTable = CType(Me.Grid.DataSource, DataTable)
        If tb Is Nothing Then Exit Sub

        Dim st As String = ""
        If Me.cboGroup.Value <> "-1" Then
            st = "s_ObjectGroup_ID='" & Me.cboGroup.Value.ToString.Replace("'", "''") & "'"
            If Me.cboOject.Value = "1" Then
                st &= " and b_Customer=1"
            ElseIf Me.cboOject.Value = "2" Then
                st &= " and b_Supplier=1"
            End If
        Else
            If Me.cboOject.Value = "1" Then
                st &= " b_Customer=1"
            ElseIf Me.cboOject.Value = "2" Then
                st &= " b_Supplier=1"
            End If
        End If
        If st <> "" Then
            tb.DefaultView.RowFilter = st
        Else
            tb.DefaultView.RowFilter = Nothing
        End If
    End Sub
    Private Sub cboGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.Validated
        Dim u As UltraCombo = CType(sender, UltraCombo)
        ' Typed text that matches no row is rejected and focus stays in the combo. Empty text is
        ' accepted.
        If u.SelectedRow Is Nothing AndAlso (u.Text.Trim <> "") Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            u.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        ' Reloads the list for the new group, then reapplies the type filter, because the reloaded
        ' table has none.
        Call ReloadInfo()
        If Not Me.cboGroup.Value Is Nothing Then Call cboOject_ValueChanged(sender, e)
    End Sub

#End Region

#Region "cboOject"
    Private Sub cboOject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboOject.InitializeLayout
        If Me.cboOject.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("Name").Hidden = False
    End Sub
    ''' <summary>
    ''' Filters the bound table's view by group and type without querying again. For example, group
    ''' G1 with type "2" gives s_ObjectGroup_ID='G1' and b_Supplier=True. Group "-1" with type "0"
    ''' gives an empty expression, which clears the filter.
    ''' </summary>
    Private Sub cboOject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOject.ValueChanged
        If Me.cboOject.DataSource Is Nothing Then Exit Sub
        If Me.cboOject.Value = "" Then Exit Sub
        Dim tb As DataTable = CType(Me.Grid.DataSource, DataTable)
        If tb Is Nothing Then Exit Sub

        Dim st As String = ""
        If Me.cboGroup.Value <> "-1" Then
            If Me.cboOject.Value = "1" Then
                st = "s_ObjectGroup_ID='" & Me.cboGroup.Value.ToString.Replace("'", "''") & "' and b_Customer=True"
            ElseIf Me.cboOject.Value = "2" Then
                st = "s_ObjectGroup_ID='" & Me.cboGroup.Value.ToString.Replace("'", "''") & "' and b_Supplier=True"
            Else
                st = "s_ObjectGroup_ID='" & Me.cboGroup.Value.ToString.Replace("'", "''") & "'"
            End If
        Else
            If Me.cboOject.Value = "1" Then
                st = "b_Customer=True"
            ElseIf Me.cboOject.Value = "2" Then
                st = "b_Supplier=True"
            End If
        End If

        tb.DefaultView.RowFilter = st
    End Sub

#End Region

#Region "Toolbar"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Upload and the success message happen only when every flagged row saved.
        Dim fKQ As Boolean = Save()
        If fKQ Then
            Call UploadHQ()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu !", 10)
            ' Both branches reload, so rows rejected by CheckOK lose their edits. They then
            ' reapply the type filter to the new table.
            Loadlist()
            cboOject_ValueChanged(New Object, New System.EventArgs)
        Else
            Loadlist()
            cboOject_ValueChanged(New Object, New System.EventArgs)
        End If
    End Sub
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        Call Add()
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        Call Edit()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        ' Clears the flag only when no cell is active, letting DEL run, and restores it afterwards
        ' whatever DEL did.
        If Me.Grid.ActiveCell Is Nothing Then Me.f_CellUpdate = False
        Call DEL()
        Me.f_CellUpdate = True
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Call Loadlist()
    End Sub
    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        Call SelectAll(Me.Grid)
    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim frm As FrmFormatUltraGrid
        frm = New FrmFormatUltraGrid(Me.Name, Me.Grid, m_Lang)
        frm.ShowDialog()
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim frm As FrmFind
        frm = New FrmFind(Me.Grid, m_Lang)
        frm.ShowDialog()
    End Sub
    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Me.Grid, "")
    End Sub

    Private Sub T_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Import.Click
        Call ImportFromExcel()
    End Sub
    ''' <summary>
    ''' Reads an Excel table and copies its amounts into matching grid rows, flagging changed rows
    ''' for the next Save. Nothing is written to the data source here. Columns are found by header
    ''' text, and the commission column is optional.
    ''' </summary>
    Private Sub ImportFromExcel()
        Dim tb As DataTable = ImportExcel()
        If tb Is Nothing Then Exit Sub
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then
            ShowMsgMultiLang("Không đọc được nội dung File Excel", 928)
            Exit Sub
        End If

        Dim tbD As DataTable = CType(Me.Grid.DataSource, DataTable)
        If tbD Is Nothing OrElse tbD.Rows.Count = 0 Then Exit Sub
        Dim c, cIncome, cOutcome As Integer
        Dim cCommision As Integer
        c = -1
        cIncome = -1
        cOutcome = -1
        cCommision = -1
        Dim rD As DataRow
        Dim arrD() As DataRow
        Dim i As Integer
        ' Headers are matched by lower-case substrings ("mã", "phải thu", "phải trả", "hoa hồng"
        ' or "commision"). When several headers match the same fragment, the last one wins,
        ' because each match overwrites the index.
        For i = 0 To tb.Columns.Count - 1
            If tb.Columns(i).ColumnName.Trim.ToLower.Contains("mã") Then
                c = i
            ElseIf tb.Columns(i).ColumnName.Trim.ToLower.Contains("phải thu") Then
                cIncome = i
            ElseIf tb.Columns(i).ColumnName.Trim.ToLower.Contains("phải trả") Then
                cOutcome = i
            ElseIf tb.Columns(i).ColumnName.Trim.ToLower.Contains("hoa hồng") OrElse tb.Columns(i).ColumnName.Trim.ToLower.Contains("commision") Then
                cCommision = i
            ElseIf c <> -1 And cIncome <> -1 And cOutcome <> -1 And cCommision <> -1 Then
                Exit For
            End If
        Next
        ' The code, receivable and payable columns are required. Without them only a message is
        ' shown.
        If c = -1 Or cIncome = -1 Or cOutcome = -1 Then
            If m_Lang = 1 Then
                Call ShowMsg("Trong file Excel phải tồn tại 3 cột 'Mã KH-NCC' , 'Số tiền phải thu','Số tiền phải trả' !", m_MsgCaption)
            Else
                Call ShowMsg(clsLang.getLang(m_Lang, 1241), m_MsgCaption)
            End If
        Else
            ShowProgress("Đang đọc dữ liệu ...")
            ' The worker thread only repaints the progress form. All row updates run on the UI
            ' thread.
            thread = New System.Threading.Thread(AddressOf ProgressRefresh)
            thread.Start()

            Dim index As Integer = 0
            Dim v As Boolean

            For Each rD In tb.Rows
                If Not IsNumeric(rD(cIncome)) Or Not IsNumeric(rD(cOutcome)) Then
                    ' Yes skips the bad row and continues. Anything else stops the import, but
                    ' rows already applied stay changed and flagged.
                    Dim fOK As Boolean = ShowMsgYesNo("Dữ liệu ở dòng thứ " & (index + 1).ToString & " không hợp lệ ! . Tiếp tục hay dừng lại ?", m_MsgCaption) = DialogResult.Yes

                    If fOK Then
                        index += 1
                        Continue For
                    End If

                    Me.Grid.UpdateData()
                    If Not frm Is Nothing Then frm.Close()
                    frm = Nothing
                    If Not thread Is Nothing Then
                        thread.Abort()
                        thread = Nothing
                    End If
                    Exit Sub
                Else
                    ' Matches the Excel code against s_Object_ID exactly, with single quotes
                    ' doubled for the filter.
                    arrD = tbD.Select("s_Object_ID='" & rD(c).ToString.Replace("'", "''") & "'")

                    If arrD.Length > 0 Then
                        ' Receivable is taken only when it differs and the row is a customer. For
                        ' example, a customer row at 100 with Excel 150 becomes 150 and is
                        ' flagged; a supplier-only row is left unchanged.
                        v = arrD(0)("m_FirstIncome") <> CDbl(rD(cIncome)) And arrD(0)("b_Customer")
                        If v Then
                            arrD(0)("m_FirstIncome") = CDbl(rD(cIncome))
                            arrD(0)("isSelect") = True
                        End If
                        ' The same rule applies to the payable for supplier rows.
                        v = arrD(0)("m_FirstOutcome") <> CDbl(rD(cOutcome)) And arrD(0)("b_Supplier")
                        If v Then
                            arrD(0)("m_FirstOutcome") = CDbl(rD(cOutcome))
                            arrD(0)("isSelect") = True
                        End If

                        If Not cCommision = -1 Then
                            ' Commission is taken whenever the Excel cell is numeric and the row
                            ' is a customer, even if the value is unchanged.
                            v = CBool(arrD(0)("b_Customer")) AndAlso _
                                (Not IsDBNull(rD(cCommision)) AndAlso IsNumeric(rD(cCommision)))
                            If v Then
                                arrD(0)("BeginCommision") = CDbl(rD(cCommision))
                                arrD(0)("isSelect") = True
                            End If
                        End If
                    End If

                End If
                index += 1
            Next
            ' Pushes the DataTable changes to the grid before the progress form is closed.
            Me.Grid.UpdateData()
            If Not frm Is Nothing Then frm.Close()
            frm = Nothing
            If Not thread Is Nothing Then
                thread.Abort()
                thread = Nothing
            End If
        End If
    End Sub
    Private Sub ImportFromExcel1()
        Dim tb As DataTable = ImportExcel()
        If tb Is Nothing Then Exit Sub
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then
            ShowMsgMultiLang("Không đọc được nội dung File Excel", 928)
            Exit Sub
        End If
        Dim tbD As DataTable = CType(Me.Grid.DataSource, DataTable)
        If tbD Is Nothing OrElse tbD.Rows.Count = 0 Then Exit Sub
        Dim c, cIncome, cOutcome As Integer
        ' Reads columns by position instead of header: code in column 0, receivable in 1, payable
        ' in 2. The update rules are the same as ImportFromExcel, but with no commission and no
        ' progress form.
        c = 0
        cIncome = 1
        cOutcome = 2
        If tbD.Columns.Count < 3 Then
            If m_Lang = 1 Then
                Call ShowMsg("Trong file Excel phải tồn tại 3 cột 'Mã KH-NCC' , 'Số tiền phải thu','Số tiền phải trả' !", m_MsgCaption)
            Else
                Call ShowMsg(clsLang.getLang(m_Lang, 1241), m_MsgCaption)
            End If

        End If
        Dim arrD() As DataRow
        Dim rD As DataRow
        Dim index As Integer = 0
        For Each rD In tb.Rows
            If Not IsNumeric(rD(cIncome)) Or Not IsNumeric(rD(cOutcome)) Then
                If m_Lang = 1 Then
                    Dim fOK As Boolean = ShowMsgYesNo("Dữ liệu ở dòng thứ " & (index + 1).ToString & " không hợp lệ ! . Tiếp tục hay dừng lại ?", m_MsgCaption) = DialogResult.Yes
                    If fOK Then
                        index += 1
                        Continue For
                    End If
                Else
                    ' Outside language 1, the row prompt is built from two language-table texts
                    ' with the row number in brackets.
                    Dim fOK As Boolean = ShowMsgYesNo(clsLang.getLang(m_Lang, 167) & "(" & (index + 1).ToString & ")" & vbCrLf & clsLang.getLang(m_Lang, 584), m_MsgCaption) = DialogResult.Yes
                    If fOK Then
                        index += 1
                        Continue For
                    End If
                End If
                Me.Grid.UpdateData()
                Exit Sub
            Else
                arrD = tbD.Select("s_Object_ID='" & rD(c).ToString.Replace("'", "''") & "'")
                If arrD.Length > 0 Then
                    If arrD(0)("m_FirstIncome") <> CDbl(rD(cIncome)) And arrD(0)("b_Customer") = True Then
                        arrD(0)("m_FirstIncome") = CDbl(rD(cIncome))
                        arrD(0)("isSelect") = True
                    End If
                    If arrD(0)("m_FirstOutcome") <> CDbl(rD(cOutcome)) And arrD(0)("b_Supplier") = True Then
                        arrD(0)("m_FirstOutcome") = CDbl(rD(cOutcome))
                        arrD(0)("isSelect") = True
                    End If
                End If

            End If
            index += 1
        Next
        Me.Grid.UpdateData()
    End Sub

    Private Sub T_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Reset.Click
        ' Does nothing on an empty grid, and asks for confirmation before zeroing.
        If Me.Grid.DataSource Is Nothing OrElse Me.Grid.Rows.Count = 0 Then Exit Sub
        If ShowMsgMultiLangYesNo("Bạn có chắc muốn reset giá trị về 0?", 1250) <> DialogResult.Yes Then Exit Sub
        Dim tbD As DataTable = CType(Me.Grid.DataSource, DataTable)
        Dim rD As DataRow
        ' Loops over the table's Rows, not its DefaultView, so rows hidden by the type filter are
        ' zeroed and flagged too. Save then runs CheckOK on each row; for example, a row with 200
        ' already collected is rejected because 0 is less than 200.
        For Each rD In tbD.Rows
            rD("m_FirstIncome") = 0
            rD("m_FirstOutcome") = 0
            rD("BeginCommision") = 0
            rD("isSelect") = True
        Next
        ' Rebinds the same table and pushes the changes to the grid, so the zeroed values show.
        Me.Grid.DataSource = tbD
        Me.Grid.UpdateData()
    End Sub

#End Region
End Class
