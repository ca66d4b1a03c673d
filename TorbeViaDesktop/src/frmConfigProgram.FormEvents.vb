' Drives the program configuration form through its load, key, toolbar and closing events. Loading
' sets which groups and tabs are visible from global flags and saved settings, fills the controls,
' and translates captions when the language is not 1. A save can start from the Save tool, from
' F2, or from answering Yes when closing. Each successful save shows a message, reloads the global
' variables and closes the form. Ctrl+F1 opens help, Ctrl+H calls SaveIMG and Ctrl+L opens a
' window for editing translations.
Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Shows any message raised through bCfg's _errorRaise event as a critical message box, so the
    ''' user sees those failures.
    ''' </summary>
    Private Sub b_errorRaise(ByVal messege As String) Handles bCfg._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Does the same for the _errorRaise event of b.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Activated fires every time the form regains focus, so the cursor goes back to the company
    ''' field each time, not only on first display.
    ''' </summary>
    Private Sub frmConfigProgram_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtCompany.Focus()
    End Sub
    ''' <summary>
    ''' FormClosed fires only when no FormClosing handler cancelled the close, so ClearMemoryUses
    ''' runs only once the form is really going away.
    ''' </summary>
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Cancel keeps the form open and No closes it without saving. If Yes is chosen and saving
    ''' fails, the error is shown and the form stays open.
    ''' </summary>
    Private Sub frmConfigProgram_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        '---- Kiem tra trang thai du lieu neu co thay doi thi hoi nguoi dung co luu du lieu k
        If ConfigEdit() Then
            ' Escape, the Exit tool and the window's close button all arrive here. The Save tool
            ' and F2 also call Close after saving, so whether they are asked again depends on what
            ' ConfigEdit returns at that point.
            Dim s As DialogResult = MessageBox.Show(m_MsgAskSaveBeforeExit, m_MsgCaption, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If s = DialogResult.Yes Then
                If Save() = True Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ' Reloading the globals after the save lets the rest of the program use the
                    ' new settings, as the F2 and Save tool paths also do.
                    LoadVariablesGlobally()
                Else
                    ShowMsg(m_SaveDataError, m_MsgCaption)
                    e.Cancel = True
                End If
            ElseIf s = DialogResult.Cancel Then
                e.Cancel = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The branches are tried in order and only the first match runs. F2 is matched without
    ''' checking modifier keys.
    ''' </summary>
    Private Sub frmConfigProgram_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(87)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.Control AndAlso e.KeyCode = Keys.H Then
            SaveIMG()
        ElseIf e.KeyCode = Keys.F2 Then '---- Luu du lieu
            ' F2 saves and closes in one step. Unlike the Save tool, it records no update event
            ' and leaves tbGridOld unchanged. A failed save keeps the form open.
            If Save() = True Then
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                LoadVariablesGlobally()
                Me.Close()
            Else
                ShowMsg(m_SaveDataError, m_MsgCaption)
            End If
        End If
        ' This check sits outside the ElseIf chain above, so it is evaluated on every key press,
        ' whichever branch ran.
        If e.Control And e.KeyCode = Keys.L Then FormatLang()
    End Sub
    Private Sub frmConfigProgram_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupConnectDBSale.Visible = bConnectDBSale '---Kiem tra co 1 csdl thi an group ket noi csdl ban
        chmucgiahh.Checked = My.Settings.HienMucgiaHanghoa
        chqtyhh.Checked = My.Settings.HienSlgbanHanghoa
        GridFormat.DataSource = bCfg.LoadFormatCurr("")
        ' SetVersion below sets this tab's visibility again, so for version "S" it ends up hidden
        ' whatever m_isSendHQ holds.
        TabControl.Tabs("HQ").Visible = m_isSendHQ
        TabControl.Tabs("Tax").Visible = m_IsBillVAT
        ' The Tax and VNPT tabs share one flag, so they are always shown or hidden together.
        TabControl.Tabs("VNPT").Visible = m_IsBillVAT
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        SetVersion()
        LoadInfo()
        LoadInfo_ShowDefaultMode(m_UIDLogin)
        LoadCol_Barcode()
        TabControl.Focus()
        txtCompany.Focus()
        ' This runs after LoadInfo and LoadInfo_ShowDefaultMode, so it sees the checkbox state
        ' they leave. When the box is unchecked, four price options are disabled; nothing in this
        ' file enables them again.
        If chkApply_Level.Checked = False Then
            chPriceObGroup.Enabled = False
            chkPriceObject.Enabled = False
            rdoPriceLevel_Order.Enabled = False
            rdoOption.Enabled = False
        End If
        ' The stored setting is used directly as an index into the combo's items.
        cboKeyEnter.SelectedIndex = My.Settings.KeyEnter
        ChMemberGroup.Checked = My.Settings.IsMemberGroup

        Ghichu_CongThucQuiDoi()
        '----------------------- LOAD HỆ THÔNG NGÔN NGỮ NƯỚC NGOÀI'-----------------------
        If m_Lang <> 1 Then
            LoadLang()
            btnTestEm.Tabs(0).Text = clsLang.getLang(m_Lang, 275)
            btnTestEm.Tabs(1).Text = clsLang.getLang(m_Lang, 1630)
            btnTestEm.Tabs(2).Text = clsLang.getLang(m_Lang, 162)
            GridSohieuVNPT.Text = clsLang.getLang(m_Lang, 1637)
        End If
    End Sub
    ''' <summary>
    ''' Translates the combos first, then lets clsLang.FormatLang handle the form and toolbar
    ''' manager. It then copies the two fetched captions onto each delete/select menu pair, so each
    ''' string is looked up only once.
    ''' </summary>
    Private Sub LoadLang()
        Dim toolManager(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        toolManager(0) = tbManager
        FormatLangCombo()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, toolManager, Nothing, Nothing, Nothing, Me, Nothing)
        Dim xoa As String = clsLang.getLang(m_Lang, 11)
        Dim them As String = clsLang.getLang(m_Lang, 851)

        T_Del1.Text = xoa
        T_Select1.Text = them

        T_DelImage.Text = xoa
        T_SelectImage.Text = them

        T_DeletePic1.Text = xoa
        T_AddPic1.Text = them

        T_Del2.Text = xoa
        T_Select2.Text = them

        T_Del3.Text = xoa
        T_Select3.Text = them

        T_Del4.Text = xoa
        T_Select4.Text = them

        T_Del5.Text = xoa
        T_Select5.Text = them

        T_Del6.Text = xoa
        T_Select6.Text = them

        T_Del7.Text = xoa
        T_Select7.Text = them

        T_Del8.Text = xoa
        T_Select8.Text = them
    End Sub
    ''' <summary>
    ''' Opens FrmFormatLangForm with Show rather than ShowDialog, so the configuration form stays
    ''' usable while it is open.
    ''' </summary>
    Private Sub FormatLang()
        Dim toolManager(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        Dim progressivbar(9) As ContextMenuStrip
        progressivbar(0) = ctMenu
        progressivbar(1) = ctMenuPic1

        progressivbar(2) = ContextMenuStrip1
        progressivbar(3) = ContextMenuStrip2
        progressivbar(4) = ContextMenuStrip3
        progressivbar(5) = ContextMenuStrip4
        progressivbar(6) = ContextMenuStrip5
        progressivbar(7) = ContextMenuStrip6
        progressivbar(8) = ContextMenuStrip7
        progressivbar(9) = ContextMenuStrip8


        toolManager(0) = tbManager
        Dim frm As FrmFormatLangForm = New FrmFormatLangForm(Nothing, Nothing, toolManager, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Overwrites existing items by index, so each combo must already hold at least as many items
    ''' as are addressed here. Row 0 of each grid combo gets the "add new" caption in both its name
    ''' cell and its ID cell. The ID column name differs between combos (s_IDKH, IDKH, IDKH_s) and
    ''' must match each grid's columns.
    ''' </summary>
    Private Sub FormatLangCombo()
        cboKeyEnter.Items(0) = clsLang.getLang(m_Lang, 605)
        cboKeyEnter.Items(1) = clsLang.getLang(m_Lang, 839)
        cmbPos.Items(0) = clsLang.getLang(m_Lang, 828)
        cmbPos.Items(1) = clsLang.getLang(m_Lang, 829)
        cmbType.Items(0) = clsLang.getLang(m_Lang, 681)
        cmbType.Items(1) = clsLang.getLang(m_Lang, 682)
        cmbType.Items(2) = clsLang.getLang(m_Lang, 683)
        cmbPosOb.Items(0) = clsLang.getLang(m_Lang, 828)
        cmbPosOb.Items(1) = clsLang.getLang(m_Lang, 829)
        CmbtypeOb.Items(0) = clsLang.getLang(m_Lang, 681)
        CmbtypeOb.Items(1) = clsLang.getLang(m_Lang, 788)
        CmbtypeOb.Items(2) = clsLang.getLang(m_Lang, 683)
        cmbPosEm.Items(0) = clsLang.getLang(m_Lang, 828)
        cmbPosEm.Items(1) = clsLang.getLang(m_Lang, 829)
        CmbTypeEm.Items(0) = clsLang.getLang(m_Lang, 681)
        CmbTypeEm.Items(1) = clsLang.getLang(m_Lang, 683)
        cboEProgressive.Items(0).DisplayText = clsLang.getLang(m_Lang, 842)
        cboEProgressive.Items(1).DisplayText = clsLang.getLang(m_Lang, 843)
        cboShowForm.Items(0).DisplayText = clsLang.getLang(m_Lang, 844)
        cboShowForm.Items(1).DisplayText = clsLang.getLang(m_Lang, 845)
        Dim addnew As String = m_AddNew
        cboPayTermHH.Rows(0).Cells("s_Name").Value = addnew
        cboPayTermHH.Rows(0).Cells("s_IDKH").Value = addnew

        cboPayTermCL.Rows(0).Cells("s_Name").Value = addnew
        cboPayTermCL.Rows(0).Cells("s_IDKH").Value = addnew

        cboPayTermTU.Rows(0).Cells("s_Name").Value = addnew
        cboPayTermTU.Rows(0).Cells("s_IDKH").Value = addnew

        cboTransCurrOut.Rows(0).Cells("s_Name").Value = addnew
        cboTransCurrOut.Rows(0).Cells("s_IDKH").Value = addnew

        cboTransCurrInc.Rows(0).Cells("s_Name").Value = addnew
        cboTransCurrInc.Rows(0).Cells("IDKH").Value = addnew

        cboThuTamUng.Rows(0).Cells("s_Name").Value = addnew
        cboThuTamUng.Rows(0).Cells("IDKH").Value = addnew

        cboOtherImport.Rows(0).Cells("s_Name").Value = addnew
        cboOtherImport.Rows(0).Cells("IDKH_s").Value = addnew

        cboOtherOrder.Rows(0).Cells("s_Name").Value = addnew
        cboOtherOrder.Rows(0).Cells("IDKH_s").Value = addnew

    End Sub
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim sKey As String = e.Tool.Key
        If sKey = "btnSave" Then
            If Save() = True Then
                ' CType only casts the reference, so tbGridOld now points at the same DataTable
                ' the grid is bound to.
                tbGridOld = CType(Grid.DataSource, DataTable)
                ' Only this save path logs an update event for the user who is logged in.
                UpdateEvent(m_UIDLogin, "Cập nhật cấu hình chương trình.", TypeEvents.CapNhat, "", "")
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                LoadVariablesGlobally()
                Close()
            Else
                ShowMsg(m_SaveDataError, m_MsgCaption)
            End If
        ElseIf sKey = "btnExit" Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Version "S" hides the discount group, the price-level controls, the HQ tab and the barcode
    ''' group. Any other version shows the discount group and sets the HQ tab from m_isSendHQ again.
    ''' </summary>
    Private Sub SetVersion()
        If m_sVesion = "S" Then 'Ban thu nghiem
            Me.groupDDiscount.Visible = False
            Me.chkApply_Level.Visible = False
            Me.chkApply_Level.Visible = False
            Me.chPriceObGroup.Visible = False
            Me.rdoPriceLevel_Order.Visible = False
            Me.rdoOption.Visible = False
            Me.chkPriceObject.Visible = False
            TabControl.Tabs("HQ").Visible = False
            GroupBarcode.Visible = False
        Else
            Me.groupDDiscount.Visible = True
            TabControl.Tabs("HQ").Visible = m_isSendHQ
        End If
    End Sub
#End Region

End Class
