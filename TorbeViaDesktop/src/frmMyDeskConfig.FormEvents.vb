' Handles the events of a form where the logged-in user picks and stores a per-user screen layout.
' On load it fills nine list combos, loads the user's current settings and applies the UI
' language. OK saves and logs an update event, while the cancel button deletes the stored layout
' and unticks the grid. The ShowDialog overload returns sID once the form closes.
Imports TorbeVia.BLL
Partial Public Class frmMyDeskConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blocks until the form closes, then returns sID; after a successful cancel of the layout, sID
    ''' holds m_UIDLogin.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal isCall As Boolean) As String
        Me.ShowDialog()
        Return sID
    End Function
    ''' <summary>
    ''' Runs on every close path (OK, Exit or the title bar), so ModMain.ClearMemoryUses is always
    ''' called once the form goes away.
    ''' </summary>
    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub
    Private Sub frmMyDeskConfig_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Ctrl+F1 is checked first and opens help topic 88. F2, with or without Ctrl, clicks OK
        ' and so runs the full save path. Ctrl+L calls FormatLang.
        If (e.Control AndAlso e.KeyCode = Keys.F1) = True Then
            OpenHelp(88)
        ElseIf e.KeyCode = Keys.F2 Then
            btnOK.PerformClick()
        ElseIf e.Control Then
            If e.KeyCode = Keys.L Then FormatLang()
        End If
    End Sub
    ''' <summary>
    ''' The combos are bound before LoadInfo loads the settings of m_UIDLogin. LoadLang runs last,
    ''' and only for non-VN languages, so VN keeps the form's built-in text.
    ''' </summary>
    Private Sub frmMyDeskConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = ModMain.m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        LoadCombo()
        LoadInfo(m_UIDLogin)
        If m_Lang <> eLanguage.VN Then LoadLang(m_Lang)
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' If SAVE returns False, nothing below runs and the form stays open. On success the event
        ' text is the VN literal for VN, or entry 127 looked up for other languages.
        If SAVE() Then
            fSAVE = True
            If m_Lang = eLanguage.VN Then
                UpdateEvent(m_UIDLogin, "Thực hiện tùy chỉnh màn hình làm việc", TypeEvents.Update, "", "")
            Else
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 127), TypeEvents.Update, "", "")
            End If
            ShowMsgInfoMultiLang("Lưu thành công!", 951)
            Me.Close()
        End If
    End Sub
    Private Sub btnNotOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotOK.Click
        ' Nothing changes if DeleteMyDesk returns False. On success, every row's isSelect is
        ' cleared, isExist is reset and the button is disabled.
        If b.DeleteMyDesk(m_UIDLogin) Then
            ShowMsgInfoMultiLang("Đã hủy!", 1058)
            For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid1.Rows
                Row.Cells("isSelect").Value = False
            Next
            sID = m_UIDLogin
            isExist = False
            btnNotOK.Enabled = False
        End If
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each of the nine combos is bound to b.getList with its own key, from "Home" through "HT".
    ''' Each shows s_Name and holds s_ID. The first row is activated only when the list has rows, so
    ''' an empty list leaves no active row.
    ''' </summary>
    Private Sub LoadCombo()
        Dim dt As DataTable = b.getList("Home")
        Me.cboList.DisplayMember = "s_Name"
        Me.cboList.ValueMember = "s_ID"
        Me.cboList.DataSource = dt
        If cboList.Rows.Count > 0 Then cboList.Rows(0).Activate()
        Dim dtDM As DataTable = b.getList("DM")
        Me.cboDMList.DisplayMember = "s_Name"
        Me.cboDMList.ValueMember = "s_ID"
        Me.cboDMList.DataSource = dtDM
        If cboDMList.Rows.Count > 0 Then cboDMList.Rows(0).Activate()
        Dim dtKH As DataTable = b.getList("KH")
        Me.cboKHList.DisplayMember = "s_Name"
        Me.cboKHList.ValueMember = "s_ID"
        Me.cboKHList.DataSource = dtKH
        If cboKHList.Rows.Count > 0 Then cboKHList.Rows(0).Activate()
        Dim dtMH As DataTable = b.getList("MH")
        Me.cboMHList.DisplayMember = "s_Name"
        Me.cboMHList.ValueMember = "s_ID"
        Me.cboMHList.DataSource = dtMH
        If cboMHList.Rows.Count > 0 Then cboMHList.Rows(0).Activate()
        Dim dtBH As DataTable = b.getList("BH")
        Me.cboBHList.DisplayMember = "s_Name"
        Me.cboBHList.ValueMember = "s_ID"
        Me.cboBHList.DataSource = dtBH
        If cboBHList.Rows.Count > 0 Then cboBHList.Rows(0).Activate()
        Dim dtNV As DataTable = b.getList("NV")
        Me.cboNVList.DisplayMember = "s_Name"
        Me.cboNVList.ValueMember = "s_ID"
        Me.cboNVList.DataSource = dtNV
        If cboNVList.Rows.Count > 0 Then cboNVList.Rows(0).Activate()
        Dim dtTT As DataTable = b.getList("TT")
        Me.cboTTList.DisplayMember = "s_Name"
        Me.cboTTList.ValueMember = "s_ID"
        Me.cboTTList.DataSource = dtTT
        If cboTTList.Rows.Count > 0 Then cboTTList.Rows(0).Activate()
        Dim dtBC As DataTable = b.getList("BC")
        Me.cboBCList.DisplayMember = "s_Name"
        Me.cboBCList.ValueMember = "s_ID"
        Me.cboBCList.DataSource = dtBC
        If cboBCList.Rows.Count > 0 Then cboBCList.Rows(0).Activate()
        Dim dtHT As DataTable = b.getList("HT")
        Me.cboHTList.DisplayMember = "s_Name"
        Me.cboHTList.ValueMember = "s_ID"
        Me.cboHTList.DataSource = dtHT
        If cboHTList.Rows.Count > 0 Then cboHTList.Rows(0).Activate()
    End Sub
End Class
