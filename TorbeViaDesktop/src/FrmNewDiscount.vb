' Edits one discount campaign: a name, a date range, a note, a validity flag and the revenue
' levels shown in the grid. The grid is bound to an IList of MPR_DiscountDetail, and the add,
' edit, delete and enclosed-goods actions pass that same list or its items to their dialogs and
' then reload the grid. LoadInfo fills the controls from b.getInfo for an existing record;
' otherwise Load binds the empty list of a new MLS_Discount. SAVE validates through checkOK,
' copies the controls into an MLS_Discount and hands it to b.UPDATEDB, and the toolbar handler
' then closes or clears the form.
Imports TorbeVia.Model
Public Class FrmNewDiscount

    Private fRe As Boolean = False
    Private dW, dH As Long

    ''' <summary>
    ''' Business object that reads, checks and stores discount records; the handler below shows its
    ''' _errorRaise messages in a critical message box.
    ''' </summary>
    Private WithEvents b As New TorbeVia.BLL.BDiscount

    ''' <summary>
    ''' ID given to the constructor. When it is empty, Load binds a fresh empty level list; it is
    ''' also passed to checkDuplicate.
    ''' </summary>
    Private s_ID As String = ""
    Private sSelect As String = ""
    Private fEdit As Boolean = False
    ''' <summary>
    ''' Set on the first InitializeLayout, so later layout events leave the formatting alone.
    ''' </summary>
    Private fGrid As Boolean = False
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal ID As String)
        InitializeComponent()
        s_ID = ID

    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Opens the form modally and returns whatever txtSID holds once it has closed; f_Edit is only
    ''' stored in fEdit.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        sSelect = txtSID.Text
        Return sSelect
    End Function

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub FrmNewObjectDiscount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language 1 uses the built-in captions; any other language is translated here.
        If m_Lang <> 1 Then LoadLang()

        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        SetLabelStatus()
        If s_ID = "" Then
            Dim m As New MLS_Discount
            Grid.DataSource = m.arrDiscount
        End If
    End Sub
    ''' <summary>
    ''' Handles KeyDown despite its name. Ctrl+F1 is tested first. Escape and F6 act with or without
    ''' modifiers. The other shortcuts need Ctrl: T adds a level, K opens enclosed goods, Delete
    ''' removes a level, L opens the language editor, Z opens grid formatting. They go through
    ''' PerformClick, so they run the same handlers as the menu.
    ''' </summary>
    Private Sub FrmNewDiscount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(33)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F6 Then
            T_Edit.PerformClick()
        ElseIf e.Control Then
            Select Case e.KeyCode
                Case Keys.T
                    T_Add.PerformClick()
                Case Keys.K
                    T_AddProduct.PerformClick()
                Case Keys.Delete
                    T_DEL.PerformClick()
                Case Keys.L
                    FormatLang()
                Case Keys.Z
                    Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Me.Grid, m_Lang)
                    frm.ShowDialog()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Binds the grid to the loaded record's own detail list, so later edits change that list
    ''' directly. The save-and-exit tool is hidden, which leaves btnsave for storing.
    ''' </summary>
    Public Sub LoadInfo(ByVal ID As String)
        Dim m As MLS_Discount
        m = b.getInfo(ID)
        txtSID.Text = m.s_ID
        txtIDSort.Text = m.i_Ordinal
        txtName.Text = m.s_Name
        dtFrom.Value = m.d_FromDate
        dtTo.Value = m.d_ToDate
        txtNote.Text = m.s_Note
        chValid.Checked = m.b_Valid
        Grid.DataSource = m.arrDiscount
        tbManager.Tools("btnsaveandexit").SharedProps.Visible = False
    End Sub

    Private Sub SetLabelStatus()
        If m_Lang = 1 Then
            Me.ToolTip1.SetToolTip(Grid, "Danh sách hàng được định mức doanh số")

        Else
            Me.ToolTip1.SetToolTip(Grid, clsLang.getLang(m_Lang, 1594))
        End If
    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim tbs(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        tbs(0) = tbManager
        Dim mnu(0) As ContextMenuStrip
        mnu(0) = ctMenu
        Dim frm As New FrmFormatLangForm(mnu, Nothing, tbs, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message: name present, end
    ''' date not before start date, no clashing campaign, at least one level. DateDiff counts whole
    ''' days. From the 10th to the 10th gives 0 and passes; To on the 9th gives -1, is rejected, and
    ''' moves focus to dtTo.
    ''' </summary>
    Private Function checkOK() As Boolean

        If txtName.Text = "" Then
            ShowMsgMultiLang("Chưa có tên đợt chiết khấu !", 1200)
            Return False
        End If
        Dim nDate As Integer = DateDiff(DateInterval.Day, dtFrom.Value, dtTo.Value)

        If nDate < 0 Then
            ShowMsgMultiLang("Khoảng thời gian thực hiện không hợp lệ !", 953)
            dtTo.Focus()
            Return False
        End If
        'check trung ngay
        If b.checkDuplicate(s_ID, dtFrom.Value, dtTo.Value) Then
            If m_Lang = 1 Then
                ShowMsg("Đã tồn tại đợt chiết khấu sau ngày " & Format(dtFrom.Value, "dd/MM/yyyy") & " !", m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 1462), m_MsgCaption)
            End If
            Return False
        End If
        Dim ArrDis As IList(Of MPR_DiscountDetail) = Grid.DataSource
        If ArrDis.Count = 0 Then
            ShowMsgMultiLang("Chưa có định mức doanh số !", 1205)
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Returns False when checkOK fails, because the function then ends without Return and yields
    ''' the Boolean default. It also returns False when UPDATEDB fails.
    ''' </summary>
    Private Function SAVE() As Boolean

        If checkOK() Then
            Dim d As New MLS_Discount
            d.s_ID = txtSID.Text
            d.s_Name = txtName.Text
            d.d_FromDate = dtFrom.Value
            d.d_ToDate = dtTo.Value
            d.s_Note = txtNote.Text
            d.b_Valid = chValid.Checked

            Dim Arr As IList(Of MPR_DiscountDetail) = Grid.DataSource
            ' The grid's list object itself is assigned, so the record carries exactly the levels
            ' on screen.
            d.arrDiscount = Arr
            Dim s_Event As String = ""

            ' An empty ID marks a new campaign, and the logged event text says add or edit to
            ' match.
            If d.s_ID = "" Then
                s_Event = "Thêm mới đợt chiết khấu '" & d.s_Name & "'"
            Else
                s_Event = "Hiệu chỉnh đợt chiết khấu '" & d.s_Name & "'"
            End If

            If b.UPDATEDB(d) Then
                UpdateEvent(m_UIDLogin, s_Event, TypeEvents.Quanly, "", "")
                sSelect = d.s_ID
                Return True
            Else
                Return False
            End If
        End If

    End Function
    ''' <summary>
    ''' Resets the controls for another new entry. The level list is emptied in place rather than
    ''' replaced, so the grid stays bound to the same object the toolbar actions read. A list is
    ''' created first if the grid has none.
    ''' </summary>
    Private Sub ClearInfo()
        txtSID.Text = ""
        txtIDSort.Text = "0"
        txtName.Text = ""
        dtFrom.Value = Now
        dtTo.Value = Now
        txtNote.Text = ""

        chValid.Checked = True

        If Grid.DataSource Is Nothing Then Grid.DataSource = New List(Of MPR_DiscountDetail)

        Dim dS As List(Of MPR_DiscountDetail) = Grid.DataSource
        dS.Clear()
        Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub
    ''' <summary>
    ''' Linear search that returns the position of the first level with a matching i_Ordinal, or -1
    ''' if none matches. For example, ordinals 1, 3, 5 with Ordinal 3 give 1.
    ''' </summary>
    Private Function getindexArrDisLevel(ByVal ArrDisLevel As IList(Of MPR_DiscountDetail), ByVal Ordinal As Integer) As Integer
        Dim n As Integer = 0
        For Each item As MPR_DiscountDetail In ArrDisLevel
            If item.i_Ordinal = Ordinal Then
                Return n
            End If
            n += 1
        Next
        Return -1
    End Function
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs)
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Column positions are set after FormatGridFromDB, so this order replaces the stored layout:
    ''' minimum revenue, percentage, discount, note.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Dim i As Integer = 0
        e.Layout.Bands(0).Columns("m_MinRevenue").Header.VisiblePosition = i
        i += 1
        e.Layout.Bands(0).Columns("f_Percentage").Header.VisiblePosition = i
        i += 1
        e.Layout.Bands(0).Columns("m_Discount").Header.VisiblePosition = i
        i += 1
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = i
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
    End Sub
    ''' <summary>
    ''' Row tools are shown only when the click lands on a data row. A row with Index -1, or a click
    ''' outside any row, hides them. Activating the row here sets the ActiveRow that the edit,
    ''' delete and enclosed-goods handlers read. A right-click then opens the context menu at the
    ''' click point in every case.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        Dim UIElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = UIElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        If Not row Is Nothing Then
            If row.Index = -1 Then
                T_Edit.Visible = False
                T_DEL.Visible = False
                T_AddProduct.Visible = False
            Else
                row.Activated = True
                T_Edit.Visible = True
                T_DEL.Visible = True
                T_AddProduct.Visible = True
            End If
        Else
            T_Edit.Visible = False
            T_DEL.Visible = False
            T_AddProduct.Visible = False
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctMenu.Show(Grid, New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' The dialog receives the grid's list itself, and the reload shows any rows it added.
    ''' </summary>
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        Dim Arr As IList(Of MPR_DiscountDetail) = Grid.DataSource
        Dim frm As New FrmDiscount_Level(Arr)
        frm.ShowDialog()
        Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim Arr As IList(Of MPR_DiscountDetail) = Grid.DataSource
        If Arr Is Nothing Then Exit Sub
        ' The list position comes from matching i_Ordinal, not from the grid row's index.
        Dim index As Integer = getindexArrDisLevel(Arr, Grid.ActiveRow.Cells("i_Ordinal").Value)
        If index = -1 Then Exit Sub
        Arr.RemoveAt(index)
        Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim Arr As IList(Of MPR_DiscountDetail) = Grid.DataSource
        Dim index As Integer = getindexArrDisLevel(Arr, Grid.ActiveRow.Cells("i_Ordinal").Value)
        If index = -1 Then Exit Sub

        ' The selected level object is passed to the dialog along with the whole list, and the
        ' reload afterwards shows whatever changed in them.
        Dim aLevel As MPR_DiscountDetail = Arr(index)
        Dim frm As New FrmDiscount_Level(Arr)
        aLevel = frm.ShowDialog(aLevel)

        Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub

    Private Sub ChọnHàngKèmTheoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddProduct.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim Arr As IList(Of MPR_DiscountDetail) = Grid.DataSource
        ' Levels are matched on m_MinRevenue. The enclosed-goods dialog opens once for every level
        ' with that value, each time on that level's own arrEnclose list.
        For Each item As MPR_DiscountDetail In Arr
            If item.m_MinRevenue = Grid.ActiveRow.Cells("m_MinRevenue").Value Then
                Dim frm As New FrmDiscount_Enclose(item.arrEnclose, item.m_MinRevenue)
                frm.ShowDialog()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Enter moves focus through name, start date, end date, note and the validity checkbox in
    ''' turn.
    ''' </summary>
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtFrom.Focus()
        End If

    End Sub
    Private Sub dtFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtFrom.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtTo.Focus()
        End If
    End Sub
    Private Sub dtTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNote.Focus()
        End If
    End Sub


    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown
        If e.KeyCode = Keys.Enter Then
            chValid.Focus()
        End If
    End Sub


    ''' <summary>
    ''' After a successful save, btnsave clears the form for another entry while txtIDSort still
    ''' reads "0", the value ClearInfo sets, and otherwise closes. btnsaveandexit always closes
    ''' after a successful save. After a failed save the form stays open with its data unchanged.
    ''' </summary>
    Private Sub UltraTool_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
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
End Class
