' Sets up an employee sales report form when it loads. It sets the colours, hooks the product
' combo events, sets the dates to run from the first of the month to today, fills the employee,
' branch, object-group and report lists, applies permissions, and translates the form when the
' language is not 1. Security runs after the default dates are set, so its same-day override is
' the value that stays. ViewData builds the report on the calling thread while a helper thread
' keeps refreshing a shared progress window, then closes that window and aborts the thread.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class FrmReportOfEmployeeSale
    Inherits System.Windows.Forms.Form

    Private Sub FrmReportOfEmployeeSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.lstFunc.BackColor = m_sysColor
        AddHandler Me.cmbProduct.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        AddHandler Me.cmbProduct.KeyUp, AddressOf Ultracombo_KeyUp

        Me.dtTo.Value = Now
        ' Subtracting (day - 1) days lands on the 1st: on the 17th, AddDays(1 - 17) =
        ' AddDays(-16). The time of day is kept from dtTo.
        Me.dtFrom.Value = Me.dtTo.Value.AddDays(1 - Now.Day)
        LoadInfoReport()
        AddReportFunc()
        Security()
        If m_Lang = 1 Then 'tieng viet
        Else
            LoadLang()
        End If
        ' The caption is read after LoadLang, so it shows the translated label text.
        Me.Text = UltraLabel1.Text
        m_isLoad = True
    End Sub
    Private Sub Security()
        ' Function 67's U right enables the picture and open-file labels, and its R right enables
        ' print and refresh.
        Dim per As MFuncRight = getPermitFunc(m_UIDLogin, 67)
        f_SecE = per.U
        f_SecA = per.A
        f_SecD = per.D
        f_SecR = per.R
        lblPicvidu.Enabled = f_SecE
        lblOpenfile.Enabled = f_SecE
        bntPrint.Enabled = f_SecR
        bntRefresh.Enabled = f_SecR

        ' The admin check ignores case. For any other user, the R right of function 112 sets both
        ' dates to the server's current date and locks the pickers.
        If m_UIDLogin.ToLower <> "admin" Then
            per = getPermitFunc(m_UIDLogin, 112)
            f_XemTrongNgay = per.R   'xem report trong ngày
            If f_XemTrongNgay Then  'Chỉ xem report trong ngày 
                dtFrom.Value = ngayserver()
                dtTo.Value = dtFrom.Value
                dtFrom.Enabled = False
                dtTo.Enabled = False
            End If
        End If
    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)

        Me.cboCycle.Items.ValueList.ValueListItems(0).DisplayText = clsLang.getLang(m_Lang, 1536)
        Me.cboCycle.Items.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 872)
        Me.cboCycle.Items.ValueList.ValueListItems(2).DisplayText = clsLang.getLang(m_Lang, 712)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

#Region "GROUP + OBJECT ------------------------------------------------------------------"
    ''' <summary>
    ''' Returns an empty string, meaning no filter, when the group is Nothing or empty. For group
    ''' A'B it gives "b_valid='true' and s_ObjectGroup_ID='A''B' or s_ID=''". Because AND binds
    ''' tighter than OR, rows with an empty s_ID pass whatever their b_valid value.
    ''' </summary>
    Private Function getFilterGroup() As String
        Dim strResult As String = "b_valid='true'"
        If Not Me.cboObjectGroup.Value Is Nothing Then
            If Me.cboObjectGroup.Value <> "" Then
                strResult &= " and s_ObjectGroup_ID='" & Me.cboObjectGroup.Value.ToString.Replace("'", "''") & "'"
                strResult &= " or s_ID=''" '--get tất cả phục vụ load lại dữ liệu trên lưới; khi chèn cổ phiếu vào nhóm
            Else
                strResult = ""
            End If
        Else
            strResult = ""
        End If
        Return strResult
    End Function

#End Region

#Region "Xử lý PROCESS"

    Private Sub ShowProgress(ByVal strTitle As String)
        ' Reuses the existing window if there is one. ViewData sets frm back to Nothing once it
        ' has closed the window.
        If frm Is Nothing Then frm = New FrmProcess
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        frm.Refresh()
    End Sub
    Private Sub ProgressRefresh()
        Try
            ' Runs on the helper thread. BeginInvoke passes Refresh to the UI thread because that
            ' thread is busy in ViewReport. The loop ends when the thread stops running, and the
            ' empty Catch absorbs the abort raised by ViewData.
            While Not thread Is Nothing AndAlso thread.ThreadState = Threading.ThreadState.Running
                If Not frm Is Nothing Then
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    System.Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception

        End Try

    End Sub
#End Region

    Private Sub AddReportFunc()
        Me.lstFunc.DisplayMember = "Name"
        Me.lstFunc.ValueMember = "ID"
        Dim mtb As DataTable = cls.AddReportFunc()
        If Not mtb Is Nothing Then
            If m_Lang <> 1 Then
                clsLang.FormatReport(mtb, 2)
            End If
            ' Only version "p" keeps the report with ID 1196 in the list.
            If m_sVesion.ToLower = "p" Then
                mtb.DefaultView.RowFilter = "FormName like '%EmployeeSale%'"
            Else
                mtb.DefaultView.RowFilter = "FormName like '%EmployeeSale%' and ID<>1196"
            End If
            Me.lstFunc.DataSource = mtb
        End If
    End Sub

    Public Sub LoadInfoReport()
        CmbEmployee.ValueMember = "s_ID"
        CmbEmployee.DisplayMember = "s_Name"
        Dim mTB As DataTable = ModMain.DanhsachNhanvien(True, ModMain.AddTypeEmp.None, "")
        Me.CmbEmployee.DataSource = mTB
        If CmbEmployee.Rows.Count > 0 Then CmbEmployee.Rows(0).Activated = True

        'Chi nhanh
        mTB = New BBranchProduct().getList()
        ' The prepended row has an empty s_ID, so choosing it gives an empty value that stands for
        ' all branches.
        Dim rowSelectBranch As DataRow = mTB.NewRow
        rowSelectBranch("s_ID") = ""
        rowSelectBranch("s_Name") = m_SelectAll
        mTB.Rows.InsertAt(rowSelectBranch, 0)
        Me.cbobranch.DisplayMember = "s_Name"
        Me.cbobranch.ValueMember = "s_ID"
        Me.cbobranch.DataSource = mTB
        If Me.cbobranch.Rows.Count > 0 Then Me.cbobranch.Rows(0).Activated = True

        'nhóm obj
        Dim objObjectGroup As New BObjectGroups
        Me.cboObjectGroup.ValueMember = "s_ID"
        Me.cboObjectGroup.DisplayMember = "s_Name"
        mTB = objObjectGroup.getListByUser(m_UIDLogin)
        If Not IsNothing(mTB) Then
            Dim rSelectAll As DataRow = mTB.NewRow
            rSelectAll("s_ID") = ""
            ' The select-all row fills s_ObjectGroup_ID as well, so it has a value in that column
            ' like the real groups do.
            rSelectAll("s_ObjectGroup_ID") = m_SelectAll
            rSelectAll("s_Name") = m_SelectAll
            mTB.Rows.InsertAt(rSelectAll, 0)
        End If
        Me.cboObjectGroup.DataSource = mTB
        ' A group saved in settings is restored only if it is still in the table. Otherwise row 1,
        ' the first real group after select-all, is chosen, or row 0 when there is no real group.
        If Not My.MySettings.Default.GroupObjReportOfEmployeeSale Is Nothing AndAlso My.MySettings.Default.GroupObjReportOfEmployeeSale <> "" Then
            Dim rw() As DataRow = mTB.Select("s_ID='" & My.MySettings.Default.GroupObjReportOfEmployeeSale.Replace("'", "''") & "'")
            If rw.Length > 0 Then
                Me.cboObjectGroup.Value = My.MySettings.Default.GroupObjReportOfEmployeeSale
            ElseIf Me.cboObjectGroup.Rows.Count > 1 Then
                Me.cboObjectGroup.Rows(1).Activated = True
            Else
                Me.cboObjectGroup.Rows(0).Activated = True
            End If
        ElseIf Me.cboObjectGroup.Rows.Count > 1 Then
            Me.cboObjectGroup.Rows(1).Activated = True
        Else
            Me.cboObjectGroup.Rows(0).Activated = True
        End If

        FillComboChinhanh_Report(cboCN)
        fPageLoad = True
    End Sub

    Private Sub LoadObject(ByVal GroupID As String)
        Dim objObject As New BObject
        Me.CmbObject.ValueMember = "s_ID"
        Me.CmbObject.DisplayMember = "s_Name"
        Dim mTB As DataTable
        ' Rows are fetched for the given group ID. The prepended select-all row is flagged as both
        ' customer and supplier before FilterObject runs on the new source.
        mTB = objObject.getList4rReport(True, m_UIDLogin, GroupID, "", True)
        If Not IsNothing(mTB) Then
            Dim row As DataRow = mTB.NewRow
            row("s_ID") = ""
            row("s_Object_ID") = m_SelectAll
            row("s_Name") = m_SelectAll
            row("b_Customer") = True
            row("b_Supplier") = True
            mTB.Rows.InsertAt(row, 0)
        End If
        Me.CmbObject.DataSource = mTB
        FilterObject()
    End Sub

    Private Sub ViewData(ByVal isView As Boolean)
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        thread = New Threading.Thread(AddressOf ProgressRefresh)
        thread.Start()
        ' The report is built on the calling thread, so the window can repaint only through the
        ' helper thread's BeginInvoke calls.
        ViewReport(isView)

        If Not frm Is Nothing Then frm.Close()
        frm = Nothing
        ' The window is closed before the thread is aborted. The loop already checks that frm is
        ' not Nothing before each refresh.
        If Not thread Is Nothing Then thread.Abort()
        thread = Nothing
    End Sub

End Class
