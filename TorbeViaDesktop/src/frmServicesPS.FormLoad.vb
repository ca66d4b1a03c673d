' Sets up a modal form with a detail grid, VAT, payment, symbol and group fields. Each public
' entry point stores its arguments in form state, calls ShowDialog, and returns sSelect once the
' dialog closes. On Load, PageLoad binds the lookup lists and grid, Security applies save rights,
' and then an order or an existing record is filled in. Four business-layer objects share one
' error handler, and closing the form stores the chosen group in user settings.
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Model

Partial Public Class frmServicesPS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Default display formats; PageLoad passes these to LoadFormatCurr under the "Sale" key.
    ''' </summary>
    Private FormatPrice As String = "#,##0.##"
    Private FormatTotal As String = "#,##0"
    Private FormatTotalRow As String = "#,##0"
    Private strEventas As String = ""
    Private ArrNumber As String = ""
    Private clsP As New BLL.BPublic
    Private isPageLoad As Boolean = False
    ''' <summary>
    ''' Declared WithEvents so that its _errorRaise event reaches b__errorRaise.
    ''' </summary>
    Private WithEvents b As New BLL.B_VAT
    Private WithEvents bOrd As New BLL.BOrder
    Private WithEvents bPro As New BLL.BProduct
    Private WithEvents bObj As New BLL.BObject
    Private sSelect As String = ""
    Private fEdit As Boolean = False
    Private IsCopy As Boolean = False
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False

    Public m_OrderID As String = ""
    Public m_ObjectID As String = ""
    Private tt As Double = 0
    Private fFirst As Boolean = True

    Private SIDOLD As String = ""
    Private fKeyUP As Boolean = False
    Private fGridProduct As Boolean = False
    Private fUpdate As Boolean = False

    Private iLock As Integer = 1

    ''' <summary>
    ''' Errors from all four business objects end up in the same message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bOrd._errorRaise, bPro._errorRaise, bObj._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Function ShowForm(ByVal s_ID As String) As String
        txtSID.Text = s_ID
        ShowDialog()
        Return sSelect
    End Function

    Public Function Copy(ByVal s_ID As String) As String
        txtSID.Text = s_ID
        ' IsCopy is set before ShowDialog, so it is already true while the form loads.
        IsCopy = True
        ShowDialog()
        Return sSelect
    End Function

    Public Function ShowForm(ByVal OrderID As String, ByVal OrderTotal_ID As String) As String
        ArrNumber = OrderID
        ' A non-empty OrderTotal_ID takes precedence. For example, ("A", "") gives ArrNumber "A",
        ' while ("A", "T") gives "T". The Load handler passes ArrNumber to FillFromOrder_OLD.
        If OrderTotal_ID <> "" Then
            ArrNumber = OrderTotal_ID
        End If
        ShowDialog()
        Return sSelect
    End Function

    Private Sub frmServicesPS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The setting is saved only when a group is selected; otherwise the previously saved value
        ' stays.
        If Not cboGroup.Value Is Nothing Then
            My.Settings.ChooseviewGroupOrder = CType(cboGroup.Value, String)
            My.Settings.Save()
        End If
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub frmServicesPS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Ctrl+F1 is tested first, so it opens help topic 102 instead of falling through to the
        ' other Ctrl shortcuts.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            Call OpenHelp(102)
        ElseIf e.Control Then
            Select Case e.KeyCode
                Case Keys.E
                    T_ExportExcel.PerformClick()
                Case Keys.I
                    T_ImportExcel.PerformClick()
                Case Keys.L
                    FormatLang()
            End Select
        End If
    End Sub

    Private Sub frmNewBill_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Me.BackColor = m_sysColor
        ' When mbc.TaxPro is true, the VAT field is locked and ChEdit is hidden and unchecked.
        If mbc.TaxPro = True Then
            txtVAT.Enabled = False
            ChEdit.Checked = False
            ChEdit.Visible = False
        End If
        ' PageLoad must run first so that the lists and grid are bound before Security changes
        ' toolbar tools. isPageLoad turns true only after both have finished.
        PageLoad()
        Security()
        isPageLoad = True
        LoadLang()
        ' If both ArrNumber and txtSID are set, the order is filled first and LoadInfo runs last.
        If ArrNumber <> "" Then
            FillFromOrder_OLD(ArrNumber)
        End If
        If txtSID.Text <> "" Then
            LoadInfo(txtSID.Text)
        End If
    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbmanager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim tb(0) As UltraToolbarsManager

        Dim ctMenu(0) As ContextMenuStrip
        tb(0) = tbmanager
        ctMenu(0) = Me.ctMenu
        Dim f As New FrmFormatLangForm(ctMenu, Nothing, tb, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    Public Sub PageLoad()
        Call LoadFormatCurr("Sale", FormatPrice, FormatTotalRow, FormatTotal)
        Dim dt = b.PaymentTax()
        ' The payment list is bound only when rows come back, and "TM/CK" is preselected only if
        ' such a row exists.
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            cboPayMent.DisplayMember = "Name"
            cboPayMent.ValueMember = "Name"
            cboPayMent.DataSource = dt
            If dt.Select("Name='TM/CK'").Length > 0 Then
                cboPayMent.Text = "TM/CK"
            End If
        End If
        cbokyhieu.DisplayMember = "Kyhieu"
        cbokyhieu.ValueMember = "Kyhieu"
        cbokyhieu.DataSource = New BLL.B_ConfigProgram().getSoHieuVNPT()
        ' The first symbol row is activated only when the list is not empty.
        If cbokyhieu.Rows.Count > 0 Then
            cbokyhieu.Rows(0).Activated = True
        End If
        Dim dtGroup = bOrd.getListGroup()
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = dtGroup

        If txtSID.Text = "" Then
            ' A VATDefault of -1 means no default is applied; defaults are used only when txtSID
            ' is empty.
            If Not mbc.VATDefault = -1 Then
                txtVAT.Text = mbc.VATDefault
            End If
        End If
        ' An unbound grid gets the detail table for ID "-1"; an already bound grid only has its
        ' totals recalculated.
        If grid.DataSource Is Nothing Then
            grid.DataSource = b.getDetail("-1")
        Else
            SubTotal()
        End If
        If txtSoHD.Text = "" Then
            SetDefaultSoHD()

        End If
    End Sub

    Private Sub Security()
        ' Permission function 102 matches the help topic; A enables both save buttons, and U sets
        ' f_SecE.
        Dim s As MFuncRight = getPermitFunc(m_UIDLogin, 102)
        f_SecE = s.U
        f_SecA = s.A
        tbmanager.Tools("btnSave").SharedProps.Enabled = f_SecA
        tbmanager.Tools("btnSaveClose").SharedProps.Enabled = f_SecA
    End Sub

End Class
