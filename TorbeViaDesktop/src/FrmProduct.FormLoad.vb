' Lists products in a grid for browsing or picking, with per-user rights applied to toolbar
' buttons and to cost columns. Load calls Security before LoadList because LoadList reads the
' price-view flag. LoadCombo must also run before it, since LoadList returns at once while
' cboGroup is Nothing. m_isLoad is set last, so the group and view change handlers do not reload
' while Load is still setting combo indexes. After a product is added, LoadList(sID) merges the
' new row into the bound table and finds it, searching grouped rows recursively through FindItem
' with the shared fFinish flag.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Threading

Partial Public Class FrmProduct
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' isEndProduct sets fEndProduct, which shows GridMaterial and makes LoadList fill it with the
    ''' make-up list of the first product row.
    ''' </summary>
    Public Sub New(ByVal isEndProduct As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        fEndProduct = isEndProduct
    End Sub

#Region "khai báo"

    ''' <summary>
    ''' Errors raised by BProduct through _errorRaise are shown by cls__errorRaise as a critical
    ''' message box.
    ''' </summary>
    Private WithEvents cls As New BProduct
#Region "properties"

    ''' <summary>
    ''' Stays False until the end of FrmProduct_Load; both combo change handlers check it before
    ''' reloading.
    ''' </summary>
    Dim m_isLoad As Boolean = False
    ''' <summary>
    ''' Group filter passed to LayDanhSach; empty means all groups. In select mode it keeps the
    ''' value given to ShowForm, because LoadList then skips reading cboGroup.
    ''' </summary>
    Dim m_GroupProduct As String = ""
    Dim fEndProduct As Boolean = False
    Dim sSelect As String = ""
    ''' <summary>
    ''' Select mode: Escape closes the form, cboGroup and cboView are ignored, and stock view stays
    ''' off.
    ''' </summary>
    Dim fSelect As Boolean = False
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim f_SecXemgiamua As Boolean = False
    ''' <summary>
    ''' Progress window; LoadList closes it and sets it to Nothing once the target row is found, and
    ''' ShowProgress recreates it when needed.
    ''' </summary>
    Dim frm As FrmProcess = New FrmProcess
    ''' <summary>
    ''' Set by FindItem on a match and reset by LoadList before each search.
    ''' </summary>
    Dim fFinish As Boolean = False
    Dim fGird As Boolean = False
    Dim fGridMaterial As Boolean = False
#End Region
#End Region
#Region "form event"

    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)

    End Sub

    ''' <summary>
    ''' fSelect and the group must be set before ShowDialog, because Load calls LoadList, which
    ''' reads them; sSelect is returned once the dialog closes.
    ''' </summary>
    Public Function ShowForm(ByVal f_Select As Boolean, ByVal s_Group As String) As String
        fSelect = f_Select
        Me.m_GroupProduct = s_Group
        Me.ShowDialog()
        Return sSelect
    End Function

    Private Sub FrmProduct_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' The first chain handles Ctrl+F1 help, Ctrl+Alt+D for the duplicate-code list, and Ctrl+U for
    ''' updating English names and then reloading.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(10)
        ElseIf e.Control AndAlso e.Alt AndAlso e.KeyCode = Keys.D Then
            Dim dt As DataTable = cls.getListDuplicate()
            If dt IsNot Nothing Then
                Dim f As New frmDataView(dt, "ProductDuplicate", "Danh sách cách mặt hàng bị trùng mã")
                f.ShowDialog()
            End If
        ElseIf e.Control AndAlso e.KeyCode = Keys.U Then
            Dim result As Boolean = cls.UpdateNameEng
            If result Then
                ShowMsgInfo("Done!", "Thông báo")
                LoadList()
            End If

        End If


        'xu ly cac phim thuong
        If e.KeyCode = Keys.F3 Then
            T_Search.PerformClick()
        End If

        If e.KeyCode = Keys.F5 Then
            T_Refresh.PerformClick()
        End If


        If fSelect Then
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        End If

        ' Key code 46 is the Delete key.
        If e.KeyCode = 46 Then
            T_DEL.PerformClick()
        End If

        If e.KeyCode = Keys.F6 Then
            T_Edit.PerformClick()

        End If

        ' Checked separately from the first chain, so a Ctrl key can match once in each; T, I, X,
        ' P, A and L do not occur in the first chain.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.T
                    T_Add.PerformClick()
                Case Keys.I
                    T_Import.PerformClick()
                Case Keys.X
                    T_View.PerformClick()
                Case Keys.P
                    T_Print.PerformClick()
                Case Keys.A
                    T_SelectAll.PerformClick()
                Case Keys.L
                    FormatLang()
            End Select
        End If
    End Sub

    Private Sub FrmProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'xử lý hàng hóa theo yêu cầu thay đổi.
        bntUploadHQ.Visible = m_isSendHQ
        bntDownloadHQ.Visible = m_isSendHQ

        Security()
        LabelBottom.Text = m_strLableList
        cboStatus = DirectCast(Me.tbManager.Toolbars("tool1").Tools.Item("cboStatus"), ComboBoxTool)
        cboStatus.SelectedIndex = 0

        cboView = DirectCast(Me.tbManager.Toolbars("tool1").Tools.Item("cboView"), ComboBoxTool)

        ' Restores the view index that cboView_ToolValueChanged saved, before LoadList reads
        ' cboView.
        If Not IsDBNull(My.Settings.s_ViewProductStock) Then
            cboView.SelectedIndex = My.Settings.s_ViewProductStock
        End If



        LoadCombo()

        ' Loads the list only when nothing is bound yet.
        If Grid.DataSource Is Nothing Then LoadList()

        If m_Lang <> e_Lang.VN Then LoadLang(m_Lang)
        SetInfoTitle(Me, "")

        Text = UltraLabel1.Text
        If fEndProduct Then
            GridMaterial.Visible = True
        Else
            GridMaterial.Visible = False
        End If
        SetVersion()
        ' Set only now: assigning SelectedIndex above and in LoadCombo fires ToolValueChanged,
        ' which would otherwise reload the list before Load finishes.
        m_isLoad = True
    End Sub

    ''' <summary>
    ''' Hides barcode printing when m_sVesion is "s", in any letter case, and template printing
    ''' unless m_IsSMS is True.
    ''' </summary>
    Private Sub SetVersion()
        If m_sVesion.ToLower = "s" Then
            tbManager.Tools.Item("btnPrintBarcode").SharedProps.Visible = False
        End If
        If Not m_IsSMS Then
            tbManager.Tools.Item("btnPrintTemp").SharedProps.Visible = False
        End If
    End Sub

#End Region
#Region "private sub and function"
    ''' <summary>
    ''' Reads the rights for function 10 into the f_Sec flags, which ADD/Edit/Delete buttons and
    ''' LoadList use later.
    ''' </summary>
    Private Sub Security()
        Dim _mPer As MFuncRight
        _mPer = getPermitFunc(M_UIDLogin, 10)
        'Phân quyền xem giá mua, giá vốn
        f_SecXemgiamua = PhanquyenXemgiamua()

        Me.f_SecE = _mPer.U
        Me.f_SecA = _mPer.A
        T_Copy.Enabled = _mPer.A
        Me.f_SecD = _mPer.D

        T_Layout.Visible = f_SecXemgiamua

        Me.tbManager.Tools.Item("btnAdd").SharedProps.Enabled = f_SecA
        Me.tbManager.Tools.Item("btnEdit").SharedProps.Enabled = f_SecE
        Me.tbManager.Tools.Item("btnDel").SharedProps.Enabled = f_SecD
        T_AddIMG.Visible = _mPer.U
        T_UpdateInfo.Visible = Me.f_SecE

        T_Add.Enabled = Me.f_SecA
        T_DEL.Enabled = Me.f_SecD
        T_Edit.Enabled = Me.f_SecE
        T_Export.Visible = QuyenExportExcel

    End Sub

    Private Sub ShowProgress(ByVal strTitle As String)
        If frm Is Nothing Then frm = New FrmProcess
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        frm.Refresh()
    End Sub

    ''' <summary>
    ''' While thread is running, Refresh is posted to frm through BeginInvoke about every 200 ms.
    ''' Any exception, for example after LoadList closes frm, ends the loop silently.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            While thread IsNot Nothing AndAlso thread.ThreadState = ThreadState.Running
                If Not frm Is Nothing Then
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    System.Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception

        End Try

    End Sub

    Public WithEvents cboGroup As ComboBoxTool
    Public WithEvents cboView As ComboBoxTool
    ''' <summary>
    ''' The "-1" entry is added first, so index 0 always means all groups; LoadList turns index 0
    ''' into an empty group filter.
    ''' </summary>
    Private Sub LoadCombo()
        cboGroup = DirectCast(Me.tbManager.Toolbars("tool1").Tools.Item("cboGroup"), ComboBoxTool)
        Dim _b As New BProductGroup
        Dim dt As DataTable = _b.getList()
        Dim _v As String = ""
        If cboGroup.Value IsNot Nothing Then _v = CStr(cboGroup.Value)
        cboGroup.ValueList.ValueListItems.Clear()
        cboGroup.ValueList.ValueListItems.Add("-1", m_SelectAll)

        If dt IsNot Nothing Then
            For Each _r As DataRow In dt.Rows
                If Not _r Is Nothing Then
                    cboGroup.ValueList.ValueListItems.Add(_r("s_ID"), CStr(_r("s_Name")))
                End If
            Next
        End If
        ' During Load, m_isLoad is still False, so this selection does not trigger LoadList.
        cboGroup.SelectedIndex = 0

    End Sub
    Private WithEvents cboStatus As ComboBoxTool
    Private Sub cboGroup_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboGroup.ToolValueChanged
        If m_isLoad Then
            LoadList()
        End If
    End Sub


    Private Sub cboView_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboView.ToolValueChanged
        If m_isLoad Then
            LoadList()
            ' The index is saved so that the next FrmProduct_Load restores the same view.
            My.Settings.s_ViewProductStock = cboView.SelectedIndex
            My.Settings.Save()
        End If

    End Sub

    Public Sub LoadList(Optional ByVal s_ID As String = "")
        If cboGroup Is Nothing Then
            Return
        End If

        Dim f_slgb As Boolean = False
        ' In select mode, both the stock flag and the group chosen through ShowForm are left as
        ' they are.
        If Not fSelect Then
            If Not cboView Is Nothing AndAlso cboView.SelectedIndex = 1 Then
                f_slgb = True
            End If

            If cboGroup.SelectedIndex = 0 Then
                m_GroupProduct = ""
            ElseIf cboGroup.Value IsNot Nothing Then
                m_GroupProduct = CStr(cboGroup.Value)
            End If
        End If

        If m_GroupProduct Is Nothing Then m_GroupProduct = ""

        'hiển thị giá trước khi xử lý hàng hóa
        Dim _dt As DataTable

        _dt = cls.LayDanhSach(m_GroupProduct, f_slgb, My.Settings.HienMucgiaHanghoa, My.Settings.HienSlgbanHanghoa, s_ID)
        Dim _dtInput As DataTable = CType(Grid.DataSource, DataTable)
        ' With an s_ID and a table already bound, the first fetched row goes to CopyRow keyed on
        ' s_ID and the existing table is rebound. The grid keeps its other rows instead of showing
        ' a one-row result.
        If _dtInput IsNot Nothing AndAlso s_ID <> "" AndAlso _dt IsNot Nothing AndAlso _dt.Rows.Count > 0 Then
            CopyRow(_dtInput, "s_ID", _dt.Rows(0))
            _dt = _dtInput
        End If
        ' Purchase and average-cost columns are removed before binding, so users without the
        ' price-view right never receive them in the grid.
        If Not f_SecXemgiamua Then 'Ẩn dử liệu giá vốn QĐ
            If _dt IsNot Nothing AndAlso _dt.Columns.Contains("m_UnitPurchase") Then
                _dt.Columns.Remove("m_UnitPurchase")
            End If

            If _dt IsNot Nothing AndAlso _dt.Columns.Contains("GiaVonBQGQ") Then
                _dt.Columns.Remove("GiaVonBQGQ")
            End If

            If _dt IsNot Nothing AndAlso _dt.Columns.Contains("GiaVonBQGQ2") Then
                _dt.Columns.Remove("GiaVonBQGQ2")
            End If
        End If
        Grid.DataSource = _dt
        ' Re-applies the status filter, since the new table has a fresh DefaultView.
        Me.FilterVisible()

        fFinish = False
        If Not s_ID = "" Then
            If Grid.Rows.Count > 0 Then

                For j = 0 To Grid.Rows.Count - 1
                    Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.Rows(j)
                    ' A row without child bands is compared directly; a grouped row is searched
                    ' recursively by FindItem.
                    If r.ChildBands Is Nothing Then
                        If r.Cells("s_ID").Value = s_ID Then
                            r.Activated = True

                            If Not frm Is Nothing Then
                                frm.Close()

                            End If
                            ' Once the row is active, the progress window and thread are ended,
                            ' and the method returns before the material grid is refreshed.
                            frm = Nothing
                            If Not thread Is Nothing Then
                                thread.Abort()
                                thread = Nothing

                            End If
                            Return
                        End If
                    Else
                        FindItem(r, "s_ID", s_ID)
                        If fFinish Then
                            r.ExpandAll()
                            If Not frm Is Nothing Then
                                frm.Close()

                            End If
                            frm = Nothing
                            If Not thread Is Nothing Then
                                thread.Abort()
                                thread = Nothing
                            End If
                            Return
                        End If

                    End If

                Next

            End If
        End If

        ' Reached when no s_ID was given or no row matched. The material grid follows the first
        ' row, or gets the "-1" list when the grid is empty.
        If Grid.Rows.Count > 0 Then
            If fEndProduct Then
                GridMaterial.DataSource = cls.getListMakeProduct(CStr(Grid.Rows(0).Cells("s_ID").Value))
            End If
        Else
            If fEndProduct Then
                GridMaterial.DataSource = cls.getListMakeProduct("-1")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Depth-first search through child bands. The check on entry stops deeper calls once a match
    ''' has set fFinish; the match expands its parent and becomes the active row.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)
        If fFinish Then Return
        For I As Integer = 0 To rParent.ChildBands.Count - 1
            For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In rParent.ChildBands(I).Rows
                If Not r.ChildBands Is Nothing Then
                    FindItem(r, ColName, Value)
                Else
                    If r.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        r.Activated = True
                        fFinish = True
                        Return
                    End If
                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' Status index 0 shows all rows, 1 shows visible or null b_Visible rows, 2 shows hidden rows,
    ''' and any other index clears the filter.
    ''' </summary>
    Private Sub FilterVisible()
        Dim _dt As DataTable = CType(Grid.DataSource, DataTable)
        If _dt Is Nothing Then
            Return
        End If
        Dim sFilter As String = ""
        If cboStatus Is Nothing Then Return
        Select Case cboStatus.SelectedIndex
            Case 0
                sFilter = "1=1"
            Case 1
                sFilter = "b_Visible=true or b_Visible is null"
            Case 2
                sFilter = "b_Visible=false"
            Case Else
                sFilter = ""
        End Select
        _dt.DefaultView.RowFilter = sFilter

    End Sub
    ''' <summary>
    ''' When m_isSendHQ is on and m_Upload2HQ is off, creation is refused with message 983.
    ''' Otherwise FrmNewProduct opens with its edit button hidden, and a non-empty returned ID is
    ''' merged into the list and selected through LoadList(sID).
    ''' </summary>
    Public Sub ADDNew()
        If m_isSendHQ Then
            If Not m_Upload2HQ Then
                ShowMsgMultiLang("Không cho phép tạo hàng hóa ở chi nhánh!", 983)
                Return
            End If
        End If
        'Create form
        Dim f As New FrmNewProduct

        f.tbManager.Tools.Item("btnEdit").SharedProps.Visible = False
        Dim sID As String = f.ShowDialog(False)


        'add dữ liệu vào sql
        If sID <> "" Then
            LoadList(sID)
        End If

    End Sub


#End Region
End Class
