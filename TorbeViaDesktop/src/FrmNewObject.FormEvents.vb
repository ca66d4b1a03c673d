' Drives the form for entering or editing one object record: showing it, loading its lists and
' defaults, handling keyboard shortcuts and resetting fields between entries. ShowDialog(fEdit)
' stores the flag in showDAL before the form is shown, and the Load, Activated, KeyDown and
' PageLoad handlers then read it. PageLoad runs once, guarded by fPageLoad. It fills the lists and
' a generated code only when txtSID is empty, which marks a new record. After a save the form is
' either closed or reset through ClearInfo, which also requests a fresh code.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewObject
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Any error raised by the business object b is shown to the user as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' showDAL must be set before the form is shown, because the Load and Activated handlers read
    ''' it. The value returned is whatever keySelect holds once the dialog has closed.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        Me.ShowDialog()
        Return keySelect
    End Function
    ''' <summary>
    ''' Runs on every activation. On a new-entry form, focus goes to the ID box unless getObjectCode
    ''' locked it after generating a code.
    ''' </summary>
    Private Sub FrmNewObject_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not showDAL Then
            If txtObjectID.Enabled Then
                txtObjectID.Focus()
            Else
                txtName.Focus()
            End If
            tbManager.Tools("popStask").SharedProps.Enabled = False
        Else
            tbManager.Tools("popStask").SharedProps.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Cancel is reset only when f_AskSave is False; otherwise the event keeps the Cancel value it
    ''' arrived with.
    ''' </summary>
    Private Sub FrmNewObject_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not f_AskSave Then
            e.Cancel = False
        Else
        End If
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub FrmNewObject_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+F1 is handled first and exits, so no other shortcut can react to the same key
        ' press.
        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(11)
            Exit Sub
        Else
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
            ' f holds the result of SAVE, used by both save shortcuts below.
            Dim f As Boolean
            If tbManager.Tools("btnSave").SharedProps.Enabled Then
                ' Key code 113 is F2. After a successful save, a txtIDSort of "0" (the value
                ' ClearInfo sets) clears the form for another entry and closes it only when
                ' showDAL is True. Any other value closes the form.
                If e.KeyCode = 113 Then 'Luu & dong

                    f = Me.SAVE()
                    If f Then
                        If txtIDSort.Text = "0" Then
                            ClearInfo()
                            If showDAL Then
                                Me.Close()
                            End If

                        Else
                            Me.Close()
                        End If
                        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                    End If

                End If
            End If

            ' Key code 115 is F4. It is live only while btnSaveClose is visible, which PageLoad
            ' sets for a new record when showDAL is True.
            If tbManager.Tools("btnSaveClose").SharedProps.Visible Then
                If e.KeyCode = 115 Then 'Luu & dong
                    f = Me.SAVE()
                    If f Then
                        ClearInfo()
                        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                        Me.Close()
                    End If
                End If
            End If
            ' Key code 117 is F6. It unlocks saving by enabling Save and disabling Edit, but only
            ' while Edit is enabled.
            If e.KeyCode = 117 And tbManager.Tools("btnEdit").SharedProps.Enabled Then
                tbManager.Tools("btnSave").SharedProps.Enabled = True
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
            End If
            If e.Control Then
                ' Ctrl+L (key code 76) calls FormatLang.
                If e.KeyCode = 76 Then
                    FormatLang()
                End If
            End If
        End If
    End Sub
    Sub PageLoad()
        ' A language other than 1 triggers LoadLang.
        If Not (m_Lang = 1) Then
            LoadLang(m_Lang)
        End If
        BackColor = m_sysColor
        lblCurUnit1.Text = m_SysCur
        lblCurUnit2.Text = m_SysCur


        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' The lists are filled only for a new record. LoadCombo must run before getObjectCode,
        ' which reads the active row of cboGroup.
        If txtSID.Text = "" Then
            LoadCombo()
            cboYear.SelectedIndex = 0
            Me.GridContact.DataSource = New List(Of MLS_Contacts)()
            If showDAL Then
                tbManager.Tools("btnSaveClose").SharedProps.Visible = True
            End If
            SetDefault()
            getObjectCode()
            If m_ObjectGroupID <> "" Then
                cboGroup.Value = m_ObjectGroupID
            Else
                ' Row 0 of cboGroup is the "-1" add-new row inserted by LoadCombo, so the default
                ' falls to the second row.
                If cboGroup.Rows.Count >= 2 Then
                    cboGroup.Rows(1).Selected = True
                End If
            End If
            If cboEmployee.Rows.Count >= 2 Then
                cboEmployee.Rows(1).Selected = True
            End If
            UltraTabControl1.Tabs("005").Visible = False
            tbManager.Tools("popStask").SharedProps.Enabled = False
        End If
        ' Security runs after btnSaveClose may have been made visible, so missing rights can still
        ' disable it.
        Security()
        SetVersion()
        GridAddress.DataSource = b.getAddress(txtSID.Text)
        ' fPageLoad is set last; the Load handler checks it so an earlier PageLoad call is not
        ' repeated.
        fInitCus = True
        EnableTaskCustomer()
        fPageLoad = True
    End Sub
    Private Sub FrmNewObject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not fPageLoad Then
            PageLoad()
        End If
    End Sub
    Private Sub SetVersion()
        ' In version "s", the price level controls are hidden and their value is cleared so no
        ' level is kept.
        If m_sVesion.ToLower = "s" Then
            LinkPriceLevel.Visible = False
            cboPriceLevel.Visible = False
            cboPriceLevel.Value = Nothing
        Else

        End If
    End Sub
    ''' <summary>
    ''' Works only for a new record. With the "-1" add-new group active, Code stays empty and the ID
    ''' box is unlocked for manual entry. With no active row, a code is requested for an empty
    ''' group.
    ''' </summary>
    Private Sub getObjectCode()
        If txtSID.Text <> "" Then Return
        Dim Code As String = ""
        If cboGroup.ActiveRow IsNot Nothing Then
            If cboGroup.Value <> "-1" Then Code = clsP.getObjectCode(cboGroup.ActiveRow.Cells("s_ObjectGroup_ID").Value)
        Else
            Code = clsP.getObjectCode("")
        End If
        If Code <> "" Then
            txtObjectID.Text = Code
            txtObjectID.Enabled = False
        Else
            txtObjectID.Enabled = True
        End If
    End Sub
    Private Sub Security()
        ' Update, add and delete rights are read for the current user.
        Dim fun As MFuncRight = getPermitFunc(m_UIDLogin, 11)
        Me.f_SecE = fun.U
        Me.f_SecA = fun.A
        Me.f_SecD = fun.D
        ' Save stays enabled if either the add or the update right is held; Edit follows the
        ' update right alone.
        If Not f_SecA And Not f_SecE Then
            tbManager.Tools("btnSave").SharedProps.Enabled = False
            tbManager.Tools("btnSaveClose").SharedProps.Enabled = False
        End If
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
    End Sub
    Private Sub LoadCombo()
        cboYear.Items.Clear()
        ' Index 0 is "None", followed by 1930 through 2050, so the list holds 122 entries and
        ' index 0 means no year.
        cboYear.Items.Add("None")
        For i As Integer = 1930 To 2050
            cboYear.Items.Add(i.ToString)
        Next
        cboMonth.SelectedIndex = 0

        cboNation.DisplayMember = "s_Name"
        cboNation.ValueMember = "s_ID"
        cboNation.Value = ""
        cboNation.DataSource = b.getListNation()

        cboProvince.DisplayMember = "s_Name"
        cboProvince.ValueMember = "s_ID"
        cboProvince.Value = ""
        cboProvince.DataSource = b.getListProvince()


        cboDistrict.DisplayMember = "s_Name"
        cboDistrict.ValueMember = "s_ID"
        cboDistrict.Value = ""
        cboDistrict.DataSource = b.getListDistrict()

        Dim clsg As New BObjectGroups()
        Dim dtG As DataTable = clsg.getListByUser(m_UIDLogin)
        ' If the group table is Nothing, no add-new row is inserted and cboGroup gets no data.
        If Not IsNothing(dtG) Then
            Dim row As DataRow = dtG.NewRow
            row("s_ID") = "-1"
            row("s_Name") = m_AddNew
            dtG.Rows.InsertAt(row, 0)
        End If
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.Value = ""
        cboGroup.DataSource = dtG

        cboEmployee.DisplayMember = "s_Name"
        cboEmployee.ValueMember = "s_ID"
        cboEmployee.Value = ""
        cboEmployee.DataSource = b.getListEmployee()

        cboPaymentTerm.DisplayMember = "s_Name"
        cboPaymentTerm.ValueMember = "s_ID"
        cboPaymentTerm.DataSource = b.getListPaymentTerm()

        cboCur1.DisplayMember = "IDKH_s"
        cboCur1.ValueMember = "i_ID"
        cboCur1.DataSource = b.getListCurrency()
        ' When the currency list leaves no value selected, the system currency is shown as text.
        If cboCur1.Value Is Nothing Then cboCur1.Text = m_SysCur
        cboPriceLevel.DisplayMember = "s_Name"
        cboPriceLevel.ValueMember = "s_ID"
        cboPriceLevel.DataSource = b.getListPriceLevel()
        If cboPriceLevel.Value Is Nothing Then cboPriceLevel.Value = ""

    End Sub
    ''' <summary>
    ''' Resets the form for the next new record. Clearing txtSID lets the getObjectCode call at the
    ''' end produce a fresh code, and setting txtIDSort to "0" makes the F2 path treat the form as
    ''' new again.
    ''' </summary>
    Private Sub ClearInfo()
        GridContact.DataSource = New List(Of MLS_Contacts)()
        Dim objcontact As IList(Of MLS_Contacts) = GridContact.DataSource
        GridContact.DataSource = objcontact
        cboYear.SelectedIndex = 0
        txtObjectID.Text = ""
        CCCD.Text = ""
        Company.Text = ""
        txtIDSort.Text = "0"
        txtSID.Text = ""
        txtName.Text = ""
        Me.chCustomer.Checked = True
        Me.chSupplier.Checked = False
        Me.chValid.Checked = True
        txtTaxNo.Text = ""
        txtPhone1.Text = ""
        txtPhone2.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
        txtAddress.Text = ""
        txtAddress1.Text = ""
        Me.txtNote.Text = ""
        pic1.Image = Nothing
        picMap.Image = Nothing
        txtWebsite.Text = ""
        Me.cboMethod.SelectedIndex = 0
        cboPaymentTerm.Value = Nothing
        txtDebtLimit.Text = 0
        txtDiscount.Text = 0
        txtCurIncome.Text = 0
        txtCurOutcome.Text = 0
        getObjectCode()
        Me.txtObjectID.Focus()
    End Sub
End Class
