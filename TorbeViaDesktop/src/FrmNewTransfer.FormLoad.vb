' Sets up the transfer form: its state fields, its constructors, a modal entry point that returns
' a selection, and the form-level event handlers. On load it restores the layout from user
' settings, prepares a new document when no existing one is shown, and then applies permissions.
' On closing it writes the same settings back. Shortcut keys are handled at form level, and
' m_isLoad, fLostFocus and the permission flags are shared with the form's other handlers.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Drawing.Printing
Imports System.Collections.Generic
Partial Public Class FrmNewTransfer

#Region "Khai bao bien khoi tao "

    Private WithEvents b As New BTrans       ' Khoi tao lop transaction
    Private WithEvents clsp As New BPublic
    Private WithEvents bPro As New BProduct
    Private fRe As Boolean = False
    Private isCopy As Boolean = False
    Private fAddProduct As Boolean = False
    Private m_OldNumID As Double = 0
    Private m_OldOrderDate As Date = Now
    Private m_isLoad As Boolean = False
    Private tbSource As New DataTable
#End Region

#Region "Khai bao bien su dung"
    Dim s_ID As String = ""
    Dim sSelect As String = ""
    Dim fEdit As Boolean = False
    Dim f_Show As Boolean = False
    Private fLostFocus As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
    Dim fShowMess As Boolean = True
    Private fGrid As Boolean = False
    Private fGridProduct As Boolean = False
    Private f_ShowIDPro2 As Boolean = False
    Private dtValueOLD As Date = "1900-1-1"
    Dim ff As Boolean = True
    Private sIDOld As String = ""
    Private sNumberIDOld As String = ""
    Dim fTextChange As Boolean = False

#End Region

    ''' <summary>
    ''' Error events from all three business-layer fields end here and are shown as a critical
    ''' message box; nothing else is done with them.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, clsp._errorRaise, bPro._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

#Region "Khoi Tao"

    Public Sub New()


        ' Goi phuong thuc nay cho Windows Form Designer.
        InitializeComponent()
        ' Them bat ky khoi tao nao ben du lieu InitializeComponent().
    End Sub

    ''' <summary>
    ''' Keeps the given ID in s_ID; otherwise it is the same as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal ID As String)

        ' Goi phuong thuc nay cho Windows Form Designer.
        InitializeComponent()

        ' Them bat ky khoi tao nao ben du lieu InitializeComponent().
        s_ID = ID

    End Sub
    ''' <summary>
    ''' Stores the edit flag and binds arrtemp to the grid when it is set. It then blocks until the
    ''' form closes and returns sSelect, which starts as an empty string.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        If arrtemp IsNot Nothing Then
            Me.grid.DataSource = arrtemp
        End If
        Me.ShowDialog()
        Return sSelect
    End Function
#End Region

#Region "Form Events (Load, LostFocus, KeyDown, FormClosing, Closed,...)"

    Private Sub FrmNewTransfer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        fLostFocus = True
    End Sub

    ''' <summary>
    ''' Ctrl+F1 and Ctrl+F return early. Other keys go through the plain-key chain and then the
    ''' Ctrl+L check.
    ''' </summary>
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(40)
            Exit Sub
        End If

        If e.Control AndAlso e.KeyCode = Keys.F Then
            Me.txtFind1.Focus()
            Exit Sub
        End If

        ' After the form has lost focus, the first Enter is marked handled and the flag is
        ' cleared, so only that one Enter is swallowed.
        If e.KeyCode = Keys.Enter Then
            If fLostFocus = True Then
                e.Handled = True
                fLostFocus = False
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F9 Then
            Me.txtBarcode.Focus()
        End If
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Store choices are saved only when a value is set, so an empty combo keeps the store saved
    ''' before.
    ''' </summary>
    Private Sub FrmNewTransfer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.cboStoreDes.Value IsNot Nothing Then
            My.Settings.StoreToTrans = Me.cboStoreDes.Value
        End If
        If Me.cboStoreSource.Value IsNot Nothing Then
            My.Settings.StoreFromTrans = Me.cboStoreSource.Value
        End If
        If WindowState = FormWindowState.Maximized Then
            My.Settings.M_Trans = True
        Else : My.Settings.M_Trans = False
        End If
        My.Settings.W_Trans = Me.GroupListProduct.Width
        My.Settings.Ch2_Trans = Me.Ch2.Checked
        My.Settings.NoUseListProductTrabsfer = Me.chkNoFilterProduct.Checked
        My.Settings.ChooseviewGroupTrans = Me.cboGroup.Value
        My.Settings.Save()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub FrmNewTransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' m_isLoad stays False for the whole load and becomes True only at the last step.
        m_isLoad = False
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' chọn hiển thị 1 dòng trang thai 
        Me.LabelBottom.Text = m_strLabelStatusSingle

        If (Not m_Lang = 1) Then LoadLang()
        'Them su kien chon nhom
        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp

        If My.Settings.M_Trans = True Then
            Me.WindowState = FormWindowState.Maximized
        End If
        ' A saved width of 100 or less, such as an unset 0, is ignored and the designer width is
        ' kept.
        If My.Settings.W_Trans > 100 Then
            Me.GroupListProduct.Width = My.Settings.W_Trans
        End If
        Me.Ch2.Checked = My.Settings.Ch2_Trans

        ChangeLayOutFilter()


        Me.LabelCount.Visible = True

        ' Runs only for a new document, where txtIDSort is "0" and the form is not a copy.
        ' Numbering, combos and an empty detail list are set up only when arrtemp is Nothing. The
        ' empty list is skipped when products are being added.
        If txtIDSort.Text = "0" And isCopy = False Then
            Me.LabelCount.Visible = False
            If Me.arrtemp Is Nothing Then
                getNumberID()
                LoadCombo()
                If Me.fAddProduct = False Then
                    Me.grid.DataSource = New List(Of MPR_TranDetail)
                End If
            End If

            ' Index 2 is the third row, so the check needs at least three rows.
            If cboEmpDes.Rows.Count >= 3 Then
                cboEmpDes.Rows(2).Selected = True
            End If

            Me.txtBarcode.Focus()
        End If

        ' The save button is disabled before Security runs, and Security does not enable it again.
        If Me.ChecChange.Checked Then Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
        Security()
        f_Show = True


        'Load Grid Product
        Me.chkNoFilterProduct.Checked = My.Settings.NoUseListProductTrabsfer

        Me.cboStoreSource.Focus()

        m_isLoad = True

    End Sub
    Private Sub Security()
        ' Function 40 supplies the add and update rights, and function 91 supplies the right
        ' needed to edit the number and date fields.
        Dim _permit As MFuncRight = getPermitFunc(m_UIDLogin, 40)
        Dim _permitNum As MFuncRight = getPermitFunc(m_UIDLogin, 91)
        f_SecA = _permit.A
        f_SecE = _permit.U

        If Not f_SecE Then
            Me.tbManager.Tools("btnEdit").SharedProps.Enabled = False
        End If
        If Not _permitNum.R Then
            Me.txtNumID.Enabled = False
            Me.txtDateID.Enabled = False
        End If

        ' The order date can be edited only when ChangeInvDate returns True.
        Me.dtOrderDate.Enabled = ChangeInvDate()
    End Sub

#End Region

End Class
